''' <summary>
''' A settings form that edits the UDP link to a PLC, stored as system data under the "UdpPlcLinkM"
''' section. LoadSetting fills the combo boxes, reads the stored values into the controls through
''' DataLoad, and then applies SetItemEnabled. Every edit event calls SetChangeSetting, and
''' SaveSetting writes the controls back through DataSave. Bit 64 of machineKind chooses
''' EthernetSetting2 or EthernetSetting1, and the same test is repeated in loading, saving and
''' enabling so that only one of the two is used. Memory area types are stored as the codes 168, 175
''' and 180 and shown as combo indices 0 to 2.
''' </summary>
Public Class UdpPlcLinkM

    Public Sub New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        ' リモート操作の時はスポットメニューのフォームを最初に起動し、そのフォームを前面に表示する
        If IsRemoteOperation() = 1 Then
            ' Only a return of exactly 1 sets the flag; any other value clears it.
            mustRestart = True
        Else
            mustRestart = False
        End If

        ' メニュー名の設定のため、テキスト情報を開く
        OpenTextData("FZ-SystemSetting")

        ' ページ名の設定
        _pageName = GetText("EthernetTitle")
    End Sub
    Private Sub Form_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with the OpenTextData call in the constructor, so the text data stays open for the
        ' form's whole lifetime.
        CloseTextData()
    End Sub

    ''' <summary>
    ''' Registers fifteen keys with their initial values. Keys that DataLoad also reads, such as
    ''' responseTimeout2, judgePolarity, protocol, outputBuffering and pollingMinCycle, have no
    ''' entry here and rely on the third argument DataLoad passes. The area defaults of "0" are not
    ''' valid area codes, so MemAreaCode2Index turns them into index 0.
    ''' </summary>
    Protected Overrides Sub InitializeSetting()
        ' セクション名
        Const SECTION As String = "UdpPlcLinkM"

        ' 初期値をセット 
        '   セクション名, キー名, 初期値
        AddSystemData(SECTION, "enableDhcp", "0")  ' 0:固定IP, 1:DHCP
        AddSystemData(SECTION, "ipAddress", "0.0.0.0")  ' IPアドレス
        AddSystemData(SECTION, "subnetMask", "0.0.0.0")  ' サブネットマスク
        AddSystemData(SECTION, "defaultGateway", "0.0.0.0")  ' デフォルトゲートウェイ
        AddSystemData(SECTION, "dns", "0.0.0.0")  ' DNS
        AddSystemData(SECTION, "portNo", "0")    ' ポート
        AddSystemData(SECTION, "destIpAddress", "0.0.0.0") ' 接続先IPアドレス
        AddSystemData(SECTION, "commandArea", "0") ' 操作エリア
        AddSystemData(SECTION, "commandMemoryAddress", "0") '操作エリアのアドレス
        AddSystemData(SECTION, "responseArea", "0")  '判定結果エリア(Response)
        AddSystemData(SECTION, "responseMemoryAddress", "0") '判定結果エリア(Response)のアドレス
        AddSystemData(SECTION, "outputArea", "0")  '判定結果エリア(Output)
        AddSystemData(SECTION, "outputMemoryAddress", "0") '判定結果エリア(Output)のアドレス
        AddSystemData(SECTION, "responseTimeout", "0") 'タイムアウト(ms)
        AddSystemData(SECTION, "handshake", "0") '判定結果エリア通知(0:なし 1:ハンドシェイク)
    End Sub

    Public Overrides Sub SaveSetting()

        ' 設定値をファイルに保存
        DataSave()
        ' DataSave runs first, so this section's values are already written when the base class's
        ' SaveSetting runs.
        MyBase.SaveSetting()
    End Sub
    Protected Overrides Sub LoadSetting()
        ' The order matters: the Ethernet controls are initialised before DataLoad calls their
        ' LoadSetting, and SetupCmbItems must fill the combos before DataLoad sets SelectedIndex,
        ' or those assignments would be out of range. Any exception in this sequence is caught
        ' below and shown only as the memory error message.
        Try

            ' IPアドレス設定初期化
            If GetSystemInfo(SystemInfoKind.machineKind) And 64 Then
                EthernetSetting2.Initial(Me, "UdpPlcLinkM")
                EthernetSetting2.SetText()
                EthernetSetting1.Visible = False
                EthernetSetting1.Enabled = False
                ' The input panel is moved to y = 300 only in this branch, while the other branch
                ' keeps its designer position.
                pnlInput.Location = New System.Drawing.Point(0, 300)

            Else
                EthernetSetting1.Initial(Me, "UdpPlcLinkM")
                EthernetSetting1.SetText()
                EthernetSetting2.Visible = False
                EthernetSetting2.Enabled = False
            End If
            CommunicationLog1.Initial(Me, "UdpPlcLinkM")
            CommunicationLog1.SetText()
            ' メニューラベルを設定
            SetupMenuLabel()

            ' コンボボックスの項目を設定
            SetupCmbItems()

            ' 設定の読込み
            DataLoad()
            SetItemEnabled()

            ' Links the tab switch button to the main tab control.
            TabSwitchBtn.TabControl = tabEtherPLC
        Catch ex As Exception
            Dim msg As String
            Dim caption As String
            caption = GetText("ErrorTitle")
            msg = GetText("ErrorMemory1") & vbCrLf & GetText("ErrorMemory2")
            ShowMsg(caption, msg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub
    ''' <summary>
    ''' Every editable control reports edits through these Handles lists. A new control must be
    ''' added to one of them, or its edits will not call SetChangeSetting.
    ''' </summary>
    Private Sub num_ValueChanged(sender As Object, e As System.EventArgs) Handles numPortNumber.ValueChanged, numDestination1.ValueChanged, numDestination2.ValueChanged, numDestination3.ValueChanged, numDestination4.ValueChanged, numAreaOpeAddress.ValueChanged, numAreaResponseAddress.ValueChanged, numAreaDataOutAddress.ValueChanged, valPLCLincTimeout.ValueChanged, valPLCLincTimeout2.ValueChanged
        SetChangeSetting()
    End Sub
    Private Sub cmb_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles cmbAreaOpeType.SelectedValueChanged, cmbAreaResponseType.SelectedValueChanged, cmbAreaDataOutType.SelectedValueChanged, cmbOutputControl.SelectedValueChanged, cmbJudgePolarity.SelectedValueChanged, cmbErrorPolarity.SelectedValueChanged, cmbFrameType.SelectedValueChanged
        SetChangeSetting()
    End Sub
    Private Sub chkBackGroundOutput_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkBackGroundOutput.CheckedChanged
        SetChangeSetting()
    End Sub
    Private Sub valPollingCycle_ValueChanged(sender As Object, e As System.EventArgs) Handles valPollingCycle.ValueChanged
        SetChangeSetting()
    End Sub
    ''' <summary>
    ''' Both Ethernet controls are wired, even though only one is visible and enabled after
    ''' LoadSetting.
    ''' </summary>
    Private Sub EthernetSetting_SettingChanged() Handles EthernetSetting1.SettingChanged, EthernetSetting2.SettingChanged
        SetChangeSetting()
    End Sub

    Private Sub CommunicationLog1_SettingChanged() Handles CommunicationLog1.SettingChanged
        SetChangeSetting()
    End Sub

    ' メニューラベルを設定
    Friend Sub SetupMenuLabel()
        ' タイトル設定
        Me.Text = GetText("EthernetTitle") + " - " + GetText("PLCLinkTitle")

        ' グループパネル
        ' Input
        pnlInput.TitleText = GetText("EthernetInput")
        lblDestination.Text = GetText("EthernetDestination")
        lblPortNumber.Text = GetText("EthernetPortNumberIO")

        tabSetting.Text = GetText("SerialSetting")
        tabPLCLink.Text = GetText("PLCLinkTitle")
        tabLog.Text = GetText("CommunicationLogTitle")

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
        ' The second retry label reuses the same text with "2" appended.
        lblRetry2.Text = GetText("PLCLinkRetry") + "2"
        btnUpdate.Text = GetText("MenuUpdate")

        lblPollingCycle.Text = GetText("PLCLinkPollingCycle")

        chkBackGroundOutput.Text = GetText("PLCLinkBackGroundOutput")

        ' Always reopens on the first tab.
        tabEtherPLC.SelectedIndex = 0
    End Sub

    ' コンボボックスに項目をセットする
    Friend Sub SetupCmbItems()
        'OPE
        cmbAreaOpeType.Items.Add(GetText("PLCLinkMAreaType0"))
        ' Items.Add appends, so each combo is filled once per LoadSetting. The item order must
        ' match the MemAreaIndex2Code table: index 0, 1, 2 stands for code 168, 175, 180.
        cmbAreaOpeType.Items.Add(GetText("PLCLinkMAreaType1"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkMAreaType2"))

        'Response
        cmbAreaResponseType.Items.Add(GetText("PLCLinkMAreaType0"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkMAreaType1"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkMAreaType2"))

        'Output
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkMAreaType0"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkMAreaType1"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkMAreaType2"))

        'OutputControl
        cmbOutputControl.Items.Add(GetText("PLCLinkOutputControlNone"))
        ' The index is what gets saved as handshake: 0 means none and 1 means handshake.
        cmbOutputControl.Items.Add(GetText("PLCLinkOutputControlHandShake"))

        'PolarityJudge
        lblJudgePolarity.Text = GetText("PLCLinkJudgePolarity")
        cmbJudgePolarity.Items.Add(GetText("PLCLinkPolarityOnAtNG"))
        cmbJudgePolarity.Items.Add(GetText("PLCLinkPolarityOnAtOK"))

        'Error Polarity
        lblErrorPolarity.Text = GetText("PLCLinkErrorPolarity")
        cmbErrorPolarity.Items.Add(GetText("PLCLinkErrorPolarityOnAtError"))
        cmbErrorPolarity.Items.Add(GetText("PLCLinkErrorPolarityOffAtError"))

        ' FrameType
        lblFrameType.Text = GetText("PLCLinkProtocol")
        ' The index is saved as protocol: 0 selects the first frame type and 1 the second.
        cmbFrameType.Items.Add(GetText("PLCLinkProtocol3EFrame"))
        cmbFrameType.Items.Add(GetText("PLCLinkProtocol4EFrame"))
    End Sub

#Region "設定データの読込み、保存"

    ' 動作パラメータのロード
    Private Sub DataLoad()
        Dim destIpAddress As String = ""            '接続先IPアドレス
        Dim destValue As String()                   '接続先IPアドレスの分割数値  

        ' ポート番号
        numPortNumber.Value = GetSystemDataInt("UdpPlcLinkM", "portNo", 9600)
        ' 接続先IPアドレス
        GetSystemData("UdpPlcLinkM", "destIpAddress", destIpAddress)

        If destIpAddress = "" Then
            destIpAddress = "0.0.0.0"
        End If

        destValue = destIpAddress.Split("."c)

        numDestination1.Value = destValue(0)
        numDestination2.Value = destValue(1)
        numDestination3.Value = destValue(2)
        numDestination4.Value = destValue(3)

        'OPEコマンドエリア(種別)
        cmbAreaOpeType.SelectedIndex = MemAreaCode2Index(GetSystemDataInt("UdpPlcLinkM", "commandArea", 176))
        'OPEコマンドエリア(アドレス)
        numAreaOpeAddress.Value = GetSystemDataInt("UdpPlcLinkM", "commandMemoryAddress", 0)
        'Responseエリア(種別)
        cmbAreaResponseType.SelectedIndex = MemAreaCode2Index(GetSystemDataInt("UdpPlcLinkM", "responseArea", 176))
        'Responseエリア(アドレス)
        numAreaResponseAddress.Value = GetSystemDataInt("UdpPlcLinkM", "responseMemoryAddress", 100)
        'DataOutエリア(種別)
        cmbAreaDataOutType.SelectedIndex = MemAreaCode2Index(GetSystemDataInt("UdpPlcLinkM", "outputArea", 176))
        'DataOutエリア(アドレス)
        numAreaDataOutAddress.Value = GetSystemDataInt("UdpPlcLinkM", "outputMemoryAddress", 200)
        valPLCLincTimeout.Value = GetSystemDataInt("UdpPlcLinkM", "responseTimeout", 10000)
        valPLCLincTimeout2.Value = GetSystemDataInt("UdpPlcLinkM", "responseTimeout2", 100)
        ' The stored numbers are used directly as combo indices. The handshake fallback of 1
        ' selects the handshake item.
        cmbOutputControl.SelectedIndex = GetSystemDataInt("UdpPlcLinkM", "handshake", 1)
        cmbJudgePolarity.SelectedIndex = GetSystemDataInt("UdpPlcLinkM", "judgePolarity", 0)
        cmbErrorPolarity.SelectedIndex = GetSystemDataInt("UdpPlcLinkM", "errorPolarity", 0)
        cmbFrameType.SelectedIndex = GetSystemDataInt("UdpPlcLinkM", "protocol", 0)
        ' Any nonzero stored value checks the box; DataSave writes only 1 or 0.
        If GetSystemDataInt("UdpPlcLinkM", "outputBuffering", 0) = 0 Then
            chkBackGroundOutput.Checked = False
        Else
            chkBackGroundOutput.Checked = True
        End If
        valPollingCycle.Value = GetSystemDataInt("UdpPlcLinkM", "pollingMinCycle", 0)

        ' イーサネット設定の読込
        If GetSystemInfo(SystemInfoKind.machineKind) And 64 Then
            'アイネスペクター
            EthernetSetting2.LoadSetting()
        Else
            '外観検査機
            EthernetSetting1.LoadSetting()
        End If
        ' 通信ログの読込
        CommunicationLog1.LoadSetting()
    End Sub

    'データの保存
    Private Sub DataSave()
        ' pendUpdate is set to "1" before any value is written. The Finally block clears it only
        ' when IsRemoteOperation returns 0, so in remote operation it stays "1" after the save.
        ' Exceptions are not caught here and pass on to the caller of SaveSetting after Finally
        ' runs.
        SetSystemData("UdpPlcLinkM", "pendUpdate", "1")

        Try

            ' イーサネット設定の保存
            If GetSystemInfo(SystemInfoKind.machineKind) And 64 Then
                EthernetSetting2.SaveSetting()
            Else
                ' The same machineKind test as in loading, so only the control that was loaded is
                ' saved.
                EthernetSetting1.SaveSetting()
            End If
            ' 通信ログの保存
            CommunicationLog1.SaveSetting()

            ' ポート番号
            SetSystemData("UdpPlcLinkM", "portNo", numPortNumber.Measurement.ToString)
            ' 接続先IPアドレス
            SetSystemData("UdpPlcLinkM", "destIpAddress", numDestination1.Value.ToString & "." & numDestination2.Value.ToString & "." & numDestination3.Value.ToString & "." & numDestination4.Value.ToString)

            'OPEコマンドエリア(種別)
            SetSystemData("UdpPlcLinkM", "commandArea", MemAreaIndex2Code(cmbAreaOpeType.SelectedIndex).ToString)
            'OPEコマンドエリア(アドレス)
            SetSystemData("UdpPlcLinkM", "commandMemoryAddress", numAreaOpeAddress.Value.ToString)
            'Responseエリア(種別)
            SetSystemData("UdpPlcLinkM", "responseArea", MemAreaIndex2Code(cmbAreaResponseType.SelectedIndex).ToString)
            'Responseエリア(アドレス)
            SetSystemData("UdpPlcLinkM", "responseMemoryAddress", numAreaResponseAddress.Value.ToString)
            'DataOutエリア(種別)
            SetSystemData("UdpPlcLinkM", "outputArea", MemAreaIndex2Code(cmbAreaDataOutType.SelectedIndex).ToString)
            'DataOutエリア(アドレス)
            SetSystemData("UdpPlcLinkM", "outputMemoryAddress", numAreaDataOutAddress.Value.ToString)
            'タイムアウト
            SetSystemData("UdpPlcLinkM", "responseTimeout", valPLCLincTimeout.Value.ToString)
            SetSystemData("UdpPlcLinkM", "responseTimeout2", valPLCLincTimeout2.Value.ToString)
            '判定結果エリア通知(0:なし 1:ハンドシェイク)
            SetSystemData("UdpPlcLinkM", "handshake", cmbOutputControl.SelectedIndex.ToString)
            SetSystemData("UdpPlcLinkM", "judgePolarity", cmbJudgePolarity.SelectedIndex.ToString)
            SetSystemData("UdpPlcLinkM", "errorPolarity", cmbErrorPolarity.SelectedIndex.ToString)
            SetSystemData("UdpPlcLinkM", "protocol", cmbFrameType.SelectedIndex.ToString)
            SetSystemData("UdpPlcLinkM", "outputBuffering", IIf(chkBackGroundOutput.Checked, 1, 0))
            SetSystemData("UdpPlcLinkM", "pollingMinCycle", valPollingCycle.Value)
        Finally
            If IsRemoteOperation() = 0 Then
                SetSystemData("UdpPlcLinkM", "pendUpdate", "0")
            End If
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' Maps index 0, 1, 2 to codes 168, 175, 180. An index outside the table, such as -1 for a
    ''' combo with no selection, throws inside the Try and returns 0.
    ''' </summary>
    Public Function MemAreaIndex2Code(ByVal AreaIndex As Integer) As Integer
        'インデックスからコードへの変換表
        Dim ReturnCodeSeq() As Integer = {168, 175, 180}
        ' A saved 0 reads back through MemAreaCode2Index as index 0, so the next save stores 168.
        Try
            Return ReturnCodeSeq(AreaIndex)
        Catch
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' The inverse of MemAreaIndex2Code. Any other code, including DataLoad's fallback of 176 and
    ''' the initial value 0, maps to index 0, so a load followed by a save normalises it to 168.
    ''' </summary>
    Public Function MemAreaCode2Index(ByVal AreaCode As Integer) As Integer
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
    ''' <summary>
    ''' Resolves this machine's own host name and returns the text of the first address in the
    ''' resulting list, whatever its address family. An empty list makes AddressList(0) throw.
    ''' </summary>
    Private Overloads Function GetLocalIPAddress() As String
        Dim HostNm As String
        Dim getIPAddress As String = ""

        'ホスト名の取得
        HostNm = System.Net.Dns.GetHostName()

        'ホスト名からIPAddress配列を取得する
        Dim ipAdrList As System.Net.IPHostEntry = _
            System.Net.Dns.GetHostEntry(HostNm)

        '先頭のIPAddressをgetIPAddressへ格納する
        getIPAddress = ipAdrList.AddressList(0).ToString

        Return getIPAddress
    End Function
    ''' <summary>
    ''' Disables the active Ethernet control only when the core number is nonzero and the mode is
    ''' CoreControl. For example, coreRANo 2 in CoreControl mode disables it, while coreRANo 0
    ''' leaves it enabled whatever the mode. Nothing here re-enables the control, and the other
    ''' Ethernet control was already disabled by LoadSetting.
    ''' </summary>
    Private Overloads Sub SetItemEnabled()
        Dim coreRANo As Integer
        Dim mode As OperatingMode

        mode = GetOperatingMode()
        coreRANo = GetCoreRANo()

        If coreRANo <> 0 Then
            If mode = OperatingMode.CoreControl Then

                If GetSystemInfo(SystemInfoKind.machineKind) And 64 Then
                    EthernetSetting2.Enabled = False
                Else
                    EthernetSetting1.Enabled = False
                End If
            End If
        End If
    End Sub
End Class
