Imports FZPlatform
Imports FZ_SystemSetting
Imports FZ_PanDA_T = VBTests.FZPanDATests

''' <summary>105 FZ_SystemSetting: the system settings window on the sample system data, its tree and pages.</summary>
Public Class FZSystemSettingTests

    ''' <summary>Shows the main window as Main does; user acts on it once it is shown, then it is closed.</summary>
    Private Shared Sub Run(ByVal user As Action(Of FZ_SystemSettingForm))
        Dim failure As Exception = Nothing
        Using f As New FZ_SystemSettingForm
            AddHandler f.Shown, Sub() f.BeginInvoke(New MethodInvoker(Sub()
                                                                          Try
                                                                              user(f)
                                                                          Catch ex As Exception
                                                                              failure = ex
                                                                          End Try
                                                                          If Not f.IsDisposed Then f.Close()
                                                                      End Sub))
            Application.Run(f)
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Shared Function Nodes(ByVal f As FZ_SystemSettingForm) As List(Of TreeNode)
        Dim all As New List(Of TreeNode)
        Dim walk As Action(Of TreeNodeCollection) = Sub(c)
                                                        For Each n As TreeNode In c
                                                            all.Add(n)
                                                            walk(n.Nodes)
                                                        Next
                                                    End Sub
        walk(SettingUIRun.Find(Of TreeView)(f, "mainTree").Nodes)
        Return all
    End Function

    ''' <summary>A click on the page's node in the tree: the page shown beside it.</summary>
    Private Shared Function Open(Of T As FZ_SysSetFormBase)(ByVal f As FZ_SystemSettingForm, ByVal tag As String) As T
        SettingUIRun.Find(Of TreeView)(f, "mainTree").SelectedNode = Nodes(f).First(Function(n) CStr(n.Tag) = tag)
        Return SettingUIRun.Find(Of Panel)(f, "pnlSettingForm").Controls.OfType(Of T)().Single()
    End Function

    ''' <summary>The page's Update button; a message it shows is answered with button (Yes, No, OK); the result tells whether one was shown.</summary>
    Private Shared Function Update(ByVal page As FZ_SysSetFormBase, Optional ByVal button As String = "btnOK") As Boolean
        Dim asked = FZ_PanDA_T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, button).PerformClick())
        FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(page, "btnUpdate"))
        Return asked()
    End Function

    Private Shared Function FileValue(ByVal section As String, ByVal key As String) As String
        Return IniFile.Load(Path.Combine(DataStore.DataFolder(), DataStore.SYSTEM_FILE)).GetValue(section, key, Nothing)
    End Function

    <Fact>
    Public Sub EveryPageOfTheTreeOpensBesideIt()
        UseSampleData()
        Run(Sub(f)
                Dim sections As List(Of String) = SettingUIRun.Find(Of TreeView)(f, "mainTree").Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToList()
                Assert.Equal({"Startup", "Camera", "Communication", "Other", "User custom"}, sections)
                Assert.IsType(Of StartupForm)(SettingUIRun.Find(Of Panel)(f, "pnlSettingForm").Controls(0))
                Dim pages As List(Of TreeNode) = Nodes(f).Where(Function(n) n.Nodes.Count = 0 AndAlso CStr(n.Tag) <> "").ToList()
                Assert.Equal(17, pages.Count)
                For Each node As TreeNode In pages
                    Dim errorShown = FZ_PanDA_T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) m.Close())
                    SettingUIRun.Find(Of TreeView)(f, "mainTree").SelectedNode = node
                    Application.DoEvents()
                    Assert.False(errorShown(), node.Text)
                    Assert.True(SettingUIRun.Find(Of Panel)(f, "pnlSettingForm").Controls.OfType(Of FZ_SysSetFormBase)().Single().Visible, node.Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub AnOutsidePageTheIniNamesIsListedAndItsUpdateAsksForARestartThenSavesTheDataFile()
        UseSampleData()
        Dim ini As String = Path.Combine(DataStore.ProgramFolder(), FZ_SystemSettingForm.INI_FILE_NAME)
        Dim shipped As String = File.ReadAllText(ini)
        File.WriteAllText(ini, shipped & "VBTests.OutsideSettingPage=" & vbLf)
        Dim closed As Boolean = False
        Try
            Run(Sub(f)
                    Dim node As TreeNode = Nodes(f).Single(Function(n) CStr(n.Tag) = "VBTests.OutsideSettingPage")
                    Assert.Equal("User custom", node.Parent.Text)
                    Assert.Equal("Outside page", node.Text)
                    Dim page As OutsideSettingPage = Open(Of OutsideSettingPage)(f, "VBTests.OutsideSettingPage")
                    Assert.True(Update(page, "btnNo"))
                    Assert.Null(FileValue("OutsidePage", "value"))
                    Assert.True(Update(page, "btnYes"))
                    closed = f.IsDisposed OrElse Not f.Visible
                End Sub)
        Finally
            File.WriteAllText(ini, shipped)
        End Try
        Assert.True(closed)
        Assert.Equal("1", FileValue("OutsidePage", "value"))
    End Sub

    <Fact>
    Public Sub StartupRefusesAPlcLinkOnSerialAndEthernetAtOnceAndSavesTheLanguageChosen()
        UseSampleData()
        Run(Sub(f)
                Dim page As StartupForm = Open(Of StartupForm)(f, "StartupForm")
                SettingUIRun.Find(Of ComboBox)(page, "cmbModuleSerial").SelectedIndex = 2
                SettingUIRun.Find(Of ComboBox)(page, "cmbModuleEther").SelectedIndex = 5
                Assert.True(Update(page))
                Assert.Equal("SerialNormal", DataStore.SystemIni().GetValue("IoModule", "ioIdent1"))
                SettingUIRun.Find(Of ComboBox)(page, "cmbModuleEther").SelectedIndex = 1
                SettingUIRun.Find(Of ComboBox)(page, "cmbLanguage").SelectedIndex = 1
                Assert.False(Update(page))
                Assert.Equal("SerialPlcLink", DataStore.SystemIni().GetValue("IoModule", "ioIdent1"))
                Assert.Equal("UdpNormal", DataStore.SystemIni().GetValue("IoModule", "ioIdent2"))
                Assert.Equal("jpn", DataStore.SystemIni().GetValue("Configuration", "language"))
                Assert.Equal("2", DataStore.SystemIni().GetValue("PanDA", "StartupLanguageSet"))
            End Sub)
    End Sub



    <Fact>
    Public Sub CameraPagesShowTheConnectedCamerasAndKeepTheDelaySpeedAndOutputSignal()
        UseSampleData()
        Run(Sub(f)
                Dim connect As CameraConnectForm = Open(Of CameraConnectForm)(f, "CameraConnectForm")
                Assert.Equal("Monochrome 0.3M", SettingUIRun.Find(Of Label)(connect, "lblConnect0").Text)
                Assert.Equal("Color 2M", SettingUIRun.Find(Of Label)(connect, "lblConnect1").Text)
                Dim delay As CameraSettingForm = Open(Of CameraSettingForm)(f, "CameraSetting")
                Dim cameras As ListView = SettingUIRun.Find(Of ListView)(delay, "listCamera")
                cameras.Items(1).Focused = True
                cameras.Items(1).Selected = True
                SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(delay, "numCount").Value = 10
                SettingUIRun.Find(Of ComboBox)(delay, "cmbSpeed").SelectedIndex = 1
                Assert.False(Update(delay))
                Assert.Equal("10", DataStore.SystemIni().GetValue("CameraControl", "cameraDelay1"))
                Assert.Equal("2", DataStore.SystemIni().GetValue("CameraControl", "transferRate1"))
                Dim signal As CameraOutSignalSettingForm = Open(Of CameraOutSignalSettingForm)(f, "CameraOutSignalSettingForm")
                SettingUIRun.Find(Of ComboBox)(signal, "cmbOutputSignal").SelectedIndex = 1
                Assert.False(Update(signal))
                Assert.Equal("1", DataStore.SystemIni().GetValue("CameraControl", "timingSignal"))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheCameraSettingNodeOpensThePageOfTheCameraTypeWhichChecksItsValues()
        UseSampleData()
        DataStore.SystemIni().SetValue("SystemInfo", "FS_SYSTEM_CAMTYPE", "2")
        DataStore.SystemIni().SetValue("CameraConnect", "ID0", "5")
        Run(Sub(f)
                Dim ieee As CameraSettingIEEE1394Form = Open(Of CameraSettingIEEE1394Form)(f, "CameraSetting")
                SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(ieee, "skbCameraID1").TextString = "1a"
                Assert.True(Update(ieee))
                Assert.NotEqual("1a", DataStore.SystemIni().GetValue("CameraIEEE13941", "cameraID"))
                Dim pick = FZ_PanDA_T.OnShown(Of CameraSettingIEEE1394DetailForm)(Sub(d)
                                                                                       SettingUIRun.Find(Of ListBox)(d, "lstCameraID").SelectedIndex = 0
                                                                                       SettingUIRun.Find(Of Button)(d, "btnOK").PerformClick()
                                                                                   End Sub)
                FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(ieee, "btnSelectList0"))
                Assert.True(pick())
                SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(ieee, "skbCameraID1").TextString = "7"
                Assert.False(Update(ieee))
                Assert.Equal("5", DataStore.SystemIni().GetValue("CameraIEEE13940", "cameraID"))
                ' An analog camera: its Others type has the detail dialog.
                Open(Of CameraConnectForm)(f, "CameraConnectForm")
                DataStore.SystemIni().SetValue("SystemInfo", "FS_SYSTEM_CAMTYPE", "1")
                Dim analog As CameraSettingAnalogForm = Open(Of CameraSettingAnalogForm)(f, "CameraSetting")
                SettingUIRun.Find(Of ComboBox)(analog, "cmbCameraType0").SelectedIndex = 5
                Dim detail = FZ_PanDA_T.OnShown(Of CameraSettingDetailForm)(Sub(d) FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(d, "btnOK")))
                FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(analog, "btnSet0"))
                Assert.True(detail())
                Assert.False(Update(analog))
                Assert.Equal("5", DataStore.SystemIni().GetValue("CameraAnalog0", "cameraType"))
            End Sub)
    End Sub

End Class

''' <summary>An outside settings page as a plug-in DLL beside the program holds it (here VBTests.dll): it needs a restart.</summary>
Public Class OutsideSettingPage
    Inherits FZ_SystemSetting.FZ_SysSetFormBase

    Public Sub New()
        mustRestart = True
        _pageName = "Outside page"
    End Sub

    Public Overrides Sub SaveSetting()
        FZ_FormBase.FZ_FormBase.SetSystemData("OutsidePage", "value", "1")
        MyBase.SaveSetting()
    End Sub

End Class
