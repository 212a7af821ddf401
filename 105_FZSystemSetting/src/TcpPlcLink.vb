' Provides a settings form for a PLC link over TCP: it copies values stored under the "TcpPlcLink"
' section into controls, reports each edit, and writes the values back when the settings are
' saved. LoadSetting fills labels and combo lists first, then DataLoad copies stored values into
' the controls, then SetItemEnabled applies editing locks. Every control change goes to
' SetChangeSetting, and SaveSetting runs DataSave before the base class save. Bit value 64 of the
' hardware option word decides which of the two Ethernet setting controls is set up, loaded, saved
' and locked. MemAreaIndex2Code and MemAreaCode2Index translate between combo positions and stored
' area codes.
Imports System.Net
Imports FZ_PanDAForm.FZ_PanDAForm
Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl
Public Class TcpPlcLink
    Inherits FZ_SysSetFormBase

#Region "コンストラクタ"
    '***********************************************************************************************
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '*** 2007.11.09
        If Me.IsRemoteOperation() = 1 Then      ' パラメータ設定操作CI属性
            ' A return value of exactly 1 from IsRemoteOperation sets the restart flag; 0 or any
            ' other value clears it.
            mustRestart = True
        Else
            mustRestart = False
        End If


        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        OpenTextData("FZ-SystemSetting")
        ' OpenTextData has to run before this first GetText call so that text lookups work; the
        ' matching CloseTextData call is in Form_FormClosed.
        _pageName = GetText("EthernetTitle")

    End Sub
#End Region

#Region "TextDataのクローズ処理"
    '***********************************************************************************************
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with the OpenTextData call in the constructor, so each form instance opens and
        ' closes its text data once.
        CloseTextData()
    End Sub
#End Region

#Region "updateボタン処理"
    '***********************************************************************************************
    Public Overrides Sub SaveSetting()
        '
        ' データ更新
        '
        Call DataSave()
        ' DataSave writes the fields first. If DataSave throws, this base call is skipped.
        MyBase.SaveSetting()
    End Sub
#End Region

