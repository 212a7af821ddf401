' A settings form for a UDP link to a PLC, keeping every value under the "UdpPlcLink" section of
' system data. LoadSetting sets up the child controls, fills the combo boxes and then calls
' DataLoad to copy stored values into the controls. SaveSetting calls DataSave to write them back,
' wrapping the writes in a pendUpdate flag. Bit 64 of the supported-feature info picks
' EthernetSetting2 (twist server mode) or EthernetSetting1 (normal mode), and LoadSetting,
' DataLoad, DataSave and SetItemEnabled each test that bit again. Memory areas are stored as
' numeric codes and shown as combo indices, with two mapping functions tied to the item order that
' SetupCmbItems builds.
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm.FZ_PanDAForm
Imports System.Net

Public Class UdpPlcLink
    Inherits FZ_SysSetFormBase

    ''' <summary>
    ''' Sets mustRestart from the remote-operation check, then opens the text table that every later
    ''' GetText call reads until FormClosed releases it.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        If IsRemoteOperation() = 1 Then

            ' Only a result of exactly 1 sets the flag; any other value, 0 included, takes the
            ' branch that clears it.
            mustRestart = True

        Else

            mustRestart = False

        End If

        'テキスト呼出
        OpenTextData("FZ-SystemSetting")
        ' This GetText call only works because OpenTextData ran on the line above.
        _pageName = GetText("EthernetTitle")

    End Sub


    ''' <summary>
    ''' フォームが閉じられた
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        'テキスト解放
        CloseTextData()

    End Sub


    ''' <summary>
    ''' Registers each key with a string default under the same section name that the load and save
    ''' code and the child controls' Initial calls use.
    ''' </summary>
    Protected Overrides Sub InitializeSetting()

        AddSystemData("UdpPlcLink", "enableDhcp", "0")
        ' Address keys hold dotted strings; DataLoad later splits destIpAddress on "." into
        ' exactly four numbers.
        AddSystemData("UdpPlcLink", "ipAddress", "0.0.0.0")
        AddSystemData("UdpPlcLink", "subnetMask", "0.0.0.0")
        AddSystemData("UdpPlcLink", "defaultGateway", "0.0.0.0")
        AddSystemData("UdpPlcLink", "dns", "0.0.0.0")

        AddSystemData("UdpPlcLink", "portNo", "0")
        AddSystemData("UdpPlcLink", "destIpAddress", "0.0.0.0")

        ' Area keys hold memory area codes such as &HB0, not combo positions; DataSave converts
        ' with MemAreaIndex2Code before writing.
        AddSystemData("UdpPlcLink", "commandArea", "0")
        AddSystemData("UdpPlcLink", "commandMemoryAddress", "0")
        AddSystemData("UdpPlcLink", "responseArea", "0")
        AddSystemData("UdpPlcLink", "responseMemoryAddress", "0")
        AddSystemData("UdpPlcLink", "outputArea", "0")
        AddSystemData("UdpPlcLink", "outputMemoryAddress", "0")
        AddSystemData("UdpPlcLink", "responseTimeout", "0")
        AddSystemData("UdpPlcLink", "handshake", "0")

    End Sub


    ''' <summary>
    ''' Form values are written to system data by DataSave first, so the base SaveSetting step runs
    ''' after they are in place.
    ''' </summary>
    Public Overrides Sub SaveSetting()

        DataSave()

        MyBase.SaveSetting()

    End Sub


    ''' <summary>
    ''' The order matters: SetupCmbItems must fill the combos before DataLoad sets SelectedIndex,
    ''' because a non-negative index on an empty combo throws, which the Catch below would report as
    ''' a memory error.
    ''' </summary>
    Protected Overrides Sub LoadSetting()

        ' If any step throws, the steps after it are skipped and only the error message is shown.
        Try

            '設定更新の時、新しい設定更新コマンドが必要かどうかを設定します
            If (GetSystemInfo(SystemInfoKind.SupportedFeature) And 64) <> 0 Then

                'ツイストサーバモードの場合

                'コントロールを初期化します
                EthernetSetting2.Initial(Me, "UdpPlcLink")
                'コントロールのテキストを設定します
                EthernetSetting2.SetText()

                'ツイストサーバモードではOK/NG先を変更できない
                EthernetSetting1.Visible = False
                EthernetSetting1.Enabled = False
                ' With EthernetSetting1 hidden, the input panel is moved to the fixed position x
                ' 0, y 300.
                pnlInput.Location = New Point(0, 300)

            Else
                'ノーマルモードの場合

                'コントロールを初期化します
                EthernetSetting1.Initial(Me, "UdpPlcLink")
                'コントロールのテキストを設定します
                EthernetSetting1.SetText()

                'ノーマルモードではコネクション名入力を表示できない
                EthernetSetting2.Visible = False
                ' In normal mode pnlInput keeps its designer position.
                EthernetSetting2.Enabled = False

            End If

            'コントロールを初期化します
            CommunicationLog1.Initial(Me, "UdpPlcLink")
            'コントロールのテキストを設定します
            CommunicationLog1.SetText()

            'メニューラベル設定
            SetupMenuLabel()
            'コンボボックスの選択項目を設定する
            SetupCmbItems()
            'データ読み込み処理
            DataLoad()

            ' Runs after DataLoad, so any disabling it applies comes after the values are loaded.
            SetItemEnabled()

            ' Links the tab-switch button to the main tab control whose first page SetupMenuLabel
            ' selects.
            TabSwitchBtn.TabControl = tabEtherPLC

        Catch ex As Exception
            'エラー発生

            'エラーメッセージ呼出
            SharedClass.ShowMsg(GetText("ErrorTitle"), GetText("ErrorMemory1") & vbCrLf & GetText("ErrorMemory2"), ConfirmForm.BUTTON_TYPE.OK, False)

        End Try

    End Sub

