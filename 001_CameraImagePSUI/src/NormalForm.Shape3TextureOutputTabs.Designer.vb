Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使って変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        '
        'sldShapeContrast2
        '
        Me.sldShapeContrast2.Text = "SliderSet1"
        Me.sldShapeContrast2.TextIdent = ""
        Me.sldShapeContrast2.TickFrequency = 2
        Me.sldShapeContrast2.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldShapeContrast2.Title = ""
        Me.sldShapeContrast2.TrackBarOnly = False
        Me.sldShapeContrast2.TransparentBackground = True
        Me.sldShapeContrast2.UnitNo = -1
        '
        'lblShapeSize2
        '
        Me.lblShapeSize2.DataIdent = ""
        Me.lblShapeSize2.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.lblShapeSize2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblShapeSize2.Location = New System.Drawing.Point(12, 64)
        Me.lblShapeSize2.Name = "lblShapeSize2"
        Me.lblShapeSize2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeSize2.Size = New System.Drawing.Size(150, 20)
        Me.lblShapeSize2.StopChangeEvent = True
        Me.lblShapeSize2.TabIndex = 47
        Me.lblShapeSize2.Text = "最大欠陥サイズ : "
        Me.lblShapeSize2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShapeSize2.TextIdent = ""
        Me.lblShapeSize2.TransparentBackground = True
        Me.lblShapeSize2.UnitNo = -1
        '
        'sldShapeSize2
        '
        Me.sldShapeSize2.DataIdent = "shapeSize2"
        Me.sldShapeSize2.DataType = FZ_CustomControl.DATATYPE.DATA_REAL
        Me.sldShapeSize2.DecimalDigits = 0
        Me.sldShapeSize2.Interval = 100
        Me.sldShapeSize2.LargeChange = 10
        Me.sldShapeSize2.Location = New System.Drawing.Point(84, 60)
        Me.sldShapeSize2.MaxValue = 100
        Me.sldShapeSize2.Measurement = 0
        Me.sldShapeSize2.MinValue = 1
        Me.sldShapeSize2.Name = "sldShapeSize2"
        Me.sldShapeSize2.PushMargin = 500
        Me.sldShapeSize2.Size = New System.Drawing.Size(260, 45)
        Me.sldShapeSize2.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SLIDER_MODE_NORMAL
        Me.sldShapeSize2.SmallChange = 1
        Me.sldShapeSize2.StopChangeEvent = True
        Me.sldShapeSize2.TabIndex = 46
        Me.sldShapeSize2.TabStop = False
        Me.sldShapeSize2.Text = "SliderSet1"
        Me.sldShapeSize2.TextIdent = ""
        Me.sldShapeSize2.TickFrequency = 20
        Me.sldShapeSize2.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldShapeSize2.Title = ""
        Me.sldShapeSize2.TrackBarOnly = False
        Me.sldShapeSize2.TransparentBackground = True
        Me.sldShapeSize2.UnitNo = -1
        '
        'ckbEnableShape2
        '
        Me.ckbEnableShape2.DataIdent = "processShape2"
        Me.ckbEnableShape2.DataType = FZ_CustomControl.DATATYPE.DATA_REAL
        Me.ckbEnableShape2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ckbEnableShape2.Location = New System.Drawing.Point(15, 30)
        Me.ckbEnableShape2.Name = "ckbEnableShape2"
        Me.ckbEnableShape2.Size = New System.Drawing.Size(124, 18)
        Me.ckbEnableShape2.TabIndex = 0
        Me.ckbEnableShape2.Text = "有効"
        Me.ckbEnableShape2.TextIdent = ""
        Me.ckbEnableShape2.UnitNo = -1
        Me.ckbEnableShape2.ValueOff = 0
        Me.ckbEnableShape2.ValueOn = 1
        '
        'tabSetShape3
        '
        Me.tabSetShape3.Controls.Add(Me.grpShape3Param)
        Me.tabSetShape3.Location = New System.Drawing.Point(4, 23)
        Me.tabSetShape3.Name = "tabSetShape3"
        Me.tabSetShape3.Size = New System.Drawing.Size(1016, 687)
        Me.tabSetShape3.Text = "形状3"
        '
        'grpShape3Param
        '
        Me.grpShape3Param.Controls.Add(Me.lblClipping3)
        Me.grpShape3Param.Controls.Add(Me.btnShape3Detail)
        Me.grpShape3Param.Controls.Add(Me.sldClipping3)
        Me.grpShape3Param.Controls.Add(Me.sldShapeRateXY3)
        Me.grpShape3Param.Controls.Add(Me.lblShapeSizeMargin3)
        Me.grpShape3Param.Controls.Add(Me.sldShapeSizeMargin3)
        Me.grpShape3Param.Controls.Add(Me.lblShapeRateY3)
        Me.grpShape3Param.Controls.Add(Me.lblShapeRateX3)
        Me.grpShape3Param.Controls.Add(Me.lblShapeRateXY3)
        Me.grpShape3Param.Controls.Add(Me.btnShape3Return)
        Me.grpShape3Param.Controls.Add(Me.lblShapeNoise3)
        Me.grpShape3Param.Controls.Add(Me.lblShapeContrast3)
        Me.grpShape3Param.Controls.Add(Me.sldShapeNoise3)
        Me.grpShape3Param.Controls.Add(Me.sldShapeContrast3)
        Me.grpShape3Param.Controls.Add(Me.lblShapeSize3)
        Me.grpShape3Param.Controls.Add(Me.sldShapeSize3)
        Me.grpShape3Param.Controls.Add(Me.ckbEnableShape3)
        Me.grpShape3Param.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpShape3Param.FrameWidth = 2
        Me.grpShape3Param.Location = New System.Drawing.Point(3, 63)
        Me.grpShape3Param.Name = "grpShape3Param"
        Me.grpShape3Param.Size = New System.Drawing.Size(361, 485)
        Me.grpShape3Param.TextIdent = ""
        Me.grpShape3Param.TitleColor = System.Drawing.Color.Black
        Me.grpShape3Param.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpShape3Param.TitleText = "設定"
        Me.grpShape3Param.TransparentBackground = False
        '
        'btnShape3Detail
        '
        Me.btnShape3Detail.BorderColor = System.Drawing.Color.Empty
        Me.btnShape3Detail.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnShape3Detail.DataIdent = ""
        Me.btnShape3Detail.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.btnShape3Detail.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnShape3Detail.Location = New System.Drawing.Point(233, 205)
        Me.btnShape3Detail.Name = "btnShape3Detail"
        Me.btnShape3Detail.Size = New System.Drawing.Size(111, 40)
        Me.btnShape3Detail.StopChangeEvent = True
        Me.btnShape3Detail.TabIndex = 50
        Me.btnShape3Detail.Text = "詳細設定"
        Me.btnShape3Detail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShape3Detail.TextIdent = ""
        Me.btnShape3Detail.TransparentBackground = False
        Me.btnShape3Detail.UnitNo = -1
        '
        'sldClipping3
        '
        Me.sldClipping3.ArrayMode = FZ_CustomControl.ARRAYSTYLE.SLIDER_MODE_NORMAL
        Me.sldClipping3.DataIdent = ""
        Me.sldClipping3.DataIdentLow = "lowerClipVal3"
        Me.sldClipping3.DataIdentUpp = "upperClipVal3"
        Me.sldClipping3.DataType = FZ_CustomControl.DATATYPE.DATA_REAL
        Me.sldClipping3.DecimalDigits = 0
        Me.sldClipping3.Interval = 100
        Me.sldClipping3.LargeChange = 10
        Me.sldClipping3.Location = New System.Drawing.Point(163, 205)
        Me.sldClipping3.LowValue = 1
        Me.sldClipping3.MaxValue = 255
        Me.sldClipping3.MinValue = 1
        Me.sldClipping3.Name = "sldClipping3"
        Me.sldClipping3.PushMargin = 500
        Me.sldClipping3.Size = New System.Drawing.Size(176, 80)
        Me.sldClipping3.SliderPosReverse = False
        Me.sldClipping3.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SLIDER_MODE_NORMAL
        Me.sldClipping3.SmallChange = 1
        Me.sldClipping3.StopChangeEvent = True
        Me.sldClipping3.TabIndex = 68
        Me.sldClipping3.Text = "LimitSlider2"
        Me.sldClipping3.TextIdent = ""
        Me.sldClipping3.TickFrequency = 25
        Me.sldClipping3.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldClipping3.TransparentBackground = True
        Me.sldClipping3.UnitNo = -1
        Me.sldClipping3.UppValue = 255
        '
        'sldShapeRateXY3
        '
        Me.sldShapeRateXY3.DataIdent = "shapeRateXY3"
        Me.sldShapeRateXY3.DataType = FZ_CustomControl.DATATYPE.DATA_REAL
        Me.sldShapeRateXY3.DecimalDigits = 0
        Me.sldShapeRateXY3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldShapeRateXY3.Interval = 100
        Me.sldShapeRateXY3.LargeChange = 1
        Me.sldShapeRateXY3.Location = New System.Drawing.Point(193, 349)
        Me.sldShapeRateXY3.MaxValue = 4
        Me.sldShapeRateXY3.Measurement = 2
        Me.sldShapeRateXY3.MinValue = 0
        Me.sldShapeRateXY3.Name = "sldShapeRateXY3"
        Me.sldShapeRateXY3.PushMargin = 500
        Me.sldShapeRateXY3.Size = New System.Drawing.Size(102, 45)
        Me.sldShapeRateXY3.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SLIDER_MODE_NORDER
        Me.sldShapeRateXY3.SmallChange = 1
        Me.sldShapeRateXY3.StopChangeEvent = True
        Me.sldShapeRateXY3.TabIndex = 67
        Me.sldShapeRateXY3.TabStop = False
        Me.sldShapeRateXY3.TextIdent = ""
        Me.sldShapeRateXY3.TickFrequency = 1
        Me.sldShapeRateXY3.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldShapeRateXY3.Title = "label"
        Me.sldShapeRateXY3.TrackBarOnly = True
        Me.sldShapeRateXY3.TransparentBackground = True
        Me.sldShapeRateXY3.UnitNo = -1
        '
        'lblShapeSizeMargin3
        '
        Me.lblShapeSizeMargin3.DataIdent = ""
        Me.lblShapeSizeMargin3.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.lblShapeSizeMargin3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblShapeSizeMargin3.Location = New System.Drawing.Point(12, 302)
        Me.lblShapeSizeMargin3.Name = "lblShapeSizeMargin3"
        Me.lblShapeSizeMargin3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeSizeMargin3.Size = New System.Drawing.Size(150, 20)
        Me.lblShapeSizeMargin3.StopChangeEvent = True
        Me.lblShapeSizeMargin3.TabIndex = 66
        Me.lblShapeSizeMargin3.Text = "抽出サイズマージン : "
        Me.lblShapeSizeMargin3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShapeSizeMargin3.TextIdent = ""
        Me.lblShapeSizeMargin3.TransparentBackground = True
        Me.lblShapeSizeMargin3.UnitNo = -1
        '
        'sldShapeSizeMargin3
        '
        Me.sldShapeSizeMargin3.DataIdent = "shapeSizeMargin3"
        Me.sldShapeSizeMargin3.DataType = FZ_CustomControl.DATATYPE.DATA_REAL
        Me.sldShapeSizeMargin3.DecimalDigits = 0
        Me.sldShapeSizeMargin3.Interval = 1
        Me.sldShapeSizeMargin3.LargeChange = 1
        Me.sldShapeSizeMargin3.Location = New System.Drawing.Point(84, 298)
        Me.sldShapeSizeMargin3.MaxValue = 5
        Me.sldShapeSizeMargin3.Measurement = 0
        Me.sldShapeSizeMargin3.MinValue = 0
        Me.sldShapeSizeMargin3.Name = "sldShapeSizeMargin3"
        Me.sldShapeSizeMargin3.PushMargin = 500
        Me.sldShapeSizeMargin3.Size = New System.Drawing.Size(260, 45)
        Me.sldShapeSizeMargin3.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SLIDER_MODE_NORMAL
        Me.sldShapeSizeMargin3.SmallChange = 1
        Me.sldShapeSizeMargin3.StopChangeEvent = True
        Me.sldShapeSizeMargin3.TabIndex = 65
        Me.sldShapeSizeMargin3.TabStop = False
        Me.sldShapeSizeMargin3.Text = "SliderSet1"
        Me.sldShapeSizeMargin3.TextIdent = ""
        Me.sldShapeSizeMargin3.TickFrequency = 1
        Me.sldShapeSizeMargin3.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldShapeSizeMargin3.Title = ""
        Me.sldShapeSizeMargin3.TrackBarOnly = False
        Me.sldShapeSizeMargin3.TransparentBackground = True
        Me.sldShapeSizeMargin3.UnitNo = -1
        '
        'lblShapeRateY3
        '
        Me.lblShapeRateY3.DataIdent = ""
        Me.lblShapeRateY3.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.lblShapeRateY3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblShapeRateY3.Location = New System.Drawing.Point(304, 352)
        Me.lblShapeRateY3.Name = "lblShapeRateY3"
        Me.lblShapeRateY3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeRateY3.Size = New System.Drawing.Size(33, 20)
        Me.lblShapeRateY3.StopChangeEvent = True
        Me.lblShapeRateY3.TabIndex = 63
        Me.lblShapeRateY3.Text = "Y"
        Me.lblShapeRateY3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblShapeRateY3.TextIdent = ""
        Me.lblShapeRateY3.TransparentBackground = True
        Me.lblShapeRateY3.UnitNo = -1
        '
        'lblShapeRateX3
        '
        Me.lblShapeRateX3.DataIdent = ""
        Me.lblShapeRateX3.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.lblShapeRateX3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblShapeRateX3.Location = New System.Drawing.Point(151, 352)
        Me.lblShapeRateX3.Name = "lblShapeRateX3"
        Me.lblShapeRateX3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeRateX3.Size = New System.Drawing.Size(33, 20)
        Me.lblShapeRateX3.StopChangeEvent = True
        Me.lblShapeRateX3.TabIndex = 60
        Me.lblShapeRateX3.Text = "X"
        Me.lblShapeRateX3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblShapeRateX3.TextIdent = ""
        Me.lblShapeRateX3.TransparentBackground = True
        Me.lblShapeRateX3.UnitNo = -1
        '
        'lblShapeRateXY3
        '
        Me.lblShapeRateXY3.DataIdent = ""
        Me.lblShapeRateXY3.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.lblShapeRateXY3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblShapeRateXY3.Location = New System.Drawing.Point(12, 352)
        Me.lblShapeRateXY3.Name = "lblShapeRateXY3"
        Me.lblShapeRateXY3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeRateXY3.Size = New System.Drawing.Size(150, 20)
        Me.lblShapeRateXY3.StopChangeEvent = True
        Me.lblShapeRateXY3.TabIndex = 61
        Me.lblShapeRateXY3.Text = "強調方向XY : "
        Me.lblShapeRateXY3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShapeRateXY3.TextIdent = ""
        Me.lblShapeRateXY3.TransparentBackground = True
        Me.lblShapeRateXY3.UnitNo = -1
        '
        'btnShape3Return
        '
        Me.btnShape3Return.BorderColor = System.Drawing.Color.Empty
        Me.btnShape3Return.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnShape3Return.DataIdent = ""
        Me.btnShape3Return.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.btnShape3Return.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnShape3Return.Location = New System.Drawing.Point(232, 424)
        Me.btnShape3Return.Name = "btnShape3Return"
        Me.btnShape3Return.Size = New System.Drawing.Size(111, 40)
        Me.btnShape3Return.StopChangeEvent = True
        Me.btnShape3Return.TabIndex = 64
        Me.btnShape3Return.Text = "戻る"
        Me.btnShape3Return.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShape3Return.TextIdent = ""
        Me.btnShape3Return.TransparentBackground = False
        Me.btnShape3Return.UnitNo = -1
        '
        'lblShapeNoise3
        '
        Me.lblShapeNoise3.DataIdent = ""
        Me.lblShapeNoise3.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.lblShapeNoise3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblShapeNoise3.Location = New System.Drawing.Point(12, 160)
        Me.lblShapeNoise3.Name = "lblShapeNoise3"
        Me.lblShapeNoise3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeNoise3.Size = New System.Drawing.Size(150, 20)
        Me.lblShapeNoise3.StopChangeEvent = True
        Me.lblShapeNoise3.TabIndex = 49
        Me.lblShapeNoise3.Text = "ノイズカットレベル : "
        Me.lblShapeNoise3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShapeNoise3.TextIdent = ""
        Me.lblShapeNoise3.TransparentBackground = True
        Me.lblShapeNoise3.UnitNo = -1
        '
        'lblShapeContrast3
        '
        Me.lblShapeContrast3.DataIdent = ""
        Me.lblShapeContrast3.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.lblShapeContrast3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblShapeContrast3.Location = New System.Drawing.Point(12, 112)
        Me.lblShapeContrast3.Name = "lblShapeContrast3"
        Me.lblShapeContrast3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeContrast3.Size = New System.Drawing.Size(150, 20)
        Me.lblShapeContrast3.StopChangeEvent = True
        Me.lblShapeContrast3.TabIndex = 49
        Me.lblShapeContrast3.Text = "ゲイン : "
        Me.lblShapeContrast3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShapeContrast3.TextIdent = ""
        Me.lblShapeContrast3.TransparentBackground = True
        Me.lblShapeContrast3.UnitNo = -1
        '
        'sldShapeNoise3
        '
        Me.sldShapeNoise3.DataIdent = "shapeNoise3"
        Me.sldShapeNoise3.DataType = FZ_CustomControl.DATATYPE.DATA_REAL
        Me.sldShapeNoise3.DecimalDigits = 0
        Me.sldShapeNoise3.Interval = 100
        Me.sldShapeNoise3.LargeChange = 10
        Me.sldShapeNoise3.Location = New System.Drawing.Point(84, 156)
        Me.sldShapeNoise3.MaxValue = 255
        Me.sldShapeNoise3.Measurement = 0
        Me.sldShapeNoise3.MinValue = 0
        Me.sldShapeNoise3.Name = "sldShapeNoise3"
        Me.sldShapeNoise3.PushMargin = 500
        Me.sldShapeNoise3.Size = New System.Drawing.Size(260, 45)
        Me.sldShapeNoise3.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SLIDER_MODE_NORMAL
        Me.sldShapeNoise3.SmallChange = 1
        Me.sldShapeNoise3.StopChangeEvent = True
        Me.sldShapeNoise3.TabIndex = 48
        Me.sldShapeNoise3.TabStop = False
        Me.sldShapeNoise3.Text = "SliderSet1"
        Me.sldShapeNoise3.TextIdent = ""
        Me.sldShapeNoise3.TickFrequency = 20
        Me.sldShapeNoise3.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldShapeNoise3.Title = ""
        Me.sldShapeNoise3.TrackBarOnly = False
        Me.sldShapeNoise3.TransparentBackground = True
        Me.sldShapeNoise3.UnitNo = -1
        '
        'sldShapeContrast3
        '
        Me.sldShapeContrast3.DataIdent = "shapeContrast3"
        Me.sldShapeContrast3.DataType = FZ_CustomControl.DATATYPE.DATA_REAL
        Me.sldShapeContrast3.DecimalDigits = 1
        Me.sldShapeContrast3.Interval = 100
        Me.sldShapeContrast3.LargeChange = 1
        Me.sldShapeContrast3.Location = New System.Drawing.Point(84, 108)
        Me.sldShapeContrast3.MaxValue = 10
        Me.sldShapeContrast3.Measurement = 5
        Me.sldShapeContrast3.MinValue = 0.1
        Me.sldShapeContrast3.Name = "sldShapeContrast3"
        Me.sldShapeContrast3.PushMargin = 500
        Me.sldShapeContrast3.Size = New System.Drawing.Size(260, 45)
        Me.sldShapeContrast3.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SLIDER_MODE_NORMAL
        Me.sldShapeContrast3.SmallChange = 0.1
        Me.sldShapeContrast3.StopChangeEvent = True
        Me.sldShapeContrast3.TabIndex = 48
        Me.sldShapeContrast3.TabStop = False
        Me.sldShapeContrast3.Text = "SliderSet1"
        Me.sldShapeContrast3.TextIdent = ""
        Me.sldShapeContrast3.TickFrequency = 2
        Me.sldShapeContrast3.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldShapeContrast3.Title = ""
        Me.sldShapeContrast3.TrackBarOnly = False
        Me.sldShapeContrast3.TransparentBackground = True
        Me.sldShapeContrast3.UnitNo = -1
        '
        'lblShapeSize3
        '
        Me.lblShapeSize3.DataIdent = ""
        Me.lblShapeSize3.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.lblShapeSize3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblShapeSize3.Location = New System.Drawing.Point(12, 64)
        Me.lblShapeSize3.Name = "lblShapeSize3"
        Me.lblShapeSize3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeSize3.Size = New System.Drawing.Size(150, 20)
        Me.lblShapeSize3.StopChangeEvent = True
        Me.lblShapeSize3.TabIndex = 47
        Me.lblShapeSize3.Text = "最大欠陥サイズ : "
        Me.lblShapeSize3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShapeSize3.TextIdent = ""
        Me.lblShapeSize3.TransparentBackground = True
        Me.lblShapeSize3.UnitNo = -1
        '
        'sldShapeSize3
        '
        Me.sldShapeSize3.DataIdent = "shapeSize3"
        Me.sldShapeSize3.DataType = FZ_CustomControl.DATATYPE.DATA_REAL
        Me.sldShapeSize3.DecimalDigits = 0
        Me.sldShapeSize3.Interval = 100
        Me.sldShapeSize3.LargeChange = 10
        Me.sldShapeSize3.Location = New System.Drawing.Point(84, 60)
        Me.sldShapeSize3.MaxValue = 100
        Me.sldShapeSize3.Measurement = 0
        Me.sldShapeSize3.MinValue = 1
        Me.sldShapeSize3.Name = "sldShapeSize3"
        Me.sldShapeSize3.PushMargin = 500
        Me.sldShapeSize3.Size = New System.Drawing.Size(260, 45)
        Me.sldShapeSize3.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SLIDER_MODE_NORMAL
        Me.sldShapeSize3.SmallChange = 1
        Me.sldShapeSize3.StopChangeEvent = True
        Me.sldShapeSize3.TabIndex = 46
        Me.sldShapeSize3.TabStop = False
        Me.sldShapeSize3.Text = "SliderSet1"
        Me.sldShapeSize3.TextIdent = ""
        Me.sldShapeSize3.TickFrequency = 20
        Me.sldShapeSize3.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldShapeSize3.Title = ""
        Me.sldShapeSize3.TrackBarOnly = False
        Me.sldShapeSize3.TransparentBackground = True
        Me.sldShapeSize3.UnitNo = -1
        '
        'ckbEnableShape3
        '
        Me.ckbEnableShape3.DataIdent = "processShape3"
        Me.ckbEnableShape3.DataType = FZ_CustomControl.DATATYPE.DATA_REAL
        Me.ckbEnableShape3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ckbEnableShape3.Location = New System.Drawing.Point(15, 30)
        Me.ckbEnableShape3.Name = "ckbEnableShape3"
        Me.ckbEnableShape3.Size = New System.Drawing.Size(124, 18)
        Me.ckbEnableShape3.TabIndex = 0
        Me.ckbEnableShape3.Text = "有効"
        Me.ckbEnableShape3.TextIdent = ""
        Me.ckbEnableShape3.UnitNo = -1
        Me.ckbEnableShape3.ValueOff = 0
        Me.ckbEnableShape3.ValueOn = 1
        '
        'tabSetTexture
        '
        Me.tabSetTexture.Controls.Add(Me.grpTextureParam)
        Me.tabSetTexture.Location = New System.Drawing.Point(4, 23)
        Me.tabSetTexture.Name = "tabSetTexture"
        Me.tabSetTexture.Size = New System.Drawing.Size(1016, 687)
        Me.tabSetTexture.Text = "テクスチャ"
        '
        'grpTextureParam
        '
        Me.grpTextureParam.Controls.Add(Me.lblTextureHalationCutLev)
        Me.grpTextureParam.Controls.Add(Me.sldTextureHalationCutLev)
        Me.grpTextureParam.Controls.Add(Me.lblTextureContrast)
        Me.grpTextureParam.Controls.Add(Me.sldTextureContrast)
        Me.grpTextureParam.Controls.Add(Me.ckbEnableTexture)
        Me.grpTextureParam.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTextureParam.FrameWidth = 2
        Me.grpTextureParam.Location = New System.Drawing.Point(3, 63)
        Me.grpTextureParam.Name = "grpTextureParam"
        Me.grpTextureParam.Size = New System.Drawing.Size(361, 171)
        Me.grpTextureParam.TextIdent = ""
        Me.grpTextureParam.TitleColor = System.Drawing.Color.Black
        Me.grpTextureParam.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpTextureParam.TitleText = "設定"
        Me.grpTextureParam.TransparentBackground = False
        '
        'lblTextureHalationCutLev
        '
        Me.lblTextureHalationCutLev.DataIdent = ""
        Me.lblTextureHalationCutLev.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.lblTextureHalationCutLev.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTextureHalationCutLev.Location = New System.Drawing.Point(12, 112)
        Me.lblTextureHalationCutLev.Name = "lblTextureHalationCutLev"
        Me.lblTextureHalationCutLev.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTextureHalationCutLev.Size = New System.Drawing.Size(150, 20)
        Me.lblTextureHalationCutLev.StopChangeEvent = True
        Me.lblTextureHalationCutLev.TabIndex = 49
        Me.lblTextureHalationCutLev.Text = "ハレーションカット : "
        Me.lblTextureHalationCutLev.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTextureHalationCutLev.TextIdent = ""
        Me.lblTextureHalationCutLev.TransparentBackground = True
        Me.lblTextureHalationCutLev.UnitNo = -1
        '
        'sldTextureHalationCutLev
        '
        Me.sldTextureHalationCutLev.DataIdent = "textureHalationCutLev"
        Me.sldTextureHalationCutLev.DataType = FZ_CustomControl.DATATYPE.DATA_REAL
        Me.sldTextureHalationCutLev.DecimalDigits = 0
        Me.sldTextureHalationCutLev.Interval = 1
        Me.sldTextureHalationCutLev.LargeChange = 1
        Me.sldTextureHalationCutLev.Location = New System.Drawing.Point(84, 108)
        Me.sldTextureHalationCutLev.MaxValue = 3
        Me.sldTextureHalationCutLev.Measurement = 0
        Me.sldTextureHalationCutLev.MinValue = 0
        Me.sldTextureHalationCutLev.Name = "sldTextureHalationCutLev"
        Me.sldTextureHalationCutLev.PushMargin = 500
        Me.sldTextureHalationCutLev.Size = New System.Drawing.Size(260, 45)
        Me.sldTextureHalationCutLev.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SLIDER_MODE_NORMAL
        Me.sldTextureHalationCutLev.SmallChange = 1
        Me.sldTextureHalationCutLev.StopChangeEvent = True
        Me.sldTextureHalationCutLev.TabIndex = 48
        Me.sldTextureHalationCutLev.TabStop = False
        Me.sldTextureHalationCutLev.Text = "SliderSet1"
        Me.sldTextureHalationCutLev.TextIdent = ""
        Me.sldTextureHalationCutLev.TickFrequency = 1
        Me.sldTextureHalationCutLev.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldTextureHalationCutLev.Title = ""
        Me.sldTextureHalationCutLev.TrackBarOnly = False
        Me.sldTextureHalationCutLev.TransparentBackground = True
        Me.sldTextureHalationCutLev.UnitNo = -1
        '
        'lblTextureContrast
        '
        Me.lblTextureContrast.DataIdent = ""
        Me.lblTextureContrast.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.lblTextureContrast.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTextureContrast.Location = New System.Drawing.Point(12, 64)
        Me.lblTextureContrast.Name = "lblTextureContrast"
        Me.lblTextureContrast.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTextureContrast.Size = New System.Drawing.Size(150, 20)
        Me.lblTextureContrast.StopChangeEvent = True
        Me.lblTextureContrast.TabIndex = 47
        Me.lblTextureContrast.Text = "ゲイン : "
        Me.lblTextureContrast.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTextureContrast.TextIdent = ""
        Me.lblTextureContrast.TransparentBackground = True
        Me.lblTextureContrast.UnitNo = -1
        '
        'sldTextureContrast
        '
        Me.sldTextureContrast.DataIdent = "textureContrast"
        Me.sldTextureContrast.DataType = FZ_CustomControl.DATATYPE.DATA_REAL
        Me.sldTextureContrast.DecimalDigits = 1
        Me.sldTextureContrast.Interval = 100
        Me.sldTextureContrast.LargeChange = 1
        Me.sldTextureContrast.Location = New System.Drawing.Point(84, 60)
        Me.sldTextureContrast.MaxValue = 10
        Me.sldTextureContrast.Measurement = 0
        Me.sldTextureContrast.MinValue = 0.1
        Me.sldTextureContrast.Name = "sldTextureContrast"
        Me.sldTextureContrast.PushMargin = 500
        Me.sldTextureContrast.Size = New System.Drawing.Size(260, 45)
        Me.sldTextureContrast.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SLIDER_MODE_NORMAL
        Me.sldTextureContrast.SmallChange = 0.1
        Me.sldTextureContrast.StopChangeEvent = True
        Me.sldTextureContrast.TabIndex = 46
        Me.sldTextureContrast.TabStop = False
        Me.sldTextureContrast.Text = "SliderSet1"
        Me.sldTextureContrast.TextIdent = ""
        Me.sldTextureContrast.TickFrequency = 2
        Me.sldTextureContrast.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldTextureContrast.Title = ""
        Me.sldTextureContrast.TrackBarOnly = False
        Me.sldTextureContrast.TransparentBackground = True
        Me.sldTextureContrast.UnitNo = -1
        '
        'ckbEnableTexture
        '
        Me.ckbEnableTexture.DataIdent = "processTexture"
        Me.ckbEnableTexture.DataType = FZ_CustomControl.DATATYPE.DATA_REAL
        Me.ckbEnableTexture.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ckbEnableTexture.Location = New System.Drawing.Point(15, 30)
        Me.ckbEnableTexture.Name = "ckbEnableTexture"
        Me.ckbEnableTexture.Size = New System.Drawing.Size(124, 18)
        Me.ckbEnableTexture.TabIndex = 0
        Me.ckbEnableTexture.Text = "有効"
        Me.ckbEnableTexture.TextIdent = ""
        Me.ckbEnableTexture.UnitNo = -1
        Me.ckbEnableTexture.ValueOff = 0
        Me.ckbEnableTexture.ValueOn = 1
        '
        'tabSetFullLight
        '
        Me.tabSetFullLight.Controls.Add(Me.grpFullLightParam)
        Me.tabSetFullLight.Location = New System.Drawing.Point(4, 23)
        Me.tabSetFullLight.Name = "tabSetFullLight"
        Me.tabSetFullLight.Size = New System.Drawing.Size(1016, 687)
        Me.tabSetFullLight.Text = "全発光"
        '
        'grpFullLightParam
        '
        Me.grpFullLightParam.Controls.Add(Me.ckbEnableFullLight)
        Me.grpFullLightParam.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFullLightParam.FrameWidth = 2
        Me.grpFullLightParam.Location = New System.Drawing.Point(3, 63)
        Me.grpFullLightParam.Name = "grpFullLightParam"
        Me.grpFullLightParam.Size = New System.Drawing.Size(361, 71)
        Me.grpFullLightParam.TextIdent = ""
        Me.grpFullLightParam.TitleColor = System.Drawing.Color.Black
        Me.grpFullLightParam.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpFullLightParam.TitleText = "設定"
        Me.grpFullLightParam.TransparentBackground = False
        '
        'ckbEnableFullLight
        '
        Me.ckbEnableFullLight.DataIdent = "fullLighting"
        Me.ckbEnableFullLight.DataType = FZ_CustomControl.DATATYPE.DATA_REAL
        Me.ckbEnableFullLight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ckbEnableFullLight.Location = New System.Drawing.Point(15, 30)
        Me.ckbEnableFullLight.Name = "ckbEnableFullLight"
        Me.ckbEnableFullLight.Size = New System.Drawing.Size(124, 18)
        Me.ckbEnableFullLight.TabIndex = 0
        Me.ckbEnableFullLight.Text = "有効"
        Me.ckbEnableFullLight.TextIdent = ""
        Me.ckbEnableFullLight.UnitNo = -1
        Me.ckbEnableFullLight.ValueOff = 0
        Me.ckbEnableFullLight.ValueOn = 1
        '
        'tsbSetFilter
        '
        Me.tsbSetFilter.ButtonImageDisabled = CType(resources.GetObject("tsbSetFilter.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbSetFilter.ButtonImageOFF = CType(resources.GetObject("tsbSetFilter.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbSetFilter.ButtonImageON = CType(resources.GetObject("tsbSetFilter.ButtonImageON"), System.Drawing.Image)
        Me.tsbSetFilter.ButtonWidth = 130
        Me.tsbSetFilter.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tsbSetFilter.Location = New System.Drawing.Point(0, 0)
        Me.tsbSetFilter.Name = "tsbSetFilter"
        Me.tsbSetFilter.Size = New System.Drawing.Size(1024, 30)
        Me.tsbSetFilter.TabIndex = 6
        '
        'tsbFilter
        '
        Me.tsbFilter.ButtonImageDisabled = CType(resources.GetObject("tsbFilter.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbFilter.ButtonImageOFF = CType(resources.GetObject("tsbFilter.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbFilter.ButtonImageON = CType(resources.GetObject("tsbFilter.ButtonImageON"), System.Drawing.Image)
        Me.tsbFilter.ButtonWidth = 130
        Me.tsbFilter.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tsbFilter.Location = New System.Drawing.Point(0, 0)
        Me.tsbFilter.Name = "tsbFilter"
        Me.tsbFilter.Size = New System.Drawing.Size(1024, 30)
        Me.tsbFilter.TabIndex = 6
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.grpSetOutImage)
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1016, 710)
        Me.TabPage3.Text = "出力設定"
        '
        'grpSetOutImage
        '
        Me.grpSetOutImage.Controls.Add(Me.lblOutImage)
        Me.grpSetOutImage.Controls.Add(Me.grpEnableList)
        Me.grpSetOutImage.Controls.Add(Me.cmbOutImage)
        Me.grpSetOutImage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSetOutImage.FrameWidth = 2
        Me.grpSetOutImage.Location = New System.Drawing.Point(3, 67)
        Me.grpSetOutImage.Name = "grpSetOutImage"
        Me.grpSetOutImage.Size = New System.Drawing.Size(361, 199)
        Me.grpSetOutImage.TextIdent = ""
        Me.grpSetOutImage.TitleColor = System.Drawing.Color.Black
        Me.grpSetOutImage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpSetOutImage.TitleText = "出力画像設定"
        Me.grpSetOutImage.TransparentBackground = False
        '
        'lblOutImage
        '
        Me.lblOutImage.DataIdent = ""
        Me.lblOutImage.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.lblOutImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOutImage.Location = New System.Drawing.Point(12, 30)
        Me.lblOutImage.Name = "lblOutImage"
        Me.lblOutImage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutImage.Size = New System.Drawing.Size(155, 17)
        Me.lblOutImage.StopChangeEvent = True
        Me.lblOutImage.TabIndex = 5
        Me.lblOutImage.Text = "出力画像 : "
        Me.lblOutImage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutImage.TextIdent = ""
        Me.lblOutImage.TransparentBackground = True
        Me.lblOutImage.UnitNo = -1
        '
        'grpEnableList
        '
        Me.grpEnableList.Controls.Add(Me.lblOutImageTexture)
        Me.grpEnableList.Controls.Add(Me.lblOutImageShape3)
        Me.grpEnableList.Controls.Add(Me.lblOutImageShape2)
        Me.grpEnableList.Controls.Add(Me.lblOutImageShape1)
        Me.grpEnableList.Controls.Add(Me.lblOutImageTitleTexture)
        Me.grpEnableList.Controls.Add(Me.lblOutImageTitleShape3)
        Me.grpEnableList.Controls.Add(Me.lblOutImageTitleShape2)
        Me.grpEnableList.Controls.Add(Me.lblOutImageTitleShape1)
        Me.grpEnableList.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpEnableList.FrameWidth = 2
        Me.grpEnableList.Location = New System.Drawing.Point(15, 53)
        Me.grpEnableList.Name = "grpEnableList"
        Me.grpEnableList.Size = New System.Drawing.Size(328, 128)
        Me.grpEnableList.TextIdent = ""
        Me.grpEnableList.TitleColor = System.Drawing.Color.Black
        Me.grpEnableList.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpEnableList.TitleText = "有効"
        Me.grpEnableList.TransparentBackground = False
        '
        'lblOutImageTexture
        '
        Me.lblOutImageTexture.DataIdent = ""
        Me.lblOutImageTexture.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.lblOutImageTexture.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOutImageTexture.Location = New System.Drawing.Point(150, 99)
        Me.lblOutImageTexture.Name = "lblOutImageTexture"
        Me.lblOutImageTexture.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutImageTexture.Size = New System.Drawing.Size(150, 17)
        Me.lblOutImageTexture.StopChangeEvent = True
        Me.lblOutImageTexture.TabIndex = 14
        Me.lblOutImageTexture.Text = "作成しない"
        Me.lblOutImageTexture.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutImageTexture.TextIdent = ""
        Me.lblOutImageTexture.TransparentBackground = True
        Me.lblOutImageTexture.UnitNo = -1
        '
        'lblOutImageShape3
        '
        Me.lblOutImageShape3.DataIdent = ""
        Me.lblOutImageShape3.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.lblOutImageShape3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOutImageShape3.Location = New System.Drawing.Point(150, 75)
        Me.lblOutImageShape3.Name = "lblOutImageShape3"
        Me.lblOutImageShape3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutImageShape3.Size = New System.Drawing.Size(150, 17)
        Me.lblOutImageShape3.StopChangeEvent = True
        Me.lblOutImageShape3.TabIndex = 13
        Me.lblOutImageShape3.Text = "作成しない"
        Me.lblOutImageShape3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutImageShape3.TextIdent = ""
        Me.lblOutImageShape3.TransparentBackground = True
        Me.lblOutImageShape3.UnitNo = -1
        '
        'lblOutImageShape2
        '
        Me.lblOutImageShape2.DataIdent = ""
        Me.lblOutImageShape2.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.lblOutImageShape2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOutImageShape2.Location = New System.Drawing.Point(150, 51)
        Me.lblOutImageShape2.Name = "lblOutImageShape2"
        Me.lblOutImageShape2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutImageShape2.Size = New System.Drawing.Size(150, 17)
        Me.lblOutImageShape2.StopChangeEvent = True
        Me.lblOutImageShape2.TabIndex = 12
        Me.lblOutImageShape2.Text = "作成しない"
        Me.lblOutImageShape2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutImageShape2.TextIdent = ""
        Me.lblOutImageShape2.TransparentBackground = True
        Me.lblOutImageShape2.UnitNo = -1
        '
        'lblOutImageShape1
        '
        Me.lblOutImageShape1.DataIdent = ""
        Me.lblOutImageShape1.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.lblOutImageShape1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOutImageShape1.Location = New System.Drawing.Point(150, 27)
        Me.lblOutImageShape1.Name = "lblOutImageShape1"
        Me.lblOutImageShape1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutImageShape1.Size = New System.Drawing.Size(150, 17)
        Me.lblOutImageShape1.StopChangeEvent = True
        Me.lblOutImageShape1.TabIndex = 11
        Me.lblOutImageShape1.Text = "作成しない"
        Me.lblOutImageShape1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutImageShape1.TextIdent = ""
        Me.lblOutImageShape1.TransparentBackground = True
        Me.lblOutImageShape1.UnitNo = -1
        '
        'lblOutImageTitleTexture
        '
        Me.lblOutImageTitleTexture.DataIdent = ""
        Me.lblOutImageTitleTexture.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.lblOutImageTitleTexture.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOutImageTitleTexture.Location = New System.Drawing.Point(26, 99)
        Me.lblOutImageTitleTexture.Name = "lblOutImageTitleTexture"
        Me.lblOutImageTitleTexture.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutImageTitleTexture.Size = New System.Drawing.Size(120, 17)
        Me.lblOutImageTitleTexture.StopChangeEvent = True
        Me.lblOutImageTitleTexture.TabIndex = 9
        Me.lblOutImageTitleTexture.Text = "テクスチャ : "
        Me.lblOutImageTitleTexture.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutImageTitleTexture.TextIdent = ""
        Me.lblOutImageTitleTexture.TransparentBackground = True
        Me.lblOutImageTitleTexture.UnitNo = -1
        '
        'lblOutImageTitleShape3
        '
        Me.lblOutImageTitleShape3.DataIdent = ""
        Me.lblOutImageTitleShape3.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.lblOutImageTitleShape3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOutImageTitleShape3.Location = New System.Drawing.Point(26, 75)
        Me.lblOutImageTitleShape3.Name = "lblOutImageTitleShape3"
        Me.lblOutImageTitleShape3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutImageTitleShape3.Size = New System.Drawing.Size(120, 17)
        Me.lblOutImageTitleShape3.StopChangeEvent = True
        Me.lblOutImageTitleShape3.TabIndex = 8
        Me.lblOutImageTitleShape3.Text = "形状3 : "
        Me.lblOutImageTitleShape3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutImageTitleShape3.TextIdent = ""
        Me.lblOutImageTitleShape3.TransparentBackground = True
        Me.lblOutImageTitleShape3.UnitNo = -1
        '
        'lblOutImageTitleShape2
        '
        Me.lblOutImageTitleShape2.DataIdent = ""
        Me.lblOutImageTitleShape2.DataType = FZ_CustomControl.DATATYPE.DATA_BOOL
        Me.lblOutImageTitleShape2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    End Sub

End Class
