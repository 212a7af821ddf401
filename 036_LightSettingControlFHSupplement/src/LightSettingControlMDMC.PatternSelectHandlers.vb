' Switches the light-setting control between a manual per-part gain list and a pattern-select
' panel, and turns each pattern-select choice into per-part light gains. The current camera's
' state lives in modeStatusForCamera(intCameraNo). Choosing an application, surface, angle,
' direction or colour stores the choice there, swaps the button images and calls
' UpdateLightingPattern. The brightness slider writes lightGainArray directly and saves it with
' SaveLightGain. Entering pattern select backs up lightGainArray, and leaving or choosing Custom
' can restore that copy. Every handler does nothing while isValueChange is True, which lets
' DataLoad and the mode switches change controls in code without re-entering these handlers.
Imports FZ_CustomControl

Partial Public Class LightSettingControlMDMC
    Inherits System.Windows.Forms.UserControl

#Region "Form Run Time Operations"

    ''' <summary>
    ''' Click Pattern Select Button
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnPatternSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPatternSelect.Click

        ' The whole toggle is skipped while isValueChange is True, so a click raised while
        ' controls are being set in code cannot flip the mode.
        If False = isValueChange Then
            '------------------------------------------------------------------
            ' Change mode pattern select to manual
            '------------------------------------------------------------------
            If modeStatusForCamera(intCameraNo).isPatternSelect Then
                'Ask if save data or not 
                Dim dlgResult As DialogResult = MessageDialog.Show(parentForm, strTextApplySettingsMessage, strTextApplySettingsTitle, MessageBoxButtons.YesNo, False)
                ' No button was selected, restore setting
                If dlgResult = Windows.Forms.DialogResult.No Then
                    '  Restore the backup data
                    For i As Integer = 0 To 38
                        ' Answering No copies all 39 backed-up gains (indexes 0 to 38) back from
                        ' lightGainBackup, which was filled on entry to pattern select, discarding
                        ' every change the pattern handlers made.
                        lightGainArray(i) = modeStatusForCamera(intCameraNo).lightGainBackup(i)
                    Next i
                    ' The restored gains are saved at once for strCameraNo; on Yes this method
                    ' writes nothing, leaving lightGainArray as the pattern handlers left it.
                    SaveLightGain(strCameraNo)
                End If

                '------------------------------------------------------------------
                ' Update the screen controls
                '------------------------------------------------------------------
                ' Diagram and marking location
                picImageMark.Location = New Point(INITIALMARKLOCATIONX, INITIALMARKLOCATIONY)
                ' The diagram and marker go back to their INITIAL positions, undoing the fixed
                ' positions set on entry to pattern select, so the two layouts must be changed
                ' together.
                picImage.Location = New Point(INITIALDIAGRAMLOCATIONX, INITIALDIAGRAMLOCATIONY)
                ' The mode button returns to MODEBUTTONLOCATIONY, the counterpart of the fixed (8,
                ' 22) used in the pattern-select layout.
                btnPatternSelect.Location = New Point(8, MODEBUTTONLOCATIONY)
                ' Set Pattern Select and Turn On/Off Button
                modeStatusForCamera(intCameraNo).isPatternSelect = False
                ' Clearing mode, colour, direction and part means the next entry starts from no
                ' selection unless CheckLightingPattern picks a mode.
                modeStatusForCamera(intCameraNo).selectedMode = PatternSelectMode.None
                modeStatusForCamera(intCameraNo).selectedColor = ColorOfMDMC.OFF
                modeStatusForCamera(intCameraNo).selectedDirection = DirectionOfMDMC.None
                modeStatusForCamera(intCameraNo).selectedPart = PartOfMDMC.None
                ' Removing the image and restoring strTextPatternSelect returns the button to its
                ' manual look; entry sets the first imglstSelectPattern image and strTextGoBack
                ' instead.
                btnPatternSelect.ImageEnabledOFF = Nothing
                btnPatternSelect.Text = strTextPatternSelect
                ' Grouppanel and slider
                grpPatternSelect.Enabled = False
                ' The pattern-select panels and slider are hidden and the manual list, RGB group
                ' and part buttons are shown again.
                grpPatternSelect.Visible = False
                sldPatternSelectBrightness.Visible = False
                sldPatternSelectBrightness.Enabled = False
                grpPatternSelectApplication.Enabled = False
                grpPatternSelectApplication.Visible = False
                grpControlRGB.Visible = True
                lstLightSetting.Visible = True
                lstLightSetting.Enabled = True
                grpSelectPartsButton.Visible = True
                grpSelectPartsButton.Enabled = True
                '------------------------------------------------------------------
                ' Reset ( target part and list light setting )
                '------------------------------------------------------------------
                isValueChange = True
                ' isValueChange is raised around this loop so handlers that check it ignore the
                ' programmatic check, selection and text changes. Each of the 13 rows is unchecked
                ' and untargeted, and its three columns show the gains at index, index +
                ' NUMBEROFPART and index + 2 * NUMBEROFPART; row 4 shows indexes 4, 4 +
                ' NUMBEROFPART and 4 + 2 * NUMBEROFPART.
                For index As Integer = 0 To 12
                    arrayLightingTargetPart(index) = 0
                    lstLightSetting.Items(index).Checked = False
                    lstLightSetting.Items(index).Selected = False
                    lstLightSetting.Items(index).SubItems(1).Text = lightGainArray(index).ToString
                    lstLightSetting.Items(index).SubItems(2).Text = lightGainArray(index + NUMBEROFPART).ToString
                    lstLightSetting.Items(index).SubItems(3).Text = lightGainArray(index + 2 * NUMBEROFPART).ToString
                Next
                ' The guard must be lowered again, or every guarded handler in this control would
                ' keep ignoring user input.
                isValueChange = False
                ' Draw the diagram
                For index As Integer = 0 To 12
                    arrayLightingTargetPart(index) = 0
                Next
                ' With all targets at zero, the diagram is redrawn with no part targeted after
                ' DisableGrpControlRGB runs.
                DisableGrpControlRGB()
                UpdatePatternDiagramAll()


                '------------------------------------------------------------------
                ' Change mode pattern select to pattern select
                '------------------------------------------------------------------
            ElseIf Not modeStatusForCamera(intCameraNo).isPatternSelect Then
                '------------------------------------------------------------------
                ' Update the screen controls
                '------------------------------------------------------------------
                ' Diagram and marking location
                picImageMark.Location = New Point(INITIALMARKLOCATIONX, 56)
                ' Entering pattern select moves the diagram and marker to fixed Y positions and
                ' the mode button to (8, 22).
                picImage.Location = New Point(INITIALDIAGRAMLOCATIONX, 65)
                btnPatternSelect.Location = New Point(8, 22)

                ' The button now shows the first imglstSelectPattern image and strTextGoBack, and
                ' the manual list, RGB group and part buttons are hidden.
                btnPatternSelect.ImageEnabledOFF = imglstSelectPattern.Images(0)
                btnPatternSelect.Text = strTextGoBack
                grpControlRGB.Visible = False
                lstLightSetting.Visible = False
                lstLightSetting.Enabled = False
                grpSelectPartsButton.Visible = False
                grpSelectPartsButton.Enabled = False

                ' Backup the light Data
                For index As Integer = 0 To 38
                    ' All 39 gains are copied into this camera's backup before any pattern handler
                    ' can change lightGainArray; answering No on leaving and choosing Custom both
                    ' restore from this copy.
                    modeStatusForCamera(intCameraNo).lightGainBackup(index) = lightGainArray(index)
                Next index

                '-----------------------
                ' Set the initial value
                '-----------------------
                For index As Integer = 0 To listPatternDirectionButton.Count - 1
                    ' Every direction button starts with its off image and every colour button
                    ' with imglstOnOff image 0, the image used for an unselected colour; the mode
                    ' branches below then light the stored choices.
                    listPatternDirectionButton(index).ImageEnabledOFF = imglstDirectionOff.Images(index)
                Next index
                For index As Integer = 0 To listPatternColorButton.Count - 1
                    listPatternColorButton(index).ImageEnabledOFF = imglstOnOff.Images(0)
                Next index

                ' isPatternSelect is set and selectedMode cleared before CheckLightingPattern
                ' runs, because that call is what may move selectedMode to Defect or Dirt; the If
                ' chain below reads its result.
                modeStatusForCamera(intCameraNo).isPatternSelect = True
                modeStatusForCamera(intCameraNo).selectedMode = PatternSelectMode.None

                ' Check color code in excel to select right mode
                Call CheckLightingPattern()

                ' None shows the Custom layout: all four sub-groups hidden, the custom-setting
                ' message shown, the slider visible but disabled, and Custom checked.
                If modeStatusForCamera(intCameraNo).selectedMode = PatternSelectMode.None Then
                    '---------------------
                    ' Mode MANUALMODE = 0
                    '---------------------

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

                    ' The radio buttons are set under the guard so their CheckedChanged handlers
                    ' do not run; otherwise checking Custom would also run that handler's reset,
                    ' restore and save.
                    isValueChange = True
                    rdoPatternSelectApplicationConvex.Checked = False
                    rdoPatternSelectApplicationStain.Checked = False
                    rdoPatternSelectApplicationCustom.Checked = True
                    isValueChange = False

                    sldPatternSelectBrightness.Enabled = False
                    ' Reset the current light target value
                    For arrayIndexValueSetZero As Integer = 0 To 12
                        arrayLightingTargetPart(arrayIndexValueSetZero) = 0
                    Next
                    ' The slider is loaded from the camera's stored brightnessValue under the
                    ' guard, so its ValueChanged handler does not rewrite any gains.
                    isValueChange = True
                    sldPatternSelectBrightness.Measurement = modeStatusForCamera(intCameraNo).brightnessValue
                    isValueChange = False
                    UpdatePatternDiagramAll()

                ElseIf modeStatusForCamera(intCameraNo).selectedMode = PatternSelectMode.Defect Then
                    '-------------------
                    ' Mode CONVEXMODE = 1
                    '-------------------
                    grpPatternSelect.Enabled = True
                    ' Defect uses the convex layout: part-angle and direction groups shown and
                    ' enabled, colour and surface groups hidden.
                    grpPatternSelect.Visible = True
                    lblCustomSettingMessageLine1.Visible = False
                    lblCustomSettingMessageLine2.Visible = False
                    grpPatternSelectApplication.Enabled = True
                    grpPatternSelectApplication.Visible = True

                    grpPatternSelectPartAngle.Visible = True
                    grpPatternSelectColor.Visible = False
                    grpPatternSelectDirection.Visible = True
                    grpPatternSelectSurface.Visible = False

                    grpPatternSelectPartAngle.Enabled = True
                    grpPatternSelectDirection.Enabled = True
                    grpPatternSelectColor.Enabled = False
                    grpPatternSelectSurface.Enabled = False

                    grpPatternSelectPartAngle.Location = New Point(4, 10)
                    ' The direction group is stacked 8 pixels below the part-angle group, which
                    ' sits at y 10; a part-angle group 100 pixels high puts the direction group at
                    ' 10 + 100 + 8 = 118.
                    grpPatternSelectDirection.Location = New Point(4, 10 + grpPatternSelectPartAngle.Size.Height + 8)
                    btnPatternSelectDirectionAll.Enabled = True
                    btnPatternSelectDirectionUpDown.Enabled = True
                    btnPatternSelectDirectionLeftRight.Enabled = True
                    btnPatternSelectDirectionAll.Visible = True
                    btnPatternSelectDirectionUpDown.Visible = True
                    btnPatternSelectDirectionLeftRight.Visible = True

                    ' reset direction button
                    For index As Integer = 0 To listPatternDirectionButton.Count - 1
                        ' A button's position in listPatternDirectionButton is compared with the
                        ' stored selectedDirection, so the list order must match both the
                        ' DirectionOfMDMC values and the order of the On/Off image lists.
                        If index = modeStatusForCamera(intCameraNo).selectedDirection Then
                            listPatternDirectionButton(index).ImageEnabledOFF = imglstDirectionOn.Images(index)
                        Else
                            listPatternDirectionButton(index).ImageEnabledOFF = imglstDirectionOff.Images(index)
                        End If
                    Next index

                    ' reset part angle button
                    For index As Integer = 0 To listPatternPartAngleButton.Count - 1
                        ' The same rule, list position equals stored value, links
                        ' listPatternPartAngleButton to selectedPart.
                        If index = modeStatusForCamera(intCameraNo).selectedPart Then
                            listPatternPartAngleButton(index).ImageEnabledOFF = imglstAngleOn.Images(index)
                        Else
                            listPatternPartAngleButton(index).ImageEnabledOFF = imglstAngleOff.Images(index)
                        End If
                    Next index

                    ' The slider is enabled here, unlike in the None branch, because its handler
                    ' only writes gains while Convex or Stain is checked.
                    sldPatternSelectBrightness.Enabled = True
                    sldPatternSelectBrightness.Visible = True

                    ' Slider value and Convex radio are set under the guard so neither handler
                    ' runs; the Convex handler would otherwise reset part, colour and direction to
                    ' defaults and drop the restored choice.
                    isValueChange = True
                    sldPatternSelectBrightness.Measurement = modeStatusForCamera(intCameraNo).brightnessValue
                    rdoPatternSelectApplicationConvex.Checked = True
                    isValueChange = False
                    ' UpdateLightingPattern then recomputes the lighting from the restored
                    ' selection.
                    UpdateLightingPattern()

                ElseIf modeStatusForCamera(intCameraNo).selectedMode = PatternSelectMode.Dirt Then
                    '-----------------
                    ' Mode STAINMODE = 2
                    '-----------------
                    grpPatternSelect.Enabled = True
                    ' Dirt uses the stain layout: colour and surface groups shown and enabled,
                    ' with the surface group stacked 8 pixels below the colour group at y 10.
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

                    'reset color button
                    For index As Integer = 1 To listPatternColorButton.Count - 1
                        ' Colour buttons are handled from index 1, so index 0 keeps the image set
                        ' above; the button whose index equals selectedColor gets the imglstOnOff
                        ' image of the same index, the others image 0.
                        listPatternColorButton(index).Enabled = True
                        listPatternColorButton(index).Visible = True
                        If index = modeStatusForCamera(intCameraNo).selectedColor Then
                            listPatternColorButton(index).ImageEnabledOFF = imglstOnOff.Images(index)
                        Else
                            listPatternColorButton(index).ImageEnabledOFF = imglstOnOff.Images(0)

                        End If
                    Next index

                    ' reset surface button
                    For index As Integer = 0 To listPatternPartSurfaceButton.Count - 1
                        ' Surface buttons share selectedPart with the angle buttons and use their
                        ' own list position as the value.
                        If index = modeStatusForCamera(intCameraNo).selectedPart Then
                            listPatternPartSurfaceButton(index).ImageEnabledOFF = imglstSurfaceOn.Images(index)
                        Else
                            listPatternPartSurfaceButton(index).ImageEnabledOFF = imglstSurfaceOff.Images(index)
                        End If
                    Next index

                    sldPatternSelectBrightness.Enabled = True
                    sldPatternSelectBrightness.Visible = True

                    isValueChange = True
                    sldPatternSelectBrightness.Measurement = modeStatusForCamera(intCameraNo).brightnessValue
                    ' Stain is checked under the guard for the same reason as Convex above, so the
                    ' stored colour, surface and brightness survive.
                    rdoPatternSelectApplicationStain.Checked = True
                    isValueChange = False
                    UpdateLightingPattern()


                End If
            End If
        End If

    End Sub

