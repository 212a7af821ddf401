Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'grpGripCorrectParamXYZR
        '
        Me.grpGripCorrectParamXYZR.FrameWidth = 2
        Me.grpGripCorrectParamXYZR.Location = New System.Drawing.Point(15, 78)
        Me.grpGripCorrectParamXYZR.Name = "grpGripCorrectParamXYZR"
        Me.grpGripCorrectParamXYZR.Size = New System.Drawing.Size(507, 104)
        Me.grpGripCorrectParamXYZR.TabIndex = 54
        Me.grpGripCorrectParamXYZR.TextIdent = "grpParam"
        Me.grpGripCorrectParamXYZR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpGripCorrectParamXYZR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpGripCorrectParamXYZR.TitleText = "固有パラメータ"
        Me.grpGripCorrectParamXYZR.TransparentBackground = False
        '
        'lblXYZRGripRobotApplicationSetting
        '
        Me.lblXYZRGripRobotApplicationSetting.DataIdent = ""
        Me.lblXYZRGripRobotApplicationSetting.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblXYZRGripRobotApplicationSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblXYZRGripRobotApplicationSetting.Location = New System.Drawing.Point(227, 25)
        Me.lblXYZRGripRobotApplicationSetting.Name = "lblXYZRGripRobotApplicationSetting"
        Me.lblXYZRGripRobotApplicationSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRGripRobotApplicationSetting.RefreshWindow = Nothing
        Me.lblXYZRGripRobotApplicationSetting.Size = New System.Drawing.Size(258, 19)
        Me.lblXYZRGripRobotApplicationSetting.StopChangeEvent = True
        Me.lblXYZRGripRobotApplicationSetting.TabIndex = 105
        Me.lblXYZRGripRobotApplicationSetting.Text = "つかみずれ補正"
        Me.lblXYZRGripRobotApplicationSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRGripRobotApplicationSetting.TextIdent = "lblGripCorrect"
        Me.lblXYZRGripRobotApplicationSetting.TransparentBackground = True
        Me.lblXYZRGripRobotApplicationSetting.UnitNo = -1
        '
        'lblXYZRGripRobotApplication
        '
        Me.lblXYZRGripRobotApplication.DataIdent = ""
        Me.lblXYZRGripRobotApplication.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblXYZRGripRobotApplication.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblXYZRGripRobotApplication.Location = New System.Drawing.Point(15, 25)
        Me.lblXYZRGripRobotApplication.Name = "lblXYZRGripRobotApplication"
        Me.lblXYZRGripRobotApplication.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRGripRobotApplication.RefreshWindow = Nothing
        Me.lblXYZRGripRobotApplication.Size = New System.Drawing.Size(206, 19)
        Me.lblXYZRGripRobotApplication.StopChangeEvent = True
        Me.lblXYZRGripRobotApplication.TabIndex = 105
        Me.lblXYZRGripRobotApplication.Text = "ロボットアプリケーション :"
        Me.lblXYZRGripRobotApplication.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRGripRobotApplication.TextIdent = "lblRobotApplication"
        Me.lblXYZRGripRobotApplication.TransparentBackground = True
        Me.lblXYZRGripRobotApplication.UnitNo = -1
        '
        'lblMoveAxisXYZR
        '
        Me.lblMoveAxisXYZR.DataIdent = ""
        Me.lblMoveAxisXYZR.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblMoveAxisXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMoveAxisXYZR.Location = New System.Drawing.Point(227, 75)
        Me.lblMoveAxisXYZR.Name = "lblMoveAxisXYZR"
        Me.lblMoveAxisXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXYZR.RefreshWindow = Nothing
        Me.lblMoveAxisXYZR.Size = New System.Drawing.Size(174, 19)
        Me.lblMoveAxisXYZR.StopChangeEvent = True
        Me.lblMoveAxisXYZR.TabIndex = 103
        Me.lblMoveAxisXYZR.Text = "X軸 + Y軸"
        Me.lblMoveAxisXYZR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXYZR.TextIdent = ""
        Me.lblMoveAxisXYZR.TransparentBackground = True
        Me.lblMoveAxisXYZR.UnitNo = -1
        '
        'lblRobotCtrlSetting
        '
        Me.lblRobotCtrlSetting.DataIdent = ""
        Me.lblRobotCtrlSetting.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblRobotCtrlSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRobotCtrlSetting.Location = New System.Drawing.Point(227, 50)
        Me.lblRobotCtrlSetting.Name = "lblRobotCtrlSetting"
        Me.lblRobotCtrlSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotCtrlSetting.RefreshWindow = Nothing
        Me.lblRobotCtrlSetting.Size = New System.Drawing.Size(237, 19)
        Me.lblRobotCtrlSetting.StopChangeEvent = True
        Me.lblRobotCtrlSetting.TabIndex = 52
        Me.lblRobotCtrlSetting.Text = "ワークの計測位置に取りに行く"
        Me.lblRobotCtrlSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotCtrlSetting.TextIdent = ""
        Me.lblRobotCtrlSetting.TransparentBackground = True
        Me.lblRobotCtrlSetting.UnitNo = -1
        '
        'lblCamMoveXYZR
        '
        Me.lblCamMoveXYZR.DataIdent = ""
        Me.lblCamMoveXYZR.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblCamMoveXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCamMoveXYZR.Location = New System.Drawing.Point(15, 75)
        Me.lblCamMoveXYZR.Name = "lblCamMoveXYZR"
        Me.lblCamMoveXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXYZR.RefreshWindow = Nothing
        Me.lblCamMoveXYZR.Size = New System.Drawing.Size(184, 19)
        Me.lblCamMoveXYZR.StopChangeEvent = True
        Me.lblCamMoveXYZR.TabIndex = 102
        Me.lblCamMoveXYZR.Text = "カメラ移動軸 :"
        Me.lblCamMoveXYZR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXYZR.TextIdent = "lblCameraMove"
        Me.lblCamMoveXYZR.TransparentBackground = True
        Me.lblCamMoveXYZR.UnitNo = -1
        '
        'lblRobotCtrl
        '
        Me.lblRobotCtrl.DataIdent = ""
        Me.lblRobotCtrl.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblRobotCtrl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRobotCtrl.Location = New System.Drawing.Point(15, 50)
        Me.lblRobotCtrl.Name = "lblRobotCtrl"
        Me.lblRobotCtrl.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotCtrl.RefreshWindow = Nothing
        Me.lblRobotCtrl.Size = New System.Drawing.Size(206, 19)
        Me.lblRobotCtrl.StopChangeEvent = True
        Me.lblRobotCtrl.TabIndex = 51
        Me.lblRobotCtrl.Text = "ロボットの制御方法 ："
        Me.lblRobotCtrl.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotCtrl.TextIdent = "lblRobotCtrl"
        Me.lblRobotCtrl.TransparentBackground = True
        Me.lblRobotCtrl.UnitNo = -1
        '
        'grpDataXYZ
        '
        Me.grpDataXYZ.Controls.Add(Me.lblRobotType1)
        Me.grpDataXYZ.Controls.Add(Me.lblRobotXYZ)
        Me.grpDataXYZ.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXYZ.FrameWidth = 2
        Me.grpDataXYZ.Location = New System.Drawing.Point(18, 274)
        Me.grpDataXYZ.Name = "grpDataXYZ"
        Me.grpDataXYZ.Size = New System.Drawing.Size(341, 57)
        Me.grpDataXYZ.TabIndex = 76
        Me.grpDataXYZ.TextIdent = "grpRefData"
        Me.grpDataXYZ.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYZ.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDataXYZ.TitleText = "参照データ表示"
        Me.grpDataXYZ.TransparentBackground = False
        '
        'lblRobotType1
        '
        Me.lblRobotType1.DataIdent = ""
        Me.lblRobotType1.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblRobotType1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRobotType1.Location = New System.Drawing.Point(15, 25)
        Me.lblRobotType1.Name = "lblRobotType1"
        Me.lblRobotType1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotType1.RefreshWindow = Nothing
        Me.lblRobotType1.Size = New System.Drawing.Size(104, 19)
        Me.lblRobotType1.StopChangeEvent = True
        Me.lblRobotType1.TabIndex = 38
        Me.lblRobotType1.Text = "ロボット種類 ："
        Me.lblRobotType1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotType1.TextIdent = "lblRobotType"
        Me.lblRobotType1.TransparentBackground = True
        Me.lblRobotType1.UnitNo = -1
        '
        'lblRobotXYZ
        '
        Me.lblRobotXYZ.DataIdent = ""
        Me.lblRobotXYZ.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblRobotXYZ.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRobotXYZ.Location = New System.Drawing.Point(130, 25)
        Me.lblRobotXYZ.Name = "lblRobotXYZ"
        Me.lblRobotXYZ.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotXYZ.RefreshWindow = Nothing
        Me.lblRobotXYZ.Size = New System.Drawing.Size(200, 19)
        Me.lblRobotXYZ.StopChangeEvent = True
        Me.lblRobotXYZ.TabIndex = 44
        Me.lblRobotXYZ.Text = "3軸(XYZ)ロボット"
        Me.lblRobotXYZ.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotXYZ.TextIdent = "lblRobotXYZ"
        Me.lblRobotXYZ.TransparentBackground = True
        Me.lblRobotXYZ.UnitNo = -1
        '
        'grpDataXY
        '
        Me.grpDataXY.Controls.Add(Me.lblStageType1)
        Me.grpDataXY.Controls.Add(Me.lblStageXY)
        Me.grpDataXY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXY.FrameWidth = 2
        Me.grpDataXY.Location = New System.Drawing.Point(13, 140)
        Me.grpDataXY.Name = "grpDataXY"
        Me.grpDataXY.Size = New System.Drawing.Size(341, 57)
        Me.grpDataXY.TabIndex = 77
        Me.grpDataXY.TextIdent = "grpRefData"
        Me.grpDataXY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDataXY.TitleText = "参照データ表示"
        Me.grpDataXY.TransparentBackground = False
        '
        'lblStageType1
        '
        Me.lblStageType1.DataIdent = ""
        Me.lblStageType1.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblStageType1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStageType1.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType1.Name = "lblStageType1"
        Me.lblStageType1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageType1.RefreshWindow = Nothing
        Me.lblStageType1.Size = New System.Drawing.Size(104, 19)
        Me.lblStageType1.StopChangeEvent = True
        Me.lblStageType1.TabIndex = 38
        Me.lblStageType1.Text = "ステージ種類 ："
        Me.lblStageType1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType1.TextIdent = "lblStageType"
        Me.lblStageType1.TransparentBackground = True
        Me.lblStageType1.UnitNo = -1
        '
        'lblStageXY
        '
        Me.lblStageXY.DataIdent = ""
        Me.lblStageXY.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblStageXY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStageXY.Location = New System.Drawing.Point(130, 25)
        Me.lblStageXY.Name = "lblStageXY"
        Me.lblStageXY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageXY.RefreshWindow = Nothing
        Me.lblStageXY.Size = New System.Drawing.Size(200, 19)
        Me.lblStageXY.StopChangeEvent = True
        Me.lblStageXY.TabIndex = 44
        Me.lblStageXY.Text = "XYステージ"
        Me.lblStageXY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXY.TextIdent = "lblXYStage"
        Me.lblStageXY.TransparentBackground = True
        Me.lblStageXY.UnitNo = -1
        '
        'TabAddMenu
        '
        Me.TabAddMenu.Controls.Add(Me.grpCalibTarget)
        Me.TabAddMenu.Controls.Add(Me.grpCalibrationType)
        Me.TabAddMenu.Location = New System.Drawing.Point(4, 23)
        Me.TabAddMenu.Name = "TabAddMenu"
        Me.TabAddMenu.Size = New System.Drawing.Size(1016, 701)
        Me.TabAddMenu.TabIndex = 1
        Me.TabAddMenu.Text = "キャリブレーション"
        '
        'grpCalibTarget
        '
        Me.grpCalibTarget.Controls.Add(Me.lmtJudgeCondition)
        Me.grpCalibTarget.Controls.Add(Me.calcJudge)
        Me.grpCalibTarget.Controls.Add(Me.lblJudge)
        Me.grpCalibTarget.Controls.Add(Me.lblJudgeCondition)
        Me.grpCalibTarget.Controls.Add(Me.listPosXY)
        Me.grpCalibTarget.Controls.Add(Me.calPosX)
        Me.grpCalibTarget.Controls.Add(Me.calPosY)
        Me.grpCalibTarget.Controls.Add(Me.lbPosY)
        Me.grpCalibTarget.Controls.Add(Me.lbPosX)
        Me.grpCalibTarget.Controls.Add(Me.lbNo)
        Me.grpCalibTarget.Controls.Add(Me.lbPosNo)
        Me.grpCalibTarget.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCalibTarget.FrameWidth = 2
        Me.grpCalibTarget.Location = New System.Drawing.Point(13, 82)
        Me.grpCalibTarget.Name = "grpCalibTarget"
        Me.grpCalibTarget.Size = New System.Drawing.Size(757, 255)
        Me.grpCalibTarget.TabIndex = 0
        Me.grpCalibTarget.TextIdent = "grpCalibTarget"
        Me.grpCalibTarget.TitleColor = System.Drawing.Color.Black
        Me.grpCalibTarget.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCalibTarget.TitleText = "キャリブレーション実施対象設定"
        Me.grpCalibTarget.TransparentBackground = False
        '
        'lmtJudgeCondition
        '
        Me.lmtJudgeCondition.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ThisUnit
        Me.lmtJudgeCondition.DataIdent = ""
        Me.lmtJudgeCondition.DataIdentLow = "lowerJudgeSampling0"
        Me.lmtJudgeCondition.DataIdentUpp = "upperJudgeSampling0"
        Me.lmtJudgeCondition.DataType = FZ_CustomControl.DATATYPE.Single
        Me.lmtJudgeCondition.DecimalDigits = 4
        Me.lmtJudgeCondition.Location = New System.Drawing.Point(445, 223)
        Me.lmtJudgeCondition.LowValue = 1.0R
        Me.lmtJudgeCondition.MaxValue = 999999999.9999R
        Me.lmtJudgeCondition.MinValue = -999999999.9999R
        Me.lmtJudgeCondition.Name = "lmtJudgeCondition"
        Me.lmtJudgeCondition.RefreshWindow = Nothing
        Me.lmtJudgeCondition.Size = New System.Drawing.Size(293, 20)
        Me.lmtJudgeCondition.StopChangeEvent = True
        Me.lmtJudgeCondition.TabIndex = 102
        Me.lmtJudgeCondition.Text = "LimitBox1"
        Me.lmtJudgeCondition.TextIdent = ""
        Me.lmtJudgeCondition.TransparentBackground = True
        Me.lmtJudgeCondition.UnitNo = -1
        Me.lmtJudgeCondition.UppValue = 1.0R
        Me.lmtJudgeCondition.ZeroPaddingIgnored = False
        '
        'calcJudge
        '
        Me.calcJudge.CalculateStr = "TJG"
        Me.calcJudge.DataIdent = "expJudgeSampling0"
        Me.calcJudge.DataType = FZ_CustomControl.DATATYPE.Single
        Me.calcJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.calcJudge.Location = New System.Drawing.Point(315, 223)
        Me.calcJudge.MaxLength = 256
        Me.calcJudge.Name = "calcJudge"
        Me.calcJudge.RefreshWindow = Nothing
        Me.calcJudge.Size = New System.Drawing.Size(120, 20)
        Me.calcJudge.StopChangeEvent = True
        Me.calcJudge.TabIndex = 101
        Me.calcJudge.TextIdent = ""
        Me.calcJudge.TransparentBackground = True
        Me.calcJudge.UnitNo = -1
        '
        'lblJudge
        '
        Me.lblJudge.DataIdent = ""
        Me.lblJudge.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudge.Location = New System.Drawing.Point(315, 200)
        Me.lblJudge.Name = "lblJudge"
        Me.lblJudge.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudge.RefreshWindow = Nothing
        Me.lblJudge.Size = New System.Drawing.Size(124, 15)
        Me.lblJudge.StopChangeEvent = True
        Me.lblJudge.TabIndex = 99
        Me.lblJudge.Text = "判定式 :"
        Me.lblJudge.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudge.TextIdent = ""
        Me.lblJudge.TransparentBackground = True
        Me.lblJudge.UnitNo = -1
        '
        'lblJudgeCondition
        '
        Me.lblJudgeCondition.DataIdent = ""
        Me.lblJudgeCondition.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblJudgeCondition.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeCondition.Location = New System.Drawing.Point(445, 200)
        Me.lblJudgeCondition.Name = "lblJudgeCondition"
        Me.lblJudgeCondition.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeCondition.RefreshWindow = Nothing
        Me.lblJudgeCondition.Size = New System.Drawing.Size(280, 15)
        Me.lblJudgeCondition.StopChangeEvent = True
        Me.lblJudgeCondition.TabIndex = 100
        Me.lblJudgeCondition.Text = "判定条件 :"
        Me.lblJudgeCondition.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeCondition.TextIdent = "lblJudgeCondition"
        Me.lblJudgeCondition.TransparentBackground = True
        Me.lblJudgeCondition.UnitNo = -1
        '
        'listPosXY
        '
        Me.listPosXY.CheckBoxes = True
        Me.listPosXY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.listPosXY.FullRowSelect = True
        Me.listPosXY.Location = New System.Drawing.Point(13, 25)
        Me.listPosXY.Name = "listPosXY"
        Me.listPosXY.Size = New System.Drawing.Size(725, 165)
        Me.listPosXY.TabIndex = 96
        Me.listPosXY.UseCompatibleStateImageBehavior = False
        Me.listPosXY.View = System.Windows.Forms.View.Details
        '
        'calPosX
        '
        Me.calPosX.CalculateStr = ""
        Me.calPosX.DataIdent = "expCameraX0"
        Me.calPosX.DataType = FZ_CustomControl.DATATYPE.Single
        Me.calPosX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.calPosX.Location = New System.Drawing.Point(55, 223)
        Me.calPosX.MaxLength = 256
        Me.calPosX.Name = "calPosX"
        Me.calPosX.RefreshWindow = Nothing
        Me.calPosX.Size = New System.Drawing.Size(120, 20)
        Me.calPosX.StopChangeEvent = True
        Me.calPosX.TabIndex = 95
        Me.calPosX.TextIdent = ""
        Me.calPosX.TransparentBackground = True
        Me.calPosX.UnitNo = -1
        '
        'calPosY
        '
        Me.calPosY.CalculateStr = ""
        Me.calPosY.DataIdent = "expCameraY0"
        Me.calPosY.DataType = FZ_CustomControl.DATATYPE.Single
        Me.calPosY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.calPosY.Location = New System.Drawing.Point(185, 223)
        Me.calPosY.MaxLength = 256
        Me.calPosY.Name = "calPosY"
        Me.calPosY.RefreshWindow = Nothing
        Me.calPosY.Size = New System.Drawing.Size(120, 20)
        Me.calPosY.StopChangeEvent = True
        Me.calPosY.TabIndex = 94
        Me.calPosY.TextIdent = ""
        Me.calPosY.TransparentBackground = True
        Me.calPosY.UnitNo = -1
        '
        'lbPosY
        '
        Me.lbPosY.DataIdent = ""
        Me.lbPosY.DataType = FZ_CustomControl.DATATYPE.String
        Me.lbPosY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbPosY.Location = New System.Drawing.Point(185, 200)
        Me.lbPosY.Name = "lbPosY"
        Me.lbPosY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbPosY.RefreshWindow = Nothing
        Me.lbPosY.Size = New System.Drawing.Size(116, 15)
        Me.lbPosY.StopChangeEvent = True
        Me.lbPosY.TabIndex = 93
        Me.lbPosY.Text = "位置Y :"
        Me.lbPosY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbPosY.TextIdent = ""
        Me.lbPosY.TransparentBackground = True
        Me.lbPosY.UnitNo = -1
        '
        'lbPosX
        '
        Me.lbPosX.DataIdent = ""
        Me.lbPosX.DataType = FZ_CustomControl.DATATYPE.String
        Me.lbPosX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbPosX.Location = New System.Drawing.Point(55, 200)
        Me.lbPosX.Name = "lbPosX"
        Me.lbPosX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbPosX.RefreshWindow = Nothing
        Me.lbPosX.Size = New System.Drawing.Size(116, 15)
        Me.lbPosX.StopChangeEvent = True
        Me.lbPosX.TabIndex = 62
        Me.lbPosX.Text = "位置X :"
        Me.lbPosX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbPosX.TextIdent = ""
        Me.lbPosX.TransparentBackground = True
        Me.lbPosX.UnitNo = -1
        '
        'lbNo
        '
        Me.lbNo.DataIdent = ""
        Me.lbNo.DataType = FZ_CustomControl.DATATYPE.String
        Me.lbNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbNo.Location = New System.Drawing.Point(13, 200)
        Me.lbNo.Name = "lbNo"
        Me.lbNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbNo.RefreshWindow = Nothing
        Me.lbNo.Size = New System.Drawing.Size(36, 15)
        Me.lbNo.StopChangeEvent = True
        Me.lbNo.TabIndex = 61
        Me.lbNo.Text = "No."
        Me.lbNo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbNo.TextIdent = "lblTitleNo"
        Me.lbNo.TransparentBackground = True
        Me.lbNo.UnitNo = -1
        '
        'lbPosNo
        '
        Me.lbPosNo.DataIdent = ""
        Me.lbPosNo.DataType = FZ_CustomControl.DATATYPE.String
        Me.lbPosNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbPosNo.Location = New System.Drawing.Point(13, 225)
        Me.lbPosNo.Name = "lbPosNo"
        Me.lbPosNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbPosNo.RefreshWindow = Nothing
        Me.lbPosNo.Size = New System.Drawing.Size(32, 15)
        Me.lbPosNo.StopChangeEvent = True
        Me.lbPosNo.TabIndex = 60
        Me.lbPosNo.Text = "0."
        Me.lbPosNo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbPosNo.TextIdent = ""
        Me.lbPosNo.TransparentBackground = True
        Me.lbPosNo.UnitNo = -1
        '
        'grpCalibrationType
        '
        Me.grpCalibrationType.Controls.Add(Me.rdoEasyMode)
        Me.grpCalibrationType.Controls.Add(Me.rdoNormalMode)
        Me.grpCalibrationType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCalibrationType.FrameWidth = 2
        Me.grpCalibrationType.Location = New System.Drawing.Point(13, 15)
        Me.grpCalibrationType.Name = "grpCalibrationType"
        Me.grpCalibrationType.Size = New System.Drawing.Size(483, 52)
        Me.grpCalibrationType.TabIndex = 1
        Me.grpCalibrationType.TextIdent = "grpCalibrationType"
        Me.grpCalibrationType.TitleColor = System.Drawing.Color.Black
        Me.grpCalibrationType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCalibrationType.TitleText = "キャリブレーション実施方法設定"
        Me.grpCalibrationType.TransparentBackground = False
        '
        'rdoEasyMode
        '
        Me.rdoEasyMode.DataIdent = "calibrationType"
        Me.rdoEasyMode.DataType = FZ_CustomControl.DATATYPE.Single
        Me.rdoEasyMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoEasyMode.Location = New System.Drawing.Point(225, 25)
        Me.rdoEasyMode.Name = "rdoEasyMode"
        Me.rdoEasyMode.RefreshWindow = Nothing
        Me.rdoEasyMode.Size = New System.Drawing.Size(150, 22)
        Me.rdoEasyMode.TabIndex = 1
        Me.rdoEasyMode.Text = "簡易"
        Me.rdoEasyMode.TextIdent = "rdoEasyMode"
        Me.rdoEasyMode.TransparentBackground = True
        Me.rdoEasyMode.UnitNo = -1
        Me.rdoEasyMode.Value = 1
        '
        'rdoNormalMode
        '
        Me.rdoNormalMode.DataIdent = "calibrationType"
        Me.rdoNormalMode.DataType = FZ_CustomControl.DATATYPE.Single
        Me.rdoNormalMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoNormalMode.Location = New System.Drawing.Point(13, 25)
        Me.rdoNormalMode.Name = "rdoNormalMode"
        Me.rdoNormalMode.RefreshWindow = Nothing
        Me.rdoNormalMode.Size = New System.Drawing.Size(150, 22)
        Me.rdoNormalMode.TabIndex = 0
        Me.rdoNormalMode.Text = "標準"
        Me.rdoNormalMode.TextIdent = "rdoNormalMode"
        Me.rdoNormalMode.TransparentBackground = True
        Me.rdoNormalMode.UnitNo = -1
        Me.rdoNormalMode.Value = 0
        '
        'tabMenu2
        '
        Me.tabMenu2.Controls.Add(Me.grpDistanceSetting)
        Me.tabMenu2.Controls.Add(Me.grpMeasureNum)
        Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu2.TabIndex = 2
        Me.tabMenu2.Text = "サンプリング設定"
        '
        'grpDistanceSetting
        '
        Me.grpDistanceSetting.Controls.Add(Me.valDistanceY)
        Me.grpDistanceSetting.Controls.Add(Me.valTheta)
        Me.grpDistanceSetting.Controls.Add(Me.valDistanceX)
        Me.grpDistanceSetting.Controls.Add(Me.lblMoveTheta)
        Me.grpDistanceSetting.Controls.Add(Me.lblMoveY)
        Me.grpDistanceSetting.Controls.Add(Me.lblMoveX)
        Me.grpDistanceSetting.Controls.Add(Me.lblTitleNo)
        Me.grpDistanceSetting.Controls.Add(Me.lblLineNo)
        Me.grpDistanceSetting.Controls.Add(Me.lstDistanceData)
        Me.grpDistanceSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDistanceSetting.FrameWidth = 2
        Me.grpDistanceSetting.Location = New System.Drawing.Point(13, 120)
        Me.grpDistanceSetting.Name = "grpDistanceSetting"
        Me.grpDistanceSetting.Size = New System.Drawing.Size(710, 520)
        Me.grpDistanceSetting.TabIndex = 0
        Me.grpDistanceSetting.TextIdent = "grpDistanceSetting"
        Me.grpDistanceSetting.TitleColor = System.Drawing.Color.Black
        Me.grpDistanceSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDistanceSetting.TitleText = "外部機器移動量設定"
        Me.grpDistanceSetting.TransparentBackground = False
        '
        'valDistanceY
        '
        Me.valDistanceY.AdjustMode = FZ_CustomControl.ARRAYSTYLE.ThisUnit
        Me.valDistanceY.DataIdent = ""
        Me.valDistanceY.DataType = FZ_CustomControl.DATATYPE.Single
        Me.valDistanceY.DecimalDigits = 4
        Me.valDistanceY.Enabled = False
        Me.valDistanceY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valDistanceY.Interval = 100
        Me.valDistanceY.Location = New System.Drawing.Point(324, 480)
        Me.valDistanceY.MaxValue = 99999.9999R
        Me.valDistanceY.MinValue = -99999.9999R
        Me.valDistanceY.Name = "valDistanceY"
        Me.valDistanceY.PushChange = 1.0R
        Me.valDistanceY.PushMargin = 500
        Me.valDistanceY.RefreshWindow = Nothing
        Me.valDistanceY.Size = New System.Drawing.Size(160, 25)
        Me.valDistanceY.StopChangeEvent = True
        Me.valDistanceY.TabIndex = 53
        Me.valDistanceY.Text = "ValueSetControl1"
        Me.valDistanceY.TextIdent = ""
        Me.valDistanceY.TransparentBackground = True
        Me.valDistanceY.UnitNo = -1
        Me.valDistanceY.Value = 0.0R
        '
        'valTheta
        '
        Me.valTheta.AdjustMode = FZ_CustomControl.ARRAYSTYLE.ThisUnit
        Me.valTheta.DataIdent = ""
        Me.valTheta.DataType = FZ_CustomControl.DATATYPE.Single
        Me.valTheta.DecimalDigits = 4
        Me.valTheta.Enabled = False
        Me.valTheta.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valTheta.Interval = 100
        Me.valTheta.Location = New System.Drawing.Point(524, 480)
        Me.valTheta.MaxValue = 180.0R
        Me.valTheta.MinValue = -180.0R
        Me.valTheta.Name = "valTheta"
        Me.valTheta.PushChange = 1.0R
        Me.valTheta.PushMargin = 500
        Me.valTheta.RefreshWindow = Nothing
        Me.valTheta.Size = New System.Drawing.Size(160, 25)
        Me.valTheta.StopChangeEvent = True
        Me.valTheta.TabIndex = 52
        Me.valTheta.Text = "ValueSetControl2"
        Me.valTheta.TextIdent = ""
        Me.valTheta.TransparentBackground = True
        Me.valTheta.UnitNo = -1
        Me.valTheta.Value = 0.0R
        '
        'valDistanceX
        '
        Me.valDistanceX.AdjustMode = FZ_CustomControl.ARRAYSTYLE.ThisUnit
        Me.valDistanceX.DataIdent = ""
        Me.valDistanceX.DataType = FZ_CustomControl.DATATYPE.Single
        Me.valDistanceX.DecimalDigits = 4
        Me.valDistanceX.Enabled = False
        Me.valDistanceX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valDistanceX.Interval = 100
        Me.valDistanceX.Location = New System.Drawing.Point(124, 480)
        Me.valDistanceX.MaxValue = 99999.9999R
        Me.valDistanceX.MinValue = -99999.9999R
        Me.valDistanceX.Name = "valDistanceX"
        Me.valDistanceX.PushChange = 1.0R
        Me.valDistanceX.PushMargin = 500
        Me.valDistanceX.RefreshWindow = Nothing
        Me.valDistanceX.Size = New System.Drawing.Size(160, 25)
        Me.valDistanceX.StopChangeEvent = True
        Me.valDistanceX.TabIndex = 51
        Me.valDistanceX.Text = "ValueSetControl1"
        Me.valDistanceX.TextIdent = ""
        Me.valDistanceX.TransparentBackground = True
        Me.valDistanceX.UnitNo = -1
        Me.valDistanceX.Value = 0.0R
        '
        'lblMoveTheta
        '
        Me.lblMoveTheta.DataIdent = ""
        Me.lblMoveTheta.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblMoveTheta.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMoveTheta.Location = New System.Drawing.Point(524, 460)
        Me.lblMoveTheta.Name = "lblMoveTheta"
        Me.lblMoveTheta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveTheta.RefreshWindow = Nothing
        Me.lblMoveTheta.Size = New System.Drawing.Size(160, 15)
        Me.lblMoveTheta.StopChangeEvent = True
        Me.lblMoveTheta.TabIndex = 35
        Me.lblMoveTheta.Text = "θ軸移動量"
        Me.lblMoveTheta.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveTheta.TextIdent = ""
        Me.lblMoveTheta.TransparentBackground = True
        Me.lblMoveTheta.UnitNo = -1
        '
        'lblMoveY
        '
        Me.lblMoveY.DataIdent = ""
        Me.lblMoveY.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblMoveY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMoveY.Location = New System.Drawing.Point(324, 460)
        Me.lblMoveY.Name = "lblMoveY"
        Me.lblMoveY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveY.RefreshWindow = Nothing
        Me.lblMoveY.Size = New System.Drawing.Size(160, 15)
        Me.lblMoveY.StopChangeEvent = True
        Me.lblMoveY.TabIndex = 34
        Me.lblMoveY.Text = "Y軸移動量"
        Me.lblMoveY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveY.TextIdent = ""
        Me.lblMoveY.TransparentBackground = True
        Me.lblMoveY.UnitNo = -1
        '
        'lblMoveX
        '
        Me.lblMoveX.DataIdent = ""
        Me.lblMoveX.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblMoveX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMoveX.Location = New System.Drawing.Point(124, 460)
        Me.lblMoveX.Name = "lblMoveX"
        Me.lblMoveX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveX.RefreshWindow = Nothing
        Me.lblMoveX.Size = New System.Drawing.Size(160, 15)
        Me.lblMoveX.StopChangeEvent = True
        Me.lblMoveX.TabIndex = 33
        Me.lblMoveX.Text = "X軸移動量"
        Me.lblMoveX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveX.TextIdent = ""
        Me.lblMoveX.TransparentBackground = True
        Me.lblMoveX.UnitNo = -1
        '
        'lblTitleNo
        '
        Me.lblTitleNo.DataIdent = ""
        Me.lblTitleNo.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblTitleNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTitleNo.Location = New System.Drawing.Point(34, 460)
        Me.lblTitleNo.Name = "lblTitleNo"
        Me.lblTitleNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleNo.RefreshWindow = Nothing
        Me.lblTitleNo.Size = New System.Drawing.Size(80, 15)
        Me.lblTitleNo.StopChangeEvent = True
        Me.lblTitleNo.TabIndex = 32
        Me.lblTitleNo.Text = "No."
        Me.lblTitleNo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTitleNo.TextIdent = "lblTitleNo"
        Me.lblTitleNo.TransparentBackground = True
        Me.lblTitleNo.UnitNo = -1
        '
        'lblLineNo
        '
        Me.lblLineNo.DataIdent = ""
        Me.lblLineNo.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblLineNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLineNo.Location = New System.Drawing.Point(34, 485)
        Me.lblLineNo.Name = "lblLineNo"
        Me.lblLineNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLineNo.RefreshWindow = Nothing
        Me.lblLineNo.Size = New System.Drawing.Size(80, 15)
        Me.lblLineNo.StopChangeEvent = True
        Me.lblLineNo.TabIndex = 28
        Me.lblLineNo.Text = "0."
        Me.lblLineNo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblLineNo.TextIdent = ""
        Me.lblLineNo.TransparentBackground = True
        Me.lblLineNo.UnitNo = -1
        '
        'lstDistanceData
        '
        Me.lstDistanceData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lstDistanceData.Location = New System.Drawing.Point(30, 30)
        Me.lstDistanceData.Name = "lstDistanceData"
        Me.lstDistanceData.Size = New System.Drawing.Size(650, 414)
        Me.lstDistanceData.TabIndex = 0
        Me.lstDistanceData.UseCompatibleStateImageBehavior = False
        Me.lstDistanceData.View = System.Windows.Forms.View.Details
        '
        'grpMeasureNum
        '
        Me.grpMeasureNum.Controls.Add(Me.lblRotNum)
        Me.grpMeasureNum.Controls.Add(Me.valRotNum)
        Me.grpMeasureNum.Controls.Add(Me.lblParaNum)
        Me.grpMeasureNum.Controls.Add(Me.valParaNum)
        Me.grpMeasureNum.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasureNum.FrameWidth = 2
        Me.grpMeasureNum.Location = New System.Drawing.Point(13, 15)
        Me.grpMeasureNum.Name = "grpMeasureNum"
        Me.grpMeasureNum.Size = New System.Drawing.Size(408, 90)
        Me.grpMeasureNum.TabIndex = 1
        Me.grpMeasureNum.TextIdent = "grpMeasureNum"
        Me.grpMeasureNum.TitleColor = System.Drawing.Color.Black
        Me.grpMeasureNum.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMeasureNum.TitleText = "計測回数設定"
        Me.grpMeasureNum.TransparentBackground = False
        '
        'lblRotNum
        '
        Me.lblRotNum.DataIdent = ""
        Me.lblRotNum.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblRotNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRotNum.Location = New System.Drawing.Point(13, 60)
        Me.lblRotNum.Name = "lblRotNum"
        Me.lblRotNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotNum.RefreshWindow = Nothing
        Me.lblRotNum.Size = New System.Drawing.Size(204, 15)
        Me.lblRotNum.StopChangeEvent = True
        Me.lblRotNum.TabIndex = 44
        Me.lblRotNum.Text = "回転移動点数 ："
        Me.lblRotNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotNum.TextIdent = "lblRotNum"
        Me.lblRotNum.TransparentBackground = True
        Me.lblRotNum.UnitNo = -1
        '
        'valRotNum
        '
        Me.valRotNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.ThisUnit
        Me.valRotNum.DataIdent = "rotDataNum"
        Me.valRotNum.DataType = FZ_CustomControl.DATATYPE.Single
        Me.valRotNum.DecimalDigits = 0
        Me.valRotNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valRotNum.Interval = 100
        Me.valRotNum.Location = New System.Drawing.Point(234, 55)
        Me.valRotNum.MaxValue = 100.0R
        Me.valRotNum.MinValue = 2.0R
        Me.valRotNum.Name = "valRotNum"
        Me.valRotNum.PushChange = 1.0R
        Me.valRotNum.PushMargin = 500
        Me.valRotNum.RefreshWindow = Nothing
        Me.valRotNum.Size = New System.Drawing.Size(150, 25)
        Me.valRotNum.StopChangeEvent = True
        Me.valRotNum.TabIndex = 43
        Me.valRotNum.Text = "ValueSetControl2"
        Me.valRotNum.TextIdent = ""
        Me.valRotNum.TransparentBackground = True
        Me.valRotNum.UnitNo = -1
        Me.valRotNum.Value = 2.0R
        '
        'lblParaNum
        '
        Me.lblParaNum.DataIdent = ""
        Me.lblParaNum.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblParaNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblParaNum.Location = New System.Drawing.Point(13, 30)
        Me.lblParaNum.Name = "lblParaNum"
        Me.lblParaNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    End Sub

End Class
