Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '''<summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'lblRobotXYZ
        '
        Me.lblRobotXYZ.Name = "lblRobotXYZ"
        Me.lblRobotXYZ.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotXYZ.RefreshWindow = Nothing
        Me.lblRobotXYZ.Size = New System.Drawing.Size(198, 19)
        Me.lblRobotXYZ.StopChangeEvent = True
        Me.lblRobotXYZ.TabIndex = LOCATION_LMTX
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
        Me.grpDataXY.Location = New System.Drawing.Point(13, 136)
        Me.grpDataXY.Name = "grpDataXY"
        Me.grpDataXY.Size = New System.Drawing.Size(341, 57)
        Me.grpDataXY.TextIdent = "grpRefData"
        Me.grpDataXY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXY.TitleText = "参照データ表示"
        Me.grpDataXY.TransparentBackground = False
        Me.grpDataXY.Visible = False
        '
        'lblStageType1
        '
        Me.lblStageType1.DataIdent = ""
        Me.lblStageType1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblStageType1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.lblStageXY.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblStageXY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageXY.Location = New System.Drawing.Point(130, 25)
        Me.lblStageXY.Name = "lblStageXY"
        Me.lblStageXY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageXY.RefreshWindow = Nothing
        Me.lblStageXY.Size = New System.Drawing.Size(198, 19)
        Me.lblStageXY.StopChangeEvent = True
        Me.lblStageXY.TabIndex = LOCATION_LMTX
        Me.lblStageXY.Text = "XYステージ"
        Me.lblStageXY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXY.TextIdent = "lblXYStage"
        Me.lblStageXY.TransparentBackground = True
        Me.lblStageXY.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.TextButton
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.TextButton
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'grpDataXL
        '
        Me.grpDataXL.Controls.Add(Me.lblXLCoordinate)
        Me.grpDataXL.Controls.Add(Me.lblXLCoordinateValue)
        Me.grpDataXL.Controls.Add(Me.lblMoveAxis7)
        Me.grpDataXL.Controls.Add(Me.lblMoveValXL)
        Me.grpDataXL.Controls.Add(Me.lblCamMoveXL)
        Me.grpDataXL.Controls.Add(Me.lblMoveAxisXL)
        Me.grpDataXL.Controls.Add(Me.lblThetaTypeXL)
        Me.grpDataXL.Controls.Add(Me.lblThetaKindXL)
        Me.grpDataXL.Controls.Add(Me.grpParam7)
        Me.grpDataXL.Controls.Add(Me.lblStageType7)
        Me.grpDataXL.Controls.Add(Me.lblRotPolarVal7)
        Me.grpDataXL.Controls.Add(Me.lblStageXL)
        Me.grpDataXL.Controls.Add(Me.lblRotXL)
        Me.grpDataXL.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXL.FrameWidth = 2
        Me.grpDataXL.Location = New System.Drawing.Point(13, 136)
        Me.grpDataXL.Name = "grpDataXL"
        Me.grpDataXL.Size = New System.Drawing.Size(541, 268)
        Me.grpDataXL.TextIdent = "grpRefData"
        Me.grpDataXL.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXL.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXL.TitleText = "参照データ表示"
        Me.grpDataXL.TransparentBackground = False
        Me.grpDataXL.Visible = False
        '
        'lblXLCoordinate
        '
        Me.lblXLCoordinate.DataIdent = ""
        Me.lblXLCoordinate.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblXLCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXLCoordinate.Location = New System.Drawing.Point(15, 109)
        Me.lblXLCoordinate.Name = "lblXLCoordinate"
        Me.lblXLCoordinate.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXLCoordinate.RefreshWindow = Nothing
        Me.lblXLCoordinate.Size = New System.Drawing.Size(130, 19)
        Me.lblXLCoordinate.StopChangeEvent = True
        Me.lblXLCoordinate.TabIndex = 104
        Me.lblXLCoordinate.Text = "座標系 ："
        Me.lblXLCoordinate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXLCoordinate.TextIdent = "lblCoordinate"
        Me.lblXLCoordinate.TransparentBackground = True
        Me.lblXLCoordinate.UnitNo = -1
        '
        'lblXLCoordinateValue
        '
        Me.lblXLCoordinateValue.DataIdent = ""
        Me.lblXLCoordinateValue.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblXLCoordinateValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXLCoordinateValue.Location = New System.Drawing.Point(206, 109)
        Me.lblXLCoordinateValue.Name = "lblXLCoordinateValue"
        Me.lblXLCoordinateValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXLCoordinateValue.RefreshWindow = Nothing
        Me.lblXLCoordinateValue.Size = New System.Drawing.Size(180, 19)
        Me.lblXLCoordinateValue.StopChangeEvent = True
        Me.lblXLCoordinateValue.TabIndex = 105
        Me.lblXLCoordinateValue.Text = "左手系/右手系"
        Me.lblXLCoordinateValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXLCoordinateValue.TextIdent = ""
        Me.lblXLCoordinateValue.TransparentBackground = True
        Me.lblXLCoordinateValue.UnitNo = -1
        '
        'lblMoveAxis7
        '
        Me.lblMoveAxis7.DataIdent = ""
        Me.lblMoveAxis7.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblMoveAxis7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxis7.Location = New System.Drawing.Point(208, 56)
        Me.lblMoveAxis7.Name = "lblMoveAxis7"
        Me.lblMoveAxis7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxis7.RefreshWindow = Nothing
        Me.lblMoveAxis7.Size = New System.Drawing.Size(283, 19)
        Me.lblMoveAxis7.StopChangeEvent = True
        Me.lblMoveAxis7.TabIndex = 100
        Me.lblMoveAxis7.Text = "X軸"
        Me.lblMoveAxis7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxis7.TextIdent = ""
        Me.lblMoveAxis7.TransparentBackground = True
        Me.lblMoveAxis7.UnitNo = -1
        '
        'lblMoveValXL
        '
        Me.lblMoveValXL.DataIdent = ""
        Me.lblMoveValXL.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblMoveValXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveValXL.Location = New System.Drawing.Point(15, 56)
        Me.lblMoveValXL.Name = "lblMoveValXL"
        Me.lblMoveValXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveValXL.RefreshWindow = Nothing
        Me.lblMoveValXL.Size = New System.Drawing.Size(130, 19)
        Me.lblMoveValXL.StopChangeEvent = True
        Me.lblMoveValXL.TabIndex = 98
        Me.lblMoveValXL.Text = "移動軸："
        Me.lblMoveValXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveValXL.TextIdent = "lblMoveAxis"
        Me.lblMoveValXL.TransparentBackground = True
        Me.lblMoveValXL.UnitNo = -1
        '
        'lblCamMoveXL
        '
        Me.lblCamMoveXL.DataIdent = ""
        Me.lblCamMoveXL.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCamMoveXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamMoveXL.Location = New System.Drawing.Point(14, 134)
        Me.lblCamMoveXL.Name = "lblCamMoveXL"
        Me.lblCamMoveXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXL.RefreshWindow = Nothing
        Me.lblCamMoveXL.Size = New System.Drawing.Size(188, 19)
        Me.lblCamMoveXL.StopChangeEvent = True
        Me.lblCamMoveXL.TabIndex = 95
        Me.lblCamMoveXL.Text = "カメラ移動軸 ："
        Me.lblCamMoveXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXL.TextIdent = "lblCameraMove"
        Me.lblCamMoveXL.TransparentBackground = True
        Me.lblCamMoveXL.UnitNo = -1
        '
        'lblMoveAxisXL
        '
        Me.lblMoveAxisXL.DataIdent = ""
        Me.lblMoveAxisXL.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblMoveAxisXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxisXL.Location = New System.Drawing.Point(208, 134)
        Me.lblMoveAxisXL.Name = "lblMoveAxisXL"
        Me.lblMoveAxisXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXL.RefreshWindow = Nothing
        Me.lblMoveAxisXL.Size = New System.Drawing.Size(200, 19)
        Me.lblMoveAxisXL.StopChangeEvent = True
        Me.lblMoveAxisXL.TabIndex = 96
        Me.lblMoveAxisXL.Text = "X軸 + Y軸"
        Me.lblMoveAxisXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXL.TextIdent = ""
        Me.lblMoveAxisXL.TransparentBackground = True
        Me.lblMoveAxisXL.UnitNo = -1
        '
        'lblThetaTypeXL
        '
        Me.lblThetaTypeXL.DataIdent = ""
        Me.lblThetaTypeXL.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblThetaTypeXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaTypeXL.Location = New System.Drawing.Point(208, 159)
        Me.lblThetaTypeXL.Name = "lblThetaTypeXL"
        Me.lblThetaTypeXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaTypeXL.RefreshWindow = Nothing
        Me.lblThetaTypeXL.Size = New System.Drawing.Size(192, 19)
        Me.lblThetaTypeXL.StopChangeEvent = True
        Me.lblThetaTypeXL.TabIndex = 85
        Me.lblThetaTypeXL.Text = "直線駆動"
        Me.lblThetaTypeXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaTypeXL.TextIdent = ""
        Me.lblThetaTypeXL.TransparentBackground = True
        Me.lblThetaTypeXL.UnitNo = -1
        '
        'lblThetaKindXL
        '
        Me.lblThetaKindXL.DataIdent = ""
        Me.lblThetaKindXL.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblThetaKindXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaKindXL.Location = New System.Drawing.Point(14, 159)
        Me.lblThetaKindXL.Name = "lblThetaKindXL"
        Me.lblThetaKindXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaKindXL.RefreshWindow = Nothing
        Me.lblThetaKindXL.Size = New System.Drawing.Size(99, 19)
        Me.lblThetaKindXL.StopChangeEvent = True
        Me.lblThetaKindXL.TabIndex = 84
        Me.lblThetaKindXL.Text = "θ軸種類 :"
        Me.lblThetaKindXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaKindXL.TextIdent = "lblThetaKind"
        Me.lblThetaKindXL.TransparentBackground = True
        Me.lblThetaKindXL.UnitNo = -1
        '
        'grpParam7
        '
        Me.grpParam7.Controls.Add(Me.lblCenterPosDist7)
        Me.grpParam7.Controls.Add(Me.lblDist7)
        Me.grpParam7.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParam7.FrameWidth = 2
        Me.grpParam7.Location = New System.Drawing.Point(15, 194)
        Me.grpParam7.Name = "grpParam7"
        Me.grpParam7.Size = New System.Drawing.Size(507, 57)
        Me.grpParam7.TextIdent = "grpParam"
        Me.grpParam7.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpParam7.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpParam7.TitleText = "固有パラメータ"
        Me.grpParam7.TransparentBackground = False
        '
        'lblCenterPosDist7
        '
        Me.lblCenterPosDist7.DataIdent = ""
        Me.lblCenterPosDist7.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCenterPosDist7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterPosDist7.Location = New System.Drawing.Point(15, 25)
        Me.lblCenterPosDist7.Name = "lblCenterPosDist7"
        Me.lblCenterPosDist7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterPosDist7.RefreshWindow = Nothing
        Me.lblCenterPosDist7.Size = New System.Drawing.Size(320, 19)
        Me.lblCenterPosDist7.StopChangeEvent = True
        Me.lblCenterPosDist7.TabIndex = 51
        Me.lblCenterPosDist7.Text = "回転中心から直線軸までの距離 ："
        Me.lblCenterPosDist7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterPosDist7.TextIdent = "lblCenterPosDist"
        Me.lblCenterPosDist7.TransparentBackground = True
        Me.lblCenterPosDist7.UnitNo = -1
        '
        'lblDist7
        '
        Me.lblDist7.DataIdent = ""
        Me.lblDist7.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblDist7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDist7.Location = New System.Drawing.Point(351, 25)
        Me.lblDist7.Name = "lblDist7"
        Me.lblDist7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDist7.RefreshWindow = Nothing
        Me.lblDist7.Size = New System.Drawing.Size(125, 19)
        Me.lblDist7.StopChangeEvent = True
        Me.lblDist7.TabIndex = LOCATION_LMTX
        Me.lblDist7.Text = "0.000000"
        Me.lblDist7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDist7.TextIdent = ""
        Me.lblDist7.TransparentBackground = True
        Me.lblDist7.UnitNo = -1
        '
        'lblStageType7
        '
        Me.lblStageType7.DataIdent = ""
        Me.lblStageType7.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblStageType7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageType7.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType7.Name = "lblStageType7"
        Me.lblStageType7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageType7.RefreshWindow = Nothing
        Me.lblStageType7.Size = New System.Drawing.Size(104, 19)
        Me.lblStageType7.StopChangeEvent = True
        Me.lblStageType7.TabIndex = 50
        Me.lblStageType7.Text = "ステージ種類 ："
        Me.lblStageType7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType7.TextIdent = "lblStageType"
        Me.lblStageType7.TransparentBackground = True
        Me.lblStageType7.UnitNo = -1
        '
        'lblRotPolarVal7
        '
        Me.lblRotPolarVal7.DataIdent = ""
        Me.lblRotPolarVal7.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblRotPolarVal7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal7.Location = New System.Drawing.Point(15, 84)
        Me.lblRotPolarVal7.Name = "lblRotPolarVal7"
        Me.lblRotPolarVal7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotPolarVal7.RefreshWindow = Nothing
        Me.lblRotPolarVal7.Size = New System.Drawing.Size(130, 19)
        Me.lblRotPolarVal7.StopChangeEvent = True
        Me.lblRotPolarVal7.TabIndex = 51
        Me.lblRotPolarVal7.Text = "回転極性 ："
        Me.lblRotPolarVal7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotPolarVal7.TextIdent = "lblRotPolarVal"
        Me.lblRotPolarVal7.TransparentBackground = True
        Me.lblRotPolarVal7.UnitNo = -1
        '
        'lblStageXL
        '
        Me.lblStageXL.DataIdent = ""
        Me.lblStageXL.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblStageXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageXL.Location = New System.Drawing.Point(208, 25)
        Me.lblStageXL.Name = "lblStageXL"
        Me.lblStageXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageXL.RefreshWindow = Nothing
        Me.lblStageXL.Size = New System.Drawing.Size(314, 19)
        Me.lblStageXL.StopChangeEvent = True
        Me.lblStageXL.TabIndex = 52
        Me.lblStageXL.Text = "XYθステージ"
        Me.lblStageXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXL.TextIdent = ""
        Me.lblStageXL.TransparentBackground = True
        Me.lblStageXL.UnitNo = -1
        '
        'lblRotXL
        '
        Me.lblRotXL.DataIdent = ""
        Me.lblRotXL.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblRotXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotXL.Location = New System.Drawing.Point(208, 84)
        Me.lblRotXL.Name = "lblRotXL"
        Me.lblRotXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotXL.RefreshWindow = Nothing
        Me.lblRotXL.Size = New System.Drawing.Size(312, 19)
        Me.lblRotXL.StopChangeEvent = True
        Me.lblRotXL.TabIndex = 53
        Me.lblRotXL.Text = "正極性"
        Me.lblRotXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotXL.TextIdent = ""
        Me.lblRotXL.TransparentBackground = True
        Me.lblRotXL.UnitNo = -1
        '
        'grpDataUVW
        '
        Me.grpDataUVW.Controls.Add(Me.lblSliderTypeUvw)
        Me.grpDataUVW.Controls.Add(Me.lblStageType4)
        Me.grpDataUVW.Controls.Add(Me.lblSliderYesOrNoUvw)
        Me.grpDataUVW.Controls.Add(Me.lblRotPolarVal4)
        Me.grpDataUVW.Controls.Add(Me.lblStageUVW)
        Me.grpDataUVW.Controls.Add(Me.lblRotUVW)
        Me.grpDataUVW.Controls.Add(Me.grpAxisKind1)
        Me.grpDataUVW.Controls.Add(Me.grpAxisSetting1)
        Me.grpDataUVW.Controls.Add(Me.grpCoordSetting1)
        Me.grpDataUVW.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataUVW.FrameWidth = 2
        Me.grpDataUVW.Location = New System.Drawing.Point(13, 136)
        Me.grpDataUVW.Name = "grpDataUVW"
        Me.grpDataUVW.Size = New System.Drawing.Size(541, 444)
        Me.grpDataUVW.TextIdent = "grpRefData"
        Me.grpDataUVW.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataUVW.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataUVW.TitleText = "参照データ表示"
        Me.grpDataUVW.TransparentBackground = False
        Me.grpDataUVW.Visible = False
        '
        'lblSliderTypeUvw
        '
        Me.lblSliderTypeUvw.DataIdent = ""
        Me.lblSliderTypeUvw.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblSliderTypeUvw.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSliderTypeUvw.Location = New System.Drawing.Point(15, HEIGHT_XORY)
        Me.lblSliderTypeUvw.Name = "lblSliderTypeUvw"
        Me.lblSliderTypeUvw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSliderTypeUvw.RefreshWindow = Nothing
        Me.lblSliderTypeUvw.Size = New System.Drawing.Size(113, 19)
        Me.lblSliderTypeUvw.StopChangeEvent = True
        Me.lblSliderTypeUvw.TabIndex = 63
        Me.lblSliderTypeUvw.Text = "スライダタイプ:"
        Me.lblSliderTypeUvw.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSliderTypeUvw.TextIdent = "lblSliderTypeUvw"
        Me.lblSliderTypeUvw.TransparentBackground = True
        Me.lblSliderTypeUvw.UnitNo = -1
        '
        'lblStageType4
        '
        Me.lblStageType4.DataIdent = ""
        Me.lblStageType4.DataType = FZ_CustomControl.DATATYPE.STRING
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
        'lblSliderYesOrNoUvw
        '
        Me.lblSliderYesOrNoUvw.DataIdent = ""
        Me.lblSliderYesOrNoUvw.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblSliderYesOrNoUvw.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSliderYesOrNoUvw.Location = New System.Drawing.Point(130, HEIGHT_XORY)
        Me.lblSliderYesOrNoUvw.Name = "lblSliderYesOrNoUvw"
        Me.lblSliderYesOrNoUvw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSliderYesOrNoUvw.RefreshWindow = Nothing
        Me.lblSliderYesOrNoUvw.Size = New System.Drawing.Size(389, 19)
        Me.lblSliderYesOrNoUvw.StopChangeEvent = True
        Me.lblSliderYesOrNoUvw.TabIndex = 64
        Me.lblSliderYesOrNoUvw.Text = "回転"
        Me.lblSliderYesOrNoUvw.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSliderYesOrNoUvw.TextIdent = ""
        Me.lblSliderYesOrNoUvw.TransparentBackground = True
        Me.lblSliderYesOrNoUvw.UnitNo = -1
        '
        'lblRotPolarVal4
        '
        Me.lblRotPolarVal4.DataIdent = ""
        Me.lblRotPolarVal4.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.lblStageUVW.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.lblRotUVW.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.grpAxisKind1.Location = New System.Drawing.Point(15, 97)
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
        Me.lblAxisV1.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.lblAxisW1.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.lblAxisU1.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.lblAxisKindW1.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.lblAxisKindU1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblAxisKindU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisKindU1.Location = New System.Drawing.Point(110, 25)
        Me.lblAxisKindU1.Name = "lblAxisKindU1"
        Me.lblAxisKindU1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisKindU1.RefreshWindow = Nothing
        Me.lblAxisKindU1.Size = New System.Drawing.Size(125, 19)
        Me.lblAxisKindU1.StopChangeEvent = True
        Me.lblAxisKindU1.TabIndex = LOCATION_LMTX
        Me.lblAxisKindU1.Text = "X軸正極性"
        Me.lblAxisKindU1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAxisKindU1.TextIdent = ""
        Me.lblAxisKindU1.TransparentBackground = True
        Me.lblAxisKindU1.UnitNo = -1
        '
        'lblAxisKindV1
        '
        Me.lblAxisKindV1.DataIdent = ""
        Me.lblAxisKindV1.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.grpAxisSetting1.Location = New System.Drawing.Point(15, 185)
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
        Me.lblTH3_1.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.lblTH2_1.DataType = FZ_CustomControl.DATATYPE.STRING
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
    End Sub

End Class
