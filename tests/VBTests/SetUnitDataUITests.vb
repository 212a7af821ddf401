Imports FZPlatform
Imports FZ_CustomControl

''' <summary>070 SetUnitDataUI: the assignments of unit 28 (SetUnitData_UI.exe 28).</summary>
Public Class SetUnitDataUITests

    ''' <summary>
    ''' The unit number passed to the setting window and used for every read of stored values in
    ''' this class, so the stored keys checked below belong to unit 28.
    ''' </summary>
    Private Const UNIT As Integer = 28

    <Fact>
    Public Sub SecondAssignmentIsKeptAfterOk()
        ' Resets to the sample data first, so the expected two-row list and the untouched row 0
        ' depend on those contents.
        UseSampleData()
        SettingUIRun.Run("SetUnitData_UI", UNIT, Sub(dlg)
                                                     SettingUIRun.Find(Of ValueSetControl)(dlg, "valSetNum").Value = 2
                                                     Dim list As ListView = SettingUIRun.Find(Of ListView)(dlg, "lstParam")
                                                     Assert.Equal(2, list.Items.Count)
                                                     ' Both Focused and Selected are set so that the
                                                     ' combo, number box and calculation box below edit
                                                     ' row 1; its stored keys carry the suffix 01.
                                                     list.Items(1).Focused = True
                                                     list.Items(1).Selected = True
                                                     SettingUIRun.Find(Of ComboBoxEx)(dlg, "cmbUnit").SelectedIndex = 30
                                                     ' Combo index 30 is expected to show unit 30 in the
                                                     ' row's second column, so the index maps straight to
                                                     ' the unit number.
                                                     Assert.Equal("30.Control Flow Plc Link Command", list.Items(1).SubItems(1).Text)
                                                     SettingUIRun.Find(Of NumericBox)(dlg, "numDataNo").Value = 2
                                                     SettingUIRun.Find(Of CalculationBox)(dlg, "calcboxSetData").CalculateStr = "U0.X+1"
                                                     FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnOK"))
                                                 End Sub)
        Assert.Equal("2", FileValue(UNIT, "setNum"))
        Assert.Equal("30", FileValue(UNIT, "targetUnitNo01"))
        Assert.Equal("2", FileValue(UNIT, "targetDataNo01"))
        Assert.Equal("U0.X+1", FileValue(UNIT, "setupData01"))
        ' Row 0 was never edited and keeps target unit 0, which shows the edits went only to the
        ' selected row.
        Assert.Equal("0", FileValue(UNIT, "targetUnitNo00"))
    End Sub

    <Fact>
    Public Sub DataListShowsTheItemAndDataOfTheFirstAssignment()
        UseSampleData()
        ' The first assignment is written and saved before the window opens, so the window has to
        ' read these values when it starts.
        DataStore.SetUnitValue(UNIT, "targetUnitNo00", "30")
        DataStore.SetUnitValue(UNIT, "targetDataNo00", "2")
        DataStore.Save()
        SettingUIRun.Run("SetUnitData_UI", UNIT, Sub(dlg)
                                                     Dim view As UnitDataControl.UnitDataListView = SettingUIRun.Find(Of UnitDataControl.UnitDataListView)(dlg, "UnitDataListView1")
                                                     ' Unit 30 is expected to give the identifier without
                                                     ' spaces, and stored data number 2 to become the
                                                     ' selected item.
                                                     Assert.Equal("ControlFlowPlcLinkCommand", view.UnitIdent)
                                                     Assert.Equal(2, view.SelectedUnitDataNo)
                                                 End Sub)
    End Sub

End Class
