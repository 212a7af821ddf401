Imports FZPlatform
Imports FZ_CustomControl

''' <summary>022 SelectCaseUI: the Select Case setting form in its setup dialog (SelectCase_UI.exe 5).</summary>
Public Class SelectCaseUITests

    ''' <summary>
    ''' Unit 5 is the unit every test in this class opens and then checks in the data file.
    ''' </summary>
    Private Const UNIT As Integer = 5

    ''' <summary>Types text into the value box and presses Enter.</summary>
    Private Shared Sub TypeValue(ByVal dlg As Form, ByVal text As String)
        ' The value box is the TextBox "textValue" inside the ValueSetControl. Typing and pressing
        ' Enter commits the value the way a user would.
        SettingUIRun.TypeEnter(SettingUIRun.Find(Of TextBox)(SettingUIRun.Find(Of ValueSetControl)(dlg, "valValue"), "textValue"), text)
    End Sub

    <Fact>
    Public Sub FormShowsItsTextsAndTheStoredCase()
        UseSampleData()
        ' Storing specifyValue 1 and value 42 lets the test check that the form opens with the box
        ' checked, the value enabled and 42.0 shown.
        DataStore.SetUnitValue(UNIT, "specifyValue", "1")
        DataStore.SetUnitValue(UNIT, "value", "42")
        DataStore.Save()
        SettingUIRun.Run("SelectCase_UI", UNIT, Sub(dlg)
                                                    Assert.Equal("Specify value", SettingUIRun.Find(Of CheckBox)(dlg, "chkSpecifyValue").Text)
                                                    Assert.Equal("Value :", SettingUIRun.Find(Of Label)(dlg, "lblValue").Text)
                                                    Assert.True(SettingUIRun.Find(Of CheckBox)(dlg, "chkSpecifyValue").Checked)
                                                    Assert.True(SettingUIRun.Find(Of ValueSetControl)(dlg, "valValue").Enabled)
                                                    Assert.Equal(42.0, SettingUIRun.Find(Of ValueSetControl)(dlg, "valValue").Value)
                                                    ' Closing the dialog directly, with neither OK nor
                                                    ' Cancel, ends the dialog; this test only reads the
                                                    ' form.
                                                    dlg.Close()
                                                End Sub)
    End Sub

    <Fact>
    Public Sub SpecifyValueSwitchesTheValueAndIsKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("SelectCase_UI", UNIT, Sub(dlg)
                                                    ' In the sample data specifyValue is off, so the
                                                    ' value control starts disabled, and checking the
                                                    ' box enables it.
                                                    Assert.False(SettingUIRun.Find(Of ValueSetControl)(dlg, "valValue").Enabled)
                                                    SettingUIRun.Find(Of CheckBox)(dlg, "chkSpecifyValue").Checked = True
                                                    Assert.True(SettingUIRun.Find(Of ValueSetControl)(dlg, "valValue").Enabled)
                                                    SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                                End Sub)
        ' OK writes the checked state as "1".
        Assert.Equal("1", FileValue(UNIT, "specifyValue"))
    End Sub

    <Fact>
    Public Sub TypedValueIsKeptAfterOkAndOutOfRangeIsRefused()
        UseSampleData()
        SettingUIRun.Run("SelectCase_UI", UNIT, Sub(dlg)
                                                    SettingUIRun.Find(Of CheckBox)(dlg, "chkSpecifyValue").Checked = True
                                                    ' -7 is accepted, but 3000000000 is refused, so the
                                                    ' control keeps -7 rather than taking the larger
                                                    ' number.
                                                    TypeValue(dlg, "-7")
                                                    TypeValue(dlg, "3000000000")
                                                    Assert.Equal(-7.0, SettingUIRun.Find(Of ValueSetControl)(dlg, "valValue").Value)
                                                    SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                                End Sub)
        ' The value is stored as "-7" with no decimal part, although the control's Value is the
        ' Double -7.0.
        Assert.Equal("-7", FileValue(UNIT, "value"))
    End Sub

    <Fact>
    Public Sub CancelLeavesTheCaseAsItWas()
        UseSampleData()
        SettingUIRun.Run("SelectCase_UI", UNIT, Sub(dlg)
                                                    SettingUIRun.Find(Of CheckBox)(dlg, "chkSpecifyValue").Checked = True
                                                    TypeValue(dlg, "9")
                                                    SettingUIRun.Find(Of Button)(dlg, "btnCancel").PerformClick()
                                                End Sub)
        ' Cancel drops both the check and the typed 9, so the sample data's "0" stays for both
        ' keys.
        Assert.Equal("0", FileValue(UNIT, "specifyValue"))
        Assert.Equal("0", FileValue(UNIT, "value"))
    End Sub

End Class
