Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'lblThetaKindXYT
        '
        Me.lblThetaKindXYT.Location = New System.Drawing.Point(15, 100)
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
        Me.lblStageType2.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.lblRotPolarVal2.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.lblStageXYT.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblStageXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageXYT.Location = New System.Drawing.Point(150, 25)
        Me.lblStageXYT.Name = "lblStageXYT"
        Me.lblStageXYT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageXYT.RefreshWindow = Nothing
        Me.lblStageXYT.Size = New System.Drawing.Size(180, 19)
        Me.lblStageXYT.StopChangeEvent = True
        Me.lblStageXYT.TabIndex = 44
        Me.lblStageXYT.Text = "XYθステージ"
        Me.lblStageXYT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXYT.TextIdent = ""
        Me.lblStageXYT.TransparentBackground = True
        Me.lblStageXYT.UnitNo = -1
        '
        'lblRotXYT
        '
        Me.lblRotXYT.DataIdent = ""
        Me.lblRotXYT.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblRotXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotXYT.Location = New System.Drawing.Point(150, 50)
        Me.lblRotXYT.Name = "lblRotXYT"
        Me.lblRotXYT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotXYT.RefreshWindow = Nothing
        Me.lblRotXYT.Size = New System.Drawing.Size(180, 19)
        Me.lblRotXYT.StopChangeEvent = True
        Me.lblRotXYT.TabIndex = 47
        Me.lblRotXYT.Text = "正極性"
        Me.lblRotXYT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotXYT.TextIdent = ""
        Me.lblRotXYT.TransparentBackground = True
        Me.lblRotXYT.UnitNo = -1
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
        Me.grpDataXYL.Location = New System.Drawing.Point(426, 535)
        Me.grpDataXYL.Name = "grpDataXYL"
        Me.grpDataXYL.Size = New System.Drawing.Size(541, 195)
        Me.grpDataXYL.TextIdent = "grpRefData"
        Me.grpDataXYL.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYL.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXYL.TitleText = "参照データ表示"
        Me.grpDataXYL.TransparentBackground = False
        '
        'lblMoveAxisXYL
        '
        Me.lblMoveAxisXYL.DataIdent = ""
        Me.lblMoveAxisXYL.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblMoveAxisXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxisXYL.Location = New System.Drawing.Point(150, 75)
        Me.lblMoveAxisXYL.Name = "lblMoveAxisXYL"
        Me.lblMoveAxisXYL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXYL.RefreshWindow = Nothing
        Me.lblMoveAxisXYL.Size = New System.Drawing.Size(200, 19)
        Me.lblMoveAxisXYL.StopChangeEvent = True
        Me.lblMoveAxisXYL.TabIndex = 97
        Me.lblMoveAxisXYL.Text = "X軸 + Y軸"
        Me.lblMoveAxisXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXYL.TextIdent = ""
        Me.lblMoveAxisXYL.TransparentBackground = True
        Me.lblMoveAxisXYL.UnitNo = -1
        '
        'lblCamMoveXYL
        '
        Me.lblCamMoveXYL.DataIdent = ""
        Me.lblCamMoveXYL.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCamMoveXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamMoveXYL.Location = New System.Drawing.Point(15, 75)
        Me.lblCamMoveXYL.Name = "lblCamMoveXYL"
        Me.lblCamMoveXYL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXYL.RefreshWindow = Nothing
        Me.lblCamMoveXYL.Size = New System.Drawing.Size(130, 19)
        Me.lblCamMoveXYL.StopChangeEvent = True
        Me.lblCamMoveXYL.TabIndex = 96
        Me.lblCamMoveXYL.Text = "カメラ移動軸 ："
        Me.lblCamMoveXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXYL.TextIdent = "lblCameraMove"
        Me.lblCamMoveXYL.TransparentBackground = True
        Me.lblCamMoveXYL.UnitNo = -1
        '
        'lblThetaTypeXYL
        '
        Me.lblThetaTypeXYL.DataIdent = ""
        Me.lblThetaTypeXYL.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblThetaTypeXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaTypeXYL.Location = New System.Drawing.Point(150, 100)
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
        Me.lblThetaKindXYL.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblThetaKindXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.lblStageType3.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.lblRotPolarVal3.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.lblStageXYL.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblStageXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageXYL.Location = New System.Drawing.Point(150, 25)
        Me.lblStageXYL.Name = "lblStageXYL"
        Me.lblStageXYL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageXYL.RefreshWindow = Nothing
        Me.lblStageXYL.Size = New System.Drawing.Size(372, 19)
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
        Me.lblRotXYL.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblRotXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotXYL.Location = New System.Drawing.Point(150, 50)
        Me.lblRotXYL.Name = "lblRotXYL"
        Me.lblRotXYL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotXYL.RefreshWindow = Nothing
        Me.lblRotXYL.Size = New System.Drawing.Size(372, 19)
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
        Me.grpParam1.TextIdent = "grpParam"
        Me.grpParam1.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpParam1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpParam1.TitleText = "固有パラメータ"
        Me.grpParam1.TransparentBackground = False
        '
        'lblCenterPosDist
        '
        Me.lblCenterPosDist.DataIdent = ""
        Me.lblCenterPosDist.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.lblDist.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.grpStageAxisSetting)
        Me.tabMenu1.Controls.Add(Me.zoomMain)
        Me.tabMenu1.Controls.Add(Me.imgMain)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.Text = "実座標系設定"
        '
        'grpStageAxisSetting
        '
        Me.grpStageAxisSetting.Controls.Add(Me.grpOriginPos)
        Me.grpStageAxisSetting.Controls.Add(Me.rdoRightSystem)
        Me.grpStageAxisSetting.Controls.Add(Me.rdoLeftSystem)
        Me.grpStageAxisSetting.Controls.Add(Me.lblCoordinate)
        Me.grpStageAxisSetting.Controls.Add(Me.valAngle)
        Me.grpStageAxisSetting.Controls.Add(Me.lblAngle)
        Me.grpStageAxisSetting.Controls.Add(Me.lblRotationPos)
        Me.grpStageAxisSetting.Controls.Add(Me.valScale)
        Me.grpStageAxisSetting.Controls.Add(Me.lblScale)
        Me.grpStageAxisSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpStageAxisSetting.FrameWidth = 2
        Me.grpStageAxisSetting.Location = New System.Drawing.Point(13, 15)
        Me.grpStageAxisSetting.Name = "grpStageAxisSetting"
        Me.grpStageAxisSetting.Size = New System.Drawing.Size(341, 308)
        Me.grpStageAxisSetting.TextIdent = "grpStageAxisSetting"
        Me.grpStageAxisSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpStageAxisSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpStageAxisSetting.TitleText = "実座標系設定"
        Me.grpStageAxisSetting.TransparentBackground = False
        '
        'grpOriginPos
        '
        Me.grpOriginPos.Controls.Add(Me.valOriginY)
        Me.grpOriginPos.Controls.Add(Me.valOriginX)
        Me.grpOriginPos.Controls.Add(Me.lblOriginY)
        Me.grpOriginPos.Controls.Add(Me.rdoReal)
        Me.grpOriginPos.Controls.Add(Me.rdoPixel)
        Me.grpOriginPos.Controls.Add(Me.lblMethod)
        Me.grpOriginPos.Controls.Add(Me.lblOriginX)
        Me.grpOriginPos.Controls.Add(Me.stdPosPixel)
        Me.grpOriginPos.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOriginPos.FrameWidth = 2
        Me.grpOriginPos.Location = New System.Drawing.Point(6, 135)
        Me.grpOriginPos.Name = "grpOriginPos"
        Me.grpOriginPos.Size = New System.Drawing.Size(329, 165)
        Me.grpOriginPos.TextIdent = "grpOriginPos"
        Me.grpOriginPos.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpOriginPos.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpOriginPos.TitleText = "原点位置"
        Me.grpOriginPos.TransparentBackground = False
        '
        'valOriginY
        '
        Me.valOriginY.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
        Me.valOriginY.DataIdent = "originY"
        Me.valOriginY.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.valOriginY.DecimalDigits = 4
        Me.valOriginY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valOriginY.Interval = 100
        Me.valOriginY.Location = New System.Drawing.Point(135, 115)
        Me.valOriginY.MaxValue = 99999.999899999996
        Me.valOriginY.MinValue = -99999.999899999996
        Me.valOriginY.Name = "valOriginY"
        Me.valOriginY.PushChange = 1.0R
        Me.valOriginY.PushMargin = 500
        Me.valOriginY.RefreshWindow = Nothing
        Me.valOriginY.Size = New System.Drawing.Size(180, 25)
        Me.valOriginY.StopChangeEvent = True
        Me.valOriginY.TabIndex = 58
        Me.valOriginY.Text = "ValueSetControl2"
        Me.valOriginY.TextIdent = ""
        Me.valOriginY.TransparentBackground = True
        Me.valOriginY.UnitNo = -1
        Me.valOriginY.Value = 0.0R
        '
        'valOriginX
        '
        Me.valOriginX.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
        Me.valOriginX.DataIdent = "originX"
        Me.valOriginX.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.valOriginX.DecimalDigits = 4
        Me.valOriginX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valOriginX.Interval = 100
        Me.valOriginX.Location = New System.Drawing.Point(135, 70)
        Me.valOriginX.MaxValue = 99999.999899999996
        Me.valOriginX.MinValue = -99999.999899999996
        Me.valOriginX.Name = "valOriginX"
        Me.valOriginX.PushChange = 1.0R
        Me.valOriginX.PushMargin = 500
        Me.valOriginX.RefreshWindow = Nothing
        Me.valOriginX.Size = New System.Drawing.Size(180, 25)
        Me.valOriginX.StopChangeEvent = True
        Me.valOriginX.TabIndex = 53
        Me.valOriginX.Text = "ValueSetControl1"
        Me.valOriginX.TextIdent = ""
        Me.valOriginX.TransparentBackground = True
        Me.valOriginX.UnitNo = -1
        Me.valOriginX.Value = 0.0R
        '
        'lblOriginY
        '
        Me.lblOriginY.DataIdent = ""
        Me.lblOriginY.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblOriginY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOriginY.Location = New System.Drawing.Point(9, 120)
        Me.lblOriginY.Name = "lblOriginY"
        Me.lblOriginY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOriginY.RefreshWindow = Nothing
        Me.lblOriginY.Size = New System.Drawing.Size(110, 20)
        Me.lblOriginY.StopChangeEvent = True
        Me.lblOriginY.TabIndex = 57
        Me.lblOriginY.Text = "Y座標 ："
        Me.lblOriginY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOriginY.TextIdent = "lblOriginY"
        Me.lblOriginY.TransparentBackground = True
        Me.lblOriginY.UnitNo = -1
        '
        'rdoReal
        '
        Me.rdoReal.DataIdent = "originSetting"
        Me.rdoReal.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoReal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoReal.Location = New System.Drawing.Point(221, 30)
        Me.rdoReal.Name = "rdoReal"
        Me.rdoReal.RefreshWindow = Me.imgMain
        Me.rdoReal.Size = New System.Drawing.Size(80, 20)
        Me.rdoReal.TabIndex = 64
        Me.rdoReal.Text = "実座標"
        Me.rdoReal.TextIdent = "rdoReal"
        Me.rdoReal.TransparentBackground = True
        Me.rdoReal.UnitNo = -1
        Me.rdoReal.Value = 1
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInteger)
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 15)
        Me.imgMain.magnification = -1.0R
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 3
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100.0R
        '
        'rdoPixel
        '
        Me.rdoPixel.DataIdent = "originSetting"
        Me.rdoPixel.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoPixel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPixel.Location = New System.Drawing.Point(131, 30)
        Me.rdoPixel.Name = "rdoPixel"
        Me.rdoPixel.RefreshWindow = Me.imgMain
        Me.rdoPixel.Size = New System.Drawing.Size(80, 20)
        Me.rdoPixel.TabIndex = 63
        Me.rdoPixel.Text = "ピクセル"
        Me.rdoPixel.TextIdent = "rdoPixel"
        Me.rdoPixel.TransparentBackground = True
        Me.rdoPixel.UnitNo = -1
        Me.rdoPixel.Value = 0
        '
        'lblMethod
        '
        Me.lblMethod.DataIdent = ""
        Me.lblMethod.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblMethod.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMethod.Location = New System.Drawing.Point(9, 30)
        Me.lblMethod.Name = "lblMethod"
        Me.lblMethod.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMethod.RefreshWindow = Nothing
        Me.lblMethod.Size = New System.Drawing.Size(120, 20)
        Me.lblMethod.StopChangeEvent = True
        Me.lblMethod.TabIndex = 62
        Me.lblMethod.Text = "指定方法 ："
        Me.lblMethod.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMethod.TextIdent = "lblMethod"
        Me.lblMethod.TransparentBackground = True
        Me.lblMethod.UnitNo = -1
        '
        'lblOriginX
        '
        Me.lblOriginX.DataIdent = ""
        Me.lblOriginX.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblOriginX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOriginX.Location = New System.Drawing.Point(9, 75)
        Me.lblOriginX.Name = "lblOriginX"
        Me.lblOriginX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOriginX.RefreshWindow = Nothing
        Me.lblOriginX.Size = New System.Drawing.Size(110, 20)
        Me.lblOriginX.StopChangeEvent = True
        Me.lblOriginX.TabIndex = 52
        Me.lblOriginX.Text = "X座標 ："
        Me.lblOriginX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOriginX.TextIdent = "lblOriginX"
        Me.lblOriginX.TransparentBackground = True
        Me.lblOriginX.UnitNo = -1
        '
        'stdPosPixel
        '
        Me.stdPosPixel.DataIdent = ""
        Me.stdPosPixel.DataIdentPosX = "centerX"
        Me.stdPosPixel.DataIdentPosY = "centerY"
        Me.stdPosPixel.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.stdPosPixel.DecimalDigits = 4
        Me.stdPosPixel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.stdPosPixel.ImageWindow = Me.imgMain
        Me.stdPosPixel.Interval = 100
        Me.stdPosPixel.Location = New System.Drawing.Point(6, 58)
        Me.stdPosPixel.MaxX = 99999.999899999996
        Me.stdPosPixel.MaxY = 99999.999899999996
        Me.stdPosPixel.MinX = -99999.999899999996
        Me.stdPosPixel.MinY = -99999.999899999996
        Me.stdPosPixel.Name = "stdPosPixel"
        Me.stdPosPixel.Position = New System.Drawing.Point(0, 0)
        Me.stdPosPixel.PositionX = 0.0R
        Me.stdPosPixel.PositionY = 0.0R
        Me.stdPosPixel.PushChange = 1.0R
        Me.stdPosPixel.PushMargin = 500
        Me.stdPosPixel.RefreshWindow = Me.imgMain
        Me.stdPosPixel.Size = New System.Drawing.Size(317, 90)
        Me.stdPosPixel.StopChangeEvent = False
        Me.stdPosPixel.TabIndex = 2
        Me.stdPosPixel.TextIdent = ""
        Me.stdPosPixel.TransparentBackground = True
        Me.stdPosPixel.UnitNo = -1
        '
        'rdoRightSystem
        '
        Me.rdoRightSystem.DataIdent = ""
        Me.rdoRightSystem.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoRightSystem.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoRightSystem.Location = New System.Drawing.Point(230, 105)
        Me.rdoRightSystem.Name = "rdoRightSystem"
        Me.rdoRightSystem.RefreshWindow = Me.imgMain
        Me.rdoRightSystem.Size = New System.Drawing.Size(80, 20)
        Me.rdoRightSystem.TabIndex = 61
        Me.rdoRightSystem.Text = "右手系　"
        Me.rdoRightSystem.TextIdent = "rdoRightSystem"
        Me.rdoRightSystem.TransparentBackground = True
        Me.rdoRightSystem.UnitNo = -1
        Me.rdoRightSystem.Value = 1
        '
        'rdoLeftSystem
        '
        Me.rdoLeftSystem.DataIdent = ""
        Me.rdoLeftSystem.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoLeftSystem.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoLeftSystem.Location = New System.Drawing.Point(140, 105)
        Me.rdoLeftSystem.Name = "rdoLeftSystem"
        Me.rdoLeftSystem.RefreshWindow = Me.imgMain
        Me.rdoLeftSystem.Size = New System.Drawing.Size(80, 20)
        Me.rdoLeftSystem.TabIndex = 60
        Me.rdoLeftSystem.Text = "左手系　"
        Me.rdoLeftSystem.TextIdent = "rdoLeftSystem"
        Me.rdoLeftSystem.TransparentBackground = True
        Me.rdoLeftSystem.UnitNo = -1
        Me.rdoLeftSystem.Value = 0
        '
        'lblCoordinate
        '
        Me.lblCoordinate.DataIdent = ""
        Me.lblCoordinate.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCoordinate.Location = New System.Drawing.Point(9, 105)
        Me.lblCoordinate.Name = "lblCoordinate"
        Me.lblCoordinate.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCoordinate.RefreshWindow = Nothing
        Me.lblCoordinate.Size = New System.Drawing.Size(120, 20)
        Me.lblCoordinate.StopChangeEvent = True
        Me.lblCoordinate.TabIndex = 59
        Me.lblCoordinate.Text = "座標系："
        Me.lblCoordinate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCoordinate.TextIdent = "lblCoordinate"
        Me.lblCoordinate.TransparentBackground = True
        Me.lblCoordinate.UnitNo = -1
        '
        'valAngle
        '
        Me.valAngle.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
        Me.valAngle.DataIdent = "angle"
        Me.valAngle.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.valAngle.DecimalDigits = 4
        Me.valAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valAngle.Interval = 100
        Me.valAngle.Location = New System.Drawing.Point(140, 65)
        Me.valAngle.MaxValue = 180.0R
        Me.valAngle.MinValue = -180.0R
        Me.valAngle.Name = "valAngle"
        Me.valAngle.PushChange = 1.0R
        Me.valAngle.PushMargin = 500
        Me.valAngle.RefreshWindow = Me.imgMain
        Me.valAngle.Size = New System.Drawing.Size(180, 25)
        Me.valAngle.StopChangeEvent = True
        Me.valAngle.TabIndex = 58
        Me.valAngle.Text = "ValueSetControl2"
        Me.valAngle.TextIdent = ""
        Me.valAngle.TransparentBackground = True
        Me.valAngle.UnitNo = -1
        Me.valAngle.Value = 0.0R
        '
        'lblAngle
        '
        Me.lblAngle.DataIdent = ""
        Me.lblAngle.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngle.Location = New System.Drawing.Point(9, 70)
        Me.lblAngle.Name = "lblAngle"
        Me.lblAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngle.RefreshWindow = Nothing
        Me.lblAngle.Size = New System.Drawing.Size(120, 20)
        Me.lblAngle.StopChangeEvent = True
        Me.lblAngle.TabIndex = 57
        Me.lblAngle.Text = "X軸回転角度："
        Me.lblAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngle.TextIdent = ""
        Me.lblAngle.TransparentBackground = True
        Me.lblAngle.UnitNo = -1
        '
        'lblRotationPos
        '
        Me.lblRotationPos.DataIdent = ""
        Me.lblRotationPos.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblRotationPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotationPos.Location = New System.Drawing.Point(9, 145)
        Me.lblRotationPos.Name = "lblRotationPos"
        Me.lblRotationPos.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotationPos.RefreshWindow = Nothing
        Me.lblRotationPos.Size = New System.Drawing.Size(120, 19)
        Me.lblRotationPos.StopChangeEvent = True
        Me.lblRotationPos.TabIndex = 56
        Me.lblRotationPos.Text = "原点位置(pix) ："
        Me.lblRotationPos.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotationPos.TextIdent = "lblRotationPos"
        Me.lblRotationPos.TransparentBackground = True
        Me.lblRotationPos.UnitNo = -1
        '
        'valScale
        '
        Me.valScale.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
        Me.valScale.DataIdent = "scale"
        Me.valScale.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.valScale.DecimalDigits = 4
        Me.valScale.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valScale.Interval = 100
        Me.valScale.Location = New System.Drawing.Point(140, 30)
        Me.valScale.MaxValue = 9.9999000000000002R
        Me.valScale.MinValue = 0.0001R
        Me.valScale.Name = "valScale"
        Me.valScale.PushChange = 1.0R
        Me.valScale.PushMargin = 500
        Me.valScale.RefreshWindow = Me.imgMain
        Me.valScale.Size = New System.Drawing.Size(180, 25)
        Me.valScale.StopChangeEvent = True
        Me.valScale.TabIndex = 53
        Me.valScale.Text = "ValueSetControl1"
        Me.valScale.TextIdent = ""
        Me.valScale.TransparentBackground = True
        Me.valScale.UnitNo = -1
        Me.valScale.Value = 0.0001R
        '
        'lblScale
        '
        Me.lblScale.DataIdent = ""
        Me.lblScale.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblScale.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblScale.Location = New System.Drawing.Point(9, 35)
        Me.lblScale.Name = "lblScale"
        Me.lblScale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScale.RefreshWindow = Nothing
        Me.lblScale.Size = New System.Drawing.Size(120, 20)
        Me.lblScale.StopChangeEvent = True
        Me.lblScale.TabIndex = 52
        Me.lblScale.Text = "倍率 ："
        Me.lblScale.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScale.TextIdent = "lblScale"
        Me.lblScale.TransparentBackground = True
        Me.lblScale.UnitNo = -1
        '
        'zoomMain
        '
        Me.zoomMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.zoomMain.DataIdent = ""
        Me.zoomMain.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.zoomMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.zoomMain.ImageWindow = Me.imgMain
        Me.zoomMain.Location = New System.Drawing.Point(373, 505)
        Me.zoomMain.Name = "zoomMain"
        Me.zoomMain.RefreshWindow = Nothing
        Me.zoomMain.Size = New System.Drawing.Size(290, 130)
        Me.zoomMain.StopChangeEvent = True
        Me.zoomMain.TabIndex = 15
        Me.zoomMain.TextIdent = ""
        Me.zoomMain.TransparentBackground = True
        Me.zoomMain.UnitNo = -1
        '
        'tabMenu2
        '
        Me.tabMenu2.Controls.Add(Me.grpXorYSetting)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingXorY)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingXT)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingXYT)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingUVWR)
        Me.tabMenu2.Controls.Add(Me.grpXYSetting)
        Me.tabMenu2.Controls.Add(Me.grpUVWSetting)
        Me.tabMenu2.Controls.Add(Me.grpPic)
        Me.tabMenu2.Controls.Add(Me.grpUVWRSetting)
        Me.tabMenu2.Controls.Add(Me.grpXTSetting)
        Me.tabMenu2.Controls.Add(Me.grpXYTSetting)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingXY)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingUVW)
        Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu2.Text = "軸移動量設定"
        '
        'grpXorYSetting
        '
        Me.grpXorYSetting.Controls.Add(Me.valMovementY9)
        Me.grpXorYSetting.Controls.Add(Me.lblMovementY9)
        Me.grpXorYSetting.Controls.Add(Me.lblMovementX9)
        Me.grpXorYSetting.Controls.Add(Me.valMovementX9)
        Me.grpXorYSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpXorYSetting.FrameWidth = 2
        Me.grpXorYSetting.Location = New System.Drawing.Point(464, 357)
        Me.grpXorYSetting.Name = "grpXorYSetting"
        Me.grpXorYSetting.Size = New System.Drawing.Size(341, 68)
        Me.grpXorYSetting.TextIdent = "grpXYTSetting"
        Me.grpXorYSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpXorYSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpXorYSetting.TitleText = "軸移動量"
        Me.grpXorYSetting.TransparentBackground = False
        '
        'valMovementY9
        '
        Me.valMovementY9.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
        Me.valMovementY9.DataIdent = "moveY"
        Me.valMovementY9.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.valMovementY9.DecimalDigits = 4
        Me.valMovementY9.Interval = 100
        Me.valMovementY9.Location = New System.Drawing.Point(140, 25)
        Me.valMovementY9.MaxValue = 99999.999899999996
        Me.valMovementY9.MinValue = -99999.999899999996
        Me.valMovementY9.Name = "valMovementY9"
        Me.valMovementY9.PushChange = 1.0R
        Me.valMovementY9.PushMargin = 500
        Me.valMovementY9.RefreshWindow = Me.imgMain
    End Sub

End Class
