' Edits the camera output-signal settings kept in the CameraControl section of system data: the
' timing signal, the SHTOUT delay, pulse width and polarity, and whether STGOUT is also output for
' cameras that are not connected. The constructor fills the signal list and opens the text
' resources that the Load handler uses for captions and FormClosed releases. LoadSetting copies
' the stored values into the controls, and SaveSetting writes them back before calling the base
' class. Each control's change handler reports an edit through SetChangeSetting.
Option Strict Off
Option Explicit On
Imports FZ_FormBase
Imports FZ_CustomControl


Public Class CameraOutSignalSettingForm
    Inherits FZ_SysSetFormBase

    Public Sub New()

        InitializeComponent()

        mustRestart = False
        ' The item order is the stored value: timingSignal 0 selects STGOUT and 1 selects SHTOUT.
        ' Loading and saving both rely on these two Add calls staying in this order.
        Me.cmbOutputSignal.Items.Clear()
        Me.cmbOutputSignal.Items.Add("STGOUT")
        Me.cmbOutputSignal.Items.Add("SHTOUT")
        ' Text data must be open before GetText is called here and in the Load handler.
        OpenTextData("FZ-SystemSetting")
        _pageName = GetText("CameraOutSignalSettingTitle")

    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

    Protected Overrides Sub LoadSetting()
        ' If timingSignal is stored outside 0 to 1, the SelectedIndex assignment throws. The
        ' remaining values are then skipped and the Catch shows the memory error message.
        Try
            ' 各設定値を読み込む
            Me.cmbOutputSignal.SelectedIndex = SharedClass.GetSystemDataInt("CameraControl", "timingSignal", 0)

            If SharedClass.GetSystemDataInt("CameraControl", "stgoutCamera", 0) = 1 Then
                Me.chkAlsoOutputsNotConnected.Checked = True
            Else
                Me.chkAlsoOutputsNotConnected.Checked = False
            End If
            ' Delay and width are read as integers and widened to Double for the sliders, so a
            ' stored 30 shows as 30.
            Me.sldSHTOUTDelay.Measurement = CDbl(SharedClass.GetSystemDataInt("CameraControl", "shtoutDelay", 0))

            Me.sldSHTOUTPalse.Measurement = CDbl(SharedClass.GetSystemDataInt("CameraControl", "shtoutWidth", 0))

            ' Any polarity other than 1 selects minus, and saving writes minus as 0, so a stored 2
            ' becomes 0 after the next save.
            If SharedClass.GetSystemDataInt("CameraControl", "shtoutPolarity", 0) = 1 Then
                Me.rdoPulsePlus.Checked = True
            Else
                Me.rdoPulseMinus.Checked = True
            End If

            bRestartGuide = True
            MyBase.LoadSetting()

            ' The common group is disabled only in SemiEA mode with a core number above 0. Because
            ' And is used, both calls are evaluated every time.
            If (FZ_FormBase.FZ_FormBase.GetOperatingMode() = FZ_FormBase.FZ_FormBase.OperatingMode.SemiEA) And (FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo() > 0) Then
                Me.GroupPanel1.Enabled = False
            End If

        Catch ex As Exception ' 予期せぬエラーが発生した場合の処理
            Dim strHeaderText As String = GetText("ErrorTitle")
            Dim strMessage As String

            strMessage = GetText("ErrorMemory1") & vbCrLf
            strMessage = strMessage & GetText("ErrorMemory2")
            SharedClass.ShowMsg(strHeaderText, strMessage, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    Public Overrides Sub SaveSetting()
        ' The form's values are written before the base class save runs.
        SaveOutPutSignalSettingData()
        MyBase.SaveSetting()
    End Sub

    Friend Sub SaveOutPutSignalSettingData()
        ' Slider values are saved with Double.ToString, while polarity and the checkbox are saved
        ' as the integers 0 or 1.
        SetSystemData("CameraControl", "timingSignal", Me.cmbOutputSignal.SelectedIndex.ToString())
        SetSystemData("CameraControl", "shtoutDelay", Me.sldSHTOUTDelay.Measurement.ToString())
        SetSystemData("CameraControl", "shtoutWidth", Me.sldSHTOUTPalse.Measurement.ToString())

        If Me.rdoPulseMinus.Checked Then
            SetSystemData("CameraControl", "shtoutPolarity", 0)
        Else
            SetSystemData("CameraControl", "shtoutPolarity", 1)
        End If

        If Me.chkAlsoOutputsNotConnected.Checked Then
            SetSystemData("CameraControl", "stgoutCamera", 1)
        Else
            SetSystemData("CameraControl", "stgoutCamera", 0)
        End If

    End Sub

    Private Sub CameraOutSignalSettingForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' テキストラベル処理

        Me.Text = GetText("CameraOutSignalSettingTitle")

        GroupPanel1.TitleText = GetText("CameraOutSignalSettingCommon")
        lblOutputSignal.Text = GetText("CameraOutSignalSelect")
        GroupPanel2.TitleText = GetText("CameraOutSignalSettingLine")
        lblSHTOUTDelay.Text = GetText("CameraOutSignalDelay")
        lblSHTOUTPulseWidth.Text = GetText("CameraOutSignalPulse")
        lblSHTOUTPulsePolarity.Text = GetText("CameraOutSignalPol")
        rdoPulsePlus.Text = GetText("CameraOutSignalPolP")
        rdoPulseMinus.Text = GetText("CameraOutSignalPolM")
        lblRestartGuide.Text = GetText("ApplyAfterReboot")
        btnUpdate.Text = GetText("MenuUpdate")
        GroupPanel3.TitleText = GetText("CameraOutSignalSettingSTGOUT")
        chkAlsoOutputsNotConnected.Text = GetText("CameraOutSignalNotConnected")
        lblWarning.Text = GetText("CameraOutSignalWarning1")

    End Sub

    ''' <summary>
    ''' The combo, radio and checkbox handlers can also fire while LoadSetting assigns the stored
    ''' values.
    ''' </summary>
    Private Sub cmbOutputSignal_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbOutputSignal.SelectedIndexChanged
        SetChangeSetting()
    End Sub


    Private Sub sldSHTOUTDelay_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sldSHTOUTDelay.ValueChanged
        SetChangeSetting()
    End Sub

    Private Sub sldSHTOUTPalse_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sldSHTOUTPalse.ValueChanged
        SetChangeSetting()
    End Sub

    Private Sub rdoPulsePlus_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoPulsePlus.CheckedChanged
        SetChangeSetting()
    End Sub

    Private Sub rdoPulseMinus_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoPulseMinus.CheckedChanged
        SetChangeSetting()
    End Sub

    Private Sub chkAlsoOutputsNotConnected_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAlsoOutputsNotConnected.CheckedChanged
        SetChangeSetting()
    End Sub

End Class
