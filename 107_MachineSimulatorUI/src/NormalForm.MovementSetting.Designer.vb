Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'valMovementX1
        '
        Me.valMovementX1.UnitNo = -1
        Me.valMovementX1.Value = 0.0R
        '
        'grpUVWSetting
        '
        Me.grpUVWSetting.Controls.Add(Me.lblMovementW1)
        Me.grpUVWSetting.Controls.Add(Me.lblMovementV1)
        Me.grpUVWSetting.Controls.Add(Me.lblMovementU1)
        Me.grpUVWSetting.Controls.Add(Me.valMovementW1)
        Me.grpUVWSetting.Controls.Add(Me.valMovementV1)
        Me.grpUVWSetting.Controls.Add(Me.valMovementU1)
        Me.grpUVWSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpUVWSetting.FrameWidth = 2
        Me.grpUVWSetting.Location = New System.Drawing.Point(378, 447)
        Me.grpUVWSetting.Name = "grpUVWSetting"
        Me.grpUVWSetting.Size = New System.Drawing.Size(341, 120)
        Me.grpUVWSetting.TextIdent = "grpUVWRSetting"
        Me.grpUVWSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpUVWSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpUVWSetting.TitleText = "軸移動量"
        Me.grpUVWSetting.TransparentBackground = False
        '
        'lblMovementW1
        '
        Me.lblMovementW1.DataIdent = ""
        Me.lblMovementW1.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMovementW1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovementW1.Location = New System.Drawing.Point(9, 90)
        Me.lblMovementW1.Name = "lblMovementW1"
        Me.lblMovementW1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovementW1.RefreshWindow = Nothing
        Me.lblMovementW1.Size = New System.Drawing.Size(120, 19)
        Me.lblMovementW1.StopChangeEvent = True
        Me.lblMovementW1.TabIndex = 59
        Me.lblMovementW1.Text = "W軸移動量 ："
        Me.lblMovementW1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovementW1.TextIdent = "lblMovementW"
        Me.lblMovementW1.TransparentBackground = True
        Me.lblMovementW1.UnitNo = -1
        '
        'lblMovementV1
        '
        Me.lblMovementV1.DataIdent = ""
        Me.lblMovementV1.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMovementV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovementV1.Location = New System.Drawing.Point(9, 60)
        Me.lblMovementV1.Name = "lblMovementV1"
        Me.lblMovementV1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovementV1.RefreshWindow = Nothing
        Me.lblMovementV1.Size = New System.Drawing.Size(120, 19)
        Me.lblMovementV1.StopChangeEvent = True
        Me.lblMovementV1.TabIndex = 58
        Me.lblMovementV1.Text = "V軸移動量 ："
        Me.lblMovementV1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovementV1.TextIdent = "lblMovementV"
        Me.lblMovementV1.TransparentBackground = True
        Me.lblMovementV1.UnitNo = -1
        '
        'lblMovementU1
        '
        Me.lblMovementU1.DataIdent = ""
        Me.lblMovementU1.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMovementU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovementU1.Location = New System.Drawing.Point(9, 30)
        Me.lblMovementU1.Name = "lblMovementU1"
        Me.lblMovementU1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovementU1.RefreshWindow = Nothing
        Me.lblMovementU1.Size = New System.Drawing.Size(120, 19)
        Me.lblMovementU1.StopChangeEvent = True
        Me.lblMovementU1.TabIndex = 57
        Me.lblMovementU1.Text = "U軸移動量 ："
        Me.lblMovementU1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovementU1.TextIdent = "lblMovementU"
        Me.lblMovementU1.TransparentBackground = True
        Me.lblMovementU1.UnitNo = -1
        '
        'valMovementW1
        '
        Me.valMovementW1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NowArray
        Me.valMovementW1.DataIdent = "moveW"
        Me.valMovementW1.DataType = FZ_CustomControl.DATATYPE.ActualNumber
        Me.valMovementW1.DecimalDigits = 4
        Me.valMovementW1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valMovementW1.Interval = 100
        Me.valMovementW1.Location = New System.Drawing.Point(140, 85)
        Me.valMovementW1.MaxValue = 99999.9999R
        Me.valMovementW1.MinValue = -99999.9999R
        Me.valMovementW1.Name = "valMovementW1"
        Me.valMovementW1.PushChange = 1.0R
        Me.valMovementW1.PushMargin = 500
        Me.valMovementW1.RefreshWindow = Me.imgMain
        Me.valMovementW1.Size = New System.Drawing.Size(180, 25)
        Me.valMovementW1.StopChangeEvent = True
        Me.valMovementW1.TabIndex = 56
        Me.valMovementW1.Text = "ValueSetControl3"
        Me.valMovementW1.TextIdent = ""
        Me.valMovementW1.TransparentBackground = True
        Me.valMovementW1.UnitNo = -1
        Me.valMovementW1.Value = 0.0R
        '
        'valMovementV1
        '
        Me.valMovementV1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NowArray
        Me.valMovementV1.DataIdent = "moveV"
        Me.valMovementV1.DataType = FZ_CustomControl.DATATYPE.ActualNumber
        Me.valMovementV1.DecimalDigits = 4
        Me.valMovementV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valMovementV1.Interval = 100
        Me.valMovementV1.Location = New System.Drawing.Point(140, 55)
        Me.valMovementV1.MaxValue = 99999.9999R
        Me.valMovementV1.MinValue = -99999.9999R
        Me.valMovementV1.Name = "valMovementV1"
        Me.valMovementV1.PushChange = 1.0R
        Me.valMovementV1.PushMargin = 500
        Me.valMovementV1.RefreshWindow = Me.imgMain
        Me.valMovementV1.Size = New System.Drawing.Size(180, 25)
        Me.valMovementV1.StopChangeEvent = True
        Me.valMovementV1.TabIndex = 55
        Me.valMovementV1.Text = "ValueSetControl2"
        Me.valMovementV1.TextIdent = ""
        Me.valMovementV1.TransparentBackground = True
        Me.valMovementV1.UnitNo = -1
        Me.valMovementV1.Value = 0.0R
        '
        'valMovementU1
        '
        Me.valMovementU1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NowArray
        Me.valMovementU1.DataIdent = "moveU"
        Me.valMovementU1.DataType = FZ_CustomControl.DATATYPE.ActualNumber
        Me.valMovementU1.DecimalDigits = 4
        Me.valMovementU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valMovementU1.Interval = 100
        Me.valMovementU1.Location = New System.Drawing.Point(140, 25)
        Me.valMovementU1.MaxValue = 99999.9999R
        Me.valMovementU1.MinValue = -99999.9999R
        Me.valMovementU1.Name = "valMovementU1"
        Me.valMovementU1.PushChange = 1.0R
        Me.valMovementU1.PushMargin = 500
        Me.valMovementU1.RefreshWindow = Me.imgMain
        Me.valMovementU1.Size = New System.Drawing.Size(180, 25)
        Me.valMovementU1.StopChangeEvent = True
        Me.valMovementU1.TabIndex = 54
        Me.valMovementU1.Text = "ValueSetControl1"
        Me.valMovementU1.TextIdent = ""
        Me.valMovementU1.TransparentBackground = True
        Me.valMovementU1.UnitNo = -1
        Me.valMovementU1.Value = 0.0R
        '
        'grpPic
        '
        Me.grpPic.Controls.Add(Me.rdbItemPic)
        Me.grpPic.Controls.Add(Me.rdbCameraPic)
        Me.grpPic.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPic.FrameWidth = 2
        Me.grpPic.Location = New System.Drawing.Point(13, 15)
        Me.grpPic.Name = "grpPic"
        Me.grpPic.Size = New System.Drawing.Size(341, 74)
        Me.grpPic.TextIdent = "grpPic"
        Me.grpPic.TitleColor = System.Drawing.Color.Black
        Me.grpPic.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPic.TitleText = "移動対象画像"
        Me.grpPic.TransparentBackground = False
        '
        'rdbItemPic
        '
        Me.rdbItemPic.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdbItemPic.Checked = True
        Me.rdbItemPic.DataIdent = "targetImage"
        Me.rdbItemPic.DataType = FZ_CustomControl.DATATYPE.ActualNumber
        Me.rdbItemPic.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdbItemPic.Location = New System.Drawing.Point(180, 34)
        Me.rdbItemPic.Name = "rdbItemPic"
        Me.rdbItemPic.RefreshWindow = Me.imgMain
        Me.rdbItemPic.Size = New System.Drawing.Size(150, 22)
        Me.rdbItemPic.TabIndex = 6
        Me.rdbItemPic.TabStop = False
        Me.rdbItemPic.Text = "直前処理画像"
        Me.rdbItemPic.TextIdent = "rdbItemPic"
        Me.rdbItemPic.TransparentBackground = True
        Me.rdbItemPic.UnitNo = -1
        Me.rdbItemPic.Value = 1
        '
        'rdbCameraPic
        '
        Me.rdbCameraPic.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdbCameraPic.Checked = True
        Me.rdbCameraPic.DataIdent = "targetImage"
        Me.rdbCameraPic.DataType = FZ_CustomControl.DATATYPE.ActualNumber
        Me.rdbCameraPic.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdbCameraPic.Location = New System.Drawing.Point(15, 34)
        Me.rdbCameraPic.Name = "rdbCameraPic"
        Me.rdbCameraPic.RefreshWindow = Me.imgMain
        Me.rdbCameraPic.Size = New System.Drawing.Size(150, 22)
        Me.rdbCameraPic.TabIndex = 5
        Me.rdbCameraPic.TabStop = False
        Me.rdbCameraPic.Text = "カメラ入力画像"
        Me.rdbCameraPic.TextIdent = "rdbCameraPic"
        Me.rdbCameraPic.TransparentBackground = True
        Me.rdbCameraPic.UnitNo = -1
        Me.rdbCameraPic.Value = 0
        '
        'grpUVWRSetting
        '
        Me.grpUVWRSetting.Controls.Add(Me.lblMovementR)
        Me.grpUVWRSetting.Controls.Add(Me.valMovementR2)
        Me.grpUVWRSetting.Controls.Add(Me.lblMovementW)
        Me.grpUVWRSetting.Controls.Add(Me.lblMovementV)
        Me.grpUVWRSetting.Controls.Add(Me.lblMovementU)
        Me.grpUVWRSetting.Controls.Add(Me.valMovementW2)
        Me.grpUVWRSetting.Controls.Add(Me.valMovementV2)
        Me.grpUVWRSetting.Controls.Add(Me.valMovementU2)
        Me.grpUVWRSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpUVWRSetting.FrameWidth = 2
        Me.grpUVWRSetting.Location = New System.Drawing.Point(13, 447)
        Me.grpUVWRSetting.Name = "grpUVWRSetting"
        Me.grpUVWRSetting.Size = New System.Drawing.Size(341, 150)
        Me.grpUVWRSetting.TextIdent = "grpUVWRSetting"
        Me.grpUVWRSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpUVWRSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpUVWRSetting.TitleText = "軸移動量"
        Me.grpUVWRSetting.TransparentBackground = False
        '
        'lblMovementR
        '
        Me.lblMovementR.DataIdent = ""
        Me.lblMovementR.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMovementR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovementR.Location = New System.Drawing.Point(9, 120)
        Me.lblMovementR.Name = "lblMovementR"
        Me.lblMovementR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovementR.RefreshWindow = Nothing
        Me.lblMovementR.Size = New System.Drawing.Size(120, 19)
        Me.lblMovementR.StopChangeEvent = True
        Me.lblMovementR.TabIndex = 61
        Me.lblMovementR.Text = "R軸移動量 ："
        Me.lblMovementR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovementR.TextIdent = "lblMovementR"
        Me.lblMovementR.TransparentBackground = True
        Me.lblMovementR.UnitNo = -1
        '
        'valMovementR2
        '
        Me.valMovementR2.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NowArray
        Me.valMovementR2.DataIdent = "moveR"
        Me.valMovementR2.DataType = FZ_CustomControl.DATATYPE.ActualNumber
        Me.valMovementR2.DecimalDigits = 4
        Me.valMovementR2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valMovementR2.Interval = 100
        Me.valMovementR2.Location = New System.Drawing.Point(140, 115)
        Me.valMovementR2.MaxValue = 99999.9999R
        Me.valMovementR2.MinValue = -99999.9999R
        Me.valMovementR2.Name = "valMovementR2"
        Me.valMovementR2.PushChange = 1.0R
        Me.valMovementR2.PushMargin = 500
        Me.valMovementR2.RefreshWindow = Me.imgMain
        Me.valMovementR2.Size = New System.Drawing.Size(180, 25)
        Me.valMovementR2.StopChangeEvent = True
        Me.valMovementR2.TabIndex = 60
        Me.valMovementR2.Text = "ValueSetControl3"
        Me.valMovementR2.TextIdent = ""
        Me.valMovementR2.TransparentBackground = True
        Me.valMovementR2.UnitNo = -1
        Me.valMovementR2.Value = 0.0R
        '
        'lblMovementW
        '
        Me.lblMovementW.DataIdent = ""
        Me.lblMovementW.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMovementW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovementW.Location = New System.Drawing.Point(9, 90)
        Me.lblMovementW.Name = "lblMovementW"
        Me.lblMovementW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovementW.RefreshWindow = Nothing
        Me.lblMovementW.Size = New System.Drawing.Size(120, 19)
        Me.lblMovementW.StopChangeEvent = True
        Me.lblMovementW.TabIndex = 59
        Me.lblMovementW.Text = "W軸移動量 ："
        Me.lblMovementW.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovementW.TextIdent = "lblMovementW"
        Me.lblMovementW.TransparentBackground = True
        Me.lblMovementW.UnitNo = -1
        '
        'lblMovementV
        '
        Me.lblMovementV.DataIdent = ""
        Me.lblMovementV.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMovementV.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovementV.Location = New System.Drawing.Point(9, 60)
        Me.lblMovementV.Name = "lblMovementV"
        Me.lblMovementV.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovementV.RefreshWindow = Nothing
        Me.lblMovementV.Size = New System.Drawing.Size(120, 19)
        Me.lblMovementV.StopChangeEvent = True
        Me.lblMovementV.TabIndex = 58
        Me.lblMovementV.Text = "V軸移動量 ："
        Me.lblMovementV.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovementV.TextIdent = "lblMovementV"
        Me.lblMovementV.TransparentBackground = True
        Me.lblMovementV.UnitNo = -1
        '
        'lblMovementU
        '
        Me.lblMovementU.DataIdent = ""
        Me.lblMovementU.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMovementU.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovementU.Location = New System.Drawing.Point(9, 30)
        Me.lblMovementU.Name = "lblMovementU"
        Me.lblMovementU.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovementU.RefreshWindow = Nothing
        Me.lblMovementU.Size = New System.Drawing.Size(120, 19)
        Me.lblMovementU.StopChangeEvent = True
        Me.lblMovementU.TabIndex = 57
        Me.lblMovementU.Text = "U軸移動量 ："
        Me.lblMovementU.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovementU.TextIdent = "lblMovementU"
        Me.lblMovementU.TransparentBackground = True
        Me.lblMovementU.UnitNo = -1
        '
        'valMovementW2
        '
        Me.valMovementW2.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NowArray
        Me.valMovementW2.DataIdent = "moveW"
        Me.valMovementW2.DataType = FZ_CustomControl.DATATYPE.ActualNumber
        Me.valMovementW2.DecimalDigits = 4
        Me.valMovementW2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valMovementW2.Interval = 100
        Me.valMovementW2.Location = New System.Drawing.Point(140, 85)
        Me.valMovementW2.MaxValue = 99999.9999R
        Me.valMovementW2.MinValue = -99999.9999R
        Me.valMovementW2.Name = "valMovementW2"
        Me.valMovementW2.PushChange = 1.0R
        Me.valMovementW2.PushMargin = 500
        Me.valMovementW2.RefreshWindow = Me.imgMain
        Me.valMovementW2.Size = New System.Drawing.Size(180, 25)
        Me.valMovementW2.StopChangeEvent = True
        Me.valMovementW2.TabIndex = 56
        Me.valMovementW2.Text = "ValueSetControl3"
        Me.valMovementW2.TextIdent = ""
        Me.valMovementW2.TransparentBackground = True
        Me.valMovementW2.UnitNo = -1
        Me.valMovementW2.Value = 0.0R
        '
        'valMovementV2
        '
        Me.valMovementV2.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NowArray
        Me.valMovementV2.DataIdent = "moveV"
        Me.valMovementV2.DataType = FZ_CustomControl.DATATYPE.ActualNumber
        Me.valMovementV2.DecimalDigits = 4
        Me.valMovementV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valMovementV2.Interval = 100
        Me.valMovementV2.Location = New System.Drawing.Point(140, 55)
        Me.valMovementV2.MaxValue = 99999.9999R
        Me.valMovementV2.MinValue = -99999.9999R
        Me.valMovementV2.Name = "valMovementV2"
        Me.valMovementV2.PushChange = 1.0R
        Me.valMovementV2.PushMargin = 500
        Me.valMovementV2.RefreshWindow = Me.imgMain
        Me.valMovementV2.Size = New System.Drawing.Size(180, 25)
        Me.valMovementV2.StopChangeEvent = True
        Me.valMovementV2.TabIndex = 55
        Me.valMovementV2.Text = "ValueSetControl2"
        Me.valMovementV2.TextIdent = ""
        Me.valMovementV2.TransparentBackground = True
        Me.valMovementV2.UnitNo = -1
        Me.valMovementV2.Value = 0.0R
        '
        'valMovementU2
        '
        Me.valMovementU2.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NowArray
        Me.valMovementU2.DataIdent = "moveU"
        Me.valMovementU2.DataType = FZ_CustomControl.DATATYPE.ActualNumber
        Me.valMovementU2.DecimalDigits = 4
        Me.valMovementU2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valMovementU2.Interval = 100
        Me.valMovementU2.Location = New System.Drawing.Point(140, 25)
        Me.valMovementU2.MaxValue = 99999.9999R
        Me.valMovementU2.MinValue = -99999.9999R
        Me.valMovementU2.Name = "valMovementU2"
        Me.valMovementU2.PushChange = 1.0R
        Me.valMovementU2.PushMargin = 500
        Me.valMovementU2.RefreshWindow = Me.imgMain
        Me.valMovementU2.Size = New System.Drawing.Size(180, 25)
        Me.valMovementU2.StopChangeEvent = True
        Me.valMovementU2.TabIndex = 54
        Me.valMovementU2.Text = "ValueSetControl1"
        Me.valMovementU2.TextIdent = ""
        Me.valMovementU2.TransparentBackground = True
        Me.valMovementU2.UnitNo = -1
        Me.valMovementU2.Value = 0.0R
        '
        'grpXTSetting
        '
        Me.grpXTSetting.Controls.Add(Me.lblMovementTheta8)
        Me.grpXTSetting.Controls.Add(Me.lblMovementY8)
        Me.grpXTSetting.Controls.Add(Me.lblMovementX8)
        Me.grpXTSetting.Controls.Add(Me.valMovementTheta8)
        Me.grpXTSetting.Controls.Add(Me.valMovementY8)
        Me.grpXTSetting.Controls.Add(Me.valMovementX8)
        Me.grpXTSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpXTSetting.FrameWidth = 2
        Me.grpXTSetting.Location = New System.Drawing.Point(464, 135)
        Me.grpXTSetting.Name = "grpXTSetting"
        Me.grpXTSetting.Size = New System.Drawing.Size(341, 93)
        Me.grpXTSetting.TextIdent = "grpXYTSetting"
        Me.grpXTSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpXTSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpXTSetting.TitleText = "軸移動量"
        Me.grpXTSetting.TransparentBackground = False
        '
        'lblMovementTheta8
        '
        Me.lblMovementTheta8.DataIdent = ""
        Me.lblMovementTheta8.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMovementTheta8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovementTheta8.Location = New System.Drawing.Point(9, 60)
        Me.lblMovementTheta8.Name = "lblMovementTheta8"
        Me.lblMovementTheta8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovementTheta8.RefreshWindow = Nothing
        Me.lblMovementTheta8.Size = New System.Drawing.Size(120, 19)
        Me.lblMovementTheta8.StopChangeEvent = True
        Me.lblMovementTheta8.TabIndex = 53
        Me.lblMovementTheta8.Text = "θ軸角度移動量 ："
        Me.lblMovementTheta8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovementTheta8.TextIdent = ""
        Me.lblMovementTheta8.TransparentBackground = True
        Me.lblMovementTheta8.UnitNo = -1
        '
        'lblMovementY8
        '
        Me.lblMovementY8.DataIdent = ""
        Me.lblMovementY8.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMovementY8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovementY8.Location = New System.Drawing.Point(9, 30)
        Me.lblMovementY8.Name = "lblMovementY8"
        Me.lblMovementY8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovementY8.RefreshWindow = Nothing
        Me.lblMovementY8.Size = New System.Drawing.Size(120, 19)
        Me.lblMovementY8.StopChangeEvent = True
        Me.lblMovementY8.TabIndex = 52
        Me.lblMovementY8.Text = "Y軸移動量 ："
        Me.lblMovementY8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovementY8.TextIdent = "lblMovementY"
        Me.lblMovementY8.TransparentBackground = True
        Me.lblMovementY8.UnitNo = -1
        '
        'lblMovementX8
        '
        Me.lblMovementX8.DataIdent = ""
        Me.lblMovementX8.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMovementX8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovementX8.Location = New System.Drawing.Point(9, 30)
        Me.lblMovementX8.Name = "lblMovementX8"
        Me.lblMovementX8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovementX8.RefreshWindow = Nothing
        Me.lblMovementX8.Size = New System.Drawing.Size(120, 19)
        Me.lblMovementX8.StopChangeEvent = True
        Me.lblMovementX8.TabIndex = 51
        Me.lblMovementX8.Text = "X軸移動量 ："
        Me.lblMovementX8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovementX8.TextIdent = "lblMovementX"
        Me.lblMovementX8.TransparentBackground = True
        Me.lblMovementX8.UnitNo = -1
        '
        'valMovementTheta8
        '
        Me.valMovementTheta8.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NowArray
        Me.valMovementTheta8.DataIdent = "moveTheta"
        Me.valMovementTheta8.DataType = FZ_CustomControl.DATATYPE.ActualNumber
        Me.valMovementTheta8.DecimalDigits = 4
        Me.valMovementTheta8.Interval = 100
        Me.valMovementTheta8.Location = New System.Drawing.Point(140, 55)
        Me.valMovementTheta8.MaxValue = 99999.9999R
        Me.valMovementTheta8.MinValue = -99999.9999R
        Me.valMovementTheta8.Name = "valMovementTheta8"
        Me.valMovementTheta8.PushChange = 1.0R
        Me.valMovementTheta8.PushMargin = 500
        Me.valMovementTheta8.RefreshWindow = Me.imgMain
        Me.valMovementTheta8.Size = New System.Drawing.Size(180, 25)
        Me.valMovementTheta8.StopChangeEvent = True
        Me.valMovementTheta8.TabIndex = 2
        Me.valMovementTheta8.Text = "ValueSetControl3"
        Me.valMovementTheta8.TextIdent = ""
        Me.valMovementTheta8.TransparentBackground = True
        Me.valMovementTheta8.UnitNo = -1
        Me.valMovementTheta8.Value = 0.0R
        '
        'valMovementY8
        '
        Me.valMovementY8.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NowArray
        Me.valMovementY8.DataIdent = "moveY"
        Me.valMovementY8.DataType = FZ_CustomControl.DATATYPE.ActualNumber
        Me.valMovementY8.DecimalDigits = 4
        Me.valMovementY8.Interval = 100
        Me.valMovementY8.Location = New System.Drawing.Point(140, 25)
        Me.valMovementY8.MaxValue = 99999.9999R
        Me.valMovementY8.MinValue = -99999.9999R
        Me.valMovementY8.Name = "valMovementY8"
        Me.valMovementY8.PushChange = 1.0R
        Me.valMovementY8.PushMargin = 500
        Me.valMovementY8.RefreshWindow = Me.imgMain
        Me.valMovementY8.Size = New System.Drawing.Size(180, 25)
        Me.valMovementY8.StopChangeEvent = True
        Me.valMovementY8.TabIndex = 1
        Me.valMovementY8.Text = "ValueSetControl2"
        Me.valMovementY8.TextIdent = ""
        Me.valMovementY8.TransparentBackground = True
        Me.valMovementY8.UnitNo = -1
        Me.valMovementY8.Value = 0.0R
        '
        'valMovementX8
        '
        Me.valMovementX8.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NowArray
        Me.valMovementX8.DataIdent = "moveX"
        Me.valMovementX8.DataType = FZ_CustomControl.DATATYPE.ActualNumber
        Me.valMovementX8.DecimalDigits = 4
        Me.valMovementX8.Interval = 100
        Me.valMovementX8.Location = New System.Drawing.Point(140, 25)
        Me.valMovementX8.MaxValue = 99999.9999R
        Me.valMovementX8.MinValue = -99999.9999R
        Me.valMovementX8.Name = "valMovementX8"
        Me.valMovementX8.PushChange = 1.0R
        Me.valMovementX8.PushMargin = 500
        Me.valMovementX8.RefreshWindow = Me.imgMain
        Me.valMovementX8.Size = New System.Drawing.Size(180, 25)
        Me.valMovementX8.StopChangeEvent = True
        Me.valMovementX8.TabIndex = 0
        Me.valMovementX8.Text = "ValueSetControl1"
        Me.valMovementX8.TextIdent = ""
        Me.valMovementX8.TransparentBackground = True
        Me.valMovementX8.UnitNo = -1
        Me.valMovementX8.Value = 0.0R
        '
        'grpXYTSetting
        '
        Me.grpXYTSetting.Controls.Add(Me.lblMovementTheta)
        Me.grpXYTSetting.Controls.Add(Me.lblMovementY)
        Me.grpXYTSetting.Controls.Add(Me.lblMovementX)
        Me.grpXYTSetting.Controls.Add(Me.valMovementTheta)
        Me.grpXYTSetting.Controls.Add(Me.valMovementY)
        Me.grpXYTSetting.Controls.Add(Me.valMovementX)
        Me.grpXYTSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpXYTSetting.FrameWidth = 2
        Me.grpXYTSetting.Location = New System.Drawing.Point(13, 251)
        Me.grpXYTSetting.Name = "grpXYTSetting"
        Me.grpXYTSetting.Size = New System.Drawing.Size(341, 120)
        Me.grpXYTSetting.TextIdent = "grpXYTSetting"
        Me.grpXYTSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpXYTSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpXYTSetting.TitleText = "軸移動量"
        Me.grpXYTSetting.TransparentBackground = False
        '
        'lblMovementTheta
        '
        Me.lblMovementTheta.DataIdent = ""
        Me.lblMovementTheta.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMovementTheta.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovementTheta.Location = New System.Drawing.Point(9, 90)
        Me.lblMovementTheta.Name = "lblMovementTheta"
        Me.lblMovementTheta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovementTheta.RefreshWindow = Nothing
        Me.lblMovementTheta.Size = New System.Drawing.Size(120, 19)
        Me.lblMovementTheta.StopChangeEvent = True
        Me.lblMovementTheta.TabIndex = 53
        Me.lblMovementTheta.Text = "θ軸角度移動量 ："
        Me.lblMovementTheta.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovementTheta.TextIdent = ""
        Me.lblMovementTheta.TransparentBackground = True
        Me.lblMovementTheta.UnitNo = -1
        '
        'lblMovementY
        '
        Me.lblMovementY.DataIdent = ""
        Me.lblMovementY.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMovementY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovementY.Location = New System.Drawing.Point(9, 60)
        Me.lblMovementY.Name = "lblMovementY"
        Me.lblMovementY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovementY.RefreshWindow = Nothing
        Me.lblMovementY.Size = New System.Drawing.Size(120, 19)
        Me.lblMovementY.StopChangeEvent = True
        Me.lblMovementY.TabIndex = 52
        Me.lblMovementY.Text = "Y軸移動量 ："
        Me.lblMovementY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovementY.TextIdent = "lblMovementY"
        Me.lblMovementY.TransparentBackground = True
        Me.lblMovementY.UnitNo = -1
        '
        'lblMovementX
        '
        Me.lblMovementX.DataIdent = ""
        Me.lblMovementX.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMovementX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovementX.Location = New System.Drawing.Point(9, 30)
        Me.lblMovementX.Name = "lblMovementX"
        Me.lblMovementX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovementX.RefreshWindow = Nothing
        Me.lblMovementX.Size = New System.Drawing.Size(120, 19)
        Me.lblMovementX.StopChangeEvent = True
        Me.lblMovementX.TabIndex = 51
        Me.lblMovementX.Text = "X軸移動量 ："
        Me.lblMovementX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovementX.TextIdent = "lblMovementX"
        Me.lblMovementX.TransparentBackground = True
        Me.lblMovementX.UnitNo = -1
        '
        'valMovementTheta
        '
        Me.valMovementTheta.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NowArray
        Me.valMovementTheta.DataIdent = "moveTheta"
        Me.valMovementTheta.DataType = FZ_CustomControl.DATATYPE.ActualNumber
        Me.valMovementTheta.DecimalDigits = 4
        Me.valMovementTheta.Interval = 100
        Me.valMovementTheta.Location = New System.Drawing.Point(140, 85)
        Me.valMovementTheta.MaxValue = 99999.9999R
        Me.valMovementTheta.MinValue = -99999.9999R
        Me.valMovementTheta.Name = "valMovementTheta"
        Me.valMovementTheta.PushChange = 1.0R
        Me.valMovementTheta.PushMargin = 500
        Me.valMovementTheta.RefreshWindow = Me.imgMain
        Me.valMovementTheta.Size = New System.Drawing.Size(180, 25)
        Me.valMovementTheta.StopChangeEvent = True
        Me.valMovementTheta.TabIndex = 2
        Me.valMovementTheta.Text = "ValueSetControl3"
        Me.valMovementTheta.TextIdent = ""
        Me.valMovementTheta.TransparentBackground = True
        Me.valMovementTheta.UnitNo = -1
        Me.valMovementTheta.Value = 0.0R
        '
        'valMovementY
        '
        Me.valMovementY.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NowArray
        Me.valMovementY.DataIdent = "moveY"
        Me.valMovementY.DataType = FZ_CustomControl.DATATYPE.ActualNumber
        Me.valMovementY.DecimalDigits = 4
        Me.valMovementY.Interval = 100
        Me.valMovementY.Location = New System.Drawing.Point(140, 55)
        Me.valMovementY.MaxValue = 99999.9999R
        Me.valMovementY.MinValue = -99999.9999R
        Me.valMovementY.Name = "valMovementY"
        Me.valMovementY.PushChange = 1.0R
        Me.valMovementY.PushMargin = 500
        Me.valMovementY.RefreshWindow = Me.imgMain
        Me.valMovementY.Size = New System.Drawing.Size(180, 25)
        Me.valMovementY.StopChangeEvent = True
        Me.valMovementY.TabIndex = 1
        Me.valMovementY.Text = "ValueSetControl2"
        Me.valMovementY.TextIdent = ""
        Me.valMovementY.TransparentBackground = True
        Me.valMovementY.UnitNo = -1
        Me.valMovementY.Value = 0.0R
        '
        'valMovementX
        '
        Me.valMovementX.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NowArray
        Me.valMovementX.DataIdent = "moveX"
        Me.valMovementX.DataType = FZ_CustomControl.DATATYPE.ActualNumber
        Me.valMovementX.DecimalDigits = 4
        Me.valMovementX.Interval = 100
        Me.valMovementX.Location = New System.Drawing.Point(140, 25)
        Me.valMovementX.MaxValue = 99999.9999R
        Me.valMovementX.MinValue = -99999.9999R
        Me.valMovementX.Name = "valMovementX"
        Me.valMovementX.PushChange = 1.0R
        Me.valMovementX.PushMargin = 500
        Me.valMovementX.RefreshWindow = Me.imgMain
        Me.valMovementX.Size = New System.Drawing.Size(180, 25)
        Me.valMovementX.StopChangeEvent = True
        Me.valMovementX.TabIndex = 0
        Me.valMovementX.Text = "ValueSetControl1"
        Me.valMovementX.TextIdent = ""
        Me.valMovementX.TransparentBackground = True
        Me.valMovementX.UnitNo = -1
        Me.valMovementX.Value = 0.0R
        '
        'grpCurrentSettingXY
        '
        Me.grpCurrentSettingXY.Controls.Add(Me.valCurrentAxisY1)
        Me.grpCurrentSettingXY.Controls.Add(Me.valCurrentAxisX1)
        Me.grpCurrentSettingXY.Controls.Add(Me.LabelEx23)
        Me.grpCurrentSettingXY.Controls.Add(Me.LabelEx27)
        Me.grpCurrentSettingXY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCurrentSettingXY.FrameWidth = 2
        Me.grpCurrentSettingXY.Location = New System.Drawing.Point(13, 95)
        Me.grpCurrentSettingXY.Name = "grpCurrentSettingXY"
        Me.grpCurrentSettingXY.Size = New System.Drawing.Size(341, 90)
        Me.grpCurrentSettingXY.TextIdent = "grpCurrentSetting"
        Me.grpCurrentSettingXY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCurrentSettingXY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCurrentSettingXY.TitleText = "現在の軸位置"
        Me.grpCurrentSettingXY.TransparentBackground = False
        '
        'valCurrentAxisY1
        '
        Me.valCurrentAxisY1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NowArray
        Me.valCurrentAxisY1.DataIdent = "currentPosY"
        Me.valCurrentAxisY1.DataType = FZ_CustomControl.DATATYPE.ActualNumber
        Me.valCurrentAxisY1.DecimalDigits = 4
        Me.valCurrentAxisY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCurrentAxisY1.Interval = 100
        Me.valCurrentAxisY1.Location = New System.Drawing.Point(140, 55)
        Me.valCurrentAxisY1.MaxValue = 99999.9999R
        Me.valCurrentAxisY1.MinValue = -99999.9999R
        Me.valCurrentAxisY1.Name = "valCurrentAxisY1"
        Me.valCurrentAxisY1.PushChange = 1.0R
        Me.valCurrentAxisY1.PushMargin = 500
        Me.valCurrentAxisY1.RefreshWindow = Me.imgMain
        Me.valCurrentAxisY1.Size = New System.Drawing.Size(180, 25)
        Me.valCurrentAxisY1.StopChangeEvent = True
        Me.valCurrentAxisY1.TabIndex = 27
        Me.valCurrentAxisY1.Text = "ValueSetControl1"
        Me.valCurrentAxisY1.TextIdent = ""
        Me.valCurrentAxisY1.TransparentBackground = True
        Me.valCurrentAxisY1.UnitNo = -1
        Me.valCurrentAxisY1.Value = 0.0R
        '
        'valCurrentAxisX1
        '
        Me.valCurrentAxisX1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NowArray
        Me.valCurrentAxisX1.DataIdent = "currentPosX"
        Me.valCurrentAxisX1.DataType = FZ_CustomControl.DATATYPE.ActualNumber
        Me.valCurrentAxisX1.DecimalDigits = 4
        Me.valCurrentAxisX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCurrentAxisX1.Interval = 100
        Me.valCurrentAxisX1.Location = New System.Drawing.Point(140, 25)
        Me.valCurrentAxisX1.MaxValue = 99999.9999R
        Me.valCurrentAxisX1.MinValue = -99999.9999R
        Me.valCurrentAxisX1.Name = "valCurrentAxisX1"
        Me.valCurrentAxisX1.PushChange = 1.0R
        Me.valCurrentAxisX1.PushMargin = 500
        Me.valCurrentAxisX1.RefreshWindow = Me.imgMain
        Me.valCurrentAxisX1.Size = New System.Drawing.Size(180, 25)
        Me.valCurrentAxisX1.StopChangeEvent = True
        Me.valCurrentAxisX1.TabIndex = 16
        Me.valCurrentAxisX1.Text = "ValueSetControl1"
        Me.valCurrentAxisX1.TextIdent = ""
        Me.valCurrentAxisX1.TransparentBackground = True
        Me.valCurrentAxisX1.UnitNo = -1
        Me.valCurrentAxisX1.Value = 0.0R
        '
        'LabelEx23
        '
        Me.LabelEx23.DataIdent = ""
        Me.LabelEx23.DataType = FZ_CustomControl.DATATYPE.None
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
        Me.LabelEx27.DataType = FZ_CustomControl.DATATYPE.None
        Me.LabelEx27.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx27.Location = New System.Drawing.Point(13, 30)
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
    End Sub

End Class
