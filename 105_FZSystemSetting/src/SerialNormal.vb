''' <summary>
''' This form edits the serial-port settings of one I/O module, stored in the shared system data
''' under the name held in IoModuleName, and has a monitor tab for sending a test string and showing
''' received text. InitializeSetting registers the defaults. LoadSetting fills the combo boxes,
''' shows the stored values and takes a snapshot of them into the m-prefixed fields. SaveSetting
''' writes the controls to the store and refreshes that snapshot. FormClosing writes the snapshot
''' back, so values written to the store without a SaveSetting are rolled back on close. Switching
''' to the monitor tab also writes the controls to the store, so the test exchange runs on the
''' values shown on screen.
''' </summary>
Public Class SerialNormal

    Inherits FZ_SysSetFormBase

    ''' <summary>
    ''' Snapshot fields, filled by BackupSerialData from the store and written back by
    ''' RestoreSerialData. Baud rate and byte size are held as text because the store receives them
    ''' as text from the combo boxes.
    ''' </summary>
    Private mrsMode As Integer          'RS‚r‚`‚u‚d‚p‚n‚h‚m‚s
    Private mbaudRate As String = ""    'bps
    Private mbyteSize As String = ""    'byteùÀ
    Private mparity As Integer          'ƒpƒŠƒeƒBr‚`‚u‚d‚p‚n‚h‚m‚s
    Private mstopBits As Integer
    Private msoftFlow As Integer        'ƒtƒ[ƒRƒ“ƒgƒ[ƒ‹
    Private mdelimiter As Integer       '‘—MÀs
    Private mtimeout As Integer         'ŠÔS



    ''' <summary>
    ''' Key for every setting on this page and the module name passed to SendData and ReceiveData.
    ''' </summary>
    Private IoModuleName As String = "SerialNormal"

    ''' <summary>
    ''' The text data opened here must be open before GetText is used for the page name.
    ''' CloseTextData in FormClosed releases it.
    ''' </summary>
    Public Sub New()

        'ˆê—p‚Üİ’è—p‚ğˆÓØ‚ÌŒÄ‚Ño‚µ‚Ü‚·B
        InitializeComponent()
        '‰Šú‚Üİ’è’l‚Ì—Lˆ—’e•s—Lˆ—‚ğŒÄ‚Ño‚µ‚Ü‚·B
        mustRestart = False
        'ˆÚ¸ŒêƒŠƒ{[ƒXæ‚Ìİ’è
        OpenTextData("FZ-SystemSetting")
        '‰æ–Êƒ^ƒCƒgƒ‹‚ğ‚‚½‚üí–Ê–¼‚ğİ’è‚µ‚Ü‚·B
        _pageName = GetText("SerialTitleRS")

    End Sub
    '------------------------------------------------------------------------------
    '   ‰æ–Ê•Â‚¶‚Écalled
    '
    '   Š@”\F‰æ–Ê•Â‚¶‚Écalled
    '
    '   ˆø”F
    '
    '   –ß’l:‚È‚µ
    '
    '------------------------------------------------------------------------------
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with the OpenTextData call in the constructor.
        CloseTextData()
    End Sub

    '------------------------------------------------------------------------------
    '   FZ_SysSetFormBaseƒNƒ‰ƒXŒp³ŠÖ”@’ÇloŠÖ”
    '
    '   @\@FW‰Šúİ’è‚ª“K—p‚³‚ê‚é‚æ‚¤‚É‚µ‚Ü‚·B
    '   @@@@W“o˜^‚³‚ê‚Ä‚¢‚È‚¢‚àšƒT[ƒo[‹@‚Üİ’èŒ^’è’×î‚ğ“o˜^‚Ü‚½‚Íã‘‚µ‚Ü‚·B
    '
    '   ˆø”F.
    '
    '   –ß’l:@.
    Protected Overrides Sub InitializeSetting()
        ' These defaults are repeated as fallback values in SetSerialData and BackupSerialData, so
        ' a change to one default must be made in all three places. The default baud rate 38400 is
        ' the fifth entry of cmbBPS.
        FZ_FormBase.FZ_FormBase.AddSystemData(IoModuleName, "rsMode", 0)       'ActŒ^Port1–Ê‚r‚`‚u‚d
        FZ_FormBase.FZ_FormBase.AddSystemData(IoModuleName, "baudRate", 38400) 'bps
        FZ_FormBase.FZ_FormBase.AddSystemData(IoModuleName, "byteSize", 8)     'ƒoƒCƒg”
        FZ_FormBase.FZ_FormBase.AddSystemData(IoModuleName, "parity", 0)
        FZ_FormBase.FZ_FormBase.AddSystemData(IoModuleName, "stopBits", 0)     'ƒXƒgƒbƒvƒrƒbƒg
        FZ_FormBase.FZ_FormBase.AddSystemData(IoModuleName, "softFlow", 0)     'ƒtƒ[ƒRƒ“ƒgƒ[ƒ‹
        FZ_FormBase.FZ_FormBase.AddSystemData(IoModuleName, "delimiter", 0)    '‘—M•
        ' The default timeout of 5 matches the fallback used when the timeout is read back.
        FZ_FormBase.FZ_FormBase.AddSystemData(IoModuleName, "timeout", 5)      'ŒğüŽüŠúÀs‚İ‚Äİ’è

    End Sub
    '------------------------------------------------------------------------------
    '   FZ_SysSetFormBaseƒNƒ‰ƒXŒp³ŠÖ”@I—¹ŠÖ”@
    '
    '   @\@FWİ’è–Ê‚Ì‰Šúİ’è‚ª‚±‚±‚Å‚İ‚è‚Ü‚·B
    '   @@@@W–ˆ‰ñˆíˆê‚µ‚ñˆê“x‚¾‚¯ŒÄ‚Ño‚µ‚Ü‚·B
    '
    '   ˆø”F.
    '
    '   –ß’l:@.
    Protected Overrides Sub LoadSetting()
        ' The order matters. Combo items must exist before SetSerialData assigns SelectedIndex.
        ' The module name is fetched before any setting is read. The snapshot is taken from the
        ' store before the controls are touched. Any exception skips the remaining steps.
        Try
            SetupMenuLabel()
            SetupCmbItems()
            ' Every later read, write, send and receive uses whatever IoModuleName holds after
            ' this call.
            FZ_FormBase.FZ_FormBase.GetSystemData("IoModule", "ioIdent1", IoModuleName)
            '@Œ»İ‚êÝ’èÂÀxİ’èı‰æ–Ê‚a’lbackup
            BackupSerialData()
            'Serial’lİ’è
            SetSerialData()
            'ƒŒƒxƒ‹ API.‰‰Lill‰Šú‰»
            SetItemEnabled()
            ' Ties the tab-switch button to this page's tab control.
            TabSwitchBtn.TabControl = tabSerial
        Catch ex As Exception
            ' Any failure in the load steps is reported with the same memory error message,
            ' whatever its cause.
            Dim ttl As String
            Dim msg As String
            ttl = GetText("ErrorTitle")
            msg = GetText("ErrorMemory1") & vbNewLine & GetText("ErrorMemory2")
            SharedClass.ShowMsg(ttl, msg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    ''' <summary>
    ''' The snapshot is refreshed after the write, so the restore run on close writes back the
    ''' values just saved instead of older ones.
    ''' </summary>
    Public Overrides Sub SaveSetting()
        SaveSerialData()
        BackupSerialData()
        MyBase.SaveSetting()
    End Sub
    '------------------------------------------------------------------------------
    '   “o˜^Timer.Enabled False
    '
    '   @\@‰æ–Ê•Â‚¶‚Å‚ÌTimer.Enabled False
    '
    '   ˆø”F
    '
    '   –ß’l:‚È‚µ
    '
    '------------------------------------------------------------------------------
    Private Sub SettingPage_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The timer is stopped first so no receive poll runs while the page closes. The restore
        ' then undoes writes made by the monitor-tab switch unless SaveSetting has refreshed the
        ' snapshot since.
        Timer1.Enabled = False
        ' ƒiƒrƒqƒƒCƒ‹w‘Ş‰ºİ’è‚Ì‰Šúİ’è‚ÉŒw‰Ÿ‚³‚ê‚é‚æ‚¤‚ÉASOŒözØ‚èŸ‚¦‚Ü‚·B
        RestoreSerialData()
    End Sub
    ''' <summary>
    ''' Every setting control reports changes through SetChangeSetting. These events also fire when
    ''' SetSerialData assigns the stored values during LoadSetting.
    ''' </summary>
    Private Sub cmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbType.SelectedIndexChanged
        SetChangeSetting()
    End Sub

    Private Sub cmbBPS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBPS.SelectedIndexChanged
        SetChangeSetting()
    End Sub

    Private Sub cmbLength_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLength.SelectedIndexChanged
        SetChangeSetting()
    End Sub

    Private Sub cmbParity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbParity.SelectedIndexChanged
        SetChangeSetting()
    End Sub

    Private Sub cmbStopbit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStopbit.SelectedIndexChanged
        SetChangeSetting()
    End Sub

    Private Sub cmbFlowControl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFlowControl.SelectedIndexChanged
        SetChangeSetting()
    End Sub

    Private Sub cmbDelimiter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDelimiter.SelectedIndexChanged
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' ValueChanged also fires when SetSerialData assigns the stored timeout.
    ''' </summary>
    Private Sub numTimeout_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numTimeout.ValueChanged
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' Index 1 is the monitor tab. The unsaved control values go to the store here so the test send
    ''' and receive use the settings on screen.
    ''' </summary>
    Private Sub tabSerial_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabSerial.SelectedIndexChanged
        'ƒ^ƒuŒâŠ·‚Ì‚Æ‚«ƒ{[ƒŒ[ƒgŒŸØ‚Ì‚½‚ßİ’l‚ğg‚í‚¸Œ»İ‚Ì’l‚ğg—p
        If (tabSerial.SelectedIndex = 1) Then SaveSerialData()

    End Sub

    Private Sub btnTestSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestSend.Click
        'ƒeƒXƒg“ú–{—ñ‚ğ‘—M‚·‚é
        Dim sendData As Byte()
        ' Index 0 appends CR and index 1 appends LF. Any other index, including -1 when nothing is
        ' selected, appends CR+LF. For example, "ABC" with index 1 gives the four bytes of "ABC"
        ' plus LF, with length 4. Characters outside ASCII are encoded as "?".
        Select Case cmbDelimiter.SelectedIndex
            Case 0 'CR
                sendData = System.Text.Encoding.ASCII.GetBytes(skbTestString.TextString & ControlChars.Cr)
            Case 1 'LF
                sendData = System.Text.Encoding.ASCII.GetBytes(skbTestString.TextString & ControlChars.Lf)
            Case Else 'CR+LF
                sendData = System.Text.Encoding.ASCII.GetBytes(skbTestString.TextString & ControlChars.CrLf)
        End Select

        ' Only a return value of 0 counts as success. The echo is added to the top of the monitor,
        ' so the newest line appears first. A failed send shows nothing.
        If (FZ_FormBase.FZ_FormBase.SendData(IoModuleName, sendData, sendData.Length, "", 0) = 0) Then
            If chkEchoback.Checked = True Then
                txtMonitor.Text = GetText("SerialSend") & skbTestString.TextString & ControlChars.CrLf & txtMonitor.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Polls for received data on each tick, but only while the monitor tab is selected.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim ret As Integer
        Dim len As Integer
        Dim rdata() As Byte
        ' Starts as an empty array. Only the first len bytes of what ReceiveData supplies are
        ' shown.
        ReDim rdata(-1) ' —v‘f”0 ‚Í“I“–‚ »ƒeƒXƒgƒvƒƒOƒ‰ƒ€‚P‚©‚ç‚±‚ê‚¾‚¯“ü‚Á‚Ä‚¢‚éB–{—ˆ“‚Í3‚Ì”{” 

        Try
            ' Exit Sub inside Try still runs Finally, so the timer stays enabled while other tabs
            ' are shown.
            If (tabSerial.SelectedIndex <> 1) Then Exit Sub

            ret = FZ_FormBase.FZ_FormBase.ReceiveData(IoModuleName, rdata, len, "", 0)
            ' Text is shown only when the call returns 0 and reports a nonzero length. It is
            ' decoded as ASCII and added above older lines.
            If ((ret = 0) And (len <> 0)) Then
                txtMonitor.Text = GetText("SerialReceive") & System.Text.Encoding.ASCII.GetString(rdata, 0, len) & ControlChars.CrLf & txtMonitor.Text
            End If
        Catch ex As Exception
            ' The timer is disabled so no further tick runs while the message box is open.
            Timer1.Enabled = False
            MsgBox(ex.ToString)
        Finally

            ' Finally runs after Catch too, so polling resumes once the exception message box is
            ' closed.
            Timer1.Enabled = True

        End Try
    End Sub

    Private Sub skbTestString_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles skbTestString.ValueChanged

        ' An empty test string is replaced with a default, so a test send always has text before
        ' the delimiter.
        If (skbTestString.TextString = "") Then
            skbTestString.TextString = "TEST STRING"
        End If

    End Sub

    '==============================================================================================================
    '   ƒT[ƒrƒX—pŠÖ”
    '==============================================================================================================

    '------------------------------------------------------------------------------
    '   ƒƒjƒ…[ƒoƒ^ƒŒƒxƒ‹İ’èŠÖ”
    '
    '   Š@”\Fƒƒjƒ…[ƒoƒ^‚Ìƒ‰ƒxƒ‹—p
    '
    '   ˆø”Fˆø”ix‚È‚µj
    '
    '   –ß’l:Ž–‚È‚µ
    '
    '------------------------------------------------------------------------------
    Friend Sub SetupMenuLabel()

        '‰æ–Ê‚Ìƒ^ƒCƒgƒ‹İ’è
        Me.Text = GetText("SerialTitleRS")
        ' Tab captions come from the same text data as the labels.
        Me.tabSetting.Text = GetText("SerialSetting")
        Me.tabMonitor.Text = GetText("SerialMonitor")

        lblMode.Text = GetText("SerialMode")
        lblModeNormal.Text = GetText("SerialModeNormal")
        lblType.Text = GetText("SerialType")
        lblBPS.Text = GetText("SerialBPS")
        lblLength.Text = GetText("SerialLength")
        lblParity.Text = GetText("SerialParity")
        lblStopbit.Text = GetText("SerialStopbit")
        lblFlowControl.Text = GetText("SerialFlowControl")
        lblDelimiter.Text = GetText("SerialDelimiter")
        lblTimeout.Text = GetText("SerialTimeout")

        'ƒ‚ƒjƒ^Œn
        lblTestString.Text = GetText("SerialTestString")
        chkEchoback.Text = GetText("SerialEchoback")
        btnTestSend.Text = GetText("SerialTestSend")
        skbTestString.Caption = GetText("SerialTestString")
        'Updateƒ{ƒ^ƒ“
        Me.btnUpdate.Text = GetText("MenuUpdate")
        ' Each load starts on the settings tab with echo on. Timer ticks therefore return early
        ' until the user opens the monitor tab.
        tabSerial.SelectedIndex = 0
        chkEchoback.Checked = True

    End Sub
    Friend Sub SetupCmbItems()

        ' Item order defines the stored value: rsMode 0 is RS-232C and 1 is RS-422.
        cmbType.Items.Add("RS-232C")
        cmbType.Items.Add("RS-422")

        ' The baud rate is stored as its number, not its index, and is matched back through the
        ' combo Text.
        cmbBPS.Items.Add(2400)
        cmbBPS.Items.Add(4800)
        cmbBPS.Items.Add(9600)
        cmbBPS.Items.Add(19200)
        cmbBPS.Items.Add(38400)
        cmbBPS.Items.Add(57600)
        cmbBPS.Items.Add(115200)

        ' The byte size is also stored as its number, 7 or 8.
        cmbLength.Items.Add(7)
        cmbLength.Items.Add(8)

        ' Parity is stored as an index: 0 none, 1 odd, 2 even.
        cmbParity.Items.Add(GetText("SerialParityNone"))
        cmbParity.Items.Add(GetText("SerialParityOdd"))
        cmbParity.Items.Add(GetText("SerialParityEven"))

        ' Stop bits are stored as an index, so 0 means 1 stop bit and 1 means 2.
        cmbStopbit.Items.Add(1)
        cmbStopbit.Items.Add(2)

        ' softFlow is stored as an index: 0 for none, 1 for the on/off entry.
        cmbFlowControl.Items.Add(GetText("SerialFlowControlNone"))
        cmbFlowControl.Items.Add(GetText("SerialFlowControlOnOff"))

        ' The delimiter index chosen here also selects the terminator in btnTestSend_Click.
        cmbDelimiter.Items.Add("CR")    'CR
        cmbDelimiter.Items.Add("LF")    'LF
        cmbDelimiter.Items.Add("CR+LF") 'CR+LF

    End Sub
    Friend Sub SetSerialData()

        ' A stored index with no matching item, such as rsMode 2, throws
        ' ArgumentOutOfRangeException, which LoadSetting catches.
        cmbType.SelectedIndex = SharedClass.GetSystemDataInt(IoModuleName, "rsMode", 0)

        ' Numeric values are shown through Text, so a stored 38400 becomes "38400".
        cmbBPS.Text = SharedClass.GetSystemDataInt(IoModuleName, "baudRate", 38400).ToString
        cmbLength.Text = SharedClass.GetSystemDataInt(IoModuleName, "byteSize", 8).ToString
        cmbParity.SelectedIndex = SharedClass.GetSystemDataInt(IoModuleName, "parity", 0)
        cmbStopbit.SelectedIndex = SharedClass.GetSystemDataInt(IoModuleName, "stopBits", 0)
        cmbFlowControl.SelectedIndex = SharedClass.GetSystemDataInt(IoModuleName, "softFlow", 0)
        cmbDelimiter.SelectedIndex = SharedClass.GetSystemDataInt(IoModuleName, "delimiter", 0)
        ' A stored timeout outside the control's Minimum and Maximum throws, and LoadSetting
        ' catches it.
        numTimeout.Value = SharedClass.GetSystemDataInt(IoModuleName, "timeout", 5)

    End Sub
    '------------------------------------------------------------------------------
    '   ƒŒƒxƒ‹@Šâ’†ÄİèŠÖ”
    '
    '   @\Iˆ—€–Ú‚ÌÁ‰»i˜VâŒŞ‰»‚ÆÄÑÈŒ»‚Ìİ’èj
    '
    '   ˆø”F
    '
    '   –ß’l:
    '
    '------------------------------------------------------------------------------
    Private Sub SetItemEnabled()
        ' Controls are disabled only in Run mode with a nonzero core RA number. Otherwise their
        ' enabled state is left as it was, not set back to enabled.
        Dim opemode As FZ_FormBase.FZ_FormBase.OperatingMode
        Dim coreranno As Integer
        '‰ƒ^“®í‚Ì—v‹
        opemode = FZ_FormBase.FZ_FormBase.GetOperatingMode()
        '‘‚Ìì¬
        coreranno = FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo()

        If (opemode = FZ_FormBase.FZ_FormBase.OperatingMode.Run) And (coreranno <> 0) Then ' ™‰ƒR[ƒAƒˆ‚è‚ÌRANo‚È‚ç®

            cmbType.Enabled = False
            cmbBPS.Enabled = False
            cmbLength.Enabled = False
            cmbParity.Enabled = False
            cmbStopbit.Enabled = False
            cmbFlowControl.Enabled = False
            cmbDelimiter.Enabled = False
            numTimeout.Enabled = False

            'Œğ‡ƒ‚ƒjƒ^Œn•”•ª‚ÍA³í‚È‚ç“_‚é
            txtMonitor.Enabled = False
            skbTestString.Enabled = False
            chkEchoback.Enabled = False
            btnTestSend.Enabled = False

        End If

    End Sub
    '------------------------------------------------------------------------------
    '   Serial’lİ’èŠÖ”
    '
    '   @\Serial’l‚Ìİ’è‚ğÀsŠÖ”
    '
    '   ˆø”Fˆø”ix‚È‚µj
    '
    '   –ß’l:Ž–‚È‚µ
    '
    '------------------------------------------------------------------------------
    Friend Sub SaveSerialData()

        ' Index-based settings are written as index text, and baud rate and byte size as the
        ' displayed text. This keeps the formats that SetSerialData and BackupSerialData read
        ' back.
        FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "rsMode", cmbType.SelectedIndex.ToString)
        FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "baudRate", cmbBPS.Text)
        FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "byteSize", cmbLength.Text)
        FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "parity", cmbParity.SelectedIndex.ToString)
        FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "stopBits", cmbStopbit.SelectedIndex.ToString)
        FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "softFlow", cmbFlowControl.SelectedIndex.ToString)
        FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "delimiter", cmbDelimiter.SelectedIndex.ToString)
        ' The timeout is written as the Decimal text of the control value, for example "5".
        FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "timeout", numTimeout.Value.ToString)

    End Sub
    Friend Sub BackupSerialData()
        '‰æ–Ê‚¶‚Í‚Ì’lbackup—p
        mrsMode = SharedClass.GetSystemDataInt(IoModuleName, "rsMode", 0)
        mbaudRate = SharedClass.GetSystemDataInt(IoModuleName, "baudRate", 38400).ToString
        mbyteSize = SharedClass.GetSystemDataInt(IoModuleName, "byteSize", 8).ToString
        mparity = SharedClass.GetSystemDataInt(IoModuleName, "parity", 0)
        mstopBits = SharedClass.GetSystemDataInt(IoModuleName, "stopBits", 0)
        msoftFlow = SharedClass.GetSystemDataInt(IoModuleName, "softFlow", 0)
        mdelimiter = SharedClass.GetSystemDataInt(IoModuleName, "delimiter", 0)
        mtimeout = SharedClass.GetSystemDataInt(IoModuleName, "timeout", 5)
    End Sub
    Friend Sub RestoreSerialData()
        '‰æ–Ê‚Ü‚½‚­‚»•ª‚Ì’l‚ğ–ß‚·B
        FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "rsMode", mrsMode.ToString)
        ' Writes back under the same keys and formats that SaveSerialData uses, so a restore
        ' exactly reverses a save made since the last backup.
        FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "baudRate", mbaudRate)
        FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "byteSize", mbyteSize)
        FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "parity", mparity.ToString)
        FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "stopBits", mstopBits.ToString)
        FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "softFlow", msoftFlow.ToString)
        FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "delimiter", mdelimiter.ToString)
        FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "timeout", mtimeout.ToString)
    End Sub
End Class
