Imports System.Drawing
Imports System.Reflection
Imports FZPlatform
Imports FZ_PanDA

''' <summary>104 FZ_PanDA: the operator program as FZ_Application.Main runs it on the sample system and scene.</summary>
Public Class FZPanDATests

    ''' <summary>Runs FZ_Application.Main; user acts on the main window once it is shown (from its message loop), then it is closed.</summary>
    Friend Shared Function RunMain(ByVal user As Action(Of MainWindow)) As Integer
        ' done makes the user action run at most once, because Application.Idle fires again every
        ' time the message loop goes idle.
        Dim done As Boolean = False
        Dim failure As Exception = Nothing
        Dim act As EventHandler = Sub(sender, e)
                                      If done Then Return
                                      ' Until Main has shown its window, the handler returns and
                                      ' waits for a later Idle event.
                                      Dim w As MainWindow = Application.OpenForms.OfType(Of MainWindow)().FirstOrDefault()
                                      If w Is Nothing OrElse Not w.Visible Then Return
                                      done = True
                                      ' BeginInvoke posts the action to the window's message loop,
                                      ' so it runs after this Idle handler has returned rather
                                      ' than inside it.
                                      w.BeginInvoke(New MethodInvoker(Sub()
                                                                          Try
                                                                              user(w)
                                                                          Catch ex As Exception
                                                                              ' The exception is kept rather than thrown through
                                                                              ' the message loop. It is thrown again once Main has
                                                                              ' returned.
                                                                              failure = ex
                                                                          End Try
                                                                          ' Closing the main window ends Main, so this runs
                                                                          ' even when the user action failed. The IsDisposed
                                                                          ' check covers a user action that has already closed
                                                                          ' the window.
                                                                          If Not w.IsDisposed Then w.Close()
                                                                      End Sub))
                                  End Sub
        ' The handler is attached before Main starts its loop, so the first idle moment after the
        ' window shows is caught.
        AddHandler Application.Idle, act
        Dim result As Integer
        Try
            result = FZ_Application.Main(New String() {})
        Finally
            ' It is removed in Finally, so no later test's Main runs this handler.
            RemoveHandler Application.Idle, act
        End Try
        ' The wrapper keeps the original message and holds the original exception as its
        ' InnerException.
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        ' done is still false only if Main returned without its window ever becoming visible.
        Assert.True(done)
        Return result
    End Function

    ''' <summary>The sample data with the first-start language choice already made.</summary>
    Friend Shared Sub UseStartedSampleData()
        UseSampleData()
        ' "1" records the first-start language choice as made, so Main skips LanguageSettingForm.
        ' FirstStartAsksTheLanguage leaves it unset and sees the dialog.
        DataStore.SystemIni().SetValue("PanDA", "StartupLanguageSet", "1")
        DataStore.Save()
    End Sub

    ''' <summary>A click on a control as the user gives it (ImageButton and the like have no PerformClick).</summary>
    Friend Shared Sub Click(ByVal ctl As Control)
        ' OnClick is protected, so reflection is used. It raises the Click event the same way on
        ' any Control type.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>When a dialog of type T has been shown (once): user acts on it. The result tells whether it was.</summary>
    Friend Shared Function OnShown(Of T As Form)(ByVal user As Action(Of T)) As Func(Of Boolean)
        ' Both flags are captured by the lambdas. shown is what the returned function reports.
        Dim shown As Boolean = False
        Dim hooked As Boolean = False
        Dim idle As EventHandler = Nothing
        idle = Sub(sender, e)
                   Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                   ' Only the first form of type T found is hooked. hooked blocks a second hook
                   ' from an Idle event that was already queued.
                   If f Is Nothing OrElse hooked Then Return
                   hooked = True
                   ' The handler unhooks itself, so a later dialog of the same type needs its own
                   ' OnShown call, as EndEditing makes.
                   RemoveHandler Application.Idle, idle
                   Dim act As New MethodInvoker(Sub()
                                                    shown = True
                                                    user(f)
                                                End Sub)
                   ' A dialog can already be in OpenForms before it is visible. In that case the
                   ' action waits for its Shown event, and BeginInvoke then runs it on the
                   ' dialog's loop.
                   If f.Visible Then
                       f.BeginInvoke(act)
                   Else
                       AddHandler f.Shown, Sub() f.BeginInvoke(act)
                   End If
               End Sub
        AddHandler Application.Idle, idle
        ' Tests call the returned function after the action that opens the dialog has returned, as
        ' with manager() after ClickMenu.
        Return Function() shown
    End Function

    Friend Shared Function Panel(Of T As FZ_PanDA_MDIBase)(ByVal w As MainWindow) As T
        ' First throws when no visible MDI child of type T exists. When several exist, the first
        ' visible one is used.
        Return w.MdiChildren.OfType(Of T)().First(Function(p) p.Visible)
    End Function

    Friend Shared Function MenuItem(ByVal items As ToolStripItemCollection, ByVal name As String) As ToolStripMenuItem
        ' Depth-first search: each menu item's DropDownItems are searched before its next sibling.
        ' Entries that are not ToolStripMenuItem, such as separators, are skipped.
        For Each item As ToolStripMenuItem In items.OfType(Of ToolStripMenuItem)()
            If item.Name = name Then Return item
            Dim found As ToolStripMenuItem = MenuItem(item.DropDownItems, name)
            If found IsNot Nothing Then Return found
        Next
        ' Nothing when no item anywhere has that name.
        Return Nothing
    End Function

    Friend Shared Sub ClickMenu(ByVal w As MainWindow, ByVal name As String)
        ' An unknown name makes MenuItem return Nothing, so PerformClick then throws
        ' NullReferenceException.
        MenuItem(w.MainMenuStrip.Items, name).PerformClick()
    End Sub

    <Fact>
    Public Sub MeasureRunsTheUnitsOnTheirStoredDataAndTheFlowShowsTheJudges()
        UseStartedSampleData()
        ' Unit 2 is stored with Judge -1. Before measuring, its flow item has no sub-text; after
        ' measuring, it must read "NG".
        DataStore.SetUnitValue(2, "Judge", "-1")
        DataStore.Save()
        RunMain(Sub(w)
                    Dim flow As FZ_CustomControl.UnitFlow = SettingUIRun.Find(Of FZ_CustomControl.UnitFlow)(Panel(Of FlowWindow)(w), "Flow")
                    Assert.Equal(65, flow.UnitCount)
                    Assert.Equal("", flow.GetUnitFlowItem(2).SubText)
                    ClickMenu(w, "MeasureToolStripMenuItem")
                    ' DoEvents lets the updates queued by the measurement reach the flow before it
                    ' is read.
                    Application.DoEvents()
                    Assert.Equal("OK", flow.GetUnitFlowItem(0).SubText)
                    Assert.Equal("NG", flow.GetUnitFlowItem(2).SubText)
                    Assert.Equal(-1, flow.GetUnitFlowItem(2).Judge)
                End Sub)
    End Sub

    <Fact>
    Public Sub LayoutManagerEditsALayoutWhosePanelSettingIsKeptAtTheEndOfEditing()
        UseStartedSampleData()
        RunMain(Sub(w)
                    Dim manager = OnShown(Of LayoutManagerForm)(Sub(f)
                                                                    Dim list As ListView = SettingUIRun.Find(Of ListView)(f, "lstMain")
                                                                    Dim item0 As ListViewItem = list.Items.Cast(Of ListViewItem)().First(Function(i) CInt(i.Tag) = 0)
                                                                    ' Deselecting first makes selecting it raise a
                                                                    ' selection change even if item 0 was already
                                                                    ' selected.
                                                                    item0.Selected = False
                                                                    item0.Selected = True
                                                                    ' btnEdit is a ToolStripItem, not a Control, so it
                                                                    ' is found among the ToolStrip's Items.
                                                                    Dim edit As ToolStripItem = SettingUIRun.Find(Of ToolStrip)(f, "ToolStrip1").Items.Cast(Of ToolStripItem)().First(Function(b) b.Name = "btnEdit")
                                                                    edit.PerformClick()
                                                                End Sub)
                    ClickMenu(w, "BeginLayoutManagerToolStripMenuItem")
                    Assert.True(manager())
                    ' In layout-edit mode the Layout menu is available and panels can be moved.
                    Assert.True(MenuItem(w.MainMenuStrip.Items, "MenuLayoutToolStripMenuItem").Available)
                    Dim flowWindow As FlowWindow = Panel(Of FlowWindow)(w)
                    Assert.True(flowWindow.MoveEnabled)
                    Using setting = SettingUIRun.OnDialog(Of FlowWindow_setting)(Sub(f)
                                                                                     SettingUIRun.Find(Of TrackBar)(f, "trackFlowItemSize").Value = 60
                                                                                     SettingUIRun.Find(Of ComboBox)(f, "ComboBox1").SelectedIndex = 1
                                                                                     Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
                                                                                 End Sub)
                        Click(SettingUIRun.Find(Of Control)(flowWindow, "btnSetting"))
                        Assert.True(setting.Shown)
                    End Using
                    ' SettingData joins the track bar value 60 and the combo index 1 with a comma.
                    Assert.Equal("60,1", flowWindow.SettingData)
                    ' The end of editing shows the layout manager again.
                    Dim managerAgain = OnShown(Of LayoutManagerForm)(Sub(f) Click(SettingUIRun.Find(Of Control)(f, "btnClose")))
                    ' OnShown is set before the click, because ending editing reopens the layout
                    ' manager.
                    ClickMenu(w, "MenuEndLayoutSettingToolStripMenuItem")
                    Assert.True(managerAgain())
                    Assert.False(Panel(Of FlowWindow)(w).MoveEnabled)
                End Sub)
        ' Read after Main has returned. Single fails if layout 0 has no FlowWindow entry or has
        ' two.
        Dim stored As String = DataStore.SystemIni().Section("PanDA").Where(Function(kv) kv.Key.StartsWith("LayoutSetting0_") AndAlso kv.Value.Contains("FZ_PanDA.FlowWindow")).Single().Value
        ' The part before "\ExData" must end with the backslash field "60,1", the same text as
        ' SettingData.
        Assert.EndsWith("\60,1", stored.Split(New String() {"\ExData"}, StringSplitOptions.None)(0))
    End Sub

    <Fact>
    Public Sub AGuardedFunctionAsksForALoginAndIsRefusedOnCancel()
        UseStartedSampleData()
        ' Setting "\\Measure" to "1" in AccessControl puts Measure behind a login.
        DataStore.SystemIni().SetValue("AccessControl", "\\Measure", "1")
        ' If Measure ran anyway, unit 0's stored Judge of -1 would show "NG". The NotEqual below
        ' therefore shows that the cancel stopped it.
        DataStore.SetUnitValue(0, "Judge", "-1")
        DataStore.Save()
        RunMain(Sub(w)
                    Dim login = OnShown(Of FZ_CustomControl.LoginDialog)(Sub(f) SettingUIRun.Find(Of Button)(f, "btnCancel").PerformClick())
                    ClickMenu(w, "MeasureToolStripMenuItem")
                    Assert.True(login())
                    Application.DoEvents()
                    Dim flow As FZ_CustomControl.UnitFlow = SettingUIRun.Find(Of FZ_CustomControl.UnitFlow)(Panel(Of FlowWindow)(w), "Flow")
                    Assert.NotEqual("NG", flow.GetUnitFlowItem(0).SubText)
                End Sub)
    End Sub

    <Fact>
    Public Sub FileEndAsksAndSaveAllAndEndSavesThenCloses()
        UseStartedSampleData()
        Dim closed As Boolean = False
        RunMain(Sub(w)
                    ' The title is changed only in memory during the run. Finding it in the file
                    ' afterwards shows that the Yes answer saved the data.
                    DataStore.SystemIni().SetValue("PanDA", "Layout3_Title", "Edited")
                    Dim ask = OnShown(Of FZ_CustomControl.MessageDialog)(Sub(f) SettingUIRun.Find(Of Button)(f, "btnYes").PerformClick())
                    ClickMenu(w, "AplCloseToolStripMenuItem")
                    Assert.True(ask())
                    ' Either a disposed window or a hidden one counts as closed.
                    closed = w.IsDisposed OrElse Not w.Visible
                End Sub)
        Assert.True(closed)
        ' The file is reloaded from disk, so DataStore's in-memory values cannot satisfy the
        ' check.
        Assert.Equal("Edited", IniFile.Load(Path.Combine(DataStore.DataFolder(), "system.ini")).GetValue("PanDA", "Layout3_Title"))
    End Sub

    ''' <summary>Window > Layout manager > Edit on layout 0: the layout-edit mode.</summary>
    Friend Shared Sub EditLayout0(ByVal w As MainWindow)
        Dim manager = OnShown(Of LayoutManagerForm)(Sub(f)
                                                        Dim list As ListView = SettingUIRun.Find(Of ListView)(f, "lstMain")
                                                        ' The item is picked by its Tag, the layout number,
                                                        ' not by its position in the list.
                                                        Dim item0 As ListViewItem = list.Items.Cast(Of ListViewItem)().First(Function(i) CInt(i.Tag) = 0)
                                                        item0.Selected = False
                                                        item0.Selected = True
                                                        SettingUIRun.Find(Of ToolStrip)(f, "ToolStrip1").Items.Cast(Of ToolStripItem)().First(Function(b) b.Name = "btnEdit").PerformClick()
                                                    End Sub)
        ClickMenu(w, "BeginLayoutManagerToolStripMenuItem")
        Assert.True(manager())
    End Sub

    ''' <summary>Layout > End layout editing; the layout manager it shows again is closed.</summary>
    Friend Shared Sub EndEditing(ByVal w As MainWindow)
        ' Ending editing shows the layout manager again, so the hook must be in place before the
        ' menu click.
        Dim managerAgain = OnShown(Of LayoutManagerForm)(Sub(f) Click(SettingUIRun.Find(Of Control)(f, "btnClose")))
        ClickMenu(w, "MenuEndLayoutSettingToolStripMenuItem")
        Assert.True(managerAgain())
    End Sub

    Friend Shared Function StoredPanel(ByVal layoutNo As Integer, ByVal panelClass As String) As String
        ' For example, layoutNo 0 with "LabelWindow" matches keys starting "LayoutSetting0_" and
        ' values containing ".LabelWindow\". The underscore keeps layout 1 from matching layout
        ' 10's keys.
        Return DataStore.SystemIni().Section("PanDA").Where(Function(kv) kv.Key.StartsWith("LayoutSetting" & layoutNo & "_") AndAlso kv.Value.Contains("." & panelClass & "\")).Single().Value
    End Function

    <Fact>
    Public Sub AddMDIWindowOfTheLayoutMenuAddsALabelWindowWhoseSettingShowsTheText()
        UseStartedSampleData()
        RunMain(Sub(w)
                    EditLayout0(w)
                    Dim add = OnShown(Of AddMDIWindowForm)(Sub(f)
                                                               Dim small As ListView = SettingUIRun.Find(Of ListView)(f, "lstSmallCategory")
                                                               ' The entry is found by its text, the panel's full
                                                               ' class name.
                                                               small.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "FZ_PanDA.LabelWindow").Selected = True
                                                               Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
                                                           End Sub)
                    ClickMenu(w, "MenuAddMDIWindowToolStripMenuItem")
                    Assert.True(add())
                    ' After OK, the new LabelWindow is a visible MDI child.
                    Dim label As LabelWindow = Panel(Of LabelWindow)(w)
                    Dim setting = OnShown(Of LabelWindow_setting)(Sub(f)
                                                                      SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(f, "skbLabelString").TextString = "Line A"
                                                                      Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
                                                                  End Sub)
                    Click(SettingUIRun.Find(Of Control)(label, "btnSetting"))
                    Assert.True(setting())
                    Assert.Equal("Line A", SettingUIRun.Find(Of Label)(label, "Label1").Text)
                    EndEditing(w)
                End Sub)
        ' The label text is stored as a comma field within the panel's backslash-delimited entry.
        Assert.Contains("\0010,000000000,212208200,Line A\", StoredPanel(0, "LabelWindow"))
    End Sub

    <Fact>
    Public Sub PanelsShowTheSceneAndTheTextWindowTakesTheUnitChosenInItsDialog()
        UseStartedSampleData()
        RunMain(Sub(w)
                    Dim info As InformationWindow = Panel(Of InformationWindow)(w)
                    Assert.Equal("0.Sample scene", SettingUIRun.Find(Of Label)(info, "labelSceneTitle").Text)
                    Dim text As TextWindow = Panel(Of TextWindow)(w)
                    Dim choose = OnShown(Of TextWindow_SetUnit)(Sub(f)
                                                                    ' ItemNo 4 chooses unit 4, which GetTextWindow must
                                                                    ' then report.
                                                                    SettingUIRun.Find(Of FZ_CustomControl.UnitComboBox)(f, "UnitComboBox1").ItemNo = 4
                                                                    Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
                                                                End Sub)
                    ' Clicking the panel opens the unit chooser.
                    Click(SettingUIRun.Find(Of Control)(text, "pnlSetUnit"))
                    Assert.True(choose())
                    Dim unitNo, active As Integer
                    ' GetTextWindow returns through its ByRef arguments. Only unitNo is checked.
                    FZ_PanDAForm.FZ_PanDAForm.GetTextWindow(unitNo, active)
                    Assert.Equal(4, unitNo)
                End Sub)
    End Sub

    <Fact>
    Public Sub FirstStartAsksTheLanguageSavesItAndShowsTheStartLayout()
        ' Without StartupLanguageSet, both the language dialog and the confirmation appear.
        UseSampleData()
        Dim flowTexts As New List(Of String)
        Using lang = SettingUIRun.OnDialog(Of LanguageSettingForm)(Sub(f) Click(SettingUIRun.Find(Of Control)(f, "btnOK")))
            ' The confirmation is accepted through its AcceptButton, whatever that button is
            ' named.
            Using confirm = SettingUIRun.OnDialog(Of ConfirmForm)(Sub(f) f.AcceptButton.PerformClick())
                RunMain(Sub(w)
                            Assert.Equal(0, w.GetLayoutNo)
                            Assert.Equal("File", w.MainMenuStrip.Items(0).Text)
                            ' Each of these seven panels must be a visible MDI child of the start
                            ' layout.
                            For Each name As String In {"JudgeWindow", "InformationWindow", "ImageContainerWindow", "ToolWindow", "MeasureWindow", "FlowWindow", "TextWindow"}
                                Assert.Contains(w.MdiChildren.Cast(Of Control)(), Function(c) c.Name = name AndAlso c.Visible)
                            Next
                        End Sub)
                Assert.True(lang.Shown)
                Assert.True(confirm.Shown)
            End Using
        End Using
        Dim saved As IniFile = IniFile.Load(Path.Combine(DataStore.DataFolder(), "system.ini"))
        Assert.Equal("1", saved.GetValue("PanDA", "StartupLanguageSet"))
        ' OK with the preselected choice stores the language "eng".
        Assert.Equal("eng", saved.GetValue("Configuration", "language"))
    End Sub

    ''' <summary>Small bitmaps of these names in the image-file folder, which is returned.</summary>
    Private Shared Function ImageFiles(ByVal ParamArray names As String()) As String
        ' CreateDirectory does nothing when the folder already exists.
        Dim imageFolder As String = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FZ_GLASS)
        Directory.CreateDirectory(imageFolder)
        For Each name As String In names
            ' An 8×4 bitmap is saved as BMP data under each name.
            Using b As New Bitmap(8, 4)
                b.Save(Path.Combine(imageFolder, name), Imaging.ImageFormat.Bmp)
            End Using
        Next
        Return imageFolder
    End Function

    ''' <summary>The measure window's image-file button, and the file chosen in the explorer it opens.</summary>
    Private Shared Sub PickImageFile(ByVal measure As MeasureWindow, ByVal name As String)
        Dim pick = OnShown(Of FZ_CustomControl.FileExplorer)(Sub(f)
                                                                 ' The file is chosen by its name as it appears in
                                                                 ' the explorer's list.
                                                                 SettingUIRun.Find(Of ListBox)(f, "lstEntries").SelectedItem = name
                                                                 SettingUIRun.Find(Of Button)(f, "btnOK").PerformClick()
                                                             End Sub)
        Click(SettingUIRun.Find(Of Control)(measure, "btnSelectImageFile"))
        Assert.True(pick())
    End Sub

    <Fact>
    Public Sub MeasureWindowNextSkipsAnImageFileRemovedSinceItWasListed()
        UseStartedSampleData()
        Dim imageFolder As String = ImageFiles("step1.bmp", "step2.bmp", "step3.bmp")
        RunMain(Sub(w)
                    Dim measure As MeasureWindow = Panel(Of MeasureWindow)(w)
                    SettingUIRun.Find(Of CheckBox)(measure, "chkAutoReMeasure").Checked = False
                    PickImageFile(measure, "step1.bmp")
                    ' step2 is removed after the explorer listed the folder, so Next from step1
                    ' must land on step3.
                    File.Delete(Path.Combine(imageFolder, "step2.bmp"))
                    Click(SettingUIRun.Find(Of Control)(measure, "btnMeasureNext"))
                    Assert.Equal(Path.Combine(imageFolder, "step3.bmp"), SettingUIRun.Find(Of Label)(measure, "LabelFileName").Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub MeasureWindowContinuousRunOnImageFilesStepsThroughThemOnTheWindowsThread()
        UseStartedSampleData()
        ImageFiles("run1.bmp", "run2.bmp", "run3.bmp")
        RunMain(Sub(w)
                    Dim measure As MeasureWindow = Panel(Of MeasureWindow)(w)
                    PickImageFile(measure, "run1.bmp")
                    Dim label As Label = SettingUIRun.Find(Of Label)(measure, "LabelFileName")
                    ' The current thread is the UI thread. Every label change is checked against
                    ' it.
                    Dim ui As Threading.Thread = Threading.Thread.CurrentThread
                    Dim offThread As Boolean = False
                    Dim steps As Integer = 0
                    AddHandler label.TextChanged, Sub()
                                                      steps += 1
                                                      If Threading.Thread.CurrentThread IsNot ui Then offThread = True
                                                  End Sub
                    SettingUIRun.Find(Of CheckBox)(measure, "chkRunningMeas").Checked = True
                    ' Three files should add three measurements and three label changes.
                    Dim count As Integer = Measurement.MeasureCount
                    Click(SettingUIRun.Find(Of Control)(measure, "btnMeasureImageFile"))
                    Assert.Equal(count + 3, Measurement.MeasureCount)
                    Assert.Equal(3, steps)
                    Assert.False(offThread)
                End Sub)
        ' Measurement is shared by the tests, so it is cleared after Main returns.
        Measurement.Clear()
    End Sub

    <Fact>
    Public Sub ClosingRefusedWhileTheMacroEditorIsOpenLeavesTheMeasurementRunning()
        UseStartedSampleData()
        RunMain(Sub(w)
                    Assert.True(Measurement.Running)
                    ' Holding this named mutex makes the program see an open macro editor. Using
                    ' releases it when the block ends.
                    Using editor As New Threading.Mutex(False, "OMRON$$FH$$MacroEditor$$")
                        Dim refused = OnShown(Of FZ_CustomControl.MessageDialog)(Sub(f) f.Close())
                        ' The close is refused with a message dialog, which OnShown closes. The
                        ' window stays visible and measurement keeps running.
                        w.Close()
                        Assert.True(refused())
                        Assert.True(w.Visible)
                        Assert.True(Measurement.Running)
                    End Using
                End Sub)
    End Sub

End Class
