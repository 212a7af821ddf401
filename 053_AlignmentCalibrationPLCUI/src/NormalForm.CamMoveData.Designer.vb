Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'lblCamMoveXT
        '
        Me.lblCamMoveXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCamMoveXT.Location = New System.Drawing.Point(13, 125)
        Me.lblCamMoveXT.Name = "lblCamMoveXT"
        Me.lblCamMoveXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXT.RefreshWindow = Nothing
        Me.lblCamMoveXT.Size = New System.Drawing.Size(174, 19)
        Me.lblCamMoveXT.StopChangeEvent = True
        Me.lblCamMoveXT.TabIndex = 88
        Me.lblCamMoveXT.Text = "カメラ移動軸 ："
        Me.lblCamMoveXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXT.TextIdent = "lblCameraMove"
        Me.lblCamMoveXT.TransparentBackground = True
        Me.lblCamMoveXT.UnitNo = -1
        '
        'lblMoveAxisXT
        '
        Me.lblMoveAxisXT.DataIdent = ""
        Me.lblMoveAxisXT.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblMoveAxisXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMoveAxisXT.Location = New System.Drawing.Point(202, 125)
        Me.lblMoveAxisXT.Name = "lblMoveAxisXT"
        Me.lblMoveAxisXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXT.RefreshWindow = Nothing
        Me.lblMoveAxisXT.Size = New System.Drawing.Size(92, 19)
        Me.lblMoveAxisXT.StopChangeEvent = True
        Me.lblMoveAxisXT.TabIndex = 89
        Me.lblMoveAxisXT.Text = "X軸"
        Me.lblMoveAxisXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXT.TextIdent = ""
        Me.lblMoveAxisXT.TransparentBackground = True
        Me.lblMoveAxisXT.UnitNo = -1
        '
        'lblThetaTypeXT
        '
        Me.lblThetaTypeXT.DataIdent = ""
        Me.lblThetaTypeXT.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblThetaTypeXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblThetaTypeXT.Location = New System.Drawing.Point(202, 150)
        Me.lblThetaTypeXT.Name = "lblThetaTypeXT"
        Me.lblThetaTypeXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaTypeXT.RefreshWindow = Nothing
        Me.lblThetaTypeXT.Size = New System.Drawing.Size(122, 19)
        Me.lblThetaTypeXT.StopChangeEvent = True
        Me.lblThetaTypeXT.TabIndex = 83
        Me.lblThetaTypeXT.Text = "回転駆動"
        Me.lblThetaTypeXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaTypeXT.TextIdent = "lblRotationDrive"
        Me.lblThetaTypeXT.TransparentBackground = True
        Me.lblThetaTypeXT.UnitNo = -1
        '
        'lblThetaKindXT
        '
        Me.lblThetaKindXT.DataIdent = ""
        Me.lblThetaKindXT.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblThetaKindXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblThetaKindXT.Location = New System.Drawing.Point(13, 150)
        Me.lblThetaKindXT.Name = "lblThetaKindXT"
        Me.lblThetaKindXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaKindXT.RefreshWindow = Nothing
        Me.lblThetaKindXT.Size = New System.Drawing.Size(99, 19)
        Me.lblThetaKindXT.StopChangeEvent = True
        Me.lblThetaKindXT.TabIndex = 82
        Me.lblThetaKindXT.Text = "θ軸種類 :"
        Me.lblThetaKindXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaKindXT.TextIdent = "lblThetaKind"
        Me.lblThetaKindXT.TransparentBackground = True
        Me.lblThetaKindXT.UnitNo = -1
        '
        'lblStageType8
        '
        Me.lblStageType8.DataIdent = ""
        Me.lblStageType8.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblStageType8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStageType8.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType8.Name = "lblStageType8"
        Me.lblStageType8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageType8.RefreshWindow = Nothing
        Me.lblStageType8.Size = New System.Drawing.Size(104, 19)
        Me.lblStageType8.StopChangeEvent = True
        Me.lblStageType8.TabIndex = 38
        Me.lblStageType8.Text = "ステージ種類 ："
        Me.lblStageType8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType8.TextIdent = "lblStageType"
        Me.lblStageType8.TransparentBackground = True
        Me.lblStageType8.UnitNo = -1
        '
        'lblRotPolarVal8
        '
        Me.lblRotPolarVal8.DataIdent = ""
        Me.lblRotPolarVal8.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblRotPolarVal8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRotPolarVal8.Location = New System.Drawing.Point(15, 75)
        Me.lblRotPolarVal8.Name = "lblRotPolarVal8"
        Me.lblRotPolarVal8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotPolarVal8.RefreshWindow = Nothing
        Me.lblRotPolarVal8.Size = New System.Drawing.Size(100, 19)
        Me.lblRotPolarVal8.StopChangeEvent = True
        Me.lblRotPolarVal8.TabIndex = 41
        Me.lblRotPolarVal8.Text = "回転極性 ："
        Me.lblRotPolarVal8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotPolarVal8.TextIdent = "lblRotPolarVal"
        Me.lblRotPolarVal8.TransparentBackground = True
        Me.lblRotPolarVal8.UnitNo = -1
        '
        'lblStageXT
        '
        Me.lblStageXT.DataIdent = ""
        Me.lblStageXT.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblStageXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStageXT.Location = New System.Drawing.Point(202, 25)
        Me.lblStageXT.Name = "lblStageXT"
        Me.lblStageXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageXT.RefreshWindow = Nothing
        Me.lblStageXT.Size = New System.Drawing.Size(120, 19)
        Me.lblStageXT.StopChangeEvent = True
        Me.lblStageXT.TabIndex = 44
        Me.lblStageXT.Text = "Xθステージ"
        Me.lblStageXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXT.TextIdent = ""
        Me.lblStageXT.TransparentBackground = True
        Me.lblStageXT.UnitNo = -1
        '
        'lblRotXT
        '
        Me.lblRotXT.DataIdent = ""
        Me.lblRotXT.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblRotXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRotXT.Location = New System.Drawing.Point(202, 75)
        Me.lblRotXT.Name = "lblRotXT"
        Me.lblRotXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotXT.RefreshWindow = Nothing
        Me.lblRotXT.Size = New System.Drawing.Size(120, 19)
        Me.lblRotXT.StopChangeEvent = True
        Me.lblRotXT.TabIndex = 47
        Me.lblRotXT.Text = "正極性"
        Me.lblRotXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotXT.TextIdent = ""
        Me.lblRotXT.TransparentBackground = True
        Me.lblRotXT.UnitNo = -1
        '
        'grpDataXL
        '
        Me.grpDataXL.Controls.Add(Me.lblXLCoordinate)
        Me.grpDataXL.Controls.Add(Me.lblMoveXL)
        Me.grpDataXL.Controls.Add(Me.lblXLCoordinateValue)
        Me.grpDataXL.Controls.Add(Me.lblMoveAxis7)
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
        Me.grpDataXL.Location = New System.Drawing.Point(418, 177)
        Me.grpDataXL.Name = "grpDataXL"
        Me.grpDataXL.Size = New System.Drawing.Size(541, 259)
        Me.grpDataXL.TabIndex = 69
        Me.grpDataXL.TextIdent = "grpRefData"
        Me.grpDataXL.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXL.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDataXL.TitleText = "参照データ表示"
        Me.grpDataXL.TransparentBackground = False
        Me.grpDataXL.Visible = False
        '
        'lblXLCoordinate
        '
        Me.lblXLCoordinate.DataIdent = ""
        Me.lblXLCoordinate.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblXLCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblXLCoordinate.Location = New System.Drawing.Point(15, 97)
        Me.lblXLCoordinate.Name = "lblXLCoordinate"
        Me.lblXLCoordinate.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXLCoordinate.RefreshWindow = Nothing
        Me.lblXLCoordinate.Size = New System.Drawing.Size(130, 19)
        Me.lblXLCoordinate.StopChangeEvent = True
        Me.lblXLCoordinate.TabIndex = 102
        Me.lblXLCoordinate.Text = "座標系 ："
        Me.lblXLCoordinate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXLCoordinate.TextIdent = "lblCoordinate"
        Me.lblXLCoordinate.TransparentBackground = True
        Me.lblXLCoordinate.UnitNo = -1
        '
        'lblMoveXL
        '
        Me.lblMoveXL.DataIdent = ""
        Me.lblMoveXL.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblMoveXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMoveXL.Location = New System.Drawing.Point(15, 47)
        Me.lblMoveXL.Name = "lblMoveXL"
        Me.lblMoveXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveXL.RefreshWindow = Nothing
        Me.lblMoveXL.Size = New System.Drawing.Size(130, 19)
        Me.lblMoveXL.StopChangeEvent = True
        Me.lblMoveXL.TabIndex = 100
        Me.lblMoveXL.Text = "移動軸 ："
        Me.lblMoveXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveXL.TextIdent = "lblMoveAxis"
        Me.lblMoveXL.TransparentBackground = True
        Me.lblMoveXL.UnitNo = -1
        '
        'lblXLCoordinateValue
        '
        Me.lblXLCoordinateValue.DataIdent = ""
        Me.lblXLCoordinateValue.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblXLCoordinateValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblXLCoordinateValue.Location = New System.Drawing.Point(217, 97)
        Me.lblXLCoordinateValue.Name = "lblXLCoordinateValue"
        Me.lblXLCoordinateValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXLCoordinateValue.RefreshWindow = Nothing
        Me.lblXLCoordinateValue.Size = New System.Drawing.Size(180, 19)
        Me.lblXLCoordinateValue.StopChangeEvent = True
        Me.lblXLCoordinateValue.TabIndex = 103
        Me.lblXLCoordinateValue.Text = "左手系/右手系"
        Me.lblXLCoordinateValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXLCoordinateValue.TextIdent = ""
        Me.lblXLCoordinateValue.TransparentBackground = True
        Me.lblXLCoordinateValue.UnitNo = -1
        '
        'lblMoveAxis7
        '
        Me.lblMoveAxis7.DataIdent = ""
        Me.lblMoveAxis7.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblMoveAxis7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMoveAxis7.Location = New System.Drawing.Point(219, 47)
        Me.lblMoveAxis7.Name = "lblMoveAxis7"
        Me.lblMoveAxis7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxis7.RefreshWindow = Nothing
        Me.lblMoveAxis7.Size = New System.Drawing.Size(200, 19)
        Me.lblMoveAxis7.StopChangeEvent = True
        Me.lblMoveAxis7.TabIndex = 101
        Me.lblMoveAxis7.Text = "X軸"
        Me.lblMoveAxis7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxis7.TextIdent = ""
        Me.lblMoveAxis7.TransparentBackground = True
        Me.lblMoveAxis7.UnitNo = -1
        '
        'lblCamMoveXL
        '
        Me.lblCamMoveXL.DataIdent = ""
        Me.lblCamMoveXL.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblCamMoveXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCamMoveXL.Location = New System.Drawing.Point(15, 122)
        Me.lblCamMoveXL.Name = "lblCamMoveXL"
        Me.lblCamMoveXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXL.RefreshWindow = Nothing
        Me.lblCamMoveXL.Size = New System.Drawing.Size(186, 19)
        Me.lblCamMoveXL.StopChangeEvent = True
        Me.lblCamMoveXL.TabIndex = 97
        Me.lblCamMoveXL.Text = "カメラ移動軸 ："
        Me.lblCamMoveXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXL.TextIdent = "lblCameraMove"
        Me.lblCamMoveXL.TransparentBackground = True
        Me.lblCamMoveXL.UnitNo = -1
        '
        'lblMoveAxisXL
        '
        Me.lblMoveAxisXL.DataIdent = ""
        Me.lblMoveAxisXL.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblMoveAxisXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMoveAxisXL.Location = New System.Drawing.Point(219, 122)
        Me.lblMoveAxisXL.Name = "lblMoveAxisXL"
        Me.lblMoveAxisXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXL.RefreshWindow = Nothing
        Me.lblMoveAxisXL.Size = New System.Drawing.Size(200, 19)
        Me.lblMoveAxisXL.StopChangeEvent = True
        Me.lblMoveAxisXL.TabIndex = 98
        Me.lblMoveAxisXL.Text = "X軸"
        Me.lblMoveAxisXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXL.TextIdent = ""
        Me.lblMoveAxisXL.TransparentBackground = True
        Me.lblMoveAxisXL.UnitNo = -1
        '
        'lblThetaTypeXL
        '
        Me.lblThetaTypeXL.DataIdent = ""
        Me.lblThetaTypeXL.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblThetaTypeXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblThetaTypeXL.Location = New System.Drawing.Point(219, 147)
        Me.lblThetaTypeXL.Name = "lblThetaTypeXL"
        Me.lblThetaTypeXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaTypeXL.RefreshWindow = Nothing
        Me.lblThetaTypeXL.Size = New System.Drawing.Size(192, 19)
        Me.lblThetaTypeXL.StopChangeEvent = True
        Me.lblThetaTypeXL.TabIndex = 85
        Me.lblThetaTypeXL.Text = "直線駆動"
        Me.lblThetaTypeXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaTypeXL.TextIdent = "lblLinearDrive"
        Me.lblThetaTypeXL.TransparentBackground = True
        Me.lblThetaTypeXL.UnitNo = -1
        '
        'lblThetaKindXL
        '
        Me.lblThetaKindXL.DataIdent = ""
        Me.lblThetaKindXL.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblThetaKindXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblThetaKindXL.Location = New System.Drawing.Point(15, 147)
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
        Me.grpParam7.Location = New System.Drawing.Point(15, 182)
        Me.grpParam7.Name = "grpParam7"
        Me.grpParam7.Size = New System.Drawing.Size(507, 57)
        Me.grpParam7.TabIndex = 104
        Me.grpParam7.TextIdent = "grpParam"
        Me.grpParam7.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpParam7.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpParam7.TitleText = "固有パラメータ"
        Me.grpParam7.TransparentBackground = False
        '
        'lblCenterPosDist7
        '
        Me.lblCenterPosDist7.DataIdent = ""
        Me.lblCenterPosDist7.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblCenterPosDist7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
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
        Me.lblDist7.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblDist7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDist7.Location = New System.Drawing.Point(351, 25)
        Me.lblDist7.Name = "lblDist7"
        Me.lblDist7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDist7.RefreshWindow = Nothing
        Me.lblDist7.Size = New System.Drawing.Size(125, 19)
        Me.lblDist7.StopChangeEvent = True
        Me.lblDist7.TabIndex = 44
        Me.lblDist7.Text = "0.000000"
        Me.lblDist7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDist7.TextIdent = ""
        Me.lblDist7.TransparentBackground = True
        Me.lblDist7.UnitNo = -1
        '
        'lblStageType7
        '
        Me.lblStageType7.DataIdent = ""
        Me.lblStageType7.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblStageType7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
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
        Me.lblRotPolarVal7.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblRotPolarVal7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRotPolarVal7.Location = New System.Drawing.Point(15, 72)
        Me.lblRotPolarVal7.Name = "lblRotPolarVal7"
        Me.lblRotPolarVal7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotPolarVal7.RefreshWindow = Nothing
        Me.lblRotPolarVal7.Size = New System.Drawing.Size(100, 19)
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
        Me.lblStageXL.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblStageXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStageXL.Location = New System.Drawing.Point(219, 25)
        Me.lblStageXL.Name = "lblStageXL"
        Me.lblStageXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageXL.RefreshWindow = Nothing
        Me.lblStageXL.Size = New System.Drawing.Size(270, 19)
        Me.lblStageXL.StopChangeEvent = True
        Me.lblStageXL.TabIndex = 52
        Me.lblStageXL.Text = "Xθ(θ軸直線駆動)ステージ"
        Me.lblStageXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXL.TextIdent = ""
        Me.lblStageXL.TransparentBackground = True
        Me.lblStageXL.UnitNo = -1
        '
        'lblRotXL
        '
        Me.lblRotXL.DataIdent = ""
        Me.lblRotXL.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblRotXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRotXL.Location = New System.Drawing.Point(219, 72)
        Me.lblRotXL.Name = "lblRotXL"
        Me.lblRotXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotXL.RefreshWindow = Nothing
        Me.lblRotXL.Size = New System.Drawing.Size(270, 19)
        Me.lblRotXL.StopChangeEvent = True
        Me.lblRotXL.TabIndex = 53
        Me.lblRotXL.Text = "正極性"
        Me.lblRotXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotXL.TextIdent = ""
        Me.lblRotXL.TransparentBackground = True
        Me.lblRotXL.UnitNo = -1
        '
        'grpDataXYL
        '
        Me.grpDataXYL.Controls.Add(Me.lblMoveAxisXYL)
        Me.grpDataXYL.Controls.Add(Me.lblCamMoveXYL)
        Me.grpDataXYL.Controls.Add(Me.lblThetaTypeXYL)
        Me.grpDataXYL.Controls.Add(Me.lblThetaKindXYL)
        Me.grpDataXYL.Controls.Add(Me.lblStageType3)
        Me.grpDataXYL.Controls.Add(Me.lblRotPolarVal3)
        Me.grpDataXYL.Controls.Add(Me.lblStageXYL)
        Me.grpDataXYL.Controls.Add(Me.lblRotXYL)
        Me.grpDataXYL.Controls.Add(Me.grpParam1)
        Me.grpDataXYL.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXYL.FrameWidth = 2
        Me.grpDataXYL.Location = New System.Drawing.Point(451, 539)
        Me.grpDataXYL.Name = "grpDataXYL"
        Me.grpDataXYL.Size = New System.Drawing.Size(541, 195)
        Me.grpDataXYL.TabIndex = 70
        Me.grpDataXYL.TextIdent = "grpRefData"
        Me.grpDataXYL.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYL.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDataXYL.TitleText = "参照データ表示"
        Me.grpDataXYL.TransparentBackground = False
        '
        'lblMoveAxisXYL
        '
        Me.lblMoveAxisXYL.DataIdent = ""
        Me.lblMoveAxisXYL.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblMoveAxisXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMoveAxisXYL.Location = New System.Drawing.Point(267, 75)
        Me.lblMoveAxisXYL.Name = "lblMoveAxisXYL"
        Me.lblMoveAxisXYL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXYL.RefreshWindow = Nothing
        Me.lblMoveAxisXYL.Size = New System.Drawing.Size(200, 19)
        Me.lblMoveAxisXYL.StopChangeEvent = True
        Me.lblMoveAxisXYL.TabIndex = 99
        Me.lblMoveAxisXYL.Text = "X軸 + Y軸"
        Me.lblMoveAxisXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXYL.TextIdent = ""
        Me.lblMoveAxisXYL.TransparentBackground = True
        Me.lblMoveAxisXYL.UnitNo = -1
        '
        'lblCamMoveXYL
        '
        Me.lblCamMoveXYL.DataIdent = ""
        Me.lblCamMoveXYL.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblCamMoveXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCamMoveXYL.Location = New System.Drawing.Point(15, 75)
        Me.lblCamMoveXYL.Name = "lblCamMoveXYL"
        Me.lblCamMoveXYL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXYL.RefreshWindow = Nothing
        Me.lblCamMoveXYL.Size = New System.Drawing.Size(235, 19)
        Me.lblCamMoveXYL.StopChangeEvent = True
        Me.lblCamMoveXYL.TabIndex = 98
        Me.lblCamMoveXYL.Text = "カメラ移動軸 ："
        Me.lblCamMoveXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXYL.TextIdent = "lblCameraMove"
        Me.lblCamMoveXYL.TransparentBackground = True
        Me.lblCamMoveXYL.UnitNo = -1
        '
        'lblThetaTypeXYL
        '
        Me.lblThetaTypeXYL.DataIdent = ""
        Me.lblThetaTypeXYL.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblThetaTypeXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblThetaTypeXYL.Location = New System.Drawing.Point(267, 100)
        Me.lblThetaTypeXYL.Name = "lblThetaTypeXYL"
        Me.lblThetaTypeXYL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaTypeXYL.RefreshWindow = Nothing
        Me.lblThetaTypeXYL.Size = New System.Drawing.Size(192, 19)
        Me.lblThetaTypeXYL.StopChangeEvent = True
        Me.lblThetaTypeXYL.TabIndex = 87
        Me.lblThetaTypeXYL.Text = "直線駆動"
        Me.lblThetaTypeXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaTypeXYL.TextIdent = "lblLinearDrive"
        Me.lblThetaTypeXYL.TransparentBackground = True
        Me.lblThetaTypeXYL.UnitNo = -1
        '
        'lblThetaKindXYL
        '
        Me.lblThetaKindXYL.DataIdent = ""
        Me.lblThetaKindXYL.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblThetaKindXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblThetaKindXYL.Location = New System.Drawing.Point(15, 100)
        Me.lblThetaKindXYL.Name = "lblThetaKindXYL"
        Me.lblThetaKindXYL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaKindXYL.RefreshWindow = Nothing
        Me.lblThetaKindXYL.Size = New System.Drawing.Size(99, 19)
        Me.lblThetaKindXYL.StopChangeEvent = True
        Me.lblThetaKindXYL.TabIndex = 86
        Me.lblThetaKindXYL.Text = "θ軸種類 :"
        Me.lblThetaKindXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaKindXYL.TextIdent = "lblThetaKind"
        Me.lblThetaKindXYL.TransparentBackground = True
        Me.lblThetaKindXYL.UnitNo = -1
        '
        'lblStageType3
        '
        Me.lblStageType3.DataIdent = ""
        Me.lblStageType3.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblStageType3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStageType3.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType3.Name = "lblStageType3"
        Me.lblStageType3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageType3.RefreshWindow = Nothing
        Me.lblStageType3.Size = New System.Drawing.Size(104, 19)
        Me.lblStageType3.StopChangeEvent = True
        Me.lblStageType3.TabIndex = 50
        Me.lblStageType3.Text = "ステージ種類 ："
        Me.lblStageType3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType3.TextIdent = "lblStageType"
        Me.lblStageType3.TransparentBackground = True
        Me.lblStageType3.UnitNo = -1
        '
        'lblRotPolarVal3
        '
        Me.lblRotPolarVal3.DataIdent = ""
        Me.lblRotPolarVal3.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblRotPolarVal3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRotPolarVal3.Location = New System.Drawing.Point(15, 50)
        Me.lblRotPolarVal3.Name = "lblRotPolarVal3"
        Me.lblRotPolarVal3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotPolarVal3.RefreshWindow = Nothing
        Me.lblRotPolarVal3.Size = New System.Drawing.Size(100, 19)
        Me.lblRotPolarVal3.StopChangeEvent = True
        Me.lblRotPolarVal3.TabIndex = 51
        Me.lblRotPolarVal3.Text = "回転極性 ："
        Me.lblRotPolarVal3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotPolarVal3.TextIdent = "lblRotPolarVal"
        Me.lblRotPolarVal3.TransparentBackground = True
        Me.lblRotPolarVal3.UnitNo = -1
        '
        'lblStageXYL
        '
        Me.lblStageXYL.DataIdent = ""
        Me.lblStageXYL.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblStageXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStageXYL.Location = New System.Drawing.Point(267, 25)
        Me.lblStageXYL.Name = "lblStageXYL"
        Me.lblStageXYL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageXYL.RefreshWindow = Nothing
        Me.lblStageXYL.Size = New System.Drawing.Size(263, 19)
        Me.lblStageXYL.StopChangeEvent = True
        Me.lblStageXYL.TabIndex = 52
        Me.lblStageXYL.Text = "XYθ(θ軸直線駆動)ステージ"
        Me.lblStageXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXYL.TextIdent = ""
        Me.lblStageXYL.TransparentBackground = True
        Me.lblStageXYL.UnitNo = -1
        '
        'lblRotXYL
        '
        Me.lblRotXYL.DataIdent = ""
        Me.lblRotXYL.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblRotXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRotXYL.Location = New System.Drawing.Point(267, 50)
        Me.lblRotXYL.Name = "lblRotXYL"
        Me.lblRotXYL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotXYL.RefreshWindow = Nothing
        Me.lblRotXYL.Size = New System.Drawing.Size(263, 19)
        Me.lblRotXYL.StopChangeEvent = True
        Me.lblRotXYL.TabIndex = 53
        Me.lblRotXYL.Text = "正極性"
        Me.lblRotXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotXYL.TextIdent = ""
        Me.lblRotXYL.TransparentBackground = True
        Me.lblRotXYL.UnitNo = -1
        '
        'grpParam1
        '
        Me.grpParam1.Controls.Add(Me.lblCenterPosDist)
        Me.grpParam1.Controls.Add(Me.lblDist)
        Me.grpParam1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParam1.FrameWidth = 2
        Me.grpParam1.Location = New System.Drawing.Point(15, 125)
        Me.grpParam1.Name = "grpParam1"
        Me.grpParam1.Size = New System.Drawing.Size(507, 57)
        Me.grpParam1.TabIndex = 100
        Me.grpParam1.TextIdent = "grpParam"
        Me.grpParam1.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpParam1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpParam1.TitleText = "固有パラメータ"
        Me.grpParam1.TransparentBackground = False
        '
        'lblCenterPosDist
        '
        Me.lblCenterPosDist.DataIdent = ""
        Me.lblCenterPosDist.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblCenterPosDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCenterPosDist.Location = New System.Drawing.Point(15, 25)
        Me.lblCenterPosDist.Name = "lblCenterPosDist"
        Me.lblCenterPosDist.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterPosDist.RefreshWindow = Nothing
        Me.lblCenterPosDist.Size = New System.Drawing.Size(320, 19)
        Me.lblCenterPosDist.StopChangeEvent = True
        Me.lblCenterPosDist.TabIndex = 51
        Me.lblCenterPosDist.Text = "回転中心から直線軸までの距離 ："
        Me.lblCenterPosDist.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterPosDist.TextIdent = "lblCenterPosDist"
        Me.lblCenterPosDist.TransparentBackground = True
        Me.lblCenterPosDist.UnitNo = -1
        '
        'lblDist
        '
        Me.lblDist.DataIdent = ""
        Me.lblDist.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDist.Location = New System.Drawing.Point(351, 25)
        Me.lblDist.Name = "lblDist"
        Me.lblDist.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDist.RefreshWindow = Nothing
        Me.lblDist.Size = New System.Drawing.Size(125, 19)
        Me.lblDist.StopChangeEvent = True
        Me.lblDist.TabIndex = 44
        Me.lblDist.Text = "0.000000"
        Me.lblDist.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDist.TextIdent = ""
        Me.lblDist.TransparentBackground = True
        Me.lblDist.UnitNo = -1
        '
        'grpDataXYT
        '
        Me.grpDataXYT.Controls.Add(Me.lblMoveAxisXYT)
        Me.grpDataXYT.Controls.Add(Me.lblCamMoveXYT)
        Me.grpDataXYT.Controls.Add(Me.lblThetaTypeXYT)
        Me.grpDataXYT.Controls.Add(Me.lblThetaKindXYT)
        Me.grpDataXYT.Controls.Add(Me.lblStageType2)
        Me.grpDataXYT.Controls.Add(Me.lblRotPolarVal2)
        Me.grpDataXYT.Controls.Add(Me.lblStageXYT)
        Me.grpDataXYT.Controls.Add(Me.lblRotXYT)
        Me.grpDataXYT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXYT.FrameWidth = 2
        Me.grpDataXYT.Location = New System.Drawing.Point(451, 20)
        Me.grpDataXYT.Name = "grpDataXYT"
        Me.grpDataXYT.Size = New System.Drawing.Size(341, 130)
        Me.grpDataXYT.TabIndex = 71
        Me.grpDataXYT.TextIdent = "grpRefData"
        Me.grpDataXYT.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDataXYT.TitleText = "参照データ表示"
        Me.grpDataXYT.TransparentBackground = False
        '
        'lblMoveAxisXYT
        '
        Me.lblMoveAxisXYT.DataIdent = ""
        Me.lblMoveAxisXYT.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblMoveAxisXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMoveAxisXYT.Location = New System.Drawing.Point(193, 75)
        Me.lblMoveAxisXYT.Name = "lblMoveAxisXYT"
        Me.lblMoveAxisXYT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXYT.RefreshWindow = Nothing
        Me.lblMoveAxisXYT.Size = New System.Drawing.Size(135, 19)
        Me.lblMoveAxisXYT.StopChangeEvent = True
        Me.lblMoveAxisXYT.TabIndex = 90
        Me.lblMoveAxisXYT.Text = "X軸 + Y軸"
        Me.lblMoveAxisXYT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXYT.TextIdent = ""
        Me.lblMoveAxisXYT.TransparentBackground = True
        Me.lblMoveAxisXYT.UnitNo = -1
        '
        'lblCamMoveXYT
        '
        Me.lblCamMoveXYT.DataIdent = ""
        Me.lblCamMoveXYT.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblCamMoveXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCamMoveXYT.Location = New System.Drawing.Point(15, 75)
        Me.lblCamMoveXYT.Name = "lblCamMoveXYT"
        Me.lblCamMoveXYT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXYT.RefreshWindow = Nothing
        Me.lblCamMoveXYT.Size = New System.Drawing.Size(174, 19)
        Me.lblCamMoveXYT.StopChangeEvent = True
        Me.lblCamMoveXYT.TabIndex = 89
        Me.lblCamMoveXYT.Text = "カメラ移動軸 ："
        Me.lblCamMoveXYT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXYT.TextIdent = "lblCameraMove"
        Me.lblCamMoveXYT.TransparentBackground = True
        Me.lblCamMoveXYT.UnitNo = -1
        '
        'lblThetaTypeXYT
        '
        Me.lblThetaTypeXYT.DataIdent = ""
        Me.lblThetaTypeXYT.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblThetaTypeXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblThetaTypeXYT.Location = New System.Drawing.Point(193, 100)
        Me.lblThetaTypeXYT.Name = "lblThetaTypeXYT"
        Me.lblThetaTypeXYT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaTypeXYT.RefreshWindow = Nothing
        Me.lblThetaTypeXYT.Size = New System.Drawing.Size(115, 19)
        Me.lblThetaTypeXYT.StopChangeEvent = True
        Me.lblThetaTypeXYT.TabIndex = 83
        Me.lblThetaTypeXYT.Text = "回転駆動"
        Me.lblThetaTypeXYT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaTypeXYT.TextIdent = "lblRotationDrive"
        Me.lblThetaTypeXYT.TransparentBackground = True
        Me.lblThetaTypeXYT.UnitNo = -1
        '
        'lblThetaKindXYT
        '
        Me.lblThetaKindXYT.DataIdent = ""
        Me.lblThetaKindXYT.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblThetaKindXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblThetaKindXYT.Location = New System.Drawing.Point(15, 100)
    End Sub


End Class
