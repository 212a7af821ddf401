Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        '
        'lblMoveTheta
        '
        Me.lblMoveTheta.Location = New System.Drawing.Point(155, 115)
        Me.lblMoveTheta.Name = "lblMoveTheta"
        Me.lblMoveTheta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveTheta.RefreshWindow = Nothing
        Me.lblMoveTheta.Size = New System.Drawing.Size(100, 15)
        Me.lblMoveTheta.StopChangeEvent = True
        Me.lblMoveTheta.TabIndex = 32
        Me.lblMoveTheta.Text = "0.0000"
        Me.lblMoveTheta.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveTheta.TextIdent = "lblAngle"
        Me.lblMoveTheta.TransparentBackground = True
        Me.lblMoveTheta.UnitNo = -1
        '
        'lblMovingY3
        '
        Me.lblMovingY3.DataIdent = "moveY"
        Me.lblMovingY3.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.lblMovingY3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingY3.Location = New System.Drawing.Point(155, LOCATION_Y)
        Me.lblMovingY3.Name = "lblMovingY3"
        Me.lblMovingY3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingY3.RefreshWindow = Nothing
        Me.lblMovingY3.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingY3.StopChangeEvent = True
        Me.lblMovingY3.TabIndex = 31
        Me.lblMovingY3.Text = "0.0000"
        Me.lblMovingY3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingY3.TextIdent = "lblAngle"
        Me.lblMovingY3.TransparentBackground = True
        Me.lblMovingY3.UnitNo = -1
        '
        'lblMovingX3
        '
        Me.lblMovingX3.DataIdent = "moveX"
        Me.lblMovingX3.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.lblMovingX3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingX3.Location = New System.Drawing.Point(155, 28)
        Me.lblMovingX3.Name = "lblMovingX3"
        Me.lblMovingX3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingX3.RefreshWindow = Nothing
        Me.lblMovingX3.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingX3.StopChangeEvent = True
        Me.lblMovingX3.TabIndex = LOCATION_X
        Me.lblMovingX3.Text = "0.0000"
        Me.lblMovingX3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingX3.TextIdent = "lblAngle"
        Me.lblMovingX3.TransparentBackground = True
        Me.lblMovingX3.UnitNo = -1
        '
        'LabelEx25
        '
        Me.LabelEx25.DataIdent = ""
        Me.LabelEx25.DataType = FZ_CustomControl.DATATYPE.CTRL_NO_TYPE
        Me.LabelEx25.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx25.Location = New System.Drawing.Point(13, 115)
        Me.LabelEx25.Name = "LabelEx25"
        Me.LabelEx25.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx25.RefreshWindow = Nothing
        Me.LabelEx25.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx25.StopChangeEvent = True
        Me.LabelEx25.TabIndex = 27
        Me.LabelEx25.Text = "θ軸角度移動量 ："
        Me.LabelEx25.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx25.TextIdent = "MovedAngle"
        Me.LabelEx25.TransparentBackground = True
        Me.LabelEx25.UnitNo = -1
        '
        'LabelEx26
        '
        Me.LabelEx26.DataIdent = ""
        Me.LabelEx26.DataType = FZ_CustomControl.DATATYPE.CTRL_NO_TYPE
        Me.LabelEx26.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx26.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.LabelEx26.Name = "LabelEx26"
        Me.LabelEx26.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx26.RefreshWindow = Nothing
        Me.LabelEx26.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx26.StopChangeEvent = True
        Me.LabelEx26.TabIndex = 26
        Me.LabelEx26.Text = "Y軸移動量 ："
        Me.LabelEx26.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx26.TextIdent = "MovedY"
        Me.LabelEx26.TransparentBackground = True
        Me.LabelEx26.UnitNo = -1
        '
        'LabelEx32
        '
        Me.LabelEx32.DataIdent = ""
        Me.LabelEx32.DataType = FZ_CustomControl.DATATYPE.CTRL_NO_TYPE
        Me.LabelEx32.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx32.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx32.Name = "LabelEx32"
        Me.LabelEx32.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx32.RefreshWindow = Nothing
        Me.LabelEx32.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx32.StopChangeEvent = True
        Me.LabelEx32.TabIndex = 25
        Me.LabelEx32.Text = "X軸移動量 ："
        Me.LabelEx32.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx32.TextIdent = "MovedX"
        Me.LabelEx32.TransparentBackground = True
        Me.LabelEx32.UnitNo = -1
        '
        'grpJudgeUVW
        '
        Me.grpJudgeUVW.Controls.Add(Me.lmtUVWMoveW)
        Me.grpJudgeUVW.Controls.Add(Me.lmtUVWMoveV)
        Me.grpJudgeUVW.Controls.Add(Me.lmtUVWMoveU)
        Me.grpJudgeUVW.Controls.Add(Me.lblMovingW2)
        Me.grpJudgeUVW.Controls.Add(Me.lblMovingV2)
        Me.grpJudgeUVW.Controls.Add(Me.lblMovingU2)
        Me.grpJudgeUVW.Controls.Add(Me.LabelEx41)
        Me.grpJudgeUVW.Controls.Add(Me.LabelEx46)
        Me.grpJudgeUVW.Controls.Add(Me.LabelEx47)
        Me.grpJudgeUVW.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeUVW.FrameWidth = 2
        Me.grpJudgeUVW.Location = New System.Drawing.Point(13, 46)
        Me.grpJudgeUVW.Name = "grpJudgeUVW"
        Me.grpJudgeUVW.Size = New System.Drawing.Size(341, 168)
        Me.grpJudgeUVW.TextIdent = "grpJudgeCondition"
        Me.grpJudgeUVW.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeUVW.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeUVW.TitleText = "判定条件"
        Me.grpJudgeUVW.TransparentBackground = False
        Me.grpJudgeUVW.Visible = False
        '
        'lmtUVWMoveW
        '
        Me.lmtUVWMoveW.ArrayMode = FZ_CustomControl.ARRAYSTYLE.CtrlScalarMode
        Me.lmtUVWMoveW.DataIdent = ""
        Me.lmtUVWMoveW.DataIdentLow = ""
        Me.lmtUVWMoveW.DataIdentUpp = ""
        Me.lmtUVWMoveW.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.lmtUVWMoveW.DecimalDigits = 4
        Me.lmtUVWMoveW.Location = New System.Drawing.Point(106, 132)
        Me.lmtUVWMoveW.LowValue = -99999.9999
        Me.lmtUVWMoveW.MaxValue = 99999.9999
        Me.lmtUVWMoveW.MinValue = -99999.9999
        Me.lmtUVWMoveW.Name = "lmtUVWMoveW"
        Me.lmtUVWMoveW.RefreshWindow = Nothing
        Me.lmtUVWMoveW.Size = New System.Drawing.Size(223, 20)
        Me.lmtUVWMoveW.StopChangeEvent = True
        Me.lmtUVWMoveW.TabIndex = 73
        Me.lmtUVWMoveW.Text = "LimitBox1"
        Me.lmtUVWMoveW.TextIdent = ""
        Me.lmtUVWMoveW.TransparentBackground = True
        Me.lmtUVWMoveW.UnitNo = -1
        Me.lmtUVWMoveW.UppValue = 99999.9999
        '
        'lmtUVWMoveV
        '
        Me.lmtUVWMoveV.ArrayMode = FZ_CustomControl.ARRAYSTYLE.CtrlScalarMode
        Me.lmtUVWMoveV.DataIdent = ""
        Me.lmtUVWMoveV.DataIdentLow = ""
        Me.lmtUVWMoveV.DataIdentUpp = ""
        Me.lmtUVWMoveV.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.lmtUVWMoveV.DecimalDigits = 4
        Me.lmtUVWMoveV.Location = New System.Drawing.Point(106, LOCATION_LMTY)
        Me.lmtUVWMoveV.LowValue = -99999.9999
        Me.lmtUVWMoveV.MaxValue = 99999.9999
        Me.lmtUVWMoveV.MinValue = -99999.9999
        Me.lmtUVWMoveV.Name = "lmtUVWMoveV"
        Me.lmtUVWMoveV.RefreshWindow = Nothing
        Me.lmtUVWMoveV.Size = New System.Drawing.Size(223, 20)
        Me.lmtUVWMoveV.StopChangeEvent = True
        Me.lmtUVWMoveV.TabIndex = HEIGHT_XORY
        Me.lmtUVWMoveV.Text = "LimitBox22"
        Me.lmtUVWMoveV.TextIdent = ""
        Me.lmtUVWMoveV.TransparentBackground = True
        Me.lmtUVWMoveV.UnitNo = -1
        Me.lmtUVWMoveV.UppValue = 99999.9999
        '
        'lmtUVWMoveU
        '
        Me.lmtUVWMoveU.ArrayMode = FZ_CustomControl.ARRAYSTYLE.CtrlScalarMode
        Me.lmtUVWMoveU.DataIdent = ""
        Me.lmtUVWMoveU.DataIdentLow = ""
        Me.lmtUVWMoveU.DataIdentUpp = ""
        Me.lmtUVWMoveU.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.lmtUVWMoveU.DecimalDigits = 4
        Me.lmtUVWMoveU.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.lmtUVWMoveU.LowValue = -99999.9999
        Me.lmtUVWMoveU.MaxValue = 99999.9999
        Me.lmtUVWMoveU.MinValue = -99999.9999
        Me.lmtUVWMoveU.Name = "lmtUVWMoveU"
        Me.lmtUVWMoveU.RefreshWindow = Nothing
        Me.lmtUVWMoveU.Size = New System.Drawing.Size(223, 20)
        Me.lmtUVWMoveU.StopChangeEvent = True
        Me.lmtUVWMoveU.TabIndex = 71
        Me.lmtUVWMoveU.Text = "LimitBox1"
        Me.lmtUVWMoveU.TextIdent = ""
        Me.lmtUVWMoveU.TransparentBackground = True
        Me.lmtUVWMoveU.UnitNo = -1
        Me.lmtUVWMoveU.UppValue = 99999.9999
        '
        'lblMovingW2
        '
        Me.lblMovingW2.DataIdent = "moveW"
        Me.lblMovingW2.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.lblMovingW2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingW2.Location = New System.Drawing.Point(155, 115)
        Me.lblMovingW2.Name = "lblMovingW2"
        Me.lblMovingW2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingW2.RefreshWindow = Nothing
        Me.lblMovingW2.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingW2.StopChangeEvent = True
        Me.lblMovingW2.TabIndex = 32
        Me.lblMovingW2.Text = "0.0000"
        Me.lblMovingW2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingW2.TextIdent = "lblAngle"
        Me.lblMovingW2.TransparentBackground = True
        Me.lblMovingW2.UnitNo = -1
        '
        'lblMovingV2
        '
        Me.lblMovingV2.DataIdent = "moveV"
        Me.lblMovingV2.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.lblMovingV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingV2.Location = New System.Drawing.Point(155, LOCATION_Y)
        Me.lblMovingV2.Name = "lblMovingV2"
        Me.lblMovingV2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingV2.RefreshWindow = Nothing
        Me.lblMovingV2.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingV2.StopChangeEvent = True
        Me.lblMovingV2.TabIndex = 31
        Me.lblMovingV2.Text = "0.0000"
        Me.lblMovingV2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingV2.TextIdent = "lblAngle"
        Me.lblMovingV2.TransparentBackground = True
        Me.lblMovingV2.UnitNo = -1
        '
        'lblMovingU2
        '
        Me.lblMovingU2.DataIdent = "moveU"
        Me.lblMovingU2.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.lblMovingU2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingU2.Location = New System.Drawing.Point(155, 28)
        Me.lblMovingU2.Name = "lblMovingU2"
        Me.lblMovingU2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingU2.RefreshWindow = Nothing
        Me.lblMovingU2.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingU2.StopChangeEvent = True
        Me.lblMovingU2.TabIndex = LOCATION_X
        Me.lblMovingU2.Text = "0.0000"
        Me.lblMovingU2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingU2.TextIdent = "lblAngle"
        Me.lblMovingU2.TransparentBackground = True
        Me.lblMovingU2.UnitNo = -1
        '
        'LabelEx41
        '
        Me.LabelEx41.DataIdent = ""
        Me.LabelEx41.DataType = FZ_CustomControl.DATATYPE.CTRL_NO_TYPE
        Me.LabelEx41.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx41.Location = New System.Drawing.Point(13, 115)
        Me.LabelEx41.Name = "LabelEx41"
        Me.LabelEx41.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx41.RefreshWindow = Nothing
        Me.LabelEx41.Size = New System.Drawing.Size(125, 20)
        Me.LabelEx41.StopChangeEvent = True
        Me.LabelEx41.TabIndex = 27
        Me.LabelEx41.Text = "W軸移動量 ："
        Me.LabelEx41.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx41.TextIdent = "MovedW"
        Me.LabelEx41.TransparentBackground = True
        Me.LabelEx41.UnitNo = -1
        '
        'LabelEx46
        '
        Me.LabelEx46.DataIdent = ""
        Me.LabelEx46.DataType = FZ_CustomControl.DATATYPE.CTRL_NO_TYPE
        Me.LabelEx46.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx46.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.LabelEx46.Name = "LabelEx46"
        Me.LabelEx46.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx46.RefreshWindow = Nothing
        Me.LabelEx46.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx46.StopChangeEvent = True
        Me.LabelEx46.TabIndex = 26
        Me.LabelEx46.Text = "V軸移動量 ："
        Me.LabelEx46.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx46.TextIdent = "MovedV"
        Me.LabelEx46.TransparentBackground = True
        Me.LabelEx46.UnitNo = -1
        '
        'LabelEx47
        '
        Me.LabelEx47.DataIdent = ""
        Me.LabelEx47.DataType = FZ_CustomControl.DATATYPE.CTRL_NO_TYPE
        Me.LabelEx47.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx47.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx47.Name = "LabelEx47"
        Me.LabelEx47.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx47.RefreshWindow = Nothing
        Me.LabelEx47.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx47.StopChangeEvent = True
        Me.LabelEx47.TabIndex = 25
        Me.LabelEx47.Text = "U軸移動量 ："
        Me.LabelEx47.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx47.TextIdent = "MovedU"
        Me.LabelEx47.TransparentBackground = True
        Me.LabelEx47.UnitNo = -1
        '
        'grpJudgeUVWR
        '
        Me.grpJudgeUVWR.Controls.Add(Me.lmtUVWRMoveR)
        Me.grpJudgeUVWR.Controls.Add(Me.lmtUVWRMoveW)
        Me.grpJudgeUVWR.Controls.Add(Me.lmtUVWRMoveV)
        Me.grpJudgeUVWR.Controls.Add(Me.lmtUVWRMoveU)
        Me.grpJudgeUVWR.Controls.Add(Me.lblMovingR)
        Me.grpJudgeUVWR.Controls.Add(Me.lblMovingW1)
        Me.grpJudgeUVWR.Controls.Add(Me.lblMovingV1)
        Me.grpJudgeUVWR.Controls.Add(Me.lblMovingU1)
        Me.grpJudgeUVWR.Controls.Add(Me.LabelEx56)
        Me.grpJudgeUVWR.Controls.Add(Me.LabelEx57)
        Me.grpJudgeUVWR.Controls.Add(Me.LabelEx58)
        Me.grpJudgeUVWR.Controls.Add(Me.LabelEx59)
        Me.grpJudgeUVWR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeUVWR.FrameWidth = 2
        Me.grpJudgeUVWR.Location = New System.Drawing.Point(13, 46)
        Me.grpJudgeUVWR.Name = "grpJudgeUVWR"
        Me.grpJudgeUVWR.Size = New System.Drawing.Size(341, 212)
        Me.grpJudgeUVWR.TextIdent = "grpJudgeCondition"
        Me.grpJudgeUVWR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeUVWR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeUVWR.TitleText = "判定条件"
        Me.grpJudgeUVWR.TransparentBackground = False
        Me.grpJudgeUVWR.Visible = False
        '
        'lmtUVWRMoveR
        '
        Me.lmtUVWRMoveR.ArrayMode = FZ_CustomControl.ARRAYSTYLE.CtrlScalarMode
        Me.lmtUVWRMoveR.DataIdent = ""
        Me.lmtUVWRMoveR.DataIdentLow = ""
        Me.lmtUVWRMoveR.DataIdentUpp = ""
        Me.lmtUVWRMoveR.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.lmtUVWRMoveR.DecimalDigits = 4
        Me.lmtUVWRMoveR.Location = New System.Drawing.Point(106, 176)
        Me.lmtUVWRMoveR.LowValue = -99999.9999
        Me.lmtUVWRMoveR.MaxValue = 99999.9999
        Me.lmtUVWRMoveR.MinValue = -99999.9999
        Me.lmtUVWRMoveR.Name = "lmtUVWRMoveR"
        Me.lmtUVWRMoveR.RefreshWindow = Nothing
        Me.lmtUVWRMoveR.Size = New System.Drawing.Size(223, 20)
        Me.lmtUVWRMoveR.StopChangeEvent = True
        Me.lmtUVWRMoveR.TabIndex = 74
        Me.lmtUVWRMoveR.Text = "LimitBox1"
        Me.lmtUVWRMoveR.TextIdent = ""
        Me.lmtUVWRMoveR.TransparentBackground = True
        Me.lmtUVWRMoveR.UnitNo = -1
        Me.lmtUVWRMoveR.UppValue = 99999.9999
        '
        'lmtUVWRMoveW
        '
        Me.lmtUVWRMoveW.ArrayMode = FZ_CustomControl.ARRAYSTYLE.CtrlScalarMode
        Me.lmtUVWRMoveW.DataIdent = ""
        Me.lmtUVWRMoveW.DataIdentLow = ""
        Me.lmtUVWRMoveW.DataIdentUpp = ""
        Me.lmtUVWRMoveW.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.lmtUVWRMoveW.DecimalDigits = 4
        Me.lmtUVWRMoveW.Location = New System.Drawing.Point(106, 132)
        Me.lmtUVWRMoveW.LowValue = -99999.9999
        Me.lmtUVWRMoveW.MaxValue = 99999.9999
        Me.lmtUVWRMoveW.MinValue = -99999.9999
        Me.lmtUVWRMoveW.Name = "lmtUVWRMoveW"
        Me.lmtUVWRMoveW.RefreshWindow = Nothing
        Me.lmtUVWRMoveW.Size = New System.Drawing.Size(223, 20)
        Me.lmtUVWRMoveW.StopChangeEvent = True
        Me.lmtUVWRMoveW.TabIndex = 73
        Me.lmtUVWRMoveW.Text = "LimitBox1"
        Me.lmtUVWRMoveW.TextIdent = ""
        Me.lmtUVWRMoveW.TransparentBackground = True
        Me.lmtUVWRMoveW.UnitNo = -1
        Me.lmtUVWRMoveW.UppValue = 99999.9999
        '
        'lmtUVWRMoveV
        '
        Me.lmtUVWRMoveV.ArrayMode = FZ_CustomControl.ARRAYSTYLE.CtrlScalarMode
        Me.lmtUVWRMoveV.DataIdent = ""
        Me.lmtUVWRMoveV.DataIdentLow = ""
        Me.lmtUVWRMoveV.DataIdentUpp = ""
        Me.lmtUVWRMoveV.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.lmtUVWRMoveV.DecimalDigits = 4
        Me.lmtUVWRMoveV.Location = New System.Drawing.Point(106, LOCATION_LMTY)
        Me.lmtUVWRMoveV.LowValue = -99999.9999
        Me.lmtUVWRMoveV.MaxValue = 99999.9999
        Me.lmtUVWRMoveV.MinValue = -99999.9999
        Me.lmtUVWRMoveV.Name = "lmtUVWRMoveV"
        Me.lmtUVWRMoveV.RefreshWindow = Nothing
        Me.lmtUVWRMoveV.Size = New System.Drawing.Size(223, 20)
        Me.lmtUVWRMoveV.StopChangeEvent = True
        Me.lmtUVWRMoveV.TabIndex = HEIGHT_XORY
        Me.lmtUVWRMoveV.Text = "LimitBox28"
        Me.lmtUVWRMoveV.TextIdent = ""
        Me.lmtUVWRMoveV.TransparentBackground = True
        Me.lmtUVWRMoveV.UnitNo = -1
        Me.lmtUVWRMoveV.UppValue = 99999.9999
        '
        'lmtUVWRMoveU
        '
        Me.lmtUVWRMoveU.ArrayMode = FZ_CustomControl.ARRAYSTYLE.CtrlScalarMode
        Me.lmtUVWRMoveU.DataIdent = ""
        Me.lmtUVWRMoveU.DataIdentLow = ""
        Me.lmtUVWRMoveU.DataIdentUpp = ""
        Me.lmtUVWRMoveU.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.lmtUVWRMoveU.DecimalDigits = 4
        Me.lmtUVWRMoveU.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.lmtUVWRMoveU.LowValue = -99999.9999
        Me.lmtUVWRMoveU.MaxValue = 99999.9999
        Me.lmtUVWRMoveU.MinValue = -99999.9999
        Me.lmtUVWRMoveU.Name = "lmtUVWRMoveU"
        Me.lmtUVWRMoveU.RefreshWindow = Nothing
        Me.lmtUVWRMoveU.Size = New System.Drawing.Size(223, 20)
        Me.lmtUVWRMoveU.StopChangeEvent = True
        Me.lmtUVWRMoveU.TabIndex = 71
        Me.lmtUVWRMoveU.Text = "LimitBox1"
        Me.lmtUVWRMoveU.TextIdent = ""
        Me.lmtUVWRMoveU.TransparentBackground = True
        Me.lmtUVWRMoveU.UnitNo = -1
        Me.lmtUVWRMoveU.UppValue = 99999.9999
        '
        'lblMovingR
        '
        Me.lblMovingR.DataIdent = "moveR"
        Me.lblMovingR.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.lblMovingR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingR.Location = New System.Drawing.Point(155, 159)
        Me.lblMovingR.Name = "lblMovingR"
        Me.lblMovingR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingR.RefreshWindow = Nothing
        Me.lblMovingR.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingR.StopChangeEvent = True
        Me.lblMovingR.TabIndex = 33
        Me.lblMovingR.Text = "0.0000"
        Me.lblMovingR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingR.TextIdent = "lblAngle"
        Me.lblMovingR.TransparentBackground = True
        Me.lblMovingR.UnitNo = -1
        '
        'lblMovingW1
        '
        Me.lblMovingW1.DataIdent = "moveW"
        Me.lblMovingW1.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.lblMovingW1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingW1.Location = New System.Drawing.Point(155, 115)
        Me.lblMovingW1.Name = "lblMovingW1"
        Me.lblMovingW1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingW1.RefreshWindow = Nothing
        Me.lblMovingW1.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingW1.StopChangeEvent = True
        Me.lblMovingW1.TabIndex = 32
        Me.lblMovingW1.Text = "0.0000"
        Me.lblMovingW1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingW1.TextIdent = "lblAngle"
        Me.lblMovingW1.TransparentBackground = True
        Me.lblMovingW1.UnitNo = -1
        '
        'lblMovingV1
        '
        Me.lblMovingV1.DataIdent = "moveV"
        Me.lblMovingV1.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.lblMovingV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingV1.Location = New System.Drawing.Point(155, LOCATION_Y)
        Me.lblMovingV1.Name = "lblMovingV1"
        Me.lblMovingV1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingV1.RefreshWindow = Nothing
        Me.lblMovingV1.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingV1.StopChangeEvent = True
        Me.lblMovingV1.TabIndex = 31
        Me.lblMovingV1.Text = "0.0000"
        Me.lblMovingV1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingV1.TextIdent = "lblAngle"
        Me.lblMovingV1.TransparentBackground = True
        Me.lblMovingV1.UnitNo = -1
        '
        'lblMovingU1
        '
        Me.lblMovingU1.DataIdent = "moveU"
        Me.lblMovingU1.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.lblMovingU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingU1.Location = New System.Drawing.Point(155, 28)
        Me.lblMovingU1.Name = "lblMovingU1"
        Me.lblMovingU1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingU1.RefreshWindow = Nothing
        Me.lblMovingU1.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingU1.StopChangeEvent = True
        Me.lblMovingU1.TabIndex = LOCATION_X
        Me.lblMovingU1.Text = "0.0000"
        Me.lblMovingU1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingU1.TextIdent = "lblAngle"
        Me.lblMovingU1.TransparentBackground = True
        Me.lblMovingU1.UnitNo = -1
        '
        'LabelEx56
        '
        Me.LabelEx56.DataIdent = ""
        Me.LabelEx56.DataType = FZ_CustomControl.DATATYPE.CTRL_NO_TYPE
        Me.LabelEx56.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx56.Location = New System.Drawing.Point(13, 159)
        Me.LabelEx56.Name = "LabelEx56"
        Me.LabelEx56.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx56.RefreshWindow = Nothing
        Me.LabelEx56.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx56.StopChangeEvent = True
        Me.LabelEx56.TabIndex = 29
        Me.LabelEx56.Text = "R軸移動量 ："
        Me.LabelEx56.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx56.TextIdent = "MovedR"
        Me.LabelEx56.TransparentBackground = True
        Me.LabelEx56.UnitNo = -1
        '
        'LabelEx57
        '
        Me.LabelEx57.DataIdent = ""
        Me.LabelEx57.DataType = FZ_CustomControl.DATATYPE.CTRL_NO_TYPE
        Me.LabelEx57.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx57.Location = New System.Drawing.Point(13, 115)
        Me.LabelEx57.Name = "LabelEx57"
        Me.LabelEx57.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx57.RefreshWindow = Nothing
        Me.LabelEx57.Size = New System.Drawing.Size(125, 20)
        Me.LabelEx57.StopChangeEvent = True
        Me.LabelEx57.TabIndex = 27
        Me.LabelEx57.Text = "W軸移動量 ："
        Me.LabelEx57.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx57.TextIdent = "MovedW"
        Me.LabelEx57.TransparentBackground = True
        Me.LabelEx57.UnitNo = -1
        '
        'LabelEx58
        '
        Me.LabelEx58.DataIdent = ""
        Me.LabelEx58.DataType = FZ_CustomControl.DATATYPE.CTRL_NO_TYPE
        Me.LabelEx58.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx58.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.LabelEx58.Name = "LabelEx58"
        Me.LabelEx58.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx58.RefreshWindow = Nothing
        Me.LabelEx58.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx58.StopChangeEvent = True
        Me.LabelEx58.TabIndex = 26
        Me.LabelEx58.Text = "V軸移動量 ："
        Me.LabelEx58.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx58.TextIdent = "MovedV"
        Me.LabelEx58.TransparentBackground = True
        Me.LabelEx58.UnitNo = -1
        '
        'LabelEx59
        '
        Me.LabelEx59.DataIdent = ""
        Me.LabelEx59.DataType = FZ_CustomControl.DATATYPE.CTRL_NO_TYPE
        Me.LabelEx59.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx59.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx59.Name = "LabelEx59"
        Me.LabelEx59.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx59.RefreshWindow = Nothing
        Me.LabelEx59.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx59.StopChangeEvent = True
        Me.LabelEx59.TabIndex = 25
        Me.LabelEx59.Text = "U軸移動量 ："
        Me.LabelEx59.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx59.TextIdent = "MovedU"
        Me.LabelEx59.TransparentBackground = True
        Me.LabelEx59.UnitNo = -1
        '
        'btnMeasure
        '
        Me.btnMeasure.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasure.ButtonStyle = FZ_CustomControl.ButtonStyle.StandardButton
        Me.btnMeasure.DataIdent = ""
        Me.btnMeasure.DataType = FZ_CustomControl.DATATYPE.CTRL_NO_TYPE
        Me.btnMeasure.DropDownMenu = Nothing
        Me.btnMeasure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnMeasure.Icon = Nothing
        Me.btnMeasure.IconDisabled = Nothing
        Me.btnMeasure.ImageDisabled = Nothing
        Me.btnMeasure.ImageEnabledOFF = Nothing
        Me.btnMeasure.ImageEnabledON = Nothing
        Me.btnMeasure.Location = New System.Drawing.Point(286, 15)
        Me.btnMeasure.Name = "btnMeasure"
        Me.btnMeasure.RefreshWindow = Nothing
        Me.btnMeasure.Size = New System.Drawing.Size(68, 25)
        Me.btnMeasure.StopChangeEvent = True
        Me.btnMeasure.TabIndex = 32
        Me.btnMeasure.Text = "計測"
        Me.btnMeasure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasure.TextIdent = "Measure"
        Me.btnMeasure.TransparentBackground = False
        Me.btnMeasure.UnitNo = -1
        '
        'LabelEx60
        '
        Me.LabelEx60.DataIdent = ""
        Me.LabelEx60.DataType = FZ_CustomControl.DATATYPE.CTRL_NO_TYPE
        Me.LabelEx60.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx60.Location = New System.Drawing.Point(26, 20)
        Me.LabelEx60.Name = "LabelEx60"
        Me.LabelEx60.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx60.RefreshWindow = Nothing
        Me.LabelEx60.Size = New System.Drawing.Size(258, 20)
        Me.LabelEx60.StopChangeEvent = True
        Me.LabelEx60.TabIndex = 31
        Me.LabelEx60.Text = "この処理項目をテスト計測する"
        Me.LabelEx60.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx60.TextIdent = "CalcInfo"
        Me.LabelEx60.TransparentBackground = True
        Me.LabelEx60.UnitNo = -1
        '
        'tabMenu3
        '
        Me.tabMenu3.Controls.Add(Me.grpOutPara)
        Me.tabMenu3.Controls.Add(Me.grpTotalJudge)
        Me.tabMenu3.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu3.Name = "tabMenu3"
        Me.tabMenu3.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu3.Text = "出力パラメータ"
        '
        'grpOutPara
        '
        Me.grpOutPara.Controls.Add(Me.rdbAbs)
        Me.grpOutPara.Controls.Add(Me.rdbOpp)
        Me.grpOutPara.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOutPara.FrameWidth = 2
        Me.grpOutPara.Location = New System.Drawing.Point(13, 95)
        Me.grpOutPara.Name = "grpOutPara"
        Me.grpOutPara.Size = New System.Drawing.Size(341, 74)
        Me.grpOutPara.TextIdent = "OutputType"
        Me.grpOutPara.TitleColor = System.Drawing.Color.Black
        Me.grpOutPara.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpOutPara.TitleText = "出力方式"
        Me.grpOutPara.TransparentBackground = False
        '
        'rdbAbs
        '
        Me.rdbAbs.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdbAbs.Checked = True
        Me.rdbAbs.DataIdent = "outputType"
        Me.rdbAbs.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.rdbAbs.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdbAbs.Location = New System.Drawing.Point(199, 34)
        Me.rdbAbs.Name = "rdbAbs"
        Me.rdbAbs.RefreshWindow = Nothing
        Me.rdbAbs.Size = New System.Drawing.Size(120, 20)
        Me.rdbAbs.TabIndex = 6
        Me.rdbAbs.TabStop = False
        Me.rdbAbs.Text = "絶対移動"
        Me.rdbAbs.TextIdent = "Absolute"
        Me.rdbAbs.TransparentBackground = True
        Me.rdbAbs.UnitNo = -1
        Me.rdbAbs.Value = 1
        '
        'rdbOpp
        '
        Me.rdbOpp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdbOpp.Checked = True
        Me.rdbOpp.DataIdent = "outputType"
        Me.rdbOpp.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.rdbOpp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdbOpp.Location = New System.Drawing.Point(15, 34)
        Me.rdbOpp.Name = "rdbOpp"
        Me.rdbOpp.RefreshWindow = Nothing
        Me.rdbOpp.Size = New System.Drawing.Size(160, 20)
        Me.rdbOpp.TabIndex = 5
        Me.rdbOpp.TabStop = False
        Me.rdbOpp.Text = "相対移動"
        Me.rdbOpp.TextIdent = "Opposite"
        Me.rdbOpp.TransparentBackground = True
        Me.rdbOpp.UnitNo = -1
        Me.rdbOpp.Value = 0
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Controls.Add(Me.RadioButtonEx3)
        Me.grpTotalJudge.Controls.Add(Me.RadioButtonEx4)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 15)
        Me.grpTotalJudge.Name = "grpTotalJudge"
        Me.grpTotalJudge.Size = New System.Drawing.Size(341, 74)
        Me.grpTotalJudge.TextIdent = "Reflect"
        Me.grpTotalJudge.TitleColor = System.Drawing.Color.Black
        Me.grpTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpTotalJudge.TitleText = "総合判定反映"
        Me.grpTotalJudge.TransparentBackground = False
        '
        'RadioButtonEx3
        '
        Me.RadioButtonEx3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButtonEx3.Checked = True
        Me.RadioButtonEx3.DataIdent = "overallJudge"
        Me.RadioButtonEx3.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.RadioButtonEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonEx3.Location = New System.Drawing.Point(199, 34)
        Me.RadioButtonEx3.Name = "RadioButtonEx3"
        Me.RadioButtonEx3.RefreshWindow = Nothing
        Me.RadioButtonEx3.Size = New System.Drawing.Size(LOCATION_Y, 20)
        Me.RadioButtonEx3.TabIndex = 6
        Me.RadioButtonEx3.TabStop = False
        Me.RadioButtonEx3.Text = "しない"
        Me.RadioButtonEx3.TextIdent = "DoNot"
        Me.RadioButtonEx3.TransparentBackground = True
        Me.RadioButtonEx3.UnitNo = -1
        Me.RadioButtonEx3.Value = 1
        '
        'RadioButtonEx4
        '
        Me.RadioButtonEx4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButtonEx4.Checked = True
        Me.RadioButtonEx4.DataIdent = "overallJudge"
        Me.RadioButtonEx4.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.RadioButtonEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonEx4.Location = New System.Drawing.Point(15, 34)
        Me.RadioButtonEx4.Name = "RadioButtonEx4"
        Me.RadioButtonEx4.RefreshWindow = Nothing
        Me.RadioButtonEx4.Size = New System.Drawing.Size(52, 20)
        Me.RadioButtonEx4.TabIndex = 5
        Me.RadioButtonEx4.TabStop = False
        Me.RadioButtonEx4.Text = "する"
        Me.RadioButtonEx4.TextIdent = "Do"
        Me.RadioButtonEx4.TransparentBackground = True
        Me.RadioButtonEx4.UnitNo = -1
        Me.RadioButtonEx4.Value = 0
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
        'rdoUndo
        '
        Me.rdoUndo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoUndo.Checked = True
        Me.rdoUndo.DataIdent = "overallJudge"
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(LOCATION_Y, 18)
        Me.rdoUndo.TabIndex = 6
        Me.rdoUndo.TabStop = False
        Me.rdoUndo.Text = "しない"
        Me.rdoUndo.TextIdent = "DoNot"
        Me.rdoUndo.TransparentBackground = True
        Me.rdoUndo.UnitNo = -1
        Me.rdoUndo.Value = 1
        '
        'rdoDo
        '
        Me.rdoDo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(52, 18)
        Me.rdoDo.TabIndex = 5
        Me.rdoDo.TabStop = False
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = "Do"
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.Value = 0
        '
        'LimitBox4
        '
        Me.LimitBox4.ArrayMode = FZ_CustomControl.ARRAYSTYLE.CtrlScalarMode
        Me.LimitBox4.DataIdent = ""
        Me.LimitBox4.DataIdentLow = "lowerMoveTheta"
        Me.LimitBox4.DataIdentUpp = "upperMoveTheta"
        Me.LimitBox4.DataType = FZ_CustomControl.DATATYPE.CTRL_REAL_TYPE
        Me.LimitBox4.DecimalDigits = 4
    End Sub

End Class
