' Handles part of the camera image settings form: building the tables that place image windows on
' screen, and responding to camera, lens and light model choices. The constructor maps each image
' window number to its control, then builds a per-display-kind table giving each shown window its
' position and size. The combo box handlers save the chosen model under a unit-data key suffixed
' with iCameraNo and show an error dialog when saving returns nonzero. The two lighting layout
' methods undo each other, switching the lighting panel between a compact and a full arrangement.
Imports FZ_FormBase.FZ_FormBase
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Private bThFreDiv As Boolean = False
    Private shtSpdSmallChg As Integer = 1
    Private stgoutCameraNo As Integer = 0
    Private strOutImageOnText As String = ""
    Private strOutImageOffText As String = ""
    Public gpointX As Double = 0.0
    Public gpointY As Double = 0.0
    Public gActualX As Double = 0.0
    Public gActualY As Double = 0.0
    Private bInit As Boolean = False

    Private iCameraColor As Integer = 0
    ''' <summary>
    ''' Appended to each per-camera unit-data key read or written in the combo handlers, e.g. 0
    ''' gives "cameraModel0" and "lightMode0".
    ''' </summary>
    Private iCameraNo As Integer = 0
    ''' <summary>
    ''' Cached from unit data after an internal light model is saved, then compared with
    ''' INTERNAL_LIGHT to decide whether the type warning is evaluated.
    ''' </summary>
    Private lightMode As Integer = 0
    Private bPrevfigSetAreaThFreDiv As Boolean = bThFreDiv

    'カメラが結線されているか？
    Private existCameraImage As Boolean = False
    ''' <summary>
    ''' WithEvents lets handlers attach to this timer through Handles clauses; it is created with
    ''' the form but not started here.
    ''' </summary>
    Friend WithEvents tmrCalibCursor As System.Windows.Forms.Timer = New System.Windows.Forms.Timer
    ''' <summary>
    ''' The maps are filled after InitializeComponent because the designer creates img1 to imgMain
    ''' and grppnlImageSetF there.
    ''' </summary>
    Public Sub New()
        Call MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。

        ImageWindowMap = New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, FZ_CustomControl.SetupImageWindow)
        ' Dictionary.Add throws on a repeated key, so each window number may be registered only
        ' once.
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_1, img1)
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_2, img2)
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_3, img3)
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_4, img4)
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_5, img5)
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_6, img6)
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_7, img7)
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_8, img8)
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_9, img9)
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, imgMain)

        ' Two-level lookup: display kind, then window number, then position and size; a window
        ' with no entry under a kind has no placement for that kind.
        DispImageLocationMap = New Dictionary(Of TypeCommonMacro.DispImageKind, Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))

        ' Five 208x156 tiles in a plus shape on a grid stepping 214 in x (208 plus a 6 pixel gap)
        ' and 162 in y: IMAGE_5 is the centre at (587,175), 4 and 6 sit left and right, 8 is above
        ' and 2 below.
        DispImageLocationMap.Add(TypeCommonMacro.DispImageKind.IMAGE_LIST_4, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        With DispImageLocationMap(TypeCommonMacro.DispImageKind.IMAGE_LIST_4)
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_2, New ImageWindowSettingInfo(New Point(587, 337), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_4, New ImageWindowSettingInfo(New Point(373, 175), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_5, New ImageWindowSettingInfo(New Point(587, 175), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_6, New ImageWindowSettingInfo(New Point(801, 175), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_8, New ImageWindowSettingInfo(New Point(587, 13), New Size(208, 156)))
        End With

        ' Fills the full 3x3 grid, numbered like a keypad: 7, 8 and 9 on the top row at y=13, 4 to
        ' 6 in the middle at y=175, 1 to 3 at the bottom at y=337.
        DispImageLocationMap.Add(TypeCommonMacro.DispImageKind.IMAGE_LIST_8, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        With DispImageLocationMap(TypeCommonMacro.DispImageKind.IMAGE_LIST_8)
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_1, New ImageWindowSettingInfo(New Point(373, 337), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_2, New ImageWindowSettingInfo(New Point(587, 337), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_3, New ImageWindowSettingInfo(New Point(801, 337), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_4, New ImageWindowSettingInfo(New Point(373, 175), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_5, New ImageWindowSettingInfo(New Point(587, 175), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_6, New ImageWindowSettingInfo(New Point(801, 175), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_7, New ImageWindowSettingInfo(New Point(373, 13), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_8, New ImageWindowSettingInfo(New Point(587, 13), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_9, New ImageWindowSettingInfo(New Point(801, 13), New Size(208, 156)))
        End With

        ' Three tiles across at y=75 (IMAGE_7, 8, 9) with IMAGE_2 centred below them at y=299.
        DispImageLocationMap.Add(TypeCommonMacro.DispImageKind.FILTER_LIST, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        With DispImageLocationMap(TypeCommonMacro.DispImageKind.FILTER_LIST)
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_2, New ImageWindowSettingInfo(New Point(587, 299), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_7, New ImageWindowSettingInfo(New Point(373, 75), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_8, New ImageWindowSettingInfo(New Point(587, 75), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_9, New ImageWindowSettingInfo(New Point(801, 75), New Size(208, 156)))
        End With

        ' A single 640x480 main window at (373,13) spans nearly the grid's area: it reaches y=493
        ' as the bottom row does (337+156), and x=1013 against the grid's 1009 (801+208).
        DispImageLocationMap.Add(TypeCommonMacro.DispImageKind.INDIVIDUAL, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        With DispImageLocationMap(TypeCommonMacro.DispImageKind.INDIVIDUAL)
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, New ImageWindowSettingInfo(New Point(373, 13), New Size(640, 480)))
        End With

        ' Each single-image kind needs its own entry, even though the placement repeats
        ' INDIVIDUAL's, because the lookup is made by display kind.
        DispImageLocationMap.Add(TypeCommonMacro.DispImageKind.FILTER_SET_SHAPE, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        With DispImageLocationMap(TypeCommonMacro.DispImageKind.FILTER_SET_SHAPE)
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, New ImageWindowSettingInfo(New Point(373, 13), New Size(640, 480)))
        End With

        DispImageLocationMap.Add(TypeCommonMacro.DispImageKind.FILTER_SET_TEXTURE, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        With DispImageLocationMap(TypeCommonMacro.DispImageKind.FILTER_SET_TEXTURE)
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, New ImageWindowSettingInfo(New Point(373, 13), New Size(640, 480)))
        End With

        DispImageLocationMap.Add(TypeCommonMacro.DispImageKind.FILTER_SET_FULLLIGHT, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        With DispImageLocationMap(TypeCommonMacro.DispImageKind.FILTER_SET_FULLLIGHT)
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, New ImageWindowSettingInfo(New Point(373, 13), New Size(640, 480)))
        End With

        DispImageLocationMap.Add(TypeCommonMacro.DispImageKind.OUTIMAGE_SET, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        With DispImageLocationMap(TypeCommonMacro.DispImageKind.OUTIMAGE_SET)
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, New ImageWindowSettingInfo(New Point(373, 13), New Size(640, 480)))
        End With

        DispImageLocationMap.Add(TypeCommonMacro.DispImageKind.WHITEBALANCE, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        With DispImageLocationMap(TypeCommonMacro.DispImageKind.WHITEBALANCE)
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, New ImageWindowSettingInfo(New Point(373, 13), New Size(640, 480)))
        End With

        DispImageLocationMap.Add(TypeCommonMacro.DispImageKind.CALIBRATION, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        With DispImageLocationMap(TypeCommonMacro.DispImageKind.CALIBRATION)
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, New ImageWindowSettingInfo(New Point(373, 13), New Size(640, 480)))
        End With

        DispImageLocationMap.Add(TypeCommonMacro.DispImageKind.LENS_SET, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        With DispImageLocationMap(TypeCommonMacro.DispImageKind.LENS_SET)
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, New ImageWindowSettingInfo(New Point(373, 13), New Size(640, 480)))
        End With

        ' The lens setting panel is created in code, not by the designer, and filled into the left
        ' area of grppnlImageSetF at 362x560; inserting it between map entries has no effect on
        ' the maps.
        ctrLensSetting = New FHV_LensSettingControl.FHV_LensSettingControl
        ctrLensSetting.Location = New Point(2, 0)
        ctrLensSetting.Size = New Size(362, 560)
        Me.grppnlImageSetF.Controls.Add(Me.ctrLensSetting)

        DispImageLocationMap.Add(TypeCommonMacro.DispImageKind.CAMERASELECT, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        With DispImageLocationMap(TypeCommonMacro.DispImageKind.CAMERASELECT)
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, New ImageWindowSettingInfo(New Point(373, 13), New Size(640, 480)))
        End With
    End Sub
    ''' <summary>
    ''' Evaluated once as a field initializer, which runs after MyBase.New and before the rest of
    ''' the constructor body, so later changes to the system action mode are not reflected here.
    ''' </summary>
    Friend actMode As Integer = GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.SYS_ACTMODE)


    ''' <summary>
    ''' New String(0) {} creates a one-element array, index 0 only.
    ''' </summary>
    Private lightTypeName() As String = New String(0) {}
    ''' <summary>
    ''' VB array bounds are upper bounds, so this array and the next two each hold eight entries,
    ''' indices 0 to 7.
    ''' </summary>
    Private bSetMagnification(7) As Boolean
    Private magnification(7) As Double
    Private pointOrigin(7) As Point
    ''' <summary>
    ''' A fixed Japanese culture, independent of the machine's current culture settings.
    ''' </summary>
    Private ci As System.Globalization.CultureInfo = New System.Globalization.CultureInfo("ja-JP")
    Private bIsCameraModelChanging As Boolean = False

#Region "update combo box"

    ''' <summary>
    ''' Saves the selected text straight to unit data; on failure only a message is shown and the
    ''' combo keeps the new selection.
    ''' </summary>
    Private Sub cmbCameraModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCameraModel.SelectedIndexChanged
        Dim iRet As Integer
        Dim tmpstring As String = cmbCameraModel.SelectedItem
        iRet = SetUnitData("cameraModel" & iCameraNo, tmpstring)
        If iRet <> 0 Then
            '設定データ保存エラーメッセージ
            Call FZ_CustomControl.MessageDialog.Show(GetText("ERMessageCmosSelect"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If

    End Sub

    ''' <summary>
    ''' Same save-and-report pattern as the camera model handler, keyed by "lensModelInfo" plus the
    ''' camera number.
    ''' </summary>
    Private Sub cmbLensModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLensModel.SelectedIndexChanged
        Dim iRet As Integer
        Dim tmpString As String
        tmpString = cmbLensModel.SelectedItem
        iRet = SetUnitData("lensModelInfo" & iCameraNo, tmpString)
        If iRet <> 0 Then
            '設定データ保存エラーメッセージ
            Call FZ_CustomControl.MessageDialog.Show(GetText("ERMessageLensSelect"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' The light mode and warning label are refreshed only when the save succeeds; on failure the
    ''' label keeps its previous visibility.
    ''' </summary>
    Private Sub cmbInternalLightModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInternalLightModel.SelectedIndexChanged
        Dim iRet As Integer
        Dim tmpString As String
        tmpString = cmbInternalLightModel.SelectedItem
        iRet = SetUnitData("internalLightModelInfo" & iCameraNo, tmpString)
        If iRet <> 0 Then
            '設定データ保存エラーメッセージ
            Call FZ_CustomControl.MessageDialog.Show(GetText("ERMessageInternalLightSelect"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        Else
            ' CInt rounds the numeric unit value to the nearest integer, with halves going to the
            ' even neighbour, before it is compared with INTERNAL_LIGHT.
            lightMode = CInt(UnitDataN("lightMode" & iCameraNo.ToString))

            If (lightMode = INTERNAL_LIGHT) Then
                Dim internalLightposition As String
                Dim loadStr() As String
                'タイプ変更警告
                internalLightposition = UnitDataS("internalLightPSInfo" & iCameraNo.ToString)
                If internalLightposition <> "" Then
                    loadStr = internalLightposition.Split(",".ToCharArray)

                    'posNoを取得
                    If loadStr(3) <> "0" Then
                        lblTypeWarnMsg.Visible = False
                    Else
                        lblTypeWarnMsg.Visible = True
                    End If
                End If
            End If
        End If
    End Sub
#End Region

#Region "set control"

    ''' <summary>
    ''' Compact layout: hides the input pattern group, the light width radios and the channel offset
    ''' controls, then moves the lighting group up from y=127 to y=67 and cuts its height from 205
    ''' to 150; InternalLightSelectSetting_Release restores exactly these values, so both must
    ''' change together.
    ''' </summary>
    Private Sub InternalLightSelectSetting()

        ' Once bInit is set, the input pattern radios are re-synced from unit data: 0 checks the
        ' 4-pattern button and any other value checks the 8-pattern button.
        If bInit Then
            Dim tmpSngData As Double
            tmpSngData = UnitDataN("inputPattern")
            If tmpSngData = 0 Then
                rboInputPattern4.Checked = True
            Else
                rboInputPattern8.Checked = True
            End If
        End If

        grpSetInputPattern.Visible = False
        grpSetLighting.Location = New System.Drawing.Point(3, 67)
        lblLightWidth.Visible = False
        rdoLightWidthNormal.Visible = False
        rdoLightWidthTight.Visible = False
        lblChannelOffset.Visible = False
        lblChannelOffsetValue.Visible = False
        sldChannelOffset.Visible = False

        ' The gain slider moves up 25 pixels (48 to 23) and the warning label 65 pixels (150 to
        ' 85) to fill the space freed by the hidden controls.
        sldLightGain.Location = New System.Drawing.Point(12, 23)
        lblTypeWarnMsg.Location = New System.Drawing.Point(12, 85)
        grpSetLighting.Size = New System.Drawing.Size(361, 150)
    End Sub


    '----------------------------------------------------------------------
    '   機能： 光量設定を表示させる関数の以外の解除処理を記述
    '
    '   戻値： なし
    '----------------------------------------------------------------------

    Private Sub InternalLightSelectSetting_Release()

        ' Same radio re-sync as in InternalLightSelectSetting, so the checked pattern matches
        ' stored data whichever layout is shown.
        If bInit Then
            Dim tmpSngData As Double
            tmpSngData = UnitDataN("inputPattern")
            If tmpSngData = 0 Then
                rboInputPattern4.Checked = True
            Else
                rboInputPattern8.Checked = True
            End If
        End If

        ' Size and location are restored before the hidden controls are shown again, returning
        ' each moved control to its full-layout coordinates.
        grpSetLighting.Size = New System.Drawing.Size(361, 205)
        grpSetLighting.Location = New System.Drawing.Point(3, 127)
        grpSetInputPattern.Visible = True
        sldLightGain.Location = New System.Drawing.Point(12, 48)
        lblTypeWarnMsg.Location = New System.Drawing.Point(12, 150)
        lblLightWidth.Visible = True
        rdoLightWidthNormal.Visible = True
        rdoLightWidthTight.Visible = True
        lblChannelOffset.Visible = True
        lblChannelOffsetValue.Visible = True
        sldChannelOffset.Visible = True

    End Sub

#End Region

End Class
