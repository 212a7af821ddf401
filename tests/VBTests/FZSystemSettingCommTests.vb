Imports FZPlatform
Imports FZ_SystemSetting
Imports FZ_PanDA_T = VBTests.FZPanDATests

' 105 FZ_SystemSetting: the Communication pages, a node per I/O module [IoModule] ioIdent<n> names.
Partial Public Class FZSystemSettingTests

    ''' <summary>
    ''' Reads from DataStore's in-memory system ini and passes Nothing as the default, so a key that
    ''' is missing comes back as Nothing rather than an empty string; FileValue in the other part of
    ''' this class reads the file on disk instead.
    ''' </summary>
    Private Shared Function Sys(ByVal section As String, ByVal key As String) As String
        Return DataStore.SystemIni().GetValue(section, key, Nothing)
    End Function

    ''' <summary>Hooks earlier tests left waiting for a message that never came take one shown here, not the next prompt.</summary>
    Private Shared Sub TakeLeftoverMessageHooks()
        ' The dialog, with empty texts, is shown modally and a 300 ms timer closes it; a
        ' MessageDialog hook still waiting from earlier code fires on this throwaway dialog, so
        ' the next real prompt reaches the hook registered after this call.
        Using leftover As New FZ_CustomControl.MessageDialog("", "", MessageBoxButtons.OK), closer As New Timer With {.Interval = 300, .Enabled = True}
            ' A WinForms timer ticks on the UI thread inside ShowDialog's modal loop, so Close
            ' ends that loop and ShowDialog returns.
            AddHandler closer.Tick, Sub() leftover.Close()
            leftover.ShowDialog()
        End Using
    End Sub

    <Fact>
    Public Sub SerialPageSavesTheLineItsMonitorReceivesTheTestStringSentAndLeavingPutsBackTheSavedLine()
        UseSampleData()
        ' ioIdent1 is set before Run so that the tree is built with the SerialNormal page under
        ' Communication.
        DataStore.SystemIni().SetValue("IoModule", "ioIdent1", "SerialNormal")
        Run(Sub(f)
                Dim page As SerialNormal = Open(Of SerialNormal)(f, "SerialNormal")
                ' Index 2 is saved as baudRate "9600" (checked below); index 0, chosen later,
                ' reads back as "2400".
                SettingUIRun.Find(Of ComboBox)(page, "cmbBPS").SelectedIndex = 2
                SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(page, "numTimeout").Value = 30
                ' Update returns False when no message was shown, which means the page accepted
                ' the values and saved them.
                Assert.False(Update(page))
                Assert.Equal("9600", Sys("SerialNormal", "baudRate"))
                Assert.Equal("30", Sys("SerialNormal", "timeout"))
                ' The monitor runs on the values shown; leaving the page without applying them puts back the saved ones.
                SettingUIRun.Find(Of ComboBox)(page, "cmbBPS").SelectedIndex = 0
                ' Switching to tab 1 puts the values on screen into use without Update being
                ' clicked: baudRate reads "2400" straight away.
                SettingUIRun.Find(Of TabControl)(page, "tabSerial").SelectedIndex = 1
                Assert.Equal("2400", Sys("SerialNormal", "baudRate"))
                FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(page, "btnTestSend"))
                Dim monitor As TextBox = SettingUIRun.Find(Of TextBox)(page, "txtMonitor")
                ' The received line arrives later than the send, so the loop waits up to five
                ' seconds, pumping messages every 20 ms until "Receive: TEST STRING" appears.
                Dim until As Date = Date.Now.AddSeconds(5)
                While Not monitor.Text.Contains("Receive: TEST STRING") AndAlso Date.Now < until
                    Application.DoEvents()
                    Threading.Thread.Sleep(20)
                End While
                Assert.Contains("Send: TEST STRING", monitor.Text)
                Assert.Contains("Receive: TEST STRING", monitor.Text)
                ' Pending hooks are used up first, so that the No hook registered next answers the
                ' leave prompt and not some other dialog.
                TakeLeftoverMessageHooks()
                Dim asked = FZ_PanDA_T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, "btnNo").PerformClick())
                ' Opening StartupForm leaves the changed serial page; answering No to the prompt
                ' discards the change, and baudRate goes back to the saved "9600".
                Open(Of StartupForm)(f, "StartupForm")
                Assert.True(asked())
                Assert.Equal("9600", Sys("SerialNormal", "baudRate"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SerialPlcLinkSavesItsMemoryAreasAsTheirCodes()
        UseSampleData()
        ' The SerialPlcLinkM page is tested first; the second Run switches ioIdent1 to
        ' SerialPlcLink on the same data.
        DataStore.SystemIni().SetValue("IoModule", "ioIdent1", "SerialPlcLinkM")
        Run(Sub(f)
                Dim page As SerialPlcLinkM = Open(Of SerialPlcLinkM)(f, "SerialPlcLinkM")
                SettingUIRun.Find(Of ComboBox)(page, "cmbAreaOpeType").SelectedIndex = 1
                SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(page, "numAreaOpeAddress").Value = 50
                Assert.False(Update(page))
                ' The area is saved as a numeric code, not as the combo index: index 1 is stored
                ' as "175".
                Assert.Equal("175", Sys("SerialPlcLinkM", "commandArea"))
                Assert.Equal("50", Sys("SerialPlcLinkM", "commandMemoryAddress"))
            End Sub)
        DataStore.SystemIni().SetValue("IoModule", "ioIdent1", "SerialPlcLink")
        Run(Sub(f)
                Dim page As SerialPlcLink = Open(Of SerialPlcLink)(f, "SerialPlcLink")
                SettingUIRun.Find(Of ComboBox)(page, "cmbAreaResponseType").SelectedIndex = 4
                Assert.False(Update(page))
                ' CStr(&H82) is the decimal text "130", the code expected for response area index
                ' 4.
                Assert.Equal(CStr(&H82), Sys("SerialPlcLink", "responseArea"))
            End Sub)
    End Sub

    <Fact>
    Public Sub EthernetPageSavesTheAddressesThroughItsProgressWindowAndRefusesAnAddressOutOfRange()
        UseSampleData()
        ' ioIdent2 carries the Ethernet module, so the UdpNormal page is listed under
        ' Communication.
        DataStore.SystemIni().SetValue("IoModule", "ioIdent2", "UdpNormal")
        Run(Sub(f)
                Dim page As UdpNormal = Open(Of UdpNormal)(f, "UdpNormal")
                Dim ethernet As EthernetSetting = SettingUIRun.Find(Of EthernetSetting)(page, "EthernetSetting1")
                Dim ip1 As FZ_CustomControl.NumericBox = SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(ethernet, "numIP1")
                ip1.Value = 10
                ' The address saved below starts with 10, so after 10 has been entered, the value
                ' 224 must not end up in the first octet.
                ip1.Value = 224
                SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(ethernet, "numIP4").Value = 5
                ' This pairs each octet with its box name by position: 127 goes to
                ' numDestination1, 0 to numDestination2, 0 to numDestination3 and 1 to
                ' numDestination4.
                For Each part In {127, 0, 0, 1}.Select(Function(v, i) New With {.v = v, .n = "numDestination" & (i + 1).ToString()})
                    SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(page, part.n).Value = part.v
                Next
                SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(page, "numPortNumber").Value = 9601
                ' The hook does nothing but record that a SaveProgressForm appeared during Update.
                Dim progress = FZ_PanDA_T.OnShown(Of SaveProgressForm)(Sub(p) Return)
                Assert.False(Update(page))
                Assert.True(progress())
            End Sub)
        Assert.Equal("10.0.0.5", Sys("UdpNormal", "ipAddress"))
        Assert.Equal("127.0.0.1", Sys("UdpNormal", "destIpAddress"))
        Assert.Equal("9601", Sys("UdpNormal", "portNo"))
        ' Without remote operation the update is not left pending, so pendUpdate is "0".
        Assert.Equal("0", Sys("UdpNormal", "pendUpdate"))
        ' An empty section name must not receive an ipAddress key.
        Assert.Null(Sys("", "ipAddress"))
    End Sub

    <Fact>
    Public Sub EthernetPageUnderRemoteOperationAsksForARestartAndLeavesTheUpdatePending()
        UseSampleData()
        DataStore.SystemIni().SetValue("IoModule", "ioIdent2", "TcpNormal")
        ' With RemoteOperation on, Update asks a question (answered Yes below) instead of saving
        ' quietly.
        DataStore.SystemIni().SetValue("SystemInfo", "RemoteOperation", "1")
        Run(Sub(f)
                Dim page As TcpNormal = Open(Of TcpNormal)(f, "TcpNormal")
                SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(page, "numPortNumber").Value = 9700
                TakeLeftoverMessageHooks()
                Assert.True(Update(page, "btnYes"))
            End Sub)
        ' Both values are read from the file on disk: portNo holds the new value, and pendUpdate
        ' "1" marks the update as pending.
        Assert.Equal("9700", FileValue("TcpNormal", "portNo"))
        Assert.Equal("1", FileValue("TcpNormal", "pendUpdate"))
    End Sub

    <Fact>
    Public Sub TcpClientPageWithNoServerYetKeepsTheStoredAddressOfThePort()
        UseSampleData()
        DataStore.SystemIni().SetValue("IoModule", "ioIdent2", "TcpClient")
        DataStore.SystemIni().SetValue("TcpClient", "ipAddress", "10.1.2.3")
        Run(Sub(f)
                Dim page As TcpClient = Open(Of TcpClient)(f, "TcpClient")
                SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(page, "numPortNumber").Value = 9601
                Assert.False(Update(page))
            End Sub)
        Assert.Equal("10.1.2.3", Sys("TcpClient", "ipAddress"))
        Assert.Equal("9601", Sys("TcpClient", "portNo"))
    End Sub

    <Fact>
    Public Sub EthernetPlcLinkSavesTheServerItsAreasAndTheLogSetting()
        UseSampleData()
        DataStore.SystemIni().SetValue("IoModule", "ioIdent2", "TcpPlcLink")
        Run(Sub(f)
                Dim page As TcpPlcLink = Open(Of TcpPlcLink)(f, "TcpPlcLink")
                ' This pairs 127, 0, 0, 1 with numServerIPAddr1 to numServerIPAddr4, in that
                ' order.
                For Each part In {127, 0, 0, 1}.Select(Function(v, i) New With {.v = v, .n = "numServerIPAddr" & (i + 1).ToString()})
                    SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(page, part.n).Value = part.v
                Next
                SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(page, "numPortNumber").Value = 9610
                SettingUIRun.Find(Of ComboBox)(page, "cmbAreaOpeType").SelectedIndex = 5
                SettingUIRun.Find(Of CheckBox)(page, "chkLogEnabled").Checked = True
                Assert.False(Update(page))
            End Sub)
        Assert.Equal("127.0.0.1", Sys("TcpPlcLink", "serverIpAddress"))
        Assert.Equal("9610", Sys("TcpPlcLink", "portNo"))
        ' CStr(&HA0) is "160", the code expected for command area index 5.
        Assert.Equal(CStr(&HA0), Sys("TcpPlcLink", "commandArea"))
        Assert.Equal("1", Sys("TcpPlcLink", "communicationLog"))
        Assert.Equal("0", Sys("TcpPlcLink", "pendUpdate"))
    End Sub

    <Fact>
    Public Sub FieldbusPagesKeepTheTimeoutInTenthsOfASecond()
        UseSampleData()
        ' Each fieldbus ident is placed in ioIdent3 and tested in its own Run; the node to open
        ' has a Tag equal to the ident.
        For Each ident As String In {"EtherCAT", "EtherNetIP", "Profinet"}
            DataStore.SystemIni().SetValue("IoModule", "ioIdent3", ident)
            Run(Sub(f)
                    Dim page As FZ_SysSetFormBase = Open(Of FZ_SysSetFormBase)(f, ident)
                    ' 2.5 seconds on screen must be stored as "25", in tenths of a second.
                    SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(page, "numTimeout").Value = 2.5
                    ' The ident is passed as the assertion message, so a failure names the page.
                    Assert.False(Update(page), ident)
                End Sub)
            Assert.Equal("25", Sys(ident, "timeout"))
        Next
    End Sub

End Class
