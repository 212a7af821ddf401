Imports System.Reflection
Imports FZPlatform
Imports FZ_CustomControl

''' <summary>The image-window setting windows of 063 EcCrossUI, 067 EcCornerUI, 079 ShapeSearch2UI and 083 EcmSearchUI (units 33-36), run as their setup starts them.</summary>
Public Class ProcItemUIBatchCTests

    ''' <summary>
    ''' Typed lookup of a control by its Name anywhere in the window, handed to SettingUIRun.Find;
    ''' the type argument lets callers set properties such as SelectedIndex or Value without a cast,
    ''' and Friend lets other test classes reuse it.
    ''' </summary>
    Friend Shared Function Find(Of T As Control)(ByVal dlg As Form, ByVal name As String) As T
        Return SettingUIRun.Find(Of T)(dlg, name)
    End Function

    ''' <summary>
    ''' Controls.Find with True also searches nested containers, and the first match is clicked; a
    ''' name that matches nothing gives an empty array, so indexing it throws and the test stops at
    ''' that name.
    ''' </summary>
    Friend Shared Sub Click(ByVal dlg As Form, ByVal name As String)
        FZPanDATests.Click(dlg.Controls.Find(name, True)(0))
    End Sub

    ''' <summary>Shows tab page index of the window's tab control, as the user's click on it.</summary>
    Friend Shared Sub ShowTab(ByVal dlg As Form, ByVal tabs As String, ByVal index As Integer)
        ' Setting SelectedIndex switches the page in code; DoEvents then runs the window messages
        ' still queued, so the window's work on the tab change is done before the caller's next
        ' assertion, e.g. ShowTab(dlg, "tcNormal", 1) is what moves the EcCross image window to
        ' subNo 6.
        Find(Of TabControl)(dlg, tabs).SelectedIndex = index
        Application.DoEvents()
    End Sub

    ''' <summary>Drags the mouse over the image window from (x1, y1) to (x2, y2) (window points).</summary>
    Friend Shared Sub Drag(ByVal img As Control, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        ' Each inner array is (method name, x, y); down at the start, a single move to the end and
        ' up at the end make one drag with no points between, so Drag(img, 10, 10, 60, 40) presses
        ' at (10,10) and moves and releases at (60,40).
        For Each m As Object() In {New Object() {"OnMouseDown", x1, y1}, New Object() {"OnMouseMove", x2, y2}, New Object() {"OnMouseUp", x2, y2}}
            ' The protected OnMouseDown, OnMouseMove and OnMouseUp are reached by reflection on
            ' Control, and Invoke dispatches to the image window's overrides; no Windows message
            ' or mouse capture is involved, and the args are left button, one click, the point and
            ' wheel delta 0.
            GetType(Control).GetMethod(CStr(m(0)), BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(img, New Object() {New MouseEventArgs(MouseButtons.Left, 1, CInt(m(1)), CInt(m(2)), 0)})
        Next
    End Sub

    ''' <summary>Stores values in the units of the sample scene, as the measurement would leave them.</summary>
    Friend Shared Sub Store(ByVal unitNo As Integer, ByVal ParamArray values As String())
        ' values alternates name and value, so i steps by 2 with values(i) as the name and
        ' values(i + 1) as its value; an odd count makes the last read run past the array and
        ' throw, while Store(33, "crossX", "101.5", "crossY", "20") sets two values.
        For i As Integer = 0 To values.Length - 1 Step 2
            DataStore.SetUnitValue(unitNo, values(i), values(i + 1))
        Next
        ' Save runs once, after every pair has been set.
        DataStore.Save()
    End Sub

    ''' <summary>
    ''' Reads each named value of the unit with FileValue in the order given, so the result lines up
    ''' element by element with the expected array passed to Assert.Equal.
    ''' </summary>
    Private Shared Function Values(ByVal unitNo As Integer, ByVal ParamArray names As String()) As String()
        Return names.Select(Function(n) FileValue(unitNo, n)).ToArray()
    End Function

    <Fact>
    Public Sub EcCrossRegionIsDrawnInEditModeAndKeptAfterOkNotAfterCancel()
        UseSampleData()
        ' First run, with no region stored: the region control starts in FigMakeMode, the one drag
        ' from (10,10) to (60,40) makes its single figure, and Cancel must keep that figure out of
        ' the unit.
        SettingUIRun.Run("EcCross_UI", 33, Sub(dlg)
                                                Dim fig As FigureSetControl = Find(Of FigureSetControl)(dlg, "figsetAria")
                                                Assert.Equal(FigEditMode.FigMakeMode, fig.EditMode)
                                                Drag(Find(Of Control)(dlg, "imgMain"), 10, 10, 60, 40)
                                                Assert.Equal(1, fig.FigCount)
                                                Click(dlg, "btnCancel")
                                            End Sub)
        ' After Cancel the unit has no Figure0 value at all.
        Assert.Null(FileValue(33, "Figure0"))
        ' Second run draws the same rectangle but ends with OK, which writes figure 0 to unit 33.
        SettingUIRun.Run("EcCross_UI", 33, Sub(dlg)
                                                Drag(Find(Of Control)(dlg, "imgMain"), 10, 10, 60, 40)
                                                Click(dlg, "btnOK")
                                            End Sub)
        ' kind and data are passed ByRef for GetUnitFigure to fill; data starts as Nothing, so a
        ' call that fills nothing fails at data(0).
        Dim kind As Integer, data As Integer() = Nothing
        FZ_FormBase.FZ_FormBase.GetUnitFigure(33, 0, kind, data)
        ' Masking with &HFFFF0000 keeps only the upper 16 bits of the first word, and they must
        ' equal 1 whatever the lower 16 bits are: &H10028 passes, &H20028 fails.
        Assert.Equal(&H10000, data(0) And &HFFFF0000)
        ' Third run opens with the stored figure, so the region control starts in edit mode None
        ' instead of FigMakeMode.
        SettingUIRun.Run("EcCross_UI", 33, Sub(dlg) Assert.Equal(FigEditMode.None, Find(Of FigureSetControl)(dlg, "figsetAria").EditMode))
    End Sub

    <Fact>
    Public Sub EcCrossEdgeViewReferenceLineLevelAndMeasurementReachTheUnit()
        UseSampleData()
        ' Stored before the window opens; the window later shows referencePosX 12.5 in the
        ' reference position control, beforeScrollRefPosX as "3.2500", and the cross values on the
        ' measurement tab.
        Store(33, "referencePosX", "12.5", "referencePosY", "7", "beforeScrollRefPosX", "3.25", "crossX", "101.5", "crossY", "20", "angle", "45.125", "crossCount", "2")
        SettingUIRun.Run("EcCross_UI", 33, Sub(dlg)
                                                ' The reference unit is picked from the scene's Detection Point units (after the "nothing" item).
                                                Assert.Equal({"22.Detection Point"}, Find(Of UnitComboBox)(dlg, "ucbRefUnit").Items.Cast(Of String)().Skip(1).ToArray())
                                                ' btnEdge opens the edge panel and puts the image
                                                ' window on sub-image 1; the tab change below moves
                                                ' it to 6.
                                                Click(dlg, "btnEdge")
                                                Assert.True(Find(Of Control)(dlg, "grpEdgeExist").Visible)
                                                Assert.Equal(1, Find(Of SetupImageWindow)(dlg, "imgMain").subNo)
                                                ' Slider 40 and mask combo index 2 come back from
                                                ' the file as edgeThresh "40" and maskSize "2" after
                                                ' OK.
                                                Find(Of SliderSet)(dlg, "SliderSet1").Value = 40
                                                Find(Of ComboBox)(dlg, "ComboBoxEx1").SelectedIndex = 2
                                                ShowTab(dlg, "tcNormal", 1)
                                                Assert.Equal(6, Find(Of SetupImageWindow)(dlg, "imgMain").subNo)
                                                ' btnSetStdPos copies the stored reference position
                                                ' into the control, and the output label shows
                                                ' beforeScrollRefPosX with four decimals.
                                                Click(dlg, "btnSetStdPos")
                                                Assert.Equal(12.5, Find(Of StandardSet)(dlg, "stdReferencePos").PositionX)
                                                Assert.Equal("3.2500", Find(Of Control)(dlg, "lblOutPutValueX").Text)
                                                ' Choosing the reference-unit type shows grpRefUnit
                                                ' and is saved as refSettingType "1".
                                                Find(Of RadioButton)(dlg, "rdoRefUnitType").Checked = True
                                                Assert.True(Find(Of Control)(dlg, "grpRefUnit").Visible)
                                                ShowTab(dlg, "tcNormal", 2)
                                                Dim level As ComboBox = Find(Of ComboBox)(dlg, "cmbLineConnerctLevel")
                                                Assert.Equal("Custom", level.Items(5))
                                                ' Index 3 loads the preset angle 6, tip distance 50
                                                ' and seam distance 8; changing one by hand, here
                                                ' the tip distance from 50 to 33, moves the combo to
                                                ' index 5, "Custom", saved as lineConnerctLevel "5"
                                                ' with connectTipDist "33".
                                                level.SelectedIndex = 3
                                                Assert.Equal({6.0, 50.0, 8.0}, {"valsetConnectAngle", "valsetConnectTipDist", "valsetConnectSeamDist"}.Select(Function(n) Find(Of NumericBox)(dlg, n).Value).ToArray())
                                                Find(Of NumericBox)(dlg, "valsetConnectTipDist").Value = 33
                                                Assert.Equal(5, level.SelectedIndex)
                                                ShowTab(dlg, "tcNormal", 4)
                                                ' Measure fills the labels from the values stored
                                                ' above, coordinates and angle with four decimals
                                                ' ("45.125" shows as "45.1250") and the corner count
                                                ' as a whole number.
                                                Click(dlg, "btnMeassure")
                                                Assert.Equal({"101.5000", "20.0000", "45.1250", "2"}, {"lblMeasX", "lblMeasY", "lblMeasAngle", "lblMeasCornerCount"}.Select(Function(n) Find(Of Control)(dlg, n).Text).ToArray())
                                                ShowTab(dlg, "tcNormal", 5)
                                                ' rdoUndo on the last tab ends as overallJudge "1".
                                                Find(Of RadioButton)(dlg, "rdoUndo").Checked = True
                                                Click(dlg, "btnOK")
                                            End Sub)
        ' All eight values are read back from the unit's file after OK, so each one proves its
        ' control change was saved and not only shown.
        Assert.Equal({"40", "2", "1", "5", "33", "6", "8", "1"}, Values(33, "edgeThresh", "maskSize", "refSettingType", "lineConnerctLevel", "connectTipDist", "connectDir", "connectSeamDist", "overallJudge"))
    End Sub

    <Fact>
    Public Sub EcCornerDetailMergeLineLevelReferenceAndMeasurementReachTheUnit()
        UseSampleData()
        ' Stored corner result and reference position; beforeScrollRefPosY "4" is what
        ' lblOutPutValueY later shows as "4.0000".
        Store(34, "cornerX", "11.5", "cornerY", "2", "angle", "90", "cornerCount", "1", "referencePosX", "30", "beforeScrollRefPosY", "4")
        SettingUIRun.Run("EcCorner_UI", 34, Sub(dlg)
                                                 ' This drawn region is what makes Figure0 non-null
                                                 ' after OK.
                                                 Drag(Find(Of Control)(dlg, "imgMain"), 5, 5, 50, 50)
                                                 ShowTab(dlg, "tcNormal", 1)
                                                 Click(dlg, "btnSetStdPos")
                                                 Assert.Equal(30.0, Find(Of StandardSet)(dlg, "stdReferencePos").PositionX)
                                                 Assert.Equal("4.0000", Find(Of Control)(dlg, "lblOutPutValueY").Text)
                                                 ShowTab(dlg, "tcNormal", 2)
                                                 ' Index 0 loads a connect angle of 3; setting the
                                                 ' seam distance to 7 by hand turns the combo to
                                                 ' index 5, "Custom", saved with connectSeamDist "7".
                                                 Find(Of ComboBox)(dlg, "cmbLineConnerctLevel").SelectedIndex = 0
                                                 Assert.Equal(3.0, Find(Of NumericBox)(dlg, "valsetConnectAngle").Value)
                                                 Find(Of NumericBox)(dlg, "valsetConnectSeamDist").Value = 7
                                                 Assert.Equal(5, Find(Of ComboBox)(dlg, "cmbLineConnerctLevel").SelectedIndex)
                                                 ShowTab(dlg, "tcNormal", 3)
                                                 ' The detail view shows the corner merge group and
                                                 ' hides grpLine0Cond; valMargeAngle 15 is then saved
                                                 ' as margeAngle.
                                                 Click(dlg, "btnDetail")
                                                 Assert.True(Find(Of Control)(dlg, "grpCornerMarge").Visible)
                                                 Assert.False(Find(Of Control)(dlg, "grpLine0Cond").Visible)
                                                 Find(Of NumericBox)(dlg, "valMargeAngle").Value = 15
                                                 ShowTab(dlg, "tcNormal", 4)
                                                 ' The X label already starts with "11.5" before
                                                 ' Measure is clicked, from the stored cornerX; only
                                                 ' that prefix is compared here, the full
                                                 ' four-decimal text after Measure.
                                                 Assert.Equal("11.5", Find(Of Control)(dlg, "lblMeasX").Text.Substring(0, 4))
                                                 Click(dlg, "btnMeassure")
                                                 Assert.Equal({"11.5000", "2.0000", "90.0000", "1"}, {"lblMeasX", "lblMeasY", "lblMeasAngle", "lblMeasCornerCount"}.Select(Function(n) Find(Of Control)(dlg, n).Text).ToArray())
                                                 Click(dlg, "btnOK")
                                             End Sub)
        Assert.Equal({"5", "7", "15"}, Values(34, "lineConnerctLevel", "connectSeamDist", "margeAngle"))
        Assert.NotNull(FileValue(34, "Figure0"))
    End Sub

    <Fact>
    Public Sub EcCornerResultLabelsShowTheCornerCountAndAngleOfTheLastMeasurement()
        UseSampleData()
        ' correlation is stored as well, but no label for it is checked.
        Store(34, "angle", "45.5", "cornerCount", "3", "correlation", "77")
        SettingUIRun.Run("EcCorner_UI", 34, Sub(dlg)
                                                 ' Only the tab is shown, with no Measure click, so
                                                 ' the labels must already hold the stored angle and
                                                 ' cornerCount; the angle is checked by its prefix
                                                 ' only.
                                                 ShowTab(dlg, "tcNormal", 4)
                                                 Assert.Equal("3", Find(Of Control)(dlg, "lblMeasCornerCount").Text)
                                                 Assert.StartsWith("45.5", Find(Of Control)(dlg, "lblMeasAngle").Text)
                                                 Click(dlg, "btnCancel")
                                             End Sub)
    End Sub

    <Fact>
    Public Sub EcCornerEdgeButtonOpensTheEdgePanelAgainAfterATabChange()
        UseSampleData()
        SettingUIRun.Run("EcCorner_UI", 34, Sub(dlg)
                                                 ' btnEdge opens the edge panel; moving to tab 1 and
                                                 ' back to tab 0 closes it, and btnEdge must then
                                                 ' open it again.
                                                 Click(dlg, "btnEdge")
                                                 Assert.True(Find(Of Control)(dlg, "grpEdgeExist").Visible)
                                                 ShowTab(dlg, "tcNormal", 1)
                                                 ShowTab(dlg, "tcNormal", 0)
                                                 Assert.False(Find(Of Control)(dlg, "grpEdgeExist").Visible)
                                                 Click(dlg, "btnEdge")
                                                 Assert.True(Find(Of Control)(dlg, "grpEdgeExist").Visible)
                                                 Click(dlg, "btnCancel")
                                             End Sub)
    End Sub

    <Fact>
    Public Sub ShapeSearchModelIsRegisteredAndAFailedRegistrationIsReported()
        UseSampleData()
        SettingUIRun.Run("ShapeSearch2_UI", 35, Sub(dlg)
                                                     ' The first drag makes the model figure, and
                                                     ' FigCount 1 shows it was accepted.
                                                     Dim img As Control = Find(Of Control)(dlg, "imgMain")
                                                     Drag(img, 10, 10, 40, 40)
                                                     Assert.Equal(1, Find(Of FigureSetControl)(dlg, "figsetModel").FigCount)
                                                     ' Written while the window is open and before the
                                                     ' second drag: checkModelData "0" and
                                                     ' modelRegistorResult "-7" set up the failed
                                                     ' registration, which must be reported with a
                                                     ' message mentioning "memory".
                                                     Store(35, "checkModelData", "0", "modelRegistorResult", "-7")
                                                     ' OnDialog runs the handler when a MessageDialog
                                                     ' appears, here checking its text and closing it;
                                                     ' the Using block ends the wait, and Shown proves
                                                     ' the dialog came up during the second drag.
                                                     Using refused = SettingUIRun.OnDialog(Of MessageDialog)(Sub(m)
                                                                                                                Assert.Contains("memory", m.Controls.Find("lblMessage", True)(0).Text)
                                                                                                                m.Close()
                                                                                                            End Sub)
                                                         Drag(img, 50, 50, 90, 90)
                                                         Assert.True(refused.Shown)
                                                     End Using
                                                     Click(dlg, "btnOK")
                                                 End Sub)
        Dim kind As Integer, data As Integer() = Nothing
        FZ_FormBase.FZ_FormBase.GetUnitFigure(35, 0, kind, data)
        ' Shifting right by 16 keeps the upper half of the first word; any nonzero value passes.
        Assert.NotEqual(0, data(0) >> 16)
    End Sub

    <Fact>
    Public Sub ShapeSearchParametersSwitchTheirFieldsAndMeasurementShowsTheResult()
        UseSampleData()
        Store(35, "count", "3", "correlation", "98.25", "positionX", "320", "referencePosX", "8", "referencePosAngle", "15")
        SettingUIRun.Run("ShapeSearch2_UI", 35, Sub(dlg)
                                                     ' Model detail opens grpModelDetail; ticking
                                                     ' chkScale brings up a MessageDialog, closed by the
                                                     ' handler, enables limScale and is saved as
                                                     ' changeSize "1".
                                                     Click(dlg, "btnModelDeteil")
                                                     Assert.True(Find(Of Control)(dlg, "grpModelDetail").Visible)
                                                     Using caution = SettingUIRun.OnDialog(Of MessageDialog)(Sub(m) m.Close())
                                                         Click(dlg, "chkScale")
                                                         Assert.True(caution.Shown)
                                                     End Using
                                                     Assert.True(Find(Of Control)(dlg, "limScale").Enabled)
                                                     ShowTab(dlg, "tcNormal", 2)
                                                     ' rdoDetUnitType shows grpDetUnit and is saved as
                                                     ' detSettingType "1".
                                                     Find(Of RadioButton)(dlg, "rdoDetUnitType").Checked = True
                                                     Assert.True(Find(Of Control)(dlg, "grpDetUnit").Visible)
                                                     ShowTab(dlg, "tcNormal", 3)
                                                     ' btnMeasureRef copies the stored referencePosX 8
                                                     ' into stdsetRefPos.
                                                     Click(dlg, "btnMeasureRef")
                                                     Assert.Equal(8.0, Find(Of StandardSet)(dlg, "stdsetRefPos").PositionX)
                                                     ShowTab(dlg, "tcNormal", 4)
                                                     ' valsetCount stays disabled until chkMulti is
                                                     ' ticked (isMulti "1"); chkRotate with a low turn
                                                     ' range of -45 ends as rotation "1" and startAngle
                                                     ' "-45".
                                                     Assert.False(Find(Of Control)(dlg, "valsetCount").Enabled)
                                                     Click(dlg, "chkMulti")
                                                     Assert.True(Find(Of Control)(dlg, "valsetCount").Enabled)
                                                     Click(dlg, "chkRotate")
                                                     Find(Of LimitBox)(dlg, "limTurnRange").LowValue = -45
                                                     ' Measure shows count, correlation and X from the
                                                     ' stored values: "3" as is, "98.25" as "98.2500",
                                                     ' "320" as "320.0000".
                                                     Click(dlg, "btnMeassure")
                                                     Assert.Equal({"3", "98.2500", "320.0000"}, {"lblSearchNumVal", "lblCorrVal", "lblSearchXVal"}.Select(Function(n) Find(Of Control)(dlg, n).Text).ToArray())
                                                     Click(dlg, "btnOK")
                                                 End Sub)
        Assert.Equal({"1", "1", "1", "1", "-45"}, Values(35, "changeSize", "detSettingType", "isMulti", "rotation", "startAngle"))
    End Sub

    <Fact>
    Public Sub EcmSearchModelThenMaskAreRegisteredAndParametersAndMeasurementReachTheUnit()
        UseSampleData()
        Store(36, "correlation", "91.5", "positionX", "12", "positionY", "34", "angle", "-2")
        SettingUIRun.Run("EcmSearch_UI", 36, Sub(dlg)
                                                  ' This one FigureSetControl takes the figures of all
                                                  ' three drags in turn; it starts in FigMakeMode.
                                                  Dim fig As FigureSetControl = Find(Of FigureSetControl)(dlg, "figsetSetting")
                                                  Assert.Equal(FigEditMode.FigMakeMode, fig.EditMode)
                                                  ' The drag makes the first figure, and
                                                  ' SwitchEditMode leaves make mode, after which
                                                  ' btnMask is enabled.
                                                  Drag(Find(Of Control)(dlg, "imgMain"), 20, 20, 80, 60)
                                                  fig.SwitchEditMode()
                                                  Assert.True(Find(Of Control)(dlg, "btnMask").Enabled)
                                                  ' btnMask switches the control to ident number 2
                                                  ' with at most 8 figures, and the next drag draws
                                                  ' one mask.
                                                  Click(dlg, "btnMask")
                                                  Assert.Equal(2, fig.DataIdentNum_Figure)
                                                  Assert.Equal(8, fig.FigureMax)
                                                  Drag(Find(Of Control)(dlg, "imgMain"), 30, 30, 50, 50)
                                                  ' On tab 2 the control is empty again (FigCount 0),
                                                  ' and the drag draws that tab's figure.
                                                  ShowTab(dlg, "tcNormal", 2)
                                                  Assert.Equal(0, fig.FigCount)
                                                  Drag(Find(Of Control)(dlg, "imgMain"), 10, 10, 90, 70)
                                                  ' chkRotation enables limTurnAlngle and is saved as
                                                  ' rotation "1"; chkSizechange with cmbUmu at index 2
                                                  ' ends as chgsize "3".
                                                  Click(dlg, "chkRotation")
                                                  Assert.True(Find(Of Control)(dlg, "limTurnAlngle").Enabled)
                                                  Click(dlg, "chkSizechange")
                                                  Find(Of ComboBox)(dlg, "cmbUmu").SelectedIndex = 2
                                                  ShowTab(dlg, "tcNormal", 5)
                                                  Click(dlg, "btnMeassure")
                                                  Assert.Equal({"91.5000", "12.0000", "34.0000", "-2.0000"}, {"lblMeasCorr", "lblMeasSearchX", "lblMeasSearchY", "lblMeassureAngle"}.Select(Function(n) Find(Of Control)(dlg, n).Text).ToArray())
                                                  Click(dlg, "btnOK")
                                              End Sub)
        Assert.Equal({"1", "3"}, Values(36, "rotation", "chgsize"))
        Dim kind As Integer, data As Integer() = Nothing
        ' Each of the three drawn figures, 0 to 2, must have 1 in the upper 16 bits of its first
        ' word.
        For Each figNo As Integer In {0, 1, 2}
            FZ_FormBase.FZ_FormBase.GetUnitFigure(36, figNo, kind, data)
            Assert.Equal(1, data(0) >> 16)
        Next
    End Sub

End Class
