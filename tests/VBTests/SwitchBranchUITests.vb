Imports FZPlatform
Imports FZ_CustomControl

''' <summary>069 SwitchBranchUI: the switch branch of unit 27 (SwitchBranch_UI.exe 27).</summary>
Public Class SwitchBranchUITests

    ''' <summary>
    ''' Unit 27 opens the window, and all stored keys checked below belong to it.
    ''' </summary>
    Private Const UNIT As Integer = 27

    ''' <summary>
    ''' The list name is spelled lstCondotion as on the form; both Focused and Selected are set so
    ''' the detail controls edit that row.
    ''' </summary>
    Private Shared Sub SelectRow(ByVal dlg As Form, ByVal row As Integer)
        Dim list As ListView = SettingUIRun.Find(Of ListView)(dlg, "lstCondotion")
        list.Items(row).Focused = True
        list.Items(row).Selected = True
    End Sub

    <Fact>
    Public Sub FormShowsTheStoredRowsWithADisabledDestinationAndTheJudgement()
        UseSampleData()
        ' Row 0 values are written with suffix 0 and saved before the window opens, so the window
        ' must show them in row 0.
        DataStore.SetUnitValue(UNIT, "expression0", "3")
        DataStore.SetUnitValue(UNIT, "unitBranchOK0", "2")
        DataStore.SetUnitValue(UNIT, "checkFlag0", "1")
        DataStore.Save()
        SettingUIRun.Run("SwitchBranch_UI", UNIT, Sub(dlg)
                                                      Dim row As ListViewItem = SettingUIRun.Find(Of ListView)(dlg, "lstCondotion").Items(0)
                                                      Assert.Equal("3", row.SubItems(1).Text)
                                                      ' The row's destination column and the YES combo are
                                                      ' expected to show the same text, star included.
                                                      Assert.Equal("*2.Circular Scan Edge Position", row.SubItems(2).Text)
                                                      Assert.True(row.Checked)
                                                      Assert.Equal("*2.Circular Scan Edge Position", SettingUIRun.Find(Of ComboBoxEx)(dlg, "cmbBranchYES").Text)
                                                      ' NG is checked when the stored judgement is 0; the
                                                      ' next test shows that OK stores 1.
                                                      Assert.True(SettingUIRun.Find(Of RadioButtonEx)(dlg, "rdoNG").Checked)
                                                  End Sub)
        Assert.Equal("0", FileValue(UNIT, "unitJudgeDefault"))
    End Sub

    <Fact>
    Public Sub RowEditsAndJudgementAreKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("SwitchBranch_UI", UNIT, Sub(dlg)
                                                      SelectRow(dlg, 1)
                                                      ' The data number box of the selected row is stored
                                                      ' under expression1, not under a data number key.
                                                      SettingUIRun.Find(Of ValueSetControl)(dlg, "valDataNo").Value = 7
                                                      Dim combo As ComboBoxEx = SettingUIRun.Find(Of ComboBoxEx)(dlg, "cmbBranchYES")
                                                      ' FindStringExact returns the index of the item
                                                      ' whose text matches exactly, or -1 when none does.
                                                      combo.SelectedIndex = combo.FindStringExact("30.Control Flow Plc Link Command")
                                                      SettingUIRun.Find(Of SoftKeyboard)(dlg, "sftComment").TextString = "second"
                                                      ' Ticking the row's check box is what stores
                                                      ' checkFlag1 as 1.
                                                      SettingUIRun.Find(Of ListView)(dlg, "lstCondotion").Items(1).Checked = True
                                                      SettingUIRun.Find(Of RadioButtonEx)(dlg, "rdoOK").Checked = True
                                                      FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnOK"))
                                                  End Sub)
        Assert.Equal("7", FileValue(UNIT, "expression1"))
        Assert.Equal("30", FileValue(UNIT, "unitBranchOK1"))
        Assert.Equal("second", FileValue(UNIT, "comment1"))
        Assert.Equal("1", FileValue(UNIT, "checkFlag1"))
        Assert.Equal("1", FileValue(UNIT, "unitJudgeDefault"))
    End Sub

    <Fact>
    Public Sub DestinationBeforeTheUnitIsAskedAndNoLeavesTheEnd()
        UseSampleData()
        SettingUIRun.Run("SwitchBranch_UI", UNIT, Sub(dlg)
                                                      Dim combo As ComboBoxEx = SettingUIRun.Find(Of ComboBoxEx)(dlg, "cmbBranchNO")
                                                      ' The waiter answers the next MessageDialog by
                                                      ' clicking No; it is created before the selection so
                                                      ' that the dialog raised by the change is caught,
                                                      ' and Shown confirms one appeared.
                                                      Using waiter As SettingUIRun.DialogWaiter = SettingUIRun.OnDialog(Of MessageDialog)(Sub(msg) SettingUIRun.Find(Of Button)(msg, "btnNo").PerformClick())
                                                          ' Unit 3 comes before this unit 27, and picking it
                                                          ' is expected to raise the question.
                                                          combo.SelectedIndex = combo.FindStringExact("3.If")
                                                          Assert.True(waiter.Shown)
                                                      End Using
                                                      ' Answering No puts the combo back to index 0
                                                      ' instead of keeping unit 3.
                                                      Assert.Equal(0, combo.SelectedIndex)
                                                      ' Unit 40 follows 27, so no question is expected and
                                                      ' the choice is saved as jumpUnitNoDefault 40.
                                                      combo.SelectedIndex = combo.FindStringExact("40.Setting Bright")
                                                      FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnOK"))
                                                  End Sub)
        Assert.Equal("40", FileValue(UNIT, "jumpUnitNoDefault"))
    End Sub

    <Fact>
    Public Sub EqualValuesOfCheckedRowsAreAskedAndNoKeepsTheWindowOpen()
        UseSampleData()
        SettingUIRun.Run("SwitchBranch_UI", UNIT, Sub(dlg)
                                                      Dim list As ListView = SettingUIRun.Find(Of ListView)(dlg, "lstCondotion")
                                                      ' Checking rows 0 and 1, whose sample values are
                                                      ' equal, makes OK ask for confirmation.
                                                      list.Items(0).Checked = True
                                                      list.Items(1).Checked = True
                                                      Using waiter As SettingUIRun.DialogWaiter = SettingUIRun.OnDialog(Of MessageDialog)(Sub(msg) SettingUIRun.Find(Of Button)(msg, "btnNo").PerformClick())
                                                          FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnOK"))
                                                          Assert.True(waiter.Shown)
                                                      End Using
                                                      ' After No the window is still visible, so OK did
                                                      ' not close it.
                                                      Assert.True(dlg.Visible)
                                                  End Sub)
        ' Nothing was saved: checkFlag0 stays 0 even though row 0 was ticked in the window.
        Assert.Equal("0", FileValue(UNIT, "checkFlag0"))
    End Sub

End Class
