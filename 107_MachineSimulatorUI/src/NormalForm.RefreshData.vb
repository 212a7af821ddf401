Imports FZ_FormBase
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Rebuilds the screen for the selected unit. It reads the unit's values, shows only the panels
    ''' for its unit kind, machine type, theta type and moving axis, and sets the limits and bound
    ''' items of the shared input fields. It runs on every refresh, so any control state a branch
    ''' does not set is whatever an earlier refresh left.
    ''' </summary>
    Private Sub RefreshData()
        ' The axis-kind captions come from getAxisKind, so a kind outside 0..3 gives an empty
        ' caption. Only the UVW and UVWR panels show them.
        Dim cAxisKindR As String
        Dim cAxisKindU As String
        Dim cAxisKindV As String
        Dim cAxisKindW As String
        ' Read only in the stage branch. It picks the stage panel set, and the branches for types
        ' 5 to 7 test it again before reading reference.
        Dim valMachineType As Integer
        ' Read for every stage type but shown only by the linear theta branches, formatted with
        ' six decimals.
        Dim valCenterDistance As Double
        Dim valAxisDistRU As Double
        Dim valAxisDistRV As Double
        Dim valAxisDistRW As Double
        Dim valAxisDistRR As Double
        ' Filled only by machine types 5, 6 and 7, where MOVEAXIS_X or MOVEAXIS_Y decides which
        ' current-position and move pair is shown.
        Dim iMoveAxis As Integer
        Dim valAxisPosUX As Double
        Dim valAxisPosUY As Double
        Dim valAxisPosVX As Double
        Dim valAxisPosVY As Double
        Dim valAxisPosWX As Double
        Dim valAxisPosWY As Double
        Dim valAxisPosRX As Double
        Dim valAxisPosRY As Double
        ' The stage rotation center, shown as the center X and Y in the UVW and UVWR data panels
        ' only.
        Dim valStageRotPosX As Double
        Dim valStageRotPosY As Double

        ' An empty string when rotationPolarValue is neither 1 nor -1, because getRotPolarVal
        ' gives a caption only for those two values. It is used by the stage panels and by robot
        ' Mxyzr.
        Dim sRotPolarVal As String
        ' Filled from getSliderVal, so only sliderType 0 or 1 gives a caption. It is shown by the
        ' UVW and UVWR panels.
        Dim sSliderType As String

        ' The U, V and W angles are shown by both UVW panels. The R angle appears only in the
        ' four-axis UVWR panel.
        Dim valAxisAngleU As Double
        Dim valAxisAngleV As Double
        Dim valAxisAngleW As Double
        Dim valAxisAngleR As Double

        ' Both numbers come from the unit data that the scene and unit combo boxes write. A scene
        ' number of -1 means "current scene", set when combo item 0 is chosen.
        Dim iSceneNo As Integer = CType(Me.UnitDataN("sceneNo"), Integer)
        ' SetRefUnitNo stores -1 when the selected item has no number before a ".". The ident
        ' lookup below then decides which branch runs.
        Dim iUnitNo As Integer = CType(Me.UnitDataN("unitNo"), Integer)

        ' The ident chosen here selects the stage branch, the robot branch or the default branch.
        Dim sUnitName As String

        '描画対象の遺伝子名称を取得
        If (iSceneNo = -1) Then
            'ｼｰﾝ未設定の場合下記を実行。
            sUnitName = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(iUnitNo)
        Else
            ' A scene number selects the two-argument lookup. RefreshUnitList builds the unit list
            ' the same way, so the branch taken matches the caption shown in the unit combo.
            sUnitName = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(iSceneNo, iUnitNo)
        End If

        ' Called before the Select. The branches below mostly set Visible = True on their own
        ' panels and do not hide the panels of other machine types, so this call must come first.
        Call HideAllRefData()

        ' The ident is compared as an exact string. An ident other than the stage or robot name
        ' falls through to Case Else.
        Select Case sUnitName
            Case STAGEDATA_NAME
                ' Both values are converted to Integer before mapping. For example,
                ' rotationPolarValue 1 gives the positive caption and sliderType 0 gives the "no"
                ' caption.
                sRotPolarVal = getRotPolarVal(CType(Me.UnitDataN("rotationPolarValue"), Integer))
                sSliderType = getSliderVal(CType(Me.UnitDataN("sliderType"), Integer))
                ' Read once here and reused by every linear theta branch that shows lblDist or
                ' lblDist7.
                valCenterDistance = Me.UnitDataN("centerPositionDist")
                ' All four axis kinds are read for every stage type. Only types 3 and 4 display
                ' them, and the R kind only in type 4.
                cAxisKindU = Me.getAxisKind(CType(Me.UnitDataN("axisKindU"), Integer))
                cAxisKindV = Me.getAxisKind(CType(Me.UnitDataN("axisKindV"), Integer))
                cAxisKindW = Me.getAxisKind(CType(Me.UnitDataN("axisKindW"), Integer))
                cAxisKindR = Me.getAxisKind(CType(Me.UnitDataN("axisKindR"), Integer))
                ' The data keys put the coordinate before the axis letter (axisPosXU), while the
                ' variables put the axis first (valAxisPosUX). Keep this mapping when adding axes.
                valAxisPosUX = Me.UnitDataN("axisPosXU")
                valAxisPosUY = Me.UnitDataN("axisPosYU")
                valAxisPosVX = Me.UnitDataN("axisPosXV")
                valAxisPosVY = Me.UnitDataN("axisPosYV")
                valAxisPosWX = Me.UnitDataN("axisPosXW")
                valAxisPosWY = Me.UnitDataN("axisPosYW")
                valAxisPosRX = Me.UnitDataN("axisPosXR")
                valAxisPosRY = Me.UnitDataN("axisPosYR")
                valStageRotPosX = Me.UnitDataN("stageRotPosX")
                valStageRotPosY = Me.UnitDataN("stageRotPosY")
                ' The axisDist values feed the R1 to R4 distance labels, with U as R1 and R as R4.
                valAxisDistRU = Me.UnitDataN("axisDistU")
                valAxisDistRV = Me.UnitDataN("axisDistV")
                valAxisDistRW = Me.UnitDataN("axisDistW")
                valAxisDistRR = Me.UnitDataN("axisDistR")
                ' The angle values feed the TH1 to TH4 labels in the same U, V, W, R order as the
                ' distances.
                valAxisAngleU = Me.UnitDataN("axisAngleU")
                valAxisAngleV = Me.UnitDataN("axisAngleV")
                valAxisAngleW = Me.UnitDataN("axisAngleW")
                valAxisAngleR = Me.UnitDataN("axisAngleR")
                ' These reset Enabled each refresh. Machine types 5 to 7 disable both radios, and
                ' Enabled stays on the control, so types 0 to 4 would otherwise keep them disabled
                ' after a 5 to 7 unit was shown.
                Me.rdoLeftSystem.Enabled = True
                Me.rdoRightSystem.Enabled = True
                'ﾄﾗﾝｽﾛｰﾀｲﾌﾟ・θ設定タイプ切替
                Me.lblAngle.Text = Me.GetText("lblAngleX")
                ' The ident is put back to "coordinate" on every refresh because types 5 to 7 set
                ' it to an empty string and set Checked from refCoordinate instead.
                rdoLeftSystem.DataIdent = "coordinate"
                rdoRightSystem.DataIdent = "coordinate"
                'マシンタイプ取得
                valMachineType = CType(Me.UnitDataN("machineType"), Integer)
                ' Stage machine types run from 0 to 7. Any other value shows no data or setting
                ' panel for the stage.
                Select Case valMachineType
                    ' Type 0 is the only stage type that shows grpDataXY itself. The other data
                    ' panels are moved to grpDataXY's Location, which makes it the common anchor
                    ' for every data panel.
                    Case STAGE_XY 'Mxy
                        'データ表示部切替
                        Me.grpDataXY.Visible = True
                        'データ設定部切替
                        Me.grpCurrentSettingXY.Visible = True
                        Me.grpXYSetting.Visible = True
                        ' Each setting group is moved to a fixed point on each refresh: 194 for
                        ' the XY and XT groups, 221 for XYT and UVW, 251 for UVWR and 169 for
                        ' XorY.
                        Me.grpXYSetting.Location = New Point(13, 194)
                        ' These "1" fields are shared with robot type XYZ, which fills them from
                        ' the same four keys.
                        valCurrentAxisX1.Value = Me.UnitDataN("currentPosX")
                        valCurrentAxisY1.Value = Me.UnitDataN("currentPosY")
                        valMovementX1.Value = Me.UnitDataN("moveX")
                        valMovementY1.Value = Me.UnitDataN("moveY")

                    ' For type 1 the data panel is chosen by thetaType (grpDataXYT or grpDataXYL),
                    ' while the setting groups are shown whatever thetaType is.
                    Case STAGE_XYTH 'Mxyt
                        'θ設定タイプ取得
                        Dim iThetaType As Integer = CType(Me.UnitDataN("thetaType"), Integer)
                        'データ設定部切替
                        Me.grpCurrentSettingXYT.Visible = True
                        Me.grpXYTSetting.Visible = True
                        Me.grpXYTSetting.Location = New Point(13, 221)
                        ' The unsuffixed X and Y fields are shared by types 1 and 2 and robot
                        ' Mxyzr. Each of these branches refills them from the unit data.
                        valCurrentAxisX.Value = Me.UnitDataN("currentPosX")
                        valCurrentAxisY.Value = Me.UnitDataN("currentPosY")
                        valMovementX.Value = Me.UnitDataN("moveX")
                        valMovementY.Value = Me.UnitDataN("moveY")

                        ' thetaType 0 is rotation and 1 is linear. valCurrentAxisTheta and
                        ' valMovementTheta are shared by both, so each case sets DataIdent and
                        ' both limits together. For any other value they keep the ident and limits
                        ' from an earlier refresh, and no theta data panel is shown.
                        Select Case iThetaType
                            ' Rotation theta: the rotation data panel and its labels are filled,
                            ' and the theta input fields are bound to the rotation items.
                            Case 0 'θ回転
                                'θ角度の表示部、設定
                                lblStageXYT.Text = Me.GetText("lblXYTHStage")
                                lblRotXYT.Text = sRotPolarVal
                                'データ表示部切替
                                grpDataXYT.Location = grpDataXY.Location
                                grpDataXYT.Visible = True
                                ' Rotation limits the current angle to -180..180 and the movement
                                ' to -360..360, twice the position range.
                                valCurrentAxisTheta.DataIdent = "currentPosTheta"
                                valCurrentAxisTheta.MaxValue = 180
                                valCurrentAxisTheta.MinValue = -180
                                ' getCamMoveAxis trims an axis only for machine types 5 and 6. For
                                ' type 1, cameraMoveAxisX = 1 and cameraMoveAxisY = 1 give the XY
                                ' caption whatever moveAxis holds.
                                lblMoveAxisXYT.Text = Me.getCamMoveAxis()
                                lblMovementTheta.Text = Me.GetText("lblMovementTheta")
                                valMovementTheta.DataIdent = "moveTheta"
                                valMovementTheta.MaxValue = 360
                                valMovementTheta.MinValue = -360
                            ' Linear theta: the linear data panel is filled instead, and the same
                            ' theta input fields are rebound.
                            Case 1 'θ直動
                                'θ角度の表示部、設定
                                lblStageXYL.Text = Me.GetText("lblXYTHStage")
                                lblRotXYL.Text = sRotPolarVal
                                ' The center distance is shown only for the linear theta type.
                                ' "0.000000" always gives six decimals, e.g. 12.5 shows as
                                ' "12.500000".
                                lblDist.Text = valCenterDistance.ToString("0.000000")
                                'データ表示部切替
                                grpDataXYL.Location = grpDataXY.Location
                                grpDataXYL.Visible = True
                                ' The same field is rebound to the linear items. The wider
                                ' -99999.9999..99999.9999 range replaces the rotation limits,
                                ' which would otherwise still apply.
                                valCurrentAxisTheta.DataIdent = "currentPosLinearTheta"
                                valCurrentAxisTheta.MaxValue = 99999.9999
                                valCurrentAxisTheta.MinValue = -99999.9999
                                ' The moving-axis caption goes to the linear panel's own label,
                                ' not to lblMoveAxisXYT.
                                lblMoveAxisXYL.Text = Me.getCamMoveAxis()
                                lblMovementTheta.Text = Me.GetText("lblMovementLinearTheta")
                                valMovementTheta.DataIdent = "moveLinearTheta"
                                valMovementTheta.MaxValue = 99999.9999
                                valMovementTheta.MinValue = -99999.9999
                        End Select

                    ' Same as machine type 1 except for the stage caption key "lblTHXYStage".
                    Case STAGE_THXY 'Mthxy
                        'θ設定タイプ取得
                        Dim iThetaType As Integer = CType(Me.UnitDataN("thetaType"), Integer)
                        'データ設定部切替
                        Me.grpCurrentSettingXYT.Visible = True
                        ' The setting groups and positions are identical to type 1, so a switch
                        ' between types 1 and 2 changes only the captions and theta bindings.
                        Me.grpXYTSetting.Visible = True
                        Me.grpXYTSetting.Location = New Point(13, 221)
                        valCurrentAxisX.Value = Me.UnitDataN("currentPosX")
                        valCurrentAxisY.Value = Me.UnitDataN("currentPosY")
                        valMovementX.Value = Me.UnitDataN("moveX")
                        valMovementY.Value = Me.UnitDataN("moveY")

                        ' thetaType is handled as in type 1. A value other than 0 or 1 shows no
                        ' theta data panel and leaves the theta fields as an earlier refresh bound
                        ' them.
                        Select Case iThetaType
                            Case 0 'θ回転
                                'θ角度の表示部、設定
                                lblStageXYT.Text = Me.GetText("lblTHXYStage")
                                lblRotXYT.Text = sRotPolarVal
                                'データ表示部切替
                                grpDataXYT.Location = grpDataXY.Location
                                grpDataXYT.Visible = True
                                ' The ident and limits are set again here rather than relied on,
                                ' because an earlier linear refresh may have rebound these shared
                                ' fields.
                                valCurrentAxisTheta.DataIdent = "currentPosTheta"
                                valCurrentAxisTheta.MaxValue = 180
                                valCurrentAxisTheta.MinValue = -180
                                lblMoveAxisXYT.Text = Me.getCamMoveAxis()
                                lblMovementTheta.Text = Me.GetText("lblMovementTheta")
                                valMovementTheta.DataIdent = "moveTheta"
                                valMovementTheta.MaxValue = 360
                                valMovementTheta.MinValue = -360
                            Case 1 'θ直動
                                'θ角度の表示部、設定
                                lblStageXYL.Text = Me.GetText("lblTHXYStage")
                                lblRotXYL.Text = sRotPolarVal
                                lblDist.Text = valCenterDistance.ToString("0.000000")
                                'データ表示部切替
                                grpDataXYL.Location = grpDataXY.Location
                                grpDataXYL.Visible = True
                                ' The linear ident and the ±99999.9999 limits replace any rotation
                                ' setup left from an earlier refresh.
                                valCurrentAxisTheta.DataIdent = "currentPosLinearTheta"
                                valCurrentAxisTheta.MaxValue = 99999.9999
                                valCurrentAxisTheta.MinValue = -99999.9999
                                lblMoveAxisXYL.Text = Me.getCamMoveAxis()
                                lblMovementTheta.Text = Me.GetText("lblMovementLinearTheta")
                                valMovementTheta.DataIdent = "moveLinearTheta"
                                valMovementTheta.MaxValue = 99999.9999
                                valMovementTheta.MinValue = -99999.9999
                        End Select

                    ' Three axes only: the R-axis kind, distance, angle and position read above
                    ' are not shown for this type.
                    Case STAGE_UVW 'U3V3W3
                        ' Type 3 has three axes. It does not depend on thetaType or moveAxis, and
                        ' it has no theta input fields.
                        lblRotUVW.Text = sRotPolarVal
                        ' The "1" suffix marks the three-axis label set. Type 4 fills a separate
                        ' "2" set, so neither type overwrites the other's labels.
                        lblAxisKindU1.Text = cAxisKindU
                        lblAxisKindV1.Text = cAxisKindV
                        lblAxisKindW1.Text = cAxisKindW
                        ' Distances, angles, positions and the rotation center all use six
                        ' decimals, e.g. -3 shows as "-3.000000".
                        lblR1Value1.Text = valAxisDistRU.ToString("0.000000")
                        lblR2Value1.Text = valAxisDistRV.ToString("0.000000")
                        lblR3Value1.Text = valAxisDistRW.ToString("0.000000")
                        lblTH1Value1.Text = valAxisAngleU.ToString("0.000000")
                        lblTH2Value1.Text = valAxisAngleV.ToString("0.000000")
                        lblTH3Value1.Text = valAxisAngleW.ToString("0.000000")
                        lblUXValue1.Text = valAxisPosUX.ToString("0.000000")
                        lblUYValue1.Text = valAxisPosUY.ToString("0.000000")
                        lblVXValue1.Text = valAxisPosVX.ToString("0.000000")
                        lblVYValue1.Text = valAxisPosVY.ToString("0.000000")
                        lblWXValue1.Text = valAxisPosWX.ToString("0.000000")
                        lblWYValue1.Text = valAxisPosWY.ToString("0.000000")
                        lblCenterXValue1.Text = valStageRotPosX.ToString("0.000000")
                        lblCenterYValue1.Text = valStageRotPosY.ToString("0.000000")
                        ' Shows the "yes" or "no" slider caption, or an empty label when
                        ' sliderType is neither 0 nor 1.
                        lblSliderYesOrNoUvw.Text = sSliderType
                        'データ表示部切替
                        grpDataUVW.Location = grpDataXY.Location
                        grpDataUVW.Visible = True

                        'データ設定部切替
                        grpCurrentSettingUVW.Visible = True
                        grpUVWSetting.Visible = True
                        ' At Y 221 this group takes the same place as grpXYTSetting does for types
                        ' 1 and 2.
                        grpUVWSetting.Location = New Point(13, 221)
                        ' The current positions and moves go into the "1" U, V, W fields of
                        ' grpUVWSetting.
                        valCurrentAxisU1.Value = Me.UnitDataN("currentPosU")
                        valCurrentAxisV1.Value = Me.UnitDataN("currentPosV")
                        valCurrentAxisW1.Value = Me.UnitDataN("currentPosW")
                        valMovementU1.Value = Me.UnitDataN("moveU")
                        valMovementV1.Value = Me.UnitDataN("moveV")
                        valMovementW1.Value = Me.UnitDataN("moveW")

                    ' Four axes, including R. These labels use the "2" suffix, separate from the
                    ' three-axis labels of type 3.
                    Case STAGE_UVWR 'U2V2W2R2
                        ' Type 4 shows the R axis alongside U, V and W, using the "2" label set.
                        lblRotUVWR.Text = sRotPolarVal

                        lblAxisKindU2.Text = cAxisKindU
                        lblAxisKindV2.Text = cAxisKindV
                        lblAxisKindW2.Text = cAxisKindW
                        lblAxisKindR2.Text = cAxisKindR
                        lblR1Value2.Text = valAxisDistRU.ToString("0.000000")
                        lblR2Value2.Text = valAxisDistRV.ToString("0.000000")
                        lblR3Value2.Text = valAxisDistRW.ToString("0.000000")
                        ' This is the only panel that shows the R-axis distance, angle and
                        ' position read above.
                        lblR4Value2.Text = valAxisDistRR.ToString("0.000000")
                        lblTH1Value2.Text = valAxisAngleU.ToString("0.000000")
                        lblTH2Value2.Text = valAxisAngleV.ToString("0.000000")
                        lblTH3Value2.Text = valAxisAngleW.ToString("0.000000")
                        lblTH4Value2.Text = valAxisAngleR.ToString("0.000000")
                        lblUXValue2.Text = valAxisPosUX.ToString("0.000000")
                        lblUYValue2.Text = valAxisPosUY.ToString("0.000000")
                        lblVXValue2.Text = valAxisPosVX.ToString("0.000000")
                        lblVYValue2.Text = valAxisPosVY.ToString("0.000000")
                        lblWXValue2.Text = valAxisPosWX.ToString("0.000000")
                        lblWYValue2.Text = valAxisPosWY.ToString("0.000000")
                        lblRXValue2.Text = valAxisPosRX.ToString("0.000000")
                        lblRYValue2.Text = valAxisPosRY.ToString("0.000000")
                        lblCenterXValue2.Text = valStageRotPosX.ToString("0.000000")
                        lblCenterYValue2.Text = valStageRotPosY.ToString("0.000000")
                        lblSliderYesOrNoUvwr.Text = sSliderType
                        'データ表示部切替
                        grpDataUVWR.Location = grpDataXY.Location
                        grpDataUVWR.Visible = True

                        'データ設定部切替
                        grpCurrentSettingUVWR.Visible = True
                        grpUVWRSetting.Visible = True
                        ' At Y 251 this group sits 30 px lower than the 221 used by the three-axis
                        ' group.
                        grpUVWRSetting.Location = New Point(13, 251)
                        ' The "2" current-position and move fields get U, V and W values. No R
                        ' value is written into the setting group here.
                        valCurrentAxisU2.Value = Me.UnitDataN("currentPosU")
                        valCurrentAxisV2.Value = Me.UnitDataN("currentPosV")
                        valCurrentAxisW2.Value = Me.UnitDataN("currentPosW")
                        valMovementU2.Value = Me.UnitDataN("moveU")
                        valMovementV2.Value = Me.UnitDataN("moveV")
                        valMovementW2.Value = Me.UnitDataN("moveW")

                    ' Type 5 shares its setting group, "8" fields and both data panels with type
                    ' 6. Only the stage caption key and the order of two steps differ.
                    Case STAGE_XT 'MxT,Mxt
                        'θ設定タイプ取得
                        Dim iThetaType As Integer = CType(Me.UnitDataN("thetaType"), Integer)
                        '可動軸
                        iMoveAxis = CType(Me.UnitDataN("moveAxis"), Integer)
                        Dim ixRefer As Integer

                        '座標系選択は選択不可状態とする
                        Me.rdoLeftSystem.Enabled = False
                        Me.rdoRightSystem.Enabled = False

                        'データ設定部切替
                        grpCurrentSettingXT.Visible = True
                        grpXTSetting.Visible = True
                        ' At Y 194 this group takes the same place as grpXYSetting does for type
                        ' 0.
                        grpXTSetting.Location = New Point(13, 194)

                        If ((valMachineType = 5) Or (valMachineType = 6)) Then
                            ixRefer = CType(Me.UnitDataN("reference"), Integer)
                        End If

                        ' The empty ident replaces "coordinate" so the radios only show
                        ' refCoordinate for these types.
                        rdoLeftSystem.DataIdent = ""
                        rdoRightSystem.DataIdent = ""
                        ' refCoordinate is converted to Integer once for the radios. The branches
                        ' below read it again for the coordinate caption.
                        Dim iRefCoordinate As Integer = CType(Me.UnitDataN("refCoordinate"), Integer)
                        ' 0 checks the left system. Any other value, not only 1, checks the right
                        ' system.
                        If iRefCoordinate = 0 Then
                            ' When this changes the left radio's state, its CheckedChanged handler
                            ' redraws the image.
                            rdoLeftSystem.Checked = True
                        Else
                            rdoRightSystem.Checked = True
                        End If

                        ' thetaType 0 shows grpDataXT and 1 shows grpDataXL. Any other value shows
                        ' no data panel, though grpXTSetting is already visible.
                        Select Case iThetaType
                            Case 0 'θ回転
                                'θ角度の表示部、設定
                                lblStageXT.Text = Me.GetText("lblXTStage")
                                'データ表示部切替
                                grpDataXT.Location = grpDataXY.Location
                                grpDataXT.Visible = True

                                lblRotXT.Text = sRotPolarVal
                                ' moveAxis 0 is X and 1 is Y. Visible is set both ways on the X
                                ' and Y pairs because the "8" fields are shared by both theta
                                ' types and by machine types 5 and 6. Any other value sets neither
                                ' pair and leaves lblAngle at the X label.
                                Select Case iMoveAxis
                                    ' The current value and move value are loaded only for the
                                    ' visible axis, so the hidden axis field keeps whatever value
                                    ' it held.
                                    Case MOVEAXIS_X
                                        lblMoveAxis8.Text = Me.GetText("lblMoveAxisX")
                                        lblCurrentAxisY8.Visible = False
                                        valCurrentAxisY8.Visible = False
                                        lblCurrentAxisX8.Visible = True
                                        valCurrentAxisX8.Visible = True
                                        valCurrentAxisX8.Value = Me.UnitDataN("currentPosX")
                                        lblMovementX8.Visible = True
                                        valMovementX8.Visible = True
                                        lblMovementY8.Visible = False
                                        valMovementY8.Visible = False
                                        valMovementX8.Value = Me.UnitDataN("moveX")
                                        ' lblAngle follows the moving axis: the X caption for
                                        ' MOVEAXIS_X and the Y caption for MOVEAXIS_Y.
                                        Me.lblAngle.Text = Me.GetText("lblAngleX")
                                    Case MOVEAXIS_Y
                                        lblMoveAxis8.Text = Me.GetText("lblMoveAxisY")

                                        lblCurrentAxisX8.Visible = False
                                        valCurrentAxisX8.Visible = False
                                        lblCurrentAxisY8.Visible = True
                                        valCurrentAxisY8.Visible = True
                                        valCurrentAxisY8.Value = Me.UnitDataN("currentPosY")
                                        lblMovementX8.Visible = False
                                        valMovementX8.Visible = False
                                        lblMovementY8.Visible = True
                                        valMovementY8.Visible = True
                                        valMovementY8.Value = Me.UnitDataN("moveY")
                                        Me.lblAngle.Text = Me.GetText("lblAngleY")
                                End Select
                                ' lblMoveAxisXT belongs to the rotation data panel. The linear
                                ' branch fills lblMoveAxisXL instead.
                                lblMoveAxisXT.Text = Me.getCamMoveAxis()

                                ' The theta fields use a separate "8" set from types 1 and 2, with
                                ' the same per-type ident and limits, and they must be reset here
                                ' for the same reason.
                                lblcalCurrentAxisThetaXT8.Visible = True
                                valCurrentAxisTheta8.Visible = True
                                ' The "8" theta fields get the rotation bounds: ±180 for the
                                ' current angle and ±360 for the movement.
                                valCurrentAxisTheta8.DataIdent = "currentPosTheta"
                                valCurrentAxisTheta8.MaxValue = 180
                                valCurrentAxisTheta8.MinValue = -180
                                lblMovementTheta8.Visible = True
                                valMovementTheta8.Visible = True
                                lblMovementTheta8.Text = Me.GetText("lblMovementTheta")
                                valMovementTheta8.DataIdent = "moveTheta"
                                valMovementTheta8.MaxValue = 360
                                valMovementTheta8.MinValue = -360

                                ' The same refCoordinate value as for the radios, read again here
                                ' to choose the coordinate caption of the rotation panel.
                                Dim iRefCoordinateValue As Integer = Me.UnitDataN("refCoordinate")
                                ' Only 0 and 1 set the label text. Any other value leaves the text
                                ' from an earlier refresh, while the radio above still shows the
                                ' right system.
                                If iRefCoordinateValue = 0 Then
                                    lblXthCoordinateValue.Text = Me.GetText("lblCoordinateL")
                                ElseIf iRefCoordinateValue = 1 Then
                                    lblXthCoordinateValue.Text = Me.GetText("lblCoordinateR")
                                End If

                            ' The linear branch mirrors the rotation branch but writes to the XL
                            ' panel's labels, lblMoveAxis7, lblDist7 and lblXLCoordinateValue.
                            Case 1 'θ直動
                                'θ角度の表示部、設定
                                lblStageXL.Text = Me.GetText("lblXTStage")
                                'データ表示部切替
                                grpDataXL.Location = grpDataXY.Location
                                grpDataXL.Visible = True

                                lblRotXL.Text = sRotPolarVal

                                ' The linear branch writes the moving-axis caption to lblMoveAxis7
                                ' in its own data panel, but it uses the same "8" input fields in
                                ' grpXTSetting as rotation.
                                Select Case iMoveAxis
                                    Case MOVEAXIS_X
                                        ' lblMoveAxis7 lies in grpDataXL. The rotation branch
                                        ' writes lblMoveAxis8 instead, so only the caption of the
                                        ' panel being shown is refreshed.
                                        lblMoveAxis7.Text = Me.GetText("lblMoveAxisX")
                                        lblCurrentAxisX8.Visible = True
                                        valCurrentAxisX8.Visible = True
                                        lblCurrentAxisY8.Visible = False
                                        valCurrentAxisY8.Visible = False
                                        valCurrentAxisX8.Value = Me.UnitDataN("currentPosX")
                                        lblMovementX8.Visible = True
                                        valMovementX8.Visible = True
                                        lblMovementY8.Visible = False
                                        valMovementY8.Visible = False
                                        valMovementX8.Value = Me.UnitDataN("moveX")
                                        Me.lblAngle.Text = Me.GetText("lblAngleX")
                                    Case MOVEAXIS_Y
                                        lblMoveAxis7.Text = Me.GetText("lblMoveAxisY")
                                        lblCurrentAxisX8.Visible = False
                                        valCurrentAxisX8.Visible = False
                                        lblCurrentAxisY8.Visible = True
                                        valCurrentAxisY8.Visible = True
                                        valCurrentAxisY8.Value = Me.UnitDataN("currentPosY")
                                        lblMovementX8.Visible = False
                                        valMovementX8.Visible = False
                                        lblMovementY8.Visible = True
                                        valMovementY8.Visible = True
                                        valMovementY8.Value = Me.UnitDataN("moveY")
                                        Me.lblAngle.Text = Me.GetText("lblAngleY")
                                End Select
                                ' The center distance is shown only for the linear theta type, as
                                ' for types 1 and 2.
                                lblDist7.Text = valCenterDistance.ToString("0.000000")
                                ' For type 5 getCamMoveAxis trims by moveAxis. For example,
                                ' cameraMoveAxisX = 1, cameraMoveAxisY = 1 and moveAxis 0 give the
                                ' X caption, because Y is dropped.
                                lblMoveAxisXL.Text = Me.getCamMoveAxis()
                                lblcalCurrentAxisThetaXT8.Visible = True
                                valCurrentAxisTheta8.Visible = True
                                ' The linear ident and wide limits replace the rotation setup on
                                ' the same "8" fields.
                                valCurrentAxisTheta8.DataIdent = "currentPosLinearTheta"
                                valCurrentAxisTheta8.MaxValue = 99999.9999
                                valCurrentAxisTheta8.MinValue = -99999.9999
                                lblMovementTheta8.Visible = True
                                valMovementTheta8.Visible = True
                                lblMovementTheta8.Text = Me.GetText("lblMovementLinearTheta")
                                valMovementTheta8.DataIdent = "moveLinearTheta"
                                valMovementTheta8.MaxValue = 99999.9999
                                valMovementTheta8.MinValue = -99999.9999
                                ' Only 0 and 1 give a caption here. Any other value leaves the
                                ' linear panel's coordinate label as an earlier refresh set it.
                                Dim iRefCoordinateValue As Integer = Me.UnitDataN("refCoordinate")
                                If iRefCoordinateValue = 0 Then
                                    lblXLCoordinateValue.Text = Me.GetText("lblCoordinateL")
                                ElseIf iRefCoordinateValue = 1 Then
                                    lblXLCoordinateValue.Text = Me.GetText("lblCoordinateR")
                                End If
                        End Select
                    ' Same as machine type 5 except for the stage caption key "lblTXStage". Here
                    ' the coordinate label is filled before the moving axis, and the result is the
                    ' same in either order.
                    Case STAGE_TX 'MxTR,Mxtr
                        'θ設定タイプ取得
                        Dim iThetaType As Integer = CType(Me.UnitDataN("thetaType"), Integer)
                        '可動軸
                        iMoveAxis = CType(Me.UnitDataN("moveAxis"), Integer)
                        Dim ixRefer As Integer

                        '座標系選択は選択不可状態とする
                        Me.rdoLeftSystem.Enabled = False
                        Me.rdoRightSystem.Enabled = False

                        'データ設定部切替
                        grpCurrentSettingXT.Visible = True
                        grpXTSetting.Visible = True
                        grpXTSetting.Location = New Point(13, 194)

                        If ((valMachineType = 5) Or (valMachineType = 6)) Then
                            ixRefer = CType(Me.UnitDataN("reference"), Integer)
                        End If

                        ' The empty ident replaces "coordinate" as in type 5, so the disabled
                        ' radios only display refCoordinate.
                        rdoLeftSystem.DataIdent = ""
                        rdoRightSystem.DataIdent = ""
                        Dim iRefCoordinate As Integer = CType(Me.UnitDataN("refCoordinate"), Integer)
                        If iRefCoordinate = 0 Then
                            rdoLeftSystem.Checked = True
                        Else
                            rdoRightSystem.Checked = True
                        End If

                        Select Case iThetaType
                            Case 0 'θ回転
                                'θ角度の表示部、設定
                                lblStageXT.Text = Me.GetText("lblTXStage")
                                'データ表示部切替
                                grpDataXT.Location = grpDataXY.Location
                                grpDataXT.Visible = True

                                lblRotXT.Text = sRotPolarVal

                                ' The rotation panel's coordinate caption is filled first here.
                                ' The labels it writes differ from those of the move-axis block,
                                ' so the order has no effect.
                                Dim iRefCoordinateValue As Integer = Me.UnitDataN("refCoordinate")
                                If iRefCoordinateValue = 0 Then
                                    lblXthCoordinateValue.Text = Me.GetText("lblCoordinateL")
                                ElseIf iRefCoordinateValue = 1 Then
                                    lblXthCoordinateValue.Text = Me.GetText("lblCoordinateR")
                                End If

                                ' The fields shown and filled per moving axis are the same as in
                                ' type 5's rotation branch.
                                Select Case iMoveAxis
                                    Case MOVEAXIS_X
                                        lblMoveAxis8.Text = Me.GetText("lblMoveAxisX")
                                        lblCurrentAxisX8.Visible = True
                                        valCurrentAxisX8.Visible = True
                                        lblCurrentAxisY8.Visible = False
                                        valCurrentAxisY8.Visible = False
                                        valCurrentAxisX8.Value = Me.UnitDataN("currentPosX")
                                        lblMovementX8.Visible = True
                                        valMovementX8.Visible = True
                                        lblMovementY8.Visible = False
                                        valMovementY8.Visible = False
                                        valMovementX8.Value = Me.UnitDataN("moveX")
                                        Me.lblAngle.Text = Me.GetText("lblAngleX")
                                    Case MOVEAXIS_Y
                                        lblMoveAxis8.Text = Me.GetText("lblMoveAxisY")

                                        lblCurrentAxisX8.Visible = False
                                        valCurrentAxisX8.Visible = False
                                        lblCurrentAxisY8.Visible = True
                                        valCurrentAxisY8.Visible = True
                                        valCurrentAxisY8.Value = Me.UnitDataN("currentPosY")
                                        lblMovementX8.Visible = False
                                        valMovementX8.Visible = False
                                        lblMovementY8.Visible = True
                                        valMovementY8.Visible = True
                                        valMovementY8.Value = Me.UnitDataN("moveY")
                                        Me.lblAngle.Text = Me.GetText("lblAngleY")
                                End Select
                                ' For type 6 with moveAxis 1, getCamMoveAxis drops X. For example,
                                ' both camera flags 1 give the Y caption.
                                lblMoveAxisXT.Text = Me.getCamMoveAxis()

                                lblcalCurrentAxisThetaXT8.Visible = True
                                valCurrentAxisTheta8.Visible = True
                                valCurrentAxisTheta8.DataIdent = "currentPosTheta"
                                valCurrentAxisTheta8.MaxValue = 180
                                valCurrentAxisTheta8.MinValue = -180
                                lblMovementTheta8.Visible = True
                                valMovementTheta8.Visible = True
                                lblMovementTheta8.Text = Me.GetText("lblMovementTheta")
                                valMovementTheta8.DataIdent = "moveTheta"
                                valMovementTheta8.MaxValue = 360
                                valMovementTheta8.MinValue = -360
                            Case 1 'θ直動
                                'θ角度の表示部、設定
                                lblStageXL.Text = Me.GetText("lblTXStage")
                                'データ表示部切替
                                grpDataXL.Location = grpDataXY.Location
                                grpDataXL.Visible = True

                                lblRotXL.Text = sRotPolarVal

                                ' As in the rotation branch, the coordinate caption is set before
                                ' the moving axis, into the linear panel's label.
                                Dim iRefCoordinateValue As Integer = Me.UnitDataN("refCoordinate")
                                If iRefCoordinateValue = 0 Then
                                    lblXLCoordinateValue.Text = Me.GetText("lblCoordinateL")
                                ElseIf iRefCoordinateValue = 1 Then
                                    lblXLCoordinateValue.Text = Me.GetText("lblCoordinateR")
                                End If

                                Select Case iMoveAxis
                                    Case MOVEAXIS_X
                                        lblMoveAxis7.Text = Me.GetText("lblMoveAxisX")
                                        lblCurrentAxisX8.Visible = True
                                        valCurrentAxisX8.Visible = True
                                        lblCurrentAxisY8.Visible = False
                                        valCurrentAxisY8.Visible = False
                                        valCurrentAxisX8.Value = Me.UnitDataN("currentPosX")
                                        lblMovementX8.Visible = True
                                        valMovementX8.Visible = True
                                        lblMovementY8.Visible = False
                                        valMovementY8.Visible = False
                                        valMovementX8.Value = Me.UnitDataN("moveX")
                                        Me.lblAngle.Text = Me.GetText("lblAngleX")
                                    Case MOVEAXIS_Y
                                        lblMoveAxis7.Text = Me.GetText("lblMoveAxisY")
                                        lblCurrentAxisX8.Visible = False
                                        valCurrentAxisX8.Visible = False
                                        lblCurrentAxisY8.Visible = True
                                        valCurrentAxisY8.Visible = True
                                        valCurrentAxisY8.Value = Me.UnitDataN("currentPosY")
                                        lblMovementX8.Visible = False
                                        valMovementX8.Visible = False
                                        lblMovementY8.Visible = True
                                        valMovementY8.Visible = True
                                        valMovementY8.Value = Me.UnitDataN("moveY")
                                        Me.lblAngle.Text = Me.GetText("lblAngleY")
                                End Select
                                ' Six decimals, as in the other linear branches.
                                lblDist7.Text = valCenterDistance.ToString("0.000000")
                                lblMoveAxisXL.Text = Me.getCamMoveAxis()
                                lblcalCurrentAxisThetaXT8.Visible = True
                                valCurrentAxisTheta8.Visible = True
                                ' The same linear rebinding of the "8" theta fields as type 5
                                ' uses.
                                valCurrentAxisTheta8.DataIdent = "currentPosLinearTheta"
                                valCurrentAxisTheta8.MaxValue = 99999.9999
                                valCurrentAxisTheta8.MinValue = -99999.9999
                                lblMovementTheta8.Visible = True
                                valMovementTheta8.Visible = True
                                lblMovementTheta8.Text = Me.GetText("lblMovementLinearTheta")
                                valMovementTheta8.DataIdent = "moveLinearTheta"
                                valMovementTheta8.MaxValue = 99999.9999
                                valMovementTheta8.MinValue = -99999.9999
                        End Select

                    ' Single-axis type without theta. It uses its own "9" fields in
                    ' grpXorYSetting, so it sets no theta ident or limits.
                    Case STAGE_XORY 'Mx,My
                        '可動軸
                        iMoveAxis = CType(Me.UnitDataN("moveAxis"), Integer)
                        Dim ixRefer As Integer
                        '座標系選択は選択不可状態とする
                        Me.rdoLeftSystem.Enabled = False
                        ' The coordinate radios are disabled here too, with an empty ident below,
                        ' so they only display refCoordinate.
                        Me.rdoRightSystem.Enabled = False

                        'データ設定部切替
                        grpCurrentSettingXorY.Visible = True
                        grpXorYSetting.Visible = True
                        ' Each setting group has its own fixed Y position.
                        grpXorYSetting.Location = New Point(13, 169)
                        If (valMachineType = 7) Then
                            ixRefer = CType(Me.UnitDataN("reference"), Integer)
                        End If

                        ' As in types 5 and 6, the radios are unbound from "coordinate" before
                        ' Checked is set from refCoordinate.
                        rdoLeftSystem.DataIdent = ""
                        rdoRightSystem.DataIdent = ""
                        Dim iRefCoordinate As Integer = CType(Me.UnitDataN("refCoordinate"), Integer)
                        If iRefCoordinate = 0 Then
                            rdoLeftSystem.Checked = True
                        Else
                            rdoRightSystem.Checked = True
                        End If

                        'データ表示部切替
                        grpDataXorY.Location = grpDataXY.Location
                        ' grpDataXorY takes the common data-panel position. Type 7 has no theta
                        ' type, so this is its only data panel.
                        grpDataXorY.Visible = True

                        ' Only 0 and 1 give a caption. Any other value leaves the XorY coordinate
                        ' label unchanged while the radios show the right system.
                        Dim iRefCoordinateValue As Integer = Me.UnitDataN("refCoordinate")
                        If iRefCoordinateValue = 0 Then
                            lblXorYCoordinateValue.Text = Me.GetText("lblCoordinateL")
                        ElseIf iRefCoordinateValue = 1 Then
                            lblXorYCoordinateValue.Text = Me.GetText("lblCoordinateR")
                        End If

                        ' As in types 5 and 6, only the moving axis's current and move fields are
                        ' shown. Any other value shows neither pair.
                        Select Case iMoveAxis
                            ' The "9" fields belong to grpXorYSetting and are filled by type 7
                            ' only.
                            Case MOVEAXIS_X
                                lblMoveAxis9.Text = Me.GetText("lblMoveAxisX")

                                lblCurrentAxisX9.Visible = True
                                valCurrentAxisX9.Visible = True
                                lblCurrentAxisY9.Visible = False
                                valCurrentAxisY9.Visible = False
                                valCurrentAxisX9.Value = Me.UnitDataN("currentPosX")
                                lblMovementX9.Visible = True
                                valMovementX9.Visible = True
                                lblMovementY9.Visible = False
                                valMovementY9.Visible = False
                                valMovementX9.Value = Me.UnitDataN("moveX")
                                ' lblAngle follows the moving axis here as well.
                                Me.lblAngle.Text = Me.GetText("lblAngleX")
                            Case MOVEAXIS_Y
                                lblMoveAxis9.Text = Me.GetText("lblMoveAxisY")

                                lblCurrentAxisX9.Visible = False
                                valCurrentAxisX9.Visible = False
                                lblCurrentAxisY9.Visible = True
                                valCurrentAxisY9.Visible = True
                                valCurrentAxisY9.Value = Me.UnitDataN("currentPosY")
                                lblMovementX9.Visible = False
                                valMovementX9.Visible = False
                                lblMovementY9.Visible = True
                                valMovementY9.Visible = True
                                valMovementY9.Value = Me.UnitDataN("moveY")
                                Me.lblAngle.Text = Me.GetText("lblAngleY")
                        End Select

                End Select
            ' The robot branch shows one data panel per robot machine type. The XYZ and Mxyzr
            ' types reuse the stage setting groups and their fields.
            Case ROBOTDATA_NAME
                ' Robot machine types use their own numbering: 0 XYZ, 1 Mxyzr, 2 XYZWPR. Any other
                ' value shows no robot panel.
                Dim iMachineType As Integer = CType(Me.UnitDataN("machineType"), Integer)
                ' Used only by Mxyzr. XYZWPR writes a fixed caption instead.
                sRotPolarVal = getRotPolarVal(CType(Me.UnitDataN("rotationPolarValue"), Integer))

                ' Read for every robot type but used only in Mxyzr application mode 0, where 0 and
                ' 1 choose the control caption.
                Dim iRobotControlType As Integer = CType(Me.UnitDataN("robotControlType"), Integer)
                ' The same reset of coordinate radios and angle label as for the stage, so state
                ' from an earlier stage unit of types 5 to 7 does not carry over.
                Me.rdoLeftSystem.Enabled = True
                Me.rdoRightSystem.Enabled = True
                'ﾄﾗﾝｽﾛｰﾀｲﾌﾟ・θ設定タイプ切替
                Me.lblAngle.Text = Me.GetText("lblAngleX")
                rdoLeftSystem.DataIdent = "coordinate"
                rdoRightSystem.DataIdent = "coordinate"
                Select Case iMachineType
                    ' XYZ reuses stage type 0's setting group, position and "1" fields, with its
                    ' own data panel grpDataXYZ.
                    Case ROBOT_XYZ 'XYZ
                        'データ表示部切替
                        Me.grpDataXYZ.Location = grpDataXY.Location
                        Me.grpDataXYZ.Visible = True

                        'データ設定部切替
                        Me.grpCurrentSettingXY.Visible = True
                        Me.grpXYSetting.Visible = True
                        Me.grpXYSetting.Location = New Point(13, 194)
                        ' Filled from the same keys as stage type 0.
                        valCurrentAxisX1.Value = Me.UnitDataN("currentPosX")
                        valCurrentAxisY1.Value = Me.UnitDataN("currentPosY")
                        valMovementX1.Value = Me.UnitDataN("moveX")
                        valMovementY1.Value = Me.UnitDataN("moveY")
                    Case ROBOT_XYZR 'Mxyzr
                        ' Shows the positive or negative caption, or an empty label for other
                        ' rotationPolarValue values.
                        lblRotXYZR.Text = sRotPolarVal
                        ' Mode 0 shows grpParam2 and the XYT setting group. Mode 1 shows the
                        ' pick-and-place parameters in grpParam2's place, a warning and no setting
                        ' group. Any other value hides both parameter groups, and grpDataXYZR is
                        ' not made visible.
                        Dim iRobotApplicationMode As Integer = CType(Me.UnitDataN("robotApplicationMode"), Integer)
                        If iRobotApplicationMode = 0 Then
                            ' Fits the panel to the bottom of grpParam2 plus an 8 px margin, e.g.
                            ' Y 120 and Height 60 give 188.
                            grpDataXYZR.Height = grpParam2.Location.Y + grpParam2.Height + 8
                            ' Hiding the pick-and-place group matters because mode 1 may have
                            ' shown it on an earlier refresh, and HideAllRefData does not hide it.
                            grpPickPlaceParamXYZR.Visible = False
                            grpParam2.Visible = True
                            ' Only 0 and 1 set the control caption. Any other value leaves the
                            ' text an earlier refresh set.
                            If (iRobotControlType = 0) Then
                                lblRobotCtrlSetting.Text = Me.GetText("lblFixedPos")
                            ElseIf (iRobotControlType = 1) Then
                                lblRobotCtrlSetting.Text = Me.GetText("lblMeasPos")
                            End If

                            'データ表示部切替
                            Me.grpDataXYZR.Location = grpDataXY.Location
                            Me.grpDataXYZR.Visible = True
                            'データ設定部切替
                            Me.grpCurrentSettingXYT.Visible = True
                            ' The stage XYT setting group and its unsuffixed fields are reused at
                            ' the same Y 221.
                            Me.grpXYTSetting.Visible = True
                            Me.grpXYTSetting.Location = New Point(13, 221)
                            ' This robot type has no theta type, so the shared theta fields always
                            ' get the rotation ident and limits here.
                            valCurrentAxisTheta.DataIdent = "currentPosTheta"
                            valCurrentAxisTheta.MaxValue = 180
                            valCurrentAxisTheta.MinValue = -180
                            ' getCamMoveAxis trims an axis only when machineType is 5 or 6. Robot
                            ' types run from 0 to 2, so here a camera axis counts whenever its
                            ' flag is 1.
                            lblMoveAxisXYZR.Text = Me.getCamMoveAxis()
                            lblMovementTheta.Text = Me.GetText("lblMovementTheta")
                            valMovementTheta.DataIdent = "moveTheta"
                            valMovementTheta.MaxValue = 360
                            valMovementTheta.MinValue = -360
                            valCurrentAxisX.Value = Me.UnitDataN("currentPosX")
                            valCurrentAxisY.Value = Me.UnitDataN("currentPosY")
                            valMovementX.Value = Me.UnitDataN("moveX")
                            valMovementY.Value = Me.UnitDataN("moveY")
                        ElseIf iRobotApplicationMode = 1 Then
                            'データ表示部切替
                            Me.grpDataXYZR.Location = grpDataXY.Location
                            ' The pick-and-place group replaces grpParam2 in the same data panel.
                            ' No setting group is shown in this mode.
                            Me.grpPickPlaceParamXYZR.Visible = True
                            grpParam2.Visible = False
                            ' Must come before the height calculation below, which reads this new
                            ' Location.
                            grpPickPlaceParamXYZR.Location = grpParam2.Location
                            ' The camera-mount caption is read only in mode 1.
                            Dim iCameraMount As Integer = CType(Me.UnitDataN("cameraMount"), Integer)
                            ' Only 0 and 1 set the text. Any other value leaves the label as it
                            ' was.
                            If (iCameraMount = 0) Then
                                lblXYZRPPCameraMountSetting.Text = Me.GetText("lblMountFixed")
                            ElseIf (iCameraMount = 1) Then
                                lblXYZRPPCameraMountSetting.Text = Me.GetText("lblOnHand")
                            End If
                            ' Fits the panel to the pick-and-place group in its new position, plus
                            ' 8 px, e.g. Y 120 and Height 90 give 218.
                            grpDataXYZR.Height = grpPickPlaceParamXYZR.Location.Y + grpPickPlaceParamXYZR.Height + 8
                            ' The panel is shown only after its Height is set. The warning
                            ' position below depends on this Height.
                            grpDataXYZR.Visible = True

                            ' Placed 10 px below the data panel, so it depends on the Location and
                            ' Height set above, e.g. panel Y 20 and Height 218 put the warning at
                            ' Y 248.
                            lblRobotWarn.Location = New Point(grpDataXYZR.Location.X, grpDataXYZR.Location.Y + grpDataXYZR.Height + 10)
                            ' Mode 1 uses its own warning key. XYZWPR uses "lblRobotWarn".
                            lblRobotWarn.Text = Me.GetText("lblRobotApplicationWarn")
                            lblRobotWarn.Visible = True
                        Else
                            ' Neither parameter group is visible, and HideAllRefData has already
                            ' hidden grpDataXYZR, so no robot data panel appears.
                            grpPickPlaceParamXYZR.Visible = False
                            grpParam2.Visible = False
                        End If
                    ' XYZWPR shows only a data panel and the warning. No setting group is made
                    ' visible for it.
                    Case ROBOT_XYZWPR 'XYZWPR
                        ' XYZWPR always shows the positive caption and does not use
                        ' rotationPolarValue.
                        lblXYZWPRRot.Text = Me.GetText("lblPositive")
                        ' As in Mxyzr mode 1, only 0 and 1 set the mount caption. Other values
                        ' leave it as it was.
                        Dim iCameraMount As Integer = CType(Me.UnitDataN("cameraMount"), Integer)
                        If (iCameraMount = 0) Then
                            lblXYZWPRCameraMountSetting.Text = Me.GetText("lblMountFixed")
                        ElseIf (iCameraMount = 1) Then
                            lblXYZWPRCameraMountSetting.Text = Me.GetText("lblOnHand")
                        End If
                        Dim iPoseRotationType As Integer = CType(Me.UnitDataN("poseRotationType"), Integer)
                        ' Only 0 and 1 set the text. Any other value leaves the label as it was.
                        If (iPoseRotationType = 0) Then
                            lblXYZWPRPoseRotationTypeSetting.Text = Me.GetText("lblPoseRotationTypeZYX")
                        ElseIf (iPoseRotationType = 1) Then
                            lblXYZWPRPoseRotationTypeSetting.Text = Me.GetText("lblPoseRotationTypeZYZ")
                        End If
                        'データ表示部切替
                        Me.grpDataXYZWPR.Location = grpDataXY.Location
                        Me.grpDataXYZWPR.Visible = True

                        ' This uses the panel's Height as it stands, since this branch does not
                        ' resize it.
                        lblRobotWarn.Location = New Point(grpDataXYZWPR.Location.X, grpDataXYZWPR.Location.Y + grpDataXYZWPR.Height + 10)
                        ' This warning uses a different text key from Mxyzr mode 1, but the same
                        ' 10 px gap below its panel.
                        lblRobotWarn.Text = Me.GetText("lblRobotWarn")
                        lblRobotWarn.Visible = True
                End Select
            ' Any other unit kind shows no data panel and gets only the default coordinate and
            ' angle settings.
            Case Else
                ' These five settings equal the stage and robot defaults, so an earlier stage unit
                ' of types 5 to 7 leaves no disabled or unbound radios behind.
                Me.rdoLeftSystem.Enabled = True
                Me.rdoRightSystem.Enabled = True
                rdoLeftSystem.DataIdent = "coordinate"
                rdoRightSystem.DataIdent = "coordinate"
                Me.lblAngle.Text = Me.GetText("lblAngleX")
        End Select

    End Sub

End Class
