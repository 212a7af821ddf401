Imports FZ_CustomControl

''' <summary>060 OutputStringUI: its NormalForm (OutputString_UI.exe 16) on 085's list and its SettingForm (mode 1) on 065's.</summary>
Public Class OutputStringUITests

    ''' <summary>
    ''' Unit 16 is the unit number both for the program's command line, through SettingUIRun.Run,
    ''' and for every FileValue read in these tests, so all of them work on the same stored unit.
    ''' </summary>
    Private Const UNIT As Integer = 16

    ''' <summary>Appends an entry through the edit dialog: kind (its name), value, title.</summary>
    Private Shared Sub InsertEntry(ByVal dlg As Control, ByVal kind As String, ByVal value As String, ByVal title As String)
        ' The wait is registered before btnInsert is clicked because the edit form opens modally
        ' inside that click, and OnDialog's handler only runs on the Idle events of that modal
        ' loop. The Using removes the handler again if the form never opened. The kind is picked
        ' by its exact shown text; FindStringExact gives -1 when nothing matches, which would
        ' leave no kind selected.
        Using SettingUIRun.OnDialog(Of OutputString_UI.OutputDataEditForm)(Sub(edit)
                                                                              Dim kinds As ComboBox = SettingUIRun.Find(Of ComboBox)(edit, "cmbDataType")
                                                                              kinds.SelectedIndex = kinds.FindStringExact(kind)
                                                                              SettingUIRun.Find(Of TextBox)(edit, "txtDataValue").Text = value
                                                                              SettingUIRun.Find(Of TextBox)(edit, "txtTitle").Text = title
                                                                              SettingUIRun.Find(Of Button)(edit, "btnOK").PerformClick()
                                                                          End Sub)
            ' The list's selection is cleared and only its last row is selected before Insert.
            ' Items(Count - 1) needs at least one row to be present, since an index of -1 throws.
            Dim list As ListView = SettingUIRun.Find(Of ListView)(dlg, "lstOutputData")
            list.SelectedItems.Clear()
            list.Items(list.Items.Count - 1).Selected = True
            FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnInsert"))
        End Using
    End Sub

    ''' <summary>Sets the target, separator, a log file and two entries on the NormalForm; then button.</summary>
    Private Shared Sub SetOutput(ByVal dlg As Form, ByVal logFile As String, ByVal button As String)
        ' Index 1 of the target list is what the OK test later reads back as "Serial" under
        ' ioIdent.
        SettingUIRun.Find(Of ComboBox)(dlg, "cmbOutputTarget").SelectedIndex = 1
        SettingUIRun.Find(Of SoftKeyboard2)(dlg, "skbSeparator").TextString = ";"
        ' Clicking the check box turns logging on. The file name is then written straight onto the
        ' dialog component, so no file dialog is shown.
        FZPanDATests.Click(SettingUIRun.Find(Of CheckBox)(dlg, "chkLoggingSetting"))
        SettingUIRun.Find(Of FileDialog)(dlg, "dlgFileName").FileName = logFile
        ' The second tab page is selected before the entries are added, as a user would do to
        ' reach them.
        SettingUIRun.Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 1
        ' A Numeric entry is stored as "NUM,U0.N" and a Comment entry as "CMT,end"; the comment is
        ' given an empty title.
        InsertEntry(dlg, "Numeric", "U0.N", "count")
        InsertEntry(dlg, "Comment", "end", "")
        ' Column 4 holds the title. Finding "count" in row 0 shows that the first insert came
        ' first in the list.
        Assert.Equal("count", SettingUIRun.Find(Of ListView)(dlg, "lstOutputData").Items(0).SubItems(4).Text)
        ' The closing button is passed in, so the same steps serve both the OK test and the Cancel
        ' test.
        FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, button))
    End Sub

    <Fact>
    Public Sub OutputSettingsAndEntriesAreKeptAfterOk()
        ' The log path is built inside the folder that UseSampleData returns, and it must come
        ' back unchanged as fileName.
        Dim logFile As String = Path.Combine(UseSampleData(), "log.csv")
        ' With no mode given, Run passes "0" as the third argument, which opens the NormalForm.
        SettingUIRun.Run("OutputString_UI", UNIT, Sub(dlg) SetOutput(dlg, logFile, "btnOK"))
        Assert.Equal("Serial", FileValue(UNIT, "ioIdent"))
        Assert.Equal(";", FileValue(UNIT, "separator"))
        Assert.Equal(logFile, FileValue(UNIT, "fileName"))
        ' Entries are stored as "<code>,<value>" under output0, output1 and so on, in list order,
        ' with titles under title0 and onward.
        Assert.Equal("NUM,U0.N", FileValue(UNIT, "output0"))
        Assert.Equal("count", FileValue(UNIT, "title0"))
        Assert.Equal("CMT,end", FileValue(UNIT, "output1"))
    End Sub

    <Fact>
    Public Sub CancelLeavesTheOutputAsItWas()
        Dim logFile As String = Path.Combine(UseSampleData(), "log.csv")
        ' Cancel discards everything SetOutput did. The sample data's own values remain: ioIdent
        ' is "Ethernet" and there is no first entry.
        SettingUIRun.Run("OutputString_UI", UNIT, Sub(dlg) SetOutput(dlg, logFile, "btnCancel"))
        Assert.Equal("Ethernet", FileValue(UNIT, "ioIdent"))
        Assert.Equal("", FileValue(UNIT, "output0"))
    End Sub

    <Fact>
    Public Sub SettingFormEditsAStoredEntryAndTheOutputTarget()
        UseSampleData()
        ' The entry is saved before the program starts so that its loading shows it. Its STR code
        ' appears as "Text" in column 1.
        FZPlatform.DataStore.SetUnitValue(UNIT, "output0", "STR,OK")
        FZPlatform.DataStore.Save()
        SettingUIRun.Run("OutputString_UI", UNIT, Sub(dlg)
                                                      Dim list As ListView = SettingUIRun.Find(Of ListView)(dlg, "lstOutputData")
                                                      Assert.Equal("Text", list.Items(0).SubItems(1).Text)
                                                      ' Only row 0 is selected, so btnEdit opens the edit
                                                      ' form on the stored entry.
                                                      list.SelectedItems.Clear()
                                                      list.Items(0).Selected = True
                                                      ' Only the value is changed, so the kind stays and
                                                      ' the result is "STR,NG".
                                                      Using SettingUIRun.OnDialog(Of OutputString_UI.OutputDataEditForm)(Sub(edit)
                                                                                                                            SettingUIRun.Find(Of TextBox)(edit, "txtDataValue").Text = "NG"
                                                                                                                            SettingUIRun.Find(Of Button)(edit, "btnOK").PerformClick()
                                                                                                                        End Sub)
                                                          FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnEdit"))
                                                      End Using
                                                      ' The output-target form also opens modally, here
                                                      ' from BtnSettingOutput, so its wait is set up
                                                      ' before that click.
                                                      Using SettingUIRun.OnDialog(Of OutputString_UI.SettingOutputForm)(Sub(target)
                                                                                                                           SettingUIRun.Find(Of ComboBox)(target, "cmbOutputTarget").SelectedIndex = 1
                                                                                                                           ' OK_btn is given focus before it is clicked, as a
                                                                                                                           ' mouse press would do.
                                                                                                                           SettingUIRun.Find(Of Control)(target, "OK_btn").Select()
                                                                                                                           FZPanDATests.Click(SettingUIRun.Find(Of Control)(target, "OK_btn"))
                                                                                                                       End Sub)
                                                          FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "BtnSettingOutput"))
                                                      End Using
                                                      FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "Btn_Ok"))
                                                  End Sub, 1)
        Assert.Equal("STR,NG", FileValue(UNIT, "output0"))
        Assert.Equal("Serial", FileValue(UNIT, "ioIdent"))
    End Sub

    <Fact>
    Public Sub StoredOutputTargetIsShownAndKeptAfterOk()
        UseSampleData()
        ' The stored "Serial" must be shown by the combo box on load. It must also survive an OK
        ' with no changes, rather than being reset to the list's default.
        FZPlatform.DataStore.SetUnitValue(UNIT, "ioIdent", "Serial")
        FZPlatform.DataStore.Save()
        SettingUIRun.Run("OutputString_UI", UNIT, Sub(dlg)
                                                      Assert.Equal("Serial", SettingUIRun.Find(Of ComboBox)(dlg, "cmbOutputTarget").Text)
                                                      FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnOK"))
                                                  End Sub)
        Assert.Equal("Serial", FileValue(UNIT, "ioIdent"))
    End Sub

    <Fact>
    Public Sub CodePageSetInTheOutputSettingIsKept()
        UseSampleData()
        SettingUIRun.Run("OutputString_UI", UNIT, Sub(dlg)
                                                      Using SettingUIRun.OnDialog(Of OutputString_UI.SettingOutputForm)(Sub(target)
                                                                                                                           ' NumericBox holds an inner TextBox named
                                                                                                                           ' "textValue". TypeEnter sets its text and raises a
                                                                                                                           ' key down for Enter so the box takes the typed
                                                                                                                           ' value, which is stored as "65001".
                                                                                                                           SettingUIRun.TypeEnter(SettingUIRun.Find(Of TextBox)(SettingUIRun.Find(Of NumericBox)(target, "numCodePage"), "textValue"), "65001")
                                                                                                                           FZPanDATests.Click(SettingUIRun.Find(Of Control)(target, "OK_btn"))
                                                                                                                       End Sub)
                                                          FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "BtnSettingOutput"))
                                                      End Using
                                                      FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "Btn_Ok"))
                                                  End Sub, 1)
        Assert.Equal("65001", FileValue(UNIT, "codePage"))
    End Sub

End Class
