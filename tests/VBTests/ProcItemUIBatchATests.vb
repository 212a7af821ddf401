Imports FZPlatform
Imports FZ_CustomControl

''' <summary>The setting windows of 008 ControlFlowParallelCommandUI, 041 MultiImagingUI, 045 SettingFocusUI and 049 DetectionPointUI, run as their setup starts them.</summary>
Public Class ProcItemUIBatchATests

    ''' <summary>
    ''' The search is recursive and takes the first match; if the name is missing, indexing the
    ''' empty result throws IndexOutOfRangeException.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal dlg As Form, ByVal name As String) As T
        Return SettingUIRun.Find(Of T)(dlg, name)
    End Function

    ''' <summary>
    ''' Uses the same first-match recursive lookup as Find, so a missing name throws before anything
    ''' is clicked.
    ''' </summary>
    Private Shared Sub Click(ByVal dlg As Form, ByVal name As String)
        FZPanDATests.Click(dlg.Controls.Find(name, True)(0))
    End Sub

    <Fact>
    Public Sub ParallelCommandTimeoutAndSignalsAreKeptAfterOkAndNotAfterCancel()
        UseSampleData()
        SettingUIRun.Run("ControlFlowParallelCommand_UI", 18, Sub(dlg)
                                                                  ' The timeout time stays disabled until chkTimeout
                                                                  ' is clicked.
                                                                  Assert.False(Find(Of NumericBox)(dlg, "numTimeoutTime").Enabled)
                                                                  Click(dlg, "chkTimeout")
                                                                  Assert.True(Find(Of NumericBox)(dlg, "numTimeoutTime").Enabled)
                                                                  ' Two values are set one after the other; only the
                                                                  ' last one, 3000, is expected in the file.
                                                                  Find(Of NumericBox)(dlg, "numTimeoutTime").Value = 200000
                                                                  Find(Of NumericBox)(dlg, "numTimeoutTime").Value = 3000
                                                                  Find(Of RadioButton)(dlg, "rdioOK").Checked = True
                                                                  Click(dlg, "chkReadyOutput")
                                                                  ' The ready-output list has 16 entries. Index 15 is
                                                                  ' stored as "15" and shown as "DO15" on the next
                                                                  ' run.
                                                                  Assert.Equal(16, Find(Of ComboBox)(dlg, "cmbReadyOutputNo").Items.Count)
                                                                  Find(Of ComboBox)(dlg, "cmbReadyOutputNo").SelectedIndex = 15
                                                                  Find(Of RadioButton)(dlg, "RadioButtonEx2").Checked = True
                                                                  Click(dlg, "btnOK")
                                                              End Sub)
        ' Each expected value pairs by position with a key. timeoutJudge "1" comes from rdioOK,
        ' and overallJudge "0" comes from RadioButtonEx2.
        Assert.Equal({"1", "3000", "1", "1", "15", "0"}, {"timeout", "timeoutTime", "timeoutJudge", "readyOutput", "readyOutputNo", "overallJudge"}.Select(Function(n) FileValue(18, n)).ToArray())
        ' The second run reads back what the first saved. Toggling the timeout and then cancelling
        ' leaves timeout at "1".
        SettingUIRun.Run("ControlFlowParallelCommand_UI", 18, Sub(dlg)
                                                                  Assert.Equal("DO15", Find(Of ComboBox)(dlg, "cmbReadyOutputNo").Text)
                                                                  Click(dlg, "chkTimeout")
                                                                  Click(dlg, "btnCancel")
                                                              End Sub)
        Assert.Equal("1", FileValue(18, "timeout"))
    End Sub

    <Fact>
    Public Sub ParallelCommandWarnsWhereBothSignalsUseOneOutput()
        UseSampleData()
        SettingUIRun.Run("ControlFlowParallelCommand_UI", 18, Sub(dlg)
                                                                  Click(dlg, "chkReadyOutput")
                                                                  Click(dlg, "chkFlgOutput")
                                                                  Assert.False(Find(Of Control)(dlg, "lblMessage").Visible)
                                                                  ' The warning label appears once both outputs are on
                                                                  ' and the ready output is at index 1. It hides again
                                                                  ' when the flag output is turned off.
                                                                  Find(Of ComboBox)(dlg, "cmbReadyOutputNo").SelectedIndex = 1
                                                                  Assert.True(Find(Of Control)(dlg, "lblMessage").Visible)
                                                                  Click(dlg, "chkFlgOutput")
                                                                  Assert.False(Find(Of Control)(dlg, "lblMessage").Visible)
                                                              End Sub)
    End Sub

    <Fact>
    Public Sub MultiImagingModeAndTimeoutAreKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("MultiImaging_UI", 20, Sub(dlg)
                                                    ' The timeout is shown in seconds and stored in
                                                    ' milliseconds: 30 entered here is saved as "30000".
                                                    Assert.Equal(10.0, Find(Of NumericBox)(dlg, "numTimeoutTime").Value)
                                                    Find(Of RadioButton)(dlg, "rbMultiInputMode").Checked = True
                                                    Find(Of NumericBox)(dlg, "numTimeoutTime").Value = 30
                                                    Click(dlg, "btnOK")
                                                End Sub)
        Assert.Equal("1", FileValue(20, "MultiInput"))
        Assert.Equal("30000", FileValue(20, "timeout"))
    End Sub

    <Fact>
    Public Sub SettingFocusShowsTheFocusValuesAndKeepsTheRegionResetAndLimitAfterOk()
        UseSampleData()
        ' Both focus values are saved before start. They are shown with four decimals: 12.25 as
        ' "12.2500" and 30 as "30.0000".
        DataStore.SetUnitValue(21, "recentFocusValue", "12.25")
        DataStore.SetUnitValue(21, "focusValueMax", "30")
        DataStore.Save()
        SettingUIRun.Run("SettingFocus_UI", 21, Sub(dlg)
                                                    ' The labels are read only after the main image
                                                    ' window's Redraw.
                                                    Find(Of SetupImageWindow)(dlg, "imgMain").Redraw()
                                                    Assert.Equal("12.2500", Find(Of Control)(dlg, "lblFocusVal").Text)
                                                    Assert.Equal("30.0000", Find(Of Control)(dlg, "lblFocusMaxVal").Text)
                                                    ' btnDispChange turns imgGraph's through display
                                                    ' off, and the label then reports the frozen image.
                                                    Click(dlg, "btnDispChange")
                                                    Assert.False(Find(Of SetupImageWindow)(dlg, "imgGraph").throughDisp)
                                                    Assert.Equal("Showing the frozen image", Find(Of Control)(dlg, "lblthrFreese").Text)
                                                    Click(dlg, "btnMaxValReset")
                                                    Find(Of ValueSetControl)(dlg, "valsetLowerFocus").Value = 100
                                                    ' The region's five numbers, 1, 10, 20, 110 and 120,
                                                    ' reappear unchanged after the prefix of the stored
                                                    ' Figure0 text.
                                                    Find(Of FigureSetControl)(dlg, "figRegion").SetFigureData(FigureSetControl.ToFigureData({1, 10, 20, 110, 120}))
                                                    Click(dlg, "btnOK")
                                                End Sub)
        Assert.Equal({"0", "100", "6;65556,1,10,20,110,120"}, {"ResetFocusValue", "lowerFocus", "Figure0"}.Select(Function(n) FileValue(21, n)).ToArray())
        ' The same edits, made again with other values and then cancelled, must leave lowerFocus
        ' and Figure0 exactly as the first run's OK saved them.
        SettingUIRun.Run("SettingFocus_UI", 21, Sub(dlg)
                                                    Find(Of ValueSetControl)(dlg, "valsetLowerFocus").Value = 5
                                                    Find(Of FigureSetControl)(dlg, "figRegion").SetFigureData(FigureSetControl.ToFigureData({1, 0, 0, 5, 5}))
                                                    Click(dlg, "btnCancel")
                                                End Sub)
        Assert.Equal({"100", "6;65556,1,10,20,110,120"}, {"lowerFocus", "Figure0"}.Select(Function(n) FileValue(21, n)).ToArray())
    End Sub

    <Fact>
    Public Sub DetectionPointExpressionsAreOpenOnlyForTheExpressionSettingAndKeptAfterOk()
        UseSampleData()
        ' X is saved before start and shown with four decimals: 12.5 as "12.5000".
        DataStore.SetUnitValue(22, "X", "12.5")
        DataStore.Save()
        SettingUIRun.Run("DetectionPoint_UI", 22, Sub(dlg)
                                                      Assert.Equal("12.5000", Find(Of Control)(dlg, "lblXValue").Text)
                                                      ' The expression boxes stay disabled until the
                                                      ' expression setting (rdoCalc) is chosen. Choosing
                                                      ' it is stored as settingType "1".
                                                      Assert.False(Find(Of CalculationBox)(dlg, "calX").Enabled)
                                                      Find(Of RadioButton)(dlg, "rdoCalc").Checked = True
                                                      Assert.True(Find(Of CalculationBox)(dlg, "calX").Enabled)
                                                      Find(Of CalculationBox)(dlg, "calX").CalculateStr = "U0.X+10"
                                                      Find(Of CalculationBox)(dlg, "calTH").CalculateStr = "U0.TH"
                                                      Click(dlg, "btnOK")
                                                  End Sub)
        Assert.Equal("1", FileValue(22, "settingType"))
        Assert.Equal("U0.X+10", FileValue(22, "setPosX"))
        Assert.Equal("U0.TH", FileValue(22, "setPosTH"))
    End Sub

End Class
