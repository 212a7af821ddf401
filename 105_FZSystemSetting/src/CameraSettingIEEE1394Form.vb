' Edits the camera ID for four IEEE 1394 camera slots, 0 to 3. Each slot is stored in its own
' system-data section under the key cameraID, with a default of "0". The constructor opens the
' "FZ-SystemSetting" text resources that every GetText call here reads, and the FormClosed handler
' closes them. LoadSetting copies the stored values into the four skbCameraID boxes, and
' SaveSetting checks that all four are digit strings before writing them back. Each list button
' can also fill a slot from CameraSettingIEEE1394DetailForm, and edits by typing or by the list
' both call SetChangeSetting.
Imports FZ_FormBase

Public Class CameraSettingIEEE1394Form
    Inherits FZ_SysSetFormBase

#Region "メンバー宣言"
    Dim kidouFlg As Boolean = False
#End Region

#Region "コンストラクタ"
    Public Sub New()
        InitializeComponent()

        'ライトモードの解除
        Me.mustRestart = False

        ' OpenTextData must come before the GetText call on the next line, and before the GetText
        ' calls in SetupMenuLabel, because they read from it.
        Me.OpenTextData("FZ-SystemSetting")
        Me._pageName = Me.GetText("CameraIEEE1394Title")
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with the OpenTextData call in the constructor.
        Me.CloseTextData()
    End Sub
#End Region

