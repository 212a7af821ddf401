' Shows the calibration reference data for the unit that the stored unit data points to, and keeps
' the unit-number combo box and the sampling inputs in step with that data. RefreshData resolves
' the unit's identity with GetUnitItemIdent, hides every reference group, then shows and fills the
' one group that matches the stage or robot machine type. The small lookup functions turn numeric
' codes into localized text through GetText. SetRefUnitNo and SelectRefUnitNo convert between
' combo items such as "*12.Name" and the "unitNo" entry of UnitDataN, in opposite directions.
' RefreshSamplingSetting repeats the same identity lookup to enable and limit the numeric sampling
' inputs.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>データ表示を更新する</summary>
    Private Sub RefreshData()
        ' These locals are only filled in the stage branch below; the robot branch reads its own
        ' values straight from UnitDataN.
        Dim axisKindUStr As String
        Dim axisKindVStr As String
        Dim axisKindWStr As String
        Dim axisKindRStr As String
        Dim centerPositionDist As Double

		Dim machineType As Integer
		Dim rvStr As String
        Dim axisDistU As Double
        Dim axisDistV As Double
        Dim axisDistW As Double
        Dim axisDistR As Double

		Dim axisAngleU As Double
		Dim axisAngleV As Double
		Dim axisAngleW As Double
		Dim axisAngleR As Double

        Dim unitNo As Integer
		Dim sliderTypeStr As String
		Dim sceneNo As Integer
		Dim unitIdent As String
        Dim stageRotPosX As Double
        Dim stageRotPosY As Double

		'今のUnitデータのシーンNo,UnitNoを取得する
		sceneNo = UnitDataN("sceneNo")
        unitNo = UnitDataN("unitNo")
        ' A scene number of -1 selects the lookup that takes only the unit number; any other value
        ' uses the scene-qualified lookup. RefreshSamplingSetting repeats the same rule, so a
        ' change to how units are identified must be made in both places.
        If sceneNo = -1 Then
			unitIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
		Else
			unitIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(sceneNo, unitNo)
		End If

		Dim axisPosStageRX As Double
        Dim axisPosStageRY As Double
        Dim axisPosXU As Double
        Dim axisPosYU As Double 'ステージデータUVW
        Dim axisPosXV As Double
        Dim axisPosYV As Double
        Dim axisPosXW As Double
        Dim axisPosYW As Double
		Dim rotationDirection As String

		'Unitデータのにより,表示を設定
		HideAllRefData()

		' HideAllRefData has already run, so the group shown for the previous unit disappears. If
		' the identity matches neither the stage name nor the robot name, nothing is shown at all.
		If unitIdent = STAGEDATA_NAME Then
            ' Every stage value is read up front, whatever the machine type, and each case below
            ' displays only the subset it needs.
            rotationDirection = getRotPolarVal(UnitDataN("rotationPolarValue"))
			sliderTypeStr = getSliderVal(UnitDataN("sliderType"))
			centerPositionDist = UnitDataN("centerPositionDist")
			axisKindUStr = getAxisKind(UnitDataN("axisKindU"))
			axisKindVStr = getAxisKind(UnitDataN("axisKindV"))
			axisKindWStr = getAxisKind(UnitDataN("axisKindW"))
			axisKindRStr = getAxisKind(UnitDataN("axisKindR"))

			axisPosXU = UnitDataN("axisPosXU")
			axisPosYU = UnitDataN("axisPosYU")
			axisPosXV = UnitDataN("axisPosXV")
			axisPosYV = UnitDataN("axisPosYV")
			axisPosXW = UnitDataN("axisPosXW")
			axisPosYW = UnitDataN("axisPosYW")
            axisPosStageRX = UnitDataN("axisPosXR")
            axisPosStageRY = UnitDataN("axisPosYR")
			stageRotPosX = UnitDataN("stageRotPosX")
            stageRotPosY = UnitDataN("stageRotPosY")

			axisDistU = UnitDataN("axisDistU")
			axisDistV = UnitDataN("axisDistV")
			axisDistW = UnitDataN("axisDistW")
			axisDistR = UnitDataN("axisDistR")

			axisAngleU = UnitDataN("axisAngleU")
			axisAngleV = UnitDataN("axisAngleV")
			axisAngleW = UnitDataN("axisAngleW")
			axisAngleR = UnitDataN("axisAngleR")

			machineType = CInt(UnitDataN("machineType"))

			' A machine type with no matching case leaves every group hidden. Case 0 shows
			' grpDataXY at its designer position, and each other group copies that location, so
			' all groups take the same slot on the form.
			Select Case machineType
				Case 0 'XY
					grpDataXY.Visible = True

				Case 1 'XYTHL
					Dim thetaType As Integer = CInt(UnitDataN("thetaType"))
					' Cases 1 and 2 share the XYT and XYL groups and their labels; only the
					' GetText key for the stage kind differs. A thetaType other than 0 or 1 shows
					' no group for this machine type.
					If thetaType = 0 Then  'XYTH
						'ステージ種類/回転方向
						lblStageXYT.Text = GetText("lblXYTHStage")
						lblRotXYT.Text = rotationDirection

						grpDataXYT.Location = grpDataXY.Location
						grpDataXYT.Visible = True
						lblMoveAxisXYT.Text = getCamMoveAxis()
					ElseIf thetaType = 1 Then  'XYL
						'ステージ種類/回転方向
						lblStageXYL.Text = GetText("lblXYTHStage")
						lblRotXYL.Text = rotationDirection
						'距離
						lblDist.Text = centerPositionDist.ToString("0.000000")
						grpDataXYL.Location = grpDataXY.Location
						grpDataXYL.Visible = True
						lblMoveAxisXYL.Text = getCamMoveAxis()
					End If

				Case 2 'THXY
					Dim thetaType As Integer = CInt(UnitDataN("thetaType"))
					If thetaType = 0 Then 'THXY
						'ステージ種類/回転方向
						lblStageXYT.Text = GetText("lblTHXYStage")
						lblRotXYT.Text = rotationDirection

						grpDataXYT.Location = grpDataXY.Location
						grpDataXYT.Visible = True
						lblMoveAxisXYT.Text = getCamMoveAxis()

					ElseIf thetaType = 1 Then 'L
						lblStageXYL.Text = GetText("lblTHXYStage")
						lblRotXYL.Text = rotationDirection
						'距離
						lblDist.Text = centerPositionDist.ToString("0.000000")
						grpDataXYL.Location = grpDataXY.Location
						grpDataXYL.Visible = True
						lblMoveAxisXYL.Text = getCamMoveAxis()
					End If

				' The UVW group uses the labels ending in 1, and the UVWR group uses those ending
				' in 2. UVWR shows the same values plus the R axis kind, distance, angle and rough
				' R-stage position.
				Case 3 'UVW
					'回転方向
					lblRotUVW.Text = rotationDirection
					'軸種類
					lblAxisKindU1.Text = axisKindUStr
					lblAxisKindV1.Text = axisKindVStr
					lblAxisKindW1.Text = axisKindWStr
					'軸間距離ほか
                    lblR1Value1.Text = axisDistU.ToString("0.000000")
                    lblR2Value1.Text = axisDistV.ToString("0.000000")
                    lblR3Value1.Text = axisDistW.ToString("0.000000")
                    lblTH1Value1.Text = axisAngleU.ToString("0.000000")
                    lblTH2Value1.Text = axisAngleV.ToString("0.000000")
                    lblTH3Value1.Text = axisAngleW.ToString("0.000000")
                    lblUXValue1.Text = axisPosXU.ToString("0.000000")
                    lblUYValue1.Text = axisPosYU.ToString("0.000000")
                    lblVXValue1.Text = axisPosXV.ToString("0.000000")
                    lblVYValue1.Text = axisPosYV.ToString("0.000000")
                    lblWXValue1.Text = axisPosXW.ToString("0.000000")
                    lblWYValue1.Text = axisPosYW.ToString("0.000000")
                    lblCenterXValue1.Text = stageRotPosX.ToString("0.000000")
                    lblCenterYValue1.Text = stageRotPosY.ToString("0.000000")
                    'スライダ
                    lblSliderYesOrNoUvw.Text = sliderTypeStr
                    grpDataUVW.Location = grpDataXY.Location
                    grpDataUVW.Visible = True

                Case 4 'UVWR
                    'Unitシートの回転方向
                    lblRotUVWR.Text = rotationDirection
                    '軸種類
                    lblAxisKindU2.Text = axisKindUStr
                    lblAxisKindV2.Text = axisKindVStr
                    lblAxisKindW2.Text = axisKindWStr
                    lblAxisKindR2.Text = axisKindRStr
                    '軸間距離ほか
                    lblR1Value2.Text = axisDistU.ToString("0.000000")
                    lblR2Value2.Text = axisDistV.ToString("0.000000")
                    lblR3Value2.Text = axisDistW.ToString("0.000000")
                    lblR4Value2.Text = axisDistR.ToString("0.000000")
                    lblTH1Value2.Text = axisAngleU.ToString("0.000000")
                    lblTH2Value2.Text = axisAngleV.ToString("0.000000")
                    lblTH3Value2.Text = axisAngleW.ToString("0.000000")
                    lblTH4Value2.Text = axisAngleR.ToString("0.000000")

                    lblUXValue2.Text = axisPosXU.ToString("0.000000")
                    lblUYValue2.Text = axisPosYU.ToString("0.000000")
                    lblVXValue2.Text = axisPosXV.ToString("0.000000")
                    lblVYValue2.Text = axisPosYV.ToString("0.000000")
                    lblWXValue2.Text = axisPosXW.ToString("0.000000")
                    lblWYValue2.Text = axisPosYW.ToString("0.000000")
                    'Rステージラフ位置
                    lblRXValue2.Text = axisPosStageRX.ToString("0.000000")
                    lblRYValue2.Text = axisPosStageRY.ToString("0.000000")
                    lblCenterXValue2.Text = stageRotPosX.ToString("0.000000")
                    lblCenterYValue2.Text = stageRotPosY.ToString("0.000000")
                    'スライダ
                    lblSliderYesOrNoUvwr.Text = sliderTypeStr
                    grpDataUVWR.Location = grpDataXY.Location
                    grpDataUVWR.Visible = True

                ' Cases 5 and 6 share the XT and XL groups, differing only in the stage-kind text.
                ' HideAllRefData does not clear label text, so a moveAxis or coordinate value that
                ' matches neither branch leaves whatever text the label last held. Coordinate 0
                ' shows the left text and 1 shows the right text.
                Case 5 'XTHL
                    Dim thetaType As Integer = CInt(UnitDataN("thetaType"))
                    '移動軸
                    Dim moveAxis As Integer = CInt(UnitDataN("moveAxis"))
                    '座標左右
                    Dim coordinate As Integer = CInt(UnitDataN("coordinate"))
                    If thetaType = 0 Then 'XTH
                        'ステージ種類/回転方向
                        lblStageXT.Text = GetText("lblXTHStage")
                        lblRotXT.Text = rotationDirection
                        ' X or Y
                        If moveAxis = MOVEAXIS_X Then
                            lblMoveAxis8.Text = GetText("lblMoveAxisX")
                        ElseIf moveAxis = MOVEAXIS_Y Then
                            lblMoveAxis8.Text = GetText("lblMoveAxisY")
                        End If
                        'Xth座標
                        If coordinate = 0 Then
                            lblXthCoordinateValue.Text = GetText("lblCoordinateL")
                        ElseIf coordinate = 1 Then
                            lblXthCoordinateValue.Text = GetText("lblCoordinateR")
                        End If
                        grpDataXT.Location = grpDataXY.Location
                        grpDataXT.Visible = True
                        lblMoveAxisXT.Text = getCamMoveAxis()

                    ElseIf thetaType = 1 Then 'XL
                        'ステージ種類/回転方向
                        lblStageXL.Text = GetText("lblXTHStage")
                        lblRotXL.Text = rotationDirection
                        ' X or Y
                        If moveAxis = MOVEAXIS_X Then
                            lblMoveAxis7.Text = GetText("lblMoveAxisX")
                        ElseIf moveAxis = MOVEAXIS_Y Then
                            lblMoveAxis7.Text = GetText("lblMoveAxisY")
                        End If
                        '座標左右
                        If coordinate = 0 Then
                            lblXLCoordinateValue.Text = GetText("lblCoordinateL")
                        ElseIf coordinate = 1 Then
                            lblXLCoordinateValue.Text = GetText("lblCoordinateR")
                        End If
                        '距離
                        lblDist7.Text = centerPositionDist.ToString("0.000000")

                        grpDataXL.Location = grpDataXY.Location
                        grpDataXL.Visible = True
                        lblMoveAxisXL.Text = getCamMoveAxis()
                    End If

                Case 6 'THXL
                    Dim thetaType As Integer = CInt(UnitDataN("thetaType"))
                    '移動軸
                    Dim moveAxis As Integer = CInt(UnitDataN("moveAxis"))
                    '座標左右
                    Dim coordinate As Integer = CInt(UnitDataN("coordinate"))
                    If thetaType = 0 Then 'THX
                        'ステージ種類/回転方向
                        lblStageXT.Text = GetText("lblTHXStage")
                        lblRotXT.Text = rotationDirection
                        ' X or Y
                        If moveAxis = MOVEAXIS_X Then
                            lblMoveAxis8.Text = GetText("lblMoveAxisX")

                        ElseIf moveAxis = MOVEAXIS_Y Then
                            lblMoveAxis8.Text = GetText("lblMoveAxisY")
                        End If
                        'Xth座標
                        If coordinate = 0 Then
                            lblXthCoordinateValue.Text = GetText("lblCoordinateL")
                        ElseIf coordinate = 1 Then
                            lblXthCoordinateValue.Text = GetText("lblCoordinateR")
                        End If

                        grpDataXT.Location = grpDataXY.Location
                        grpDataXT.Visible = True
                        lblMoveAxisXT.Text = getCamMoveAxis()

                    ElseIf thetaType = 1 Then 'XL
                        'ステージ種類/回転方向
                        lblStageXL.Text = GetText("lblTHXStage")
                        lblRotXL.Text = rotationDirection
                        ' X or Y
                        If moveAxis = MOVEAXIS_X Then
                            lblMoveAxis7.Text = GetText("lblMoveAxisX")
                        ElseIf moveAxis = MOVEAXIS_Y Then
                            lblMoveAxis7.Text = GetText("lblMoveAxisY")
                        End If
                        '座標左右
                        If coordinate = 0 Then
                            lblXLCoordinateValue.Text = GetText("lblCoordinateL")
                        ElseIf coordinate = 1 Then
                            lblXLCoordinateValue.Text = GetText("lblCoordinateR")
                        End If
                        '距離
                        lblDist7.Text = centerPositionDist.ToString("0.000000")

                        grpDataXL.Location = grpDataXY.Location
                        grpDataXL.Visible = True
                        lblMoveAxisXL.Text = getCamMoveAxis()
                    End If

                ' The X-or-Y stage shows only the move axis and the left or right coordinate, and
                ' has no rotation or distance values.
                Case 7 'X又はY
                    Dim moveAxis As Integer = CInt(UnitDataN("moveAxis"))
                    ' X or Y
                    If moveAxis = MOVEAXIS_X Then
                        lblMoveAxisXorY.Text = GetText("lblMoveAxisX")
                    ElseIf moveAxis = MOVEAXIS_Y Then
                        lblMoveAxisXorY.Text = GetText("lblMoveAxisY")
                    End If
                    '座標左右
                    Dim coordinate As Integer = CInt(UnitDataN("coordinate"))
                    If coordinate = 0 Then
                        lblXorYCoordinateValue.Text = GetText("lblCoordinateL")
                    ElseIf coordinate = 1 Then
                        lblXorYCoordinateValue.Text = GetText("lblCoordinateR")
                    End If

                    grpDataXorY.Location = grpDataXY.Location
                    grpDataXorY.Visible = True

            End Select

        ElseIf unitIdent = ROBOTDATA_NAME Then
			' In the robot branch the rotation text is shown only by XYZR. XYZWPR always shows the
			' positive text, whatever rotationPolarValue holds.
			Dim cameraMount As Integer
			Dim poseRotationType As Integer
            Dim robotCtrlType As Integer
            machineType = CInt(UnitDataN("machineType"))
            rvStr = getRotPolarVal(UnitDataN("rotationPolarValue"))

            robotCtrlType = CInt(UnitDataN("robotControlType"))

            Select Case machineType
                Case 0 ' XYZ
                    grpDataXYZ.Location = grpDataXY.Location
                    grpDataXYZ.Visible = True

                Case 1 ' XYZR
                    '回転方向回転の正負
                    lblRotXYZR.Text = rvStr

                    grpDataXYZR.Location = grpDataXY.Location

                    '[XYZRタブ] ロボット制御方法 ビジョンアプリケーション
                    Dim robotAppMode As Integer = CInt(UnitDataN("robotApplicationMode"))
                    ' Grip correction sizes grpDataXYZR to end 8 pixels below the grip sub-group.
                    ' For example, a sub-group at Y 120 with height 200 gives a height of 328.
                    If robotAppMode = 0 Then ' 'グリップ補正
                        Dim moveAxis As String = getCamMoveAxis()
                        lblMoveAxisXYZR.Text = moveAxis
                        If robotCtrlType = 0 Then
                            lblRobotCtrlSetting.Text = GetText("lblFixedPos")
                        ElseIf robotCtrlType = 1 Then
                            lblRobotCtrlSetting.Text = GetText("lblMeasPos")
                        End If

                        grpDataXYZR.Height = grpGripCorrectParamXYZR.Location.Y + grpGripCorrectParamXYZR.Height + 8
                        grpGripCorrectParamXYZR.Visible = True
                        grpPickPlaceParamXYZR.Visible = False
                    ElseIf robotAppMode = 1 Then ' ピックアンドプレース
                        'ロボットアームカバー　カメラマウント設定
                        cameraMount = CInt(UnitDataN("cameraMount"))
                        If cameraMount = 0 Then
                            lblXYZRPPCameraMountSetting.Text = GetText("lblMountFixed")
                        ElseIf cameraMount = 1 Then
                            lblXYZRPPCameraMountSetting.Text = GetText("lblOnHand")
                        End If
                        ' Pick and place reuses the grip sub-group's location, so both sub-groups
                        ' share one slot. The group is resized the same way, and the warning is
                        ' placed 10 pixels below the group's bottom edge, at the group's left X.
                        grpPickPlaceParamXYZR.Location = grpGripCorrectParamXYZR.Location
                        grpPickPlaceParamXYZR.Visible = True
                        grpGripCorrectParamXYZR.Visible = False
                        grpDataXYZR.Height = grpPickPlaceParamXYZR.Location.Y + grpPickPlaceParamXYZR.Height + 8
                        lblRobotWarn.Location = New Point(grpDataXYZR.Location.X, grpDataXYZR.Location.Y + grpDataXYZR.Height + 10)
                        lblRobotWarn.Text = GetText("lblRobotApplicationWarn")
                        lblRobotWarn.Visible = True
                    Else
                        ' For any other application mode both sub-groups are hidden, but
                        ' grpDataXYZR keeps whatever height an earlier refresh gave it.
                        grpGripCorrectParamXYZR.Visible = False
                        grpPickPlaceParamXYZR.Visible = False
                    End If

                    grpDataXYZR.Visible = True

                Case 2 ' XYZWPR
                    ' XYZWPR reads the camera mount and the pose rotation order. For each setting,
                    ' 0 and 1 map to text keys, and other values leave the label as it was.
                    lblXYZWPRRot.Text = GetText("lblPositive")
                    'ロボットアームカバー　カメラマウント設定
                    cameraMount = CInt(UnitDataN("cameraMount"))
                    If cameraMount = 0 Then
                        lblXYZWPRCameraMountSetting.Text = GetText("lblMountFixed")
                    ElseIf cameraMount = 1 Then
                        lblXYZWPRCameraMountSetting.Text = GetText("lblOnHand")
                    End If
                    'Poseの回転順序設定
                    poseRotationType = CInt(UnitDataN("poseRotationType"))
                    If poseRotationType = 0 Then
                        lblXYZWPRPoseRotationTypeSetting.Text = GetText("lblPoseRotationTypeZYX")
                    ElseIf poseRotationType = 1 Then
                        lblXYZWPRPoseRotationTypeSetting.Text = GetText("lblPoseRotationTypeZYZ")
                    End If

                    grpDataXYZWPR.Location = grpDataXY.Location
                    grpDataXYZWPR.Visible = True

					' The warning is placed from the group's current height, 10 pixels below its
					' bottom edge. It must be set after the group is positioned, because it uses
					' the group's new location.
					lblRobotWarn.Location = New Point(grpDataXYZWPR.Location.X, grpDataXYZWPR.Location.Y + grpDataXYZWPR.Height + 10)
					lblRobotWarn.Text = GetText("lblRobotWarn")
                    lblRobotWarn.Visible = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Hides all eleven reference groups and the robot warning so that RefreshData starts from a
    ''' blank state. Any group newly added to RefreshData must also be hidden here, or it stays
    ''' visible after the unit changes. Label text and the visibility of the XYZR sub-groups are not
    ''' reset.
    ''' </summary>
    Private Sub HideAllRefData()

        grpDataXY.Visible = False
		grpDataXYT.Visible = False
		grpDataXYL.Visible = False
        grpDataUVW.Visible = False
		grpDataUVWR.Visible = False
		grpDataXYZ.Visible = False
		grpDataXYZR.Visible = False
		grpDataXT.Visible = False
		grpDataXL.Visible = False
		grpDataXorY.Visible = False
		grpDataXYZWPR.Visible = False

        lblRobotWarn.Visible = False

	End Sub

	'軸種類文字列取得関数
	Private Function getAxisKind(ByVal axisKind As Integer) As String
		' Codes 0 to 3 map to X or Y with a positive or negative sign. Any other code returns the
		' empty string, so the axis-kind label goes blank.
		getAxisKind = ""

		Select Case axisKind
			Case 0
				getAxisKind = GetText("lblAxisXPositive")
			Case 1
				getAxisKind = GetText("lblAxisXNegative")
			Case 2
				getAxisKind = GetText("lblAxisYPositive")
			Case 3
				getAxisKind = GetText("lblAxisYNegative")
		End Select

	End Function

	'回転方向文字列取得関数
	Private Function getRotPolarVal(ByVal rotPolarValue As Integer) As String
		' Only 1 and -1 are recognised. Zero or any other value returns the empty string, so the
		' rotation label goes blank.
		getRotPolarVal = ""

		Select Case rotPolarValue
			Case 1
				getRotPolarVal = GetText("lblPositive")
			Case -1
				getRotPolarVal = GetText("lblNegative")
		End Select

	End Function

	'UnitNo設定
	Private Sub SetRefUnitNo()
		' Parses the selected item, which must have non-empty text. A leading "*" sets the start
		' to 1. InStr returns the 1-based position of the first ".", so se is its 0-based index,
		' and the number is the text between the prefix and the dot. For "*12.Name", ss is 1,
		' InStr gives 4, se is 3, and Substring(1, 2) gives "12". For "5.Foo", ss is 0, se is 1,
		' and the result is "5".
		Dim ss As Integer = 0
		Dim se As Integer = 0
		Dim unitNoText As String = cmbUnitNo.SelectedItem.ToString()
		If unitNoText.Substring(0, 1) <> "*" Then
			ss = 0
		Else
			ss = 1
		End If
		se = InStr(unitNoText, ".") - 1

		' With no dot, InStr returns 0 and se is -1. With the dot first, se is 0. Either case
		' stores -1. Val reads leading digits and stops at the first non-numeric character.
		If se > 0 Then
			UnitDataN("unitNo") = Val(unitNoText.Substring(ss, se - ss))
		Else
			UnitDataN("unitNo") = -1
		End If
	End Sub

	'UnitNo選択
	Private Sub SelectRefUnitNo()
		' Does the reverse of SetRefUnitNo. It parses each item with the same rule and selects the
		' first item whose number equals the stored unit number.
		Dim i As Integer
		Dim ss As Integer = 0
		Dim se As Integer = 0
		Dim unitNoText As String
		Dim unitNo As Integer
        For i = 0 To cmbUnitNo.Items.Count - 1
            unitNoText = cmbUnitNo.Items(i).ToString()
            If unitNoText.Substring(0, 1) <> "*" Then
                ss = 0
            Else
                ss = 1
            End If
            se = InStr(unitNoText, ".") - 1

            If se > 0 Then
                unitNo = CInt(Val(unitNoText.Substring(ss, se - ss)))
            Else
                unitNo = -1
            End If
            If unitNo = UnitDataN("unitNo") Then
                cmbUnitNo.SelectedIndex = i
                Exit For
            End If
        Next
        ' When the loop finishes without Exit For, the loop variable equals Items.Count, so this
        ' test means no item matched. The first item is then selected, and SetRefUnitNo writes its
        ' number back, so the stored unit number agrees with what the combo box shows.
        If i = cmbUnitNo.Items.Count Then
            cmbUnitNo.SelectedIndex = 0
            SetRefUnitNo()
        End If
    End Sub

	''' <summary>
	''' Machine type is taken for both stage and robot units and compared against the STAGE
	''' constants below. A unit of any other kind gets -1, which falls into the enabled and
	''' PARALLEL_MAX branches.
	''' </summary>
	Private Sub RefreshSamplingSetting()
		'マシンタイプが5,6,7の場合、パラメータ数最大は50
		Dim machineType As Integer
		Dim sceneNo As Integer
		Dim unitNo As Integer
		Dim unitIdent As String

		'今のUnitデータのシーンNo,UnitNoを取得する
		sceneNo = UnitDataN("sceneNo")
        unitNo = UnitDataN("unitNo")
        If sceneNo = -1 Then
            unitIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
        Else
            unitIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(sceneNo, unitNo)
        End If

        If unitIdent = STAGEDATA_NAME Or unitIdent = ROBOTDATA_NAME Then
            machineType = CInt(UnitDataN("machineType"))
        Else
            machineType = -1
		End If

		' The rotation count input is disabled for machine type 0 and for STAGE_XORY, and enabled
		' for everything else, including -1.
		If machineType = 0 Or machineType = STAGE_XORY Then
			valRotNum.Enabled = False
		Else
			valRotNum.Enabled = True
		End If

		If machineType = STAGE_XTH Or machineType = STAGE_THX Or machineType = STAGE_XORY Then
            ' The stored parameter count, not the input's current value, is checked. The value is
            ' clamped to 50 before MaxValue is lowered, so the input never holds a value above its
            ' new maximum; for example, a stored 80 becomes 50.
            If UnitDataN("paraDataNum") > 50 Then
                valParaNum.Value = 50
            End If
            valParaNum.MaxValue = 50
        Else
            valParaNum.MaxValue = PARALLEL_MAX
        End If
        ' Both list refreshes run after the limits are set, for every unit kind, including units
        ' that are neither stage nor robot.
        RefreshDistanceList()
        RefreshPosXYList()
	End Sub

End Class
