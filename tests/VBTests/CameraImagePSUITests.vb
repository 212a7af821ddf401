Imports System.Reflection
Imports FZ_CustomControl

''' <summary>001 CameraImagePSUI: the camera image (photometric stereo) settings of unit 60 (CameraImagePS_UI.exe 60).</summary>
Public Class CameraImagePSUITests

    ''' <summary>
    ''' Unit 60 holds the photometric stereo camera image settings in the sample data.
    ''' </summary>
    Private Const UNIT As Integer = 60

    ''' <summary>
    ''' Click is raised by calling Control's protected OnClick through reflection, so any control
    ''' can be clicked, not only buttons. Find searches nested controls; indexing (0) throws when
    ''' the name is not found.
    ''' </summary>
    Private Shared Sub Click(ByVal dlg As Control, ByVal name As String)
        Dim ctl As Control = dlg.Controls.Find(name, True)(0)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' With the stored camera data below, 1234 is expected to become 1230 and 200000 to be refused.
    ''' OK saves 1230, and a later Cancel leaves it.
    ''' </summary>
    <Fact>
    Public Sub ExposureIsSnappedToTheCameraStepAndKeptAfterOkNotAfterCancel()
        UseSampleData()
        ' The unit is seeded with this exposure setting and saved before the window opens, so the
        ' window reads it at start.
        FZ_FormBase.FZ_FormBase.SetUnitData(UNIT, "_exposureTime", "1000,20,100000,10")
        FZPlatform.DataStore.Save()
        SettingUIRun.Run("CameraImagePS_UI", UNIT, Sub(dlg)
                                                       Dim exposure As NumericBox = SettingUIRun.Find(Of NumericBox)(dlg, "numExposureTimeDirect")
                                                       exposure.Value = 1234
                                                       ' Typing 1234 is expected to give 1230.
                                                       Assert.Equal(1230, exposure.Value)
                                                       ' Outside the camera's range the value is refused.
                                                       exposure.Value = 200000
                                                       Assert.Equal(1230, exposure.Value)
                                                       Click(dlg, "btnOK")
                                                   End Sub)
        Assert.Equal("1230", FileValue(UNIT, "exposureTime"))
        ' The second run types 2000 and cancels; the file must still hold 1230.
        SettingUIRun.Run("CameraImagePS_UI", UNIT, Sub(dlg)
                                                       SettingUIRun.Find(Of NumericBox)(dlg, "numExposureTimeDirect").Value = 2000
                                                       Click(dlg, "btnCancel")
                                                   End Sub)
        Assert.Equal("1230", FileValue(UNIT, "exposureTime"))
    End Sub

    <Fact>
    Public Sub WhiteBalanceSlidersStoreTheGainsWithinTheCamerasLimits()
        UseSampleData()
        SettingUIRun.Run("CameraImagePS_UI", UNIT, Sub(dlg)
                                                       SettingUIRun.Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 3
                                                       Dim red As SliderSet = SettingUIRun.Find(Of SliderSet)(dlg, "sldRed")
                                                       ' Tab 3 holds the white balance sliders; the red one
                                                       ' is expected to reach at most 4.
                                                       Assert.Equal(4, red.MaxValue)
                                                       red.Measurement = 1.5
                                                       Click(dlg, "btnOK")
                                                   End Sub)
        ' Red 1.5 is saved as the first of the three gains, and the other two stay at 1.
        Assert.Equal("1.5,1,1", FileValue(UNIT, "whiteBalance"))
    End Sub

    <Fact>
    Public Sub OutputImageChosenIsKept()
        UseSampleData()
        SettingUIRun.Run("CameraImagePS_UI", UNIT, Sub(dlg)
                                                       SettingUIRun.Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 2
                                                       SettingUIRun.Find(Of ComboBox)(dlg, "cmbOutImage").SelectedIndex = 3
                                                       Click(dlg, "btnOK")
                                                   End Sub)
        ' Output image index 3 is expected to be saved as "4", one more than the index in this
        ' case.
        Assert.Equal("4", FileValue(UNIT, "outputImage"))
    End Sub

    <Fact>
    Public Sub InternalLightWithoutAStoredGainOpensTheDialog()
        UseSampleData()
        ' Light mode 1 for light 0 with no stored gain is the case that opens the dialog.
        FZ_FormBase.FZ_FormBase.SetUnitData(UNIT, "lightMode0", 1)
        FZ_FormBase.FZ_FormBase.SetUnitData(UNIT, "lightGain0", "")
        FZPlatform.DataStore.Save()
        Dim shown As Boolean = False
        SettingUIRun.Run("CameraImagePS_UI", UNIT, Sub(dlg)
                                                       ' Visible is read inside the callback, while the
                                                       ' window is open. Pressing OK is expected to leave
                                                       ' lightGain0 empty.
                                                       shown = dlg.Visible
                                                       Click(dlg, "btnOK")
                                                   End Sub)
        Assert.True(shown)
        Assert.Equal("", FileValue(UNIT, "lightGain0"))
    End Sub

    <Fact>
    Public Sub CalibrationPointsSetOnTheImageMakeTheCalibration()
        UseSampleData()
        SettingUIRun.Run("CameraImagePS_UI", UNIT, Sub(dlg)
                                                       SettingUIRun.Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 4
                                                       Dim image As Control = dlg.Controls.Find("imgMain", True)(0)
                                                       ' Each array gives a point on the image (first two
                                                       ' numbers) and its actual position (last two).
                                                       For Each p As Integer() In {New Integer() {10, 20, 1, 2}, New Integer() {30, 40, 3, 4}}
                                                           Dim point As Integer() = p
                                                           ' The handler looks for the visible PointSetting
                                                           ' dialog that the mouse-down opens. It fills
                                                           ' stdPoint and stdActual, then presses OK.
                                                           Dim setPoint As EventHandler = Sub(sender, e)
                                                                                             For Each pointDlg As Form In Application.OpenForms
                                                                                                 If pointDlg.GetType().Name <> "PointSetting" OrElse Not pointDlg.Visible Then Continue For
                                                                                                 SettingUIRun.Find(Of StandardSet)(pointDlg, "stdPoint").Position = New Drawing.Point(point(0), point(1))
                                                                                                 SettingUIRun.Find(Of StandardSet)(pointDlg, "stdActual").Position = New Drawing.Point(point(2), point(3))
                                                                                                 Click(pointDlg, "btnOK")
                                                                                                 Return
                                                                                             Next
                                                                                         End Sub
                                                           AddHandler Application.Idle, setPoint
                                                           Try
                                                               ' A left button press at (5, 5) on imgMain opens the
                                                               ' point dialog. The handler is removed afterward, so
                                                               ' the next point gets its own values.
                                                               GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(image, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                                           Finally
                                                               RemoveHandler Application.Idle, setPoint
                                                           End Try
                                                       Next
                                                       Assert.Equal(2, SettingUIRun.Find(Of ListView)(dlg, "lstPointSet").Items.Count)
                                                       Click(dlg, "btnMakeCalib")
                                                       Click(dlg, "btnOK")
                                                   End Sub)
        ' The saved value is the point count followed by four numbers per point, in entry order:
        ' 2, then 10,20,1,2, then 30,40,3,4.
        Assert.Equal("2,10,20,1,2,30,40,3,4", FileValue(UNIT, "calibSpecifyingPoint"))
    End Sub

End Class
