Imports System.Reflection
Imports FZPlatform

''' <summary>103 FineMatchingAnalysisAI_UI (FineMatchingAnalysisAI_UI.exe 64): the pages of the fine matching AI item in their dialog.</summary>
Partial Public Class FineMatchingAnalysisAIUITests

    ''' <summary>
    ''' The unit every test reads and writes; file names such as "Unit64.part2.bmp.txt" spell 64 out
    ''' by hand, so a new value here needs them changed too.
    ''' </summary>
    Private Const UNIT As Integer = 64

    ''' <summary>Three images in the folder Parts of the data folder's USBDisk.</summary>
    Private Shared Sub MakeImages(ByVal folder As String)
        ' Images go to folder\USBDisk\Parts, the place the lists in these tests name as
        ' "<USBDisk>\Parts\...".
        Dim parts As String = Path.Combine(folder, "USBDisk", "Parts")
        Directory.CreateDirectory(parts)
        ' Blank 32 by 24 bitmaps part1.bmp, part2.bmp and part3.bmp; ListParts names partN
        ' counting from 1, so each name has a file for up to three types.
        For i As Integer = 1 To 3
            Using bmp As New System.Drawing.Bitmap(32, 24)
                bmp.Save(Path.Combine(parts, "part" & i.ToString() & ".bmp"), System.Drawing.Imaging.ImageFormat.Bmp)
            End Using
        Next
    End Sub

    Private Shared Function Page(ByVal dlg As Form, ByVal index As Integer) As ProcItemDialog.ProcItemSettingPage
        ' The index matches the tabPages index the tests select: 0 is the image list page, 1 the
        ' learning page, 2 the optimization page; DirectCast throws InvalidCastException if the
        ' dialog is not a SettingPageDialog.
        Return DirectCast(dlg, ProcItemDialog.SettingPageDialog).Pages(index)
    End Function

    ''' <summary>The content of the tool window that the page's menu item opens.</summary>
    Private Shared Function OpenTool(ByVal dlg As Form, ByVal pageIndex As Integer, ByVal menuItem As String) As Control
        ' Each call clicks the item again, so calling OpenTool on a window already open runs the
        ' click once more.
        Dim menu As MenuStrip = SettingUIRun.Find(Of MenuStrip)(Page(dlg, pageIndex), "menuMain")
        Dim item As ToolStripMenuItem = DirectCast(menu.Items(menuItem), ToolStripMenuItem)
        item.PerformClick()
        ' The menu item's Tag holds the ToolWindowForm; its Content is the control the tests
        ' search for buttons and grids.
        Return DirectCast(item.Tag, ProcItemDialog.ToolWindowForm).Content
    End Function

    ''' <summary>An item of the grid's context menu.</summary>
    Private Shared Function MenuItem(ByVal grid As DataGridView, ByVal name As String) As ToolStripMenuItem
        ' The context menu items are non-public properties of the grid's own type, read by
        ' reflection; a wrong name makes GetProperty return Nothing and the GetValue call then
        ' throw.
        Return DirectCast(grid.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(grid, Nothing), ToolStripMenuItem)
    End Function

    ''' <summary>Ticks the node's check box as the user's click on it does.</summary>
    Private Shared Sub Tick(ByVal tree As TreeView, ByVal node As TreeNode)
        ' The vertical middle of the node's bounds, so the hit test stays on the node's row.
        Dim y As Integer = node.Bounds.Top + node.Bounds.Height \ 2
        ' Scans from x = 0 up to the label's left edge, where a TreeView draws the state image
        ' (the check box), until HitTest reports StateImage.
        For x As Integer = 0 To node.Bounds.Left
            If tree.HitTest(x, y).Location = TreeViewHitTestLocations.StateImage Then
                ' Calls the tree's non-public FileExplorerEx_NodeMouseClick handler with the found
                ' point, giving it the arguments a left click on the box would give.
                tree.GetType().GetMethod("FileExplorerEx_NodeMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tree, {tree, New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, x, y)})
                Return
            End If
        Next
        ' No point left of the label hit a check box, for example when the tree shows none or the
        ' node has empty bounds.
        Throw New Exception("no check box")
    End Sub

    ''' <summary>Opens the image selection, ticks USBDisk/Parts; the grid of the page.</summary>
    Private Shared Function SelectParts(ByVal dlg As Form) As DataGridView
        ' Opens the image selection window of page 0 and ticks the Parts folder under the USBDisk
        ' root.
        Dim window As Control = OpenTool(dlg, 0, "tsmSelectImageWindow")
        Dim tree As TreeView = SettingUIRun.Find(Of TreeView)(window, "tvExplorer")
        Dim usb As TreeNode = tree.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text.EndsWith("USBDisk"))
        ' Expanded first because a node under a collapsed parent has empty Bounds, and Tick needs
        ' real bounds to find the check box.
        usb.Expand()
        Tick(tree, usb.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text.EndsWith("Parts")))
        ' The grid returned is page 0's, which the tick should have filled.
        Return SettingUIRun.Find(Of DataGridView)(Page(dlg, 0), "dgvImageFileList")
    End Function

    ''' <summary>
    ''' Ticking Parts adds the three images of MakeImages; the first row is set OK from the context
    ''' menu, and after OK the names and types are checked without regard to their order.
    ''' </summary>
    <Fact>
    Public Sub TickedFolderAddsItsImagesWhoseTypesAreKeptAfterOk()
        MakeImages(UseSampleData())
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              Dim grid As DataGridView = SelectParts(dlg)
                                                              ' The three bitmaps MakeImages wrote.
                                                              Assert.Equal(3, grid.Rows.Count)
                                                              grid.Rows(0).Selected = True
                                                              MenuItem(grid, "cmsImageTypeOK").PerformClick()
                                                              SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                                          End Sub)
        Dim files() As String = FileValue(UNIT, "settingOptimization.imageFileList.fileNameList").Split(ControlChars.Tab)
        ' Sorted before comparing because the test pins which images are listed, not in what
        ' order.
        Assert.Equal({"<USBDisk>\Parts\part1.bmp", "<USBDisk>\Parts\part2.bmp", "<USBDisk>\Parts\part3.bmp"}, files.OrderBy(Function(f) f).ToArray())
        ' One image is OK (0), the others still unknown (3).
        Assert.Equal({"0", "3", "3"}, FileValue(UNIT, "settingOptimization.imageFileList.imageTypeList").Split(ControlChars.Tab).OrderBy(Function(t) t).ToArray())
    End Sub

    ''' <summary>
    ''' No list is set up beforehand, so after Cancel the names added by the tick must not remain
    ''' and the stored list is empty.
    ''' </summary>
    <Fact>
    Public Sub CancelLeavesTheImageListAsItWas()
        MakeImages(UseSampleData())
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              Assert.Equal(3, SelectParts(dlg).Rows.Count)
                                                              SettingUIRun.Find(Of Button)(dlg, "btnCancel").PerformClick()
                                                          End Sub)
        Assert.Equal("", FileValue(UNIT, "settingOptimization.imageFileList.fileNameList"))
    End Sub

    ''' <summary>
    ''' Two images, both type 0; on page 1 row 1 is made a learning image, and after OK the learning
    ''' list holds one entry.
    ''' </summary>
    <Fact>
    Public Sub ImageChosenForLearningIsKeptWithTheCountAfterOk()
        MakeImages(UseSampleData())
        DataStore.SetUnitValue(UNIT, "settingOptimization.imageFileList.fileNameList", "<USBDisk>\Parts\part1.bmp" & ControlChars.Tab & "<USBDisk>\Parts\part2.bmp")
        DataStore.SetUnitValue(UNIT, "settingOptimization.imageFileList.imageTypeList", "0" & ControlChars.Tab & "0")
        DataStore.SetUnitValue(UNIT, "settingOptimization.imageFileList.annotationEnableList", "0" & ControlChars.Tab & "0")
        DataStore.Save()
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              SettingUIRun.Find(Of TabControl)(dlg, "tabPages").SelectedIndex = 1
                                                              Dim grid As DataGridView = SettingUIRun.Find(Of DataGridView)(Page(dlg, 1), "dgvImageFileList")
                                                              Assert.Equal(2, grid.Rows.Count)
                                                              ' Cleared so that only row 1 is selected when
                                                              ' cmsLearningEnable runs.
                                                              grid.ClearSelection()
                                                              grid.Rows(1).Selected = True
                                                              MenuItem(grid, "cmsLearningEnable").PerformClick()
                                                              SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                                          End Sub)
        Assert.Equal("1", FileValue(UNIT, "learningData.imageFileList.number"))
        ' StartsWith only: the test pins that one of the Parts images is stored, not which one.
        Assert.StartsWith("<USBDisk>\Parts\part", FileValue(UNIT, "learningData.imageFileList.property000"))
    End Sub

    ''' <summary>Until the returned handler is removed from Application.Idle, each message box shown is answered Yes where it asks, else OK (and counted in shown(0)).</summary>
    Private Shared Function AnswerOk(Optional ByVal shown() As Integer = Nothing) As EventHandler
        ' Runs on every idle pass of the message loop, including the loop of a modal box opened
        ' inside a PerformClick, which is how a box gets answered while the click has not yet
        ' returned.
        Dim idle As EventHandler = Sub(sender, e)
                                       ' ToList takes a snapshot first, because a form whose
                                       ' DialogResult is set closes and can change
                                       ' Application.OpenForms during the loop.
                                       For Each m As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso f.GetType().Name = "MessageBoxForm").ToList()
                                           ' shown is optional; without it boxes are still
                                           ' answered, only not counted.
                                           If shown IsNot Nothing Then shown(0) += 1
                                           ' A box with a "Yes" button gets Yes so its question is
                                           ' accepted; any other box gets OK.
                                           m.DialogResult = If(m.Controls.OfType(Of Button)().Any(Function(b) b.Text = "Yes"), DialogResult.Yes, DialogResult.OK)
                                       Next
                                   End Sub
        ' The caller must remove the returned handler, or it keeps answering boxes of later steps
        ' and tests.
        AddHandler Application.Idle, idle
        Return idle
    End Function

    ''' <summary>Part1 listed in the folder Old, which does not exist, and part2 in Parts: user acts on the dialog and the open fix-reference window.</summary>
    Private Shared Sub RunFixReference(ByVal user As Action(Of Form, Control))
        ' Part1 is listed under the folder Old, which MakeImages never creates, so it is the one
        ' link in error; part2 is in Parts.
        Dim folder As String = UseSampleData()
        MakeImages(folder)
        DataStore.SetUnitValue(UNIT, "settingOptimization.imageFileList.fileNameList", "<USBDisk>\Old\part1.bmp" & ControlChars.Tab & "<USBDisk>\Parts\part2.bmp")
        DataStore.SetUnitValue(UNIT, "settingOptimization.imageFileList.imageTypeList", "0" & ControlChars.Tab & "0")
        DataStore.SetUnitValue(UNIT, "settingOptimization.imageFileList.annotationEnableList", "0" & ControlChars.Tab & "0")
        DataStore.Save()
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              ' Waits 1.5 seconds with DoEvents instead of
                                                              ' sleeping, so the dialog keeps handling its
                                                              ' messages while the time passes before the window
                                                              ' opens.
                                                              Dim until As DateTime = DateTime.Now.AddSeconds(1.5)
                                                              While DateTime.Now < until
                                                                  Application.DoEvents()
                                                              End While
                                                              ' The user receives the dialog and the content of
                                                              ' page 0's fix-reference window.
                                                              user(dlg, OpenTool(dlg, 0, "tsmFixReferenceErrorWindow"))
                                                          End Sub)
    End Sub

    ''' <summary>
    ''' The folder in error is chosen, the new folder "&lt;USBDisk&gt;\Parts" set and execution
    ''' answered; the folder list then shrinks from two entries to one, and after OK part1 is listed
    ''' under Parts.
    ''' </summary>
    <Fact>
    Public Sub BrokenLinkIsRepointedToTheChosenFolderAfterOk()
        RunFixReference(Sub(dlg, window)
                            Dim folders As ComboBox = SettingUIRun.Find(Of ComboBox)(window, "cmbFolderPath")
                            ' Two entries before execution; the test picks index 1 and later
                            ' expects one to remain.
                            Assert.Equal(2, folders.Items.Count)
                            folders.SelectedIndex = 1
                            SettingUIRun.Find(Of FZ_CustomControl.FolderBrowser)(window, "fldFolderPathUpdate").FolderName = "<USBDisk>\Parts"
                            Dim ok As EventHandler = AnswerOk()
                            SettingUIRun.Find(Of Button)(window, "btnExecute").PerformClick()
                            RemoveHandler Application.Idle, ok
                            Assert.Equal(1, folders.Items.Count)
                            SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                        End Sub)
        ' Only part1's folder changed; part2 and the order of the list are as they were.
        Assert.Equal("<USBDisk>\Parts\part1.bmp" & ControlChars.Tab & "<USBDisk>\Parts\part2.bmp", FileValue(UNIT, "settingOptimization.imageFileList.fileNameList"))
    End Sub

    ''' <summary>
    ''' The same repointing, but the folder is picked in the FileExplorer that the folder browser's
    ''' select button opens, by double-clicking [USBDisk] and then [Parts].
    ''' </summary>
    <Fact>
    Public Sub FolderBrowserOfTheFixReferenceWindowReachesTheImagesOfTheUsbDisk()
        RunFixReference(Sub(dlg, window)
                            Dim folders As ComboBox = SettingUIRun.Find(Of ComboBox)(window, "cmbFolderPath")
                            folders.SelectedIndex = 1
                            Using pick = SettingUIRun.OnDialog(Of FZ_CustomControl.FileExplorer)(Sub(fe)
                                                                                                      Dim list As ListBox = SettingUIRun.Find(Of ListBox)(fe, "lstEntries")
                                                                                                      For Each folder As String In {"[USBDisk]", "[Parts]"}
                                                                                                          list.SelectedItem = folder
                                                                                                          ' OnDoubleClick is looked up on Control, where it is
                                                                                                          ' declared, and invoked on the list with the entry
                                                                                                          ' selected, standing in for a user's double-click.
                                                                                                          GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, New Object() {EventArgs.Empty})
                                                                                                      Next
                                                                                                      SettingUIRun.Find(Of Button)(fe, "btnOK").PerformClick()
                                                                                                  End Sub)
                                ' Clicking btnSelect inside fldFolderPathUpdate is what opens the
                                ' FileExplorer handled above.
                                FZPanDATests.Click(SettingUIRun.Find(Of Control)(SettingUIRun.Find(Of Control)(window, "fldFolderPathUpdate"), "btnSelect"))
                                Assert.True(pick.Shown)
                            End Using
                            Dim ok As EventHandler = AnswerOk()
                            SettingUIRun.Find(Of Button)(window, "btnExecute").PerformClick()
                            RemoveHandler Application.Idle, ok
                            ' The link found its image: no folder in error is left.
                            Assert.Equal(1, folders.Items.Count)
                        End Sub)
    End Sub

    ''' <summary>
    ''' Choosing delete for the folder in error removes part1: the unit value and the grid change at
    ''' once, and the value is still that after OK.
    ''' </summary>
    <Fact>
    Public Sub DeletedBrokenLinkLeavesTheListAtOnce()
        RunFixReference(Sub(dlg, window)
                            SettingUIRun.Find(Of ComboBox)(window, "cmbFolderPath").SelectedIndex = 1
                            SettingUIRun.Find(Of RadioButton)(window, "rdDelete").Checked = True
                            Dim ok As EventHandler = AnswerOk()
                            SettingUIRun.Find(Of Button)(window, "btnExecute").PerformClick()
                            RemoveHandler Application.Idle, ok
                            ' Saved to the unit before the dialog ends.
                            Assert.Equal("<USBDisk>\Parts\part2.bmp", DataStore.GetUnitValue(UNIT, "settingOptimization.imageFileList.fileNameList"))
                            ' The grid on page 0 already shows only part2.
                            Assert.Equal(1, SettingUIRun.Find(Of DataGridView)(Page(dlg, 0), "dgvImageFileList").Rows.Count)
                            SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                        End Sub)
        ' The dialog's OK keeps the list as the deletion left it.
        Assert.Equal("<USBDisk>\Parts\part2.bmp", FileValue(UNIT, "settingOptimization.imageFileList.fileNameList"))
    End Sub

    ''' <summary>Two images of the folder Parts in the unit's list, typed as given.</summary>
    Private Shared Sub ListParts(ByVal ParamArray types() As String)
        ' One name per type given, part1 to partN, so ListParts("0", "1") lists part1 as type 0
        ' and part2 as type 1.
        Dim names() As String = Enumerable.Range(1, types.Length).Select(Function(i) "<USBDisk>\Parts\part" & i.ToString() & ".bmp").ToArray()
        DataStore.SetUnitValue(UNIT, "settingOptimization.imageFileList.fileNameList", String.Join(ControlChars.Tab, names))
        DataStore.SetUnitValue(UNIT, "settingOptimization.imageFileList.imageTypeList", String.Join(ControlChars.Tab, types))
        ' One "0" per type, keeping the three lists the same length.
        DataStore.SetUnitValue(UNIT, "settingOptimization.imageFileList.annotationEnableList", String.Join(ControlChars.Tab, types.Select(Function(t) "0")))
        DataStore.Save()
    End Sub

    ''' <summary>
    ''' One NG image; the defect-marking cell of row 0 opens the figure dialog, the figure {1, 10,
    ''' 20, 110, 120} is set on figMain and the dialog is closed; after OK the data stored under
    ''' Figure10000 ends with those numbers.
    ''' </summary>
    <Fact>
    Public Sub DefectMarkedOnAnNgImageIsKeptInItsFigureAfterOk()
        MakeImages(UseSampleData())
        ListParts("1")
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              Dim grid As DataGridView = SettingUIRun.Find(Of DataGridView)(Page(dlg, 0), "dgvImageFileList")
                                                              grid.Rows(0).Selected = True
                                                              Using figure = SettingUIRun.OnDialog(Of FineMatchingAnalysisAI_UI.FigureSetDialog)(Sub(f)
                                                                                                                          Dim menu As MenuStrip = SettingUIRun.Find(Of MenuStrip)(f, "menuMain")
                                                                                                                          Dim tool As ProcItemDialog.ToolWindowForm = DirectCast(menu.Items("tsmSetFigureWindow").Tag, ProcItemDialog.ToolWindowForm)
                                                                                                                          Dim window As Control = tool.Content
                                                                                                                          SettingUIRun.Find(Of FZ_CustomControl.FigureSetControl)(window, "figMain").SetFigureData(FZ_CustomControl.FigureSetControl.ToFigureData({1, 10, 20, 110, 120}))
                                                                                                                          ' Ended with Close rather than a button; the figure
                                                                                                                          ' is still expected to be kept.
                                                                                                                          f.Close()
                                                                                                                          tool.Dispose() ' Windows ends a form with its owner; Mono leaves it open.
                                                                                                                      End Sub)
                                                                  ' The same reflection call as for the comment cell,
                                                                  ' on column colDefectMarkingInputButton of row 0.
                                                                  grid.GetType().GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(grid.Columns("colDefectMarkingInputButton").Index, 0)})
                                                                  Assert.True(figure.Shown)
                                                              End Using
                                                              SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                                          End Sub)
        Assert.EndsWith(",1,10,20,110,120", FileValue(UNIT, "Figure10000"))
    End Sub

    ''' <summary>
    ''' With part2 chosen for learning, executing learning goes through a parameter dialog and a
    ''' file dialog, both confirmed; the model file then lists part2 and the item's learning data
    ''' file name ends with TrainedModel.bin.
    ''' </summary>
    <Fact>
    Public Sub LearningWritesTheModelOfTheChosenImagesAndSwitchesTheItemToItAfterOk()
        Dim folder As String = UseSampleData()
        MakeImages(folder)
        ListParts("0", "0")
        DataStore.SetUnitValue(UNIT, "learningData.imageFileList.number", "1")
        DataStore.SetUnitValue(UNIT, "learningData.imageFileList.property000", "<USBDisk>\Parts\part2.bmp")
        DataStore.Save()
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              SettingUIRun.Find(Of TabControl)(dlg, "tabPages").SelectedIndex = 1
                                                              Dim menu As MenuStrip = SettingUIRun.Find(Of MenuStrip)(Page(dlg, 1), "menuMain")
                                                              ' Added before the click and removed only after the
                                                              ' Using, so every box during learning is answered,
                                                              ' Yes where it asks.
                                                              Dim yes As EventHandler = AnswerOk()
                                                              ' Two dialogs are registered in one Using, each
                                                              ' pressing its own OK; only the file dialog's Shown
                                                              ' is asserted.
                                                              Using parameters = SettingUIRun.OnDialog(Of FineMatchingAnalysisAI_UI.ParameterSetDialog)(Sub(f) SettingUIRun.Find(Of Button)(f, "btnOk").PerformClick()),
                                                                    save = SettingUIRun.OnDialog(Of FZ_CustomControl.FileExplorer)(Sub(f) SettingUIRun.Find(Of Button)(f, "btnOK").PerformClick())
                                                                  menu.Items("tsmExecuteLearningWindow").PerformClick()
                                                                  Assert.True(save.Shown)
                                                              End Using
                                                              RemoveHandler Application.Idle, yes
                                                              SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                                          End Sub)
        ' The model file in the data folder's USBDisk holds one line: the one image chosen for
        ' learning.
        Assert.Equal({"<USBDisk>\Parts\part2.bmp"}, File.ReadAllLines(Path.Combine(folder, "USBDisk", "TrainedModel.bin")))
        Assert.EndsWith("TrainedModel.bin", FileValue(UNIT, "filterParam.learningDataFileName"))
    End Sub

    ''' <summary>
    ''' The same learning run, but a result file is put in the data folder first; after OK the
    ''' item's learning data file name is still empty.
    ''' </summary>
    <Fact>
    Public Sub LearningThatTheDeviceCancelsLeavesTheItemsModelAsItWas()
        Dim folder As String = UseSampleData()
        MakeImages(folder)
        ListParts("0", "0")
        DataStore.SetUnitValue(UNIT, "learningData.imageFileList.number", "1")
        DataStore.SetUnitValue(UNIT, "learningData.imageFileList.property000", "<USBDisk>\Parts\part2.bmp")
        DataStore.Save()
        ' Written before Run; it sets learningData.create.result to 2, the outcome under which the
        ' test expects the item's model to stay as it was.
        File.WriteAllLines(Path.Combine(folder, "Unit64.learningData.create.txt"), {"learningData.create.result=2"})
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              SettingUIRun.Find(Of TabControl)(dlg, "tabPages").SelectedIndex = 1
                                                              Dim menu As MenuStrip = SettingUIRun.Find(Of MenuStrip)(Page(dlg, 1), "menuMain")
                                                              Dim yes As EventHandler = AnswerOk()
                                                              Using parameters = SettingUIRun.OnDialog(Of FineMatchingAnalysisAI_UI.ParameterSetDialog)(Sub(f) SettingUIRun.Find(Of Button)(f, "btnOk").PerformClick()),
                                                                    save = SettingUIRun.OnDialog(Of FZ_CustomControl.FileExplorer)(Sub(f) SettingUIRun.Find(Of Button)(f, "btnOK").PerformClick())
                                                                  menu.Items("tsmExecuteLearningWindow").PerformClick()
                                                                  Assert.True(save.Shown)
                                                              End Using
                                                              RemoveHandler Application.Idle, yes
                                                              SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                                          End Sub)
        Assert.Equal("", FileValue(UNIT, "filterParam.learningDataFileName"))
    End Sub

    ''' <summary>
    ''' A process file gives one optimization candidate; after executing optimization the results
    ''' window lists one row, and after OK the count and the candidate string are stored unchanged.
    ''' </summary>
    <Fact>
    Public Sub OptimizationShowsTheDevicesCandidatesAndKeepsThemAfterOk()
        Dim folder As String = UseSampleData()
        MakeImages(folder)
        ListParts("0", "1")
        ' Eight leading fields, 2000 groups "0:1:90" and a last ":5": 18 + (2000 × 6 + 1999) + 2 =
        ' 14019 characters, a long value that must be stored verbatim.
        Dim candidate As String = "1:0:2:0:0:1:35:20:" & String.Join(":", Enumerable.Repeat("0:1:90", 2000)) & ":5"
        File.WriteAllLines(Path.Combine(folder, "Unit64.settingOptimization.process.txt"), {"settingOptimization.optimizationParameterList.number=1", "settingOptimization.optimizationParameterList.parameter0=" & candidate})
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              SettingUIRun.Find(Of TabControl)(dlg, "tabPages").SelectedIndex = 2
                                                              Dim menu As MenuStrip = SettingUIRun.Find(Of MenuStrip)(Page(dlg, 2), "menuMain")
                                                              Dim ok As EventHandler = AnswerOk()
                                                              menu.Items("tsmExecuteOptimizationWindow").PerformClick()
                                                              RemoveHandler Application.Idle, ok
                                                              ' The results window is reached through the item's
                                                              ' Tag without clicking it; the cancelled case below
                                                              ' checks the same form stays hidden.
                                                              Dim results As Control = DirectCast(menu.Items("tsmConfirmOptimizationResultWindow").Tag, ProcItemDialog.ToolWindowForm).Content
                                                              Assert.Equal(1, SettingUIRun.Find(Of DataGridView)(results, "dgvOptimazeResultList").RowCount)
                                                              SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                                          End Sub)
        Assert.Equal({"1", candidate}, {"settingOptimization.optimizationParameterList.number", "settingOptimization.optimizationParameterList.parameter0"}.Select(Function(n) FileValue(UNIT, n)).ToArray())
    End Sub

    <Fact>
    Public Sub OptimizationThatTheDeviceCancelsOpensNoResults()
        Dim folder As String = UseSampleData()
        MakeImages(folder)
        ListParts("0", "1")
        ' The process file here carries only settingOptimization.process.result=2, with no
        ' candidate list.
        File.WriteAllLines(Path.Combine(folder, "Unit64.settingOptimization.process.txt"), {"settingOptimization.process.result=2"})
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              SettingUIRun.Find(Of TabControl)(dlg, "tabPages").SelectedIndex = 2
                                                              Dim menu As MenuStrip = SettingUIRun.Find(Of MenuStrip)(Page(dlg, 2), "menuMain")
                                                              Dim ok As EventHandler = AnswerOk()
                                                              menu.Items("tsmExecuteOptimizationWindow").PerformClick()
                                                              RemoveHandler Application.Idle, ok
                                                              ' The results window's form was not made visible.
                                                              Assert.False(DirectCast(menu.Items("tsmConfirmOptimizationResultWindow").Tag, ProcItemDialog.ToolWindowForm).Visible)
                                                              SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                                          End Sub)
    End Sub

    <Fact>
    Public Sub CandidateChosenInTheResultsSetsTheItemsParametersAfterOk()
        MakeImages(UseSampleData())
        ListParts("0", "1")
        DataStore.SetUnitValue(UNIT, "settingOptimization.optimizationParameterList.number", "1")
        ' The same shape as the candidate above: eight leading fields, 2000 groups (two given,
        ' then 1998 of "-1:0:0") and a last ":5".
        DataStore.SetUnitValue(UNIT, "settingOptimization.optimizationParameterList.parameter0", "1:0:2:0:0:1:35:20:0:1:90:1:0:80:" & String.Join(":", Enumerable.Repeat("-1:0:0", 1998)) & ":5")
        DataStore.Save()
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              SettingUIRun.Find(Of TabControl)(dlg, "tabPages").SelectedIndex = 2
                                                              Dim results As Control = OpenTool(dlg, 2, "tsmConfirmOptimizationResultWindow")
                                                              Dim grid As DataGridView = SettingUIRun.Find(Of DataGridView)(results, "dgvOptimazeResultList")
                                                              ' OnCellEnter on cell (0, 0), called by reflection,
                                                              ' enters the first row as a user's click would,
                                                              ' choosing that candidate.
                                                              grid.GetType().GetMethod("OnCellEnter", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, 0)})
                                                              SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                                          End Sub)
        ' After OK the item's sensitivity mode, difference and extraction-area lower bound are 1,
        ' 35 and 20.
        Assert.Equal({"1", "35", "20"}, {"filterParam.sensitivityModeEnabled", "filterParam.difference", "measureParam.extractionArea.lower"}.Select(Function(n) FileValue(UNIT, n)).ToArray())
    End Sub

    ''' <summary>
    ''' A stored batch result exists; the process file answers batch measurement with -5 and an
    ''' empty parameter, and after OK the earlier value is still stored.
    ''' </summary>
    <Fact>
    Public Sub FailedBatchReMeasureWritesBackTheEarlierBatchResult()
        Dim folder As String = UseSampleData()
        MakeImages(folder)
        ListParts("0", "1")
        Dim earlier As String = "1:0:2:0:0:1:35:20:" & String.Join(":", Enumerable.Repeat("0:1:90", 2000)) & ":5"
        ' This key is spelled with a capital "SettingOptimization"; the same spelling is used for
        ' every write and read of it in this test, including the process file.
        DataStore.SetUnitValue(UNIT, "SettingOptimization.BatchMeasureParameterList.number", "1")
        DataStore.SetUnitValue(UNIT, "SettingOptimization.BatchMeasureParameterList.parameter", earlier)
        DataStore.Save()
        ' The empty parameter line given here is not what remains after the failed run.
        File.WriteAllLines(Path.Combine(folder, "Unit64.settingOptimization.process.txt"), {"settingOptimization.process.result=-5", "SettingOptimization.BatchMeasureParameterList.parameter="})
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              SettingUIRun.Find(Of TabControl)(dlg, "tabPages").SelectedIndex = 2
                                                              Dim window As Control = OpenTool(dlg, 2, "tsmParameterRegulationWindow")
                                                              Dim ok As EventHandler = AnswerOk()
                                                              SettingUIRun.Find(Of Button)(window, "btnExecuteBatchMeasurement").PerformClick()
                                                              RemoveHandler Application.Idle, ok
                                                              SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                                          End Sub)
        Assert.Equal(earlier, FileValue(UNIT, "SettingOptimization.BatchMeasureParameterList.parameter"))
    End Sub

    ''' <summary>
    ''' With dispDefect.l set to 3, the preview window of page 2's OK list opens with subNo 110001,
    ''' and one click on next-defect leaves dispDefect.labelNo at 1 after OK.
    ''' </summary>
    <Fact>
    Public Sub MeasurementPreviewStepsToTheNextDefectOfTheDevice()
        MakeImages(UseSampleData())
        ListParts("0", "1")
        DataStore.SetUnitValue(UNIT, "dispDefect.l", "3")
        DataStore.Save()
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              SettingUIRun.Find(Of TabControl)(dlg, "tabPages").SelectedIndex = 2
                                                              ' The container tspImageFileListTopOK holds the
                                                              ' ToolStrip tspImageFileListTop, searched inside it.
                                                              Dim list As Control = SettingUIRun.Find(Of Control)(Page(dlg, 2), "tspImageFileListTopOK")
                                                              Dim preview As ToolStripItem = SettingUIRun.Find(Of ToolStrip)(list, "tspImageFileListTop").Items("tsbImagePreview")
                                                              preview.PerformClick()
                                                              ' The preview button's Tag holds the window opened
                                                              ' by the click above.
                                                              Dim window As Control = DirectCast(preview.Tag, ProcItemDialog.ToolWindowForm).Content
                                                              ' measure image 0, cursor graphic 1, the NG grid's selected part2 (list index 1)
                                                              Assert.Equal(110001, SettingUIRun.Find(Of ProcItemDialog.ZoomableSetupImageWIndow)(window, "imgFileImage").SetupImageWindow.subNo)
                                                              SettingUIRun.Find(Of ToolStrip)(window, "tspMoveToDetect").Items("tsbMoveToDetectNext").PerformClick()
                                                              SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                                          End Sub)
        ' The label stored after the single next-defect step is 1.
        Assert.Equal("1", FileValue(UNIT, "dispDefect.labelNo"))
    End Sub

End Class
