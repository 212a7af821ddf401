Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " Windows フォーム デザイナで生成されたコード "

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'lblThetaKindXYT
        '
        Me.lblThetaKindXYT.Name = "lblThetaKindXYT"
        Me.lblThetaKindXYT.PasswordChar = ChrW(0)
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
        Me.lblStageType2.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblStageType2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStageType2.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType2.Name = "lblStageType2"
        Me.lblStageType2.PasswordChar = ChrW(0)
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
        Me.lblRotPolarVal2.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblRotPolarVal2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRotPolarVal2.Location = New System.Drawing.Point(15, 50)
        Me.lblRotPolarVal2.Name = "lblRotPolarVal2"
        Me.lblRotPolarVal2.PasswordChar = ChrW(0)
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
        Me.lblStageXYT.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblStageXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStageXYT.Location = New System.Drawing.Point(193, 25)
        Me.lblStageXYT.Name = "lblStageXYT"
        Me.lblStageXYT.PasswordChar = ChrW(0)
        Me.lblStageXYT.RefreshWindow = Nothing
        Me.lblStageXYT.Size = New System.Drawing.Size(115, 19)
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
        Me.lblRotXYT.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblRotXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRotXYT.Location = New System.Drawing.Point(193, 50)
        Me.lblRotXYT.Name = "lblRotXYT"
        Me.lblRotXYT.PasswordChar = ChrW(0)
        Me.lblRotXYT.RefreshWindow = Nothing
        Me.lblRotXYT.Size = New System.Drawing.Size(115, 19)
        Me.lblRotXYT.StopChangeEvent = True
        Me.lblRotXYT.TabIndex = 47
        Me.lblRotXYT.Text = "正極性"
        Me.lblRotXYT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotXYT.TextIdent = ""
        Me.lblRotXYT.TransparentBackground = True
        Me.lblRotXYT.UnitNo = -1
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
        Me.grpDataUVW.Location = New System.Drawing.Point(451, 108)
        Me.grpDataUVW.Name = "grpDataUVW"
        Me.grpDataUVW.Size = New System.Drawing.Size(541, 425)
        Me.grpDataUVW.TabIndex = 72
        Me.grpDataUVW.TextIdent = "grpRefData"
        Me.grpDataUVW.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataUVW.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDataUVW.TitleText = "参照データ表示"
        Me.grpDataUVW.TransparentBackground = False
        '      
        'lblSliderYesOrNoUvw
        '      
        Me.lblSliderYesOrNoUvw.DataIdent = ""
        Me.lblSliderYesOrNoUvw.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblSliderYesOrNoUvw.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSliderYesOrNoUvw.Location = New System.Drawing.Point(130, 75)
        Me.lblSliderYesOrNoUvw.Name = "lblSliderYesOrNoUvw"
        Me.lblSliderYesOrNoUvw.PasswordChar = ChrW(0)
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
        Me.lblSliderTypeUvw.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblSliderTypeUvw.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSliderTypeUvw.Location = New System.Drawing.Point(15, 75)
        Me.lblSliderTypeUvw.Name = "lblSliderTypeUvw"
        Me.lblSliderTypeUvw.PasswordChar = ChrW(0)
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
        Me.lblStageType4.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblStageType4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStageType4.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType4.Name = "lblStageType4"
        Me.lblStageType4.PasswordChar = ChrW(0)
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
        Me.lblRotPolarVal4.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblRotPolarVal4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRotPolarVal4.Location = New System.Drawing.Point(15, 50)
        Me.lblRotPolarVal4.Name = "lblRotPolarVal4"
        Me.lblRotPolarVal4.PasswordChar = ChrW(0)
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
        Me.lblStageUVW.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblStageUVW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStageUVW.Location = New System.Drawing.Point(130, 25)
        Me.lblStageUVW.Name = "lblStageUVW"
        Me.lblStageUVW.PasswordChar = ChrW(0)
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
        Me.lblRotUVW.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblRotUVW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRotUVW.Location = New System.Drawing.Point(130, 50)
        Me.lblRotUVW.Name = "lblRotUVW"
        Me.lblRotUVW.PasswordChar = ChrW(0)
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
        Me.grpAxisKind1.TabIndex = 63
        Me.grpAxisKind1.TextIdent = "grpAxisKind"
        Me.grpAxisKind1.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpAxisKind1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpAxisKind1.TitleText = "軸極性"
        Me.grpAxisKind1.TransparentBackground = False
        '      
        'lblAxisV1
        '      
        Me.lblAxisV1.DataIdent = ""
        Me.lblAxisV1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblAxisV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAxisV1.Location = New System.Drawing.Point(260, 25)
        Me.lblAxisV1.Name = "lblAxisV1"
        Me.lblAxisV1.PasswordChar = ChrW(0)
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
        Me.lblAxisW1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblAxisW1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAxisW1.Location = New System.Drawing.Point(15, 50)
        Me.lblAxisW1.Name = "lblAxisW1"
        Me.lblAxisW1.PasswordChar = ChrW(0)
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
        Me.lblAxisU1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblAxisU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAxisU1.Location = New System.Drawing.Point(15, 25)
        Me.lblAxisU1.Name = "lblAxisU1"
        Me.lblAxisU1.PasswordChar = ChrW(0)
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
        Me.lblAxisKindW1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblAxisKindW1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAxisKindW1.Location = New System.Drawing.Point(110, 50)
        Me.lblAxisKindW1.Name = "lblAxisKindW1"
        Me.lblAxisKindW1.PasswordChar = ChrW(0)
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
        Me.lblAxisKindU1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblAxisKindU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAxisKindU1.Location = New System.Drawing.Point(110, 25)
        Me.lblAxisKindU1.Name = "lblAxisKindU1"
        Me.lblAxisKindU1.PasswordChar = ChrW(0)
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
        Me.lblAxisKindV1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblAxisKindV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAxisKindV1.Location = New System.Drawing.Point(351, 25)
        Me.lblAxisKindV1.Name = "lblAxisKindV1"
        Me.lblAxisKindV1.PasswordChar = ChrW(0)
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
        Me.grpAxisSetting1.TabIndex = 64
        Me.grpAxisSetting1.TextIdent = "grpAxisSetting"
        Me.grpAxisSetting1.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpAxisSetting1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpAxisSetting1.TitleText = "軸設定"
        Me.grpAxisSetting1.TransparentBackground = False
        '      
        'lblTH3_1
        '      
        Me.lblTH3_1.DataIdent = ""
        Me.lblTH3_1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblTH3_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTH3_1.Location = New System.Drawing.Point(260, 75)
        Me.lblTH3_1.Name = "lblTH3_1"
        Me.lblTH3_1.PasswordChar = ChrW(0)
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
        Me.lblTH2_1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblTH2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTH2_1.Location = New System.Drawing.Point(260, 50)
        Me.lblTH2_1.Name = "lblTH2_1"
        Me.lblTH2_1.PasswordChar = ChrW(0)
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
        Me.lblR3_1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblR3_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblR3_1.Location = New System.Drawing.Point(15, 75)
        Me.lblR3_1.Name = "lblR3_1"
        Me.lblR3_1.PasswordChar = ChrW(0)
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
        Me.lblR2_1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblR2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblR2_1.Location = New System.Drawing.Point(15, 50)
        Me.lblR2_1.Name = "lblR2_1"
        Me.lblR2_1.PasswordChar = ChrW(0)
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
        Me.lblTH1_1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblTH1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTH1_1.Location = New System.Drawing.Point(260, 25)
        Me.lblTH1_1.Name = "lblTH1_1"
        Me.lblTH1_1.PasswordChar = ChrW(0)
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
        Me.lblR1_1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblR1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblR1_1.Location = New System.Drawing.Point(15, 25)
        Me.lblR1_1.Name = "lblR1_1"
        Me.lblR1_1.PasswordChar = ChrW(0)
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
        Me.lblTH1Value1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblTH1Value1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTH1Value1.Location = New System.Drawing.Point(351, 25)
        Me.lblTH1Value1.Name = "lblTH1Value1"
        Me.lblTH1Value1.PasswordChar = ChrW(0)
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
        Me.lblTH2Value1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblTH2Value1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTH2Value1.Location = New System.Drawing.Point(351, 50)
        Me.lblTH2Value1.Name = "lblTH2Value1"
        Me.lblTH2Value1.PasswordChar = ChrW(0)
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
        Me.lblTH3Value1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblTH3Value1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTH3Value1.Location = New System.Drawing.Point(351, 75)
        Me.lblTH3Value1.Name = "lblTH3Value1"
        Me.lblTH3Value1.PasswordChar = ChrW(0)
        Me.lblTH3Value1.RefreshWindow = Nothing
        Me.lblTH3Value1.Size = New System.Drawing.Size(125, 19)
        Me.lblTH3Value1.StopChangeEvent = True
        Me.lblTH3Value1.TabIndex = 82
        Me.lblTH3Value1.Text = "0.000000"
        Me.lblTH3Value1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTH3Value1.TextIdent = ""
        Me.lblTH3Value1.TransparentBackground = True
        Me.lblTH3Value1.UnitNo = -1
        '      
        'lblR1Value1
        '      
        Me.lblR1Value1.DataIdent = ""
        Me.lblR1Value1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblR1Value1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblR1Value1.Location = New System.Drawing.Point(110, 25)
        Me.lblR1Value1.Name = "lblR1Value1"
        Me.lblR1Value1.PasswordChar = ChrW(0)
        Me.lblR1Value1.RefreshWindow = Nothing
        Me.lblR1Value1.Size = New System.Drawing.Size(125, 19)
        Me.lblR1Value1.StopChangeEvent = True
        Me.lblR1Value1.TabIndex = 44
        Me.lblR1Value1.Text = "0.000000"
        Me.lblR1Value1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblR1Value1.TextIdent = ""
        Me.lblR1Value1.TransparentBackground = True
        Me.lblR1Value1.UnitNo = -1
        '      
        'lblR2Value1
        '      
        Me.lblR2Value1.DataIdent = ""
        Me.lblR2Value1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblR2Value1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblR2Value1.Location = New System.Drawing.Point(110, 50)
        Me.lblR2Value1.Name = "lblR2Value1"
        Me.lblR2Value1.PasswordChar = ChrW(0)
        Me.lblR2Value1.RefreshWindow = Nothing
        Me.lblR2Value1.Size = New System.Drawing.Size(125, 19)
        Me.lblR2Value1.StopChangeEvent = True
        Me.lblR2Value1.TabIndex = 45
        Me.lblR2Value1.Text = "0.000000"
        Me.lblR2Value1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblR2Value1.TextIdent = ""
        Me.lblR2Value1.TransparentBackground = True
        Me.lblR2Value1.UnitNo = -1
        '      
        'lblR3Value1
        '      
        Me.lblR3Value1.DataIdent = ""
        Me.lblR3Value1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblR3Value1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblR3Value1.Location = New System.Drawing.Point(110, 75)
        Me.lblR3Value1.Name = "lblR3Value1"
        Me.lblR3Value1.PasswordChar = ChrW(0)
        Me.lblR3Value1.RefreshWindow = Nothing
        Me.lblR3Value1.Size = New System.Drawing.Size(125, 19)
        Me.lblR3Value1.StopChangeEvent = True
        Me.lblR3Value1.TabIndex = 46
        Me.lblR3Value1.Text = "0.000000"
        Me.lblR3Value1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblR3Value1.TextIdent = ""
        Me.lblR3Value1.TransparentBackground = True
        Me.lblR3Value1.UnitNo = -1
        '      
        'grpCoordSetting1
        '      
        Me.grpCoordSetting1.Controls.Add(Me.lblUYValue1)
        Me.grpCoordSetting1.Controls.Add(Me.lblVYValue1)
        Me.grpCoordSetting1.Controls.Add(Me.lblWYValue1)
        Me.grpCoordSetting1.Controls.Add(Me.lblCenterYValue1)
        Me.grpCoordSetting1.Controls.Add(Me.lblRotCenterY1)
        Me.grpCoordSetting1.Controls.Add(Me.lblWY1)
        Me.grpCoordSetting1.Controls.Add(Me.lblRotCenterX1)
        Me.grpCoordSetting1.Controls.Add(Me.lblVY1)
        Me.grpCoordSetting1.Controls.Add(Me.lblWX1)
        Me.grpCoordSetting1.Controls.Add(Me.lblVX1)
        Me.grpCoordSetting1.Controls.Add(Me.lblUY1)
        Me.grpCoordSetting1.Controls.Add(Me.lblUX1)
        Me.grpCoordSetting1.Controls.Add(Me.lblUXValue1)
        Me.grpCoordSetting1.Controls.Add(Me.lblVXValue1)
        Me.grpCoordSetting1.Controls.Add(Me.lblWXValue1)
        Me.grpCoordSetting1.Controls.Add(Me.lblCenterXValue1)
        Me.grpCoordSetting1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCoordSetting1.FrameWidth = 2
        Me.grpCoordSetting1.Location = New System.Drawing.Point(15, 282)
        Me.grpCoordSetting1.Name = "grpCoordSetting1"
        Me.grpCoordSetting1.Size = New System.Drawing.Size(507, 132)
        Me.grpCoordSetting1.TabIndex = 65
        Me.grpCoordSetting1.TextIdent = "grpCoordSetting"
        Me.grpCoordSetting1.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCoordSetting1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCoordSetting1.TitleText = "座標設定"
        Me.grpCoordSetting1.TransparentBackground = False
        '      
        'lblUYValue1
        '      
        Me.lblUYValue1.DataIdent = ""
        Me.lblUYValue1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblUYValue1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblUYValue1.Location = New System.Drawing.Point(351, 25)
        Me.lblUYValue1.Name = "lblUYValue1"
        Me.lblUYValue1.PasswordChar = ChrW(0)
        Me.lblUYValue1.RefreshWindow = Nothing
        Me.lblUYValue1.Size = New System.Drawing.Size(125, 19)
        Me.lblUYValue1.StopChangeEvent = True
        Me.lblUYValue1.TabIndex = 80
        Me.lblUYValue1.Text = "0.000000"
        Me.lblUYValue1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblUYValue1.TextIdent = ""
        Me.lblUYValue1.TransparentBackground = True
        Me.lblUYValue1.UnitNo = -1
        '      
        'lblVYValue1
        '      
        Me.lblVYValue1.DataIdent = ""
        Me.lblVYValue1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblVYValue1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblVYValue1.Location = New System.Drawing.Point(351, 50)
        Me.lblVYValue1.Name = "lblVYValue1"
        Me.lblVYValue1.PasswordChar = ChrW(0)
        Me.lblVYValue1.RefreshWindow = Nothing
        Me.lblVYValue1.Size = New System.Drawing.Size(125, 19)
        Me.lblVYValue1.StopChangeEvent = True
        Me.lblVYValue1.TabIndex = 81
        Me.lblVYValue1.Text = "0.000000"
        Me.lblVYValue1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblVYValue1.TextIdent = ""
        Me.lblVYValue1.TransparentBackground = True
        Me.lblVYValue1.UnitNo = -1
        '      
        'lblWYValue1
        '      
        Me.lblWYValue1.DataIdent = ""
        Me.lblWYValue1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblWYValue1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWYValue1.Location = New System.Drawing.Point(351, 75)
        Me.lblWYValue1.Name = "lblWYValue1"
        Me.lblWYValue1.PasswordChar = ChrW(0)
        Me.lblWYValue1.RefreshWindow = Nothing
        Me.lblWYValue1.Size = New System.Drawing.Size(125, 19)
        Me.lblWYValue1.StopChangeEvent = True
        Me.lblWYValue1.TabIndex = 82
        Me.lblWYValue1.Text = "0.000000"
        Me.lblWYValue1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblWYValue1.TextIdent = ""
        Me.lblWYValue1.TransparentBackground = True
        Me.lblWYValue1.UnitNo = -1
        '      
        'lblCenterYValue1
        '      
        Me.lblCenterYValue1.DataIdent = ""
        Me.lblCenterYValue1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblCenterYValue1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCenterYValue1.Location = New System.Drawing.Point(395, 100)
        Me.lblCenterYValue1.Name = "lblCenterYValue1"
        Me.lblCenterYValue1.PasswordChar = ChrW(0)
        Me.lblCenterYValue1.RefreshWindow = Nothing
        Me.lblCenterYValue1.Size = New System.Drawing.Size(81, 19)
        Me.lblCenterYValue1.StopChangeEvent = True
        Me.lblCenterYValue1.TabIndex = 84
        Me.lblCenterYValue1.Text = "0.000000"
        Me.lblCenterYValue1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCenterYValue1.TextIdent = ""
        Me.lblCenterYValue1.TransparentBackground = True
        Me.lblCenterYValue1.UnitNo = -1
        '      
        'lblRotCenterY1
        '      
        Me.lblRotCenterY1.DataIdent = ""
        Me.lblRotCenterY1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblRotCenterY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRotCenterY1.Location = New System.Drawing.Point(260, 100)
        Me.lblRotCenterY1.Name = "lblRotCenterY1"
        Me.lblRotCenterY1.PasswordChar = ChrW(0)
        Me.lblRotCenterY1.RefreshWindow = Nothing
        Me.lblRotCenterY1.Size = New System.Drawing.Size(134, 19)
        Me.lblRotCenterY1.StopChangeEvent = True
        Me.lblRotCenterY1.TabIndex = 76
        Me.lblRotCenterY1.Text = "回転中心Y ："
        Me.lblRotCenterY1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotCenterY1.TextIdent = "lblRotCenterY"
        Me.lblRotCenterY1.TransparentBackground = True
        Me.lblRotCenterY1.UnitNo = -1
        '      
        'lblWY1
        '      
        Me.lblWY1.DataIdent = ""
        Me.lblWY1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblWY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWY1.Location = New System.Drawing.Point(260, 75)
        Me.lblWY1.Name = "lblWY1"
        Me.lblWY1.PasswordChar = ChrW(0)
        Me.lblWY1.RefreshWindow = Nothing
        Me.lblWY1.Size = New System.Drawing.Size(90, 19)
        Me.lblWY1.StopChangeEvent = True
        Me.lblWY1.TabIndex = 77
        Me.lblWY1.Text = "WY ："
        Me.lblWY1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWY1.TextIdent = "lblWY"
        Me.lblWY1.TransparentBackground = True
        Me.lblWY1.UnitNo = -1
        '      
        'lblRotCenterX1
        '      
        Me.lblRotCenterX1.DataIdent = ""
        Me.lblRotCenterX1.DataType = FZ_CustomControl.DATATYPE.S_Bool
        Me.lblRotCenterX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRotCenterX1.Location = New System.Drawing.Point(15, 100)
        Me.lblRotCenterX1.Name = "lblRotCenterX1"
        Me.lblRotCenterX1.PasswordChar = ChrW(0)
        Me.lblRotCenterX1.RefreshWindow = Nothing
        Me.lblRotCenterX1.Size = New System.Drawing.Size(134, 19)
        Me.lblRotCenterX1.StopChangeEvent = True
        Me.lblRotCenterX1.TabIndex = 79
        Me.lblRotCenterX1.Text = "回転中心X ："
        Me.lblRotCenterX1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotCenterX1.TextIdent = "lblRotCenterX"
        Me.lblRotCenterX1.TransparentBackground = True
        Me.lblRotCenterX1.UnitNo = -1
    End Sub

#End Region

End Class
