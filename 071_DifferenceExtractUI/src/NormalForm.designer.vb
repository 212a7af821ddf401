<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.tabDiffImage = New System.Windows.Forms.TabPage()
        Me.grpHosei = New FZ_CustomControl.GroupPanel()
        Me.chkperturbation = New FZ_CustomControl.CheckBoxEx()
        Me.chkSeikika = New FZ_CustomControl.CheckBoxEx()
        Me.grpDiffParameter = New FZ_CustomControl.GroupPanel()
        Me.sldDiff = New FZ_CustomControl.SliderSet()
        Me.tabModel = New System.Windows.Forms.TabPage()
        Me.figsetModel = New FZ_CustomControl.FigureSetControl()
        Me.grpModel = New FZ_CustomControl.GroupPanel()
        Me.chkAriaKensa = New FZ_CustomControl.CheckBoxEx()
        Me.LabelEx2 = New FZ_CustomControl.LabelEx()
        Me.valLevel = New FZ_CustomControl.ValueSetControl()
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabmode = New System.Windows.Forms.TabPage()
        Me.imgMain = New FZ_CustomControl.SetupImageWindow()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.zoomMain = New FZ_CustomControl.ZoomBrowser()
        Me.grpMode = New FZ_CustomControl.GroupPanel()
        Me.cmbSelectChanging = New FZ_CustomControl.ComboBoxEx()
        Me.cmbSelectDICode = New FZ_CustomControl.ComboBoxEx()
        Me.cmbSelectMode = New FZ_CustomControl.ComboBoxEx()
        Me.LabelEx4 = New FZ_CustomControl.LabelEx()
        Me.LabelEx3 = New FZ_CustomControl.LabelEx()
        Me.LabelEx1 = New FZ_CustomControl.LabelEx()
        Me.tabColor = New System.Windows.Forms.TabPage()
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel()
        Me.ColorSetControl1 = New FZ_CustomControl.ColorSetControl()
        Me.tabDiffImage.SuspendLayout()
        Me.grpHosei.SuspendLayout()
        Me.grpDiffParameter.SuspendLayout()
        Me.tabModel.SuspendLayout()
        Me.grpModel.SuspendLayout()
        Me.tcNormal.SuspendLayout()
        Me.tabmode.SuspendLayout()
        Me.grpMode.SuspendLayout()
        Me.tabColor.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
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
        'tabDiffImage
        '
        Me.tabDiffImage.Controls.Add(Me.grpHosei)
        Me.tabDiffImage.Controls.Add(Me.grpDiffParameter)
        Me.tabDiffImage.Location = New System.Drawing.Point(4, 22)
        Me.tabDiffImage.Name = "tabDiffImage"
        Me.tabDiffImage.Size = New System.Drawing.Size(1016, 702)
        Me.tabDiffImage.Text = "差分画像表示"
        '
        'grpHosei
        '
        Me.grpHosei.Controls.Add(Me.chkperturbation)
        Me.grpHosei.Controls.Add(Me.chkSeikika)
        Me.grpHosei.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpHosei.FrameWidth = 2
        Me.grpHosei.Location = New System.Drawing.Point(13, 15)
        Me.grpHosei.Name = "grpHosei"
        Me.grpHosei.Size = New System.Drawing.Size(341, 98)
        Me.grpHosei.TextIdent = ""
        Me.grpHosei.TitleColor = System.Drawing.Color.Black
        Me.grpHosei.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpHosei.TitleText = "補正処理"
        Me.grpHosei.TransparentBackground = False
        '
        'chkperturbation
        '
        Me.chkperturbation.DataIdent = "perturbation"
        Me.chkperturbation.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.chkperturbation.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkperturbation.Location = New System.Drawing.Point(9, 60)
        Me.chkperturbation.Name = "chkperturbation"
        Me.chkperturbation.RefreshWindow = Nothing
        Me.chkperturbation.Size = New System.Drawing.Size(127, 22)
        Me.chkperturbation.TabIndex = 10
        Me.chkperturbation.Text = "摂動処理"
        Me.chkperturbation.TextIdent = ""
        Me.chkperturbation.UnitNo = -1
        Me.chkperturbation.ValueOff = 0
        Me.chkperturbation.ValueOn = 1
        '
        'chkSeikika
        '
        Me.chkSeikika.DataIdent = "normalization"
        Me.chkSeikika.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.chkSeikika.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkSeikika.Location = New System.Drawing.Point(9, 26)
        Me.chkSeikika.Name = "chkSeikika"
        Me.chkSeikika.RefreshWindow = Nothing
        Me.chkSeikika.Size = New System.Drawing.Size(127, 22)
        Me.chkSeikika.TabIndex = 9
        Me.chkSeikika.Text = "正規化"
        Me.chkSeikika.TextIdent = ""
        Me.chkSeikika.UnitNo = -1
        Me.chkSeikika.ValueOff = 0
        Me.chkSeikika.ValueOn = 1
        '
        'grpDiffParameter
        '
        Me.grpDiffParameter.Controls.Add(Me.sldDiff)
        Me.grpDiffParameter.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDiffParameter.FrameWidth = 2
        Me.grpDiffParameter.Location = New System.Drawing.Point(13, 119)
        Me.grpDiffParameter.Name = "grpDiffParameter"
        Me.grpDiffParameter.Size = New System.Drawing.Size(341, 121)
        Me.grpDiffParameter.TextIdent = ""
        Me.grpDiffParameter.TitleColor = System.Drawing.Color.Black
        Me.grpDiffParameter.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDiffParameter.TitleText = "差分パラメータ"
        Me.grpDiffParameter.TransparentBackground = False
        '
        'sldDiff
        '
        Me.sldDiff.DataIdent = "difference"
        Me.sldDiff.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.sldDiff.DecimalDigits = 0
        Me.sldDiff.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldDiff.Interval = 10
        Me.sldDiff.LargeChange = 10.0R
        Me.sldDiff.Location = New System.Drawing.Point(18, 31)
        Me.sldDiff.MaxValue = 255.0R
        Me.sldDiff.Measurement = 0.0R
        Me.sldDiff.MinValue = 0.0R
        Me.sldDiff.Name = "sldDiff"
        Me.sldDiff.PushMargin = 500
        Me.sldDiff.RefreshWindow = Nothing
        Me.sldDiff.Size = New System.Drawing.Size(301, 67)
        Me.sldDiff.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ByReal
        Me.sldDiff.SmallChange = 1.0R
        Me.sldDiff.StopChangeEvent = True
        Me.sldDiff.TabIndex = 0
        Me.sldDiff.TabStop = False
        Me.sldDiff.TextIdent = ""
        Me.sldDiff.TickFrequency = 20.0R
        Me.sldDiff.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldDiff.Title = "差分判定値 :"
        Me.sldDiff.TrackBarOnly = False
        Me.sldDiff.TransparentBackground = True
        Me.sldDiff.UnitNo = -1
        '
        'tabModel
        '
        Me.tabModel.Controls.Add(Me.figsetModel)
        Me.tabModel.Controls.Add(Me.grpModel)
        Me.tabModel.Location = New System.Drawing.Point(4, 22)
        Me.tabModel.Name = "tabModel"
        Me.tabModel.Size = New System.Drawing.Size(1016, 702)
        Me.tabModel.Text = "モデル登録"
        '
        'figsetModel
        '
        Me.figsetModel.CautionMessage = "図形登録してください"
        Me.figsetModel.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.figsetModel.CircleMode = 0
        Me.figsetModel.DataIdent = ""
        Me.figsetModel.DataIdentNum_Figure = 0
        Me.figsetModel.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.figsetModel.DeleteDisable = False
        Me.figsetModel.FigureKind = 0
        Me.figsetModel.FigureMax = 1
        Me.figsetModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.figsetModel.ImageWindow = Nothing
        Me.figsetModel.LineArrowMode = False
        Me.figsetModel.Location = New System.Drawing.Point(13, 124)
        Me.figsetModel.Name = "figsetModel"
        Me.figsetModel.NotOnlyFigureEnabled = False
        Me.figsetModel.OrNotEnabled = True
        Me.figsetModel.RefreshWindow = Nothing
        Me.figsetModel.SelectedIndex = 0
        Me.figsetModel.Size = New System.Drawing.Size(320, 420)
        Me.figsetModel.StopChangeEvent = True
        Me.figsetModel.TabIndex = 6
        Me.figsetModel.TextIdent = ""
        Me.figsetModel.TransparentBackground = True
        Me.figsetModel.UnitNo = -1
        '
        'grpModel
        '
        Me.grpModel.Controls.Add(Me.chkAriaKensa)
        Me.grpModel.Controls.Add(Me.LabelEx2)
        Me.grpModel.Controls.Add(Me.valLevel)
        Me.grpModel.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpModel.FrameWidth = 2
        Me.grpModel.Location = New System.Drawing.Point(13, 15)
        Me.grpModel.Name = "grpModel"
        Me.grpModel.Size = New System.Drawing.Size(320, 103)
        Me.grpModel.TextIdent = ""
        Me.grpModel.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpModel.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpModel.TitleText = "モデルパラメータ"
        Me.grpModel.TransparentBackground = False
        '
        'chkAriaKensa
        '
        Me.chkAriaKensa.DataIdent = "boundaryInspection"
        Me.chkAriaKensa.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.chkAriaKensa.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkAriaKensa.Location = New System.Drawing.Point(9, 26)
        Me.chkAriaKensa.Name = "chkAriaKensa"
        Me.chkAriaKensa.RefreshWindow = Nothing
        Me.chkAriaKensa.Size = New System.Drawing.Size(165, 22)
        Me.chkAriaKensa.TabIndex = 8
        Me.chkAriaKensa.Text = "境界検査"
        Me.chkAriaKensa.TextIdent = ""
        Me.chkAriaKensa.UnitNo = -1
        Me.chkAriaKensa.ValueOff = 0
        Me.chkAriaKensa.ValueOn = 1
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx2.Location = New System.Drawing.Point(9, 66)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(116, 16)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 9
        Me.LabelEx2.Text = "境界レベル :"
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = ""
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'valLevel
        '
        Me.valLevel.AdjustMode = FZ_CustomControl.ARRAYSTYLE.ByInteger
        Me.valLevel.DataIdent = "boundaryLevel"
        Me.valLevel.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.valLevel.DecimalDigits = 0
        Me.valLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valLevel.Interval = 100
        Me.valLevel.Location = New System.Drawing.Point(175, 61)
        Me.valLevel.MaxValue = 9.0R
        Me.valLevel.MinValue = 0.0R
        Me.valLevel.Name = "valLevel"
        Me.valLevel.PushChange = 1.0R
        Me.valLevel.PushMargin = 500
        Me.valLevel.RefreshWindow = Nothing
        Me.valLevel.Size = New System.Drawing.Size(134, 25)
        Me.valLevel.StopChangeEvent = True
        Me.valLevel.TabIndex = 8
        Me.valLevel.TextIdent = ""
        Me.valLevel.TransparentBackground = True
        Me.valLevel.UnitNo = -1
        Me.valLevel.Value = 0.0R
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabmode)
        Me.tcNormal.Controls.Add(Me.tabModel)
        Me.tcNormal.Controls.Add(Me.tabDiffImage)
        Me.tcNormal.Controls.Add(Me.tabColor)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 15)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabmode
        '
        Me.tabmode.Controls.Add(Me.imgMain)
        Me.tabmode.Controls.Add(Me.btnCancel)
        Me.tabmode.Controls.Add(Me.btnOK)
        Me.tabmode.Controls.Add(Me.zoomMain)
        Me.tabmode.Controls.Add(Me.grpMode)
        Me.tabmode.Location = New System.Drawing.Point(4, 22)
        Me.tabmode.Name = "tabmode"
        Me.tabmode.Size = New System.Drawing.Size(1016, 702)
        Me.tabmode.Text = "動作モード"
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
        Me.imgMain.Location = New System.Drawing.Point(373, 9)
        Me.imgMain.magnification = 1.0R
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 5
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100.0R
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.GTBUTTON
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(287, 653)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.GTBUTTON
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(201, 653)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'zoomMain
        '
        Me.zoomMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.zoomMain.DataIdent = ""
        Me.zoomMain.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.zoomMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.zoomMain.ImageWindow = Me.imgMain
        Me.zoomMain.Location = New System.Drawing.Point(373, 499)
        Me.zoomMain.Name = "zoomMain"
        Me.zoomMain.RefreshWindow = Nothing
        Me.zoomMain.Size = New System.Drawing.Size(290, 130)
        Me.zoomMain.StopChangeEvent = True
        Me.zoomMain.TabIndex = 6
        Me.zoomMain.TextIdent = ""
        Me.zoomMain.TransparentBackground = True
        Me.zoomMain.UnitNo = -1
        '
        'grpMode
        '
        Me.grpMode.Controls.Add(Me.cmbSelectChanging)
        Me.grpMode.Controls.Add(Me.cmbSelectDICode)
        Me.grpMode.Controls.Add(Me.cmbSelectMode)
        Me.grpMode.Controls.Add(Me.LabelEx4)
        Me.grpMode.Controls.Add(Me.LabelEx3)
        Me.grpMode.Controls.Add(Me.LabelEx1)
        Me.grpMode.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMode.FrameWidth = 2
        Me.grpMode.Location = New System.Drawing.Point(13, 15)
        Me.grpMode.Name = "grpMode"
        Me.grpMode.Size = New System.Drawing.Size(320, 145)
        Me.grpMode.TextIdent = ""
        Me.grpMode.TitleColor = System.Drawing.Color.Black
        Me.grpMode.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpMode.TitleText = "動作モード"
        Me.grpMode.TransparentBackground = False
        '
        'cmbSelectChanging
        '
        Me.cmbSelectChanging.DataIdent = "changingmodekind"
        Me.cmbSelectChanging.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.cmbSelectChanging.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbSelectChanging.Items.AddRange(New Object() {"##registermodel", "##differenceextract"})
        Me.cmbSelectChanging.Location = New System.Drawing.Point(181, 105)
        Me.cmbSelectChanging.Name = "cmbSelectChanging"
        Me.cmbSelectChanging.RefreshWindow = Nothing
        Me.cmbSelectChanging.Size = New System.Drawing.Size(124, 20)
        Me.cmbSelectChanging.TabIndex = 5
        Me.cmbSelectChanging.UnitNo = -1
        '
        'cmbSelectDICode
        '
        Me.cmbSelectDICode.DataIdent = ""
        Me.cmbSelectDICode.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.cmbSelectDICode.Items.AddRange(New Object() {"00000", "00001", "00010", "00011", "00100", "00101", "00110", "00111", "01000", "01001", "01010", "01011", "01100", "01101", "01110", "01111", "10000", "10001", "10010", "10011", "10100", "10101", "10110", "10111", "11000", "11001", "11010", "11011", "11100", "11101", "11110", "11111"})
        Me.cmbSelectDICode.Location = New System.Drawing.Point(221, 63)
        Me.cmbSelectDICode.Name = "cmbSelectDICode"
        Me.cmbSelectDICode.RefreshWindow = Nothing
        Me.cmbSelectDICode.Size = New System.Drawing.Size(84, 23)
        Me.cmbSelectDICode.TabIndex = 4
        Me.cmbSelectDICode.UnitNo = -1
        '
        'cmbSelectMode
        '
        Me.cmbSelectMode.DataIdent = "modekind"
        Me.cmbSelectMode.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.cmbSelectMode.Items.AddRange(New Object() {"##normalmode", "##DImode", "##changingmode"})
        Me.cmbSelectMode.Location = New System.Drawing.Point(181, 22)
        Me.cmbSelectMode.Name = "cmbSelectMode"
        Me.cmbSelectMode.RefreshWindow = Nothing
        Me.cmbSelectMode.Size = New System.Drawing.Size(124, 23)
        Me.cmbSelectMode.TabIndex = 3
        Me.cmbSelectMode.UnitNo = -1
        '
        'LabelEx4
        '
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx4.Location = New System.Drawing.Point(12, 107)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.RefreshWindow = Nothing
        Me.LabelEx4.Size = New System.Drawing.Size(116, 16)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 2
        Me.LabelEx4.Text = "次回計測処理 :"
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx4.TextIdent = ""
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        '
        'LabelEx3
        '
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx3.Location = New System.Drawing.Point(12, 69)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.RefreshWindow = Nothing
        Me.LabelEx3.Size = New System.Drawing.Size(192, 16)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 1
        Me.LabelEx3.Text = "モデル登録DI入力(4～0) :"
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx3.TextIdent = ""
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx1.Location = New System.Drawing.Point(12, 27)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(125, 16)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 0
        Me.LabelEx1.Text = "計測モード :"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = ""
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'tabColor
        '
        Me.tabColor.Controls.Add(Me.GroupPanel1)
        Me.tabColor.Location = New System.Drawing.Point(4, 22)
        Me.tabColor.Name = "tabColor"
        Me.tabColor.Size = New System.Drawing.Size(1016, 702)
        Me.tabColor.Text = "色設定"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.ColorSetControl1)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(13, 15)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(341, 310)
        Me.GroupPanel1.TextIdent = "FillColor"
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel1.TitleText = "塗りつぶし色"
        Me.GroupPanel1.TransparentBackground = False
        '
        'ColorSetControl1
        '
        Me.ColorSetControl1.B = 1
        Me.ColorSetControl1.ColorRangeSupport = False
        Me.ColorSetControl1.CompactMode = False
        Me.ColorSetControl1.DataIdent = ""
        Me.ColorSetControl1.DataIdent_B = "colorB"
        Me.ColorSetControl1.DataIdent_G = "colorG"
        Me.ColorSetControl1.DataIdent_GB = ""
        Me.ColorSetControl1.DataIdent_GG = ""
        Me.ColorSetControl1.DataIdent_GR = ""
        Me.ColorSetControl1.DataIdent_R = "colorR"
        Me.ColorSetControl1.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.ColorSetControl1.G = 255
        Me.ColorSetControl1.GB = 0
        Me.ColorSetControl1.GG = 0
        Me.ColorSetControl1.GR = 0
        Me.ColorSetControl1.ImageWindow = Nothing
        Me.ColorSetControl1.Location = New System.Drawing.Point(52, 38)
        Me.ColorSetControl1.Name = "ColorSetControl1"
        Me.ColorSetControl1.R = 1
        Me.ColorSetControl1.RefreshWindow = Nothing
        Me.ColorSetControl1.Size = New System.Drawing.Size(225, 250)
        Me.ColorSetControl1.StopChangeEvent = True
        Me.ColorSetControl1.TabIndex = 0
        Me.ColorSetControl1.Text = "ColorSetControl1"
        Me.ColorSetControl1.TextIdent = ""
        Me.ColorSetControl1.TransparentBackground = True
        Me.ColorSetControl1.UnitNo = -1
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcNormal)
        Me.Controls.Add(Me.tsbNormal)
        Me.Name = "NormalForm"
        Me.tabDiffImage.ResumeLayout(False)
        Me.grpHosei.ResumeLayout(False)
        Me.grpDiffParameter.ResumeLayout(False)
        Me.tabModel.ResumeLayout(False)
        Me.grpModel.ResumeLayout(False)
        Me.tcNormal.ResumeLayout(False)
        Me.tabmode.ResumeLayout(False)
        Me.grpMode.ResumeLayout(False)
        Me.tabColor.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tabDiffImage As System.Windows.Forms.TabPage
    Friend WithEvents grpHosei As FZ_CustomControl.GroupPanel
    Friend WithEvents chkperturbation As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkSeikika As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpDiffParameter As FZ_CustomControl.GroupPanel
    Friend WithEvents sldDiff As FZ_CustomControl.SliderSet
    Friend WithEvents tabModel As System.Windows.Forms.TabPage
    Friend WithEvents figsetModel As FZ_CustomControl.FigureSetControl
    Friend WithEvents grpModel As FZ_CustomControl.GroupPanel
    Friend WithEvents chkAriaKensa As FZ_CustomControl.CheckBoxEx
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Friend WithEvents valLevel As FZ_CustomControl.ValueSetControl
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabColor As System.Windows.Forms.TabPage
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents ColorSetControl1 As FZ_CustomControl.ColorSetControl
    Friend WithEvents tabmode As System.Windows.Forms.TabPage
    Friend WithEvents grpMode As FZ_CustomControl.GroupPanel
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx4 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx3 As FZ_CustomControl.LabelEx
    Friend WithEvents cmbSelectChanging As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbSelectDICode As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbSelectMode As FZ_CustomControl.ComboBoxEx
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents zoomMain As FZ_CustomControl.ZoomBrowser
End Class
