Imports FZPlatform
Imports FZ_CustomControl

''' <summary>071 DifferenceExtractUI: the difference extraction of unit 29 (DifferenceExtract_UI.exe 29).</summary>
Public Class DifferenceExtractUITests

    Private Const UNIT As Integer = 29

    <Fact>
    Public Sub ModeDICodeBoundaryAndColourAreKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("DifferenceExtract_UI", UNIT, Sub(dlg)
                                                           Dim mode As ComboBoxEx = SettingUIRun.Find(Of ComboBoxEx)(dlg, "cmbSelectMode")
                                                           Dim code As ComboBoxEx = SettingUIRun.Find(Of ComboBoxEx)(dlg, "cmbSelectDICode")
                                                           Assert.False(code.Enabled)
                                                           mode.SelectedIndex = 1
                                                           Assert.Equal("DI mode", mode.Text)
                                                           Assert.True(code.Enabled)
                                                           code.SelectedIndex = 5
                                                           ' A change of the boundary inspection asks for the model to be registered again.
                                                           Using waiter As SettingUIRun.DialogWaiter = SettingUIRun.OnDialog(Of MessageDialog)(Sub(msg) msg.Close())
                                                               SettingUIRun.Find(Of CheckBoxEx)(dlg, "chkAriaKensa").CheckState = CheckState.Checked
                                                               Assert.True(waiter.Shown)
                                                           End Using
                                                           SettingUIRun.Find(Of ColorSetControl)(dlg, "ColorSetControl1").SetColor(Drawing.Color.FromArgb(10, 20, 30))
                                                           FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnOK"))
                                                       End Sub)
        Assert.Equal("1", FileValue(UNIT, "modekind"))
        Assert.Equal("5", FileValue(UNIT, "DIcode"))
        Assert.Equal("1", FileValue(UNIT, "boundaryInspection"))
        Assert.Equal("10", FileValue(UNIT, "colorR"))
        Assert.Equal("30", FileValue(UNIT, "colorB"))
    End Sub

End Class
