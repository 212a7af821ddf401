' Holds the pattern-selection logic of the lighting control, which keeps 39 light gains as a red
' block, then green and blue blocks offset by NUMBEROFPART for 13 parts, and a per-camera
' ModeStatus in modeStatusForCamera. Gains are read from and written back to the parent form's
' unit data as a hex string, and the part diagram is repainted from them. UpdateLightingPattern
' goes forward: the stored part, direction and color selection pick target parts and then the
' gains. CheckLightingPattern goes backward: it matches the current gains against every Defect and
' Dirt pattern to rebuild the ModeStatus. isValueChange is raised around each slider change made
' from code.
Partial Public Class LightSettingControlMDMC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Enum that represents control pattern 
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum PatternSelectMode
        ''' <summary>
        ''' Compared with ModeStatus.selectedMode; Defect shows the angle and direction groups, Dirt
        ''' shows the color and surface groups.
        ''' </summary>
        None = 0
        Defect
        Dirt
    End Enum

    ''' <summary>
    ''' Enum that represents direction direction
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum DirectionOfMDMC
        ''' <summary>
        ''' Each value is a row of lightTargetDirection and an index into
        ''' listPatternDirectionButton; None (-1) is only stored when a selection is cleared.
        ''' </summary>
        All = 0
        UpDown
        LeftRight
        Up
        Down
        Left
        Right
        None = -1
    End Enum

    ''' <summary>
    ''' Enum that represents angle direction
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum AngleOfMDMC
        ''' <summary>
        ''' Values 0 to 3 follow the button order, and None is -1.
        ''' </summary>
        Coaxial = 0
        Upper
        Middle
        Lower
        None = -1
    End Enum

    ''' <summary>
    ''' Enum that represents color direction
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum ColorOfMDMC
        ''' <summary>
        ''' Values 1 to 7 index rows of lightingTargetColorPattern and listPatternColorButton; OFF
        ''' (0) is what a cleared selection stores, and Cancel (-1) makes UpdateLightingPattern
        ''' leave the gains unchanged.
        ''' </summary>
        Red = 1
        Green
        Blue
        Yellow
        Magenta
        Cyan
        White
        OFF = 0
        Cancel = -1
    End Enum

    ''' <summary>
    ''' Enum that represent target parts 
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum PartOfMDMC
        ''' <summary>
        ''' Unlike the other enums, None here is 8 rather than -1; CheckLightingPattern stores it in
        ''' selectedPart when no pattern matches.
        ''' </summary>
        All = 0
        Dome
        Coaxial
        Upper
        Middle
        Lower
        UpDown
        LeftRight
        None
    End Enum

    ''' <summary>
    ''' Save mode status by pattern selection for safety
    ''' </summary>
    ''' <remarks></remarks>
    Structure ModeStatus
        ''' <summary>
        ''' Chooses between the pattern-select layout and the per-part RGB layout when data is
        ''' loaded.
        ''' </summary>
        Dim isPatternSelect As Boolean
        ''' <summary>
        ''' Holds a PatternSelectMode value, set by CheckLightingPattern.
        ''' </summary>
        Dim selectedMode As Integer
        ''' <summary>
        ''' Row index into lightingTargetPartAngle in Defect mode or into lightingTargetPartSurface
        ''' in Dirt mode.
        ''' </summary>
        Dim selectedPart As Integer
        ''' <summary>
        ''' A ColorOfMDMC value; Defect matches always store White.
        ''' </summary>
        Dim selectedColor As Integer
        Dim selectedDirection As Integer
        ''' <summary>
        ''' Copied from the pattern brightness slider by UpdateLightingPattern, and set to the
        ''' shared nonzero gain by CheckLightingPattern.
        ''' </summary>
        Dim brightnessValue As Integer
        Dim lightGainBackup() As Integer
    End Structure

    ''' <summary>
    ''' Disable all components by radio button setting
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DisableGrpControlRGB()
        ' Raised for the whole reset, so every slider change below counts as made from code.
        isValueChange = True
        ''Set northing function and disable all components
        grpControlRGB.Enabled = False
        sldBrightnessValue.Enabled = False
        ' Percent mode is switched back to digit mode so the master slider range returns to
        ' 0..MAXINTENSITY before it is zeroed.
        If isLightAdjustStatePercent Then
            ''Selected adjust state to digit
            isLightAdjustStatePercent = False
            lblAdjustState.Text = strTextBatch & " :"
            btnAdjustState.BorderColor = Nothing
            btnAdjustState.ImageEnabledOFF = Nothing
            sldBrightnessValue.MinValue = 0
            sldBrightnessValue.MaxValue = MAXINTENSITY
        End If
        ' All four sliders read zero while no part is chosen.
        sldBrightnessValueRed.Measurement = 0
        sldBrightnessValueGreen.Measurement = 0
        sldBrightnessValueBlue.Measurement = 0
        sldBrightnessValue.Measurement = 0
        sldBrightnessValueRed.Enabled = False
        sldBrightnessValueBlue.Enabled = False
        sldBrightnessValueGreen.Enabled = False
        ' -1 marks that no part row is bound to the sliders.
        selectedIndexAtSlider = -1
        isValueChange = False
    End Sub

    ''' <summary>
    ''' Enable all control and change setting value
    ''' </summary>
    ''' <param name="indexRed">Selected index at red slider by ListView value changed.</param>
    ''' <param name="indexGreen">Selected index at green slider by ListView value changed.</param>
    ''' <param name="indexBlue">Selected index at blue slider by ListView value changed.</param>
    ''' <remarks></remarks>
    Private Sub EnableGrpControlRGB(ByVal indexRed As Integer, ByVal indexGreen As Integer, ByVal indexBlue As Integer)
        ' Enables the group and all four sliders, then loads them from the gains of the chosen
        ' part.
        grpControlRGB.Enabled = True
        sldBrightnessValue.Enabled = True
        sldBrightnessValueRed.Enabled = True
        sldBrightnessValueBlue.Enabled = True
        sldBrightnessValueGreen.Enabled = True

        ChangeValueAtRGBSlider(indexRed, indexGreen, indexBlue)
    End Sub

    ''' <summary>
    ''' Change RGB slider value 
    ''' </summary>
    ''' <param name="indexRed">Selected index at red slider by ListView value changed.</param>
    ''' <param name="indexGreen">Selected index at green slider by ListView value changed.</param>
    ''' <param name="indexBlue">Selected index at blue slider by ListView value changed.</param>
    ''' <remarks></remarks>
    Private Sub ChangeValueAtRGBSlider(ByVal indexRed As Integer, ByVal indexGreen As Integer, ByVal indexBlue As Integer)
        ' Only the three slider writes are bracketed by the flag; selectedIndexAtSlider is set
        ' after it drops.
        isValueChange = True
        sldBrightnessValueRed.Measurement = lightGainArray(indexRed)
        sldBrightnessValueGreen.Measurement = lightGainArray(indexGreen)
        sldBrightnessValueBlue.Measurement = lightGainArray(indexBlue)
        isValueChange = False
        ' The red index alone identifies the part, because green and blue sit at fixed offsets
        ' from it.
        selectedIndexAtSlider = indexRed
        ' The master slider shows the largest of the three channels; for example, red 40, green 90
        ' and blue 90 give 90, since a tie on red versus green takes red and blue must be strictly
        ' larger to win.
        Dim sldValueMax As Double = -1

        ''Get max value of color control
        If sldBrightnessValueRed.Measurement >= sldBrightnessValueGreen.Measurement Then
            sldValueMax = sldBrightnessValueRed.Measurement
        Else
            sldValueMax = sldBrightnessValueGreen.Measurement
        End If
        If sldBrightnessValueBlue.Measurement > sldValueMax Then sldValueMax = sldBrightnessValueBlue.Measurement

        ' The flag is raised again so the master slider update also counts as a change made from
        ' code.
        isValueChange = True
        sldBrightnessValue.Measurement = sldValueMax
        isValueChange = False
    End Sub

    ''' <summary>
    ''' Initialize all component when data load
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitializeComponentsWhenDataLoad()
        Dim index As Integer
        Dim indexOnOff As Integer
        Dim indexDirection As Integer
        Dim indexPartAngle As Integer
        Dim indexPartSurface As Integer
        Dim indexPart As Integer
        isValueChange = True
        lblNotConnected.Visible = False
        picImage.Visible = True
        picImageMark.Visible = True
        picImageMark.Image = imglstMark.Images(0)
        sldPatternSelectBrightness.Measurement = INITIALINTENSITY
        selectedIndexAtSlider = -1
        lstLightSetting.Items.Clear()
        DisableGrpControlRGB()
        LoadLightGain()

        ''Check over limit value and modify automatically
        For iLoop As Integer = 0 To 38
            If lightGainArray(iLoop) > MAXINTENSITY Then lightGainArray(iLoop) = MAXINTENSITY
        Next

        ''Load data from pattern selection and set to each control
        If modeStatusForCamera(intCameraNo).isPatternSelect Then
            ''Change location each control
            picImageMark.Location = New Point(INITIALMARKLOCATIONX, 56)
            picImage.Location = New Point(INITIALDIAGRAMLOCATIONX, 65)
            btnPatternSelect.Location = New Point(8, 22)
            btnPatternSelect.ImageEnabledOFF = imglstSelectPattern.Images(0)
            btnPatternSelect.Text = strTextGoBack
            grpControlRGB.Visible = False
            lstLightSetting.Visible = False
            lstLightSetting.Enabled = False
            grpSelectPartsButton.Visible = False
            grpSelectPartsButton.Enabled = False

            ''Set off all button image
            For index = 0 To listPatternDirectionButton.Count - 1
                listPatternDirectionButton(index).ImageEnabledOFF = imglstDirectionOff.Images(index)
            Next

            For index = 0 To listPatternColorButton.Count - 1
                listPatternColorButton(index).ImageEnabledOFF = imglstOnOff.Images(0)
            Next

            ''Set on currently selected pattern mode and button image
            If modeStatusForCamera(intCameraNo).selectedMode = PatternSelectMode.None Then
                grpPatternSelectPartAngle.Visible = False
                grpPatternSelectColor.Visible = False
                grpPatternSelectDirection.Visible = False
                grpPatternSelectSurface.Visible = False
                grpPatternSelect.Enabled = True
                grpPatternSelect.Visible = True
                lblCustomSettingMessageLine1.Visible = True
                lblCustomSettingMessageLine2.Visible = True
                sldPatternSelectBrightness.Visible = True
                sldPatternSelectBrightness.Enabled = False
                grpPatternSelectApplication.Enabled = True
                grpPatternSelectApplication.Visible = True
                rdoPatternSelectApplicationConvex.Checked = False
                rdoPatternSelectApplicationStain.Checked = False
                rdoPatternSelectApplicationCustom.Checked = True

                sldPatternSelectBrightness.Enabled = False
                For indexPart = 0 To 12
                    arrayLightingTargetPart(indexPart) = 0
                Next
            ElseIf modeStatusForCamera(intCameraNo).selectedMode = PatternSelectMode.Defect Then
                grpPatternSelect.Enabled = True
                grpPatternSelect.Visible = True
                grpPatternSelectApplication.Enabled = True
                grpPatternSelectApplication.Visible = True
                lblCustomSettingMessageLine1.Visible = False
                lblCustomSettingMessageLine2.Visible = False
                grpPatternSelectPartAngle.Visible = True
                grpPatternSelectColor.Visible = False
                grpPatternSelectDirection.Visible = True
                grpPatternSelectSurface.Visible = False
                grpPatternSelectPartAngle.Enabled = True
                grpPatternSelectDirection.Enabled = True
                grpPatternSelectColor.Enabled = False
                grpPatternSelectSurface.Enabled = False
                grpPatternSelectPartAngle.Location = New Point(4, 10)
                grpPatternSelectDirection.Location = New Point(4, 10 + grpPatternSelectPartAngle.Size.Height + 8)
                btnPatternSelectDirectionAll.Enabled = True
                btnPatternSelectDirectionUpDown.Enabled = True
                btnPatternSelectDirectionLeftRight.Enabled = True
                btnPatternSelectDirectionAll.Visible = True
                btnPatternSelectDirectionUpDown.Visible = True
                btnPatternSelectDirectionLeftRight.Visible = True

                For indexDirection = 0 To listPatternDirectionButton.Count - 1
                    If indexDirection = modeStatusForCamera(intCameraNo).selectedDirection Then
                        listPatternDirectionButton(indexDirection).ImageEnabledOFF = imglstDirectionOn.Images(indexDirection)
                    Else
                        listPatternDirectionButton(indexDirection).ImageEnabledOFF = imglstDirectionOff.Images(indexDirection)
                    End If
                Next

                For indexPartAngle = 0 To listPatternPartAngleButton.Count - 1
                    If indexPartAngle = modeStatusForCamera(intCameraNo).selectedPart Then
                        listPatternPartAngleButton(indexPartAngle).ImageEnabledOFF = imglstAngleOn.Images(indexPartAngle)
                    Else
                        listPatternPartAngleButton(indexPartAngle).ImageEnabledOFF = imglstAngleOff.Images(indexPartAngle)
                    End If
                Next

                sldPatternSelectBrightness.Enabled = True
                sldPatternSelectBrightness.Visible = True
                isValueChange = True
                sldPatternSelectBrightness.Measurement = modeStatusForCamera(intCameraNo).brightnessValue
                rdoPatternSelectApplicationConvex.Checked = True
                isValueChange = False
                UpdateLightingPattern()

            ElseIf modeStatusForCamera(intCameraNo).selectedMode = PatternSelectMode.Dirt Then
                grpPatternSelect.Enabled = True
                grpPatternSelect.Visible = True
                lblCustomSettingMessageLine1.Visible = False
                lblCustomSettingMessageLine2.Visible = False
                grpPatternSelectApplication.Enabled = True
                grpPatternSelectApplication.Visible = True
                grpPatternSelectPartAngle.Visible = False
                grpPatternSelectColor.Visible = True
                grpPatternSelectDirection.Visible = False
                grpPatternSelectSurface.Visible = True
                grpPatternSelectPartAngle.Enabled = False
                grpPatternSelectDirection.Enabled = False
                grpPatternSelectColor.Enabled = True
                grpPatternSelectSurface.Enabled = True
                grpPatternSelectSurface.Location = New Point(4, 10 + grpPatternSelectColor.Size.Height + 8)
                grpPatternSelectColor.Location = New Point(4, 10)

                For indexOnOff = 1 To listPatternColorButton.Count - 1
                    listPatternColorButton(indexOnOff).Enabled = True
                    listPatternColorButton(indexOnOff).Visible = True
                    If indexOnOff = modeStatusForCamera(intCameraNo).selectedColor Then
                        listPatternColorButton(indexOnOff).ImageEnabledOFF = imglstOnOff.Images(indexOnOff)
                    Else
                        listPatternColorButton(indexOnOff).ImageEnabledOFF = imglstOnOff.Images(0)
                    End If
                Next

                For indexPartSurface = 0 To listPatternPartSurfaceButton.Count - 1
                    If indexPartSurface = modeStatusForCamera(intCameraNo).selectedPart Then
                        listPatternPartSurfaceButton(indexPartSurface).ImageEnabledOFF = imglstSurfaceOn.Images(indexPartSurface)
                    Else
                        listPatternPartSurfaceButton(indexPartSurface).ImageEnabledOFF = imglstSurfaceOff.Images(indexPartSurface)
                    End If
                Next

                sldPatternSelectBrightness.Enabled = True
                sldPatternSelectBrightness.Visible = True
                isValueChange = True
                sldPatternSelectBrightness.Measurement = modeStatusForCamera(intCameraNo).brightnessValue
                rdoPatternSelectApplicationStain.Checked = True
                isValueChange = False
                UpdateLightingPattern()
            End If
        Else
            ''Change component location ie. not pattern select mode
            picImageMark.Location = New Point(INITIALMARKLOCATIONX, INITIALMARKLOCATIONY)
            picImage.Location = New Point(INITIALDIAGRAMLOCATIONX, INITIALDIAGRAMLOCATIONY)
            btnPatternSelect.Location = New Point(8, MODEBUTTONLOCATIONY)

            For indexPart = 0 To 12
                arrayLightingTargetPart(indexPart) = 0
            Next
            btnPatternSelect.Text = strTextPatternSelect
            btnPatternSelect.ImageEnabledOFF = Nothing
            btnPatternSelect.Visible = True
            grpControlRGB.Visible = True
            grpPatternSelect.Visible = False
            grpPatternSelectApplication.Visible = False
            sldPatternSelectBrightness.Visible = False
            lstLightSetting.Enabled = True
            lstLightSetting.Visible = True
            grpSelectPartsButton.Enabled = True
            grpSelectPartsButton.Visible = True
            grpPatternSelect.Enabled = False
            grpPatternSelect.Visible = False
            grpPatternSelectApplication.Enabled = False
            grpPatternSelectApplication.Visible = False
            sldPatternSelectBrightness.Visible = False
            sldPatternSelectBrightness.Enabled = False
            UpdatePatternDiagramAll()
        End If
        isValueChange = False

        UpdatePatternDiagramAll()
        ''Add element to ListView with decode light gain value of each part
        Dim lstItemLightSetting As ListViewItem
        For index = 0 To 12
            ''Create new instance with add text (parts name) and light gain (red, green, blue) for each color
            lstItemLightSetting = New ListViewItem
            lstItemLightSetting.Text = strPartNames(index)
            lstItemLightSetting.SubItems.Add(lightGainArray(index).ToString)
            lstItemLightSetting.SubItems.Add(lightGainArray(index + NUMBEROFPART).ToString) ''13~25
            lstItemLightSetting.SubItems.Add(lightGainArray(index + 2 * NUMBEROFPART).ToString) ''26~38
            lstLightSetting.Items.Add(lstItemLightSetting)
        Next
    End Sub


    ''' <summary>
    ''' Save light setting the light gain with hexadecimal string and save to Unit.dat
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveLightGain(ByVal strCameraNo As String)
        ' Each gain becomes two uppercase hex digits (200 gives "C8"), so 39 gains make 78
        ' characters in red, green, blue block order.
        Dim strBackLightGain As String = ""
        For index = 0 To 38
            strBackLightGain = strBackLightGain & lightGainArray(index).ToString("X2")
        Next
        ' Stored under a key built from "lightGain" and the camera number, one entry per camera.
        parentForm.UnitDataS("lightGain" & strCameraNo) = strBackLightGain
    End Sub

    ''' <summary>
    ''' Load light setting the light gain with hexadecimal string and load from Unit.dat
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadLightGain()
        ' Reads the string written by SaveLightGain; it must hold at least 78 hex characters.
        Dim strBackLightGain As String = parentForm.UnitDataS("lightGain" & strCameraNo)
        For index = 0 To 38
            ' Gain n is the base-16 pair starting at character 2n; for example, index 5 reads
            ' characters 10 and 11.
            lightGainArray(index) = Convert.ToInt32(strBackLightGain.Substring(index * 2, 2), 16)
        Next
    End Sub

    ''' <summary>
    ''' Change color of the part diagram base at light gain setting
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdatePatternDiagramAll()
        ' Paints a new bitmap each time, then swaps it into picImage.
        Dim bmpDiagram As New Bitmap(picImage.Width, picImage.Height)
        Using DiagramAdjuster As Graphics = Graphics.FromImage(bmpDiagram)
            Dim PointOfTips(4) As Point
            Dim brushRed As New SolidBrush(Color.Red)
            Dim brushGreen As New SolidBrush(Color.Green)
            Dim brushBlue As New SolidBrush(Color.Blue)
            Dim brushYellow As New SolidBrush(Color.Yellow)
            Dim brushMagenta As New SolidBrush(Color.Magenta)
            Dim brushCyan As New SolidBrush(Color.Cyan)
            Dim brushWhite As New SolidBrush(Color.White)
            Dim brushDefault As New SolidBrush(Color.FromArgb(130, 130, 130))
            Dim penPartNormal As New Pen(Color.FromArgb(120, 120, 120), 1)
            Dim penPartSelected As New Pen(Color.Black, 4)
            Dim indexPart As Integer
            Dim index As Integer

            ''Change all part color to default
            For index = 0 To 12
                ''Declare point for part diagram
                PointOfTips = New Point(4) {}

                ' Each part is a five-point polygon taken from arrayLightingDiagramPoint.
                For indexPart = 0 To 4
                    PointOfTips(indexPart) = arrayLightingDiagramPoint(index, indexPart)
                Next

                ' The fill color is the additive mix of the channels that are nonzero; only zero
                ' versus nonzero counts, not the level. For example, red and blue on with green at
                ' 0 gives magenta, and all three off gives the gray default.
                If (lightGainArray(index) <> 0) Then
                    ''red
                    If (lightGainArray(index + NUMBEROFPART) <> 0) Then
                        ''green
                        If (lightGainArray(index + 2 * NUMBEROFPART) <> 0) Then
                            ''blue
                            DiagramAdjuster.FillPolygon(brushWhite, PointOfTips)

                        Else
                            DiagramAdjuster.FillPolygon(brushYellow, PointOfTips)
                        End If

                    Else
                        If (lightGainArray(index + 2 * NUMBEROFPART) <> 0) Then
                            DiagramAdjuster.FillPolygon(brushMagenta, PointOfTips)
                        Else
                            DiagramAdjuster.FillPolygon(brushRed, PointOfTips)
                        End If
                    End If

                ElseIf (lightGainArray(index + NUMBEROFPART) <> 0) Then
                    If (lightGainArray(index + 2 * NUMBEROFPART) <> 0) Then
                        DiagramAdjuster.FillPolygon(brushCyan, PointOfTips)
                    Else
                        DiagramAdjuster.FillPolygon(brushGreen, PointOfTips)
                    End If

                ElseIf (lightGainArray(index + 2 * NUMBEROFPART) <> 0) Then
                    DiagramAdjuster.FillPolygon(brushBlue, PointOfTips)

                Else
                    DiagramAdjuster.FillPolygon(brushDefault, PointOfTips)
                End If
            Next

            ''Redraw outline for change part is selected state
            For index = 0 To 12
                ''Declare point for part diagram
                PointOfTips = New Point(4) {}
                For indexPart = 0 To 4
                    PointOfTips(indexPart) = arrayLightingDiagramPoint(index, indexPart)
                Next

                ' A second pass draws outlines after all fills, so a thick 4-pixel black border
                ' marks target parts without being covered by a neighbor's fill.
                If arrayLightingTargetPart(index) = 0 Then
                    DiagramAdjuster.DrawPolygon(penPartNormal, PointOfTips)
                Else ''Changing of outline depends of selected state
                    DiagramAdjuster.DrawPolygon(penPartSelected, PointOfTips)
                End If
            Next

            ' The old image is disposed before the new bitmap replaces it; the new bitmap then
            ' belongs to picImage and is not disposed here.
            If picImage.Image IsNot Nothing Then picImage.Image.Dispose()
            picImage.Image = bmpDiagram
            ' Pens and brushes are disposed by hand; only the Graphics object is covered by the
            ' Using block.
            penPartNormal.Dispose()
            penPartSelected.Dispose()
            brushRed.Dispose()
            brushGreen.Dispose()
            brushBlue.Dispose()
            brushYellow.Dispose()
            brushMagenta.Dispose()
            brushCyan.Dispose()
            brushDefault.Dispose()
            brushWhite.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' Processing with all patter selection
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateLightingPattern()
        Dim indexPart As Integer
        Dim indexDirection As Integer
        Dim indexColor As Integer
        ' Reads the stored selection and does not use the buttons, so modeStatusForCamera must
        ' already hold the chosen part, direction and color.
        indexPart = modeStatusForCamera(intCameraNo).selectedPart
        indexDirection = modeStatusForCamera(intCameraNo).selectedDirection
        indexColor = modeStatusForCamera(intCameraNo).selectedColor
        ' Brightness is stored before use so a later CheckLightingPattern or reload can restore
        ' the slider.
        modeStatusForCamera(intCameraNo).brightnessValue = sldPatternSelectBrightness.Measurement

        ''Set value for new instance
        If rdoPatternSelectApplicationConvex.Checked Then
            ' Convex (Defect) targets a part only when both its angle row and its direction row
            ' mark it with 1.
            For index As Integer = 0 To 12
                arrayLightingTargetPart(index) = If(lightingTargetPartAngle(indexPart, index) = 1 And lightTargetDirection(indexDirection, index) = 1, CByte(1), CByte(0))
            Next

        ElseIf rdoPatternSelectApplicationStain.Checked Then
            ' Stain (Dirt) uses the surface table with the same direction test;
            ' CheckLightingPattern stores direction All for Dirt.
            For index As Integer = 0 To 12
                arrayLightingTargetPart(index) = If(lightingTargetPartSurface(indexPart, index) = 1 And lightTargetDirection(indexDirection, index) = 1, CByte(1), CByte(0))
            Next

        End If

        ''"not clear and not cancel" and "current light"
        If (indexColor <> ColorOfMDMC.Cancel And (rdoPatternSelectApplicationConvex.Checked Or rdoPatternSelectApplicationStain.Checked)) Then
            ' A target part gets the brightness on each channel its color row marks and 0 on the
            ' rest; every other part goes fully dark. For example, brightness 120 on part 3 with
            ' color row (1,0,1) sets indices 3 and 3+2·NUMBEROFPART to 120 and 3+NUMBEROFPART to
            ' 0.
            For index As Integer = 0 To 12
                If (arrayLightingTargetPart(index) = 1) Then
                    For indexRGB As Integer = 0 To 2
                        If (lightingTargetColorPattern(indexColor, indexRGB) = 1) Then
                            lightGainArray(index + indexRGB * NUMBEROFPART) = sldPatternSelectBrightness.Measurement

                        Else
                            lightGainArray(index + indexRGB * NUMBEROFPART) = 0
                        End If
                    Next

                Else
                    lightGainArray(index) = 0
                    lightGainArray(index + NUMBEROFPART) = 0
                    lightGainArray(index + 2 * NUMBEROFPART) = 0
                End If
            Next
        End If

        ' The gains are saved before the redraw, so the stored string and the diagram stay in
        ' step.
        SaveLightGain(strCameraNo)
        UpdatePatternDiagramAll()
    End Sub

    ''' <summary>
    ''' Check light gain value with pattern selection value
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CheckLightingPattern()
        ' Holds a 0/1 mask of the expected gains for each candidate pattern.
        Dim lightGainChange(39) As Integer
        Dim primaryIntensity As Integer = INITIALINTENSITY
        Dim isLightGainEqualled As Boolean = False
        Dim indexPatternPartAngle As Integer
        Dim indexPatternDirection As Integer
        Dim indexPart As Integer
        Dim indexPatternPartSurface As Integer
        Dim indexPatternColor As Integer
        Dim indexColor As Integer
        ''Step 1: Check lighting intensity equalled
        isLightGainEqualled = True
        ' Step 1 takes the first nonzero gain as primaryIntensity and fails on any other nonzero
        ' value; for example, 0, 150, 0, 150 passes with 150, while 150 and 100 fail.
        primaryIntensity = 0
        For indexLightAdjust = 0 To 38
            If lightGainArray(indexLightAdjust) <> 0 Then
                If primaryIntensity = 0 And primaryIntensity <> lightGainArray(indexLightAdjust) Then
                    primaryIntensity = lightGainArray(indexLightAdjust)
                End If
                If primaryIntensity <> 0 And primaryIntensity <> lightGainArray(indexLightAdjust) Then
                    isLightGainEqualled = False
                End If
            End If
            If isLightGainEqualled = False Then Exit For
        Next
        ' Mixed levels cannot come from a pattern, so the selection is reset to its cleared
        ' values.
        If isLightGainEqualled = False Then
            modeStatusForCamera(intCameraNo).selectedMode = PatternSelectMode.None
            modeStatusForCamera(intCameraNo).selectedDirection = DirectionOfMDMC.None
            modeStatusForCamera(intCameraNo).selectedPart = PartOfMDMC.None
            modeStatusForCamera(intCameraNo).selectedColor = ColorOfMDMC.OFF
            modeStatusForCamera(intCameraNo).brightnessValue = INITIALINTENSITY
            Exit Sub
        End If

        ''Step 2: Checking pattern defect selection
        For indexPatternPartAngle = 0 To listPatternPartAngleButton.Count - 1
            ' Every angle and direction pair is tried, with the same mask copied to all three
            ' channels, so a Defect match means white light.
            For indexPatternDirection = 0 To listPatternDirectionButton.Count - 1
                ''initial lightGainChange to record values of each pattern
                For indexPart = 0 To 12
                    lightGainChange(indexPart) = If(lightingTargetPartAngle(indexPatternPartAngle, indexPart) = 1 And lightTargetDirection(indexPatternDirection, indexPart) = 1, 1, 0)
                    lightGainChange(indexPart + NUMBEROFPART) = If(lightingTargetPartAngle(indexPatternPartAngle, indexPart) = 1 And lightTargetDirection(indexPatternDirection, indexPart) = 1, 1, 0)
                    lightGainChange(indexPart + 2 * NUMBEROFPART) = If(lightingTargetPartAngle(indexPatternPartAngle, indexPart) = 1 And lightTargetDirection(indexPatternDirection, indexPart) = 1, 1, 0)
                Next

                ''Check Lighting confirm --> Pattern not changed
                isLightGainEqualled = True
                For indexLightChange = 0 To 38
                    ' Only the zero versus nonzero layout is compared; the common level has
                    ' already been fixed by Step 1.
                    If (lightGainArray(indexLightChange) = 0 And lightGainChange(indexLightChange) <> 0) _
                        Or (lightGainArray(indexLightChange) <> 0 And lightGainChange(indexLightChange) = 0) Then
                        isLightGainEqualled = False
                        Exit For
                    End If
                Next

                ''If Patten Defect confirmed --> Update learning setting
                If isLightGainEqualled Then
                    ' Defect is tested before Dirt, so a layout that fits both is reported as
                    ' Defect.
                    modeStatusForCamera(intCameraNo).selectedMode = PatternSelectMode.Defect
                    modeStatusForCamera(intCameraNo).selectedDirection = indexPatternDirection
                    modeStatusForCamera(intCameraNo).selectedPart = indexPatternPartAngle
                    modeStatusForCamera(intCameraNo).selectedColor = ColorOfMDMC.White
                    modeStatusForCamera(intCameraNo).brightnessValue = primaryIntensity
                    Exit For
                End If
            Next
            ' A match in the inner loop also ends the outer loop, leaving the first match found.
            If isLightGainEqualled Then Exit For
        Next
        If isLightGainEqualled Then Exit Sub

        ''Step 3: Checking pattern dirt selection

        For indexPatternPartSurface = 0 To listPatternPartSurfaceButton.Count - 1
            ' Colors start at 1, so OFF (index 0) is never matched.
            For indexPatternColor = 1 To listPatternColorButton.Count - 1
                ''initial lightGainChange to record values of each pattern
                For indexColor = 0 To 12
                    ' Each channel mask is the surface row ANDed with that channel's bit in the
                    ' color row.
                    lightGainChange(indexColor) = If(lightingTargetPartSurface(indexPatternPartSurface, indexColor) = 1 And lightingTargetColorPattern(indexPatternColor, 0) = 1, 1, 0)
                    lightGainChange(indexColor + NUMBEROFPART) = If(lightingTargetPartSurface(indexPatternPartSurface, indexColor) = 1 And lightingTargetColorPattern(indexPatternColor, 1) = 1, 1, 0)
                    lightGainChange(indexColor + 2 * NUMBEROFPART) = If(lightingTargetPartSurface(indexPatternPartSurface, indexColor) = 1 And lightingTargetColorPattern(indexPatternColor, 2) = 1, 1, 0)
                Next

                ''Check Lighting confirm --> Pattern not change
                isLightGainEqualled = True
                For indexCheck = 0 To 38
                    If (lightGainArray(indexCheck) = 0 And lightGainChange(indexCheck) <> 0) _
                        Or (lightGainArray(indexCheck) <> 0 And lightGainChange(indexCheck) = 0) Then

                        isLightGainEqualled = False
                        Exit For
                    End If
                Next

                ''If Patten Dirt confirmed --> Update learning setting
                If isLightGainEqualled Then
                    modeStatusForCamera(intCameraNo).selectedMode = PatternSelectMode.Dirt
                    ' Dirt has no direction choice, so All is stored.
                    modeStatusForCamera(intCameraNo).selectedDirection = DirectionOfMDMC.All
                    modeStatusForCamera(intCameraNo).selectedPart = indexPatternPartSurface
                    modeStatusForCamera(intCameraNo).selectedColor = indexPatternColor
                    modeStatusForCamera(intCameraNo).brightnessValue = primaryIntensity
                    Exit For
                End If
            Next
            If isLightGainEqualled Then Exit For
        Next
        If isLightGainEqualled Then Exit Sub

        ''Step 4: Light gain change --> clear pattern select
        modeStatusForCamera(intCameraNo).selectedMode = PatternSelectMode.None
        modeStatusForCamera(intCameraNo).selectedDirection = DirectionOfMDMC.None
        modeStatusForCamera(intCameraNo).selectedPart = PartOfMDMC.None
        modeStatusForCamera(intCameraNo).selectedColor = ColorOfMDMC.OFF
        modeStatusForCamera(intCameraNo).brightnessValue = INITIALINTENSITY
    End Sub

End Class
