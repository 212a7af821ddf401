Imports System.Drawing
Imports FZPlatform
Imports FZ_PanDA
Imports FZ_PanDA_T = VBTests.FZPanDATests

''' <summary>104 FZ_PanDA: the built-in panels of a layout, their data and their setting dialogs.</summary>
Public Class FZPanDAPanelTests

    ''' <summary>A designer field (Friend WithEvents) of a form that Controls.Find doesn't reach.</summary>
    Private Shared Function Member(ByVal f As Object, ByVal name As String) As Object
        ' Designer fields declared WithEvents are exposed as properties in Visual Basic, so
        ' GetProperty reaches them even when they are not in a Controls collection. An unknown
        ' name makes GetProperty return Nothing, and the GetValue call then throws.
        Return f.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(f, Nothing)
    End Function

    ''' <summary>
    ''' Checks two things in one run. A tool-window button tagged with a menu item's name runs that
    ''' menu item. The button-setting dialog also refuses OK when no function is chosen in its tree.
    ''' </summary>
    <Fact>
    Public Sub ToolWindowButtonRunsItsMenuItemAndItsDialogRefusesNoFunction()
        ' Every test first resets to the sample data and only then starts the main window, so the
        ' panels and setting values asserted below come from that data.
        FZ_PanDA_T.UseStartedSampleData()
        FZ_PanDA_T.RunMain(Sub(w)
                               Dim tool As ToolWindow = FZ_PanDA_T.Panel(Of ToolWindow)(w)
                               ' The handler is registered before the click that opens
                               ' SelectLayout. It cancels the form, so the layout is not changed
                               ' and the later steps still find the same panels.
                               Dim selectLayout = FZ_PanDA_T.OnShown(Of SelectLayout)(Sub(f) FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(f, "btnCancel")))
                               ' The button is matched by its Tag, which holds the menu item's
                               ' name. First throws if no child carries that tag, which fails the
                               ' test.
                               FZ_PanDA_T.Click(tool.Controls.Cast(Of Control)().First(Function(c) CStr(c.Tag) = "LayoutChangeToolStripMenuItem"))
                               Assert.True(selectLayout())
                               ' The rest of this test works in layout-edit mode, entered here and
                               ' left by EndEditing at the end.
                               FZ_PanDA_T.EditLayout0(w)
                               Dim refused As Boolean = False
                               ' Closes the error message that the refused OK is expected to
                               ' raise. It is registered before pick, because pick's handler calls
                               ' it to learn whether the message appeared.
                               Dim errorShown = FZ_PanDA_T.OnShown(Of MessageDialog)(Sub(f) f.Close())
                               ' Runs nested inside the ToolWindow_setting handler below, when the
                               ' function-selection menu item opens the button-setting dialog.
                               Dim pick = FZ_PanDA_T.OnShown(Of ToolWindow_ButtonSetting)(Sub(f)
                                                                                              ' With no tree node selected, OK has no function to
                                                                                              ' assign. That is the refusal under test.
                                                                                              SettingUIRun.Find(Of TreeView)(f, "tvwFunctionSelection").SelectedNode = Nothing
                                                                                              FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
                                                                                              ' A refusal needs both conditions: an error message
                                                                                              ' was shown, and the dialog is still visible after
                                                                                              ' OK. A dialog that closed silently would leave
                                                                                              ' refused False.
                                                                                              refused = errorShown() AndAlso f.Visible
                                                                                              ' The dialog stays open after the refusal, so Cancel
                                                                                              ' is needed to close it and let the outer dialog
                                                                                              ' continue.
                                                                                              FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(f, "btnCancel"))
                                                                                          End Sub)
                               ' The Using block keeps the dialog hook active only for the click
                               ' inside it. Shown is read before the hook is disposed.
                               Using setting = SettingUIRun.OnDialog(Of ToolWindow_setting)(Sub(f)
                                                                                              Dim guide As Control = SettingUIRun.Find(Of Control)(f, "pnlGuide")
                                                                                              ' Selects the first guide button whose name starts
                                                                                              ' with "toolbtn". The function-selection menu item
                                                                                              ' then edits that button.
                                                                                              FZ_PanDA_T.Click(guide.Controls.Cast(Of Control)().First(Function(c) c.Name.StartsWith("toolbtn")))
                                                                                              ' The menu item is a designer field, not a control,
                                                                                              ' so it is reached through Member and run with
                                                                                              ' PerformClick. This opens ToolWindow_ButtonSetting,
                                                                                              ' which pick handles.
                                                                                              DirectCast(Member(f, "MenuFunctionSelection"), ToolStripMenuItem).PerformClick()
                                                                                              ' Cancel leaves the tool window's buttons unchanged
                                                                                              ' after the refused edit.
                                                                                              FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(f, "btnCancel"))
                                                                                          End Sub)
                                   FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(tool, "btnSetting"))
                                   Assert.True(setting.Shown)
                               End Using
                               ' The pick and refused results are only asserted after the outer
                               ' dialog has closed, because they are filled while it is open.
                               Assert.True(pick())
                               Assert.True(refused)
                               FZ_PanDA_T.EndEditing(w)
                           End Sub)
    End Sub

    ''' <summary>Layout > Add MDI window of the panel class name (in layout-edit mode); the panel shown.</summary>
    Private Shared Function AddPanel(Of T As FZ_PanDA_MDIBase)(ByVal w As MainWindow) As T
        Dim add = FZ_PanDA_T.OnShown(Of AddMDIWindowForm)(Sub(f)
                                                                ' First throws if no list item's text equals the
                                                                ' full type name, for example
                                                                ' "FZ_PanDA.PictureWindow". Selecting the item is
                                                                ' what OK uses to choose the panel.
                                                                SettingUIRun.Find(Of ListView)(f, "lstSmallCategory").Items.Cast(Of ListViewItem)().First(Function(i) i.Text = GetType(T).FullName).Selected = True
                                                                FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
                                                            End Sub)
        ' The handler above is registered before this menu click, because the click opens the
        ' dialog.
        FZ_PanDA_T.ClickMenu(w, "MenuAddMDIWindowToolStripMenuItem")
        Assert.True(add())
        Return FZ_PanDA_T.Panel(Of T)(w)
    End Function

    ''' <summary>
    ''' Imports one file into two picture slots, deletes one of them, and checks that the kept slot
    ''' is stored on disk, kept in the panel's setting data, and drawn by the panel.
    ''' </summary>
    <Fact>
    Public Sub PictureWindowSettingImportsAndDeletesPicturesAndTheWindowShowsTheChosenOne()
        FZ_PanDA_T.UseStartedSampleData()
        ' The 8×4 size gives the imported picture a recognisable width, which is checked against
        ' the image the window shows at the end.
        Dim bmp As String = Path.Combine(DataStore.DataFolder(), "import.bmp")
        Using b As New Bitmap(8, 4)
            b.Save(bmp, Imaging.ImageFormat.Bmp)
        End Using
        ' Imported pictures are stored in this folder as "<slot>.bmp", for example slot 3 as
        ' "3.bmp".
        Dim pictWin As String = Path.Combine(DataStore.DataFolder(), "PanDA", "pictWin")
        FZ_PanDA_T.RunMain(Sub(w)
                               FZ_PanDA_T.EditLayout0(w)
                               Dim picture As PictureWindow = AddPanel(Of PictureWindow)(w)
                               Dim slot3Shown As Boolean = False
                               Using setting = SettingUIRun.OnDialog(Of PictureWindow_setting)(Sub(f)
                                                                                                  ' Setting FileName beforehand is how this test
                                                                                                  ' supplies the picture to import for each slot.
                                                                                                  SettingUIRun.Find(Of FZ_CustomControl.FileDialog)(f, "dlgFilePath").FileName = bmp
                                                                                                  ' Slot 4 is imported first and slot 3 second.
                                                                                                  ' Deleting slot 4 afterwards can then be told apart
                                                                                                  ' from the slot that is kept.
                                                                                                  For Each slot As String In {"4", "3"}
                                                                                                      SettingUIRun.Find(Of RadioButton)(f, "rdImageSelect" & slot).Checked = True
                                                                                                      FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(f, "btnImgUpdate"))
                                                                                                  Next
                                                                                                  slot3Shown = SettingUIRun.Find(Of PictureBox)(f, "PictureBox3").Image IsNot Nothing
                                                                                                  SettingUIRun.Find(Of RadioButton)(f, "rdImageSelect4").Checked = True
                                                                                                  ' Deleting the selected slot clears its preview,
                                                                                                  ' and, as the later asserts show, removes its file.
                                                                                                  FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(f, "btnImgDelete"))
                                                                                                  Assert.Null(SettingUIRun.Find(Of PictureBox)(f, "PictureBox4").Image)
                                                                                                  SettingUIRun.Find(Of RadioButton)(f, "rdImageSelect3").Checked = True
                                                                                                  ' Slot 3 is selected at OK. The panel's SettingData
                                                                                                  ' therefore starts with "3," and the window shows
                                                                                                  ' that picture.
                                                                                                  FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
                                                                                              End Sub)
                                   FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(picture, "btnSetting"))
                                   Assert.True(setting.Shown)
                               End Using
                               Assert.True(slot3Shown)
                               Assert.True(File.Exists(Path.Combine(pictWin, "3.bmp")))
                               Assert.False(File.Exists(Path.Combine(pictWin, "4.bmp")))
                               Assert.StartsWith("3,", picture.SettingData)
                               ' The image the window draws is kept in a private field, read here
                               ' by reflection. A width of 8 shows it is the bitmap imported
                               ' above.
                               Dim shown As Image = DirectCast(GetType(PictureWindow).GetField("originalImage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(picture), Image)
                               Assert.Equal(8, shown.Width)
                               FZ_PanDA_T.EndEditing(w)
                           End Sub)
    End Sub

    ''' <summary>
    ''' Adds one image pane to the container, aligns the panes, and checks that a pane's setting
    ''' dialog writes its unit number and bounds to the system settings.
    ''' </summary>
    <Fact>
    Public Sub ImageContainerWindowAddsAndAlignsPanesAndAPaneSettingTakesItsUnit()
        FZ_PanDA_T.UseStartedSampleData()
        FZ_PanDA_T.RunMain(Sub(w)
                               Dim container As ImageContainerWindow = FZ_PanDA_T.Panel(Of ImageContainerWindow)(w)
                               ' Only visible panes count. They are ordered by their WindwoNo so
                               ' that the last one in the list is the pane with the highest
                               ' number.
                               Dim shownPanes As Func(Of List(Of ImageWindow)) = Function() container.Controls.OfType(Of ImageWindow)().Where(Function(p) p.Visible).OrderBy(Function(p) p.WindwoNo).ToList()
                               Dim before As Integer = shownPanes().Count
                               ' Clicking this panel makes the settings-list button visible, which
                               ' is asserted next. Its drop-down menu carries the commands used
                               ' below.
                               FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(container, "pnlSetImageWindow"))
                               Dim menu As ContextMenu = SettingUIRun.Find(Of FZ_CustomControl.ImageButton)(container, "btnSettingList").DropDownMenu
                               Assert.True(SettingUIRun.Find(Of Control)(container, "btnSettingList").Visible)
                               ' Menu item index 3 adds a pane; the visible count grows by exactly
                               ' one. Index 0 arranges the panes so that the first two no longer
                               ' overlap. panes(1) needs at least two visible panes.
                               menu.MenuItems(3).PerformClick()
                               Dim panes As List(Of ImageWindow) = shownPanes()
                               Assert.Equal(before + 1, panes.Count)
                               menu.MenuItems(0).PerformClick()
                               Assert.False(panes(0).Bounds.IntersectsWith(panes(1).Bounds))
                               ' Because the list is ordered by window number, the last entry is
                               ' the pane with the highest number.
                               Dim added As ImageWindow = panes.Last()
                               Dim setting = FZ_PanDA_T.OnShown(Of ImageWindowSetting)(Sub(f)
                                                                                           ' Chooses unit 3 in the pane's setting dialog. It is
                                                                                           ' read back as the fifth stored field.
                                                                                           SettingUIRun.Find(Of FZ_CustomControl.UnitComboBox)(f, "cmbUnitNo").ItemNo = 3
                                                                                           FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
                                                                                       End Sub)
                               ' Each pane has a visible teal label whose Tag holds the pane's
                               ' window number. Clicking the label for the added pane opens its
                               ' ImageWindowSetting.
                               FZ_PanDA_T.Click(container.Controls.OfType(Of Label)().First(Function(l) l.Visible AndAlso l.BackColor = Color.Teal AndAlso CInt(l.Tag) = added.WindwoNo))
                               Assert.True(setting())
                               ' The value under key "Window<n>" in section "ImageWindow" is
                               ' comma-separated: x, y, width, height, then the unit. For example,
                               ' "10,20,300,200,3" gives a rectangle at (10,20), 300×200, with
                               ' unit 3.
                               Dim stored() As String = DataStore.SystemIni().GetValue("ImageWindow", "Window" & added.WindwoNo, "").Split(","c)
                               Assert.Equal("3", stored(4))
                               Assert.Equal(added.Bounds, New Rectangle(CInt(stored(0)), CInt(stored(1)), CInt(stored(2)), CInt(stored(3))))
                           End Sub)
    End Sub

    ''' <summary>
    ''' A first window number of 5 with a last of 3 must be refused with a message. The panel's
    ''' stored setting must stay unchanged.
    ''' </summary>
    <Fact>
    Public Sub ImageContainerWindowSettingRefusesAFirstWindowNumberAboveTheLast()
        FZ_PanDA_T.UseStartedSampleData()
        FZ_PanDA_T.RunMain(Sub(w)
                               FZ_PanDA_T.EditLayout0(w)
                               Dim container As ImageContainerWindow = FZ_PanDA_T.Panel(Of ImageContainerWindow)(w)
                               Dim refused As Func(Of Boolean) = Nothing
                               Using setting = SettingUIRun.OnDialog(Of ImageContainerWindow_Setting)(Sub(f)
                                                                                                           SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(f, "numMinNo").Value = 5
                                                                                                           SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(f, "numMaxNo").Value = 3
                                                                                                           ' Registered inside the dialog and just before its
                                                                                                           ' OK, because only that OK raises the message. The
                                                                                                           ' message is closed through its own OK button.
                                                                                                           refused = FZ_PanDA_T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, "btnOK").PerformClick())
                                                                                                           FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
                                                                                                           ' After the refusal the dialog may still be open.
                                                                                                           ' Cancel closes it only then; the IsDisposed check
                                                                                                           ' avoids touching a form that has already gone.
                                                                                                           If Not f.IsDisposed AndAlso f.Visible Then FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(f, "btnCancel"))
                                                                                                       End Sub)
                                   FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(container, "btnSetting"))
                                   Assert.True(setting.Shown)
                               End Using
                               Assert.True(refused())
                               ' The refused 5 and 3 are not saved. SettingData keeps its sample
                               ' value "0,23".
                               Assert.Equal("0,23", container.SettingData)
                               FZ_PanDA_T.EndEditing(w)
                           End Sub)
    End Sub

    ''' <summary>
    ''' Measures again on a chosen image file, runs continuous camera measurement until it is
    ''' stopped, and toggles the measurement output.
    ''' </summary>
    <Fact>
    Public Sub MeasureWindowMeasuresAgainOnAChosenImageFileRunsContinuouslyAndSwitchesTheOutput()
        FZ_PanDA_T.UseStartedSampleData()
        ' The file explorer opened by the measure window lists this folder. The folder is created
        ' and given a test image before the window starts.
        Dim imageFolder As String = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FZ_GLASS)
        Directory.CreateDirectory(imageFolder)
        Using b As New Bitmap(8, 4)
            b.Save(Path.Combine(imageFolder, "work1.bmp"), Imaging.ImageFormat.Bmp)
        End Using
        FZ_PanDA_T.RunMain(Sub(w)
                               Dim measure As MeasureWindow = FZ_PanDA_T.Panel(Of MeasureWindow)(w)
                               Dim pick = FZ_PanDA_T.OnShown(Of FZ_CustomControl.FileExplorer)(Sub(f)
                                                                                                   SettingUIRun.Find(Of ListBox)(f, "lstEntries").SelectedItem = "work1.bmp"
                                                                                                   SettingUIRun.Find(Of Button)(f, "btnOK").PerformClick()
                                                                                               End Sub)
                               FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(measure, "btnSelectImageFile"))
                               Assert.True(pick())
                               ' Measuring on the chosen file makes that file the current image.
                               ' GetFullPath normalises the stored path before it is compared with
                               ' the expected one.
                               FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(measure, "btnMeasureImageFile"))
                               Assert.Equal(Path.Combine(imageFolder, "work1.bmp"), Path.GetFullPath(Measurement.CurrentImage))
                               ' Continuous measurement on the camera until Stop.
                               SettingUIRun.Find(Of CheckBox)(measure, "chkRunningMeas").Checked = True
                               ' The count before the continuous run is the baseline for the
                               ' at-least-three-more check below.
                               Dim count As Integer = Measurement.MeasureCount
                               Dim running = FZ_PanDA_T.OnShown(Of ContinueMeasureForm)(Sub(f)
                                                                                            Dim until As Date = Date.Now.AddSeconds(10)
                                                                                            ' Polls every 10 ms until three more measurements
                                                                                            ' have been made, or until 10 seconds have passed.
                                                                                            ' If the time runs out, the loop stops and the
                                                                                            ' assert after Stop fails, rather than the test
                                                                                            ' hanging.
                                                                                            While Measurement.MeasureCount < count + 3 AndAlso Date.Now < until
                                                                                                Threading.Thread.Sleep(10)
                                                                                            End While
                                                                                            ' Button1 on the continuous-measurement form stops
                                                                                            ' the run and lets the Measure click return.
                                                                                            FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(f, "Button1"))
                                                                                        End Sub)
                               FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(measure, "btnMeasure"))
                               Assert.True(running())
                               Assert.True(Measurement.MeasureCount >= count + 3)
                               ' After the camera run the current image is empty again, so a
                               ' chosen image file does not carry over into live measurement.
                               Assert.Equal("", Measurement.CurrentImage)
                               SettingUIRun.Find(Of CheckBox)(measure, "chkOutput").Checked = False
                               ' The output checkbox maps straight onto the output flag: unchecked
                               ' gives 0, checked gives 1.
                               Assert.Equal(0, FZ_PanDAForm.FZ_PanDAForm.GetMeasureOut())
                               SettingUIRun.Find(Of CheckBox)(measure, "chkOutput").Checked = True
                               Assert.Equal(1, FZ_PanDAForm.FZ_PanDAForm.GetMeasureOut())
                           End Sub)
        ' The results stay with the platform for the tests that follow: cleared as the Clear measurement data function does.
        Measurement.Clear()
    End Sub

    ''' <summary>
    ''' A measurement that fails adds one line to the error window's history. The error window's
    ''' setting dialog clears the history on OK.
    ''' </summary>
    <Fact>
    Public Sub ErrorWindowListsTheErrorOfAFailedMeasurementAndItsDialogClearsTheHistory()
        FZ_PanDA_T.UseStartedSampleData()
        Dim imageFolder As String = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FZ_GLASS)
        Directory.CreateDirectory(imageFolder)
        Using b As New Bitmap(8, 4)
            b.Save(Path.Combine(imageFolder, "gone.bmp"), Imaging.ImageFormat.Bmp)
        End Using
        FZ_PanDA_T.RunMain(Sub(w)
                               ' The error window is added in layout-edit mode. Editing is then
                               ' ended so that measuring runs from the normal screen.
                               FZ_PanDA_T.EditLayout0(w)
                               Dim errors As ErrorWindow = AddPanel(Of ErrorWindow)(w)
                               FZ_PanDA_T.EndEditing(w)
                               Dim history As ListBox = SettingUIRun.Find(Of ListBox)(errors, "lbxError")
                               Assert.Equal(0, history.Items.Count)
                               ' The image chosen for measuring again is gone when it is measured.
                               Dim measure As MeasureWindow = FZ_PanDA_T.Panel(Of MeasureWindow)(w)
                               Dim pick = FZ_PanDA_T.OnShown(Of FZ_CustomControl.FileExplorer)(Sub(f)
                                                                                                   SettingUIRun.Find(Of ListBox)(f, "lstEntries").SelectedItem = "gone.bmp"
                                                                                                   SettingUIRun.Find(Of Button)(f, "btnOK").PerformClick()
                                                                                               End Sub)
                               FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(measure, "btnSelectImageFile"))
                               Assert.True(pick())
                               ' The file is deleted after it was chosen but before it is
                               ' measured, so the measurement fails and produces an error.
                               File.Delete(Path.Combine(imageFolder, "gone.bmp"))
                               ' Closes the error message that the failed measurement shows. Only
                               ' after that does the click return and the history get checked.
                               Dim message = FZ_PanDA_T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(f) f.Close())
                               FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(measure, "btnMeasureImageFile"))
                               Assert.True(message())
                               Assert.Equal(1, history.Items.Count)
                               ' Each history entry ends with the error text after "; ". The part
                               ' before it is not checked here.
                               Assert.EndsWith("; Error failed exec", CStr(history.Items(0)))
                               Dim clear = FZ_PanDA_T.OnShown(Of ErrorWindow_setting)(Sub(f) FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(f, "btnOK")))
                               ' Clicking LabelSetting opens the error window's setting dialog.
                               ' Its OK empties the history.
                               FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(errors, "LabelSetting"))
                               Assert.True(clear())
                               Assert.Equal(0, history.Items.Count)
                           End Sub)
        ' The failed measurement also leaves results with the platform, so they are cleared before
        ' the next test.
        Measurement.Clear()
    End Sub

    ''' <summary>
    ''' Clicking the account area while no one is logged in opens the login dialog. Clicking it
    ''' again while logged in opens the account form, whose Logout ends the session.
    ''' </summary>
    <Fact>
    Public Sub InformationWindowAccountIconLogsInAndItsAccountFormLogsOut()
        FZ_PanDA_T.UseStartedSampleData()
        ' The operator account and its password are saved before the main window starts, so the
        ' login dialog can accept "Operator1" with "pw1".
        DataStore.SystemIni().SetValue("AccessControl", "User_Operator1", "pw1")
        DataStore.Save()
        FZ_PanDA_T.RunMain(Sub(w)
                               Dim info As InformationWindow = FZ_PanDA_T.Panel(Of InformationWindow)(w)
                               Dim account As String = ""
                               Dim login = FZ_PanDA_T.OnShown(Of FZ_CustomControl.LoginDialog)(Sub(f)
                                                                                                   SettingUIRun.Find(Of TextBox)(f, "txtAccount").Text = "Operator1"
                                                                                                   SettingUIRun.Find(Of TextBox)(f, "txtPassword").Text = "pw1"
                                                                                                   SettingUIRun.Find(Of Button)(f, "btnOK").PerformClick()
                                                                                               End Sub)
                               FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(info, "pnlAccountInfo"))
                               Assert.True(login())
                               ' GetUserLoginInfo fills account with the logged-in name and
                               ' returns -1 when no one is logged in. After login, it must return
                               ' something other than -1 and give "Operator1".
                               Assert.NotEqual(-1, FZ_FormBase.FZ_FormBase.GetUserLoginInfo(account))
                               Assert.Equal("Operator1", account)
                               Dim shownAccount As String = ""
                               Dim accountForm = FZ_PanDA_T.OnShown(Of AccountInformationForm)(Sub(f)
                                                                                                   shownAccount = SettingUIRun.Find(Of Control)(f, "lblAccount").Text
                                                                                                   FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(f, "btnLogout"))
                                                                                               End Sub)
                               ' Logging out shows a message, which is closed. Both handlers are
                               ' registered before the second click on the account area.
                               Dim loggedOut = FZ_PanDA_T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(f) f.Close())
                               FZ_PanDA_T.Click(SettingUIRun.Find(Of Control)(info, "pnlAccountInfo"))
                               Assert.True(accountForm())
                               Assert.True(loggedOut())
                               ' The account label only has to end with the name, since it may
                               ' carry text in front of it.
                               Assert.EndsWith("Operator1", shownAccount)
                               ' After logout the same call returns -1 again.
                               Assert.Equal(-1, FZ_FormBase.FZ_FormBase.GetUserLoginInfo(account))
                           End Sub)
    End Sub

End Class
