Option Strict Off
Option Explicit On
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenu0 = New System.Windows.Forms.TabPage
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
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.grpMachineSetting = New FZ_CustomControl.GroupPanel
        Me.cmbSceneNo = New FZ_CustomControl.ComboBoxEx
        Me.cmbUnitNo = New FZ_CustomControl.ComboBoxEx
        Me.lblUnitNo = New FZ_CustomControl.LabelEx
        Me.lblSceneNo = New FZ_CustomControl.LabelEx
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
        Me.grpParam2 = New FZ_CustomControl.GroupPanel
        Me.lblXYZRGripRobotApplicationSetting = New FZ_CustomControl.LabelEx
        Me.lblXYZRGripRobotApplication = New FZ_CustomControl.LabelEx
        Me.lblMoveAxisXYZR = New FZ_CustomControl.LabelEx
        Me.lblRobotCtrlSetting = New FZ_CustomControl.LabelEx
        Me.lblCamMoveXYZR = New FZ_CustomControl.LabelEx
        Me.lblRobotCtrl = New FZ_CustomControl.LabelEx
        Me.grpDataXYZ = New FZ_CustomControl.GroupPanel
        Me.lblRobotType1 = New FZ_CustomControl.LabelEx
        Me.lblRobotXYZ = New FZ_CustomControl.LabelEx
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
        Me.grpDataXY = New FZ_CustomControl.GroupPanel
        Me.lblStageType1 = New FZ_CustomControl.LabelEx
        Me.lblStageXY = New FZ_CustomControl.LabelEx
        Me.grpDataXorY = New FZ_CustomControl.GroupPanel
        Me.lblXorYCoordinate = New FZ_CustomControl.LabelEx
        Me.lblXorYCoordinateValue = New FZ_CustomControl.LabelEx
        Me.lblMoveAxis9 = New FZ_CustomControl.LabelEx
        Me.lblMoveXorY = New FZ_CustomControl.LabelEx
        Me.lblStageType9 = New FZ_CustomControl.LabelEx
        Me.lblStageXorY = New FZ_CustomControl.LabelEx
        Me.grpDataXL = New FZ_CustomControl.GroupPanel
        Me.lblXLCoordinate = New FZ_CustomControl.LabelEx
        Me.lblXLCoordinateValue = New FZ_CustomControl.LabelEx
        Me.lblMoveAxis7 = New FZ_CustomControl.LabelEx
        Me.lblMoveXL = New FZ_CustomControl.LabelEx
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
        Me.grpDataXYT = New FZ_CustomControl.GroupPanel
        Me.lblMoveAxisXYT = New FZ_CustomControl.LabelEx
        Me.lblCamMoveXYT = New FZ_CustomControl.LabelEx
        Me.lblThetaTypeXYT = New FZ_CustomControl.LabelEx
        Me.lblThetaKindXYT = New FZ_CustomControl.LabelEx
        Me.lblStageType2 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal2 = New FZ_CustomControl.LabelEx
        Me.lblStageXYT = New FZ_CustomControl.LabelEx
        Me.lblRotXYT = New FZ_CustomControl.LabelEx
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
        Me.tabMenu1 = New System.Windows.Forms.TabPage
        Me.grpStageAxisSetting = New FZ_CustomControl.GroupPanel
        Me.grpOriginPos = New FZ_CustomControl.GroupPanel
        Me.valOriginY = New FZ_CustomControl.ValueSetControl
        Me.valOriginX = New FZ_CustomControl.ValueSetControl
        Me.lblOriginY = New FZ_CustomControl.LabelEx
        Me.rdoReal = New FZ_CustomControl.RadioButtonEx
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.rdoPixel = New FZ_CustomControl.RadioButtonEx
        Me.lblMethod = New FZ_CustomControl.LabelEx
        Me.lblOriginX = New FZ_CustomControl.LabelEx
        Me.stdPosPixel = New FZ_CustomControl.StandardSet
        Me.rdoRightSystem = New FZ_CustomControl.RadioButtonEx
        Me.rdoLeftSystem = New FZ_CustomControl.RadioButtonEx
        Me.lblCoordinate = New FZ_CustomControl.LabelEx
        Me.valAngle = New FZ_CustomControl.ValueSetControl
        Me.lblAngle = New FZ_CustomControl.LabelEx
        Me.lblRotationPos = New FZ_CustomControl.LabelEx
        Me.valScale = New FZ_CustomControl.ValueSetControl
        Me.lblScale = New FZ_CustomControl.LabelEx
        Me.zoomMain = New FZ_CustomControl.ZoomBrowser
        Me.tabMenu2 = New System.Windows.Forms.TabPage
        Me.grpXorYSetting = New FZ_CustomControl.GroupPanel
        Me.valMovementY9 = New FZ_CustomControl.ValueSetControl
        Me.lblMovementY9 = New FZ_CustomControl.LabelEx
        Me.lblMovementX9 = New FZ_CustomControl.LabelEx
        Me.valMovementX9 = New FZ_CustomControl.ValueSetControl
        Me.grpCurrentSettingXorY = New FZ_CustomControl.GroupPanel
        Me.valCurrentAxisY9 = New FZ_CustomControl.ValueSetControl
        Me.valCurrentAxisX9 = New FZ_CustomControl.ValueSetControl
        Me.lblCurrentAxisY9 = New FZ_CustomControl.LabelEx
        Me.lblCurrentAxisX9 = New FZ_CustomControl.LabelEx
        Me.grpCurrentSettingXT = New FZ_CustomControl.GroupPanel
        Me.valCurrentAxisTheta8 = New FZ_CustomControl.ValueSetControl
        Me.valCurrentAxisY8 = New FZ_CustomControl.ValueSetControl
        Me.valCurrentAxisX8 = New FZ_CustomControl.ValueSetControl
        Me.lblcalCurrentAxisThetaXT8 = New FZ_CustomControl.LabelEx
        Me.lblCurrentAxisY8 = New FZ_CustomControl.LabelEx
        Me.lblCurrentAxisX8 = New FZ_CustomControl.LabelEx
        Me.grpCurrentSettingXYT = New FZ_CustomControl.GroupPanel
        Me.valCurrentAxisTheta = New FZ_CustomControl.ValueSetControl
        Me.valCurrentAxisY = New FZ_CustomControl.ValueSetControl
        Me.valCurrentAxisX = New FZ_CustomControl.ValueSetControl
        Me.LabelEx31 = New FZ_CustomControl.LabelEx
        Me.LabelEx35 = New FZ_CustomControl.LabelEx
        Me.LabelEx39 = New FZ_CustomControl.LabelEx
        Me.grpCurrentSettingUVWR = New FZ_CustomControl.GroupPanel
        Me.valCurrentAxisR2 = New FZ_CustomControl.ValueSetControl
        Me.valCurrentAxisW2 = New FZ_CustomControl.ValueSetControl
        Me.valCurrentAxisV2 = New FZ_CustomControl.ValueSetControl
        Me.valCurrentAxisU2 = New FZ_CustomControl.ValueSetControl
        Me.LabelEx5 = New FZ_CustomControl.LabelEx
        Me.lblAxisT = New FZ_CustomControl.LabelEx
        Me.lblAxisY = New FZ_CustomControl.LabelEx
        Me.LabelEx6 = New FZ_CustomControl.LabelEx
        Me.grpXYSetting = New FZ_CustomControl.GroupPanel
        Me.lblMovementY1 = New FZ_CustomControl.LabelEx
        Me.lblMovementX1 = New FZ_CustomControl.LabelEx
        Me.valMovementY1 = New FZ_CustomControl.ValueSetControl
        Me.valMovementX1 = New FZ_CustomControl.ValueSetControl
        Me.grpUVWSetting = New FZ_CustomControl.GroupPanel
        Me.lblMovementW1 = New FZ_CustomControl.LabelEx
        Me.lblMovementV1 = New FZ_CustomControl.LabelEx
        Me.lblMovementU1 = New FZ_CustomControl.LabelEx
        Me.valMovementW1 = New FZ_CustomControl.ValueSetControl
        Me.valMovementV1 = New FZ_CustomControl.ValueSetControl
        Me.valMovementU1 = New FZ_CustomControl.ValueSetControl
        Me.grpPic = New FZ_CustomControl.GroupPanel
        Me.rdbItemPic = New FZ_CustomControl.RadioButtonEx
        Me.rdbCameraPic = New FZ_CustomControl.RadioButtonEx
        Me.grpUVWRSetting = New FZ_CustomControl.GroupPanel
        Me.lblMovementR = New FZ_CustomControl.LabelEx
        Me.valMovementR2 = New FZ_CustomControl.ValueSetControl
        Me.lblMovementW = New FZ_CustomControl.LabelEx
        Me.lblMovementV = New FZ_CustomControl.LabelEx
        Me.lblMovementU = New FZ_CustomControl.LabelEx
        Me.valMovementW2 = New FZ_CustomControl.ValueSetControl
        Me.valMovementV2 = New FZ_CustomControl.ValueSetControl
        Me.valMovementU2 = New FZ_CustomControl.ValueSetControl
        Me.grpXTSetting = New FZ_CustomControl.GroupPanel
        Me.lblMovementTheta8 = New FZ_CustomControl.LabelEx
        Me.lblMovementY8 = New FZ_CustomControl.LabelEx
        Me.lblMovementX8 = New FZ_CustomControl.LabelEx
        Me.valMovementTheta8 = New FZ_CustomControl.ValueSetControl
        Me.valMovementY8 = New FZ_CustomControl.ValueSetControl
        Me.valMovementX8 = New FZ_CustomControl.ValueSetControl
        Me.grpXYTSetting = New FZ_CustomControl.GroupPanel
        Me.lblMovementTheta = New FZ_CustomControl.LabelEx
        Me.lblMovementY = New FZ_CustomControl.LabelEx
        Me.lblMovementX = New FZ_CustomControl.LabelEx
        Me.valMovementTheta = New FZ_CustomControl.ValueSetControl
        Me.valMovementY = New FZ_CustomControl.ValueSetControl
        Me.valMovementX = New FZ_CustomControl.ValueSetControl
        Me.grpCurrentSettingXY = New FZ_CustomControl.GroupPanel
        Me.valCurrentAxisY1 = New FZ_CustomControl.ValueSetControl
        Me.valCurrentAxisX1 = New FZ_CustomControl.ValueSetControl
        Me.LabelEx23 = New FZ_CustomControl.LabelEx
        Me.LabelEx27 = New FZ_CustomControl.LabelEx
        Me.grpCurrentSettingUVW = New FZ_CustomControl.GroupPanel
        Me.valCurrentAxisW1 = New FZ_CustomControl.ValueSetControl
        Me.valCurrentAxisV1 = New FZ_CustomControl.ValueSetControl
        Me.valCurrentAxisU1 = New FZ_CustomControl.ValueSetControl
        Me.LabelEx16 = New FZ_CustomControl.LabelEx
        Me.LabelEx19 = New FZ_CustomControl.LabelEx
        Me.LabelEx20 = New FZ_CustomControl.LabelEx
        Me.tcNormal.SuspendLayout()
        Me.tabMenu0.SuspendLayout()
        Me.grpDataXYZWPR.SuspendLayout()
        Me.grpParamXYZWPR.SuspendLayout()
        Me.grpMachineSetting.SuspendLayout()
        Me.grpDataXYZR.SuspendLayout()
        Me.grpPickPlaceParamXYZR.SuspendLayout()
        Me.grpParam2.SuspendLayout()
        Me.grpDataXYZ.SuspendLayout()
        Me.grpDataUVW.SuspendLayout()
        Me.grpAxisKind1.SuspendLayout()
        Me.grpAxisSetting1.SuspendLayout()
        Me.grpCoordSetting1.SuspendLayout()
        Me.grpDataUVWR.SuspendLayout()
        Me.grpAxisKind2.SuspendLayout()
        Me.grpAxisSetting2.SuspendLayout()
        Me.grpCoordSetting2.SuspendLayout()
        Me.grpDataXT.SuspendLayout()
        Me.grpDataXY.SuspendLayout()
        Me.grpDataXorY.SuspendLayout()
        Me.grpDataXL.SuspendLayout()
        Me.grpParam7.SuspendLayout()
        Me.grpDataXYT.SuspendLayout()
        Me.grpDataXYL.SuspendLayout()
        Me.grpParam1.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpStageAxisSetting.SuspendLayout()
        Me.grpOriginPos.SuspendLayout()
        Me.tabMenu2.SuspendLayout()
        Me.grpXorYSetting.SuspendLayout()
        Me.grpCurrentSettingXorY.SuspendLayout()
        Me.grpCurrentSettingXT.SuspendLayout()
        Me.grpCurrentSettingXYT.SuspendLayout()
        Me.grpCurrentSettingUVWR.SuspendLayout()
        Me.grpXYSetting.SuspendLayout()
        Me.grpUVWSetting.SuspendLayout()
        Me.grpPic.SuspendLayout()
        Me.grpUVWRSetting.SuspendLayout()
        Me.grpXTSetting.SuspendLayout()
        Me.grpXYTSetting.SuspendLayout()
        Me.grpCurrentSettingXY.SuspendLayout()
        Me.grpCurrentSettingUVW.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 120
        Me.tsbNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenu0)
        Me.tcNormal.Controls.Add(Me.tabMenu1)
        Me.tcNormal.Controls.Add(Me.tabMenu2)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenu0
        '
        Me.tabMenu0.Controls.Add(Me.lblRobotWarn)
        Me.tabMenu0.Controls.Add(Me.grpDataXYZWPR)
        Me.tabMenu0.Controls.Add(Me.btnCancel)
        Me.tabMenu0.Controls.Add(Me.btnOK)
        Me.tabMenu0.Controls.Add(Me.grpMachineSetting)
        Me.tabMenu0.Controls.Add(Me.grpDataXYZR)
        Me.tabMenu0.Controls.Add(Me.grpDataXYZ)
        Me.tabMenu0.Controls.Add(Me.grpDataUVW)
        Me.tabMenu0.Controls.Add(Me.grpDataUVWR)
        Me.tabMenu0.Controls.Add(Me.grpDataXT)
        Me.tabMenu0.Controls.Add(Me.grpDataXY)
        Me.tabMenu0.Controls.Add(Me.grpDataXorY)
        Me.tabMenu0.Controls.Add(Me.grpDataXL)
        Me.tabMenu0.Controls.Add(Me.grpDataXYT)
        Me.tabMenu0.Controls.Add(Me.grpDataXYL)
        Me.tabMenu0.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu0.Name = "tabMenu0"
        Me.tabMenu0.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu0.Text = "外部機器設定"
        '
        'lblRobotWarn
        '
        Me.lblRobotWarn.DataIdent = ""
        Me.lblRobotWarn.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblRobotWarn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotWarn.ForeColor = System.Drawing.Color.Red
        Me.lblRobotWarn.Location = New System.Drawing.Point(62, 634)
        Me.lblRobotWarn.Name = "lblRobotWarn"
        Me.lblRobotWarn.PasswordChar = ChrW(0)
        Me.lblRobotWarn.RefreshWindow = Nothing
        Me.lblRobotWarn.Size = New System.Drawing.Size(541, 25)
        Me.lblRobotWarn.StopChangeEvent = True
        Me.lblRobotWarn.TabIndex = 100
        Me.lblRobotWarn.Text = "エラーメッセージ"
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
        Me.grpDataXYZWPR.Location = New System.Drawing.Point(238, 269)
        Me.grpDataXYZWPR.Name = "grpDataXYZWPR"
        Me.grpDataXYZWPR.Size = New System.Drawing.Size(541, 168)
        Me.grpDataXYZWPR.TextIdent = "grpRefData"
        Me.grpDataXYZWPR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYZWPR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXYZWPR.TitleText = "参照データ表示"
        Me.grpDataXYZWPR.TransparentBackground = False
        Me.grpDataXYZWPR.Visible = False
        '
        'lblXYZWPRRobotType
        '
        Me.lblXYZWPRRobotType.DataIdent = ""
        Me.lblXYZWPRRobotType.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXYZWPRRobotType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRRobotType.Location = New System.Drawing.Point(15, 25)
        Me.lblXYZWPRRobotType.Name = "lblXYZWPRRobotType"
        Me.lblXYZWPRRobotType.PasswordChar = ChrW(0)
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
        Me.lblXYZWPRRotPolarVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXYZWPRRotPolarVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRRotPolarVal.Location = New System.Drawing.Point(15, 50)
        Me.lblXYZWPRRotPolarVal.Name = "lblXYZWPRRotPolarVal"
        Me.lblXYZWPRRotPolarVal.PasswordChar = ChrW(0)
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
        Me.lblXYZWPRRobot.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXYZWPRRobot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRRobot.Location = New System.Drawing.Point(150, 25)
        Me.lblXYZWPRRobot.Name = "lblXYZWPRRobot"
        Me.lblXYZWPRRobot.PasswordChar = ChrW(0)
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
        Me.lblXYZWPRRot.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXYZWPRRot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRRot.Location = New System.Drawing.Point(150, 50)
        Me.lblXYZWPRRot.Name = "lblXYZWPRRot"
        Me.lblXYZWPRRot.PasswordChar = ChrW(0)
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
        Me.grpParamXYZWPR.Location = New System.Drawing.Point(15, 80)
        Me.grpParamXYZWPR.Name = "grpParamXYZWPR"
        Me.grpParamXYZWPR.Size = New System.Drawing.Size(507, 80)
        Me.grpParamXYZWPR.TextIdent = "grpParam"
        Me.grpParamXYZWPR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpParamXYZWPR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpParamXYZWPR.TitleText = "固有パラメータ"
        Me.grpParamXYZWPR.TransparentBackground = False
        '
        'lblXYZWPRPoseRotationType
        '
        Me.lblXYZWPRPoseRotationType.DataIdent = ""
        Me.lblXYZWPRPoseRotationType.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXYZWPRPoseRotationType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRPoseRotationType.Location = New System.Drawing.Point(15, 50)
        Me.lblXYZWPRPoseRotationType.Name = "lblXYZWPRPoseRotationType"
        Me.lblXYZWPRPoseRotationType.PasswordChar = ChrW(0)
        Me.lblXYZWPRPoseRotationType.RefreshWindow = Nothing
        Me.lblXYZWPRPoseRotationType.Size = New System.Drawing.Size(192, 19)
        Me.lblXYZWPRPoseRotationType.StopChangeEvent = True
        Me.lblXYZWPRPoseRotationType.TabIndex = 99
        Me.lblXYZWPRPoseRotationType.Text = "ロボット座標系定義 :"
        Me.lblXYZWPRPoseRotationType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRPoseRotationType.TextIdent = "lblPoseRotationType"
        Me.lblXYZWPRPoseRotationType.TransparentBackground = True
        Me.lblXYZWPRPoseRotationType.UnitNo = -1
        '
        'lblXYZWPRPoseRotationTypeSetting
        '
        Me.lblXYZWPRPoseRotationTypeSetting.DataIdent = ""
        Me.lblXYZWPRPoseRotationTypeSetting.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXYZWPRPoseRotationTypeSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRPoseRotationTypeSetting.Location = New System.Drawing.Point(227, 50)
        Me.lblXYZWPRPoseRotationTypeSetting.Name = "lblXYZWPRPoseRotationTypeSetting"
        Me.lblXYZWPRPoseRotationTypeSetting.PasswordChar = ChrW(0)
        Me.lblXYZWPRPoseRotationTypeSetting.RefreshWindow = Nothing
        Me.lblXYZWPRPoseRotationTypeSetting.Size = New System.Drawing.Size(200, 19)
        Me.lblXYZWPRPoseRotationTypeSetting.StopChangeEvent = True
        Me.lblXYZWPRPoseRotationTypeSetting.TabIndex = 100
        Me.lblXYZWPRPoseRotationTypeSetting.Text = "X軸 + Y軸"
        Me.lblXYZWPRPoseRotationTypeSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRPoseRotationTypeSetting.TextIdent = ""
        Me.lblXYZWPRPoseRotationTypeSetting.TransparentBackground = True
        Me.lblXYZWPRPoseRotationTypeSetting.UnitNo = -1
        '
        'lblXYZWPRCameraMountSetting
        '
        Me.lblXYZWPRCameraMountSetting.DataIdent = ""
        Me.lblXYZWPRCameraMountSetting.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXYZWPRCameraMountSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRCameraMountSetting.Location = New System.Drawing.Point(227, 25)
        Me.lblXYZWPRCameraMountSetting.Name = "lblXYZWPRCameraMountSetting"
        Me.lblXYZWPRCameraMountSetting.PasswordChar = ChrW(0)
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
        Me.lblXYZWPRCameraMount.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXYZWPRCameraMount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRCameraMount.Location = New System.Drawing.Point(15, 25)
        Me.lblXYZWPRCameraMount.Name = "lblXYZWPRCameraMount"
        Me.lblXYZWPRCameraMount.PasswordChar = ChrW(0)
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
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Both
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(287, 659)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Both
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(201, 659)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'grpMachineSetting
        '
        Me.grpMachineSetting.Controls.Add(Me.cmbSceneNo)
        Me.grpMachineSetting.Controls.Add(Me.cmbUnitNo)
        Me.grpMachineSetting.Controls.Add(Me.lblUnitNo)
        Me.grpMachineSetting.Controls.Add(Me.lblSceneNo)
        Me.grpMachineSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMachineSetting.FrameWidth = 2
        Me.grpMachineSetting.Location = New System.Drawing.Point(13, 19)
        Me.grpMachineSetting.Name = "grpMachineSetting"
        Me.grpMachineSetting.Size = New System.Drawing.Size(341, 103)
        Me.grpMachineSetting.TextIdent = "grpMachineSetting"
        Me.grpMachineSetting.TitleColor = System.Drawing.Color.Black
        Me.grpMachineSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpMachineSetting.TitleText = "外部機器データ参照"
        Me.grpMachineSetting.TransparentBackground = False
        '
        'cmbSceneNo
        '
        Me.cmbSceneNo.DataIdent = ""
        Me.cmbSceneNo.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.cmbSceneNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbSceneNo.Location = New System.Drawing.Point(146, 25)
        Me.cmbSceneNo.Name = "cmbSceneNo"
        Me.cmbSceneNo.RefreshWindow = Nothing
        Me.cmbSceneNo.Size = New System.Drawing.Size(184, 20)
        Me.cmbSceneNo.TabIndex = 78
        Me.cmbSceneNo.UnitNo = -1
        '
        'cmbUnitNo
        '
        Me.cmbUnitNo.DataIdent = ""
        Me.cmbUnitNo.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.cmbUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbUnitNo.Location = New System.Drawing.Point(146, 60)
        Me.cmbUnitNo.Name = "cmbUnitNo"
        Me.cmbUnitNo.RefreshWindow = Nothing
        Me.cmbUnitNo.Size = New System.Drawing.Size(184, 20)
        Me.cmbUnitNo.TabIndex = 5
        Me.cmbUnitNo.UnitNo = -1
        '
        'lblUnitNo
        '
        Me.lblUnitNo.DataIdent = ""
        Me.lblUnitNo.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUnitNo.Location = New System.Drawing.Point(13, 64)
        Me.lblUnitNo.Name = "lblUnitNo"
        Me.lblUnitNo.PasswordChar = ChrW(0)
        Me.lblUnitNo.RefreshWindow = Nothing
        Me.lblUnitNo.Size = New System.Drawing.Size(147, 19)
        Me.lblUnitNo.StopChangeEvent = True
        Me.lblUnitNo.TabIndex = 51
        Me.lblUnitNo.Text = "参照ユニット番号 ："
        Me.lblUnitNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUnitNo.TextIdent = "lblUnitNo"
        Me.lblUnitNo.TransparentBackground = True
        Me.lblUnitNo.UnitNo = -1
        '
        'lblSceneNo
        '
        Me.lblSceneNo.DataIdent = ""
        Me.lblSceneNo.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblSceneNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSceneNo.Location = New System.Drawing.Point(13, 29)
        Me.lblSceneNo.Name = "lblSceneNo"
        Me.lblSceneNo.PasswordChar = ChrW(0)
        Me.lblSceneNo.RefreshWindow = Nothing
        Me.lblSceneNo.Size = New System.Drawing.Size(147, 19)
        Me.lblSceneNo.StopChangeEvent = True
        Me.lblSceneNo.TabIndex = 50
        Me.lblSceneNo.Text = "参照シーン番号 ："
        Me.lblSceneNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSceneNo.TextIdent = "lblSceneNo"
        Me.lblSceneNo.TransparentBackground = True
        Me.lblSceneNo.UnitNo = -1
        '
        'grpDataXYZR
        '
        Me.grpDataXYZR.Controls.Add(Me.grpPickPlaceParamXYZR)
        Me.grpDataXYZR.Controls.Add(Me.lblRobotType2)
        Me.grpDataXYZR.Controls.Add(Me.lblRotPolarVal6)
        Me.grpDataXYZR.Controls.Add(Me.lblRobotXYZR)
        Me.grpDataXYZR.Controls.Add(Me.lblRotXYZR)
        Me.grpDataXYZR.Controls.Add(Me.grpParam2)
        Me.grpDataXYZR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXYZR.FrameWidth = 2
        Me.grpDataXYZR.Location = New System.Drawing.Point(18, 341)
        Me.grpDataXYZR.Name = "grpDataXYZR"
        Me.grpDataXYZR.Size = New System.Drawing.Size(541, 280)
        Me.grpDataXYZR.TextIdent = "grpRefData"
        Me.grpDataXYZR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYZR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXYZR.TitleText = "参照データ表示"
        Me.grpDataXYZR.TransparentBackground = False
        '
        'grpPickPlaceParamXYZR
        '
        Me.grpPickPlaceParamXYZR.Controls.Add(Me.lblXYZRPPRobotApplicationSetting)
        Me.grpPickPlaceParamXYZR.Controls.Add(Me.lblXYZRPPRobotApplication)
        Me.grpPickPlaceParamXYZR.Controls.Add(Me.lblXYZRPPCameraMountSetting)
        Me.grpPickPlaceParamXYZR.Controls.Add(Me.lblXYZRPPCameraMount)
        Me.grpPickPlaceParamXYZR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPickPlaceParamXYZR.FrameWidth = 2
        Me.grpPickPlaceParamXYZR.Location = New System.Drawing.Point(16, 192)
        Me.grpPickPlaceParamXYZR.Name = "grpPickPlaceParamXYZR"
        Me.grpPickPlaceParamXYZR.Size = New System.Drawing.Size(507, 80)
        Me.grpPickPlaceParamXYZR.TextIdent = "grpParam"
        Me.grpPickPlaceParamXYZR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpPickPlaceParamXYZR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPickPlaceParamXYZR.TitleText = "固有パラメータ"
        Me.grpPickPlaceParamXYZR.TransparentBackground = False
        '
        'lblXYZRPPRobotApplicationSetting
        '
        Me.lblXYZRPPRobotApplicationSetting.DataIdent = ""
        Me.lblXYZRPPRobotApplicationSetting.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXYZRPPRobotApplicationSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRPPRobotApplicationSetting.Location = New System.Drawing.Point(227, 25)
        Me.lblXYZRPPRobotApplicationSetting.Name = "lblXYZRPPRobotApplicationSetting"
        Me.lblXYZRPPRobotApplicationSetting.PasswordChar = ChrW(0)
        Me.lblXYZRPPRobotApplicationSetting.RefreshWindow = Nothing
        Me.lblXYZRPPRobotApplicationSetting.Size = New System.Drawing.Size(258, 19)
        Me.lblXYZRPPRobotApplicationSetting.StopChangeEvent = True
        Me.lblXYZRPPRobotApplicationSetting.TabIndex = 54
        Me.lblXYZRPPRobotApplicationSetting.Text = "ピック/プレース"
        Me.lblXYZRPPRobotApplicationSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRPPRobotApplicationSetting.TextIdent = "lblPickPlace"
        Me.lblXYZRPPRobotApplicationSetting.TransparentBackground = True
        Me.lblXYZRPPRobotApplicationSetting.UnitNo = -1
        '
        'lblXYZRPPRobotApplication
        '
        Me.lblXYZRPPRobotApplication.DataIdent = ""
        Me.lblXYZRPPRobotApplication.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXYZRPPRobotApplication.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRPPRobotApplication.Location = New System.Drawing.Point(15, 25)
        Me.lblXYZRPPRobotApplication.Name = "lblXYZRPPRobotApplication"
        Me.lblXYZRPPRobotApplication.PasswordChar = ChrW(0)
        Me.lblXYZRPPRobotApplication.RefreshWindow = Nothing
        Me.lblXYZRPPRobotApplication.Size = New System.Drawing.Size(206, 19)
        Me.lblXYZRPPRobotApplication.StopChangeEvent = True
        Me.lblXYZRPPRobotApplication.TabIndex = 53
        Me.lblXYZRPPRobotApplication.Text = "ロボットアプリケーション :"
        Me.lblXYZRPPRobotApplication.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRPPRobotApplication.TextIdent = "lblRobotApplication"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
    End Sub
#End Region
End Class
