Imports System.Reflection
Imports FZPlatform

''' <summary>103 FineMatchingAnalysisAI_UI, the image list: comments, its toolbar's filters and the rules of its types.</summary>
Partial Public Class FineMatchingAnalysisAIUITests

    ''' <summary>
    ''' Prefix of the per-image comment keys; the tests append a four-digit list index, so COMMENT
    ''' &amp; "0000" is the comment of the first listed image.
    ''' </summary>
    Private Const COMMENT As String = "settingOptimization.imageFileList.comment"

    ''' <summary>Opens the comment dialog of the row as its "..." button does; user acts on the dialog.</summary>
    Private Shared Sub OnCommentDialog(ByVal grid As DataGridView, ByVal row As Integer, ByVal user As Action(Of Form))
        ' OnDialog is given user for the CommentSetDialog before anything opens it, and its result
        ' is checked for Shown once the click below has returned.
        Using comment = SettingUIRun.OnDialog(Of FineMatchingAnalysisAI_UI.CommentSetDialog)(user)
            ' Calls the grid's non-public OnCellContentClick through reflection with the index of
            ' column colCommentInputButton and the given row, which is how a click on that row's
            ' "..." cell reaches the grid without a real mouse.
            grid.GetType().GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(grid.Columns("colCommentInputButton").Index, row)})
            ' Fails when the click opened no comment dialog, so a renamed column or a row without
            ' a button cannot let user be skipped unnoticed.
            Assert.True(comment.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' One NG image's comment: 1200 x's are typed, the second fixed phrase is inserted at the
    ''' caret, and the stored text is checked against a 1000-character cut; a second run then shows
    ''' that Cancel on the main dialog drops a later change.
    ''' </summary>
    <Fact>
    Public Sub CommentWithAFixedPhraseIsKeptCutAt1000AfterOkNotAfterCancel()
        MakeImages(UseSampleData())
        ListParts("1")
        ' 1200 characters exceed the 1000 kept, so the cut shows in the stored value.
        Dim typed As String = New String("x"c, 1200)
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              Dim grid As DataGridView = SettingUIRun.Find(Of DataGridView)(Page(dlg, 0), "dgvImageFileList")
                                                              OnCommentDialog(grid, 0, Sub(f)
                                                                                           Dim text As TextBox = SettingUIRun.Find(Of TextBox)(f, "txtValue")
                                                                                           text.Text = typed
                                                                                           ' With the caret at 0 the phrase lands in front of
                                                                                           ' the typed text, which is why the expected value is
                                                                                           ' "Dent" & typed and not typed & "Dent".
                                                                                           text.SelectionStart = 0
                                                                                           SettingUIRun.Find(Of Button)(f, "btnInsertFixedSentence").PerformClick()
                                                                                           ' The phrase list is a separate form found among
                                                                                           ' Application.OpenForms by its type; First throws if
                                                                                           ' the insert button opened none.
                                                                                           Dim popup As Form = Application.OpenForms.OfType(Of VariableManager.Control.IntellisenseForm)().First()
                                                                                           Dim phrases As ListBox = SettingUIRun.Find(Of ListBox)(popup, "lstWords")
                                                                                           Assert.Equal({"Scratch", "Dent", "Stain"}, phrases.Items.Cast(Of Object)().Select(Function(p) p.ToString()).ToArray())
                                                                                           phrases.SelectedIndex = 1
                                                                                           ' Enter is raised through ListBox's non-public
                                                                                           ' OnKeyDown by reflection; with SelectedIndex 1 it
                                                                                           ' picks "Dent", the second of the three phrases
                                                                                           ' listed above.
                                                                                           GetType(ListBox).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(phrases, {New KeyEventArgs(Keys.Enter)})
                                                                                           SettingUIRun.Find(Of Button)(f, "btnOk").PerformClick()
                                                                                           popup.Dispose() ' Windows ends a form with its owner; Mono leaves it open.
                                                                                       End Sub)
                                                              ' The comment is checked only after the main dialog
                                                              ' also ends with OK.
                                                              SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                                          End Sub)
        ' "Dent" plus 1200 x's is 1204 characters; Substring(0, 1000) keeps "Dent" and the first
        ' 996 x's, the value expected under key 0000.
        Assert.Equal(("Dent" & typed).Substring(0, 1000), FileValue(UNIT, COMMENT & "0000"))
        ' Second run: the comment dialog itself ends with OK and the text "other", but the main
        ' dialog is then cancelled.
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              OnCommentDialog(SettingUIRun.Find(Of DataGridView)(Page(dlg, 0), "dgvImageFileList"), 0, Sub(f)
                                                                                                                                                         SettingUIRun.Find(Of TextBox)(f, "txtValue").Text = "other"
                                                                                                                                                         SettingUIRun.Find(Of Button)(f, "btnOk").PerformClick()
                                                                                                                                                     End Sub)
                                                              SettingUIRun.Find(Of Button)(dlg, "btnCancel").PerformClick()
                                                          End Sub)
        ' The value still starts with the first run's text, so neither "other" nor an empty value
        ' was kept.
        Assert.StartsWith("Dentxxx", FileValue(UNIT, COMMENT & "0000"))
    End Sub

    ''' <summary>
    ''' Three images typed 0, 1, 1, with comments on the last two: the NG filter leaves two rows, a
    ''' comment pattern "[]" is refused with exactly one message box while the dialog stays open,
    ''' and "dent*" then leaves the single row commented "dent left".
    ''' </summary>
    <Fact>
    Public Sub TypeFilterShowsItsTypeOnlyAndABadCommentPatternIsRefusedWithAnErrorBox()
        MakeImages(UseSampleData())
        ListParts("0", "1", "1")
        ' Keys 0001 and 0002 are the two type-1 images, so both comments are in the rows the NG
        ' filter keeps.
        DataStore.SetUnitValue(UNIT, COMMENT & "0001", "dent left")
        DataStore.SetUnitValue(UNIT, COMMENT & "0002", "stain")
        DataStore.Save()
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              Dim grid As DataGridView = SettingUIRun.Find(Of DataGridView)(Page(dlg, 0), "dgvImageFileList")
                                                              ' The container named tspImageFileListTop holds a
                                                              ' ToolStrip of the same name, so Find runs twice,
                                                              ' first on the page and then on the container.
                                                              Dim toolbar As ToolStrip = SettingUIRun.Find(Of ToolStrip)(SettingUIRun.Find(Of Control)(Page(dlg, 0), "tspImageFileListTop"), "tspImageFileListTop")
                                                              toolbar.Items("tsbFilterImageTypeNG").PerformClick()
                                                              ' The two rows are the two images listed with type
                                                              ' "1"; the type-0 image is hidden.
                                                              Assert.Equal(2, grid.RowCount)
                                                              ' A one-element array, so AnswerOk can count boxes
                                                              ' through it from its idle handler.
                                                              Dim boxes(0) As Integer
                                                              Using filter = SettingUIRun.OnDialog(Of FineMatchingAnalysisAI_UI.CommentSetDialog)(Sub(f)
                                                                                                                                                   SettingUIRun.Find(Of TextBox)(f, "txtValue").Text = "[]"
                                                                                                                                                   ' Added just before the click because the error box
                                                                                                                                                   ' is modal inside PerformClick; it is removed right
                                                                                                                                                   ' after so it answers no later box.
                                                                                                                                                   Dim answer As EventHandler = AnswerOk(boxes)
                                                                                                                                                   SettingUIRun.Find(Of Button)(f, "btnOk").PerformClick()
                                                                                                                                                   RemoveHandler Application.Idle, answer
                                                                                                                                                   ' Exactly one box for the refused pattern, and the
                                                                                                                                                   ' dialog still visible means the refusal did not
                                                                                                                                                   ' close it.
                                                                                                                                                   Assert.Equal(1, boxes(0))
                                                                                                                                                   Assert.True(f.Visible)
                                                                                                                                                   ' Of the two NG rows, only the one commented "dent
                                                                                                                                                   ' left" is expected to match "dent*".
                                                                                                                                                   SettingUIRun.Find(Of TextBox)(f, "txtValue").Text = "dent*"
                                                                                                                                                   SettingUIRun.Find(Of Button)(f, "btnOk").PerformClick()
                                                                                                                                               End Sub)
                                                                  ' The comment filter button opens the
                                                                  ' CommentSetDialog handled above; Shown confirms it
                                                                  ' ran.
                                                                  toolbar.Items("tsbFilterComment").PerformClick()
                                                                  Assert.True(filter.Shown)
                                                              End Using
                                                              Assert.Equal(1, grid.RowCount)
                                                              Assert.Equal("dent left", grid.Rows(0).Cells("colComment").Value)
                                                          End Sub)
    End Sub

    <Fact>
    Public Sub NoImageLeavesUnknownOnceOkAndNgReach2000()
        MakeImages(UseSampleData())
        ' 2001 names: g0000 to g1999 in the folder Gone, which MakeImages never creates, then
        ' part1, which exists and so sits at index 2000.
        Dim names = Enumerable.Range(0, 2000).Select(Function(i) "<USBDisk>\Gone\g" & i.ToString("0000") & ".bmp").Concat({"<USBDisk>\Parts\part1.bmp"})
        DataStore.SetUnitValue(UNIT, "settingOptimization.imageFileList.fileNameList", String.Join(ControlChars.Tab, names))
        ' 2000 entries of type "0" and a last one of type "3" for part1, matching the name list
        ' entry for entry.
        DataStore.SetUnitValue(UNIT, "settingOptimization.imageFileList.imageTypeList", String.Join(ControlChars.Tab, Enumerable.Repeat("0", 2000).Concat({"3"})))
        ' One "0" per name, so all three tab-separated lists have 2001 entries.
        DataStore.SetUnitValue(UNIT, "settingOptimization.imageFileList.annotationEnableList", String.Join(ControlChars.Tab, Enumerable.Repeat("0", 2001)))
        DataStore.Save()
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              Dim grid As DataGridView = SettingUIRun.Find(Of DataGridView)(Page(dlg, 0), "dgvImageFileList")
                                                              ' The unknown filter leaves part1 only, the single
                                                              ' type-3 entry.
                                                              SettingUIRun.Find(Of ToolStrip)(SettingUIRun.Find(Of Control)(Page(dlg, 0), "tspImageFileListTop"), "tspImageFileListTop").Items("tsbFilterImageTypeUnknown").PerformClick()
                                                              Assert.Equal(1, grid.RowCount)
                                                              grid.Rows(0).Selected = True
                                                              Dim boxes(0) As Integer
                                                              Dim answer As EventHandler = AnswerOk(boxes)
                                                              MenuItem(grid, "cmsImageTypeNG").PerformClick()
                                                              RemoveHandler Application.Idle, answer
                                                              ' Setting that row to NG brings up exactly one
                                                              ' message box, answered OK by the idle handler.
                                                              Assert.Equal(1, boxes(0))
                                                              SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                                          End Sub)
        ' After OK the last type is still 3, so part1 did not become NG.
        Assert.EndsWith(ControlChars.Tab & "3", FileValue(UNIT, "settingOptimization.imageFileList.imageTypeList"))
    End Sub

    ''' <summary>
    ''' Part9, listed first, is missing and dropped; the comments stored at 0001 and 0002 must then
    ''' show on grid rows 0 and 1, and after the image commented "stain" is made unknown the saved
    ''' comments are re-keyed from 0000, with that one cleared.
    ''' </summary>
    <Fact>
    Public Sub CommentsFollowTheirImagesPastADroppedOneAndAnImageMadeUnknownLosesItsOnOk()
        MakeImages(UseSampleData())
        ListParts("3", "1", "1")
        ' The first image is gone: an unknown one is dropped from the list.
        DataStore.SetUnitValue(UNIT, "settingOptimization.imageFileList.fileNameList", "<USBDisk>\Gone\part9.bmp" & ControlChars.Tab & "<USBDisk>\Parts\part1.bmp" & ControlChars.Tab & "<USBDisk>\Parts\part2.bmp")
        ' These keys were written for the list of three names; with part9 dropped they must move
        ' up one place.
        DataStore.SetUnitValue(UNIT, COMMENT & "0001", "dent")
        DataStore.SetUnitValue(UNIT, COMMENT & "0002", "stain")
        DataStore.Save()
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              Dim grid As DataGridView = SettingUIRun.Find(Of DataGridView)(Page(dlg, 0), "dgvImageFileList")
                                                              ' Rows 0 and 1 are part1 and part2, showing the
                                                              ' comments stored at indices 1 and 2.
                                                              Assert.Equal({"dent", "stain"}, {grid.Rows(0).Cells("colComment").Value, grid.Rows(1).Cells("colComment").Value})
                                                              grid.ClearSelection()
                                                              ' Only row 1 is selected, so only part2, commented
                                                              ' "stain", becomes unknown.
                                                              grid.Rows(1).Selected = True
                                                              MenuItem(grid, "cmsImageTypeUnknown").PerformClick()
                                                              SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                                          End Sub)
        ' Keys 0000 and 0001 now follow the two remaining images: part1 keeps "dent" and part2's
        ' comment is empty.
        Assert.Equal({"dent", ""}, {FileValue(UNIT, COMMENT & "0000"), FileValue(UNIT, COMMENT & "0001")})
    End Sub

End Class
