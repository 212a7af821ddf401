' Shows the EtherNet/IP settings page: it fills the labels and combo boxes from localized text,
' loads the stored "EtherNetIP" values into the controls, and writes them back on save. The text
' resource is opened in the constructor and closed when the form closes, and GetText relies on it
' in between. LoadSetting must fill the combo boxes before the stored indexes are applied. Each
' control change calls SetChangeSetting. Times are stored as ten times the displayed value, and
' the output data size is stored as a size from PaternOutCnt, not as a combo index.
Imports FZ_FormBase
Partial Public Class EtherNetIP
    Inherits FZ_SysSetFormBase

    Private ANDBIT As UInt32 = 1

    ''' <summary>
    ''' Output data sizes, one per item of cmbOutputDataCount in the same order: index 0 is 32,
    ''' index 1 is 64, index 2 is 128 and index 3 is 256.
    ''' </summary>
    Private PaternOutCnt() As ULong = {32, 64, 128, 256}


    Public Sub New()
        InitializeComponent()

        ' The settings on this page do not ask for a restart.
        mustRestart = False
        ' Opened before the first GetText call below, which reads from this text data.
        Me.OpenTextData("FZ-SystemSetting")

        _pageName = GetText("EtherNetIPTitle")

    End Sub



    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with OpenTextData in the constructor.
        CloseTextData()
    End Sub

    Protected Overrides Sub InitializeSetting()

        ' Registers a default of "0" for six keys. outputDataSize and userOutputDataSize are not
        ' registered here, so on load they fall back to the 0 passed to GetSystemDataInt.
        AddSystemData("EtherNetIP", "handshake", "0")
        AddSystemData("EtherNetIP", "cycleTime", "0")
        AddSystemData("EtherNetIP", "outputTime", "0")
        AddSystemData("EtherNetIP", "timeout", "0")
        AddSystemData("EtherNetIP", "judgePolarity", "0")
        AddSystemData("EtherNetIP", "errorPolarity", "0")

    End Sub

    Protected Overrides Sub LoadSetting()
        Try

            ' Must run first, because SetupEtherNetIPData sets SelectedIndex on combo boxes that
            ' are empty until this call adds their items.
            SetupMenuLabel()

            SetupEtherNetIPData()

            TabSwitchBtn.TabControl = Me.tabEtherNetIP

        Catch ex As Exception

            ' A failure in either setup step ends up here and shows the same memory error message.
            Dim ttlstr As String = GetText("ErrorTitle")
            Dim msgstr As String = GetText("ErrorMemory1") & vbCrLf & GetText("ErrorMemory2")

            SharedClass.ShowMsg(ttlstr, msgstr, ConfirmForm.BUTTON_TYPE.OK, False)

        End Try


    End Sub

    Public Overrides Sub SaveSetting()

        ' Puts the control values into the system data before the base save runs.
        SaveEtherNetIPData()

        MyBase.SaveSetting()

    End Sub


#Region "contorols event"
    Private Sub cmb_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbJudgePolarity.SelectedValueChanged, _
                                                                                                      cmbErrorPolarity.SelectedValueChanged, _
                                                                                                      cmbControl.SelectedValueChanged
        ' This also fires while the stored values load, because setting SelectedIndex raises these
        ' events.
        Me.SetChangeSetting()
    End Sub

    Private Sub num_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numPeriod.ValueChanged, _
                                                                                              numOutputTime.ValueChanged, _
                                                                                              numTimeout.ValueChanged

        Me.SetChangeSetting()
    End Sub


    Private Sub cmbUserArea_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUserArea.SelectedIndexChanged
        Me.SetChangeSetting()
    End Sub
    Private Sub cmbOutputDataCount_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOutputDataCount.SelectedIndexChanged
        Me.SetChangeSetting()
    End Sub

    Private Sub cmbControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbControl.SelectedIndexChanged

        ' Turns all three fields back on first, so leaving the handshake setting undoes the
        ' disabling below.
        numPeriod.Enabled = True
        numOutputTime.Enabled = True
        numTimeout.Enabled = True

        ' Index 1 is the handshake item, the second one added in SetupMenuLabel. Handshake turns
        ' off period and output time but keeps timeout editable.
        If cmbControl.SelectedIndex = 1 Then
            numPeriod.Enabled = False
            numOutputTime.Enabled = False
        End If

    End Sub


