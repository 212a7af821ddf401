Imports FZPlatform
Imports FZ_SystemSetting
Imports FZ_PanDA_T = VBTests.FZPanDATests

''' <summary>105 FZ_SystemSetting: the system settings window on the sample system data, its tree and pages.</summary>
Public Class FZSystemSettingTests

    ''' <summary>Shows the main window as Main does; user acts on it once it is shown, then it is closed.</summary>
    Private Shared Sub Run(ByVal user As Action(Of FZ_SystemSettingForm))
        ' An exception thrown by user on the UI thread is kept here, so that the form still closes
        ' and the message loop ends before the exception is rethrown on the test thread.
        Dim failure As Exception = Nothing
        Using f As New FZ_SystemSettingForm
            ' BeginInvoke queues user to run from the message loop after the Shown handlers
            ' return, so modal dialogs and OnShown hooks work while it runs.
            AddHandler f.Shown, Sub() f.BeginInvoke(New MethodInvoker(Sub()
                                                                          Try
                                                                              user(f)
                                                                          Catch ex As Exception
                                                                              failure = ex
                                                                          End Try
                                                                          ' User code may already have closed and disposed the
                                                                          ' form, for example when a restart prompt is
                                                                          ' accepted; Close is skipped in that case.
                                                                          If Not f.IsDisposed Then f.Close()
                                                                      End Sub))
            ' Application.Run gives the form a message loop of its own, as Main does, and returns
            ' only when the form closes.
            Application.Run(f)
        End Using
        ' A new exception carries the original message and keeps the original as InnerException,
        ' so the test fails with the user code's reason.
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Lists every node of mainTree depth first, each node before its children, so a section always
    ''' comes before its pages.
    ''' </summary>
    Private Shared Function Nodes(ByVal f As FZ_SystemSettingForm) As List(Of TreeNode)
        Dim all As New List(Of TreeNode)
        Dim walk As Action(Of TreeNodeCollection) = Sub(c)
                                                        For Each n As TreeNode In c
                                                            all.Add(n)
                                                            ' The lambda reaches itself through the captured
                                                            ' variable walk, which already holds the lambda by
                                                            ' the time any call runs.
                                                            walk(n.Nodes)
                                                        Next
                                                    End Sub
        walk(SettingUIRun.Find(Of TreeView)(f, "mainTree").Nodes)
        Return all
    End Function

    ''' <summary>A click on the page's node in the tree: the page shown beside it.</summary>
    Private Shared Function Open(Of T As FZ_SysSetFormBase)(ByVal f As FZ_SystemSettingForm, ByVal tag As String) As T
        ' Selecting the node loads its page as a click would; First takes the earliest node in
        ' tree order whose Tag matches, and throws if none does.
        SettingUIRun.Find(Of TreeView)(f, "mainTree").SelectedNode = Nodes(f).First(Function(n) CStr(n.Tag) = tag)
        ' Single requires exactly one page of type T in the panel, so it throws if the previous
        ' page of that type were still there beside it.
        Return SettingUIRun.Find(Of Panel)(f, "pnlSettingForm").Controls.OfType(Of T)().Single()
    End Function

    ''' <summary>The page's Update button; a message it shows is answered with button (Yes, No, OK); the result tells whether one was shown.</summary>
    Private Shared Function Update(ByVal page As FZ_SysSetFormBase, Optional ByVal button As String = "btnOK") As Boolean
        ' The hook is registered before the click because the message is shown modally during the
        ' click; asked() reports whether any message appeared.
        Dim asked = FZ_PanDA_T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, button).PerformClick())
        FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(page, "btnUpdate"))
        Return asked()
    End Function

    ''' <summary>
    ''' Loads the system file from the data folder afresh, so a test sees what was written to disk,
    ''' not DataStore's in-memory values.
    ''' </summary>
    Private Shared Function FileValue(ByVal section As String, ByVal key As String) As String
        Return IniFile.Load(Path.Combine(DataStore.DataFolder(), DataStore.SYSTEM_FILE)).GetValue(section, key, Nothing)
    End Function

    <Fact>
    Public Sub EveryPageOfTheTreeOpensBesideIt()
        UseSampleData()
        Run(Sub(f)
                ' The sections are the children of the first root node, read in tree order.
                Dim sections As List(Of String) = SettingUIRun.Find(Of TreeView)(f, "mainTree").Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToList()
                Assert.Equal({"Startup", "Camera", "Communication", "Other", "User custom"}, sections)
                ' StartupForm is in the panel when the window opens, before any node is selected.
                Assert.IsType(Of StartupForm)(SettingUIRun.Find(Of Panel)(f, "pnlSettingForm").Controls(0))
                ' A page is a leaf with a non-empty Tag; a Nothing Tag compares equal to "" in VB,
                ' so untagged leaves are left out as well; the sample data gives 19 pages.
                Dim pages As List(Of TreeNode) = Nodes(f).Where(Function(n) n.Nodes.Count = 0 AndAlso CStr(n.Tag) <> "").ToList()
                Assert.Equal(19, pages.Count)
                For Each node As TreeNode In pages
                    ' A fresh hook is registered for each node; any message shown while that page
                    ' opens counts as an error, and the hook closes the message.
                    Dim errorShown = FZ_PanDA_T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) m.Close())
                    SettingUIRun.Find(Of TreeView)(f, "mainTree").SelectedNode = node
                    ' DoEvents lets the messages queued by the page load run before the checks.
                    Application.DoEvents()
                    Assert.False(errorShown(), node.Text)
                    ' After each selection exactly one page is in the panel, and it must be
                    ' visible.
                    Assert.True(SettingUIRun.Find(Of Panel)(f, "pnlSettingForm").Controls.OfType(Of FZ_SysSetFormBase)().Single().Visible, node.Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub AnOutsidePageTheIniNamesIsListedAndItsUpdateAsksForARestartThenSavesTheDataFile()
        UseSampleData()
        ' The ini beside the program lists the pages; the test class is appended as
        ' "VBTests.OutsideSettingPage=" with an empty value, and the node is expected under "User
        ' custom".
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
                    ' Answering No to the restart question must leave the data file without the
                    ' OutsidePage value.
                    Assert.True(Update(page, "btnNo"))
                    Assert.Null(FileValue("OutsidePage", "value"))
                    ' Answering Yes closes the window; the short-circuit in the next line keeps
                    ' Visible from being read once the form is disposed.
                    Assert.True(Update(page, "btnYes"))
                    closed = f.IsDisposed OrElse Not f.Visible
                End Sub)
        Finally
            ' The shipped ini is written back even when Run throws, so that later tests see the
            ' original page list.
            File.WriteAllText(ini, shipped)
        End Try
        Assert.True(closed)
        ' The file on disk holds "1", written by OutsideSettingPage.SaveSetting after Yes.
        Assert.Equal("1", FileValue("OutsidePage", "value"))
    End Sub

    <Fact>
    Public Sub StartupRefusesAPlcLinkOnSerialAndEthernetAtOnceAndSavesTheLanguageChosen()
        UseSampleData()
        Run(Sub(f)
                Dim page As StartupForm = Open(Of StartupForm)(f, "StartupForm")
                ' Serial index 2 together with Ethernet index 5 is the pair the page refuses: a
                ' message is shown and ioIdent1 stays "SerialNormal".
                SettingUIRun.Find(Of ComboBox)(page, "cmbModuleSerial").SelectedIndex = 2
                SettingUIRun.Find(Of ComboBox)(page, "cmbModuleEther").SelectedIndex = 5
                Assert.True(Update(page))
                Assert.Equal("SerialNormal", DataStore.SystemIni().GetValue("IoModule", "ioIdent1"))
                ' With Ethernet index 1 the same serial choice is accepted and saved as
                ' "SerialPlcLink", and ioIdent2 becomes "UdpNormal".
                SettingUIRun.Find(Of ComboBox)(page, "cmbModuleEther").SelectedIndex = 1
                ' Language index 1 is saved as "jpn" in Configuration and as "2" in PanDA's
                ' StartupLanguageSet.
                SettingUIRun.Find(Of ComboBox)(page, "cmbLanguage").SelectedIndex = 1
                Assert.False(Update(page))
                Assert.Equal("SerialPlcLink", DataStore.SystemIni().GetValue("IoModule", "ioIdent1"))
                Assert.Equal("UdpNormal", DataStore.SystemIni().GetValue("IoModule", "ioIdent2"))
                Assert.Equal("jpn", DataStore.SystemIni().GetValue("Configuration", "language"))
                Assert.Equal("2", DataStore.SystemIni().GetValue("PanDA", "StartupLanguageSet"))
            End Sub)
    End Sub



    <Fact>
    Public Sub StartupWithNoLanguageStoredSavesItsSettings()
        UseSampleData()
        ' An empty stored language must not stop the page from saving its other settings.
        DataStore.SystemIni().SetValue("Configuration", "language", "")
        Run(Sub(f)
                Dim page As StartupForm = Open(Of StartupForm)(f, "StartupForm")
                SettingUIRun.Find(Of ComboBox)(page, "cmbModuleEther").SelectedIndex = 1
                Assert.False(Update(page))
                Assert.Equal("UdpNormal", DataStore.SystemIni().GetValue("IoModule", "ioIdent2"))
                ' Once the settings are saved, Update stays disabled until the next change.
                Assert.False(SettingUIRun.Find(Of Control)(page, "btnUpdate").Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub CameraPagesShowTheConnectedCamerasAndKeepTheDelaySpeedAndOutputSignal()
        UseSampleData()
        Run(Sub(f)
                Dim connect As CameraConnectForm = Open(Of CameraConnectForm)(f, "CameraConnectForm")
                ' The label texts come from the cameras listed in the sample data.
                Assert.Equal("Monochrome 0.3M", SettingUIRun.Find(Of Label)(connect, "lblConnect0").Text)
                Assert.Equal("Color 2M", SettingUIRun.Find(Of Label)(connect, "lblConnect1").Text)
                Dim delay As CameraSettingForm = Open(Of CameraSettingForm)(f, "CameraSetting")
                Dim cameras As ListView = SettingUIRun.Find(Of ListView)(delay, "listCamera")
                ' Item 1 is both focused and selected, so the delay and speed are saved under the
                ' keys ending in 1.
                cameras.Items(1).Focused = True
                cameras.Items(1).Selected = True
                SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(delay, "numCount").Value = 10
                SettingUIRun.Find(Of ComboBox)(delay, "cmbSpeed").SelectedIndex = 1
                Assert.False(Update(delay))
                ' A count of 10 is stored as cameraDelay1 "10", and speed index 1 as transferRate1
                ' "2".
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
        ' With FS_SYSTEM_CAMTYPE "2" the CameraSetting node opens the IEEE1394 page; ID0 is preset
        ' to 5 so the later save of camera 0 can be checked.
        DataStore.SystemIni().SetValue("SystemInfo", "FS_SYSTEM_CAMTYPE", "2")
        DataStore.SystemIni().SetValue("CameraConnect", "ID0", "5")
        Run(Sub(f)
                Dim ieee As CameraSettingIEEE1394Form = Open(Of CameraSettingIEEE1394Form)(f, "CameraSetting")
                ' "1a" must be refused: a message is shown and cameraID is not set to "1a".
                SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(ieee, "skbCameraID1").TextString = "1a"
                Assert.True(Update(ieee))
                Assert.NotEqual("1a", DataStore.SystemIni().GetValue("CameraIEEE13941", "cameraID"))
                ' The detail dialog for camera 0 takes the first entry of its ID list and closes
                ' with OK.
                Dim pick = FZ_PanDA_T.OnShown(Of CameraSettingIEEE1394DetailForm)(Sub(d)
                                                                                       SettingUIRun.Find(Of ListBox)(d, "lstCameraID").SelectedIndex = 0
                                                                                       SettingUIRun.Find(Of Button)(d, "btnOK").PerformClick()
                                                                                   End Sub)
                FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(ieee, "btnSelectList0"))
                Assert.True(pick())
                SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(ieee, "skbCameraID1").TextString = "7"
                Assert.False(Update(ieee))
                ' Camera 0 keeps "5" after the list pick and the save.
                Assert.Equal("5", DataStore.SystemIni().GetValue("CameraIEEE13940", "cameraID"))
                ' An analog camera: its Others type has the detail dialog.
                Open(Of CameraConnectForm)(f, "CameraConnectForm")
                DataStore.SystemIni().SetValue("SystemInfo", "FS_SYSTEM_CAMTYPE", "1")
                Dim analog As CameraSettingAnalogForm = Open(Of CameraSettingAnalogForm)(f, "CameraSetting")
                SettingUIRun.Find(Of ComboBox)(analog, "cmbCameraType0").SelectedIndex = 5
                Dim detail = FZ_PanDA_T.OnShown(Of CameraSettingDetailForm)(Sub(d) FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(d, "btnOK")))
                ' btnSet0 opens the detail dialog for camera 0, and the hook closes it with OK.
                FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(analog, "btnSet0"))
                Assert.True(detail())
                Assert.False(Update(analog))
                ' Type index 5 is stored as cameraType "5".
                Assert.Equal("5", DataStore.SystemIni().GetValue("CameraAnalog0", "cameraType"))
            End Sub)
    End Sub


    <Fact>
    Public Sub EncoderTriggerRefusesAPositionBeyondTheResolution()
        UseSampleData()
        Run(Sub(f)
                Dim page As SetEncoderDataForm = Open(Of SetEncoderDataForm)(f, "SetEncoderDataForm")
                ' A click, unlike setting Checked, runs the checkbox's click handling as a user
                ' would.
                FZ_PanDA_T.Click(SettingUIRun.Find(Of CheckBox)(page, "chkE0IsUseEncoderTrigger"))
                SettingUIRun.Find(Of ComboBox)(page, "cmbE0TriggerPattern").SelectedIndex = 0
                SettingUIRun.Find(Of ComboBox)(page, "cmbE0StartTiming").SelectedIndex = 0
                SettingUIRun.Find(Of ComboBox)(page, "cmbE0ResetTiming").SelectedIndex = 1
                ' A trigger position of 200 beyond a resolution of 100 is refused and
                ' encoderEnabled is not set; a position equal to the resolution, 100, is then
                ' accepted.
                SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(page, "nbE0Resolution").Value = 100
                SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(page, "nbE0TriggerA0").Value = 200
                Assert.True(Update(page))
                Assert.NotEqual("1", DataStore.SystemIni().GetValue("Trigger", "encoderEnabled"))
                SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(page, "nbE0TriggerA0").Value = 100
                Assert.False(Update(page))
                Assert.Equal("1", DataStore.SystemIni().GetValue("Trigger", "encoderEnabled"))
            End Sub)
    End Sub

    <Fact>
    Public Sub EncoderTriggerTurnedOnCountsAtLeastOnePulse()
        UseSampleData()
        Run(Sub(f)
                Dim page As SetEncoderDataForm = Open(Of SetEncoderDataForm)(f, "SetEncoderDataForm")
                FZ_PanDA_T.Click(SettingUIRun.Find(Of CheckBox)(page, "chkE0IsUseEncoderTrigger"))
                ' Turning the trigger on sets A0 to 1, which is saved as encoderTriggerCountA "1"
                ' without further input.
                Assert.Equal(1.0, SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(page, "nbE0TriggerA0").Value)
                Assert.False(Update(page))
                Assert.Equal("1", DataStore.SystemIni().GetValue("Trigger", "encoderTriggerCountA"))
            End Sub)
    End Sub

    <Fact>
    Public Sub NetworkDriveEditRefusesASlashAndTheDriveIsSaved()
        UseSampleData()
        Run(Sub(f)
                Dim page As NetworkDriveSetting = Open(Of NetworkDriveSetting)(f, "NetworkDriveSetting")
                ' The first folder row is selected so that btnEditFolder has an entry to edit.
                SettingUIRun.Find(Of ListView)(page, "listFolder").Items(0).Selected = True
                Dim refused As Boolean
                ' Inside the edit dialog a forward-slash folder is tried first and its error
                ' message is closed; then a backslash path is entered and accepted.
                Dim edit = FZ_PanDA_T.OnShown(Of NetworkDriveEditDlg)(Sub(d)
                                                                          Dim folder As FZ_CustomControl.SoftKeyboard2 = SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(d, "txtShareFolder")
                                                                          folder.TextString = "server/share"
                                                                          Dim err = FZ_PanDA_T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) m.Close())
                                                                          FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(d, "btnOK"))
                                                                          ' The refusal counts only if the message appeared
                                                                          ' and the dialog stayed open.
                                                                          refused = err() AndAlso d.Visible
                                                                          folder.TextString = "\\server\share"
                                                                          FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(d, "btnOK"))
                                                                      End Sub)
                FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(page, "btnEditFolder"))
                Assert.True(edit())
                Assert.True(refused)
                Assert.False(Update(page))
                ' Contains is used because Drive0 may hold more than the share path.
                Assert.Contains("\\server\share", DataStore.SystemIni().GetValue("NetworkDrive", "Drive0"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ThePasswordPageAppearsWhereAPasswordIsSetAndTakesOnlyAConfirmedOne()
        UseSampleData()
        ' With no operator password stored, the tree has no PasswordSettingForm node.
        Run(Sub(f) Assert.DoesNotContain(Nodes(f), Function(n) CStr(n.Tag) = "PasswordSettingForm"))
        ' Once a password is stored, the next Run builds a tree that does include the page.
        DataStore.SystemIni().SetValue("PanDA", "passwordOperator", "old")
        Run(Sub(f)
                Dim page As PasswordSettingForm = Open(Of PasswordSettingForm)(f, "PasswordSettingForm")
                ' "other" fails to match the new password "new" and must be refused; "new" matches
                ' and must be taken.
                For Each confirm As String In {"other", "new"}
                    Dim refused As Boolean
                    Dim input = FZ_PanDA_T.OnShown(Of PasswordInputForm)(Sub(d)
                                                                             SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(d, "skbNewPassword").TextString = "new"
                                                                             SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(d, "skbConfirmPassword").TextString = confirm
                                                                             Dim err = FZ_PanDA_T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) m.Close())
                                                                             FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(d, "btnOK"))
                                                                             refused = err()
                                                                             ' After a refusal the dialog is still open, so
                                                                             ' Cancel closes it.
                                                                             If d.Visible Then FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(d, "btnCancel"))
                                                                         End Sub)
                    FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(page, "btnInputPasswordOpe"))
                    Assert.True(input())
                    ' A refusal is expected exactly when the confirmation differs from "new".
                    Assert.Equal(confirm = "other", refused)
                Next
                Assert.False(Update(page))
                Assert.Equal("new", DataStore.SystemIni().GetValue("PanDA", "passwordOperator"))
            End Sub)
    End Sub

    <Fact>
    Public Sub PasswordChangeStoresNoPlainPasswordAndTakesItAsTheOldOneNextTime()
        UseSampleData()
        ' The first pass sets "secret" with an empty old password; the second uses "secret" as the
        ' old password, so the value stored by the first pass must be accepted.
        For Each pair As String() In {New String() {"", "secret"}, New String() {"secret", "next"}}
            Dim old As String = pair(0), typed As String = pair(1)
            Using d As New PasswordChangeForm
                Dim shown = FZ_PanDA_T.OnShown(Of PasswordChangeForm)(Sub(f)
                                                                          SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(f, "skbOldPassword").TextString = old
                                                                          SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(f, "skbNewPassword").TextString = typed
                                                                          Dim msg = FZ_PanDA_T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) m.Close())
                                                                          FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
                                                                          ' OK shows a message in both passes; the hook closes
                                                                          ' it.
                                                                          Assert.True(msg())
                                                                          ' The form is closed here only if OK did not already
                                                                          ' close it.
                                                                          If f.Visible Then f.Close()
                                                                      End Sub)
                Assert.Equal(DialogResult.OK, d.ShowDialog())
                Assert.True(shown())
            End Using
            Dim stored As String = DataStore.SystemIni().GetValue("PanDA", "passwordStringTemp")
            ' The stored value must neither equal the typed password nor contain it.
            Assert.NotEqual(typed, stored)
            Assert.DoesNotContain(typed, stored)
        Next
    End Sub

    <Fact>
    Public Sub LoggingRefusesAPrefixWithAFileNameCharacter()
        UseSampleData()
        Run(Sub(f)
                Dim page As LoggingSettingForm = Open(Of LoggingSettingForm)(f, "LoggingSettingForm")
                Dim prefix As FZ_CustomControl.SoftKeyboard2 = SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(page, "skbImagePrefix")
                ' A colon is refused as it is typed, and the box ends up empty.
                prefix.TextString = "A:B"
                Assert.Equal("", prefix.TextString)
                prefix.TextString = "AB"
                Assert.False(Update(page))
                Assert.Equal("AB", DataStore.SystemIni().GetValue("Logging", "imageLoggingHeader"))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheOtherPagesSaveTheirSettings()
        UseSampleData()
        Run(Sub(f)
                Dim fan As FanControlForm = Open(Of FanControlForm)(f, "FanControlForm")
                SettingUIRun.Find(Of RadioButton)(fan, "rdoFanRotateHigh").Checked = True
                ' The Update results are not checked here; the stored values are checked all
                ' together after Run.
                Update(fan)
                Dim stepInput As STEPSettingForm = Open(Of STEPSettingForm)(f, "STEPSettingForm")
                SettingUIRun.Find(Of ComboBox)(stepInput, "cmbDigitalFilter").SelectedIndex = 4
                Update(stepInput)
                Dim measure As MeasureSettingForm = Open(Of MeasureSettingForm)(f, "MeasureSettingForm")
                SettingUIRun.Find(Of RadioButton)(measure, "rbtErrorOFF").Checked = True
                Update(measure)
                Dim capture As CaptureSettingForm = Open(Of CaptureSettingForm)(f, "CaptureSettingForm")
                SettingUIRun.Find(Of FZ_CustomControl.FolderBrowser)(capture, "fldCapturePath").FolderName = "Capture"
                Update(capture)
                Dim oplog As OperationLoggingSettingForm = Open(Of OperationLoggingSettingForm)(f, "OperationLoggingSettingForm")
                SettingUIRun.Find(Of CheckBox)(oplog, "chkStartedBoot").Checked = True
                Update(oplog)
                Dim keyboard As ScreenKeyboardSettingForm = Open(Of ScreenKeyboardSettingForm)(f, "ScreenKeyboardSettingForm")
                SettingUIRun.Find(Of RadioButton)(keyboard, "rdoHideOnScreenKeyboardAlways").Checked = True
                Update(keyboard)
                Dim macro As MacroSettingForm = Open(Of MacroSettingForm)(f, "MacroSettingForm")
                SettingUIRun.Find(Of ComboBox)(macro, "cmbCharacterCode").SelectedIndex = 1
                Update(macro)
                Dim errors As ErrorSettingForm = Open(Of ErrorSettingForm)(f, "ErrorSettingForm")
                SettingUIRun.Find(Of RadioButton)(errors, "rdoOff").Checked = True
                Update(errors)
            End Sub)
        Dim sys As IniFile = DataStore.SystemIni()
        Assert.Equal("1", sys.GetValue("Measure", "fanControl"))
        ' Filter index 4 is stored as "30"; character code index 1 as "65001", the UTF-8 code
        ' page; rdoOff makes ErrorProc key "3" start with "0,".
        Assert.Equal("30", sys.GetValue("Trigger", "digitalFilter"))
        Assert.Equal("0", sys.GetValue("Measure", "stepError"))
        Assert.Equal("Capture", sys.GetValue("Measure", "captureDirectory"))
        Assert.Equal("1", sys.GetValue("OperationLog", "autoEnabled"))
        Assert.Equal("2", sys.GetValue("PanDA", "ScreenKeyboard"))
        Assert.Equal("65001", sys.GetValue("Macro", "codePage"))
        Assert.StartsWith("0,", sys.GetValue("ErrorProc", "3"))
    End Sub

    <Fact>
    Public Sub TheControllerClockIsSetToTheTimeChosen()
        UseSampleData()
        Run(Sub(f)
                Dim page As DateTimeSettingForm = Open(Of DateTimeSettingForm)(f, "DateTimeSettingForm")
                SettingUIRun.Find(Of RadioButton)(page, "rdoSetSpecified").Checked = True
                SettingUIRun.Find(Of DateTimePicker)(page, "dtpSpecifiedDate").Value = New Date(2030, 1, 2)
                FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(page, "btnDateTimeSetting"))
                ' GetTime fills st from the controller clock; only the date is compared, because
                ' the time of day moves on between setting and reading.
                Dim st As FZ_FormBase.FZ_FormBase.SystemTime
                FZ_FormBase.FZ_FormBase.GetTime(FZ_FormBase.FZ_FormBase.TimeKind.ControllerTime, st)
                Assert.Equal(New Date(2030, 1, 2), New Date(st.Year, st.Month, st.Day))
            End Sub)
    End Sub


    <Fact>
    Public Sub StartupRefusesTwoLayoutsOfTheCoexistenceTypeAndSetsAndClearsTheSplashImage()
        UseSampleData()
        ' Both layout types are preset to -3; choosing index 2 in cmbLayout while cmbLayout_Remote
        ' is 1 must show a message and put the combo back to index 0.
        DataStore.SystemIni().SetValue("PanDA", "Layout1_Type", "-3")
        DataStore.SystemIni().SetValue("PanDA", "Layout2_Type", "-3")
        Using b As New Drawing.Bitmap(4, 4)
            ' A 4×4 bitmap is saved in the data folder for the file explorer to list as
            ' splash.bmp.
            b.Save(Path.Combine(DataStore.DataFolder(), "splash.bmp"), Drawing.Imaging.ImageFormat.Bmp)
        End Using
        ' The splash image is expected at CommonData\FZ-Splash.bmp in the data folder.
        Dim splash As String = Path.Combine(DataStore.DataFolder(), "CommonData", "FZ-Splash.bmp")
        Run(Sub(f)
                Dim page As StartupForm = Open(Of StartupForm)(f, "StartupForm")
                SettingUIRun.Find(Of ComboBox)(page, "cmbLayout_Remote").SelectedIndex = 1
                Dim local As ComboBox = SettingUIRun.Find(Of ComboBox)(page, "cmbLayout")
                Dim refused = FZ_PanDA_T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) m.Close())
                local.SelectedIndex = 2
                Assert.True(refused())
                Assert.Equal(0, local.SelectedIndex)
                Dim pick = FZ_PanDA_T.OnShown(Of FZ_CustomControl.FileExplorer)(Sub(d)
                                                                                    SettingUIRun.Find(Of ListBox)(d, "lstEntries").SelectedItem = "splash.bmp"
                                                                                    SettingUIRun.Find(Of Button)(d, "btnOK").PerformClick()
                                                                                End Sub)
                Dim done = FZ_PanDA_T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, "btnOK").PerformClick())
                FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(page, "btnSplashImageSet"))
                ' Both the file pick and the completion message must appear for the image to count
                ' as set.
                Assert.True(pick() AndAlso done())
                Assert.True(File.Exists(splash))
                ' Clearing asks a question; Yes must delete the splash file.
                Dim clear = FZ_PanDA_T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, "btnYes").PerformClick())
                FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(page, "btnSplashImageClear"))
                Assert.True(clear())
                Assert.False(File.Exists(splash))
            End Sub)
    End Sub

    <Fact>
    Public Sub LeavingAChangedPageAsksWhetherToApplyIt()
        UseSampleData()
        Run(Sub(f)
                Dim fan As FanControlForm = Open(Of FanControlForm)(f, "FanControlForm")
                SettingUIRun.Find(Of RadioButton)(fan, "rdoFanRotateHigh").Checked = True
                ' Cancel keeps the fan page open; No leaves it without applying the change, so
                ' fanControl stays "0" after both answers.
                For Each answer As String In {"btnCancel", "btnNo"}
                    Dim asked = FZ_PanDA_T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, answer).PerformClick())
                    SettingUIRun.Find(Of TreeView)(f, "mainTree").SelectedNode = Nodes(f).First(Function(n) CStr(n.Tag) = "STEPSettingForm")
                    Assert.True(asked())
                    Assert.Equal(answer = "btnCancel", fan.Visible)
                Next
                Assert.Equal("0", DataStore.SystemIni().GetValue("Measure", "fanControl"))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheProgramWritesTheSystemDataItsPagesUpdatedAtItsEnd()
        UseSampleData()
        Dim done As Boolean = False
        ' Main runs its own message loop, so the steps are started from Application.Idle; done
        ' makes them run once, because Idle fires repeatedly, and only after the window is
        ' visible.
        Dim act As EventHandler = Sub(sender, e)
                                      Dim f As FZ_SystemSettingForm = Application.OpenForms.OfType(Of FZ_SystemSettingForm)().FirstOrDefault()
                                      If done OrElse f Is Nothing OrElse Not f.Visible Then Return
                                      done = True
                                      f.BeginInvoke(New MethodInvoker(Sub()
                                                                          Dim fan As FanControlForm = Open(Of FanControlForm)(f, "FanControlForm")
                                                                          SettingUIRun.Find(Of RadioButton)(fan, "rdoFanRotateHigh").Checked = True
                                                                          Update(fan)
                                                                          f.Close()
                                                                      End Sub))
                                  End Sub
        AddHandler Application.Idle, act
        Try
            FZ_SystemSetting.Main.Main()
        Finally
            ' The Idle handler is removed even if Main throws, so it cannot act in later tests.
            RemoveHandler Application.Idle, act
        End Try
        ' The value is read from disk: Main must write the updated system data out when the window
        ' closes.
        Assert.Equal("1", FileValue("Measure", "fanControl"))
    End Sub

End Class

''' <summary>An outside settings page as a plug-in DLL beside the program holds it (here VBTests.dll): it needs a restart.</summary>
Public Class OutsideSettingPage
    Inherits FZ_SystemSetting.FZ_SysSetFormBase

    Public Sub New()
        ' mustRestart makes the page's Update ask whether to restart; the page name becomes the
        ' node text "Outside page".
        mustRestart = True
        _pageName = "Outside page"
    End Sub

    Public Overrides Sub SaveSetting()
        ' The value is written to the system data before the base save, and it reaches the file
        ' only after the restart question is answered Yes.
        FZ_FormBase.FZ_FormBase.SetSystemData("OutsidePage", "value", "1")
        MyBase.SaveSetting()
    End Sub

End Class
