' Prepares this form on load and handles its OK, Cancel and Help buttons. Load sizes the
' per-camera arrays from the unit's camera number and the system maximum, sets up controls and
' tabs, loads data and sets bInit last. Each button handler does nothing until bInit is true. OK
' saves and refreshes images while Cancel closes without saving, and both clear the setupDisp flag
' that Load raised, along with two other unit flags.
Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' 使用カメラ数の最大値
    ''' </summary>
    Private ReadOnly Property UseCameraNoMax As Integer
        Get
            Return FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.USE_CAMERA_NO_MAX)
        End Get
    End Property

    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            clsTypeOffsetManager = New TypeOffsetManager(Me)
            clsTypeOutImageManager = New TypeOutImageManager(Me)
            ' Paired with the call in Finally, so the False call runs on every exit path,
            ' including a failed load.
            ChangeUpdateImage(True)

            iCameraNo = CInt(UnitDataN("cameraNo"))
            ' A camera number at or past the system maximum gets one extra slot. For example, with
            ' a maximum of 4 and cameraNo 4, 3 < 4 holds, so the arrays get 5 entries (indices 0
            ' to 4) and overCameraNo records 4.
            If UseCameraNoMax - 1 < iCameraNo Then
                maxCameraCount = UseCameraNoMax + 1
                overCameraNo = iCameraNo
            Else
                maxCameraCount = UseCameraNoMax
                overCameraNo = 0
            End If
            ReDim Preserve bSetMagnification(maxCameraCount - 1)
            ReDim Preserve magnification(maxCameraCount - 1)
            ReDim Preserve pointOrigin(maxCameraCount - 1)

            ' Marks the unit as in setup until OK or Cancel sets it back to 0.
            UnitDataN("setupDisp") = 1

            For Each imageWindow As SetupImageWindow In ImageWindowMap.Values
                imageWindow.magnification = -1
                imageWindow.unitNo = unitNo
            Next

            InitControl()

            Dim inputPattern As Double = UnitDataN("inputPattern")
            ' An inputPattern of 0 selects the four-image list, and any other value selects the
            ' eight-image list.
            If inputPattern = 0 Then
                SetDispImageSetting(TypeCommonMacro.DispImageKind.IMAGE_LIST_4)
            Else
                SetDispImageSetting(TypeCommonMacro.DispImageKind.IMAGE_LIST_8)
            End If

            zoomMain.Visible = False
            ' Read after InitControl, so it holds the combo box's initial selection.
            prevCameraNo = cmbCameraNo.SelectedIndex

            tsbNormal.TabControl = tcNormal
            tsbFilter.TabControl = tcFilter
            tsbSetFilter.TabControl = tcSetFilter

            DataLoad()

            Dim sampling As Double = UnitDataN("SetupSampling")
            Dim i As Integer
            For i = 0 To maxCameraCount - 1
                bSetMagnification(i) = False
            Next

            ChangeTabDispay()
            ChangeThroughDisp(False)

            ' Set only after every step succeeds, which enables the button handlers.
            bInit = True
        Catch ex As OutOfMemoryException
            Try
                ' Hands the error to SharedClass and exits the application, and any error raised
                ' while doing so is swallowed.
                SharedClass.ExceptionOutOfMemory(ex, True)
                Application.Exit()
            Catch ex2 As Exception
            End Try
        Finally
            ChangeUpdateImage(False)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not bInit Then
            Return
        End If

        ' Only OK saves and triggers an image update, while Cancel skips both.
        DataSave()

        Dim sampling As Double = UnitDataN("InitialSampling")
        ChangeVisibleLineBright(False)

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        FZ_FormBase.FZ_FormBase.ImageUpdate()

        UnitDataN("setupDisp") = 0
        UnitDataN("setupFilterFlag") = 0
        UnitDataN("whiteBalanceFlag") = 0
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If Not bInit Then
            Return
        End If

        Dim sampling As Double = UnitDataN("InitialSampling")
        ChangeVisibleLineBright(False)

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        UnitDataN("setupDisp") = 0
        UnitDataN("setupFilterFlag") = 0
        UnitDataN("whiteBalanceFlag") = 0
        Me.Close()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        If Not bInit Then
            Return
        End If

        FZ_FormBase.FZ_FormBase.ShowHelp(HELPFILE)
    End Sub

End Class
