Imports System.Reflection
Imports FZ_CustomControl

''' <summary>033 ShapeSearch3UI: the model shape of unit 50 (ShapeSearch3_UI.exe 50; VB start, C# windows).</summary>
Public Class ShapeSearch3UITests

    ''' <summary>
    ''' Unit 50 is both the argument that opens the window and the unit whose stored values are read
    ''' back.
    ''' </summary>
    Private Const UNIT As Integer = 50

    Private Shared Function Value(ByVal dlg As Form, ByVal name As String) As ValueSetControl
        Return SettingUIRun.Find(Of ValueSetControl)(dlg, name)
    End Function

    ''' <summary>Types text into a value box and presses Enter.</summary>
    Private Shared Sub Type(ByVal dlg As Form, ByVal name As String, ByVal text As String)
        ' Types through the inner text box named textValue and presses Enter, so the value passes
        ' through the box's own input handling; the other steps set Value directly instead.
        SettingUIRun.TypeEnter(SettingUIRun.Find(Of TextBox)(Value(dlg, name), "textValue"), text)
    End Sub

    Private Shared Sub Click(ByVal dlg As Control, ByVal name As String)
        ' Searches all nested child controls and takes the first match; an unknown name gives an
        ' empty array, and indexing it throws.
        Dim ctl As Control = dlg.Controls.Find(name, True)(0)
        ' Calls the protected Control.OnClick through reflection, which raises the Click event
        ' without a mouse or a visible window.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub MidSizeIsCappedByTheOuterOneAndKeptAfterOkNotAfterCancel()
        UseSampleData()
        SettingUIRun.Run("ShapeSearch3_UI", UNIT, Sub(dlg)
                                                      ' The model registration warning is hidden at start
                                                      ' and is expected to show after the size edits
                                                      ' below.
                                                      Assert.False(SettingUIRun.Find(Of LabelEx)(dlg, "lblModelRegWarnMsg").Visible)
                                                      Type(dlg, "valCircleMidRadius", "80")
                                                      ' Typing 80 leaves 25, so the mid radius is clamped
                                                      ' to a limit below 80 in the sample data rather than
                                                      ' rejected.
                                                      Assert.Equal(25, Value(dlg, "valCircleMidRadius").Value)
                                                      Value(dlg, "valCrossOutLenX").Value = 40
                                                      ' With the outer X length set to 40, the mid X
                                                      ' length is expected to be 40 and its maximum 40, so
                                                      ' mid cannot exceed outer.
                                                      Assert.Equal(40, Value(dlg, "valCrossMidLenX").Value)
                                                      Assert.Equal(40, Value(dlg, "valCrossMidLenX").MaxValue)
                                                      Assert.True(SettingUIRun.Find(Of LabelEx)(dlg, "lblModelRegWarnMsg").Visible)
                                                      Click(dlg, "btnOK")
                                                  End Sub)
        Assert.Equal("40", FileValue(UNIT, "crossOutLenX"))
        Assert.Equal("40", FileValue(UNIT, "crossMidLenX"))
        Assert.Equal("25", FileValue(UNIT, "circleMidRadius"))
        ' The second run opens on the saved values; Cancel must discard the change to 80, so the
        ' file still holds 40.
        SettingUIRun.Run("ShapeSearch3_UI", UNIT, Sub(dlg)
                                                      Value(dlg, "valCrossOutLenX").Value = 80
                                                      Click(dlg, "btnCancel")
                                                  End Sub)
        Assert.Equal("40", FileValue(UNIT, "crossOutLenX"))
    End Sub

    <Fact>
    Public Sub EqualSizesCopyXIntoYAndLockIt()
        UseSampleData()
        SettingUIRun.Run("ShapeSearch3_UI", UNIT, Sub(dlg)
                                                      Value(dlg, "valRectangleOutLenX").Value = 70
                                                      ' Checking equal X/Y copies X (70) into Y and
                                                      ' disables Y; the cross shape's equal box is
                                                      ' expected to be checked too, and one key, equalXY,
                                                      ' is stored.
                                                      SettingUIRun.Find(Of CheckBox)(dlg, "chkRectangleEqualXY").CheckState = CheckState.Checked
                                                      Assert.Equal(70, Value(dlg, "valRectangleOutLenY").Value)
                                                      Assert.False(Value(dlg, "valRectangleOutLenY").Enabled)
                                                      Assert.True(SettingUIRun.Find(Of CheckBox)(dlg, "chkCrossEqualXY").Checked)
                                                      Click(dlg, "btnOK")
                                                  End Sub)
        Assert.Equal("1", FileValue(UNIT, "equalXY"))
        Assert.Equal("70", FileValue(UNIT, "rectangleOutLenY"))
    End Sub

    <Fact>
    Public Sub RegisteringTheModelClearsTheWarning()
        UseSampleData()
        SettingUIRun.Run("ShapeSearch3_UI", UNIT, Sub(dlg)
                                                      ' Changing the offset is enough to show the warning,
                                                      ' and pressing register hides it again within the
                                                      ' same run.
                                                      Value(dlg, "valOffset").Value = 3
                                                      Assert.True(SettingUIRun.Find(Of LabelEx)(dlg, "lblModelRegWarnMsg").Visible)
                                                      Click(dlg, "btnRegist")
                                                      Assert.False(SettingUIRun.Find(Of LabelEx)(dlg, "lblModelRegWarnMsg").Visible)
                                                  End Sub)
    End Sub

End Class
