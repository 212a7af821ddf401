Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'valMovementY9
        '
        Me.valMovementY9.Size = New System.Drawing.Size(180, 25)
        Me.valMovementY9.StopChangeEvent = True
        Me.valMovementY9.TabIndex = 1
        Me.valMovementY9.Text = "ValueSetControl2"
        Me.valMovementY9.TextIdent = ""
        Me.valMovementY9.TransparentBackground = True
        Me.valMovementY9.UnitNo = -1
        Me.valMovementY9.Value = 0
        '
        'lblMovementY9
        '
        Me.lblMovementY9.DataIdent = ""
        Me.lblMovementY9.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.lblMovementY9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovementY9.Location = New System.Drawing.Point(9, 30)
        Me.lblMovementY9.Name = "lblMovementY9"
        Me.lblMovementY9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovementY9.RefreshWindow = Nothing
        Me.lblMovementY9.Size = New System.Drawing.Size(120, 19)
        Me.lblMovementY9.StopChangeEvent = True
        Me.lblMovementY9.TabIndex = 52
        Me.lblMovementY9.Text = "Y軸移動量 ："
        Me.lblMovementY9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovementY9.TextIdent = "lblMovementY"
        Me.lblMovementY9.TransparentBackground = True
        Me.lblMovementY9.UnitNo = -1
        '
        'lblMovementX9
        '
        Me.lblMovementX9.DataIdent = ""
        Me.lblMovementX9.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.lblMovementX9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovementX9.Location = New System.Drawing.Point(9, 30)
        Me.lblMovementX9.Name = "lblMovementX9"
        Me.lblMovementX9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovementX9.RefreshWindow = Nothing
        Me.lblMovementX9.Size = New System.Drawing.Size(120, 19)
        Me.lblMovementX9.StopChangeEvent = True
        Me.lblMovementX9.TabIndex = 51
        Me.lblMovementX9.Text = "X軸移動量 ："
        Me.lblMovementX9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovementX9.TextIdent = "lblMovementX"
        Me.lblMovementX9.TransparentBackground = True
        Me.lblMovementX9.UnitNo = -1
        '
        'valMovementX9
        '
        Me.valMovementX9.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TILE
        Me.valMovementX9.DataIdent = "moveX"
        Me.valMovementX9.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.valMovementX9.DecimalDigits = 4
        Me.valMovementX9.Interval = 100
        Me.valMovementX9.Location = New System.Drawing.Point(140, 25)
        Me.valMovementX9.MaxValue = 99999.9999R
        Me.valMovementX9.MinValue = -99999.9999R
        Me.valMovementX9.Name = "valMovementX9"
        Me.valMovementX9.PushChange = 1.0R
        Me.valMovementX9.PushMargin = 500
        Me.valMovementX9.RefreshWindow = Me.imgMain
        Me.valMovementX9.Size = New System.Drawing.Size(180, 25)
        Me.valMovementX9.StopChangeEvent = True
        Me.valMovementX9.TabIndex = 0
        Me.valMovementX9.Text = "ValueSetControl1"
        Me.valMovementX9.TextIdent = ""
        Me.valMovementX9.TransparentBackground = True
        Me.valMovementX9.UnitNo = -1
        Me.valMovementX9.Value = 0
        '
        'grpCurrentSettingXorY
        '
        Me.grpCurrentSettingXorY.Controls.Add(Me.valCurrentAxisY9)
        Me.grpCurrentSettingXorY.Controls.Add(Me.valCurrentAxisX9)
        Me.grpCurrentSettingXorY.Controls.Add(Me.lblCurrentAxisY9)
        Me.grpCurrentSettingXorY.Controls.Add(Me.lblCurrentAxisX9)
        Me.grpCurrentSettingXorY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCurrentSettingXorY.FrameWidth = 2
        Me.grpCurrentSettingXorY.Location = New System.Drawing.Point(13, 95)
        Me.grpCurrentSettingXorY.Name = "grpCurrentSettingXorY"
        Me.grpCurrentSettingXorY.Size = New System.Drawing.Size(341, 68)
        Me.grpCurrentSettingXorY.TextIdent = "grpCurrentSetting"
        Me.grpCurrentSettingXorY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCurrentSettingXorY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCurrentSettingXorY.TitleText = "現在の軸位置"
        Me.grpCurrentSettingXorY.TransparentBackground = False
        Me.grpCurrentSettingXorY.Visible = False
        '
        'valCurrentAxisY9
        '
        Me.valCurrentAxisY9.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TILE
        Me.valCurrentAxisY9.DataIdent = "currentPosY"
        Me.valCurrentAxisY9.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.valCurrentAxisY9.DecimalDigits = 4
        Me.valCurrentAxisY9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCurrentAxisY9.Interval = 100
        Me.valCurrentAxisY9.Location = New System.Drawing.Point(140, 25)
        Me.valCurrentAxisY9.MaxValue = 99999.9999R
        Me.valCurrentAxisY9.MinValue = -99999.9999R
        Me.valCurrentAxisY9.Name = "valCurrentAxisY9"
        Me.valCurrentAxisY9.PushChange = 1.0R
        Me.valCurrentAxisY9.PushMargin = 500
        Me.valCurrentAxisY9.RefreshWindow = Me.imgMain
        Me.valCurrentAxisY9.Size = New System.Drawing.Size(180, 25)
        Me.valCurrentAxisY9.StopChangeEvent = True
        Me.valCurrentAxisY9.TabIndex = 31
        Me.valCurrentAxisY9.Text = "ValueSetControl1"
        Me.valCurrentAxisY9.TextIdent = ""
        Me.valCurrentAxisY9.TransparentBackground = True
        Me.valCurrentAxisY9.UnitNo = -1
        Me.valCurrentAxisY9.Value = 0
        '
        'valCurrentAxisX9
        '
        Me.valCurrentAxisX9.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TILE
        Me.valCurrentAxisX9.DataIdent = "currentPosX"
        Me.valCurrentAxisX9.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.valCurrentAxisX9.DecimalDigits = 4
        Me.valCurrentAxisX9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCurrentAxisX9.Interval = 100
        Me.valCurrentAxisX9.Location = New System.Drawing.Point(140, 25)
        Me.valCurrentAxisX9.MaxValue = 99999.9999R
        Me.valCurrentAxisX9.MinValue = -99999.9999R
        Me.valCurrentAxisX9.Name = "valCurrentAxisX9"
        Me.valCurrentAxisX9.PushChange = 1.0R
        Me.valCurrentAxisX9.PushMargin = 500
        Me.valCurrentAxisX9.RefreshWindow = Me.imgMain
        Me.valCurrentAxisX9.Size = New System.Drawing.Size(180, 25)
        Me.valCurrentAxisX9.StopChangeEvent = True
        Me.valCurrentAxisX9.TabIndex = 30
        Me.valCurrentAxisX9.Text = "ValueSetControl1"
        Me.valCurrentAxisX9.TextIdent = ""
        Me.valCurrentAxisX9.TransparentBackground = True
        Me.valCurrentAxisX9.UnitNo = -1
        Me.valCurrentAxisX9.Value = 0
        '
        'lblCurrentAxisY9
        '
        Me.lblCurrentAxisY9.DataIdent = ""
        Me.lblCurrentAxisY9.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.lblCurrentAxisY9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentAxisY9.Location = New System.Drawing.Point(13, 30)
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
        Me.lblCurrentAxisX9.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.lblCurrentAxisX9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentAxisX9.Location = New System.Drawing.Point(13, 30)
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
        'grpCurrentSettingXT
        '
        Me.grpCurrentSettingXT.Controls.Add(Me.valCurrentAxisTheta8)
        Me.grpCurrentSettingXT.Controls.Add(Me.valCurrentAxisY8)
        Me.grpCurrentSettingXT.Controls.Add(Me.valCurrentAxisX8)
        Me.grpCurrentSettingXT.Controls.Add(Me.lblcalCurrentAxisThetaXT8)
        Me.grpCurrentSettingXT.Controls.Add(Me.lblCurrentAxisY8)
        Me.grpCurrentSettingXT.Controls.Add(Me.lblCurrentAxisX8)
        Me.grpCurrentSettingXT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCurrentSettingXT.FrameWidth = 2
        Me.grpCurrentSettingXT.Location = New System.Drawing.Point(13, 95)
        Me.grpCurrentSettingXT.Name = "grpCurrentSettingXT"
        Me.grpCurrentSettingXT.Size = New System.Drawing.Size(341, 93)
        Me.grpCurrentSettingXT.TextIdent = "grpCurrentSetting"
        Me.grpCurrentSettingXT.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCurrentSettingXT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCurrentSettingXT.TitleText = "現在の軸位置"
        Me.grpCurrentSettingXT.TransparentBackground = False
        Me.grpCurrentSettingXT.Visible = False
        '
        'valCurrentAxisTheta8
        '
        Me.valCurrentAxisTheta8.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TILE
        Me.valCurrentAxisTheta8.DataIdent = "currentPosTheta"
        Me.valCurrentAxisTheta8.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.valCurrentAxisTheta8.DecimalDigits = 4
        Me.valCurrentAxisTheta8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCurrentAxisTheta8.Interval = 100
        Me.valCurrentAxisTheta8.Location = New System.Drawing.Point(140, 60)
        Me.valCurrentAxisTheta8.MaxValue = 180.0R
        Me.valCurrentAxisTheta8.MinValue = -180.0R
        Me.valCurrentAxisTheta8.Name = "valCurrentAxisTheta8"
        Me.valCurrentAxisTheta8.PushChange = 1.0R
        Me.valCurrentAxisTheta8.PushMargin = 500
        Me.valCurrentAxisTheta8.RefreshWindow = Me.imgMain
        Me.valCurrentAxisTheta8.Size = New System.Drawing.Size(180, 25)
        Me.valCurrentAxisTheta8.StopChangeEvent = True
        Me.valCurrentAxisTheta8.TabIndex = 30
        Me.valCurrentAxisTheta8.Text = "ValueSetControl1"
        Me.valCurrentAxisTheta8.TextIdent = ""
        Me.valCurrentAxisTheta8.TransparentBackground = True
        Me.valCurrentAxisTheta8.UnitNo = -1
        Me.valCurrentAxisTheta8.Value = 0
        '
        'valCurrentAxisY8
        '
        Me.valCurrentAxisY8.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TILE
        Me.valCurrentAxisY8.DataIdent = "currentPosY"
        Me.valCurrentAxisY8.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.valCurrentAxisY8.DecimalDigits = 4
        Me.valCurrentAxisY8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCurrentAxisY8.Interval = 100
        Me.valCurrentAxisY8.Location = New System.Drawing.Point(140, 25)
        Me.valCurrentAxisY8.MaxValue = 99999.9999R
        Me.valCurrentAxisY8.MinValue = -99999.9999R
        Me.valCurrentAxisY8.Name = "valCurrentAxisY8"
        Me.valCurrentAxisY8.PushChange = 1.0R
        Me.valCurrentAxisY8.PushMargin = 500
        Me.valCurrentAxisY8.RefreshWindow = Me.imgMain
        Me.valCurrentAxisY8.Size = New System.Drawing.Size(180, 25)
        Me.valCurrentAxisY8.StopChangeEvent = True
        Me.valCurrentAxisY8.TabIndex = 29
        Me.valCurrentAxisY8.Text = "ValueSetControl1"
        Me.valCurrentAxisY8.TextIdent = ""
        Me.valCurrentAxisY8.TransparentBackground = True
        Me.valCurrentAxisY8.UnitNo = -1
        Me.valCurrentAxisY8.Value = 0
        '
        'valCurrentAxisX8
        '
        Me.valCurrentAxisX8.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TILE
        Me.valCurrentAxisX8.DataIdent = "currentPosX"
        Me.valCurrentAxisX8.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.valCurrentAxisX8.DecimalDigits = 4
        Me.valCurrentAxisX8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCurrentAxisX8.Interval = 100
        Me.valCurrentAxisX8.Location = New System.Drawing.Point(140, 25)
        Me.valCurrentAxisX8.MaxValue = 99999.9999R
        Me.valCurrentAxisX8.MinValue = -99999.9999R
        Me.valCurrentAxisX8.Name = "valCurrentAxisX8"
        Me.valCurrentAxisX8.PushChange = 1.0R
        Me.valCurrentAxisX8.PushMargin = 500
        Me.valCurrentAxisX8.RefreshWindow = Me.imgMain
        Me.valCurrentAxisX8.Size = New System.Drawing.Size(180, 25)
        Me.valCurrentAxisX8.StopChangeEvent = True
        Me.valCurrentAxisX8.TabIndex = 28
        Me.valCurrentAxisX8.Text = "ValueSetControl1"
        Me.valCurrentAxisX8.TextIdent = ""
        Me.valCurrentAxisX8.TransparentBackground = True
        Me.valCurrentAxisX8.UnitNo = -1
        Me.valCurrentAxisX8.Value = 0
        '
        'lblcalCurrentAxisThetaXT8
        '
        Me.lblcalCurrentAxisThetaXT8.DataIdent = ""
        Me.lblcalCurrentAxisThetaXT8.DataType = FZ_CustomControl.DATATYPE.INVALID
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
        Me.lblCurrentAxisY8.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.lblCurrentAxisY8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentAxisY8.Location = New System.Drawing.Point(13, 30)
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
        Me.lblCurrentAxisX8.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.lblCurrentAxisX8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentAxisX8.Location = New System.Drawing.Point(13, 30)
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
        'grpCurrentSettingXYT
        '
        Me.grpCurrentSettingXYT.Controls.Add(Me.valCurrentAxisTheta)
        Me.grpCurrentSettingXYT.Controls.Add(Me.valCurrentAxisY)
        Me.grpCurrentSettingXYT.Controls.Add(Me.valCurrentAxisX)
        Me.grpCurrentSettingXYT.Controls.Add(Me.LabelEx31)
        Me.grpCurrentSettingXYT.Controls.Add(Me.LabelEx35)
        Me.grpCurrentSettingXYT.Controls.Add(Me.LabelEx39)
        Me.grpCurrentSettingXYT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCurrentSettingXYT.FrameWidth = 2
        Me.grpCurrentSettingXYT.Location = New System.Drawing.Point(13, 95)
        Me.grpCurrentSettingXYT.Name = "grpCurrentSettingXYT"
        Me.grpCurrentSettingXYT.Size = New System.Drawing.Size(341, 120)
        Me.grpCurrentSettingXYT.TextIdent = "grpCurrentSetting"
        Me.grpCurrentSettingXYT.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCurrentSettingXYT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCurrentSettingXYT.TitleText = "現在の軸位置"
        Me.grpCurrentSettingXYT.TransparentBackground = False
        '
        'valCurrentAxisTheta
        '
        Me.valCurrentAxisTheta.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TILE
        Me.valCurrentAxisTheta.DataIdent = "currentPosTheta"
        Me.valCurrentAxisTheta.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.valCurrentAxisTheta.DecimalDigits = 4
        Me.valCurrentAxisTheta.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCurrentAxisTheta.Interval = 100
        Me.valCurrentAxisTheta.Location = New System.Drawing.Point(140, 85)
        Me.valCurrentAxisTheta.MaxValue = 180.0R
        Me.valCurrentAxisTheta.MinValue = -180.0R
        Me.valCurrentAxisTheta.Name = "valCurrentAxisTheta"
        Me.valCurrentAxisTheta.PushChange = 1.0R
        Me.valCurrentAxisTheta.PushMargin = 500
        Me.valCurrentAxisTheta.RefreshWindow = Me.imgMain
        Me.valCurrentAxisTheta.Size = New System.Drawing.Size(180, 25)
        Me.valCurrentAxisTheta.StopChangeEvent = True
        Me.valCurrentAxisTheta.TabIndex = 29
        Me.valCurrentAxisTheta.Text = "ValueSetControl1"
        Me.valCurrentAxisTheta.TextIdent = ""
        Me.valCurrentAxisTheta.TransparentBackground = True
        Me.valCurrentAxisTheta.UnitNo = -1
        Me.valCurrentAxisTheta.Value = 0
        '
        'valCurrentAxisY
        '
        Me.valCurrentAxisY.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TILE
        Me.valCurrentAxisY.DataIdent = "currentPosY"
        Me.valCurrentAxisY.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.valCurrentAxisY.DecimalDigits = 4
        Me.valCurrentAxisY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCurrentAxisY.Interval = 100
        Me.valCurrentAxisY.Location = New System.Drawing.Point(140, 55)
        Me.valCurrentAxisY.MaxValue = 99999.9999R
        Me.valCurrentAxisY.MinValue = -99999.9999R
        Me.valCurrentAxisY.Name = "valCurrentAxisY"
        Me.valCurrentAxisY.PushChange = 1.0R
        Me.valCurrentAxisY.PushMargin = 500
        Me.valCurrentAxisY.RefreshWindow = Me.imgMain
        Me.valCurrentAxisY.Size = New System.Drawing.Size(180, 25)
        Me.valCurrentAxisY.StopChangeEvent = True
        Me.valCurrentAxisY.TabIndex = 28
        Me.valCurrentAxisY.Text = "ValueSetControl1"
        Me.valCurrentAxisY.TextIdent = ""
        Me.valCurrentAxisY.TransparentBackground = True
        Me.valCurrentAxisY.UnitNo = -1
        Me.valCurrentAxisY.Value = 0
        '
        'valCurrentAxisX
        '
        Me.valCurrentAxisX.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TILE
        Me.valCurrentAxisX.DataIdent = "currentPosX"
        Me.valCurrentAxisX.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.valCurrentAxisX.DecimalDigits = 4
        Me.valCurrentAxisX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCurrentAxisX.Interval = 100
        Me.valCurrentAxisX.Location = New System.Drawing.Point(140, 25)
        Me.valCurrentAxisX.MaxValue = 99999.9999R
        Me.valCurrentAxisX.MinValue = -99999.9999R
        Me.valCurrentAxisX.Name = "valCurrentAxisX"
        Me.valCurrentAxisX.PushChange = 1.0R
        Me.valCurrentAxisX.PushMargin = 500
        Me.valCurrentAxisX.RefreshWindow = Me.imgMain
        Me.valCurrentAxisX.Size = New System.Drawing.Size(180, 25)
        Me.valCurrentAxisX.StopChangeEvent = True
        Me.valCurrentAxisX.TabIndex = 15
        Me.valCurrentAxisX.Text = "ValueSetControl1"
        Me.valCurrentAxisX.TextIdent = ""
        Me.valCurrentAxisX.TransparentBackground = True
        Me.valCurrentAxisX.UnitNo = -1
        Me.valCurrentAxisX.Value = 0
        '
        'LabelEx31
        '
        Me.LabelEx31.DataIdent = ""
        Me.LabelEx31.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.LabelEx31.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx31.Location = New System.Drawing.Point(13, 90)
        Me.LabelEx31.Name = "LabelEx31"
        Me.LabelEx31.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx31.RefreshWindow = Nothing
        Me.LabelEx31.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx31.StopChangeEvent = True
        Me.LabelEx31.TabIndex = 27
        Me.LabelEx31.Text = "θ軸 :"
        Me.LabelEx31.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx31.TextIdent = "lblAxisT"
        Me.LabelEx31.TransparentBackground = True
        Me.LabelEx31.UnitNo = -1
        '
        'LabelEx35
        '
        Me.LabelEx35.DataIdent = ""
        Me.LabelEx35.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.LabelEx35.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx35.Location = New System.Drawing.Point(13, 60)
        Me.LabelEx35.Name = "LabelEx35"
        Me.LabelEx35.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx35.RefreshWindow = Nothing
        Me.LabelEx35.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx35.StopChangeEvent = True
        Me.LabelEx35.TabIndex = 26
        Me.LabelEx35.Text = "Y軸 :"
        Me.LabelEx35.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx35.TextIdent = "lblAxisY"
        Me.LabelEx35.TransparentBackground = True
        Me.LabelEx35.UnitNo = -1
        '
        'LabelEx39
        '
        Me.LabelEx39.DataIdent = ""
        Me.LabelEx39.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.LabelEx39.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx39.Location = New System.Drawing.Point(13, 30)
        Me.LabelEx39.Name = "LabelEx39"
        Me.LabelEx39.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx39.RefreshWindow = Nothing
        Me.LabelEx39.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx39.StopChangeEvent = True
        Me.LabelEx39.TabIndex = 25
        Me.LabelEx39.Text = "X軸 :"
        Me.LabelEx39.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx39.TextIdent = "lblAxisX"
        Me.LabelEx39.TransparentBackground = True
        Me.LabelEx39.UnitNo = -1
        '
        'grpCurrentSettingUVWR
        '
        Me.grpCurrentSettingUVWR.Controls.Add(Me.valCurrentAxisR2)
        Me.grpCurrentSettingUVWR.Controls.Add(Me.valCurrentAxisW2)
        Me.grpCurrentSettingUVWR.Controls.Add(Me.valCurrentAxisV2)
        Me.grpCurrentSettingUVWR.Controls.Add(Me.valCurrentAxisU2)
        Me.grpCurrentSettingUVWR.Controls.Add(Me.LabelEx5)
        Me.grpCurrentSettingUVWR.Controls.Add(Me.lblAxisT)
        Me.grpCurrentSettingUVWR.Controls.Add(Me.lblAxisY)
        Me.grpCurrentSettingUVWR.Controls.Add(Me.LabelEx6)
        Me.grpCurrentSettingUVWR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCurrentSettingUVWR.FrameWidth = 2
        Me.grpCurrentSettingUVWR.Location = New System.Drawing.Point(13, 95)
        Me.grpCurrentSettingUVWR.Name = "grpCurrentSettingUVWR"
        Me.grpCurrentSettingUVWR.Size = New System.Drawing.Size(341, 150)
        Me.grpCurrentSettingUVWR.TextIdent = "grpCurrentSetting"
        Me.grpCurrentSettingUVWR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCurrentSettingUVWR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCurrentSettingUVWR.TitleText = "現在の軸位置"
        Me.grpCurrentSettingUVWR.TransparentBackground = False
        '
        'valCurrentAxisR2
        '
        Me.valCurrentAxisR2.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TILE
        Me.valCurrentAxisR2.DataIdent = "currentPosR"
        Me.valCurrentAxisR2.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.valCurrentAxisR2.DecimalDigits = 4
        Me.valCurrentAxisR2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCurrentAxisR2.Interval = 100
        Me.valCurrentAxisR2.Location = New System.Drawing.Point(140, 115)
        Me.valCurrentAxisR2.MaxValue = 99999.9999R
        Me.valCurrentAxisR2.MinValue = -99999.9999R
        Me.valCurrentAxisR2.Name = "valCurrentAxisR2"
        Me.valCurrentAxisR2.PushChange = 1.0R
        Me.valCurrentAxisR2.PushMargin = 500
        Me.valCurrentAxisR2.RefreshWindow = Me.imgMain
        Me.valCurrentAxisR2.Size = New System.Drawing.Size(180, 25)
        Me.valCurrentAxisR2.StopChangeEvent = True
        Me.valCurrentAxisR2.TabIndex = 32
        Me.valCurrentAxisR2.Text = "ValueSetControl1"
        Me.valCurrentAxisR2.TextIdent = ""
        Me.valCurrentAxisR2.TransparentBackground = True
        Me.valCurrentAxisR2.UnitNo = -1
        Me.valCurrentAxisR2.Value = 0
        '
        'valCurrentAxisW2
        '
        Me.valCurrentAxisW2.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TILE
        Me.valCurrentAxisW2.DataIdent = "currentPosW"
        Me.valCurrentAxisW2.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.valCurrentAxisW2.DecimalDigits = 4
        Me.valCurrentAxisW2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCurrentAxisW2.Interval = 100
        Me.valCurrentAxisW2.Location = New System.Drawing.Point(140, 85)
        Me.valCurrentAxisW2.MaxValue = 99999.9999R
        Me.valCurrentAxisW2.MinValue = -99999.9999R
        Me.valCurrentAxisW2.Name = "valCurrentAxisW2"
        Me.valCurrentAxisW2.PushChange = 1.0R
        Me.valCurrentAxisW2.PushMargin = 500
        Me.valCurrentAxisW2.RefreshWindow = Me.imgMain
        Me.valCurrentAxisW2.Size = New System.Drawing.Size(180, 25)
        Me.valCurrentAxisW2.StopChangeEvent = True
        Me.valCurrentAxisW2.TabIndex = 31
        Me.valCurrentAxisW2.Text = "ValueSetControl1"
        Me.valCurrentAxisW2.TextIdent = ""
        Me.valCurrentAxisW2.TransparentBackground = True
        Me.valCurrentAxisW2.UnitNo = -1
        Me.valCurrentAxisW2.Value = 0
        '
        'valCurrentAxisV2
        '
        Me.valCurrentAxisV2.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TILE
        Me.valCurrentAxisV2.DataIdent = "currentPosV"
        Me.valCurrentAxisV2.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.valCurrentAxisV2.DecimalDigits = 4
        Me.valCurrentAxisV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCurrentAxisV2.Interval = 100
        Me.valCurrentAxisV2.Location = New System.Drawing.Point(140, 55)
        Me.valCurrentAxisV2.MaxValue = 99999.9999R
        Me.valCurrentAxisV2.MinValue = -99999.9999R
        Me.valCurrentAxisV2.Name = "valCurrentAxisV2"
        Me.valCurrentAxisV2.PushChange = 1.0R
        Me.valCurrentAxisV2.PushMargin = 500
        Me.valCurrentAxisV2.RefreshWindow = Me.imgMain
        Me.valCurrentAxisV2.Size = New System.Drawing.Size(180, 25)
        Me.valCurrentAxisV2.StopChangeEvent = True
        Me.valCurrentAxisV2.TabIndex = 30
        Me.valCurrentAxisV2.Text = "ValueSetControl1"
        Me.valCurrentAxisV2.TextIdent = ""
        Me.valCurrentAxisV2.TransparentBackground = True
        Me.valCurrentAxisV2.UnitNo = -1
        Me.valCurrentAxisV2.Value = 0
        '
        'valCurrentAxisU2
        '
        Me.valCurrentAxisU2.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TILE
        Me.valCurrentAxisU2.DataIdent = "currentPosU"
        Me.valCurrentAxisU2.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.valCurrentAxisU2.DecimalDigits = 4
        Me.valCurrentAxisU2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCurrentAxisU2.Interval = 100
        Me.valCurrentAxisU2.Location = New System.Drawing.Point(140, 25)
        Me.valCurrentAxisU2.MaxValue = 99999.9999R
        Me.valCurrentAxisU2.MinValue = -99999.9999R
        Me.valCurrentAxisU2.Name = "valCurrentAxisU2"
        Me.valCurrentAxisU2.PushChange = 1.0R
        Me.valCurrentAxisU2.PushMargin = 500
        Me.valCurrentAxisU2.RefreshWindow = Me.imgMain
        Me.valCurrentAxisU2.Size = New System.Drawing.Size(180, 25)
        Me.valCurrentAxisU2.StopChangeEvent = True
        Me.valCurrentAxisU2.TabIndex = 14
        Me.valCurrentAxisU2.Text = "ValueSetControl1"
        Me.valCurrentAxisU2.TextIdent = ""
        Me.valCurrentAxisU2.TransparentBackground = True
        Me.valCurrentAxisU2.UnitNo = -1
        Me.valCurrentAxisU2.Value = 0
        '
        'LabelEx5
        '
        Me.LabelEx5.DataIdent = ""
        Me.LabelEx5.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.LabelEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx5.Location = New System.Drawing.Point(13, 119)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx5.RefreshWindow = Nothing
        Me.LabelEx5.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx5.StopChangeEvent = True
        Me.LabelEx5.TabIndex = 29
        Me.LabelEx5.Text = "R軸 :"
        Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx5.TextIdent = "lblAxisR"
        Me.LabelEx5.TransparentBackground = True
        Me.LabelEx5.UnitNo = -1
        '
        'lblAxisT
        '
        Me.lblAxisT.DataIdent = ""
        Me.lblAxisT.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.lblAxisT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisT.Location = New System.Drawing.Point(13, 90)
        Me.lblAxisT.Name = "lblAxisT"
        Me.lblAxisT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisT.RefreshWindow = Nothing
        Me.lblAxisT.Size = New System.Drawing.Size(100, 20)
        Me.lblAxisT.StopChangeEvent = True
        Me.lblAxisT.TabIndex = 27
        Me.lblAxisT.Text = "W軸 :"
        Me.lblAxisT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisT.TextIdent = "lblAxisW"
        Me.lblAxisT.TransparentBackground = True
        Me.lblAxisT.UnitNo = -1
        '
        'lblAxisY
        '
        Me.lblAxisY.DataIdent = ""
        Me.lblAxisY.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.lblAxisY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisY.Location = New System.Drawing.Point(13, 60)
        Me.lblAxisY.Name = "lblAxisY"
        Me.lblAxisY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisY.RefreshWindow = Nothing
        Me.lblAxisY.Size = New System.Drawing.Size(100, 20)
        Me.lblAxisY.StopChangeEvent = True
        Me.lblAxisY.TabIndex = 26
        Me.lblAxisY.Text = "V軸 :"
        Me.lblAxisY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisY.TextIdent = "lblAxisV"
        Me.lblAxisY.TransparentBackground = True
        Me.lblAxisY.UnitNo = -1
        '
        'LabelEx6
        '
        Me.LabelEx6.DataIdent = ""
        Me.LabelEx6.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.LabelEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx6.Location = New System.Drawing.Point(13, 30)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx6.RefreshWindow = Nothing
        Me.LabelEx6.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx6.StopChangeEvent = True
        Me.LabelEx6.TabIndex = 25
        Me.LabelEx6.Text = "U軸 :"
        Me.LabelEx6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx6.TextIdent = "lblAxisU"
        Me.LabelEx6.TransparentBackground = True
        Me.LabelEx6.UnitNo = -1
        '
        'grpXYSetting
        '
        Me.grpXYSetting.Controls.Add(Me.lblMovementY1)
        Me.grpXYSetting.Controls.Add(Me.lblMovementX1)
        Me.grpXYSetting.Controls.Add(Me.valMovementY1)
        Me.grpXYSetting.Controls.Add(Me.valMovementX1)
        Me.grpXYSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpXYSetting.FrameWidth = 2
        Me.grpXYSetting.Location = New System.Drawing.Point(378, 251)
        Me.grpXYSetting.Name = "grpXYSetting"
        Me.grpXYSetting.Size = New System.Drawing.Size(341, 90)
        Me.grpXYSetting.TextIdent = "grpUVWRSetting"
        Me.grpXYSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpXYSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpXYSetting.TitleText = "軸移動量"
        Me.grpXYSetting.TransparentBackground = False
        '
        'lblMovementY1
        '
        Me.lblMovementY1.DataIdent = ""
        Me.lblMovementY1.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.lblMovementY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovementY1.Location = New System.Drawing.Point(9, 60)
        Me.lblMovementY1.Name = "lblMovementY1"
        Me.lblMovementY1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovementY1.RefreshWindow = Nothing
        Me.lblMovementY1.Size = New System.Drawing.Size(120, 19)
        Me.lblMovementY1.StopChangeEvent = True
        Me.lblMovementY1.TabIndex = 58
        Me.lblMovementY1.Text = "Y軸移動量 ："
        Me.lblMovementY1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovementY1.TextIdent = "lblMovementY"
        Me.lblMovementY1.TransparentBackground = True
        Me.lblMovementY1.UnitNo = -1
        '
        'lblMovementX1
        '
        Me.lblMovementX1.DataIdent = ""
        Me.lblMovementX1.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.lblMovementX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovementX1.Location = New System.Drawing.Point(9, 30)
        Me.lblMovementX1.Name = "lblMovementX1"
        Me.lblMovementX1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovementX1.RefreshWindow = Nothing
        Me.lblMovementX1.Size = New System.Drawing.Size(120, 19)
        Me.lblMovementX1.StopChangeEvent = True
        Me.lblMovementX1.TabIndex = 57
        Me.lblMovementX1.Text = "X軸移動量 ："
        Me.lblMovementX1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovementX1.TextIdent = "lblMovementX"
        Me.lblMovementX1.TransparentBackground = True
        Me.lblMovementX1.UnitNo = -1
        '
        'valMovementY1
        '
        Me.valMovementY1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TILE
        Me.valMovementY1.DataIdent = "moveY"
        Me.valMovementY1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.valMovementY1.DecimalDigits = 4
        Me.valMovementY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valMovementY1.Interval = 100
        Me.valMovementY1.Location = New System.Drawing.Point(140, 55)
        Me.valMovementY1.MaxValue = 99999.9999R
        Me.valMovementY1.MinValue = -99999.9999R
        Me.valMovementY1.Name = "valMovementY1"
        Me.valMovementY1.PushChange = 1.0R
        Me.valMovementY1.PushMargin = 500
        Me.valMovementY1.RefreshWindow = Me.imgMain
        Me.valMovementY1.Size = New System.Drawing.Size(180, 25)
        Me.valMovementY1.StopChangeEvent = True
        Me.valMovementY1.TabIndex = 55
        Me.valMovementY1.Text = "ValueSetControl2"
        Me.valMovementY1.TextIdent = ""
        Me.valMovementY1.TransparentBackground = True
        Me.valMovementY1.UnitNo = -1
        Me.valMovementY1.Value = 0
        '
        'valMovementX1
        '
        Me.valMovementX1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TILE
        Me.valMovementX1.DataIdent = "moveX"
        Me.valMovementX1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.valMovementX1.DecimalDigits = 4
        Me.valMovementX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valMovementX1.Interval = 100
        Me.valMovementX1.Location = New System.Drawing.Point(140, 25)
        Me.valMovementX1.MaxValue = 99999.9999R
        Me.valMovementX1.MinValue = -99999.9999R
        Me.valMovementX1.Name = "valMovementX1"
        Me.valMovementX1.PushChange = 1.0R
        Me.valMovementX1.PushMargin = 500
        Me.valMovementX1.RefreshWindow = Me.imgMain
        Me.valMovementX1.Size = New System.Drawing.Size(180, 25)
        Me.valMovementX1.StopChangeEvent = True
        Me.valMovementX1.TabIndex = 54
        Me.valMovementX1.Text = "ValueSetControl1"
        Me.valMovementX1.TextIdent = ""
        Me.valMovementX1.TransparentBackground = True
    End Sub

End Class
