Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'calMeasurePosX2
        '
        Me.calMeasurePosX2.Size = New System.Drawing.Size(174, 20)
        Me.calMeasurePosX2.StopChangeEvent = True
        Me.calMeasurePosX2.TabIndex = 22
        Me.calMeasurePosX2.TextIdent = ""
        Me.calMeasurePosX2.TransparentBackground = False
        Me.calMeasurePosX2.UnitNo = -1
        '
        'lblMeasureY2
        '
        Me.lblMeasureY2.DataIdent = ""
        Me.lblMeasureY2.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_INTEGER
        Me.lblMeasureY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasureY2.Location = New System.Drawing.Point(13, 60)
        Me.lblMeasureY2.Name = "lblMeasureY2"
        Me.lblMeasureY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasureY2.RefreshWindow = Nothing
        Me.lblMeasureY2.Size = New System.Drawing.Size(100, 20)
        Me.lblMeasureY2.StopChangeEvent = True
        Me.lblMeasureY2.TabIndex = 16
        Me.lblMeasureY2.Text = "位置Y :"
        Me.lblMeasureY2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasureY2.TextIdent = "lblY"
        Me.lblMeasureY2.TransparentBackground = True
        Me.lblMeasureY2.UnitNo = -1
        '
        'lblMeasureX2
        '
        Me.lblMeasureX2.DataIdent = ""
        Me.lblMeasureX2.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_INTEGER
        Me.lblMeasureX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasureX2.Location = New System.Drawing.Point(13, Me.LOCATION_X)
        Me.lblMeasureX2.Name = "lblMeasureX2"
        Me.lblMeasureX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasureX2.RefreshWindow = Nothing
        Me.lblMeasureX2.Size = New System.Drawing.Size(100, 20)
        Me.lblMeasureX2.StopChangeEvent = True
        Me.lblMeasureX2.TabIndex = 14
        Me.lblMeasureX2.Text = "位置X :"
        Me.lblMeasureX2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasureX2.TextIdent = "lblX"
        Me.lblMeasureX2.TransparentBackground = True
        Me.lblMeasureX2.UnitNo = -1
        '
        'grpStdSetting
        '
        Me.grpStdSetting.Controls.Add(Me.calStandardTheta)
        Me.grpStdSetting.Controls.Add(Me.calStandardPosY)
        Me.grpStdSetting.Controls.Add(Me.calStandardPosX)
        Me.grpStdSetting.Controls.Add(Me.lblStandardAngle)
        Me.grpStdSetting.Controls.Add(Me.lblStandardY)
        Me.grpStdSetting.Controls.Add(Me.lblStandardX)
        Me.grpStdSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpStdSetting.FrameWidth = 2
        Me.grpStdSetting.Location = New System.Drawing.Point(13, 15)
        Me.grpStdSetting.Name = "grpStdSetting"
        Me.grpStdSetting.Size = New System.Drawing.Size(341, 120)
        Me.grpStdSetting.TextIdent = "grpStdSetting"
        Me.grpStdSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpStdSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpStdSetting.TitleText = "基準位置設定"
        Me.grpStdSetting.TransparentBackground = False
        Me.grpStdSetting.Visible = False
        '
        'calStandardTheta
        '
        Me.calStandardTheta.CalculateStr = ""
        Me.calStandardTheta.DataIdent = "expStdAngle"
        Me.calStandardTheta.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.calStandardTheta.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calStandardTheta.Location = New System.Drawing.Point(155, 85)
        Me.calStandardTheta.MaxLength = 256
        Me.calStandardTheta.Name = "calStandardTheta"
        Me.calStandardTheta.RefreshWindow = Nothing
        Me.calStandardTheta.Size = New System.Drawing.Size(174, 20)
        Me.calStandardTheta.StopChangeEvent = True
        Me.calStandardTheta.TabIndex = 21
        Me.calStandardTheta.TextIdent = ""
        Me.calStandardTheta.TransparentBackground = False
        Me.calStandardTheta.UnitNo = -1
        '
        'calStandardPosY
        '
        Me.calStandardPosY.CalculateStr = ""
        Me.calStandardPosY.DataIdent = "expStdY"
        Me.calStandardPosY.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.calStandardPosY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calStandardPosY.Location = New System.Drawing.Point(155, 55)
        Me.calStandardPosY.MaxLength = 256
        Me.calStandardPosY.Name = "calStandardPosY"
        Me.calStandardPosY.RefreshWindow = Nothing
        Me.calStandardPosY.Size = New System.Drawing.Size(174, 20)
        Me.calStandardPosY.StopChangeEvent = True
        Me.calStandardPosY.TabIndex = 20
        Me.calStandardPosY.TextIdent = ""
        Me.calStandardPosY.TransparentBackground = False
        Me.calStandardPosY.UnitNo = -1
        '
        'calStandardPosX
        '
        Me.calStandardPosX.CalculateStr = ""
        Me.calStandardPosX.DataIdent = "expStdX"
        Me.calStandardPosX.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.calStandardPosX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calStandardPosX.Location = New System.Drawing.Point(155, 25)
        Me.calStandardPosX.MaxLength = 256
        Me.calStandardPosX.Name = "calStandardPosX"
        Me.calStandardPosX.RefreshWindow = Nothing
        Me.calStandardPosX.Size = New System.Drawing.Size(174, 20)
        Me.calStandardPosX.StopChangeEvent = True
        Me.calStandardPosX.TabIndex = 19
        Me.calStandardPosX.TextIdent = ""
        Me.calStandardPosX.TransparentBackground = False
        Me.calStandardPosX.UnitNo = -1
        '
        'lblStandardAngle
        '
        Me.lblStandardAngle.DataIdent = ""
        Me.lblStandardAngle.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_INTEGER
        Me.lblStandardAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStandardAngle.Location = New System.Drawing.Point(13, 90)
        Me.lblStandardAngle.Name = "lblStandardAngle"
        Me.lblStandardAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStandardAngle.RefreshWindow = Nothing
        Me.lblStandardAngle.Size = New System.Drawing.Size(100, 20)
        Me.lblStandardAngle.StopChangeEvent = True
        Me.lblStandardAngle.TabIndex = 18
        Me.lblStandardAngle.Text = "角度 :"
        Me.lblStandardAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStandardAngle.TextIdent = "lblAngle"
        Me.lblStandardAngle.TransparentBackground = True
        Me.lblStandardAngle.UnitNo = -1
        '
        'lblStandardY
        '
        Me.lblStandardY.DataIdent = ""
        Me.lblStandardY.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_INTEGER
        Me.lblStandardY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStandardY.Location = New System.Drawing.Point(13, 60)
        Me.lblStandardY.Name = "lblStandardY"
        Me.lblStandardY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStandardY.RefreshWindow = Nothing
        Me.lblStandardY.Size = New System.Drawing.Size(100, 20)
        Me.lblStandardY.StopChangeEvent = True
        Me.lblStandardY.TabIndex = 16
        Me.lblStandardY.Text = "位置Y :"
        Me.lblStandardY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStandardY.TextIdent = "lblY"
        Me.lblStandardY.TransparentBackground = True
        Me.lblStandardY.UnitNo = -1
        '
        'lblStandardX
        '
        Me.lblStandardX.DataIdent = ""
        Me.lblStandardX.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_INTEGER
        Me.lblStandardX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStandardX.Location = New System.Drawing.Point(13, Me.LOCATION_X)
        Me.lblStandardX.Name = "lblStandardX"
        Me.lblStandardX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStandardX.RefreshWindow = Nothing
        Me.lblStandardX.Size = New System.Drawing.Size(100, 20)
        Me.lblStandardX.StopChangeEvent = True
        Me.lblStandardX.TabIndex = 14
        Me.lblStandardX.Text = "位置X :"
        Me.lblStandardX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStandardX.TextIdent = "lblX"
        Me.lblStandardX.TransparentBackground = True
        Me.lblStandardX.UnitNo = -1
        '
        'grpMeasSetting
        '
        Me.grpMeasSetting.Controls.Add(Me.calMeasureTheta)
        Me.grpMeasSetting.Controls.Add(Me.calMeasurePosY)
        Me.grpMeasSetting.Controls.Add(Me.calMeasurePosX)
        Me.grpMeasSetting.Controls.Add(Me.lblMeasureAngle)
        Me.grpMeasSetting.Controls.Add(Me.lblMeasureY)
        Me.grpMeasSetting.Controls.Add(Me.lblMeasureX)
        Me.grpMeasSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasSetting.FrameWidth = 2
        Me.grpMeasSetting.Location = New System.Drawing.Point(13, 175)
        Me.grpMeasSetting.Name = "grpMeasSetting"
        Me.grpMeasSetting.Size = New System.Drawing.Size(341, 120)
        Me.grpMeasSetting.TextIdent = "grpMeasSetting"
        Me.grpMeasSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpMeasSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpMeasSetting.TitleText = "計測位置設定"
        Me.grpMeasSetting.TransparentBackground = False
        Me.grpMeasSetting.Visible = False
        '
        'calMeasureTheta
        '
        Me.calMeasureTheta.CalculateStr = ""
        Me.calMeasureTheta.DataIdent = "expMeasAngle"
        Me.calMeasureTheta.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.calMeasureTheta.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calMeasureTheta.Location = New System.Drawing.Point(155, 85)
        Me.calMeasureTheta.MaxLength = 256
        Me.calMeasureTheta.Name = "calMeasureTheta"
        Me.calMeasureTheta.RefreshWindow = Nothing
        Me.calMeasureTheta.Size = New System.Drawing.Size(174, 20)
        Me.calMeasureTheta.StopChangeEvent = True
        Me.calMeasureTheta.TabIndex = 24
        Me.calMeasureTheta.TextIdent = ""
        Me.calMeasureTheta.TransparentBackground = False
        Me.calMeasureTheta.UnitNo = -1
        '
        'calMeasurePosY
        '
        Me.calMeasurePosY.CalculateStr = ""
        Me.calMeasurePosY.DataIdent = "expMeasY"
        Me.calMeasurePosY.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.calMeasurePosY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calMeasurePosY.Location = New System.Drawing.Point(155, 55)
        Me.calMeasurePosY.MaxLength = 256
        Me.calMeasurePosY.Name = "calMeasurePosY"
        Me.calMeasurePosY.RefreshWindow = Nothing
        Me.calMeasurePosY.Size = New System.Drawing.Size(174, 20)
        Me.calMeasurePosY.StopChangeEvent = True
        Me.calMeasurePosY.TabIndex = 23
        Me.calMeasurePosY.TextIdent = ""
        Me.calMeasurePosY.TransparentBackground = False
        Me.calMeasurePosY.UnitNo = -1
        '
        'calMeasurePosX
        '
        Me.calMeasurePosX.CalculateStr = ""
        Me.calMeasurePosX.DataIdent = "expMeasX"
        Me.calMeasurePosX.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.calMeasurePosX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calMeasurePosX.Location = New System.Drawing.Point(155, 25)
        Me.calMeasurePosX.MaxLength = 256
        Me.calMeasurePosX.Name = "calMeasurePosX"
        Me.calMeasurePosX.RefreshWindow = Nothing
        Me.calMeasurePosX.Size = New System.Drawing.Size(174, 20)
        Me.calMeasurePosX.StopChangeEvent = True
        Me.calMeasurePosX.TabIndex = 22
        Me.calMeasurePosX.TextIdent = ""
        Me.calMeasurePosX.TransparentBackground = False
        Me.calMeasurePosX.UnitNo = -1
        '
        'lblMeasureAngle
        '
        Me.lblMeasureAngle.DataIdent = ""
        Me.lblMeasureAngle.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_INTEGER
        Me.lblMeasureAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasureAngle.Location = New System.Drawing.Point(13, 90)
        Me.lblMeasureAngle.Name = "lblMeasureAngle"
        Me.lblMeasureAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasureAngle.RefreshWindow = Nothing
        Me.lblMeasureAngle.Size = New System.Drawing.Size(100, 20)
        Me.lblMeasureAngle.StopChangeEvent = True
        Me.lblMeasureAngle.TabIndex = 18
        Me.lblMeasureAngle.Text = "角度 :"
        Me.lblMeasureAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasureAngle.TextIdent = "lblAngle"
        Me.lblMeasureAngle.TransparentBackground = True
        Me.lblMeasureAngle.UnitNo = -1
        '
        'lblMeasureY
        '
        Me.lblMeasureY.DataIdent = ""
        Me.lblMeasureY.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_INTEGER
        Me.lblMeasureY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasureY.Location = New System.Drawing.Point(13, 60)
        Me.lblMeasureY.Name = "lblMeasureY"
        Me.lblMeasureY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasureY.RefreshWindow = Nothing
        Me.lblMeasureY.Size = New System.Drawing.Size(100, 20)
        Me.lblMeasureY.StopChangeEvent = True
        Me.lblMeasureY.TabIndex = 16
        Me.lblMeasureY.Text = "位置Y :"
        Me.lblMeasureY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasureY.TextIdent = "lblY"
        Me.lblMeasureY.TransparentBackground = True
        Me.lblMeasureY.UnitNo = -1
        '
        'lblMeasureX
        '
        Me.lblMeasureX.DataIdent = ""
        Me.lblMeasureX.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_INTEGER
        Me.lblMeasureX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasureX.Location = New System.Drawing.Point(13, Me.LOCATION_X)
        Me.lblMeasureX.Name = "lblMeasureX"
        Me.lblMeasureX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasureX.RefreshWindow = Nothing
        Me.lblMeasureX.Size = New System.Drawing.Size(100, 20)
        Me.lblMeasureX.StopChangeEvent = True
        Me.lblMeasureX.TabIndex = 14
        Me.lblMeasureX.Text = "位置X :"
        Me.lblMeasureX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasureX.TextIdent = "lblX"
        Me.lblMeasureX.TransparentBackground = True
        Me.lblMeasureX.UnitNo = -1
        '
        'tabJudge
        '
        Me.tabJudge.Controls.Add(Me.grpJudgeXY)
        Me.tabJudge.Controls.Add(Me.chkReferenceSetting)
        Me.tabJudge.Controls.Add(Me.grpJudgeXYL)
        Me.tabJudge.Controls.Add(Me.grpJudgeXYT)
        Me.tabJudge.Controls.Add(Me.grpJudgeUVW)
        Me.tabJudge.Controls.Add(Me.grpJudgeUVWR)
        Me.tabJudge.Controls.Add(Me.btnMeasure)
        Me.tabJudge.Controls.Add(Me.LabelEx60)
        Me.tabJudge.Location = New System.Drawing.Point(4, 23)
        Me.tabJudge.Name = "tabJudge"
        Me.tabJudge.Size = New System.Drawing.Size(1016, 701)
        Me.tabJudge.Text = "判定条件"
        '
        'grpJudgeXY
        '
        Me.grpJudgeXY.Controls.Add(Me.lmtXYMoveY)
        Me.grpJudgeXY.Controls.Add(Me.lmtXYMoveX)
        Me.grpJudgeXY.Controls.Add(Me.lblMovingY2)
        Me.grpJudgeXY.Controls.Add(Me.lblMovingX2)
        Me.grpJudgeXY.Controls.Add(Me.LabelEx50)
        Me.grpJudgeXY.Controls.Add(Me.LabelEx51)
        Me.grpJudgeXY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeXY.FrameWidth = 2
        Me.grpJudgeXY.Location = New System.Drawing.Point(13, 46)
        Me.grpJudgeXY.Name = "grpJudgeXY"
        Me.grpJudgeXY.Size = New System.Drawing.Size(341, 120)
        Me.grpJudgeXY.TextIdent = "grpJudgeCondition"
        Me.grpJudgeXY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeXY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeXY.TitleText = "判定条件"
        Me.grpJudgeXY.TransparentBackground = False
        Me.grpJudgeXY.Visible = False
        '
        'lmtXYMoveY
        '
        Me.lmtXYMoveY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAYSTYLE_NONE
        Me.lmtXYMoveY.DataIdent = ""
        Me.lmtXYMoveY.DataIdentLow = ""
        Me.lmtXYMoveY.DataIdentUpp = ""
        Me.lmtXYMoveY.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lmtXYMoveY.DecimalDigits = 4
        Me.lmtXYMoveY.Location = New System.Drawing.Point(106, 81)
        Me.lmtXYMoveY.LowValue = -99999.9999R
        Me.lmtXYMoveY.MaxValue = 99999.9999R
        Me.lmtXYMoveY.MinValue = -99999.9999R
        Me.lmtXYMoveY.Name = "lmtXYMoveY"
        Me.lmtXYMoveY.RefreshWindow = Nothing
        Me.lmtXYMoveY.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYMoveY.StopChangeEvent = True
        Me.lmtXYMoveY.TabIndex = Me.HEIGHT_XORY
        Me.lmtXYMoveY.Text = "LimitBox24"
        Me.lmtXYMoveY.TextIdent = ""
        Me.lmtXYMoveY.TransparentBackground = True
        Me.lmtXYMoveY.UnitNo = -1
        Me.lmtXYMoveY.UppValue = 99999.9999R
        '
        'lmtXYMoveX
        '
        Me.lmtXYMoveX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAYSTYLE_NONE
        Me.lmtXYMoveX.DataIdent = ""
        Me.lmtXYMoveX.DataIdentLow = ""
        Me.lmtXYMoveX.DataIdentUpp = ""
        Me.lmtXYMoveX.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lmtXYMoveX.DecimalDigits = 4
        Me.lmtXYMoveX.Location = New System.Drawing.Point(106, Me.LOCATION_LMTX)
        Me.lmtXYMoveX.LowValue = -99999.9999R
        Me.lmtXYMoveX.MaxValue = 99999.9999R
        Me.lmtXYMoveX.MinValue = -99999.9999R
        Me.lmtXYMoveX.Name = "lmtXYMoveX"
        Me.lmtXYMoveX.RefreshWindow = Nothing
        Me.lmtXYMoveX.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYMoveX.StopChangeEvent = True
        Me.lmtXYMoveX.TabIndex = 71
        Me.lmtXYMoveX.Text = "LimitBox1"
        Me.lmtXYMoveX.TextIdent = ""
        Me.lmtXYMoveX.TransparentBackground = True
        Me.lmtXYMoveX.UnitNo = -1
        Me.lmtXYMoveX.UppValue = 99999.9999R
        '
        'lblMovingY2
        '
        Me.lblMovingY2.DataIdent = "moveY"
        Me.lblMovingY2.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lblMovingY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingY2.Location = New System.Drawing.Point(155, 66)
        Me.lblMovingY2.Name = "lblMovingY2"
        Me.lblMovingY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingY2.RefreshWindow = Nothing
        Me.lblMovingY2.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingY2.StopChangeEvent = True
        Me.lblMovingY2.TabIndex = 31
        Me.lblMovingY2.Text = "0.0000"
        Me.lblMovingY2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingY2.TextIdent = "lblAngle"
        Me.lblMovingY2.TransparentBackground = True
        Me.lblMovingY2.UnitNo = -1
        '
        'lblMovingX2
        '
        Me.lblMovingX2.DataIdent = "moveX"
        Me.lblMovingX2.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lblMovingX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingX2.Location = New System.Drawing.Point(155, Me.LOCATION_X)
        Me.lblMovingX2.Name = "lblMovingX2"
        Me.lblMovingX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingX2.RefreshWindow = Nothing
        Me.lblMovingX2.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingX2.StopChangeEvent = True
        Me.lblMovingX2.TabIndex = Me.LOCATION_X
        Me.lblMovingX2.Text = "0.0000"
        Me.lblMovingX2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingX2.TextIdent = "lblAngle"
        Me.lblMovingX2.TransparentBackground = True
        Me.lblMovingX2.UnitNo = -1
        '
        'LabelEx50
        '
        Me.LabelEx50.DataIdent = ""
        Me.LabelEx50.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_INTEGER
        Me.LabelEx50.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx50.Location = New System.Drawing.Point(13, 66)
        Me.LabelEx50.Name = "LabelEx50"
        Me.LabelEx50.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx50.RefreshWindow = Nothing
        Me.LabelEx50.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx50.StopChangeEvent = True
        Me.LabelEx50.TabIndex = 26
        Me.LabelEx50.Text = "Y軸移動量 ："
        Me.LabelEx50.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx50.TextIdent = "MovedY"
        Me.LabelEx50.TransparentBackground = True
        Me.LabelEx50.UnitNo = -1
        '
        'LabelEx51
        '
        Me.LabelEx51.DataIdent = ""
        Me.LabelEx51.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_INTEGER
        Me.LabelEx51.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx51.Location = New System.Drawing.Point(13, Me.LOCATION_X)
        Me.LabelEx51.Name = "LabelEx51"
        Me.LabelEx51.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx51.RefreshWindow = Nothing
        Me.LabelEx51.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx51.StopChangeEvent = True
        Me.LabelEx51.TabIndex = 25
        Me.LabelEx51.Text = "X軸移動量 ："
        Me.LabelEx51.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx51.TextIdent = "MovedX"
        Me.LabelEx51.TransparentBackground = True
        Me.LabelEx51.UnitNo = -1
        '
        'chkReferenceSetting
        '
        Me.chkReferenceSetting.DataIdent = "referenceSetting"
        Me.chkReferenceSetting.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.chkReferenceSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkReferenceSetting.Location = New System.Drawing.Point(119, 277)
        Me.chkReferenceSetting.Name = "chkReferenceSetting"
        Me.chkReferenceSetting.RefreshWindow = Nothing
        Me.chkReferenceSetting.Size = New System.Drawing.Size(235, 21)
        Me.chkReferenceSetting.TabIndex = 34
        Me.chkReferenceSetting.Text = "外部機器の可動範囲を参照する"
        Me.chkReferenceSetting.TextIdent = "chkRefData"
        Me.chkReferenceSetting.UnitNo = -1
        Me.chkReferenceSetting.ValueOff = 0
        Me.chkReferenceSetting.ValueOn = 1
        Me.chkReferenceSetting.Visible = False
        '
        'grpJudgeXYL
        '
        Me.grpJudgeXYL.Controls.Add(Me.lmtXYLMoveL)
        Me.grpJudgeXYL.Controls.Add(Me.lmtXYLMoveY)
        Me.grpJudgeXYL.Controls.Add(Me.lmtXYLMoveX)
        Me.grpJudgeXYL.Controls.Add(Me.lblMoveLinearTheta)
        Me.grpJudgeXYL.Controls.Add(Me.lblMovingY1)
        Me.grpJudgeXYL.Controls.Add(Me.lblMovingX1)
        Me.grpJudgeXYL.Controls.Add(Me.LabelEx13)
        Me.grpJudgeXYL.Controls.Add(Me.LabelEx14)
        Me.grpJudgeXYL.Controls.Add(Me.LabelEx15)
        Me.grpJudgeXYL.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeXYL.FrameWidth = 2
        Me.grpJudgeXYL.Location = New System.Drawing.Point(13, 46)
        Me.grpJudgeXYL.Name = "grpJudgeXYL"
        Me.grpJudgeXYL.Size = New System.Drawing.Size(341, 168)
        Me.grpJudgeXYL.TextIdent = "grpJudgeCondition"
        Me.grpJudgeXYL.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeXYL.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeXYL.TitleText = "判定条件"
        Me.grpJudgeXYL.TransparentBackground = False
        Me.grpJudgeXYL.Visible = False
        '
        'lmtXYLMoveL
        '
        Me.lmtXYLMoveL.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAYSTYLE_NONE
        Me.lmtXYLMoveL.DataIdent = ""
        Me.lmtXYLMoveL.DataIdentLow = ""
        Me.lmtXYLMoveL.DataIdentUpp = ""
        Me.lmtXYLMoveL.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lmtXYLMoveL.DecimalDigits = 4
        Me.lmtXYLMoveL.Location = New System.Drawing.Point(106, 132)
        Me.lmtXYLMoveL.LowValue = -99999.9999R
        Me.lmtXYLMoveL.MaxValue = 99999.9999R
        Me.lmtXYLMoveL.MinValue = -99999.9999R
        Me.lmtXYLMoveL.Name = "lmtXYLMoveL"
        Me.lmtXYLMoveL.RefreshWindow = Nothing
        Me.lmtXYLMoveL.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYLMoveL.StopChangeEvent = True
        Me.lmtXYLMoveL.TabIndex = 73
        Me.lmtXYLMoveL.Text = "LimitBox1"
        Me.lmtXYLMoveL.TextIdent = ""
        Me.lmtXYLMoveL.TransparentBackground = True
        Me.lmtXYLMoveL.UnitNo = -1
        Me.lmtXYLMoveL.UppValue = 99999.9999R
        '
        'lmtXYLMoveY
        '
        Me.lmtXYLMoveY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAYSTYLE_NONE
        Me.lmtXYLMoveY.DataIdent = ""
        Me.lmtXYLMoveY.DataIdentLow = ""
        Me.lmtXYLMoveY.DataIdentUpp = ""
        Me.lmtXYLMoveY.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lmtXYLMoveY.DecimalDigits = 4
        Me.lmtXYLMoveY.Location = New System.Drawing.Point(106, Me.LOCATION_LMTY)
        Me.lmtXYLMoveY.LowValue = -99999.9999R
        Me.lmtXYLMoveY.MaxValue = 99999.9999R
        Me.lmtXYLMoveY.MinValue = -99999.9999R
        Me.lmtXYLMoveY.Name = "lmtXYLMoveY"
        Me.lmtXYLMoveY.RefreshWindow = Nothing
        Me.lmtXYLMoveY.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYLMoveY.StopChangeEvent = True
        Me.lmtXYLMoveY.TabIndex = Me.HEIGHT_XORY
        Me.lmtXYLMoveY.Text = "LimitBox16"
        Me.lmtXYLMoveY.TextIdent = ""
        Me.lmtXYLMoveY.TransparentBackground = True
        Me.lmtXYLMoveY.UnitNo = -1
        Me.lmtXYLMoveY.UppValue = 99999.9999R
        '
        'lmtXYLMoveX
        '
        Me.lmtXYLMoveX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAYSTYLE_NONE
        Me.lmtXYLMoveX.DataIdent = ""
        Me.lmtXYLMoveX.DataIdentLow = ""
        Me.lmtXYLMoveX.DataIdentUpp = ""
        Me.lmtXYLMoveX.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lmtXYLMoveX.DecimalDigits = 4
        Me.lmtXYLMoveX.Location = New System.Drawing.Point(106, Me.LOCATION_LMTX)
        Me.lmtXYLMoveX.LowValue = -99999.9999R
        Me.lmtXYLMoveX.MaxValue = 99999.9999R
        Me.lmtXYLMoveX.MinValue = -99999.9999R
        Me.lmtXYLMoveX.Name = "lmtXYLMoveX"
        Me.lmtXYLMoveX.RefreshWindow = Nothing
        Me.lmtXYLMoveX.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYLMoveX.StopChangeEvent = True
        Me.lmtXYLMoveX.TabIndex = 71
        Me.lmtXYLMoveX.Text = "LimitBox1"
        Me.lmtXYLMoveX.TextIdent = ""
        Me.lmtXYLMoveX.TransparentBackground = True
        Me.lmtXYLMoveX.UnitNo = -1
        Me.lmtXYLMoveX.UppValue = 99999.9999R
        '
        'lblMoveLinearTheta
        '
        Me.lblMoveLinearTheta.DataIdent = "moveLinearTheta"
        Me.lblMoveLinearTheta.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lblMoveLinearTheta.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveLinearTheta.Location = New System.Drawing.Point(155, 115)
        Me.lblMoveLinearTheta.Name = "lblMoveLinearTheta"
        Me.lblMoveLinearTheta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveLinearTheta.RefreshWindow = Nothing
        Me.lblMoveLinearTheta.Size = New System.Drawing.Size(100, 15)
        Me.lblMoveLinearTheta.StopChangeEvent = True
        Me.lblMoveLinearTheta.TabIndex = 31
        Me.lblMoveLinearTheta.Text = "0.0000"
        Me.lblMoveLinearTheta.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveLinearTheta.TextIdent = "lblAngle"
        Me.lblMoveLinearTheta.TransparentBackground = True
        Me.lblMoveLinearTheta.UnitNo = -1
        '
        'lblMovingY1
        '
        Me.lblMovingY1.DataIdent = "moveY"
        Me.lblMovingY1.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lblMovingY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingY1.Location = New System.Drawing.Point(155, Me.LOCATION_Y)
        Me.lblMovingY1.Name = "lblMovingY1"
        Me.lblMovingY1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingY1.RefreshWindow = Nothing
        Me.lblMovingY1.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingY1.StopChangeEvent = True
        Me.lblMovingY1.TabIndex = 31
        Me.lblMovingY1.Text = "0.0000"
        Me.lblMovingY1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingY1.TextIdent = "lblAngle"
        Me.lblMovingY1.TransparentBackground = True
        Me.lblMovingY1.UnitNo = -1
        '
        'lblMovingX1
        '
        Me.lblMovingX1.DataIdent = "moveX"
        Me.lblMovingX1.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lblMovingX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingX1.Location = New System.Drawing.Point(155, 28)
        Me.lblMovingX1.Name = "lblMovingX1"
        Me.lblMovingX1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingX1.RefreshWindow = Nothing
        Me.lblMovingX1.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingX1.StopChangeEvent = True
        Me.lblMovingX1.TabIndex = Me.LOCATION_X
        Me.lblMovingX1.Text = "0.0000"
        Me.lblMovingX1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingX1.TextIdent = "lblAngle"
        Me.lblMovingX1.TransparentBackground = True
        Me.lblMovingX1.UnitNo = -1
        '
        'LabelEx13
        '
        Me.LabelEx13.DataIdent = ""
        Me.LabelEx13.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_INTEGER
        Me.LabelEx13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx13.Location = New System.Drawing.Point(13, 115)
        Me.LabelEx13.Name = "LabelEx13"
        Me.LabelEx13.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx13.RefreshWindow = Nothing
        Me.LabelEx13.Size = New System.Drawing.Size(150, 20)
        Me.LabelEx13.StopChangeEvent = True
        Me.LabelEx13.TabIndex = 27
        Me.LabelEx13.Text = "θ軸移動量 ："
        Me.LabelEx13.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx13.TextIdent = "MovedT"
        Me.LabelEx13.TransparentBackground = True
        Me.LabelEx13.UnitNo = -1
        '
        'LabelEx14
        '
        Me.LabelEx14.DataIdent = ""
        Me.LabelEx14.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_INTEGER
        Me.LabelEx14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx14.Location = New System.Drawing.Point(13, Me.LOCATION_Y)
        Me.LabelEx14.Name = "LabelEx14"
        Me.LabelEx14.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx14.RefreshWindow = Nothing
        Me.LabelEx14.Size = New System.Drawing.Size(150, 20)
        Me.LabelEx14.StopChangeEvent = True
        Me.LabelEx14.TabIndex = 26
        Me.LabelEx14.Text = "Y軸移動量 ："
        Me.LabelEx14.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx14.TextIdent = "MovedY"
        Me.LabelEx14.TransparentBackground = True
        Me.LabelEx14.UnitNo = -1
        '
        'LabelEx15
        '
        Me.LabelEx15.DataIdent = ""
        Me.LabelEx15.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_INTEGER
        Me.LabelEx15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx15.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx15.Name = "LabelEx15"
        Me.LabelEx15.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx15.RefreshWindow = Nothing
        Me.LabelEx15.Size = New System.Drawing.Size(150, 20)
        Me.LabelEx15.StopChangeEvent = True
        Me.LabelEx15.TabIndex = 25
        Me.LabelEx15.Text = "X軸移動量 ："
        Me.LabelEx15.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx15.TextIdent = "MovedX"
        Me.LabelEx15.TransparentBackground = True
        Me.LabelEx15.UnitNo = -1
        '
        'grpJudgeXYT
        '
        Me.grpJudgeXYT.Controls.Add(Me.lmtXYTMoveT)
        Me.grpJudgeXYT.Controls.Add(Me.lmtXYTMoveY)
        Me.grpJudgeXYT.Controls.Add(Me.lmtXYTMoveX)
        Me.grpJudgeXYT.Controls.Add(Me.lblMoveTheta)
        Me.grpJudgeXYT.Controls.Add(Me.lblMovingY3)
        Me.grpJudgeXYT.Controls.Add(Me.lblMovingX3)
        Me.grpJudgeXYT.Controls.Add(Me.LabelEx25)
        Me.grpJudgeXYT.Controls.Add(Me.LabelEx26)
        Me.grpJudgeXYT.Controls.Add(Me.LabelEx32)
        Me.grpJudgeXYT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeXYT.FrameWidth = 2
        Me.grpJudgeXYT.Location = New System.Drawing.Point(13, 46)
        Me.grpJudgeXYT.Name = "grpJudgeXYT"
        Me.grpJudgeXYT.Size = New System.Drawing.Size(341, 168)
        Me.grpJudgeXYT.TextIdent = "grpJudgeCondition"
        Me.grpJudgeXYT.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeXYT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeXYT.TitleText = "判定条件"
        Me.grpJudgeXYT.TransparentBackground = False
        Me.grpJudgeXYT.Visible = False
        '
        'lmtXYTMoveT
        '
        Me.lmtXYTMoveT.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAYSTYLE_NONE
        Me.lmtXYTMoveT.DataIdent = ""
        Me.lmtXYTMoveT.DataIdentLow = ""
        Me.lmtXYTMoveT.DataIdentUpp = ""
        Me.lmtXYTMoveT.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lmtXYTMoveT.DecimalDigits = 4
        Me.lmtXYTMoveT.Location = New System.Drawing.Point(106, 132)
        Me.lmtXYTMoveT.LowValue = -180.0R
        Me.lmtXYTMoveT.MaxValue = 180.0R
        Me.lmtXYTMoveT.MinValue = -180.0R
        Me.lmtXYTMoveT.Name = "lmtXYTMoveT"
        Me.lmtXYTMoveT.RefreshWindow = Nothing
        Me.lmtXYTMoveT.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYTMoveT.StopChangeEvent = True
        Me.lmtXYTMoveT.TabIndex = 73
        Me.lmtXYTMoveT.Text = "LimitBox1"
        Me.lmtXYTMoveT.TextIdent = ""
        Me.lmtXYTMoveT.TransparentBackground = True
        Me.lmtXYTMoveT.UnitNo = -1
        Me.lmtXYTMoveT.UppValue = 180.0R
        '
        'lmtXYTMoveY
        '
        Me.lmtXYTMoveY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAYSTYLE_NONE
        Me.lmtXYTMoveY.DataIdent = ""
        Me.lmtXYTMoveY.DataIdentLow = ""
        Me.lmtXYTMoveY.DataIdentUpp = ""
        Me.lmtXYTMoveY.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lmtXYTMoveY.DecimalDigits = 4
        Me.lmtXYTMoveY.Location = New System.Drawing.Point(106, Me.LOCATION_LMTY)
        Me.lmtXYTMoveY.LowValue = -99999.9999R
        Me.lmtXYTMoveY.MaxValue = 99999.9999R
        Me.lmtXYTMoveY.MinValue = -99999.9999R
        Me.lmtXYTMoveY.Name = "lmtXYTMoveY"
        Me.lmtXYTMoveY.RefreshWindow = Nothing
        Me.lmtXYTMoveY.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYTMoveY.StopChangeEvent = True
        Me.lmtXYTMoveY.TabIndex = Me.HEIGHT_XORY
        Me.lmtXYTMoveY.Text = "LimitBox19"
        Me.lmtXYTMoveY.TextIdent = ""
        Me.lmtXYTMoveY.TransparentBackground = True
        Me.lmtXYTMoveY.UnitNo = -1
        Me.lmtXYTMoveY.UppValue = 99999.9999R
        '
        'lmtXYTMoveX
        '
        Me.lmtXYTMoveX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAYSTYLE_NONE
        Me.lmtXYTMoveX.DataIdent = ""
        Me.lmtXYTMoveX.DataIdentLow = ""
        Me.lmtXYTMoveX.DataIdentUpp = ""
        Me.lmtXYTMoveX.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lmtXYTMoveX.DecimalDigits = 4
        Me.lmtXYTMoveX.Location = New System.Drawing.Point(106, Me.LOCATION_LMTX)
        Me.lmtXYTMoveX.LowValue = -99999.9999R
        Me.lmtXYTMoveX.MaxValue = 99999.9999R
        Me.lmtXYTMoveX.MinValue = -99999.9999R
        Me.lmtXYTMoveX.Name = "lmtXYTMoveX"
        Me.lmtXYTMoveX.RefreshWindow = Nothing
        Me.lmtXYTMoveX.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYTMoveX.StopChangeEvent = True
        Me.lmtXYTMoveX.TabIndex = 71
        Me.lmtXYTMoveX.Text = "LimitBox1"
        Me.lmtXYTMoveX.TextIdent = ""
        Me.lmtXYTMoveX.TransparentBackground = True
        Me.lmtXYTMoveX.UnitNo = -1
        Me.lmtXYTMoveX.UppValue = 99999.9999R
        '
        'lblMoveTheta
        '
        Me.lblMoveTheta.DataIdent = "moveTheta"
        Me.lblMoveTheta.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lblMoveTheta.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    End Sub

End Class