#Region "設定の読み書き関連"
    Protected Overrides Sub InitializeSetting()
        ' Each section name ends in the slot index 0 to 3, matching skbCameraID0 to skbCameraID3
        ' in the load and save methods.
        Me.AddSystemData("CameraIEEE13940", "cameraID", "0")
        Me.AddSystemData("CameraIEEE13941", "cameraID", "0")
        Me.AddSystemData("CameraIEEE13942", "cameraID", "0")
        Me.AddSystemData("CameraIEEE13943", "cameraID", "0")
    End Sub

    Protected Overrides Sub LoadSetting()
        ' Any exception while reading the four values is shown as a memory error message instead
        ' of leaving LoadSetting.
        Try
            Me.SetCameraIEEE1394Data()
        Catch ex As Exception
            Dim Title As String = Me.GetText("ErrorTitle")
            Dim Message As String = Me.GetText("ErrorMemory1") & vbCrLf & Me.GetText("ErrorMemory2")
            SharedClass.ShowMsg(Title, Message, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    Public Overrides Sub SaveSetting()
        Dim b1 As Boolean = Me.IsDigit(Me.skbCameraID0.TextString)
        Dim b2 As Boolean = Me.IsDigit(Me.skbCameraID1.TextString)
        Dim b3 As Boolean = Me.IsDigit(Me.skbCameraID2.TextString)
        Dim b4 As Boolean = Me.IsDigit(Me.skbCameraID3.TextString)

        ' If even one slot fails the check, no slot is written, including the valid ones, but
        ' MyBase.SaveSetting still runs in both branches.
        If b1 = False Or b2 = False Or b3 = False Or b4 = False Then
            Dim Title As String = Me.GetText("ErrorTitle")
            Dim Message As String = Me.GetText("CameraIEEE1394NumError")
            SharedClass.ShowMsg(Title, Message, ConfirmForm.BUTTON_TYPE.OK, False)
        Else
            Me.SaveCameraIEEE1394Data()
        End If
        MyBase.SaveSetting()
    End Sub
#End Region

#Region "フォーム/コントロール イベントハンドラー"
    Private Sub CameraSettingIEEE1394Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SetupMenuLabel()
    End Sub
    Private Sub skbCamera_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles skbCameraID0.ValueChanged, skbCameraID1.ValueChanged, skbCameraID2.ValueChanged, skbCameraID3.ValueChanged
        Me.SetChangeSetting()
    End Sub

    Private Sub btnSelectList0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectList0.Click
        ' A new modal dialog is made on each click. Only an OK result replaces the slot's text and
        ' calls SetChangeSetting. Dispose is needed because a form shown with ShowDialog is not
        ' disposed when it closes.
        Dim form As New CameraSettingIEEE1394DetailForm

        If form.ShowDialog = DialogResult.OK Then
            Me.skbCameraID0.TextString = form.SelectedID
            Me.SetChangeSetting()
        End If

        form.Dispose()
    End Sub

    Private Sub btnSelectList1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectList1.Click
        ' Same flow as slot 0, for slot 1.
        Dim form As New CameraSettingIEEE1394DetailForm
        If form.ShowDialog() = DialogResult.OK Then
            Me.skbCameraID1.TextString = form.SelectedID
            Me.SetChangeSetting()
        End If
        form.Dispose()
    End Sub

    Private Sub btnSelectList2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectList2.Click
        Dim form As New CameraSettingIEEE1394DetailForm
        If form.ShowDialog() = DialogResult.OK Then
            Me.skbCameraID2.TextString = form.SelectedID
            Me.SetChangeSetting()
        End If
        form.Dispose()
    End Sub

    Private Sub btnSelectList3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectList3.Click
        Dim form As New CameraSettingIEEE1394DetailForm
        If form.ShowDialog() = DialogResult.OK Then
            Me.skbCameraID3.TextString = form.SelectedID
            Me.SetChangeSetting()
        End If
        form.Dispose()
    End Sub
#End Region

#Region "データクラス関連"
    Friend Sub SetupMenuLabel()

        Me.Text = Me.GetText("CameraIEEE1394Title")

        Me.lblCameraID.Text = Me.GetText("CameraIEEE1394CameraID")
        Me.lblCamera0.Text = Me.GetText("CameraIEEE1394Camera0")
        Me.lblCamera1.Text = Me.GetText("CameraIEEE1394Camera1")
        Me.lblCamera2.Text = Me.GetText("CameraIEEE1394Camera2")
        Me.lblCamera3.Text = Me.GetText("CameraIEEE1394Camera3")

        ' All four buttons share one caption key.
        Me.btnSelectList0.Text = Me.GetText("CameraIEEE1394DetailTitle")
        Me.btnSelectList1.Text = Me.GetText("CameraIEEE1394DetailTitle")
        Me.btnSelectList2.Text = Me.GetText("CameraIEEE1394DetailTitle")
        Me.btnSelectList3.Text = Me.GetText("CameraIEEE1394DetailTitle")

        Me.btnUpdate.Text = Me.GetText("MenuUpdate")

        Me.lblMessage1.Text = Me.GetText("CameraIEEE1394Message1")

    End Sub

    Friend Sub SetCameraIEEE1394Data()
        ' The section order mirrors SaveCameraIEEE1394Data, so each box reads the same section it
        ' later writes.
        Me.GetSystemData("CameraIEEE13940", "cameraID", Me.skbCameraID0.TextString)
        Me.GetSystemData("CameraIEEE13941", "cameraID", Me.skbCameraID1.TextString)
        Me.GetSystemData("CameraIEEE13942", "cameraID", Me.skbCameraID2.TextString)
        Me.GetSystemData("CameraIEEE13943", "cameraID", Me.skbCameraID3.TextString)
    End Sub

    Friend Sub SaveCameraIEEE1394Data()
        Me.SetSystemData("CameraIEEE13940", "cameraID", Me.skbCameraID0.TextString)
        Me.SetSystemData("CameraIEEE13941", "cameraID", Me.skbCameraID1.TextString)
        Me.SetSystemData("CameraIEEE13942", "cameraID", Me.skbCameraID2.TextString)
        Me.SetSystemData("CameraIEEE13943", "cameraID", Me.skbCameraID3.TextString)
    End Sub

    ''' <summary>
    ''' Returns True only when Value is non-empty, converts to ULong, and has nothing but the
    ''' characters 0 to 9. For example, "0042" passes and "12a" fails.
    ''' </summary>
    Private Function IsDigit(ByVal Value As String) As Boolean
        Try
            ' Conversion fails for non-numeric or negative text and for values above
            ' 18446744073709551615. Any 21-digit string is above that limit, so it returns False
            ' here.
            Dim lValue As ULong = CULng(Value)
        Catch ex As Exception
            Return False
        End Try

        If Len(Value) = 0 Then
            Return False
        End If

        Dim i As Long
        ' The per-character check rejects text that CULng accepts but that is not plain digits.
        ' For example, "1.5" converts to 2 but fails on the ".".
        For i = 1 To Len(Value)
            If Not Mid(Value, i, 1) Like "[0-9]" Then
                Return False
            End If
        Next

        Return True
    End Function
#End Region

End Class