#End Region

#Region "Pattern Select - Application Group"

    ''' <summary>
    ''' Click Convex Button
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">Event</param>
    ''' <remarks></remarks>
    Private Sub rdoPatternSelectApplicationConvex_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPatternSelectApplicationConvex.CheckedChanged

        ' The handler acts only on a user change; changes made in code under isValueChange are
        ' ignored.
        If False = isValueChange Then

            ' CheckedChanged fires both when this button is checked and when choosing another
            ' radio unchecks it, so only the checking event applies the Defect layout.
            If rdoPatternSelectApplicationConvex.Checked Then

                ' Set Mode to CONVEXMODE
                modeStatusForCamera(intCameraNo).selectedMode = PatternSelectMode.Defect
                ' Show and Enable the group control 
                grpPatternSelect.Enabled = True
                grpPatternSelect.Visible = True
                lblCustomSettingMessageLine1.Visible = False
                lblCustomSettingMessageLine2.Visible = False
                ' Show Group Panels
                grpPatternSelectPartAngle.Visible = True
                grpPatternSelectColor.Visible = False
                grpPatternSelectDirection.Visible = True
                grpPatternSelectSurface.Visible = False

                ' The groups and positions here match the Defect branch of btnPatternSelect_Click,
                ' so a change to one layout should be mirrored in the other.
                grpPatternSelectPartAngle.Enabled = True
                grpPatternSelectDirection.Enabled = True
                grpPatternSelectColor.Enabled = False
                grpPatternSelectSurface.Enabled = False

                grpPatternSelectPartAngle.Location = New Point(4, 10)
                grpPatternSelectDirection.Location = New Point(4, 10 + grpPatternSelectPartAngle.Size.Height + 8)
                ' Display Button Direction All / Up Down / Left Right
                btnPatternSelectDirectionAll.Enabled = True
                btnPatternSelectDirectionUpDown.Enabled = True
                btnPatternSelectDirectionLeftRight.Enabled = True
                btnPatternSelectDirectionAll.Visible = True
                btnPatternSelectDirectionUpDown.Visible = True
                btnPatternSelectDirectionLeftRight.Visible = True

                ' Set all direction and part button off
                For index As Integer = 0 To listPatternDirectionButton.Count - 1
                    ' Unlike restoring a saved mode, choosing Convex starts from defaults: every
                    ' direction and angle button is turned off, then part 0, White and direction
                    ' All are stored.
                    listPatternDirectionButton(index).ImageEnabledOFF = imglstDirectionOff.Images(index)
                Next index
                For index As Integer = 0 To listPatternPartAngleButton.Count - 1
                    listPatternPartAngleButton(index).ImageEnabledOFF = imglstAngleOff.Images(index)
                Next index
                modeStatusForCamera(intCameraNo).selectedPart = 0
                modeStatusForCamera(intCameraNo).selectedColor = ColorOfMDMC.White
                modeStatusForCamera(intCameraNo).selectedDirection = DirectionOfMDMC.All

                ' The coaxial and All buttons are lit with image 0 of their On lists to show the
                ' stored defaults.
                btnPatternSelectAngleCoaxial.ImageEnabledOFF = imglstAngleOn.Images(0)
                btnPatternSelectDirectionAll.ImageEnabledOFF = imglstDirectionOn.Images(0)

                ' UpdateLightingPattern applies the default selection; the slider, disabled in the
                ' Custom layout, is enabled afterwards.
                UpdateLightingPattern()

                sldPatternSelectBrightness.Enabled = True

            End If
        End If

    End Sub

    ''' <summary>
    ''' Click Stain Button
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">Event</param>
    ''' <remarks></remarks>
    Private Sub rdoPatternSelectApplicationStain_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPatternSelectApplicationStain.CheckedChanged
        If False = isValueChange Then

            ' As for Convex, only the checking event of a user change applies the Dirt layout.
            If rdoPatternSelectApplicationStain.Checked Then

                ' Set Mode to STAINMODE
                modeStatusForCamera(intCameraNo).selectedMode = PatternSelectMode.Dirt

                ' Show and Enable the group control 
                grpPatternSelect.Enabled = True
                grpPatternSelect.Visible = True
                lblCustomSettingMessageLine1.Visible = False
                lblCustomSettingMessageLine2.Visible = False

                ' Show Group Panels
                grpPatternSelectPartAngle.Visible = False
                grpPatternSelectColor.Visible = True
                grpPatternSelectDirection.Visible = False
                grpPatternSelectSurface.Visible = True

                grpPatternSelectPartAngle.Enabled = True
                grpPatternSelectDirection.Enabled = False
                grpPatternSelectColor.Enabled = True
                grpPatternSelectSurface.Enabled = True

                grpPatternSelectSurface.Location = New Point(4, 10 + grpPatternSelectColor.Size.Height + 8)
                grpPatternSelectColor.Location = New Point(4, 10)
                ' Colour buttons from index 1 are enabled, shown and set to the unselected image
                ' 0; index 0 is not touched.
                For index As Integer = 1 To listPatternColorButton.Count - 1
                    listPatternColorButton(index).Enabled = True
                    listPatternColorButton(index).Visible = True
                    listPatternColorButton(index).ImageEnabledOFF = imglstOnOff.Images(0)
                Next index

                '  Set all direction and part button off
                modeStatusForCamera(intCameraNo).selectedPart = 0
                ' The defaults are the same as for Convex (part 0, White, direction All), though
                ' the direction group stays hidden in this layout.
                modeStatusForCamera(intCameraNo).selectedColor = ColorOfMDMC.White
                modeStatusForCamera(intCameraNo).selectedDirection = DirectionOfMDMC.All

                ' The All surface button is lit, Dome is shown off and White gets its own
                ' imglstOnOff image, matching the stored defaults before UpdateLightingPattern
                ' recomputes the gains.
                btnPatternSelectPartAll.ImageEnabledOFF = imglstSurfaceOn.Images(0)
                btnPatternSelectPartDome.ImageEnabledOFF = imglstSurfaceOff.Images(1)
                btnPatternSelectDirectionAll.ImageEnabledOFF = imglstDirectionOn.Images(0)
                btnTurnOnWhite.ImageEnabledOFF = imglstOnOff.Images(7)

                UpdateLightingPattern()

                sldPatternSelectBrightness.Enabled = True

            End If
        End If
    End Sub

    ''' <summary>
    ''' Click Custom Button
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">Event</param>
    ''' <remarks></remarks>
    Private Sub rdoPatternSelectApplicationCustom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPatternSelectApplicationCustom.CheckedChanged

        ' Custom switches the pattern off: all sub-groups are hidden, the message is shown and the
        ' slider is disabled, since the slider handler only writes gains for Convex or Stain.
        If False = isValueChange Then
            If rdoPatternSelectApplicationCustom.Checked Then

                grpPatternSelectPartAngle.Visible = False
                grpPatternSelectColor.Visible = False
                grpPatternSelectDirection.Visible = False
                grpPatternSelectSurface.Visible = False

                grpPatternSelect.Enabled = True
                grpPatternSelect.Visible = True
                sldPatternSelectBrightness.Visible = True
                sldPatternSelectBrightness.Enabled = False
                grpPatternSelectApplication.Enabled = True
                grpPatternSelectApplication.Visible = True
                lblCustomSettingMessageLine1.Visible = True
                lblCustomSettingMessageLine2.Visible = True

                sldPatternSelectBrightness.Enabled = False

                ' Reset the current light target value
                For arrayIndexValueSetZero As Integer = 0 To 12
                    ' No part stays targeted, and mode returns to None.
                    arrayLightingTargetPart(arrayIndexValueSetZero) = 0
                Next
                modeStatusForCamera(intCameraNo).selectedMode = PatternSelectMode.None

                ' Reset the current light target value backup
                For index As Integer = 0 To 38
                    ' The gains saved on entry to pattern select replace whatever Convex or Stain
                    ' produced, and are then saved for strCameraNo and redrawn; this is the same
                    ' restore as answering No when leaving.
                    lightGainArray(index) = modeStatusForCamera(intCameraNo).lightGainBackup(index)
                Next
                SaveLightGain(strCameraNo)
                UpdatePatternDiagramAll()

            End If
        End If

    End Sub

#End Region

#Region "Pattern Select - Part Surface Group"

    ''' <summary>
    ''' Click Surface Button
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">Event</param>
    ''' <remarks></remarks>
    Private Sub btnPatternSelectPartSurfaceButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPatternSelectPartDome.Click, btnPatternSelectPartAll.Click
        If False = isValueChange Then

            ' The clicked button's position in listPatternPartSurfaceButton becomes selectedPart.
            ' That button gets the On image of that index and each other surface button its Off
            ' image, so one surface is lit before UpdateLightingPattern recomputes the gains.
            Dim uiButton As ImageButton = sender
            Dim uiButtonIndex As Integer = listPatternPartSurfaceButton.IndexOf(uiButton)
            modeStatusForCamera(intCameraNo).selectedPart = uiButtonIndex
            For index As Integer = 0 To listPatternPartSurfaceButton.Count - 1
                If index = uiButtonIndex Then
                    uiButton.ImageEnabledOFF = imglstSurfaceOn.Images(uiButtonIndex)
                Else
                    listPatternPartSurfaceButton(index).ImageEnabledOFF = imglstSurfaceOff.Images(index)
                End If
            Next index
            UpdateLightingPattern()

        End If
    End Sub

