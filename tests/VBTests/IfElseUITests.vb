Imports FZPlatform
Imports FZ_CustomControl

''' <summary>073 IfElseUI: the If/Else condition window of unit 24 (IfElse_UI.exe 24).</summary>
Public Class IfElseUITests

    Private Const UNIT As Integer = 24

    <Fact>
    Public Sub ConditionIsKeptAfterOkAndNotAfterCancel()
        UseSampleData()
        SettingUIRun.Run("IfElse_UI", UNIT, Sub(dlg)
                                                ' With the condition not yet specified, the first
                                                ' expression box starts disabled; clicking
                                                ' chkSpecifyCondition opens the condition rows for
                                                ' editing.
                                                Assert.False(SettingUIRun.Find(Of CalculationBox)(dlg, "CalcBoxA0").Enabled)
                                                FZPanDATests.Click(dlg.Controls.Find("chkSpecifyCondition", True)(0))
                                                SettingUIRun.Find(Of CalculationBox)(dlg, "CalcBoxA0").CalculateStr = "U0.X"
                                                SettingUIRun.Find(Of ComboBox)(dlg, "cmbCondition0").SelectedIndex = 4
                                                ' Row 1 stays disabled until a logical operation is
                                                ' chosen; picking index 2 enables CalcBoxA1, as the
                                                ' next Assert checks.
                                                Assert.False(SettingUIRun.Find(Of CalculationBox)(dlg, "CalcBoxA1").Enabled)
                                                SettingUIRun.Find(Of ComboBox)(dlg, "cmbLogicalOperation1").SelectedIndex = 2
                                                Assert.True(SettingUIRun.Find(Of CalculationBox)(dlg, "CalcBoxA1").Enabled)
                                                SettingUIRun.Find(Of CalculationBox)(dlg, "CalcBoxB1").CalculateStr = "5"
                                                FZPanDATests.Click(dlg.Controls.Find("btnOK", True)(0))
                                            End Sub)
        ' After OK each edit is stored as text: the checkbox as "1", the combo indexes 4 and 2 as
        ' "4" and "2", and the expressions verbatim.
        Assert.Equal("1", FileValue(UNIT, "specifyCondition"))
        Assert.Equal("U0.X", FileValue(UNIT, "expressionA0"))
        Assert.Equal("4", FileValue(UNIT, "conditionType0"))
        Assert.Equal("2", FileValue(UNIT, "logicalOperation1"))
        Assert.Equal("5", FileValue(UNIT, "expressionB1"))
        ' A second run on the stored result clicks the checkbox again and changes A0 to "U1.Y",
        ' then cancels; the file still holding "1" and "U0.X" shows Cancel wrote nothing.
        SettingUIRun.Run("IfElse_UI", UNIT, Sub(dlg)
                                                FZPanDATests.Click(dlg.Controls.Find("chkSpecifyCondition", True)(0))
                                                SettingUIRun.Find(Of CalculationBox)(dlg, "CalcBoxA0").CalculateStr = "U1.Y"
                                                FZPanDATests.Click(dlg.Controls.Find("btnCancel", True)(0))
                                            End Sub)
        Assert.Equal("1", FileValue(UNIT, "specifyCondition"))
        Assert.Equal("U0.X", FileValue(UNIT, "expressionA0"))
    End Sub

    <Fact>
    Public Sub StoredIndexesOutOfRangeAreResetToZero()
        UseSampleData()
        ' "9" and "-1" lie outside what the two combos accept; both are written and saved before
        ' Run opens the dialog.
        DataStore.SetUnitValue(UNIT, "conditionType0", "9")
        DataStore.SetUnitValue(UNIT, "logicalOperation1", "-1")
        DataStore.Save()
        SettingUIRun.Run("IfElse_UI", UNIT, Sub(dlg)
                                                ' Both combos open at index 0 instead of the stored
                                                ' 9 and -1, and OK then writes "0" back for each,
                                                ' replacing the bad values in the file.
                                                Assert.Equal(0, SettingUIRun.Find(Of ComboBox)(dlg, "cmbCondition0").SelectedIndex)
                                                Assert.Equal(0, SettingUIRun.Find(Of ComboBox)(dlg, "cmbLogicalOperation1").SelectedIndex)
                                                FZPanDATests.Click(dlg.Controls.Find("btnOK", True)(0))
                                            End Sub)
        Assert.Equal("0", FileValue(UNIT, "conditionType0"))
        Assert.Equal("0", FileValue(UNIT, "logicalOperation1"))
    End Sub

End Class
