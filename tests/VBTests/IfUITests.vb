Imports FZPlatform
Imports FZ_CustomControl

''' <summary>039 IfUI: the If setting form in its setup dialog (If_UI.exe 3).</summary>
Public Class IfUITests

    ''' <summary>
    ''' Unit number used by every Run and FileValue call in this class; only the unit 0 check reads
    ''' another unit.
    ''' </summary>
    Private Const UNIT As Integer = 3

    ''' <summary>
    ''' Calc and Combo only shorten SettingUIRun.Find for the two control types these tests read
    ''' most.
    ''' </summary>
    Private Shared Function Calc(ByVal dlg As Form, ByVal name As String) As CalculationBox
        Return SettingUIRun.Find(Of CalculationBox)(dlg, name)
    End Function

    Private Shared Function Combo(ByVal dlg As Form, ByVal name As String) As ComboBox
        Return SettingUIRun.Find(Of ComboBox)(dlg, name)
    End Function

    <Fact>
    Public Sub SpecifyConditionSwitchesTheRowsAndIsKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("If_UI", UNIT, Sub(dlg)
                                            ' Unchecked, the condition rows are off; checking
                                            ' enables A0 and the logical-operation combo of row 1,
                                            ' while CalcBoxA1 stays off until AND or OR is picked.
                                            Assert.False(Calc(dlg, "CalcBoxA0").Enabled)
                                            SettingUIRun.Find(Of CheckBox)(dlg, "chkSpecifyCondition").Checked = True
                                            Assert.True(Calc(dlg, "CalcBoxA0").Enabled)
                                            Assert.True(Combo(dlg, "cmbLogicalOperation1").Enabled)
                                            Assert.False(Calc(dlg, "CalcBoxA1").Enabled)
                                            SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                        End Sub)
        ' The checkbox is stored as "1" under this unit.
        Assert.Equal("1", FileValue(UNIT, "specifyCondition"))
        ' The designer's check runs before the unit number is known: unit 0 stays as it was.
        Assert.Null(FileValue(0, "specifyCondition"))
    End Sub

    <Fact>
    Public Sub FirstComparisonIsKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("If_UI", UNIT, Sub(dlg)
                                            SettingUIRun.Find(Of CheckBox)(dlg, "chkSpecifyCondition").Checked = True
                                            ' Each field maps to a key with its row index as
                                            ' suffix: CalcBoxA0 to expressionA0, CalcBoxB0 to
                                            ' expressionB0, cmbCondition0 to conditionType0, all
                                            ' stored as text.
                                            Calc(dlg, "CalcBoxA0").CalculateStr = "U0.X"
                                            Calc(dlg, "CalcBoxB0").CalculateStr = "100"
                                            Combo(dlg, "cmbCondition0").SelectedIndex = 4
                                            SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                        End Sub)
        Assert.Equal("U0.X", FileValue(UNIT, "expressionA0"))
        Assert.Equal("100", FileValue(UNIT, "expressionB0"))
        Assert.Equal("4", FileValue(UNIT, "conditionType0"))
    End Sub

    <Fact>
    Public Sub AndOrOpensTheSecondComparisonWhichIsKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("If_UI", UNIT, Sub(dlg)
                                            SettingUIRun.Find(Of CheckBox)(dlg, "chkSpecifyCondition").Checked = True
                                            ' The combo holds exactly None, AND, OR in that order,
                                            ' so index 2 picks OR, which enables the second row.
                                            Assert.Equal(New Object() {"None", "AND", "OR"}, Combo(dlg, "cmbLogicalOperation1").Items.Cast(Of Object)().ToArray())
                                            Combo(dlg, "cmbLogicalOperation1").SelectedIndex = 2
                                            Assert.True(Calc(dlg, "CalcBoxA1").Enabled)
                                            Calc(dlg, "CalcBoxA1").CalculateStr = "U0.Y"
                                            Calc(dlg, "CalcBoxB1").CalculateStr = "5"
                                            Combo(dlg, "cmbCondition1").SelectedIndex = 5
                                            SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                        End Sub)
        ' Row 1 values are stored under keys ending in 1; the combo indexes 2 and 5 come back as
        ' "2" and "5".
        Assert.Equal("2", FileValue(UNIT, "logicalOperation1"))
        Assert.Equal("U0.Y", FileValue(UNIT, "expressionA1"))
        Assert.Equal("5", FileValue(UNIT, "expressionB1"))
        Assert.Equal("5", FileValue(UNIT, "conditionType1"))
    End Sub

    <Fact>
    Public Sub CancelLeavesTheUnitAsItWas()
        UseSampleData()
        SettingUIRun.Run("If_UI", UNIT, Sub(dlg)
                                            SettingUIRun.Find(Of CheckBox)(dlg, "chkSpecifyCondition").Checked = True
                                            Calc(dlg, "CalcBoxA0").CalculateStr = "U0.X"
                                            ' Cancel discards the checked box and the A0 text: the
                                            ' sample data's "0" and empty expression remain.
                                            SettingUIRun.Find(Of Button)(dlg, "btnCancel").PerformClick()
                                        End Sub)
        Assert.Equal("0", FileValue(UNIT, "specifyCondition"))
        Assert.Equal("", FileValue(UNIT, "expressionA0"))
    End Sub

    <Fact>
    Public Sub StoredSettingIsShownAndIndexesOutOfRangeAreResetToZero()
        UseSampleData()
        ' Each pair is a key and a value written straight into the store before the dialog opens;
        ' "2" is expected to be shown as is, while "-1" and "6" are expected to be reset.
        For Each kv As String() In {({"specifyCondition", "1"}), ({"expressionA0", "U1.Z"}), ({"conditionType0", "2"}),
                                    ({"logicalOperation1", "-1"}), ({"conditionType1", "6"})}
            DataStore.SetUnitValue(UNIT, kv(0), kv(1))
        Next
        DataStore.Save()
        SettingUIRun.Run("If_UI", UNIT, Sub(dlg)
                                            Assert.True(SettingUIRun.Find(Of CheckBox)(dlg, "chkSpecifyCondition").Checked)
                                            Assert.Equal("U1.Z", Calc(dlg, "CalcBoxA0").CalculateStr)
                                            Assert.Equal(2, Combo(dlg, "cmbCondition0").SelectedIndex)
                                            ' Out-of-range indexes show as 0, and with the logical
                                            ' operation back at None, CalcBoxA1 stays disabled.
                                            Assert.Equal(0, Combo(dlg, "cmbLogicalOperation1").SelectedIndex)
                                            Assert.Equal(0, Combo(dlg, "cmbCondition1").SelectedIndex)
                                            Assert.False(Calc(dlg, "CalcBoxA1").Enabled)
                                            ' The reset reaches DataStore while the dialog is
                                            ' still open and before any OK: both keys already read
                                            ' "0".
                                            Assert.Equal("0", DataStore.GetUnitValue(UNIT, "logicalOperation1"))
                                            Assert.Equal("0", DataStore.GetUnitValue(UNIT, "conditionType1"))
                                            ' Close ends the dialog without OK or Cancel, since
                                            ' everything checked was already asserted inside it.
                                            dlg.Close()
                                        End Sub)
    End Sub

End Class
