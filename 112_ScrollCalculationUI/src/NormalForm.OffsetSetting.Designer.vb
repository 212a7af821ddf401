Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'lblWXValue2
        '
        Me.lblWXValue2.StopChangeEvent = True
        Me.lblWXValue2.TabIndex = 46
        Me.lblWXValue2.Text = "0.000000"
        Me.lblWXValue2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblWXValue2.TextIdent = ""
        Me.lblWXValue2.TransparentBackground = True
        Me.lblWXValue2.UnitNo = -1
        '
        'lblCenterXValue2
        '
        Me.lblCenterXValue2.DataIdent = ""
        Me.lblCenterXValue2.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCenterXValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterXValue2.Location = New System.Drawing.Point(151, 125)
        Me.lblCenterXValue2.Name = "lblCenterXValue2"
        Me.lblCenterXValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterXValue2.RefreshWindow = Nothing
        Me.lblCenterXValue2.Size = New System.Drawing.Size(84, 19)
        Me.lblCenterXValue2.StopChangeEvent = True
        Me.lblCenterXValue2.TabIndex = 61
        Me.lblCenterXValue2.Text = "0.000000"
        Me.lblCenterXValue2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCenterXValue2.TextIdent = ""
        Me.lblCenterXValue2.TransparentBackground = True
        Me.lblCenterXValue2.UnitNo = -1
        '
        'lblRXValue2
        '
        Me.lblRXValue2.DataIdent = ""
        Me.lblRXValue2.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblRXValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRXValue2.Location = New System.Drawing.Point(110, 100)
        Me.lblRXValue2.Name = "lblRXValue2"
        Me.lblRXValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRXValue2.RefreshWindow = Nothing
        Me.lblRXValue2.Size = New System.Drawing.Size(125, 19)
        Me.lblRXValue2.StopChangeEvent = True
        Me.lblRXValue2.TabIndex = 59
        Me.lblRXValue2.Text = "0.000000"
        Me.lblRXValue2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblRXValue2.TextIdent = ""
        Me.lblRXValue2.TransparentBackground = True
        Me.lblRXValue2.UnitNo = -1
        '
        'tabMenu2
        '
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingXorY)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingXT)
        Me.tabMenu2.Controls.Add(Me.grpMeasOffsetSetting)
        Me.tabMenu2.Controls.Add(Me.grpStdOffsetSetting)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingXY)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingXYT)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingUVW)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingUVWR)
        Me.tabMenu2.Controls.Add(Me.grpMeasOffsetSettingXY)
        Me.tabMenu2.Controls.Add(Me.grpStdOffsetSettingXY)
        Me.tabMenu2.Controls.Add(Me.grpStdSettingXY)
        Me.tabMenu2.Controls.Add(Me.grpMeasSettingXY)
        Me.tabMenu2.Controls.Add(Me.grpStdSetting)
        Me.tabMenu2.Controls.Add(Me.grpMeasSetting)
        Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu2.Text = "演算パラメータ"
        '
        'grpCurrentSettingXorY
        '
        Me.grpCurrentSettingXorY.Controls.Add(Me.lblCurrentAxisY9)
        Me.grpCurrentSettingXorY.Controls.Add(Me.lblCurrentAxisX9)
        Me.grpCurrentSettingXorY.Controls.Add(Me.calCurrentAxisY9)
        Me.grpCurrentSettingXorY.Controls.Add(Me.calCurrentAxisX9)
        Me.grpCurrentSettingXorY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCurrentSettingXorY.FrameWidth = 2
        Me.grpCurrentSettingXorY.Location = New System.Drawing.Point(13, 339)
        Me.grpCurrentSettingXorY.Name = "grpCurrentSettingXorY"
        Me.grpCurrentSettingXorY.Size = New System.Drawing.Size(341, 68)
        Me.grpCurrentSettingXorY.TextIdent = "grpCurrentSetting"
        Me.grpCurrentSettingXorY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCurrentSettingXorY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCurrentSettingXorY.TitleText = "現在の軸位置"
        Me.grpCurrentSettingXorY.TransparentBackground = False
        Me.grpCurrentSettingXorY.Visible = False
        '
        'lblCurrentAxisY9
        '
        Me.lblCurrentAxisY9.DataIdent = ""
        Me.lblCurrentAxisY9.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCurrentAxisY9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentAxisY9.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.lblCurrentAxisY9.Name = "lblCurrentAxisY9"
        Me.lblCurrentAxisY9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCurrentAxisY9.RefreshWindow = Nothing
        Me.lblCurrentAxisY9.Size = New System.Drawing.Size(100, 20)
        Me.lblCurrentAxisY9.StopChangeEvent = True
        Me.lblCurrentAxisY9.TabIndex = 26
        Me.lblCurrentAxisY9.Text = "Y軸 :"
        Me.lblCurrentAxisY9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCurrentAxisY9.TextIdent = "lblAxisY"
        Me.lblCurrentAxisY9.TransparentBackground = True
        Me.lblCurrentAxisY9.UnitNo = -1
        '
        'lblCurrentAxisX9
        '
        Me.lblCurrentAxisX9.DataIdent = ""
        Me.lblCurrentAxisX9.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCurrentAxisX9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentAxisX9.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.lblCurrentAxisX9.Name = "lblCurrentAxisX9"
        Me.lblCurrentAxisX9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCurrentAxisX9.RefreshWindow = Nothing
        Me.lblCurrentAxisX9.Size = New System.Drawing.Size(100, 20)
        Me.lblCurrentAxisX9.StopChangeEvent = True
        Me.lblCurrentAxisX9.TabIndex = 25
        Me.lblCurrentAxisX9.Text = "X軸 :"
        Me.lblCurrentAxisX9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCurrentAxisX9.TextIdent = "lblAxisX"
        Me.lblCurrentAxisX9.TransparentBackground = True
        Me.lblCurrentAxisX9.UnitNo = -1
        '
        'calCurrentAxisY9
        '
        Me.calCurrentAxisY9.CalculateStr = ""
        Me.calCurrentAxisY9.DataIdent = "currentPosY"
        Me.calCurrentAxisY9.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.calCurrentAxisY9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisY9.Location = New System.Drawing.Point(155, 25)
        Me.calCurrentAxisY9.MaxLength = 256
        Me.calCurrentAxisY9.Name = "calCurrentAxisY9"
        Me.calCurrentAxisY9.RefreshWindow = Nothing
        Me.calCurrentAxisY9.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisY9.StopChangeEvent = True
        Me.calCurrentAxisY9.TabIndex = 23
        Me.calCurrentAxisY9.TextIdent = ""
        Me.calCurrentAxisY9.TransparentBackground = False
        Me.calCurrentAxisY9.UnitNo = -1
        '
        'calCurrentAxisX9
        '
        Me.calCurrentAxisX9.CalculateStr = ""
        Me.calCurrentAxisX9.DataIdent = "currentPosX"
        Me.calCurrentAxisX9.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.calCurrentAxisX9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisX9.Location = New System.Drawing.Point(155, 25)
        Me.calCurrentAxisX9.MaxLength = 256
        Me.calCurrentAxisX9.Name = "calCurrentAxisX9"
        Me.calCurrentAxisX9.RefreshWindow = Nothing
        Me.calCurrentAxisX9.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisX9.StopChangeEvent = True
        Me.calCurrentAxisX9.TabIndex = 22
        Me.calCurrentAxisX9.TextIdent = ""
        Me.calCurrentAxisX9.TransparentBackground = False
        Me.calCurrentAxisX9.UnitNo = -1
        '
        'grpCurrentSettingXT
        '
        Me.grpCurrentSettingXT.Controls.Add(Me.lblcalCurrentAxisThetaXT8)
        Me.grpCurrentSettingXT.Controls.Add(Me.lblCurrentAxisY8)
        Me.grpCurrentSettingXT.Controls.Add(Me.lblCurrentAxisX8)
        Me.grpCurrentSettingXT.Controls.Add(Me.calCurrentAxisTheta8)
        Me.grpCurrentSettingXT.Controls.Add(Me.calCurrentAxisY8)
        Me.grpCurrentSettingXT.Controls.Add(Me.calCurrentAxisX8)
        Me.grpCurrentSettingXT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCurrentSettingXT.FrameWidth = 2
        Me.grpCurrentSettingXT.Location = New System.Drawing.Point(13, 339)
        Me.grpCurrentSettingXT.Name = "grpCurrentSettingXT"
        Me.grpCurrentSettingXT.Size = New System.Drawing.Size(341, 93)
        Me.grpCurrentSettingXT.TextIdent = "grpCurrentSetting"
        Me.grpCurrentSettingXT.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCurrentSettingXT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCurrentSettingXT.TitleText = "現在の軸位置"
        Me.grpCurrentSettingXT.TransparentBackground = False
        Me.grpCurrentSettingXT.Visible = False
        '
        'lblcalCurrentAxisThetaXT8
        '
        Me.lblcalCurrentAxisThetaXT8.DataIdent = ""
        Me.lblcalCurrentAxisThetaXT8.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblcalCurrentAxisThetaXT8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblcalCurrentAxisThetaXT8.Location = New System.Drawing.Point(13, 60)
        Me.lblcalCurrentAxisThetaXT8.Name = "lblcalCurrentAxisThetaXT8"
        Me.lblcalCurrentAxisThetaXT8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblcalCurrentAxisThetaXT8.RefreshWindow = Nothing
        Me.lblcalCurrentAxisThetaXT8.Size = New System.Drawing.Size(100, 20)
        Me.lblcalCurrentAxisThetaXT8.StopChangeEvent = True
        Me.lblcalCurrentAxisThetaXT8.TabIndex = 27
        Me.lblcalCurrentAxisThetaXT8.Text = "θ軸 :"
        Me.lblcalCurrentAxisThetaXT8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblcalCurrentAxisThetaXT8.TextIdent = "lblAxisT"
        Me.lblcalCurrentAxisThetaXT8.TransparentBackground = True
        Me.lblcalCurrentAxisThetaXT8.UnitNo = -1
        '
        'lblCurrentAxisY8
        '
        Me.lblCurrentAxisY8.DataIdent = ""
        Me.lblCurrentAxisY8.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCurrentAxisY8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentAxisY8.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.lblCurrentAxisY8.Name = "lblCurrentAxisY8"
        Me.lblCurrentAxisY8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCurrentAxisY8.RefreshWindow = Nothing
        Me.lblCurrentAxisY8.Size = New System.Drawing.Size(100, 20)
        Me.lblCurrentAxisY8.StopChangeEvent = True
        Me.lblCurrentAxisY8.TabIndex = 26
        Me.lblCurrentAxisY8.Text = "Y軸 :"
        Me.lblCurrentAxisY8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCurrentAxisY8.TextIdent = "lblAxisY"
        Me.lblCurrentAxisY8.TransparentBackground = True
        Me.lblCurrentAxisY8.UnitNo = -1
        '
        'lblCurrentAxisX8
        '
        Me.lblCurrentAxisX8.DataIdent = ""
        Me.lblCurrentAxisX8.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCurrentAxisX8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentAxisX8.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.lblCurrentAxisX8.Name = "lblCurrentAxisX8"
        Me.lblCurrentAxisX8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCurrentAxisX8.RefreshWindow = Nothing
        Me.lblCurrentAxisX8.Size = New System.Drawing.Size(100, 20)
        Me.lblCurrentAxisX8.StopChangeEvent = True
        Me.lblCurrentAxisX8.TabIndex = 25
        Me.lblCurrentAxisX8.Text = "X軸 :"
        Me.lblCurrentAxisX8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCurrentAxisX8.TextIdent = "lblAxisX"
        Me.lblCurrentAxisX8.TransparentBackground = True
        Me.lblCurrentAxisX8.UnitNo = -1
        '
        'calCurrentAxisTheta8
        '
        Me.calCurrentAxisTheta8.CalculateStr = ""
        Me.calCurrentAxisTheta8.DataIdent = "currentPosTheta"
        Me.calCurrentAxisTheta8.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.calCurrentAxisTheta8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisTheta8.Location = New System.Drawing.Point(155, 55)
        Me.calCurrentAxisTheta8.MaxLength = 256
        Me.calCurrentAxisTheta8.Name = "calCurrentAxisTheta8"
        Me.calCurrentAxisTheta8.RefreshWindow = Nothing
        Me.calCurrentAxisTheta8.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisTheta8.StopChangeEvent = True
        Me.calCurrentAxisTheta8.TabIndex = 24
        Me.calCurrentAxisTheta8.TextIdent = ""
        Me.calCurrentAxisTheta8.TransparentBackground = False
        Me.calCurrentAxisTheta8.UnitNo = -1
        '
        'calCurrentAxisY8
        '
        Me.calCurrentAxisY8.CalculateStr = ""
        Me.calCurrentAxisY8.DataIdent = "currentPosY"
        Me.calCurrentAxisY8.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.calCurrentAxisY8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisY8.Location = New System.Drawing.Point(155, 25)
        Me.calCurrentAxisY8.MaxLength = 256
        Me.calCurrentAxisY8.Name = "calCurrentAxisY8"
        Me.calCurrentAxisY8.RefreshWindow = Nothing
        Me.calCurrentAxisY8.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisY8.StopChangeEvent = True
        Me.calCurrentAxisY8.TabIndex = 23
        Me.calCurrentAxisY8.TextIdent = ""
        Me.calCurrentAxisY8.TransparentBackground = False
        Me.calCurrentAxisY8.UnitNo = -1
        '
        'calCurrentAxisX8
        '
        Me.calCurrentAxisX8.CalculateStr = ""
        Me.calCurrentAxisX8.DataIdent = "currentPosX"
        Me.calCurrentAxisX8.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.calCurrentAxisX8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisX8.Location = New System.Drawing.Point(155, 25)
        Me.calCurrentAxisX8.MaxLength = 256
        Me.calCurrentAxisX8.Name = "calCurrentAxisX8"
        Me.calCurrentAxisX8.RefreshWindow = Nothing
        Me.calCurrentAxisX8.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisX8.StopChangeEvent = True
        Me.calCurrentAxisX8.TabIndex = 22
        Me.calCurrentAxisX8.TextIdent = ""
        Me.calCurrentAxisX8.TransparentBackground = False
        Me.calCurrentAxisX8.UnitNo = -1
        '
        'grpMeasOffsetSetting
        '
        Me.grpMeasOffsetSetting.Controls.Add(Me.calInitialMeasAngle)
        Me.grpMeasOffsetSetting.Controls.Add(Me.lblInitialMeasAngle)
        Me.grpMeasOffsetSetting.Controls.Add(Me.LabelEx1)
        Me.grpMeasOffsetSetting.Controls.Add(Me.LabelEx2)
        Me.grpMeasOffsetSetting.Controls.Add(Me.LabelEx3)
        Me.grpMeasOffsetSetting.Controls.Add(Me.calOffsetMeasTheta)
        Me.grpMeasOffsetSetting.Controls.Add(Me.calOffsetMeasY)
        Me.grpMeasOffsetSetting.Controls.Add(Me.calOffsetMeasX)
        Me.grpMeasOffsetSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasOffsetSetting.FrameWidth = 2
        Me.grpMeasOffsetSetting.Location = New System.Drawing.Point(373, 175)
        Me.grpMeasOffsetSetting.Name = "grpMeasOffsetSetting"
        Me.grpMeasOffsetSetting.Size = New System.Drawing.Size(341, 150)
        Me.grpMeasOffsetSetting.TextIdent = "grpMeasOffsetSetting"
        Me.grpMeasOffsetSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpMeasOffsetSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpMeasOffsetSetting.TitleText = "計測位置オフセット設定"
        Me.grpMeasOffsetSetting.TransparentBackground = False
        Me.grpMeasOffsetSetting.Visible = False
        '
        'calInitialMeasAngle
        '
        Me.calInitialMeasAngle.CalculateStr = ""
        Me.calInitialMeasAngle.DataIdent = "expInitialMeasAngle"
        Me.calInitialMeasAngle.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.calInitialMeasAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calInitialMeasAngle.Location = New System.Drawing.Point(155, 115)
        Me.calInitialMeasAngle.MaxLength = 256
        Me.calInitialMeasAngle.Name = "calInitialMeasAngle"
        Me.calInitialMeasAngle.RefreshWindow = Nothing
        Me.calInitialMeasAngle.Size = New System.Drawing.Size(174, 20)
        Me.calInitialMeasAngle.StopChangeEvent = True
        Me.calInitialMeasAngle.TabIndex = 29
        Me.calInitialMeasAngle.TextIdent = ""
        Me.calInitialMeasAngle.TransparentBackground = False
        Me.calInitialMeasAngle.UnitNo = -1
        '
        'lblInitialMeasAngle
        '
        Me.lblInitialMeasAngle.DataIdent = ""
        Me.lblInitialMeasAngle.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblInitialMeasAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblInitialMeasAngle.Location = New System.Drawing.Point(13, 116)
        Me.lblInitialMeasAngle.Name = "lblInitialMeasAngle"
        Me.lblInitialMeasAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblInitialMeasAngle.RefreshWindow = Nothing
        Me.lblInitialMeasAngle.Size = New System.Drawing.Size(100, 20)
        Me.lblInitialMeasAngle.StopChangeEvent = True
        Me.lblInitialMeasAngle.TabIndex = 28
        Me.lblInitialMeasAngle.Text = "定義時角度 :"
        Me.lblInitialMeasAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInitialMeasAngle.TextIdent = "lblInitialAngle"
        Me.lblInitialMeasAngle.TransparentBackground = True
        Me.lblInitialMeasAngle.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx1.Location = New System.Drawing.Point(13, 90)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 27
        Me.LabelEx1.Text = "角度 :"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = "lblAngle"
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx2.Location = New System.Drawing.Point(13, 60)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 26
        Me.LabelEx2.Text = "位置Y :"
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = "lblY"
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'LabelEx3
        '
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx3.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.RefreshWindow = Nothing
        Me.LabelEx3.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 25
        Me.LabelEx3.Text = "位置X :"
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx3.TextIdent = "lblX"
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
        '
        'calOffsetMeasTheta
        '
        Me.calOffsetMeasTheta.CalculateStr = ""
        Me.calOffsetMeasTheta.DataIdent = "expOffsetMeasAngle"
        Me.calOffsetMeasTheta.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.calOffsetMeasTheta.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calOffsetMeasTheta.Location = New System.Drawing.Point(155, 85)
        Me.calOffsetMeasTheta.MaxLength = 256
        Me.calOffsetMeasTheta.Name = "calOffsetMeasTheta"
        Me.calOffsetMeasTheta.RefreshWindow = Nothing
        Me.calOffsetMeasTheta.Size = New System.Drawing.Size(174, 20)
        Me.calOffsetMeasTheta.StopChangeEvent = True
        Me.calOffsetMeasTheta.TabIndex = 24
        Me.calOffsetMeasTheta.TextIdent = ""
        Me.calOffsetMeasTheta.TransparentBackground = False
        Me.calOffsetMeasTheta.UnitNo = -1
        '
        'calOffsetMeasY
        '
        Me.calOffsetMeasY.CalculateStr = ""
        Me.calOffsetMeasY.DataIdent = "expOffsetMeasY"
        Me.calOffsetMeasY.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.calOffsetMeasY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calOffsetMeasY.Location = New System.Drawing.Point(155, 55)
        Me.calOffsetMeasY.MaxLength = 256
        Me.calOffsetMeasY.Name = "calOffsetMeasY"
        Me.calOffsetMeasY.RefreshWindow = Nothing
        Me.calOffsetMeasY.Size = New System.Drawing.Size(174, 20)
        Me.calOffsetMeasY.StopChangeEvent = True
        Me.calOffsetMeasY.TabIndex = 23
        Me.calOffsetMeasY.TextIdent = ""
        Me.calOffsetMeasY.TransparentBackground = False
        Me.calOffsetMeasY.UnitNo = -1
        '
        'calOffsetMeasX
        '
        Me.calOffsetMeasX.CalculateStr = ""
        Me.calOffsetMeasX.DataIdent = "expOffsetMeasX"
        Me.calOffsetMeasX.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.calOffsetMeasX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calOffsetMeasX.Location = New System.Drawing.Point(155, 25)
        Me.calOffsetMeasX.MaxLength = 256
        Me.calOffsetMeasX.Name = "calOffsetMeasX"
        Me.calOffsetMeasX.RefreshWindow = Nothing
        Me.calOffsetMeasX.Size = New System.Drawing.Size(174, 20)
        Me.calOffsetMeasX.StopChangeEvent = True
        Me.calOffsetMeasX.TabIndex = 22
        Me.calOffsetMeasX.TextIdent = ""
        Me.calOffsetMeasX.TransparentBackground = False
        Me.calOffsetMeasX.UnitNo = -1
        '
        'grpStdOffsetSetting
        '
        Me.grpStdOffsetSetting.Controls.Add(Me.calInitialStdAngle)
        Me.grpStdOffsetSetting.Controls.Add(Me.lblInitialStdAngle)
        Me.grpStdOffsetSetting.Controls.Add(Me.lblOffsetAngle)
        Me.grpStdOffsetSetting.Controls.Add(Me.lblOffsetY)
        Me.grpStdOffsetSetting.Controls.Add(Me.lblOffsetX)
        Me.grpStdOffsetSetting.Controls.Add(Me.calOffsetStdTheta)
        Me.grpStdOffsetSetting.Controls.Add(Me.calOffsetStdY)
        Me.grpStdOffsetSetting.Controls.Add(Me.calOffsetStdX)
        Me.grpStdOffsetSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpStdOffsetSetting.FrameWidth = 2
        Me.grpStdOffsetSetting.Location = New System.Drawing.Point(373, 15)
        Me.grpStdOffsetSetting.Name = "grpStdOffsetSetting"
        Me.grpStdOffsetSetting.Size = New System.Drawing.Size(341, 150)
        Me.grpStdOffsetSetting.TextIdent = "grpStdOffsetSetting"
        Me.grpStdOffsetSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpStdOffsetSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpStdOffsetSetting.TitleText = "基準位置オフセット設定"
        Me.grpStdOffsetSetting.TransparentBackground = False
        Me.grpStdOffsetSetting.Visible = False
        '
        'calInitialStdAngle
        '
        Me.calInitialStdAngle.CalculateStr = ""
        Me.calInitialStdAngle.DataIdent = "expInitialStdAngle"
        Me.calInitialStdAngle.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.calInitialStdAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calInitialStdAngle.Location = New System.Drawing.Point(155, 115)
        Me.calInitialStdAngle.MaxLength = 256
        Me.calInitialStdAngle.Name = "calInitialStdAngle"
        Me.calInitialStdAngle.RefreshWindow = Nothing
        Me.calInitialStdAngle.Size = New System.Drawing.Size(174, 20)
        Me.calInitialStdAngle.StopChangeEvent = True
        Me.calInitialStdAngle.TabIndex = 29
        Me.calInitialStdAngle.TextIdent = ""
        Me.calInitialStdAngle.TransparentBackground = False
        Me.calInitialStdAngle.UnitNo = -1
        '
        'lblInitialStdAngle
        '
        Me.lblInitialStdAngle.DataIdent = ""
        Me.lblInitialStdAngle.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblInitialStdAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblInitialStdAngle.Location = New System.Drawing.Point(13, 120)
        Me.lblInitialStdAngle.Name = "lblInitialStdAngle"
        Me.lblInitialStdAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblInitialStdAngle.RefreshWindow = Nothing
        Me.lblInitialStdAngle.Size = New System.Drawing.Size(100, 20)
        Me.lblInitialStdAngle.StopChangeEvent = True
        Me.lblInitialStdAngle.TabIndex = 28
        Me.lblInitialStdAngle.Text = "定義時角度 :"
        Me.lblInitialStdAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInitialStdAngle.TextIdent = "lblInitialAngle"
        Me.lblInitialStdAngle.TransparentBackground = True
        Me.lblInitialStdAngle.UnitNo = -1
        '
        'lblOffsetAngle
        '
        Me.lblOffsetAngle.DataIdent = ""
        Me.lblOffsetAngle.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblOffsetAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOffsetAngle.Location = New System.Drawing.Point(13, 90)
        Me.lblOffsetAngle.Name = "lblOffsetAngle"
        Me.lblOffsetAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOffsetAngle.RefreshWindow = Nothing
        Me.lblOffsetAngle.Size = New System.Drawing.Size(100, 20)
        Me.lblOffsetAngle.StopChangeEvent = True
        Me.lblOffsetAngle.TabIndex = 27
        Me.lblOffsetAngle.Text = "角度 :"
        Me.lblOffsetAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOffsetAngle.TextIdent = "lblAngle"
        Me.lblOffsetAngle.TransparentBackground = True
        Me.lblOffsetAngle.UnitNo = -1
        '
        'lblOffsetY
        '
        Me.lblOffsetY.DataIdent = ""
        Me.lblOffsetY.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblOffsetY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOffsetY.Location = New System.Drawing.Point(13, 60)
        Me.lblOffsetY.Name = "lblOffsetY"
        Me.lblOffsetY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOffsetY.RefreshWindow = Nothing
        Me.lblOffsetY.Size = New System.Drawing.Size(100, 20)
        Me.lblOffsetY.StopChangeEvent = True
        Me.lblOffsetY.TabIndex = 26
        Me.lblOffsetY.Text = "位置Y :"
        Me.lblOffsetY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOffsetY.TextIdent = "lblY"
        Me.lblOffsetY.TransparentBackground = True
        Me.lblOffsetY.UnitNo = -1
        '
        'lblOffsetX
        '
        Me.lblOffsetX.DataIdent = ""
        Me.lblOffsetX.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblOffsetX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOffsetX.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.lblOffsetX.Name = "lblOffsetX"
        Me.lblOffsetX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOffsetX.RefreshWindow = Nothing
        Me.lblOffsetX.Size = New System.Drawing.Size(100, 20)
        Me.lblOffsetX.StopChangeEvent = True
        Me.lblOffsetX.TabIndex = 25
        Me.lblOffsetX.Text = "位置X :"
        Me.lblOffsetX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOffsetX.TextIdent = "lblX"
        Me.lblOffsetX.TransparentBackground = True
        Me.lblOffsetX.UnitNo = -1
        '
        'calOffsetStdTheta
        '
        Me.calOffsetStdTheta.CalculateStr = ""
        Me.calOffsetStdTheta.DataIdent = "expOffsetStdAngle"
        Me.calOffsetStdTheta.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.calOffsetStdTheta.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calOffsetStdTheta.Location = New System.Drawing.Point(155, 85)
        Me.calOffsetStdTheta.MaxLength = 256
        Me.calOffsetStdTheta.Name = "calOffsetStdTheta"
        Me.calOffsetStdTheta.RefreshWindow = Nothing
        Me.calOffsetStdTheta.Size = New System.Drawing.Size(174, 20)
        Me.calOffsetStdTheta.StopChangeEvent = True
        Me.calOffsetStdTheta.TabIndex = 24
        Me.calOffsetStdTheta.TextIdent = ""
        Me.calOffsetStdTheta.TransparentBackground = False
        Me.calOffsetStdTheta.UnitNo = -1
        '
        'calOffsetStdY
        '
        Me.calOffsetStdY.CalculateStr = ""
        Me.calOffsetStdY.DataIdent = "expOffsetStdY"
        Me.calOffsetStdY.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.calOffsetStdY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calOffsetStdY.Location = New System.Drawing.Point(155, 55)
        Me.calOffsetStdY.MaxLength = 256
        Me.calOffsetStdY.Name = "calOffsetStdY"
        Me.calOffsetStdY.RefreshWindow = Nothing
        Me.calOffsetStdY.Size = New System.Drawing.Size(174, 20)
        Me.calOffsetStdY.StopChangeEvent = True
        Me.calOffsetStdY.TabIndex = 23
        Me.calOffsetStdY.TextIdent = ""
        Me.calOffsetStdY.TransparentBackground = False
        Me.calOffsetStdY.UnitNo = -1
        '
        'calOffsetStdX
        '
        Me.calOffsetStdX.CalculateStr = ""
        Me.calOffsetStdX.DataIdent = "expOffsetStdX"
        Me.calOffsetStdX.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.calOffsetStdX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calOffsetStdX.Location = New System.Drawing.Point(155, 25)
        Me.calOffsetStdX.MaxLength = 256
        Me.calOffsetStdX.Name = "calOffsetStdX"
        Me.calOffsetStdX.RefreshWindow = Nothing
        Me.calOffsetStdX.Size = New System.Drawing.Size(174, 20)
        Me.calOffsetStdX.StopChangeEvent = True
        Me.calOffsetStdX.TabIndex = 22
        Me.calOffsetStdX.TextIdent = ""
        Me.calOffsetStdX.TransparentBackground = False
        Me.calOffsetStdX.UnitNo = -1
        '
        'grpCurrentSettingXY
        '
        Me.grpCurrentSettingXY.Controls.Add(Me.LabelEx23)
        Me.grpCurrentSettingXY.Controls.Add(Me.LabelEx27)
        Me.grpCurrentSettingXY.Controls.Add(Me.calCurrentAxisY2)
        Me.grpCurrentSettingXY.Controls.Add(Me.calCurrentAxisX2)
        Me.grpCurrentSettingXY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCurrentSettingXY.FrameWidth = 2
        Me.grpCurrentSettingXY.Location = New System.Drawing.Point(13, 339)
        Me.grpCurrentSettingXY.Name = "grpCurrentSettingXY"
        Me.grpCurrentSettingXY.Size = New System.Drawing.Size(341, 93)
        Me.grpCurrentSettingXY.TextIdent = "grpCurrentSetting"
        Me.grpCurrentSettingXY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCurrentSettingXY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCurrentSettingXY.TitleText = "現在の軸位置"
        Me.grpCurrentSettingXY.TransparentBackground = False
        Me.grpCurrentSettingXY.Visible = False
        '
        'LabelEx23
        '
        Me.LabelEx23.DataIdent = ""
        Me.LabelEx23.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx23.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx23.Location = New System.Drawing.Point(13, 60)
        Me.LabelEx23.Name = "LabelEx23"
        Me.LabelEx23.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx23.RefreshWindow = Nothing
        Me.LabelEx23.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx23.StopChangeEvent = True
        Me.LabelEx23.TabIndex = 26
        Me.LabelEx23.Text = "Y軸 :"
        Me.LabelEx23.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx23.TextIdent = "lblAxisY"
        Me.LabelEx23.TransparentBackground = True
        Me.LabelEx23.UnitNo = -1
        '
        'LabelEx27
        '
        Me.LabelEx27.DataIdent = ""
        Me.LabelEx27.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx27.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx27.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.LabelEx27.Name = "LabelEx27"
        Me.LabelEx27.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx27.RefreshWindow = Nothing
        Me.LabelEx27.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx27.StopChangeEvent = True
        Me.LabelEx27.TabIndex = 25
        Me.LabelEx27.Text = "X軸 :"
        Me.LabelEx27.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx27.TextIdent = "lblAxisX"
        Me.LabelEx27.TransparentBackground = True
        Me.LabelEx27.UnitNo = -1
        '
        'calCurrentAxisY2
        '
        Me.calCurrentAxisY2.CalculateStr = ""
        Me.calCurrentAxisY2.DataIdent = "currentPosY"
        Me.calCurrentAxisY2.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.calCurrentAxisY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisY2.Location = New System.Drawing.Point(155, 55)
        Me.calCurrentAxisY2.MaxLength = 256
        Me.calCurrentAxisY2.Name = "calCurrentAxisY2"
        Me.calCurrentAxisY2.RefreshWindow = Nothing
        Me.calCurrentAxisY2.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisY2.StopChangeEvent = True
        Me.calCurrentAxisY2.TabIndex = 23
        Me.calCurrentAxisY2.TextIdent = ""
        Me.calCurrentAxisY2.TransparentBackground = False
        Me.calCurrentAxisY2.UnitNo = -1
        '
        'calCurrentAxisX2
        '
        Me.calCurrentAxisX2.CalculateStr = ""
        Me.calCurrentAxisX2.DataIdent = "currentPosX"
        Me.calCurrentAxisX2.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.calCurrentAxisX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisX2.Location = New System.Drawing.Point(155, 25)
        Me.calCurrentAxisX2.MaxLength = 256
        Me.calCurrentAxisX2.Name = "calCurrentAxisX2"
        Me.calCurrentAxisX2.RefreshWindow = Nothing
        Me.calCurrentAxisX2.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisX2.StopChangeEvent = True
        Me.calCurrentAxisX2.TabIndex = 22
        Me.calCurrentAxisX2.TextIdent = ""
        Me.calCurrentAxisX2.TransparentBackground = False
        Me.calCurrentAxisX2.UnitNo = -1
        '
        'grpCurrentSettingXYT
        '
        Me.grpCurrentSettingXYT.Controls.Add(Me.LabelEx31)
        Me.grpCurrentSettingXYT.Controls.Add(Me.LabelEx35)
        Me.grpCurrentSettingXYT.Controls.Add(Me.LabelEx39)
        Me.grpCurrentSettingXYT.Controls.Add(Me.calCurrentAxisTheta)
        Me.grpCurrentSettingXYT.Controls.Add(Me.calCurrentAxisY1)
        Me.grpCurrentSettingXYT.Controls.Add(Me.calCurrentAxisX1)
        Me.grpCurrentSettingXYT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCurrentSettingXYT.FrameWidth = 2
    End Sub

End Class
