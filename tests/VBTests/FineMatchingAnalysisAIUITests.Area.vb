Imports System.Reflection
Imports FZPlatform

''' <summary>103 FineMatchingAnalysisAI_UI: the measuring area (figure 0) set from the learning page's menu.</summary>
Partial Public Class FineMatchingAnalysisAIUITests

    ''' <summary>On the learning page, opens the measuring-area dialog and drags a rectangle from (20, 30) to (120, 90) of its image; the figure data drawn.</summary>
    Private Shared Function DrawArea(ByVal dlg As Form) As Integer()
        Dim drawn() As Integer = Nothing
        SettingUIRun.Find(Of TabControl)(dlg, "tabPages").SelectedIndex = 1
        Dim area As ToolStripItem = SettingUIRun.Find(Of MenuStrip)(Page(dlg, 1), "menuMain").Items("tsmSetLearningAreaWindow")
        Assert.NotNull(area.Image)
        Using figure = SettingUIRun.OnDialog(Of FineMatchingAnalysisAI_UI.FigureSetDialog)(
            Sub(f)
                Dim tool As ProcItemDialog.ToolWindowForm = DirectCast(SettingUIRun.Find(Of MenuStrip)(f, "menuMain").Items("tsmSetFigureWindow").Tag, ProcItemDialog.ToolWindowForm)
                Dim image As FZ_CustomControl.SetupImageWindow = SettingUIRun.Find(Of ProcItemDialog.ZoomableSetupImageWIndow)(f, "imgFileImage").SetupImageWindow
                Assert.True(image.Height > 100) ' The dialog opens with room for its image.
                Dim edit As Button = SettingUIRun.Find(Of Button)(tool.Content, "btnEdit")
                edit.PerformClick()
                For Each m As String In {"OnMouseDown", "OnMouseMove", "OnMouseUp"}
                    Dim p As Drawing.Point = If(m = "OnMouseDown", New Drawing.Point(20, 30), New Drawing.Point(120, 90))
                    image.GetType().GetMethod(m, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(image, {New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)})
                Next
                Dim p1 As Drawing.Point = image.GetLawPoint(20, 30), p2 As Drawing.Point = image.GetLawPoint(120, 90)
                drawn = FZ_CustomControl.FigureSetControl.ToFigureData({0, p1.X, p1.Y, p2.X, p2.Y})
                edit.PerformClick() ' The end of the edit closes the dialog.
                tool.Dispose() ' Windows ends a form with its owner; Mono leaves it open.
            End Sub)
            area.PerformClick()
            Assert.True(figure.Shown)
        End Using
        Return drawn
    End Function

    <Fact>
    Public Sub AreaDrawnInTheMeasuringAreaDialogIsKeptInFigure0AfterOkOnly()
        UseSampleData()
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              DrawArea(dlg)
                                                              SettingUIRun.Find(Of Button)(dlg, "btnCancel").PerformClick()
                                                          End Sub)
        Assert.Equal("0;4", FileValue(UNIT, "Figure0"))
        Dim drawn() As Integer = Nothing
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              drawn = DrawArea(dlg)
                                                              ' The warning of no area goes.
                                                              Assert.Null(SettingUIRun.Find(Of MenuStrip)(Page(dlg, 1), "menuMain").Items("tsmSetLearningAreaWindow").Image)
                                                              SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                                          End Sub)
        Assert.Equal("6;" & String.Join(",", drawn), FileValue(UNIT, "Figure0"))
    End Sub

End Class
