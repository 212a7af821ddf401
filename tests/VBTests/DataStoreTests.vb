Imports FZPlatform

''' <summary>The rules of the stand-in's data store that every setup rests on.</summary>
Public Class DataStoreTests

    <Fact>
    Public Sub UnitEditsReachTheFileOnlyAfterOK()
        UseSampleData()
        ' The sample data holds 65 units.
        Assert.Equal(65, DataStore.UnitCount())
        ' Unit 99 lies outside those units, so BeginSetupUnit returns -1, while unit 3 returns 1.
        Assert.Equal(-1, ProcItemForm.Initialize.BeginSetupUnit({"x", "99"}))
        Assert.Equal(1, ProcItemForm.Initialize.BeginSetupUnit({"x", "3", "1"}))
        FZ_FormBase.FZ_FormBase.SetUnitData(3, "conditionType0", 2.5)
        ProcItemForm.Initialize.EndSetupUnit()
        ' Without SetupOK, the edit made between BeginSetupUnit and EndSetupUnit is dropped and
        ' the file keeps "0". In the second round, SetupOK = True lets the same 2.5 be written as
        ' "2.5".
        Assert.Equal("0", FileValue(3, "conditionType0"))
        ProcItemForm.Initialize.BeginSetupUnit({"x", "3"})
        FZ_FormBase.FZ_FormBase.SetUnitData(3, "conditionType0", 2.5)
        ProcItemForm.Initialize.SetupOK = True
        ProcItemForm.Initialize.EndSetupUnit()
        Assert.Equal("2.5", FileValue(3, "conditionType0"))
        ' SetUnitData on unit 99, outside the 65 units, reports ERROR_END instead of storing.
        Assert.Equal(FZ_FormBase.FZ_FormBase.ERROR_END, FZ_FormBase.FZ_FormBase.SetUnitData(99, "conditionType0", 1))
    End Sub

End Class
