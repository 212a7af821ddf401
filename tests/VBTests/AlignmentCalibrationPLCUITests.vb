Imports FZPlatform
Imports FZ_CustomControl

''' <summary>053 AlignmentCalibrationPLCUI: the calibration window of unit 61 (AlignmentCalibrationPLC_UI.exe 61); unit 59 is a stage.</summary>
Public Class AlignmentCalibrationPLCUITests

    Private Const UNIT As Integer = 61

    Private Shared Function Find(Of T As Control)(ByVal dlg As Form, ByVal name As String) As T
        Return SettingUIRun.Find(Of T)(dlg, name)
    End Function

    ''' <summary>Selects the row alone, as a click on it does.</summary>
    Private Shared Sub SelectRow(ByVal list As ListView, ByVal index As Integer)
        list.SelectedItems.Clear()
        list.Items(index).Focused = True
        list.Items(index).Selected = True
    End Sub

    ''' <summary>
    ''' One run edits four tabs of the calibration window and presses OK; a second run changes the
    ''' parameter count and the mode, then presses Cancel. Every listed value must then still be
    ''' what the first OK saved.
    ''' </summary>
    <Fact>
    Public Sub TargetsSamplingAndCalibrationTypeAreKeptAfterOkAndNotAfterCancel()
        UseSampleData()
        SettingUIRun.Run("AlignmentCalibrationPLC_UI", UNIT, Sub(dlg)
                                                                 ' Scene index 1 is expected to be saved as sceneNo
                                                                 ' "0". The reference unit combo is expected to show
                                                                 ' stage 59 in the form "59.Stage data".
                                                                 Find(Of ComboBox)(dlg, "cmbSceneNo").SelectedIndex = 1
                                                                 Assert.Equal("59.Stage data", Find(Of ComboBox)(dlg, "cmbUnitNo").Text)
                                                                 Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 1
                                                                 Dim list As ListView = Find(Of ListView)(dlg, "listPosXY")
                                                                 ' Checking row 2 is expected to save exeFlag2 as 1.
                                                                 ' Selecting that row enables calPosX. The 2 that
                                                                 ' ends exeFlag2, expCameraX2 and upperJudgeSampling2
                                                                 ' is this row's index.
                                                                 list.Items(2).Checked = True
                                                                 SelectRow(list, 2)
                                                                 Assert.True(Find(Of CalculationBox)(dlg, "calPosX").Enabled)
                                                                 Find(Of CalculationBox)(dlg, "calPosX").CalculateStr = "U5.X"
                                                                 ' The row shows the upper limit in column 5 with
                                                                 ' four decimals ("3.5000"), while the file is
                                                                 ' expected to keep "3.5".
                                                                 Find(Of LimitBox)(dlg, "lmtJudgeCondition").UppValue = 3.5
                                                                 Assert.Equal("3.5000", list.Items(2).SubItems(5).Text)
                                                                 ' The easy mode radio button is expected to be saved
                                                                 ' as calibrationType 1.
                                                                 Find(Of RadioButton)(dlg, "rdoEasyMode").Checked = True
                                                                 Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 2
                                                                 ' Setting 3 parameter points is expected to list 6
                                                                 ' distance rows in this case, twice the count.
                                                                 Find(Of ValueSetControl)(dlg, "valParaNum").Value = 3
                                                                 Assert.Equal(6, Find(Of ListView)(dlg, "lstDistanceData").Items.Count)
                                                                 ' Row 3 takes X distance 5, saved as
                                                                 ' paraDistanceX03. With row 5 selected, valDistanceX
                                                                 ' is disabled, and the theta of 30 entered then is
                                                                 ' expected as rotTheta02.
                                                                 SelectRow(Find(Of ListView)(dlg, "lstDistanceData"), 3)
                                                                 Find(Of ValueSetControl)(dlg, "valDistanceX").Value = 5
                                                                 SelectRow(Find(Of ListView)(dlg, "lstDistanceData"), 5)
                                                                 Assert.False(Find(Of ValueSetControl)(dlg, "valDistanceX").Enabled)
                                                                 Find(Of ValueSetControl)(dlg, "valTheta").Value = 30
                                                                 Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 3
                                                                 Assert.True(Find(Of Control)(dlg, "btnStepCounterClear").Visible)
                                                                 ' btnStepCounterClear must be visible on tab 3.
                                                                 ' After OK, the expected values show
                                                                 ' clearStepCounter and clearSamplingData both as 1.
                                                                 FZPanDATests.Click(Find(Of Control)(dlg, "btnStepCounterClear"))
                                                                 FZPanDATests.Click(Find(Of Control)(dlg, "btnOK"))
                                                             End Sub)
        ' names and the expected array at the next assertion pair up by position, so both must
        ' change together.
        Dim names() As String = {"sceneNo", "unitNo", "exeFlag2", "expCameraX2", "upperJudgeSampling2", "calibrationType", "clearStepCounter", "clearSamplingData", "paraDataNum", "paraDistanceX03", "rotTheta02"}
        ' The first run's saved values are kept here so the Cancel run can be compared against
        ' them.
        Dim kept() As String = names.Select(Function(n) FileValue(UNIT, n)).ToArray()
        Assert.Equal({"0", "59", "1", "U5.X", "3.5", "1", "1", "1", "3", "5", "30"}, kept)
        SettingUIRun.Run("AlignmentCalibrationPLC_UI", UNIT, Sub(dlg)
                                                                 Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 2
                                                                 Find(Of ValueSetControl)(dlg, "valParaNum").Value = 10
                                                                 Find(Of RadioButton)(dlg, "rdoNormalMode").Checked = True
                                                                 FZPanDATests.Click(Find(Of Control)(dlg, "btnCancel"))
                                                             End Sub)
        ' Cancel must leave all eleven values exactly as the first OK saved them.
        Assert.Equal(kept, names.Select(Function(n) FileValue(UNIT, n)).ToArray())
    End Sub

    ''' <summary>
    ''' With the edit right removed, checking a target row and pressing OK is expected to leave
    ''' exeFlag2, sceneNo and unitNo unchanged.
    ''' </summary>
    <Fact>
    Public Sub TargetChecksAreRefusedWithoutTheEditRight()
        UseSampleData()
        ' An empty editableData is what takes the edit right away; the Save that follows puts it
        ' in the file before the window starts.
        DataStore.SetUnitValue(UNIT, "editableData", "")
        DataStore.Save()
        SettingUIRun.Run("AlignmentCalibrationPLC_UI", UNIT, Sub(dlg)
                                                                 Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 1
                                                                 Find(Of ListView)(dlg, "listPosXY").Items(2).Checked = True
                                                                 FZPanDATests.Click(Find(Of Control)(dlg, "btnOK"))
                                                             End Sub)
        ' OK leaves the unit as it was, its reference (current scene, stage 59) too.
        Assert.Equal({"0", "-1", "59"}, {FileValue(UNIT, "exeFlag2"), FileValue(UNIT, "sceneNo"), FileValue(UNIT, "unitNo")})
    End Sub

    ''' <summary>
    ''' The first btnEdit click is answered No, and numA stays hidden. The second is answered Yes,
    ''' and numA is shown. A third click ends the edit and applies 1.25 to data number 2, which OK
    ''' saves.
    ''' </summary>
    <Fact>
    Public Sub DirectEditOfTheCalibrationDataAsksFirstAndIsKeptAfterOk()
        UseSampleData()
        ' Seeding data 0's A parameter with 1.5 makes lblDataA show it with six decimals,
        ' "1.500000", before another data number is chosen.
        DataStore.SetUnitValue(UNIT, "calibParamA_0", "1.5")
        DataStore.Save()
        SettingUIRun.Run("AlignmentCalibrationPLC_UI", UNIT, Sub(dlg)
                                                                 Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 3
                                                                 Assert.Equal("1.500000", Find(Of Control)(dlg, "lblDataA").Text)
                                                                 ' Choosing data number 2 makes the edit go to
                                                                 ' calibParamA_2, and OK saves calibDispDataNo as 2.
                                                                 Find(Of ValueSetControl)(dlg, "valDataNo").Value = 2
                                                                 ' The confirmation dialog is answered with its No
                                                                 ' button, set up only around this one click by the
                                                                 ' Using block.
                                                                 Using no = SettingUIRun.OnDialog(Of MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, "btnNo").PerformClick())
                                                                     FZPanDATests.Click(Find(Of Control)(dlg, "btnEdit"))
                                                                 End Using
                                                                 Assert.False(Find(Of Control)(dlg, "numA").Visible)
                                                                 Using yes = SettingUIRun.OnDialog(Of MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, "btnYes").PerformClick())
                                                                     FZPanDATests.Click(Find(Of Control)(dlg, "btnEdit"))
                                                                 End Using
                                                                 Assert.True(Find(Of Control)(dlg, "numA").Visible)
                                                                 Find(Of NumericBox)(dlg, "numA").Value = 1.25
                                                                 ' The btnEdit click without a dialog ends the edit;
                                                                 ' the label then shows the new value as "1.250000".
                                                                 FZPanDATests.Click(Find(Of Control)(dlg, "btnEdit"))
                                                                 Assert.Equal("1.250000", Find(Of Control)(dlg, "lblDataA").Text)
                                                                 FZPanDATests.Click(Find(Of Control)(dlg, "btnOK"))
                                                             End Sub)
        Assert.Equal("2", FileValue(UNIT, "calibDispDataNo"))
        Assert.Equal("1.25", FileValue(UNIT, "calibParamA_2"))
    End Sub

End Class
