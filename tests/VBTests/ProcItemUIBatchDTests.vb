Imports System.Reflection
Imports FZPlatform
Imports FZ_CustomControl

''' <summary>The setting windows of 020 ForcePositionSettingUI, 034 SetUnitFigureUI, 068 Panorama2UI, 078 SettingBrightUI and 084 CameraImageHDRLiteUI (units 37-41), run as their setup starts them.</summary>
Public Class ProcItemUIBatchDTests

    Private Shared Function Find(Of T As Control)(ByVal dlg As Form, ByVal name As String) As T
        Return SettingUIRun.Find(Of T)(dlg, name)
    End Function

    Private Shared Sub Click(ByVal dlg As Form, ByVal name As String)
        FZPanDATests.Click(dlg.Controls.Find(name, True)(0))
    End Sub

    Private Shared Function Values(ByVal unitNo As Integer, ByVal ParamArray names As String()) As String()
        Return names.Select(Function(n) FileValue(unitNo, n)).ToArray()
    End Function

    ''' <summary>When the window named name opens (once): user acts on it (and ends it).</summary>
    Private Shared Function OnForm(ByVal name As String, ByVal user As Action(Of Form)) As SettingUIRun.DialogWaiter
        ' The waiter's Handler is set here and attached to Application.Idle, so the check runs
        ' each time the message loop goes idle, including the loop of a modal window opened by the
        ' caller's click.
        Dim waiter As New SettingUIRun.DialogWaiter
        waiter.Handler = Sub(sender, e)
                             ' Matches on Form.Name and only a visible form; a form created but
                             ' not yet shown is passed over until a later Idle.
                             Dim f As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) o.Name = name AndAlso o.Visible)
                             ' No such form yet, so the check waits for the next Idle.
                             If f Is Nothing Then Return
                             ' Dispose and Shown both come before user runs, so Shown is True even
                             ' when user throws or closes the form.
                             waiter.Dispose()
                             waiter.Shown = True
                             user(f)
                         End Sub
        ' Callers wrap the waiter in Using, so it is disposed at the end of the block even when no
        ' form appeared, leaving Shown False for their assertion.
        AddHandler Application.Idle, waiter.Handler
        Return waiter
    End Function

    ''' <summary>Runs the program's Main for "&lt;exe&gt; unitNo 1" (the nonstop window); user acts on it.</summary>
    Private Shared Sub RunNonstop(ByVal program As String, ByVal unitNo As Integer, ByVal user As Action(Of Form))
        ' Loads "<program>.exe" from the test's base directory and takes the public method Main of
        ' type "<program>.Main"; a missing type makes GetType return Nothing and the GetMethod
        ' call throw.
        Dim main As MethodInfo = Assembly.LoadFrom(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, program & ".exe")).GetType(program & ".Main").GetMethod("Main")
        Dim failure As Exception = Nothing
        Dim act As EventHandler = Sub(sender, e)
                                      ' Acts on the first open form only, once it is visible;
                                      ' until then each Idle returns at once.
                                      If Application.OpenForms.Count = 0 OrElse Not Application.OpenForms(0).Visible Then Return
                                      Dim dlg As Form = Application.OpenForms(0)
                                      ' user's exception is kept instead of leaving the Idle
                                      ' handler, so the form is still closed below, and it is
                                      ' rethrown once Main has returned.
                                      Try
                                          user(dlg)
                                      Catch ex As Exception
                                          failure = ex
                                      End Try
                                      ' Closes the form if user's actions left it open; a form
                                      ' already disposed is not touched, as Close on it would
                                      ' throw.
                                      If Not dlg.IsDisposed Then dlg.Close()
                                  End Sub
        ' For unit 40 this gives {"SettingBright_UI.exe", "40", "1"}.
        ProcItemForm.Initialize.CommandLineArgs = {program & ".exe", unitNo.ToString(), "1"}
        AddHandler Application.Idle, act
        Try
            main.Invoke(Nothing, Nothing)
        Finally
            RemoveHandler Application.Idle, act
            ProcItemForm.Initialize.CommandLineArgs = Nothing
        End Try
        ' The new exception carries user's message with the original as InnerException, so an
        ' assertion failing inside the window fails this test.
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    <Fact>
    Public Sub SettingBrightRangeJudgementAndRegionAreKeptAfterOkNotAfterCancel()
        UseSampleData()
        ' Store from ProcItemUIBatchCTests writes the values the window shows, "12.5" and "100" as
        ' "12.5000" and "100.0000" once the graph window is redrawn.
        ProcItemUIBatchCTests.Store(40, "recentCount", "12.5", "recentAverage", "100")
        SettingUIRun.Run("SettingBright_UI", 40, Sub(dlg)
                                                      ' With this sample data the monochrome judgement
                                                      ' group is shown and the RGB one hidden.
                                                      Assert.True(Find(Of Control)(dlg, "grpJudgeMonochro").Visible)
                                                      Assert.False(Find(Of Control)(dlg, "grpJudgeRGB").Visible)
                                                      Find(Of SetupImageWindow)(dlg, "imgGraph").Redraw()
                                                      Assert.Equal({"12.5000", "100.0000"}, {Find(Of Control)(dlg, "lblCountVal").Text, Find(Of Control)(dlg, "lblBright").Text})
                                                      ' The freeze label's text before btnDispChange must
                                                      ' differ from its text after it.
                                                      Dim live As String = Find(Of Control)(dlg, "lblthrFreese").Text
                                                      Click(dlg, "btnDispChange")
                                                      Assert.NotEqual(live, Find(Of Control)(dlg, "lblthrFreese").Text)
                                                      ' Range low 20, brightness upper 180 and
                                                      ' ValueSetControl1 30 are saved as minBright,
                                                      ' upperAverage and lowerCount.
                                                      Find(Of LimitBox)(dlg, "lmtBrightRange").LowValue = 20
                                                      Find(Of LimitBox)(dlg, "lmtBright").UppValue = 180
                                                      Find(Of NumericBox)(dlg, "ValueSetControl1").Value = 30
                                                      ' The tab is set without ShowTab, so no DoEvents
                                                      ' runs before the edit button inside figRegion is
                                                      ' clicked; Controls.Find with True reaches into that
                                                      ' composite control.
                                                      Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 1
                                                      FZPanDATests.Click(Find(Of Control)(dlg, "figRegion").Controls.Find("btnEdit", True)(0))
                                                      ' Drawn in edit mode, this region becomes Figure0
                                                      ' after OK.
                                                      ProcItemUIBatchCTests.Drag(Find(Of Control)(dlg, "imgMain"), 10, 10, 50, 50)
                                                      Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 2
                                                      ' rdoUndo is saved as overallJudge "1".
                                                      Find(Of RadioButton)(dlg, "rdoUndo").Checked = True
                                                      Click(dlg, "btnOK")
                                                  End Sub)
        Assert.Equal({"20", "180", "30", "1"}, Values(40, "minBright", "upperAverage", "lowerCount", "overallJudge"))
        Assert.NotNull(FileValue(40, "Figure0"))
        ' The second run changes the range low to 50 but cancels, so minBright keeps "20" from the
        ' first run.
        SettingUIRun.Run("SettingBright_UI", 40, Sub(dlg)
                                                      Find(Of LimitBox)(dlg, "lmtBrightRange").LowValue = 50
                                                      Click(dlg, "btnCancel")
                                                  End Sub)
        Assert.Equal("20", FileValue(40, "minBright"))
    End Sub

    <Fact>
    Public Sub SettingBrightNonstopWindowShowsTheResultsAndWritesTheLimitsOnOk()
        UseSampleData()
        ' cameraColor "1" makes GroupPanel2 visible, and the average "77.5" shows in lblBright as
        ' "77.5000".
        ProcItemUIBatchCTests.Store(40, "count", "3", "average", "77.5", "cameraColor", "1")
        RunNonstop("SettingBright_UI", 40, Sub(dlg)
                                                ' The nonstop window is its own form type, checked
                                                ' by full type name.
                                                Assert.Equal("SettingBright_UI.NonstopForm", dlg.GetType().FullName)
                                                Assert.Equal("77.5000", Find(Of Control)(dlg, "lblBright").Text)
                                                Assert.True(Find(Of Control)(dlg, "GroupPanel2").Visible)
                                                ' limBrightR low 40 and valsetLowerBright 5 are
                                                ' written on OK as lowerAverageR and lowerCount.
                                                Find(Of LimitBox)(dlg, "limBrightR").LowValue = 40
                                                Find(Of NumericBox)(dlg, "valsetLowerBright").Value = 5
                                                Click(dlg, "btnOK")
                                            End Sub)
        Assert.Equal({"40", "5"}, Values(40, "lowerAverageR", "lowerCount"))
    End Sub

    <Fact>
    Public Sub PanoramaCamerasArrangementAndOffsetsReachTheUnitAndErrorsAreShown()
        UseSampleData()
        ' Stored before the window opens; with them set, the test expects the size message after
        ' the offset change and the matching message after btnMosaic.
        ProcItemUIBatchCTests.Store(39, "sizeLimit", "1", "autoMeasure", "1")
        SettingUIRun.Run("Panorama2_UI", 39, Sub(dlg)
                                                  Dim list As ListView = Find(Of ListView)(dlg, "lstParam")
                                                  ' A camera count of 3 makes three rows; row 2 is
                                                  ' then focused and selected as a click would leave
                                                  ' it, so valCameraNo 6 goes into that row's second
                                                  ' column and is saved as cameraNo2.
                                                  Find(Of NumericBox)(dlg, "valCameraNum").Value = 3
                                                  Assert.Equal(3, list.Items.Count)
                                                  list.Items(2).Focused = True
                                                  list.Items(2).Selected = True
                                                  Find(Of NumericBox)(dlg, "valCameraNo").Value = 6
                                                  Assert.Equal("6", list.Items(2).SubItems(1).Text)
                                                  ' rdoTwoLine is saved as arrangeKind "1".
                                                  Find(Of RadioButton)(dlg, "rdoTwoLine").Checked = True
                                                  ProcItemUIBatchCTests.ShowTab(dlg, "tcNormal", 1)
                                                  ' sldOffsetX stays disabled until an image is chosen
                                                  ' with rdoSelectImage1 (selectImageNo "1"); the
                                                  ' offset 10 is saved as offsetX.
                                                  Assert.False(Find(Of Control)(dlg, "sldOffsetX").Enabled)
                                                  Find(Of RadioButton)(dlg, "rdoSelectImage1").Checked = True
                                                  Assert.True(Find(Of Control)(dlg, "sldOffsetX").Enabled)
                                                  Find(Of NumericBox)(dlg, "sldOffsetX").Value = 10
                                                  Assert.Equal("The combined image is too large.", Find(Of Control)(dlg, "lblMessage").Text)
                                                  Click(dlg, "btnMosaic")
                                                  Assert.Equal("The images could not be matched.", Find(Of Control)(dlg, "lblMessage2").Text)
                                                  Click(dlg, "btnOK")
                                              End Sub)
        ' selectCamera holds the camera count 3, and measFlg ends as "1" after the btnMosaic
        ' click.
        Assert.Equal({"3", "6", "1", "1", "10", "1"}, Values(39, "selectCamera", "cameraNo2", "arrangeKind", "selectImageNo", "offsetX", "measFlg"))
    End Sub

    <Fact>
    Public Sub PanoramaCaptureFromTheLiveImageShowsTheFreezeLabel()
        UseSampleData()
        SettingUIRun.Run("Panorama2_UI", 39, Sub(dlg)
                                                  Dim label As Control = Find(Of Control)(dlg, "lblthrFreese")
                                                  ' btnDispChange puts the live text on the label, and
                                                  ' btnInputCam then switches it to the frozen text.
                                                  Click(dlg, "btnDispChange")
                                                  Assert.Equal("Showing the live image", label.Text)
                                                  Click(dlg, "btnInputCam")
                                                  Assert.Equal("Showing the frozen image", label.Text)
                                                  Click(dlg, "btnCancel")
                                              End Sub)
    End Sub

    <Fact>
    Public Sub ForcePositionEntriesTheirUnitsAndEnableFlagsAreKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("ForcePositionSetting_UI", 37, Sub(dlg)
                                                             ' The simple view starts with two rows; picking unit
                                                             ' 33 for row 1 shows "33.Ec Cross" there and fills
                                                             ' its X, Y and judge expressions as "U33.X", "U33.Y"
                                                             ' and "U33.JG".
                                                             Dim list As ListView = Find(Of ListView)(dlg, "lstSettingDataSimple")
                                                             Assert.Equal(2, list.Items.Count)
                                                             list.Items(1).Focused = True
                                                             list.Items(1).Selected = True
                                                             Find(Of UnitComboBox)(dlg, "ucbMeasurementUnitNoSimple").ItemNo = 33
                                                             Assert.Equal("33.Ec Cross", list.Items(1).SubItems(1).Text)
                                                             ' Unchecking row 0 is saved as enableFlag0000 "0",
                                                             ' while row 1 stays "1".
                                                             list.Items(0).Checked = False
                                                             ' A data count of 11 grows the list to 11 rows; row
                                                             ' 10 then gets unit 34, saved under the four-digit
                                                             ' suffix 0010.
                                                             Find(Of NumericBox)(dlg, "valDataNumSimple").Value = 11
                                                             Assert.Equal(11, list.Items.Count)
                                                             list.Items(10).Focused = True
                                                             list.Items(10).Selected = True
                                                             Find(Of UnitComboBox)(dlg, "ucbMeasurementUnitNoSimple").ItemNo = 34
                                                             Click(dlg, "btnOK")
                                                         End Sub)
        Assert.Equal({"33", "U33.X", "U33.Y", "U33.JG", "0", "1", "11", "34"}, Values(37, "measurementUnitNo0001", "expPositionX0001", "expPositionY0001", "expJudge0001", "enableFlag0000", "enableFlag0001", "dataNum", "measurementUnitNo0010"))
    End Sub

    <Fact>
    Public Sub ForcePositionDetailViewAndItsDisplayAndAreaDialogsWriteTheSelectedEntry()
        UseSampleData()
        ' forcePositionX0001 "64" is what the display dialog finds as displaySettingX0001 when it
        ' opens; transmittance0001 "50" is replaced by the dialog's 80.
        ProcItemUIBatchCTests.Store(37, "forcePositionX0001", "64", "transmittance0001", "50")
        SettingUIRun.Run("ForcePositionSetting_UI", 37, Sub(dlg)
                                                             ' The detail check switches to the detail list
                                                             ' lstSettingData, where row 1 is selected.
                                                             Click(dlg, "chkDetailSettingSimple")
                                                             Dim list As ListView = Find(Of ListView)(dlg, "lstSettingData")
                                                             list.Items(1).Focused = True
                                                             list.Items(1).Selected = True
                                                             ' Two-line intersection is saved as
                                                             ' posSettingType0001 "1", the X expression as typed,
                                                             ' and the judge upper limit as upperJudge0001 "50".
                                                             Find(Of RadioButton)(dlg, "rdoTwoLineIntersection").Checked = True
                                                             Find(Of CalculationBox)(dlg, "calExpPositionX").CalculateStr = "U33.X+1"
                                                             Find(Of LimitBox)(dlg, "limJudgeCondition").UppValue = 50
                                                             ' OnForm matches the dialog by its form name
                                                             ' "DisplaySettingFrom"; the slider set to 80 and OK
                                                             ' write transmittance0001 for the selected row.
                                                             Using display = OnForm("DisplaySettingFrom", Sub(d)
                                                                                                               Assert.Equal("64", DataStore.GetUnitValue(37, "displaySettingX0001"))
                                                                                                               Find(Of NumericBox)(d, "sldTransmittance").Value = 80
                                                                                                               Click(d, "btnOK")
                                                                                                           End Sub)
                                                                 Click(dlg, "btnDisplaySetting")
                                                                 Assert.True(display.Shown)
                                                             End Using
                                                             ' The area dialog's position is changed to 120 but
                                                             ' cancelled, so detectionPosX0001 stays "0".
                                                             Using area = OnForm("DetailSettingFrom", Sub(d)
                                                                                                            Find(Of StandardSet)(d, "stdsetPos").PositionX = 120
                                                                                                            Click(d, "btnCancel")
                                                                                                        End Sub)
                                                                 Click(dlg, "btnDetailSetting")
                                                                 Assert.True(area.Shown)
                                                             End Using
                                                             Click(dlg, "btnOK")
                                                         End Sub)
        Assert.Equal({"1", "1", "U33.X+1", "50", "80", "0"}, Values(37, "detailSetting", "posSettingType0001", "expPositionX0001", "upperJudge0001", "transmittance0001", "detectionPosX0001"))
    End Sub

    ''' <summary>Selects row index of the list as the user's click does (the list has the focus).</summary>
    Private Shared Sub SelectRow(ByVal list As ListView, ByVal index As Integer)
        ' Focuses the list before setting the focused and selected item, as a real click leaves
        ' it; the inline selections in the other tests skip the focus.
        list.Focus()
        list.Items(index).Focused = True
        list.Items(index).Selected = True
    End Sub

    <Fact>
    Public Sub SetUnitFigureSlotTargetFigureAndExpressionAreKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("SetUnitFigure_UI", 38, Sub(dlg)
                                                      Dim slots As ListView = Find(Of ListView)(dlg, "listSetTargetData")
                                                      ' Selecting and checking row 0 enables grpDataSet;
                                                      ' unit 34 then shows as "34.Ec Corner" and is saved
                                                      ' as targetUnitNo_0 with targetUnitCheck_0 "1".
                                                      SelectRow(slots, 0)
                                                      slots.Items(0).Checked = True
                                                      Assert.True(Find(Of Control)(dlg, "grpDataSet").Enabled)
                                                      Find(Of UnitComboBox)(dlg, "UnitcmbUnit").ItemNo = 34
                                                      Assert.Equal("34.Ec Corner", slots.Items(0).SubItems(1).Text)
                                                      Dim img As Control = Find(Of Control)(dlg, "imgMain")
                                                      ' Only OnMouseUp is sent, at (20,20), as a click on
                                                      ' the image; it selects the first item of
                                                      ' listTarget, after which listSetData has four rows.
                                                      GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(img, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 20, 20, 0)})
                                                      Assert.True(Find(Of ListView)(dlg, "listTarget").Items(0).Selected)
                                                      Dim rows As ListView = Find(Of ListView)(dlg, "listSetData")
                                                      Assert.Equal(4, rows.Items.Count)
                                                      SelectRow(rows, 1)
                                                      ' The CalcDialog handler sets the expression and
                                                      ' presses OK; btnEdit is clicked through
                                                      ' SettingUIRun.MouseClick, and the expression lands
                                                      ' in row 1's second column and in setupData00_1.
                                                      Using calc = SettingUIRun.OnDialog(Of CalcDialog)(Sub(d)
                                                                                                            d.CalculateStr = "U33.Y+5"
                                                                                                            Find(Of Button)(d, "btnOK").PerformClick()
                                                                                                        End Sub)
                                                          SettingUIRun.MouseClick(Find(Of Control)(dlg, "btnEdit"))
                                                          Assert.True(calc.Shown)
                                                      End Using
                                                      Assert.Equal("U33.Y+5", rows.Items(1).SubItems(1).Text)
                                                      Click(dlg, "btnOK")
                                                  End Sub)
        Assert.Equal({"1", "34", "U33.Y+5"}, Values(38, "targetUnitCheck_0", "targetUnitNo_0", "setupData00_1"))
        ' Opened again, the window lists the stored slot.
        SettingUIRun.Run("SetUnitFigure_UI", 38, Sub(dlg)
                                                      Dim slot As ListViewItem = Find(Of ListView)(dlg, "listSetTargetData").Items(0)
                                                      ' Checked is compared as text, so "True" and the
                                                      ' unit text must match together.
                                                      Assert.Equal({"True", "34.Ec Corner"}, {slot.Checked.ToString(), slot.SubItems(1).Text})
                                                      Click(dlg, "btnCancel")
                                                  End Sub)
    End Sub

    <Fact>
    Public Sub CameraImageHdrLevelAutoSettingWhiteBalanceAndCalibrationReachTheUnit()
        UseSampleData()
        SettingUIRun.Run("CameraImageHDRLite_UI", 41, Sub(dlg)
                                                           ProcItemUIBatchCTests.ShowTab(dlg, "tcNormal2", 1)
                                                           Dim level As ComboBox = Find(Of ComboBox)(dlg, "cmbDynamicRangeLevel")
                                                           level.SelectedIndex = 2
                                                           ' The auto setting marks hdrAutoState "1" in the
                                                           ' store and disables grppnlFQHdrSetting.
                                                           Click(dlg, "btnAutoHdrSetting")
                                                           Assert.Equal("1", DataStore.GetUnitValue(41, "hdrAutoState"))
                                                           Assert.False(Find(Of Control)(dlg, "grppnlFQHdrSetting").Enabled)
                                                           ' Ending the auto setting in the store with drLevel
                                                           ' "3" and hdrAutoState "0"; the window picks it up
                                                           ' in its own time, so the loop pumps messages until
                                                           ' the combo shows index 3 or 5000 ms pass, and the
                                                           ' asserts then check the level and the panel enabled
                                                           ' again.
                                                           DataStore.SetUnitValue(41, "drLevel", "3")
                                                           DataStore.SetUnitValue(41, "hdrAutoState", "0")
                                                           Dim wait As Stopwatch = Stopwatch.StartNew()
                                                           While level.SelectedIndex <> 3 AndAlso wait.ElapsedMilliseconds < 5000
                                                               Application.DoEvents()
                                                           End While
                                                           Assert.Equal(3, level.SelectedIndex)
                                                           Assert.True(Find(Of Control)(dlg, "grppnlFQHdrSetting").Enabled)
                                                           ProcItemUIBatchCTests.ShowTab(dlg, "tcNormal2", 3)
                                                           ' The value is written at once: the first of the
                                                           ' three fields of whiteBalance0 becomes 1.5, the
                                                           ' others stay 1.
                                                           Find(Of NumericBox)(dlg, "sldRed").Value = 1.5
                                                           Assert.Equal("1.5,1,1", DataStore.GetUnitValue(41, "whiteBalance0"))
                                                           ProcItemUIBatchCTests.ShowTab(dlg, "tcNormal2", 4)
                                                           Find(Of RadioButton)(dlg, "rdoPoint").Checked = True
                                                           ' In point mode each mouse-down on the image opens a
                                                           ' PointSetting window where the real X is set to p.X
                                                           ' / 10, 1 for (10,20) and 6 for (60,20); the two
                                                           ' points give two list rows.
                                                           For Each p As System.Drawing.Point In {New System.Drawing.Point(10, 20), New System.Drawing.Point(60, 20)}
                                                               Using dlgPoint = OnForm("PointSetting", Sub(d)
                                                                                                            Find(Of StandardSet)(d, "stdActual").PositionX = p.X / 10
                                                                                                            Click(d, "btnOK")
                                                                                                        End Sub)
                                                                   GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Find(Of Control)(dlg, "imgMain"), New Object() {New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)})
                                                                   Assert.True(dlgPoint.Shown)
                                                               End Using
                                                           Next
                                                           Assert.Equal(2, Find(Of ListView)(dlg, "lstPointSet").Items.Count)
                                                           ' btnMakeCalib with these two points writes a
                                                           ' calibSpecifyingPoint value starting "2,".
                                                           Click(dlg, "btnMakeCalib")
                                                           Assert.StartsWith("2,", DataStore.GetUnitValue(41, "calibSpecifyingPoint"))
                                                           ' Value mode with cmbPoint index 1 and numBai 2.5,
                                                           ' made with a second btnMakeCalib, ends as
                                                           ' calibParameterInput "1,0,2.5", the 2.5 last.
                                                           Find(Of RadioButton)(dlg, "rdoVal").Checked = True
                                                           Find(Of ComboBox)(dlg, "cmbPoint").SelectedIndex = 1
                                                           Find(Of NumericBox)(dlg, "numBai").Value = 2.5
                                                           Click(dlg, "btnMakeCalib")
                                                           Click(dlg, "btnOK")
                                                       End Sub)
        Assert.Equal({"3", "1.5,1,1", "1,0,2.5"}, Values(41, "drLevel", "whiteBalance0", "calibParameterInput"))
    End Sub

    <Fact>
    Public Sub CameraImageSamplingTakesTheRealPositionOfTheSampledPointOrDropsIt()
        UseSampleData()
        ' The stored sampling position (100,50) becomes the image position of the new row, and the
        ' dialog's real X 12.5 with Y left at 0 is shown as "(12.5,0)".
        ProcItemUIBatchCTests.Store(41, "samplingPositionX", "100", "samplingPositionY", "50")
        SettingUIRun.Run("CameraImageHDRLite_UI", 41, Sub(dlg)
                                                           ProcItemUIBatchCTests.ShowTab(dlg, "tcNormal2", 4)
                                                           Find(Of RadioButton)(dlg, "rdoSampling").Checked = True
                                                           Using sampling = OnForm("Sampling", Sub(d)
                                                                                                   Find(Of StandardSet)(d, "stdActual").PositionX = 12.5
                                                                                                   Click(d, "btnOK")
                                                                                               End Sub)
                                                               Click(dlg, "btnSampling")
                                                               Assert.True(sampling.Shown)
                                                           End Using
                                                           Dim list As ListView = Find(Of ListView)(dlg, "lstPointSet")
                                                           Assert.Equal({"(100,50)", "(12.5,0)"}, {list.Items(0).SubItems(1).Text, list.Items(0).SubItems(2).Text})
                                                           ' A second sampling that is cancelled adds no row,
                                                           ' so the list keeps one item.
                                                           Using sampling = OnForm("Sampling", Sub(d) Click(d, "btnCancel"))
                                                               Click(dlg, "btnSampling")
                                                           End Using
                                                           Assert.Equal(1, list.Items.Count)
                                                           Click(dlg, "btnOK")
                                                       End Sub)
        ' The real X of the kept row is saved as realPositionX "12.5".
        Assert.Equal("12.5", FileValue(41, "realPositionX"))
    End Sub

End Class
