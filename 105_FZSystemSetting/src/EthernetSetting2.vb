' Shows and edits the TCP/IP settings of one or more network adapters and stores them as system
' data of an I/O module. LoadSetting reads an adapter name list and each adapter's values into the
' adapterParam array, fills the adapter combo box and shows the first adapter. Changing the combo
' selection first writes the visible values back into the array for the old adapter, then shows
' the new one. SaveSetting flushes the visible adapter the same way and writes every entry.
' Initial must run before SetText or LoadSetting, and LoadSetting before SaveSetting, because
' those calls use ownerform, IoModuleName and adapterParam.
Imports System.Net
Imports System.Net.Sockets

#Region "EthernetSetting2"
Public Class EthernetSetting2

    ''' <summary>
    ''' Network Adapter Param
    ''' </summary>
    Private Structure EthernetAdapterParam
        ''' <summary>
        ''' 1 means the address is obtained automatically (rdoIPAuto), 0 means the fixed address
        ''' entered in the fields (rdoFollowIP).
        ''' </summary>
        Dim dhcp As Integer
        Dim ipAddress As String
        Dim subnetMask As String
        Dim defaultGateway As String
        Dim dns As String
        ''' <summary>
        ''' Two dotted addresses, primary then secondary, joined by a comma.
        ''' </summary>
        Dim wins As String
        ''' <summary>
        ''' Taken from the adapterNameList entry at the same position; SaveSetting never writes it
        ''' back.
        ''' </summary>
        Dim adapterName As String
    End Structure
    ''' <summary>
    ''' Supplies the localized texts; set by Initial and used by SetText and updateDisplayData.
    ''' </summary>
    Private ownerform As FZ_PanDAForm.FZ_PanDAForm
    ''' <summary>
    ''' Module name passed to every system data read and write in this class.
    ''' </summary>
    Private IoModuleName As String
    ''' <summary>
    ''' Number of entries in adapterNameList, and so the number of valid adapterParam entries.
    ''' </summary>
    Private adapterNum As Integer = 0
    ''' <summary>
    ''' Index whose values the fields currently show; kept apart from the combo so the selection
    ''' handler knows which entry to write back.
    ''' </summary>
    Private selectedAdapterNo As Integer = 0
    ''' <summary>
    ''' Working copy of all adapters' settings; edits live here until SaveSetting writes them out.
    ''' </summary>
    Private adapterParam() As EthernetAdapterParam
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub


    ''' <summary>
    ''' Stores the owner form and module name that the other methods need.
    ''' </summary>
    Public Sub Initial(ByRef _owner As FZ_PanDAForm.FZ_PanDAForm, ByVal _iomodule As String)
        ownerform = _owner
        IoModuleName = _iomodule
    End Sub

    Public Sub SetText()
        pnlTCPIP.TitleText = ownerform.GetText("EthernetTCPIP")
        rdoIPAuto.Text = ownerform.GetText("EthernetObtainIPAuto")
        rdoFollowIP.Text = ownerform.GetText("EthernetUseFollowingIP")
        lblIPAddress.Text = ownerform.GetText("EthernetIPAddress")
        lblSubnetMask.Text = ownerform.GetText("EthernetSubnetMask")
        lblGateway.Text = ownerform.GetText("EthernetDefaultGateway")
        lblDNSServer.Text = ownerform.GetText("EthernetDNSServer")
        lblPrimWINS1.Text = ownerform.GetText("EthernetWINSServer1")
        lblSecondWINS1.Text = ownerform.GetText("EthernetWINSServer2")
    End Sub

    ''' <summary>
    ''' Writes every adapter's settings as system data, under keys that carry a number suffix from
    ''' the second adapter on.
    ''' </summary>
    Public Sub SaveSetting()
        ' A disabled control writes nothing.
        If Not Me.Enabled Then
            Return
        End If

        ' The visible adapter's edits exist only in the controls until copied into adapterParam
        ' here.
        updateInternalData(selectedAdapterNo)

        For index = 0 To adapterNum - 1

            ' First adapter uses bare keys such as "ipAddress"; index 1 uses "ipAddress2", index 2
            ' "ipAddress3", and so on. LoadSetting builds the same keys.
            Dim strNum As String = ""
            If index <> 0 Then
                strNum = (index + 1).ToString()
            End If

            ' dhcp
            FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "enableDhcp" + strNum, adapterParam(index).dhcp)

            ' ipAddress
            FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "ipAddress" + strNum, adapterParam(index).ipAddress)

            ' subnetMask
            FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "subnetMask" + strNum, adapterParam(index).subnetMask)

            ' defaultGateway
            FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "defaultGateway" + strNum, adapterParam(index).defaultGateway)

            ' dnsServer
            FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "dns" + strNum, adapterParam(index).dns)

            ' wins
            FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "wins" + strNum, adapterParam(index).wins)

        Next
    End Sub

    ''' <summary>
    ''' Rebuilds adapterParam and the combo box from stored system data and shows the first adapter.
    ''' </summary>
    Public Sub LoadSetting()
        cmbAdapterName.Items.Clear()

        Dim nameList As String = ""
        FZ_FormBase.FZ_FormBase.GetSystemData(IoModuleName, "adapterNameList", nameList)

        ' An empty list still splits into one empty name, so adapterNum is at least 1.
        Dim adapters() As String = nameList.Split(",")
        adapterNum = adapters.Length
        ReDim adapterParam(adapterNum - 1)

        For index = 0 To adapterNum - 1

            Dim strNum As String = ""
            If index <> 0 Then
                strNum = (index + 1).ToString()
            End If

            ' dhcp
            If SharedClass.GetSystemDataInt(IoModuleName, "enableDhcp" + strNum, 0) = "0" Then
                ' Only a stored "0" means a fixed address; any other value is treated as
                ' automatic.
                adapterParam(index).dhcp = 0
            Else
                adapterParam(index).dhcp = 1
            End If

            ' ipAddress
            FZ_FormBase.FZ_FormBase.GetSystemData(IoModuleName, "ipAddress" + strNum, adapterParam(index).ipAddress)

            ' subnetMask
            FZ_FormBase.FZ_FormBase.GetSystemData(IoModuleName, "subnetMask" + strNum, adapterParam(index).subnetMask)

            ' defaultGateway
            FZ_FormBase.FZ_FormBase.GetSystemData(IoModuleName, "defaultGateway" + strNum, adapterParam(index).defaultGateway)

            ' dnsServer
            FZ_FormBase.FZ_FormBase.GetSystemData(IoModuleName, "dns" + strNum, adapterParam(index).dns)

            ' wins
            FZ_FormBase.FZ_FormBase.GetSystemData(IoModuleName, "wins" + strNum, adapterParam(index).wins)

            ' adapterName
            adapterParam(index).adapterName = adapters(index)
            cmbAdapterName.Items.Add(adapterParam(index).adapterName)

        Next

        ' Set before SelectedIndex so the selection handler sees no change and returns early,
        ' instead of copying the fields' old contents over the freshly loaded entry 0.
        selectedAdapterNo = 0
        cmbAdapterName.SelectedIndex = 0

        updateDisplayData(cmbAdapterName.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Every address field reports edits through SettingChanged; updateDisplayData changing a value
    ''' raises it as well.
    ''' </summary>
    Private Sub num_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numServer4.ValueChanged, numServer3.ValueChanged, numServer2.ValueChanged, numServer1.ValueChanged, numGateway4.ValueChanged, numGateway3.ValueChanged, numGateway2.ValueChanged, numGateway1.ValueChanged, numMask4.ValueChanged, numMask3.ValueChanged, numMask2.ValueChanged, numMask1.ValueChanged, numIP4.ValueChanged, numIP3.ValueChanged, numIP2.ValueChanged, numIP1.ValueChanged, numSecondWINS4.ValueChanged, numSecondWINS3.ValueChanged, numSecondWINS2.ValueChanged, numSecondWINS1.ValueChanged, numPrimWINS4.ValueChanged, numPrimWINS3.ValueChanged, numPrimWINS2.ValueChanged, numPrimWINS1.ValueChanged

        ' Skipped in the designer.
        If Me.DesignMode Then
            Return
        End If

        ' Raises the SettingChanged event.
        RaiseEvent SettingChanged()
    End Sub

    ''' <summary>
    ''' Switches between automatic and fixed addressing in the UI; also fires when updateDisplayData
    ''' sets the radio buttons.
    ''' </summary>
    Private Sub rdoIPAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoIPAuto.CheckedChanged
        If Me.DesignMode Then
            Return
        End If

        ' Address, mask and gateway are locked while automatic; DNS and WINS fields stay editable.
        numIP1.Enabled = Not rdoIPAuto.Checked
        numIP2.Enabled = Not rdoIPAuto.Checked
        numIP3.Enabled = Not rdoIPAuto.Checked
        numIP4.Enabled = Not rdoIPAuto.Checked
        numMask1.Enabled = Not rdoIPAuto.Checked
        numMask2.Enabled = Not rdoIPAuto.Checked
        numMask3.Enabled = Not rdoIPAuto.Checked
        numMask4.Enabled = Not rdoIPAuto.Checked
        numGateway1.Enabled = Not rdoIPAuto.Checked
        numGateway2.Enabled = Not rdoIPAuto.Checked
        numGateway3.Enabled = Not rdoIPAuto.Checked
        numGateway4.Enabled = Not rdoIPAuto.Checked
        ' The live address label is only visible in automatic mode.
        lblDHCPIPAddress.Visible = rdoIPAuto.Checked

        ' Raises the SettingChanged event.
        RaiseEvent SettingChanged()
    End Sub

    ''' <summary>
    ''' Returns the IPv4 address at position port among this host's resolved addresses; a position
    ''' past the end throws.
    ''' </summary>
    Private Function GetLocalIPAddress(ByVal port As Integer) As String
        Dim localAddress As String = ""
        Dim hostName As String
        hostName = Dns.GetHostName()
        Dim me1 As IPHostEntry = Dns.GetHostEntry(hostName)

        Dim ips() As IPAddress = Array.FindAll(Dns.GetHostEntry(hostName).AddressList, Function(a) a.AddressFamily = AddressFamily.InterNetwork)

        localAddress = ips(port).ToString()
        Return localAddress
    End Function

    ''' <summary>
    ''' Returns the current IPv4 address of the named adapter if it is up, or an empty string when
    ''' no such adapter or address is found.
    ''' </summary>
    Private Function GetLocalIPAddress(ByVal adapterName As String) As String
        Dim localAddress As String = ""

        Dim adapters As System.Net.NetworkInformation.NetworkInterface() = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()

        For Each adapter As System.Net.NetworkInformation.NetworkInterface In adapters

            If adapter.OperationalStatus = System.Net.NetworkInformation.OperationalStatus.Up AndAlso adapter.Name = adapterName Then

                Dim adapterProperties As System.Net.NetworkInformation.IPInterfaceProperties = adapter.GetIPProperties()

                If Not adapterProperties Is Nothing Then
                    For Each ipInfo As System.Net.NetworkInformation.UnicastIPAddressInformation In adapterProperties.UnicastAddresses
                        If ipInfo.Address.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                            ' When the adapter has several IPv4 addresses, the last one in the
                            ' list is returned.
                            localAddress = ipInfo.Address.ToString()
                        End If
                    Next
                End If
            End If
        Next

        Return localAddress
    End Function

    Private Function makeIPstr(ByVal num1 As Integer, ByVal num2 As Integer, ByVal num3 As Integer, ByVal num4 As Integer) As String
        Return num1.ToString() + "." + num2.ToString() + "." + num3.ToString() + "." + num4.ToString()
    End Function


    ''' <summary>
    ''' Copies one adapterParam entry into the title, radio buttons, live address label and numeric
    ''' fields.
    ''' </summary>
    Private Sub updateDisplayData(ByVal listIndex As Integer)

        ' An index past the loaded adapters leaves the display as it is.
        If listIndex >= adapterNum Then
            Return
        End If

        Me.SuspendLayout()

        ' The first adapter's title has no number; the second becomes the base text followed by "
        ' 2".
        If listIndex <> 0 Then
            pnlTCPIP.TitleText = ownerform.GetText("EthernetTCPIP") & " " & (listIndex + 1).ToString()
        Else
            pnlTCPIP.TitleText = ownerform.GetText("EthernetTCPIP") & " "
        End If

        Try
            ' On a PC the label is blanked; otherwise it shows the adapter's live address. Any
            ' lookup error is swallowed and the label keeps its old text.
            If SharedClass.isPC() Then
                lblDHCPIPAddress.Text = ""
            Else
                lblDHCPIPAddress.Text = GetLocalIPAddress(adapterParam(listIndex).adapterName)
            End If
        Catch

        End Try

        If adapterParam(listIndex).dhcp = 1 Then
            rdoIPAuto.Checked = True
        Else
            rdoFollowIP.Checked = True
        End If

        ' Each address string is expected to have at least four dot-separated numeric parts.
        Dim ip() As String = adapterParam(listIndex).ipAddress.Split(".")
        numIP1.Value = CDbl(ip(0))
        numIP2.Value = CDbl(ip(1))
        numIP3.Value = CDbl(ip(2))
        numIP4.Value = CDbl(ip(3))

        Dim subnet() As String = adapterParam(listIndex).subnetMask.Split(".")
        numMask1.Value = CDbl(subnet(0))
        numMask2.Value = CDbl(subnet(1))
        numMask3.Value = CDbl(subnet(2))
        numMask4.Value = CDbl(subnet(3))

        Dim gway() As String = adapterParam(listIndex).defaultGateway.Split(".")
        numGateway1.Value = CDbl(gway(0))
        numGateway2.Value = CDbl(gway(1))
        numGateway3.Value = CDbl(gway(2))
        numGateway4.Value = CDbl(gway(3))

        Dim dnsServer() As String = adapterParam(listIndex).dns.Split(".")
        numServer1.Value = CDbl(dnsServer(0))
        numServer2.Value = CDbl(dnsServer(1))
        numServer3.Value = CDbl(dnsServer(2))
        numServer4.Value = CDbl(dnsServer(3))

        Try
            Dim wins() As String = adapterParam(listIndex).wins.Split(",")
            Dim primWins() As String = wins(0).Split(".")
            Dim secondWins() As String = wins(1).Split(".")

            numPrimWINS1.Value = CDbl(primWins(0))
            numPrimWINS2.Value = CDbl(primWins(1))
            numPrimWINS3.Value = CDbl(primWins(2))
            numPrimWINS4.Value = CDbl(primWins(3))

            numSecondWINS1.Value = CDbl(secondWins(0))
            numSecondWINS2.Value = CDbl(secondWins(1))
            numSecondWINS3.Value = CDbl(secondWins(2))
            numSecondWINS4.Value = CDbl(secondWins(3))
        Catch ex As Exception
            ' Any WINS parse failure zeroes both primary and secondary fields, not just the bad
            ' one.
            numPrimWINS1.Value = 0
            numPrimWINS2.Value = 0
            numPrimWINS3.Value = 0
            numPrimWINS4.Value = 0

            numSecondWINS1.Value = 0
            numSecondWINS2.Value = 0
            numSecondWINS3.Value = 0
            numSecondWINS4.Value = 0
        End Try

        Me.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Copies the numeric fields and mode back into adapterParam(listIndex), the reverse of
    ''' updateDisplayData.
    ''' </summary>
    Private Sub updateInternalData(ByVal listIndex As Integer)
        If listIndex >= adapterNum Then
            Return
        End If

        Dim wins As String = ""

        wins = String.Format("{0},{1}", _
                             makeIPstr(CInt(numPrimWINS1.Value), CInt(numPrimWINS2.Value), _
                                       CInt(numPrimWINS3.Value), CInt(numPrimWINS4.Value)), _
                             makeIPstr(CInt(numSecondWINS1.Value), CInt(numSecondWINS2.Value), _
                                       CInt(numSecondWINS3.Value), CInt(numSecondWINS4.Value)))

        If rdoFollowIP.Checked Then
            adapterParam(listIndex).dhcp = 0
        Else
            adapterParam(listIndex).dhcp = 1
        End If

        ' Fixed address values are stored even in automatic mode, from the locked fields.
        adapterParam(listIndex).ipAddress = makeIPstr(CInt(numIP1.Value), CInt(numIP2.Value), _
                                                      CInt(numIP3.Value), CInt(numIP4.Value))

        adapterParam(listIndex).subnetMask = makeIPstr(CInt(numMask1.Value), CInt(numMask2.Value), _
                                                       CInt(numMask3.Value), CInt(numMask4.Value))

        adapterParam(listIndex).defaultGateway = makeIPstr(CInt(numGateway1.Value), CInt(numGateway2.Value), _
                                                           CInt(numGateway3.Value), CInt(numGateway4.Value))

        adapterParam(listIndex).dns = makeIPstr(CInt(numServer1.Value), CInt(numServer2.Value), _
                                                CInt(numServer3.Value), CInt(numServer4.Value))

        adapterParam(listIndex).wins = wins
    End Sub


    ''' <summary>
    ''' Saves edits for the adapter that was shown, then shows the newly selected one.
    ''' </summary>
    Private Sub cmbAdapterName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAdapterName.SelectedIndexChanged

        ' Same index, for example during LoadSetting, needs no swap.
        If selectedAdapterNo = cmbAdapterName.SelectedIndex Then
            Return
        End If

        Dim index As Integer = cmbAdapterName.SelectedIndex

        ' Must run before selectedAdapterNo changes, or the edits would land in the new adapter's
        ' entry.
        updateInternalData(selectedAdapterNo)

        selectedAdapterNo = index

        updateDisplayData(selectedAdapterNo)
    End Sub

    ''' <summary>
    ''' Raised whenever a field or the addressing mode changes, including changes made while a
    ''' stored adapter is being shown.
    ''' </summary>
    Public Event SettingChanged()
End Class
#End Region
