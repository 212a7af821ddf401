' Edits the PLC-link-over-TCP/IP settings stored under the "TcpPlcLinkM" group: loads stored
' values into the form's controls, flags the page as changed on every edit, and writes the values
' back on save. LoadSetting reads a communication-IP bit from the system info and uses it to
' choose one of two Ethernet setting controls. The same bit test appears in DataLoad, DataSave and
' SetItemEnabled, so all four places work on the same control. Saving sets "pendUpdate" to "1"
' before writing and clears it afterwards only outside remote operation. Memory-area combo indices
' and stored area codes are converted by MemAreaIndex2Code and MemAreaCode2Index.
Imports System.Net

Public Class TcpPlcLinkM

#Region "初期化"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' IsRemoteOperation() returning 1 sets mustRestart to True, and any other return value, 0
        ' included, sets it to False.
        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then
            mustRestart = True
        Else
            mustRestart = False
        End If

        ' The text resource must be open before the GetText call below can look up the page title,
        ' and it stays open until Form_FormClosed calls CloseTextData.
        OpenTextData("LORLANIA-SystemSetting")

        _pageName = GetText("EthernetTitle")

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' フォームクロース時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Pairs with OpenTextData in the constructor so the text resource is released when the
        ' form closes.
        CloseTextData()

    End Sub

#End Region

    ''' <summary>
    ''' システム設定情報初期データ設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitializeSetting()

        '**********************
        '*** Ethenet(TCP/IP)
        '**********************
        ' DHCP(無効)
        AddSystemData("TcpPlcLinkM", "enableDhcp", "0")
        ' IPアドレス
        AddSystemData("TcpPlcLinkM", "ipAddress", "0.0.0.0")
        ' サブネットマスク
        AddSystemData("TcpPlcLinkM", "subnetMask", "0.0.0.0")
        ' デフォルトゲートウェイ
        AddSystemData("TcpPlcLinkM", "defaultGateway", "0.0.0.0")
        ' DNS
        AddSystemData("TcpPlcLinkM", "dns", "0.0.0.0")
        ' TCPポート番号
        AddSystemData("TcpPlcLinkM", "portNo", "0")
        ' 接続先IPアドレス
        AddSystemData("TcpPlcLinkM", "serverIpAddress", "0.0.0.0")

        '**********************
        '*** PLCLink
        '**********************
        ' コマンドエリアタイプ
        AddSystemData("TcpPlcLinkM", "commandArea", "0")
        ' コマンドエリアアドレス
        AddSystemData("TcpPlcLinkM", "commandMemoryAddress", "0")
        ' レスポンスエリア
        AddSystemData("TcpPlcLinkM", "responseArea", "0")
        ' レスポンスエリアアドレス
        AddSystemData("TcpPlcLinkM", "responseMemoryAddress", "0")
        ' データアウトエリア
        AddSystemData("TcpPlcLinkM", "outputArea", "0")
        ' データアウトエリアアドレス
        AddSystemData("TcpPlcLinkM", "outputMemoryAddress", "0")
        ' レスポンスタイムアウト
        AddSystemData("TcpPlcLinkM", "responseTimeout", "0")
        ' 出力タイプ
        AddSystemData("TcpPlcLinkM", "handshake", "0")

    End Sub

    ''' <summary>
    ''' 一般設定情報を保存
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub SaveSetting()

        ' 設定保存処理
        DataSave()

        ' The form's own values are written by DataSave first, and then the base class save runs.
        MyBase.SaveSetting()

    End Sub


    ''' <summary>
    ''' システム設定情報読込処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub LoadSetting()

        ' Any exception in this sequence skips the remaining steps and shows the memory error
        ' message instead.
        Try

            ' A bitwise And with the communication-IP flag: a nonzero result selects
            ' EthernetSetting2 and hides and disables EthernetSetting1, while zero selects
            ' EthernetSetting1.
            If (GetSystemInfo(SystemInfoKind.STS_COMMUNICATION) And CInt(SystemInfo_1.SystemInfo_COMMUNICATION_IP)) <> 0 Then
                Me.EthernetSetting2.Initial(Me, "TcpPlcLinkM")
                Me.EthernetSetting2.SetText()
                EthernetSetting1.Visible = False
                EthernetSetting1.Enabled = False
                ' pnlInput is moved to (0, 300) only when EthernetSetting2 is used. In the other
                ' case it keeps its designer position.
                pnlInput.Location = New System.Drawing.Point(0, 300)
            Else
                EthernetSetting1.Initial(Me, "TcpPlcLinkM")
                EthernetSetting1.SetText()
                Me.EthernetSetting2.Visible = False
                Me.EthernetSetting2.Enabled = False
            End If

            ' The log control is set up in both branches. The steps after it run in this order
            ' because DataLoad assigns SelectedIndex, and that needs the combo items that
            ' SetupCmbItems adds. In WinForms an index past the item count throws.
            CommunicationLog1.Initial(Me, "TcpPlcLinkM")
            CommunicationLog1.SetText()

            ' メニュー文字列設定
            SetupMenuLabel()

            ' コンボボックス項目設定
            SetupCmbItems()

            ' データ読込
            DataLoad()

            ' アイテム使用可否設定
            SetItemEnabled()

            ' タブ切り替えボタン割当
            TabSwitchBtn.TabControl = tabEtherPLC

        Catch ex As Exception
            ' Reached on any failure in LoadSetting, for example a stored IP value with fewer than
            ' four parts in DataLoad.
            SharedClass.ShowMsg(GetText("ErrorTitle"), GetText("ErrorMemory1") + vbCrLf + GetText("ErrorMemory2"), ConfirmForm.BUTTON_TYPE.OK, False)
        End Try

    End Sub

