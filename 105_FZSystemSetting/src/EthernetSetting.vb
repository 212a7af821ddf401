' A user control that edits two TCP/IP configurations for one I/O module. Each configuration has a
' DHCP flag, an IP address, a subnet mask, a gateway, a DNS server and two WINS servers, and each
' is stored under system-data keys; the second set uses the same keys with a "2" suffix. Initial
' must run first, because it supplies the owner form that SetText uses for localized captions and
' the module name that LoadSetting and SaveSetting use for every read and write. LoadSetting
' splits the stored dotted strings into four numeric boxes per address, and SaveSetting joins them
' back. Any edit raises SettingChanged.
#Region " Imports "

Imports FZ_FormBase.FZ_FormBase
Imports System.Net.NetworkInformation
Imports System.Net

#End Region

Partial Public Class EthernetSetting
    Inherits System.Windows.Forms.UserControl

#Region " Member "

    ''' <summary>
    ''' These boxes hold octets of the first panel's primary WINS address. SaveSetting joins that
    ''' address with the secondary one into a single "prim,scnd" string under the "wins" key.
    ''' </summary>
    Friend WithEvents numPrimWINS3 As FZ_CustomControl.NumericBox
    Friend WithEvents numPrimWINS2 As FZ_CustomControl.NumericBox
    Friend WithEvents numPrimWINS1 As FZ_CustomControl.NumericBox
    ''' <summary>
    ''' The 1 and 2 suffixes name the panel, not the server. SetText gives lblPrimWINS2 the
    ''' primary-server caption of panel two and gives lblSecondWINS1 the secondary-server caption of
    ''' panel one.
    ''' </summary>
    Friend WithEvents lblSecondWINS1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblPrimWINS1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblSecondWINS2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblPrimWINS2 As FZ_CustomControl.LabelEx

    Public Delegate Sub SettingChangedEventHandler()

    ''' <summary>
    ''' Raised with no arguments when any of the 48 octet boxes changes or either "obtain
    ''' automatically" radio changes state. A listener cannot tell which field changed.
    ''' </summary>
    Public Event SettingChanged As SettingChangedEventHandler

    ''' <summary>
    ''' Used only by SetText for text lookups, and it stays Nothing until Initial is called.
    ''' </summary>
    Private ownerform As FZ_PanDAForm.FZ_PanDAForm
    ''' <summary>
    ''' The first argument of every system-data read and write. Both panels share it and are told
    ''' apart only by the "2" key suffix.
    ''' </summary>
    Private IoModuleName As String

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region " Method "

    ''' <summary>
    ''' Must precede SetText, LoadSetting and SaveSetting. Before it runs, GetText would be called
    ''' on Nothing and the data calls would use a Nothing module name.
    ''' </summary>
    Public Sub Initial(ByRef _owner As FZ_PanDAForm.FZ_PanDAForm, ByVal _iomodule As String)
        ownerform = _owner
        IoModuleName = _iomodule
    End Sub

    ''' <summary>
    ''' Both panels use the same text keys. Only the second title differs, by the appended " 2".
    ''' </summary>
    Sub SetText()
        Me.pnlTCPIP.TitleText = ownerform.GetText("EthernetTCPIP")
        Me.rdoIPAuto.Text = ownerform.GetText("EthernetObtainIPAuto")
        Me.rdoFollowIP.Text = ownerform.GetText("EthernetUseFollowingIP")
        Me.lblIPAddress.Text = ownerform.GetText("EthernetIPAddress")
        Me.lblSubnetMask.Text = ownerform.GetText("EthernetSubnetMask")
        Me.lblGateway.Text = ownerform.GetText("EthernetDefaultGateway")
        Me.lblDNSServer.Text = ownerform.GetText("EthernetDNSServer")
        Me.lblPrimWINS1.Text = ownerform.GetText("EthernetWINSServer1")
        Me.lblSecondWINS1.Text = ownerform.GetText("EthernetWINSServer2")

        Me.pnlTCPIP2.TitleText = ownerform.GetText("EthernetTCPIP") & " 2"
        Me.rdoIPAuto2.Text = ownerform.GetText("EthernetObtainIPAuto")
        Me.rdoFollowIP2.Text = ownerform.GetText("EthernetUseFollowingIP")
        Me.lblIPAddress2.Text = ownerform.GetText("EthernetIPAddress")
        Me.lblSubnetMask2.Text = ownerform.GetText("EthernetSubnetMask")
        Me.lblGateway2.Text = ownerform.GetText("EthernetDefaultGateway")
        Me.lblDNSServer2.Text = ownerform.GetText("EthernetDNSServer")
        Me.lblPrimWINS2.Text = ownerform.GetText("EthernetWINSServer1")
        Me.lblSecondWINS2.Text = ownerform.GetText("EthernetWINSServer2")

    End Sub

    Sub SaveSetting()
        ' A disabled panel saves nothing, and the stored values stay as they were. (Mono disables
        ' the window behind the save's progress window too: that leaves the panel's own setting.)
        If Me.Enabled = False AndAlso Me.TopLevelControl.Enabled Then Exit Sub

        Dim wins As String = ""
        Dim wins2 As String = ""
        Dim prim As String
        Dim scnd As String
        Dim prim2 As String
        Dim scnd2 As String

        prim = makeIPstr(numPrimWINS1.Value, numPrimWINS2.Value, numPrimWINS3.Value, numPrimWINS4.Value)
        scnd = makeIPstr(numSecondWINS1.Value, numSecondWINS2.Value, numSecondWINS3.Value, numSecondWINS4.Value)

        prim2 = makeIPstr(numPrimWINS2_1.Value, numPrimWINS2_2.Value, numPrimWINS2_3.Value, numPrimWINS2_4.Value)
        scnd2 = makeIPstr(numSecondWINS2_1.Value, numSecondWINS2_2.Value, numSecondWINS2_3.Value, numSecondWINS2_4.Value)

        wins = prim & "," & scnd
        wins2 = prim2 & "," & scnd2
        ' The stored flag is the inverse of the "use following IP" radio: checked writes "0"
        ' (static) and unchecked writes "1".
        If rdoFollowIP.Checked Then
            SetSystemData(IoModuleName, "enableDhcp", "0")
        Else
            SetSystemData(IoModuleName, "enableDhcp", "1")
        End If
        ' The static address fields are written even when DHCP is selected, so the last typed
        ' values stay stored for a later switch back.
        SetSystemData(IoModuleName, "ipAddress", makeIPstr(numIP1.Value, numIP2.Value, numIP3.Value, numIP4.Value))
        SetSystemData(IoModuleName, "subnetMask", makeIPstr(numMask1.Value, numMask2.Value, numMask3.Value, numMask4.Value))
        SetSystemData(IoModuleName, "defaultGateway", makeIPstr(numGateway1.Value, numGateway2.Value, numGateway3.Value, numGateway4.Value))
        SetSystemData(IoModuleName, "dns", makeIPstr(numServer1.Value, numServer2.Value, numServer3.Value, numServer4.Value))
        SetSystemData(IoModuleName, "wins", wins)

        ' The second panel is written the same way under keys with the "2" suffix.
        If rdoFollowIP2.Checked Then
            SetSystemData(IoModuleName, "enableDhcp2", "0")
        Else
            SetSystemData(IoModuleName, "enableDhcp2", "1")
        End If
        SetSystemData(IoModuleName, "ipAddress2", makeIPstr(numIP2_1.Value, numIP2_2.Value, numIP2_3.Value, numIP2_4.Value))
        SetSystemData(IoModuleName, "subnetMask2", makeIPstr(numMask2_1.Value, numMask2_2.Value, numMask2_3.Value, numMask2_4.Value))
        SetSystemData(IoModuleName, "defaultGateway2", makeIPstr(numGateway2_1.Value, numGateway2_2.Value, numGateway2_3.Value, numGateway2_4.Value))
        SetSystemData(IoModuleName, "dns2", makeIPstr(numServer2_1.Value, numServer2_2.Value, numServer2_3.Value, numServer2_4.Value))
        SetSystemData(IoModuleName, "wins2", wins2)
    End Sub

    Sub LoadSetting()
        ' This Try covers only the display of the adapter's current address. Any failure here,
        ' such as an index beyond the host's IPv4 list, is swallowed, and loading of the stored
        ' values continues below.
        Try
            ' On a PC the first DHCP label is blanked and the adapter lookup is skipped.
            If SharedClass.isPC() = True Then
                Me.lblDHCPIPAddress.Text = ""
                Exit Try
            End If
            ' A capability value of 255 or less selects the lookup by position in the host's IPv4
            ' address list, with 0 for the first port and 1 for the second. Any other value passes
            ' LAN_PORT1 and LAN_PORT2 instead.
            If FZ_FormBase.FZ_FormBase.GetSystemInfo(SystemInfoKind.Capability) <= 255 Then
                Me.lblDHCPIPAddress.Text = GetLocalIPAddress(0)
                Me.lblDHCPIPAddress2.Text = GetLocalIPAddress(1)
            Else
                Me.lblDHCPIPAddress.Text = GetLocalIPAddress(LAN_PORT1)
                Me.lblDHCPIPAddress2.Text = GetLocalIPAddress(LAN_PORT2)
            End If

        Catch ex As Exception

        End Try
        ' A missing value defaults to 0, which selects the static radio. Setting either radio
        ' triggers rdoIPAuto_CheckedChanged, which enables or disables the static boxes. Together
        ' with the octet assignments below, this means a load also raises SettingChanged.
        If SharedClass.GetSystemDataInt(IoModuleName, "enableDhcp", 0) = "0" Then
            rdoFollowIP.Checked = True
        Else
            rdoIPAuto.Checked = True
        End If

        Dim value As String = ""
        Dim ip, mask, gateway, dns, wins, prim, scnd As String
        Dim ipArr() As String, maskArr() As String, gatewayArr() As String, dnsArr() As String
        Dim winsArr() As String, primArr() As String, scndArr() As String

        FZ_FormBase.FZ_FormBase.GetSystemData(IoModuleName, "ipAddress", value)
        ip = value
        ipArr = ip.Split(New Char() {"."c})
        Me.numIP1.Value = CDbl(ipArr(0))
        Me.numIP2.Value = CDbl(ipArr(1))
        Me.numIP3.Value = CDbl(ipArr(2))
        Me.numIP4.Value = CDbl(ipArr(3))

        FZ_FormBase.FZ_FormBase.GetSystemData(IoModuleName, "subnetMask", value)
        mask = value
        maskArr = mask.Split(New Char() {"."c})
        Me.numMask1.Value = CDbl(maskArr(0))
        Me.numMask2.Value = CDbl(maskArr(1))
        Me.numMask3.Value = CDbl(maskArr(2))
        Me.numMask4.Value = CDbl(maskArr(3))

        FZ_FormBase.FZ_FormBase.GetSystemData(IoModuleName, "defaultGateway", value)
        gateway = value
        gatewayArr = gateway.Split(New Char() {"."c})
        Me.numGateway1.Value = CDbl(gatewayArr(0))
        Me.numGateway2.Value = CDbl(gatewayArr(1))
        Me.numGateway3.Value = CDbl(gatewayArr(2))
        Me.numGateway4.Value = CDbl(gatewayArr(3))

        FZ_FormBase.FZ_FormBase.GetSystemData(IoModuleName, "dns", value)
        dns = value
        dnsArr = dns.Split(New Char() {"."c})
        Me.numServer1.Value = CDbl(dnsArr(0))
        Me.numServer2.Value = CDbl(dnsArr(1))
        Me.numServer3.Value = CDbl(dnsArr(2))
        Me.numServer4.Value = CDbl(dnsArr(3))

        ' value is cleared first, so if the read leaves it untouched the WINS parse does not see
        ' the DNS string from the previous read.
        value = ""
        FZ_FormBase.FZ_FormBase.GetSystemData(IoModuleName, "wins", value)
        Try
            wins = value
            winsArr = wins.Split(New Char() {","c})
            prim = winsArr(0)
            primArr = prim.Split(New Char() {"."c})
            scnd = winsArr(1)
            scndArr = scnd.Split(New Char() {"."c})

            Me.numPrimWINS1.Value = CDbl(primArr(0))
            Me.numPrimWINS2.Value = CDbl(primArr(1))
            Me.numPrimWINS3.Value = CDbl(primArr(2))
            Me.numPrimWINS4.Value = CDbl(primArr(3))

            Me.numSecondWINS1.Value = CDbl(scndArr(0))
            Me.numSecondWINS2.Value = CDbl(scndArr(1))
            Me.numSecondWINS3.Value = CDbl(scndArr(2))
            Me.numSecondWINS4.Value = CDbl(scndArr(3))
        Catch ex As Exception
            ' All eight boxes are reset, including primary boxes that were already filled before
            ' the secondary address failed to parse.
            Me.numPrimWINS1.Value = 0
            Me.numPrimWINS2.Value = 0
            Me.numPrimWINS3.Value = 0
            Me.numPrimWINS4.Value = 0

            Me.numSecondWINS1.Value = 0
            Me.numSecondWINS2.Value = 0
            Me.numSecondWINS3.Value = 0
            Me.numSecondWINS4.Value = 0
        End Try

        ' The second panel loads the same way from the suffixed keys, with the same parse rules
        ' and the same failure behaviour.
        If SharedClass.GetSystemDataInt(IoModuleName, "enableDhcp2", 0) = "0" Then
            rdoFollowIP2.Checked = True
        Else
            rdoIPAuto2.Checked = True
        End If

        FZ_FormBase.FZ_FormBase.GetSystemData(IoModuleName, "ipAddress2", value)
        ip = value
        ipArr = ip.Split(New Char() {"."c})
        Me.numIP2_1.Value = CDbl(ipArr(0))
        Me.numIP2_2.Value = CDbl(ipArr(1))
        Me.numIP2_3.Value = CDbl(ipArr(2))
        Me.numIP2_4.Value = CDbl(ipArr(3))

        FZ_FormBase.FZ_FormBase.GetSystemData(IoModuleName, "subnetMask2", value)
        mask = value
        maskArr = mask.Split(New Char() {"."c})
        Me.numMask2_1.Value = CDbl(maskArr(0))
        Me.numMask2_2.Value = CDbl(maskArr(1))
        Me.numMask2_3.Value = CDbl(maskArr(2))
        Me.numMask2_4.Value = CDbl(maskArr(3))

        FZ_FormBase.FZ_FormBase.GetSystemData(IoModuleName, "defaultGateway2", value)
        gateway = value
        gatewayArr = gateway.Split(New Char() {"."c})
        Me.numGateway2_1.Value = CDbl(gatewayArr(0))
        Me.numGateway2_2.Value = CDbl(gatewayArr(1))
        Me.numGateway2_3.Value = CDbl(gatewayArr(2))
        Me.numGateway2_4.Value = CDbl(gatewayArr(3))

        FZ_FormBase.FZ_FormBase.GetSystemData(IoModuleName, "dns2", value)
        dns = value
        dnsArr = dns.Split(New Char() {"."c})
        Me.numServer2_1.Value = CDbl(dnsArr(0))
        Me.numServer2_2.Value = CDbl(dnsArr(1))
        Me.numServer2_3.Value = CDbl(dnsArr(2))
        Me.numServer2_4.Value = CDbl(dnsArr(3))

        ' Cleared for the same reason as before the first WINS read.
        value = ""
        FZ_FormBase.FZ_FormBase.GetSystemData(IoModuleName, "wins2", value)
        Try
            wins = value
            winsArr = wins.Split(New Char() {","c})
            prim = winsArr(0)
            primArr = prim.Split(New Char() {"."c})
            scnd = winsArr(1)
            scndArr = scnd.Split(New Char() {"."c})

            Me.numPrimWINS2_1.Value = CDbl(primArr(0))
            Me.numPrimWINS2_2.Value = CDbl(primArr(1))
            Me.numPrimWINS2_3.Value = CDbl(primArr(2))
            Me.numPrimWINS2_4.Value = CDbl(primArr(3))

            Me.numSecondWINS2_1.Value = CDbl(scndArr(0))
            Me.numSecondWINS2_2.Value = CDbl(scndArr(1))
            Me.numSecondWINS2_3.Value = CDbl(scndArr(2))
            Me.numSecondWINS2_4.Value = CDbl(scndArr(3))
        Catch ex As Exception
            Me.numPrimWINS2_1.Value = 0
            Me.numPrimWINS2_2.Value = 0
            Me.numPrimWINS2_3.Value = 0
            Me.numPrimWINS2_4.Value = 0

            Me.numSecondWINS2_1.Value = 0
            Me.numSecondWINS2_2.Value = 0
            Me.numSecondWINS2_3.Value = 0
            Me.numSecondWINS2_4.Value = 0
        End Try

    End Sub

    ''' <summary>
    ''' One handler covers all 48 octet boxes: four per address, for six addresses in each of two
    ''' panels. It only forwards the change as SettingChanged, and does nothing while the designer
    ''' hosts the control.
    ''' </summary>
    Private Sub num_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numIP1.ValueChanged, numIP2.ValueChanged, numIP3.ValueChanged, numIP4.ValueChanged _
        , numIP2_1.ValueChanged, numIP2_2.ValueChanged, numIP2_3.ValueChanged, numIP2_4.ValueChanged _
        , numMask1.ValueChanged, numMask2.ValueChanged, numMask3.ValueChanged, numMask4.ValueChanged _
        , numMask2_1.ValueChanged, numMask2_2.ValueChanged, numMask2_3.ValueChanged, numMask2_4.ValueChanged _
        , numGateway1.ValueChanged, numGateway2.ValueChanged, numGateway3.ValueChanged, numGateway4.ValueChanged _
        , numGateway2_1.ValueChanged, numGateway2_2.ValueChanged, numGateway2_3.ValueChanged, numGateway2_4.ValueChanged _
        , numServer1.ValueChanged, numServer2.ValueChanged, numServer3.ValueChanged, numServer4.ValueChanged _
        , numServer2_1.ValueChanged, numServer2_2.ValueChanged, numServer2_3.ValueChanged, numServer2_4.ValueChanged _
        , numPrimWINS1.ValueChanged, numPrimWINS2.ValueChanged, numPrimWINS3.ValueChanged, numPrimWINS4.ValueChanged _
        , numPrimWINS2_1.ValueChanged, numPrimWINS2_2.ValueChanged, numPrimWINS2_3.ValueChanged, numPrimWINS2_4.ValueChanged _
        , numSecondWINS1.ValueChanged, numSecondWINS2.ValueChanged, numSecondWINS3.ValueChanged, numSecondWINS4.ValueChanged _
        , numSecondWINS2_1.ValueChanged, numSecondWINS2_2.ValueChanged, numSecondWINS2_3.ValueChanged, numSecondWINS2_4.ValueChanged
        If Me.DesignMode Then Exit Sub
        RaiseEvent SettingChanged()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when this radio becomes checked and when it is cleared by its
    ''' partner, so the boxes always follow its current state. Only the IP, mask and gateway boxes
    ''' are toggled; DNS and WINS stay editable in both modes. The DHCP address label shows only in
    ''' automatic mode.
    ''' </summary>
    Private Sub rdoIPAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoIPAuto.CheckedChanged
        If Me.DesignMode Then Exit Sub

        Me.numIP1.Enabled = Not Me.rdoIPAuto.Checked
        Me.numIP2.Enabled = Not Me.rdoIPAuto.Checked
        Me.numIP3.Enabled = Not Me.rdoIPAuto.Checked
        Me.numIP4.Enabled = Not Me.rdoIPAuto.Checked
        Me.numMask1.Enabled = Not Me.rdoIPAuto.Checked
        Me.numMask2.Enabled = Not Me.rdoIPAuto.Checked
        Me.numMask3.Enabled = Not Me.rdoIPAuto.Checked
        Me.numMask4.Enabled = Not Me.rdoIPAuto.Checked
        Me.numGateway1.Enabled = Not Me.rdoIPAuto.Checked
        Me.numGateway2.Enabled = Not Me.rdoIPAuto.Checked
        Me.numGateway3.Enabled = Not Me.rdoIPAuto.Checked
        Me.numGateway4.Enabled = Not Me.rdoIPAuto.Checked
        Me.lblDHCPIPAddress.Visible = Me.rdoIPAuto.Checked
        RaiseEvent SettingChanged()
    End Sub

    ''' <summary>
    ''' The same toggling for the second panel's boxes and label.
    ''' </summary>
    Private Sub rdoIPAuto2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoIPAuto2.CheckedChanged
        If Me.DesignMode Then Exit Sub

        Me.numIP2_1.Enabled = Not Me.rdoIPAuto2.Checked
        Me.numIP2_2.Enabled = Not Me.rdoIPAuto2.Checked
        Me.numIP2_3.Enabled = Not Me.rdoIPAuto2.Checked
        Me.numIP2_4.Enabled = Not Me.rdoIPAuto2.Checked
        Me.numMask2_1.Enabled = Not Me.rdoIPAuto2.Checked
        Me.numMask2_2.Enabled = Not Me.rdoIPAuto2.Checked
        Me.numMask2_3.Enabled = Not Me.rdoIPAuto2.Checked
        Me.numMask2_4.Enabled = Not Me.rdoIPAuto2.Checked
        Me.numGateway2_1.Enabled = Not Me.rdoIPAuto2.Checked
        Me.numGateway2_2.Enabled = Not Me.rdoIPAuto2.Checked
        Me.numGateway2_3.Enabled = Not Me.rdoIPAuto2.Checked
        Me.numGateway2_4.Enabled = Not Me.rdoIPAuto2.Checked
        Me.lblDHCPIPAddress2.Visible = Me.rdoIPAuto2.Checked
        RaiseEvent SettingChanged()
    End Sub

    ''' <summary>
    ''' The port overload resolves the host's own name through DNS, keeps only IPv4 (InterNetwork)
    ''' addresses and returns the one at the given position. The order is whatever the resolver
    ''' returns. An index past the end throws, which LoadSetting catches.
    ''' </summary>
    Private Function GetLocalIPAddress(ByVal port As Integer) As String
        Dim ipStr As String = ""
        Dim host As String
        Dim ipTemp As System.Net.IPHostEntry
        host = System.Net.Dns.GetHostName()
        ipTemp = System.Net.Dns.GetHostEntry(host)
        Dim addrs As IPAddress() = System.Net.Dns.GetHostEntry(host).AddressList
        Dim ipv4Addrs = Array.FindAll(addrs, Function(a) (a.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork))

        ipStr = ipv4Addrs(port).ToString()

        Return ipStr
    End Function

    ''' <summary>
    ''' The name overload scans adapters whose status is Up and whose Name matches exactly. It
    ''' returns an empty string when no such adapter exists or when the adapter has no IPv4 address.
    ''' </summary>
    Private Function GetLocalIPAddress(ByVal adapterName As String) As String
        Dim ipStr As String = ""

        Dim adapters As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces

        For Each adapter As NetworkInterface In adapters
            If adapter.OperationalStatus = OperationalStatus.Up Then

                If adapter.Name = adapterName Then
                    Dim ipProps As IPInterfaceProperties = adapter.GetIPProperties
                    If ipProps Is Nothing Then
                    Else

                        For Each unicstAddr As UnicastIPAddressInformation In ipProps.UnicastAddresses
                            If unicstAddr.Address.AddressFamily = Sockets.AddressFamily.InterNetwork Then
                                ' No loop exits early, so with several IPv4 addresses on the
                                ' adapter the last one listed is returned.
                                ipStr = unicstAddr.Address.ToString
                            End If
                        Next

                    End If
                End If

            End If
        Next

        Return ipStr
    End Function

    Private Function makeIPstr(ByVal num1 As Integer, ByVal num2 As Integer, ByVal num3 As Integer, ByVal num4 As Integer) As String

        Return num1.ToString & "." & num2.ToString & "." & num3.ToString & "." & num4.ToString

    End Function

#End Region

End Class
