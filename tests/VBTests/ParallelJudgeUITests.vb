Imports FZPlatform
Imports FZ_CustomControl

''' <summary>081 ParallelJudgeUI: the judgement expressions of unit 31 (ParallelJudge_UI.exe 31).</summary>
Public Class ParallelJudgeUITests

    ''' <summary>
    ''' Unit 31 is used both to run ParallelJudge_UI and to read its stored values.
    ''' </summary>
    Private Const UNIT As Integer = 31

    <Fact>
    Public Sub ExpressionCommentFlagAndPolarityAreKeptAfterOk()
        UseSampleData()
        ' Saved before start. Once row 2 is selected, lblCulcResult shows this value to four
        ' decimals: 1.23456 becomes "1.2346".
        DataStore.SetUnitValue(UNIT, "resultNowData2", "1.23456")
        DataStore.Save()
        SettingUIRun.Run("ParallelJudge_UI", UNIT, Sub(dlg)
                                                       Dim list As CalculationList = SettingUIRun.Find(Of CalculationList)(dlg, "calclist")
                                                       ' Row 2 is selected, so the expression, limits and
                                                       ' comment flag below are stored under keys ending in
                                                       ' 2.
                                                       list.SelectedIndex = 2
                                                       Assert.Equal("1.2346", SettingUIRun.Find(Of LabelEx)(dlg, "lblCulcResult").Text)
                                                       ' The expression box and limit box are found inside
                                                       ' the list control; they edit the selected row.
                                                       SettingUIRun.Find(Of CalculationBox)(list, "calcBox").CalculateStr = "U0.X>0"
                                                       Dim limits As LimitBox = SettingUIRun.Find(Of LimitBox)(list, "limitJudge")
                                                       limits.LowValue = -1.5
                                                       limits.UppValue = 20
                                                       SettingUIRun.Find(Of CheckBoxEx)(dlg, "chkShowComment").CheckState = CheckState.Checked
                                                       Dim polarity As ComboBoxEx = SettingUIRun.Find(Of ComboBoxEx)(dlg, "cmbPolarity")
                                                       ' The polarity choice stays disabled until the unit
                                                       ' radio button is checked.
                                                       Assert.False(polarity.Enabled)
                                                       SettingUIRun.Find(Of RadioButtonEx)(dlg, "rdounit").Checked = True
                                                       Assert.True(polarity.Enabled)
                                                       polarity.SelectedIndex = 1
                                                       FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnOK"))
                                                   End Sub)
        Assert.Equal("U0.X>0", FileValue(UNIT, "setupData2"))
        Assert.Equal("-1.5", FileValue(UNIT, "lowerCalc2"))
        Assert.Equal("20", FileValue(UNIT, "upperCalc2"))
        ' The comment flag lands only on the selected row: commentView2 becomes "1" while
        ' commentView0 stays "0".
        Assert.Equal("1", FileValue(UNIT, "commentView2"))
        Assert.Equal("0", FileValue(UNIT, "commentView0"))
        Assert.Equal("1", FileValue(UNIT, "outputPolaritySetting"))
        Assert.Equal("1", FileValue(UNIT, "outputPolarity"))
    End Sub

    <Fact>
    Public Sub CommentFlagIsKeptWhenTheListSelectionWasCleared()
        UseSampleData()
        SettingUIRun.Run("ParallelJudge_UI", UNIT, Sub(dlg)
                                                       Dim list As CalculationList = SettingUIRun.Find(Of CalculationList)(dlg, "calclist")
                                                       Dim rows As ListView = SettingUIRun.Find(Of ListView)(list, "listCalcucate")
                                                       ' The click goes to the bottom-right corner of the
                                                       ' list's inner rows area, 5 pixels in from each
                                                       ' edge. The assert confirms that no row is left
                                                       ' selected.
                                                       SettingUIRun.ClickBelowTheRows(rows)
                                                       Assert.Equal(0, rows.SelectedIndices.Count)
                                                       FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "chkShowComment"))
                                                       FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnOK"))
                                                   End Sub)
        ' With no row selected, toggling the comment flag is still stored, under commentView0.
        Assert.Equal("1", FileValue(UNIT, "commentView0"))
    End Sub

End Class