#Region "イベント"

    ''' <summary>
    ''' NumericBox ValueChangedイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub num_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        numPortNumber.ValueChanged, numAreaOpeAddress.ValueChanged, numAreaResponseAddress.ValueChanged, numAreaDataOutAddress.ValueChanged, valPLCLincTimeout.ValueChanged, numDestination1.ValueChanged, numDestination2.ValueChanged, numDestination3.ValueChanged, numDestination4.ValueChanged

        ' Every numeric box listed in Handles only marks the page as changed. A new input control
        ' must be added to one of these Handles lists, or editing it will not call
        ' SetChangeSetting. The values DataLoad assigns also raise these events.
        SetChangeSetting()

    End Sub
    ''' <summary>
    ''' Combo selection changes, including the SelectedIndex assignments in DataLoad, go through
    ''' SetChangeSetting in the same way.
    ''' </summary>
    Private Sub cmb_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        cmbAreaOpeType.SelectedValueChanged, cmbAreaResponseType.SelectedValueChanged, cmbAreaDataOutType.SelectedValueChanged, cmbOutputControl.SelectedValueChanged, cmbJudgePolarity.SelectedValueChanged, cmbErrorPolarity.SelectedValueChanged, cmbFrameType.SelectedValueChanged
        SetChangeSetting()

    End Sub

    ''' <summary>
    ''' Toggling the background-output checkbox is treated as a setting change.
    ''' </summary>
    Private Sub chkBackGroundOutput_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBackGroundOutput.CheckedChanged

        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' Polling-cycle edits are treated as a setting change.
    ''' </summary>
    Private Sub valPollingCycle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valPollingCycle.ValueChanged

        SetChangeSetting()

    End Sub

    ''' <summary>
    ''' One handler serves both Ethernet controls, whichever of them LoadSetting made active.
    ''' </summary>
    Private Sub EthernetSetting_SettingChanged() Handles EthernetSetting1.SettingChanged, EthernetSetting2.SettingChanged

        SetChangeSetting()

    End Sub

    ''' <summary>
    ''' Log setting edits raised by the user control are passed on as a page change.
    ''' </summary>
    Private Sub CommunicationLog1_SettingChanged() Handles CommunicationLog1.SettingChanged

        SetChangeSetting()

    End Sub


