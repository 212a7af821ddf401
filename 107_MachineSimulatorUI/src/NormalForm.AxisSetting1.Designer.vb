Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'lblXYZRPPRobotApplication
        '
        Me.lblXYZRPPRobotApplication.TransparentBackground = True
        Me.lblXYZRPPRobotApplication.UnitNo = -1
        '
        'lblXYZRPPCameraMountSetting
        '
        Me.lblXYZRPPCameraMountSetting.DataIdent = ""
        Me.lblXYZRPPCameraMountSetting.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblXYZRPPCameraMountSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRPPCameraMountSetting.Location = New System.Drawing.Point(227, 50)
        Me.lblXYZRPPCameraMountSetting.Name = "lblXYZRPPCameraMountSetting"
        Me.lblXYZRPPCameraMountSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRPPCameraMountSetting.RefreshWindow = Nothing
        Me.lblXYZRPPCameraMountSetting.Size = New System.Drawing.Size(258, 19)
        Me.lblXYZRPPCameraMountSetting.StopChangeEvent = True
        Me.lblXYZRPPCameraMountSetting.TabIndex = 52
        Me.lblXYZRPPCameraMountSetting.Text = "固定"
        Me.lblXYZRPPCameraMountSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRPPCameraMountSetting.TextIdent = ""
        Me.lblXYZRPPCameraMountSetting.TransparentBackground = True
        Me.lblXYZRPPCameraMountSetting.UnitNo = -1
        '
        'lblXYZRPPCameraMount
        '
        Me.lblXYZRPPCameraMount.DataIdent = ""
        Me.lblXYZRPPCameraMount.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblXYZRPPCameraMount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRPPCameraMount.Location = New System.Drawing.Point(15, 50)
        Me.lblXYZRPPCameraMount.Name = "lblXYZRPPCameraMount"
        Me.lblXYZRPPCameraMount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRPPCameraMount.RefreshWindow = Nothing
        Me.lblXYZRPPCameraMount.Size = New System.Drawing.Size(206, 19)
        Me.lblXYZRPPCameraMount.StopChangeEvent = True
        Me.lblXYZRPPCameraMount.TabIndex = 51
        Me.lblXYZRPPCameraMount.Text = "カメラ設置方法 ："
        Me.lblXYZRPPCameraMount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRPPCameraMount.TextIdent = "lblCameraMount"
        Me.lblXYZRPPCameraMount.TransparentBackground = True
        Me.lblXYZRPPCameraMount.UnitNo = -1
        '
        'lblRobotType2
        '
        Me.lblRobotType2.DataIdent = ""
        Me.lblRobotType2.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblRobotType2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotType2.Location = New System.Drawing.Point(15, 25)
        Me.lblRobotType2.Name = "lblRobotType2"
        Me.lblRobotType2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotType2.RefreshWindow = Nothing
        Me.lblRobotType2.Size = New System.Drawing.Size(104, 19)
        Me.lblRobotType2.StopChangeEvent = True
        Me.lblRobotType2.TabIndex = 50
        Me.lblRobotType2.Text = "ロボット種類 ："
        Me.lblRobotType2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotType2.TextIdent = "lblRobotType"
        Me.lblRobotType2.TransparentBackground = True
        Me.lblRobotType2.UnitNo = -1
        '
        'lblRotPolarVal6
        '
        Me.lblRotPolarVal6.DataIdent = ""
        Me.lblRotPolarVal6.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblRotPolarVal6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal6.Location = New System.Drawing.Point(15, 50)
        Me.lblRotPolarVal6.Name = "lblRotPolarVal6"
        Me.lblRotPolarVal6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotPolarVal6.RefreshWindow = Nothing
        Me.lblRotPolarVal6.Size = New System.Drawing.Size(100, 19)
        Me.lblRotPolarVal6.StopChangeEvent = True
        Me.lblRotPolarVal6.TabIndex = 51
        Me.lblRotPolarVal6.Text = "回転極性 ："
        Me.lblRotPolarVal6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotPolarVal6.TextIdent = "lblRotPolarVal"
        Me.lblRotPolarVal6.TransparentBackground = True
        Me.lblRotPolarVal6.UnitNo = -1
        '
        'lblRobotXYZR
        '
        Me.lblRobotXYZR.DataIdent = ""
        Me.lblRobotXYZR.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblRobotXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotXYZR.Location = New System.Drawing.Point(150, 25)
        Me.lblRobotXYZR.Name = "lblRobotXYZR"
        Me.lblRobotXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotXYZR.RefreshWindow = Nothing
        Me.lblRobotXYZR.Size = New System.Drawing.Size(372, 19)
        Me.lblRobotXYZR.StopChangeEvent = True
        Me.lblRobotXYZR.TabIndex = 52
        Me.lblRobotXYZR.Text = "4軸(XYZR) ロボット"
        Me.lblRobotXYZR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotXYZR.TextIdent = "lblRobotXYZR"
        Me.lblRobotXYZR.TransparentBackground = True
        Me.lblRobotXYZR.UnitNo = -1
        '
        'lblRotXYZR
        '
        Me.lblRotXYZR.DataIdent = ""
        Me.lblRotXYZR.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblRotXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotXYZR.Location = New System.Drawing.Point(150, 50)
        Me.lblRotXYZR.Name = "lblRotXYZR"
        Me.lblRotXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotXYZR.RefreshWindow = Nothing
        Me.lblRotXYZR.Size = New System.Drawing.Size(372, 19)
        Me.lblRotXYZR.StopChangeEvent = True
        Me.lblRotXYZR.TabIndex = 53
        Me.lblRotXYZR.Text = "正極性"
        Me.lblRotXYZR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotXYZR.TextIdent = ""
        Me.lblRotXYZR.TransparentBackground = True
        Me.lblRotXYZR.UnitNo = -1
        '
        'grpParam2
        '
        Me.grpParam2.Controls.Add(Me.lblXYZRGripRobotApplicationSetting)
        Me.grpParam2.Controls.Add(Me.lblXYZRGripRobotApplication)
        Me.grpParam2.Controls.Add(Me.lblMoveAxisXYZR)
        Me.grpParam2.Controls.Add(Me.lblRobotCtrlSetting)
        Me.grpParam2.Controls.Add(Me.lblCamMoveXYZR)
        Me.grpParam2.Controls.Add(Me.lblRobotCtrl)
        Me.grpParam2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParam2.FrameWidth = 2
        Me.grpParam2.Location = New System.Drawing.Point(15, 80)
        Me.grpParam2.Name = "grpParam2"
        Me.grpParam2.Size = New System.Drawing.Size(507, 104)
        Me.grpParam2.TextIdent = "grpParam"
        Me.grpParam2.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpParam2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpParam2.TitleText = "固有パラメータ"
        Me.grpParam2.TransparentBackground = False
        '
        'lblXYZRGripRobotApplicationSetting
        '
        Me.lblXYZRGripRobotApplicationSetting.DataIdent = ""
        Me.lblXYZRGripRobotApplicationSetting.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblXYZRGripRobotApplicationSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRGripRobotApplicationSetting.Location = New System.Drawing.Point(227, 25)
        Me.lblXYZRGripRobotApplicationSetting.Name = "lblXYZRGripRobotApplicationSetting"
        Me.lblXYZRGripRobotApplicationSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRGripRobotApplicationSetting.RefreshWindow = Nothing
        Me.lblXYZRGripRobotApplicationSetting.Size = New System.Drawing.Size(258, 19)
        Me.lblXYZRGripRobotApplicationSetting.StopChangeEvent = True
        Me.lblXYZRGripRobotApplicationSetting.TabIndex = 103
        Me.lblXYZRGripRobotApplicationSetting.Text = "つかみずれ補正"
        Me.lblXYZRGripRobotApplicationSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRGripRobotApplicationSetting.TextIdent = "lblGripCorrect"
        Me.lblXYZRGripRobotApplicationSetting.TransparentBackground = True
        Me.lblXYZRGripRobotApplicationSetting.UnitNo = -1
        '
        'lblXYZRGripRobotApplication
        '
        Me.lblXYZRGripRobotApplication.DataIdent = ""
        Me.lblXYZRGripRobotApplication.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblXYZRGripRobotApplication.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRGripRobotApplication.Location = New System.Drawing.Point(15, 25)
        Me.lblXYZRGripRobotApplication.Name = "lblXYZRGripRobotApplication"
        Me.lblXYZRGripRobotApplication.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRGripRobotApplication.RefreshWindow = Nothing
        Me.lblXYZRGripRobotApplication.Size = New System.Drawing.Size(206, 19)
        Me.lblXYZRGripRobotApplication.StopChangeEvent = True
        Me.lblXYZRGripRobotApplication.TabIndex = 102
        Me.lblXYZRGripRobotApplication.Text = "ロボットアプリケーション :"
        Me.lblXYZRGripRobotApplication.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRGripRobotApplication.TextIdent = "lblRobotApplication"
        Me.lblXYZRGripRobotApplication.TransparentBackground = True
        Me.lblXYZRGripRobotApplication.UnitNo = -1
        '
        'lblMoveAxisXYZR
        '
        Me.lblMoveAxisXYZR.DataIdent = ""
        Me.lblMoveAxisXYZR.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblMoveAxisXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxisXYZR.Location = New System.Drawing.Point(227, 75)
        Me.lblMoveAxisXYZR.Name = "lblMoveAxisXYZR"
        Me.lblMoveAxisXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXYZR.RefreshWindow = Nothing
        Me.lblMoveAxisXYZR.Size = New System.Drawing.Size(200, 19)
        Me.lblMoveAxisXYZR.StopChangeEvent = True
        Me.lblMoveAxisXYZR.TabIndex = 101
        Me.lblMoveAxisXYZR.Text = "X軸 + Y軸"
        Me.lblMoveAxisXYZR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXYZR.TextIdent = ""
        Me.lblMoveAxisXYZR.TransparentBackground = True
        Me.lblMoveAxisXYZR.UnitNo = -1
        '
        'lblRobotCtrlSetting
        '
        Me.lblRobotCtrlSetting.DataIdent = ""
        Me.lblRobotCtrlSetting.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblRobotCtrlSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotCtrlSetting.Location = New System.Drawing.Point(227, 50)
        Me.lblRobotCtrlSetting.Name = "lblRobotCtrlSetting"
        Me.lblRobotCtrlSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotCtrlSetting.RefreshWindow = Nothing
        Me.lblRobotCtrlSetting.Size = New System.Drawing.Size(258, 19)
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
        Me.lblCamMoveXYZR.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblCamMoveXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamMoveXYZR.Location = New System.Drawing.Point(15, 75)
        Me.lblCamMoveXYZR.Name = "lblCamMoveXYZR"
        Me.lblCamMoveXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXYZR.RefreshWindow = Nothing
        Me.lblCamMoveXYZR.Size = New System.Drawing.Size(130, 19)
        Me.lblCamMoveXYZR.StopChangeEvent = True
        Me.lblCamMoveXYZR.TabIndex = 100
        Me.lblCamMoveXYZR.Text = "カメラ移動軸 :"
        Me.lblCamMoveXYZR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXYZR.TextIdent = "lblCameraMove"
        Me.lblCamMoveXYZR.TransparentBackground = True
        Me.lblCamMoveXYZR.UnitNo = -1
        '
        'lblRobotCtrl
        '
        Me.lblRobotCtrl.DataIdent = ""
        Me.lblRobotCtrl.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblRobotCtrl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.grpDataXYZ.Location = New System.Drawing.Point(18, 278)
        Me.grpDataXYZ.Name = "grpDataXYZ"
        Me.grpDataXYZ.Size = New System.Drawing.Size(341, 57)
        Me.grpDataXYZ.TextIdent = "grpRefData"
        Me.grpDataXYZ.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYZ.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXYZ.TitleText = "参照データ表示"
        Me.grpDataXYZ.TransparentBackground = False
        '
        'lblRobotType1
        '
        Me.lblRobotType1.DataIdent = ""
        Me.lblRobotType1.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblRobotType1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.lblRobotXYZ.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblRobotXYZ.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        'grpDataUVW
        '
        Me.grpDataUVW.Controls.Add(Me.lblSliderYesOrNoUvw)
        Me.grpDataUVW.Controls.Add(Me.lblSliderTypeUvw)
        Me.grpDataUVW.Controls.Add(Me.lblStageType4)
        Me.grpDataUVW.Controls.Add(Me.lblRotPolarVal4)
        Me.grpDataUVW.Controls.Add(Me.lblStageUVW)
        Me.grpDataUVW.Controls.Add(Me.lblRotUVW)
        Me.grpDataUVW.Controls.Add(Me.grpAxisKind1)
        Me.grpDataUVW.Controls.Add(Me.grpAxisSetting1)
        Me.grpDataUVW.Controls.Add(Me.grpCoordSetting1)
        Me.grpDataUVW.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataUVW.FrameWidth = 2
        Me.grpDataUVW.Location = New System.Drawing.Point(437, 112)
        Me.grpDataUVW.Name = "grpDataUVW"
        Me.grpDataUVW.Size = New System.Drawing.Size(541, 425)
        Me.grpDataUVW.TextIdent = "grpRefData"
        Me.grpDataUVW.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataUVW.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataUVW.TitleText = "参照データ表示"
        Me.grpDataUVW.TransparentBackground = False
        '
        'lblSliderYesOrNoUvw
        '
        Me.lblSliderYesOrNoUvw.DataIdent = ""
        Me.lblSliderYesOrNoUvw.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblSliderYesOrNoUvw.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSliderYesOrNoUvw.Location = New System.Drawing.Point(130, 75)
        Me.lblSliderYesOrNoUvw.Name = "lblSliderYesOrNoUvw"
        Me.lblSliderYesOrNoUvw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSliderYesOrNoUvw.RefreshWindow = Nothing
        Me.lblSliderYesOrNoUvw.Size = New System.Drawing.Size(392, 19)
        Me.lblSliderYesOrNoUvw.StopChangeEvent = True
        Me.lblSliderYesOrNoUvw.TabIndex = 62
        Me.lblSliderYesOrNoUvw.Text = "回転"
        Me.lblSliderYesOrNoUvw.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSliderYesOrNoUvw.TextIdent = ""
        Me.lblSliderYesOrNoUvw.TransparentBackground = True
        Me.lblSliderYesOrNoUvw.UnitNo = -1
        '
        'lblSliderTypeUvw
        '
        Me.lblSliderTypeUvw.DataIdent = ""
        Me.lblSliderTypeUvw.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblSliderTypeUvw.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSliderTypeUvw.Location = New System.Drawing.Point(15, 75)
        Me.lblSliderTypeUvw.Name = "lblSliderTypeUvw"
        Me.lblSliderTypeUvw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSliderTypeUvw.RefreshWindow = Nothing
        Me.lblSliderTypeUvw.Size = New System.Drawing.Size(110, 19)
        Me.lblSliderTypeUvw.StopChangeEvent = True
        Me.lblSliderTypeUvw.TabIndex = 61
        Me.lblSliderTypeUvw.Text = "スライダタイプ:"
        Me.lblSliderTypeUvw.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSliderTypeUvw.TextIdent = "lblSliderTypeUvw"
        Me.lblSliderTypeUvw.TransparentBackground = True
        Me.lblSliderTypeUvw.UnitNo = -1
        '
        'lblStageType4
        '
        Me.lblStageType4.DataIdent = ""
        Me.lblStageType4.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblStageType4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageType4.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType4.Name = "lblStageType4"
        Me.lblStageType4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageType4.RefreshWindow = Nothing
        Me.lblStageType4.Size = New System.Drawing.Size(104, 19)
        Me.lblStageType4.StopChangeEvent = True
        Me.lblStageType4.TabIndex = 54
        Me.lblStageType4.Text = "ステージ種類 ："
        Me.lblStageType4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType4.TextIdent = "lblStageType"
        Me.lblStageType4.TransparentBackground = True
        Me.lblStageType4.UnitNo = -1
        '
        'lblRotPolarVal4
        '
        Me.lblRotPolarVal4.DataIdent = ""
        Me.lblRotPolarVal4.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblRotPolarVal4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal4.Location = New System.Drawing.Point(15, 50)
        Me.lblRotPolarVal4.Name = "lblRotPolarVal4"
        Me.lblRotPolarVal4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotPolarVal4.RefreshWindow = Nothing
        Me.lblRotPolarVal4.Size = New System.Drawing.Size(100, 19)
        Me.lblRotPolarVal4.StopChangeEvent = True
        Me.lblRotPolarVal4.TabIndex = 55
        Me.lblRotPolarVal4.Text = "回転極性 ："
        Me.lblRotPolarVal4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotPolarVal4.TextIdent = "lblRotPolarVal"
        Me.lblRotPolarVal4.TransparentBackground = True
        Me.lblRotPolarVal4.UnitNo = -1
        '
        'lblStageUVW
        '
        Me.lblStageUVW.DataIdent = ""
        Me.lblStageUVW.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblStageUVW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageUVW.Location = New System.Drawing.Point(130, 25)
        Me.lblStageUVW.Name = "lblStageUVW"
        Me.lblStageUVW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageUVW.RefreshWindow = Nothing
        Me.lblStageUVW.Size = New System.Drawing.Size(392, 19)
        Me.lblStageUVW.StopChangeEvent = True
        Me.lblStageUVW.TabIndex = 56
        Me.lblStageUVW.Text = "UVWステージ"
        Me.lblStageUVW.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageUVW.TextIdent = "lblUVWStage"
        Me.lblStageUVW.TransparentBackground = True
        Me.lblStageUVW.UnitNo = -1
        '
        'lblRotUVW
        '
        Me.lblRotUVW.DataIdent = ""
        Me.lblRotUVW.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblRotUVW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotUVW.Location = New System.Drawing.Point(130, 50)
        Me.lblRotUVW.Name = "lblRotUVW"
        Me.lblRotUVW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotUVW.RefreshWindow = Nothing
        Me.lblRotUVW.Size = New System.Drawing.Size(392, 19)
        Me.lblRotUVW.StopChangeEvent = True
        Me.lblRotUVW.TabIndex = 57
        Me.lblRotUVW.Text = "正極性"
        Me.lblRotUVW.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotUVW.TextIdent = ""
        Me.lblRotUVW.TransparentBackground = True
        Me.lblRotUVW.UnitNo = -1
        '
        'grpAxisKind1
        '
        Me.grpAxisKind1.Controls.Add(Me.lblAxisV1)
        Me.grpAxisKind1.Controls.Add(Me.lblAxisW1)
        Me.grpAxisKind1.Controls.Add(Me.lblAxisU1)
        Me.grpAxisKind1.Controls.Add(Me.lblAxisKindW1)
        Me.grpAxisKind1.Controls.Add(Me.lblAxisKindU1)
        Me.grpAxisKind1.Controls.Add(Me.lblAxisKindV1)
        Me.grpAxisKind1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAxisKind1.FrameWidth = 2
        Me.grpAxisKind1.Location = New System.Drawing.Point(15, 94)
        Me.grpAxisKind1.Name = "grpAxisKind1"
        Me.grpAxisKind1.Size = New System.Drawing.Size(507, 81)
        Me.grpAxisKind1.TextIdent = "grpAxisKind"
        Me.grpAxisKind1.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpAxisKind1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisKind1.TitleText = "軸極性"
        Me.grpAxisKind1.TransparentBackground = False
        '
        'lblAxisV1
        '
        Me.lblAxisV1.DataIdent = ""
        Me.lblAxisV1.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblAxisV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisV1.Location = New System.Drawing.Point(260, 25)
        Me.lblAxisV1.Name = "lblAxisV1"
        Me.lblAxisV1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisV1.RefreshWindow = Nothing
        Me.lblAxisV1.Size = New System.Drawing.Size(75, 19)
        Me.lblAxisV1.StopChangeEvent = True
        Me.lblAxisV1.TabIndex = 55
        Me.lblAxisV1.Text = "V軸 ："
        Me.lblAxisV1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisV1.TextIdent = "lblAxisV"
        Me.lblAxisV1.TransparentBackground = True
        Me.lblAxisV1.UnitNo = -1
        '
        'lblAxisW1
        '
        Me.lblAxisW1.DataIdent = ""
        Me.lblAxisW1.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblAxisW1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisW1.Location = New System.Drawing.Point(15, 50)
        Me.lblAxisW1.Name = "lblAxisW1"
        Me.lblAxisW1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisW1.RefreshWindow = Nothing
        Me.lblAxisW1.Size = New System.Drawing.Size(75, 19)
        Me.lblAxisW1.StopChangeEvent = True
        Me.lblAxisW1.TabIndex = 52
        Me.lblAxisW1.Text = "W軸 ："
        Me.lblAxisW1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisW1.TextIdent = "lblAxisW"
        Me.lblAxisW1.TransparentBackground = True
        Me.lblAxisW1.UnitNo = -1
        '
        'lblAxisU1
        '
        Me.lblAxisU1.DataIdent = ""
        Me.lblAxisU1.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblAxisU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisU1.Location = New System.Drawing.Point(15, 25)
        Me.lblAxisU1.Name = "lblAxisU1"
        Me.lblAxisU1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisU1.RefreshWindow = Nothing
        Me.lblAxisU1.Size = New System.Drawing.Size(75, 19)
        Me.lblAxisU1.StopChangeEvent = True
        Me.lblAxisU1.TabIndex = 53
        Me.lblAxisU1.Text = "U軸 ："
        Me.lblAxisU1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisU1.TextIdent = "lblAxisU"
        Me.lblAxisU1.TransparentBackground = True
        Me.lblAxisU1.UnitNo = -1
        '
        'lblAxisKindW1
        '
        Me.lblAxisKindW1.DataIdent = ""
        Me.lblAxisKindW1.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblAxisKindW1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisKindW1.Location = New System.Drawing.Point(110, 50)
        Me.lblAxisKindW1.Name = "lblAxisKindW1"
        Me.lblAxisKindW1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisKindW1.RefreshWindow = Nothing
        Me.lblAxisKindW1.Size = New System.Drawing.Size(125, 19)
        Me.lblAxisKindW1.StopChangeEvent = True
        Me.lblAxisKindW1.TabIndex = 50
        Me.lblAxisKindW1.Text = "X軸正極性"
        Me.lblAxisKindW1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAxisKindW1.TextIdent = ""
        Me.lblAxisKindW1.TransparentBackground = True
        Me.lblAxisKindW1.UnitNo = -1
        '
        'lblAxisKindU1
        '
        Me.lblAxisKindU1.DataIdent = ""
        Me.lblAxisKindU1.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblAxisKindU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisKindU1.Location = New System.Drawing.Point(110, 25)
        Me.lblAxisKindU1.Name = "lblAxisKindU1"
        Me.lblAxisKindU1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisKindU1.RefreshWindow = Nothing
        Me.lblAxisKindU1.Size = New System.Drawing.Size(125, 19)
        Me.lblAxisKindU1.StopChangeEvent = True
        Me.lblAxisKindU1.TabIndex = 44
        Me.lblAxisKindU1.Text = "X軸正極性"
        Me.lblAxisKindU1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAxisKindU1.TextIdent = ""
        Me.lblAxisKindU1.TransparentBackground = True
        Me.lblAxisKindU1.UnitNo = -1
        '
        'lblAxisKindV1
        '
        Me.lblAxisKindV1.DataIdent = ""
        Me.lblAxisKindV1.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblAxisKindV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisKindV1.Location = New System.Drawing.Point(351, 25)
        Me.lblAxisKindV1.Name = "lblAxisKindV1"
        Me.lblAxisKindV1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisKindV1.RefreshWindow = Nothing
        Me.lblAxisKindV1.Size = New System.Drawing.Size(125, 19)
        Me.lblAxisKindV1.StopChangeEvent = True
        Me.lblAxisKindV1.TabIndex = 47
        Me.lblAxisKindV1.Text = "X軸正極性"
        Me.lblAxisKindV1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAxisKindV1.TextIdent = ""
        Me.lblAxisKindV1.TransparentBackground = True
        Me.lblAxisKindV1.UnitNo = -1
        '
        'grpAxisSetting1
        '
        Me.grpAxisSetting1.Controls.Add(Me.lblTH3_1)
        Me.grpAxisSetting1.Controls.Add(Me.lblTH2_1)
        Me.grpAxisSetting1.Controls.Add(Me.lblR3_1)
        Me.grpAxisSetting1.Controls.Add(Me.lblR2_1)
        Me.grpAxisSetting1.Controls.Add(Me.lblTH1_1)
        Me.grpAxisSetting1.Controls.Add(Me.lblR1_1)
        Me.grpAxisSetting1.Controls.Add(Me.lblTH1Value1)
        Me.grpAxisSetting1.Controls.Add(Me.lblTH2Value1)
        Me.grpAxisSetting1.Controls.Add(Me.lblTH3Value1)
        Me.grpAxisSetting1.Controls.Add(Me.lblR1Value1)
        Me.grpAxisSetting1.Controls.Add(Me.lblR2Value1)
        Me.grpAxisSetting1.Controls.Add(Me.lblR3Value1)
        Me.grpAxisSetting1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAxisSetting1.FrameWidth = 2
        Me.grpAxisSetting1.Location = New System.Drawing.Point(15, 176)
        Me.grpAxisSetting1.Name = "grpAxisSetting1"
        Me.grpAxisSetting1.Size = New System.Drawing.Size(507, 102)
        Me.grpAxisSetting1.TextIdent = "grpAxisSetting"
        Me.grpAxisSetting1.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpAxisSetting1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisSetting1.TitleText = "軸設定"
        Me.grpAxisSetting1.TransparentBackground = False
        '
        'lblTH3_1
        '
        Me.lblTH3_1.DataIdent = ""
        Me.lblTH3_1.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblTH3_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH3_1.Location = New System.Drawing.Point(260, 75)
        Me.lblTH3_1.Name = "lblTH3_1"
        Me.lblTH3_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH3_1.RefreshWindow = Nothing
        Me.lblTH3_1.Size = New System.Drawing.Size(85, 19)
        Me.lblTH3_1.StopChangeEvent = True
        Me.lblTH3_1.TabIndex = 91
        Me.lblTH3_1.Text = "Θ3 ："
        Me.lblTH3_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH3_1.TextIdent = "lblTH3"
        Me.lblTH3_1.TransparentBackground = True
        Me.lblTH3_1.UnitNo = -1
        '
        'lblTH2_1
        '
        Me.lblTH2_1.DataIdent = ""
        Me.lblTH2_1.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblTH2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH2_1.Location = New System.Drawing.Point(260, 50)
        Me.lblTH2_1.Name = "lblTH2_1"
        Me.lblTH2_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH2_1.RefreshWindow = Nothing
        Me.lblTH2_1.Size = New System.Drawing.Size(85, 19)
        Me.lblTH2_1.StopChangeEvent = True
        Me.lblTH2_1.TabIndex = 84
        Me.lblTH2_1.Text = "Θ2 ："
        Me.lblTH2_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH2_1.TextIdent = "lblTH2"
        Me.lblTH2_1.TransparentBackground = True
        Me.lblTH2_1.UnitNo = -1
        '
        'lblR3_1
        '
        Me.lblR3_1.DataIdent = ""
        Me.lblR3_1.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblR3_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR3_1.Location = New System.Drawing.Point(15, 75)
        Me.lblR3_1.Name = "lblR3_1"
        Me.lblR3_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR3_1.RefreshWindow = Nothing
        Me.lblR3_1.Size = New System.Drawing.Size(85, 19)
        Me.lblR3_1.StopChangeEvent = True
        Me.lblR3_1.TabIndex = 89
        Me.lblR3_1.Text = "R3 ："
        Me.lblR3_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblR3_1.TextIdent = "lblR3"
        Me.lblR3_1.TransparentBackground = True
        Me.lblR3_1.UnitNo = -1
        '
        'lblR2_1
        '
        Me.lblR2_1.DataIdent = ""
        Me.lblR2_1.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblR2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR2_1.Location = New System.Drawing.Point(15, 50)
        Me.lblR2_1.Name = "lblR2_1"
        Me.lblR2_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR2_1.RefreshWindow = Nothing
        Me.lblR2_1.Size = New System.Drawing.Size(85, 19)
        Me.lblR2_1.StopChangeEvent = True
        Me.lblR2_1.TabIndex = 88
        Me.lblR2_1.Text = "R2 ："
        Me.lblR2_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblR2_1.TextIdent = "lblR2"
        Me.lblR2_1.TransparentBackground = True
        Me.lblR2_1.UnitNo = -1
        '
        'lblTH1_1
        '
        Me.lblTH1_1.DataIdent = ""
        Me.lblTH1_1.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblTH1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH1_1.Location = New System.Drawing.Point(260, 25)
        Me.lblTH1_1.Name = "lblTH1_1"
        Me.lblTH1_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH1_1.RefreshWindow = Nothing
        Me.lblTH1_1.Size = New System.Drawing.Size(85, 19)
        Me.lblTH1_1.StopChangeEvent = True
        Me.lblTH1_1.TabIndex = 87
        Me.lblTH1_1.Text = "Θ1 ："
        Me.lblTH1_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH1_1.TextIdent = "lblTH1"
        Me.lblTH1_1.TransparentBackground = True
        Me.lblTH1_1.UnitNo = -1
        '
        'lblR1_1
        '
        Me.lblR1_1.DataIdent = ""
        Me.lblR1_1.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblR1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR1_1.Location = New System.Drawing.Point(15, 25)
        Me.lblR1_1.Name = "lblR1_1"
        Me.lblR1_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR1_1.RefreshWindow = Nothing
        Me.lblR1_1.Size = New System.Drawing.Size(85, 19)
        Me.lblR1_1.StopChangeEvent = True
        Me.lblR1_1.TabIndex = 86
        Me.lblR1_1.Text = "R1 ："
        Me.lblR1_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblR1_1.TextIdent = "lblR1"
        Me.lblR1_1.TransparentBackground = True
        Me.lblR1_1.UnitNo = -1
        '
        'lblTH1Value1
        '
        Me.lblTH1Value1.DataIdent = ""
        Me.lblTH1Value1.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblTH1Value1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH1Value1.Location = New System.Drawing.Point(351, 25)
        Me.lblTH1Value1.Name = "lblTH1Value1"
        Me.lblTH1Value1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH1Value1.RefreshWindow = Nothing
        Me.lblTH1Value1.Size = New System.Drawing.Size(125, 19)
        Me.lblTH1Value1.StopChangeEvent = True
        Me.lblTH1Value1.TabIndex = 80
        Me.lblTH1Value1.Text = "0.000000"
        Me.lblTH1Value1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTH1Value1.TextIdent = ""
        Me.lblTH1Value1.TransparentBackground = True
        Me.lblTH1Value1.UnitNo = -1
        '
        'lblTH2Value1
        '
        Me.lblTH2Value1.DataIdent = ""
        Me.lblTH2Value1.DataType = FZ_CustomControl.DATATYPE.Standard
        Me.lblTH2Value1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH2Value1.Location = New System.Drawing.Point(351, 50)
        Me.lblTH2Value1.Name = "lblTH2Value1"
        Me.lblTH2Value1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH2Value1.RefreshWindow = Nothing
        Me.lblTH2Value1.Size = New System.Drawing.Size(125, 19)
        Me.lblTH2Value1.StopChangeEvent = True
        Me.lblTH2Value1.TabIndex = 81
        Me.lblTH2Value1.Text = "0.000000"
        Me.lblTH2Value1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTH2Value1.TextIdent = ""
        Me.lblTH2Value1.TransparentBackground = True
        Me.lblTH2Value1.UnitNo = -1
        '
        'lblTH3Value1
        '
        Me.lblTH3Value1.DataIdent = ""
        Me.lblTH3Value1.DataType = FZ_CustomControl.DATATYPE.Standard
    End Sub
End Class
