Imports CustomDialog
Imports FZPlatform

''' <summary>003 CustomDialog: the disable setting of a unit, read through FZ-VBSupport's unit list.</summary>
Public Class CustomDialogTests

    <Fact>
    Public Sub GetDisableUnitReturnsTheSettingTheSceneHolds()
        UseSampleData()
        DataStore.SetUnitValue(5, "Disable", "2", 0)
        DataStore.Save()
        Assert.Equal(1, DisableUnit2.GetDisableUnit(0, 2))
        Assert.Equal(0, DisableUnit2.GetDisableUnit(0, 3))
        Assert.Equal(2, DisableUnit2.GetDisableUnit(0, 5))
        Assert.Equal(1, DisableUnit2.GetDisableUnit(9))
        Assert.Equal(0, DisableUnit2.GetDisableUnit(10))
    End Sub

    <Fact>
    Public Sub GetDisableUnitIsZeroWhereTheUnitListHasNoSuchUnit()
        UseSampleData()
        Assert.Equal(0, DisableUnit2.GetDisableUnit(0, 99))
        ' No scene7.ini: the list fails to open (Ex0), and the unit reads as not disabled.
        Assert.Equal(0, DisableUnit2.GetDisableUnit(7, 2))
    End Sub

End Class