#End Region

#Region "Pattern Select - Part Angle Group"

    ''' <summary>
    ''' Click Part Button
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">Event</param>
    ''' <remarks></remarks>
    Private Sub btnPatternSelectPartAngleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPatternSelectAngleLower.Click, btnPatternSelectAngleMiddle.Click, btnPatternSelectAngleUpper.Click, btnPatternSelectAngleCoaxial.Click
        If False = isValueChange Then

            ' The four angle buttons follow the same pattern; selectedPart is shared with the
            ' surface buttons, and the Convex and Stain layouts never show both groups at once.
            Dim uiButton As ImageButton = sender
            Dim uiButtonIndex As Integer = listPatternPartAngleButton.IndexOf(uiButton)
            modeStatusForCamera(intCameraNo).selectedPart = uiButtonIndex
            For index As Integer = 0 To listPatternPartAngleButton.Count - 1
                If index = uiButtonIndex Then
                    uiButton.ImageEnabledOFF = imglstAngleOn.Images(uiButtonIndex)
                Else
                    listPatternPartAngleButton(index).ImageEnabledOFF = imglstAngleOff.Images(index)
                End If
            Next index
            UpdateLightingPattern()
        End If
    End Sub

#End Region

#Region "Pattern Select - Direction Group"

    ''' <summary>
    ''' Click Direction Button
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">Event</param>
    ''' <remarks></remarks>
    Private Sub btnPatternSelectDirection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPatternSelectDirectionAll.Click, btnPatternSelectDirectionLeftRight.Click, btnPatternSelectDirectionUpDown.Click
        If False = isValueChange Then
            Dim uiButton As ImageButton = sender
            ' The clicked button's list index is stored directly as selectedDirection, so the
            ' order of listPatternDirectionButton defines which DirectionOfMDMC value each button
            ' means.
            Dim uiButtonIndex As Integer = listPatternDirectionButton.IndexOf(uiButton)
            modeStatusForCamera(intCameraNo).selectedDirection = uiButtonIndex

            For index As Integer = 0 To listPatternDirectionButton.Count - 1
                If index = uiButtonIndex Then
                    uiButton.ImageEnabledOFF = imglstDirectionOn.Images(index)
                Else
                    listPatternDirectionButton(index).ImageEnabledOFF = imglstDirectionOff.Images(index)
                End If
            Next index
            UpdateLightingPattern()
        End If

    End Sub

