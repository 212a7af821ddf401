Imports FZPlatform
Imports FZ_CustomControl

''' <summary>107 MachineSimulatorUI: the machine simulator window of unit 62 (MachineSimulator_UI.exe 62); unit 59 is a stage.</summary>
Public Class MachineSimulatorUITests

    Private Const UNIT As Integer = 62

    Private Shared Function Find(Of T As Control)(ByVal dlg As Form, ByVal name As String) As T
        ' Short form of SettingUIRun.Find for this dialog's controls.
        Return SettingUIRun.Find(Of T)(dlg, name)
    End Function

    <Fact>
    Public Sub ReferenceUnitCoordinateSystemAndAxisMovementAreKeptAfterOkAndNotAfterCancel()
        UseSampleData()
        SettingUIRun.Run("MachineSimulator_UI", UNIT, Sub(dlg)
                                                          ' The scene list starts with "Current scene",
                                                          ' followed by the scenes. Index 1 is scene 0, which
                                                          ' is stored as "0".
                                                          Assert.Equal({"Current scene", "0.Sample scene"}, Find(Of ComboBox)(dlg, "cmbSceneNo").Items.Cast(Of String)().Take(2).ToArray())
                                                          Find(Of ComboBox)(dlg, "cmbSceneNo").SelectedIndex = 1
                                                          ' Unit 59 is the only unit offered, because it is
                                                          ' the one stage.
                                                          Assert.Equal({"59.Stage data"}, Find(Of ComboBox)(dlg, "cmbUnitNo").Items.Cast(Of String)().ToArray())
                                                          Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 1
                                                          Assert.True(Find(Of Control)(dlg, "stdPosPixel").Visible)
                                                          Find(Of RadioButton)(dlg, "rdoReal").Checked = True
                                                          ' Scale is set twice; only the last value, 0.5, must
                                                          ' be stored.
                                                          Find(Of ValueSetControl)(dlg, "valScale").Value = 10
                                                          Find(Of ValueSetControl)(dlg, "valScale").Value = 0.5
                                                          Find(Of ValueSetControl)(dlg, "valAngle").Value = 45
                                                          Find(Of ValueSetControl)(dlg, "valOriginX").Value = 12
                                                          Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 2
                                                          Assert.True(Find(Of Control)(dlg, "grpXYSetting").Visible)
                                                          Find(Of ValueSetControl)(dlg, "valCurrentAxisX1").Value = 10
                                                          Find(Of ValueSetControl)(dlg, "valMovementX1").Value = -5
                                                          ' Choosing rdbItemPic must store a targetImage other
                                                          ' than "0".
                                                          Find(Of RadioButton)(dlg, "rdbItemPic").Checked = True
                                                          FZPanDATests.Click(Find(Of Control)(dlg, "btnOK"))
                                                      End Sub)
        ' The keys follow the order of the settings made above. Indexes 0 to 5 cover the scene,
        ' the unit and the coordinate tab, 6 and 7 the axis tab, and 8 the image choice.
        Dim names() As String = {"sceneNo", "unitNo", "originSetting", "scale", "angle", "originX", "currentPosX", "moveX", "targetImage"}
        Dim kept() As String = names.Select(Function(n) FileValue(UNIT, n)).ToArray()
        Assert.Equal({"0", "59", "1", "0.5", "45", "12"}, kept.Take(6).ToArray())
        Assert.Equal({"10", "-5"}, kept.Skip(6).Take(2).ToArray())
        Assert.NotEqual("0", kept(8))
        ' On reopening, the dialog must show the kept scene index 1 and axis value 10. Changes
        ' made after that are cancelled, so all nine stored values must be unchanged.
        SettingUIRun.Run("MachineSimulator_UI", UNIT, Sub(dlg)
                                                          Assert.Equal(1, Find(Of ComboBox)(dlg, "cmbSceneNo").SelectedIndex)
                                                          Assert.Equal(10.0, Find(Of ValueSetControl)(dlg, "valCurrentAxisX1").Value)
                                                          Find(Of ComboBox)(dlg, "cmbSceneNo").SelectedIndex = 0
                                                          Find(Of ValueSetControl)(dlg, "valMovementX1").Value = 7
                                                          FZPanDATests.Click(Find(Of Control)(dlg, "btnCancel"))
                                                      End Sub)
        Assert.Equal(kept, names.Select(Function(n) FileValue(UNIT, n)).ToArray())
    End Sub

    <Fact>
    Public Sub UnitListMarksDisabledStagesAndFallsBackWhereTheSceneOrUnitIsGone()
        UseSampleData()
        ' With unit 59 disabled, it must be listed with a leading "*".
        DataStore.SetUnitValue(59, "Disable", "1")
        ' Scene 32 is not among the listed scenes, so the list falls back to index 0, "Current
        ' scene", which OK stores as "-1".
        DataStore.SetUnitValue(UNIT, "sceneNo", "32")
        DataStore.Save()
        SettingUIRun.Run("MachineSimulator_UI", UNIT, Sub(dlg)
                                                          Assert.Equal(0, Find(Of ComboBox)(dlg, "cmbSceneNo").SelectedIndex)
                                                          Assert.Equal("*59.Stage data", Find(Of ComboBox)(dlg, "cmbUnitNo").Text)
                                                          FZPanDATests.Click(Find(Of Control)(dlg, "btnOK"))
                                                      End Sub)
        Assert.Equal("-1", FileValue(UNIT, "sceneNo"))
        Assert.Equal("59", FileValue(UNIT, "unitNo"))
        ' With ItemIdent "Loop", unit 59 is no longer a stage. The unit list then holds only "No
        ' machine data unit", and OK stores unitNo as "-1".
        DataStore.SetUnitValue(59, "ItemIdent", "Loop")
        DataStore.Save()
        SettingUIRun.Run("MachineSimulator_UI", UNIT, Sub(dlg)
                                                          Assert.Equal({"No machine data unit"}, Find(Of ComboBox)(dlg, "cmbUnitNo").Items.Cast(Of String)().ToArray())
                                                          FZPanDATests.Click(Find(Of Control)(dlg, "btnOK"))
                                                      End Sub)
        Assert.Equal("-1", FileValue(UNIT, "unitNo"))
    End Sub

End Class
