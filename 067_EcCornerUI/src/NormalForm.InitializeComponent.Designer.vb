Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabMenu1 = New System.Windows.Forms.TabPage()
        Me.btnEdge = New FZ_CustomControl.ImageButton()
        Me.grpEdgeExist = New FZ_CustomControl.GroupPanel()
        Me.LabelEx2 = New FZ_CustomControl.LabelEx()
        Me.SliderSet1 = New FZ_CustomControl.SliderSet()
        Me.imgMain = New FZ_CustomControl.SetupImageWindow()
        Me.ComboBoxEx1 = New FZ_CustomControl.ComboBoxEx()
        Me.LabelEx3 = New FZ_CustomControl.LabelEx()
        Me.figsetAria = New FZ_CustomControl.FigureSetControl()
        Me.btnHelp = New FZ_CustomControl.ImageButton()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.zoomMain = New FZ_CustomControl.ZoomBrowser()
        Me.tabEdgeSetting = New System.Windows.Forms.TabPage()
        Me.grpRefUnit = New FZ_CustomControl.GroupPanel()
        Me.ucbRefUnit = New FZ_CustomControl.UnitComboBox()
        Me.chkOutPutCoordinate = New FZ_CustomControl.CheckBoxEx()
        Me.grpOutPutValue = New FZ_CustomControl.GroupPanel()
        Me.lblOutPutValueY = New FZ_CustomControl.LabelEx()
        Me.lblOutPutValueX = New FZ_CustomControl.LabelEx()
        Me.lblY = New FZ_CustomControl.LabelEx()
        Me.lblX = New FZ_CustomControl.LabelEx()
        Me.grpRefType = New FZ_CustomControl.GroupPanel()
        Me.rdoRefUnitType = New FZ_CustomControl.RadioButtonEx()
        Me.rdoRefDirectType = New FZ_CustomControl.RadioButtonEx()
        Me.btnSetStdPos = New FZ_CustomControl.ImageButton()
        Me.grpStandard = New FZ_CustomControl.GroupPanel()
        Me.lblPosition = New FZ_CustomControl.LabelEx()
        Me.stdReferencePos = New FZ_CustomControl.StandardSet()
        Me.tabLineSetting = New System.Windows.Forms.TabPage()
        Me.GrpLineExtractCond = New FZ_CustomControl.GroupPanel()
        Me.lblLineConnerctLevel = New FZ_CustomControl.LabelEx()
        Me.cmbLineConnerctLevel = New FZ_CustomControl.ComboBoxEx()
        Me.lblLineLength = New FZ_CustomControl.LabelEx()
        Me.valsetConnectSeamDist = New FZ_CustomControl.ValueSetControl()
        Me.lblLineConnectSeamDist = New FZ_CustomControl.LabelEx()
        Me.lmtExtLength = New FZ_CustomControl.LimitSlider()
        Me.valsetConnectTipDist = New FZ_CustomControl.ValueSetControl()
        Me.valsetConnectAngle = New FZ_CustomControl.ValueSetControl()
        Me.lblLineConnerctTipDist = New FZ_CustomControl.LabelEx()
        Me.lblLineConnerctAngle = New FZ_CustomControl.LabelEx()
        Me.tabCornerSetting = New System.Windows.Forms.TabPage()
        Me.grpLine1Cond = New FZ_CustomControl.GroupPanel()
        Me.lmtOverRun1 = New FZ_CustomControl.LimitBox()
        Me.lblOverRun1 = New FZ_CustomControl.LabelEx()
        Me.lmtLineLength1 = New FZ_CustomControl.LimitBox()
        Me.numAngle1 = New FZ_CustomControl.NumericBox()
        Me.labeLinelLength1 = New FZ_CustomControl.LabelEx()
        Me.valAngleRange1 = New FZ_CustomControl.ValueSetControl()
        Me.LabelEx7 = New FZ_CustomControl.LabelEx()
        Me.lblAngle1 = New FZ_CustomControl.LabelEx()
        Me.btnDetail = New FZ_CustomControl.ImageButton()
        Me.grpCornerMarge = New FZ_CustomControl.GroupPanel()
        Me.radMargeRemainAngle = New FZ_CustomControl.RadioButtonEx()
        Me.valMargeAngle = New FZ_CustomControl.ValueSetControl()
        Me.valMargeDirection = New FZ_CustomControl.ValueSetControl()
        Me.radMargeRemainLength = New FZ_CustomControl.RadioButtonEx()
        Me.radMargeRemainOverRun = New FZ_CustomControl.RadioButtonEx()
        Me.valMargeLength = New FZ_CustomControl.ValueSetControl()
        Me.chkCrossMarge = New FZ_CustomControl.CheckBoxEx()
        Me.lblMargeAngle = New FZ_CustomControl.LabelEx()
        Me.lblMargeDirection = New FZ_CustomControl.LabelEx()
        Me.lblMargeLength = New FZ_CustomControl.LabelEx()
        Me.grpLine0Cond = New FZ_CustomControl.GroupPanel()
        Me.lmtOverRun0 = New FZ_CustomControl.LimitBox()
        Me.lblOverRun0 = New FZ_CustomControl.LabelEx()
        Me.lmtLineLength0 = New FZ_CustomControl.LimitBox()
        Me.numAngle0 = New FZ_CustomControl.NumericBox()
        Me.labeLinelLength0 = New FZ_CustomControl.LabelEx()
        Me.valAngleRange0 = New FZ_CustomControl.ValueSetControl()
        Me.lblAngleRange0 = New FZ_CustomControl.LabelEx()
        Me.lblAngle0 = New FZ_CustomControl.LabelEx()
        Me.grpCrossPointCond = New FZ_CustomControl.GroupPanel()
        Me.radCornerColorB = New FZ_CustomControl.RadioButtonEx()
        Me.radCornerColorBoth = New FZ_CustomControl.RadioButtonEx()
        Me.radCornerColorW = New FZ_CustomControl.RadioButtonEx()
        Me.LabelEx1 = New FZ_CustomControl.LabelEx()
        Me.numCornerAngle = New FZ_CustomControl.NumericBox()
        Me.valCornerAngleRange = New FZ_CustomControl.ValueSetControl()
        Me.LabelEx10 = New FZ_CustomControl.LabelEx()
        Me.lblCornerAngle = New FZ_CustomControl.LabelEx()
        Me.tabMeasureParam = New System.Windows.Forms.TabPage()
        Me.btnMeassure = New FZ_CustomControl.ImageButton()
        Me.lblMeassurement = New FZ_CustomControl.LabelEx()
        Me.grpJudgeCondition = New FZ_CustomControl.GroupPanel()
        Me.limJudgeAngle = New FZ_CustomControl.LimitBox()
        Me.lblMeasAngle = New FZ_CustomControl.LabelEx()
        Me.lblJudgeCornerCount = New FZ_CustomControl.LabelEx()
        Me.limJudgeX = New FZ_CustomControl.LimitBox()
        Me.limJudgeCornerCount = New FZ_CustomControl.LimitBox()
        Me.lblMeasCornerCount = New FZ_CustomControl.LabelEx()
        Me.lblJudgeAngle = New FZ_CustomControl.LabelEx()
        Me.lblMeasY = New FZ_CustomControl.LabelEx()
        Me.lblMeasX = New FZ_CustomControl.LabelEx()
        Me.limJudgeY = New FZ_CustomControl.LimitBox()
        Me.lblJudgeY = New FZ_CustomControl.LabelEx()
        Me.lblJudgeX = New FZ_CustomControl.LabelEx()
        Me.grpSortReference = New FZ_CustomControl.GroupPanel()
        Me.valSortReferenceAngle = New FZ_CustomControl.ValueSetControl()
        Me.lblReferenceAngle = New FZ_CustomControl.LabelEx()
        Me.stdsetColorArea = New FZ_CustomControl.StandardSet()
        Me.lblReferencePos = New FZ_CustomControl.LabelEx()
        Me.grpSortCond = New FZ_CustomControl.GroupPanel()
        Me.valOutputNo = New FZ_CustomControl.ValueSetControl()
        Me.LabelEx8 = New FZ_CustomControl.LabelEx()
        Me.radSortOperationDown = New FZ_CustomControl.RadioButtonEx()
        Me.radSortOperationUp = New FZ_CustomControl.RadioButtonEx()
        Me.cmbSortMode = New FZ_CustomControl.ComboBoxEx()
        Me.lblSortType = New FZ_CustomControl.LabelEx()
        Me.tabMenu3 = New System.Windows.Forms.TabPage()
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel()
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx()
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx()
        Me.coorsetPoint = New FZ_CustomControl.CoordinateSetControl()
        Me.tcNormal.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpEdgeExist.SuspendLayout()
        Me.tabEdgeSetting.SuspendLayout()
        Me.grpRefUnit.SuspendLayout()
        Me.grpOutPutValue.SuspendLayout()
        Me.grpRefType.SuspendLayout()
        Me.grpStandard.SuspendLayout()
        Me.tabLineSetting.SuspendLayout()
        Me.GrpLineExtractCond.SuspendLayout()
        Me.tabCornerSetting.SuspendLayout()
        Me.grpLine1Cond.SuspendLayout()
        Me.grpCornerMarge.SuspendLayout()
        Me.grpLine0Cond.SuspendLayout()
        Me.grpCrossPointCond.SuspendLayout()
        Me.tabMeasureParam.SuspendLayout()
        Me.grpJudgeCondition.SuspendLayout()
        Me.grpSortReference.SuspendLayout()
        Me.grpSortCond.SuspendLayout()
        Me.tabMenu3.SuspendLayout()
        Me.grpTotalJudge.SuspendLayout()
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
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenu1)
        Me.tcNormal.Controls.Add(Me.tabEdgeSetting)
        Me.tcNormal.Controls.Add(Me.tabLineSetting)
        Me.tcNormal.Controls.Add(Me.tabCornerSetting)
        Me.tcNormal.Controls.Add(Me.tabMeasureParam)
        Me.tcNormal.Controls.Add(Me.tabMenu3)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.btnEdge)
        Me.tabMenu1.Controls.Add(Me.grpEdgeExist)
        Me.tabMenu1.Controls.Add(Me.figsetAria)
        Me.tabMenu1.Controls.Add(Me.btnHelp)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Controls.Add(Me.zoomMain)
        Me.tabMenu1.Controls.Add(Me.imgMain)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.Text = "領域設定"
        '
        'btnEdge
        '
        Me.btnEdge.BorderColor = System.Drawing.Color.Empty
        Me.btnEdge.ButtonStyle = FZ_CustomControl.ButtonStyle.NomalButton
        Me.btnEdge.DataIdent = ""
        Me.btnEdge.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.btnEdge.DropDownMenu = Nothing
        Me.btnEdge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnEdge.Icon = Nothing
        Me.btnEdge.IconDisabled = Nothing
        Me.btnEdge.ImageDisabled = CType(resources.GetObject("btnEdge.ImageDisabled"), System.Drawing.Image)
        Me.btnEdge.ImageEnabledOFF = CType(resources.GetObject("btnEdge.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnEdge.ImageEnabledON = CType(resources.GetObject("btnEdge.ImageEnabledON"), System.Drawing.Image)
        Me.btnEdge.Location = New System.Drawing.Point(13, 595)
        Me.btnEdge.Name = "btnEdge"
        Me.btnEdge.RefreshWindow = Nothing
        Me.btnEdge.Size = New System.Drawing.Size(120, 40)
        Me.btnEdge.StopChangeEvent = True
        Me.btnEdge.TabIndex = 16
        Me.btnEdge.Text = "エッジ抽出"
        Me.btnEdge.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEdge.TextIdent = "EdgeExtract"
        Me.btnEdge.TransparentBackground = True
        Me.btnEdge.UnitNo = -1
        '
        'grpEdgeExist
        '
        Me.grpEdgeExist.Controls.Add(Me.LabelEx2)
        Me.grpEdgeExist.Controls.Add(Me.SliderSet1)
        Me.grpEdgeExist.Controls.Add(Me.ComboBoxEx1)
        Me.grpEdgeExist.Controls.Add(Me.LabelEx3)
        Me.grpEdgeExist.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpEdgeExist.FrameWidth = 2
        Me.grpEdgeExist.Location = New System.Drawing.Point(13, 15)
        Me.grpEdgeExist.Name = "grpEdgeExist"
        Me.grpEdgeExist.Size = New System.Drawing.Size(320, 135)
        Me.grpEdgeExist.TextIdent = "EdgeExtractCond"
        Me.grpEdgeExist.TitleColor = System.Drawing.Color.Black
        Me.grpEdgeExist.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpEdgeExist.TitleText = "エッジ抽出条件"
        Me.grpEdgeExist.TransparentBackground = False
        Me.grpEdgeExist.Visible = False
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx2.Location = New System.Drawing.Point(14, 59)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(125, 19)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 11
        Me.LabelEx2.Text = "エッジレベル : "
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = "EdgeLevel:"
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'SliderSet1
        '
        Me.SliderSet1.DataIdent = "edgeThresh"
        Me.SliderSet1.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.SliderSet1.DecimalDigits = 0
        Me.SliderSet1.Interval = 100
        Me.SliderSet1.LargeChange = 10.0R
        Me.SliderSet1.Location = New System.Drawing.Point(14, 59)
        Me.SliderSet1.MaxValue = 1000.0R
        Me.SliderSet1.Measurement = 0.0R
        Me.SliderSet1.MinValue = 0.0R
        Me.SliderSet1.Name = "SliderSet1"
        Me.SliderSet1.PushMargin = 500
        Me.SliderSet1.RefreshWindow = Me.imgMain
        Me.SliderSet1.Size = New System.Drawing.Size(297, 70)
        Me.SliderSet1.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Setting
        Me.SliderSet1.SmallChange = 1.0R
        Me.SliderSet1.StopChangeEvent = True
        Me.SliderSet1.TabIndex = 10
        Me.SliderSet1.TabStop = False
        Me.SliderSet1.Text = "エッジ抽出レベル"
        Me.SliderSet1.TextIdent = ""
        Me.SliderSet1.TickFrequency = 100.0R
        Me.SliderSet1.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.SliderSet1.Title = ""
        Me.SliderSet1.TrackBarOnly = False
        Me.SliderSet1.TransparentBackground = True
        Me.SliderSet1.UnitNo = -1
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
        Me.imgMain.TabIndex = 0
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100.0R
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.DataIdent = "maskSize"
        Me.ComboBoxEx1.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.ComboBoxEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ComboBoxEx1.Items.Add("3x3")
        Me.ComboBoxEx1.Items.Add("5x5")
        Me.ComboBoxEx1.Items.Add("7x7")
        Me.ComboBoxEx1.Items.Add("9x9")
        Me.ComboBoxEx1.Location = New System.Drawing.Point(164, 24)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.RefreshWindow = Me.imgMain
        Me.ComboBoxEx1.Size = New System.Drawing.Size(147, 20)
        Me.ComboBoxEx1.TabIndex = 9
        Me.ComboBoxEx1.UnitNo = -1
        Me.ComboBoxEx1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'LabelEx3
        '
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx3.Location = New System.Drawing.Point(14, 25)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.RefreshWindow = Nothing
        Me.LabelEx3.Size = New System.Drawing.Size(175, 19)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 0
        Me.LabelEx3.Text = "マスクサイズ : "
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx3.TextIdent = "MaskSize:"
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
        '
        'figsetAria
        '
        Me.figsetAria.CautionMessage = "図形登録してください"
        Me.figsetAria.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figsetAria.CircleMode = CType(0, Short)
        Me.figsetAria.DataIdent = ""
        Me.figsetAria.DataIdentNum_Figure = 0
        Me.figsetAria.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.figsetAria.DeleteDisable = False
        Me.figsetAria.FigureKind = 0
        Me.figsetAria.FigureMax = 1
        Me.figsetAria.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.figsetAria.ImageWindow = Nothing
        Me.figsetAria.LineArrowMode = False
        Me.figsetAria.Location = New System.Drawing.Point(13, 15)
        Me.figsetAria.Name = "figsetAria"
        Me.figsetAria.NotOnlyFigureEnabled = False
        Me.figsetAria.OrNotEnabled = False
        Me.figsetAria.RefreshWindow = Nothing
        Me.figsetAria.SelectedIndex = 0
        Me.figsetAria.Size = New System.Drawing.Size(320, 420)
        Me.figsetAria.StopChangeEvent = True
        Me.figsetAria.TabIndex = 5
        Me.figsetAria.TextIdent = ""
        Me.figsetAria.TransparentBackground = True
        Me.figsetAria.UnitNo = -1
        '
        'btnHelp
        '
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.NomalButton
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.btnHelp.DropDownMenu = Nothing
        Me.btnHelp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnHelp.Icon = Nothing
        Me.btnHelp.IconDisabled = Nothing
        Me.btnHelp.ImageDisabled = Nothing
        Me.btnHelp.ImageEnabledOFF = Nothing
        Me.btnHelp.ImageEnabledON = Nothing
        Me.btnHelp.Location = New System.Drawing.Point(13, 659)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.RefreshWindow = Nothing
        Me.btnHelp.Size = New System.Drawing.Size(80, 40)
        Me.btnHelp.StopChangeEvent = True
        Me.btnHelp.TabIndex = 4
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHelp.TextIdent = "Help"
        Me.btnHelp.TransparentBackground = False
        Me.btnHelp.UnitNo = -1
        Me.btnHelp.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.NomalButton
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(287, 659)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.NomalButton
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(201, 659)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'zoomMain
        '
        Me.zoomMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.zoomMain.DataIdent = ""
        Me.zoomMain.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.zoomMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.zoomMain.ImageWindow = Me.imgMain
        Me.zoomMain.Location = New System.Drawing.Point(373, 505)
        Me.zoomMain.Name = "zoomMain"
        Me.zoomMain.RefreshWindow = Nothing
        Me.zoomMain.Size = New System.Drawing.Size(290, 130)
        Me.zoomMain.StopChangeEvent = True
        Me.zoomMain.TabIndex = 1
        Me.zoomMain.TextIdent = ""
        Me.zoomMain.TransparentBackground = True
        Me.zoomMain.UnitNo = -1
        '
        'tabEdgeSetting
        '
        Me.tabEdgeSetting.Controls.Add(Me.grpRefUnit)
        Me.tabEdgeSetting.Controls.Add(Me.chkOutPutCoordinate)
        Me.tabEdgeSetting.Controls.Add(Me.grpOutPutValue)
        Me.tabEdgeSetting.Controls.Add(Me.grpRefType)
        Me.tabEdgeSetting.Controls.Add(Me.btnSetStdPos)
        Me.tabEdgeSetting.Controls.Add(Me.grpStandard)
        Me.tabEdgeSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabEdgeSetting.Name = "tabEdgeSetting"
        Me.tabEdgeSetting.Size = New System.Drawing.Size(1016, 701)
        Me.tabEdgeSetting.Tag = ""
        Me.tabEdgeSetting.Text = "基準位置"
        '
        'grpRefUnit
        '
        Me.grpRefUnit.Controls.Add(Me.ucbRefUnit)
        Me.grpRefUnit.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRefUnit.FrameWidth = 2
        Me.grpRefUnit.Location = New System.Drawing.Point(13, 90)
        Me.grpRefUnit.Name = "grpRefUnit"
        Me.grpRefUnit.Size = New System.Drawing.Size(341, 62)
        Me.grpRefUnit.TextIdent = "RefUnit"
        Me.grpRefUnit.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpRefUnit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpRefUnit.TitleText = "参照ユニット"
        Me.grpRefUnit.TransparentBackground = False
        '
        'ucbRefUnit
        '
        Me.ucbRefUnit.DataIdent = "refUnitNo"
        Me.ucbRefUnit.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.ucbRefUnit.FilterCategories = Nothing
        Me.ucbRefUnit.FilterCategory = CType(FZ_CustomControl.UnitCategory.None, Short)
        Me.ucbRefUnit.FilterItemName = "DetectionPoint"
        Me.ucbRefUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ucbRefUnit.ItemNo = -1
        Me.ucbRefUnit.Location = New System.Drawing.Point(120, 26)
        Me.ucbRefUnit.MaxUnitNo = -1
        Me.ucbRefUnit.MinUnitNo = -1
        Me.ucbRefUnit.Name = "ucbRefUnit"
        Me.ucbRefUnit.NothingString = "なし"
        Me.ucbRefUnit.RefreshEnabled = True
        Me.ucbRefUnit.RefreshWindow = Me.imgMain
        Me.ucbRefUnit.Size = New System.Drawing.Size(200, 20)
        Me.ucbRefUnit.StopChangeEvent = True
        Me.ucbRefUnit.SupportNothing = True
        Me.ucbRefUnit.TabIndex = 0
        Me.ucbRefUnit.Text = "UnitComboBox1"
        Me.ucbRefUnit.TextIdent = ""
        Me.ucbRefUnit.TransparentBackground = True
        Me.ucbRefUnit.UnitNo = -1
        '
        'chkOutPutCoordinate
        '
        Me.chkOutPutCoordinate.DataIdent = "beforeScrollRefMode"
        Me.chkOutPutCoordinate.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.chkOutPutCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkOutPutCoordinate.Location = New System.Drawing.Point(22, 440)
        Me.chkOutPutCoordinate.Name = "chkOutPutCoordinate"
        Me.chkOutPutCoordinate.RefreshWindow = Nothing
        Me.chkOutPutCoordinate.Size = New System.Drawing.Size(23, 18)
        Me.chkOutPutCoordinate.TabIndex = 85
        Me.chkOutPutCoordinate.TextIdent = ""
        Me.chkOutPutCoordinate.UnitNo = -1
        Me.chkOutPutCoordinate.ValueOff = 0
        Me.chkOutPutCoordinate.ValueOn = 1
        '
        'grpOutPutValue
        '
        Me.grpOutPutValue.Controls.Add(Me.lblOutPutValueY)
        Me.grpOutPutValue.Controls.Add(Me.lblOutPutValueX)
        Me.grpOutPutValue.Controls.Add(Me.lblY)
        Me.grpOutPutValue.Controls.Add(Me.lblX)
        Me.grpOutPutValue.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOutPutValue.FrameWidth = 2
        Me.grpOutPutValue.Location = New System.Drawing.Point(13, 438)
        Me.grpOutPutValue.Name = "grpOutPutValue"
        Me.grpOutPutValue.Size = New System.Drawing.Size(345, 85)
        Me.grpOutPutValue.TextIdent = "MeasData"
        Me.grpOutPutValue.TitleColor = System.Drawing.Color.Black
        Me.grpOutPutValue.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpOutPutValue.TitleText = "    位置ずれ修正前の座標を使用する"
        Me.grpOutPutValue.TransparentBackground = False
        '
        'lblOutPutValueY
        '
        Me.lblOutPutValueY.DataIdent = ""
        Me.lblOutPutValueY.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblOutPutValueY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOutPutValueY.Location = New System.Drawing.Point(109, 56)
        Me.lblOutPutValueY.Name = "lblOutPutValueY"
        Me.lblOutPutValueY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutPutValueY.RefreshWindow = Nothing
        Me.lblOutPutValueY.Size = New System.Drawing.Size(219, 15)
        Me.lblOutPutValueY.StopChangeEvent = True
        Me.lblOutPutValueY.TabIndex = 11
        Me.lblOutPutValueY.Text = "1.0000"
        Me.lblOutPutValueY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutPutValueY.TextIdent = ""
        Me.lblOutPutValueY.TransparentBackground = True
        Me.lblOutPutValueY.UnitNo = -1
        '
        'lblOutPutValueX
        '
        Me.lblOutPutValueX.DataIdent = ""
        Me.lblOutPutValueX.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblOutPutValueX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOutPutValueX.Location = New System.Drawing.Point(109, 32)
        Me.lblOutPutValueX.Name = "lblOutPutValueX"
        Me.lblOutPutValueX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutPutValueX.RefreshWindow = Nothing
        Me.lblOutPutValueX.Size = New System.Drawing.Size(219, 15)
        Me.lblOutPutValueX.StopChangeEvent = True
        Me.lblOutPutValueX.TabIndex = 10
        Me.lblOutPutValueX.Text = "1.0000"
        Me.lblOutPutValueX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutPutValueX.TextIdent = ""
        Me.lblOutPutValueX.TransparentBackground = True
        Me.lblOutPutValueX.UnitNo = -1
        '
        'lblY
        '
        Me.lblY.DataIdent = ""
        Me.lblY.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblY.Location = New System.Drawing.Point(24, 56)
        Me.lblY.Name = "lblY"
        Me.lblY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblY.RefreshWindow = Nothing
        Me.lblY.Size = New System.Drawing.Size(79, 19)
        Me.lblY.StopChangeEvent = True
        Me.lblY.TabIndex = 7
        Me.lblY.Text = "位置Y :"
        Me.lblY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblY.TextIdent = "PosY"
        Me.lblY.TransparentBackground = True
        Me.lblY.UnitNo = -1
        '
        'lblX
        '
        Me.lblX.DataIdent = ""
        Me.lblX.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblX.Location = New System.Drawing.Point(24, 32)
        Me.lblX.Name = "lblX"
        Me.lblX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblX.RefreshWindow = Nothing
        Me.lblX.Size = New System.Drawing.Size(79, 19)
        Me.lblX.StopChangeEvent = True
        Me.lblX.TabIndex = 6
        Me.lblX.Text = "位置X :"
        Me.lblX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblX.TextIdent = "PosX"
        Me.lblX.TransparentBackground = True
        Me.lblX.UnitNo = -1
        '
        'grpRefType
        '
        Me.grpRefType.Controls.Add(Me.rdoRefUnitType)
        Me.grpRefType.Controls.Add(Me.rdoRefDirectType)
        Me.grpRefType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRefType.FrameWidth = 2
        Me.grpRefType.Location = New System.Drawing.Point(13, 18)
        Me.grpRefType.Name = "grpRefType"
        Me.grpRefType.Size = New System.Drawing.Size(341, 60)
        Me.grpRefType.TextIdent = "SetType"
        Me.grpRefType.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpRefType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpRefType.TitleText = "指定方法"
        Me.grpRefType.TransparentBackground = False
        '
        'rdoRefUnitType
        '
        Me.rdoRefUnitType.DataIdent = "refSettingType"
        Me.rdoRefUnitType.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.rdoRefUnitType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoRefUnitType.Location = New System.Drawing.Point(199, 26)
        Me.rdoRefUnitType.Name = "rdoRefUnitType"
        Me.rdoRefUnitType.RefreshWindow = Me.imgMain
        Me.rdoRefUnitType.Size = New System.Drawing.Size(125, 21)
        Me.rdoRefUnitType.TabIndex = 1
        Me.rdoRefUnitType.TabStop = False
        Me.rdoRefUnitType.Text = "ユニット参照"
        Me.rdoRefUnitType.TextIdent = "UnitSet"
        Me.rdoRefUnitType.TransparentBackground = True
        Me.rdoRefUnitType.UnitNo = -1
        Me.rdoRefUnitType.Value = 1
        '
        'rdoRefDirectType
        '
        Me.rdoRefDirectType.Checked = True
        Me.rdoRefDirectType.DataIdent = "refSettingType"
        Me.rdoRefDirectType.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.rdoRefDirectType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoRefDirectType.Location = New System.Drawing.Point(15, 26)
        Me.rdoRefDirectType.Name = "rdoRefDirectType"
        Me.rdoRefDirectType.RefreshWindow = Me.imgMain
        Me.rdoRefDirectType.Size = New System.Drawing.Size(125, 21)
        Me.rdoRefDirectType.TabIndex = 0
        Me.rdoRefDirectType.Text = "直接指定"
        Me.rdoRefDirectType.TextIdent = "DirectSet"
        Me.rdoRefDirectType.TransparentBackground = True
        Me.rdoRefDirectType.UnitNo = -1
        Me.rdoRefDirectType.Value = 0
        '
        'btnSetStdPos
        '
        Me.btnSetStdPos.BorderColor = System.Drawing.Color.Empty
        Me.btnSetStdPos.ButtonStyle = FZ_CustomControl.ButtonStyle.NomalButton
        Me.btnSetStdPos.DataIdent = ""
        Me.btnSetStdPos.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.btnSetStdPos.DropDownMenu = Nothing
        Me.btnSetStdPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnSetStdPos.Icon = Nothing
        Me.btnSetStdPos.IconDisabled = Nothing
        Me.btnSetStdPos.ImageDisabled = Nothing
        Me.btnSetStdPos.ImageEnabledOFF = Nothing
        Me.btnSetStdPos.ImageEnabledON = Nothing
        Me.btnSetStdPos.Location = New System.Drawing.Point(269, 244)
        Me.btnSetStdPos.Name = "btnSetStdPos"
        Me.btnSetStdPos.RefreshWindow = Nothing
        Me.btnSetStdPos.Size = New System.Drawing.Size(94, 24)
        Me.btnSetStdPos.StopChangeEvent = True
        Me.btnSetStdPos.TabIndex = 14
        Me.btnSetStdPos.Text = "基準計測"
        Me.btnSetStdPos.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSetStdPos.TextIdent = "MeasRefPosition"
        Me.btnSetStdPos.TransparentBackground = False
        Me.btnSetStdPos.UnitNo = -1
        '
        'grpStandard
        '
        Me.grpStandard.Controls.Add(Me.lblPosition)
        Me.grpStandard.Controls.Add(Me.stdReferencePos)
        Me.grpStandard.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpStandard.FrameWidth = 2
        Me.grpStandard.Location = New System.Drawing.Point(13, 90)
        Me.grpStandard.Name = "grpStandard"
        Me.grpStandard.Size = New System.Drawing.Size(341, 138)
        Me.grpStandard.TextIdent = "ReferensePosition"
        Me.grpStandard.TitleColor = System.Drawing.Color.Black
        Me.grpStandard.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpStandard.TitleText = "基準座標"
        Me.grpStandard.TransparentBackground = False
        '
        'lblPosition
        '
        Me.lblPosition.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lblPosition.DataIdent = ""
        Me.lblPosition.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblPosition.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblPosition.Location = New System.Drawing.Point(12, 28)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPosition.RefreshWindow = Nothing
        Me.lblPosition.Size = New System.Drawing.Size(54, 24)
        Me.lblPosition.StopChangeEvent = True
        Me.lblPosition.TabIndex = 77
        Me.lblPosition.Text = "位置："
        Me.lblPosition.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPosition.TextIdent = "RefPosition"
        Me.lblPosition.TransparentBackground = True
        Me.lblPosition.UnitNo = -1
        '
        'stdReferencePos
        '
        Me.stdReferencePos.DataIdent = ""
        Me.stdReferencePos.DataIdentPosX = "referencePosX"
        Me.stdReferencePos.DataIdentPosY = "referencePosY"
        Me.stdReferencePos.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.stdReferencePos.DecimalDigits = 4
        Me.stdReferencePos.ImageWindow = Me.imgMain
        Me.stdReferencePos.Interval = 100
        Me.stdReferencePos.Location = New System.Drawing.Point(17, 29)
        Me.stdReferencePos.MaxX = 99999.9999R
        Me.stdReferencePos.MaxY = 99999.9999R
        Me.stdReferencePos.MinX = 0.0R
        Me.stdReferencePos.MinY = 0.0R
        Me.stdReferencePos.Name = "stdReferencePos"
        Me.stdReferencePos.Position = New System.Drawing.Point(0, 0)
        Me.stdReferencePos.PositionX = 0.0R
        Me.stdReferencePos.PositionY = 0.0R
        Me.stdReferencePos.PushChange = 1.0R
        Me.stdReferencePos.PushMargin = 500
        Me.stdReferencePos.RefreshWindow = Nothing
        Me.stdReferencePos.Size = New System.Drawing.Size(307, 90)
        Me.stdReferencePos.StopChangeEvent = True
        Me.stdReferencePos.TabIndex = 0
        Me.stdReferencePos.Text = "StandardSet1"
        Me.stdReferencePos.TextIdent = ""
        Me.stdReferencePos.TransparentBackground = True
        Me.stdReferencePos.UnitNo = -1
        '
        'tabLineSetting
        '
        Me.tabLineSetting.Controls.Add(Me.GrpLineExtractCond)
        Me.tabLineSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabLineSetting.Name = "tabLineSetting"
        Me.tabLineSetting.Size = New System.Drawing.Size(1016, 701)
        Me.tabLineSetting.Text = "直線抽出"
        '
        'GrpLineExtractCond
        '
        Me.GrpLineExtractCond.Controls.Add(Me.lblLineConnerctLevel)
        Me.GrpLineExtractCond.Controls.Add(Me.cmbLineConnerctLevel)
        Me.GrpLineExtractCond.Controls.Add(Me.lblLineLength)
        Me.GrpLineExtractCond.Controls.Add(Me.valsetConnectSeamDist)
        Me.GrpLineExtractCond.Controls.Add(Me.lblLineConnectSeamDist)
        Me.GrpLineExtractCond.Controls.Add(Me.lmtExtLength)
        Me.GrpLineExtractCond.Controls.Add(Me.valsetConnectTipDist)
        Me.GrpLineExtractCond.Controls.Add(Me.valsetConnectAngle)
        Me.GrpLineExtractCond.Controls.Add(Me.lblLineConnerctTipDist)
        Me.GrpLineExtractCond.Controls.Add(Me.lblLineConnerctAngle)
        Me.GrpLineExtractCond.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GrpLineExtractCond.FrameWidth = 2
        Me.GrpLineExtractCond.Location = New System.Drawing.Point(13, 15)
        Me.GrpLineExtractCond.Name = "GrpLineExtractCond"
        Me.GrpLineExtractCond.Size = New System.Drawing.Size(341, 280)
        Me.GrpLineExtractCond.TextIdent = "LineExtractCond"
        Me.GrpLineExtractCond.TitleColor = System.Drawing.Color.Black
        Me.GrpLineExtractCond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GrpLineExtractCond.TitleText = "直線抽出条件"
        Me.GrpLineExtractCond.TransparentBackground = False
        '
        'lblLineConnerctLevel
        '
        Me.lblLineConnerctLevel.DataIdent = ""
        Me.lblLineConnerctLevel.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblLineConnerctLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLineConnerctLevel.Location = New System.Drawing.Point(13, 154)
        Me.lblLineConnerctLevel.Name = "lblLineConnerctLevel"
        Me.lblLineConnerctLevel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLineConnerctLevel.RefreshWindow = Nothing
        Me.lblLineConnerctLevel.Size = New System.Drawing.Size(139, 19)
        Me.lblLineConnerctLevel.StopChangeEvent = True
        Me.lblLineConnerctLevel.TabIndex = 17
        Me.lblLineConnerctLevel.Text = "直線連結レベル : "
        Me.lblLineConnerctLevel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLineConnerctLevel.TextIdent = "LineConnerctLevel:"
        Me.lblLineConnerctLevel.TransparentBackground = True
        Me.lblLineConnerctLevel.UnitNo = -1
        '
        'cmbLineConnerctLevel
        '
        Me.cmbLineConnerctLevel.DataIdent = "lineConnerctLevel"
        Me.cmbLineConnerctLevel.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.cmbLineConnerctLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbLineConnerctLevel.Items.Add("交点X")
        Me.cmbLineConnerctLevel.Items.Add("交点Y")
        Me.cmbLineConnerctLevel.Location = New System.Drawing.Point(187, 153)
        Me.cmbLineConnerctLevel.Name = "cmbLineConnerctLevel"
        Me.cmbLineConnerctLevel.RefreshWindow = Me.imgMain
        Me.cmbLineConnerctLevel.Size = New System.Drawing.Size(140, 20)
        Me.cmbLineConnerctLevel.TabIndex = 16
        Me.cmbLineConnerctLevel.UnitNo = -1
        Me.cmbLineConnerctLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'lblLineLength
        '
        Me.lblLineLength.DataIdent = ""
        Me.lblLineLength.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblLineLength.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLineLength.Location = New System.Drawing.Point(13, 28)
        Me.lblLineLength.Name = "lblLineLength"
        Me.lblLineLength.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLineLength.RefreshWindow = Nothing
        Me.lblLineLength.Size = New System.Drawing.Size(138, 20)
        Me.lblLineLength.StopChangeEvent = True
        Me.lblLineLength.TabIndex = 12
        Me.lblLineLength.Text = "直線長さ : "
        Me.lblLineLength.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLineLength.TextIdent = "LineLength:"
        Me.lblLineLength.TransparentBackground = True
        Me.lblLineLength.UnitNo = -1
        '
        'valsetConnectSeamDist
        '
        Me.valsetConnectSeamDist.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.valsetConnectSeamDist.DataIdent = "connectSeamDist"
        Me.valsetConnectSeamDist.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.valsetConnectSeamDist.DecimalDigits = 0
        Me.valsetConnectSeamDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valsetConnectSeamDist.Interval = 100
        Me.valsetConnectSeamDist.Location = New System.Drawing.Point(186, 246)
        Me.valsetConnectSeamDist.MaxValue = 1000.0R
        Me.valsetConnectSeamDist.MinValue = 0.0R
        Me.valsetConnectSeamDist.Name = "valsetConnectSeamDist"
        Me.valsetConnectSeamDist.PushChange = 1.0R
        Me.valsetConnectSeamDist.PushMargin = 500
        Me.valsetConnectSeamDist.RefreshWindow = Me.imgMain
        Me.valsetConnectSeamDist.Size = New System.Drawing.Size(140, 25)
        Me.valsetConnectSeamDist.StopChangeEvent = True
        Me.valsetConnectSeamDist.TabIndex = 11
        Me.valsetConnectSeamDist.Text = "ValueSetControl3"
        Me.valsetConnectSeamDist.TextIdent = ""
        Me.valsetConnectSeamDist.TransparentBackground = True
        Me.valsetConnectSeamDist.UnitNo = -1
        Me.valsetConnectSeamDist.Value = 5.0R
        '
        'lblLineConnectSeamDist
        '
        Me.lblLineConnectSeamDist.DataIdent = ""
        Me.lblLineConnectSeamDist.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblLineConnectSeamDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLineConnectSeamDist.Location = New System.Drawing.Point(13, 247)
        Me.lblLineConnectSeamDist.Name = "lblLineConnectSeamDist"
        Me.lblLineConnectSeamDist.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLineConnectSeamDist.RefreshWindow = Nothing
        Me.lblLineConnectSeamDist.Size = New System.Drawing.Size(138, 20)
        Me.lblLineConnectSeamDist.StopChangeEvent = True
        Me.lblLineConnectSeamDist.TabIndex = 10
        Me.lblLineConnectSeamDist.Text = "合成シーム距離 : "
        Me.lblLineConnectSeamDist.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLineConnectSeamDist.TextIdent = "LineConnerctSeamDist:"
        Me.lblLineConnectSeamDist.TransparentBackground = True
        Me.lblLineConnectSeamDist.UnitNo = -1
        '
        'lmtExtLength
        '
        Me.lmtExtLength.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.lmtExtLength.DataIdent = ""
        Me.lmtExtLength.DataIdentLow = "minExtLength"
        Me.lmtExtLength.DataIdentUpp = "maxExtLength"
        Me.lmtExtLength.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.lmtExtLength.DecimalDigits = 0
        Me.lmtExtLength.Interval = 100
        Me.lmtExtLength.LargeChange = 10.0R
        Me.lmtExtLength.Location = New System.Drawing.Point(13, 54)
        Me.lmtExtLength.LowValue = 5.0R
        Me.lmtExtLength.MaxValue = 4000.0R
        Me.lmtExtLength.MinValue = 5.0R
        Me.lmtExtLength.Name = "lmtExtLength"
        Me.lmtExtLength.PushMargin = 500
        Me.lmtExtLength.RefreshWindow = Me.imgMain
        Me.lmtExtLength.Size = New System.Drawing.Size(314, 80)
        Me.lmtExtLength.SliderPosReverse = True
        Me.lmtExtLength.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Process
        Me.lmtExtLength.SmallChange = 1.0R
        Me.lmtExtLength.StopChangeEvent = True
        Me.lmtExtLength.TabIndex = 9
        Me.lmtExtLength.Text = "LimitSlider1"
        Me.lmtExtLength.TextIdent = ""
        Me.lmtExtLength.TickFrequency = 100.0R
        Me.lmtExtLength.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.lmtExtLength.TransparentBackground = True
        Me.lmtExtLength.UnitNo = -1
        Me.lmtExtLength.UppValue = 4000.0R
        '
        'valsetConnectTipDist
        '
        Me.valsetConnectTipDist.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.valsetConnectTipDist.DataIdent = "connectTipDist"
        Me.valsetConnectTipDist.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.valsetConnectTipDist.DecimalDigits = 0
        Me.valsetConnectTipDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valsetConnectTipDist.Interval = 100
        Me.valsetConnectTipDist.Location = New System.Drawing.Point(186, 215)
        Me.valsetConnectTipDist.MaxValue = 1000.0R
        Me.valsetConnectTipDist.MinValue = 0.0R
        Me.valsetConnectTipDist.Name = "valsetConnectTipDist"
        Me.valsetConnectTipDist.PushChange = 1.0R
        Me.valsetConnectTipDist.PushMargin = 500
        Me.valsetConnectTipDist.RefreshWindow = Me.imgMain
        Me.valsetConnectTipDist.Size = New System.Drawing.Size(140, 25)
        Me.valsetConnectTipDist.StopChangeEvent = True
        Me.valsetConnectTipDist.TabIndex = 8
        Me.valsetConnectTipDist.Text = "ValueSetControl1"
        Me.valsetConnectTipDist.TextIdent = ""
        Me.valsetConnectTipDist.TransparentBackground = True
        Me.valsetConnectTipDist.UnitNo = -1
        Me.valsetConnectTipDist.Value = 10.0R
        '
        'valsetConnectAngle
        '
        Me.valsetConnectAngle.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.valsetConnectAngle.DataIdent = "connectDir"
        Me.valsetConnectAngle.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.valsetConnectAngle.DecimalDigits = 1
        Me.valsetConnectAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valsetConnectAngle.Interval = 100
        Me.valsetConnectAngle.Location = New System.Drawing.Point(187, 184)
        Me.valsetConnectAngle.MaxValue = 30.0R
        Me.valsetConnectAngle.MinValue = 0.0R
        Me.valsetConnectAngle.Name = "valsetConnectAngle"
        Me.valsetConnectAngle.PushChange = 1.0R
        Me.valsetConnectAngle.PushMargin = 500
        Me.valsetConnectAngle.RefreshWindow = Me.imgMain
        Me.valsetConnectAngle.Size = New System.Drawing.Size(140, 25)
        Me.valsetConnectAngle.StopChangeEvent = True
        Me.valsetConnectAngle.TabIndex = 7
        Me.valsetConnectAngle.Text = "ValueSetControl1"
        Me.valsetConnectAngle.TextIdent = ""
        Me.valsetConnectAngle.TransparentBackground = True
        Me.valsetConnectAngle.UnitNo = -1
        Me.valsetConnectAngle.Value = 3.0R
        '
        'lblLineConnerctTipDist
        '
        Me.lblLineConnerctTipDist.DataIdent = ""
        Me.lblLineConnerctTipDist.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblLineConnerctTipDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLineConnerctTipDist.Location = New System.Drawing.Point(13, 216)
        Me.lblLineConnerctTipDist.Name = "lblLineConnerctTipDist"
        Me.lblLineConnerctTipDist.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLineConnerctTipDist.RefreshWindow = Nothing
        Me.lblLineConnerctTipDist.Size = New System.Drawing.Size(138, 20)
        Me.lblLineConnerctTipDist.StopChangeEvent = True
        Me.lblLineConnerctTipDist.TabIndex = 1
        Me.lblLineConnerctTipDist.Text = "合成先端距離 : "
        Me.lblLineConnerctTipDist.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLineConnerctTipDist.TextIdent = "LineConnerctTipDist:"
        Me.lblLineConnerctTipDist.TransparentBackground = True
        Me.lblLineConnerctTipDist.UnitNo = -1
        '
        'lblLineConnerctAngle
        '
        Me.lblLineConnerctAngle.DataIdent = ""
        Me.lblLineConnerctAngle.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblLineConnerctAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLineConnerctAngle.Location = New System.Drawing.Point(13, 186)
        Me.lblLineConnerctAngle.Name = "lblLineConnerctAngle"
        Me.lblLineConnerctAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLineConnerctAngle.RefreshWindow = Nothing
        Me.lblLineConnerctAngle.Size = New System.Drawing.Size(127, 19)
        Me.lblLineConnerctAngle.StopChangeEvent = True
        Me.lblLineConnerctAngle.TabIndex = 0
        Me.lblLineConnerctAngle.Text = "合成角度 : "
        Me.lblLineConnerctAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLineConnerctAngle.TextIdent = "LineConnerctAngle:"
        Me.lblLineConnerctAngle.TransparentBackground = True
        Me.lblLineConnerctAngle.UnitNo = -1
        '
        'tabCornerSetting
        '
        Me.tabCornerSetting.Controls.Add(Me.grpLine1Cond)
        Me.tabCornerSetting.Controls.Add(Me.btnDetail)
        Me.tabCornerSetting.Controls.Add(Me.grpCornerMarge)
        Me.tabCornerSetting.Controls.Add(Me.grpLine0Cond)
        Me.tabCornerSetting.Controls.Add(Me.grpCrossPointCond)
        Me.tabCornerSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabCornerSetting.Name = "tabCornerSetting"
        Me.tabCornerSetting.Size = New System.Drawing.Size(1016, 701)
        Me.tabCornerSetting.Text = "コーナー抽出"
        '
        'grpLine1Cond
        '
        Me.grpLine1Cond.Controls.Add(Me.lmtOverRun1)
        Me.grpLine1Cond.Controls.Add(Me.lblOverRun1)
        Me.grpLine1Cond.Controls.Add(Me.lmtLineLength1)
        Me.grpLine1Cond.Controls.Add(Me.numAngle1)
        Me.grpLine1Cond.Controls.Add(Me.labeLinelLength1)
        Me.grpLine1Cond.Controls.Add(Me.valAngleRange1)
        Me.grpLine1Cond.Controls.Add(Me.LabelEx7)
        Me.grpLine1Cond.Controls.Add(Me.lblAngle1)
        Me.grpLine1Cond.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLine1Cond.FrameWidth = 2
        Me.grpLine1Cond.Location = New System.Drawing.Point(13, 148)
        Me.grpLine1Cond.Name = "grpLine1Cond"
        Me.grpLine1Cond.Size = New System.Drawing.Size(341, 123)
        Me.grpLine1Cond.TextIdent = "Line1Cond"
        Me.grpLine1Cond.TitleColor = System.Drawing.Color.Black
        Me.grpLine1Cond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpLine1Cond.TitleText = "直線1条件"
        Me.grpLine1Cond.TransparentBackground = False
        Me.grpLine1Cond.Visible = False
        '
        'lmtOverRun1
        '
        Me.lmtOverRun1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.lmtOverRun1.DataIdent = ""
        Me.lmtOverRun1.DataIdentLow = "minOverRun1"
        Me.lmtOverRun1.DataIdentUpp = "maxOverRun1"
        Me.lmtOverRun1.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.lmtOverRun1.DecimalDigits = 0
        Me.lmtOverRun1.Location = New System.Drawing.Point(143, 89)
        Me.lmtOverRun1.LowValue = -1000.0R
        Me.lmtOverRun1.MaxValue = 1000.0R
        Me.lmtOverRun1.MinValue = -1000.0R
        Me.lmtOverRun1.Name = "lmtOverRun1"
        Me.lmtOverRun1.RefreshWindow = Me.imgMain
        Me.lmtOverRun1.Size = New System.Drawing.Size(180, 20)
        Me.lmtOverRun1.StopChangeEvent = True
        Me.lmtOverRun1.TabIndex = 18
        Me.lmtOverRun1.Text = "LimitBox1"
        Me.lmtOverRun1.TextIdent = ""
        Me.lmtOverRun1.TransparentBackground = True
        Me.lmtOverRun1.UnitNo = -1
        Me.lmtOverRun1.UppValue = 1000.0R
        '
        'lblOverRun1
        '
        Me.lblOverRun1.DataIdent = ""
        Me.lblOverRun1.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblOverRun1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOverRun1.Location = New System.Drawing.Point(13, 90)
        Me.lblOverRun1.Name = "lblOverRun1"
        Me.lblOverRun1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOverRun1.RefreshWindow = Nothing
        Me.lblOverRun1.Size = New System.Drawing.Size(136, 19)
        Me.lblOverRun1.StopChangeEvent = True
        Me.lblOverRun1.TabIndex = 17
        Me.lblOverRun1.Text = "オーバーラン範囲 : "
        Me.lblOverRun1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOverRun1.TextIdent = "LineOverRunRange:"
        Me.lblOverRun1.TransparentBackground = True
        Me.lblOverRun1.UnitNo = -1
        '
        'lmtLineLength1
        '
        Me.lmtLineLength1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.lmtLineLength1.DataIdent = ""
        Me.lmtLineLength1.DataIdentLow = "minLineLength1"
        Me.lmtLineLength1.DataIdentUpp = "maxLineLength1"
        Me.lmtLineLength1.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.lmtLineLength1.DecimalDigits = 0
        Me.lmtLineLength1.Location = New System.Drawing.Point(143, 27)
        Me.lmtLineLength1.LowValue = 5.0R
        Me.lmtLineLength1.MaxValue = 4000.0R
        Me.lmtLineLength1.MinValue = 5.0R
        Me.lmtLineLength1.Name = "lmtLineLength1"
        Me.lmtLineLength1.RefreshWindow = Me.imgMain
        Me.lmtLineLength1.Size = New System.Drawing.Size(180, 20)
        Me.lmtLineLength1.StopChangeEvent = True
        Me.lmtLineLength1.TabIndex = 14
        Me.lmtLineLength1.Text = "LimitBox1"
        Me.lmtLineLength1.TextIdent = ""
        Me.lmtLineLength1.TransparentBackground = True
        Me.lmtLineLength1.UnitNo = -1
        Me.lmtLineLength1.UppValue = 4000.0R
        '
        'numAngle1
        '
        Me.numAngle1.DataIdent = "lineAngle1"
        Me.numAngle1.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.numAngle1.DecimalDigits = 0
        Me.numAngle1.Location = New System.Drawing.Point(143, 56)
        Me.numAngle1.MaxValue = 359.0R
        Me.numAngle1.Measurement = 0.0R
        Me.numAngle1.MinValue = 0.0R
        Me.numAngle1.Name = "numAngle1"
        Me.numAngle1.RefreshWindow = Me.imgMain
        Me.numAngle1.Size = New System.Drawing.Size(56, 20)
        Me.numAngle1.StopChangeEvent = True
        Me.numAngle1.TabIndex = 13
        Me.numAngle1.TextIdent = ""
        Me.numAngle1.TransparentBackground = False
        Me.numAngle1.UnitNo = -1
        Me.numAngle1.Value = 0.0R
        '
        'labeLinelLength1
        '
        Me.labeLinelLength1.DataIdent = ""
        Me.labeLinelLength1.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.labeLinelLength1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.labeLinelLength1.Location = New System.Drawing.Point(13, 29)
        Me.labeLinelLength1.Name = "labeLinelLength1"
        Me.labeLinelLength1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.labeLinelLength1.RefreshWindow = Nothing
        Me.labeLinelLength1.Size = New System.Drawing.Size(99, 19)
        Me.labeLinelLength1.StopChangeEvent = True
        Me.labeLinelLength1.TabIndex = 12
        Me.labeLinelLength1.Text = "長さ範囲 : "
        Me.labeLinelLength1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.labeLinelLength1.TextIdent = "LineLengthRange:"
        Me.labeLinelLength1.TransparentBackground = True
        Me.labeLinelLength1.UnitNo = -1
        '
        'valAngleRange1
        '
        Me.valAngleRange1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.valAngleRange1.DataIdent = "lineAngleRange1"
        Me.valAngleRange1.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.valAngleRange1.DecimalDigits = 0
        Me.valAngleRange1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valAngleRange1.Interval = 100
        Me.valAngleRange1.Location = New System.Drawing.Point(223, 55)
        Me.valAngleRange1.MaxValue = 180.0R
        Me.valAngleRange1.MinValue = 0.0R
        Me.valAngleRange1.Name = "valAngleRange1"
        Me.valAngleRange1.PushChange = 1.0R
        Me.valAngleRange1.PushMargin = 500
        Me.valAngleRange1.RefreshWindow = Me.imgMain
        Me.valAngleRange1.Size = New System.Drawing.Size(100, 25)
        Me.valAngleRange1.StopChangeEvent = True
        Me.valAngleRange1.TabIndex = 11
        Me.valAngleRange1.Text = "ValueSetControl3"
        Me.valAngleRange1.TextIdent = ""
        Me.valAngleRange1.TransparentBackground = True
        Me.valAngleRange1.UnitNo = -1
        Me.valAngleRange1.Value = 10.0R
        '
        'LabelEx7
        '
        Me.LabelEx7.DataIdent = ""
        Me.LabelEx7.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.LabelEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx7.Location = New System.Drawing.Point(203, 61)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx7.RefreshWindow = Nothing
        Me.LabelEx7.Size = New System.Drawing.Size(21, 15)
        Me.LabelEx7.StopChangeEvent = True
        Me.LabelEx7.TabIndex = 10
        Me.LabelEx7.Text = "±"
        Me.LabelEx7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx7.TextIdent = "PlusMinus"
        Me.LabelEx7.TransparentBackground = True
        Me.LabelEx7.UnitNo = -1
        '
        'lblAngle1
        '
        Me.lblAngle1.DataIdent = ""
        Me.lblAngle1.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblAngle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngle1.Location = New System.Drawing.Point(13, 58)
        Me.lblAngle1.Name = "lblAngle1"
        Me.lblAngle1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngle1.RefreshWindow = Nothing
        Me.lblAngle1.Size = New System.Drawing.Size(99, 19)
        Me.lblAngle1.StopChangeEvent = True
        Me.lblAngle1.TabIndex = 0
        Me.lblAngle1.Text = "角度範囲 : "
        Me.lblAngle1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngle1.TextIdent = "LineAngleRange:"
        Me.lblAngle1.TransparentBackground = True
        Me.lblAngle1.UnitNo = -1
        '
        'btnDetail
        '
        Me.btnDetail.BorderColor = System.Drawing.Color.Empty
        Me.btnDetail.ButtonStyle = FZ_CustomControl.ButtonStyle.NomalButton
        Me.btnDetail.DataIdent = ""
        Me.btnDetail.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.btnDetail.DropDownMenu = Nothing
        Me.btnDetail.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnDetail.Icon = Nothing
        Me.btnDetail.IconDisabled = Nothing
        Me.btnDetail.ImageDisabled = CType(resources.GetObject("btnDetail.ImageDisabled"), System.Drawing.Image)
        Me.btnDetail.ImageEnabledOFF = CType(resources.GetObject("btnDetail.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDetail.ImageEnabledON = CType(resources.GetObject("btnDetail.ImageEnabledON"), System.Drawing.Image)
        Me.btnDetail.Location = New System.Drawing.Point(234, 431)
        Me.btnDetail.Name = "btnDetail"
        Me.btnDetail.RefreshWindow = Nothing
        Me.btnDetail.Size = New System.Drawing.Size(120, 40)
        Me.btnDetail.StopChangeEvent = True
        Me.btnDetail.TabIndex = 17
        Me.btnDetail.Text = "詳細設定"
        Me.btnDetail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDetail.TextIdent = "DetailSetting"
        Me.btnDetail.TransparentBackground = True
        Me.btnDetail.UnitNo = -1
        '
        'grpCornerMarge
        '
        Me.grpCornerMarge.Controls.Add(Me.radMargeRemainAngle)
        Me.grpCornerMarge.Controls.Add(Me.valMargeAngle)
        Me.grpCornerMarge.Controls.Add(Me.valMargeDirection)
        Me.grpCornerMarge.Controls.Add(Me.radMargeRemainLength)
        Me.grpCornerMarge.Controls.Add(Me.radMargeRemainOverRun)
        Me.grpCornerMarge.Controls.Add(Me.valMargeLength)
        Me.grpCornerMarge.Controls.Add(Me.chkCrossMarge)
        Me.grpCornerMarge.Controls.Add(Me.lblMargeAngle)
        Me.grpCornerMarge.Controls.Add(Me.lblMargeDirection)
        Me.grpCornerMarge.Controls.Add(Me.lblMargeLength)
        Me.grpCornerMarge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCornerMarge.FrameWidth = 2
        Me.grpCornerMarge.Location = New System.Drawing.Point(13, 15)
        Me.grpCornerMarge.Name = "grpCornerMarge"
        Me.grpCornerMarge.Size = New System.Drawing.Size(341, 207)
        Me.grpCornerMarge.TextIdent = "CornerMargeSetting"
        Me.grpCornerMarge.TitleColor = System.Drawing.Color.Black
        Me.grpCornerMarge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCornerMarge.TitleText = "交点統合"
        Me.grpCornerMarge.TransparentBackground = False
        Me.grpCornerMarge.Visible = False
        '
        'radMargeRemainAngle
        '
        Me.radMargeRemainAngle.DataIdent = "margeRemainState"
        Me.radMargeRemainAngle.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.radMargeRemainAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.radMargeRemainAngle.Location = New System.Drawing.Point(23, 83)
        Me.radMargeRemainAngle.Name = "radMargeRemainAngle"
        Me.radMargeRemainAngle.RefreshWindow = Me.imgMain
        Me.radMargeRemainAngle.Size = New System.Drawing.Size(191, 21)
        Me.radMargeRemainAngle.TabIndex = 25
        Me.radMargeRemainAngle.TabStop = False
        Me.radMargeRemainAngle.Text = "コーナー角度優先"
        Me.radMargeRemainAngle.TextIdent = "MargeRemainAngle"
        Me.radMargeRemainAngle.TransparentBackground = True
        Me.radMargeRemainAngle.UnitNo = -1
        Me.radMargeRemainAngle.Value = 2
        '
        'valMargeAngle
        '
        Me.valMargeAngle.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.valMargeAngle.DataIdent = "margeAngle"
        Me.valMargeAngle.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.valMargeAngle.DecimalDigits = 4
        Me.valMargeAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valMargeAngle.Interval = 100
        Me.valMargeAngle.Location = New System.Drawing.Point(171, 158)
        Me.valMargeAngle.MaxValue = 20.0R
        Me.valMargeAngle.MinValue = 0.0R
        Me.valMargeAngle.Name = "valMargeAngle"
        Me.valMargeAngle.PushChange = 1.0R
        Me.valMargeAngle.PushMargin = 500
        Me.valMargeAngle.RefreshWindow = Me.imgMain
        Me.valMargeAngle.Size = New System.Drawing.Size(152, 25)
        Me.valMargeAngle.StopChangeEvent = True
        Me.valMargeAngle.TabIndex = 21
        Me.valMargeAngle.Text = "ValueSetControl3"
        Me.valMargeAngle.TextIdent = ""
        Me.valMargeAngle.TransparentBackground = True
        Me.valMargeAngle.UnitNo = -1
        Me.valMargeAngle.Value = 5.0R
        '
        'valMargeDirection
        '
        Me.valMargeDirection.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.valMargeDirection.DataIdent = "margeDirection"
        Me.valMargeDirection.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.valMargeDirection.DecimalDigits = 4
        Me.valMargeDirection.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valMargeDirection.Interval = 100
        Me.valMargeDirection.Location = New System.Drawing.Point(171, 129)
        Me.valMargeDirection.MaxValue = 20.0R
        Me.valMargeDirection.MinValue = 0.0R
        Me.valMargeDirection.Name = "valMargeDirection"
        Me.valMargeDirection.PushChange = 1.0R
        Me.valMargeDirection.PushMargin = 500
        Me.valMargeDirection.RefreshWindow = Me.imgMain
        Me.valMargeDirection.Size = New System.Drawing.Size(152, 25)
        Me.valMargeDirection.StopChangeEvent = True
        Me.valMargeDirection.TabIndex = 20
        Me.valMargeDirection.Text = "ValueSetControl3"
        Me.valMargeDirection.TextIdent = ""
        Me.valMargeDirection.TransparentBackground = True
        Me.valMargeDirection.UnitNo = -1
        Me.valMargeDirection.Value = 5.0R
        '
        'radMargeRemainLength
        '
        Me.radMargeRemainLength.Checked = True
        Me.radMargeRemainLength.DataIdent = "margeRemainState"
        Me.radMargeRemainLength.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.radMargeRemainLength.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.radMargeRemainLength.Location = New System.Drawing.Point(23, 29)
        Me.radMargeRemainLength.Name = "radMargeRemainLength"
        Me.radMargeRemainLength.RefreshWindow = Me.imgMain
        Me.radMargeRemainLength.Size = New System.Drawing.Size(191, 21)
        Me.radMargeRemainLength.TabIndex = 24
        Me.radMargeRemainLength.Text = "直線長さ優先"
        Me.radMargeRemainLength.TextIdent = "MargeRemainLength"
        Me.radMargeRemainLength.TransparentBackground = True
        Me.radMargeRemainLength.UnitNo = -1
        Me.radMargeRemainLength.Value = 0
        '
        'radMargeRemainOverRun
        '
        Me.radMargeRemainOverRun.DataIdent = "margeRemainState"
        Me.radMargeRemainOverRun.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.radMargeRemainOverRun.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.radMargeRemainOverRun.Location = New System.Drawing.Point(23, 56)
        Me.radMargeRemainOverRun.Name = "radMargeRemainOverRun"
        Me.radMargeRemainOverRun.RefreshWindow = Me.imgMain
        Me.radMargeRemainOverRun.Size = New System.Drawing.Size(191, 21)
        Me.radMargeRemainOverRun.TabIndex = 23
        Me.radMargeRemainOverRun.TabStop = False
        Me.radMargeRemainOverRun.Text = "交点からの距離優先"
        Me.radMargeRemainOverRun.TextIdent = "MargeRemainOverRun"
        Me.radMargeRemainOverRun.TransparentBackground = True
        Me.radMargeRemainOverRun.UnitNo = -1
        Me.radMargeRemainOverRun.Value = 1
        '
        'valMargeLength
        '
        Me.valMargeLength.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.valMargeLength.DataIdent = "margeLength"
        Me.valMargeLength.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.valMargeLength.DecimalDigits = 4
        Me.valMargeLength.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valMargeLength.Interval = 100
        Me.valMargeLength.Location = New System.Drawing.Point(171, 102)
        Me.valMargeLength.MaxValue = 1000.0R
        Me.valMargeLength.MinValue = 0.0R
        Me.valMargeLength.Name = "valMargeLength"
        Me.valMargeLength.PushChange = 1.0R
        Me.valMargeLength.PushMargin = 500
        Me.valMargeLength.RefreshWindow = Me.imgMain
        Me.valMargeLength.Size = New System.Drawing.Size(152, 25)
        Me.valMargeLength.StopChangeEvent = True
        Me.valMargeLength.TabIndex = 19
        Me.valMargeLength.Text = "ValueSetControl3"
        Me.valMargeLength.TextIdent = ""
        Me.valMargeLength.TransparentBackground = True
        Me.valMargeLength.UnitNo = -1
        Me.valMargeLength.Value = 10.0R
        '
        'chkCrossMarge
        '
        Me.chkCrossMarge.Checked = True
        Me.chkCrossMarge.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCrossMarge.DataIdent = "cornerMargeFlag"
        Me.chkCrossMarge.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.chkCrossMarge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkCrossMarge.Location = New System.Drawing.Point(20, 183)
        Me.chkCrossMarge.Name = "chkCrossMarge"
        Me.chkCrossMarge.RefreshWindow = Nothing
        Me.chkCrossMarge.Size = New System.Drawing.Size(179, 21)
        Me.chkCrossMarge.TabIndex = 16
        Me.chkCrossMarge.Text = "交点統合"
        Me.chkCrossMarge.TextIdent = "CornerMarge"
        Me.chkCrossMarge.UnitNo = -1
        Me.chkCrossMarge.ValueOff = 0
        Me.chkCrossMarge.ValueOn = 1
        Me.chkCrossMarge.Visible = False
        '
        'lblMargeAngle
        '
        Me.lblMargeAngle.DataIdent = ""
        Me.lblMargeAngle.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblMargeAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMargeAngle.Location = New System.Drawing.Point(13, 164)
        Me.lblMargeAngle.Name = "lblMargeAngle"
        Me.lblMargeAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMargeAngle.RefreshWindow = Nothing
        Me.lblMargeAngle.Size = New System.Drawing.Size(155, 19)
        Me.lblMargeAngle.StopChangeEvent = True
        Me.lblMargeAngle.TabIndex = 15
        Me.lblMargeAngle.Text = "統合コーナー角度範囲 : "
        Me.lblMargeAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMargeAngle.TextIdent = "CornerMargeAngle:"
        Me.lblMargeAngle.TransparentBackground = True
        Me.lblMargeAngle.UnitNo = -1
        '
        'lblMargeDirection
        '
        Me.lblMargeDirection.DataIdent = ""
        Me.lblMargeDirection.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblMargeDirection.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMargeDirection.Location = New System.Drawing.Point(13, 133)
        Me.lblMargeDirection.Name = "lblMargeDirection"
        Me.lblMargeDirection.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMargeDirection.RefreshWindow = Nothing
        Me.lblMargeDirection.Size = New System.Drawing.Size(155, 19)
        Me.lblMargeDirection.StopChangeEvent = True
        Me.lblMargeDirection.TabIndex = 14
        Me.lblMargeDirection.Text = "統合直線角度範囲 : "
        Me.lblMargeDirection.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMargeDirection.TextIdent = "CornerMargeDirection:"
        Me.lblMargeDirection.TransparentBackground = True
        Me.lblMargeDirection.UnitNo = -1
        '
        'lblMargeLength
        '
        Me.lblMargeLength.DataIdent = ""
        Me.lblMargeLength.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblMargeLength.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMargeLength.Location = New System.Drawing.Point(13, 108)
        Me.lblMargeLength.Name = "lblMargeLength"
        Me.lblMargeLength.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMargeLength.RefreshWindow = Nothing
        Me.lblMargeLength.Size = New System.Drawing.Size(149, 19)
        Me.lblMargeLength.StopChangeEvent = True
        Me.lblMargeLength.TabIndex = 13
        Me.lblMargeLength.Text = "統合距離 : "
        Me.lblMargeLength.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMargeLength.TextIdent = "CornerMargeLength:"
        Me.lblMargeLength.TransparentBackground = True
        Me.lblMargeLength.UnitNo = -1
        '
        'grpLine0Cond
        '
        Me.grpLine0Cond.Controls.Add(Me.lmtOverRun0)
        Me.grpLine0Cond.Controls.Add(Me.lblOverRun0)
        Me.grpLine0Cond.Controls.Add(Me.lmtLineLength0)
        Me.grpLine0Cond.Controls.Add(Me.numAngle0)
        Me.grpLine0Cond.Controls.Add(Me.labeLinelLength0)
        Me.grpLine0Cond.Controls.Add(Me.valAngleRange0)
        Me.grpLine0Cond.Controls.Add(Me.lblAngleRange0)
        Me.grpLine0Cond.Controls.Add(Me.lblAngle0)
        Me.grpLine0Cond.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLine0Cond.FrameWidth = 2
        Me.grpLine0Cond.Location = New System.Drawing.Point(13, 15)
        Me.grpLine0Cond.Name = "grpLine0Cond"
        Me.grpLine0Cond.Size = New System.Drawing.Size(341, 123)
        Me.grpLine0Cond.TextIdent = "Line0Cond"
        Me.grpLine0Cond.TitleColor = System.Drawing.Color.Black
        Me.grpLine0Cond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpLine0Cond.TitleText = "直線0条件"
        Me.grpLine0Cond.TransparentBackground = False
        Me.grpLine0Cond.Visible = False
        '
        'lmtOverRun0
        '
        Me.lmtOverRun0.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.lmtOverRun0.DataIdent = ""
        Me.lmtOverRun0.DataIdentLow = "minOverRun0"
        Me.lmtOverRun0.DataIdentUpp = "maxOverRun0"
        Me.lmtOverRun0.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.lmtOverRun0.DecimalDigits = 0
        Me.lmtOverRun0.Location = New System.Drawing.Point(143, 86)
        Me.lmtOverRun0.LowValue = -1000.0R
        Me.lmtOverRun0.MaxValue = 1000.0R
        Me.lmtOverRun0.MinValue = -1000.0R
        Me.lmtOverRun0.Name = "lmtOverRun0"
        Me.lmtOverRun0.RefreshWindow = Me.imgMain
        Me.lmtOverRun0.Size = New System.Drawing.Size(180, 20)
        Me.lmtOverRun0.StopChangeEvent = True
        Me.lmtOverRun0.TabIndex = 16
        Me.lmtOverRun0.Text = "LimitBox1"
        Me.lmtOverRun0.TextIdent = ""
        Me.lmtOverRun0.TransparentBackground = True
        Me.lmtOverRun0.UnitNo = -1
        Me.lmtOverRun0.UppValue = 1000.0R
        '
        'lblOverRun0
        '
        Me.lblOverRun0.DataIdent = ""
        Me.lblOverRun0.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblOverRun0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOverRun0.Location = New System.Drawing.Point(13, 87)
        Me.lblOverRun0.Name = "lblOverRun0"
        Me.lblOverRun0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOverRun0.RefreshWindow = Nothing
        Me.lblOverRun0.Size = New System.Drawing.Size(136, 19)
        Me.lblOverRun0.StopChangeEvent = True
        Me.lblOverRun0.TabIndex = 15
        Me.lblOverRun0.Text = "オーバーラン範囲 : "
        Me.lblOverRun0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOverRun0.TextIdent = "LineOverRunRange:"
        Me.lblOverRun0.TransparentBackground = True
        Me.lblOverRun0.UnitNo = -1
        '
        'lmtLineLength0
        '
        Me.lmtLineLength0.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.lmtLineLength0.DataIdent = ""
        Me.lmtLineLength0.DataIdentLow = "minLineLength0"
        Me.lmtLineLength0.DataIdentUpp = "maxLineLength0"
        Me.lmtLineLength0.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.lmtLineLength0.DecimalDigits = 0
        Me.lmtLineLength0.Location = New System.Drawing.Point(143, 27)
        Me.lmtLineLength0.LowValue = 10.0R
        Me.lmtLineLength0.MaxValue = 4000.0R
        Me.lmtLineLength0.MinValue = 5.0R
        Me.lmtLineLength0.Name = "lmtLineLength0"
        Me.lmtLineLength0.RefreshWindow = Me.imgMain
        Me.lmtLineLength0.Size = New System.Drawing.Size(180, 20)
        Me.lmtLineLength0.StopChangeEvent = True
        Me.lmtLineLength0.TabIndex = 14
        Me.lmtLineLength0.Text = "LimitBox1"
        Me.lmtLineLength0.TextIdent = ""
        Me.lmtLineLength0.TransparentBackground = True
        Me.lmtLineLength0.UnitNo = -1
        Me.lmtLineLength0.UppValue = 4000.0R
        '
        'numAngle0
        '
        Me.numAngle0.DataIdent = "lineAngle0"
        Me.numAngle0.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.numAngle0.DecimalDigits = 0
        Me.numAngle0.Location = New System.Drawing.Point(143, 55)
        Me.numAngle0.MaxValue = 359.0R
        Me.numAngle0.Measurement = 0.0R
        Me.numAngle0.MinValue = 0.0R
        Me.numAngle0.Name = "numAngle0"
        Me.numAngle0.RefreshWindow = Me.imgMain
        Me.numAngle0.Size = New System.Drawing.Size(56, 20)
        Me.numAngle0.StopChangeEvent = True
        Me.numAngle0.TabIndex = 13
        Me.numAngle0.TextIdent = ""
        Me.numAngle0.TransparentBackground = False
        Me.numAngle0.UnitNo = -1
        Me.numAngle0.Value = 0.0R
        '
        'labeLinelLength0
        '
        Me.labeLinelLength0.DataIdent = ""
        Me.labeLinelLength0.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.labeLinelLength0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.labeLinelLength0.Location = New System.Drawing.Point(13, 29)
        Me.labeLinelLength0.Name = "labeLinelLength0"
        Me.labeLinelLength0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.labeLinelLength0.RefreshWindow = Nothing
        Me.labeLinelLength0.Size = New System.Drawing.Size(99, 19)
        Me.labeLinelLength0.StopChangeEvent = True
        Me.labeLinelLength0.TabIndex = 12
        Me.labeLinelLength0.Text = "長さ範囲 : "
        Me.labeLinelLength0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.labeLinelLength0.TextIdent = "LineLengthRange:"
        Me.labeLinelLength0.TransparentBackground = True
        Me.labeLinelLength0.UnitNo = -1
        '
        'valAngleRange0
        '
        Me.valAngleRange0.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.valAngleRange0.DataIdent = "lineAngleRange0"
        Me.valAngleRange0.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.valAngleRange0.DecimalDigits = 0
        Me.valAngleRange0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valAngleRange0.Interval = 100
        Me.valAngleRange0.Location = New System.Drawing.Point(223, 54)
        Me.valAngleRange0.MaxValue = 180.0R
        Me.valAngleRange0.MinValue = 0.0R
        Me.valAngleRange0.Name = "valAngleRange0"
        Me.valAngleRange0.PushChange = 1.0R
        Me.valAngleRange0.PushMargin = 500
        Me.valAngleRange0.RefreshWindow = Me.imgMain
        Me.valAngleRange0.Size = New System.Drawing.Size(100, 25)
        Me.valAngleRange0.StopChangeEvent = True
        Me.valAngleRange0.TabIndex = 11
        Me.valAngleRange0.Text = "ValueSetControl3"
        Me.valAngleRange0.TextIdent = ""
        Me.valAngleRange0.TransparentBackground = True
        Me.valAngleRange0.UnitNo = -1
        Me.valAngleRange0.Value = 10.0R
        '
        'lblAngleRange0
        '
        Me.lblAngleRange0.DataIdent = ""
        Me.lblAngleRange0.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblAngleRange0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngleRange0.Location = New System.Drawing.Point(203, 60)
        Me.lblAngleRange0.Name = "lblAngleRange0"
        Me.lblAngleRange0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleRange0.RefreshWindow = Nothing
        Me.lblAngleRange0.Size = New System.Drawing.Size(21, 14)
        Me.lblAngleRange0.StopChangeEvent = True
        Me.lblAngleRange0.TabIndex = 10
        Me.lblAngleRange0.Text = "±"
        Me.lblAngleRange0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngleRange0.TextIdent = "PlusMinus"
        Me.lblAngleRange0.TransparentBackground = True
        Me.lblAngleRange0.UnitNo = -1
        '
        'lblAngle0
        '
        Me.lblAngle0.DataIdent = ""
        Me.lblAngle0.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblAngle0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngle0.Location = New System.Drawing.Point(13, 57)
        Me.lblAngle0.Name = "lblAngle0"
        Me.lblAngle0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngle0.RefreshWindow = Nothing
        Me.lblAngle0.Size = New System.Drawing.Size(99, 19)
        Me.lblAngle0.StopChangeEvent = True
        Me.lblAngle0.TabIndex = 0
        Me.lblAngle0.Text = "角度範囲 : "
        Me.lblAngle0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngle0.TextIdent = "LineAngleRange:"
        Me.lblAngle0.TransparentBackground = True
        Me.lblAngle0.UnitNo = -1
        '
        'grpCrossPointCond
        '
        Me.grpCrossPointCond.Controls.Add(Me.radCornerColorB)
        Me.grpCrossPointCond.Controls.Add(Me.radCornerColorBoth)
        Me.grpCrossPointCond.Controls.Add(Me.radCornerColorW)
        Me.grpCrossPointCond.Controls.Add(Me.LabelEx1)
        Me.grpCrossPointCond.Controls.Add(Me.numCornerAngle)
        Me.grpCrossPointCond.Controls.Add(Me.valCornerAngleRange)
        Me.grpCrossPointCond.Controls.Add(Me.LabelEx10)
        Me.grpCrossPointCond.Controls.Add(Me.lblCornerAngle)
        Me.grpCrossPointCond.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCrossPointCond.FrameWidth = 2
        Me.grpCrossPointCond.Location = New System.Drawing.Point(13, 277)
        Me.grpCrossPointCond.Name = "grpCrossPointCond"
        Me.grpCrossPointCond.Size = New System.Drawing.Size(341, 152)
        Me.grpCrossPointCond.TextIdent = "CornerCond"
        Me.grpCrossPointCond.TitleColor = System.Drawing.Color.Black
        Me.grpCrossPointCond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCrossPointCond.TitleText = "コーナー条件"
        Me.grpCrossPointCond.TransparentBackground = False
        '
        'radCornerColorB
        '
        Me.radCornerColorB.DataIdent = "colorObjectBright"
        Me.radCornerColorB.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.radCornerColorB.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.radCornerColorB.Location = New System.Drawing.Point(123, 90)
        Me.radCornerColorB.Name = "radCornerColorB"
        Me.radCornerColorB.RefreshWindow = Me.imgMain
        Me.radCornerColorB.Size = New System.Drawing.Size(200, 21)
        Me.radCornerColorB.TabIndex = 59
        Me.radCornerColorB.Text = "コーナー(暗) - 背景(明)"
        Me.radCornerColorB.TextIdent = "ColorDark"
        Me.radCornerColorB.TransparentBackground = True
        Me.radCornerColorB.UnitNo = -1
        Me.radCornerColorB.Value = 1
        '
        'radCornerColorBoth
        '
        Me.radCornerColorBoth.DataIdent = "colorObjectBright"
        Me.radCornerColorBoth.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.radCornerColorBoth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.radCornerColorBoth.Location = New System.Drawing.Point(123, 63)
        Me.radCornerColorBoth.Name = "radCornerColorBoth"
        Me.radCornerColorBoth.RefreshWindow = Me.imgMain
        Me.radCornerColorBoth.Size = New System.Drawing.Size(200, 21)
        Me.radCornerColorBoth.TabIndex = 60
        Me.radCornerColorBoth.Text = "両方"
        Me.radCornerColorBoth.TextIdent = "ColorBoth"
        Me.radCornerColorBoth.TransparentBackground = True
        Me.radCornerColorBoth.UnitNo = -1
        Me.radCornerColorBoth.Value = 0
        '
        'radCornerColorW
        '
        Me.radCornerColorW.DataIdent = "colorObjectBright"
        Me.radCornerColorW.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.radCornerColorW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.radCornerColorW.Location = New System.Drawing.Point(123, 117)
        Me.radCornerColorW.Name = "radCornerColorW"
        Me.radCornerColorW.RefreshWindow = Me.imgMain
        Me.radCornerColorW.Size = New System.Drawing.Size(200, 21)
        Me.radCornerColorW.TabIndex = 58
        Me.radCornerColorW.Text = "コーナー(明) - 背景(暗)"
        Me.radCornerColorW.TextIdent = "ColorBright"
        Me.radCornerColorW.TransparentBackground = True
        Me.radCornerColorW.UnitNo = -1
        Me.radCornerColorW.Value = 2
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx1.Location = New System.Drawing.Point(10, 48)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(102, 19)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 14
        Me.LabelEx1.Text = "Corner color : "
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = "CornerColor"
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'numCornerAngle
        '
        Me.numCornerAngle.DataIdent = "cornerAngle"
        Me.numCornerAngle.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.numCornerAngle.DecimalDigits = 0
        Me.numCornerAngle.Location = New System.Drawing.Point(143, 26)
        Me.numCornerAngle.MaxValue = 350.0R
        Me.numCornerAngle.Measurement = 90.0R
        Me.numCornerAngle.MinValue = 10.0R
        Me.numCornerAngle.Name = "numCornerAngle"
        Me.numCornerAngle.RefreshWindow = Me.imgMain
        Me.numCornerAngle.Size = New System.Drawing.Size(56, 20)
        Me.numCornerAngle.StopChangeEvent = True
        Me.numCornerAngle.TabIndex = 13
        Me.numCornerAngle.TextIdent = ""
        Me.numCornerAngle.TransparentBackground = False
        Me.numCornerAngle.UnitNo = -1
        Me.numCornerAngle.Value = 90.0R
        '
        'valCornerAngleRange
        '
        Me.valCornerAngleRange.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.valCornerAngleRange.DataIdent = "cornerAngleRange"
        Me.valCornerAngleRange.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.valCornerAngleRange.DecimalDigits = 0
        Me.valCornerAngleRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCornerAngleRange.Interval = 100
        Me.valCornerAngleRange.Location = New System.Drawing.Point(223, 24)
        Me.valCornerAngleRange.MaxValue = 180.0R
        Me.valCornerAngleRange.MinValue = 0.0R
        Me.valCornerAngleRange.Name = "valCornerAngleRange"
        Me.valCornerAngleRange.PushChange = 1.0R
        Me.valCornerAngleRange.PushMargin = 500
        Me.valCornerAngleRange.RefreshWindow = Me.imgMain
        Me.valCornerAngleRange.Size = New System.Drawing.Size(100, 25)
        Me.valCornerAngleRange.StopChangeEvent = True
        Me.valCornerAngleRange.TabIndex = 11
        Me.valCornerAngleRange.Text = "ValueSetControl3"
        Me.valCornerAngleRange.TextIdent = ""
        Me.valCornerAngleRange.TransparentBackground = True
        Me.valCornerAngleRange.UnitNo = -1
        Me.valCornerAngleRange.Value = 5.0R
        '
        'LabelEx10
        '
        Me.LabelEx10.DataIdent = ""
        Me.LabelEx10.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.LabelEx10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx10.Location = New System.Drawing.Point(205, 30)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx10.RefreshWindow = Nothing
        Me.LabelEx10.Size = New System.Drawing.Size(18, 15)
        Me.LabelEx10.StopChangeEvent = True
        Me.LabelEx10.TabIndex = 10
        Me.LabelEx10.Text = "±"
        Me.LabelEx10.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx10.TextIdent = "PlusMinus"
        Me.LabelEx10.TransparentBackground = True
        Me.LabelEx10.UnitNo = -1
        '
        'lblCornerAngle
        '
        Me.lblCornerAngle.DataIdent = ""
        Me.lblCornerAngle.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblCornerAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCornerAngle.Location = New System.Drawing.Point(10, 27)
        Me.lblCornerAngle.Name = "lblCornerAngle"
        Me.lblCornerAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCornerAngle.RefreshWindow = Nothing
        Me.lblCornerAngle.Size = New System.Drawing.Size(99, 19)
        Me.lblCornerAngle.StopChangeEvent = True
        Me.lblCornerAngle.TabIndex = 0
        Me.lblCornerAngle.Text = "角度範囲 : "
        Me.lblCornerAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCornerAngle.TextIdent = "CornerAngleRange:"
        Me.lblCornerAngle.TransparentBackground = True
        Me.lblCornerAngle.UnitNo = -1
        '
        'tabMeasureParam
        '
        Me.tabMeasureParam.Controls.Add(Me.btnMeassure)
        Me.tabMeasureParam.Controls.Add(Me.lblMeassurement)
        Me.tabMeasureParam.Controls.Add(Me.grpJudgeCondition)
        Me.tabMeasureParam.Controls.Add(Me.grpSortReference)
        Me.tabMeasureParam.Controls.Add(Me.grpSortCond)
        Me.tabMeasureParam.Location = New System.Drawing.Point(4, 23)
        Me.tabMeasureParam.Name = "tabMeasureParam"
        Me.tabMeasureParam.Size = New System.Drawing.Size(1016, 701)
        Me.tabMeasureParam.Text = "計測パラメータ"
        '
        'btnMeassure
        '
        Me.btnMeassure.BorderColor = System.Drawing.Color.Empty
        Me.btnMeassure.ButtonStyle = FZ_CustomControl.ButtonStyle.NomalButton
        Me.btnMeassure.DataIdent = ""
        Me.btnMeassure.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.btnMeassure.DropDownMenu = Nothing
        Me.btnMeassure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnMeassure.Icon = Nothing
        Me.btnMeassure.IconDisabled = Nothing
        Me.btnMeassure.ImageDisabled = CType(resources.GetObject("btnMeassure.ImageDisabled"), System.Drawing.Image)
        Me.btnMeassure.ImageEnabledOFF = CType(resources.GetObject("btnMeassure.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnMeassure.ImageEnabledON = CType(resources.GetObject("btnMeassure.ImageEnabledON"), System.Drawing.Image)
        Me.btnMeassure.Location = New System.Drawing.Point(244, 331)
        Me.btnMeassure.Name = "btnMeassure"
        Me.btnMeassure.RefreshWindow = Nothing
        Me.btnMeassure.Size = New System.Drawing.Size(94, 24)
        Me.btnMeassure.StopChangeEvent = True
        Me.btnMeassure.TabIndex = 57
        Me.btnMeassure.Text = "計測"
        Me.btnMeassure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeassure.TextIdent = "Measure"
        Me.btnMeassure.TransparentBackground = False
        Me.btnMeassure.UnitNo = -1
        '
        'lblMeassurement
        '
        Me.lblMeassurement.DataIdent = ""
        Me.lblMeassurement.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblMeassurement.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeassurement.Location = New System.Drawing.Point(18, 338)
        Me.lblMeassurement.Name = "lblMeassurement"
        Me.lblMeassurement.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeassurement.RefreshWindow = Nothing
        Me.lblMeassurement.Size = New System.Drawing.Size(241, 18)
        Me.lblMeassurement.StopChangeEvent = True
        Me.lblMeassurement.TabIndex = 56
        Me.lblMeassurement.Text = "この処理項目をテスト計測する"
        Me.lblMeassurement.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeassurement.TextIdent = "MeasureMsg"
        Me.lblMeassurement.TransparentBackground = True
        Me.lblMeassurement.UnitNo = -1
        '
        'grpJudgeCondition
        '
        Me.grpJudgeCondition.Controls.Add(Me.limJudgeAngle)
        Me.grpJudgeCondition.Controls.Add(Me.lblMeasAngle)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeCornerCount)
        Me.grpJudgeCondition.Controls.Add(Me.limJudgeX)
        Me.grpJudgeCondition.Controls.Add(Me.limJudgeCornerCount)
        Me.grpJudgeCondition.Controls.Add(Me.lblMeasCornerCount)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeAngle)
        Me.grpJudgeCondition.Controls.Add(Me.lblMeasY)
        Me.grpJudgeCondition.Controls.Add(Me.lblMeasX)
        Me.grpJudgeCondition.Controls.Add(Me.limJudgeY)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeY)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeX)
        Me.grpJudgeCondition.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeCondition.FrameWidth = 2
        Me.grpJudgeCondition.Location = New System.Drawing.Point(13, 362)
        Me.grpJudgeCondition.Name = "grpJudgeCondition"
        Me.grpJudgeCondition.Size = New System.Drawing.Size(341, 235)
        Me.grpJudgeCondition.TextIdent = "JudgeCondition"
        Me.grpJudgeCondition.TitleColor = System.Drawing.Color.Black
        Me.grpJudgeCondition.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeCondition.TitleText = "判定条件"
        Me.grpJudgeCondition.TransparentBackground = False
        '
        'limJudgeAngle
        '
        Me.limJudgeAngle.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.limJudgeAngle.BackColor = System.Drawing.SystemColors.Window
        Me.limJudgeAngle.DataIdent = ""
        Me.limJudgeAngle.DataIdentLow = "lowerJudgeAngle"
        Me.limJudgeAngle.DataIdentUpp = "upperJudgeAngle"
        Me.limJudgeAngle.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.limJudgeAngle.DecimalDigits = 4
        Me.limJudgeAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limJudgeAngle.Location = New System.Drawing.Point(105, 142)
        Me.limJudgeAngle.LowValue = 0.0R
        Me.limJudgeAngle.MaxValue = 360.0R
        Me.limJudgeAngle.MinValue = 0.0R
        Me.limJudgeAngle.Name = "limJudgeAngle"
        Me.limJudgeAngle.RefreshWindow = Nothing
        Me.limJudgeAngle.Size = New System.Drawing.Size(222, 20)
        Me.limJudgeAngle.StopChangeEvent = True
        Me.limJudgeAngle.TabIndex = 19
        Me.limJudgeAngle.Text = "LimitBox2"
        Me.limJudgeAngle.TextIdent = ""
        Me.limJudgeAngle.TransparentBackground = True
        Me.limJudgeAngle.UnitNo = -1
        Me.limJudgeAngle.UppValue = 360.0R
        '
        'lblMeasAngle
        '
        Me.lblMeasAngle.DataIdent = "angle"
        Me.lblMeasAngle.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblMeasAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasAngle.Location = New System.Drawing.Point(139, 120)
        Me.lblMeasAngle.Name = "lblMeasAngle"
        Me.lblMeasAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasAngle.RefreshWindow = Nothing
        Me.lblMeasAngle.Size = New System.Drawing.Size(109, 16)
        Me.lblMeasAngle.StopChangeEvent = True
        Me.lblMeasAngle.TabIndex = 18
        Me.lblMeasAngle.Text = "0.0000"
        Me.lblMeasAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasAngle.TextIdent = ""
        Me.lblMeasAngle.TransparentBackground = True
        Me.lblMeasAngle.UnitNo = -1
        '
        'lblJudgeCornerCount
        '
        Me.lblJudgeCornerCount.DataIdent = ""
        Me.lblJudgeCornerCount.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblJudgeCornerCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgeCornerCount.Location = New System.Drawing.Point(8, 172)
        Me.lblJudgeCornerCount.Name = "lblJudgeCornerCount"
        Me.lblJudgeCornerCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeCornerCount.RefreshWindow = Nothing
        Me.lblJudgeCornerCount.Size = New System.Drawing.Size(113, 16)
        Me.lblJudgeCornerCount.StopChangeEvent = True
        Me.lblJudgeCornerCount.TabIndex = 17
        Me.lblJudgeCornerCount.Text = "検出数 : "
        Me.lblJudgeCornerCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeCornerCount.TextIdent = "CornerCount:"
        Me.lblJudgeCornerCount.TransparentBackground = True
        Me.lblJudgeCornerCount.UnitNo = -1
        '
        'limJudgeX
        '
        Me.limJudgeX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.limJudgeX.BackColor = System.Drawing.SystemColors.Window
        Me.limJudgeX.DataIdent = ""
        Me.limJudgeX.DataIdentLow = "lowerJudgeX"
        Me.limJudgeX.DataIdentUpp = "upperJudgeX"
        Me.limJudgeX.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.limJudgeX.DecimalDigits = 4
        Me.limJudgeX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limJudgeX.Location = New System.Drawing.Point(105, 40)
        Me.limJudgeX.LowValue = -99999.9999R
        Me.limJudgeX.MaxValue = 99999.9999R
        Me.limJudgeX.MinValue = -99999.9999R
        Me.limJudgeX.Name = "limJudgeX"
        Me.limJudgeX.RefreshWindow = Nothing
        Me.limJudgeX.Size = New System.Drawing.Size(222, 20)
        Me.limJudgeX.StopChangeEvent = True
        Me.limJudgeX.TabIndex = 2
        Me.limJudgeX.TextIdent = ""
        Me.limJudgeX.TransparentBackground = True
        Me.limJudgeX.UnitNo = -1
        Me.limJudgeX.UppValue = 99999.9999R
        '
        'limJudgeCornerCount
        '
        Me.limJudgeCornerCount.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.limJudgeCornerCount.BackColor = System.Drawing.SystemColors.Window
        Me.limJudgeCornerCount.DataIdent = ""
        Me.limJudgeCornerCount.DataIdentLow = "lowerJudgeCornerCount"
        Me.limJudgeCornerCount.DataIdentUpp = "upperJudgeCornerCount"
        Me.limJudgeCornerCount.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.limJudgeCornerCount.DecimalDigits = 0
        Me.limJudgeCornerCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limJudgeCornerCount.Location = New System.Drawing.Point(105, 190)
        Me.limJudgeCornerCount.LowValue = 0.0R
        Me.limJudgeCornerCount.MaxValue = 100.0R
        Me.limJudgeCornerCount.MinValue = 0.0R
        Me.limJudgeCornerCount.Name = "limJudgeCornerCount"
        Me.limJudgeCornerCount.RefreshWindow = Nothing
        Me.limJudgeCornerCount.Size = New System.Drawing.Size(222, 20)
        Me.limJudgeCornerCount.StopChangeEvent = True
        Me.limJudgeCornerCount.TabIndex = 15
        Me.limJudgeCornerCount.Text = "LimitBox2"
        Me.limJudgeCornerCount.TextIdent = ""
        Me.limJudgeCornerCount.TransparentBackground = True
        Me.limJudgeCornerCount.UnitNo = -1
        Me.limJudgeCornerCount.UppValue = 100.0R
        '
        'lblMeasCornerCount
        '
        Me.lblMeasCornerCount.DataIdent = "cornerCount"
        Me.lblMeasCornerCount.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblMeasCornerCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasCornerCount.Location = New System.Drawing.Point(139, 172)
        Me.lblMeasCornerCount.Name = "lblMeasCornerCount"
        Me.lblMeasCornerCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasCornerCount.RefreshWindow = Nothing
        Me.lblMeasCornerCount.Size = New System.Drawing.Size(109, 16)
        Me.lblMeasCornerCount.StopChangeEvent = True
        Me.lblMeasCornerCount.TabIndex = 14
        Me.lblMeasCornerCount.Text = "100"
        Me.lblMeasCornerCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasCornerCount.TextIdent = ""
        Me.lblMeasCornerCount.TransparentBackground = True
        Me.lblMeasCornerCount.UnitNo = -1
        '
        'lblJudgeAngle
        '
        Me.lblJudgeAngle.DataIdent = ""
        Me.lblJudgeAngle.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblJudgeAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgeAngle.Location = New System.Drawing.Point(8, 120)
        Me.lblJudgeAngle.Name = "lblJudgeAngle"
        Me.lblJudgeAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeAngle.RefreshWindow = Nothing
        Me.lblJudgeAngle.Size = New System.Drawing.Size(123, 16)
        Me.lblJudgeAngle.StopChangeEvent = True
        Me.lblJudgeAngle.TabIndex = 13
        Me.lblJudgeAngle.Text = "角度 : "
        Me.lblJudgeAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeAngle.TextIdent = "CornerAngle:"
        Me.lblJudgeAngle.TransparentBackground = True
        Me.lblJudgeAngle.UnitNo = -1
        '
        'lblMeasY
        '
        Me.lblMeasY.DataIdent = "cornerY"
        Me.lblMeasY.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblMeasY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasY.Location = New System.Drawing.Point(139, 70)
        Me.lblMeasY.Name = "lblMeasY"
        Me.lblMeasY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasY.RefreshWindow = Nothing
        Me.lblMeasY.Size = New System.Drawing.Size(109, 16)
        Me.lblMeasY.StopChangeEvent = True
        Me.lblMeasY.TabIndex = 8
        Me.lblMeasY.Text = "-9999.999"
        Me.lblMeasY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasY.TextIdent = ""
        Me.lblMeasY.TransparentBackground = True
        Me.lblMeasY.UnitNo = -1
        '
        'lblMeasX
        '
        Me.lblMeasX.DataIdent = "cornerX"
        Me.lblMeasX.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblMeasX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasX.Location = New System.Drawing.Point(139, 21)
        Me.lblMeasX.Name = "lblMeasX"
        Me.lblMeasX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasX.RefreshWindow = Nothing
        Me.lblMeasX.Size = New System.Drawing.Size(109, 16)
        Me.lblMeasX.StopChangeEvent = True
        Me.lblMeasX.TabIndex = 7
        Me.lblMeasX.Text = "-9999.999"
        Me.lblMeasX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasX.TextIdent = ""
        Me.lblMeasX.TransparentBackground = True
        Me.lblMeasX.UnitNo = -1
        '
        'limJudgeY
        '
        Me.limJudgeY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.limJudgeY.BackColor = System.Drawing.SystemColors.Window
        Me.limJudgeY.DataIdent = ""
        Me.limJudgeY.DataIdentLow = "lowerJudgeY"
        Me.limJudgeY.DataIdentUpp = "upperJudgeY"
        Me.limJudgeY.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.limJudgeY.DecimalDigits = 4
        Me.limJudgeY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limJudgeY.Location = New System.Drawing.Point(105, 92)
        Me.limJudgeY.LowValue = -99999.9999R
        Me.limJudgeY.MaxValue = 99999.9999R
        Me.limJudgeY.MinValue = -99999.9999R
        Me.limJudgeY.Name = "limJudgeY"
        Me.limJudgeY.RefreshWindow = Nothing
        Me.limJudgeY.Size = New System.Drawing.Size(222, 20)
        Me.limJudgeY.StopChangeEvent = True
        Me.limJudgeY.TabIndex = 5
        Me.limJudgeY.Text = "LimitBox2"
        Me.limJudgeY.TextIdent = ""
        Me.limJudgeY.TransparentBackground = True
        Me.limJudgeY.UnitNo = -1
        Me.limJudgeY.UppValue = 99999.9999R
        '
        'lblJudgeY
        '
        Me.lblJudgeY.DataIdent = ""
        Me.lblJudgeY.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblJudgeY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgeY.Location = New System.Drawing.Point(8, 70)
        Me.lblJudgeY.Name = "lblJudgeY"
        Me.lblJudgeY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeY.RefreshWindow = Nothing
        Me.lblJudgeY.Size = New System.Drawing.Size(123, 16)
        Me.lblJudgeY.StopChangeEvent = True
        Me.lblJudgeY.TabIndex = 2
        Me.lblJudgeY.Text = "コーナーY : "
        Me.lblJudgeY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeY.TextIdent = "CornerY:"
        Me.lblJudgeY.TransparentBackground = True
        Me.lblJudgeY.UnitNo = -1
        '
        'lblJudgeX
        '
        Me.lblJudgeX.DataIdent = ""
        Me.lblJudgeX.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblJudgeX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgeX.Location = New System.Drawing.Point(8, 21)
        Me.lblJudgeX.Name = "lblJudgeX"
        Me.lblJudgeX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeX.RefreshWindow = Nothing
        Me.lblJudgeX.Size = New System.Drawing.Size(123, 16)
        Me.lblJudgeX.StopChangeEvent = True
        Me.lblJudgeX.TabIndex = 1
        Me.lblJudgeX.Text = "コーナーX : "
        Me.lblJudgeX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeX.TextIdent = "CornerX:"
        Me.lblJudgeX.TransparentBackground = True
        Me.lblJudgeX.UnitNo = -1
        '
        'grpSortReference
        '
        Me.grpSortReference.Controls.Add(Me.valSortReferenceAngle)
        Me.grpSortReference.Controls.Add(Me.lblReferenceAngle)
        Me.grpSortReference.Controls.Add(Me.stdsetColorArea)
        Me.grpSortReference.Controls.Add(Me.lblReferencePos)
        Me.grpSortReference.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSortReference.FrameWidth = 2
        Me.grpSortReference.Location = New System.Drawing.Point(13, 154)
        Me.grpSortReference.Name = "grpSortReference"
        Me.grpSortReference.Size = New System.Drawing.Size(341, 171)
        Me.grpSortReference.TextIdent = "SortReferenceSetting"
        Me.grpSortReference.TitleColor = System.Drawing.Color.Black
        Me.grpSortReference.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpSortReference.TitleText = "ソート基準座標設定"
        Me.grpSortReference.TransparentBackground = False
        Me.grpSortReference.Visible = False
        '
        'valSortReferenceAngle
        '
        Me.valSortReferenceAngle.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.valSortReferenceAngle.DataIdent = "sortReferenceAngle"
        Me.valSortReferenceAngle.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.valSortReferenceAngle.DecimalDigits = 0
        Me.valSortReferenceAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valSortReferenceAngle.Interval = 100
        Me.valSortReferenceAngle.Location = New System.Drawing.Point(187, 127)
        Me.valSortReferenceAngle.MaxValue = 180.0R
        Me.valSortReferenceAngle.MinValue = -180.0R
        Me.valSortReferenceAngle.Name = "valSortReferenceAngle"
        Me.valSortReferenceAngle.PushChange = 1.0R
        Me.valSortReferenceAngle.PushMargin = 500
        Me.valSortReferenceAngle.RefreshWindow = Me.imgMain
        Me.valSortReferenceAngle.Size = New System.Drawing.Size(140, 25)
        Me.valSortReferenceAngle.StopChangeEvent = True
        Me.valSortReferenceAngle.TabIndex = 20
        Me.valSortReferenceAngle.Text = "ValueSetControl1"
        Me.valSortReferenceAngle.TextIdent = ""
        Me.valSortReferenceAngle.TransparentBackground = True
        Me.valSortReferenceAngle.UnitNo = -1
        Me.valSortReferenceAngle.Value = 0.0R
        '
        'lblReferenceAngle
        '
        Me.lblReferenceAngle.DataIdent = ""
        Me.lblReferenceAngle.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblReferenceAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblReferenceAngle.Location = New System.Drawing.Point(9, 127)
        Me.lblReferenceAngle.Name = "lblReferenceAngle"
        Me.lblReferenceAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblReferenceAngle.RefreshWindow = Nothing
        Me.lblReferenceAngle.Size = New System.Drawing.Size(192, 17)
        Me.lblReferenceAngle.StopChangeEvent = True
        Me.lblReferenceAngle.TabIndex = 2
        Me.lblReferenceAngle.Text = "基準角度 :"
        Me.lblReferenceAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblReferenceAngle.TextIdent = "SortReferenceAngle:"
        Me.lblReferenceAngle.TransparentBackground = True
        Me.lblReferenceAngle.UnitNo = -1
        '
        'stdsetColorArea
        '
        Me.stdsetColorArea.DataIdent = ""
        Me.stdsetColorArea.DataIdentPosX = "sortReferencePosX"
        Me.stdsetColorArea.DataIdentPosY = "sortReferencePosY"
        Me.stdsetColorArea.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.stdsetColorArea.DecimalDigits = 0
        Me.stdsetColorArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.stdsetColorArea.ImageWindow = Me.imgMain
        Me.stdsetColorArea.Interval = 100
        Me.stdsetColorArea.Location = New System.Drawing.Point(79, 31)
        Me.stdsetColorArea.MaxX = 639.0R
        Me.stdsetColorArea.MaxY = 479.0R
        Me.stdsetColorArea.MinX = 0.0R
        Me.stdsetColorArea.MinY = 0.0R
        Me.stdsetColorArea.Name = "stdsetColorArea"
        Me.stdsetColorArea.Position = New System.Drawing.Point(320, 240)
        Me.stdsetColorArea.PositionX = 320.0R
        Me.stdsetColorArea.PositionY = 240.0R
        Me.stdsetColorArea.PushChange = 1.0R
        Me.stdsetColorArea.PushMargin = 500
        Me.stdsetColorArea.RefreshWindow = Me.imgMain
        Me.stdsetColorArea.Size = New System.Drawing.Size(248, 90)
        Me.stdsetColorArea.StopChangeEvent = False
        Me.stdsetColorArea.TabIndex = 1
        Me.stdsetColorArea.Text = "StandardSet1"
        Me.stdsetColorArea.TextIdent = ""
        Me.stdsetColorArea.TransparentBackground = True
        Me.stdsetColorArea.UnitNo = -1
        '
        'lblReferencePos
        '
        Me.lblReferencePos.DataIdent = ""
        Me.lblReferencePos.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblReferencePos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblReferencePos.Location = New System.Drawing.Point(9, 31)
        Me.lblReferencePos.Name = "lblReferencePos"
        Me.lblReferencePos.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblReferencePos.RefreshWindow = Nothing
        Me.lblReferencePos.Size = New System.Drawing.Size(73, 21)
        Me.lblReferencePos.StopChangeEvent = True
        Me.lblReferencePos.TabIndex = 0
        Me.lblReferencePos.Text = "基準位置 :"
        Me.lblReferencePos.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblReferencePos.TextIdent = "SortReferencePosition:"
        Me.lblReferencePos.TransparentBackground = True
        Me.lblReferencePos.UnitNo = -1
        '
        'grpSortCond
        '
        Me.grpSortCond.Controls.Add(Me.valOutputNo)
        Me.grpSortCond.Controls.Add(Me.LabelEx8)
        Me.grpSortCond.Controls.Add(Me.radSortOperationDown)
        Me.grpSortCond.Controls.Add(Me.radSortOperationUp)
        Me.grpSortCond.Controls.Add(Me.cmbSortMode)
        Me.grpSortCond.Controls.Add(Me.lblSortType)
        Me.grpSortCond.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSortCond.FrameWidth = 2
        Me.grpSortCond.Location = New System.Drawing.Point(13, 15)
        Me.grpSortCond.Name = "grpSortCond"
        Me.grpSortCond.Size = New System.Drawing.Size(341, 132)
        Me.grpSortCond.TextIdent = "SortCond"
        Me.grpSortCond.TitleColor = System.Drawing.Color.Black
        Me.grpSortCond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpSortCond.TitleText = "ソート条件"
        Me.grpSortCond.TransparentBackground = False
        '
        'valOutputNo
        '
        Me.valOutputNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Process
        Me.valOutputNo.DataIdent = "outputNo"
        Me.valOutputNo.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.valOutputNo.DecimalDigits = 0
        Me.valOutputNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valOutputNo.Interval = 100
        Me.valOutputNo.Location = New System.Drawing.Point(139, 89)
        Me.valOutputNo.MaxValue = 99.0R
        Me.valOutputNo.MinValue = 0.0R
        Me.valOutputNo.Name = "valOutputNo"
        Me.valOutputNo.PushChange = 1.0R
        Me.valOutputNo.PushMargin = 500
        Me.valOutputNo.RefreshWindow = Me.imgMain
        Me.valOutputNo.Size = New System.Drawing.Size(186, 25)
        Me.valOutputNo.StopChangeEvent = True
        Me.valOutputNo.TabIndex = 19
        Me.valOutputNo.Text = "ValueSetControl1"
        Me.valOutputNo.TextIdent = ""
        Me.valOutputNo.TransparentBackground = True
        Me.valOutputNo.UnitNo = -1
        Me.valOutputNo.Value = 0.0R
        '
        'LabelEx8
        '
        Me.LabelEx8.DataIdent = ""
        Me.LabelEx8.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.LabelEx8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx8.Location = New System.Drawing.Point(13, 95)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx8.RefreshWindow = Nothing
        Me.LabelEx8.Size = New System.Drawing.Size(109, 19)
        Me.LabelEx8.StopChangeEvent = True
        Me.LabelEx8.TabIndex = 18
        Me.LabelEx8.Text = "出力番号 : "
        Me.LabelEx8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx8.TextIdent = "OutputNo:"
        Me.LabelEx8.TransparentBackground = True
        Me.LabelEx8.UnitNo = -1
        '
        'radSortOperationDown
        '
        Me.radSortOperationDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.radSortOperationDown.DataIdent = "sortOperant"
        Me.radSortOperationDown.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.radSortOperationDown.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.radSortOperationDown.Location = New System.Drawing.Point(246, 57)
        Me.radSortOperationDown.Name = "radSortOperationDown"
        Me.radSortOperationDown.RefreshWindow = Me.imgMain
        Me.radSortOperationDown.Size = New System.Drawing.Size(90, 21)
        Me.radSortOperationDown.TabIndex = 17
        Me.radSortOperationDown.TabStop = False
        Me.radSortOperationDown.Text = "降順"
        Me.radSortOperationDown.TextIdent = "SortOperantDown"
        Me.radSortOperationDown.TransparentBackground = True
        Me.radSortOperationDown.UnitNo = -1
        Me.radSortOperationDown.Value = 1
        '
        'radSortOperationUp
        '
        Me.radSortOperationUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.radSortOperationUp.Checked = True
        Me.radSortOperationUp.DataIdent = "sortOperant"
        Me.radSortOperationUp.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.radSortOperationUp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.radSortOperationUp.Location = New System.Drawing.Point(141, 57)
        Me.radSortOperationUp.Name = "radSortOperationUp"
        Me.radSortOperationUp.RefreshWindow = Me.imgMain
        Me.radSortOperationUp.Size = New System.Drawing.Size(99, 21)
        Me.radSortOperationUp.TabIndex = 16
        Me.radSortOperationUp.Text = "昇順"
        Me.radSortOperationUp.TextIdent = "SortOperantUp"
        Me.radSortOperationUp.TransparentBackground = True
        Me.radSortOperationUp.UnitNo = -1
        Me.radSortOperationUp.Value = 0
        '
        'cmbSortMode
        '
        Me.cmbSortMode.DataIdent = "sortMode"
        Me.cmbSortMode.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.cmbSortMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbSortMode.Items.Add("交点X")
        Me.cmbSortMode.Items.Add("交点Y")
        Me.cmbSortMode.Location = New System.Drawing.Point(141, 31)
        Me.cmbSortMode.Name = "cmbSortMode"
        Me.cmbSortMode.RefreshWindow = Me.imgMain
        Me.cmbSortMode.Size = New System.Drawing.Size(184, 20)
        Me.cmbSortMode.TabIndex = 15
        Me.cmbSortMode.UnitNo = -1
        Me.cmbSortMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'lblSortType
        '
        Me.lblSortType.DataIdent = ""
        Me.lblSortType.DataType = FZ_CustomControl.DATATYPE.GenericDataType
        Me.lblSortType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSortType.Location = New System.Drawing.Point(13, 32)
        Me.lblSortType.Name = "lblSortType"
        Me.lblSortType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSortType.RefreshWindow = Nothing
        Me.lblSortType.Size = New System.Drawing.Size(109, 19)
        Me.lblSortType.StopChangeEvent = True
        Me.lblSortType.TabIndex = 14
        Me.lblSortType.Text = "ソート方法 : "
        Me.lblSortType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSortType.TextIdent = "SortType:"
        Me.lblSortType.TransparentBackground = True
        Me.lblSortType.UnitNo = -1
        '
        'tabMenu3
        '
        Me.tabMenu3.Controls.Add(Me.grpTotalJudge)
        Me.tabMenu3.Controls.Add(Me.coorsetPoint)
        Me.tabMenu3.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu3.Name = "tabMenu3"
        Me.tabMenu3.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu3.Text = "出力パラメータ"
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Controls.Add(Me.rdoUndo)
        Me.grpTotalJudge.Controls.Add(Me.rdoDo)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 166)
        Me.grpTotalJudge.Name = "grpTotalJudge"
        Me.grpTotalJudge.Size = New System.Drawing.Size(341, 74)
        Me.grpTotalJudge.TextIdent = "Reflect"
        Me.grpTotalJudge.TitleColor = System.Drawing.Color.Black
        Me.grpTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpTotalJudge.TitleText = "総合判定反映"
        Me.grpTotalJudge.TransparentBackground = False
        '
        'rdoUndo
        '
        Me.rdoUndo.Checked = True
        Me.rdoUndo.DataIdent = "overallJudge"
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(71, 21)
        Me.rdoUndo.TabIndex = 21
        Me.rdoUndo.TabStop = False
        Me.rdoUndo.Text = "しない"
        Me.rdoUndo.TextIdent = "DoNot"
        Me.rdoUndo.TransparentBackground = True
        Me.rdoUndo.UnitNo = -1
        Me.rdoUndo.Value = 1
        '
        'rdoDo
        '
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(52, 21)
        Me.rdoDo.TabIndex = 20
        Me.rdoDo.TabStop = False
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = "Do"
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.Value = 0
        '
        'coorsetPoint
        '
        Me.coorsetPoint.CalibrationMode = CType(1, Short)
        Me.coorsetPoint.CalibrationModeSupport = False
        Me.coorsetPoint.CoordinateData = CType(3, Short)
        Me.coorsetPoint.DataIdent = "outputCoordinate"
        Me.coorsetPoint.DataIdentCalibrationMode = "calibration"
        Me.coorsetPoint.DataIdentPositionMode = "outputCoordinate"
        Me.coorsetPoint.DataType = FZ_CustomControl.DATATYPE.LineDataType
        Me.coorsetPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.coorsetPoint.Location = New System.Drawing.Point(13, 15)
        Me.coorsetPoint.Name = "coorsetPoint"
        Me.coorsetPoint.RefreshWindow = Nothing
        Me.coorsetPoint.ScrollMode = CType(1, Short)
        Me.coorsetPoint.ScrollModeSupport = False
        Me.coorsetPoint.Size = New System.Drawing.Size(341, 145)
        Me.coorsetPoint.StopChangeEvent = True
        Me.coorsetPoint.TabIndex = 6
        Me.coorsetPoint.TextIdent = ""
        Me.coorsetPoint.TransparentBackground = True
        Me.coorsetPoint.UnitNo = -1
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
        Me.tcNormal.ResumeLayout(False)
        Me.tabMenu1.ResumeLayout(False)
        Me.grpEdgeExist.ResumeLayout(False)
        Me.tabEdgeSetting.ResumeLayout(False)
        Me.grpRefUnit.ResumeLayout(False)
        Me.grpOutPutValue.ResumeLayout(False)
        Me.grpRefType.ResumeLayout(False)
        Me.grpStandard.ResumeLayout(False)
        Me.tabLineSetting.ResumeLayout(False)
        Me.GrpLineExtractCond.ResumeLayout(False)
        Me.tabCornerSetting.ResumeLayout(False)
        Me.grpLine1Cond.ResumeLayout(False)
        Me.grpCornerMarge.ResumeLayout(False)
        Me.grpLine0Cond.ResumeLayout(False)
        Me.grpCrossPointCond.ResumeLayout(False)
        Me.tabMeasureParam.ResumeLayout(False)
        Me.grpJudgeCondition.ResumeLayout(False)
        Me.grpSortReference.ResumeLayout(False)
        Me.grpSortCond.ResumeLayout(False)
        Me.tabMenu3.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
