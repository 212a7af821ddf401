Imports FZ_CustomControl

''' <summary>089 OutputIOUI with 065's output list: the setting form of its setup (OutputIO_UI.exe 17).</summary>
Public Class OutputIOUITests

    ''' <summary>
    ''' Passed both to SettingUIRun.Run and to FileValue, so the form and the stored values belong
    ''' to the same unit.
    ''' </summary>
    Private Const UNIT As Integer = 17

    ''' <summary>Inserts an entry through the edit dialog: type (its name in the list), value, title; string size where given.</summary>
    Friend Shared Sub InsertEntry(ByVal dlg As Control, ByVal type As String, ByVal value As String, ByVal title As String, Optional ByVal size As Integer = 0)
        ' The edit form opens from the btnInsert click below, so its handler is registered first.
        ' The handler fills in type, value, title and an optional size, then presses OK.
        Using SettingUIRun.OnDialog(Of OutputIO_UI.OutputDataEditForm)(Sub(edit)
                                                                          Dim types As ComboBox = SettingUIRun.Find(Of ComboBox)(edit, "cmbDataType")
                                                                          ' FindStringExact turns the type's list name into
                                                                          ' its index; a name not found gives -1, which leaves
                                                                          ' no type selected.
                                                                          types.SelectedIndex = types.FindStringExact(type)
                                                                          SettingUIRun.Find(Of SoftKeyboard2)(edit, "skbDataValue").TextString = value
                                                                          SettingUIRun.Find(Of SoftKeyboard2)(edit, "skbTitle").TextString = title
                                                                          ' A size of 0 means none was given, so the size box
                                                                          ' keeps its own value, as for the non-string types.
                                                                          If size > 0 Then SettingUIRun.Find(Of NumericBox)(edit, "numSize").Value = size
                                                                          FZPanDATests.Click(SettingUIRun.Find(Of Control)(edit, "btnOK"))
                                                                      End Sub)
            ' Appended: the new entry goes in above the selected row, here the blank row at the end.
            Dim list As ListView = SettingUIRun.Find(Of ListView)(dlg, "lstOutputData")
            ' The selection is cleared first, so only the last row is selected when Insert is
            ' pressed.
            list.SelectedItems.Clear()
            ' The last row is the blank row, so each new entry is appended after the ones already
            ' inserted.
            list.Items(list.Items.Count - 1).Selected = True
            FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnInsert"))
        End Using
    End Sub

    <Fact>
    Public Sub InsertedEntriesGetPackedOffsetsAndAreKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("OutputIO_UI", UNIT, Sub(dlg)
                                                  InsertEntry(dlg, "Integer", "U0.N", "count")
                                                  InsertEntry(dlg, "String", "U0.S", "name", 6)
                                                  InsertEntry(dlg, "Real number", "U0.X", "x")
                                                  Dim list As ListView = SettingUIRun.Find(Of ListView)(dlg, "lstOutputData")
                                                  ' The count is the three inserted entries plus the
                                                  ' blank row.
                                                  Assert.Equal(4, list.Items.Count)
                                                  ' Offsets are packed one after another: the integer
                                                  ' starts at 0 and the string at 4, and the string's
                                                  ' size of 6 puts the real number at 4 + 6 = 10.
                                                  Assert.Equal("10", list.Items(2).SubItems(1).Text)
                                                  SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                              End Sub)
        ' Entries are stored as type, offset and value; the string entry also carries its size 6
        ' and a further 0 before the value.
        Assert.Equal("INT,0,U0.N", FileValue(UNIT, "output0"))
        Assert.Equal("count", FileValue(UNIT, "title0"))
        Assert.Equal("STR,4,6,0,U0.S", FileValue(UNIT, "output1"))
        Assert.Equal("DBL,10,U0.X", FileValue(UNIT, "output2"))
    End Sub

    <Fact>
    Public Sub CancelLeavesTheEntriesAsTheyWere()
        UseSampleData()
        SettingUIRun.Run("OutputIO_UI", UNIT, Sub(dlg)
                                                  InsertEntry(dlg, "Integer", "U0.N", "count")
                                                  SettingUIRun.Find(Of Button)(dlg, "btnCancel").PerformClick()
                                              End Sub)
        ' output0 is empty afterwards, so Cancel wrote none of the inserted entry.
        Assert.Equal("", FileValue(UNIT, "output0"))
    End Sub

    <Fact>
    Public Sub StoredEntriesAreListedUpToTheFirstGapAndDeletingOneMovesTheRestUp()
        UseSampleData()
        ' output2 is left out on purpose, which puts a gap between output1 and output3.
        FZPlatform.DataStore.SetUnitValue(UNIT, "output0", "INT,0,U0.N")
        FZPlatform.DataStore.SetUnitValue(UNIT, "output1", "DBL,4,U0.X")
        FZPlatform.DataStore.SetUnitValue(UNIT, "output3", "INT,12,U1.N")
        FZPlatform.DataStore.Save()
        SettingUIRun.Run("OutputIO_UI", UNIT, Sub(dlg)
                                                  Dim list As ListView = SettingUIRun.Find(Of ListView)(dlg, "lstOutputData")
                                                  ' The listing stops at the gap at output2: two
                                                  ' stored entries plus the blank row, so output3 is
                                                  ' not listed.
                                                  Assert.Equal(3, list.Items.Count)
                                                  list.Items(0).Selected = True
                                                  ' The delete confirmation is answered with OK, so
                                                  ' the delete goes ahead.
                                                  Using SettingUIRun.OnDialog(Of MessageDialog)(Sub(prompt) prompt.DialogResult = DialogResult.OK)
                                                      FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnDelete"))
                                                  End Using
                                                  Assert.Equal(2, list.Items.Count)
                                                  SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                              End Sub)
        ' After the INT entry at row 0 is deleted, the DBL entry moves up to output0 and its
        ' offset is repacked from 4 to 0.
        Assert.Equal("DBL,0,U0.X", FileValue(UNIT, "output0"))
        ' output1 is cleared after the move, and output3 is dropped because it was never in the
        ' list.
        Assert.Equal("", FileValue(UNIT, "output1"))
        Assert.Equal("", FileValue(UNIT, "output3"))
    End Sub

    <Fact>
    Public Sub AnEntryWithoutTypeIsRefused()
        UseSampleData()
        SettingUIRun.Run("OutputIO_UI", UNIT, Sub(dlg)
                                                  ' The flag is set from inside the message handler,
                                                  ' so the outer code can check that a refusal message
                                                  ' appeared.
                                                  Dim refused As Boolean = False
                                                  Using SettingUIRun.OnDialog(Of OutputIO_UI.OutputDataEditForm)(Sub(edit)
                                                                                                                    ' The message handler is registered inside the
                                                                                                                    ' editor's handler because the message opens from
                                                                                                                    ' the editor's OK click.
                                                                                                                    Using SettingUIRun.OnDialog(Of MessageDialog)(Sub(message)
                                                                                                                                                                      refused = True
                                                                                                                                                                      message.Close()
                                                                                                                                                                  End Sub)
                                                                                                                        ' OK is pressed while nothing has been set in the
                                                                                                                        ' editor, so no type is chosen.
                                                                                                                        FZPanDATests.Click(SettingUIRun.Find(Of Control)(edit, "btnOK"))
                                                                                                                    End Using
                                                                                                                    ' The editor stays open after the refusal, so it has
                                                                                                                    ' to be cancelled to return to the main form.
                                                                                                                    Assert.True(edit.Visible)
                                                                                                                    FZPanDATests.Click(SettingUIRun.Find(Of Control)(edit, "btnCancel"))
                                                                                                                End Sub)
                                                      FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnInsert"))
                                                  End Using
                                                  Assert.True(refused)
                                                  ' Only the blank row remains, so nothing was
                                                  ' inserted.
                                                  Assert.Equal(1, SettingUIRun.Find(Of ListView)(dlg, "lstOutputData").Items.Count)
                                                  ' The form is closed without OK, so this test stores
                                                  ' nothing.
                                                  dlg.Close()
                                              End Sub)
    End Sub

    <Fact>
    Public Sub OutputTargetIsKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("OutputIO_UI", UNIT, Sub(dlg)
                                                  Using SettingUIRun.OnDialog(Of OutputIO_UI.SettingOutputForm)(Sub(target)
                                                                                                                   ' Index 1 of cmbOutputTarget is stored as ioIdent
                                                                                                                   ' "Serial" once OK is pressed on the main form.
                                                                                                                   SettingUIRun.Find(Of ComboBox)(target, "cmbOutputTarget").SelectedIndex = 1
                                                                                                                   SettingUIRun.Find(Of Button)(target, "OK_btn").PerformClick()
                                                                                                               End Sub)
                                                      SettingUIRun.Find(Of Button)(dlg, "BtnSettingOutput").PerformClick()
                                                  End Using
                                                  SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                              End Sub)
        Assert.Equal("Serial", FileValue(UNIT, "ioIdent"))
    End Sub

    <Fact>
    Public Sub PickedVariableBecomesTheValue()
        UseSampleData()
        SettingUIRun.Run("OutputIO_UI", UNIT, Sub(dlg)
                                                  Using SettingUIRun.OnDialog(Of OutputIO_UI.OutputDataEditForm)(Sub(edit)
                                                                                                                    ' The picker opens from btnSelectVariableName, so
                                                                                                                    ' its handler is registered inside the editor's
                                                                                                                    ' handler, before that click.
                                                                                                                    Using SettingUIRun.OnDialog(Of VariableManager.Control.VariableAssignForm)(Sub(picker)
                                                                                                                                                                                                  SettingUIRun.Find(Of TextBox)(picker, "txtVariable").Text = "Count1"
                                                                                                                                                                                                  SettingUIRun.Find(Of Button)(picker, "btnOK").PerformClick()
                                                                                                                                                                                              End Sub)
                                                                                                                        FZPanDATests.Click(SettingUIRun.Find(Of Control)(edit, "btnSelectVariableName"))
                                                                                                                    End Using
                                                                                                                    ' The picked name is copied into the value box of
                                                                                                                    ' the editor.
                                                                                                                    Assert.Equal("Count1", SettingUIRun.Find(Of SoftKeyboard2)(edit, "skbDataValue").TextString)
                                                                                                                    ' The editor is cancelled and the main form closed,
                                                                                                                    ' so the test only checks what the picker did, and
                                                                                                                    ' nothing is stored.
                                                                                                                    FZPanDATests.Click(SettingUIRun.Find(Of Control)(edit, "btnCancel"))
                                                                                                                End Sub)
                                                      FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnInsert"))
                                                  End Using
                                                  dlg.Close()
                                              End Sub)
    End Sub

End Class
