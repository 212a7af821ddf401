Imports System.Reflection
Imports FZPlatform
Imports FZ_PanDA
Imports VBTests.FZPanDATests

''' <summary>104 FZ_PanDA: the jobs of its Function, ExTool and Window menus, run from the main window on the sample data.</summary>
Public Class FZPanDAMenuTests

    ''' <summary>
    ''' Finds the control of the given name anywhere under f through SettingUIRun.Find and clicks it
    ''' with the shared Click helper. Every button in these tests is reached by its designer name,
    ''' so a renamed control must be renamed here too.
    ''' </summary>
    Private Shared Sub Press(ByVal f As Control, ByVal name As String)
        Click(SettingUIRun.Find(Of Control)(f, name))
    End Sub

    ''' <summary>The next MessageDialog (a YES_NO confirmation) is answered Yes.</summary>
    Private Shared Function AnswerYes() As Func(Of Boolean)
        ' The watcher has to be set up before the action that raises the dialog, and its returned
        ' function is checked only after that action returns. Each call watches for one dialog, so
        ' a second confirmation needs a fresh call, as the paste and clear steps below do.
        Return OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, "btnYes").PerformClick())
    End Function

    ''' <summary>
    ''' Three scenes are made in turn from the scene switch form, one for each radio button, so they
    ''' become scenes 1, 2 and 3. The assertions after the run then check each one. Scene 1 is the
    ''' empty default, with a Scene section and no units. Scene 2 takes its title from the written
    ''' file. Scene 3 is a copy that carries unit 3 "If" over from the sample scene.
    ''' </summary>
    <Fact>
    Public Sub SceneChangeCreatesScenesEmptyFromAFileAndByCopyAndSwitchesToOne()
        UseStartedSampleData()
        ' The file holds only a Scene section with a Title, lines split by LF. That is enough for
        ' the loaded scene's title to read "Filed" later.
        Dim file As String = Path.Combine(DataStore.DataFolder(), "filed.scn")
        IO.File.WriteAllText(file, "[Scene]" & vbLf & "Title=Filed" & vbLf)
        RunMain(Sub(w)
            Dim switch = OnShown(Of SceneSwitchForm)(Sub(f)
                For Each kind As String In {"radioDefault", "radioFileLoad", "radioCopy"}
                    ' A new watcher is made on each pass, because each press of btnNewScene opens
                    ' a separate SceneCreateForm.
                    Dim create = OnShown(Of SceneCreateForm)(Sub(c)
                        SettingUIRun.Find(Of RadioButton)(c, kind).Checked = True
                        ' The file name is set on every pass, whatever the kind. Only the scene
                        ' made by file load is checked against it (its title "Filed").
                        SettingUIRun.Find(Of FZ_CustomControl.FileDialog)(c, "dlgFileDialog").FileName = file
                        Press(c, "btnOK")
                    End Sub)
                    Press(f, "btnNewScene")
                    Assert.True(create())
                Next
                ' After three creations the combo shows the last scene as number, dot and title.
                ' The copy takes the sample scene's title, giving "3.Sample scene".
                Assert.Equal("3.Sample scene", SettingUIRun.Find(Of ComboBox)(f, "cmbScene").Text)
                Press(f, "btnOK")
            End Sub)
            ClickMenu(w, "ScnChangeToolStripMenuItem")
            Assert.True(switch())
        End Sub)
        ' These checks run after RunMain returns, so they read the data store as the window left
        ' it. The third argument of GetUnitValue picks the scene, as the paste check in the next
        ' test also uses it.
        Assert.Equal(3, DataStore.CurrentSceneNo())
        Assert.Equal("If", DataStore.GetUnitValue(3, "ItemIdent", 3))
        Assert.True(DataStore.SceneIni(1).HasSection("Scene"))
        Assert.Equal(0, DataStore.UnitCount(1))
        Assert.Equal("Filed", FZ_FormBase.FZ_FormBase.GetSceneTitle(2))
    End Sub

    ''' <summary>
    ''' A template file is placed in PanDA/SceneTemplate, and the maintenance form is driven through
    ''' new, copy, paste, info edit and clear. Creating from the template makes scene 1 current,
    ''' with unit 0 "Loop". Pasting scene 0 onto scene 1 brings unit 3 "If". Clearing scene 1 leaves
    ''' one listed scene and scene 0 current.
    ''' </summary>
    <Fact>
    Public Sub SceneMaintenanceCreatesFromATemplateCopiesEditsAndClearsScenes()
        UseStartedSampleData()
        Dim templates As String = Path.Combine(DataStore.DataFolder(), "PanDA", "SceneTemplate")
        Directory.CreateDirectory(templates)
        ' The template has one unit, Unit0, whose ItemIdent "Loop" later shows the new scene was
        ' built from it and not left empty.
        File.WriteAllText(Path.Combine(templates, "Check.scn"), "[Scene]" & vbLf & "Title=Check" & vbLf & "[Unit0]" & vbLf & "ItemIdent=Loop" & vbLf)
        RunMain(Sub(w)
            Dim maintenance = OnShown(Of SceneMaintenanceForm)(Sub(f)
                Dim list As ListBox = SettingUIRun.Find(Of ListBox)(f, "lstScene")
                Dim create = OnShown(Of SceneCreateForm)(Sub(c)
                    SettingUIRun.Find(Of RadioButton)(c, "radioTemplate").Checked = True
                    ' Check.scn is the only file in the template folder, so the combo already has
                    ' it selected when the form opens.
                    Assert.Equal("Check.scn", SettingUIRun.Find(Of ComboBox)(c, "cmbTemplate").Text)
                    Press(c, "btnOK")
                End Sub)
                Press(f, "btnNew")
                Assert.True(create())
                Assert.Equal(1, DataStore.CurrentSceneNo())
                Assert.Equal("Loop", DataStore.GetUnitValue(0, "ItemIdent"))
                ' The copy source is list index 0, the sample scene. The paste target is index 1,
                ' the scene just created from the template. Pasting onto a scene in use asks for
                ' confirmation, hence AnswerYes before the press.
                list.SelectedIndex = 0
                Press(f, "btnCopy")
                list.SelectedIndex = 1
                Dim yes = AnswerYes()
                Press(f, "btnPaste")
                Assert.True(yes())
                Assert.Equal("If", DataStore.GetUnitValue(3, "ItemIdent", 1))
                Dim info = OnShown(Of SceneInfoMaintenanceForm)(Sub(i)
                    SettingUIRun.Find(Of TextBox)(i, "txtMaker").Text = "Me"
                    Press(i, "btnOK")
                End Sub)
                Press(f, "btnSceneEdit")
                Assert.True(info())
                ' The maker typed in the info form shows at once in the maintenance form's creator
                ' label, without reopening it.
                Assert.Equal("Me", SettingUIRun.Find(Of Label)(f, "lblCreatorInfo").Text)
                list.SelectedIndex = 1
                yes = AnswerYes()
                Press(f, "btnClear")
                Assert.True(yes())
                ' Clearing scene 1 shrinks the list from two entries to one, and the current scene
                ' falls back to 0.
                Assert.Equal(1, list.Items.Count)
                Assert.Equal(0, DataStore.CurrentSceneNo())
                Press(f, "btnClose")
            End Sub)
            ClickMenu(w, "ScnMaintenanceToolStripMenuItem")
            Assert.True(maintenance())
        End Sub)
    End Sub

    ''' <summary>
    ''' Inside the group maintenance form, the selected group is copied, then pasted onto groups 1
    ''' and 2, and group 1 is cleared. The outer form then renames group 0 and switches to group 2.
    ''' The final checks show that group 2 kept the pasted sample units, with unit 3 "If". They also
    ''' show that clearing group 1 removed its scene0.ini.
    ''' </summary>
    <Fact>
    Public Sub SceneGroupMaintenanceCopiesClearsRenamesAndSwitchesGroups()
        UseStartedSampleData()
        RunMain(Sub(w)
            Dim maintenance = OnShown(Of SceneMaintenanceForm)(Sub(f)
                Dim groups = OnShown(Of SceneGroupMaintenanceForm)(Sub(g)
                    Dim list As ListBox = SettingUIRun.Find(Of ListBox)(g, "lstSceneGroup")
                    ' btnCopy is pressed without touching the selection, so it copies the group
                    ' selected when the form opens. The later "If" in group 2 shows that this is
                    ' the sample group.
                    Press(g, "btnCopy")
                    list.SelectedIndex = 1
                    Dim yes = AnswerYes()
                    Press(g, "btnPaste")
                    Assert.True(yes())
                    ' A pasted group is written as a SceneGroupN folder under the data folder,
                    ' holding its sceneN.ini files.
                    Assert.True(File.Exists(Path.Combine(DataStore.DataFolder(), "SceneGroup1", "scene0.ini")))
                    list.SelectedIndex = 2
                    yes = AnswerYes()
                    Press(g, "btnPaste")
                    Assert.True(yes())
                    list.SelectedIndex = 1
                    yes = AnswerYes()
                    Press(g, "btnClear")
                    Assert.True(yes())
                    Press(g, "btnClose")
                End Sub)
                Press(f, "btnEdit")
                Assert.True(groups())
                Dim rename = OnShown(Of SgpNameEditForm)(Sub(r)
                    SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(r, "skbSceneGroup").TextString = "Line A"
                    Press(r, "btnOK")
                End Sub)
                Press(f, "btnSgpNameEdit")
                Assert.True(rename())
                ' The group box shows number, dot and name, so renaming group 0 to "Line A" gives
                ' "0.Line A".
                Assert.Equal("0.Line A", SettingUIRun.Find(Of Control)(f, "txtSceneGroup").Text)
                Dim switch = OnShown(Of SceneGroupSwitchForm)(Sub(s)
                    SettingUIRun.Find(Of FZ_CustomControl.SceneGroupComboBox)(s, "cmbSceneGroup").SceneGroupNo = 2
                    Press(s, "btnOK")
                End Sub)
                Press(f, "btnSwitch")
                Assert.True(switch())
                Press(f, "btnClose")
            End Sub)
            ClickMenu(w, "ScnMaintenanceToolStripMenuItem")
            Assert.True(maintenance())
        End Sub)
        ' SceneGroupNo was set to 2 in the switch form, so group 2 is current after the run. Unit
        ' 3 of its current scene reads "If" because of the second paste.
        Assert.Equal(2, FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo())
        Assert.Equal("If", DataStore.GetUnitValue(3, "ItemIdent"))
        Assert.False(File.Exists(Path.Combine(DataStore.DataFolder(), "SceneGroup1", "scene0.ini")))
    End Sub

    ''' <summary>
    ''' The Function menu jobs run in order: measure, clear measurement data, measure again, capture
    ''' the screen, save the last image, and save the data. Each is checked by what it leaves
    ''' behind: the flow item's sub text, one bitmap the size of the window, one .ifz file in
    ''' RAMDisk, and the saved system.ini.
    ''' </summary>
    <Fact>
    Public Sub FunctionMenuClearsMeasurementsCapturesTheScreenAndSavesTheLastImageAndTheData()
        UseStartedSampleData()
        Dim ramDisk As String = Path.Combine(DataStore.DataFolder(), "RAMDisk")
        RunMain(Sub(w)
            Dim flow As FZ_CustomControl.UnitFlow = SettingUIRun.Find(Of FZ_CustomControl.UnitFlow)(Panel(Of FlowWindow)(w), "Flow")
            ClickMenu(w, "MeasureToolStripMenuItem")
            ' DoEvents lets the pending updates of the flow control run, so the sub text of unit 0
            ' reflects the measurement before it is read.
            Application.DoEvents()
            Assert.Equal("OK", flow.GetUnitFlowItem(0).SubText)
            Dim ok = OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, "btnOK").PerformClick())
            ClickMenu(w, "MeasDataClrToolStripMenuItem")
            Assert.True(ok())
            Application.DoEvents()
            ' Clearing the measurement data empties the sub text that the first measurement set to
            ' "OK".
            Assert.Equal("", flow.GetUnitFlowItem(0).SubText)

            ClickMenu(w, "MeasureToolStripMenuItem")
            ClickMenu(w, "CaptureToolStripMenuItem")
            ' Single() throws unless exactly one .bmp exists, so this also checks that the capture
            ' wrote one file. Using disposes the bitmap and releases the file.
            Using capture As New System.Drawing.Bitmap(Directory.GetFiles(Path.Combine(ramDisk, "Capture"), "*.bmp").Single())
                Assert.Equal(w.Size, capture.Size)
                ' The pixel near the corner and the one at the centre differ, which shows the
                ' capture holds the window's drawing and not one flat colour.
                Assert.NotEqual(capture.GetPixel(5, 5).ToArgb(), capture.GetPixel(w.Width \ 2, w.Height \ 2).ToArgb())
            End Using
            Dim explorer = OnShown(Of FZ_CustomControl.FileExplorer)(Sub(f) Press(f, "btnOK"))
            ClickMenu(w, "SaveLastImageToolStripMenuItem")
            Assert.True(explorer())
            ' The file explorer is confirmed with its default choice, so the last image is saved
            ' as a single .ifz directly in RAMDisk.
            Assert.Single(Directory.GetFiles(ramDisk, "*.ifz"))

            ' The title is changed only in memory. Finding it in system.ini loaded from disk
            ' proves that Save data wrote the settings out.
            DataStore.SystemIni().SetValue("PanDA", "Layout3_Title", "Saved")
            ok = OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, "btnOK").PerformClick())
            ClickMenu(w, "SaveDataToolStripMenuItem")
            Assert.True(ok())
            Assert.Equal("Saved", IniFile.Load(Path.Combine(DataStore.DataFolder(), "system.ini")).GetValue("PanDA", "Layout3_Title"))
        End Sub)
    End Sub

    ''' <summary>Until the returned handler is removed from Application.Idle, each MessageDialog shown is answered OK.</summary>
    Private Shared Function AnswerOk() As EventHandler
        ' The open dialogs are copied with ToList before clicking, because pressing OK closes a
        ' dialog and changes Application.OpenForms while it would still be enumerated. Only
        ' visible dialogs are answered.
        Dim idle As EventHandler = Sub(sender, e)
            For Each m As Form In Application.OpenForms.OfType(Of FZ_CustomControl.MessageDialog)().Where(Function(d) d.Visible).ToList()
                SettingUIRun.Find(Of Button)(m, "btnOK").PerformClick()
            Next
        End Sub
        ' Idle fires whenever the message loop empties, including inside modal forms, so any
        ' number of OK messages are answered without knowing how many will appear. The caller must
        ' remove the returned handler.
        AddHandler Application.Idle, idle
        Return idle
    End Function

    ''' <summary>
    ''' Each kind of setting file is saved to USBDisk through FileSaveForm and then loaded back
    ''' through FileLoadForm after the in-memory data has been edited. The system file (.ini) and
    ''' the backup (.bkd) restore the system setting. The scene, scene group and backup files
    ''' restore unit 3's empty expressionA0. Because of this, the .ini pass checks only the system
    ''' setting and the .scn and .sgp passes check only the unit.
    ''' </summary>
    <Fact>
    Public Sub FileSaveWritesEachKindOfSettingFileAndFileLoadReadsItBack()
        UseStartedSampleData()
        Dim folder As String = Path.Combine(DataStore.DataFolder(), "USBDisk")
        Directory.CreateDirectory(folder)
        RunMain(Sub(w)
            ' One Idle handler answers every OK message raised by the eight saves and loads. It
            ' stays attached until the RemoveHandler at the end of the lambda.
            Dim ok As EventHandler = AnswerOk()
            ' Each pair holds the radio button that chooses the kind and the file name it is saved
            ' under.
            For Each kind As String() In {({"rdoSystem", "sys.ini"}), ({"rdoScene", "scene.scn"}), ({"rdoSceneGroup", "group.sgp"}), ({"rdoBackup", "all.bkd"})}
                Dim save = OnShown(Of FileSaveForm)(Sub(f)
                    SettingUIRun.Find(Of RadioButton)(f, kind(0)).Checked = True
                    SettingUIRun.Find(Of FZ_CustomControl.FileDialog)(f, "dlgSettingFile").FileName = Path.Combine(folder, kind(1))
                    Press(f, "btnOK")
                End Sub)
                ClickMenu(w, "FileSaveToolStripMenuItem")
                Assert.True(save())
                ' The file name is passed as the failure message, so a failing assertion names the
                ' kind that was not written.
                Assert.True(File.Exists(Path.Combine(folder, kind(1))), kind(1))
            Next
            For Each file As String In {"sys.ini", "scene.scn", "group.sgp", "all.bkd"}
                ' Both values are edited again on every pass, because the previous load may
                ' already have restored them. That way each load is judged on its own.
                DataStore.SystemIni().SetValue("PanDA", "Layout3_Title", "Edited")
                DataStore.SetUnitValue(3, "expressionA0", "U0.X")
                Dim load = OnShown(Of FileLoadForm)(Sub(f)
                    SettingUIRun.Find(Of FZ_CustomControl.FileDialog)(f, "dlgFileDialog").FileName = Path.Combine(folder, file)
                    Press(f, "btnOK")
                End Sub)
                ClickMenu(w, "FileLoadToolStripMenuItem")
                Assert.True(load())
                If file.EndsWith(".ini") OrElse file.EndsWith(".bkd") Then Assert.NotEqual("Edited", DataStore.SystemIni().GetValue("PanDA", "Layout3_Title"))
                If Not file.EndsWith(".ini") Then Assert.Equal("", DataStore.GetUnitValue(3, "expressionA0"))
            Next
            RemoveHandler Application.Idle, ok
        End Sub)
    End Sub

    ''' <summary>
    ''' Clearing the logging images and measuring twice leaves exactly two logging images. The first
    ''' save writes both to USBDisk from the logging tab. The second uses the file tab's folder mode
    ''' to copy both from USBDisk to RAMDisk. Then note.txt is copied to USBDisk twice, with
    ''' contents "1" and then "2".
    ''' </summary>
    <Fact>
    Public Sub FileSaveWritesTheLoggingImagesCopiesAFolderAndAFileAskingBeforeItOverwrites()
        UseStartedSampleData()
        Dim folder As String = Path.Combine(DataStore.DataFolder(), "USBDisk")
        Directory.CreateDirectory(folder)
        Dim source As String = Path.Combine(DataStore.DataFolder(), "note.txt")
        File.WriteAllText(source, "1")
        RunMain(Sub(w)
            Dim clear = OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, "btnOK").PerformClick())
            ClickMenu(w, "LoggingImgClrToolStripMenuItem")
            Assert.True(clear())
            ClickMenu(w, "MeasureToolStripMenuItem")
            ClickMenu(w, "MeasureToolStripMenuItem")
            Dim save = OnShown(Of FileSaveForm)(Sub(f)
                ' Tab index 1 of tabFileSave holds the logging image choices, and index 2 holds
                ' the file and folder copy.
                SettingUIRun.Find(Of TabControl)(f, "tabFileSave").SelectedIndex = 1
                SettingUIRun.Find(Of RadioButton)(f, "rdoLogAll").Checked = True
                SettingUIRun.Find(Of FZ_CustomControl.FolderBrowser)(f, "fldLogFolder").FolderName = folder
                Press(f, "btnOK")
            End Sub)
            ClickMenu(w, "FileSaveToolStripMenuItem")
            Assert.True(save())
            Assert.Equal(2, Directory.GetFiles(folder, "LoggingImage*.ifz").Length)
            Dim copies As String = Path.Combine(DataStore.DataFolder(), "RAMDisk")
            Directory.CreateDirectory(copies)
            save = OnShown(Of FileSaveForm)(Sub(f)
                SettingUIRun.Find(Of TabControl)(f, "tabFileSave").SelectedIndex = 2
                SettingUIRun.Find(Of RadioButton)(f, "rdoFolder").Checked = True
                SettingUIRun.Find(Of FZ_CustomControl.FolderBrowser)(f, "fldFile").FolderName = folder
                ' The test relies on the second entry of the extension list matching the two
                ' LoggingImage files, as the count of two in RAMDisk shows.
                SettingUIRun.Find(Of ComboBox)(f, "cmbFileExt").SelectedIndex = 1
                SettingUIRun.Find(Of FZ_CustomControl.FolderBrowser)(f, "fldFileFolder").FolderName = copies
                Press(f, "btnOK")
            End Sub)
            ClickMenu(w, "FileSaveToolStripMenuItem")
            Assert.True(save())
            Assert.Equal(2, Directory.GetFiles(copies, "LoggingImage*.ifz").Length)
            ' On the first pass note.txt is not yet in USBDisk, so no confirmation is expected and
            ' the copy holds "1". On the second pass the file exists, so Yes is answered and the
            ' copy must now hold "2".
            For Each content As String In {"1", "2"}
                File.WriteAllText(source, content)
                ' The Yes watcher is made only for the second pass, before the menu click that
                ' leads to the overwrite question.
                Dim overwrite As Func(Of Boolean) = If(content = "2", AnswerYes(), Nothing)
                save = OnShown(Of FileSaveForm)(Sub(f)
                    SettingUIRun.Find(Of TabControl)(f, "tabFileSave").SelectedIndex = 2
                    SettingUIRun.Find(Of RadioButton)(f, "rdoFile").Checked = True
                    SettingUIRun.Find(Of FZ_CustomControl.FileDialog)(f, "dlgFile").FileName = source
                    SettingUIRun.Find(Of FZ_CustomControl.FolderBrowser)(f, "fldFileFolder").FolderName = folder
                    Press(f, "btnOK")
                End Sub)
                ClickMenu(w, "FileSaveToolStripMenuItem")
                Assert.True(save())
                If overwrite IsNot Nothing Then Assert.True(overwrite())
                Assert.Equal(content, File.ReadAllText(Path.Combine(folder, "note.txt")))
            Next
        End Sub)
    End Sub

    ''' <summary>
    ''' Two logging images are saved to USBDisk and back-dated, then the same save is repeated. The
    ''' first OK raises the overwrite question, which is cancelled with "the same for the rest"
    ''' ticked, and the form stays open. The second OK asks again and is answered Yes for the rest.
    ''' The final check proves that both files were rewritten.
    ''' </summary>
    <Fact>
    Public Sub FileSaveOfTheLoggingImagesAsksAgainAfterACancelForTheRestAndOverwrites()
        UseStartedSampleData()
        Dim folder As String = Path.Combine(DataStore.DataFolder(), "USBDisk")
        Directory.CreateDirectory(folder)
        ' Declared outside RunMain so the last assertion, run after the window has closed, can
        ' still see the saved paths.
        Dim files As String() = Nothing
        RunMain(Sub(w)
            Dim clear = OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, "btnOK").PerformClick())
            ClickMenu(w, "LoggingImgClrToolStripMenuItem")
            Assert.True(clear())
            ClickMenu(w, "MeasureToolStripMenuItem")
            ClickMenu(w, "MeasureToolStripMenuItem")
            Dim logAll As Action(Of FileSaveForm) = Sub(f)
                SettingUIRun.Find(Of TabControl)(f, "tabFileSave").SelectedIndex = 1
                SettingUIRun.Find(Of RadioButton)(f, "rdoLogAll").Checked = True
                SettingUIRun.Find(Of FZ_CustomControl.FolderBrowser)(f, "fldLogFolder").FolderName = folder
            End Sub
            Dim save = OnShown(Of FileSaveForm)(Sub(f)
                logAll(f)
                Press(f, "btnOK")
            End Sub)
            ClickMenu(w, "FileSaveToolStripMenuItem")
            Assert.True(save())
            files = Directory.GetFiles(folder, "LoggingImage*.ifz")
            Assert.Equal(2, files.Length)
            ' Back-dating the files makes any later overwrite visible as a newer last write time.
            For Each file As String In files
                IO.File.SetLastWriteTime(file, New DateTime(2000, 1, 1))
            Next
            ' Cancel with "the same for the rest" ticked keeps the form open; the next OK asks again.
            save = OnShown(Of FileSaveForm)(Sub(f)
                logAll(f)
                Dim cancel = OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m)
                    SettingUIRun.Find(Of CheckBox)(m, "chkSameProc").Checked = True
                    SettingUIRun.Find(Of Button)(m, "btnCancel").PerformClick()
                End Sub)
                Press(f, "btnOK")
                Assert.True(cancel())
                Dim yes = OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m)
                    SettingUIRun.Find(Of CheckBox)(m, "chkSameProc").Checked = True
                    SettingUIRun.Find(Of Button)(m, "btnYes").PerformClick()
                End Sub)
                Press(f, "btnOK")
                Assert.True(yes())
            End Sub)
            ClickMenu(w, "FileSaveToolStripMenuItem")
            Assert.True(save())
        End Sub)
        ' Every saved file must have a write time newer than the back-date, so a single image left
        ' unwritten fails the test.
        Assert.All(files, Sub(file) Assert.True(IO.File.GetLastWriteTime(file).Year > 2000))
    End Sub

    ''' <summary>
    ''' The operating mode is stored as its enum value's integer text and saved before start, so the
    ''' window runs with a controller. Reboot drops an unsaved unit edit. Data transfer and nonstop
    ''' sync each end in a message that is answered OK. The operation log is enabled, and
    ''' initialization then empties the units. Afterwards the files on disk show the initialized
    ''' state: no Unit3, no enabled operation log, and only scene0.ini.
    ''' </summary>
    <Fact>
    Public Sub RebootDropsWhatIsNotSavedInitializeClearsTheSettingsAndTransferReportsNoOtherController()
        UseStartedSampleData()
        DataStore.SystemIni().SetValue("SystemInfo", "OperatingMode", CInt(FZ_FormBase.FZ_FormBase.OperatingMode.WithController).ToString())
        DataStore.Save()
        RunMain(Sub(w)
            ' The unit value is set only in memory after start, so reloading on reboot must bring
            ' back the saved empty value.
            DataStore.SetUnitValue(3, "expressionA0", "U0.X")
            Dim reboot = OnShown(Of RestartForm)(Sub(f) Press(f, "btnOK"))
            ClickMenu(w, "RebootToolStripMenuItem")
            Assert.True(reboot())
            Assert.Equal("", DataStore.GetUnitValue(3, "expressionA0"))

            ' Each menu item gets its own OK watcher, because each click shows a separate message.
            For Each item As String In {"MenuDataTransToolStripMenuItem", "MenuNonstopSyncToolStripMenuItem"}
                Dim failed = OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, "btnOK").PerformClick())
                ClickMenu(w, item)
                Assert.True(failed())
            Next

            Dim logging = OnShown(Of OperationLogForm)(Sub(f) Press(f, "btnAction"))
            ClickMenu(w, "OperationLogToolStripMenuItem")
            Assert.True(logging())
            Assert.Equal("1", DataStore.SystemIni().GetValue("OperationLog", "enabled"))

            Dim init = OnShown(Of InitializeForm)(Sub(f)
                ' The OK watcher is made inside the form handler, before btnExecute, because
                ' executing raises the message while InitializeForm is open.
                Dim ok = OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, "btnOK").PerformClick())
                Press(f, "btnExecute")
                Assert.True(ok())
            End Sub)
            ClickMenu(w, "InitSystemToolStripMenuItem")
            Assert.True(init())
            Assert.Equal(0, DataStore.UnitCount())
        End Sub)
        Assert.False(IniFile.Load(DataStore.SceneFile(0)).HasSection("Unit3"))
        Assert.Equal("", IniFile.Load(Path.Combine(DataStore.DataFolder(), "system.ini")).GetValue("OperationLog", "enabled"))
        ' The initialized scenes are written; no file is made for a scene not in use.
        Assert.Equal({"scene0.ini"}, Directory.GetFiles(DataStore.DataFolder(), "scene*.ini").Select(Function(f) Path.GetFileName(f)).ToArray())
    End Sub

    ''' <summary>
    ''' The setting is saved before start, and a private static field of FZ_SharedClass is set to 0
    ''' by reflection. An exe not made as the version up tool is placed on USBDisk as VerupXP.exe.
    ''' In the information form the local version must not be blank. The drive rows are read from
    ''' the drive info form, and the version up chain ends in a refusal message.
    ''' </summary>
    <Fact>
    Public Sub SystemInformationShowsTheVersionsTheDrivesAndRefusesAVersionUpToolNotMadeForIt()
        UseStartedSampleData()
        DataStore.SystemIni().SetValue("SystemInfo", "VeryVeryAdvanced", "1")
        DataStore.Save()
        GetType(FZ_SharedClass).GetField("_isPC", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, 0)
        Dim folder As String = Path.Combine(DataStore.DataFolder(), "USBDisk")
        Directory.CreateDirectory(folder)
        File.Copy(Path.Combine(DataStore.ProgramFolder(), "If_UI.exe"), Path.Combine(folder, "VerupXP.exe"))
        Dim rows As String() = Nothing
        RunMain(Sub(w)
            Dim info = OnShown(Of InformationForm)(Sub(f)
                Assert.NotEqual("", SettingUIRun.Find(Of Control)(f, "lblVersionLocal").Text.Trim())
                Dim drives = OnShown(Of DriveInfoForm)(Sub(d)
                    ' The rows are copied out inside the handler, because the labels are gone once
                    ' the form closes. The assertion after the run reads this array.
                    rows = SettingUIRun.Find(Of Control)(d, "pnlDriveCapacity").Controls.OfType(Of Label)().Select(Function(l) l.Text).ToArray()
                    Press(d, "btnClose")
                End Sub)
                Press(f, "btnDriveInfo")
                Assert.True(drives())
                ' All three watchers are made before the single press of btnRunVersionup, because
                ' that press leads through the confirmation, the file explorer and the refusal
                ' message in turn.
                Dim confirm = OnShown(Of VersionUpConfirmForm)(Sub(v) Press(v, "btnOK"))
                Dim explorer = OnShown(Of FZ_CustomControl.FileExplorer)(Sub(x)
                    x.SelectedFolder = folder
                    x.SelectedFile = "VerupXP.exe"
                    Press(x, "btnOK")
                End Sub)
                Dim refused = OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, "btnOK").PerformClick())
                Press(f, "btnRunVersionup")
                Assert.True(confirm())
                Assert.True(explorer())
                Assert.True(refused())
                Press(f, "btnClose")
            End Sub)
            ClickMenu(w, "SystemInfoToolStripMenuItem")
            Assert.True(info())
        End Sub)
        ' The USB disk (the data folder's USBDisk) is drive E:, with the free space and size of its file system.
        Assert.Matches("^E:\\ +\d[^/]* / \d", rows.Single())
    End Sub

    ''' <summary>The processes running a program of this bin/ (under Mono its command line names the exe).</summary>
    Private Shared Function Running(ByVal exe As String) As Integer()
        ' Only numeric /proc entries with a cmdline file are kept, that is, process ids. The raw
        ' command line, whose arguments are separated by NUL characters, must contain the full
        ' path of the exe under the program folder. A process can exit between listing and
        ' reading, so an IOException counts as no match. For example, Running("Loop_UI.exe")
        ' returns the ids of processes whose command line holds ProgramFolder/Loop_UI.exe.
        Return Directory.GetDirectories("/proc").Where(Function(d) File.Exists(Path.Combine(d, "cmdline")) AndAlso Integer.TryParse(Path.GetFileName(d), Nothing)) _
            .Where(Function(d)
                Try
                    Return File.ReadAllText(Path.Combine(d, "cmdline")).Contains(Path.Combine(DataStore.ProgramFolder(), exe))
                Catch ex As IOException
                    Return False
                End Try
            End Function).Select(Function(d) Integer.Parse(Path.GetFileName(d))).ToArray()
    End Function

    ''' <summary>
    ''' ToolMenu.ini is written into the program folder before start, with entries of the form
    ''' number=name,command[,flag]. Each entry becomes an ExTool item named "Menu" plus its name.
    ''' The test checks the titles, starts Loop and sees the data the tool wrote read back. It then
    ''' clicks Flow edit with mouse messages and checks that the drop-down holds no capture while
    ''' the editor runs.
    ''' </summary>
    <Fact>
    Public Sub ExToolListsTheAddInsOfToolMenuIniAndStartsOneFlowEditStartsTheFlowEditorTheUserDialogToolIsAbsent()
        UseStartedSampleData()
        Dim toolMenu As String = Path.Combine(DataStore.ProgramFolder(), "ToolMenu.ini")
        File.WriteAllText(toolMenu, "[FZ-Simulator]" & vbLf & "1=Loop,Loop_UI.exe 6,MODELESS" & vbLf & "2=Select,Select_UI.exe 4" & vbLf & "3=Save,ImageFileSave.exe" & vbLf)
        ' Finally deletes the ini even when an assertion fails, so the file in the program folder
        ' does not reach the other tests.
        Try
            RunMain(Sub(w)
                Dim exTool As ToolStripMenuItem = MenuItem(w.MainMenuStrip.Items, "ExToolToolStripMenuItem")
                ' An entry is titled by Title of the program's table (IMAGEFILESAVE: ImageFileSave.txt), else by its name.
                Assert.Equal("Save image file", MenuItem(exTool.DropDownItems, "MenuSave").Text)
                ' Select has no title table, so its entry is titled by its program name in
                ' capitals without the extension.
                Assert.Equal("SELECT_UI", MenuItem(exTool.DropDownItems, "MenuSelect").Text)
                MenuItem(exTool.DropDownItems, "MenuLoop").PerformClick()
                ' Polls for up to 100 × 100 ms, about ten seconds, for Loop_UI.exe to appear,
                ' because the tool starts as a separate process.
                Dim started As Integer() = Running("Loop_UI.exe")
                For i As Integer = 1 To 100
                    If started.Length > 0 Then Exit For
                    Threading.Thread.Sleep(100)
                    started = Running("Loop_UI.exe")
                Next
                Assert.Single(started)
                ' The tool, not waited for, writes the data and ends: FZ_PanDA reads them again as it left them.
                Dim systemFile As String = Path.Combine(DataStore.DataFolder(), "system.ini")
                ' The write the tool would make is done here, directly on disk, and the process is
                ' killed after it. Only the application's own reload can then bring UserData005
                ' into memory.
                Dim written As IniFile = IniFile.Load(systemFile)
                written.SetValue("PanDA", "UserData005", "1,tool")
                written.Save(systemFile)
                Process.GetProcessById(started(0)).Kill()
                ' Up to 100 rounds of DoEvents and 50 ms sleeps, about five seconds, let the
                ' window handle the tool's end and reload the settings.
                For i As Integer = 1 To 100
                    Application.DoEvents()
                    If DataStore.SystemIni().GetValue("PanDA", "UserData005", "") <> "" Then Exit For
                    Threading.Thread.Sleep(50)
                Next
                Assert.Equal("1,tool", DataStore.SystemIni().GetValue("PanDA", "UserData005", ""))
                ' Flow edit, clicked with the mouse in the Function menu, starts the flow editor and waits for its end;
                ' meanwhile the menu holds no mouse capture (the pointer grab that kept the clicks from the editor).
                Dim flowEdit As ToolStripMenuItem = MenuItem(w.MainMenuStrip.Items, "FlowEditToolStripMenuItem")
                ' Opening the Function menu first gives the Flow edit item a visible drop-down and
                ' valid bounds to aim the mouse messages at.
                CType(flowEdit.OwnerItem, ToolStripMenuItem).ShowDropDown()
                Dim dropDown As ToolStrip = flowEdit.Owner
                Dim flowEditor As Integer() = {}
                Dim captured As Boolean = True
                ' The checks run on a second thread, because the click on this thread waits for
                ' the editor to end. That thread waits up to 30 seconds for FZ-Flow.exe, gives it
                ' a second, reads the drop-down's Capture, then kills the editor so the click can
                ' return.
                Dim ends As New Threading.Thread(Sub()
                    For i As Integer = 1 To 300
                        flowEditor = Running("FZ-Flow.exe")
                        If flowEditor.Length > 0 Then Exit For
                        Threading.Thread.Sleep(100)
                    Next
                    Threading.Thread.Sleep(1000)
                    captured = dropDown.Capture
                    If flowEditor.Length > 0 Then Process.GetProcessById(flowEditor(0)).Kill()
                End Sub)
                ends.Start()
                For Each msg As Integer In {&H200, &H201, &H202}
                    ' The point is relative to the drop-down: 10 pixels in from the item's left
                    ' edge, at half its height. Bounds of (2, 30, 150, 22) would give (12, 41).
                    ' The three messages are the standard mouse move, left button down and left
                    ' button up.
                    SettingUIRun.MouseMessage(dropDown, msg, New Drawing.Point(flowEdit.Bounds.Left + 10, flowEdit.Bounds.Top + flowEdit.Bounds.Height \ 2))
                Next
                ends.Join()
                Assert.Single(flowEditor)
                Assert.False(captured)
                ' A menu entry of this name is clicked last. Per the test name, its user dialog
                ' tool program is absent.
                ClickMenu(w, "MenuCustomDialog.exe")
            End Sub)
        Finally
            File.Delete(toolMenu)
        End Try
    End Sub

    ''' <summary>
    ''' InsertMenu.ini lists an entry as target menu name, position, item name, command and flag.
    ''' Calling InsertToolMenu on the running window adds exactly one item to ExTool at position 0.
    ''' The item is named "Menu" plus the entry's name and titled by its program name in capitals.
    ''' </summary>
    <Fact>
    Public Sub InsertToolMenuPutsTheAddInOfItsEntryIntoTheNamedMenuAtItsPosition()
        UseStartedSampleData()
        Dim insertMenu As String = Path.Combine(DataStore.ProgramFolder(), "InsertMenu.ini")
        File.WriteAllText(insertMenu, "[InsertMenuItem]" & vbLf & "1=ExToolToolStripMenuItem,0,Select,Select_UI.exe 4,NOMEASURESTOP" & vbLf)
        Try
            RunMain(Sub(w)
                Dim exTool As ToolStripMenuItem = MenuItem(w.MainMenuStrip.Items, "ExToolToolStripMenuItem")
                ' The count is taken just before the explicit call, so the check measures only
                ' what this call added, whatever startup had already placed in the menu.
                Dim before As Integer = exTool.DropDownItems.Count
                MainWindow.InsertToolMenu(w, "InsertMenu.ini")
                Assert.Equal(before + 1, exTool.DropDownItems.Count)
                Assert.Equal("MenuSelect", exTool.DropDownItems(0).Name)
                Assert.Equal("SELECT_UI", exTool.DropDownItems(0).Text)
            End Sub)
        Finally
            File.Delete(insertMenu)
        End Try
    End Sub

    ''' <summary>
    ''' Selecting unit 3 and double-clicking the flow list starts If_UI.exe for that unit and waits
    ''' for it. A helper thread stands in for the UI: it records the command line, writes a new
    ''' title for Unit3 into scene0's file, and kills the process. The flow then shows the title
    ''' from the file, and the arguments end with the unit number 3 followed by 0.
    ''' </summary>
    <Fact>
    Public Sub FlowWindowDoubleClickRunsTheUnitsUIAndShowsTheUnitAsTheUISavedIt()
        UseStartedSampleData()
        Dim args As String = Nothing
        RunMain(Sub(w)
            Dim flow As FZ_CustomControl.UnitFlow = SettingUIRun.Find(Of FZ_CustomControl.UnitFlow)(Panel(Of FlowWindow)(w), "Flow")
            Dim list As ListBox = flow.Controls.OfType(Of ListBox)().Single()
            list.SelectedIndex = 3
            ' The UI program, started for unit 3: its OK saved a new title; it ends.
            Dim ui As New Threading.Thread(Sub()
                Dim started As Integer() = {}
                For i As Integer = 1 To 300
                    started = Running("If_UI.exe")
                    If started.Length > 0 Then Exit For
                    Threading.Thread.Sleep(100)
                Next
                ' If the UI never started, the thread returns so Join does not wait forever. args
                ' stays Nothing, and the final EndsWith fails.
                If started.Length = 0 Then Return
                ' The NUL characters between command-line arguments are turned into spaces, so the
                ' arguments read as one line.
                args = File.ReadAllText("/proc/" & started(0).ToString() & "/cmdline").Replace(ChrW(0), " ").Trim()
                Dim scene As IniFile = IniFile.Load(DataStore.SceneFile(0))
                scene.SetValue("Unit3", "UnitTitle", "Checked")
                scene.Save(DataStore.SceneFile(0))
                Process.GetProcessById(started(0)).Kill()
            End Sub)
            ui.Start()
            ' The protected OnDoubleClick is invoked by reflection, raising the list's DoubleClick
            ' as a real double click would, without any mouse input.
            GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, New Object() {EventArgs.Empty})
            ui.Join()
            Application.DoEvents()
            Assert.Equal("Checked", flow.GetUnitFlowItem(3).Title)
        End Sub)
        Assert.EndsWith("If_UI.exe 3 0", args)
    End Sub

    ''' <summary>Drops a file onto a panel as the user drags it there.</summary>
    Private Shared Sub Drop(ByVal panel As Control, ByVal file As String)
        ' The drop is built as FileDrop data with a single path. Key state and position are 0, and
        ' Copy is both allowed and chosen. The protected OnDragDrop is invoked by reflection, so
        ' the panel's DragDrop handler runs directly without a DragEnter.
        Dim data As New DataObject(DataFormats.FileDrop, New String() {file})
        Dim e As New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(panel, New Object() {e})
    End Sub

    ''' <summary>
    ''' A dropped scene file becomes scene 0, titled "Dropped". Dropping a zip whose entry leaves
    ''' its folder ("../outside.exe") must not create the FZ-DEMO folder in the temp path. Dropping
    ''' a zip with FZ-Demo.exe at its root must extract it there.
    ''' </summary>
    <Fact>
    Public Sub ADroppedSceneFileIsLoadedAndADroppedZipIsRunUnlessAnEntryLeavesItsFolder()
        UseStartedSampleData()
        Dim scene As String = Path.Combine(DataStore.DataFolder(), "dropped.scn")
        File.WriteAllText(scene, "[Scene]" & vbLf & "Title=Dropped" & vbLf)
        Dim demo As String = Path.Combine(Path.GetTempPath(), "FZ-DEMO")
        Dim bad As String = Path.Combine(DataStore.DataFolder(), "bad.zip")
        Dim good As String = Path.Combine(DataStore.DataFolder(), "good.zip")
        Using z As New Ionic.Zip.ZipFile()
            z.AddEntry("../outside.exe", "x")
            z.Save(bad)
        End Using
        Using z As New Ionic.Zip.ZipFile()
            ' AddFile with an empty directory puts the exe at the archive root, and setting
            ' FileName renames the entry to FZ-Demo.exe.
            z.AddFile(Path.Combine(DataStore.ProgramFolder(), "If_UI.exe"), "").FileName = "FZ-Demo.exe"
            z.Save(good)
        End Using
        ' The demo folder is removed before the run, so its absence after the bad zip and its
        ' presence after the good one come only from these drops.
        If Directory.Exists(demo) Then Directory.Delete(demo, True)
        RunMain(Sub(w)
            Dim flowWindow As FlowWindow = Panel(Of FlowWindow)(w)
            Drop(flowWindow, scene)
            Assert.Equal("Dropped", FZ_FormBase.FZ_FormBase.GetSceneTitle(0))
            Drop(flowWindow, bad)
            Assert.False(Directory.Exists(demo))
            Drop(flowWindow, good)
            Assert.True(File.Exists(Path.Combine(demo, "FZ-Demo.exe")))
        End Sub)
    End Sub

    ''' <summary>
    ''' The macro file has one subroutine: the label *START, an assignment and RETURN. Each Macro_
    ''' call returns 0 on success. The subroutine list gives the label without its asterisk. Running
    ''' it sets A, and variables set from outside are seen by directly executed lines. Saving writes
    ''' the loaded program line for line into MacroProgram.
    ''' </summary>
    <Fact>
    Public Sub LayoutMacroLoadsRunsASubroutineKeepsItsVariablesAndSavesTheProgram()
        UseStartedSampleData()
        Dim folder As String = Path.Combine(DataStore.DataFolder(), "MacroProgram")
        Directory.CreateDirectory(folder)
        File.WriteAllLines(Path.Combine(folder, "check.mcr"), {"*START", "A = 5", "RETURN"})
        RunMain(Sub(w)
            Assert.Equal(0, w.Macro_CreateMacro("check.mcr"))
            Assert.Equal({"START"}, w.Macro_SubroutineList())
            Assert.Equal(0, w.Macro_Gosub("START"))
            Dim value As Object = Nothing
            Assert.Equal(0, w.Macro_GetVariable("A", value))
            ' Assert.Equal compares boxed values, so the types matter: the literal 5 in the
            ' program is read back as Double 5.0. C copies the Integer 2 that was set into B, so
            ' an Integer 2 must come back.
            Assert.Equal(5.0, value)
            w.Macro_SetVariable("B", 2)
            Assert.Equal(0, w.Macro_DirectExecute("C = B"))
            w.Macro_GetVariable("C", value)
            Assert.Equal(2, value)
            Assert.Equal(0, w.Macro_SaveProgram("copy.mcr"))
        End Sub)
        Assert.Equal({"*START", "A = 5", "RETURN"}, File.ReadAllLines(Path.Combine(folder, "copy.mcr")))
    End Sub

    <Fact>
    Public Sub ACameraNotConnectedShowsItsErrorFormUnlessItsErrorKindIsSetToHide()
        UseStartedSampleData()
        ' The camera error setting is saved before start, so the first measurement meets a camera
        ' that is not connected. The error form's first row must show "NG" in its second column.
        DataStore.SystemIni().SetValue("CameraInfo", "cameraError", "0:1,0,0;1:0,0,0")
        DataStore.Save()
        RunMain(Sub(w)
            Dim detail As String = Nothing
            Dim shown = OnShown(Of CameraConnectErrorForm)(Sub(f)
                detail = CStr(SettingUIRun.Find(Of DataGridView)(f, "dgvErrorDetail").Rows(0).Cells(1).Value)
                Press(f, "btnOK")
            End Sub)
            ClickMenu(w, "MeasureToolStripMenuItem")
            Assert.True(shown())
            Assert.Equal("NG", detail)
            ' The error kind is changed only in memory. The second measurement runs more than a
            ' second after the first and must leave no CameraConnectErrorForm open.
            DataStore.SystemIni().SetValue("ErrorProc", "ErrorKind00010", "1,0")
            Threading.Thread.Sleep(1100)
            ClickMenu(w, "MeasureToolStripMenuItem")
            Application.DoEvents()
            ' DoEvents lets any form that the measurement would show be created before
            ' Application.OpenForms is searched.
            Assert.Empty(Application.OpenForms.OfType(Of CameraConnectErrorForm)())
        End Sub)
    End Sub

    <Fact>
    Public Sub ARestartOnASceneGroupTheControllerDoesNotHoldShowsTheSceneGroupErrorWhoseOkTakesTheInitialGroup()
        UseStartedSampleData()
        RunMain(Sub(w)
            DataStore.SystemIni().SetValue("Scene", "CurrentSceneGroup", "40")
            DataStore.Save()
            Dim reboot = OnShown(Of RestartForm)(Sub(f) Press(f, "btnOK"))
            Dim shown = OnShown(Of SceneGroupLoadErrorForm)(Sub(f) Press(f, "btnOK"))
            ClickMenu(w, "RebootToolStripMenuItem")
            Assert.True(reboot())
            Assert.True(shown())
        End Sub)
        Assert.Equal(0, FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo())
    End Sub

End Class
