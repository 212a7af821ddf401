''' <summary>103: the manual parameter tuning window (ParameterRegulationWindow) of the optimization page.</summary>
Partial Public Class FineMatchingAnalysisAIUITests

    ''' <summary>The value cell of a row of the window's parameter grid.</summary>
    Private Shared Function RegulationValue(ByVal window As Control, ByVal grid As String, ByVal row As Integer) As DataGridViewCell
        ' Finds the named parameter control inside the window, then the DataGridView called "grid"
        ' inside that, and returns the cell of the given row in column
        ' ParamDataTable.COLUMN_VALUE.
        Return SettingUIRun.Find(Of DataGridView)(SettingUIRun.Find(Of Control)(window, grid), "grid").Rows(row).Cells(VariableManager.ParamDataTable.COLUMN_VALUE)
    End Function

    ''' <summary>
    ''' Row 1 is set to 60 and confirmed with the window's OK; row 2 is set to 7 and cancelled;
    ''' reopening shows row 2 back at "0", and the dialog's OK saves 60 and 0.
    ''' </summary>
    <Fact>
    Public Sub TunedValueIsKeptAfterOkAndCancelPutsTheBackupBack()
        MakeImages(UseSampleData())
        ListParts("0", "1")
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              SettingUIRun.Find(Of TabControl)(dlg, "tabPages").SelectedIndex = 2
                                                              Dim window As Control = OpenTool(dlg, 2, "tsmParameterRegulationWindow")
                                                              RegulationValue(window, "dgvParameterRegulationInput", 1).Value = "60" ' difference
                                                              SettingUIRun.Find(Of Button)(window, "btnOk").PerformClick()
                                                              ' The returned content is not taken again: the test
                                                              ' keeps using window, so it relies on each open
                                                              ' showing the same content control.
                                                              OpenTool(dlg, 2, "tsmParameterRegulationWindow")
                                                              RegulationValue(window, "dgvParameterRegulationInput", 2).Value = "7" ' defect brightness
                                                              SettingUIRun.Find(Of Button)(window, "btnCancel").PerformClick()
                                                              OpenTool(dlg, 2, "tsmParameterRegulationWindow")
                                                              ' Cancel restored "0", the value row 2 had before
                                                              ' the 7 was typed.
                                                              Assert.Equal("0", RegulationValue(window, "dgvParameterRegulationInput", 2).Value)
                                                              SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                                          End Sub)
        Assert.Equal({"60", "0"}, {"filterParam.difference", "filterParam.defectBrightness"}.Select(Function(n) FileValue(UNIT, n)).ToArray())
    End Sub

    ''' <summary>
    ''' The text file must exist before btnMeasurement is clicked; its two parameterRegulation
    ''' values are what rows 0 and 1 of the output grid are then expected to show.
    ''' </summary>
    <Fact>
    Public Sub MeasurementShowsWhatTheDeviceMeasuredOnTheSelectedImage()
        Dim folder As String = UseSampleData()
        MakeImages(folder)
        ListParts("0", "1")
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              SettingUIRun.Find(Of TabControl)(dlg, "tabPages").SelectedIndex = 2
                                                              Dim window As Control = OpenTool(dlg, 2, "tsmParameterRegulationWindow")
                                                              ' the NG grid's selected part2
                                                              File.WriteAllLines(Path.Combine(folder, "Unit64.part2.bmp.txt"), {"parameterRegulation.l=12", "parameterRegulation.ar=140.5"})
                                                              SettingUIRun.Find(Of Button)(window, "btnMeasurement").PerformClick()
                                                              ' CStr because the cell's Value is an Object; the
                                                              ' numbers are compared as text.
                                                              Assert.Equal({"12", "140.5"}, {0, 1}.Select(Function(i) CStr(RegulationValue(window, "dgvParameterRegulationOutput", i).Value)).ToArray())
                                                          End Sub)
    End Sub

End Class
