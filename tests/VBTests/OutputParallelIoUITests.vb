Imports FZ_CustomControl

''' <summary>031 OutputParallelIoUI with 065's output list: the setting form of its setup (OutputParallelIo_UI.exe 15).</summary>
Public Class OutputParallelIoUITests

    ''' <summary>
    ''' Passed both to SettingUIRun.Run and to FileValue, so the form and the stored values belong
    ''' to the same unit.
    ''' </summary>
    Private Const UNIT As Integer = 15

    ''' <summary>Appends an entry: picks kind (its name) in the selection dialog, then edit acts on the editor it opens.</summary>
    Private Shared Sub AddEntry(Of T As Form)(ByVal dlg As Control, ByVal kind As String, ByVal edit As Action(Of T))
        ' The dialogs nest: btnInsert opens the selection form, and that form's OK opens the
        ' editor of type T. Each handler is therefore registered before the click that opens its
        ' dialog.
        Using SettingUIRun.OnDialog(Of OutputParallelIo_UI.OutputDataSelectForm)(Sub(selectForm)
                                                                                    Dim kinds As ComboBox = SettingUIRun.Find(Of ComboBox)(selectForm, "cmbDataType")
                                                                                    ' FindStringExact maps the kind's name to its index;
                                                                                    ' a name that is not in the list gives -1, which
                                                                                    ' leaves no kind chosen.
                                                                                    kinds.SelectedIndex = kinds.FindStringExact(kind)
                                                                                    Using SettingUIRun.OnDialog(Of T)(edit)
                                                                                        FZPanDATests.Click(SettingUIRun.Find(Of Control)(selectForm, "btnOK"))
                                                                                    End Using
                                                                                End Sub)
            ' Selecting the blank last row before btnInsert makes the new entry go at the end of
            ' the list.
            Dim list As ListView = SettingUIRun.Find(Of ListView)(dlg, "lstOutputData")
            list.SelectedItems.Clear()
            list.Items(list.Items.Count - 1).Selected = True
            FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnInsert"))
        End Using
    End Sub

    ''' <summary>A data entry and a judgement entry (bit 0: U0.X within 0..10, "area"; ON at OK); then button.</summary>
    Private Shared Sub AddTwoEntries(ByVal dlg As Form, ByVal button As String)
        ' The data entry is added first and the judgement entry second, so they are stored as
        ' output0 and output1.
        AddEntry(Of OutputParallelIo_UI.OutputDataEditForm)(dlg, "Data", Sub(edit)
                                                                             SettingUIRun.Find(Of TextBox)(edit, "txtDataValue").Text = "U0.N"
                                                                             SettingUIRun.Find(Of TextBox)(edit, "txtTitle").Text = "count"
                                                                             SettingUIRun.Find(Of Button)(edit, "btnOK").PerformClick()
                                                                         End Sub)
        AddEntry(Of OutputParallelIo_UI.OutputJudgeDataEditForm)(dlg, "Judgement", Sub(edit)
                                                                                      Dim bit0 As Control = SettingUIRun.Find(Of Control)(edit, "BitDataItem0")
                                                                                      SettingUIRun.Find(Of TextBox)(bit0, "txtExpression").Text = "U0.X"
                                                                                      SettingUIRun.Find(Of TextBox)(bit0, "txtLower").Text = "0"
                                                                                      SettingUIRun.Find(Of TextBox)(bit0, "txtUpper").Text = "10"
                                                                                      SettingUIRun.Find(Of TextBox)(bit0, "txtComment").Text = "area"
                                                                                      ' Polarity index 1 is read back as the 1 that
                                                                                      ' follows JDG in output1.
                                                                                      SettingUIRun.Find(Of ComboBox)(edit, "cmbJudgePolarity").SelectedIndex = 1
                                                                                      FZPanDATests.Click(SettingUIRun.Find(Of Control)(edit, "btnOK"))
                                                                                  End Sub)
        Dim list As ListView = SettingUIRun.Find(Of ListView)(dlg, "lstOutputData")
        ' The count is the two new entries plus the blank row.
        Assert.Equal(3, list.Items.Count)
        ' The judgement entry is labelled "Output 2" in column 0, and column 3 shows the comment
        ' of its bit 0.
        Assert.Equal("Output 2", list.Items(1).SubItems(0).Text)
        Assert.Equal("area", list.Items(1).SubItems(3).Text)
        ' The button is pressed only after the checks, so the OK and Cancel tests see the same
        ' list before it is saved or dropped.
        SettingUIRun.Find(Of Button)(dlg, button).PerformClick()
    End Sub

    <Fact>
    Public Sub DataAndJudgementEntriesAreKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("OutputParallelIo_UI", UNIT, Sub(dlg) AddTwoEntries(dlg, "btnOK"))
        ' A data entry is stored as DAT followed by its value.
        Assert.Equal("DAT,U0.N", FileValue(UNIT, "output0"))
        Assert.Equal("count", FileValue(UNIT, "title0"))
        ' A judgement is stored as JDG, polarity, expression, lower and upper limit, then further
        ' fields; only this leading part is checked.
        Assert.StartsWith("JDG,1,U0.X,0,10,,,,", FileValue(UNIT, "output1"))
        ' title1 holds the comments separated by vbLf, and its first line is the comment of bit 0.
        Assert.Equal("area", Split(FileValue(UNIT, "title1"), vbLf)(0))
    End Sub

    <Fact>
    Public Sub CancelLeavesTheEntriesAsTheyWere()
        UseSampleData()
        SettingUIRun.Run("OutputParallelIo_UI", UNIT, Sub(dlg) AddTwoEntries(dlg, "btnCancel"))
        ' output0 is empty, so Cancel stored neither entry.
        Assert.Equal("", FileValue(UNIT, "output0"))
    End Sub

    <Fact>
    Public Sub AKindMustBeChosenAndAStoredJudgementReopensWithItsBits()
        UseSampleData()
        ' One stored judgement: polarity 1, and bit 0 checks U1.X against limits 2 and 3. title0
        ' holds two lines, and its first line is the one the list shows.
        FZPlatform.DataStore.SetUnitValue(UNIT, "output0", "JDG,1,U1.X,2,3")
        FZPlatform.DataStore.SetUnitValue(UNIT, "title0", "edge" & vbLf & "b1")
        FZPlatform.DataStore.Save()
        SettingUIRun.Run("OutputParallelIo_UI", UNIT, Sub(dlg)
                                                          Dim list As ListView = SettingUIRun.Find(Of ListView)(dlg, "lstOutputData")
                                                          ' The list's comment column shows only the first
                                                          ' line of title0.
                                                          Assert.Equal("edge", list.Items(0).SubItems(3).Text)
                                                          Dim refused As Boolean = False
                                                          Using SettingUIRun.OnDialog(Of OutputParallelIo_UI.OutputDataSelectForm)(Sub(selectForm)
                                                                                                                                      ' SelectedIndex -1 leaves no kind chosen, so the
                                                                                                                                      ' following OK is refused with a message.
                                                                                                                                      SettingUIRun.Find(Of ComboBox)(selectForm, "cmbDataType").SelectedIndex = -1
                                                                                                                                      Using SettingUIRun.OnDialog(Of MessageDialog)(Sub(message)
                                                                                                                                                                                        refused = True
                                                                                                                                                                                        message.Close()
                                                                                                                                                                                    End Sub)
                                                                                                                                          FZPanDATests.Click(SettingUIRun.Find(Of Control)(selectForm, "btnOK"))
                                                                                                                                      End Using
                                                                                                                                      ' The selection form is cancelled after the refusal,
                                                                                                                                      ' so no entry is inserted.
                                                                                                                                      FZPanDATests.Click(SettingUIRun.Find(Of Control)(selectForm, "btnCancel"))
                                                                                                                                  End Sub)
                                                              list.SelectedItems.Clear()
                                                              ' Row 1 is the blank row, one stored entry plus the
                                                              ' blank, so the insert would go at the end.
                                                              list.Items(1).Selected = True
                                                              FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnInsert"))
                                                          End Using
                                                          Assert.True(refused)
                                                          ' The list still holds the one stored entry plus the
                                                          ' blank row.
                                                          Assert.Equal(2, list.Items.Count)
                                                          list.SelectedItems.Clear()
                                                          list.Items(0).Selected = True
                                                          ' btnEdit on the stored judgement opens the
                                                          ' judgement editor, filled in from output0 and
                                                          ' title0.
                                                          Using SettingUIRun.OnDialog(Of OutputParallelIo_UI.OutputJudgeDataEditForm)(Sub(edit)
                                                                                                                                         Dim bit0 As Control = SettingUIRun.Find(Of Control)(edit, "BitDataItem0")
                                                                                                                                         Assert.Equal("U1.X", SettingUIRun.Find(Of TextBox)(bit0, "txtExpression").Text)
                                                                                                                                         ' The upper limit 3 and polarity 1 come back from
                                                                                                                                         ' the stored "JDG,1,U1.X,2,3".
                                                                                                                                         Assert.Equal("3", SettingUIRun.Find(Of TextBox)(bit0, "txtUpper").Text)
                                                                                                                                         Assert.Equal(1, SettingUIRun.Find(Of ComboBox)(edit, "cmbJudgePolarity").SelectedIndex)
                                                                                                                                         FZPanDATests.Click(SettingUIRun.Find(Of Control)(edit, "btnCancel"))
                                                                                                                                     End Sub)
                                                              FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnEdit"))
                                                          End Using
                                                          ' The form is closed without OK, so nothing is
                                                          ' written back.
                                                          dlg.Close()
                                                      End Sub)
    End Sub

End Class