#End Region

#Region "Pattern Select - Bottom Group"

    ''' <summary>
    ''' Click Button to control hue
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">Event</param>
    ''' <remarks></remarks>
    Private Sub btnTurnOnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTurnOnCyan.Click, btnTurnOnMagenta.Click, btnTurnOnYellow.Click, btnTurnOnBlue.Click, btnTurnOnGreen.Click, btnTurnOnRed.Click, btnTurnOnWhite.Click
        If False = isValueChange Then

            Dim uiButton As ImageButton = sender
            ' The clicked button's index becomes selectedColor and also picks its On image from
            ' imglstOnOff, where image 0 serves as the off image for all others; the slider
            ' handler uses the same index as the row of lightingTargetColorPattern.
            Dim uiButtonIndex As Integer = listPatternColorButton.IndexOf(uiButton)
            modeStatusForCamera(intCameraNo).selectedColor = uiButtonIndex
            For index As Integer = 0 To listPatternColorButton.Count - 1
                If index = uiButtonIndex Then
                    uiButton.ImageEnabledOFF = imglstOnOff.Images(uiButtonIndex)
                Else
                    listPatternColorButton(index).ImageEnabledOFF = imglstOnOff.Images(0)
                End If
            Next index
            UpdateLightingPattern()

        End If
    End Sub

    ''' <summary>
    ''' Change the value of slider brightness
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">Event</param>
    ''' <remarks></remarks>
    Private Sub sldPatternSelectBrightness_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldPatternSelectBrightness.ValueChanged
        ' Disable the if statement, when the function is called.
        If False = isValueChange Then
            Dim index As Integer = 0
            Dim selectedColor As Integer = 0
            Dim brightnessValue As Integer = 0
            ' Get the value of color and light from the trackerbar
            selectedColor = modeStatusForCamera(intCameraNo).selectedColor
            ' CInt rounds a fractional Measurement to the nearest integer, with halves going to
            ' the even value.
            brightnessValue = CInt(sldPatternSelectBrightness.Measurement)

            ' The brightness is stored for the camera even when it is not applied, so it is loaded
            ' back into the slider the next time pattern select is entered.
            modeStatusForCamera(intCameraNo).brightnessValue = brightnessValue

            ' Apply to the lighting pattern only in Turn On Mode
            If Not selectedColor = -1 And (rdoPatternSelectApplicationConvex.Checked Or rdoPatternSelectApplicationStain.Checked) Then
                ' Gains are rewritten only when a colour is selected (not -1) and Convex or Stain
                ' is checked. Each targeted part gets brightnessValue on channels whose
                ' lightingTargetColorPattern entry for selectedColor is 1 and 0 elsewhere;
                ' untargeted parts get 0 on all three. With brightness 120 and a row 1, 0, 1,
                ' targeted part 3 gets 120 at index 3, 0 at 3 + NUMBEROFPART and 120 at 3 + 2 *
                ' NUMBEROFPART.
                For index = 0 To 12
                    If arrayLightingTargetPart(index) = 1 Then

                        For lightingColorIndex As Integer = 0 To 2
                            If lightingTargetColorPattern(selectedColor, lightingColorIndex) = 1 Then
                                lightGainArray(index + lightingColorIndex * NUMBEROFPART) = brightnessValue
                            Else
                                lightGainArray(index + lightingColorIndex * NUMBEROFPART) = 0
                            End If
                        Next
                    Else
                        lightGainArray(index) = 0
                        lightGainArray(index + NUMBEROFPART) = 0
                        lightGainArray(index + 2 * NUMBEROFPART) = 0
                    End If
                Next

            End If

            ' Saving and redrawing run on every user move of the slider, even in Custom when the
            ' gains were not rewritten.
            SaveLightGain(strCameraNo)
            UpdatePatternDiagramAll()
        End If

    End Sub

