' Edits the settings stored under the "SerialPlcLinkY" section: port options (type, speed, data
' bits, parity, stop bits, flow control, timeout), three memory areas with addresses, response
' timeout, handshake, output buffering and polling cycle. The constructor opens the
' "FZ-SystemSetting" text data that every GetText call here reads, and closing the form closes it.
' LoadSetting sets the labels, fills the combo boxes, then reads stored values into the controls,
' because DataLoad selects items by index. Any control change calls SetChangeSetting. SaveSetting
' copies control values back through DataSave before the base save runs, and two helpers convert
' between area list positions and stored area codes.
Imports FZ_FormBase
Imports FZ_CustomControl
Public Class SerialPlcLinkY
    Inherits FZ_SysSetFormBase

    Sub New()

        '下行はWindows フォーム デザイナで必要です。
        InitializeComponent()
        mustRestart = False
        ' The text data must be open before GetText reads the page name on the next line; it stays
        ' open until FormClosed calls CloseTextData.
        Call OpenTextData("FZ-SystemSetting")
        _pageName = GetText("SerialTitleRS")
    End Sub
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub


    Protected Overrides Sub InitializeSetting()
        ' Registers fifteen keys of the section, each with the value 0.
        AddSystemData("SerialPlcLinkY", "rsMode", 0)    '種別
        AddSystemData("SerialPlcLinkY", "baudRate", 0)  'BPS
        AddSystemData("SerialPlcLinkY", "byteSize", 0)      '桁数
        AddSystemData("SerialPlcLinkY", "parity", 0)        'パリティ
        AddSystemData("SerialPlcLinkY", "stopBits", 0)      'ストップビット
        AddSystemData("SerialPlcLinkY", "softFlow", 0)      'フロー制御
        AddSystemData("SerialPlcLinkY", "timeout", 0)       'タイムアウト
        AddSystemData("SerialPlcLinkY", "commandArea", 0)
        AddSystemData("SerialPlcLinkY", "commandMemoryAddress", 0)
        AddSystemData("SerialPlcLinkY", "responseArea", 0)
        AddSystemData("SerialPlcLinkY", "responseMemoryAddress", 0)
        AddSystemData("SerialPlcLinkY", "outputArea", 0)
        AddSystemData("SerialPlcLinkY", "outputMemoryAddress", 0)
        AddSystemData("SerialPlcLinkY", "responseTimeout", 0)
        AddSystemData("SerialPlcLinkY", "handshake", 0)
    End Sub
    Public Overrides Sub SaveSetting()
        ' DataSave runs first so the control values are set before the base SaveSetting runs.
        DataSave()
        MyBase.SaveSetting()
    End Sub
    Protected Overrides Sub LoadSetting()
        ' Order matters: SetupCmbItems must fill the lists before DataLoad sets SelectedIndex,
        ' because an index past the item count throws. Any exception in these steps is caught
        ' below and shown as a memory error message with a single OK button, so it does not escape
        ' the load.
        Try
            SetupMenuLabel()
            SetupCmbItems()
            DataLoad()
            TabSwitchBtn.TabControl = tabSerial
        Catch ex As Exception
            Dim Title As String = GetText("ErrorTitle")
            Dim Text As String = GetText("ErrorMemory1") + System.Environment.NewLine + GetText("ErrorMemory2")
            SharedClass.ShowMsg(Title, Text, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub
    ''' <summary>
    ''' Every combo box on the page shares this handler, which only reports the change through
    ''' SetChangeSetting.
    ''' </summary>
    Private Sub cmb_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
 cmbLength.SelectedValueChanged, cmbType.SelectedValueChanged, cmbBPS.SelectedValueChanged, cmbStopbit.SelectedValueChanged, _
 cmbParity.SelectedValueChanged, cmbFlowControl.SelectedValueChanged, _
 cmbAreaOpeType.SelectedValueChanged, _
 cmbAreaResponseType.SelectedValueChanged, cmbAreaDataOutType.SelectedValueChanged, _
 cmbOutputControl.SelectedValueChanged
        SetChangeSetting()
    End Sub
    ''' <summary>
    ''' The numeric fields share one handler in the same way as the combo boxes.
    ''' </summary>
    Private Sub num_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeout.ValueChanged, numAreaOpeAddress.ValueChanged, numAreaResponseAddress.ValueChanged, numAreaDataOutAddress.ValueChanged, valPLCLincTimeout.ValueChanged
        SetChangeSetting()
    End Sub
    Private Sub chkBackGroundOutput_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBackGroundOutput.CheckedChanged
        SetChangeSetting()
    End Sub

    Private Sub valPollingCycle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles valPollingCycle.ValueChanged
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' Reads each stored integer, with the given fallback, into its control. Index-based lists take
    ''' the number as a position, so a stored parity of 2 selects the third parity entry. Baud rate,
    ''' data bits and stop bits are written as text, so 115200 shows as "115200".
    ''' </summary>
    Private Sub DataLoad()
        '種別
        cmbType.SelectedIndex = SharedClass.GetSystemDataInt("SerialPlcLinkY", "rsMode", 0)
        cmbBPS.Text = SharedClass.GetSystemDataInt("SerialPlcLinkY", "baudRate", 115200).ToString   'BPS
        cmbLength.Text = SharedClass.GetSystemDataInt("SerialPlcLinkY", "byteSize", 8)         '桁数
        cmbParity.SelectedIndex = SharedClass.GetSystemDataInt("SerialPlcLinkY", "parity", 0)       'パリティ
        cmbStopbit.Text = SharedClass.GetSystemDataInt("SerialPlcLinkY", "stopBits", 2).ToString     'ストップビット
        cmbFlowControl.SelectedIndex = SharedClass.GetSystemDataInt("SerialPlcLinkY", "softFlow", 0)     'フロー制御
        numTimeout.Value = SharedClass.GetSystemDataInt("SerialPlcLinkY", "timeout", 5)      'タイムアウト
        ' The stored area code goes through MemAreaCode2Index. The fallback &HB0 is not one of its
        ' cases, so it selects index 0, which is the only entry SetupCmbItems adds to these lists.
        cmbAreaOpeType.SelectedIndex = MemAreaCode2Index(SharedClass.GetSystemDataInt("SerialPlcLinkY", "commandArea", &HB0))
        numAreaOpeAddress.Value = SharedClass.GetSystemDataInt("SerialPlcLinkY", "commandMemoryAddress", 0)
        cmbAreaResponseType.SelectedIndex = MemAreaCode2Index(SharedClass.GetSystemDataInt("SerialPlcLinkY", "responseArea", &HB0))
        numAreaResponseAddress.Value = SharedClass.GetSystemDataInt("SerialPlcLinkY", "responseMemoryAddress", 100)
        cmbAreaDataOutType.SelectedIndex = MemAreaCode2Index(SharedClass.GetSystemDataInt("SerialPlcLinkY", "outputArea", &HB0))
        numAreaDataOutAddress.Value = SharedClass.GetSystemDataInt("SerialPlcLinkY", "outputMemoryAddress", 200)
        valPLCLincTimeout.Value = SharedClass.GetSystemDataInt("SerialPlcLinkY", "responseTimeout", 10000)
        cmbOutputControl.SelectedIndex = SharedClass.GetSystemDataInt("SerialPlcLinkY", "handshake", 1)
        ' Any nonzero outputBuffering value checks the box; only 0 leaves it clear.
        If SharedClass.GetSystemDataInt("SerialPlcLinkY", "outputBuffering", 0) = 0 Then
            chkBackGroundOutput.Checked = False
        Else
            chkBackGroundOutput.Checked = True
        End If
        valPollingCycle.Value = SharedClass.GetSystemDataInt("SerialPlcLinkY", "pollingMinCycle", 0)
    End Sub
    ''' <summary>
    ''' Writes the controls back as the inverse of DataLoad: list positions for index-based boxes,
    ''' the shown text for baud rate, data bits and stop bits, and numeric values as strings.
    ''' </summary>
    Private Sub DataSave()
        '種別
        SetSystemData("SerialPlcLinkY", "rsMode", (cmbType.SelectedIndex).ToString)
        'BPS
        SetSystemData("SerialPlcLinkY", "baudRate", cmbBPS.Text)
        '桁数
        SetSystemData("SerialPlcLinkY", "byteSize", cmbLength.Text)
        'パリティ
        SetSystemData("SerialPlcLinkY", "parity", (cmbParity.SelectedIndex).ToString)
        'ストップビット
        SetSystemData("SerialPlcLinkY", "stopBits", cmbStopbit.Text)
        'フロー制御
        SetSystemData("SerialPlcLinkY", "softFlow", cmbFlowControl.SelectedIndex.ToString)
        'タイムアウト
        SetSystemData("SerialPlcLinkY", "timeout", numTimeout.Value.ToString)
        ' The area position is turned back into a code, so index 0 is saved as &HA8 (168). With no
        ' selection (-1), MemAreaIndex2Code returns 0.
        SetSystemData("SerialPlcLinkY", "commandArea", MemAreaIndex2Code(cmbAreaOpeType.SelectedIndex).ToString)
        SetSystemData("SerialPlcLinkY", "commandMemoryAddress", numAreaOpeAddress.Value.ToString)
        SetSystemData("SerialPlcLinkY", "responseArea", MemAreaIndex2Code(cmbAreaResponseType.SelectedIndex).ToString)
        SetSystemData("SerialPlcLinkY", "responseMemoryAddress", numAreaResponseAddress.Value.ToString)
        SetSystemData("SerialPlcLinkY", "outputArea", MemAreaIndex2Code(cmbAreaDataOutType.SelectedIndex).ToString)
        SetSystemData("SerialPlcLinkY", "outputMemoryAddress", numAreaDataOutAddress.Value.ToString)
        SetSystemData("SerialPlcLinkY", "responseTimeout", valPLCLincTimeout.Value.ToString)
        SetSystemData("SerialPlcLinkY", "handshake", cmbOutputControl.SelectedIndex.ToString)
        ' The check state is stored as 1 or 0, which matches the nonzero test in DataLoad.
        SetSystemData("SerialPlcLinkY", "outputBuffering", IIf(chkBackGroundOutput.Checked, 1, 0))
        SetSystemData("SerialPlcLinkY", "pollingMinCycle", valPollingCycle.Value)
    End Sub

    ''' <summary>
    ''' Sets the window title, tab titles, labels and button text from the text data. The area type
    ''' and address labels reuse the same keys for all three areas, and the method ends by selecting
    ''' the first tab.
    ''' </summary>
    Friend Sub SetupMenuLabel()
        Me.Text = GetText("SerialTitleRS") + " - " + GetText("PLCLinkTitle")
        tabSetting.Text = GetText("SerialSetting")
        tabPLCLink.Text = GetText("PLCLinkTitle")
        lblType.Text = GetText("SerialType")
        lblBPS.Text = GetText("SerialBPS")
        lblLength.Text = GetText("SerialLength")
        lblParity.Text = GetText("SerialParity")
        lblStopbit.Text = GetText("SerialStopbit")
        lblFlowControl.Text = GetText("SerialFlowControl")
        lblTimeout.Text = GetText("SerialTimeout")
        lblAreaOpe.Text = GetText("PLCLinkOperationArea")
        lblAreaOpeType.Text = GetText("PLCLinkAreaType")
        lblAreaOpeAddress.Text = GetText("PLCLinkAreaAddress")
        lblAreaResponse.Text = GetText("PLCLinkResponseArea")
        lblAreaResponseType.Text = GetText("PLCLinkAreaType")
        lblAreaResponseAddress.Text = GetText("PLCLinkAreaAddress")
        lblAreaDataOut.Text = GetText("PLCLinkDataOutArea")
        lblAreaDataOutType.Text = GetText("PLCLinkAreaType")
        lblAreaDataOutAddress.Text = GetText("PLCLinkAreaAddress")
        lblRetry.Text = GetText("PLCLinkRetry")
        btnUpdate.Text = GetText("MenuUpdate")
        '－－－2008/12/18追加 ▽▽▽
        lblPollingCycle.Text = GetText("PLCLinkPollingCycle")
        chkBackGroundOutput.Text = GetText("PLCLinkBackGroundOutput")
        '－－－2008/12/18追加 △△△
        tabSerial.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Adds the fixed choices. Their order defines the indexes that DataLoad and DataSave store, so
    ''' reordering them changes what stored values mean. Items are appended, so calling this twice
    ''' would list each choice twice.
    ''' </summary>
    Friend Sub SetupCmbItems()
        cmbType.Items.Add("RS-232C")
        cmbType.Items.Add("RS-422")
        cmbBPS.Items.Add(2400)
        cmbBPS.Items.Add(4800)
        cmbBPS.Items.Add(9600)
        cmbBPS.Items.Add(19200)
        cmbBPS.Items.Add(38400)
        cmbBPS.Items.Add(57600)
        cmbBPS.Items.Add(115200)
        cmbLength.Items.Add(7)
        cmbLength.Items.Add(8)
        cmbParity.Items.Add(GetText("SerialParityNone"))
        cmbParity.Items.Add(GetText("SerialParityOdd"))
        cmbParity.Items.Add(GetText("SerialParityEven"))
        cmbStopbit.Items.Add(1)
        cmbStopbit.Items.Add(2)
        cmbFlowControl.Items.Add(GetText("SerialFlowControlNone"))
        cmbFlowControl.Items.Add(GetText("SerialFlowControlOnOff"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkYAreaType0"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkYAreaType0"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkYAreaType0"))
        cmbOutputControl.Items.Add(GetText("PLCLinkOutputControlNone"))
        cmbOutputControl.Items.Add(GetText("PLCLinkOutputControlHandShake"))
    End Sub
    ''' <summary>
    ''' Maps a list position to a code from the three-entry table: 0 gives &amp;HA8, 1 gives
    ''' &amp;HAF and 2 gives &amp;HB4. Any other position, such as -1 or 3, raises an index error
    ''' that the Catch turns into 0.
    ''' </summary>
    Public Function MemAreaIndex2Code(ByVal AreaIndex As Integer) As Integer
        Dim AreaCode As Integer() = {&HA8, &HAF, &HB4}
        Dim ret As Integer
        Try
            ret = AreaCode(AreaIndex)
        Catch
            Return 0
        End Try
        Return ret
    End Function
    ''' <summary>
    ''' Reverses MemAreaIndex2Code for the three known codes. Any other code, including 0 and
    ''' &amp;HB0, maps to position 0, so after the next save an unknown code is written back as
    ''' &amp;HA8.
    ''' </summary>
    Public Function MemAreaCode2Index(ByVal AreaCode As Integer) As Integer
        Select Case AreaCode
            Case &HA8
                Return 0
            Case &HAF
                Return 1
            Case &HB4
                Return 2
            Case Else
                Return 0
        End Select
    End Function
End Class
