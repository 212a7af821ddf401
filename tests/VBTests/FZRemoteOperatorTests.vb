Imports FZPlatform
Imports FZ_RemoteOperator
Imports FZ_PanDA_T = VBTests.FZPanDATests

''' <summary>051 FZ-RemoteOperator: its list of controllers (this machine's, from the SearchRemoteFZ stand-in) and its two settings.</summary>
Public Class FZRemoteOperatorTests

    Private Shared Sub Run(ByVal user As Action(Of ListForm))
        Dim failure As Exception = Nothing
        ' A ListForm is run on its own message loop. The user action runs once the form is shown,
        ' and closing the form ends Application.Run.
        Using f As New ListForm
            ' BeginInvoke runs the action after the Shown handler returns, inside the running
            ' loop.
            AddHandler f.Shown, Sub() f.BeginInvoke(New MethodInvoker(Sub()
                                                                          Try
                                                                              user(f)
                                                                          Catch ex As Exception
                                                                              ' The exception is kept and thrown again after the
                                                                              ' loop has ended, wrapping the original.
                                                                              failure = ex
                                                                          End Try
                                                                          f.Close()
                                                                      End Sub))
            Application.Run(f)
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    <Fact>
    Public Sub NetworkSettingSetsTheAddressOfTheControllerFoundOnceAllThreeAreComplete()
        UseSampleData()
        ' The network settings are written to the TcpNormal section, which the checks below read
        ' back.
        DataStore.SystemIni().SetValue("IoModule", "ioIdent2", "TcpNormal")
        DataStore.Save()
        Run(Sub(f)
                Assert.Equal("127.0.0.1 (Line 0)", SettingUIRun.Find(Of ListBox)(f, "lstController").SelectedItem)
                Dim refused As Boolean
                Dim dlg = FZ_PanDA_T.OnShown(Of NetworkSettingForm)(Sub(d)
                                                                         SettingUIRun.Find(Of IPAddressTextBox)(d, "txtIpAddress").Text = "10.0.0.7"
                                                                         ' A mask of only three parts is incomplete, so the
                                                                         ' first OK is refused and the dialog stays visible.
                                                                         SettingUIRun.Find(Of IPAddressTextBox)(d, "txtSubnetMask").Text = "255.255.0"
                                                                         SettingUIRun.Find(Of IPAddressTextBox)(d, "txtDefaultGateway").Text = "10.0.0.1"
                                                                         SettingUIRun.Find(Of Button)(d, "btnOK").PerformClick()
                                                                         refused = d.Visible
                                                                         ' Once the mask has four parts, the second OK is
                                                                         ' accepted.
                                                                         SettingUIRun.Find(Of IPAddressTextBox)(d, "txtSubnetMask").Text = "255.255.0.0"
                                                                         SettingUIRun.Find(Of Button)(d, "btnOK").PerformClick()
                                                                     End Sub)
                SettingUIRun.Find(Of Button)(f, "btnNetworkSetting").PerformClick()
                Assert.True(dlg())
                Assert.True(refused)
            End Sub)
        ' The values are read back from the system file on disk, not from memory.
        Dim sys As FZPlatform.IniFile = FZPlatform.IniFile.Load(Path.Combine(DataStore.DataFolder(), DataStore.SYSTEM_FILE))
        Assert.Equal("10.0.0.7", sys.GetValue("TcpNormal", "ipAddress", Nothing))
        Assert.Equal("255.255.0.0", sys.GetValue("TcpNormal", "subnetMask", Nothing))
    End Sub

    ''' <summary>SettingForm started on the ini holding stored: the width it shows; then button clicked after the width is set to 800.</summary>
    Private Shared Function Setting(ByVal ini As String, ByVal stored As String, ByVal button As String) As Decimal
        ' The ini holds a single section with the one key, and uses LF line endings.
        File.WriteAllText(ini, "[FZ-RemoteClient]" & vbLf & "dispImageTransferSize=" & stored & vbLf)
        Dim shown As Decimal
        Using f As New SettingForm
            Dim width As NumericUpDown = SettingUIRun.Find(Of NumericUpDown)(f, "numTransSizeX")
            ' The Shown handler records the width the form loaded, sets it to 800, then clicks the
            ' given button.
            AddHandler f.Shown, Sub()
                                    shown = width.Value
                                    width.Value = 800
                                    SettingUIRun.Find(Of Button)(f, button).PerformClick()
                                End Sub
            Application.Run(f)
        End Using
        Return shown
    End Function

    <Fact>
    Public Sub SettingKeepsTheTransferWidthOnOKOnlyAndReadsABadValueAs320()
        Dim ini As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FZ-RemoteOperator.ini")
        Try
            ' "640x480" shows 640, the part before the x. Cancel leaves the file unchanged.
            Assert.Equal(640D, Setting(ini, "640x480", "btnCancel"))
            Assert.Contains("dispImageTransferSize=640x480", File.ReadAllText(ini))
            ' "wide" cannot be read, so the width shows as 320. OK then writes 800 as the width,
            ' followed by "x1".
            Assert.Equal(320D, Setting(ini, "wide", "btnOK"))
            Assert.Contains("dispImageTransferSize=800x1", File.ReadAllText(ini))
        Finally
            ' The ini is deleted even when a check fails, so it cannot affect later runs.
            File.Delete(ini)
        End Try
    End Sub

End Class
