' Edits and tests the settings of a serial I/O module: port type, baud rate, data length, parity,
' stop bits, flow control, delimiter and timeout. LoadSetting fills the combo boxes, copies the
' stored values into private backup fields and then loads them into the controls. SaveSetting
' writes the controls to system data, refreshes the backup and calls the base save. Switching to
' the Monitor tab also writes the controls to system data, so test sends and the polling timer use
' the edited values. Closing the form writes the backup back, so those values are kept only if
' SaveSetting ran after them. Combo box indexes double as stored codes, so the item order in
' SetupCmbItems must stay in step with the defaults and with data already saved.
Imports FZ_CustomControl
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm.FZ_PanDAForm

''' <summary>
''' Settings page for the module named in IoModuleName. Every read and write goes through system
''' data under that name and the eight keys rsMode, baudRate, byteSize, parity, stopBits, softFlow,
''' delimiter and timeout.
''' </summary>
Public Class SerialNormal2
    Inherits FZ_SysSetFormBase

    '------------------------------------------------------------------------------------------
    'コンストラクタ
    '------------------------------------------------------------------------------------------
    Public Sub New()
        'この呼び出しは、Windows フォーム デザイナーで必要です。
        Call InitializeComponent()

        mustRestart = False

        'システム設定用テキストデータの読み込み
        Call OpenTextData("FZ-SystemSetting")
        ' The page name comes from the same text key as the window title set in SetupMenuLabel.
        _pageName = GetText("SerialTitleRS")
    End Sub

    '------------------------------------------------------------------------------------------
    'フォームクローズイベント
    '------------------------------------------------------------------------------------------
    Private Sub Form_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Pairs with the OpenTextData call in the constructor.
        Call CloseTextData()
    End Sub

#Region " 画面動作部 "
    '------------------------------------------------------------------------------------------
    '初期設定ルーチン
    '------------------------------------------------------------------------------------------
    Protected Overrides Sub InitializeSetting()

        ' Registers each key with its default value. For baudRate, byteSize and timeout the number
        ' is the literal value. For the other keys it is an index into the matching combo box. For
        ' example, stopBits 0 selects the first item, 1.
        AddSystemData(IoModuleName, "rsMode", 0.ToString)                       'Modeの初期値はNormal
        AddSystemData(IoModuleName, "baudRate", 38400.ToString)                 'BPSの初期値は38400
        AddSystemData(IoModuleName, "byteSize", 8.ToString)                     'Lengthの初期値は8
        AddSystemData(IoModuleName, "parity", 0.ToString)                       'Parityの初期値はNone
        AddSystemData(IoModuleName, "stopBits", 0.ToString)                     'Stopbitの初期値は1
        AddSystemData(IoModuleName, "softFlow", 0.ToString)                     'FlowContorlの初期値はNone
        AddSystemData(IoModuleName, "delimiter", 0.ToString)                    'Delimiterの初期値はCR
        AddSystemData(IoModuleName, "timeout", 5.ToString)                      'Timeoutの初期値は5秒
    End Sub

    '------------------------------------------------------------------------------------------
    'データロード
    '------------------------------------------------------------------------------------------
    Protected Overrides Sub LoadSetting()
        ' Any exception while loading ends up here and is reported with the memory-error text, and
        ' the remaining steps are skipped. This includes a stored index outside the items added by
        ' SetupCmbItems.
        Try
            'ラベル設定
            Call SetupMenuLabel()

            'コンボボックスの項目をセット
            Call SetupCmbItems()

            'データ設定
            Call GetSystemData("IoModule", "ioIdent1", IoModuleName)            'IoModuel名の取得
            ' The backup is taken from the stored values before the controls are filled.
            ' FormClosing writes exactly these values back.
            Call BackupSerialData()                                             'シリアル設定のバックアップ
            ' Needs SetupCmbItems first, because assigning SelectedIndex on an empty list throws.
            ' The assignments also raise the SelectedIndexChanged handlers below.
            Call SetSerialData()                                                '通信設定のセット

            'ボタンの状態を設定
            Call SetItemEnabled()

            'タブと連動するTabSwitchButtonを設定
            TabSwitchBtn.TabControl = tabSerial
        Catch ex As Exception
            'メモリ取得失敗を表示
            Dim title As String = GetText("ErrorTitle")
            Dim msg As String = GetText("ErrorMemory1") + vbCrLf + GetText("ErrorMemory2")
            SharedClass.ShowMsg(title, msg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    '------------------------------------------------------------------------------------------
    'データセーブ
    '------------------------------------------------------------------------------------------
    Public Overrides Sub SaveSetting()
        'シリアル設定値をシステムデータに保存
        Call SaveSerialData()

        'シリアル設定のバックアップ
        Call BackupSerialData()

        ' Because the backup was refreshed just before, it now equals what was saved. The restore
        ' in FormClosing therefore rewrites the same values instead of undoing this save.
        MyBase.SaveSetting()
    End Sub

    ''' <summary>
    ''' Runs on every close, whether or not the settings were saved. It stops polling first so no
    ''' further tick reads the module. It then writes the backup back, undoing values that were
    ''' applied only by switching to the Monitor tab.
    ''' </summary>
    Private Sub SettingPage_FormClosing(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                        Handles Me.FormClosing
        '受信タイマーの停止
        Timer1.Enabled = False

        'シリアル設定のリストア
        Call RestoreSerialData()
    End Sub
#End Region

#Region " 設定項目の選択が変わった時のイベント "
    ''' <summary>
    ''' Every settings control reports a change through SetChangeSetting. This includes the changes
    ''' SetSerialData makes while loading.
    ''' </summary>
    Private Sub cmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbType.SelectedIndexChanged
        Me.SetChangeSetting()
    End Sub

    Private Sub cmbBPS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBPS.SelectedIndexChanged
        Me.SetChangeSetting()
    End Sub

    Private Sub cmbLength_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLength.SelectedIndexChanged
        Me.SetChangeSetting()
    End Sub

    Private Sub cmbParity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbParity.SelectedIndexChanged
        Me.SetChangeSetting()
    End Sub

    Private Sub cmbStopbit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStopbit.SelectedIndexChanged
        Me.SetChangeSetting()
    End Sub

    Private Sub cmbFlowControl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFlowControl.SelectedIndexChanged
        Me.SetChangeSetting()
    End Sub

    Private Sub cmbDelimiter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDelimiter.SelectedIndexChanged
        Me.SetChangeSetting()
    End Sub

    Private Sub numTimeout_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numTimeout.ValueChanged
        Me.SetChangeSetting()
    End Sub
#End Region

#Region " Monitor処理 "
    '-------------------------------------------------------------------------------------------
    'タブコントロールが切り替わった時の処理
    'Monitor表示に切り替わったときに設定を保存する
    '-------------------------------------------------------------------------------------------
    Private Sub tabSerial_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabSerial.SelectedIndexChanged
        'Monitorに切り替わったかどうか判定(1:Monitorタブ)
        If tabSerial.SelectedIndex = 1 Then
            'シリアル設定の適用
            Call SaveSerialData()

        End If
    End Sub

    '-------------------------------------------------------------------------------------------
    'Send処理
    '-------------------------------------------------------------------------------------------
    Private Sub btnTestSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestSend.Click
        'テストデータの送信
        Dim sendBytes As Byte()

        '区切り記号の設定
        Select Case cmbDelimiter.SelectedIndex
            ' Case values follow the cmbDelimiter item order in SetupCmbItems. For example, index
            ' 2 with "TEST STRING" gives 11 characters plus CR LF, 13 bytes in all. ASCII encoding
            ' turns any non-ASCII character into '?'.
            Case 0                                                              ';DELIM=CR=0x0D
                sendBytes = System.Text.Encoding.ASCII.GetBytes(skbTestString.TextString + vbCr)
            Case 1                                                              ';DELIM=LF=0x0A
                sendBytes = System.Text.Encoding.ASCII.GetBytes(skbTestString.TextString + vbLf)
            ' Any index other than 0 or 1 sends CR+LF, including -1 when nothing is selected.
            Case Else                                                           ';DELIM=CR/LF=0x0D/0x0A
                sendBytes = System.Text.Encoding.ASCII.GetBytes(skbTestString.TextString + vbCrLf)
        End Select

        'Echobackの設定
        If SendData(IoModuleName, sendBytes, sendBytes.Length, "", 0) = 0 Then
            ' Only a send whose result is 0 is echoed. The echo line goes above the older text, so
            ' the newest entry is always at the top.
            If chkEchoback.Checked = True Then
                txtMonitor.Text = GetText("SerialSend") + _
                                  skbTestString.TextString + vbCrLf + _
                                  txtMonitor.Text
            End If
        End If
    End Sub

    '-------------------------------------------------------------------------------------------
    '受信処理
    '-------------------------------------------------------------------------------------------
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The Finally block runs on every path, including the early Exit Sub and the Catch, so the
        ' timer is enabled again after each tick. After an exception the message box is shown and
        ' polling then resumes.
        Try
            ' Polls only while the Monitor tab (index 1) is shown. That is also when
            ' SaveSerialData has applied the edited settings.
            If tabSerial.SelectedIndex <> 1 Then
                Exit Sub
            End If

            Dim RecObj As Integer
            Dim data As Byte() = New Byte() {}
            Dim dataLen As Integer = 0
            Dim value As String
            Dim strText As String

            '受信データをモジュールから読込み
            RecObj = ReceiveData(IoModuleName, data, dataLen, "", 0)
            ' And evaluates both sides. Text is added only when the result is 0 and at least one
            ' byte arrived. For example, dataLen 2 holding "OK" puts the receive label, "OK" and
            ' CR LF above the older lines.
            If RecObj = 0 And dataLen <> 0 Then
                strText = GetText("SerialReceive")
                ' Decodes only the first dataLen bytes, so any extra length in data is ignored.
                value = System.Text.Encoding.ASCII.GetString(data, 0, dataLen)
                txtMonitor.Text = strText + value + vbCrLf + txtMonitor.Text
            End If

        Catch ex As Exception
            Timer1.Enabled = False
            MsgBox(ex.ToString)
        Finally
            Timer1.Enabled = True
        End Try
    End Sub

    '-------------------------------------------------------------------------------------------
    'SoftKeyboard
    '-------------------------------------------------------------------------------------------
    Private Sub skbTestString_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles skbTestString.ValueChanged
        'TestStringの設定
        If skbTestString.TextString = "" Then
            ' An empty test string is replaced, so a send always carries text before the
            ' delimiter.
            skbTestString.TextString = "TEST STRING"
        End If
    End Sub
#End Region

#Region " 画面表示部 "
    '-------------------------------------------------------------------------------------------
    'ラベルの設定
    '-------------------------------------------------------------------------------------------
    Friend Sub SetupMenuLabel()
        'メニュータイトル設定
        Me.Text = GetText("SerialTitleRS")


        'ラベルの設定
        'TabPageのラベル設定
        tabSetting.Text = GetText("SerialSetting")                              'Setting
        tabMonitor.Text = GetText("SerialMonitor")                              'Monitor
        'TabSettingのラベル設定
        lblMode.Text = GetText("SerialMode")                                    'Mode(表示のみ)
        ' Mode is display only. The stored rsMode key is edited through cmbType, not through this
        ' label.
        lblModeNormal.Text = GetText("SerialModeNormal")                        'Modeの内容 --Normal--

        lblType.Text = GetText("SerialType")                                    'Type
        lblBPS.Text = GetText("SerialBPS")                                      'BPS
        lblLength.Text = GetText("SerialLength")                                'Length
        lblParity.Text = GetText("SerialParity")                                'Parity
        lblStopbit.Text = GetText("SerialStopbit")                              'Stopbit
        lblFlowControl.Text = GetText("SerialFlowControl")                      'FlowControl
        lblDelimiter.Text = GetText("SerialDelimiter")                          'Delimiter
        lblTimeout.Text = GetText("SerialTimeout")                              'Timeout
        'TabMonitorのラベル設定
        lblTestString.Text = GetText("SerialTestString")                        'TestString
        chkEchoback.Text = GetText("SerialEchoback")                            'Echoback

        btnTestSend.Text = GetText("SerialTestSend")                            'TestSend
        skbTestString.Caption = GetText("SerialTestString")                     'TestString

        'メニューボタンの設定
        btnUpdate.Text = GetText("MenuUpdate")                                  'Update(Menuボタン)

        'TabControlの表示設定
        tabSerial.SelectedIndex = 0                                             'Setting表示
        ' The tab is reset to Setting and Echoback is switched on each time the labels are set up.
        ' Echoback is not kept in system data.
        chkEchoback.Checked = True
    End Sub

    '-------------------------------------------------------------------------------------------
    'コンボボックスのアイテムをセット
    '-------------------------------------------------------------------------------------------
    Friend Sub SetupCmbItems()
        ' Item order defines the codes stored for rsMode, parity, stopBits, softFlow and
        ' delimiter, because SaveSerialData saves SelectedIndex for those keys. Reordering items
        ' changes the meaning of saved data and of the InitializeSetting defaults.
        cmbType.Items.Add("RS-232C")        'cmbTypeの0番目に追加
        cmbType.Items.Add("RS-422")         'cmbTypeの1番目に追加

        '"2400"を0番目に追加
        cmbBPS.Items.Add(2400)
        '"4800"を1番目に追加
        cmbBPS.Items.Add(4800)
        '"9600"を2番目に追加
        cmbBPS.Items.Add(9600)
        '"19200"を3番目に追加
        cmbBPS.Items.Add(19200)
        '"38400"を4番目に追加
        cmbBPS.Items.Add(38400)
        '"57600"を5番目に追加
        cmbBPS.Items.Add(57600)
        '"115200"を6番目に追加
        cmbBPS.Items.Add(115200)

        '"7"を0番目に追加
        cmbLength.Items.Add(7)
        '"8"を1番目に追加
        cmbLength.Items.Add(8)

        ' Parity texts are localized, but only the index is saved, so the translation does not
        ' affect stored values.
        cmbParity.Items.Add(GetText("SerialParityNone"))    '"None"を0番目に追加
        cmbParity.Items.Add(GetText("SerialParityOdd"))     '"Odd"を1番目に追加
        cmbParity.Items.Add(GetText("SerialParityEven"))    '"Even"を2番目に追加

        ' The stored stopBits value is 0 for one stop bit and 1 for two, not the bit count.
        cmbStopbit.Items.Add(1)             '"1"を0番目に追加
        cmbStopbit.Items.Add(2)             '"2"を1番目に追加

        '"None"を0番目に追加
        cmbFlowControl.Items.Add(GetText("SerialFlowControlNone"))
        '"On-Off"を1番目に追加
        cmbFlowControl.Items.Add(GetText("SerialFlowControlOnOff"))

        ' This order must match the Case values in btnTestSend_Click.
        cmbDelimiter.Items.Add("CR")        '"CR"を0番目に追加
        cmbDelimiter.Items.Add("LF")        '"LF"を1番目に追加
        cmbDelimiter.Items.Add("CR+LF")     '"CR+LF"を2番目に追加
    End Sub
#End Region

#Region " システムデータ設定ルーチン "
#Region " シリアル設定用ルーチン "
    '-------------------------------------------------------------------------------------------
    'シリアル設定値をセット
    '-------------------------------------------------------------------------------------------
    Friend Sub SetSerialData()
        ' rsMode, parity, stopBits, softFlow and delimiter are applied as indexes. A stored value
        ' outside the item range raises an exception, which LoadSetting catches.
        cmbType.SelectedIndex = SharedClass.GetSystemDataInt(IoModuleName, "rsMode", 0)
        ' BPS and length are matched by their text, so they are stored as numbers such as 38400
        ' rather than as indexes. The third argument repeats the InitializeSetting default for
        ' each key.
        cmbBPS.Text = SharedClass.GetSystemDataInt(IoModuleName, "baudRate", 38400).ToString
        cmbLength.Text = SharedClass.GetSystemDataInt(IoModuleName, "byteSize", 8).ToString
        cmbParity.SelectedIndex = SharedClass.GetSystemDataInt(IoModuleName, "parity", 0)
        cmbStopbit.SelectedIndex = SharedClass.GetSystemDataInt(IoModuleName, "stopBits", 0)
        cmbFlowControl.SelectedIndex = SharedClass.GetSystemDataInt(IoModuleName, "softFlow", 0)
        cmbDelimiter.SelectedIndex = SharedClass.GetSystemDataInt(IoModuleName, "delimiter", 0)
        ' A timeout outside numTimeout's Minimum to Maximum range makes this assignment throw,
        ' which LoadSetting also catches.
        numTimeout.Value = SharedClass.GetSystemDataInt(IoModuleName, "timeout", 5)
    End Sub

    '------------------------------------------------------------------------------------------
    'アイテムのEnabledを設定
    '------------------------------------------------------------------------------------------
    Private Sub SetItemEnabled()
        ' Both values are read on each call, so the enabled state follows the current operating
        ' mode and core number.
        Dim mode As FZ_FormBase.FZ_FormBase.OperatingMode = FZ_FormBase.FZ_FormBase.GetOperatingMode()
        Dim CoreRANo As Integer = FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo()

        ' Controls are only ever disabled here. Outside Release mode, or when GetCoreRANo returns
        ' 0, they keep their designer state.
        If mode = FZ_FormBase.FZ_FormBase.OperatingMode.Release Then
            'ReleaseModeの時

            If CoreRANo <> 0 Then
                'RA1(RA2)ならば、設定画面は全てDisableとする
                cmbType.Enabled = False
                cmbBPS.Enabled = False
                cmbLength.Enabled = False
                cmbParity.Enabled = False
                cmbStopbit.Enabled = False
                cmbFlowControl.Enabled = False
                cmbDelimiter.Enabled = False
                numTimeout.Enabled = False

                ' The Monitor controls are locked as well, so test sends are blocked too, not just
                ' edits.
                txtMonitor.Enabled = False
                skbTestString.Enabled = False
                chkEchoback.Enabled = False
                btnTestSend.Enabled = False
            End If
        End If
    End Sub

    '-------------------------------------------------------------------------------------------
    'シリアル設定値を保存
    '-------------------------------------------------------------------------------------------
    Friend Sub SaveSerialData()
        '各設定値の代入
        SetSystemData(IoModuleName, "rsMode", cmbType.SelectedIndex.ToString)
        ' BPS and length are saved as their displayed text rather than an index, matching how
        ' SetSerialData reads them back.
        SetSystemData(IoModuleName, "baudRate", cmbBPS.Text)
        SetSystemData(IoModuleName, "byteSize", cmbLength.Text)
        SetSystemData(IoModuleName, "parity", cmbParity.SelectedIndex.ToString)
        SetSystemData(IoModuleName, "stopBits", cmbStopbit.SelectedIndex.ToString)
        SetSystemData(IoModuleName, "softFlow", cmbFlowControl.SelectedIndex.ToString)
        SetSystemData(IoModuleName, "delimiter", cmbDelimiter.SelectedIndex.ToString)
        ' The Decimal Value is saved as text, and GetSystemDataInt reads it back as an integer in
        ' SetSerialData and BackupSerialData.
        SetSystemData(IoModuleName, "timeout", numTimeout.Value.ToString)
    End Sub

    ''' <summary>
    ''' Copies the stored values into the m fields, not the control values. baudRate and byteSize
    ''' are kept as strings because RestoreSerialData writes them back unchanged.
    ''' </summary>
    Friend Sub BackupSerialData()
        'バックアップ
        mrsMode = SharedClass.GetSystemDataInt(IoModuleName, "rsMode", 0)
        ' Reading through GetSystemDataInt and back to text turns the stored value into its
        ' integer form, with the same defaults as InitializeSetting.
        mbaudRate = SharedClass.GetSystemDataInt(IoModuleName, "baudRate", 38400).ToString
        mbyteSize = SharedClass.GetSystemDataInt(IoModuleName, "byteSize", 8).ToString
        mparity = SharedClass.GetSystemDataInt(IoModuleName, "parity", 0)
        mstopBits = SharedClass.GetSystemDataInt(IoModuleName, "stopBits", 0)
        msoftFlow = SharedClass.GetSystemDataInt(IoModuleName, "softFlow", 0)
        mdelimiter = SharedClass.GetSystemDataInt(IoModuleName, "delimiter", 0)
        mtimeout = SharedClass.GetSystemDataInt(IoModuleName, "timeout", 5)
    End Sub

    '-------------------------------------------------------------------------------------------
    'シリアル設定値をもとに戻す
    '-------------------------------------------------------------------------------------------
    Friend Sub RestoreSerialData()
        '各設定値の代入
        SetSystemData(IoModuleName, "rsMode", mrsMode.ToString)
        ' Writes only to system data and leaves the controls as they are, since this runs while
        ' the form closes.
        SetSystemData(IoModuleName, "baudRate", mbaudRate)
        SetSystemData(IoModuleName, "byteSize", mbyteSize)
        SetSystemData(IoModuleName, "parity", mparity.ToString)
        SetSystemData(IoModuleName, "stopBits", mstopBits.ToString)
        SetSystemData(IoModuleName, "softFlow", msoftFlow.ToString)
        SetSystemData(IoModuleName, "delimiter", mdelimiter.ToString)
        SetSystemData(IoModuleName, "timeout", mtimeout.ToString)
    End Sub

#End Region

#End Region

#Region " グローバル変数定義 "
    '********************************************************************************
    '変数定義
    '********************************************************************************
    'バックアップ用シリアルデータ
    Private mrsMode As Integer
    ''' <summary>
    ''' Baud rate and byte size are held as text and the rest as integers, mirroring how
    ''' RestoreSerialData writes each key back. All are filled by BackupSerialData.
    ''' </summary>
    Private mbaudRate As String = ""
    Private mbyteSize As String = ""
    Private mparity As Integer
    Private mstopBits As Integer
    Private msoftFlow As Integer
    Private mdelimiter As Integer
    Private mtimeout As Integer

    'IoModule用
    Private IoModuleName As String = "SerialNormal"        'TypeにSerialNormalを指定
#End Region

End Class