#End Region
    ''' <summary>
    ''' Load data
    ''' </summary>
    ''' <param name="cameraNo"></param>
    ''' <param name="hdrFlg"></param>
    ''' <remarks>Load data</remarks>
    Public Overloads Sub DataLoad(ByVal cameraNo As Integer, Optional ByVal hdrFlg As Boolean = False)

        ' DataLoad keeps isValueChange raised for its whole run, so the control changes it makes,
        ' including those in InitializeComponentsWhenDataLoad, reach no guarded handler.
        isValueChange = True
        If hdrFlg Then
            ' With hdrFlg set, the control shows only the not-connected layout; intCameraNo keeps
            ' its previous value while strCameraNo is emptied.
            strCameraNo = ""      ' Keeps or clears the light setting data ( _light1 ~ 4)

            lblNotConnected.Visible = True
            picImage.Visible = False
            lstLightSetting.Visible = False
            grpControlRGB.Visible = False
            grpPatternSelect.Visible = False

            grpPatternSelectApplication.Visible = False
            grpPatternSelectColor.Visible = False
            grpPatternSelectDirection.Visible = False
            grpPatternSelectPartAngle.Visible = False
            btnPatternSelect.Visible = False
            sldPatternSelectBrightness.Visible = False
            picImageMark.Visible = False
            grpSelectPartsButton.Visible = False
        Else
            ' Both forms of the camera number are set before the unit data is read; strCameraNo
            ' builds the key, so camera 2 reads UnitDataS("_light2").
            intCameraNo = cameraNo
            strCameraNo = cameraNo.ToString
            ' Get unit data 
            Dim settingValueString As String = Me.parentForm.UnitDataS("_light" + strCameraNo)
            ' The setting is a comma-separated string whose first field names the light type. An
            ' empty string or an empty first field falls back to the not-connected layout, and
            ' only a non-empty name goes on to InitializeComponentsWhenDataLoad.
            If settingValueString <> "" Then
                ' Separate the setting value string 
                Dim setting As String() = settingValueString.Split(",".ToCharArray)
                ' Kinds of light
                If setting(0) <> "" Then
                    lightTypeName = setting(0)
                    InitializeComponentsWhenDataLoad()
                Else
                    lblNotConnected.Visible = True
                    picImage.Visible = False
                    lstLightSetting.Visible = False
                    grpControlRGB.Visible = False
                    grpPatternSelect.Visible = False

                    grpPatternSelectApplication.Visible = False
                    grpPatternSelectColor.Visible = False
                    grpPatternSelectDirection.Visible = False
                    grpPatternSelectPartAngle.Visible = False
                    btnPatternSelect.Visible = False
                    sldPatternSelectBrightness.Visible = False
                    picImageMark.Visible = False
                    grpSelectPartsButton.Visible = False
                End If
            Else
                lblNotConnected.Visible = True
                picImage.Visible = False
                lstLightSetting.Visible = False
                grpControlRGB.Visible = False
                grpPatternSelect.Visible = False

                grpPatternSelectApplication.Visible = False
                grpPatternSelectColor.Visible = False
                grpPatternSelectDirection.Visible = False
                grpPatternSelectPartAngle.Visible = False
                btnPatternSelect.Visible = False
                sldPatternSelectBrightness.Visible = False
                picImageMark.Visible = False
                grpSelectPartsButton.Visible = False
            End If
        End If

        ' The guard is lowered on every path, including the not-connected ones, so later user
        ' input reaches the handlers again.
        isValueChange = False
    End Sub

End Class
