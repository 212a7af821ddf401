Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'lblRotPolarVal8
        '
        Me.lblRotPolarVal8.Size = New System.Drawing.Size(130, 19)
        Me.lblRotPolarVal8.StopChangeEvent = True
        Me.lblRotPolarVal8.TabIndex = 51
        Me.lblRotPolarVal8.Text = "回転極性 ："
        Me.lblRotPolarVal8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotPolarVal8.TextIdent = "lblRotPolarVal"
        Me.lblRotPolarVal8.TransparentBackground = True
        Me.lblRotPolarVal8.UnitNo = -1
        '
        'lblStageXT
        '
        Me.lblStageXT.DataIdent = ""
        Me.lblStageXT.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblStageXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageXT.Location = New System.Drawing.Point(186, 25)
        Me.lblStageXT.Name = "lblStageXT"
        Me.lblStageXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageXT.RefreshWindow = Nothing
        Me.lblStageXT.Size = New System.Drawing.Size(164, 19)
        Me.lblStageXT.StopChangeEvent = True
        Me.lblStageXT.TabIndex = 52
        Me.lblStageXT.Text = "Xθ(Yθ)ステージ"
        Me.lblStageXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXT.TextIdent = ""
        Me.lblStageXT.TransparentBackground = True
        Me.lblStageXT.UnitNo = -1
        '
        'lblRotXT
        '
        Me.lblRotXT.DataIdent = ""
        Me.lblRotXT.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblRotXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotXT.Location = New System.Drawing.Point(186, HEIGHT_XORY)
        Me.lblRotXT.Name = "lblRotXT"
        Me.lblRotXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotXT.RefreshWindow = Nothing
        Me.lblRotXT.Size = New System.Drawing.Size(164, 19)
        Me.lblRotXT.StopChangeEvent = True
        Me.lblRotXT.TabIndex = 53
        Me.lblRotXT.Text = "正極性"
        Me.lblRotXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotXT.TextIdent = ""
        Me.lblRotXT.TransparentBackground = True
        Me.lblRotXT.UnitNo = -1
        '
        'grpDataXYL
        '
        Me.grpDataXYL.Controls.Add(Me.lblCamMoveXYL)
        Me.grpDataXYL.Controls.Add(Me.lblMoveAxisXYL)
        Me.grpDataXYL.Controls.Add(Me.lblThetaTypeXYL)
        Me.grpDataXYL.Controls.Add(Me.lblThetaKindXYL)
        Me.grpDataXYL.Controls.Add(Me.grpParam1)
        Me.grpDataXYL.Controls.Add(Me.lblStageType3)
        Me.grpDataXYL.Controls.Add(Me.lblRotPolarVal3)
        Me.grpDataXYL.Controls.Add(Me.lblStageXYL)
        Me.grpDataXYL.Controls.Add(Me.lblRotXYL)
        Me.grpDataXYL.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXYL.FrameWidth = 2
        Me.grpDataXYL.Location = New System.Drawing.Point(13, 136)
        Me.grpDataXYL.Name = "grpDataXYL"
        Me.grpDataXYL.Size = New System.Drawing.Size(541, 197)
        Me.grpDataXYL.TextIdent = "grpRefData"
        Me.grpDataXYL.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYL.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXYL.TitleText = "参照データ表示"
        Me.grpDataXYL.TransparentBackground = False
        Me.grpDataXYL.Visible = False
        '
        'lblCamMoveXYL
        '
        Me.lblCamMoveXYL.DataIdent = ""
        Me.lblCamMoveXYL.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblCamMoveXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamMoveXYL.Location = New System.Drawing.Point(15, 75)
        Me.lblCamMoveXYL.Name = "lblCamMoveXYL"
        Me.lblCamMoveXYL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXYL.RefreshWindow = Nothing
        Me.lblCamMoveXYL.Size = New System.Drawing.Size(200, 19)
        Me.lblCamMoveXYL.StopChangeEvent = True
        Me.lblCamMoveXYL.TabIndex = 95
        Me.lblCamMoveXYL.Text = "カメラ移動軸 ："
        Me.lblCamMoveXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXYL.TextIdent = "lblCameraMove"
        Me.lblCamMoveXYL.TransparentBackground = True
        Me.lblCamMoveXYL.UnitNo = -1
        '
        'lblMoveAxisXYL
        '
        Me.lblMoveAxisXYL.DataIdent = ""
        Me.lblMoveAxisXYL.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblMoveAxisXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxisXYL.Location = New System.Drawing.Point(221, 75)
        Me.lblMoveAxisXYL.Name = "lblMoveAxisXYL"
        Me.lblMoveAxisXYL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXYL.RefreshWindow = Nothing
        Me.lblMoveAxisXYL.Size = New System.Drawing.Size(200, 19)
        Me.lblMoveAxisXYL.StopChangeEvent = True
        Me.lblMoveAxisXYL.TabIndex = 96
        Me.lblMoveAxisXYL.Text = "X軸 + Y軸"
        Me.lblMoveAxisXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXYL.TextIdent = ""
        Me.lblMoveAxisXYL.TransparentBackground = True
        Me.lblMoveAxisXYL.UnitNo = -1
        '
        'lblThetaTypeXYL
        '
        Me.lblThetaTypeXYL.DataIdent = ""
        Me.lblThetaTypeXYL.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblThetaTypeXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaTypeXYL.Location = New System.Drawing.Point(221, 100)
        Me.lblThetaTypeXYL.Name = "lblThetaTypeXYL"
        Me.lblThetaTypeXYL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaTypeXYL.RefreshWindow = Nothing
        Me.lblThetaTypeXYL.Size = New System.Drawing.Size(192, 19)
        Me.lblThetaTypeXYL.StopChangeEvent = True
        Me.lblThetaTypeXYL.TabIndex = 85
        Me.lblThetaTypeXYL.Text = "直線駆動"
        Me.lblThetaTypeXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaTypeXYL.TextIdent = "lblLinearDrive"
        Me.lblThetaTypeXYL.TransparentBackground = True
        Me.lblThetaTypeXYL.UnitNo = -1
        '
        'lblThetaKindXYL
        '
        Me.lblThetaKindXYL.DataIdent = ""
        Me.lblThetaKindXYL.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblThetaKindXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaKindXYL.Location = New System.Drawing.Point(15, 100)
        Me.lblThetaKindXYL.Name = "lblThetaKindXYL"
        Me.lblThetaKindXYL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaKindXYL.RefreshWindow = Nothing
        Me.lblThetaKindXYL.Size = New System.Drawing.Size(99, 19)
        Me.lblThetaKindXYL.StopChangeEvent = True
        Me.lblThetaKindXYL.TabIndex = 84
        Me.lblThetaKindXYL.Text = "θ軸種類 :"
        Me.lblThetaKindXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaKindXYL.TextIdent = "lblThetaKind"
        Me.lblThetaKindXYL.TransparentBackground = True
        Me.lblThetaKindXYL.UnitNo = -1
        '
        'grpParam1
        '
        Me.grpParam1.Controls.Add(Me.lblCenterPosDist)
        Me.grpParam1.Controls.Add(Me.lblDist)
        Me.grpParam1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParam1.FrameWidth = 2
        Me.grpParam1.Location = New System.Drawing.Point(13, 130)
        Me.grpParam1.Name = "grpParam1"
        Me.grpParam1.Size = New System.Drawing.Size(507, 57)
        Me.grpParam1.TextIdent = "grpParam"
        Me.grpParam1.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpParam1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpParam1.TitleText = "固有パラメータ"
        Me.grpParam1.TransparentBackground = False
        '
        'lblCenterPosDist
        '
        Me.lblCenterPosDist.DataIdent = ""
        Me.lblCenterPosDist.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblCenterPosDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.lblDist.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDist.Location = New System.Drawing.Point(351, 25)
        Me.lblDist.Name = "lblDist"
        Me.lblDist.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDist.RefreshWindow = Nothing
        Me.lblDist.Size = New System.Drawing.Size(125, 19)
        Me.lblDist.StopChangeEvent = True
        Me.lblDist.TabIndex = LOCATION_LMTX
        Me.lblDist.Text = "0.000000"
        Me.lblDist.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDist.TextIdent = ""
        Me.lblDist.TransparentBackground = True
        Me.lblDist.UnitNo = -1
        '
        'lblStageType3
        '
        Me.lblStageType3.DataIdent = ""
        Me.lblStageType3.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblStageType3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.lblRotPolarVal3.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblRotPolarVal3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.lblStageXYL.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblStageXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageXYL.Location = New System.Drawing.Point(221, 25)
        Me.lblStageXYL.Name = "lblStageXYL"
        Me.lblStageXYL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageXYL.RefreshWindow = Nothing
        Me.lblStageXYL.Size = New System.Drawing.Size(298, 19)
        Me.lblStageXYL.StopChangeEvent = True
        Me.lblStageXYL.TabIndex = 52
        Me.lblStageXYL.Text = "XYθステージ"
        Me.lblStageXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXYL.TextIdent = ""
        Me.lblStageXYL.TransparentBackground = True
        Me.lblStageXYL.UnitNo = -1
        '
        'lblRotXYL
        '
        Me.lblRotXYL.DataIdent = ""
        Me.lblRotXYL.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblRotXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotXYL.Location = New System.Drawing.Point(221, 50)
        Me.lblRotXYL.Name = "lblRotXYL"
        Me.lblRotXYL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotXYL.RefreshWindow = Nothing
        Me.lblRotXYL.Size = New System.Drawing.Size(296, 19)
        Me.lblRotXYL.StopChangeEvent = True
        Me.lblRotXYL.TabIndex = 53
        Me.lblRotXYL.Text = "正極性"
        Me.lblRotXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotXYL.TextIdent = ""
        Me.lblRotXYL.TransparentBackground = True
        Me.lblRotXYL.UnitNo = -1
        '
        'grpDataXYT
        '
        Me.grpDataXYT.Controls.Add(Me.lblCamMoveXYT)
        Me.grpDataXYT.Controls.Add(Me.lblMoveAxisXYT)
        Me.grpDataXYT.Controls.Add(Me.lblThetaTypeXYT)
        Me.grpDataXYT.Controls.Add(Me.lblThetaKindXYT)
        Me.grpDataXYT.Controls.Add(Me.lblStageType2)
        Me.grpDataXYT.Controls.Add(Me.lblRotPolarVal2)
        Me.grpDataXYT.Controls.Add(Me.lblStageXYT)
        Me.grpDataXYT.Controls.Add(Me.lblRotXYT)
        Me.grpDataXYT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXYT.FrameWidth = 2
        Me.grpDataXYT.Location = New System.Drawing.Point(13, 136)
        Me.grpDataXYT.Name = "grpDataXYT"
        Me.grpDataXYT.Size = New System.Drawing.Size(376, 129)
        Me.grpDataXYT.TextIdent = "grpRefData"
        Me.grpDataXYT.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXYT.TitleText = "参照データ表示"
        Me.grpDataXYT.TransparentBackground = False
        Me.grpDataXYT.Visible = False
        '
        'lblCamMoveXYT
        '
        Me.lblCamMoveXYT.DataIdent = ""
        Me.lblCamMoveXYT.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblCamMoveXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamMoveXYT.Location = New System.Drawing.Point(15, 75)
        Me.lblCamMoveXYT.Name = "lblCamMoveXYT"
        Me.lblCamMoveXYT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXYT.RefreshWindow = Nothing
        Me.lblCamMoveXYT.Size = New System.Drawing.Size(167, 19)
        Me.lblCamMoveXYT.StopChangeEvent = True
        Me.lblCamMoveXYT.TabIndex = 86
        Me.lblCamMoveXYT.Text = "カメラ移動軸 ："
        Me.lblCamMoveXYT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXYT.TextIdent = "lblCameraMove"
        Me.lblCamMoveXYT.TransparentBackground = True
        Me.lblCamMoveXYT.UnitNo = -1
        '
        'lblMoveAxisXYT
        '
        Me.lblMoveAxisXYT.DataIdent = ""
        Me.lblMoveAxisXYT.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblMoveAxisXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxisXYT.Location = New System.Drawing.Point(188, 75)
        Me.lblMoveAxisXYT.Name = "lblMoveAxisXYT"
        Me.lblMoveAxisXYT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXYT.RefreshWindow = Nothing
        Me.lblMoveAxisXYT.Size = New System.Drawing.Size(150, 19)
        Me.lblMoveAxisXYT.StopChangeEvent = True
        Me.lblMoveAxisXYT.TabIndex = LOCATION_LMTY
        Me.lblMoveAxisXYT.Text = "X軸 + Y軸"
        Me.lblMoveAxisXYT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXYT.TextIdent = ""
        Me.lblMoveAxisXYT.TransparentBackground = True
        Me.lblMoveAxisXYT.UnitNo = -1
        '
        'lblThetaTypeXYT
        '
        Me.lblThetaTypeXYT.DataIdent = ""
        Me.lblThetaTypeXYT.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblThetaTypeXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaTypeXYT.Location = New System.Drawing.Point(188, 100)
        Me.lblThetaTypeXYT.Name = "lblThetaTypeXYT"
        Me.lblThetaTypeXYT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaTypeXYT.RefreshWindow = Nothing
        Me.lblThetaTypeXYT.Size = New System.Drawing.Size(178, 19)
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
        Me.lblThetaKindXYT.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblThetaKindXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaKindXYT.Location = New System.Drawing.Point(13, 100)
        Me.lblThetaKindXYT.Name = "lblThetaKindXYT"
        Me.lblThetaKindXYT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaKindXYT.RefreshWindow = Nothing
        Me.lblThetaKindXYT.Size = New System.Drawing.Size(99, 19)
        Me.lblThetaKindXYT.StopChangeEvent = True
        Me.lblThetaKindXYT.TabIndex = 82
        Me.lblThetaKindXYT.Text = "θ軸種類 :"
        Me.lblThetaKindXYT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaKindXYT.TextIdent = "lblThetaKind"
        Me.lblThetaKindXYT.TransparentBackground = True
        Me.lblThetaKindXYT.UnitNo = -1
        '
        'lblStageType2
        '
        Me.lblStageType2.DataIdent = ""
        Me.lblStageType2.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblStageType2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageType2.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType2.Name = "lblStageType2"
        Me.lblStageType2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageType2.RefreshWindow = Nothing
        Me.lblStageType2.Size = New System.Drawing.Size(104, 19)
        Me.lblStageType2.StopChangeEvent = True
        Me.lblStageType2.TabIndex = 38
        Me.lblStageType2.Text = "ステージ種類 ："
        Me.lblStageType2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType2.TextIdent = "lblStageType"
        Me.lblStageType2.TransparentBackground = True
        Me.lblStageType2.UnitNo = -1
        '
        'lblRotPolarVal2
        '
        Me.lblRotPolarVal2.DataIdent = ""
        Me.lblRotPolarVal2.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblRotPolarVal2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal2.Location = New System.Drawing.Point(15, 50)
        Me.lblRotPolarVal2.Name = "lblRotPolarVal2"
        Me.lblRotPolarVal2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotPolarVal2.RefreshWindow = Nothing
        Me.lblRotPolarVal2.Size = New System.Drawing.Size(100, 19)
        Me.lblRotPolarVal2.StopChangeEvent = True
        Me.lblRotPolarVal2.TabIndex = 41
        Me.lblRotPolarVal2.Text = "回転極性 ："
        Me.lblRotPolarVal2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotPolarVal2.TextIdent = "lblRotPolarVal"
        Me.lblRotPolarVal2.TransparentBackground = True
        Me.lblRotPolarVal2.UnitNo = -1
        '
        'lblStageXYT
        '
        Me.lblStageXYT.DataIdent = ""
        Me.lblStageXYT.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblStageXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageXYT.Location = New System.Drawing.Point(188, 25)
        Me.lblStageXYT.Name = "lblStageXYT"
        Me.lblStageXYT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageXYT.RefreshWindow = Nothing
        Me.lblStageXYT.Size = New System.Drawing.Size(178, 19)
        Me.lblStageXYT.StopChangeEvent = True
        Me.lblStageXYT.TabIndex = LOCATION_LMTX
        Me.lblStageXYT.Text = "XYθステージ"
        Me.lblStageXYT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXYT.TextIdent = ""
        Me.lblStageXYT.TransparentBackground = True
        Me.lblStageXYT.UnitNo = -1
        '
        'lblRotXYT
        '
        Me.lblRotXYT.DataIdent = ""
        Me.lblRotXYT.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblRotXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotXYT.Location = New System.Drawing.Point(188, 50)
        Me.lblRotXYT.Name = "lblRotXYT"
        Me.lblRotXYT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotXYT.RefreshWindow = Nothing
        Me.lblRotXYT.Size = New System.Drawing.Size(178, 19)
        Me.lblRotXYT.StopChangeEvent = True
        Me.lblRotXYT.TabIndex = 47
        Me.lblRotXYT.Text = "正極性"
        Me.lblRotXYT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotXYT.TextIdent = ""
        Me.lblRotXYT.TransparentBackground = True
        Me.lblRotXYT.UnitNo = -1
        '
        'grpMachineSetting
        '
        Me.grpMachineSetting.Controls.Add(Me.cmbSceneNo)
        Me.grpMachineSetting.Controls.Add(Me.cmbUnitNo)
        Me.grpMachineSetting.Controls.Add(Me.lblUnitNo)
        Me.grpMachineSetting.Controls.Add(Me.lblSceneNo)
        Me.grpMachineSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMachineSetting.FrameWidth = 2
        Me.grpMachineSetting.Location = New System.Drawing.Point(13, 15)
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
        Me.cmbSceneNo.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.cmbSceneNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbSceneNo.Location = New System.Drawing.Point(166, 29)
        Me.cmbSceneNo.Name = "cmbSceneNo"
        Me.cmbSceneNo.RefreshWindow = Nothing
        Me.cmbSceneNo.Size = New System.Drawing.Size(162, 20)
        Me.cmbSceneNo.TabIndex = 78
        Me.cmbSceneNo.UnitNo = -1
        '
        'cmbUnitNo
        '
        Me.cmbUnitNo.DataIdent = ""
        Me.cmbUnitNo.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.cmbUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbUnitNo.Location = New System.Drawing.Point(166, 64)
        Me.cmbUnitNo.Name = "cmbUnitNo"
        Me.cmbUnitNo.RefreshWindow = Nothing
        Me.cmbUnitNo.Size = New System.Drawing.Size(162, 20)
        Me.cmbUnitNo.TabIndex = 5
        Me.cmbUnitNo.UnitNo = -1
        '
        'lblUnitNo
        '
        Me.lblUnitNo.DataIdent = ""
        Me.lblUnitNo.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUnitNo.Location = New System.Drawing.Point(13, 64)
        Me.lblUnitNo.Name = "lblUnitNo"
        Me.lblUnitNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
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
        Me.lblSceneNo.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblSceneNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSceneNo.Location = New System.Drawing.Point(13, 29)
        Me.lblSceneNo.Name = "lblSceneNo"
        Me.lblSceneNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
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
        Me.grpDataXYZR.Controls.Add(Me.lblCamMoveXYZR)
        Me.grpDataXYZR.Controls.Add(Me.lblMoveAxisXYZR)
        Me.grpDataXYZR.Controls.Add(Me.lblRobotType2)
        Me.grpDataXYZR.Controls.Add(Me.lblRotPolarVal6)
        Me.grpDataXYZR.Controls.Add(Me.lblRobotXYZR)
        Me.grpDataXYZR.Controls.Add(Me.lblRotXYZR)
        Me.grpDataXYZR.Controls.Add(Me.grpParam2)
        Me.grpDataXYZR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXYZR.FrameWidth = 2
        Me.grpDataXYZR.Location = New System.Drawing.Point(13, 136)
        Me.grpDataXYZR.Name = "grpDataXYZR"
        Me.grpDataXYZR.Size = New System.Drawing.Size(541, 172)
        Me.grpDataXYZR.TextIdent = "grpRefData"
        Me.grpDataXYZR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYZR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXYZR.TitleText = "参照データ表示"
        Me.grpDataXYZR.TransparentBackground = False
        Me.grpDataXYZR.Visible = False
        '
        'lblCamMoveXYZR
        '
        Me.lblCamMoveXYZR.DataIdent = ""
        Me.lblCamMoveXYZR.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblCamMoveXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamMoveXYZR.Location = New System.Drawing.Point(15, 75)
        Me.lblCamMoveXYZR.Name = "lblCamMoveXYZR"
        Me.lblCamMoveXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXYZR.RefreshWindow = Nothing
        Me.lblCamMoveXYZR.Size = New System.Drawing.Size(192, 19)
        Me.lblCamMoveXYZR.StopChangeEvent = True
        Me.lblCamMoveXYZR.TabIndex = 99
        Me.lblCamMoveXYZR.Text = "カメラ移動軸 :"
        Me.lblCamMoveXYZR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXYZR.TextIdent = "lblCameraMove"
        Me.lblCamMoveXYZR.TransparentBackground = True
        Me.lblCamMoveXYZR.UnitNo = -1
        '
        'lblMoveAxisXYZR
        '
        Me.lblMoveAxisXYZR.DataIdent = ""
        Me.lblMoveAxisXYZR.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblMoveAxisXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxisXYZR.Location = New System.Drawing.Point(213, 75)
        Me.lblMoveAxisXYZR.Name = "lblMoveAxisXYZR"
        Me.lblMoveAxisXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXYZR.RefreshWindow = Nothing
        Me.lblMoveAxisXYZR.Size = New System.Drawing.Size(200, 19)
        Me.lblMoveAxisXYZR.StopChangeEvent = True
        Me.lblMoveAxisXYZR.TabIndex = 100
        Me.lblMoveAxisXYZR.Text = "X軸 + Y軸"
        Me.lblMoveAxisXYZR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXYZR.TextIdent = ""
        Me.lblMoveAxisXYZR.TransparentBackground = True
        Me.lblMoveAxisXYZR.UnitNo = -1
        '
        'lblRobotType2
        '
        Me.lblRobotType2.DataIdent = ""
        Me.lblRobotType2.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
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
        Me.lblRotPolarVal6.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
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
        Me.lblRobotXYZR.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblRobotXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotXYZR.Location = New System.Drawing.Point(214, 25)
        Me.lblRobotXYZR.Name = "lblRobotXYZR"
        Me.lblRobotXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotXYZR.RefreshWindow = Nothing
        Me.lblRobotXYZR.Size = New System.Drawing.Size(306, 19)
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
        Me.lblRotXYZR.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblRotXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotXYZR.Location = New System.Drawing.Point(213, 50)
        Me.lblRotXYZR.Name = "lblRotXYZR"
        Me.lblRotXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotXYZR.RefreshWindow = Nothing
        Me.lblRotXYZR.Size = New System.Drawing.Size(305, 19)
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
        Me.grpParam2.Controls.Add(Me.lblRobotCtrlSetting)
        Me.grpParam2.Controls.Add(Me.lblRobotCtrl)
        Me.grpParam2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParam2.FrameWidth = 2
        Me.grpParam2.Location = New System.Drawing.Point(15, 100)
        Me.grpParam2.Name = "grpParam2"
        Me.grpParam2.Size = New System.Drawing.Size(507, 57)
        Me.grpParam2.TextIdent = "grpParam"
        Me.grpParam2.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpParam2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpParam2.TitleText = "固有パラメータ"
        Me.grpParam2.TransparentBackground = False
        '
        'lblRobotCtrlSetting
        '
        Me.lblRobotCtrlSetting.DataIdent = ""
        Me.lblRobotCtrlSetting.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblRobotCtrlSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotCtrlSetting.Location = New System.Drawing.Point(227, 25)
        Me.lblRobotCtrlSetting.Name = "lblRobotCtrlSetting"
        Me.lblRobotCtrlSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotCtrlSetting.RefreshWindow = Nothing
        Me.lblRobotCtrlSetting.Size = New System.Drawing.Size(258, 19)
        Me.lblRobotCtrlSetting.StopChangeEvent = True
        Me.lblRobotCtrlSetting.TabIndex = 52
        Me.lblRobotCtrlSetting.Text = "ワークの計測位置に取りに行く"
        Me.lblRobotCtrlSetting.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblRobotCtrlSetting.TextIdent = ""
        Me.lblRobotCtrlSetting.TransparentBackground = True
        Me.lblRobotCtrlSetting.UnitNo = -1
        '
        'lblRobotCtrl
        '
        Me.lblRobotCtrl.DataIdent = ""
        Me.lblRobotCtrl.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblRobotCtrl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotCtrl.Location = New System.Drawing.Point(15, 25)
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
        Me.grpDataXYZ.Location = New System.Drawing.Point(13, 136)
        Me.grpDataXYZ.Name = "grpDataXYZ"
        Me.grpDataXYZ.Size = New System.Drawing.Size(341, 57)
        Me.grpDataXYZ.TextIdent = "grpRefData"
        Me.grpDataXYZ.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYZ.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXYZ.TitleText = "参照データ表示"
        Me.grpDataXYZ.TransparentBackground = False
        Me.grpDataXYZ.Visible = False
        '
        'lblRobotType1
        '
        Me.lblRobotType1.DataIdent = ""
        Me.lblRobotType1.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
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
        Me.lblRobotXYZ.DataType = FZ_CustomControl.DATATYPE.TYPE_DEF
        Me.lblRobotXYZ.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotXYZ.Location = New System.Drawing.Point(130, 25)
    End Sub

End Class
