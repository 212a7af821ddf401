Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenu1 = New System.Windows.Forms.TabPage
        Me.grpDataXorY = New FZ_CustomControl.GroupPanel
        Me.lblXorYCoordinate = New FZ_CustomControl.LabelEx
        Me.lblXorYCoordinateValue = New FZ_CustomControl.LabelEx
        Me.lblMoveAxis9 = New FZ_CustomControl.LabelEx
        Me.lblMoveXorY = New FZ_CustomControl.LabelEx
        Me.lblStageType9 = New FZ_CustomControl.LabelEx
        Me.lblStageXorY = New FZ_CustomControl.LabelEx
        Me.grpDataXT = New FZ_CustomControl.GroupPanel
        Me.lblXthCoordinate = New FZ_CustomControl.LabelEx
        Me.lblXthCoordinateValue = New FZ_CustomControl.LabelEx
        Me.lblMoveAxis8 = New FZ_CustomControl.LabelEx
        Me.lblMoveXT = New FZ_CustomControl.LabelEx
        Me.lblCamMoveXT = New FZ_CustomControl.LabelEx
        Me.lblMoveAxisXT = New FZ_CustomControl.LabelEx
        Me.lblThetaTypeXT = New FZ_CustomControl.LabelEx
        Me.lblThetaKindXT = New FZ_CustomControl.LabelEx
        Me.lblStageType8 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal8 = New FZ_CustomControl.LabelEx
        Me.lblStageXT = New FZ_CustomControl.LabelEx
        Me.lblRotXT = New FZ_CustomControl.LabelEx
        Me.grpDataXYL = New FZ_CustomControl.GroupPanel
        Me.lblCamMoveXYL = New FZ_CustomControl.LabelEx
        Me.lblMoveAxisXYL = New FZ_CustomControl.LabelEx
        Me.lblThetaTypeXYL = New FZ_CustomControl.LabelEx
        Me.lblThetaKindXYL = New FZ_CustomControl.LabelEx
        Me.grpParam1 = New FZ_CustomControl.GroupPanel
        Me.lblCenterPosDist = New FZ_CustomControl.LabelEx
        Me.lblDist = New FZ_CustomControl.LabelEx
        Me.lblStageType3 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal3 = New FZ_CustomControl.LabelEx
        Me.lblStageXYL = New FZ_CustomControl.LabelEx
        Me.lblRotXYL = New FZ_CustomControl.LabelEx
        Me.grpDataXYT = New FZ_CustomControl.GroupPanel
        Me.lblCamMoveXYT = New FZ_CustomControl.LabelEx
        Me.lblMoveAxisXYT = New FZ_CustomControl.LabelEx
        Me.lblThetaTypeXYT = New FZ_CustomControl.LabelEx
        Me.lblThetaKindXYT = New FZ_CustomControl.LabelEx
        Me.lblStageType2 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal2 = New FZ_CustomControl.LabelEx
        Me.lblStageXYT = New FZ_CustomControl.LabelEx
        Me.lblRotXYT = New FZ_CustomControl.LabelEx
        Me.grpMachineSetting = New FZ_CustomControl.GroupPanel
        Me.cmbSceneNo = New FZ_CustomControl.ComboBoxEx
        Me.cmbUnitNo = New FZ_CustomControl.ComboBoxEx
        Me.lblUnitNo = New FZ_CustomControl.LabelEx
        Me.lblSceneNo = New FZ_CustomControl.LabelEx
        Me.grpDataXYZR = New FZ_CustomControl.GroupPanel
        Me.lblCamMoveXYZR = New FZ_CustomControl.LabelEx
        Me.lblMoveAxisXYZR = New FZ_CustomControl.LabelEx
        Me.lblRobotType2 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal6 = New FZ_CustomControl.LabelEx
        Me.lblRobotXYZR = New FZ_CustomControl.LabelEx
        Me.lblRotXYZR = New FZ_CustomControl.LabelEx
        Me.grpParam2 = New FZ_CustomControl.GroupPanel
        Me.lblRobotCtrlSetting = New FZ_CustomControl.LabelEx
        Me.lblRobotCtrl = New FZ_CustomControl.LabelEx
        Me.grpDataXYZ = New FZ_CustomControl.GroupPanel
        Me.lblRobotType1 = New FZ_CustomControl.LabelEx
        Me.lblRobotXYZ = New FZ_CustomControl.LabelEx
        Me.grpDataXY = New FZ_CustomControl.GroupPanel
        Me.lblStageType1 = New FZ_CustomControl.LabelEx
        Me.lblStageXY = New FZ_CustomControl.LabelEx
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.grpDataXL = New FZ_CustomControl.GroupPanel
        Me.lblXLCoordinate = New FZ_CustomControl.LabelEx
        Me.lblXLCoordinateValue = New FZ_CustomControl.LabelEx
        Me.lblMoveAxis7 = New FZ_CustomControl.LabelEx
        Me.lblMoveValXL = New FZ_CustomControl.LabelEx
        Me.lblCamMoveXL = New FZ_CustomControl.LabelEx
        Me.lblMoveAxisXL = New FZ_CustomControl.LabelEx
        Me.lblThetaTypeXL = New FZ_CustomControl.LabelEx
        Me.lblThetaKindXL = New FZ_CustomControl.LabelEx
        Me.grpParam7 = New FZ_CustomControl.GroupPanel
        Me.lblCenterPosDist7 = New FZ_CustomControl.LabelEx
        Me.lblDist7 = New FZ_CustomControl.LabelEx
        Me.lblStageType7 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal7 = New FZ_CustomControl.LabelEx
        Me.lblStageXL = New FZ_CustomControl.LabelEx
        Me.lblRotXL = New FZ_CustomControl.LabelEx
        Me.grpDataUVW = New FZ_CustomControl.GroupPanel
        Me.lblSliderTypeUvw = New FZ_CustomControl.LabelEx
        Me.lblStageType4 = New FZ_CustomControl.LabelEx
        Me.lblSliderYesOrNoUvw = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal4 = New FZ_CustomControl.LabelEx
        Me.lblStageUVW = New FZ_CustomControl.LabelEx
        Me.lblRotUVW = New FZ_CustomControl.LabelEx
        Me.grpAxisKind1 = New FZ_CustomControl.GroupPanel
        Me.lblAxisV1 = New FZ_CustomControl.LabelEx
        Me.lblAxisW1 = New FZ_CustomControl.LabelEx
        Me.lblAxisU1 = New FZ_CustomControl.LabelEx
        Me.lblAxisKindW1 = New FZ_CustomControl.LabelEx
        Me.lblAxisKindU1 = New FZ_CustomControl.LabelEx
        Me.lblAxisKindV1 = New FZ_CustomControl.LabelEx
        Me.grpAxisSetting1 = New FZ_CustomControl.GroupPanel
        Me.lblTH3_1 = New FZ_CustomControl.LabelEx
        Me.lblTH2_1 = New FZ_CustomControl.LabelEx
        Me.lblR3_1 = New FZ_CustomControl.LabelEx
        Me.lblR2_1 = New FZ_CustomControl.LabelEx
        Me.lblTH1_1 = New FZ_CustomControl.LabelEx
        Me.lblR1_1 = New FZ_CustomControl.LabelEx
        Me.lblTH1Value1 = New FZ_CustomControl.LabelEx
        Me.lblTH2Value1 = New FZ_CustomControl.LabelEx
        Me.lblTH3Value1 = New FZ_CustomControl.LabelEx
        Me.lblR1Value1 = New FZ_CustomControl.LabelEx
        Me.lblR2Value1 = New FZ_CustomControl.LabelEx
        Me.lblR3Value1 = New FZ_CustomControl.LabelEx
        Me.grpCoordSetting1 = New FZ_CustomControl.GroupPanel
        Me.lblUYValue1 = New FZ_CustomControl.LabelEx
        Me.lblVYValue1 = New FZ_CustomControl.LabelEx
        Me.lblWYValue1 = New FZ_CustomControl.LabelEx
        Me.lblCenterYValue1 = New FZ_CustomControl.LabelEx
        Me.lblRotCenterY1 = New FZ_CustomControl.LabelEx
        Me.lblWY1 = New FZ_CustomControl.LabelEx
        Me.lblRotCenterX1 = New FZ_CustomControl.LabelEx
        Me.lblVY1 = New FZ_CustomControl.LabelEx
        Me.lblWX1 = New FZ_CustomControl.LabelEx
        Me.lblVX1 = New FZ_CustomControl.LabelEx
        Me.lblUY1 = New FZ_CustomControl.LabelEx
        Me.lblUX1 = New FZ_CustomControl.LabelEx
        Me.lblUXValue1 = New FZ_CustomControl.LabelEx
        Me.lblVXValue1 = New FZ_CustomControl.LabelEx
        Me.lblWXValue1 = New FZ_CustomControl.LabelEx
        Me.lblCenterXValue1 = New FZ_CustomControl.LabelEx
        Me.grpDataUVWR = New FZ_CustomControl.GroupPanel
        Me.lblSliderTypeUvwr = New FZ_CustomControl.LabelEx
        Me.lblSliderYesOrNoUvwr = New FZ_CustomControl.LabelEx
        Me.lblStageType5 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal5 = New FZ_CustomControl.LabelEx
        Me.lblStageUVWR = New FZ_CustomControl.LabelEx
        Me.lblRotUVWR = New FZ_CustomControl.LabelEx
        Me.grpAxisKind2 = New FZ_CustomControl.GroupPanel
        Me.lblAxisR2 = New FZ_CustomControl.LabelEx
        Me.lblAxisV2 = New FZ_CustomControl.LabelEx
        Me.lblAxisW2 = New FZ_CustomControl.LabelEx
        Me.lblAxisU2 = New FZ_CustomControl.LabelEx
        Me.lblAxisKindW2 = New FZ_CustomControl.LabelEx
        Me.lblAxisKindR2 = New FZ_CustomControl.LabelEx
        Me.lblAxisKindU2 = New FZ_CustomControl.LabelEx
        Me.lblAxisKindV2 = New FZ_CustomControl.LabelEx
        Me.grpAxisSetting2 = New FZ_CustomControl.GroupPanel
        Me.lblTH4_2 = New FZ_CustomControl.LabelEx
        Me.lblTH3_2 = New FZ_CustomControl.LabelEx
        Me.lblR4_2 = New FZ_CustomControl.LabelEx
        Me.lblTH2_2 = New FZ_CustomControl.LabelEx
        Me.lblR3_2 = New FZ_CustomControl.LabelEx
        Me.lblR2_2 = New FZ_CustomControl.LabelEx
        Me.lblTH1_2 = New FZ_CustomControl.LabelEx
        Me.lblR1_2 = New FZ_CustomControl.LabelEx
        Me.lblTH1Value2 = New FZ_CustomControl.LabelEx
        Me.lblTH2Value2 = New FZ_CustomControl.LabelEx
        Me.lblTH3Value2 = New FZ_CustomControl.LabelEx
        Me.lblTH4Value2 = New FZ_CustomControl.LabelEx
        Me.lblR1Value2 = New FZ_CustomControl.LabelEx
        Me.lblR2Value2 = New FZ_CustomControl.LabelEx
        Me.lblR3Value2 = New FZ_CustomControl.LabelEx
        Me.lblR4Value2 = New FZ_CustomControl.LabelEx
        Me.grpCoordSetting2 = New FZ_CustomControl.GroupPanel
        Me.lblUYValue2 = New FZ_CustomControl.LabelEx
        Me.lblVYValue2 = New FZ_CustomControl.LabelEx
        Me.lblWYValue2 = New FZ_CustomControl.LabelEx
        Me.lblCenterYValue2 = New FZ_CustomControl.LabelEx
        Me.lblRYValue2 = New FZ_CustomControl.LabelEx
        Me.lblRotCenterY2 = New FZ_CustomControl.LabelEx
        Me.lblRY2 = New FZ_CustomControl.LabelEx
        Me.lblWY2 = New FZ_CustomControl.LabelEx
        Me.lblRotCenterX2 = New FZ_CustomControl.LabelEx
        Me.lblRX2 = New FZ_CustomControl.LabelEx
        Me.lblVY2 = New FZ_CustomControl.LabelEx
        Me.lblWX2 = New FZ_CustomControl.LabelEx
        Me.lblVX2 = New FZ_CustomControl.LabelEx
        Me.lblUY2 = New FZ_CustomControl.LabelEx
        Me.lblUX2 = New FZ_CustomControl.LabelEx
        Me.lblUXValue2 = New FZ_CustomControl.LabelEx
        Me.lblVXValue2 = New FZ_CustomControl.LabelEx
        Me.lblWXValue2 = New FZ_CustomControl.LabelEx
        Me.lblCenterXValue2 = New FZ_CustomControl.LabelEx
        Me.lblRXValue2 = New FZ_CustomControl.LabelEx
        Me.tabMenu2 = New System.Windows.Forms.TabPage
        Me.grpCurrentSettingXorY = New FZ_CustomControl.GroupPanel
        Me.lblCurrentAxisY9 = New FZ_CustomControl.LabelEx
        Me.lblCurrentAxisX9 = New FZ_CustomControl.LabelEx
        Me.calCurrentAxisY9 = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisX9 = New FZ_CustomControl.CalculationBox
        Me.grpCurrentSettingXT = New FZ_CustomControl.GroupPanel
        Me.lblcalCurrentAxisThetaXT8 = New FZ_CustomControl.LabelEx
        Me.lblCurrentAxisY8 = New FZ_CustomControl.LabelEx
        Me.lblCurrentAxisX8 = New FZ_CustomControl.LabelEx
        Me.calCurrentAxisTheta8 = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisY8 = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisX8 = New FZ_CustomControl.CalculationBox
        Me.grpMeasOffsetSetting = New FZ_CustomControl.GroupPanel
        Me.calInitialMeasAngle = New FZ_CustomControl.CalculationBox
        Me.lblInitialMeasAngle = New FZ_CustomControl.LabelEx
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.LabelEx2 = New FZ_CustomControl.LabelEx
        Me.LabelEx3 = New FZ_CustomControl.LabelEx
        Me.calOffsetMeasTheta = New FZ_CustomControl.CalculationBox
        Me.calOffsetMeasY = New FZ_CustomControl.CalculationBox
        Me.calOffsetMeasX = New FZ_CustomControl.CalculationBox
        Me.grpStdOffsetSetting = New FZ_CustomControl.GroupPanel
        Me.calInitialStdAngle = New FZ_CustomControl.CalculationBox
        Me.lblInitialStdAngle = New FZ_CustomControl.LabelEx
        Me.lblOffsetAngle = New FZ_CustomControl.LabelEx
        Me.lblOffsetY = New FZ_CustomControl.LabelEx
        Me.lblOffsetX = New FZ_CustomControl.LabelEx
        Me.calOffsetStdTheta = New FZ_CustomControl.CalculationBox
        Me.calOffsetStdY = New FZ_CustomControl.CalculationBox
        Me.calOffsetStdX = New FZ_CustomControl.CalculationBox
        Me.grpCurrentSettingXY = New FZ_CustomControl.GroupPanel
        Me.LabelEx23 = New FZ_CustomControl.LabelEx
        Me.LabelEx27 = New FZ_CustomControl.LabelEx
        Me.calCurrentAxisY2 = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisX2 = New FZ_CustomControl.CalculationBox
        Me.grpCurrentSettingXYT = New FZ_CustomControl.GroupPanel
        Me.LabelEx31 = New FZ_CustomControl.LabelEx
        Me.LabelEx35 = New FZ_CustomControl.LabelEx
        Me.LabelEx39 = New FZ_CustomControl.LabelEx
        Me.calCurrentAxisTheta = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisY1 = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisX1 = New FZ_CustomControl.CalculationBox
        Me.grpCurrentSettingUVW = New FZ_CustomControl.GroupPanel
        Me.LabelEx16 = New FZ_CustomControl.LabelEx
        Me.LabelEx19 = New FZ_CustomControl.LabelEx
        Me.LabelEx20 = New FZ_CustomControl.LabelEx
        Me.calCurrentAxisW2 = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisV2 = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisU2 = New FZ_CustomControl.CalculationBox
        Me.grpCurrentSettingUVWR = New FZ_CustomControl.GroupPanel
        Me.LabelEx4 = New FZ_CustomControl.LabelEx
        Me.calCurrentAxisR = New FZ_CustomControl.CalculationBox
        Me.lblAxisT = New FZ_CustomControl.LabelEx
        Me.lblAxisY = New FZ_CustomControl.LabelEx
        Me.LabelEx6 = New FZ_CustomControl.LabelEx
        Me.calCurrentAxisW1 = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisV1 = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisU1 = New FZ_CustomControl.CalculationBox
        Me.grpMeasOffsetSettingXY = New FZ_CustomControl.GroupPanel
        Me.lblOffsetMeasY = New FZ_CustomControl.LabelEx
        Me.lblOffsetMeasX = New FZ_CustomControl.LabelEx
        Me.calOffsetMeasY2 = New FZ_CustomControl.CalculationBox
        Me.calOffsetMeasX2 = New FZ_CustomControl.CalculationBox
        Me.grpStdOffsetSettingXY = New FZ_CustomControl.GroupPanel
        Me.lblOffsetY2 = New FZ_CustomControl.LabelEx
        Me.lblOffsetX2 = New FZ_CustomControl.LabelEx
        Me.calOffsetStdY2 = New FZ_CustomControl.CalculationBox
        Me.calOffsetStdX2 = New FZ_CustomControl.CalculationBox
        Me.grpStdSettingXY = New FZ_CustomControl.GroupPanel
        Me.calStandardPosY2 = New FZ_CustomControl.CalculationBox
        Me.calStandardPosX2 = New FZ_CustomControl.CalculationBox
        Me.lblStandardY2 = New FZ_CustomControl.LabelEx
        Me.lblStandardX2 = New FZ_CustomControl.LabelEx
        Me.grpMeasSettingXY = New FZ_CustomControl.GroupPanel
        Me.calMeasurePosY2 = New FZ_CustomControl.CalculationBox
        Me.calMeasurePosX2 = New FZ_CustomControl.CalculationBox
        Me.lblMeasureY2 = New FZ_CustomControl.LabelEx
        Me.lblMeasureX2 = New FZ_CustomControl.LabelEx
        Me.grpStdSetting = New FZ_CustomControl.GroupPanel
        Me.calStandardTheta = New FZ_CustomControl.CalculationBox
        Me.calStandardPosY = New FZ_CustomControl.CalculationBox
        Me.calStandardPosX = New FZ_CustomControl.CalculationBox
        Me.lblStandardAngle = New FZ_CustomControl.LabelEx
        Me.lblStandardY = New FZ_CustomControl.LabelEx
        Me.lblStandardX = New FZ_CustomControl.LabelEx
        Me.grpMeasSetting = New FZ_CustomControl.GroupPanel
        Me.calMeasureTheta = New FZ_CustomControl.CalculationBox
        Me.calMeasurePosY = New FZ_CustomControl.CalculationBox
        Me.calMeasurePosX = New FZ_CustomControl.CalculationBox
        Me.lblMeasureAngle = New FZ_CustomControl.LabelEx
        Me.lblMeasureY = New FZ_CustomControl.LabelEx
        Me.lblMeasureX = New FZ_CustomControl.LabelEx
        Me.tabJudge = New System.Windows.Forms.TabPage
        Me.grpJudgeXY = New FZ_CustomControl.GroupPanel
        Me.lmtXYMoveY = New FZ_CustomControl.LimitBox
        Me.lmtXYMoveX = New FZ_CustomControl.LimitBox
        Me.lblMovingY2 = New FZ_CustomControl.LabelEx
        Me.lblMovingX2 = New FZ_CustomControl.LabelEx
        Me.LabelEx50 = New FZ_CustomControl.LabelEx
        Me.LabelEx51 = New FZ_CustomControl.LabelEx
        Me.chkReferenceSetting = New FZ_CustomControl.CheckBoxEx
        Me.grpJudgeXYL = New FZ_CustomControl.GroupPanel
        Me.lmtXYLMoveL = New FZ_CustomControl.LimitBox
        Me.lmtXYLMoveY = New FZ_CustomControl.LimitBox
        Me.lmtXYLMoveX = New FZ_CustomControl.LimitBox
        Me.lblMoveLinearTheta = New FZ_CustomControl.LabelEx
        Me.lblMovingY1 = New FZ_CustomControl.LabelEx
        Me.lblMovingX1 = New FZ_CustomControl.LabelEx
        Me.LabelEx13 = New FZ_CustomControl.LabelEx
        Me.LabelEx14 = New FZ_CustomControl.LabelEx
        Me.LabelEx15 = New FZ_CustomControl.LabelEx
        Me.grpJudgeXYT = New FZ_CustomControl.GroupPanel
        Me.lmtXYTMoveT = New FZ_CustomControl.LimitBox
        Me.lmtXYTMoveY = New FZ_CustomControl.LimitBox
        Me.lmtXYTMoveX = New FZ_CustomControl.LimitBox
        Me.lblMoveTheta = New FZ_CustomControl.LabelEx
        Me.lblMovingY3 = New FZ_CustomControl.LabelEx
        Me.lblMovingX3 = New FZ_CustomControl.LabelEx
        Me.LabelEx25 = New FZ_CustomControl.LabelEx
        Me.LabelEx26 = New FZ_CustomControl.LabelEx
        Me.LabelEx32 = New FZ_CustomControl.LabelEx
        Me.grpJudgeUVW = New FZ_CustomControl.GroupPanel
        Me.lmtUVWMoveW = New FZ_CustomControl.LimitBox
        Me.lmtUVWMoveV = New FZ_CustomControl.LimitBox
        Me.lmtUVWMoveU = New FZ_CustomControl.LimitBox
        Me.lblMovingW2 = New FZ_CustomControl.LabelEx
        Me.lblMovingV2 = New FZ_CustomControl.LabelEx
        Me.lblMovingU2 = New FZ_CustomControl.LabelEx
        Me.LabelEx41 = New FZ_CustomControl.LabelEx
        Me.LabelEx46 = New FZ_CustomControl.LabelEx
        Me.LabelEx47 = New FZ_CustomControl.LabelEx
        Me.grpJudgeUVWR = New FZ_CustomControl.GroupPanel
        Me.lmtUVWRMoveR = New FZ_CustomControl.LimitBox
        Me.lmtUVWRMoveW = New FZ_CustomControl.LimitBox
        Me.lmtUVWRMoveV = New FZ_CustomControl.LimitBox
        Me.lmtUVWRMoveU = New FZ_CustomControl.LimitBox
        Me.lblMovingR = New FZ_CustomControl.LabelEx
        Me.lblMovingW1 = New FZ_CustomControl.LabelEx
        Me.lblMovingV1 = New FZ_CustomControl.LabelEx
        Me.lblMovingU1 = New FZ_CustomControl.LabelEx
        Me.LabelEx56 = New FZ_CustomControl.LabelEx
        Me.LabelEx57 = New FZ_CustomControl.LabelEx
        Me.LabelEx58 = New FZ_CustomControl.LabelEx
        Me.LabelEx59 = New FZ_CustomControl.LabelEx
        Me.btnMeasure = New FZ_CustomControl.ImageButton
        Me.LabelEx60 = New FZ_CustomControl.LabelEx
        Me.tabMenu3 = New System.Windows.Forms.TabPage
        Me.grpOutPara = New FZ_CustomControl.GroupPanel
        Me.rdbAbs = New FZ_CustomControl.RadioButtonEx
        Me.rdbOpp = New FZ_CustomControl.RadioButtonEx
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel
        Me.RadioButtonEx3 = New FZ_CustomControl.RadioButtonEx
        Me.RadioButtonEx4 = New FZ_CustomControl.RadioButtonEx
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.LimitBox4 = New FZ_CustomControl.LimitBox
        Me.LimitBox5 = New FZ_CustomControl.LimitBox
        Me.LimitBox8 = New FZ_CustomControl.LimitBox
        Me.LabelEx43 = New FZ_CustomControl.LabelEx
        Me.LabelEx44 = New FZ_CustomControl.LabelEx
        Me.LabelEx45 = New FZ_CustomControl.LabelEx
        Me.LimitBox13 = New FZ_CustomControl.LimitBox
        Me.LimitBox14 = New FZ_CustomControl.LimitBox
        Me.LimitBox15 = New FZ_CustomControl.LimitBox
        Me.LabelEx36 = New FZ_CustomControl.LabelEx
        Me.LabelEx37 = New FZ_CustomControl.LabelEx
        Me.LabelEx38 = New FZ_CustomControl.LabelEx
        Me.LimitBox9 = New FZ_CustomControl.LimitBox
        Me.LimitBox10 = New FZ_CustomControl.LimitBox
        Me.LimitBox11 = New FZ_CustomControl.LimitBox
        Me.LabelEx28 = New FZ_CustomControl.LabelEx
        Me.LabelEx29 = New FZ_CustomControl.LabelEx
        Me.LabelEx30 = New FZ_CustomControl.LabelEx
        Me.LimitBox6 = New FZ_CustomControl.LimitBox
        Me.LimitBox7 = New FZ_CustomControl.LimitBox
        Me.LabelEx21 = New FZ_CustomControl.LabelEx
        Me.LabelEx22 = New FZ_CustomControl.LabelEx
        Me.LimitBox3 = New FZ_CustomControl.LimitBox
        Me.LimitBox2 = New FZ_CustomControl.LimitBox
        Me.LimitBox1 = New FZ_CustomControl.LimitBox
        Me.limJudgePositionX = New FZ_CustomControl.LimitBox
        Me.LabelEx7 = New FZ_CustomControl.LabelEx
        Me.LabelEx8 = New FZ_CustomControl.LabelEx
        Me.LabelEx9 = New FZ_CustomControl.LabelEx
        Me.LabelEx10 = New FZ_CustomControl.LabelEx
        Me.CheckBoxEx1 = New FZ_CustomControl.CheckBoxEx
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel
        Me.LimitBox12 = New FZ_CustomControl.LimitBox
        Me.LimitBox16 = New FZ_CustomControl.LimitBox
        Me.LimitBox17 = New FZ_CustomControl.LimitBox
        Me.LabelEx5 = New FZ_CustomControl.LabelEx
        Me.LabelEx11 = New FZ_CustomControl.LabelEx
        Me.LabelEx12 = New FZ_CustomControl.LabelEx
        Me.LabelEx17 = New FZ_CustomControl.LabelEx
        Me.LabelEx18 = New FZ_CustomControl.LabelEx
        Me.LabelEx24 = New FZ_CustomControl.LabelEx
        Me.GroupPanel2 = New FZ_CustomControl.GroupPanel
        Me.LimitBox18 = New FZ_CustomControl.LimitBox
        Me.LimitBox19 = New FZ_CustomControl.LimitBox
        Me.LimitBox20 = New FZ_CustomControl.LimitBox
        Me.LabelEx33 = New FZ_CustomControl.LabelEx
        Me.LabelEx34 = New FZ_CustomControl.LabelEx
        Me.LabelEx40 = New FZ_CustomControl.LabelEx
        Me.LabelEx42 = New FZ_CustomControl.LabelEx
        Me.LabelEx48 = New FZ_CustomControl.LabelEx
        Me.LabelEx49 = New FZ_CustomControl.LabelEx
        Me.GroupPanel3 = New FZ_CustomControl.GroupPanel
        Me.LimitBox21 = New FZ_CustomControl.LimitBox
        Me.LimitBox22 = New FZ_CustomControl.LimitBox
        Me.LimitBox23 = New FZ_CustomControl.LimitBox
        Me.LabelEx52 = New FZ_CustomControl.LabelEx
        Me.LabelEx53 = New FZ_CustomControl.LabelEx
        Me.LabelEx54 = New FZ_CustomControl.LabelEx
        Me.LabelEx55 = New FZ_CustomControl.LabelEx
        Me.LabelEx61 = New FZ_CustomControl.LabelEx
        Me.LabelEx62 = New FZ_CustomControl.LabelEx
        Me.GroupPanel4 = New FZ_CustomControl.GroupPanel
        Me.LimitBox24 = New FZ_CustomControl.LimitBox
        Me.LimitBox25 = New FZ_CustomControl.LimitBox
        Me.LabelEx63 = New FZ_CustomControl.LabelEx
        Me.LabelEx64 = New FZ_CustomControl.LabelEx
        Me.LabelEx65 = New FZ_CustomControl.LabelEx
        Me.LabelEx66 = New FZ_CustomControl.LabelEx
        Me.GroupPanel5 = New FZ_CustomControl.GroupPanel
        Me.LimitBox26 = New FZ_CustomControl.LimitBox
        Me.LimitBox27 = New FZ_CustomControl.LimitBox
        Me.LimitBox28 = New FZ_CustomControl.LimitBox
        Me.LimitBox29 = New FZ_CustomControl.LimitBox
        Me.LabelEx67 = New FZ_CustomControl.LabelEx
        Me.LabelEx68 = New FZ_CustomControl.LabelEx
        Me.LabelEx69 = New FZ_CustomControl.LabelEx
        Me.LabelEx70 = New FZ_CustomControl.LabelEx
        Me.LabelEx71 = New FZ_CustomControl.LabelEx
        Me.LabelEx72 = New FZ_CustomControl.LabelEx
        Me.LabelEx73 = New FZ_CustomControl.LabelEx
        Me.LabelEx74 = New FZ_CustomControl.LabelEx
        Me.ImageButton1 = New FZ_CustomControl.ImageButton
        Me.LabelEx75 = New FZ_CustomControl.LabelEx
        Me.tcNormal.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpDataXorY.SuspendLayout()
        Me.grpDataXT.SuspendLayout()
        Me.grpDataXYL.SuspendLayout()
        Me.grpParam1.SuspendLayout()
        Me.grpDataXYT.SuspendLayout()
        Me.grpMachineSetting.SuspendLayout()
        Me.grpDataXYZR.SuspendLayout()
        Me.grpParam2.SuspendLayout()
        Me.grpDataXYZ.SuspendLayout()
        Me.grpDataXY.SuspendLayout()
        Me.grpDataXL.SuspendLayout()
        Me.grpParam7.SuspendLayout()
        Me.grpDataUVW.SuspendLayout()
        Me.grpAxisKind1.SuspendLayout()
        Me.grpAxisSetting1.SuspendLayout()
        Me.grpCoordSetting1.SuspendLayout()
        Me.grpDataUVWR.SuspendLayout()
        Me.grpAxisKind2.SuspendLayout()
        Me.grpAxisSetting2.SuspendLayout()
        Me.grpCoordSetting2.SuspendLayout()
        Me.tabMenu2.SuspendLayout()
        Me.grpCurrentSettingXorY.SuspendLayout()
        Me.grpCurrentSettingXT.SuspendLayout()
        Me.grpMeasOffsetSetting.SuspendLayout()
        Me.grpStdOffsetSetting.SuspendLayout()
        Me.grpCurrentSettingXY.SuspendLayout()
        Me.grpCurrentSettingXYT.SuspendLayout()
        Me.grpCurrentSettingUVW.SuspendLayout()
        Me.grpCurrentSettingUVWR.SuspendLayout()
        Me.grpMeasOffsetSettingXY.SuspendLayout()
        Me.grpStdOffsetSettingXY.SuspendLayout()
        Me.grpStdSettingXY.SuspendLayout()
        Me.grpMeasSettingXY.SuspendLayout()
        Me.grpStdSetting.SuspendLayout()
        Me.grpMeasSetting.SuspendLayout()
        Me.tabJudge.SuspendLayout()
        Me.grpJudgeXY.SuspendLayout()
        Me.grpJudgeXYL.SuspendLayout()
        Me.grpJudgeXYT.SuspendLayout()
        Me.grpJudgeUVW.SuspendLayout()
        Me.grpJudgeUVWR.SuspendLayout()
        Me.tabMenu3.SuspendLayout()
        Me.grpOutPara.SuspendLayout()
        Me.grpTotalJudge.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenu1)
        Me.tcNormal.Controls.Add(Me.tabMenu2)
        Me.tcNormal.Controls.Add(Me.tabJudge)
        Me.tcNormal.Controls.Add(Me.tabMenu3)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.grpDataXorY)
        Me.tabMenu1.Controls.Add(Me.grpDataXT)
        Me.tabMenu1.Controls.Add(Me.grpDataXYL)
        Me.tabMenu1.Controls.Add(Me.grpDataXYT)
        Me.tabMenu1.Controls.Add(Me.grpMachineSetting)
        Me.tabMenu1.Controls.Add(Me.grpDataXYZR)
        Me.tabMenu1.Controls.Add(Me.grpDataXYZ)
        Me.tabMenu1.Controls.Add(Me.grpDataXY)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Controls.Add(Me.grpDataXL)
        Me.tabMenu1.Controls.Add(Me.grpDataUVW)
        Me.tabMenu1.Controls.Add(Me.grpDataUVWR)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.Text = "外部機器設定"
        '
        'grpDataXorY
        '
        Me.grpDataXorY.Controls.Add(Me.lblXorYCoordinate)
        Me.grpDataXorY.Controls.Add(Me.lblXorYCoordinateValue)
        Me.grpDataXorY.Controls.Add(Me.lblMoveAxis9)
        Me.grpDataXorY.Controls.Add(Me.lblMoveXorY)
        Me.grpDataXorY.Controls.Add(Me.lblStageType9)
        Me.grpDataXorY.Controls.Add(Me.lblStageXorY)
        Me.grpDataXorY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXorY.FrameWidth = 2
        Me.grpDataXorY.Location = New System.Drawing.Point(13, 136)
        Me.grpDataXorY.Name = "grpDataXorY"
        Me.grpDataXorY.Size = New System.Drawing.Size(341, 116)
        Me.grpDataXorY.TextIdent = "grpRefData"
        Me.grpDataXorY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXorY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXorY.TitleText = "参照データ表示"
        Me.grpDataXorY.TransparentBackground = False
        Me.grpDataXorY.Visible = False
        '
        'lblXorYCoordinate
        '
        Me.lblXorYCoordinate.DataIdent = ""
        Me.lblXorYCoordinate.DataType = FZ_CustomControl.DATATYPE.t_String
        Me.lblXorYCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXorYCoordinate.Location = New System.Drawing.Point(15, 78)
        Me.lblXorYCoordinate.Name = "lblXorYCoordinate"
        Me.lblXorYCoordinate.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYCoordinate.RefreshWindow = Nothing
        Me.lblXorYCoordinate.Size = New System.Drawing.Size(130, 19)
        Me.lblXorYCoordinate.StopChangeEvent = True
        Me.lblXorYCoordinate.TabIndex = 104
        Me.lblXorYCoordinate.Text = "座標系 ："
        Me.lblXorYCoordinate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYCoordinate.TextIdent = "lblCoordinate"
        Me.lblXorYCoordinate.TransparentBackground = True
        Me.lblXorYCoordinate.UnitNo = -1
        '
        'lblXorYCoordinateValue
        '
        Me.lblXorYCoordinateValue.DataIdent = ""
        Me.lblXorYCoordinateValue.DataType = FZ_CustomControl.DATATYPE.t_String
        Me.lblXorYCoordinateValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXorYCoordinateValue.Location = New System.Drawing.Point(148, 78)
        Me.lblXorYCoordinateValue.Name = "lblXorYCoordinateValue"
        Me.lblXorYCoordinateValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYCoordinateValue.RefreshWindow = Nothing
        Me.lblXorYCoordinateValue.Size = New System.Drawing.Size(180, 19)
        Me.lblXorYCoordinateValue.StopChangeEvent = True
        Me.lblXorYCoordinateValue.TabIndex = 105
        Me.lblXorYCoordinateValue.Text = "左手系/右手系"
        Me.lblXorYCoordinateValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYCoordinateValue.TextIdent = ""
        Me.lblXorYCoordinateValue.TransparentBackground = True
        Me.lblXorYCoordinateValue.UnitNo = -1
        '
        'lblMoveAxis9
        '
        Me.lblMoveAxis9.DataIdent = ""
        Me.lblMoveAxis9.DataType = FZ_CustomControl.DATATYPE.t_String
        Me.lblMoveAxis9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxis9.Location = New System.Drawing.Point(150, 50)
        Me.lblMoveAxis9.Name = "lblMoveAxis9"
        Me.lblMoveAxis9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxis9.RefreshWindow = Nothing
        Me.lblMoveAxis9.Size = New System.Drawing.Size(182, 19)
        Me.lblMoveAxis9.StopChangeEvent = True
        Me.lblMoveAxis9.TabIndex = 100
        Me.lblMoveAxis9.Text = "X軸"
        Me.lblMoveAxis9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxis9.TextIdent = ""
        Me.lblMoveAxis9.TransparentBackground = True
        Me.lblMoveAxis9.UnitNo = -1
        '
        'lblMoveXorY
        '
        Me.lblMoveXorY.DataIdent = ""
        Me.lblMoveXorY.DataType = FZ_CustomControl.DATATYPE.t_String
        Me.lblMoveXorY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveXorY.Location = New System.Drawing.Point(15, 50)
        Me.lblMoveXorY.Name = "lblMoveXorY"
        Me.lblMoveXorY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveXorY.RefreshWindow = Nothing
        Me.lblMoveXorY.Size = New System.Drawing.Size(130, 19)
        Me.lblMoveXorY.StopChangeEvent = True
        Me.lblMoveXorY.TabIndex = 98
        Me.lblMoveXorY.Text = "移動軸："
        Me.lblMoveXorY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveXorY.TextIdent = "lblMoveAxis"
        Me.lblMoveXorY.TransparentBackground = True
        Me.lblMoveXorY.UnitNo = -1
        '
        'lblStageType9
        '
        Me.lblStageType9.DataIdent = ""
        Me.lblStageType9.DataType = FZ_CustomControl.DATATYPE.t_String
        Me.lblStageType9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageType9.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType9.Name = "lblStageType9"
        Me.lblStageType9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageType9.RefreshWindow = Nothing
        Me.lblStageType9.Size = New System.Drawing.Size(104, 19)
        Me.lblStageType9.StopChangeEvent = True
        Me.lblStageType9.TabIndex = 50
        Me.lblStageType9.Text = "ステージ種類 ："
        Me.lblStageType9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType9.TextIdent = "lblStageType"
        Me.lblStageType9.TransparentBackground = True
        Me.lblStageType9.UnitNo = -1
        '
        'lblStageXorY
        '
        Me.lblStageXorY.DataIdent = ""
        Me.lblStageXorY.DataType = FZ_CustomControl.DATATYPE.t_String
        Me.lblStageXorY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageXorY.Location = New System.Drawing.Point(150, 25)
        Me.lblStageXorY.Name = "lblStageXorY"
        Me.lblStageXorY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageXorY.RefreshWindow = Nothing
        Me.lblStageXorY.Size = New System.Drawing.Size(182, 19)
        Me.lblStageXorY.StopChangeEvent = True
        Me.lblStageXorY.TabIndex = 52
        Me.lblStageXorY.Text = "X(Y)ステージ"
        Me.lblStageXorY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXorY.TextIdent = "lblXorYStage"
        Me.lblStageXorY.TransparentBackground = True
        Me.lblStageXorY.UnitNo = -1
        '
        'grpDataXT
        '
        Me.grpDataXT.Controls.Add(Me.lblXthCoordinate)
        Me.grpDataXT.Controls.Add(Me.lblXthCoordinateValue)
        Me.grpDataXT.Controls.Add(Me.lblMoveAxis8)
        Me.grpDataXT.Controls.Add(Me.lblMoveXT)
        Me.grpDataXT.Controls.Add(Me.lblCamMoveXT)
        Me.grpDataXT.Controls.Add(Me.lblMoveAxisXT)
        Me.grpDataXT.Controls.Add(Me.lblThetaTypeXT)
        Me.grpDataXT.Controls.Add(Me.lblThetaKindXT)
        Me.grpDataXT.Controls.Add(Me.lblStageType8)
        Me.grpDataXT.Controls.Add(Me.lblRotPolarVal8)
        Me.grpDataXT.Controls.Add(Me.lblStageXT)
        Me.grpDataXT.Controls.Add(Me.lblRotXT)
        Me.grpDataXT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXT.FrameWidth = 2
        Me.grpDataXT.Location = New System.Drawing.Point(13, 136)
        Me.grpDataXT.Name = "grpDataXT"
        Me.grpDataXT.Size = New System.Drawing.Size(365, 194)
        Me.grpDataXT.TextIdent = "grpRefData"
        Me.grpDataXT.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXT.TitleText = "参照データ表示"
        Me.grpDataXT.TransparentBackground = False
        Me.grpDataXT.Visible = False
        '
        'lblXthCoordinate
        '
        Me.lblXthCoordinate.DataIdent = ""
        Me.lblXthCoordinate.DataType = FZ_CustomControl.DATATYPE.t_String
        Me.lblXthCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXthCoordinate.Location = New System.Drawing.Point(15, 100)
        Me.lblXthCoordinate.Name = "lblXthCoordinate"
        Me.lblXthCoordinate.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXthCoordinate.RefreshWindow = Nothing
        Me.lblXthCoordinate.Size = New System.Drawing.Size(121, 19)
        Me.lblXthCoordinate.StopChangeEvent = True
        Me.lblXthCoordinate.TabIndex = 106
        Me.lblXthCoordinate.Text = "座標系 :"
        Me.lblXthCoordinate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXthCoordinate.TextIdent = "lblCoordinate"
        Me.lblXthCoordinate.TransparentBackground = True
        Me.lblXthCoordinate.UnitNo = -1
        '
        'lblXthCoordinateValue
        '
        Me.lblXthCoordinateValue.DataIdent = ""
        Me.lblXthCoordinateValue.DataType = FZ_CustomControl.DATATYPE.t_String
        Me.lblXthCoordinateValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXthCoordinateValue.Location = New System.Drawing.Point(184, 100)
        Me.lblXthCoordinateValue.Name = "lblXthCoordinateValue"
        Me.lblXthCoordinateValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXthCoordinateValue.RefreshWindow = Nothing
        Me.lblXthCoordinateValue.Size = New System.Drawing.Size(162, 19)
        Me.lblXthCoordinateValue.StopChangeEvent = True
        Me.lblXthCoordinateValue.TabIndex = 105
        Me.lblXthCoordinateValue.Text = "左手系/右手系"
        Me.lblXthCoordinateValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXthCoordinateValue.TextIdent = ""
        Me.lblXthCoordinateValue.TransparentBackground = True
        Me.lblXthCoordinateValue.UnitNo = -1
        '
        'lblMoveAxis8
        '
        Me.lblMoveAxis8.DataIdent = ""
        Me.lblMoveAxis8.DataType = FZ_CustomControl.DATATYPE.t_String
        Me.lblMoveAxis8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxis8.Location = New System.Drawing.Point(186, 47)
        Me.lblMoveAxis8.Name = "lblMoveAxis8"
        Me.lblMoveAxis8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxis8.RefreshWindow = Nothing
        Me.lblMoveAxis8.Size = New System.Drawing.Size(164, 19)
        Me.lblMoveAxis8.StopChangeEvent = True
        Me.lblMoveAxis8.TabIndex = 100
        Me.lblMoveAxis8.Text = "X軸"
        Me.lblMoveAxis8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxis8.TextIdent = ""
        Me.lblMoveAxis8.TransparentBackground = True
        Me.lblMoveAxis8.UnitNo = -1
        '
        'lblMoveXT
        '
        Me.lblMoveXT.DataIdent = ""
        Me.lblMoveXT.DataType = FZ_CustomControl.DATATYPE.t_String
        Me.lblMoveXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveXT.Location = New System.Drawing.Point(15, 47)
        Me.lblMoveXT.Name = "lblMoveXT"
        Me.lblMoveXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveXT.RefreshWindow = Nothing
        Me.lblMoveXT.Size = New System.Drawing.Size(130, 19)
        Me.lblMoveXT.StopChangeEvent = True
        Me.lblMoveXT.TabIndex = 98
        Me.lblMoveXT.Text = "移動軸："
        Me.lblMoveXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveXT.TextIdent = "lblMoveAxis"
        Me.lblMoveXT.TransparentBackground = True
        Me.lblMoveXT.UnitNo = -1
        '
        'lblCamMoveXT
        '
        Me.lblCamMoveXT.DataIdent = ""
        Me.lblCamMoveXT.DataType = FZ_CustomControl.DATATYPE.t_String
        Me.lblCamMoveXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamMoveXT.Location = New System.Drawing.Point(13, 128)
        Me.lblCamMoveXT.Name = "lblCamMoveXT"
        Me.lblCamMoveXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXT.RefreshWindow = Nothing
        Me.lblCamMoveXT.Size = New System.Drawing.Size(166, 19)
        Me.lblCamMoveXT.StopChangeEvent = True
        Me.lblCamMoveXT.TabIndex = 95
        Me.lblCamMoveXT.Text = "カメラ移動軸 ："
        Me.lblCamMoveXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXT.TextIdent = "lblCameraMove"
        Me.lblCamMoveXT.TransparentBackground = True
        Me.lblCamMoveXT.UnitNo = -1
        '
        'lblMoveAxisXT
        '
        Me.lblMoveAxisXT.DataIdent = ""
        Me.lblMoveAxisXT.DataType = FZ_CustomControl.DATATYPE.t_String
        Me.lblMoveAxisXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxisXT.Location = New System.Drawing.Point(185, 128)
        Me.lblMoveAxisXT.Name = "lblMoveAxisXT"
        Me.lblMoveAxisXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXT.RefreshWindow = Nothing
        Me.lblMoveAxisXT.Size = New System.Drawing.Size(164, 19)
        Me.lblMoveAxisXT.StopChangeEvent = True
        Me.lblMoveAxisXT.TabIndex = 96
        Me.lblMoveAxisXT.Text = "X軸 + Y軸"
        Me.lblMoveAxisXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXT.TextIdent = ""
        Me.lblMoveAxisXT.TransparentBackground = True
        Me.lblMoveAxisXT.UnitNo = -1
        '
        'lblThetaTypeXT
        '
        Me.lblThetaTypeXT.DataIdent = ""
        Me.lblThetaTypeXT.DataType = FZ_CustomControl.DATATYPE.t_String
        Me.lblThetaTypeXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaTypeXT.Location = New System.Drawing.Point(185, 153)
        Me.lblThetaTypeXT.Name = "lblThetaTypeXT"
        Me.lblThetaTypeXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaTypeXT.RefreshWindow = Nothing
        Me.lblThetaTypeXT.Size = New System.Drawing.Size(164, 19)
        Me.lblThetaTypeXT.StopChangeEvent = True
        Me.lblThetaTypeXT.TabIndex = 85
        Me.lblThetaTypeXT.Text = "回転駆動"
        Me.lblThetaTypeXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaTypeXT.TextIdent = ""
        Me.lblThetaTypeXT.TransparentBackground = True
        Me.lblThetaTypeXT.UnitNo = -1
        '
        'lblThetaKindXT
        '
        Me.lblThetaKindXT.DataIdent = ""
        Me.lblThetaKindXT.DataType = FZ_CustomControl.DATATYPE.t_String
        Me.lblThetaKindXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaKindXT.Location = New System.Drawing.Point(13, 153)
        Me.lblThetaKindXT.Name = "lblThetaKindXT"
        Me.lblThetaKindXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaKindXT.RefreshWindow = Nothing
        Me.lblThetaKindXT.Size = New System.Drawing.Size(99, 19)
        Me.lblThetaKindXT.StopChangeEvent = True
        Me.lblThetaKindXT.TabIndex = 84
        Me.lblThetaKindXT.Text = "θ軸種類 :"
        Me.lblThetaKindXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaKindXT.TextIdent = "lblThetaKind"
        Me.lblThetaKindXT.TransparentBackground = True
        Me.lblThetaKindXT.UnitNo = -1
        '
        'lblStageType8
        '
        Me.lblStageType8.DataIdent = ""
        Me.lblStageType8.DataType = FZ_CustomControl.DATATYPE.t_String
        Me.lblStageType8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageType8.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType8.Name = "lblStageType8"
        Me.lblStageType8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageType8.RefreshWindow = Nothing
        Me.lblStageType8.Size = New System.Drawing.Size(104, 19)
        Me.lblStageType8.StopChangeEvent = True
        Me.lblStageType8.TabIndex = 50
        Me.lblStageType8.Text = "ステージ種類 ："
        Me.lblStageType8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType8.TextIdent = "lblStageType"
        Me.lblStageType8.TransparentBackground = True
        Me.lblStageType8.UnitNo = -1
        '
        'lblRotPolarVal8
        '
        Me.lblRotPolarVal8.DataIdent = ""
        Me.lblRotPolarVal8.DataType = FZ_CustomControl.DATATYPE.t_String
        Me.lblRotPolarVal8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal8.Location = New System.Drawing.Point(15, HEIGHT_XORY)
        Me.lblRotPolarVal8.Name = "lblRotPolarVal8"
        Me.lblRotPolarVal8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotPolarVal8.RefreshWindow = Nothing
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
        InitializeComponentPart11()
        InitializeComponentPart12()
    End Sub

End Class
