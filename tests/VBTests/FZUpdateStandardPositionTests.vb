''' <summary>010 the reference position tool as its Main runs it, on the units its text table's procGroup names (ShapeSearch3 unit 50, SensitiveSearch unit 57, ...).</summary>
Public Class FZUpdateStandardPositionTests

    Private Shared Sub Run(ByVal user As Action(Of FZ_UpdateStandardPosition.FZ_UpdateStandardPosition))
        Using waiter = SettingUIRun.OnDialog(Of FZ_UpdateStandardPosition.FZ_UpdateStandardPosition)(user)
            FZ_UpdateStandardPosition.FZ_UpdateStandardPosition.Main()
            Assert.True(waiter.Shown)
        End Using
    End Sub

    ''' <summary>The sample units (as shipped, holding the data the tool writes) with positions and a registration of their own.</summary>
    Private Shared Sub UseUnitsWithReferences()
        UseSampleData()
        For Each unit As Integer In {50, 57}
            FZ_FormBase.FZ_FormBase.SetUnitData(unit, "referencePosX", 10.0)
            FZ_FormBase.FZ_FormBase.SetUnitData(unit, "referencePosY", 20.0)
            FZ_FormBase.FZ_FormBase.SetUnitData(unit, "regist", 5.0)
        Next
        FZPlatform.DataStore.Save()
    End Sub

    Private Shared Sub SelectRow(ByVal f As Form, ByVal row As Integer)
        Dim list As ListView = SettingUIRun.Find(Of ListView)(f, "lstStdPos")
        list.SelectedItems.Clear()
        list.Items(row).Focused = True
        list.Items(row).Selected = True
    End Sub

    <Fact>
    Public Sub AnEditedPositionIsKeptByOkAndPutBackByCancel()
        UseUnitsWithReferences()
        For Each button As String In {"btnCancel", "btnOK"}
            Run(Sub(f)
                    Dim list As ListView = SettingUIRun.Find(Of ListView)(f, "lstStdPos")
                    Assert.Equal({"36", "50", "52", "57"}, list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
                    SelectRow(f, 1)
                    SettingUIRun.Find(Of FZ_CustomControl.StandardSet)(f, "stStdPosSet").PositionX = 12.5
                    Assert.Equal("12.5000", list.Items(1).SubItems(2).Text)
                    Assert.Equal(12.5, FZPlatform.DataStore.ToDouble(FZPlatform.DataStore.GetUnitValue(50, "referencePosX")))
                    FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, button))
                End Sub)
            Assert.Equal(If(button = "btnOK", 12.5, 10.0), FZPlatform.DataStore.ToDouble(FileValue(50, "referencePosX")))
        Next
    End Sub

    <Fact>
    Public Sub MeasuringTheReferenceRegistersOnlyTheCheckedUnits()
        UseUnitsWithReferences()
        Run(Sub(f)
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnCheckRotation"))
                SettingUIRun.Find(Of ListView)(f, "lstStdPos").Items(1).Checked = True
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnStdPosCalc"))
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
            End Sub)
        Assert.Equal("0", FZPlatform.DataStore.GetUnitValue(50, "regist"))
        Assert.Equal("5", FZPlatform.DataStore.GetUnitValue(57, "regist"))
    End Sub

End Class
