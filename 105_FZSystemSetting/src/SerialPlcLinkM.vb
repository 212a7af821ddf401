''' <summary>
''' Edits the serial-port and PLC-link settings kept under the "SerialPlcLinkM" section of the
''' system data, as a settings page whose base class drives loading and saving. The constructor
''' opens the "FZ-SystemSetting" text resource that every GetText call reads, and closing the form
''' closes it again. LoadSetting fills captions and combo items first, then DataLoad copies stored
''' values into the controls; SaveSetting runs DataSave to write them back before the base save.
''' Most values are stored as combo positions or control values, but the three memory-area types go
''' through a fixed three-entry code table in each direction. Every edit to a control leads to
''' SetChangeSetting.
''' </summary>
Public Class SerialPlcLinkM

#Region "Consructor & Destructor"
    Sub New()
        ' この呼び出しは、フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mustRestart = False
        ' The text resource has to be open before this GetText and before the later label and item
        ' setup calls; Form_FormClosed closes it.
        OpenTextData("FZ-SystemSetting")
        _pageName = GetText("SerialTitleRS")
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the text resource opened in the constructor once the form has closed.
        CloseTextData()
    End Sub
#End Region

#Region "Setting read & write"
    Protected Overrides Sub InitializeSetting()
        ' Registers seventeen keys of the SerialPlcLinkM section with the base class, each with 0
        ' as the third argument; the fallbacks shown to the user come from DataLoad, for example
        ' 115200 for baudRate.
        MyBase.AddSystemData("SerialPlcLinkM", "rsMode", 0)
        MyBase.AddSystemData("SerialPlcLinkM", "baudRate", 0)
        MyBase.AddSystemData("SerialPlcLinkM", "byteSize", 0)
        MyBase.AddSystemData("SerialPlcLinkM", "parity", 0)
        MyBase.AddSystemData("SerialPlcLinkM", "stopBits", 0)
        MyBase.AddSystemData("SerialPlcLinkM", "softFlow", 0)
        MyBase.AddSystemData("SerialPlcLinkM", "timeout", 0)
        MyBase.AddSystemData("SerialPlcLinkM", "commandArea", 0)
        MyBase.AddSystemData("SerialPlcLinkM", "commandMemoryAddress", 0)
        MyBase.AddSystemData("SerialPlcLinkM", "responseArea", 0)
        MyBase.AddSystemData("SerialPlcLinkM", "responseMemoryAddress", 0)
        MyBase.AddSystemData("SerialPlcLinkM", "outputArea", 0)
        MyBase.AddSystemData("SerialPlcLinkM", "outputMemoryAddress", 0)
        MyBase.AddSystemData("SerialPlcLinkM", "responseTimeout", 0)
        MyBase.AddSystemData("SerialPlcLinkM", "handshake", 0)
        MyBase.AddSystemData("SerialPlcLinkM", "judgePolarity", 0)
        MyBase.AddSystemData("SerialPlcLinkM", "errorPolarity", 0)

    End Sub

    Public Overrides Sub SaveSetting()
        ' DataSave runs first so the control values are already in the system data when the base
        ' SaveSetting runs.
        DataSave()
        MyBase.SaveSetting()
    End Sub

    Protected Overrides Sub LoadSetting()
        Try
            ' Order matters: DataLoad sets SelectedIndex on combos whose items SetupCmbItems adds,
            ' and an index beyond the item list throws into the Catch below, which skips every
            ' later step including the TabSwitchBtn binding.
            SetupMenuLabel()
            SetupCmbItems()
            DataLoad()

            ''クワトロの0枚板モデルの場合、ここでエラーとなり、下の工程に値が反映されない。
            ''元々はリリースされていないモデルなので、このまま放置としています。

            TabSwitchBtn.TabControl = tabSerial
        Catch ex As Exception
            ' Any exception from the setup steps ends here as one OK message built from two text
            ' entries on separate lines; controls keep whatever was set before the failure.
            Dim title As String = GetText("ErrorTitle")
            Dim msg As String = GetText("ErrorMemory1") + vbCrLf + GetText("ErrorMemory2")
            SharedClass.ShowMsg(title, msg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub
#End Region

#Region "Control イベント"
    ''' <summary>
    ''' One handler for every combo box on both tabs; setting SelectedIndex in DataLoad also raises
    ''' this event whenever the index changes, so SetChangeSetting can run during loading too.
    ''' </summary>
    Private Sub cmb_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles cmbType.SelectedValueChanged, cmbBPS.SelectedValueChanged, cmbLength.SelectedValueChanged, _
    cmbParity.SelectedValueChanged, cmbStopbit.SelectedValueChanged, cmbFlowControl.SelectedValueChanged, cmbAreaOpeType.SelectedValueChanged, _
    cmbAreaResponseType.SelectedValueChanged, cmbAreaDataOutType.SelectedValueChanged, cmbOutputControl.SelectedValueChanged, _
    cmbJudgePolarity.SelectedValueChanged, cmbErrorPolarity.SelectedValueChanged
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' Same routing for the numeric controls, including the PLC-link response timeout.
    ''' </summary>
    Private Sub num_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles numTimeout.ValueChanged, numAreaDataOutAddress.ValueChanged, numAreaResponseAddress.ValueChanged, numAreaOpeAddress.ValueChanged, _
    valPLCLincTimeout.ValueChanged
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' The background-output checkbox reports changes the same way as the other controls.
    ''' </summary>
    Private Sub chkBackGroundOutput_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBackGroundOutput.CheckedChanged
        SetChangeSetting()
    End Sub
    ''' <summary>
    ''' The polling cycle value also reports through SetChangeSetting.
    ''' </summary>
    Private Sub valPollingCycle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valPollingCycle.ValueChanged
        SetChangeSetting()
    End Sub

#End Region

#Region "内部処理"

    '*******************************************************************************
    '* 搬送元Entry()で呼ばれる関数、データの読込み処理を行います。
    ' *******************************************************************************/
    Private Sub DataLoad()
        'formオブジェクトの値をデータベースから読出し、Setする
        cmbType.SelectedIndex = SharedClass.GetSystemDataInt("SerialPlcLinkM", "rsMode", 0)
        ' Baud rate, byte size and stop bits are restored through Text, so the stored number is
        ' matched against item text (115200 against the item added as 115200), while mode, parity
        ' and flow control are restored by position in the item lists.
        cmbBPS.Text = SharedClass.GetSystemDataInt("SerialPlcLinkM", "baudRate", 115200).ToString()
        cmbLength.Text = SharedClass.GetSystemDataInt("SerialPlcLinkM", "byteSize", 8)
        cmbParity.SelectedIndex = SharedClass.GetSystemDataInt("SerialPlcLinkM", "parity", 0)
        cmbStopbit.Text = SharedClass.GetSystemDataInt("SerialPlcLinkM", "stopBits", 2).ToString()
        cmbFlowControl.SelectedIndex = SharedClass.GetSystemDataInt("SerialPlcLinkM", "softFlow", 0)
        ' timeout falls back to 5 and goes straight into the control value.
        numTimeout.Value = SharedClass.GetSystemDataInt("SerialPlcLinkM", "timeout", 5)

        '搬送命令コード<=>Indexの変換
        cmbAreaOpeType.SelectedIndex = MemAreaCode2Index(SharedClass.GetSystemDataInt("SerialPlcLinkM", "commandArea", 176))
        ' The area code read above goes through MemAreaCode2Index: 175 selects index 1, while the
        ' fallback 176 is not in the table and selects index 0, which DataSave later writes back
        ' as 168.
        numAreaOpeAddress.Value = SharedClass.GetSystemDataInt("SerialPlcLinkM", "commandMemoryAddress", 0)

        '応答コード<=>Indexの変換
        cmbAreaResponseType.SelectedIndex = MemAreaCode2Index(SharedClass.GetSystemDataInt("SerialPlcLinkM", "responseArea", 176))
        numAreaResponseAddress.Value = SharedClass.GetSystemDataInt("SerialPlcLinkM", "responseMemoryAddress", 100)

        '結果データ出力先
        cmbAreaDataOutType.SelectedIndex = MemAreaCode2Index(SharedClass.GetSystemDataInt("SerialPlcLinkM", "outputArea", 176))
        ' The fallback addresses give the three areas separate starts: 0 for commands, 100 for
        ' responses and 200 for output data.
        numAreaDataOutAddress.Value = SharedClass.GetSystemDataInt("SerialPlcLinkM", "outputMemoryAddress", 200)

        '応答タイムアウト
        valPLCLincTimeout.Value = SharedClass.GetSystemDataInt("SerialPlcLinkM", "responseTimeout", 10000)

        '出力コントロール
        cmbOutputControl.SelectedIndex = SharedClass.GetSystemDataInt("SerialPlcLinkM", "handshake", 1)

        '極性
        cmbJudgePolarity.SelectedIndex = SharedClass.GetSystemDataInt("SerialPlcLinkM", "judgePolarity", 0)
        ' Polarity positions follow SetupCmbItems: judge 0 is on at NG and 1 on at OK; error 0 is
        ' on at error and 1 off at error.
        cmbErrorPolarity.SelectedIndex = SharedClass.GetSystemDataInt("SerialPlcLinkM", "errorPolarity", 0)

        '2010.12.08 追加
        If SharedClass.GetSystemDataInt("SerialPlcLinkM", "outputBuffering", 0) = 0 Then
            ' Any non-zero stored outputBuffering value checks the box; DataSave writes it back
            ' only as 1 or 0.
            chkBackGroundOutput.Checked = False
        Else
            chkBackGroundOutput.Checked = True
        End If

        ' pollingMinCycle falls back to 0.
        valPollingCycle.Value = SharedClass.GetSystemDataInt("SerialPlcLinkM", "pollingMinCycle", 0)
    End Sub


    '*******************************************************************************
    ' * 搬送先Exit()で呼ばれる関数、データ書込み処理を行います。
    ' *******************************************************************************/
    Private Sub DataSave()
        ' Combo positions are stored for mode, parity, flow control, handshake and polarities, and
        ' displayed text for baud rate, byte size and stop bits; with nothing selected
        ' SelectedIndex is -1 and is stored as "-1".
        MyBase.SetSystemData("SerialPlcLinkM", "rsMode", cmbType.SelectedIndex.ToString())
        MyBase.SetSystemData("SerialPlcLinkM", "baudRate", cmbBPS.Text)
        MyBase.SetSystemData("SerialPlcLinkM", "byteSize", cmbLength.Text)
        MyBase.SetSystemData("SerialPlcLinkM", "parity", cmbParity.SelectedIndex.ToString())
        MyBase.SetSystemData("SerialPlcLinkM", "stopBits", cmbStopbit.Text)
        MyBase.SetSystemData("SerialPlcLinkM", "softFlow", cmbFlowControl.SelectedIndex.ToString())
        MyBase.SetSystemData("SerialPlcLinkM", "timeout", numTimeout.Value.ToString())

        '搬送命令コード<=>Indexの変換
        MyBase.SetSystemData("SerialPlcLinkM", "commandArea", MemAreaIndex2Code(cmbAreaOpeType.SelectedIndex).ToString())
        ' The area type above is stored as a code, not a position: index 0, 1 and 2 become 168,
        ' 175 and 180.
        MyBase.SetSystemData("SerialPlcLinkM", "commandMemoryAddress", numAreaOpeAddress.Value.ToString())

        '応答コード<=>Indexの変換
        MyBase.SetSystemData("SerialPlcLinkM", "responseArea", MemAreaIndex2Code(cmbAreaResponseType.SelectedIndex).ToString())
        MyBase.SetSystemData("SerialPlcLinkM", "responseMemoryAddress", numAreaResponseAddress.Value.ToString())

        '結果データ出力先
        MyBase.SetSystemData("SerialPlcLinkM", "outputArea", MemAreaIndex2Code(cmbAreaDataOutType.SelectedIndex).ToString())
        MyBase.SetSystemData("SerialPlcLinkM", "outputMemoryAddress", numAreaDataOutAddress.Value.ToString())

        '応答タイムアウト
        MyBase.SetSystemData("SerialPlcLinkM", "responseTimeout", valPLCLincTimeout.Value.ToString())

        '出力コントロール
        MyBase.SetSystemData("SerialPlcLinkM", "handshake", cmbOutputControl.SelectedIndex.ToString())

        '極性
        MyBase.SetSystemData("SerialPlcLinkM", "judgePolarity", cmbJudgePolarity.SelectedIndex.ToString())
        MyBase.SetSystemData("SerialPlcLinkM", "errorPolarity", cmbErrorPolarity.SelectedIndex.ToString())

        '2010.12.08 追加
        MyBase.SetSystemData("SerialPlcLinkM", "outputBuffering", IIf(chkBackGroundOutput.Checked, 1, 0))

        ' outputBuffering above is stored as 1 or 0 from the checkbox, and pollingMinCycle is
        ' passed as the control value itself rather than a string like most other keys.
        MyBase.SetSystemData("SerialPlcLinkM", "pollingMinCycle", valPollingCycle.Value)
    End Sub

    ''*******************************************************************************
    ' * ラベルに実際の表示するテキストを設定する関数
    ' *******************************************************************************/
    Friend Sub SetupMenuLabel()
        '2006/11/19 「Serial RS422」⇒「Serial RS」に修正
        ''Title設定
        Me.Text = GetText("SerialTitleRS") + " - " + GetText("PLCLinkTitle")

        ''TabTitle設定
        tabSetting.Text = GetText("SerialSetting")
        ' Both tab captions come from the text resource; the PLC-link tab reuses the title text
        ' used in the window caption.
        tabPLCLink.Text = GetText("PLCLinkTitle")

        ''SettingPage
        lblType.Text = GetText("SerialType")
        lblBPS.Text = GetText("SerialBPS")
        lblLength.Text = GetText("SerialLength")
        lblParity.Text = GetText("SerialParity")
        lblStopbit.Text = GetText("SerialStopbit")
        lblFlowControl.Text = GetText("SerialFlowControl")
        lblTimeout.Text = GetText("SerialTimeout")

        ''PLCLinkPage
        lblAreaOpe.Text = GetText("PLCLinkOperationArea")
        ' The same two caption keys label the type and the address of each of the three areas.
        lblAreaOpeType.Text = GetText("PLCLinkAreaType")
        lblAreaOpeAddress.Text = GetText("PLCLinkAreaAddress")
        lblAreaResponse.Text = GetText("PLCLinkResponseArea")
        lblAreaResponseType.Text = GetText("PLCLinkAreaType")
        lblAreaResponseAddress.Text = GetText("PLCLinkAreaAddress")
        lblAreaDataOut.Text = GetText("PLCLinkDataOutArea")
        lblAreaDataOutType.Text = GetText("PLCLinkAreaType")
        lblAreaDataOutAddress.Text = GetText("PLCLinkAreaAddress")
        lblRetry.Text = GetText("PLCLinkRetry")

        ''ボタン
        btnUpdate.Text = GetText("MenuUpdate")

        ''2010.12.14
        ''バックグラウンド出力関連項目表示を追加
        Me.lblPollingCycle.Text = GetText("PLCLinkPollingCycle")
        Me.chkBackGroundOutput.Text = GetText("PLCLinkBackGroundOutput")

        ' Shows the first tab each time the labels are set up.
        tabSerial.SelectedIndex = 0
    End Sub

    ''*******************************************************************************
    ' * すべてのComboBoxのアイテムを登録する関数
    ' *******************************************************************************/
    Friend Sub SetupCmbItems()
        ''2006/11/19 RS-422の記述を修正
        cmbType.Items.Add("RS-232C")
        ' Item order defines the stored rsMode value: 0 is RS-232C and 1 is RS-422.
        cmbType.Items.Add("RS-422")

        '2006/12/20 例外エラー回避
        'BPS
        cmbBPS.Items.Add(2400)
        cmbBPS.Items.Add(4800)
        cmbBPS.Items.Add(9600)
        cmbBPS.Items.Add(19200)
        cmbBPS.Items.Add(38400)
        ' Baud rates are added as integers so their text matches the numbers DataLoad writes into
        ' cmbBPS.Text; the list ends at 115200, DataLoad's fallback.
        cmbBPS.Items.Add(57600)
        '2010/02/15 契約オプションの場合、115200bpsから選択できる必要がある
        cmbBPS.Items.Add(115200)

        ''Length
        cmbLength.Items.Add(7)
        cmbLength.Items.Add(8)

        ''Parity
        cmbParity.Items.Add(GetText("SerialParityNone"))
        ' Stored parity positions: 0 none, 1 odd, 2 even.
        cmbParity.Items.Add(GetText("SerialParityOdd"))
        cmbParity.Items.Add(GetText("SerialParityEven"))

        '2006/12/20 例外エラー回避
        ''Stopbit
        cmbStopbit.Items.Add(1)
        cmbStopbit.Items.Add(2)

        ''FlowControl
        cmbFlowControl.Items.Add(GetText("SerialFlowControlNone"))
        ' Stored softFlow positions: 0 none, 1 on/off flow control.
        cmbFlowControl.Items.Add(GetText("SerialFlowControlOnOff"))

        ''極性
        lblJudgePolarity.Text = GetText("PLCLinkJudgePolarity")
        cmbJudgePolarity.Items.Add(GetText("PLCLinkPolarityOnAtNG"))
        cmbJudgePolarity.Items.Add(GetText("PLCLinkPolarityOnAtOK"))

        '2010/07/07 追加
        lblErrorPolarity.Text = GetText("PLCLinkErrorPolarity")
        cmbErrorPolarity.Items.Add(GetText("PLCLinkErrorPolarityOnAtError"))
        cmbErrorPolarity.Items.Add(GetText("PLCLinkErrorPolarityOffAtError"))


        ''各要素ID
        cmbAreaOpeType.Items.Add(GetText("PLCLinkMAreaType0"))
        ' All three area combos get the same three entries in the same order, matching positions 0
        ' to 2 of the code table in MemAreaIndex2Code.
        cmbAreaOpeType.Items.Add(GetText("PLCLinkMAreaType1"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkMAreaType2"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkMAreaType0"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkMAreaType1"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkMAreaType2"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkMAreaType0"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkMAreaType1"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkMAreaType2"))
        cmbOutputControl.Items.Add(GetText("PLCLinkOutputControlNone"))
        ' Stored handshake positions: 0 none, 1 handshake; DataLoad falls back to 1.
        cmbOutputControl.Items.Add(GetText("PLCLinkOutputControlHandShake"))
    End Sub

    ''*******************************************************************************
    ' * PLCLink領域で使うIndexコードをデータベースコードに変換する関数
    ' *******************************************************************************/
    Function MemAreaIndex2Code(ByVal AreaIndex As Integer) As Integer
        ''2008/05/28 チェックツール検査で発見されたアプリ起動時の例外回避
        Dim CodeTBL() As Integer = {168, 175, 180}
        Try
            ' An index outside 0 to 2, such as -1 when nothing is selected, raises
            ' IndexOutOfRangeException and returns 0 instead of a table code.
            Return CodeTBL(AreaIndex)
        Catch
            Return 0
        End Try
    End Function

    ''*******************************************************************************
    ' * データベースコードをPLCLink領域のIndexに変換する関数
    ' *******************************************************************************/
    Function MemAreaCode2Index(ByVal AreaCode As Integer) As Integer
        ' Inverse of MemAreaIndex2Code for the three table codes; any other code, including
        ' DataLoad's fallback 176 and the 0 written for a bad index, selects index 0.
        Select Case AreaCode
            Case 168
                Return 0
            Case 175
                Return 1
            Case 180
                Return 2
            Case Else
                Return 0
        End Select
    End Function

#End Region

End Class