#Region "イベントハンドラ"

    ''' <summary>
    ''' Every numeric input shares this handler, so any value change goes through the same
    ''' SetChangeSetting call.
    ''' </summary>
    Private Sub num_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        numPortNumber.ValueChanged, _
        numDestination1.ValueChanged, _
        numDestination2.ValueChanged, _
        numDestination3.ValueChanged, _
        numDestination4.ValueChanged, _
        numAreaOpeAddress.ValueChanged, _
        numAreaResponseAddress.ValueChanged, _
        numAreaDataOutAddress.ValueChanged, _
        valPLCLincTimeout.ValueChanged, _
        valPLCLincTimeout2.ValueChanged

        SetChangeSetting()

    End Sub

    ''' <summary>
    ''' The six combo boxes report selection changes through the same SetChangeSetting call as the
    ''' numeric inputs.
    ''' </summary>
    Private Sub cmb_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        cmbAreaOpeType.SelectedValueChanged, _
        cmbAreaResponseType.SelectedValueChanged, _
        cmbAreaDataOutType.SelectedValueChanged, _
        cmbOutputControl.SelectedValueChanged, _
        cmbJudgePolarity.SelectedValueChanged, _
        cmbErrorPolarity.SelectedValueChanged


        SetChangeSetting()

    End Sub

    Private Sub chkBackGroundOutput_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBackGroundOutput.CheckedChanged

        SetChangeSetting()

    End Sub

    Private Sub valPollingCycle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valPollingCycle.ValueChanged

        SetChangeSetting()

    End Sub


    ''' <summary>
    ''' Both Ethernet controls share one handler, so whichever mode is active reports changes the
    ''' same way.
    ''' </summary>
    Private Sub EthernetSetting_SettingChanged() Handles EthernetSetting1.SettingChanged, EthernetSetting2.SettingChanged

        SetChangeSetting()

    End Sub


    ''' <summary>
    ''' Changes in the communication log control are reported through the same SetChangeSetting
    ''' call.
    ''' </summary>
    Private Sub CommunicationLog1_SettingChanged() Handles CommunicationLog1.SettingChanged

        SetChangeSetting()

    End Sub