#Region "Initial"
    ''' <summary>
    ''' The steps run in a fixed order: labels and combo items, then stored data, then enabling
    ''' rules and the tab switch binding.
    ''' </summary>
    Protected Overrides Sub LoadSetting()
        ' An exception from any step below, including DataLoad on a malformed stored address, is
        ' caught here and reported with the memory error message. The steps after the failing one
        ' do not run.
        Try

            '*** 2010.01.28. Ver1.1.0.8
            '*** Setting画面にTcpIp設定を追加しました。
            If (GetSystemInfo(SystemInfoKind.Hardware_Option) And 64) <> 0 Then
                ' TCP/IpモードONの場合
                EthernetSetting2.Initial(Me, "TcpPlcLink")
                EthernetSetting2.SetText()
                ' The Ethernet control that is not used is both hidden and disabled, so only the
                ' one that was set up can be seen or edited. DataLoad, DataSave and SetItemEnabled
                ' repeat the same bit test, so they act on the same control.
                EthernetSetting1.Visible = False
                EthernetSetting1.Enabled = False
                ' Only the TCP/IP branch moves the input panel to (0, 300). The other branch
                ' leaves it at its designer position.
                pnlInput.Location = New System.Drawing.Point(0, 300)
            Else
                ' TCP/IpモードOFFの場合
                EthernetSetting1.Initial(Me, "TcpPlcLink")
                EthernetSetting1.SetText()
                EthernetSetting2.Visible = False
                EthernetSetting2.Enabled = False
            End If

            ' The communication log control is set up in both modes. Later it is loaded and saved
            ' together with whichever Ethernet control is active.
            CommunicationLog1.Initial(Me, "TcpPlcLink")
            CommunicationLog1.SetText()

            'メニューのラベル設定
            SetupMenuLabel()
            'メニューのコンボボックスにデータ設定
            SetupCmbItems()
            'データのロード
            DataLoad()
            Call SetItemEnabled()
            ' タブスイッチボタンに制御対象のコントロールを設定
            TabSwitchBtn.TabControl = tabEtherPLC
        Catch ex As Exception
            Dim MsgTitle As String = GetText("ErrorTitle")
            Dim MsgDescription As String = GetText("ErrorMemory1") + vbCrLf + GetText("ErrorMemory2")
            SharedClass.ShowMsg(MsgTitle, MsgDescription, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub
#End Region


#Region "Value Changeイベント処理"
    '***********************************************************************************************
    Private Sub num_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles numAreaOpeAddress.ValueChanged, numAreaResponseAddress.ValueChanged, numAreaDataOutAddress.ValueChanged, _
                valPLCLincTimeout.ValueChanged, numPortNumber.ValueChanged, _
                numServerIPAddr1.ValueChanged, numServerIPAddr2.ValueChanged, numServerIPAddr3.ValueChanged, numServerIPAddr4.ValueChanged
        ' データ更新の有無確認
        SetChangeSetting()
    End Sub
#End Region

#Region "Selected Value Changeイベント処理"
    '***********************************************************************************************
    Private Sub cmb_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAreaOpeType.SelectedValueChanged, _
        cmbAreaResponseType.SelectedValueChanged, cmbAreaDataOutType.SelectedValueChanged, cmbOutputControl.SelectedValueChanged, _
        cmbJudgePolarity.SelectedValueChanged, _
        cmbErrorPolarity.SelectedValueChanged

        ' データ更新の有無確認
        SetChangeSetting()
    End Sub
#End Region

#Region "チェックボックス状態変更時の処理"
    ''' <summary>
    ''' Like the numeric and combo handlers above, this handler only reports that something changed
    ''' and reads no value itself.
    ''' </summary>
    Private Sub chkBackGroundOutput_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBackGroundOutput.CheckedChanged
        ' データ更新の有無確認
        SetChangeSetting()
    End Sub
#End Region

    ''' <summary>
    ''' The polling cycle box has its own handler instead of being in the Handles list of
    ''' num_ValueChanged, but it has the same effect.
    ''' </summary>
    Private Sub valPollingCycle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valPollingCycle.ValueChanged
        Call SetChangeSetting()
    End Sub

    ''' <summary>
    ''' Both Ethernet controls are wired here, although only the one chosen by the hardware option
    ''' bit is visible and enabled.
    ''' </summary>
    Private Sub EthernetSetting_SettingChanged() Handles EthernetSetting1.SettingChanged, EthernetSetting2.SettingChanged
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' Edits inside the log control arrive here as an event without parameters, so changes on the
    ''' log tab mark the form changed like any other field.
    ''' </summary>
    Private Sub CommunicationLog1_SettingChanged() Handles CommunicationLog1.SettingChanged
        SetChangeSetting()
    End Sub

#Region "メニューラベルの設定"
    ' 機能：メニューラベルの設定
    '***********************************************************************************************
    Friend Sub SetupMenuLabel()

        Me.Text = Me.GetText("EthernetTitle") + " - " + Me.GetText("PLCLinkTitle")

        ' 入力設定パネル
        Me.pnlInput.TitleText = Me.GetText("EthernetInput")

        '  Destination IPAddress
        Me.lblServerIPAddr.Text = Me.GetText("EthernetConnectTo")
        'PortNumber
        Me.lblPortNumber.Text = Me.GetText("EthernetPortNumberIO")

        Me.tabSetting.Text = Me.GetText("SerialSetting")
        Me.tabPLCLink.Text = Me.GetText("PLCLinkTitle")
        Me.tabLog.Text = Me.GetText("CommunicationLogTitle")

        Me.lblAreaOpe.Text = Me.GetText("PLCLinkOperationArea")
        Me.lblAreaOpeType.Text = Me.GetText("PLCLinkAreaType")
        Me.lblAreaOpeAddress.Text = Me.GetText("PLCLinkAreaAddress")
        Me.lblAreaResponse.Text = Me.GetText("PLCLinkResponseArea")
        Me.lblAreaResponseType.Text = Me.GetText("PLCLinkAreaType")
        Me.lblAreaResponseAddress.Text = Me.GetText("PLCLinkAreaAddress")
        Me.lblAreaDataOut.Text = Me.GetText("PLCLinkDataOutArea")
        Me.lblAreaDataOutType.Text = Me.GetText("PLCLinkAreaType")
        Me.lblAreaDataOutAddress.Text = Me.GetText("PLCLinkAreaAddress")
        Me.lblRetry.Text = Me.GetText("PLCLinkRetry")
        Me.btnUpdate.Text = Me.GetText("MenuUpdate")
        Me.lblPollingCycle.Text = Me.GetText("PLCLinkPollingCycle")
        Me.chkBackGroundOutput.Text = Me.GetText("PLCLinkBackGroundOutput")
        ' Each load opens the tab control on its first page, whatever page was selected before.
        tabEtherPLC.SelectedIndex = 0

    End Sub
#End Region


#Region "コンボボックスにアイテムを追加"
    ' 機能：コンボボックスにアイテムを追加
    '***********************************************************************************************
    Friend Sub SetupCmbItems()

        ' The eighteen area entries, keys PLCLinkAreaType0 to PLCLinkAreaType17, must stay in the
        ' same order as AreaList in MemAreaIndex2Code and the Select Case in MemAreaCode2Index.
        ' SelectedIndex is the value converted to and from the stored code. Items are appended
        ' without clearing the list, so this method is meant to run once per form; a second call
        ' would double every list.
        Me.cmbAreaOpeType.Items.Add(Me.GetText("PLCLinkAreaType0"))
        Me.cmbAreaOpeType.Items.Add(Me.GetText("PLCLinkAreaType1"))
        Me.cmbAreaOpeType.Items.Add(Me.GetText("PLCLinkAreaType2"))
        Me.cmbAreaOpeType.Items.Add(Me.GetText("PLCLinkAreaType3"))
        Me.cmbAreaOpeType.Items.Add(Me.GetText("PLCLinkAreaType4"))
        Me.cmbAreaOpeType.Items.Add(Me.GetText("PLCLinkAreaType5"))
        Me.cmbAreaOpeType.Items.Add(Me.GetText("PLCLinkAreaType6"))
        Me.cmbAreaOpeType.Items.Add(Me.GetText("PLCLinkAreaType7"))
        Me.cmbAreaOpeType.Items.Add(Me.GetText("PLCLinkAreaType8"))
        Me.cmbAreaOpeType.Items.Add(Me.GetText("PLCLinkAreaType9"))
        Me.cmbAreaOpeType.Items.Add(Me.GetText("PLCLinkAreaType10"))
        Me.cmbAreaOpeType.Items.Add(Me.GetText("PLCLinkAreaType11"))
        Me.cmbAreaOpeType.Items.Add(Me.GetText("PLCLinkAreaType12"))
        Me.cmbAreaOpeType.Items.Add(Me.GetText("PLCLinkAreaType13"))
        Me.cmbAreaOpeType.Items.Add(Me.GetText("PLCLinkAreaType14"))
        Me.cmbAreaOpeType.Items.Add(Me.GetText("PLCLinkAreaType15"))
        Me.cmbAreaOpeType.Items.Add(Me.GetText("PLCLinkAreaType16"))
        Me.cmbAreaOpeType.Items.Add(Me.GetText("PLCLinkAreaType17"))

        ' The response area list uses the same eighteen keys in the same order, so all three area
        ' combos can share one pair of conversion tables.
        Me.cmbAreaResponseType.Items.Add(Me.GetText("PLCLinkAreaType0"))
        Me.cmbAreaResponseType.Items.Add(Me.GetText("PLCLinkAreaType1"))
        Me.cmbAreaResponseType.Items.Add(Me.GetText("PLCLinkAreaType2"))
        Me.cmbAreaResponseType.Items.Add(Me.GetText("PLCLinkAreaType3"))
        Me.cmbAreaResponseType.Items.Add(Me.GetText("PLCLinkAreaType4"))
        Me.cmbAreaResponseType.Items.Add(Me.GetText("PLCLinkAreaType5"))
        Me.cmbAreaResponseType.Items.Add(Me.GetText("PLCLinkAreaType6"))
        Me.cmbAreaResponseType.Items.Add(Me.GetText("PLCLinkAreaType7"))
        Me.cmbAreaResponseType.Items.Add(Me.GetText("PLCLinkAreaType8"))
        Me.cmbAreaResponseType.Items.Add(Me.GetText("PLCLinkAreaType9"))
        Me.cmbAreaResponseType.Items.Add(Me.GetText("PLCLinkAreaType10"))
        Me.cmbAreaResponseType.Items.Add(Me.GetText("PLCLinkAreaType11"))
        Me.cmbAreaResponseType.Items.Add(Me.GetText("PLCLinkAreaType12"))
        Me.cmbAreaResponseType.Items.Add(Me.GetText("PLCLinkAreaType13"))
        Me.cmbAreaResponseType.Items.Add(Me.GetText("PLCLinkAreaType14"))
        Me.cmbAreaResponseType.Items.Add(Me.GetText("PLCLinkAreaType15"))
        Me.cmbAreaResponseType.Items.Add(Me.GetText("PLCLinkAreaType16"))
        Me.cmbAreaResponseType.Items.Add(Me.GetText("PLCLinkAreaType17"))

        ' The data output area list uses the same order again.
        Me.cmbAreaDataOutType.Items.Add(Me.GetText("PLCLinkAreaType0"))
        Me.cmbAreaDataOutType.Items.Add(Me.GetText("PLCLinkAreaType1"))
        Me.cmbAreaDataOutType.Items.Add(Me.GetText("PLCLinkAreaType2"))
        Me.cmbAreaDataOutType.Items.Add(Me.GetText("PLCLinkAreaType3"))
        Me.cmbAreaDataOutType.Items.Add(Me.GetText("PLCLinkAreaType4"))
        Me.cmbAreaDataOutType.Items.Add(Me.GetText("PLCLinkAreaType5"))
        Me.cmbAreaDataOutType.Items.Add(Me.GetText("PLCLinkAreaType6"))
        Me.cmbAreaDataOutType.Items.Add(Me.GetText("PLCLinkAreaType7"))
        Me.cmbAreaDataOutType.Items.Add(Me.GetText("PLCLinkAreaType8"))
        Me.cmbAreaDataOutType.Items.Add(Me.GetText("PLCLinkAreaType9"))
        Me.cmbAreaDataOutType.Items.Add(Me.GetText("PLCLinkAreaType10"))
        Me.cmbAreaDataOutType.Items.Add(Me.GetText("PLCLinkAreaType11"))
        Me.cmbAreaDataOutType.Items.Add(Me.GetText("PLCLinkAreaType12"))
        Me.cmbAreaDataOutType.Items.Add(Me.GetText("PLCLinkAreaType13"))
        Me.cmbAreaDataOutType.Items.Add(Me.GetText("PLCLinkAreaType14"))
        Me.cmbAreaDataOutType.Items.Add(Me.GetText("PLCLinkAreaType15"))
        Me.cmbAreaDataOutType.Items.Add(Me.GetText("PLCLinkAreaType16"))
        Me.cmbAreaDataOutType.Items.Add(Me.GetText("PLCLinkAreaType17"))
        ' The position in this list is stored directly as the "handshake" value: 0 is the
        ' PLCLinkOutputControlNone entry and 1 is the handshake entry. DataLoad defaults to 1.
        Me.cmbOutputControl.Items.Add(Me.GetText("PLCLinkOutputControlNone"))
        Me.cmbOutputControl.Items.Add(Me.GetText("PLCLinkOutputControlHandShake"))

        Me.btnUpdate.Text = Me.GetText("MenuUpdate")


        Me.lblJudgePolarity.Text = Me.GetText("PLCLinkJudgePolarity")
        ' Both polarity combos store their positions as plain numbers. For judgment, 0 is the
        ' PLCLinkPolarityOnAtNG entry and 1 is the OnAtOK entry. For errors, 0 is OnAtError and 1
        ' is OffAtError. Both default to 0 on load.
        cmbJudgePolarity.Items.Add(GetText("PLCLinkPolarityOnAtNG"))
        cmbJudgePolarity.Items.Add(GetText("PLCLinkPolarityOnAtOK"))

        Me.lblErrorPolarity.Text = Me.GetText("PLCLinkErrorPolarity")
        cmbErrorPolarity.Items.Add(GetText("PLCLinkErrorPolarityOnAtError"))
        cmbErrorPolarity.Items.Add(GetText("PLCLinkErrorPolarityOffAtError"))
    End Sub
#End Region

#Region "Data Load処理"
    ' 機能：Data Load
    '***********************************************************************************************
    Private Sub DataLoad()

        Dim addrStr As String = ""
        Dim addressArray() As String

        ' Port No.
        Me.numPortNumber.Value = SharedClass.GetSystemDataInt("TcpPlcLink", "portNo", 9600)

        ' Server IP Address
        Call GetSystemData("TcpPlcLink", "serverIpAddress", addrStr)
        ' An empty result means no address has been stored yet. It is replaced so that the split
        ' below always has four parts.
        If addrStr = "" Then addrStr = "0.0.0.0"
        addressArray = addrStr.Split(CChar("."))
        Me.numServerIPAddr1.Value = CDbl(addressArray(0))
        Me.numServerIPAddr2.Value = CDbl(addressArray(1))
        Me.numServerIPAddr3.Value = CDbl(addressArray(2))
        Me.numServerIPAddr4.Value = CDbl(addressArray(3))

        'Writefy設定にリスト変換、事前にコンボの中身を入れないと表示されない
        Me.cmbAreaOpeType.SelectedIndex = Me.MemAreaCode2Index(SharedClass.GetSystemDataInt("TcpPlcLink", "commandArea", &HB0))
        ' Area  Address アドレス
        Me.numAreaOpeAddress.Value = SharedClass.GetSystemDataInt("TcpPlcLink", "commandMemoryAddress", 0)

        'Writefy設定にリスト変換
        Me.cmbAreaResponseType.SelectedIndex = Me.MemAreaCode2Index(SharedClass.GetSystemDataInt("TcpPlcLink", "responseArea", &HB0))
        ' Area  Address アドレス
        Me.numAreaResponseAddress.Value = SharedClass.GetSystemDataInt("TcpPlcLink", "responseMemoryAddress", 100)

        'Writefy設定にリスト変換
        Me.cmbAreaDataOutType.SelectedIndex = Me.MemAreaCode2Index(SharedClass.GetSystemDataInt("TcpPlcLink", "outputArea", &HB0))
        ' Area  Address アドレス
        Me.numAreaDataOutAddress.Value = SharedClass.GetSystemDataInt("TcpPlcLink", "outputMemoryAddress", 200)

        '通常の読込み
        Me.valPLCLincTimeout.Value = SharedClass.GetSystemDataInt("TcpPlcLink", "responseTimeout", 10000)

        ' The stored handshake value is used directly as a list position, so it has to be 0 or 1.
        ' The area codes above go through MemAreaCode2Index instead, which maps any unknown code
        ' to position 0.
        Me.cmbOutputControl.SelectedIndex = SharedClass.GetSystemDataInt("TcpPlcLink", "handshake", 1)

        Me.cmbJudgePolarity.SelectedIndex = SharedClass.GetSystemDataInt("TcpPlcLink", "judgePolarity", 0)

        Me.cmbErrorPolarity.SelectedIndex = SharedClass.GetSystemDataInt("TcpPlcLink", "errorPolarity", 0)

        ' Any nonzero stored value checks the box, and only 0 leaves it clear. DataSave always
        ' writes back 1 or 0.
        If SharedClass.GetSystemDataInt("TcpPlcLink", "outputBuffering", 0) = 0 Then
            Me.chkBackGroundOutput.Checked = False
        Else
            Me.chkBackGroundOutput.Checked = True
        End If

        '  ポーリング時間
        Me.valPollingCycle.Value = SharedClass.GetSystemDataInt("TcpPlcLink", "pollingMinCycle", 0)

        '*** 2010.01.28. Ver1.1.0.8
        '*** Setting画面にTcpIp設定を追加しました。
        If (GetSystemInfo(SystemInfoKind.Hardware_Option) And 64) <> 0 Then
            ' TCP/IpモードONの場合
            EthernetSetting2.LoadSetting()
        Else
            ' TCP/IpモードOFFの場合
            EthernetSetting1.LoadSetting()
        End If

        ' The log control loads in both modes, after the Ethernet control for the current mode.
        CommunicationLog1.LoadSetting()
    End Sub
#End Region


#Region "Data Save処理"
    ' 機能：設定Dataの保存
    '***********************************************************************************************
    Private Sub DataSave()

        ' This flag is set outside the Try, before any value is written, so it already reads "1"
        ' while the fields below are stored. The Finally block clears it even if a write throws,
        ' but only when IsRemoteOperation returns 0; in every other case it stays "1" after the
        ' save.
        SetSystemData("TcpPlcLink", "pendUpdate", "1")

        Try
            '*** 2010.01.28. Ver1.1.0.8
            '*** Setting画面にTcpIp設定を追加しました。
            If (GetSystemInfo(SystemInfoKind.Hardware_Option) And 64) <> 0 Then
                ' TCP/IpモードONの場合
                EthernetSetting2.SaveSetting()
            Else
                ' TCP/IpモードOFFの場合
                EthernetSetting1.SaveSetting()
            End If
            ' Both sub-control settings are written before this form's own fields.
            CommunicationLog1.SaveSetting()

            ' Port No.
            SetSystemData("TcpPlcLink", "portNo", Me.numPortNumber.Measurement.ToString)

            ' Server IP Address
            SetSystemData("TcpPlcLink", "serverIpAddress", _
                      Me.numServerIPAddr1.Value.ToString + "." + _
                      Me.numServerIPAddr2.Value.ToString + "." + _
                      Me.numServerIPAddr3.Value.ToString + "." + _
                      Me.numServerIPAddr4.Value.ToString)

            ' The server address above is saved as the four octet values joined by dots, the
            ' reverse of the split in DataLoad. Each area combo position is converted back to its
            ' code. For example, position 4 is written as 130 (&H82), and no selection (-1) is
            ' written as 0.
            SetSystemData("TcpPlcLink", "commandArea", Me.MemAreaIndex2Code(Me.cmbAreaOpeType.SelectedIndex).ToString)
            'リスト変換なくなる
            ' Operation  Area  Address アドレス
            SetSystemData("TcpPlcLink", "commandMemoryAddress", Me.numAreaOpeAddress.Value.ToString)

            'リスト変換なくなる
            SetSystemData("TcpPlcLink", "responseArea", Me.MemAreaIndex2Code(Me.cmbAreaResponseType.SelectedIndex).ToString)
            ' Response  Area  Address アドレス
            SetSystemData("TcpPlcLink", "responseMemoryAddress", Me.numAreaResponseAddress.Value.ToString)

            'リスト変換なくなる
            SetSystemData("TcpPlcLink", "outputArea", Me.MemAreaIndex2Code(Me.cmbAreaDataOutType.SelectedIndex).ToString)
            ' DataOut  Area  Address アドレス
            SetSystemData("TcpPlcLink", "outputMemoryAddress", Me.numAreaDataOutAddress.Value.ToString)

            '通常の書込み
            SetSystemData("TcpPlcLink", "responseTimeout", Me.valPLCLincTimeout.Value.ToString)

            ' Positions, not texts, are stored for the handshake and both polarities, so
            ' reordering those combo lists would change what the saved numbers mean.
            SetSystemData("TcpPlcLink", "handshake", Me.cmbOutputControl.SelectedIndex.ToString)

            SetSystemData("TcpPlcLink", "judgePolarity", Me.cmbJudgePolarity.SelectedIndex.ToString)

            SetSystemData("TcpPlcLink", "errorPolarity", Me.cmbErrorPolarity.SelectedIndex.ToString)

            ' IIf returns an Object holding 1 or 0, and that Object is passed on as the stored
            ' value.
            SetSystemData("TcpPlcLink", "outputBuffering", IIf(chkBackGroundOutput.Checked, 1, 0))

            ' The polling cycle value is passed as it is, without the ToString call the other
            ' fields use.
            SetSystemData("TcpPlcLink", "pollingMinCycle", Me.valPollingCycle.Value)
        Finally
            If Me.IsRemoteOperation() = 0 Then          ' PLC設定操作の場合、PC制御中は更新中を立てない
                SetSystemData("TcpPlcLink", "pendUpdate", "0")
            End If
        End Try

    End Sub
#End Region

#Region "メモリエリアコンボボックスのインデクス変換"
    ' 機能：メモリエリアコンボボックスのインデクス変換
    '***********************************************************************************************
    Public Function MemAreaIndex2Code(ByVal AreaIndex As Integer) As Integer
        ' Positions 0 to 17 map to these codes in order, matching the combo lists built by
        ' SetupCmbItems. The array is rebuilt on each call.
        Dim AreaList() As Integer = {&HB0, &HB1, &HB2, &HB3, &H82, _
                                     &HA0, &HA1, &HA2, &HA3, &HA4, &HA5, _
                                     &HA6, &HA7, &HA8, &HA9, &HAA, _
                                     &HAB, &HAC}
        Dim AreaCode As Integer
        Try
            AreaCode = AreaList(AreaIndex)
        Catch ex As Exception
            ' Any index outside 0 to 17, including -1 for an empty selection, throws on the array
            ' access and ends up here as 0, which is not one of the table's codes.
            Return 0
        End Try
        Return AreaCode
    End Function
#End Region

#Region "メモリエリアコードのインデックス変換"
    ' 機能：メモリエリアコードのインデックス変換
    '***********************************************************************************************
    Public Function MemAreaCode2Index(ByVal AreaCode As Integer) As Integer
        Dim AreaIndex As Integer

        ' This is the reverse of MemAreaIndex2Code: &HA0 gives position 5 and &HAC gives 17. So
        ' Index2Code(Code2Index(c)) returns c for every code in the table.
        Select Case AreaCode
            Case &HB0 : AreaIndex = 0
            Case &HB1 : AreaIndex = 1
            Case &HB2 : AreaIndex = 2
            Case &HB3 : AreaIndex = 3
            Case &H82 : AreaIndex = 4
            Case &HA0 : AreaIndex = 5
            Case &HA1 : AreaIndex = 6
            Case &HA2 : AreaIndex = 7
            Case &HA3 : AreaIndex = 8
            Case &HA4 : AreaIndex = 9
            Case &HA5 : AreaIndex = 10
            Case &HA6 : AreaIndex = 11
            Case &HA7 : AreaIndex = 12
            Case &HA8 : AreaIndex = 13
            Case &HA9 : AreaIndex = 14
            Case &HAA : AreaIndex = 15
            Case &HAB : AreaIndex = 16
            Case &HAC : AreaIndex = 17
            Case Else
                ' An unknown stored code is shown as the first entry. The next save then writes
                ' &HB0 in its place, so an unrecognized value gets replaced.
                AreaIndex = 0
        End Select

        Return AreaIndex
    End Function
#End Region

    ''' <summary>
    ''' Returns the text of the first address the resolver lists for this machine's host name. The
    ''' list is not filtered by address family. A failed lookup or an empty list throws to the
    ''' caller.
    ''' </summary>
    Private Function GetLocalIPAddress() As String
        Dim ipAddr As String = ""
        Dim hostName As String
        Dim ipHostEntry As IPHostEntry

        hostName = Dns.GetHostName()
        ipHostEntry = Dns.GetHostEntry(hostName)
        ipAddr = ipHostEntry.AddressList(0).ToString

        Return ipAddr

    End Function

#Region "コントロールの有効・無効制御"
    ''' <summary>
    ''' Locks editing only when GetCoreRANo returns nonzero and the mode is Teaching. In that case
    ''' only the active Ethernet control is disabled, and the PLC link and log fields stay editable.
    ''' With RA number 0, or in any other mode, nothing is changed.
    ''' </summary>
    Private Sub SetItemEnabled()
        Dim mode As OperatingMode
        Dim raNo As Integer

        ' 動作モード取得
        mode = GetOperatingMode()
        ' 所属するＣＯＲＥのＲＡ番号を取得
        raNo = GetCoreRANo()


        If raNo <> 0 Then
            If mode = OperatingMode.Teaching Then       ' ＣＯＲＥ所属、ティーチングモード
                ' パラメータ変更禁止


                '*** 2010.01.28. Ver1.1.0.8
                '*** Setting画面にTcpIp設定を追加しました。
                If (GetSystemInfo(SystemInfoKind.Hardware_Option) And 64) <> 0 Then
                    ' TCP/IpモードONの場合
                    EthernetSetting2.Enabled = False
                Else
                    ' TCP/IpモードOFFの場合
                    EthernetSetting1.Enabled = False
                End If

            Else                                        ' コントロールパネル所属、それ以外
                ' 全項目入力許可
            End If
        End If
    End Sub
#End Region

End Class
