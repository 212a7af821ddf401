' Edits the settings of a UDP PLC link, all stored under the "UdpPlcLinkY" system-data section.
' The constructor opens the "FZ-SystemSetting" text data that every GetText call here reads.
' LoadSetting then picks one of two Ethernet setting controls from a configuration bit, fills
' labels and combo lists, loads the stored values into the controls, and locks editing in one
' running case. Every editor's change event calls SetChangeSetting. SaveSetting writes the control
' values back through DataSave, framed by a "pendUpdate" flag, before the base save runs.
Imports FZ_PanDAForm.FZ_PanDAForm
Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl
Imports System.Net.Dns
Imports System.Net

Public Class UdpPlcLinkY
    Inherits FZ_SysSetFormBase

    ''' <summary>
    ''' mustRestart is True only when IsRemoteOperation returns 1. The text data opened here is
    ''' released in Form_FormClosed, and the GetText calls in this class run between the two.
    ''' </summary>
    Public Sub New()

        ' このメソッドは最初の呼び出しのために Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        '再起中なら再起動
        If IsRemoteOperation() = 1 Then
            mustRestart = True
        Else
            mustRestart = False
        End If
        OpenTextData("FZ-SystemSetting")
        _pageName = GetText("EthernetTitle")
    End Sub

    ''' <summary>
    ''' Counterpart of OpenTextData in the constructor.
    ''' </summary>
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

    ''' <summary>
    ''' Keys that DataLoad reads but that are not registered here (responseTimeout2, judgePolarity,
    ''' errorPolarity, outputBuffering, pollingMinCycle) get their defaults only from the fallback
    ''' arguments passed in DataLoad.
    ''' </summary>
    Protected Overrides Sub InitializeSetting()
        AddSystemData("UdpPlcLinkY", "enableDhcp", "0")
        AddSystemData("UdpPlcLinkY", "ipAddress", "0.0.0.0")
        AddSystemData("UdpPlcLinkY", "subnetMask", "0.0.0.0")
        AddSystemData("UdpPlcLinkY", "defaultGateway", "0.0.0.0")
        AddSystemData("UdpPlcLinkY", "dns", "0.0.0.0")
        AddSystemData("UdpPlcLinkY", "portNo", "0")
        AddSystemData("UdpPlcLinkY", "destIpAddress", "0.0.0.0")
        AddSystemData("UdpPlcLinkY", "commandArea", "0")
        AddSystemData("UdpPlcLinkY", "commandMemoryAddress", "0")
        AddSystemData("UdpPlcLinkY", "responseArea", "0")
        AddSystemData("UdpPlcLinkY", "responseMemoryAddress", "0")
        AddSystemData("UdpPlcLinkY", "outputArea", "0")
        AddSystemData("UdpPlcLinkY", "outputMemoryAddress", "0")
        AddSystemData("UdpPlcLinkY", "responseTimeout", "0")
        AddSystemData("UdpPlcLinkY", "handshake", "0")
    End Sub

    ''' <summary>
    ''' Control values are written by DataSave before the base class save runs.
    ''' </summary>
    Public Overrides Sub SaveSetting()
        DataSave()
        MyBase.SaveSetting()
    End Sub

    Protected Overrides Sub LoadSetting()
        Try
            ' Bit 64 of SIA_CFG1 selects EthernetSetting2 when set and EthernetSetting1 otherwise;
            ' for example, a value of 72 (64 + 8) selects EthernetSetting2. DataLoad, DataSave and
            ' SetItemEnabled repeat the same test, so all four must agree.
            If (GetSystemInfo(SystemInfoKind.SIA_CFG1) And 64) <> 0 Then
                EthernetSetting2.Initial(Me, "UdpPlcLinkY")
                EthernetSetting2.SetText()
                EthernetSetting1.Visible = False
                EthernetSetting1.Enabled = False
                ' The input panel is moved only in this branch; otherwise it keeps its designer
                ' position.
                pnlInput.Location = New System.Drawing.Point(0, 300)
            Else
                EthernetSetting1.Initial(Me, "UdpPlcLinkY")
                EthernetSetting1.SetText()
                EthernetSetting2.Visible = False
                EthernetSetting2.Enabled = False
            End If

            CommunicationLog1.Initial(Me, "UdpPlcLinkY")
            CommunicationLog1.SetText()

            ' Labels and combo items must come before DataLoad, because DataLoad assigns
            ' SelectedIndex and an index past the end of an empty combo list throws.
            ' SetItemEnabled runs last, so it acts on the control chosen above.
            SetupMenuLabel()
            SetupCmbItems()
            DataLoad()
            SetItemEnabled()
            TabSwitchBtn.TabControl = tabEtherPLC
        Catch ex As Exception
            Dim title As String = GetText("ErrorTitle")
            Dim msg As String = GetText("ErrorMemory1") & vbCrLf & GetText("ErrorMemory2")
            SharedClass.ShowMsg(title, msg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try

    End Sub

    ''' <summary>
    ''' All numeric editors share this handler, so any value change marks the form as changed
    ''' through SetChangeSetting.
    ''' </summary>
    Private Sub num_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles numPortNumber.ValueChanged, _
                    numAreaOpeAddress.ValueChanged, _
                    numAreaResponseAddress.ValueChanged, _
                    numAreaDataOutAddress.ValueChanged, _
                    valPLCLincTimeout.ValueChanged, _
                    valPLCLincTimeout2.ValueChanged, _
                    numDestination1.ValueChanged, numDestination2.ValueChanged, _
                    numDestination3.ValueChanged, numDestination4.ValueChanged

        SetChangeSetting()
    End Sub

    Private Sub cmb_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles cmbAreaOpeType.SelectedValueChanged, _
                    cmbAreaResponseType.SelectedValueChanged, _
                    cmbAreaDataOutType.SelectedValueChanged, _
                    cmbOutputControl.SelectedValueChanged, _
                    cmbJudgePolarity.SelectedValueChanged, _
                    cmbErrorPolarity.SelectedValueChanged


        SetChangeSetting()
    End Sub

    Private Sub chkBackGroundOutput_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBackGroundOutput.CheckedChanged
        Call SetChangeSetting()
    End Sub

    Private Sub valPollingCycle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valPollingCycle.ValueChanged
        SetChangeSetting()
    End Sub

    Private Sub EthernetSetting_SettingChanged() Handles EthernetSetting1.SettingChanged, EthernetSetting2.SettingChanged
        SetChangeSetting()
    End Sub

    Private Sub CommunicationLog1_SettingChanged() Handles CommunicationLog1.SettingChanged
        SetChangeSetting()
    End Sub

    Friend Sub SetupMenuLabel()
        Me.Text = GetText("EthernetTitle") & " - " & GetText("PLCLinkTitle")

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
        ' The second retry label reuses the first label's text with "2" appended.
        lblRetry2.Text = GetText("PLCLinkRetry") & "2"
        btnUpdate.Text = GetText("MenuUpdate")
        lblPollingCycle.Text = GetText("PLCLinkPollingCycle")
        chkBackGroundOutput.Text = GetText("PLCLinkBackGroundOutput")
        tabEtherPLC.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Each area-type combo gets exactly one entry, so index 0 is its only valid selection, which
    ''' matches the single-entry table in MemAreaIndex2Code. The list positions of the
    ''' output-control and polarity combos are what DataSave stores, so their order is part of the
    ''' saved format.
    ''' </summary>
    Friend Sub SetupCmbItems()
        cmbAreaOpeType.Items.Add(GetText("PLCLinkYAreaType0"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkYAreaType0"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkYAreaType0"))

        cmbOutputControl.Items.Add(GetText("PLCLinkOutputControlNone"))
        cmbOutputControl.Items.Add(GetText("PLCLinkOutputControlHandShake"))

        lblJudgePolarity.Text = GetText("PLCLinkJudgePolarity")
        cmbJudgePolarity.Items.Add(GetText("PLCLinkPolarityOnAtNG"))
        cmbJudgePolarity.Items.Add(GetText("PLCLinkPolarityOnAtOK"))

        lblErrorPolarity.Text = GetText("PLCLinkErrorPolarity")
        cmbErrorPolarity.Items.Add(GetText("PLCLinkErrorPolarityOnAtError"))
        cmbErrorPolarity.Items.Add(GetText("PLCLinkErrorPolarityOffAtError"))

    End Sub

    Private Sub DataLoad()
        Dim IpAddress As String = ""
        If (GetSystemInfo(SystemInfoKind.SIA_CFG1) And 64) <> 0 Then
            EthernetSetting2.LoadSetting()
        Else
            EthernetSetting1.LoadSetting()
        End If

        CommunicationLog1.LoadSetting()

        numPortNumber.Value = SharedClass.GetSystemDataInt("UdpPlcLinkY", "portNo", 9600)

        GetSystemData("UdpPlcLinkY", "destIpAddress", IpAddress)
        If IpAddress = "" Then
            IpAddress = "0.0.0.0"
        End If
        Dim address() As String = IpAddress.Split("."c)
        numDestination1.Value = CDbl(address(0))
        numDestination2.Value = CDbl(address(1))
        numDestination3.Value = CDbl(address(2))
        numDestination4.Value = CDbl(address(3))

        ' Whatever area code is stored, MemAreaCode2Index returns 0, so each area combo ends up at
        ' index 0, including with the fallback 176.
        cmbAreaOpeType.SelectedIndex = MemAreaCode2Index(SharedClass.GetSystemDataInt("UdpPlcLinkY", "commandArea", 176))
        numAreaOpeAddress.Value = SharedClass.GetSystemDataInt("UdpPlcLinkY", "commandMemoryAddress", 0)
        cmbAreaResponseType.SelectedIndex = MemAreaCode2Index(SharedClass.GetSystemDataInt("UdpPlcLinkY", "responseArea", 176))
        numAreaResponseAddress.Value = SharedClass.GetSystemDataInt("UdpPlcLinkY", "responseMemoryAddress", 100)
        cmbAreaDataOutType.SelectedIndex = MemAreaCode2Index(SharedClass.GetSystemDataInt("UdpPlcLinkY", "outputArea", 176))
        numAreaDataOutAddress.Value = SharedClass.GetSystemDataInt("UdpPlcLinkY", "outputMemoryAddress", 200)

        valPLCLincTimeout.Value = SharedClass.GetSystemDataInt("UdpPlcLinkY", "responseTimeout", 10000)
        valPLCLincTimeout2.Value = SharedClass.GetSystemDataInt("UdpPlcLinkY", "responseTimeout2", 100)

        ' The stored value is used directly as the list position: 0 selects none and 1 selects
        ' handshake. Any other number throws when assigned.
        cmbOutputControl.SelectedIndex = SharedClass.GetSystemDataInt("UdpPlcLinkY", "handshake", 1)

        cmbJudgePolarity.SelectedIndex = SharedClass.GetSystemDataInt("UdpPlcLinkY", "judgePolarity", 0)
        cmbErrorPolarity.SelectedIndex = SharedClass.GetSystemDataInt("UdpPlcLinkY", "errorPolarity", 0)
        ' Any nonzero stored value checks the box, not just 1.
        If SharedClass.GetSystemDataInt("UdpPlcLinkY", "outputBuffering", 0) = 0 Then
            chkBackGroundOutput.Checked = False
        Else
            chkBackGroundOutput.Checked = True
        End If
        valPollingCycle.Value = SharedClass.GetSystemDataInt("UdpPlcLinkY", "pollingMinCycle", 0)
    End Sub


    Private Sub DataSave()
        ' pendUpdate is set to "1" before any write. The Finally block clears it only when
        ' IsRemoteOperation returns 0, so under remote operation it stays "1" after saving. An
        ' exception still propagates once Finally has run.
        Call SetSystemData("UdpPlcLinkY", "pendUpdate", "1")
        Try
            If (GetSystemInfo(SystemInfoKind.SIA_CFG1) And 64) <> 0 Then
                EthernetSetting2.SaveSetting()
            Else
                EthernetSetting1.SaveSetting()
            End If

            CommunicationLog1.SaveSetting()

            ' The port is read from Measurement, while the other numeric editors are read from
            ' Value.
            Call SetSystemData("UdpPlcLinkY", "portNo", numPortNumber.Measurement.ToString())

            Call SetSystemData("UdpPlcLinkY", "destIpAddress", numDestination1.Value.ToString & "." & _
                                                               numDestination2.Value.ToString & "." & _
                                                               numDestination3.Value.ToString & "." & _
                                                               numDestination4.Value.ToString)

            ' The selected index is converted through MemAreaIndex2Code, which yields 0, so the
            ' area codes are saved as "0" even though DataLoad's fallback for a missing key is
            ' 176.
            Call SetSystemData("UdpPlcLinkY", "commandArea", MemAreaIndex2Code(cmbAreaOpeType.SelectedIndex).ToString())
            Call SetSystemData("UdpPlcLinkY", "commandMemoryAddress", numAreaOpeAddress.Value.ToString)

            Call SetSystemData("UdpPlcLinkY", "responseArea", MemAreaIndex2Code(cmbAreaResponseType.SelectedIndex).ToString())
            Call SetSystemData("UdpPlcLinkY", "responseMemoryAddress", numAreaResponseAddress.Value.ToString)

            Call SetSystemData("UdpPlcLinkY", "outputArea", MemAreaIndex2Code(cmbAreaDataOutType.SelectedIndex).ToString)
            Call SetSystemData("UdpPlcLinkY", "outputMemoryAddress", numAreaDataOutAddress.Value.ToString)

            Call SetSystemData("UdpPlcLinkY", "responseTimeout", valPLCLincTimeout.Value.ToString)
            Call SetSystemData("UdpPlcLinkY", "responseTimeout2", valPLCLincTimeout2.Value.ToString)

            Call SetSystemData("UdpPlcLinkY", "handshake", cmbOutputControl.SelectedIndex.ToString)

            Call SetSystemData("UdpPlcLinkY", "judgePolarity", cmbJudgePolarity.SelectedIndex.ToString)
            Call SetSystemData("UdpPlcLinkY", "errorPolarity", cmbErrorPolarity.SelectedIndex.ToString)

            ' IIf returns a boxed 1 or 0, and CStr turns it into "1" or "0", which DataLoad tests
            ' against zero.
            Call SetSystemData("UdpPlcLinkY", "outputBuffering", CStr(IIf(chkBackGroundOutput.Checked, 1, 0)))
            Call SetSystemData("UdpPlcLinkY", "pollingMinCycle", CStr(valPollingCycle.Value))
        Finally
            If IsRemoteOperation() = 0 Then
                Call SetSystemData("UdpPlcLinkY", "pendUpdate", "0")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The table has one entry, so index 0 maps to 0. Any other index, including -1 when nothing is
    ''' selected, raises IndexOutOfRangeException, which is caught and also returns 0.
    ''' </summary>
    Function MemAreaIndex2Code(ByVal AreaIndex As Integer) As Integer
        Dim areaCodes() As Integer = {0}
        Try
            Return areaCodes(AreaIndex)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Every code, whether 0, 176 or any other, returns index 0.
    ''' </summary>
    Function MemAreaCode2Index(ByVal AreaCode As Integer) As Integer
        Select Case AreaCode
            Case 0
                Return 0
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Resolves the local host name and returns the first address in the host entry's list as text.
    ''' An empty address list raises an exception here, since there is no Try.
    ''' </summary>
    Private Function GetLocalIPAddress() As String
        Dim ipAddress As String = ""
        Dim HostName As String = GetHostName() ' ホスト名を取得はGetHostName socketライブラリー
        Dim ipEntry As IPHostEntry = GetHostEntry(HostName)
        ipAddress = ipEntry.AddressList(0).ToString()
        Return ipAddress
    End Function

    Private Sub SetItemEnabled()
        ' The active Ethernet control is disabled only when the core RA number is nonzero and the
        ' operating mode is Runnning. In every other case it stays as LoadSetting left it, and the
        ' unused control was already disabled there.
        Dim Mode As FZ_FormBase.FZ_FormBase.OperatingMode = GetOperatingMode()
        Dim RANo As Integer = GetCoreRANo()

        If RANo <> 0 AndAlso Mode = FZ_FormBase.FZ_FormBase.OperatingMode.Runnning Then
            If (GetSystemInfo(SystemInfoKind.SIA_CFG1) And 64) <> 0 Then
                EthernetSetting2.Enabled = False
            Else
                EthernetSetting1.Enabled = False
            End If
        End If
    End Sub

End Class
