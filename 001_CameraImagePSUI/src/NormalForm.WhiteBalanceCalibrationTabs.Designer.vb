Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'lblOutImageTitleShape2
        '
        Me.lblOutImageTitleShape2.Location = New System.Drawing.Point(26, 51)
        Me.lblOutImageTitleShape2.Name = "lblOutImageTitleShape2"
        Me.lblOutImageTitleShape2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutImageTitleShape2.Size = New System.Drawing.Size(120, 17)
        Me.lblOutImageTitleShape2.StopChangeEvent = True
        Me.lblOutImageTitleShape2.TabIndex = 7
        Me.lblOutImageTitleShape2.Text = "形状2 : "
        Me.lblOutImageTitleShape2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutImageTitleShape2.TextIdent = ""
        Me.lblOutImageTitleShape2.TransparentBackground = True
        Me.lblOutImageTitleShape2.UnitNo = -1
        '
        'lblOutImageTitleShape1
        '
        Me.lblOutImageTitleShape1.DataIdent = ""
        Me.lblOutImageTitleShape1.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblOutImageTitleShape1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOutImageTitleShape1.Location = New System.Drawing.Point(26, 27)
        Me.lblOutImageTitleShape1.Name = "lblOutImageTitleShape1"
        Me.lblOutImageTitleShape1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutImageTitleShape1.Size = New System.Drawing.Size(120, 17)
        Me.lblOutImageTitleShape1.StopChangeEvent = True
        Me.lblOutImageTitleShape1.TabIndex = 6
        Me.lblOutImageTitleShape1.Text = "形状1 : "
        Me.lblOutImageTitleShape1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutImageTitleShape1.TextIdent = ""
        Me.lblOutImageTitleShape1.TransparentBackground = True
        Me.lblOutImageTitleShape1.UnitNo = -1
        '
        'cmbOutImage
        '
        Me.cmbOutImage.DataIdent = ""
        Me.cmbOutImage.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.cmbOutImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbOutImage.Location = New System.Drawing.Point(174, 27)
        Me.cmbOutImage.Name = "cmbOutImage"
        Me.cmbOutImage.Size = New System.Drawing.Size(147, 20)
        Me.cmbOutImage.TabIndex = 6
        Me.cmbOutImage.UnitNo = -1
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.grpLenSet3)
        Me.TabPage4.Controls.Add(Me.grppnlImageSetI)
        Me.TabPage4.Controls.Add(Me.grppnlFigureSetI)
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1016, 710)
        Me.TabPage4.Tag = ""
        Me.TabPage4.Text = "ホワイトバランス"
        '
        'grpLenSet3
        '
        Me.grpLenSet3.Controls.Add(Me.lblDensityComment2)
        Me.grpLenSet3.Controls.Add(Me.lblDensityComment1)
        Me.grpLenSet3.Controls.Add(Me.lblIrisDensity)
        Me.grpLenSet3.Controls.Add(Me.sldDensity)
        Me.grpLenSet3.Controls.Add(Me.lblAdjustArea)
        Me.grpLenSet3.Controls.Add(Me.lblAreaComment2)
        Me.grpLenSet3.Controls.Add(Me.lblAreaComment1)
        Me.grpLenSet3.Controls.Add(Me.btnAreaSet)
        Me.grpLenSet3.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLenSet3.FrameWidth = 2
        Me.grpLenSet3.Location = New System.Drawing.Point(674, 504)
        Me.grpLenSet3.Name = "grpLenSet3"
        Me.grpLenSet3.Size = New System.Drawing.Size(339, 171)
        Me.grpLenSet3.TextIdent = ""
        Me.grpLenSet3.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpLenSet3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpLenSet3.TitleText = "カメラ共通設定"
        Me.grpLenSet3.TransparentBackground = False
        '
        'lblDensityComment2
        '
        Me.lblDensityComment2.DataIdent = ""
        Me.lblDensityComment2.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblDensityComment2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDensityComment2.Location = New System.Drawing.Point(15, 145)
        Me.lblDensityComment2.Name = "lblDensityComment2"
        Me.lblDensityComment2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDensityComment2.Size = New System.Drawing.Size(318, 18)
        Me.lblDensityComment2.StopChangeEvent = True
        Me.lblDensityComment2.TabIndex = 30
        Me.lblDensityComment2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDensityComment2.TextIdent = ""
        Me.lblDensityComment2.TransparentBackground = True
        Me.lblDensityComment2.UnitNo = -1
        '
        'lblDensityComment1
        '
        Me.lblDensityComment1.DataIdent = ""
        Me.lblDensityComment1.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblDensityComment1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDensityComment1.Location = New System.Drawing.Point(15, 127)
        Me.lblDensityComment1.Name = "lblDensityComment1"
        Me.lblDensityComment1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDensityComment1.Size = New System.Drawing.Size(318, 18)
        Me.lblDensityComment1.StopChangeEvent = True
        Me.lblDensityComment1.TabIndex = 19
        Me.lblDensityComment1.Text = "自動設定の結果が暗いとき数値を大きくします。"
        Me.lblDensityComment1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDensityComment1.TextIdent = ""
        Me.lblDensityComment1.TransparentBackground = True
        Me.lblDensityComment1.UnitNo = -1
        '
        'lblIrisDensity
        '
        Me.lblIrisDensity.DataIdent = ""
        Me.lblIrisDensity.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblIrisDensity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblIrisDensity.Location = New System.Drawing.Point(6, 95)
        Me.lblIrisDensity.Name = "lblIrisDensity"
        Me.lblIrisDensity.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblIrisDensity.Size = New System.Drawing.Size(130, 18)
        Me.lblIrisDensity.StopChangeEvent = True
        Me.lblIrisDensity.TabIndex = 28
        Me.lblIrisDensity.Text = "アイリス基準濃度 :"
        Me.lblIrisDensity.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblIrisDensity.TextIdent = ""
        Me.lblIrisDensity.TransparentBackground = True
        Me.lblIrisDensity.UnitNo = -1
        '
        'sldDensity
        '
        Me.sldDensity.DataIdent = "irisDensity"
        Me.sldDensity.DataType = FZ_CustomControl.DATATYPE.Int
        Me.sldDensity.DecimalDigits = 0
        Me.sldDensity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldDensity.Interval = 100
        Me.sldDensity.LargeChange = 10.0R
        Me.sldDensity.Location = New System.Drawing.Point(58, 90)
        Me.sldDensity.MaxValue = 255.0R
        Me.sldDensity.Measurement = 0.0R
        Me.sldDensity.MinValue = 0.0R
        Me.sldDensity.Name = "sldDensity"
        Me.sldDensity.PushMargin = 500
        Me.sldDensity.Size = New System.Drawing.Size(271, 45)
        Me.sldDensity.SliderStyle = FZ_CustomControl.ARRAYSTYLE.STYLE_1BYTE
        Me.sldDensity.SmallChange = 1.0R
        Me.sldDensity.StopChangeEvent = True
        Me.sldDensity.TabIndex = 23
        Me.sldDensity.TabStop = False
        Me.sldDensity.Text = "SliderSet5"
        Me.sldDensity.TextIdent = ""
        Me.sldDensity.TickFrequency = 32.0R
        Me.sldDensity.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldDensity.Title = ""
        Me.sldDensity.TrackBarOnly = False
        Me.sldDensity.TransparentBackground = True
        Me.sldDensity.UnitNo = -1
        '
        'lblAdjustArea
        '
        Me.lblAdjustArea.DataIdent = ""
        Me.lblAdjustArea.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblAdjustArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAdjustArea.Location = New System.Drawing.Point(6, 24)
        Me.lblAdjustArea.Name = "lblAdjustArea"
        Me.lblAdjustArea.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAdjustArea.Size = New System.Drawing.Size(138, 18)
        Me.lblAdjustArea.StopChangeEvent = True
        Me.lblAdjustArea.TabIndex = 29
        Me.lblAdjustArea.Text = "カメラ調整領域 :"
        Me.lblAdjustArea.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAdjustArea.TextIdent = ""
        Me.lblAdjustArea.TransparentBackground = True
        Me.lblAdjustArea.UnitNo = -1
        '
        'lblAreaComment2
        '
        Me.lblAreaComment2.DataIdent = ""
        Me.lblAreaComment2.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblAreaComment2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAreaComment2.Location = New System.Drawing.Point(15, 67)
        Me.lblAreaComment2.Name = "lblAreaComment2"
        Me.lblAreaComment2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaComment2.Size = New System.Drawing.Size(318, 18)
        Me.lblAreaComment2.StopChangeEvent = True
        Me.lblAreaComment2.TabIndex = 27
        Me.lblAreaComment2.Text = "自動設定の対象領域を設定します。"
        Me.lblAreaComment2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaComment2.TextIdent = ""
        Me.lblAreaComment2.TransparentBackground = True
        Me.lblAreaComment2.UnitNo = -1
        '
        'lblAreaComment1
        '
        Me.lblAreaComment1.DataIdent = ""
        Me.lblAreaComment1.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblAreaComment1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAreaComment1.Location = New System.Drawing.Point(15, 49)
        Me.lblAreaComment1.Name = "lblAreaComment1"
        Me.lblAreaComment1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaComment1.Size = New System.Drawing.Size(318, 18)
        Me.lblAreaComment1.StopChangeEvent = True
        Me.lblAreaComment1.TabIndex = 26
        Me.lblAreaComment1.Text = "フォーカス、ホワイトバランスの"
        Me.lblAreaComment1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaComment1.TextIdent = ""
        Me.lblAreaComment1.TransparentBackground = True
        Me.lblAreaComment1.UnitNo = -1
        '
        'btnAreaSet
        '
        Me.btnAreaSet.BorderColor = System.Drawing.Color.Empty
        Me.btnAreaSet.ButtonStyle = FZ_CustomControl.ButtonStyle.Brush
        Me.btnAreaSet.DataIdent = ""
        Me.btnAreaSet.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.btnAreaSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnAreaSet.Location = New System.Drawing.Point(246, 19)
        Me.btnAreaSet.Name = "btnAreaSet"
        Me.btnAreaSet.Size = New System.Drawing.Size(80, 25)
        Me.btnAreaSet.StopChangeEvent = True
        Me.btnAreaSet.TabIndex = 25
        Me.btnAreaSet.Text = "設定"
        Me.btnAreaSet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAreaSet.TextIdent = ""
        Me.btnAreaSet.TransparentBackground = False
        Me.btnAreaSet.UnitNo = -1
        '
        'grppnlImageSetI
        '
        Me.grppnlImageSetI.Controls.Add(Me.GroupPanel9)
        Me.grppnlImageSetI.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlImageSetI.FrameWidth = 0
        Me.grppnlImageSetI.Location = New System.Drawing.Point(0, 0)
        Me.grppnlImageSetI.Name = "grppnlImageSetI"
        Me.grppnlImageSetI.Size = New System.Drawing.Size(369, 585)
        Me.grppnlImageSetI.TextIdent = ""
        Me.grppnlImageSetI.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlImageSetI.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grppnlImageSetI.TitleText = ""
        Me.grppnlImageSetI.TransparentBackground = True
        '
        'GroupPanel9
        '
        Me.GroupPanel9.Controls.Add(Me.lblAutoSetting)
        Me.GroupPanel9.Controls.Add(Me.btnWhiteAutoSet)
        Me.GroupPanel9.Controls.Add(Me.sldBlue)
        Me.GroupPanel9.Controls.Add(Me.sldGreen)
        Me.GroupPanel9.Controls.Add(Me.sldRed)
        Me.GroupPanel9.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel9.FrameWidth = 2
        Me.GroupPanel9.Location = New System.Drawing.Point(3, 67)
        Me.GroupPanel9.Name = "GroupPanel9"
        Me.GroupPanel9.Size = New System.Drawing.Size(361, 217)
        Me.GroupPanel9.TextIdent = ""
        Me.GroupPanel9.TitleColor = System.Drawing.SystemColors.WindowText
        Me.GroupPanel9.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel9.TitleText = "ホワイトバランス設定"
        Me.GroupPanel9.TransparentBackground = False
        '
        'lblAutoSetting
        '
        Me.lblAutoSetting.DataIdent = ""
        Me.lblAutoSetting.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblAutoSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAutoSetting.Location = New System.Drawing.Point(17, 182)
        Me.lblAutoSetting.Name = "lblAutoSetting"
        Me.lblAutoSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAutoSetting.Size = New System.Drawing.Size(223, 16)
        Me.lblAutoSetting.StopChangeEvent = True
        Me.lblAutoSetting.TabIndex = 12
        Me.lblAutoSetting.Text = "Automatic adjustment is possible"
        Me.lblAutoSetting.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAutoSetting.TextIdent = ""
        Me.lblAutoSetting.TransparentBackground = True
        Me.lblAutoSetting.UnitNo = -1
        '
        'btnWhiteAutoSet
        '
        Me.btnWhiteAutoSet.BorderColor = System.Drawing.Color.Empty
        Me.btnWhiteAutoSet.ButtonStyle = FZ_CustomControl.ButtonStyle.Brush
        Me.btnWhiteAutoSet.DataIdent = ""
        Me.btnWhiteAutoSet.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.btnWhiteAutoSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnWhiteAutoSet.Location = New System.Drawing.Point(246, 173)
        Me.btnWhiteAutoSet.Name = "btnWhiteAutoSet"
        Me.btnWhiteAutoSet.Size = New System.Drawing.Size(80, 25)
        Me.btnWhiteAutoSet.StopChangeEvent = True
        Me.btnWhiteAutoSet.TabIndex = 15
        Me.btnWhiteAutoSet.Text = "自動設定"
        Me.btnWhiteAutoSet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnWhiteAutoSet.TextIdent = ""
        Me.btnWhiteAutoSet.TransparentBackground = False
        Me.btnWhiteAutoSet.UnitNo = -1
        '
        'sldBlue
        '
        Me.sldBlue.DataIdent = "whiteBalanceB"
        Me.sldBlue.DataType = FZ_CustomControl.DATATYPE.Int
        Me.sldBlue.DecimalDigits = 3
        Me.sldBlue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldBlue.Interval = 100
        Me.sldBlue.LargeChange = 0.01R
        Me.sldBlue.Location = New System.Drawing.Point(13, 131)
        Me.sldBlue.MaxValue = 7.999R
        Me.sldBlue.Measurement = 0.001R
        Me.sldBlue.MinValue = 0.001R
        Me.sldBlue.Name = "sldBlue"
        Me.sldBlue.PushMargin = 500
        Me.sldBlue.Size = New System.Drawing.Size(313, 45)
        Me.sldBlue.SliderStyle = FZ_CustomControl.ARRAYSTYLE.STYLE_1BYTE
        Me.sldBlue.SmallChange = 0.001R
        Me.sldBlue.StopChangeEvent = True
        Me.sldBlue.TabIndex = 25
        Me.sldBlue.TabStop = False
        Me.sldBlue.Text = "SliderSet4"
        Me.sldBlue.TextIdent = ""
        Me.sldBlue.TickFrequency = 1.0R
        Me.sldBlue.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldBlue.Title = "    B : "
        Me.sldBlue.TrackBarOnly = False
        Me.sldBlue.TransparentBackground = True
        Me.sldBlue.UnitNo = -1
        '
        'sldGreen
        '
        Me.sldGreen.DataIdent = "whiteBalanceG"
        Me.sldGreen.DataType = FZ_CustomControl.DATATYPE.Int
        Me.sldGreen.DecimalDigits = 3
        Me.sldGreen.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldGreen.Interval = 100
        Me.sldGreen.LargeChange = 0.01R
        Me.sldGreen.Location = New System.Drawing.Point(13, 83)
        Me.sldGreen.MaxValue = 7.999R
        Me.sldGreen.Measurement = 0.001R
        Me.sldGreen.MinValue = 0.001R
        Me.sldGreen.Name = "sldGreen"
        Me.sldGreen.PushMargin = 500
        Me.sldGreen.Size = New System.Drawing.Size(313, 45)
        Me.sldGreen.SliderStyle = FZ_CustomControl.ARRAYSTYLE.STYLE_1BYTE
        Me.sldGreen.SmallChange = 0.001R
        Me.sldGreen.StopChangeEvent = True
        Me.sldGreen.TabIndex = 24
        Me.sldGreen.TabStop = False
        Me.sldGreen.Text = "SliderSet3"
        Me.sldGreen.TextIdent = ""
        Me.sldGreen.TickFrequency = 1.0R
        Me.sldGreen.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldGreen.Title = "    G :"
        Me.sldGreen.TrackBarOnly = False
        Me.sldGreen.TransparentBackground = True
        Me.sldGreen.UnitNo = -1
        '
        'sldRed
        '
        Me.sldRed.DataIdent = "whiteBalanceR"
        Me.sldRed.DataType = FZ_CustomControl.DATATYPE.Int
        Me.sldRed.DecimalDigits = 3
        Me.sldRed.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldRed.Interval = 100
        Me.sldRed.LargeChange = 0.01R
        Me.sldRed.Location = New System.Drawing.Point(13, 35)
        Me.sldRed.MaxValue = 7.999R
        Me.sldRed.Measurement = 0.001R
        Me.sldRed.MinValue = 0.001R
        Me.sldRed.Name = "sldRed"
        Me.sldRed.PushMargin = 500
        Me.sldRed.Size = New System.Drawing.Size(313, 45)
        Me.sldRed.SliderStyle = FZ_CustomControl.ARRAYSTYLE.STYLE_1BYTE
        Me.sldRed.SmallChange = 0.001R
        Me.sldRed.StopChangeEvent = True
        Me.sldRed.TabIndex = 23
        Me.sldRed.TabStop = False
        Me.sldRed.TextIdent = ""
        Me.sldRed.TickFrequency = 1.0R
        Me.sldRed.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldRed.Title = "    R :"
        Me.sldRed.TrackBarOnly = False
        Me.sldRed.TransparentBackground = True
        Me.sldRed.UnitNo = -1
        '
        'grppnlFigureSetI
        '
        Me.grppnlFigureSetI.Controls.Add(Me.figSetArea)
        Me.grppnlFigureSetI.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlFigureSetI.FrameWidth = 0
        Me.grppnlFigureSetI.Location = New System.Drawing.Point(0, 0)
        Me.grppnlFigureSetI.Name = "grppnlFigureSetI"
        Me.grppnlFigureSetI.Size = New System.Drawing.Size(369, 585)
        Me.grppnlFigureSetI.TextIdent = ""
        Me.grppnlFigureSetI.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlFigureSetI.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grppnlFigureSetI.TitleText = ""
        Me.grppnlFigureSetI.TransparentBackground = True
        '
        'figSetArea
        '
        Me.figSetArea.CautionMessage = "図形登録してください。"
        Me.figSetArea.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figSetArea.CircleMode = CType(0, Short)
        Me.figSetArea.DataIdent = ""
        Me.figSetArea.DataIdentNum_Figure = 0
        Me.figSetArea.DataType = FZ_CustomControl.DATATYPE.Int
        Me.figSetArea.DeleteDisable = True
        Me.figSetArea.FigureKind = CType(0, Short)
        Me.figSetArea.FigureMax = 1
        Me.figSetArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.figSetArea.ImageWindow = Me.imgMain
        Me.figSetArea.LineArrowMode = False
        Me.figSetArea.Location = New System.Drawing.Point(13, 20)
        Me.figSetArea.Name = "figSetArea"
        Me.figSetArea.NotOnlyFigureEnabled = False
        Me.figSetArea.OrNotEnabled = False
        Me.figSetArea.SelectedIndex = 0
        Me.figSetArea.Size = New System.Drawing.Size(320, 420)
        Me.figSetArea.StopChangeEvent = False
        Me.figSetArea.TabIndex = 0
        Me.figSetArea.Text = "FigureSetControl2"
        Me.figSetArea.TextIdent = ""
        Me.figSetArea.TransparentBackground = True
        Me.figSetArea.UnitNo = -1
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.grpDispImage)
        Me.TabPage5.Controls.Add(Me.grpCalib)
        Me.TabPage5.Controls.Add(Me.grpPointSet)
        Me.TabPage5.Controls.Add(Me.GroupPanel6)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1016, 710)
        Me.TabPage5.Text = "キャリブレーション"
        '
        'grpDispImage
        '
        Me.grpDispImage.Controls.Add(Me.RadioButton1)
        Me.grpDispImage.Controls.Add(Me.rdoSru)
        Me.grpDispImage.Controls.Add(Me.FileDialog1)
        Me.grpDispImage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispImage.FrameWidth = 2
        Me.grpDispImage.Location = New System.Drawing.Point(535, 552)
        Me.grpDispImage.Name = "grpDispImage"
        Me.grpDispImage.Size = New System.Drawing.Size(341, 92)
        Me.grpDispImage.TextIdent = ""
        Me.grpDispImage.TitleColor = System.Drawing.Color.Black
        Me.grpDispImage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDispImage.TitleText = "表示"
        Me.grpDispImage.TransparentBackground = False
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.DataIdent = ""
        Me.RadioButton1.DataType = FZ_CustomControl.DATATYPE.Int
        Me.RadioButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButton1.Location = New System.Drawing.Point(201, 29)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(96, 22)
        Me.RadioButton1.TabIndex = 31
        Me.RadioButton1.TabStop = False
        Me.RadioButton1.Text = "保存画像"
        Me.RadioButton1.TextIdent = ""
        Me.RadioButton1.TransparentBackground = True
        Me.RadioButton1.UnitNo = -1
        Me.RadioButton1.Value = 0
        '
        'rdoSru
        '
        Me.rdoSru.Checked = True
        Me.rdoSru.DataIdent = ""
        Me.rdoSru.DataType = FZ_CustomControl.DATATYPE.Int
        Me.rdoSru.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoSru.Location = New System.Drawing.Point(51, 29)
        Me.rdoSru.Name = "rdoSru"
        Me.rdoSru.Size = New System.Drawing.Size(66, 22)
        Me.rdoSru.TabIndex = 30
        Me.rdoSru.TabStop = False
        Me.rdoSru.Text = "スルー"
        Me.rdoSru.TextIdent = ""
        Me.rdoSru.TransparentBackground = True
        Me.rdoSru.UnitNo = -1
        Me.rdoSru.Value = 0
        '
        'FileDialog1
        '
        Me.FileDialog1.DataIdent = ""
        Me.FileDialog1.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.FileDialog1.FileName = ""
        Me.FileDialog1.Filter = "画像ファイル|*.bmp|全てのファイル|*.*"
        Me.FileDialog1.FilterIndex = 0
        Me.FileDialog1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.FileDialog1.IsImage = True
        Me.FileDialog1.IsLocalPC = True
        Me.FileDialog1.IsMem = True
        Me.FileDialog1.IsUSBMemory = True
        Me.FileDialog1.Location = New System.Drawing.Point(141, 55)
        Me.FileDialog1.ModeOpen = False
        Me.FileDialog1.Name = "FileDialog1"
        Me.FileDialog1.PreviewEnabled = False
        Me.FileDialog1.RootFolder = ".\"
        Me.FileDialog1.Size = New System.Drawing.Size(137, 20)
        Me.FileDialog1.StopChangeEvent = True
        Me.FileDialog1.TabIndex = 29
        Me.FileDialog1.TextIdent = ""
        Me.FileDialog1.TextIdentFilter = ""
        Me.FileDialog1.TransparentBackground = True
        Me.FileDialog1.UnitNo = -1
        '
        'grpCalib
        '
        Me.grpCalib.Controls.Add(Me.lblSiya)
        Me.grpCalib.Controls.Add(Me.lblCalibFVal)
        Me.grpCalib.Controls.Add(Me.lblCalibEVal)
        Me.grpCalib.Controls.Add(Me.lblCalibDVal)
        Me.grpCalib.Controls.Add(Me.lblCalibCVal)
        Me.grpCalib.Controls.Add(Me.lblCalibBVal)
        Me.grpCalib.Controls.Add(Me.lblCalibAVal)
        Me.grpCalib.Controls.Add(Me.cmbUnitSelect)
        Me.grpCalib.Controls.Add(Me.LabelEx1)
        Me.grpCalib.Controls.Add(Me.lblF)
        Me.grpCalib.Controls.Add(Me.lblE)
        Me.grpCalib.Controls.Add(Me.lblD)
        Me.grpCalib.Controls.Add(Me.lblC)
        Me.grpCalib.Controls.Add(Me.lblB)
        Me.grpCalib.Controls.Add(Me.lblA)
        Me.grpCalib.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCalib.FrameWidth = 2
        Me.grpCalib.Location = New System.Drawing.Point(3, 458)
        Me.grpCalib.Name = "grpCalib"
        Me.grpCalib.Size = New System.Drawing.Size(361, 148)
        Me.grpCalib.TextIdent = ""
        Me.grpCalib.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCalib.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCalib.TitleText = "キャリブレーションパラメータ"
        Me.grpCalib.TransparentBackground = False
        '
        'lblSiya
        '
        Me.lblSiya.DataIdent = ""
        Me.lblSiya.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblSiya.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSiya.Location = New System.Drawing.Point(114, 113)
        Me.lblSiya.Name = "lblSiya"
        Me.lblSiya.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSiya.Size = New System.Drawing.Size(153, 17)
        Me.lblSiya.StopChangeEvent = True
        Me.lblSiya.TabIndex = 38
        Me.lblSiya.Text = "0.000000"
        Me.lblSiya.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblSiya.TextIdent = ""
        Me.lblSiya.TransparentBackground = True
        Me.lblSiya.UnitNo = -1
        '
        'lblCalibFVal
        '
        Me.lblCalibFVal.DataIdent = ""
        Me.lblCalibFVal.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblCalibFVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCalibFVal.Location = New System.Drawing.Point(207, 84)
        Me.lblCalibFVal.Name = "lblCalibFVal"
        Me.lblCalibFVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibFVal.Size = New System.Drawing.Size(120, 19)
        Me.lblCalibFVal.StopChangeEvent = True
        Me.lblCalibFVal.TabIndex = 37
        Me.lblCalibFVal.Text = "0.000000"
        Me.lblCalibFVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibFVal.TextIdent = ""
        Me.lblCalibFVal.TransparentBackground = True
        Me.lblCalibFVal.UnitNo = -1
        '
        'lblCalibEVal
        '
        Me.lblCalibEVal.DataIdent = ""
        Me.lblCalibEVal.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblCalibEVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCalibEVal.Location = New System.Drawing.Point(207, 59)
        Me.lblCalibEVal.Name = "lblCalibEVal"
        Me.lblCalibEVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibEVal.Size = New System.Drawing.Size(120, 19)
        Me.lblCalibEVal.StopChangeEvent = True
        Me.lblCalibEVal.TabIndex = 36
        Me.lblCalibEVal.Text = "0.000000"
        Me.lblCalibEVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibEVal.TextIdent = ""
        Me.lblCalibEVal.TransparentBackground = True
        Me.lblCalibEVal.UnitNo = -1
        '
        'lblCalibDVal
        '
        Me.lblCalibDVal.DataIdent = ""
        Me.lblCalibDVal.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblCalibDVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCalibDVal.Location = New System.Drawing.Point(207, 34)
        Me.lblCalibDVal.Name = "lblCalibDVal"
        Me.lblCalibDVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibDVal.Size = New System.Drawing.Size(120, 19)
        Me.lblCalibDVal.StopChangeEvent = True
        Me.lblCalibDVal.TabIndex = 35
        Me.lblCalibDVal.Text = "0.000000"
        Me.lblCalibDVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibDVal.TextIdent = ""
        Me.lblCalibDVal.TransparentBackground = True
        Me.lblCalibDVal.UnitNo = -1
        '
        'lblCalibCVal
        '
        Me.lblCalibCVal.DataIdent = ""
        Me.lblCalibCVal.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblCalibCVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCalibCVal.Location = New System.Drawing.Point(38, 84)
        Me.lblCalibCVal.Name = "lblCalibCVal"
        Me.lblCalibCVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibCVal.Size = New System.Drawing.Size(120, 19)
        Me.lblCalibCVal.StopChangeEvent = True
        Me.lblCalibCVal.TabIndex = 34
        Me.lblCalibCVal.Text = "0.000000"
        Me.lblCalibCVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibCVal.TextIdent = ""
        Me.lblCalibCVal.TransparentBackground = True
        Me.lblCalibCVal.UnitNo = -1
        '
        'lblCalibBVal
        '
        Me.lblCalibBVal.DataIdent = ""
        Me.lblCalibBVal.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblCalibBVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCalibBVal.Location = New System.Drawing.Point(38, 59)
        Me.lblCalibBVal.Name = "lblCalibBVal"
        Me.lblCalibBVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibBVal.Size = New System.Drawing.Size(120, 19)
        Me.lblCalibBVal.StopChangeEvent = True
        Me.lblCalibBVal.TabIndex = 33
        Me.lblCalibBVal.Text = "0.000000"
        Me.lblCalibBVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibBVal.TextIdent = ""
        Me.lblCalibBVal.TransparentBackground = True
        Me.lblCalibBVal.UnitNo = -1
        '
        'lblCalibAVal
        '
        Me.lblCalibAVal.DataIdent = ""
        Me.lblCalibAVal.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblCalibAVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCalibAVal.Location = New System.Drawing.Point(38, 34)
        Me.lblCalibAVal.Name = "lblCalibAVal"
        Me.lblCalibAVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibAVal.Size = New System.Drawing.Size(120, 19)
        Me.lblCalibAVal.StopChangeEvent = True
        Me.lblCalibAVal.TabIndex = 32
        Me.lblCalibAVal.Text = "0.000000"
        Me.lblCalibAVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibAVal.TextIdent = ""
        Me.lblCalibAVal.TransparentBackground = True
        Me.lblCalibAVal.UnitNo = -1
        '
        'cmbUnitSelect
        '
        Me.cmbUnitSelect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbUnitSelect.Location = New System.Drawing.Point(274, 110)
        Me.cmbUnitSelect.Name = "cmbUnitSelect"
        Me.cmbUnitSelect.Size = New System.Drawing.Size(50, 20)
        Me.cmbUnitSelect.TabIndex = 34
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx1.Location = New System.Drawing.Point(16, 113)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.Size = New System.Drawing.Size(110, 19)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 29
        Me.LabelEx1.Text = "視野 : "
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = ""
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'lblF
        '
        Me.lblF.DataIdent = ""
        Me.lblF.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblF.Location = New System.Drawing.Point(182, 84)
        Me.lblF.Name = "lblF"
        Me.lblF.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblF.Size = New System.Drawing.Size(29, 19)
        Me.lblF.StopChangeEvent = True
        Me.lblF.TabIndex = 28
        Me.lblF.Text = "F:"
        Me.lblF.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblF.TextIdent = ""
        Me.lblF.TransparentBackground = True
        Me.lblF.UnitNo = -1
        '
        'lblE
        '
        Me.lblE.DataIdent = ""
        Me.lblE.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblE.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblE.Location = New System.Drawing.Point(182, 59)
        Me.lblE.Name = "lblE"
        Me.lblE.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE.Size = New System.Drawing.Size(29, 19)
        Me.lblE.StopChangeEvent = True
        Me.lblE.TabIndex = 27
        Me.lblE.Text = "E:"
        Me.lblE.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE.TextIdent = ""
        Me.lblE.TransparentBackground = True
        Me.lblE.UnitNo = -1
        '
        'lblD
        '
        Me.lblD.DataIdent = ""
        Me.lblD.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblD.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblD.Location = New System.Drawing.Point(182, 34)
        Me.lblD.Name = "lblD"
        Me.lblD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblD.Size = New System.Drawing.Size(29, 19)
        Me.lblD.StopChangeEvent = True
        Me.lblD.TabIndex = 26
        Me.lblD.Text = "D:"
        Me.lblD.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblD.TextIdent = ""
        Me.lblD.TransparentBackground = True
        Me.lblD.UnitNo = -1
        '
        'lblC
        '
        Me.lblC.DataIdent = ""
        Me.lblC.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblC.Location = New System.Drawing.Point(16, 84)
        Me.lblC.Name = "lblC"
        Me.lblC.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblC.Size = New System.Drawing.Size(29, 19)
        Me.lblC.StopChangeEvent = True
        Me.lblC.TabIndex = 25
        Me.lblC.Text = "C:"
        Me.lblC.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblC.TextIdent = ""
        Me.lblC.TransparentBackground = True
        Me.lblC.UnitNo = -1
        '
        'lblB
        '
        Me.lblB.DataIdent = ""
        Me.lblB.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblB.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblB.Location = New System.Drawing.Point(16, 59)
        Me.lblB.Name = "lblB"
        Me.lblB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblB.Size = New System.Drawing.Size(29, 19)
        Me.lblB.StopChangeEvent = True
        Me.lblB.TabIndex = 24
        Me.lblB.Text = "B:"
        Me.lblB.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblB.TextIdent = ""
        Me.lblB.TransparentBackground = True
        Me.lblB.UnitNo = -1
        '
        'lblA
        '
        Me.lblA.DataIdent = ""
        Me.lblA.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.lblA.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblA.Location = New System.Drawing.Point(16, 34)
        Me.lblA.Name = "lblA"
        Me.lblA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblA.Size = New System.Drawing.Size(29, 19)
        Me.lblA.StopChangeEvent = True
        Me.lblA.TabIndex = 23
        Me.lblA.Text = "A:"
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblA.TextIdent = ""
        Me.lblA.TransparentBackground = True
        Me.lblA.UnitNo = -1
        '
        'grpPointSet
        '
        Me.grpPointSet.Controls.Add(Me.btnRegion)
        Me.grpPointSet.Controls.Add(Me.btnSampling)
        Me.grpPointSet.Controls.Add(Me.btnModel)
        Me.grpPointSet.Controls.Add(Me.lstPointSet)
        Me.grpPointSet.Controls.Add(Me.cmbOriginPoint)
        Me.grpPointSet.Controls.Add(Me.cmbPoint)
        Me.grpPointSet.Controls.Add(Me.btnEdit)
        Me.grpPointSet.Controls.Add(Me.btnMakeCalib)
        Me.grpPointSet.Controls.Add(Me.btnDelete)
        Me.grpPointSet.Controls.Add(Me.numBai)
        Me.grpPointSet.Controls.Add(Me.lblBai)
        Me.grpPointSet.Controls.Add(Me.lblOriginPoint)
        Me.grpPointSet.Controls.Add(Me.lblPintMemo)
        Me.grpPointSet.Controls.Add(Me.lblPoint)
        Me.grpPointSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPointSet.FrameWidth = 2
        Me.grpPointSet.Location = New System.Drawing.Point(3, 154)
        Me.grpPointSet.Name = "grpPointSet"
        Me.grpPointSet.Size = New System.Drawing.Size(361, 298)
        Me.grpPointSet.TextIdent = ""
        Me.grpPointSet.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpPointSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPointSet.TitleText = "点指定"
        Me.grpPointSet.TransparentBackground = False
        '
        'btnRegion
        '
        Me.btnRegion.BorderColor = System.Drawing.Color.Empty
        Me.btnRegion.ButtonStyle = FZ_CustomControl.ButtonStyle.Brush
        Me.btnRegion.DataIdent = ""
        Me.btnRegion.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.btnRegion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnRegion.Location = New System.Drawing.Point(123, 159)
        Me.btnRegion.Name = "btnRegion"
        Me.btnRegion.Size = New System.Drawing.Size(109, 40)
        Me.btnRegion.StopChangeEvent = True
        Me.btnRegion.TabIndex = 38
        Me.btnRegion.Text = "サーチ領域"
        Me.btnRegion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRegion.TextIdent = "btnRegion"
        Me.btnRegion.TransparentBackground = False
        Me.btnRegion.UnitNo = -1
        Me.btnRegion.Visible = False
        '
        'btnSampling
        '
        Me.btnSampling.BorderColor = System.Drawing.Color.Empty
        Me.btnSampling.ButtonStyle = FZ_CustomControl.ButtonStyle.Brush
        Me.btnSampling.DataIdent = ""
        Me.btnSampling.DataType = FZ_CustomControl.DATATYPE.Cls
        Me.btnSampling.Enabled = False

    End Sub

End Class