#End Region
    Friend Sub SetupMenuLabel()
        Dim tMain As String = GetText("EtherNetIPTitle")
        Me.Text = tMain

        Dim sText As String = GetText("EtherNetIPSetting")
        tabSetting.Text = sText

        Dim tEtherNetIPJudgePolarity As String = GetText("EtherNetIPJudgePolarity")
        lblJudgePolarity.Text = tEtherNetIPJudgePolarity

        Dim tEtherNetIPErrorPolarity As String = GetText("EtherNetIPErrorPolarity")
        lblErrorPolarity.Text = tEtherNetIPErrorPolarity


        Dim tEtherNetIPControl As String = GetText("EtherNetIPControl")
        lblControl.Text = tEtherNetIPControl


        Dim tEtherNetIPPeriod As String = GetText("EtherNetIPPeriod")
        lblPeriod.Text = tEtherNetIPPeriod

        Dim tEtherNetIPOutputTime As String = GetText("EtherNetIPOutputTime")
        lblOutputTime.Text = tEtherNetIPOutputTime

        Dim tEtherNetIPTimeout As String = GetText("EtherNetIPTimeout")
        lblTimeout.Text = tEtherNetIPTimeout

        Dim tEtherNetIPOutputRst As String = GetText("EtherNetIPOutputDataSizeLbl")
        lblDataArea.Text = tEtherNetIPOutputRst

        Dim tEtherNetIPUserDataArea As String = GetText("EtherNetIPUserDataArea")
        lblUserDataArea.Text = tEtherNetIPUserDataArea

        Dim tEtherNetIPControlNone As String = GetText("EtherNetIPControlNone")
        cmbControl.Items.Add(tEtherNetIPControlNone)

        Dim tEtherNetIPControlHandShake As String = GetText("EtherNetIPControlHandShake")
        cmbControl.Items.Add(tEtherNetIPControlHandShake)

        Dim tEtherNetIPPolarityOn As String = GetText("EtherNetIPPolarityOnAtNG")
        cmbJudgePolarity.Items.Add(tEtherNetIPPolarityOn)

        Dim tEtherNetIPPolarityOff As String = GetText("EtherNetIPPolarityOnAtOK")
        cmbJudgePolarity.Items.Add(tEtherNetIPPolarityOff)

        Dim tEtherNetIPErrPolarityOn As String = GetText("EtherNetIPErrorPolarityOnAtError")
        cmbErrorPolarity.Items.Add(tEtherNetIPErrPolarityOn)

        Dim tEtherNetIPErrPolarityOff As String = GetText("EtherNetIPErrorPolarityOffAtError")
        cmbErrorPolarity.Items.Add(tEtherNetIPErrPolarityOff)

        btnUpdate.Text = GetText("MenuUpdate")

        ' Picks "none" at first. SetupEtherNetIPData then replaces it with the stored value.
        cmbControl.SelectedIndex = 0

        ' Only these two combo boxes are cleared before they are filled.
        cmbOutputDataCount.Items.Clear()
        cmbUserArea.Items.Clear()

        Dim sizeText As String = GetText("EtherNetIPOutputDataSize")
        ' The localized text holds all the choices in one string, separated by ";". Each part
        ' becomes one item, so the parts must follow the PaternOutCnt order.
        Dim sizeString() As String = sizeText.Split(";"c)
        For Each text As String In sizeString
            cmbOutputDataCount.Items.Add(text)

        Next


        Dim userDataAreaText As String = GetText("EtherNetIPUserDataAreaSetting")
        Dim userDataAreaString() As String = userDataAreaText.Split(";"c)

        For Each text As String In userDataAreaString
            cmbUserArea.Items.Add(text)
        Next

        ' Each ";" becomes a line break plus a full-width space, and the first line gets the same
        ' space, so every line is indented alike.
        lblControlWarning.Text = "　" & GetText("EtherNetIPControlWarning").Replace(";", vbCrLf & "　")

    End Sub

    Friend Sub SetupEtherNetIPData()

        cmbJudgePolarity.SelectedIndex = SharedClass.GetSystemDataInt("EtherNetIP", "judgePolarity", 0)
        cmbErrorPolarity.SelectedIndex = SharedClass.GetSystemDataInt("EtherNetIP", "errorPolarity", 0)
        cmbControl.SelectedIndex = SharedClass.GetSystemDataInt("EtherNetIP", "handshake", 0)
        ' The stored value is in tenths of the displayed unit. For example, a stored 50 shows as
        ' 5.
        numPeriod.Measurement = SharedClass.GetSystemDataDbl("EtherNetIP", "cycleTime", 0) / 10
        numOutputTime.Measurement = SharedClass.GetSystemDataDbl("EtherNetIP", "outputTime", 0) / 10
        numTimeout.Measurement = SharedClass.GetSystemDataDbl("EtherNetIP", "timeout", 0) / 10

        ' Maps the stored byte size back to a combo index through PaternOutCnt.
        setDataCountCombo(cmbOutputDataCount, CUInt(SharedClass.GetSystemDataInt("EtherNetIP", "outputDataSize", 0)))

        ' Any nonzero stored size selects item 1. Zero selects item 0.
        cmbUserArea.SelectedIndex = IIf(SharedClass.GetSystemDataInt("EtherNetIP", "userOutputDataSize", 0) = 0, 0, 1)

    End Sub

    ''' <summary>
    ''' This reads PaternOutCnt from the calling form.
    ''' </summary>
    Private Sub setDataCountCombo(ByRef comb As ComboBox, ByVal datasize As ULong)

        ' Index 0 (size 32) is kept when the size matches no entry. For example, 128 selects index
        ' 2, while 100 leaves index 0.
        comb.SelectedIndex = 0

        For i As Integer = 0 To Me.PaternOutCnt.Length - 1
            If datasize = Me.PaternOutCnt(i) Then
                comb.SelectedIndex = i
                Exit For
            End If
        Next

    End Sub

    Friend Sub SaveEtherNetIPData()

        SetSystemData("EtherNetIP", "judgePolarity", cmbJudgePolarity.SelectedIndex.ToString())
        SetSystemData("EtherNetIP", "errorPolarity", cmbErrorPolarity.SelectedIndex.ToString())
        SetSystemData("EtherNetIP", "handshake", cmbControl.SelectedIndex.ToString())
        ' Undoes the division done on load. For example, 2.5 is saved as 25.
        SetSystemData("EtherNetIP", "cycleTime", (numPeriod.Measurement * 10).ToString())
        SetSystemData("EtherNetIP", "outputTime", (numOutputTime.Measurement * 10).ToString())
        SetSystemData("EtherNetIP", "timeout", (numTimeout.Measurement * 10).ToString())
        ' Saves the size itself, not the combo index. For example, index 3 saves 256.
        SetSystemData("EtherNetIP", "outputDataSize", PaternOutCnt(cmbOutputDataCount.SelectedIndex))
        ' Item 1 sets both the user output size and the user input size to 32. Item 0 sets both to
        ' 0.
        SetSystemData("EtherNetIP", "userOutputDataSize", IIf(cmbUserArea.SelectedIndex = 0, 0, 32))
        SetSystemData("EtherNetIP", "userInputDataSize", IIf(cmbUserArea.SelectedIndex = 0, 0, 32))


    End Sub


End Class
