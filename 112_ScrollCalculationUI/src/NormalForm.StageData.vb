' Fills the stage and robot part of NormalForm from the current unit's data. stageDataRefresh
' works out the unit identifier from the scene and unit numbers, hides every reference group, then
' fills and shows the one group that matches the stage machine type or the robot type, moving it
' onto grpDataXY's position. It ends by calling changeDataIdent and then ExpressionRefresh,
' passing the identifier and both type codes so the limit and calculation controls of the same
' layout get their bounds and expression strings. Numeric settings come through UnitDataN and
' expression strings through UnitDataS, both shared with the rest of the partial class. Several
' stage and robot types write into the same controls, so the type codes decide which labels a
' refresh overwrites and which keep earlier text. The measure button resets autoMeasure to 0
' before calling judgeConditionRefresh, and the reference check box passes each state change to
' RefCtrlJudge.
Imports FZ_FormBase.FZ_FormBase

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' ｽﾃｰｼﾞｸﾞﾙｰﾌﾟの内容を更新する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub stageDataRefresh()

        ' シーン番号
        Dim scene As Integer = CType(Me.UnitDataN("sceneNo"), Integer)
        ' 座標算出方式
        Dim thetaType As Integer
        ' ユニットNo
        Dim unitNo As Integer = CType(Me.UnitDataN("unitNo"), Integer)

        ' ステージの動作種類
        Dim machineType As Integer
        ' 移動方式
        Dim robotType As Integer

        ' ユニットデータのユニット識別子の取得。
        Dim unitIdent As String
        ' A sceneNo of exactly -1 uses the one-argument GetUnitItemIdent lookup by unit number
        ' alone. Any other scene number, including other negative values, uses the scene-plus-unit
        ' overload. The result is compared with STAGEDATA_NAME and ROBOTDATA_NAME below. Because
        ' HideAllRefData runs first, an identifier that matches neither name leaves every
        ' reference group hidden, but it is still passed to ExpressionRefresh.
        If (scene = -1) Then
            unitIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
        Else
            unitIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(scene, unitNo)
        End If

        '******************************************************
        ' ユニットデータｸﾞﾙｰﾌﾟ再表示
        HideAllRefData()
        '******************************************************

        If unitIdent = STAGEDATA_NAME Then
            ' ｽﾃｰｼﾞﾃﾞｰﾀの場合

            '******************************************************
            ' データ表示設定

            ' 座標算出方式再取得
            ' ｽﾃｰｼﾞの動作種類、ｽﾃｰｼﾞの軸種類、軸位置、軸距離、軸角度、ｽﾃｰｼﾞ基本位置表示項目
            Dim rotPolarVal As String
            ' Every stage value below is read from UnitDataN before machineType is checked, so all
            ' of these keys are read for every stage type. Each branch then shows only the subset
            ' its group has labels for.
            Dim centerPositionDist As Double

            Dim axisKindU As String
            Dim axisKindV As String
            Dim axisKindW As String
            Dim axisKindR As String

            Dim axisPosXU As Double
            Dim axisPosYU As Double
            Dim axisPosXV As Double
            Dim axisPosYV As Double
            Dim axisPosXW As Double
            Dim axisPosYW As Double
            Dim axisPosXR As Double
            Dim axisPosYR As Double

            Dim stageRotPosX As Double
            Dim stageRotPosY As Double

            Dim axisDistU As Double
            Dim axisDistV As Double
            Dim axisDistW As Double
            Dim axisDistR As Double

            Dim axisAngleU As Double
            Dim axisAngleV As Double
            Dim axisAngleW As Double
            Dim axisAngleR As Double


            ' The stored rotation code and each axis-kind code are turned into display strings
            ' once here, and any branch that shows them reuses these strings. CInt rounds a
            ' fractional stored value to the nearest integer, with halves going to the even
            ' number, so 1.5 becomes 2 and 2.5 also becomes 2.
            rotPolarVal = getRotPolarVal(CInt(Me.UnitDataN("rotationPolarValue")))

            ' The center distance appears only in the linear variants (the XYL group through
            ' lblDist and the XL group through lblDist7). The rotary variants read it but never
            ' show it.
            centerPositionDist = Me.UnitDataN("centerPositionDist")

            axisKindU = getAxisKind(CInt(Me.UnitDataN("axisKindU")))
            axisKindV = getAxisKind(CInt(Me.UnitDataN("axisKindV")))
            axisKindW = getAxisKind(CInt(Me.UnitDataN("axisKindW")))
            ' The R-axis kind, and the R distance, angle and position read below, are shown only
            ' by the STAGE_UVWR branch. STAGE_UVW shows the U, V and W axes only.
            axisKindR = getAxisKind(CInt(Me.UnitDataN("axisKindR")))

            axisPosXU = Me.UnitDataN("axisPosXU")
            axisPosYU = Me.UnitDataN("axisPosYU")
            axisPosXV = Me.UnitDataN("axisPosXV")
            axisPosYV = Me.UnitDataN("axisPosYV")
            axisPosXW = Me.UnitDataN("axisPosXW")
            axisPosYW = Me.UnitDataN("axisPosYW")
            axisPosXR = Me.UnitDataN("axisPosXR")
            axisPosYR = Me.UnitDataN("axisPosYR")

            ' The stage rotation center is shown by both the UVW and UVWR groups, in their
            ' separate ...1 and ...2 center labels.
            stageRotPosX = Me.UnitDataN("stageRotPosX")
            stageRotPosY = Me.UnitDataN("stageRotPosY")

            axisDistU = Me.UnitDataN("axisDistU")
            axisDistV = Me.UnitDataN("axisDistV")
            axisDistW = Me.UnitDataN("axisDistW")
            axisDistR = Me.UnitDataN("axisDistR")

            axisAngleU = Me.UnitDataN("axisAngleU")
            axisAngleV = Me.UnitDataN("axisAngleV")
            axisAngleW = Me.UnitDataN("axisAngleW")
            axisAngleR = Me.UnitDataN("axisAngleR")

            ' machineType is set only on this stage path. On the robot path, and when the
            ' identifier matches neither name, it keeps its default of 0 when passed to
            ' ExpressionRefresh. That method reads it only when the identifier is STAGEDATA_NAME,
            ' so the default 0 is never used there.
            machineType = CInt(Me.UnitDataN("machineType"))

            ' 各ﾕﾆｯﾄその様に
            Select Case machineType
                ' STAGE_XY shows grpDataXY where it already is. Every other group is first moved
                ' to grpDataXY.Location, so all stage and robot groups share one screen slot and
                ' only the chosen one is visible after HideAllRefData.
                Case STAGE_XY
                    ' ｽﾃｰｼﾞｸﾞﾙｰﾌﾟ再表示
                    '------------------------------------
                    grpDataXY.Visible = True
                    '------------------------------------
                Case STAGE_XYT
                    ' thetaType 0 selects the rotary XYT group and 1 selects the linear XYL group.
                    ' Any other value matches no case, so no stage group is visible for this
                    ' machine type after the refresh.
                    Select Case CInt(Me.UnitDataN("thetaType"))
                        Case 0
                            ' X,Y,Theta,L
                            lblStageXYT.Text = GetText("lblXYTHStage") ' XYTHスｰﾃｼﾞ
                            lblRotXYT.Text = rotPolarVal        ' 回転方向  +CW-CCW(+:DD)
                            ' ｽﾃｰｼﾞXYTHｸﾞﾙｰﾌﾟ表示
                            '------------------------------------
                            grpDataXYT.Location = grpDataXY.Location
                            ' The group is moved before it is made visible, so it appears directly
                            ' in the shared slot instead of at its designer position.
                            grpDataXYT.Visible = True
                            '------------------------------------

                            lblMoveAxisXYT.Text = getCamMoveAxis()        ' 移動軸("X","Y")

                        Case 1
                            ' X,Y,Linear,L
                            lblStageXYL.Text = GetText("lblXYTHStage")                  ' 基本位置,XYTHｽﾃｰｼﾞ
                            lblRotXYL.Text = rotPolarVal                  ' 回転方向  +CW-CCW(+:DD)
                            ' Format "0.000000" always gives six decimals, so 12.5 shows as
                            ' "12.500000" and 3 shows as "3.000000". The decimal separator follows
                            ' the current culture.
                            lblDist.Text = centerPositionDist.ToString("0.000000")
                            ' ｽﾃｰｼﾞXYLｸﾞﾙｰﾌﾟ表示
                            '------------------------------------
                            grpDataXYL.Location = grpDataXY.Location
                            grpDataXYL.Visible = True
                            '------------------------------------

                            lblMoveAxisXYL.Text = getCamMoveAxis()                        ' 移動軸("X","Y")

                    End Select

                ' STAGE_TXY writes into exactly the same XYT and XYL labels and groups as
                ' STAGE_XYT. The only difference is the title key, lblTHXYStage instead of
                ' lblXYTHStage, so editing a control in either branch affects both stage types.
                Case STAGE_TXY
                    ' thetaType follows the same 0/1 rule as for STAGE_XYT. Other values show no
                    ' group.
                    Select Case CInt(Me.UnitDataN("thetaType"))
                        Case 0
                            ' T,X,Y,L
                            lblStageXYT.Text = GetText("lblTHXYStage")      ' 基本位置,XYTHｽﾃｰｼﾞ
                            lblRotXYT.Text = rotPolarVal        ' 回転方向  +CW-CCW(+:DD)
                            ' ｽﾃｰｼﾞXYTHｸﾞﾙｰﾌﾟ表示
                            '------------------------------------
                            grpDataXYT.Location = grpDataXY.Location
                            grpDataXYT.Visible = True
                            '------------------------------------

                            lblMoveAxisXYT.Text = getCamMoveAxis()        ' 移動軸("X","Y")
                        Case 1
                            ' L,X,Y,L
                            lblStageXYL.Text = GetText("lblTHXYStage")      ' 基本位置,XYTHｽﾃｰｼﾞ
                            lblRotXYL.Text = rotPolarVal      ' 回転方向  +CW-CCW(+:DD)
                            lblDist.Text = centerPositionDist.ToString("0.000000") ' 軸間距離(μm)
                            ' ｽﾃｰｼﾞXYLｸﾞﾙｰﾌﾟ表示
                            '------------------------------------
                            grpDataXYL.Location = grpDataXY.Location
                            grpDataXYL.Visible = True
                            '------------------------------------

                            lblMoveAxisXYL.Text = getCamMoveAxis()        ' 移動軸("X","Y")
                    End Select
                ' STAGE_XT and STAGE_TX read thetaType, moveAxis and coordinate the same way and
                ' fill the same grpDataXT and grpDataXL controls. They differ only in the title
                ' key, lblXTStage versus lblTXStage. The outer thetaType variable is assigned only
                ' in these two branches.
                Case STAGE_XT
                    Dim moveAxis As Integer
                    Dim coordinate As Integer
                    thetaType = CInt(Me.UnitDataN("thetaType"))
                    moveAxis = CInt(Me.UnitDataN("moveAxis"))
                    coordinate = CInt(Me.UnitDataN("coordinate"))
                    Select Case thetaType
                        Case 0
                            ' T,X,L...
                            lblStageXT.Text = GetText("lblXTStage")                  ' 基本位置,XTステージ
                            lblRotXT.Text = rotPolarVal                      ' 回転方向  +CW-CCW(+:DD)

                            ' In the XT and TX branches any nonzero moveAxis shows Y, so a stored
                            ' 2 also gives Y. In the STAGE_XORY branch only 1 gives Y.
                            If moveAxis = 0 Then
                                lblMoveAxis8.Text = GetText("lblMoveAxisX")        ' 移動軸
                            Else
                                lblMoveAxis8.Text = GetText("lblMoveAxisY")        ' 移動軸
                            End If

                            ' coordinate 0 shows the left coordinate system and 1 the right. For
                            ' any other value the empty Else sets nothing, so the label keeps
                            ' whatever text an earlier refresh left in it.
                            If coordinate = 0 Then
                                ' 左
                                lblXthCoordinateValue.Text = GetText("lblCoordinateL")           ' 座標系
                            ElseIf coordinate = 1 Then
                                ' 右
                                lblXthCoordinateValue.Text = GetText("lblCoordinateR")           ' 座標系
                            Else

                            End If

                            lblMoveAxisXT.Text = getCamMoveAxis()        ' 移動軸("X","Y")
                            ' The drive-type label is fixed by the branch and not read from data:
                            ' lblRotationDrive for thetaType 0 here, and lblLinearDrive for
                            ' thetaType 1 below.
                            lblThetaTypeXT.Text = GetText("lblRotationDrive")

                            ' ｽﾃｰｼﾞXTｸﾞﾙｰﾌﾟ表示
                            '------------------------------------
                            grpDataXT.Location = grpDataXY.Location
                            grpDataXT.Visible = True

                            '------------------------------------

                        Case 1
                            ' L,X,L...
                            lblStageXL.Text = GetText("lblXTStage")         ' 基本位置,XTステージ
                            ' The linear variant fills its own XL set (lblMoveAxis7,
                            ' lblXLCoordinateValue, lblDist7) instead of the XT labels. It also
                            ' shows the center distance, which the rotary variant leaves out.
                            lblRotXL.Text = rotPolarVal                     ' 回転方向  +CW-CCW(+:DD)

                            If moveAxis = 0 Then
                                lblMoveAxis7.Text = GetText("lblMoveAxisX")        ' 移動軸
                            Else
                                lblMoveAxis7.Text = GetText("lblMoveAxisY")        ' 移動軸
                            End If

                            If coordinate = 0 Then
                                ' 左
                                lblXLCoordinateValue.Text = GetText("lblCoordinateL")           ' 座標系
                            ElseIf coordinate = 1 Then
                                ' 右
                                lblXLCoordinateValue.Text = GetText("lblCoordinateR")           ' 座標系
                            Else

                            End If

                            lblMoveAxisXL.Text = getCamMoveAxis()              ' 移動軸("X","Y")
                            lblThetaTypeXL.Text = GetText("lblLinearDrive")
                            lblDist7.Text = centerPositionDist.ToString("0.000000")

                            ' ｽﾃｰｼﾞXLｸﾞﾙｰﾌﾟ表示
                            '------------------------------------
                            grpDataXL.Location = grpDataXY.Location
                            grpDataXL.Visible = True
                        ' A thetaType other than 0 or 1 shows neither the XT group nor the XL
                        ' group.
                        Case Else

                    End Select
                ' Mirrors STAGE_XT line for line with the TX title key. The same moveAxis rule
                ' (nonzero means Y) and coordinate rule (0 left, 1 right, otherwise unchanged)
                ' apply.
                Case STAGE_TX
                    Dim moveAxis As Integer
                    Dim coordinate As Integer
                    thetaType = CInt(Me.UnitDataN("thetaType"))
                    moveAxis = CInt(Me.UnitDataN("moveAxis"))
                    coordinate = CInt(Me.UnitDataN("coordinate"))
                    Select Case thetaType
                        Case 0
                            ' T,X,L...
                            lblStageXT.Text = GetText("lblTXStage")                  ' 基本位置,TXステージ
                            lblRotXT.Text = rotPolarVal                      ' 回転方向  +CW-CCW(+:DD)

                            If moveAxis = 0 Then
                                lblMoveAxis8.Text = GetText("lblMoveAxisX")        ' 移動軸
                            Else
                                lblMoveAxis8.Text = GetText("lblMoveAxisY")        ' 移動軸
                            End If

                            If coordinate = 0 Then
                                ' 左
                                lblXthCoordinateValue.Text = GetText("lblCoordinateL")           ' 座標系
                            ElseIf coordinate = 1 Then
                                ' 右
                                lblXthCoordinateValue.Text = GetText("lblCoordinateR")           ' 座標系
                            Else

                            End If

                            lblMoveAxisXT.Text = getCamMoveAxis()        ' 移動軸("X","Y")
                            lblThetaTypeXT.Text = GetText("lblRotationDrive")

                            ' ｽﾃｰｼﾞXTｸﾞﾙｰﾌﾟ表示
                            '------------------------------------
                            grpDataXT.Location = grpDataXY.Location
                            grpDataXT.Visible = True

                            '------------------------------------

                        Case 1
                            ' L,X,L...
                            lblStageXL.Text = GetText("lblTXStage")         ' 基本位置,TXステージ
                            lblRotXL.Text = rotPolarVal                     ' 回転方向  +CW-CCW(+:DD)

                            If moveAxis = 0 Then
                                lblMoveAxis7.Text = GetText("lblMoveAxisX")        ' 移動軸
                            Else
                                lblMoveAxis7.Text = GetText("lblMoveAxisY")        ' 移動軸
                            End If

                            If coordinate = 0 Then
                                ' 左
                                lblXLCoordinateValue.Text = GetText("lblCoordinateL")           ' 座標系
                            ElseIf coordinate = 1 Then
                                ' 右
                                lblXLCoordinateValue.Text = GetText("lblCoordinateR")           ' 座標系
                            Else

                            End If

                            lblMoveAxisXL.Text = getCamMoveAxis()              ' 移動軸("X","Y")
                            lblThetaTypeXL.Text = GetText("lblLinearDrive")
                            lblDist7.Text = centerPositionDist.ToString("0.000000")

                            ' ｽﾃｰｼﾞXLｸﾞﾙｰﾌﾟ表示
                            '------------------------------------
                            grpDataXL.Location = grpDataXY.Location
                            grpDataXL.Visible = True

                        Case Else

                    End Select
                Case STAGE_XORY
                    ' 移動軸
                    Dim moveAxis As Integer
                    ' STAGE_XORY reads only moveAxis and coordinate. moveAxis 0 shows X and 1
                    ' shows Y. Any other value, for example 2, leaves lblMoveAxis9 as it was,
                    ' unlike the XT and TX branches.
                    moveAxis = CInt(Me.UnitDataN("moveAxis"))
                    If moveAxis = 0 Then
                        ' "X"
                        lblMoveAxis9.Text = GetText("lblMoveAxisX")
                    ElseIf moveAxis = 1 Then
                        ' "Y"
                        lblMoveAxis9.Text = GetText("lblMoveAxisY")
                    Else

                    End If

                    'ｽﾃｰｼﾞX軸,Y軸ｸﾞﾙｰﾌﾟ表示
                    '------------------------------------
                    grpDataXorY.Location = grpDataXY.Location
                    grpDataXorY.Visible = True
                    '------------------------------------

                    ' 座標系
                    Dim coordinate As Integer
                    ' coordinate follows the same 0 left, 1 right rule, and any other value leaves
                    ' lblXorYCoordinateValue unchanged.
                    coordinate = CInt(Me.UnitDataN("coordinate"))

                    If coordinate = 0 Then
                        ' 左
                        lblXorYCoordinateValue.Text = GetText("lblCoordinateL")           ' 座標系
                    ElseIf coordinate = 1 Then
                        ' 右
                        lblXorYCoordinateValue.Text = GetText("lblCoordinateR")           ' 座標系
                    Else

                    End If

                ' STAGE_UVW shows three axes: kind, distance and angle for U, V and W, each roller
                ' center's X and Y, and the stage center, all with six decimals. The R-axis values
                ' read above are not written here.
                Case STAGE_UVW
                    '各軸ﾛｰﾗｰ中心座標(μm)
                    lblRotUVW.Text = rotPolarVal                    ' 回転方向  +CW-CCW(+:DD)

                    lblAxisKindU1.Text = axisKindU                      ' U軸種類(ｼﾘﾝﾀﾞ)
                    lblAxisKindV1.Text = axisKindV                       ' V軸種類(ｼﾘﾝﾀﾞ)
                    lblAxisKindW1.Text = axisKindW                        ' W軸種類(ｼﾘﾝﾀﾞ)

                    lblR1Value1.Text = axisDistU.ToString("0.000000")               ' R1軸距離(μm)
                    lblR2Value1.Text = axisDistV.ToString("0.000000")               ' R2軸距離(μm)
                    lblR3Value1.Text = axisDistW.ToString("0.000000")               ' R3軸距離(μm)

                    lblTH1Value1.Text = axisAngleU.ToString("0.000000")             ' Th1軸角度
                    lblTH2Value1.Text = axisAngleV.ToString("0.000000")             ' Th2軸角度
                    lblTH3Value1.Text = axisAngleW.ToString("0.000000")             ' Th3軸角度

                    lblUXValue1.Text = axisPosXU.ToString("0.000000")           ' U軸X座標(μm)
                    lblUYValue1.Text = axisPosYU.ToString("0.000000")           ' U軸Y座標(μm)
                    lblVXValue1.Text = axisPosXV.ToString("0.000000")           ' V軸X座標(μm)
                    lblVYValue1.Text = axisPosYV.ToString("0.000000")           ' V軸Y座標(μm)
                    lblWXValue1.Text = axisPosXW.ToString("0.000000")           ' W軸X座標(μm)
                    lblWYValue1.Text = axisPosYW.ToString("0.000000")           ' W軸Y座標(μm)

                    lblCenterXValue1.Text = stageRotPosX.ToString("0.000000")               ' ｽﾃｰｼﾞ中心X座標(μm)
                    lblCenterYValue1.Text = stageRotPosY.ToString("0.000000")               ' ｽﾃｰｼﾞ中心Y座標(μm)

                    '各軸ﾛｰﾗｰ中心座標(μm)
                    '------------------------------------
                    grpDataUVW.Location = grpDataXY.Location
                    grpDataUVW.Visible = True
                    '------------------------------------

                    If Me.UnitDataN("sliderType") = 0 Then
                        ' Only sliderType 0 shows the "no slider" text. Any other value, for
                        ' example 2, shows the "slider" text.
                        lblSliderYesOrNoUvw.Text = GetText("lblSliderNo")
                    Else
                        lblSliderYesOrNoUvw.Text = GetText("lblSliderYes")
                    End If

                ' STAGE_UVWR fills a separate ...2 label set with the UVW layout plus a fourth R
                ' axis (kind, distance, angle and position). The UVW and UVWR groups share no
                ' labels.
                Case STAGE_UVWR
                    '各軸ﾛｰﾗｰ中心座標(μm)
                    lblRotUVWR.Text = rotPolarVal                        ' 回転方向  +CW-CCW(+:DD)

                    lblAxisKindU2.Text = axisKindU                       ' U軸種類(ｼﾘﾝﾀﾞ)
                    lblAxisKindV2.Text = axisKindV                       ' V軸種類(ｼﾘﾝﾀﾞ)
                    lblAxisKindW2.Text = axisKindW                       ' W軸種類(ｼﾘﾝﾀﾞ)
                    lblAxisKindR2.Text = axisKindR                       ' R軸種類(ｼﾘﾝﾀﾞ)

                    lblR1Value2.Text = axisDistU.ToString("0.000000")               ' R1軸距離(μm)
                    lblR2Value2.Text = axisDistV.ToString("0.000000")               ' R2軸距離(μm)
                    lblR3Value2.Text = axisDistW.ToString("0.000000")               ' R3軸距離(μm)
                    lblR4Value2.Text = axisDistR.ToString("0.000000")               ' R4軸距離(μm)

                    lblTH1Value2.Text = axisAngleU.ToString("0.000000")             ' Th1軸角度
                    lblTH2Value2.Text = axisAngleV.ToString("0.000000")             ' Th2軸角度
                    lblTH3Value2.Text = axisAngleW.ToString("0.000000")             ' Th3軸角度
                    lblTH4Value2.Text = axisAngleR.ToString("0.000000")             ' Th4軸角度

                    lblUXValue2.Text = axisPosXU.ToString("0.000000")           ' U軸X座標(μm)
                    lblUYValue2.Text = axisPosYU.ToString("0.000000")           ' U軸Y座標(μm)
                    lblVXValue2.Text = axisPosXV.ToString("0.000000")           ' V軸X座標(μm)
                    lblVYValue2.Text = axisPosYV.ToString("0.000000")           ' V軸Y座標(μm)
                    lblWXValue2.Text = axisPosXW.ToString("0.000000")           ' W軸X座標(μm)
                    lblWYValue2.Text = axisPosYW.ToString("0.000000")           ' W軸Y座標(μm)
                    lblRXValue2.Text = axisPosXR.ToString("0.000000")           ' R軸X座標(μm)
                    lblRYValue2.Text = axisPosYR.ToString("0.000000")           ' R軸Y座標(μm)

                    lblCenterXValue2.Text = stageRotPosX.ToString("0.000000")               ' ｽﾃｰｼﾞ中心X座標(μm)
                    lblCenterYValue2.Text = stageRotPosY.ToString("0.000000")               ' ｽﾃｰｼﾞ中心Y座標(μm)

                    '各軸ﾛｰﾗｰ中心座標(μm)
                    '------------------------------------
                    grpDataUVWR.Location = grpDataXY.Location
                    grpDataUVWR.Visible = True
                    '------------------------------------

                    If Me.UnitDataN("sliderType") = 0 Then
                        ' The slider rule matches UVW: 0 means no slider and any other value means
                        ' slider.
                        lblSliderYesOrNoUvwr.Text = GetText("lblSliderNo")
                    Else
                        lblSliderYesOrNoUvwr.Text = GetText("lblSliderYes")
                    End If

                Case Else

            End Select
            '******************************************************

        ElseIf unitIdent = ROBOTDATA_NAME Then
            ' ﾛﾎﾞｯﾄﾃﾞｰﾀの場合

            '******************************************************
            ' データ表示設定

            ' 座標算出方式再取得
            ' 回転方向、各ユニットの動作種類
            Dim rotPolarVal As String ' 回転方向
            ' robotCtrlSetting 0 maps to the fixed-position text and 1 to the marking-position
            ' text. Any other value leaves lblRobotCtrlSetting unchanged.
            Dim robotCtrlSetting As Integer ' 各ユニットの動作種類

            ' The robot type is read from the same machineType key the stage path uses. robotType
            ' is assigned only here, so the stage path passes the default 0, which
            ' ExpressionRefresh reads only when the identifier is ROBOTDATA_NAME.
            robotType = CInt(Me.UnitDataN("machineType"))
            rotPolarVal = getRotPolarVal(CInt(Me.UnitDataN("rotationPolarValue")))
            robotCtrlSetting = CInt(Me.UnitDataN("robotControlType"))

            Select Case robotType
                ' ROBOT_XYZ only moves and shows grpDataXYZ. No labels in it are filled from unit
                ' data here.
                Case ROBOT_XYZ
                    '------------------------------------
                    grpDataXYZ.Location = grpDataXY.Location
                    grpDataXYZ.Visible = True
                    '------------------------------------

                Case ROBOT_XYZR

                    ' ROBOT_XYZR shows rotation direction, camera move axis and the robot control
                    ' setting. Its limits and expressions are filled by ExpressionRefresh into the
                    ' XYT controls.
                    lblRotXYZR.Text = rotPolarVal       ' 回転方向  +CW-CCW(+:DD)

                    lblMoveAxisXYZR.Text = getCamMoveAxis()    ' 移動軸("X","Y")

                    'ロボット制御
                    If robotCtrlSetting = 0 Then
                        ' 0:固定位置
                        lblRobotCtrlSetting.Text = GetText("lblFixedPos")
                    ElseIf robotCtrlSetting = 1 Then
                        ' 1:ﾏｰｷﾝｸﾞ位置
                        lblRobotCtrlSetting.Text = GetText("lblMeasPos")
                    Else

                    End If

                    '------------------------------------
                    grpDataXYZR.Location = grpDataXY.Location
                    grpDataXYZR.Visible = True
                    '------------------------------------

                Case Else

            End Select
            '******************************************************

        End If

        ' These two calls run on every path, including when no group matched. changeDataIdent runs
        ' first, then ExpressionRefresh gets the identifier and both type codes to choose which
        ' limit and expression controls to fill.
        changeDataIdent()

        ExpressionRefresh(unitIdent, machineType, robotType)

    End Sub

    ''' <summary>
    ''' 測定ボタンがクリックされた際の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>測定時の判定を行う</remarks>
    Private Sub btnMeasure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMeasure.Click
        ' 測定後はすぐカメラ取り込みを行わないと成功しないので、リセットする
        Me.UnitDataN("autoMeasure") = 0

        '######################
        judgeConditionRefresh()
        '######################
    End Sub

    ''' <summary>
    ''' 数式表示の更新
    ''' </summary>
    ''' <param name="unitIdent">ユニット識別子</param>
    ''' <param name="stageType">ステージタイプ</param>
    ''' <param name="robotType">ロボットタイプ</param>
    ''' <remarks>数式表示のリフレッシュ</remarks>
    Private Sub ExpressionRefresh(ByVal unitIdent As String, ByVal stageType As Integer, ByVal robotType As Integer)
        Dim reference As Integer

        If CInt(Me.UnitDataN("referenceSetting")) = 1 Then
            reference = CInt(Me.UnitDataN("reference")) '基準ユニットNo.
        End If

        '******************************************************
        '　　【データ表示】
        '　　移動量制限
        '******************************************************
        If unitIdent = STAGEDATA_NAME Then
            'ステージの場合
            Select Case stageType
                ' STAGE_XY and STAGE_XORY share the lmtXY limits and the ...2 standard, measure
                ' and offset expression controls. Only the current-position expressions are split
                ' between two control pairs.
                Case STAGE_XY, STAGE_XORY
                    'X,Y　または　Y(X)
                    lmtXYMoveX.UppValue = Me.UnitDataN("refUpperMoveX")        'movex up
                    ' Limits come from UnitDataN and expressions from UnitDataS. Each limit
                    ' control gets an upper and a lower bound from its own refUpper and refLower
                    ' key.
                    lmtXYMoveX.LowValue = Me.UnitDataN("refLowerMoveX")        'movex low
                    lmtXYMoveY.UppValue = Me.UnitDataN("refUpperMoveY")        'movey up
                    lmtXYMoveY.LowValue = Me.UnitDataN("refLowerMoveY")         'movey low
                    ' The split uses the literal 0, not a named constant. stageType 0 sends the
                    ' current positions to calCurrentAxisX2/Y2, and any other type in this case
                    ' sends them to X9/Y9.
                    If stageType = 0 Then
                        calCurrentAxisX2.CalculateStr = Me.UnitDataS("currentPosX")  '現在位置
                        calCurrentAxisY2.CalculateStr = Me.UnitDataS("currentPosY")  '現在位置
                    Else
                        calCurrentAxisX9.CalculateStr = Me.UnitDataS("currentPosX")  '現在位置
                        calCurrentAxisY9.CalculateStr = Me.UnitDataS("currentPosY")  '現在位置
                    End If
                    calStandardPosX2.CalculateStr = Me.UnitDataS("expStdX")    '基準位置
                    calStandardPosY2.CalculateStr = Me.UnitDataS("expStdY")   '基準位置
                    calMeasurePosX2.CalculateStr = Me.UnitDataS("expMeasX")         '測定位置
                    calMeasurePosY2.CalculateStr = Me.UnitDataS("expMeasY")         '測定位置
                    calOffsetStdX2.CalculateStr = Me.UnitDataS("expOffsetStdX")    'オフセット(基準)
                    calOffsetStdY2.CalculateStr = Me.UnitDataS("expOffsetStdY")    'オフセット(基準)
                    calOffsetMeasX2.CalculateStr = Me.UnitDataS("expOffsetMeasX")   'オフセット(計測)
                    calOffsetMeasY2.CalculateStr = Me.UnitDataS("expOffsetMeasY")   'オフセット(計測)
                ' The four theta-capable stage types share this branch. thetaType chooses whether
                ' the XYT or the XYL limit set gets bounds, while the unsuffixed expression
                ' controls below are filled whatever the thetaType is.
                Case STAGE_XYT, STAGE_TXY, STAGE_XT, STAGE_TX
                    '　X,Y,T      X,Y,L  または　X,L,X,L  /  X,L,Y,L    T,X,Y,L    T,X,L  /  T,Y,L
                    Select Case CInt(Me.UnitDataN("thetaType"))
                        ' thetaType 0 fills the X, Y and theta limits from the MoveTheta keys. 1
                        ' fills the X, Y and linear limits from the MoveLinearTheta keys. Other
                        ' values set no limits, but the expressions are still written.
                        Case 0
                            'X,Y,T  T,X,Y
                            lmtXYTMoveX.UppValue = Me.UnitDataN("refUpperMoveX")        'movex up
                            lmtXYTMoveX.LowValue = Me.UnitDataN("refLowerMoveX")        'movex low
                            lmtXYTMoveY.UppValue = Me.UnitDataN("refUpperMoveY")        'movey up
                            lmtXYTMoveY.LowValue = Me.UnitDataN("refLowerMoveY")        'movey low
                            lmtXYTMoveT.UppValue = Me.UnitDataN("refUpperMoveTheta")    'moveθ up
                            lmtXYTMoveT.LowValue = Me.UnitDataN("refLowerMoveTheta")    'moveθ down
                        Case 1
                            'X,Y,L  X,L,Y  L,X,Y
                            lmtXYLMoveX.UppValue = Me.UnitDataN("refUpperMoveX")        'movex up
                            lmtXYLMoveX.LowValue = Me.UnitDataN("refLowerMoveX")        'movex low
                            lmtXYLMoveY.UppValue = Me.UnitDataN("refUpperMoveY")        'movey up
                            lmtXYLMoveY.LowValue = Me.UnitDataN("refLowerMoveY")        'movey low
                            lmtXYLMoveL.UppValue = Me.UnitDataN("refUpperMoveLinearTheta")  'linear up
                            lmtXYLMoveL.LowValue = Me.UnitDataN("refLowerMoveLinearTheta")                'linear low
                    End Select

                    ' This split also uses literal numbers. stageType 1 or 2 sends current
                    ' positions to the ...1 controls, and the other two types in this case send
                    ' them to the ...8 controls.
                    If stageType = 1 Or stageType = 2 Then
                        calCurrentAxisX1.CalculateStr = Me.UnitDataS("currentPosX")  '現在位置
                        calCurrentAxisY1.CalculateStr = Me.UnitDataS("currentPosY")  '現在位置
                    Else
                        calCurrentAxisX8.CalculateStr = Me.UnitDataS("currentPosX")  '現在位置
                        calCurrentAxisY8.CalculateStr = Me.UnitDataS("currentPosY")  '現在位置
                    End If

                    ' STAGE_UVW, STAGE_UVWR, ROBOT_XYZR and the fallback branch fill these same
                    ' unsuffixed standard, measure and offset controls, so they hold whatever the
                    ' most recent refresh wrote.
                    calStandardPosX.CalculateStr = Me.UnitDataS("expStdX")    '基準位置
                    calStandardPosY.CalculateStr = Me.UnitDataS("expStdY")   '基準位置
                    calMeasurePosX.CalculateStr = Me.UnitDataS("expMeasX")         '測定位置
                    calMeasurePosY.CalculateStr = Me.UnitDataS("expMeasY")         '測定位置
                    calOffsetStdX.CalculateStr = Me.UnitDataS("expOffsetStdX")    'オフセット(基準)
                    calOffsetStdY.CalculateStr = Me.UnitDataS("expOffsetStdY")    'オフセット(基準)
                    calOffsetMeasX.CalculateStr = Me.UnitDataS("expOffsetMeasX")   'オフセット(計測)
                    calOffsetMeasY.CalculateStr = Me.UnitDataS("expOffsetMeasY")   'オフセット(計測)

                Case STAGE_UVW
                    'U,V,W
                    lmtUVWMoveU.UppValue = Me.UnitDataN("refUpperMoveU")
                    ' UVW limits come from per-axis U, V and W keys instead of X and Y. The X/Y
                    ' expression controls are still the ones shared with the theta stages.
                    lmtUVWMoveU.LowValue = Me.UnitDataN("refLowerMoveU")
                    lmtUVWMoveV.UppValue = Me.UnitDataN("refUpperMoveV")
                    lmtUVWMoveV.LowValue = Me.UnitDataN("refLowerMoveV")
                    lmtUVWMoveW.UppValue = Me.UnitDataN("refUpperMoveW")
                    lmtUVWMoveW.LowValue = Me.UnitDataN("refLowerMoveW")

                    ' UVW current positions go to the ...2 U, V and W controls. UVWR uses the ...1
                    ' ones.
                    calCurrentAxisU2.CalculateStr = Me.UnitDataS("currentPosU")  '現在位置
                    calCurrentAxisV2.CalculateStr = Me.UnitDataS("currentPosV")  '現在位置
                    calCurrentAxisW2.CalculateStr = Me.UnitDataS("currentPosW")  '現在位置

                    calStandardPosX.CalculateStr = Me.UnitDataS("expStdX")    '基準位置
                    calStandardPosY.CalculateStr = Me.UnitDataS("expStdY")   '基準位置
                    calMeasurePosX.CalculateStr = Me.UnitDataS("expMeasX")         '測定位置
                    calMeasurePosY.CalculateStr = Me.UnitDataS("expMeasY")         '測定位置
                    calOffsetStdX.CalculateStr = Me.UnitDataS("expOffsetStdX")    'オフセット(基準)
                    calOffsetStdY.CalculateStr = Me.UnitDataS("expOffsetStdY")    'オフセット(基準)
                    calOffsetMeasX.CalculateStr = Me.UnitDataS("expOffsetMeasX")   'オフセット(計測)
                    calOffsetMeasY.CalculateStr = Me.UnitDataS("expOffsetMeasY")   'オフセット(計測)
                Case STAGE_UVWR

                    'U,V,W,R
                    lmtUVWRMoveU.UppValue = Me.UnitDataN("refUpperMoveU")
                    ' UVWR adds the R limit pair from refUpperMoveR and refLowerMoveR. No
                    ' current-position expression is written for R.
                    lmtUVWRMoveU.LowValue = Me.UnitDataN("refLowerMoveU")
                    lmtUVWRMoveV.UppValue = Me.UnitDataN("refUpperMoveV")
                    lmtUVWRMoveV.LowValue = Me.UnitDataN("refLowerMoveV")
                    lmtUVWRMoveW.UppValue = Me.UnitDataN("refUpperMoveW")
                    lmtUVWRMoveW.LowValue = Me.UnitDataN("refLowerMoveW")
                    lmtUVWRMoveR.UppValue = Me.UnitDataN("refUpperMoveR")
                    lmtUVWRMoveR.LowValue = Me.UnitDataN("refLowerMoveR")

                    calCurrentAxisU1.CalculateStr = Me.UnitDataS("currentPosU")  '現在位置
                    calCurrentAxisV1.CalculateStr = Me.UnitDataS("currentPosV")  '現在位置
                    calCurrentAxisW1.CalculateStr = Me.UnitDataS("currentPosW")  '現在位置

                    calStandardPosX.CalculateStr = Me.UnitDataS("expStdX")    '基準位置
                    calStandardPosY.CalculateStr = Me.UnitDataS("expStdY")   '基準位置
                    calMeasurePosX.CalculateStr = Me.UnitDataS("expMeasX")         '測定位置
                    calMeasurePosY.CalculateStr = Me.UnitDataS("expMeasY")         '測定位置
                    calOffsetStdX.CalculateStr = Me.UnitDataS("expOffsetStdX")    'オフセット(基準)
                    calOffsetStdY.CalculateStr = Me.UnitDataS("expOffsetStdY")    'オフセット(基準)
                    calOffsetMeasX.CalculateStr = Me.UnitDataS("expOffsetMeasX")   'オフセット(計測)
                    calOffsetMeasY.CalculateStr = Me.UnitDataS("expOffsetMeasY")   'オフセット(計測)
                ' An unrecognized stage type writes no limits and no expressions.
                Case Else
            End Select
        ElseIf unitIdent = ROBOTDATA_NAME Then       'ロボットの場合
            Select Case robotType
                Case ROBOT_XYZ
                    'X,Y
                    lmtXYMoveX.UppValue = Me.UnitDataN("refUpperMoveX")        'movex up
                    ' ROBOT_XYZ reuses the stage XY controls: the lmtXYMove limits and the ...2
                    ' expression controls. It always writes current position into the ...2 pair,
                    ' with no split like the one in the stage XY branch.
                    lmtXYMoveX.LowValue = Me.UnitDataN("refLowerMoveX")        'movex low
                    lmtXYMoveY.UppValue = Me.UnitDataN("refUpperMoveY")        'movey up
                    lmtXYMoveY.LowValue = Me.UnitDataN("refLowerMoveY")         'movey low

                    calCurrentAxisX2.CalculateStr = Me.UnitDataS("currentPosX")  '現在位置
                    calCurrentAxisY2.CalculateStr = Me.UnitDataS("currentPosY")  '現在位置
                    calStandardPosX2.CalculateStr = Me.UnitDataS("expStdX")    '基準位置
                    calStandardPosY2.CalculateStr = Me.UnitDataS("expStdY")   '基準位置
                    calMeasurePosX2.CalculateStr = Me.UnitDataS("expMeasX")         '測定位置
                    calMeasurePosY2.CalculateStr = Me.UnitDataS("expMeasY")         '測定位置
                    calOffsetStdX2.CalculateStr = Me.UnitDataS("expOffsetStdX")    'オフセット(基準)
                    calOffsetStdY2.CalculateStr = Me.UnitDataS("expOffsetStdY")    'オフセット(基準)
                    calOffsetMeasX2.CalculateStr = Me.UnitDataS("expOffsetMeasX")   'オフセット(計測)
                    calOffsetMeasY2.CalculateStr = Me.UnitDataS("expOffsetMeasY")   'オフセット(計測)
                Case ROBOT_XYZR

                    'X,Y,T
                    lmtXYTMoveX.UppValue = Me.UnitDataN("refUpperMoveX")        'movex up
                    ' ROBOT_XYZR reuses the XYT theta-stage controls, including the theta limits
                    ' and the ...1 current-position pair.
                    lmtXYTMoveX.LowValue = Me.UnitDataN("refLowerMoveX")        'movex low
                    lmtXYTMoveY.UppValue = Me.UnitDataN("refUpperMoveY")        'movey up
                    lmtXYTMoveY.LowValue = Me.UnitDataN("refLowerMoveY")        'movey low
                    lmtXYTMoveT.UppValue = Me.UnitDataN("refUpperMoveTheta")    'moveθ up
                    lmtXYTMoveT.LowValue = Me.UnitDataN("refLowerMoveTheta")    'moveθ down

                    calCurrentAxisX1.CalculateStr = Me.UnitDataS("currentPosX")  '現在位置
                    calCurrentAxisY1.CalculateStr = Me.UnitDataS("currentPosY")  '現在位置
                    calStandardPosX.CalculateStr = Me.UnitDataS("expStdX")    '基準位置
                    calStandardPosY.CalculateStr = Me.UnitDataS("expStdY")   '基準位置
                    calMeasurePosX.CalculateStr = Me.UnitDataS("expMeasX")         '測定位置
                    calMeasurePosY.CalculateStr = Me.UnitDataS("expMeasY")         '測定位置
                    calOffsetStdX.CalculateStr = Me.UnitDataS("expOffsetStdX")    'オフセット(基準)
                    calOffsetStdY.CalculateStr = Me.UnitDataS("expOffsetStdY")    'オフセット(基準)
                    calOffsetMeasX.CalculateStr = Me.UnitDataS("expOffsetMeasX")   'オフセット(計測)
                    calOffsetMeasY.CalculateStr = Me.UnitDataS("expOffsetMeasY")   'オフセット(計測)
                Case Else
            End Select
        Else
            ' When the identifier matches neither name, the XYT limits and the shared expression
            ' controls are still filled from unit data. No current-position expression is written.
            lmtXYTMoveX.UppValue = Me.UnitDataN("refUpperMoveX")        'movex up
            lmtXYTMoveX.LowValue = Me.UnitDataN("refLowerMoveX")        'movex low
            lmtXYTMoveY.UppValue = Me.UnitDataN("refUpperMoveY")        'movey up
            lmtXYTMoveY.LowValue = Me.UnitDataN("refLowerMoveY")        'movey low
            lmtXYTMoveT.UppValue = Me.UnitDataN("refUpperMoveTheta")    'moveθ up
            lmtXYTMoveT.LowValue = Me.UnitDataN("refLowerMoveTheta")    'moveθ down

            calStandardPosX.CalculateStr = Me.UnitDataS("expStdX")    '基準位置
            calStandardPosY.CalculateStr = Me.UnitDataS("expStdY")   '基準位置
            calMeasurePosX.CalculateStr = Me.UnitDataS("expMeasX")         '測定位置
            calMeasurePosY.CalculateStr = Me.UnitDataS("expMeasY")         '測定位置
            calOffsetStdX.CalculateStr = Me.UnitDataS("expOffsetStdX")    'オフセット(基準)
            calOffsetStdY.CalculateStr = Me.UnitDataS("expOffsetStdY")    'オフセット(基準)
            calOffsetMeasX.CalculateStr = Me.UnitDataS("expOffsetMeasX")   'オフセット(計測)
            calOffsetMeasY.CalculateStr = Me.UnitDataS("expOffsetMeasY")   'オフセット(計測)
        End If
        '******************************************************

    End Sub

    ''' <summary>
    ''' CheckStateChanged fires whenever the check state changes, whether the user clicks the box or
    ''' code sets its state. Every such change is passed to RefCtrlJudge.
    ''' </summary>
    Private Sub chkReferenceSetting_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkReferenceSetting.CheckStateChanged
        '******************************************************
        'チェックボックス操作
        '******************************************************
        RefCtrlJudge()
    End Sub

End Class
