''' <summary>087 FZ-SceneMacro as its Main runs it, over the scene macro of the platform stand-in (scene0.mcr of the data folder).</summary>
Public Class FZSceneMacroTests

    Private Shared Sub Main()
        GetType(FZ_SceneMacro.Security).Assembly.GetType("FZ_SceneMacro.Program").GetMethod("Main", Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, {New String() {}})
    End Sub

    Private Shared Function OnEditor(ByVal user As Action(Of FZ_MacroUISupport.FunctionInputForm)) As Boolean
        Using waiter = SettingUIRun.OnDialog(Of FZ_MacroUISupport.FunctionInputForm)(user)
            Main()
            Return waiter.Shown
        End Using
    End Function

    Private Shared Sub SetUp(ByVal file As String, ByVal section As String, ByVal key As String, ByVal value As String)
        Dim ini As FZPlatform.IniFile = FZPlatform.IniFile.Load(file)
        ini.SetValue(section, key, value)
        ini.Save(file)
        FZPlatform.DataStore.Reload()
    End Sub

    <Fact>
    Public Sub OkEnablesAndStoresTheSceneMacroAndTheNextStartEditsIt()
        Dim folder As String = UseSampleData()
        ' The macro is stored as disabled first, so only the OK path below can turn it on; the
        ' check after OK expects "1" where "0" was written here.
        SetUp(FZPlatform.DataStore.SceneFile(0), "Scene", "macroEnabled", "0")
        ' The template is read from the test's base directory, and the first start must show it
        ' unchanged in txtCode because no scene0.mcr has been stored yet.
        Dim template As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FZ-SceneMacroTemplate.mcr"))
        ' The three macro lines are joined with CRLF, and the file check after OK compares the
        ' whole text, so the saved file must keep these exact line breaks.
        Dim code As String = "*MEASUREPROC" & vbCrLf & "    Print ""scene""" & vbCrLf & "Return"
        Assert.True(OnEditor(
            Sub(f)
                Assert.Equal(template, SettingUIRun.Find(Of TextBox)(f, "txtCode").Text)
                SettingUIRun.Find(Of TextBox)(f, "txtCode").Text = code
                SettingUIRun.Find(Of CheckBox)(f, "chkMacroEnabled").Checked = True
                FZPanDATests.Click(SettingUIRun.Find(Of Button)(f, "btnOK"))
            End Sub))
        Assert.Equal(code, File.ReadAllText(Path.Combine(folder, "scene0.mcr")))
        Assert.Equal("1", FZPlatform.IniFile.Load(FZPlatform.DataStore.SceneFile(0)).GetValue("Scene", "macroEnabled"))
        ' After OK, no file whose name matches $$*SceneMacroCode* may be left in the base
        ' directory.
        Assert.Empty(Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "$$*SceneMacroCode*"))
        ' Started again, it edits the stored macro; Template shows the template, and Cancel puts the stored one back.
        Assert.True(OnEditor(
            Sub(f)
                Assert.Equal(code, SettingUIRun.Find(Of TextBox)(f, "txtCode").Text)
                Assert.True(f.MacroEnabled)
                FZPanDATests.Click(SettingUIRun.Find(Of Button)(f, "btnTemplate"))
                Assert.Equal(template, SettingUIRun.Find(Of TextBox)(f, "txtCode").Text)
                f.SaveCheck = False
                FZPanDATests.Click(SettingUIRun.Find(Of Button)(f, "btnCancel"))
            End Sub))
        ' Pressing Template and then Cancel must leave scene0.mcr holding the macro saved by the
        ' first run, not the template.
        Assert.Equal(code, File.ReadAllText(Path.Combine(folder, "scene0.mcr")))
    End Sub

    <Fact>
    Public Sub OkWithEnabledUntickedTurnsTheSceneMacroOff()
        UseSampleData()
        ' The macro is stored as enabled, so the form opens with MacroEnabled true and the test
        ' has something to untick.
        SetUp(FZPlatform.DataStore.SceneFile(0), "Scene", "macroEnabled", "1")
        Assert.True(OnEditor(
            Sub(f)
                Assert.True(f.MacroEnabled)
                SettingUIRun.Find(Of CheckBox)(f, "chkMacroEnabled").Checked = False
                FZPanDATests.Click(SettingUIRun.Find(Of Button)(f, "btnOK"))
            End Sub))
        Assert.Equal("0", FZPlatform.IniFile.Load(FZPlatform.DataStore.SceneFile(0)).GetValue("Scene", "macroEnabled"))
    End Sub

    <Fact>
    Public Sub RefusesRemoteOperationAndACancelledLogin()
        Dim folder As String = UseSampleData()
        ' An AccessControl entry keyed \\FZ-SceneMacro is written to system.ini so that the start
        ' asks for a login; the hook registered next cancels that login.
        SetUp(Path.Combine(folder, "system.ini"), "AccessControl", "\\FZ-SceneMacro", "1")
        Using login = SettingUIRun.OnDialog(Of FZ_CustomControl.LoginDialog)(Sub(d) FZPanDATests.Click(SettingUIRun.Find(Of Button)(d, "btnCancel")))
            ' After the login is cancelled the editor form must never be shown, so OnEditor
            ' returns False; the lambda only closes the form in case it does appear.
            Assert.False(OnEditor(Sub(f) f.Close()))
            Assert.True(login.Shown)
        End Using
        ' The AccessControl entry stays set, and RemoteOperation is now added; a MessageDialog
        ' must appear (the hook closes it) and the editor must not.
        SetUp(Path.Combine(folder, "system.ini"), "SystemInfo", "RemoteOperation", "1")
        Using refused = SettingUIRun.OnDialog(Of FZ_CustomControl.MessageDialog)(Sub(m) m.Close())
            Assert.False(OnEditor(Sub(f) f.Close()))
            Assert.True(refused.Shown)
        End Using
        ' Neither refused start may create scene0.mcr in the data folder.
        Assert.False(File.Exists(Path.Combine(folder, "scene0.mcr")))
    End Sub

End Class
