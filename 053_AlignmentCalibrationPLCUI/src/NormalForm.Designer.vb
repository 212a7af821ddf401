Imports FZ_CustomControl

Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenu1 = New System.Windows.Forms.TabPage
        Me.lblRobotWarn = New FZ_CustomControl.LabelEx
        Me.grpDataXYZWPR = New FZ_CustomControl.GroupPanel
        Me.lblXYZWPRRobotType = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRRotPolarVal = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRRobot = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRRot = New FZ_CustomControl.LabelEx
        Me.grpParamXYZWPR = New FZ_CustomControl.GroupPanel
        Me.lblXYZWPRPoseRotationType = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRPoseRotationTypeSetting = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRCameraMountSetting = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRCameraMount = New FZ_CustomControl.LabelEx
        Me.grpDataXorY = New FZ_CustomControl.GroupPanel
        Me.lblXorYCoordinate = New FZ_CustomControl.LabelEx
        Me.lblMoveXorY = New FZ_CustomControl.LabelEx
        Me.lblXorYCoordinateValue = New FZ_CustomControl.LabelEx
        Me.lblMoveAxisXorY = New FZ_CustomControl.LabelEx
        Me.lblStageTypeXorY = New FZ_CustomControl.LabelEx
        Me.lblXorYStage = New FZ_CustomControl.LabelEx
        Me.grpDataXT = New FZ_CustomControl.GroupPanel
        Me.lblXthCoordinate = New FZ_CustomControl.LabelEx
        Me.lblMoveXT = New FZ_CustomControl.LabelEx
        Me.lblXthCoordinateValue = New FZ_CustomControl.LabelEx
        Me.lblMoveAxis8 = New FZ_CustomControl.LabelEx
        Me.lblCamMoveXT = New FZ_CustomControl.LabelEx
        Me.lblMoveAxisXT = New FZ_CustomControl.LabelEx
        Me.lblThetaTypeXT = New FZ_CustomControl.LabelEx
        Me.lblThetaKindXT = New FZ_CustomControl.LabelEx
        Me.lblStageType8 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal8 = New FZ_CustomControl.LabelEx
        Me.lblStageXT = New FZ_CustomControl.LabelEx
        Me.lblRotXT = New FZ_CustomControl.LabelEx
        Me.grpDataXL = New FZ_CustomControl.GroupPanel
        Me.lblXLCoordinate = New FZ_CustomControl.LabelEx
        Me.lblMoveXL = New FZ_CustomControl.LabelEx
        Me.lblXLCoordinateValue = New FZ_CustomControl.LabelEx
        Me.lblMoveAxis7 = New FZ_CustomControl.LabelEx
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
        Me.grpDataXYL = New FZ_CustomControl.GroupPanel
        Me.lblMoveAxisXYL = New FZ_CustomControl.LabelEx
        Me.lblCamMoveXYL = New FZ_CustomControl.LabelEx
        Me.lblThetaTypeXYL = New FZ_CustomControl.LabelEx
        Me.lblThetaKindXYL = New FZ_CustomControl.LabelEx
        Me.lblStageType3 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal3 = New FZ_CustomControl.LabelEx
        Me.lblStageXYL = New FZ_CustomControl.LabelEx
        Me.lblRotXYL = New FZ_CustomControl.LabelEx
        Me.grpParam1 = New FZ_CustomControl.GroupPanel
        Me.lblCenterPosDist = New FZ_CustomControl.LabelEx
        Me.lblDist = New FZ_CustomControl.LabelEx
        Me.grpDataXYT = New FZ_CustomControl.GroupPanel
        Me.lblMoveAxisXYT = New FZ_CustomControl.LabelEx
        Me.lblCamMoveXYT = New FZ_CustomControl.LabelEx
        Me.lblThetaTypeXYT = New FZ_CustomControl.LabelEx
        Me.lblThetaKindXYT = New FZ_CustomControl.LabelEx
        Me.lblStageType2 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal2 = New FZ_CustomControl.LabelEx
        Me.lblStageXYT = New FZ_CustomControl.LabelEx
        Me.lblRotXYT = New FZ_CustomControl.LabelEx
        Me.grpDataUVW = New FZ_CustomControl.GroupPanel
        Me.lblSliderYesOrNoUvw = New FZ_CustomControl.LabelEx
        Me.lblSliderTypeUvw = New FZ_CustomControl.LabelEx
        Me.lblStageType4 = New FZ_CustomControl.LabelEx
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
        Me.lblSliderYesOrNoUvwr = New FZ_CustomControl.LabelEx
        Me.lblSliderTypeUvwr = New FZ_CustomControl.LabelEx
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
        Me.grpMachineSetting = New FZ_CustomControl.GroupPanel
        Me.cmbSceneNo = New FZ_CustomControl.ComboBoxEx
        Me.cmbUnitNo = New FZ_CustomControl.ComboBoxEx
        Me.lblUnitNo = New FZ_CustomControl.LabelEx
        Me.lblSceneNo = New FZ_CustomControl.LabelEx
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.grpDataXYZR = New FZ_CustomControl.GroupPanel
        Me.grpPickPlaceParamXYZR = New FZ_CustomControl.GroupPanel
        Me.lblXYZRPPRobotApplicationSetting = New FZ_CustomControl.LabelEx
        Me.lblXYZRPPRobotApplication = New FZ_CustomControl.LabelEx
        Me.lblXYZRPPCameraMountSetting = New FZ_CustomControl.LabelEx
        Me.lblXYZRPPCameraMount = New FZ_CustomControl.LabelEx
        Me.lblRobotType2 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal6 = New FZ_CustomControl.LabelEx
        Me.lblRobotXYZR = New FZ_CustomControl.LabelEx
        Me.lblRotXYZR = New FZ_CustomControl.LabelEx
        Me.grpGripCorrectParamXYZR = New FZ_CustomControl.GroupPanel
        Me.lblXYZRGripRobotApplicationSetting = New FZ_CustomControl.LabelEx
        Me.lblXYZRGripRobotApplication = New FZ_CustomControl.LabelEx
        Me.lblMoveAxisXYZR = New FZ_CustomControl.LabelEx
        Me.lblRobotCtrlSetting = New FZ_CustomControl.LabelEx
        Me.lblCamMoveXYZR = New FZ_CustomControl.LabelEx
        Me.lblRobotCtrl = New FZ_CustomControl.LabelEx
        Me.grpDataXYZ = New FZ_CustomControl.GroupPanel
        Me.lblRobotType1 = New FZ_CustomControl.LabelEx
        Me.lblRobotXYZ = New FZ_CustomControl.LabelEx
        Me.grpDataXY = New FZ_CustomControl.GroupPanel
        Me.lblStageType1 = New FZ_CustomControl.LabelEx
        Me.lblStageXY = New FZ_CustomControl.LabelEx
        Me.TabAddMenu = New System.Windows.Forms.TabPage
        Me.grpCalibTarget = New FZ_CustomControl.GroupPanel
        Me.lmtJudgeCondition = New FZ_CustomControl.LimitBox
        Me.calcJudge = New FZ_CustomControl.CalculationBox
        Me.lblJudge = New FZ_CustomControl.LabelEx
        Me.lblJudgeCondition = New FZ_CustomControl.LabelEx
        Me.listPosXY = New System.Windows.Forms.ListView
        Me.calPosX = New FZ_CustomControl.CalculationBox
        Me.calPosY = New FZ_CustomControl.CalculationBox
        Me.lbPosY = New FZ_CustomControl.LabelEx
        Me.lbPosX = New FZ_CustomControl.LabelEx
        Me.lbNo = New FZ_CustomControl.LabelEx
        Me.lbPosNo = New FZ_CustomControl.LabelEx
        Me.grpCalibrationType = New FZ_CustomControl.GroupPanel
        Me.rdoEasyMode = New FZ_CustomControl.RadioButtonEx
        Me.rdoNormalMode = New FZ_CustomControl.RadioButtonEx
        Me.tabMenu2 = New System.Windows.Forms.TabPage
        Me.grpDistanceSetting = New FZ_CustomControl.GroupPanel
        Me.valDistanceY = New FZ_CustomControl.ValueSetControl
        Me.valTheta = New FZ_CustomControl.ValueSetControl
        Me.valDistanceX = New FZ_CustomControl.ValueSetControl
        Me.lblMoveTheta = New FZ_CustomControl.LabelEx
        Me.lblMoveY = New FZ_CustomControl.LabelEx
        Me.lblMoveX = New FZ_CustomControl.LabelEx
        Me.lblTitleNo = New FZ_CustomControl.LabelEx
        Me.lblLineNo = New FZ_CustomControl.LabelEx
        Me.lstDistanceData = New System.Windows.Forms.ListView
        Me.grpMeasureNum = New FZ_CustomControl.GroupPanel
        Me.lblRotNum = New FZ_CustomControl.LabelEx
        Me.valRotNum = New FZ_CustomControl.ValueSetControl
        Me.lblParaNum = New FZ_CustomControl.LabelEx
        Me.valParaNum = New FZ_CustomControl.ValueSetControl
        Me.tabMenu3 = New System.Windows.Forms.TabPage
        Me.grpDisplayData = New FZ_CustomControl.GroupPanel
        Me.lblDataNo = New FZ_CustomControl.LabelEx
        Me.valDataNo = New FZ_CustomControl.ValueSetControl
        Me.grpSamplingData = New FZ_CustomControl.GroupPanel
        Me.btnStepCounterClear = New FZ_CustomControl.ImageButton
        Me.lblScheduleDisplay = New FZ_CustomControl.LabelEx
        Me.lstSamplingData = New System.Windows.Forms.ListView
        Me.grpCalibData = New FZ_CustomControl.GroupPanel
        Me.lblAlreadyEdit = New FZ_CustomControl.LabelEx
        Me.numF = New FZ_CustomControl.NumericBox
        Me.numE = New FZ_CustomControl.NumericBox
        Me.btnEdit = New FZ_CustomControl.ImageButton
        Me.numD = New FZ_CustomControl.NumericBox
        Me.numA = New FZ_CustomControl.NumericBox
        Me.lblDataA = New FZ_CustomControl.LabelEx
        Me.numC = New FZ_CustomControl.NumericBox
        Me.numB = New FZ_CustomControl.NumericBox
        Me.lblDataAngleXY = New FZ_CustomControl.LabelEx
        Me.lblDataAngleX = New FZ_CustomControl.LabelEx
        Me.lblDataAngleY = New FZ_CustomControl.LabelEx
        Me.lblAngleXY = New FZ_CustomControl.LabelEx
        Me.lblAngleX = New FZ_CustomControl.LabelEx
        Me.lblAngleY = New FZ_CustomControl.LabelEx
        Me.lblDataF = New FZ_CustomControl.LabelEx
        Me.lblDataD = New FZ_CustomControl.LabelEx
        Me.lblDataE = New FZ_CustomControl.LabelEx
        Me.lblF = New FZ_CustomControl.LabelEx
        Me.lblD = New FZ_CustomControl.LabelEx
        Me.lblE = New FZ_CustomControl.LabelEx
        Me.lblDataCenterY = New FZ_CustomControl.LabelEx
        Me.lblCenterY = New FZ_CustomControl.LabelEx
        Me.lblDataCenterX = New FZ_CustomControl.LabelEx
        Me.lblDataScaleX = New FZ_CustomControl.LabelEx
        Me.lblDataScaleY = New FZ_CustomControl.LabelEx
        Me.lblCenterX = New FZ_CustomControl.LabelEx
        Me.lblScaleX = New FZ_CustomControl.LabelEx
        Me.lblScaleY = New FZ_CustomControl.LabelEx
        Me.lblDataC = New FZ_CustomControl.LabelEx
        Me.lblDataB = New FZ_CustomControl.LabelEx
        Me.lblC = New FZ_CustomControl.LabelEx
        Me.lblA = New FZ_CustomControl.LabelEx
        Me.lblB = New FZ_CustomControl.LabelEx
        Me.ContextParamName = New System.Windows.Forms.ContextMenu
        Me.paramName = New System.Windows.Forms.MenuItem
        Me.tcNormal.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpDataXYZWPR.SuspendLayout()
        Me.grpParamXYZWPR.SuspendLayout()
        Me.grpDataXorY.SuspendLayout()
        Me.grpDataXT.SuspendLayout()
        Me.grpDataXL.SuspendLayout()
        Me.grpParam7.SuspendLayout()
        Me.grpDataXYL.SuspendLayout()
        Me.grpParam1.SuspendLayout()
        Me.grpDataXYT.SuspendLayout()
        Me.grpDataUVW.SuspendLayout()
        Me.grpAxisKind1.SuspendLayout()
        Me.grpAxisSetting1.SuspendLayout()
        Me.grpCoordSetting1.SuspendLayout()
        Me.grpDataUVWR.SuspendLayout()
        Me.grpAxisKind2.SuspendLayout()
        Me.grpAxisSetting2.SuspendLayout()
        Me.grpCoordSetting2.SuspendLayout()
        Me.grpMachineSetting.SuspendLayout()
        Me.grpDataXYZR.SuspendLayout()
        Me.grpPickPlaceParamXYZR.SuspendLayout()
        Me.grpGripCorrectParamXYZR.SuspendLayout()
        Me.grpDataXYZ.SuspendLayout()
        Me.grpDataXY.SuspendLayout()
        Me.TabAddMenu.SuspendLayout()
        Me.grpCalibTarget.SuspendLayout()
        Me.grpCalibrationType.SuspendLayout()
        Me.tabMenu2.SuspendLayout()
        Me.grpDistanceSetting.SuspendLayout()
        Me.grpMeasureNum.SuspendLayout()
        Me.tabMenu3.SuspendLayout()
        Me.grpDisplayData.SuspendLayout()
        Me.grpSamplingData.SuspendLayout()
        Me.grpCalibData.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 146
        Me.tsbNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenu1)
        Me.tcNormal.Controls.Add(Me.TabAddMenu)
        Me.tcNormal.Controls.Add(Me.tabMenu2)
        Me.tcNormal.Controls.Add(Me.tabMenu3)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.lblRobotWarn)
        Me.tabMenu1.Controls.Add(Me.grpDataXYZWPR)
        Me.tabMenu1.Controls.Add(Me.grpDataXorY)
        Me.tabMenu1.Controls.Add(Me.grpDataXT)
        Me.tabMenu1.Controls.Add(Me.grpDataXL)
        Me.tabMenu1.Controls.Add(Me.grpDataXYL)
        Me.tabMenu1.Controls.Add(Me.grpDataXYT)
        Me.tabMenu1.Controls.Add(Me.grpDataUVW)
        Me.tabMenu1.Controls.Add(Me.grpDataUVWR)
        Me.tabMenu1.Controls.Add(Me.grpMachineSetting)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Controls.Add(Me.grpDataXYZR)
        Me.tabMenu1.Controls.Add(Me.grpDataXYZ)
        Me.tabMenu1.Controls.Add(Me.grpDataXY)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.TabIndex = 0
        Me.tabMenu1.Text = "外部機器設定"
        '
        'lblRobotWarn
        '
        Me.lblRobotWarn.DataIdent = ""
        Me.lblRobotWarn.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblRobotWarn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRobotWarn.ForeColor = System.Drawing.Color.Red
        Me.lblRobotWarn.Location = New System.Drawing.Point(18, 636)
        Me.lblRobotWarn.Name = "lblRobotWarn"
        Me.lblRobotWarn.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotWarn.RefreshWindow = Nothing
        Me.lblRobotWarn.Size = New System.Drawing.Size(541, 20)
        Me.lblRobotWarn.StopChangeEvent = True
        Me.lblRobotWarn.TabIndex = 65
        Me.lblRobotWarn.Text = "選択されたロボットには対応しておりません"
        Me.lblRobotWarn.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblRobotWarn.TextIdent = ""
        Me.lblRobotWarn.TransparentBackground = True
        Me.lblRobotWarn.UnitNo = -1
        '
        'grpDataXYZWPR
        '
        Me.grpDataXYZWPR.Controls.Add(Me.lblXYZWPRRobotType)
        Me.grpDataXYZWPR.Controls.Add(Me.lblXYZWPRRotPolarVal)
        Me.grpDataXYZWPR.Controls.Add(Me.lblXYZWPRRobot)
        Me.grpDataXYZWPR.Controls.Add(Me.lblXYZWPRRot)
        Me.grpDataXYZWPR.Controls.Add(Me.grpParamXYZWPR)
        Me.grpDataXYZWPR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXYZWPR.FrameWidth = 2
        Me.grpDataXYZWPR.Location = New System.Drawing.Point(429, 521)
        Me.grpDataXYZWPR.Name = "grpDataXYZWPR"
        Me.grpDataXYZWPR.Size = New System.Drawing.Size(541, 166)
        Me.grpDataXYZWPR.TabIndex = 66
        Me.grpDataXYZWPR.TextIdent = "grpRefData"
        Me.grpDataXYZWPR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYZWPR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDataXYZWPR.TitleText = "参照データ表示"
        Me.grpDataXYZWPR.TransparentBackground = False
        Me.grpDataXYZWPR.Visible = False
        '
        'lblXYZWPRRobotType
        '
        Me.lblXYZWPRRobotType.DataIdent = ""
        Me.lblXYZWPRRobotType.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblXYZWPRRobotType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblXYZWPRRobotType.Location = New System.Drawing.Point(15, 25)
        Me.lblXYZWPRRobotType.Name = "lblXYZWPRRobotType"
        Me.lblXYZWPRRobotType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRRobotType.RefreshWindow = Nothing
        Me.lblXYZWPRRobotType.Size = New System.Drawing.Size(104, 19)
        Me.lblXYZWPRRobotType.StopChangeEvent = True
        Me.lblXYZWPRRobotType.TabIndex = 50
        Me.lblXYZWPRRobotType.Text = "ロボット種類 ："
        Me.lblXYZWPRRobotType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRRobotType.TextIdent = "lblRobotType"
        Me.lblXYZWPRRobotType.TransparentBackground = True
        Me.lblXYZWPRRobotType.UnitNo = -1
        '
        'lblXYZWPRRotPolarVal
        '
        Me.lblXYZWPRRotPolarVal.DataIdent = ""
        Me.lblXYZWPRRotPolarVal.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblXYZWPRRotPolarVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblXYZWPRRotPolarVal.Location = New System.Drawing.Point(15, 50)
        Me.lblXYZWPRRotPolarVal.Name = "lblXYZWPRRotPolarVal"
        Me.lblXYZWPRRotPolarVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRRotPolarVal.RefreshWindow = Nothing
        Me.lblXYZWPRRotPolarVal.Size = New System.Drawing.Size(100, 19)
        Me.lblXYZWPRRotPolarVal.StopChangeEvent = True
        Me.lblXYZWPRRotPolarVal.TabIndex = 51
        Me.lblXYZWPRRotPolarVal.Text = "回転極性 ："
        Me.lblXYZWPRRotPolarVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRRotPolarVal.TextIdent = "lblRotPolarVal"
        Me.lblXYZWPRRotPolarVal.TransparentBackground = True
        Me.lblXYZWPRRotPolarVal.UnitNo = -1
        '
        'lblXYZWPRRobot
        '
        Me.lblXYZWPRRobot.DataIdent = ""
        Me.lblXYZWPRRobot.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblXYZWPRRobot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblXYZWPRRobot.Location = New System.Drawing.Point(205, 25)
        Me.lblXYZWPRRobot.Name = "lblXYZWPRRobot"
        Me.lblXYZWPRRobot.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRRobot.RefreshWindow = Nothing
        Me.lblXYZWPRRobot.Size = New System.Drawing.Size(306, 19)
        Me.lblXYZWPRRobot.StopChangeEvent = True
        Me.lblXYZWPRRobot.TabIndex = 52
        Me.lblXYZWPRRobot.Text = "6軸(XYZWPR) ロボット"
        Me.lblXYZWPRRobot.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRRobot.TextIdent = "lblRobotXYZWPR"
        Me.lblXYZWPRRobot.TransparentBackground = True
        Me.lblXYZWPRRobot.UnitNo = -1
        '
        'lblXYZWPRRot
        '
        Me.lblXYZWPRRot.DataIdent = ""
        Me.lblXYZWPRRot.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblXYZWPRRot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblXYZWPRRot.Location = New System.Drawing.Point(205, 50)
        Me.lblXYZWPRRot.Name = "lblXYZWPRRot"
        Me.lblXYZWPRRot.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRRot.RefreshWindow = Nothing
        Me.lblXYZWPRRot.Size = New System.Drawing.Size(305, 19)
        Me.lblXYZWPRRot.StopChangeEvent = True
        Me.lblXYZWPRRot.TabIndex = 53
        Me.lblXYZWPRRot.Text = "正極性"
        Me.lblXYZWPRRot.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRRot.TextIdent = ""
        Me.lblXYZWPRRot.TransparentBackground = True
        Me.lblXYZWPRRot.UnitNo = -1
        '
        'grpParamXYZWPR
        '
        Me.grpParamXYZWPR.Controls.Add(Me.lblXYZWPRPoseRotationType)
        Me.grpParamXYZWPR.Controls.Add(Me.lblXYZWPRPoseRotationTypeSetting)
        Me.grpParamXYZWPR.Controls.Add(Me.lblXYZWPRCameraMountSetting)
        Me.grpParamXYZWPR.Controls.Add(Me.lblXYZWPRCameraMount)
        Me.grpParamXYZWPR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParamXYZWPR.FrameWidth = 2
        Me.grpParamXYZWPR.Location = New System.Drawing.Point(15, 78)
        Me.grpParamXYZWPR.Name = "grpParamXYZWPR"
        Me.grpParamXYZWPR.Size = New System.Drawing.Size(507, 80)
        Me.grpParamXYZWPR.TabIndex = 54
        Me.grpParamXYZWPR.TextIdent = "grpParam"
        Me.grpParamXYZWPR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpParamXYZWPR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpParamXYZWPR.TitleText = "固有パラメータ"
        Me.grpParamXYZWPR.TransparentBackground = False
        '
        'lblXYZWPRPoseRotationType
        '
        Me.lblXYZWPRPoseRotationType.DataIdent = ""
        Me.lblXYZWPRPoseRotationType.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblXYZWPRPoseRotationType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblXYZWPRPoseRotationType.Location = New System.Drawing.Point(15, 50)
        Me.lblXYZWPRPoseRotationType.Name = "lblXYZWPRPoseRotationType"
        Me.lblXYZWPRPoseRotationType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRPoseRotationType.RefreshWindow = Nothing
        Me.lblXYZWPRPoseRotationType.Size = New System.Drawing.Size(192, 19)
        Me.lblXYZWPRPoseRotationType.StopChangeEvent = True
        Me.lblXYZWPRPoseRotationType.TabIndex = 99
        Me.lblXYZWPRPoseRotationType.Text = "ロボット姿勢表現 :"
        Me.lblXYZWPRPoseRotationType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRPoseRotationType.TextIdent = "lblPoseRotationType"
        Me.lblXYZWPRPoseRotationType.TransparentBackground = True
        Me.lblXYZWPRPoseRotationType.UnitNo = -1
        '
        'lblXYZWPRPoseRotationTypeSetting
        '
        Me.lblXYZWPRPoseRotationTypeSetting.DataIdent = ""
        Me.lblXYZWPRPoseRotationTypeSetting.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblXYZWPRPoseRotationTypeSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblXYZWPRPoseRotationTypeSetting.Location = New System.Drawing.Point(227, 50)
        Me.lblXYZWPRPoseRotationTypeSetting.Name = "lblXYZWPRPoseRotationTypeSetting"
        Me.lblXYZWPRPoseRotationTypeSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRPoseRotationTypeSetting.RefreshWindow = Nothing
        Me.lblXYZWPRPoseRotationTypeSetting.Size = New System.Drawing.Size(200, 19)
        Me.lblXYZWPRPoseRotationTypeSetting.StopChangeEvent = True
        Me.lblXYZWPRPoseRotationTypeSetting.TabIndex = 100
        Me.lblXYZWPRPoseRotationTypeSetting.Text = "ZYXオイラー角"
        Me.lblXYZWPRPoseRotationTypeSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRPoseRotationTypeSetting.TextIdent = ""
        Me.lblXYZWPRPoseRotationTypeSetting.TransparentBackground = True
        Me.lblXYZWPRPoseRotationTypeSetting.UnitNo = -1
        '
        'lblXYZWPRCameraMountSetting
        '
        Me.lblXYZWPRCameraMountSetting.DataIdent = ""
        Me.lblXYZWPRCameraMountSetting.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblXYZWPRCameraMountSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblXYZWPRCameraMountSetting.Location = New System.Drawing.Point(227, 25)
        Me.lblXYZWPRCameraMountSetting.Name = "lblXYZWPRCameraMountSetting"
        Me.lblXYZWPRCameraMountSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRCameraMountSetting.RefreshWindow = Nothing
        Me.lblXYZWPRCameraMountSetting.Size = New System.Drawing.Size(258, 19)
        Me.lblXYZWPRCameraMountSetting.StopChangeEvent = True
        Me.lblXYZWPRCameraMountSetting.TabIndex = 52
        Me.lblXYZWPRCameraMountSetting.Text = "固定"
        Me.lblXYZWPRCameraMountSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRCameraMountSetting.TextIdent = ""
        Me.lblXYZWPRCameraMountSetting.TransparentBackground = True
        Me.lblXYZWPRCameraMountSetting.UnitNo = -1
        '
        'lblXYZWPRCameraMount
        '
        Me.lblXYZWPRCameraMount.DataIdent = ""
        Me.lblXYZWPRCameraMount.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblXYZWPRCameraMount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblXYZWPRCameraMount.Location = New System.Drawing.Point(15, 25)
        Me.lblXYZWPRCameraMount.Name = "lblXYZWPRCameraMount"
        Me.lblXYZWPRCameraMount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRCameraMount.RefreshWindow = Nothing
        Me.lblXYZWPRCameraMount.Size = New System.Drawing.Size(206, 19)
        Me.lblXYZWPRCameraMount.StopChangeEvent = True
        Me.lblXYZWPRCameraMount.TabIndex = 51
        Me.lblXYZWPRCameraMount.Text = "カメラ設置方法 ："
        Me.lblXYZWPRCameraMount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRCameraMount.TextIdent = "lblCameraMount"
        Me.lblXYZWPRCameraMount.TransparentBackground = True
        Me.lblXYZWPRCameraMount.UnitNo = -1
        '
        'grpDataXorY
        '
        Me.grpDataXorY.Controls.Add(Me.lblXorYCoordinate)
        Me.grpDataXorY.Controls.Add(Me.lblMoveXorY)
        Me.grpDataXorY.Controls.Add(Me.lblXorYCoordinateValue)
        Me.grpDataXorY.Controls.Add(Me.lblMoveAxisXorY)
        Me.grpDataXorY.Controls.Add(Me.lblStageTypeXorY)
        Me.grpDataXorY.Controls.Add(Me.lblXorYStage)
        Me.grpDataXorY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXorY.FrameWidth = 2
        Me.grpDataXorY.Location = New System.Drawing.Point(418, 177)
        Me.grpDataXorY.Name = "grpDataXorY"
        Me.grpDataXorY.Size = New System.Drawing.Size(341, 103)
        Me.grpDataXorY.TabIndex = 67
        Me.grpDataXorY.TextIdent = "grpRefData"
        Me.grpDataXorY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXorY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDataXorY.TitleText = "参照データ表示"
        Me.grpDataXorY.TransparentBackground = False
        Me.grpDataXorY.Visible = False
        '
        'lblXorYCoordinate
        '
        Me.lblXorYCoordinate.DataIdent = ""
        Me.lblXorYCoordinate.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblXorYCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblXorYCoordinate.Location = New System.Drawing.Point(15, 72)
        Me.lblXorYCoordinate.Name = "lblXorYCoordinate"
        Me.lblXorYCoordinate.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYCoordinate.RefreshWindow = Nothing
        Me.lblXorYCoordinate.Size = New System.Drawing.Size(130, 19)
        Me.lblXorYCoordinate.StopChangeEvent = True
        Me.lblXorYCoordinate.TabIndex = 102
        Me.lblXorYCoordinate.Text = "座標系 ："
        Me.lblXorYCoordinate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYCoordinate.TextIdent = "lblCoordinate"
        Me.lblXorYCoordinate.TransparentBackground = True
        Me.lblXorYCoordinate.UnitNo = -1
        '
        'lblMoveXorY
        '
        Me.lblMoveXorY.DataIdent = ""
        Me.lblMoveXorY.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblMoveXorY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMoveXorY.Location = New System.Drawing.Point(15, 47)
        Me.lblMoveXorY.Name = "lblMoveXorY"
        Me.lblMoveXorY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveXorY.RefreshWindow = Nothing
        Me.lblMoveXorY.Size = New System.Drawing.Size(130, 19)
        Me.lblMoveXorY.StopChangeEvent = True
        Me.lblMoveXorY.TabIndex = 102
        Me.lblMoveXorY.Text = "移動軸 ："
        Me.lblMoveXorY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveXorY.TextIdent = "lblMoveAxis"
        Me.lblMoveXorY.TransparentBackground = True
        Me.lblMoveXorY.UnitNo = -1
        '
        'lblXorYCoordinateValue
        '
        Me.lblXorYCoordinateValue.DataIdent = ""
        Me.lblXorYCoordinateValue.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblXorYCoordinateValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblXorYCoordinateValue.Location = New System.Drawing.Point(148, 72)
        Me.lblXorYCoordinateValue.Name = "lblXorYCoordinateValue"
        Me.lblXorYCoordinateValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYCoordinateValue.RefreshWindow = Nothing
        Me.lblXorYCoordinateValue.Size = New System.Drawing.Size(180, 19)
        Me.lblXorYCoordinateValue.StopChangeEvent = True
        Me.lblXorYCoordinateValue.TabIndex = 103
        Me.lblXorYCoordinateValue.Text = "左手系/右手系"
        Me.lblXorYCoordinateValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYCoordinateValue.TextIdent = ""
        Me.lblXorYCoordinateValue.TransparentBackground = True
        Me.lblXorYCoordinateValue.UnitNo = -1
        '
        'lblMoveAxisXorY
        '
        Me.lblMoveAxisXorY.DataIdent = ""
        Me.lblMoveAxisXorY.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblMoveAxisXorY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMoveAxisXorY.Location = New System.Drawing.Point(148, 47)
        Me.lblMoveAxisXorY.Name = "lblMoveAxisXorY"
        Me.lblMoveAxisXorY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXorY.RefreshWindow = Nothing
        Me.lblMoveAxisXorY.Size = New System.Drawing.Size(180, 19)
        Me.lblMoveAxisXorY.StopChangeEvent = True
        Me.lblMoveAxisXorY.TabIndex = 103
        Me.lblMoveAxisXorY.Text = "X軸"
        Me.lblMoveAxisXorY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXorY.TextIdent = ""
        Me.lblMoveAxisXorY.TransparentBackground = True
        Me.lblMoveAxisXorY.UnitNo = -1
        '
        'lblStageTypeXorY
        '
        Me.lblStageTypeXorY.DataIdent = ""
        Me.lblStageTypeXorY.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblStageTypeXorY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStageTypeXorY.Location = New System.Drawing.Point(15, 25)
        Me.lblStageTypeXorY.Name = "lblStageTypeXorY"
        Me.lblStageTypeXorY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageTypeXorY.RefreshWindow = Nothing
        Me.lblStageTypeXorY.Size = New System.Drawing.Size(104, 19)
        Me.lblStageTypeXorY.StopChangeEvent = True
        Me.lblStageTypeXorY.TabIndex = 38
        Me.lblStageTypeXorY.Text = "ステージ種類 ："
        Me.lblStageTypeXorY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageTypeXorY.TextIdent = "lblStageType"
        Me.lblStageTypeXorY.TransparentBackground = True
        Me.lblStageTypeXorY.UnitNo = -1
        '
        'lblXorYStage
        '
        Me.lblXorYStage.DataIdent = ""
        Me.lblXorYStage.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblXorYStage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblXorYStage.Location = New System.Drawing.Point(148, 25)
        Me.lblXorYStage.Name = "lblXorYStage"
        Me.lblXorYStage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYStage.RefreshWindow = Nothing
        Me.lblXorYStage.Size = New System.Drawing.Size(180, 19)
        Me.lblXorYStage.StopChangeEvent = True
        Me.lblXorYStage.TabIndex = 44
        Me.lblXorYStage.Text = "X(Y)ステージ"
        Me.lblXorYStage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYStage.TextIdent = "lblXorYStage"
        Me.lblXorYStage.TransparentBackground = True
        Me.lblXorYStage.UnitNo = -1
        '
        'grpDataXT
        '
        Me.grpDataXT.Controls.Add(Me.lblXthCoordinate)
        Me.grpDataXT.Controls.Add(Me.lblMoveXT)
        Me.grpDataXT.Controls.Add(Me.lblXthCoordinateValue)
        Me.grpDataXT.Controls.Add(Me.lblMoveAxis8)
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
        Me.grpDataXT.Location = New System.Drawing.Point(418, 177)
        Me.grpDataXT.Name = "grpDataXT"
        Me.grpDataXT.Size = New System.Drawing.Size(341, 178)
        Me.grpDataXT.TabIndex = 68
        Me.grpDataXT.TextIdent = "grpRefData"
        Me.grpDataXT.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDataXT.TitleText = "参照データ表示"
        Me.grpDataXT.TransparentBackground = False
        Me.grpDataXT.Visible = False
        '
        'lblXthCoordinate
        '
        Me.lblXthCoordinate.DataIdent = ""
        Me.lblXthCoordinate.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblXthCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblXthCoordinate.Location = New System.Drawing.Point(15, 100)
        Me.lblXthCoordinate.Name = "lblXthCoordinate"
        Me.lblXthCoordinate.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXthCoordinate.RefreshWindow = Nothing
        Me.lblXthCoordinate.Size = New System.Drawing.Size(121, 19)
        Me.lblXthCoordinate.StopChangeEvent = True
        Me.lblXthCoordinate.TabIndex = 104
        Me.lblXthCoordinate.Text = "座標系 :"
        Me.lblXthCoordinate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXthCoordinate.TextIdent = "lblCoordinate"
        Me.lblXthCoordinate.TransparentBackground = True
        Me.lblXthCoordinate.UnitNo = -1
        '
        'lblMoveXT
        '
        Me.lblMoveXT.DataIdent = ""
        Me.lblMoveXT.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblMoveXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMoveXT.Location = New System.Drawing.Point(15, 50)
        Me.lblMoveXT.Name = "lblMoveXT"
        Me.lblMoveXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveXT.RefreshWindow = Nothing
        Me.lblMoveXT.Size = New System.Drawing.Size(130, 19)
        Me.lblMoveXT.StopChangeEvent = True
        Me.lblMoveXT.TabIndex = 102
        Me.lblMoveXT.Text = "移動軸 ："
        Me.lblMoveXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveXT.TextIdent = "lblMoveAxis"
        Me.lblMoveXT.TransparentBackground = True
        Me.lblMoveXT.UnitNo = -1
        '
        'lblXthCoordinateValue
        '
        Me.lblXthCoordinateValue.DataIdent = ""
        Me.lblXthCoordinateValue.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblXthCoordinateValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblXthCoordinateValue.Location = New System.Drawing.Point(202, 100)
        Me.lblXthCoordinateValue.Name = "lblXthCoordinateValue"
        Me.lblXthCoordinateValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXthCoordinateValue.RefreshWindow = Nothing
        Me.lblXthCoordinateValue.Size = New System.Drawing.Size(120, 19)
        Me.lblXthCoordinateValue.StopChangeEvent = True
        Me.lblXthCoordinateValue.TabIndex = 103
        Me.lblXthCoordinateValue.Text = "左手系/右手系"
        Me.lblXthCoordinateValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXthCoordinateValue.TextIdent = ""
        Me.lblXthCoordinateValue.TransparentBackground = True
        Me.lblXthCoordinateValue.UnitNo = -1
        '
        'lblMoveAxis8
        '
        Me.lblMoveAxis8.DataIdent = ""
        Me.lblMoveAxis8.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.lblMoveAxis8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMoveAxis8.Location = New System.Drawing.Point(202, 50)
        Me.lblMoveAxis8.Name = "lblMoveAxis8"
        Me.lblMoveAxis8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxis8.RefreshWindow = Nothing
        Me.lblMoveAxis8.Size = New System.Drawing.Size(120, 19)
        Me.lblMoveAxis8.StopChangeEvent = True
        Me.lblMoveAxis8.TabIndex = 103
        Me.lblMoveAxis8.Text = "X軸"
        Me.lblMoveAxis8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxis8.TextIdent = ""
        Me.lblMoveAxis8.TransparentBackground = True
        Me.lblMoveAxis8.UnitNo = -1
        '
        'lblCamMoveXT
        '
        Me.lblCamMoveXT.DataIdent = ""
        Me.lblCamMoveXT.DataType = FZ_CustomControl.DATATYPE.STRING_DT
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
    End Sub

End Class
