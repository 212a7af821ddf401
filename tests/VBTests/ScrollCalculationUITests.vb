Imports FZPlatform
Imports FZ_CustomControl

''' <summary>112 ScrollCalculationUI: the move calculation of unit 63 (ScrollCalculation_UI.exe 63).</summary>
Public Class ScrollCalculationUITests

    ''' <summary>
    ''' Unit 63 is the unit whose settings the dialog edits, so every Run and FileValue call in this
    ''' class reads and writes it.
    ''' </summary>
    Private Const UNIT As Integer = 63

    <Fact>
    Public Sub StoredReferenceUnitStaysChosenAndTheCalculationIsKeptAfterOk()
        ' Each test starts on a fresh copy of the sample data, so the SetUnitValue edits below
        ' never carry over into another test.
        UseSampleData()
        ' Unit 65 gets an item ident and a title so that it appears as a choice in the
        ' reference-unit list beside unit 59 from the sample data. The expected entry "65.Robot
        ' data" differs in case from the stored title, so the list does not show the title
        ' verbatim.
        DataStore.SetUnitValue(65, DataStore.KEY_ITEM_IDENT, "RobotData")
        DataStore.SetUnitValue(65, DataStore.KEY_UNIT_TITLE, "Robot Data")
        ' Storing 65 as the chosen unit lets the test check two things: the combo starts on it,
        ' and OK writes it back unchanged.
        DataStore.SetUnitValue(UNIT, "unitNo", "65")
        ' Save has to come before Run, because the dialog reads the data file when it opens.
        DataStore.Save()
        SettingUIRun.Run("ScrollCalculation_UI", UNIT, Sub(dlg)
                                                           Dim units As ComboBoxEx = SettingUIRun.Find(Of ComboBoxEx)(dlg, "cmbUnitNo")
                                                           ' The list holds "number.title" entries in ascending
                                                           ' unit order: 59 from the sample data and 65 added
                                                           ' above.
                                                           Assert.Equal(New String() {"59.Stage data", "65.Robot data"}, units.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray())
                                                           Assert.Equal("65.Robot data", units.Text)
                                                           Assert.Equal("Current scene", SettingUIRun.Find(Of ComboBoxEx)(dlg, "cmbSceneNo").Text)
                                                           ' The second tab holds the standard-position boxes,
                                                           ' so it is selected before one of them is looked up
                                                           ' by visibility.
                                                           SettingUIRun.Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 1
                                                           ' Only one of the two X boxes is visible at a time.
                                                           ' The expression goes into whichever one shows, so
                                                           ' the test does not depend on which layout the form
                                                           ' chose.
                                                           Dim boxes As CalculationBox() = {SettingUIRun.Find(Of CalculationBox)(dlg, "calStandardPosX"), SettingUIRun.Find(Of CalculationBox)(dlg, "calStandardPosX2")}
                                                           boxes.First(Function(b) b.Visible).CalculateStr = "U10.X"
                                                           SettingUIRun.Find(Of RadioButtonEx)(dlg, "rdbOpp").Checked = True
                                                           ' After Run returns, the values are read back from
                                                           ' the file, which shows that OK saved them. With
                                                           ' rdbOpp checked, outputType is expected to be
                                                           ' stored as "0".
                                                           FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnOK"))
                                                       End Sub)
        Assert.Equal("65", FileValue(UNIT, "unitNo"))
        Assert.Equal("U10.X", FileValue(UNIT, "expStdX"))
        Assert.Equal("0", FileValue(UNIT, "outputType"))
    End Sub

    <Fact>
    Public Sub WithoutAMachineTheMovesShowInTheXYThetaGroup()
        UseSampleData()
        ' Giving unit 59 a different ident takes it out of the reference choices, so the combo
        ' falls back to "None".
        DataStore.SetUnitValue(59, DataStore.KEY_ITEM_IDENT, "Other")
        DataStore.SetUnitValue(UNIT, "moveX", "2.5")
        DataStore.SetUnitValue(UNIT, "moveY", "-1")
        DataStore.Save()
        SettingUIRun.Run("ScrollCalculation_UI", UNIT, Sub(dlg)
                                                           Assert.Equal("None", SettingUIRun.Find(Of ComboBoxEx)(dlg, "cmbUnitNo").Text)
                                                           SettingUIRun.Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 2
                                                           ' Moves are shown with four decimals, so 2.5 becomes
                                                           ' "2.5000" and -1 becomes "-1.0000".
                                                           Assert.Equal("2.5000", SettingUIRun.Find(Of LabelEx)(dlg, "lblMovingX3").Text)
                                                           Assert.Equal("-1.0000", SettingUIRun.Find(Of LabelEx)(dlg, "lblMovingY3").Text)
                                                       End Sub)
    End Sub

    <Fact>
    Public Sub AfterAYOnlyStageAnotherSceneShowsTheXInputOfTheXYThetaGroupAgain()
        UseSampleData()
        ' With these two values and unit 59 chosen, the X move input on the third tab is hidden.
        DataStore.SetUnitValue(UNIT, "machineType", "5")
        DataStore.SetUnitValue(UNIT, "moveAxis", "1")
        DataStore.Save()
        SettingUIRun.Run("ScrollCalculation_UI", UNIT, Sub(dlg)
                                                           Dim tabs As TabControl = SettingUIRun.Find(Of TabControl)(dlg, "tcNormal")
                                                           Dim moveX As Control = SettingUIRun.Find(Of Control)(dlg, "lmtXYTMoveX")
                                                           Dim moveY As Control = SettingUIRun.Find(Of Control)(dlg, "lmtXYTMoveY")
                                                           Assert.Equal("59.Stage data", SettingUIRun.Find(Of ComboBoxEx)(dlg, "cmbUnitNo").Text)
                                                           tabs.SelectedIndex = 2
                                                           Assert.False(moveX.Visible)
                                                           ' When X is hidden, the Y input moves up to top 44,
                                                           ' which is the slot X takes when it is visible.
                                                           Assert.Equal(44, moveY.Top)
                                                           tabs.SelectedIndex = 0
                                                           ' The third scene entry has no reference unit chosen
                                                           ' ("None"). This switches the layout back to the
                                                           ' full X/Y set.
                                                           SettingUIRun.Find(Of ComboBoxEx)(dlg, "cmbSceneNo").SelectedIndex = 2
                                                           Assert.Equal("None", SettingUIRun.Find(Of ComboBoxEx)(dlg, "cmbUnitNo").Text)
                                                           tabs.SelectedIndex = 2
                                                           ' The layout is restored after the scene change: X
                                                           ' is back at 44 and Y back at 87. This shows that
                                                           ' the earlier hiding does not stick.
                                                           Assert.True(moveX.Visible)
                                                           Assert.Equal(44, moveX.Top)
                                                           Assert.True(moveY.Visible)
                                                           Assert.Equal(87, moveY.Top)
                                                       End Sub)
    End Sub

End Class