#End Region


    ''' <summary>
    ''' メニューラベルを設定します
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SetupMenuLabel()

        'フォームのタイトル
        Me.Text = GetText("EthernetTitle") & " - " & GetText("PLCLinkTitle")

        '入力欄
        pnlInput.TitleText = GetText("EthernetInput")
        ' Port and destination labels belong to pnlInput, whose position LoadSetting may change in
        ' twist server mode.
        lblDestination.Text = GetText("EthernetDestination")
        lblPortNumber.Text = GetText("EthernetPortNumberIO")

        'タブ
        tabSetting.Text = GetText("SerialSetting")
        tabPLCLink.Text = GetText("PLCLinkTitle")
        tabLog.Text = GetText("CommunicationLogTitle")

        '動作エリア
        lblAreaOpe.Text = GetText("PLCLinkOperationArea")
        lblAreaOpeType.Text = GetText("PLCLinkAreaType")
        lblAreaOpeAddress.Text = GetText("PLCLinkAreaAddress")

        '応答エリア
        lblAreaResponse.Text = GetText("PLCLinkResponseArea")
        lblAreaResponseType.Text = GetText("PLCLinkAreaType")
        lblAreaResponseAddress.Text = GetText("PLCLinkAreaAddress")

        'データ出力エリア
        lblAreaDataOut.Text = GetText("PLCLinkDataOutArea")
        lblAreaDataOutType.Text = GetText("PLCLinkAreaType")
        lblAreaDataOutAddress.Text = GetText("PLCLinkAreaAddress")

        'リトライ
        lblRetry.Text = GetText("PLCLinkRetry")
        ' The second retry label reuses the first label's text with "2" appended rather than using
        ' its own text key.
        lblRetry2.Text = GetText("PLCLinkRetry") & "2"


        'ボタン
        btnUpdate.Text = GetText("MenuUpdate")

        'ポーリング周期
        lblPollingCycle.Text = GetText("PLCLinkPollingCycle")

        'バックグラウンドOUT出力
        chkBackGroundOutput.Text = GetText("PLCLinkBackGroundOutput")

        ' Each call returns the tab control to its first page.
        tabEtherPLC.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Each value is read with an integer fallback passed to GetSystemDataInt, and combos take
    ''' either a mapped area index or the stored number used directly as an index.
    ''' </summary>
    Private Sub DataLoad()

        Dim strKeta As String
        Dim ip() As String

        '読み込み
        numPortNumber.Value = GetSystemDataInt("UdpPlcLink", "portNo", 9600)

        strKeta = ""
        GetSystemData("UdpPlcLink", "destIpAddress", strKeta)
        If strKeta = "" Then strKeta = "0.0.0.0"

        ip = strKeta.Split(New Char() {"."c})

        ' CDbl throws on a non-numeric part, which also ends in the Catch of LoadSetting.
        numDestination1.Value = CDbl(ip(0))
        numDestination2.Value = CDbl(ip(1))
        numDestination3.Value = CDbl(ip(2))
        numDestination4.Value = CDbl(ip(3))


        ' The fallback &HB0 maps to index 0, and any unknown stored code also lands on index 0
        ' through Case Else.
        cmbAreaOpeType.SelectedIndex = MemAreaCode2Index(GetSystemDataInt("UdpPlcLink", "commandArea", &HB0))
        numAreaOpeAddress.Value = GetSystemDataInt("UdpPlcLink", "commandMemoryAddress", 0)
        cmbAreaResponseType.SelectedIndex = MemAreaCode2Index(GetSystemDataInt("UdpPlcLink", "responseArea", &HB0))
        ' Fallback addresses are 0, 100 and 200 for the command, response and output areas.
        numAreaResponseAddress.Value = GetSystemDataInt("UdpPlcLink", "responseMemoryAddress", 100)
        cmbAreaDataOutType.SelectedIndex = MemAreaCode2Index(GetSystemDataInt("UdpPlcLink", "outputArea", &HB0))
        numAreaDataOutAddress.Value = GetSystemDataInt("UdpPlcLink", "outputMemoryAddress", 200)

        'PLC CHECK
        valPLCLincTimeout.Value = GetSystemDataInt("UdpPlcLink", "responseTimeout", 10000)
        ' responseTimeout falls back to 10000 and responseTimeout2 to 100.
        valPLCLincTimeout2.Value = GetSystemDataInt("UdpPlcLink", "responseTimeout2", 100)

        ' The stored number is used directly as the index: 0 is "none" and 1 is "handshake" in the
        ' order SetupCmbItems adds them, so the fallback is handshake.
        cmbOutputControl.SelectedIndex = GetSystemDataInt("UdpPlcLink", "handshake", 1)

        '判定極性
        cmbJudgePolarity.SelectedIndex = GetSystemDataInt("UdpPlcLink", "judgePolarity", 0)

        'エラー極性
        cmbErrorPolarity.SelectedIndex = GetSystemDataInt("UdpPlcLink", "errorPolarity", 0)


        'バックグラウンドOUT出力
        If GetSystemDataInt("UdpPlcLink", "outputBuffering", 0) = 0 Then

            ' Any non-zero stored value, not only 1, checks the box.
            chkBackGroundOutput.Checked = False

        Else

            chkBackGroundOutput.Checked = True

        End If

        ' pollingMinCycle falls back to 0.
        valPollingCycle.Value = GetSystemDataInt("UdpPlcLink", "pollingMinCycle", 0)

        'コントロールにデータを読込みます
        If (GetSystemInfo(SystemInfoKind.SupportedFeature) And 64) <> 0 Then

            ' Uses the same bit-64 test as LoadSetting, so data goes to the control that was
            ' initialized there.
            EthernetSetting2.LoadSetting()

        Else

            EthernetSetting1.LoadSetting()

        End If

        'CommunicationLogコントロールにデータを読込みます
        CommunicationLog1.LoadSetting()

    End Sub

    ''' <summary>
    ''' pendUpdate is set to "1" before the Try, so it is written even if a later save step throws.
    ''' </summary>
    Private Sub DataSave()

        'PLC CHECK HardWare眠り要求
        SetSystemData("UdpPlcLink", "pendUpdate", "1")

        Try

            'コントロールのデータを保存します
            If (GetSystemInfo(SystemInfoKind.SupportedFeature) And 64) <> 0 Then

                ' Same bit-64 choice as LoadSetting, so only the active Ethernet control saves its
                ' data.
                EthernetSetting2.SaveSetting()

            Else

                EthernetSetting1.SaveSetting()

            End If

            'CommunicationLogコントロールにデータを保存します
            CommunicationLog1.SaveSetting()

            'データ保存処理
            SetSystemData("UdpPlcLink", "portNo", numPortNumber.Measurement.ToString())
            SetSystemData("UdpPlcLink", "destIpAddress", numDestination1.Value.ToString() & "." & numDestination2.Value.ToString() & "." & numDestination3.Value.ToString() & "." & numDestination4.Value.ToString())

            ' With no selection the index is -1, and MemAreaIndex2Code returns 0 for it.
            SetSystemData("UdpPlcLink", "commandArea", MemAreaIndex2Code(cmbAreaOpeType.SelectedIndex).ToString())
            SetSystemData("UdpPlcLink", "commandMemoryAddress", numAreaOpeAddress.Value.ToString())
            SetSystemData("UdpPlcLink", "responseArea", MemAreaIndex2Code(cmbAreaResponseType.SelectedIndex).ToString())
            SetSystemData("UdpPlcLink", "responseMemoryAddress", numAreaResponseAddress.Value.ToString())
            SetSystemData("UdpPlcLink", "outputArea", MemAreaIndex2Code(cmbAreaDataOutType.SelectedIndex).ToString())
            SetSystemData("UdpPlcLink", "outputMemoryAddress", numAreaDataOutAddress.Value.ToString())
            SetSystemData("UdpPlcLink", "responseTimeout", valPLCLincTimeout.Value.ToString())
            SetSystemData("UdpPlcLink", "responseTimeout2", valPLCLincTimeout2.Value.ToString())

            ' Handshake and both polarities are saved as raw combo indices, the same form DataLoad
            ' reads back.
            SetSystemData("UdpPlcLink", "handshake", cmbOutputControl.SelectedIndex.ToString())

            '判定極性
            SetSystemData("UdpPlcLink", "judgePolarity", cmbJudgePolarity.SelectedIndex.ToString())

            'エラー極性
            SetSystemData("UdpPlcLink", "errorPolarity", cmbErrorPolarity.SelectedIndex.ToString())

            'バックグラウンドOUT出力
            SetSystemData("UdpPlcLink", "outputBuffering", CStr(IIf(chkBackGroundOutput.Checked = True, 1, 0)))

            SetSystemData("UdpPlcLink", "pollingMinCycle", CStr(valPollingCycle.Value))

        Finally

            ' The flag is returned to "0" only when IsRemoteOperation returns 0, so for any other
            ' result it stays "1" after saving.
            If IsRemoteOperation() = 0 Then

                'PLC CHECK HardWare動作要求
                SetSystemData("UdpPlcLink", "pendUpdate", "0")

            End If

        End Try

    End Sub

    ''' <summary>
    ''' Looks up the code at the given index in an 18-entry table whose order matches the area combo
    ''' items; for example index 4 gives &amp;H82.
    ''' </summary>
    Public Function MemAreaIndex2Code(ByVal AreaIndex As Int32) As Int32

        Dim ret As Int32
        Dim AreaCode() As Int32 = {&HB0, &HB1, &HB2, &HB3, &H82, &HA0, &HA1, &HA2, &HA3, &HA4, &HA5, &HA6, _
                                   &HA7, &HA8, &HA9, &HAA, &HAB, &HAC}

        Try
            ret = AreaCode(AreaIndex)
        Catch e As Exception
            ' Any out-of-range index, including -1, returns 0, which is not in the table;
            ' MemAreaCode2Index sends 0 to index 0, so it reloads as &HB0.
            Return (0)
        End Try
        Return (ret)

    End Function

    ''' <summary>
    ''' Inverse of MemAreaIndex2Code: each case must return the position of its code in that table,
    ''' for example &amp;HA0 gives 5.
    ''' </summary>
    Public Function MemAreaCode2Index(ByVal AreaCode As Int32) As Int32

        Select Case AreaCode
            Case &HB0
                Return (0)
            Case &HB1
                Return (1)
            Case &HB2
                Return (2)
            Case &HB3
                Return (3)
            Case &H82
                Return (4)
            Case &HA0
                Return (5)
            Case &HA1
                Return (6)
            Case &HA2
                Return (7)
            Case &HA3
                Return (8)
            Case &HA4
                Return (9)
            Case &HA5
                Return (10)
            Case &HA6
                Return (11)
            Case &HA7
                Return (12)
            Case &HA8
                Return (13)
            Case &HA9
                Return (14)
            Case &HAA
                Return (15)
            Case &HAB
                Return (16)
            Case &HAC
                Return (17)
            Case Else
                ' Unknown codes give 0, the same index as &HB0, so after a load and save an
                ' unknown code is stored as &HB0.
                Return (0)
        End Select

    End Function

    ''' <summary>
    ''' コンボボックスの選択項目を設定する
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SetupCmbItems()

        '動作エリア
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType0"))
        ' Type0 to Type17 must stay in the order of the AreaCode table in MemAreaIndex2Code, since
        ' the selected position is what gets mapped to a code; items are appended, so a second
        ' call would list each entry twice.
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType1"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType2"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType3"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType4"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType5"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType6"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType7"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType8"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType9"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType10"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType11"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType12"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType13"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType14"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType15"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType16"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType17"))

        '応答エリア
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType0"))
        ' The response area combo gets the same 18 entries in the same order, since it uses the
        ' same code mapping.
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType1"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType2"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType3"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType4"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType5"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType6"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType7"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType8"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType9"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType10"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType11"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType12"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType13"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType14"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType15"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType16"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType17"))

        'データ出力エリア
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType0"))
        ' The data output area combo also uses the same list and order.
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType1"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType2"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType3"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType4"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType5"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType6"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType7"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType8"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType9"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType10"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType11"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType12"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType13"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType14"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType15"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType16"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType17"))


        '出力制御
        cmbOutputControl.Items.Add(GetText("PLCLinkOutputControlNone"))
        ' Position 1 is handshake, matching the fallback index 1 that DataLoad uses.
        cmbOutputControl.Items.Add(GetText("PLCLinkOutputControlHandShake"))

        '操作ボタン
        btnUpdate.Text = GetText("MenuUpdate")

        '判定極性
        lblJudgePolarity.Text = GetText("PLCLinkJudgePolarity")
        ' Index 0 is on at NG and index 1 is on at OK; DataLoad's fallback of 0 selects the first.
        cmbJudgePolarity.Items.Add(GetText("PLCLinkPolarityOnAtNG"))
        cmbJudgePolarity.Items.Add(GetText("PLCLinkPolarityOnAtOK"))

        'エラー極性
        lblErrorPolarity.Text = GetText("PLCLinkErrorPolarity")
        ' Index 0 is on at error and index 1 is off at error.
        cmbErrorPolarity.Items.Add(GetText("PLCLinkErrorPolarityOnAtError"))
        cmbErrorPolarity.Items.Add(GetText("PLCLinkErrorPolarityOffAtError"))

    End Sub


    ''' <summary>
    ''' Resolves the local host name through DNS and returns the first address in the resulting
    ''' list.
    ''' </summary>
    Private Function GetLocalIPAddress() As String

        Dim strHostName As String, ipEntry As IPHostEntry
        Dim local_ip As String

        local_ip = ""
        strHostName = Dns.GetHostName()

        'ホスト名からIPアドレスを取得します
        ipEntry = Dns.GetHostEntry(strHostName)

        ' Takes the first entry as is, so whether it is IPv4 or IPv6 depends on the resolver's
        ' order, and an empty list throws here.
        local_ip = ipEntry.AddressList(0).ToString()

        GetLocalIPAddress = local_ip
    End Function


    ''' <summary>
    ''' Disables the active Ethernet control only when the core RA number is non-zero and the
    ''' operating mode is Inspection; otherwise it leaves the state LoadSetting set.
    ''' </summary>
    Private Sub SetItemEnabled()

        Dim oMode As OperatingMode
        Dim RANo As Integer

        oMode = GetOperatingMode()
        RANo = GetCoreRANo()

        ' Both conditions must hold; for example a RANo of 0 in Inspection mode leaves the control
        ' enabled.
        If RANo <> 0 AndAlso oMode = OperatingMode.Inspection Then

            '検査運転 and 二枚運転 の場合

            If (GetSystemInfo(SystemInfoKind.SupportedFeature) And 64) <> 0 Then

                'ツイストサーバモードの場合
                EthernetSetting2.Enabled = False

            Else
                'ノーマルモードの場合
                EthernetSetting1.Enabled = False

            End If

        End If

    End Sub

End Class
