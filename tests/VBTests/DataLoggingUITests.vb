Imports FZPlatform
Imports FZ_CustomControl

''' <summary>025 DataLoggingUI: the data logging window of unit 19 (DataLogging_UI.exe 19).</summary>
Public Class DataLoggingUITests

    ''' <summary>
    ''' The window is started with unit 19, and every stored value checked below belongs to unit 19.
    ''' </summary>
    Private Const UNIT As Integer = 19

    ''' <summary>
    ''' Shortens SettingUIRun.Find for the many lookups below and adds nothing but the call.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal dlg As Control, ByVal name As String) As T
        Return SettingUIRun.Find(Of T)(dlg, name)
    End Function

    <Fact>
    Public Sub ExpressionsWithTheirCommentFlagAreKeptAfterOk()
        UseSampleData()
        ' resultNowData2 is stored before the window starts. The test expects it on lblCulcResult
        ' when row 2 is selected, shown with four decimals: 1.5 becomes "1.5000".
        DataStore.SetUnitValue(UNIT, "resultNowData2", "1.5")
        ' Save runs before Run so that the window starts with the changed value.
        DataStore.Save()
        SettingUIRun.Run("DataLogging_UI", UNIT, Sub(dlg)
                                                     Dim list As CalculationList = Find(Of CalculationList)(dlg, "calclist")
                                                     ' A comment typed on row 0, the row picked when the window opens.
                                                     SettingUIRun.TypeEnter(Find(Of TextBox)(Find(Of Control)(list, "txtComment"), "textValue"), "first")
                                                     list.SelectedIndex = 2
                                                     Assert.Equal("1.5000", Find(Of Control)(dlg, "lblCulcResult").Text)
                                                     Find(Of CalculationBox)(list, "calcBox").CalculateStr = "U0.X"
                                                     ' The comment flag is set on row 2 before Copy, so
                                                     ' the copied entry carries both the expression and
                                                     ' the flag.
                                                     FZPanDATests.Click(Find(Of Control)(dlg, "chkShowComment"))
                                                     FZPanDATests.Click(Find(Of Control)(list, "btnCopy"))
                                                     list.SelectedIndex = 3
                                                     ' chkShowComment follows the selected row, and row 3
                                                     ' has no flag yet, so it reads unchecked until Paste
                                                     ' fills the row.
                                                     Assert.False(Find(Of CheckBox)(dlg, "chkShowComment").Checked)
                                                     FZPanDATests.Click(Find(Of Control)(list, "btnPaste"))
                                                     FZPanDATests.Click(Find(Of Control)(dlg, "btnOK"))
                                                 End Sub)
        ' Row 0 keeps only the typed comment. Rows 2 and 3 both hold U0.X with commentView "1",
        ' row 3 through the paste.
        Assert.Equal({"first", "U0.X", "1", "U0.X", "1"}, {"comment0", "setupData2", "commentView2", "setupData3", "commentView3"}.Select(Function(n) FileValue(UNIT, n)).ToArray())
    End Sub

    <Fact>
    Public Sub OutputFormatAndDestinationAreKeptAfterOkAndNotAfterCancel()
        UseSampleData()
        ' integerDigit 15 is stored first, and the test expects the window to open with index 9 of
        ' cmbInteger selected.
        DataStore.SetUnitValue(UNIT, "integerDigit", "15")
        DataStore.Save()
        SettingUIRun.Run("DataLogging_UI", UNIT, Sub(dlg)
                                                     ' The format and destination controls are used after
                                                     ' tcNormal is switched to its second tab.
                                                     Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 1
                                                     Assert.Equal(9, Find(Of ComboBox)(dlg, "cmbInteger").SelectedIndex)
                                                     Find(Of ComboBox)(dlg, "cmbInteger").SelectedIndex = 7
                                                     Find(Of ComboBox)(dlg, "cmbField").SelectedIndex = 2
                                                     Find(Of RadioButton)(dlg, "rdoeight").Checked = True
                                                     ' skbSubFolderName stays disabled until
                                                     ' chkDestinationSetting is clicked, so the sub
                                                     ' folder name can be typed only after that click.
                                                     Assert.False(Find(Of Control)(dlg, "skbSubFolderName").Enabled)
                                                     FZPanDATests.Click(Find(Of Control)(dlg, "chkDestinationSetting"))
                                                     Assert.True(Find(Of Control)(dlg, "skbSubFolderName").Enabled)
                                                     Find(Of SoftKeyboard)(dlg, "skbSubFolderName").TextString = "line1"
                                                     Find(Of SoftKeyboard)(dlg, "txtOutPutData").TextString = "result"
                                                     FZPanDATests.Click(Find(Of Control)(dlg, "btnOK"))
                                                 End Sub)
        ' One key list serves both checks. Index 7 of cmbInteger is expected to store "8",
        ' cmbField index 2 stores "2", rdoeight stores minusNum "1", and the destination flag
        ' stores "1", followed by the two typed names.
        Dim names() As String = {"integerDigit", "fieldSeparator", "minusNum", "destinationSet", "saveDirectory", "fileName"}
        Assert.Equal({"8", "2", "1", "1", "line1", "result"}, names.Select(Function(n) FileValue(UNIT, n)).ToArray())
        ' The second run changes the separator and the file name and then cancels. The same six
        ' values must come back unchanged.
        SettingUIRun.Run("DataLogging_UI", UNIT, Sub(dlg)
                                                     Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 1
                                                     Find(Of ComboBox)(dlg, "cmbField").SelectedIndex = 0
                                                     Find(Of SoftKeyboard)(dlg, "txtOutPutData").TextString = "other"
                                                     FZPanDATests.Click(Find(Of Control)(dlg, "btnCancel"))
                                                 End Sub)
        Assert.Equal({"8", "2", "1", "1", "line1", "result"}, names.Select(Function(n) FileValue(UNIT, n)).ToArray())
    End Sub

    <Fact>
    Public Sub AnEmptyFileNameIsRefusedOnOk()
        UseSampleData()
        SettingUIRun.Run("DataLogging_UI", UNIT, Sub(dlg)
                                                     Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 1
                                                     ' The name is deleted in the box, and OK is clicked without Enter.
                                                     Dim typed As TextBox = Find(Of TextBox)(Find(Of Control)(dlg, "txtOutPutData"), "textValue")
                                                     ' The inner textValue box is emptied directly and OK
                                                     ' is clicked with no Enter, so the empty-name check
                                                     ' must also catch text that was never committed.
                                                     typed.Focus()
                                                     typed.Text = ""
                                                     Dim warned As Boolean = False
                                                     ' The waiter reads the MessageDialog raised by OK
                                                     ' and closes it so that the click returns. warned is
                                                     ' True only for the exact text "Enter the file
                                                     ' name.".
                                                     Using message = SettingUIRun.OnDialog(Of MessageDialog)(Sub(m)
                                                                                                                 warned = m.Controls.Find("lblMessage", True)(0).Text = "Enter the file name."
                                                                                                                 m.Close()
                                                                                                             End Sub)
                                                         SettingUIRun.MouseClick(Find(Of Control)(dlg, "btnOK"))
                                                     End Using
                                                     Assert.True(warned)
                                                     ' The window must still be visible after the
                                                     ' warning, which shows that OK did not close it.
                                                     Assert.True(dlg.Visible)
                                                 End Sub)
        ' SetupOK stays False and fileName keeps the sample's "log", so nothing was written.
        Assert.False(ProcItemForm.Initialize.SetupOK)
        Assert.Equal("log", FileValue(UNIT, "fileName"))
    End Sub

End Class
