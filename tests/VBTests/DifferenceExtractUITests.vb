Imports FZPlatform
Imports FZ_CustomControl

''' <summary>071 DifferenceExtractUI: the difference extraction of unit 29 (DifferenceExtract_UI.exe 29).</summary>
Public Class DifferenceExtractUITests

    ''' <summary>
    ''' The dialog is started with unit 29, and the asserts read unit 29's stored values.
    ''' </summary>
    Private Const UNIT As Integer = 29

    <Fact>
    Public Sub ModeDICodeBoundaryAndColourAreKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("DifferenceExtract_UI", UNIT, Sub(dlg)
                                                           ' cmbSelectDICode is disabled in the sample's mode.
                                                           ' It is enabled only once cmbSelectMode is at index
                                                           ' 1, whose text is "DI mode", so the code is picked
                                                           ' after the mode.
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
                                                           ' SetColor with (10, 20, 30) is expected to store
                                                           ' colorR "10" and colorB "30".
                                                           SettingUIRun.Find(Of ColorSetControl)(dlg, "ColorSetControl1").SetColor(Drawing.Color.FromArgb(10, 20, 30))
                                                           FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnOK"))
                                                       End Sub)
        ' DI mode is stored as modekind "1", code index 5 as DIcode "5", and the checked box as
        ' boundaryInspection "1".
        Assert.Equal("1", FileValue(UNIT, "modekind"))
        Assert.Equal("5", FileValue(UNIT, "DIcode"))
        Assert.Equal("1", FileValue(UNIT, "boundaryInspection"))
        Assert.Equal("10", FileValue(UNIT, "colorR"))
        Assert.Equal("30", FileValue(UNIT, "colorB"))
    End Sub

    <Fact>
    Public Sub OneClickOnTheBoundaryLevelsPlusStepsItOnceWithOneCaution()
        UseSampleData()
        SettingUIRun.Run("DifferenceExtract_UI", UNIT, Sub(dlg)
                                                           ProcItemUIBatchCTests.ShowTab(dlg, "tcNormal", 1)
                                                           Dim level As ValueSetControl = SettingUIRun.Find(Of ValueSetControl)(dlg, "valLevel")
                                                           ' The sample level is 5.0, and one step of "+" is
                                                           ' expected to make it 6.0.
                                                           Assert.Equal(5.0, level.Value)
                                                           ' The step's caution opens while "+" is pressed and takes its release; the user clicks its OK.
                                                           Dim cautions As New List(Of Form)
                                                           ' cautions holds every MessageDialog already
                                                           ' answered, so each is clicked only once and its
                                                           ' count tells how many opened. The Windows Forms
                                                           ' timer ticks on the UI thread, so it can act only
                                                           ' while messages are pumped, as the loop below does.
                                                           Using answer As New Timer With {.Interval = 20}
                                                               AddHandler answer.Tick, Sub(sender, e)
                                                                                           ' ToArray copies OpenForms first, because clicking
                                                                                           ' OK closes a form and would otherwise change the
                                                                                           ' collection during the loop.
                                                                                           For Each m As MessageDialog In Application.OpenForms.OfType(Of MessageDialog)().ToArray()
                                                                                               If m.Visible AndAlso Not cautions.Contains(m) Then
                                                                                                   cautions.Add(m)
                                                                                                   SettingUIRun.MouseClick(SettingUIRun.Find(Of Control)(m, "btnOK"))
                                                                                               End If
                                                                                           Next
                                                                                       End Sub
                                                               answer.Start()
                                                               ' &H201 is the Win32 WM_LBUTTONDOWN message. Only
                                                               ' the press is sent here, with no release message.
                                                               SettingUIRun.MouseMessage(SettingUIRun.Find(Of Control)(level, "btnUp"), &H201)
                                                               Dim wait As Stopwatch = Stopwatch.StartNew()
                                                               ' Pumping with DoEvents for one second gives the 20
                                                               ' ms timer about 50 ticks, so a repeated step or a
                                                               ' second caution would show up before the counts are
                                                               ' checked.
                                                               While wait.ElapsedMilliseconds < 1000
                                                                   Application.DoEvents()
                                                               End While
                                                           End Using
                                                           Assert.Equal(6.0, level.Value)
                                                           Assert.Equal(1, cautions.Count)
                                                       End Sub)
    End Sub

End Class
