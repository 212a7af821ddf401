Imports FZ_CustomControl

''' <summary>080 ControlFlowPlcLinkCommandUI: the PLC-Link command of unit 30 (ControlFlowPlcLinkCommand_UI.exe 30).</summary>
Public Class ControlFlowPlcLinkCommandUITests

    ''' <summary>
    ''' The dialog is started with unit 30, and the asserts read unit 30's stored values after it
    ''' closes.
    ''' </summary>
    Private Const UNIT As Integer = 30

    ''' <summary>Sets Ethernet, a 2000 ms timeout judged OK and "Do" reflect; OK or Cancel ends.</summary>
    Private Shared Sub SetAll(ByVal dlg As Form, ByVal button As String)
        ' Both tests make the same edits through this helper, so the OK and Cancel results differ
        ' only in the button clicked at the end.
        Dim check As CheckBoxEx = SettingUIRun.Find(Of CheckBoxEx)(dlg, "chkTimeout")
        Dim time As NumericBox = SettingUIRun.Find(Of NumericBox)(dlg, "numTimeoutTime")
        ' numTimeoutTime starts disabled and rdoOK is checked as enabled only after chkTimeout is
        ' set, so the order is check first, then time, then judge.
        Assert.False(time.Enabled)
        check.CheckState = CheckState.Checked
        Assert.True(time.Enabled)
        Assert.True(SettingUIRun.Find(Of RadioButtonEx)(dlg, "rdoOK").Enabled)
        time.Value = 2000
        SettingUIRun.Find(Of RadioButtonEx)(dlg, "rdoOK").Checked = True
        SettingUIRun.Find(Of RadioButtonEx)(dlg, "rdoEthernet").Checked = True
        SettingUIRun.Find(Of RadioButtonEx)(dlg, "RadioButtonEx1").Checked = True
        FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, button))
    End Sub

    <Fact>
    Public Sub SettingsAreKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("ControlFlowPlcLinkCommand_UI", UNIT, Sub(dlg) SetAll(dlg, "btnOK"))
        ' rdoEthernet is expected to store comType "1", RadioButtonEx1 to store overallJudge "1",
        ' and the 2000 typed into numTimeoutTime to come back as the text "2000".
        Assert.Equal("1", FileValue(UNIT, "comType"))
        Assert.Equal("1", FileValue(UNIT, "timeout"))
        Assert.Equal("2000", FileValue(UNIT, "timeoutTime"))
        Assert.Equal("1", FileValue(UNIT, "timeoutJudge"))
        Assert.Equal("1", FileValue(UNIT, "overallJudge"))
    End Sub

    <Fact>
    Public Sub CancelLeavesTheSettingsAsTheyWere()
        UseSampleData()
        SettingUIRun.Run("ControlFlowPlcLinkCommand_UI", UNIT, Sub(dlg) SetAll(dlg, "btnCancel"))
        ' After Cancel the sample values stay as they were (comType "0", timeout "0", timeoutTime
        ' "5000"), although every control was changed just as in the OK test.
        Assert.Equal("0", FileValue(UNIT, "comType"))
        Assert.Equal("0", FileValue(UNIT, "timeout"))
        Assert.Equal("5000", FileValue(UNIT, "timeoutTime"))
    End Sub

End Class