#End Region

#Region "その他メソッド"

    ''' <summary>
    ''' メニュー文字列設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SetupMenuLabel()

        ' フォームタイトル
        Me.Text = String.Concat(GetText("EthernetTitle"), " - ", GetText("PLCLinkTitle"))

        ' IP設定タイトル
        pnlInput.TitleText = GetText("EthernetInput")
        ' The labels are filled from the text resource opened in the constructor, so this must run
        ' after OpenTextData.
        lblDestination.Text = GetText("EthernetConnectTo")
        lblPortNumber.Text = GetText("EthernetPortNumberIO")

        ' タブテキスト
        tabSetting.Text = GetText("SerialSetting")
        ' The three tab captions follow the order of the tabs in tabEtherPLC.
        tabPLCLink.Text = GetText("PLCLinkTitle")
        tabLog.Text = GetText("CommunicationLogTitle")

        ' 操作設定エリアテキスト
        lblAreaOpe.Text = GetText("PLCLinkOperationArea")
        lblAreaOpeType.Text = GetText("PLCLinkAreaType")
        lblAreaOpeAddress.Text = GetText("PLCLinkAreaAddress")
        ' レスポンス設定エリアテキスト
        lblAreaResponse.Text = GetText("PLCLinkResponseArea")
        lblAreaResponseType.Text = GetText("PLCLinkAreaType")
        lblAreaResponseAddress.Text = GetText("PLCLinkAreaAddress")
        ' データアウト設定エリアテキスト
        lblAreaDataOut.Text = GetText("PLCLinkDataOutArea")
        lblAreaDataOutType.Text = GetText("PLCLinkAreaType")
        lblAreaDataOutAddress.Text = GetText("PLCLinkAreaAddress")
        ' タイムアウト設定
        lblRetry.Text = GetText("PLCLinkRetry")
        ' Update
        btnUpdate.Text = GetText("MenuUpdate")

        'ポーリングサイクル
        lblPollingCycle.Text = GetText("PLCLinkPollingCycle")
        chkBackGroundOutput.Text = GetText("PLCLinkBackGroundOutput")

        ' The first tab is selected each time the labels are set.
        tabEtherPLC.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' コンボボックス項目設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SetupCmbItems()

        ' 操作設定エリアタイプ
        cmbAreaOpeType.Items.Add(GetText("PLCLinkMAreaType0"))
        ' The three area entries are added in the same order as the code array in
        ' MemAreaIndex2Code: index 0 maps to &HA8, 1 to &HAF and 2 to &HB4. Reordering these items
        ' changes which code is saved.
        cmbAreaOpeType.Items.Add(GetText("PLCLinkMAreaType1"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkMAreaType2"))

        ' レスポンス設定エリアタイプ
        cmbAreaResponseType.Items.Add(GetText("PLCLinkMAreaType0"))
        ' The response area list uses the same three entries and the same index-to-code mapping as
        ' the command area.
        cmbAreaResponseType.Items.Add(GetText("PLCLinkMAreaType1"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkMAreaType2"))

        'データアウト設定エリアタイプ
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkMAreaType0"))
        ' The data-out area list follows the same mapping.
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkMAreaType1"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkMAreaType2"))

        ' 出力制御
        cmbOutputControl.Items.Add(GetText("PLCLinkOutputControlNone"))
        ' The selected index, 0 or 1, is stored directly as "handshake", so the item order is the
        ' stored meaning.
        cmbOutputControl.Items.Add(GetText("PLCLinkOutputControlHandShake"))

        '判定出力極性
        lblJudgePolarity.Text = GetText("PLCLinkJudgePolarity")
        ' The index is stored as "judgePolarity", so these two entries must keep their order.
        cmbJudgePolarity.Items.Add(GetText("PLCLinkPolarityOnAtNG"))
        cmbJudgePolarity.Items.Add(GetText("PLCLinkPolarityOnAtOK"))

        'エラー出力極性
        lblErrorPolarity.Text = GetText("PLCLinkErrorPolarity")
        ' The index is stored as "errorPolarity".
        cmbErrorPolarity.Items.Add(GetText("PLCLinkErrorPolarityOnAtError"))
        cmbErrorPolarity.Items.Add(GetText("PLCLinkErrorPolarityOffAtError"))

        'プロトコール
        lblFrameType.Text = GetText("PLCLinkProtocol")
        ' The index is stored as "protocol". Items are appended without clearing, so calling
        ' SetupCmbItems a second time would duplicate every list.
        cmbFrameType.Items.Add(GetText("PLCLinkProtocol3EFrame"))
        cmbFrameType.Items.Add(GetText("PLCLinkProtocol4EFrame"))

    End Sub

    ''' <summary>
    ''' データ読込
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataLoad()
        ' Holds the four dot-separated parts of the destination address.
        Dim destinationIp() As String
        Dim serverIp As String = ""

        ' TCPポート番号
        numPortNumber.Value = SharedClass.GetSystemDataInt("TcpPlcLinkM", "portNo", 9600)

        ' 接続先IP
        GetSystemData("TcpPlcLinkM", "serverIpAddress", serverIp)
        ' An empty stored value is replaced so that Split still yields four parts.
        If serverIp = "" Then serverIp = "0.0.0.0"

        destinationIp = serverIp.Split("."c)
        numDestination1.Value = destinationIp(0)
        numDestination2.Value = destinationIp(1)
        numDestination3.Value = destinationIp(2)
        numDestination4.Value = destinationIp(3)

        ' コマンドエリアタイプ
        cmbAreaOpeType.SelectedIndex = MemAreaCode2Index(SharedClass.GetSystemDataInt("TcpPlcLinkM", "commandArea", &HB0))
        ' コマンドエリアアドレス
        numAreaOpeAddress.Value = SharedClass.GetSystemDataInt("TcpPlcLinkM", "commandMemoryAddress", 0)
        ' レスポンスエリアタイプ
        cmbAreaResponseType.SelectedIndex = MemAreaCode2Index(SharedClass.GetSystemDataInt("TcpPlcLinkM", "responseArea", &HB0))
        ' レスポンスエリアアドレス
        numAreaResponseAddress.Value = SharedClass.GetSystemDataInt("TcpPlcLinkM", "responseMemoryAddress", 100)
        ' データアウトエリアタイプ
        cmbAreaDataOutType.SelectedIndex = MemAreaCode2Index(SharedClass.GetSystemDataInt("TcpPlcLinkM", "outputArea", &HB0))
        ' データアウトエリアアドレス
        numAreaDataOutAddress.Value = SharedClass.GetSystemDataInt("TcpPlcLinkM", "outputMemoryAddress", 200)
        ' レスポンスタイムアウト
        valPLCLincTimeout.Value = SharedClass.GetSystemDataInt("TcpPlcLinkM", "responseTimeout", 10000)
        ' 制御タイプ
        cmbOutputControl.SelectedIndex = SharedClass.GetSystemDataInt("TcpPlcLinkM", "handshake", 1)
        ' 判定出力極性
        cmbJudgePolarity.SelectedIndex = SharedClass.GetSystemDataInt("TcpPlcLinkM", "judgePolarity", 0)
        ' エラー出力極性
        cmbErrorPolarity.SelectedIndex = SharedClass.GetSystemDataInt("TcpPlcLinkM", "errorPolarity", 0)
        'プロトコール
        cmbFrameType.SelectedIndex = SharedClass.GetSystemDataInt("TcpPlcLinkM", "protocol", 0)

        'ポーリングサイクル
        If SharedClass.GetSystemDataInt("TcpPlcLinkM", "outputBuffering", 0) = 0 Then
            ' A stored "outputBuffering" of 0 leaves the box unchecked, and any other number
            ' checks it. This matches the 1 or 0 that DataSave writes.
            chkBackGroundOutput.Checked = False
        Else
            chkBackGroundOutput.Checked = True
        End If
        ' The polling cycle falls back to 0 if no value is stored.
        valPollingCycle.Value = SharedClass.GetSystemDataInt("TcpPlcLinkM", "pollingMinCycle", 0)

        ' The same communication-IP bit test as in LoadSetting, so the control that was
        ' initialised there is the one loaded here.
        If (GetSystemInfo(SystemInfoKind.STS_COMMUNICATION) And CInt(SystemInfo_1.SystemInfo_COMMUNICATION_IP)) <> 0 Then
            Me.EthernetSetting2.LoadSetting()
        Else
            ' TCP/IP設定
            EthernetSetting1.LoadSetting()
        End If
        ' Log
        CommunicationLog1.LoadSetting()

    End Sub

    ''' <summary>
    ''' データ保存
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataSave()

        ' The pending flag is set before any value is written and outside the Try, so it is raised
        ' even if a later write fails.
        SetSystemData("TcpPlcLinkM", "pendUpdate", "1")

        ' There is no Catch, so an exception from a save still reaches the caller of SaveSetting.
        ' The Finally block runs first.
        Try
            ' The same bit test as in LoadSetting decides which Ethernet control saves its values.
            If (GetSystemInfo(SystemInfoKind.STS_COMMUNICATION) And CInt(SystemInfo_1.SystemInfo_COMMUNICATION_IP)) <> 0 Then
                ' TCP/IP設定
                Me.EthernetSetting2.SaveSetting()
            Else
                ' TCP/IP設定
                EthernetSetting1.SaveSetting()
            End If

            ' Log
            CommunicationLog1.SaveSetting()

            ' ポート番号
            SetSystemData("TcpPlcLinkM", "portNo", numPortNumber.Measurement.ToString)

            ' IP設定
            SetSystemData("TcpPlcLinkM", "serverIpAddress", (numDestination1.Value.ToString + "." + numDestination2.Value.ToString + "." + numDestination3.Value.ToString + "." + numDestination4.Value.ToString))

            ' 操作設定エリアタイプ
            SetSystemData("TcpPlcLinkM", "commandArea", MemAreaIndex2Code(cmbAreaOpeType.SelectedIndex).ToString)
            ' 操作設定エリアアドレス
            SetSystemData("TcpPlcLinkM", "commandMemoryAddress", numAreaOpeAddress.Value.ToString)
            ' レスポンス設定エリアタイプ
            SetSystemData("TcpPlcLinkM", "responseArea", MemAreaIndex2Code(cmbAreaResponseType.SelectedIndex).ToString)
            ' レスポンス設定エリアアドレス
            SetSystemData("TcpPlcLinkM", "responseMemoryAddress", numAreaResponseAddress.Value.ToString)
            ' データアウトエリアタイプ
            SetSystemData("TcpPlcLinkM", "outputArea", MemAreaIndex2Code(cmbAreaDataOutType.SelectedIndex).ToString)
            ' データアウ設定エリアアドレス
            SetSystemData("TcpPlcLinkM", "outputMemoryAddress", numAreaDataOutAddress.Value.ToString)
            ' レスポンスタイムアウト
            SetSystemData("TcpPlcLinkM", "responseTimeout", valPLCLincTimeout.Value.ToString)


            ' 制御タイプ
            SetSystemData("TcpPlcLinkM", "handshake", cmbOutputControl.SelectedIndex.ToString())

            '判定出力極性
            SetSystemData("TcpPlcLinkM", "judgePolarity", cmbJudgePolarity.SelectedIndex.ToString)

            'エラー出力極性
            SetSystemData("TcpPlcLinkM", "errorPolarity", cmbErrorPolarity.SelectedIndex.ToString)

            'プロトコール
            SetSystemData("TcpPlcLinkM", "protocol", cmbFrameType.SelectedIndex.ToString)

            'ポーリングサイクル
            SetSystemData("TcpPlcLinkM", "outputBuffering", IIf(chkBackGroundOutput.Checked, 1, 0))
            ' The checkbox is stored as 1 or 0, which DataLoad reads back as zero or nonzero. The
            ' polling cycle value is passed as it is.
            SetSystemData("TcpPlcLinkM", "pollingMinCycle", valPollingCycle.Value)

        Finally

            ' リモート操作ではない場合
            If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 0 Then
                ' The flag is cleared only when IsRemoteOperation() returns 0. Under remote
                ' operation "pendUpdate" stays "1" after the save.
                SetSystemData("TcpPlcLinkM", "pendUpdate", "0")
            End If

        End Try

    End Sub

    ''' <summary>
    ''' エリア種別インデックス⇒エリアコード変換
    ''' </summary>
    ''' <param name="AreaIndex">エリアインデックス</param>
    ''' <returns>エリアコード</returns>
    ''' <remarks></remarks>
    Public Function MemAreaIndex2Code(ByVal AreaIndex As Integer) As Integer

        ' The array position is the combo index. For example, SelectedIndex 2 gives &HB4, which is
        ' 180.
        Dim AreaCode() As Integer = {&HA8, &HAF, &HB4}

        Try
            ' An index outside 0 to 2, such as -1 when nothing is selected, throws
            ' IndexOutOfRangeException and falls through to the Catch.
            MemAreaIndex2Code = AreaCode(AreaIndex)

        Catch ex As Exception
            ' A failed lookup stores 0, which MemAreaCode2Index later reads back as index 0.
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' エリア種別コード⇒エリアインデックス変換
    ''' </summary>
    ''' <param name="AreaCode">エリアコード</param>
    ''' <returns>エリアインデックス</returns>
    ''' <remarks></remarks>
    Public Function MemAreaCode2Index(ByVal AreaCode As Integer) As Integer

        ' The inverse of MemAreaIndex2Code, so saving and then loading returns the same combo
        ' selection.
        Select Case AreaCode
            Case &HA8
                MemAreaCode2Index = 0

            Case &HAF
                MemAreaCode2Index = 1

            Case &HB4
                MemAreaCode2Index = 2

            ' Any unknown code maps to index 0. This includes &HB0, the default that DataLoad
            ' passes when no area is stored, and the 0 that MemAreaIndex2Code returns on failure.
            Case Else
                MemAreaCode2Index = 0
        End Select

    End Function


    ''' <summary>
    ''' IP Address 取得処理
    ''' </summary>
    ''' <returns>IP Address</returns>
    ''' <remarks></remarks>
    Private Function GetLocalIPAddress() As String

        Dim ipStr As String = ""
        Dim hostName As String
        hostName = Dns.GetHostName
        ' The local host name is resolved through DNS.
        Dim ipEntry As IPHostEntry = Dns.GetHostEntry(hostName)

        ' Takes the first address in the list, whatever its address family. An empty list throws
        ' here, and this function has no handler for it.
        ipStr = ipEntry.AddressList(0).ToString

        GetLocalIPAddress = ipStr

    End Function

    ''' <summary>
    ''' アイテム使用可否設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetItemEnabled()

        Dim coreRaNo As Integer
        Dim opMode As OperatingMode = GetOperatingMode()
        ' Both values are read before the test so that the condition below compares the current
        ' core number and operating mode.
        coreRaNo = GetCoreRANo()

        ' Editing is locked only when the core number is nonzero and the mode is run. In every
        ' other case the Ethernet controls keep the enabled state that LoadSetting gave them.
        If coreRaNo <> 0 AndAlso opMode = OperatingMode.OPERATING_MODE_RUN Then
            ' The same bit test as in LoadSetting, so it is the visible Ethernet control that gets
            ' disabled.
            If (GetSystemInfo(SystemInfoKind.STS_COMMUNICATION) And CInt(SystemInfo_1.SystemInfo_COMMUNICATION_IP)) <> 0 Then
                Me.EthernetSetting2.Enabled = False
            Else
                EthernetSetting1.Enabled = False
            End If
        End If


    End Sub

#End Region


End Class
