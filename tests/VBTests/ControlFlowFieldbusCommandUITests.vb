Imports FZ_CustomControl

''' <summary>098 ControlFlowFieldbusCommandUI: the fieldbus command of unit 32 (ControlFlowFieldbusCommand_UI.exe 32).</summary>
Public Class ControlFlowFieldbusCommandUITests

    ''' <summary>
    ''' The dialog is started with unit 32 as its argument, and the asserts read unit 32's stored
    ''' values after it closes.
    ''' </summary>
    Private Const UNIT As Integer = 32

    <Fact>
    Public Sub ModeAndTimeoutAreKeptAfterOk()
        ' The sample data opens the dialog with RadioButtonEx4 selected and the timeout off, as
        ' the first two asserts check before anything is changed.
        UseSampleData()
        SettingUIRun.Run("ControlFlowFieldbusCommand_UI", UNIT, Sub(dlg)
                                                                    Assert.True(SettingUIRun.Find(Of RadioButtonEx)(dlg, "RadioButtonEx4").Checked)
                                                                    Assert.False(SettingUIRun.Find(Of NumericBox)(dlg, "numTimeoutTime").Enabled)
                                                                    SettingUIRun.Find(Of RadioButtonEx)(dlg, "RadioButtonEx3").Checked = True
                                                                    ' Checking chkTimeout is what enables
                                                                    ' numTimeoutTime. The value 300 is typed only after
                                                                    ' that, because the box is disabled before.
                                                                    SettingUIRun.Find(Of CheckBoxEx)(dlg, "chkTimeout").CheckState = CheckState.Checked
                                                                    Assert.True(SettingUIRun.Find(Of NumericBox)(dlg, "numTimeoutTime").Enabled)
                                                                    SettingUIRun.Find(Of NumericBox)(dlg, "numTimeoutTime").Value = 300
                                                                    SettingUIRun.Find(Of RadioButtonEx)(dlg, "rdioOK").Checked = True
                                                                    FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnOK"))
                                                                End Sub)
        ' The test expects RadioButtonEx3 to be stored as comType "0", the checked timeout as "1",
        ' the typed 300 as text, and rdioOK as timeoutJudge "1".
        Assert.Equal("0", FileValue(UNIT, "comType"))
        Assert.Equal("1", FileValue(UNIT, "timeout"))
        Assert.Equal("300", FileValue(UNIT, "timeoutTime"))
        Assert.Equal("1", FileValue(UNIT, "timeoutJudge"))
    End Sub

End Class
