Imports System.Drawing
Imports FZPlatform
Imports FZ_PanDA
Imports FZ_PanDA_T = VBTests.FZPanDATests

''' <summary>052, 108-111: the panel plug-ins FZ_PanDA lists from their DLLs, added to layout 0 and set in their dialogs.</summary>
Public Class MDIPanelTests

    ''' <summary>Layout > Add MDI window: the DLL of the panel class, then the class; the panel shown.</summary>
    Private Shared Function AddPanel(Of T As FZ_PanDA_MDIBase)(ByVal w As MainWindow) As T
        ' The handler returned by OnShown is registered before the menu click opens
        ' AddMDIWindowForm. In it, the first list's item is chosen by the panel type's namespace
        ' and the second list's item by its full name; First throws if either is not listed. add()
        ' reports whether the form was shown, and Panel(Of T) then fetches the added panel from
        ' the main window.
        Dim add = FZ_PanDA_T.OnShown(Of AddMDIWindowForm)(Sub(f)
                                                                SettingUIRun.Find(Of ListView)(f, "lstLargyCategory").Items.Cast(Of ListViewItem)().First(Function(i) i.Text = GetType(T).Namespace).Selected = True
                                                                SettingUIRun.Find(Of ListView)(f, "lstSmallCategory").Items.Cast(Of ListViewItem)().First(Function(i) i.Text = GetType(T).FullName).Selected = True
                                                                FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
                                                            End Sub)
        FZ_PanDA_T.ClickMenu(w, "MenuAddMDIWindowToolStripMenuItem")
        Assert.True(add())
        Return FZ_PanDA_T.Panel(Of T)(w)
    End Function

    ''' <summary>The panel's setting dialog (its class name plus "_setting") from its setting button: user sets it and ends it.</summary>
    Private Shared Sub SetPanel(Of TForm As Form)(ByVal panel As FZ_PanDA_MDIBase, ByVal user As Action(Of TForm))
        ' Same pattern as for adding a panel: the action is registered before btnSetting is
        ' clicked. Shown is asserted so that a setting dialog that never opened fails the test.
        Using setting = SettingUIRun.OnDialog(Of TForm)(user)
            FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(panel, "btnSetting"))
            Assert.True(setting.Shown)
        End Using
    End Sub

    ''' <summary>The macro program panel.mcr (the data folder's MacroProgram), which layout 0 is given in the tests.</summary>
    Private Shared Sub WriteMacro(ByVal ParamArray lines() As String)
        ' Built from the data folder path. CreateDirectory does nothing if the folder already
        ' exists, and WriteAllLines replaces any earlier panel.mcr, so each test runs the program
        ' it wrote itself.
        Dim macroFolder As String = Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Data_Folder), "MacroProgram")
        Directory.CreateDirectory(macroFolder)
        File.WriteAllLines(Path.Combine(macroFolder, "panel.mcr"), lines)
    End Sub

    Private Shared Sub OK(ByVal f As Form)
        ' Clicks the form's btnOK the same way the other helpers click their buttons.
        FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
    End Sub

    <Fact>
    Public Sub NumBoxShowsTheChosenDataJudgedAndWritesATypedValueBack()
        FZ_PanDA_T.UseStartedSampleData()
        ' Count starts at 12.34, which is above the judge maximum set in the dialog below.
        DataStore.SystemIni().SetValue("Variables", "Count", "12.34")
        ' The subroutine *OnEdit sets the macro variable Edited to 1. It is named below as the
        ' edit callback.
        WriteMacro("*OnEdit", "Edited=1", "RETURN")
        FZ_PanDA_T.RunMain(Sub(w)
                               ' Set inside RunMain before editing starts, so the layout's program
                               ' is panel.mcr by the time editing ends.
                               DataStore.SystemIni().SetValue("PanDA", "Layout0_Program", "panel.mcr")
                               FZ_PanDA_T.EditLayout0(w)
                               Dim box As MDI_NumBox.NumBox_3 = AddPanel(Of MDI_NumBox.NumBox_3)(w)
                               SetPanel(Of MDI_NumBox.NumBox_3_setting)(box, Sub(f)
                                                                               Assert.Equal("NumBox_3_setting", f.Text)
                                                                               ' Index 4 comes back as the stored DataType, checked
                                                                               ' after the run.
                                                                               SettingUIRun.Find(Of ComboBox)(f, "cbMacroType").SelectedIndex = 4
                                                                               SettingUIRun.Find(Of VariableManager.Control.VariableSet)(f, "varSystem").Variable = "Count"
                                                                               ' With a maximum of 10 and 1 digit, 12.34 shows as
                                                                               ' 12.3 in red. Typing 5 writes "5" back to Count,
                                                                               ' and the colour turns black because 5 is not above
                                                                               ' 10.
                                                                               SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard)(f, "skDataJudgeMax").TextString = "10"
                                                                               SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(f, "nbDigits").Value = 1
                                                                               SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard)(f, "skEditCallback").TextString = "*OnEdit"
                                                                               OK(f)
                                                                           End Sub)
                               ' The panel's value and colour are checked only after editing has
                               ' ended.
                               FZ_PanDA_T.EndEditing(w)
                               Dim value As FZ_CustomControl.NumericBox = SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(box, "nbValue")
                               Assert.Equal(12.3, value.Value)
                               Assert.Equal(Color.Red, value.ForeColor)
                               value.Value = 5
                               Assert.Equal("5", DataStore.SystemIni().GetValue("Variables", "Count"))
                               Assert.Equal(Color.Black, value.ForeColor)
                               Dim edited As Object = Nothing
                               Assert.Equal(0, w.Macro_GetVariable("Edited", edited))
                           End Sub)
        ' The stored panel text is split at backslashes. The part starting with "<DataDef" is
        ' turned back into a DataDef by StringToObj, and First throws if no part starts that way.
        ' DataType and DataIdent must match what the dialog set.
        Dim stored As MDI_NumBox.NumBox.DataDef = MDI_NumBox.NumBox.StringToObj(FZ_PanDA_T.StoredPanel(0, "NumBox_3").Split("\"c).First(Function(part) part.StartsWith("<DataDef")))
        Assert.Equal(4, stored.DataType)
        Assert.Equal("Count", stored.DataIdent)
    End Sub

    <Fact>
    Public Sub NumBoxSettingRefusesOtherThanHalfWidthNamesAndSubroutineNames()
        FZ_PanDA_T.UseStartedSampleData()
        FZ_PanDA_T.RunMain(Sub(w)
                               FZ_PanDA_T.EditLayout0(w)
                               Dim box As MDI_NumBox.NumBox = AddPanel(Of MDI_NumBox.NumBox)(w)
                               SetPanel(Of MDI_NumBox.NumBox_setting)(box, Sub(f)
                                                                             Dim ident As FZ_CustomControl.SoftKeyboard = SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard)(f, "skIdent")
                                                                             Dim callback As FZ_CustomControl.SoftKeyboard = SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard)(f, "skEditCallback")
                                                                             ' Counts the message dialogs that the handler below
                                                                             ' finds and closes.
                                                                             Dim shown As Integer = 0
                                                                             ' Runs on Application.Idle, which also fires while a
                                                                             ' modal message dialog runs its own loop, so a
                                                                             ' refusal message is closed without blocking the
                                                                             ' test. ToList takes a snapshot because closing a
                                                                             ' form changes Application.OpenForms while the loop
                                                                             ' runs.
                                                                             Dim closer As EventHandler = Sub(sender, e)
                                                                                                              For Each m In Application.OpenForms.OfType(Of FZ_CustomControl.MessageDialog)().Where(Function(d) d.Visible).ToList()
                                                                                                                  shown += 1
                                                                                                                  m.Close()
                                                                                                              Next
                                                                                                          End Sub
                                                                             AddHandler Application.Idle, closer
                                                                             ' Each entry is (field, typed text, text expected
                                                                             ' afterwards). An empty expected text means the
                                                                             ' input is refused: a message is shown and the field
                                                                             ' is cleared. "a-b" and "*a" must be refused, while
                                                                             ' "Unit_1" and "*ab" must be kept.
                                                                             For Each entry In {Tuple.Create(ident, "a-b", ""), Tuple.Create(ident, "Unit_1", "Unit_1"), Tuple.Create(callback, "*a", ""), Tuple.Create(callback, "*ab", "*ab")}
                                                                                 Dim before As Integer = shown
                                                                                 entry.Item1.TextString = entry.Item2
                                                                                 ' before is read for each entry, so each refused
                                                                                 ' input must show a message of its own, and accepted
                                                                                 ' input must show none.
                                                                                 Assert.Equal(entry.Item3 = "", shown > before)
                                                                                 Assert.Equal(entry.Item3, entry.Item1.TextString)
                                                                             Next
                                                                             ' Idle is a shared event, so the handler is removed
                                                                             ' before Cancel. Otherwise it would stay attached
                                                                             ' and close message dialogs shown by later code.
                                                                             RemoveHandler Application.Idle, closer
                                                                             FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(f, "btnCancel"))
                                                                         End Sub)
                           End Sub)
    End Sub

    <Fact>
    Public Sub DataGridListsTheValuesOfItsRowsAndItsSettingRefusesAUnitThatIsNoNumberAndKeepsAnEmptyTitle()
        FZ_PanDA_T.UseStartedSampleData()
        FZ_PanDA_T.RunMain(Sub(w)
                               FZ_PanDA_T.EditLayout0(w)
                               Dim grid As MDI_DataGrid.DataGrid_1 = AddPanel(Of MDI_DataGrid.DataGrid_1)(w)
                               Dim refused As Boolean
                               SetPanel(Of MDI_DataGrid.DataGrid_1_setting)(grid, Sub(f)
                                                                                     Dim rows As DataGridView = SettingUIRun.Find(Of DataGridView)(f, "dgvSetting")
                                                                                     ' The unit "x" is not a number, so the first OK must
                                                                                     ' be refused.
                                                                                     rows.Rows.Add("Item", "x", "UnitTitle")
                                                                                     ' Registered before OK. refused needs both an error
                                                                                     ' dialog and the form still being open.
                                                                                     Dim err = FZ_PanDA_T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) m.Close())
                                                                                     OK(f)
                                                                                     refused = err() AndAlso f.Visible
                                                                                     ' Row 0 gets unit 3 and a second row gets unit 4
                                                                                     ' with no title, so the second OK is accepted.
                                                                                     rows.Rows(0).Cells(1).Value = "3"
                                                                                     rows.Rows.Add(Nothing, "4", "UnitTitle")
                                                                                     OK(f)
                                                                                 End Sub)
                               Assert.True(refused)
                               Dim shown As DataGridView = SettingUIRun.Find(Of DataGridView)(grid, "dgvData")
                               ' Expected: row 0 shows its title "Item" and "If" for unit 3. Row
                               ' 1's missing title is kept as "", and unit 4 shows "Select".
                               Assert.Equal("Item", shown.Rows(0).Cells(0).Value)
                               Assert.Equal("If", shown.Rows(0).Cells(1).Value)
                               Assert.Equal("", shown.Rows(1).Cells(0).Value)
                               Assert.Equal("Select", shown.Rows(1).Cells(1).Value)
                               FZ_PanDA_T.EndEditing(w)
                           End Sub)
    End Sub

    <Fact>
    Public Sub DispTextShowsTheUnitsTextAfterItsCaption()
        FZ_PanDA_T.UseStartedSampleData()
        FZ_PanDA_T.RunMain(Sub(w)
                               FZ_PanDA_T.EditLayout0(w)
                               Dim text As MDI_DispText.DispText_2 = AddPanel(Of MDI_DispText.DispText_2)(w)
                               SetPanel(Of MDI_DispText.DispText_2_setting)(text, Sub(f)
                                                                                     ' Size 20, unit 4 and a caption: the label must show
                                                                                     ' the caption followed by unit 4's text "Select",
                                                                                     ' the same text the grid shows for unit 4.
                                                                                     SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(f, "nbSize").Value = 20
                                                                                     SettingUIRun.Find(Of FZ_CustomControl.UnitComboBox)(f, "cmbUnit").ItemNo = 4
                                                                                     SettingUIRun.Find(Of TextBox)(f, "txtCaption").Text = "Item, now: "
                                                                                     OK(f)
                                                                                 End Sub)
                               Dim label As Label = SettingUIRun.Find(Of Label)(text, "lblText")
                               Assert.Equal("Item, now: Select", label.Text)
                               ' Font.Size is a Single, so it is converted to Integer before being
                               ' compared with 20.
                               Assert.Equal(20, CInt(label.Font.Size))
                               FZ_PanDA_T.EndEditing(w)
                           End Sub)
    End Sub

    <Fact>
    Public Sub DispSetupBtnOpensTheSetupOfItsUnit()
        FZ_PanDA_T.UseStartedSampleData()
        ' The setup of unit 3 runs If_UI.exe 3 0 as a program of its own: it is ended once it runs.
        Dim started As String = Nothing
        ' The watcher polls /proc every 100 ms for up to 60 seconds, and each all-digit directory
        ' is a process id. Its cmdline separates arguments with NUL characters, which are replaced
        ' here by spaces. The text therefore ends with a space, which the check after Join
        ' expects.
        Dim watcher As New Threading.Thread(Sub()
                                                Dim until As Date = Date.Now.AddSeconds(60)
                                                While started Is Nothing AndAlso Date.Now < until
                                                    For Each proc As String In Directory.GetDirectories("/proc").Select(Function(d) Path.GetFileName(d)).Where(Function(d) d.All(AddressOf Char.IsDigit))
                                                        ' A process can end between being listed and having
                                                        ' its files read; the empty Catch skips such
                                                        ' entries.
                                                        Try
                                                            Dim cmd As String = File.ReadAllText("/proc/" & proc & "/cmdline").Replace(ChrW(0), " ")
                                                            ' The stat text is split at the last ")" because the
                                                            ' name in parentheses may contain spaces. The rest
                                                            ' starts with a space, so index 0 is empty, 1 is the
                                                            ' state and 2 is the parent id. Only an If_UI.exe
                                                            ' child of this test process is recorded and killed.
                                                            Dim parent As String = File.ReadAllText("/proc/" & proc & "/stat").Split(")"c).Last().Split(" "c)(2)
                                                            If cmd.Contains("If_UI.exe") AndAlso CInt(parent) = Process.GetCurrentProcess().Id Then
                                                                started = cmd
                                                                Process.GetProcessById(CInt(proc)).Kill()
                                                            End If
                                                        Catch
                                                        End Try
                                                    Next
                                                    Threading.Thread.Sleep(100)
                                                End While
                                            End Sub)
        FZ_PanDA_T.RunMain(Sub(w)
                               FZ_PanDA_T.EditLayout0(w)
                               Dim button As MDI_DispSetupBtn.DispSetupBtn_40 = AddPanel(Of MDI_DispSetupBtn.DispSetupBtn_40)(w)
                               SetPanel(Of MDI_DispSetupBtn.DispSetupBtn_40_setting)(button, Sub(f)
                                                                                                SettingUIRun.Find(Of FZ_CustomControl.UnitComboBox)(f, "cmbUnit").ItemNo = 3
                                                                                                SettingUIRun.Find(Of TextBox)(f, "txtCaption").Text = "Setup If"
                                                                                                OK(f)
                                                                                            End Sub)
                               FZ_PanDA_T.EndEditing(w)
                               Dim setup As Button = SettingUIRun.Find(Of Button)(button, "btnSetup")
                               Assert.Equal("Setup If", setup.Text)
                               ' The watcher starts just before the click and is joined after it,
                               ' so the launch from the click is caught. Join returns once a match
                               ' is found or the 60 seconds have passed.
                               watcher.Start()
                               setup.PerformClick()
                               watcher.Join()
                               ' EndsWith is used because whatever comes before If_UI.exe in the
                               ' command line is not checked.
                               Assert.EndsWith("If_UI.exe 3 0 ", started)
                               ' A unit whose setup program is not there: the screen could not be opened.
                               DataStore.SceneIni(0).SetValue("Unit3", DataStore.KEY_ITEM_IDENT, "NoProgram")
                               Dim failed = FZ_PanDA_T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) m.Close())
                               setup.PerformClick()
                               Assert.True(failed())
                           End Sub)
    End Sub

    <Fact>
    Public Sub ExecuteBtnRunsTheMacroSubroutineAndKeepsItsSettingAfterSaveAndRestart()
        FZ_PanDA_T.UseStartedSampleData()
        ' *Go sets the macro variable Done to 1.
        WriteMacro("*Go", "Done=1", "RETURN")
        FZ_PanDA_T.RunMain(Sub(w)
                               ' The macro program of layout 0 (its property in the layout manager).
                               DataStore.SystemIni().SetValue("PanDA", "Layout0_Program", "panel.mcr")
                               FZ_PanDA_T.EditLayout0(w)
                               Dim button As MDI_ExecuteBtn.ExecuteBtn_1 = AddPanel(Of MDI_ExecuteBtn.ExecuteBtn_1)(w)
                               SetPanel(Of MDI_ExecuteBtn.ExecuteBtn_1_setting)(button, Sub(f)
                                                                                           SettingUIRun.Find(Of ComboBox)(f, "cmbSubroutine").Text = "*Go"
                                                                                           SettingUIRun.Find(Of TextBox)(f, "txtCaption").Text = "Run Go"
                                                                                           OK(f)
                                                                                       End Sub)
                               ' The end of editing loads the layout's macro program.
                               FZ_PanDA_T.EndEditing(w)
                               ' The click runs *Go from panel.mcr, so Done must read back as the
                               ' Double 1.0.
                               SettingUIRun.Find(Of Button)(button, "btnExecute").PerformClick()
                               Dim done As Object = Nothing
                               Assert.Equal(0, w.Macro_GetVariable("Done", done))
                               Assert.Equal(1.0, done)
                               ' Saving asks for confirmation in a MessageDialog, which is
                               ' answered with its btnOK. ask() confirms that the dialog appeared.
                               Dim ask = FZ_PanDA_T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, "btnOK").PerformClick())
                               FZ_PanDA_T.ClickMenu(w, "SaveDataToolStripMenuItem")
                               Assert.True(ask())
                           End Sub)
        ' Reload reads the saved data again, so the second RunMain starts from what was saved, and
        ' the button's caption must still be "Run Go".
        DataStore.Reload()
        FZ_PanDA_T.RunMain(Sub(w) Assert.Equal("Run Go", SettingUIRun.Find(Of Button)(FZ_PanDA_T.Panel(Of MDI_ExecuteBtn.ExecuteBtn_1)(w), "btnExecute").Text))
    End Sub

End Class
