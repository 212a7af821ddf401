' Edits the detailed settings of one analog camera, which are stored in the system data under the
' section "CameraAnalog" followed by the camera number given to the constructor. On load, the form
' first seeds default keys for sections 0 to 3. It then fills the labels and combo items from the
' "FZ-SystemSetting" text data and loads the stored values into the controls. OK writes every
' control back to the same keys and closes with DialogResult.OK. Cancel closes without writing,
' and closing the form by either button releases the text data opened in the constructor.
Imports FZ_CustomControl.SharedClass
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm

Public Class CameraSettingDetailForm

    ''' <summary>
    ''' Camera number appended to "CameraAnalog" to form the section name, so "1" gives
    ''' "CameraAnalog1"; it is set only in the constructor.
    ''' </summary>
    Private cameraNum As String

    ''' <summary>カメラ詳細設定</summary>
    Private Sub CameraSettingDetailForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The order of these steps matters: defaults are seeded before reading, and the combo
        ' items exist before the stored indexes are applied to them.
        Try
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

            SetInitialSystemData()

            Call SetupMenuLabel()

            Call SetupCmbItems()

            Call SetCameraDetailData()

        Catch ex As OutOfMemoryException
            ' An out-of-memory failure is reported and the form is closed; any exception raised
            ' while doing so is ignored so the handler does not throw again.
            Try
                ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch
            End Try
        Catch ex As Exception
            ' Any other exception only shows the error message, and the form stays open with
            ' whatever the earlier steps completed.
            Dim ttl As String = Me.GetText("ErrorTitle")
            Dim msg As String = Me.GetText("ErrorMemory1") + vbCrLf + Me.GetText("ErrorMemory2")
            SharedClass.ShowMsg(ttl, msg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try

    End Sub

    ''' <summary>OKボタン押下時処理</summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Saving happens before DialogResult is set, so a caller that sees OK finds the values
        ' already written.
        Call SaveCameraDetailData()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>Cancelボタン押下時処理</summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Nothing is written here, so the stored settings stay as they were loaded.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>表示項目文字列設定</summary>
    ''' <remark>
    ''' 文字ファイルを元に表示項目のテキストを設定する
    ''' </remark>
    Friend Sub SetupMenuLabel()

        OpenTextData("FZ-SystemSetting")

        'フォーム
        Me.Text = GetText("CameraDetailTitle")
        lblCameraSpeed.Text = GetText("CameraDetailCameraSpeed")
        lblShutterFunction.Text = GetText("CameraDetailShutterFunction")
        lblSynchronization.Text = GetText("CameraDetailSynchronization")

        lblStrobeDisableStart.Text = GetText("CameraDetailStrobeDisableStart")
        lblStrobeDisableEnd.Text = GetText("CameraDetailStrobeDisableEnd")
        lblClampPulseTiming.Text = GetText("CameraDetailClampPulseTiming")
        lblClampPulseWidth.Text = GetText("CameraDetailClampPulseWidth")

        lblShutterTriggerWidth.Text = GetText("CameraDetailShutterTriggerWidth")
        lblShutterTriggerPolarity.Text = GetText("CameraDetailShutterTriggerPolarity")
        lblShutterTriggerDelay.Text = GetText("CameraDetailShutterTriggerDelay")
        lblExternalVD.Text = GetText("CameraDetailExternalVD")

        lblInputImageYTiming.Text = GetText("CameraDetailInputImageYTiming")

        btnOK.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")
    End Sub

    ''' <summary>コンボボックスアイテム設定</summary>
    Friend Sub SetupCmbItems()
        Dim tmpstr As String

        ' Combo boxes are saved as item indexes, so the order of these Add calls defines the
        ' stored values: for cameraSpeed, 0 is the first item and 1 the second. Reordering them
        ' changes the meaning of data already saved.
        tmpstr = GetText("CameraDetailTwicevelocity") '2倍速(B/W)
        cmbCameraSpeed.Items.Add(tmpstr)
        tmpstr = GetText("CameraDetailStandard") '標準(カラー)
        cmbCameraSpeed.Items.Add(tmpstr)

        ' For shutterFunction, 0 is OFF, 1 is SYNC RESET and 2 is SYNC NON RESET.
        cmbShutterFunction.Items.Add("OFF")
        cmbShutterFunction.Items.Add("SYNC RESET")
        cmbShutterFunction.Items.Add("SYNC NON RESET")

        tmpstr = GetText("CameraDetailExternalsynchronization") '外部同期
        cmbSynchronization.Items.Add(tmpstr)
        tmpstr = GetText("CameraDetailInternalsynchronization") '内部同期
        cmbSynchronization.Items.Add(tmpstr)

        tmpstr = GetText("CameraDetailPositivepolarity") '正極性
        cmbShutterTriggerPolarity.Items.Add(tmpstr)
        tmpstr = GetText("CameraDetailNegativepolarity") '負極性
        cmbShutterTriggerPolarity.Items.Add(tmpstr)

        ' For externalVD, 0 is OFF and 1 is ON.
        cmbExternalVD.Items.Add("OFF")
        cmbExternalVD.Items.Add("ON")
    End Sub

    ''' <summary>カメラ詳細設定を読み込み</summary>
    Friend Sub SetCameraDetailData()
        ' Each key is paired with the control property that SaveCameraDetailData writes from. A
        ' key added here needs a matching line there and in SetInitialSystemData.
        Dim SectionData As String = "CameraAnalog" + cameraNum

        GetSystemData(SectionData, "cameraSpeed", cmbCameraSpeed.SelectedIndex)

        GetSystemData(SectionData, "shutterFunction", cmbShutterFunction.SelectedIndex)

        GetSystemData(SectionData, "synchronization", cmbSynchronization.SelectedIndex)

        GetSystemData(SectionData, "strobeDisableStart", numStrobeDisableStart.Value)

        GetSystemData(SectionData, "strobeDisableEnd", numStrobeDisableEnd.Value)

        GetSystemData(SectionData, "clampPulseTiming", numClampPulseTiming.Value)

        GetSystemData(SectionData, "clampPulseWidth", numClampPulseWidth.Value)

        GetSystemData(SectionData, "shutterTriggerWidth", numShutterTriggerWidth.Value)

        GetSystemData(SectionData, "shutterTriggerPolarity", cmbShutterTriggerPolarity.SelectedIndex)

        GetSystemData(SectionData, "shutterTriggerDelay", numShutterTriggerDelay.Value)

        GetSystemData(SectionData, "externalVD", cmbExternalVD.SelectedIndex)

        GetSystemData(SectionData, "inputImageYTiming", numInputImageYTiming.Value)

    End Sub

    ''' <summary>カメラ詳細設定を書き込み</summary>
    Friend Sub SaveCameraDetailData()
        Dim SectionData As String = "CameraAnalog" + cameraNum

        ' Combo boxes store their SelectedIndex as text, so -1 is written when no item is
        ' selected; numeric boxes store their Value.
        SetSystemData(SectionData, "cameraSpeed", CStr(cmbCameraSpeed.SelectedIndex))
        SetSystemData(SectionData, "shutterFunction", CStr(cmbShutterFunction.SelectedIndex))
        SetSystemData(SectionData, "synchronization", CStr(cmbSynchronization.SelectedIndex))

        SetSystemData(SectionData, "strobeDisableStart", CStr(numStrobeDisableStart.Value))
        SetSystemData(SectionData, "strobeDisableEnd", CStr(numStrobeDisableEnd.Value))
        SetSystemData(SectionData, "clampPulseTiming", CStr(numClampPulseTiming.Value))
        SetSystemData(SectionData, "clampPulseWidth", CStr(numClampPulseWidth.Value))

        SetSystemData(SectionData, "shutterTriggerWidth", CStr(numShutterTriggerWidth.Value))
        SetSystemData(SectionData, "shutterTriggerPolarity", CStr(cmbShutterTriggerPolarity.SelectedIndex))
        SetSystemData(SectionData, "shutterTriggerDelay", CStr(numShutterTriggerDelay.Value))
        SetSystemData(SectionData, "externalVD", CStr(cmbExternalVD.SelectedIndex))

        SetSystemData(SectionData, "inputImageYTiming", CStr(numInputImageYTiming.Value))
    End Sub

    ''' <summary>システムファイルに初期データを追加</summary>
    Friend Sub SetInitialSystemData()

        Dim SectionData As String
        ' Seeds sections CameraAnalog0 through CameraAnalog3 with "0" for every key that the form
        ' reads, so a camera number outside 0 to 3 gets no seeded section.
        For i As Integer = 0 To 3
            SectionData = "CameraAnalog" + CStr(i)
            AddSystemData(SectionData, "cameraSpeed", "0")
            AddSystemData(SectionData, "shutterFunction", "0")
            AddSystemData(SectionData, "synchronization", "0")
            AddSystemData(SectionData, "strobeDisableStart", "0")
            AddSystemData(SectionData, "strobeDisableEnd", "0")
            AddSystemData(SectionData, "clampPulseTiming", "0")
            AddSystemData(SectionData, "clampPulseWidth", "0")

            AddSystemData(SectionData, "shutterTriggerWidth", "0")
            AddSystemData(SectionData, "shutterTriggerPolarity", "0")
            AddSystemData(SectionData, "shutterTriggerDelay", "0")
            AddSystemData(SectionData, "externalVD", "0")

            AddSystemData(SectionData, "inputImageYTiming", "0")
        Next i
    End Sub

    Public Sub New(ByVal num As String)

        ' この呼び出しはデザイナで必要です。  
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        OpenTextData("FZ-SystemSetting")
        cameraNum = num

    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with the OpenTextData call in the constructor and runs whichever button closed the
        ' form.
        CloseTextData()
    End Sub
End Class
