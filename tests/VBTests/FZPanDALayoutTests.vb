Imports FZPlatform
Imports FZ_PanDA
Imports T = VBTests.FZPanDATests

''' <summary>104 FZ_PanDA: the layout manager and the layout-edit mode, driven as the user does through FZ_Application.Main.</summary>
Public Class FZPanDALayoutTests

    ''' <summary>Window > Layout manager: user acts on it (the layout manager stays open until user closes it).</summary>
    Private Shared Sub InManager(ByVal w As MainWindow, ByVal user As Action(Of LayoutManagerForm))
        ' OnShown returns a function that reports whether a LayoutManagerForm appeared. Its
        ' handler runs user's actions on that form.
        Dim manager = T.OnShown(Of LayoutManagerForm)(Sub(f)
                                                          Try
                                                              user(f)
                                                          Finally
                                                              ' Finally closes the manager through btnClose even
                                                              ' when an assert inside user fails, and leaves alone
                                                              ' a manager that user already closed.
                                                              If Not f.IsDisposed Then T.Click(SettingUIRun.Find(Of Control)(f, "btnClose"))
                                                          End Try
                                                      End Sub)
        ' The manager is opened through the main window's menu item, as a user opens it. manager()
        ' then confirms it was shown.
        T.ClickMenu(w, "BeginLayoutManagerToolStripMenuItem")
        Assert.True(manager())
    End Sub

    ''' <summary>
    ''' Rows are matched by the layout number kept in each item's Tag, not by row position, since
    ''' adds and deletes change the positions.
    ''' </summary>
    Private Shared Sub SelectLayout(ByVal f As LayoutManagerForm, ByVal layoutNo As Integer)
        Dim list As ListView = SettingUIRun.Find(Of ListView)(f, "lstMain")
        ' Every row is deselected first so that only the requested layout ends up selected. First
        ' throws InvalidOperationException if no row has that number.
        For Each i As ListViewItem In list.Items
            i.Selected = False
        Next
        list.Items.Cast(Of ListViewItem)().First(Function(i) CInt(i.Tag) = layoutNo).Selected = True
    End Sub

    ''' <summary>
    ''' Clicks the ToolStrip1 item with the given Name through PerformClick. First throws if no item
    ''' has that name.
    ''' </summary>
    Private Shared Sub Press(ByVal f As LayoutManagerForm, ByVal button As String)
        SettingUIRun.Find(Of ToolStrip)(f, "ToolStrip1").Items.Cast(Of ToolStripItem)().First(Function(b) b.Name = button).PerformClick()
    End Sub

    ''' <summary>
    ''' Lists the layout numbers from the Tags in row order, so sets can be compared before and
    ''' after adds, deletes and initialize.
    ''' </summary>
    Private Shared Function Layouts(ByVal f As LayoutManagerForm) As List(Of Integer)
        Return SettingUIRun.Find(Of ListView)(f, "lstMain").Items.Cast(Of ListViewItem)().Select(Function(i) CInt(i.Tag)).ToList()
    End Function

    ''' <summary>
    ''' Reads a key of the PanDA section in system.ini through DataStore, so asserts see the values
    ''' as stored.
    ''' </summary>
    Private Shared Function Stored(ByVal key As String) As String
        Return DataStore.SystemIni().GetValue("PanDA", key)
    End Function

    ''' <summary>The answer to the next Yes/No question.</summary>
    Private Shared Function Answer(ByVal button As String) As SettingUIRun.DialogWaiter
        ' The named button of the next FZ_CustomControl.MessageDialog is clicked. The caller's
        ' Using disposes the waiter, and its Shown confirms that a question was asked.
        Return SettingUIRun.OnDialog(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, button).PerformClick())
    End Function

    <Fact>
    Public Sub LayoutManagerSavesALayoutToALodFileAndLoadsItIntoAnother()
        T.UseStartedSampleData()
        ' Both .lod dialogs are pointed at the data folder with the same file name, so the load
        ' reads back exactly the file the save wrote.
        Dim folder As String = DataStore.DataFolder()
        T.RunMain(Sub(w)
                      InManager(w, Sub(f)
                                       SelectLayout(f, 0)
                                       ' btnSave opens a FileExplorer. The handler sets its folder
                                       ' and file and presses its AcceptButton.
                                       Using save = SettingUIRun.OnDialog(Of FZ_CustomControl.FileExplorer)(Sub(d)
                                                                                                                 d.SelectedFolder = folder
                                                                                                                 d.SelectedFile = "zero.lod"
                                                                                                                 d.AcceptButton.PerformClick()
                                                                                                             End Sub)
                                           Press(f, "btnSave")
                                           Assert.True(save.Shown)
                                       End Using
                                       ' Layout 2 is then selected as the target that the saved
                                       ' file is loaded into.
                                       SelectLayout(f, 2)
                                       Using load = SettingUIRun.OnDialog(Of FZ_CustomControl.FileExplorer)(Sub(d)
                                                                                                                 d.SelectedFolder = folder
                                                                                                                 d.SelectedFile = "zero.lod"
                                                                                                                 d.AcceptButton.PerformClick()
                                                                                                             End Sub)
                                           Press(f, "btnLoad")
                                           Assert.True(load.Shown)
                                       End Using
                                   End Sub)
                  End Sub)
        ' The file must exist, and layout 2's seven panel keys (0 to 6) and its window setting
        ' must now equal layout 0's.
        Assert.True(File.Exists(Path.Combine(folder, "zero.lod")))
        For i As Integer = 0 To 6
            Assert.Equal(Stored("LayoutSetting0_" & i), Stored("LayoutSetting2_" & i))
        Next
        Assert.Equal(Stored("Layout0_WindowSetting"), Stored("Layout2_WindowSetting"))
    End Sub

    <Fact>
    Public Sub LayoutManagerLoadingALodFileOfFewerPanelsLeavesNoneOfTheOldOnes()
        T.UseStartedSampleData()
        Dim folder As String = DataStore.DataFolder()
        T.RunMain(Sub(w)
                      InManager(w, Sub(f)
                                       ' Layout 1 is the source here, and it has fewer panels than
                                       ' layout 2, the target.
                                       SelectLayout(f, 1)
                                       Using save = SettingUIRun.OnDialog(Of FZ_CustomControl.FileExplorer)(Sub(d)
                                                                                                                 d.SelectedFolder = folder
                                                                                                                 d.SelectedFile = "one.lod"
                                                                                                                 d.AcceptButton.PerformClick()
                                                                                                             End Sub)
                                           Press(f, "btnSave")
                                           Assert.True(save.Shown)
                                       End Using
                                       SelectLayout(f, 2)
                                       Using load = SettingUIRun.OnDialog(Of FZ_CustomControl.FileExplorer)(Sub(d)
                                                                                                                 d.SelectedFolder = folder
                                                                                                                 d.SelectedFile = "one.lod"
                                                                                                                 d.AcceptButton.PerformClick()
                                                                                                             End Sub)
                                           Press(f, "btnLoad")
                                           Assert.True(load.Shown)
                                       End Using
                                   End Sub)
                  End Sub)
        ' Layout 1 has six panels, layout 2 had seven: the seventh goes.
        For i As Integer = 0 To 5
            Assert.Equal(Stored("LayoutSetting1_" & i), Stored("LayoutSetting2_" & i))
        Next
        ' Layout 2's seventh panel key must be empty or missing, so loading removes old panels
        ' beyond the file's count.
        Assert.True(String.IsNullOrEmpty(Stored("LayoutSetting2_6")))
    End Sub

    <Fact>
    Public Sub LayoutManagerPastesAddsDeletesAllButTheCurrentAndInitializesAll()
        T.UseStartedSampleData()
        ' added is filled inside the manager and read after RunMain returns, so the new layout's
        ' state can be checked once the program has ended.
        Dim added As List(Of Integer) = Nothing
        T.RunMain(Sub(w)
                      InManager(w, Sub(f)
                                       SelectLayout(f, 0)
                                       ' Layout 0 is copied and pasted onto layout 3, and the
                                       ' paste asks a question that is answered Yes.
                                       Press(f, "btnCopy")
                                       SelectLayout(f, 3)
                                       Using yes = Answer("btnYes")
                                           Press(f, "btnPaste")
                                           Assert.True(yes.Shown)
                                       End Using
                                       ' This is read while the manager is still open, so the
                                       ' paste is expected to store layout 3's first panel at
                                       ' once.
                                       Assert.Equal(Stored("LayoutSetting0_0"), Stored("LayoutSetting3_0"))
                                       ' before keeps the layout numbers so that the added one can
                                       ' be found as the difference. Single throws unless exactly
                                       ' one layout was added.
                                       Dim before As List(Of Integer) = Layouts(f)
                                       Using create = SettingUIRun.OnDialog(Of LayoutCreateForm)(Sub(d)
                                                                                                      SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(d, "skbLayoutName").TextString = "New one"
                                                                                                      T.Click(SettingUIRun.Find(Of Control)(d, "btnOK"))
                                                                                                  End Sub)
                                           ' btnAdd opens LayoutCreateForm, and the handler names
                                           ' the new layout "New one" and clicks OK.
                                           Press(f, "btnAdd")
                                           Assert.True(create.Shown)
                                       End Using
                                       added = Layouts(f).Except(before).ToList()
                                       ' The current layout (0) is not deleted; layout 3 is, after a Yes.
                                       SelectLayout(f, 0)
                                       ' Deleting the current layout 0 is refused with an
                                       ' FZ_PanDA.MessageDialog, a different type from the Yes/No
                                       ' question. The test closes it without an answer.
                                       Using refused = SettingUIRun.OnDialog(Of FZ_PanDA.MessageDialog)(Sub(m) m.Close())
                                           Press(f, "btnDelete")
                                           Assert.True(refused.Shown)
                                       End Using
                                       SelectLayout(f, 3)
                                       Using yes = Answer("btnYes")
                                           Press(f, "btnDelete")
                                           Assert.True(yes.Shown)
                                       End Using
                                       ' Layout 0 remains and layout 3 is gone. The added layout
                                       ' is stored with title "New one" and state "1".
                                       Assert.Contains(0, Layouts(f))
                                       Assert.DoesNotContain(3, Layouts(f))
                                       Assert.Equal("New one", Stored("Layout" & added.Single() & "_Title"))
                                       Assert.Equal("1", Stored("Layout" & added.Single() & "_State"))
                                       ' Initialize all: slots 0-8 come back, the others go.
                                       Using yes = Answer("btnYes")
                                           ' btnClearSetting asks Yes/No. After Yes, the list
                                           ' holds exactly layouts 0 through 8 in order, so both
                                           ' the added layout and the missing 3 are set back.
                                           Press(f, "btnClearSetting")
                                           Assert.True(yes.Shown)
                                       End Using
                                       Assert.Equal(Enumerable.Range(0, 9).ToList(), Layouts(f))
                                   End Sub)
                  End Sub)
        ' After the program ends, the added layout's state is "0" and layout 3's is "1" again, so
        ' initialize undid both the add and the delete.
        Assert.Equal("0", Stored("Layout" & added.Single() & "_State"))
        Assert.Equal("1", Stored("Layout3_State"))
    End Sub

    <Fact>
    Public Sub LayoutManagerPropertyNeedsAMacroFileThatExistsGalleryAndClearSetTheirLayouts()
        T.UseStartedSampleData()
        ' A MacroProgram folder holding an empty a.mcr gives the property dialog one macro file
        ' that exists.
        Directory.CreateDirectory(Path.Combine(DataStore.DataFolder(), "MacroProgram"))
        File.WriteAllText(Path.Combine(DataStore.DataFolder(), "MacroProgram", "a.mcr"), "")
        Dim gallery As String = Path.Combine(DataStore.DataFolder(), "PanDA", "LayoutGallery")
        Directory.CreateDirectory(gallery)
        ' Layout 1 is saved into the gallery folder as g.lod before the program starts, with 0
        ' expected from SaveLayoutSettingData.
        Assert.Equal(0, LayoutSetting.SaveLayoutSettingData(1, Path.Combine(gallery, "g.lod")))
        T.RunMain(Sub(w)
                      InManager(w, Sub(f)
                                       SelectLayout(f, 3)
                                       ' refused is set inside the dialog's handler and asserted
                                       ' after the dialog has closed.
                                       Dim refused As Boolean = False
                                       Using prop = SettingUIRun.OnDialog(Of LayoutPropertyForm)(Sub(d)
                                                                                                      SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(d, "skbLayoutName").TextString = "Prop"
                                                                                                      SettingUIRun.Find(Of CheckBox)(d, "chkUseMacro").Checked = True
                                                                                                      ' none.mcr names a macro file that does not exist in
                                                                                                      ' MacroProgram.
                                                                                                      SettingUIRun.Find(Of ComboBox)(d, "cmbMacroList").Text = "none.mcr"
                                                                                                      Using no = SettingUIRun.OnDialog(Of FZ_CustomControl.MessageDialog)(Sub(m) m.Close())
                                                                                                          ' OK with none.mcr must raise a message and keep the
                                                                                                          ' dialog visible. The second OK, with a.mcr, is then
                                                                                                          ' accepted and stored as Layout3_Program.
                                                                                                          T.Click(SettingUIRun.Find(Of Control)(d, "btnOK"))
                                                                                                          refused = no.Shown AndAlso d.Visible
                                                                                                      End Using
                                                                                                      SettingUIRun.Find(Of ComboBox)(d, "cmbMacroList").Text = "a.mcr"
                                                                                                      T.Click(SettingUIRun.Find(Of Control)(d, "btnOK"))
                                                                                                  End Sub)
                                           Press(f, "btnProperty")
                                           Assert.True(prop.Shown)
                                       End Using
                                       Assert.True(refused)
                                       SelectLayout(f, 4)
                                       ' LayoutGallerySelectForm is accepted with OK and no
                                       ' explicit choice. g.lod, the only file in the gallery, is
                                       ' expected as Layout4_Gallery.
                                       Using pick = SettingUIRun.OnDialog(Of LayoutGallerySelectForm)(Sub(d) T.Click(SettingUIRun.Find(Of Control)(d, "btnOK")))
                                           Press(f, "btnGallery")
                                           Assert.True(pick.Shown)
                                       End Using
                                       SelectLayout(f, 2)
                                       Using yes = Answer("btnYes")
                                           ' btnClear asks Yes/No. After Yes, layout 2's first
                                           ' panel key is stored as an empty string.
                                           Press(f, "btnClear")
                                           Assert.True(yes.Shown)
                                       End Using
                                   End Sub)
                  End Sub)
        Assert.Equal("Prop", Stored("Layout3_Title"))
        Assert.Equal("a.mcr", Stored("Layout3_Program"))
        Assert.Equal("g.lod", Stored("Layout4_Gallery"))
        Assert.Equal("", Stored("LayoutSetting2_0"))
    End Sub

    ''' <summary>A left-button mouse event on a panel in the layout-edit mode, as the user gives it.</summary>
    Private Shared Sub Mouse(ByVal p As FZ_PanDA_MDIBase, ByVal action As String, ByVal x As Integer, ByVal y As Integer)
        ' Controls.Find with True searches every nested control, and the first control named
        ' "panel" takes the event.
        Dim pic As Control = p.Controls.Find("panel", True)(0)
        ' OnMouseDown, OnMouseMove and OnMouseUp are protected members of Control, so they are
        ' invoked by reflection. Each call gets a left-button, one-click MouseEventArgs at x, y in
        ' the panel's coordinates, with no real mouse input.
        GetType(Control).GetMethod(action, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pic, New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    <Fact>
    Public Sub EditModeSendsToBackSetsTransparencyDeletesAPanelAndSavesThemWithTheGridAtTheEnd()
        T.UseStartedSampleData()
        Dim backIndex As Integer = -1
        Dim count As Integer = 0
        T.RunMain(Sub(w)
                      T.EditLayout0(w)
                      Dim text As TextWindow = T.Panel(Of TextWindow)(w)
                      ' A press and release at the same point selects the text panel, as m_bFocus
                      ' then shows.
                      Mouse(text, "OnMouseDown", 40, 40)
                      Mouse(text, "OnMouseUp", 40, 40)
                      Assert.True(text.m_bFocus)
                      T.ClickMenu(w, "MenuLayoutSendToBackToolStripMenuItem")
                      ' In Windows Forms the back-most control has the highest child index, so
                      ' after Send to back the index is expected to be count - 1.
                      backIndex = text.Parent.Controls.GetChildIndex(text)
                      count = text.Parent.Controls.Count
                      ' The transparency colour 255, 128, 0 is stored in hex as #FF8000 (255 is
                      ' FF, 128 is 80, 0 is 00), after ";True" for the checked box.
                      Using transp = SettingUIRun.OnDialog(Of TransparentSettingForm)(Sub(d)
                                                                                           SettingUIRun.Find(Of CheckBox)(d, "chkTransparent").Checked = True
                                                                                           SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(d, "nbRed").Value = 255
                                                                                           SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(d, "nbGreen").Value = 128
                                                                                           SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(d, "nbBlue").Value = 0
                                                                                           T.Click(SettingUIRun.Find(Of Control)(d, "btnOK"))
                                                                                       End Sub)
                          T.ClickMenu(w, "MenuLayoutTransparentColorToolStripMenuItem")
                          Assert.True(transp.Shown)
                      End Using
                      Dim judge As JudgeWindow = T.Panel(Of JudgeWindow)(w)
                      ' The judge panel is selected the same way before Delete window, and its
                      ' control must then be disposed.
                      Mouse(judge, "OnMouseDown", 40, 40)
                      Mouse(judge, "OnMouseUp", 40, 40)
                      T.ClickMenu(w, "MenuLayoutDeleteWindowToolStripMenuItem")
                      Assert.True(judge.IsDisposed)
                      ' LayoutSettingForm turns on snap to grid with size 20 and is closed with
                      ' btnEnd. The values are stored as MainWnd_GridSize "20" and
                      ' MainWnd_SnapToGrid "True".
                      Using grid = SettingUIRun.OnDialog(Of LayoutSettingForm)(Sub(d)
                                                                                    SettingUIRun.Find(Of CheckBox)(d, "chkSnapToGrid").Checked = True
                                                                                    SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(d, "numGridSize").Value = 20
                                                                                    T.Click(SettingUIRun.Find(Of Control)(d, "btnEnd"))
                                                                                End Sub)
                          T.ClickMenu(w, "MenuLayoutSettingToolStripMenuItem")
                          Assert.True(grid.Shown)
                      End Using
                      T.EndEditing(w)
                  End Sub)
        ' backIndex and count are captured inside RunMain and checked here after the program has
        ' ended.
        Assert.Equal(count - 1, backIndex)
        Assert.EndsWith(";True;#FF8000", T.StoredPanel(0, "TextWindow"))
        ' After the deletion, no LayoutSetting0_ entry may name the JudgeWindow type.
        Assert.DoesNotContain(DataStore.SystemIni().Section("PanDA"), Function(kv) kv.Key.StartsWith("LayoutSetting0_") AndAlso kv.Value.Contains(".JudgeWindow\"))
        Assert.Equal("20", Stored("MainWnd_GridSize"))
        Assert.Equal("True", Stored("MainWnd_SnapToGrid"))
    End Sub

    <Fact>
    Public Sub EditModeDragSnapsAPanelToTheLayoutEdgeAndAResizeToTheGrid()
        T.UseStartedSampleData()
        Dim stored As String = Nothing
        Dim right As Integer
        T.RunMain(Sub(w)
                      T.EditLayout0(w)
                      ' Snap to grid is off for the drag, so only the snap to the layout edge acts
                      ' on the move.
                      w.SnapToGrid = False
                      Dim text As TextWindow = T.Panel(Of TextWindow)(w)
                      ' The move grips the panel's middle, while the resize below grips the
                      ' bottom-right corner.
                      Dim x As Integer = text.Width \ 2, y As Integer = text.Height \ 2
                      Mouse(text, "OnMouseDown", x, y)
                      ' The move's x is x + 7 - Left, a shift of 7 - Left that would leave the
                      ' left edge 7 pixels from the layout's edge. With Left 100, for example, the
                      ' panel moves by -93. The test expects it snapped to 0.
                      Mouse(text, "OnMouseMove", x + 7 - text.Left, y)
                      Mouse(text, "OnMouseUp", x, y)
                      Assert.Equal(0, text.Left)
                      ' Snap to grid at size 20 is turned on only for the resize.
                      w.SnapToGrid = True
                      w.GridSize = 20
                      ' The corner grip at Width - 2, Height - 2 is dragged 47 pixels left, which
                      ' is not a multiple of 20. The new right edge must still land on a multiple
                      ' of 20.
                      Mouse(text, "OnMouseDown", text.Width - 2, text.Height - 2)
                      Mouse(text, "OnMouseMove", text.Width - 2 - 47, text.Height - 2)
                      Mouse(text, "OnMouseUp", text.Width - 2, text.Height - 2)
                      right = text.Right
                      T.EndEditing(w)
                  End Sub)
        Assert.Equal(0, right Mod 20)
        ' The stored panel line splits on "\". Field 2 holds the left edge (0) and field 4 the
        ' right edge measured above.
        Dim fields() As String = T.StoredPanel(0, "TextWindow").Split("\"c)
        Assert.Equal("0", fields(2))
        Assert.Equal(right.ToString(), fields(4))
    End Sub

    <Fact>
    Public Sub EditModeTopRightResizeStopsAtTheLayoutTop()
        T.UseStartedSampleData()
        Dim top As Integer
        T.RunMain(Sub(w)
                      T.EditLayout0(w)
                      w.SnapToGrid = False
                      Dim text As TextWindow = T.Panel(Of TextWindow)(w)
                      ' The grip sits 2 pixels inside the panel's top-right corner.
                      Dim x As Integer = text.Width - 2
                      Mouse(text, "OnMouseDown", x, 2)
                      ' The move's y is 2 - Top - 40, a shift of -Top - 40 that would put the top
                      ' edge 40 pixels above the layout. With Top 50, for example, the pointer
                      ' goes to -88. The top must stop at 0, which is stored as field 3.
                      Mouse(text, "OnMouseMove", x, 2 - text.Top - 40)
                      Mouse(text, "OnMouseUp", x, 2)
                      top = text.Top
                      T.EndEditing(w)
                  End Sub)
        Assert.Equal(0, top)
        Assert.Equal("0", T.StoredPanel(0, "TextWindow").Split("\"c)(3))
    End Sub

    <Fact>
    Public Sub ImagePaneSavedWithTheDataComesBackAsItWasAtTheNextStart()
        T.UseStartedSampleData()
        ' Takes the bounds of the visible ImageWindow inside the ImageContainerWindow panel.
        ' Single throws unless exactly one is visible.
        Dim pane As Func(Of MainWindow, Drawing.Rectangle) = Function(w) T.Panel(Of ImageContainerWindow)(w).Controls.OfType(Of ImageWindow)().Single(Function(p) p.Visible).Bounds
        Dim saved As Drawing.Rectangle
        T.RunMain(Sub(w)
                      saved = pane(w)
                      ' Saving the data ends with a MessageDialog that is answered with OK, and
                      ' ok() checks that it appeared.
                      Dim ok = T.OnShown(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, "btnOK").PerformClick())
                      T.ClickMenu(w, "SaveDataToolStripMenuItem")
                      Assert.True(ok())
                  End Sub)
        ' Reload makes DataStore read the saved files again, so the second start sees what the
        ' first run saved.
        DataStore.Reload()
        ' The pane's bounds at the second start must equal those recorded before saving.
        T.RunMain(Sub(w) Assert.Equal(saved, pane(w)))
    End Sub

End Class
