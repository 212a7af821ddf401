Imports FZ_CustomControl

''' <summary>094 GetUnitDataUI: the NormalForm of its setup (GetUnitData_UI.exe 43).</summary>
Public Class GetUnitDataUITests

    ''' <summary>
    ''' Unit number shared by every Run and FileValue call in this class.
    ''' </summary>
    Private Const UNIT As Integer = 43

    ''' <summary>Sets 3 values to get and the source of the second: unit 4, data 5; then ends with button.</summary>
    Private Shared Sub SetSecondSource(ByVal dlg As Form, ByVal button As String)
        ' Setting the count to 3 must grow the parameter list to three rows, which the Assert
        ' checks before any row is touched.
        SettingUIRun.Find(Of ValueSetControl)(dlg, "valGetNum").Value = 3
        Dim list As ListView = SettingUIRun.Find(Of ListView)(dlg, "lstParam")
        Assert.Equal(3, list.Items.Count)
        ' Focusing and selecting row 1 makes the unit and data edits land on the second value, as
        ' SubItems(3) then shows with "5".
        list.Items(1).Focused = True
        list.Items(1).Selected = True
        SettingUIRun.Find(Of ComboBox)(dlg, "cmbUnit").SelectedIndex = 4
        SettingUIRun.Find(Of NumericBox)(dlg, "numDataNo").Value = 5
        Assert.Equal("5", list.Items(1).SubItems(3).Text)
        ' The caller picks btnOK or btnCancel, so one set of edits serves both tests.
        FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, button))
    End Sub

    <Fact>
    Public Sub SourceOfAValueIsKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("GetUnitData_UI", UNIT, Sub(dlg) SetSecondSource(dlg, "btnOK"))
        Assert.Equal("3", FileValue(UNIT, "GetNum"))
        ' The second row's combo index 4 and data number 5 come back as text under the keys ending
        ' in 01.
        Assert.Equal("4", FileValue(UNIT, "targetUnitNo01"))
        Assert.Equal("5", FileValue(UNIT, "targetDataNo01"))
    End Sub

    <Fact>
    Public Sub CancelLeavesTheSourcesAsTheyWere()
        UseSampleData()
        SettingUIRun.Run("GetUnitData_UI", UNIT, Sub(dlg) SetSecondSource(dlg, "btnCancel"))
        ' After Cancel the sample values "2" and "0" remain instead of "3" and "4".
        Assert.Equal("2", FileValue(UNIT, "GetNum"))
        Assert.Equal("0", FileValue(UNIT, "targetUnitNo01"))
    End Sub

    <Fact>
    Public Sub UnitListMarksDisabledUnits()
        UseSampleData()
        SettingUIRun.Run("GetUnitData_UI", UNIT, Sub(dlg)
                                                     Dim units As ComboBox = SettingUIRun.Find(Of ComboBox)(dlg, "cmbUnit")
                                                     ' A leading "*" marks a disabled unit: item 2 has
                                                     ' it, item 0 does not.
                                                     Assert.Equal("0.Scan Edge Position", units.Items(0))
                                                     Assert.Equal("*2.Circular Scan Edge Position", units.Items(2))
                                                     dlg.Close()
                                                 End Sub)
    End Sub

End Class
