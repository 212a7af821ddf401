Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabRegionSetting = New System.Windows.Forms.TabPage
        Me.btnEdge = New FZ_CustomControl.ImageButton
        Me.grpEdgeExist = New FZ_CustomControl.GroupPanel
        Me.LabelEx2 = New FZ_CustomControl.LabelEx
        Me.SliderSet1 = New FZ_CustomControl.SliderSet
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.ComboBoxEx1 = New FZ_CustomControl.ComboBoxEx
        Me.LabelEx3 = New FZ_CustomControl.LabelEx
        Me.figsetAria = New FZ_CustomControl.FigureSetControl
        Me.btnHelp = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.zoomMain = New FZ_CustomControl.ZoomBrowser
        Me.tabEdgeSetting = New System.Windows.Forms.TabPage
        Me.chkOutPutCoordinate = New FZ_CustomControl.CheckBoxEx
        Me.grpOutPutValue = New FZ_CustomControl.GroupPanel
        Me.lblOutPutValueTH = New FZ_CustomControl.LabelEx
        Me.lblOutPutValueY = New FZ_CustomControl.LabelEx
        Me.lblOutPutValueX = New FZ_CustomControl.LabelEx
        Me.lblTH = New FZ_CustomControl.LabelEx
        Me.lblY = New FZ_CustomControl.LabelEx
        Me.lblX = New FZ_CustomControl.LabelEx
        Me.chkRefDataSetting = New FZ_CustomControl.CheckBoxEx
        Me.grpRefUnit = New FZ_CustomControl.GroupPanel
        Me.ucbRefUnit = New FZ_CustomControl.UnitComboBox
        Me.grpRefType = New FZ_CustomControl.GroupPanel
        Me.rdoRefUnitType = New FZ_CustomControl.RadioButtonEx
        Me.rdoRefDirectType = New FZ_CustomControl.RadioButtonEx
        Me.btnSetStdPos = New FZ_CustomControl.ImageButton
        Me.grpStandard = New FZ_CustomControl.GroupPanel
        Me.lblPosition = New FZ_CustomControl.LabelEx
        Me.vscAngle = New FZ_CustomControl.ValueSetControl
        Me.lblAngle = New FZ_CustomControl.LabelEx
        Me.stdReferencePos = New FZ_CustomControl.StandardSet
        Me.tabLineSetting = New System.Windows.Forms.TabPage
        Me.GrpLineExtractCond = New FZ_CustomControl.GroupPanel
        Me.lblLineConnerctLevel = New FZ_CustomControl.LabelEx
        Me.cmbLineConnerctLevel = New FZ_CustomControl.ComboBoxEx
        Me.lblLineLength = New FZ_CustomControl.LabelEx
        Me.valsetConnectSeamDist = New FZ_CustomControl.ValueSetControl
        Me.lblLineConnectSeamDist = New FZ_CustomControl.LabelEx
        Me.lmtExtLength = New FZ_CustomControl.LimitSlider
        Me.valsetConnectTipDist = New FZ_CustomControl.ValueSetControl
        Me.valsetConnectAngle = New FZ_CustomControl.ValueSetControl
        Me.lblLineConnerctTipDist = New FZ_CustomControl.LabelEx
        Me.lblLineConnerctAngle = New FZ_CustomControl.LabelEx
        Me.tabCornerSetting = New System.Windows.Forms.TabPage
        Me.grpCrossColor = New FZ_CustomControl.GroupPanel
        Me.radCornerColorBoth = New FZ_CustomControl.RadioButtonEx
        Me.radCornerColorB = New FZ_CustomControl.RadioButtonEx
        Me.radCornerColorW = New FZ_CustomControl.RadioButtonEx
        Me.grpFindCond = New FZ_CustomControl.GroupPanel
        Me.lblUnderRun1 = New FZ_CustomControl.LabelEx
        Me.LimitBox4 = New FZ_CustomControl.LimitBox
        Me.lblFindLineCount = New FZ_CustomControl.LabelEx
        Me.lblUnderRun0 = New FZ_CustomControl.LabelEx
        Me.LimitBox1 = New FZ_CustomControl.LimitBox
        Me.valFindLineCount = New FZ_CustomControl.ValueSetControl
        Me.grpLineCond0 = New FZ_CustomControl.GroupPanel
        Me.LimitBox2 = New FZ_CustomControl.LimitBox
        Me.LabelEx7 = New FZ_CustomControl.LabelEx
        Me.LimitBox3 = New FZ_CustomControl.LimitBox
        Me.LabelEx9 = New FZ_CustomControl.LabelEx
        Me.grpLineCond1 = New FZ_CustomControl.GroupPanel
        Me.LimitBox5 = New FZ_CustomControl.LimitBox
        Me.LabelEx11 = New FZ_CustomControl.LabelEx
        Me.LimitBox6 = New FZ_CustomControl.LimitBox
        Me.LabelEx12 = New FZ_CustomControl.LabelEx
        Me.tabMeasureParam = New System.Windows.Forms.TabPage
        Me.btnMeassure = New FZ_CustomControl.ImageButton
        Me.lblMeassurement = New FZ_CustomControl.LabelEx
        Me.grpJudgeCondition = New FZ_CustomControl.GroupPanel
        Me.limJudgeAngle = New FZ_CustomControl.LimitBox
        Me.lblMeasAngle = New FZ_CustomControl.LabelEx
        Me.lblJudgeCornerCount = New FZ_CustomControl.LabelEx
        Me.limJudgeX = New FZ_CustomControl.LimitBox
        Me.limJudgeCornerCount = New FZ_CustomControl.LimitBox
        Me.lblMeasCornerCount = New FZ_CustomControl.LabelEx
        Me.lblJudgeAngle = New FZ_CustomControl.LabelEx
        Me.lblMeasY = New FZ_CustomControl.LabelEx
        Me.lblMeasX = New FZ_CustomControl.LabelEx
        Me.limJudgeY = New FZ_CustomControl.LimitBox
        Me.lblJudgeY = New FZ_CustomControl.LabelEx
        Me.lblJudgeX = New FZ_CustomControl.LabelEx
        Me.grpSortCond = New FZ_CustomControl.GroupPanel
        Me.valOutputNo = New FZ_CustomControl.ValueSetControl
        Me.LabelEx8 = New FZ_CustomControl.LabelEx
        Me.radSortOperationDown = New FZ_CustomControl.RadioButtonEx
        Me.radSortOperationUp = New FZ_CustomControl.RadioButtonEx
        Me.cmbSortMode = New FZ_CustomControl.ComboBoxEx
        Me.lblSortType = New FZ_CustomControl.LabelEx
        Me.tabOutputParam = New System.Windows.Forms.TabPage
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.coorsetPoint = New FZ_CustomControl.CoordinateSetControl
        Me.grpLine1Cond = New FZ_CustomControl.GroupPanel
        Me.lmtUnderRun1 = New FZ_CustomControl.LimitBox
        Me.lmtWidth1 = New FZ_CustomControl.LimitBox
        Me.LabelEx4 = New FZ_CustomControl.LabelEx
        Me.lmtLineLength1 = New FZ_CustomControl.LimitBox
        Me.labeLinelLength1 = New FZ_CustomControl.LabelEx
        Me.grpLine0Cond = New FZ_CustomControl.GroupPanel
        Me.limUnderRun0 = New FZ_CustomControl.LimitBox
        Me.lmtWidth0 = New FZ_CustomControl.LimitBox
        Me.labeWidth0 = New FZ_CustomControl.LabelEx
        Me.lmtLineLength0 = New FZ_CustomControl.LimitBox
        Me.labeLinelLength0 = New FZ_CustomControl.LabelEx
        Me.numJudgeSubline = New FZ_CustomControl.ValueSetControl
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel
        Me.RadioButtonEx1 = New FZ_CustomControl.RadioButtonEx
        Me.RadioButtonEx2 = New FZ_CustomControl.RadioButtonEx
        Me.RadioButtonEx3 = New FZ_CustomControl.RadioButtonEx
        Me.ValueSetControl1 = New FZ_CustomControl.ValueSetControl
        Me.ValueSetControl2 = New FZ_CustomControl.ValueSetControl
        Me.ValueSetControl3 = New FZ_CustomControl.ValueSetControl
        Me.CheckBoxEx1 = New FZ_CustomControl.CheckBoxEx
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.LabelEx5 = New FZ_CustomControl.LabelEx
        Me.LabelEx6 = New FZ_CustomControl.LabelEx
        Me.grpCrossPointCond = New FZ_CustomControl.GroupPanel
        Me.numCornerAngle = New FZ_CustomControl.NumericBox
        Me.valCornerAngleRange = New FZ_CustomControl.ValueSetControl
        Me.LabelEx10 = New FZ_CustomControl.LabelEx
        Me.lblCornerAngle = New FZ_CustomControl.LabelEx
        Me.tcNormal.SuspendLayout()
        Me.tabRegionSetting.SuspendLayout()
        Me.grpEdgeExist.SuspendLayout()
        Me.tabEdgeSetting.SuspendLayout()
        Me.grpOutPutValue.SuspendLayout()
        Me.grpRefUnit.SuspendLayout()
        Me.grpRefType.SuspendLayout()
        Me.grpStandard.SuspendLayout()
        Me.tabLineSetting.SuspendLayout()
        Me.GrpLineExtractCond.SuspendLayout()
        Me.tabCornerSetting.SuspendLayout()
        Me.grpCrossColor.SuspendLayout()
        Me.grpFindCond.SuspendLayout()
        Me.grpLineCond0.SuspendLayout()
        Me.grpLineCond1.SuspendLayout()
        Me.tabMeasureParam.SuspendLayout()
        Me.grpJudgeCondition.SuspendLayout()
        Me.grpSortCond.SuspendLayout()
        Me.tabOutputParam.SuspendLayout()
        Me.grpTotalJudge.SuspendLayout()
        Me.grpLine1Cond.SuspendLayout()
        Me.grpLine0Cond.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.grpCrossPointCond.SuspendLayout()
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
        Me.tcNormal.Controls.Add(Me.tabRegionSetting)
        Me.tcNormal.Controls.Add(Me.tabEdgeSetting)
        Me.tcNormal.Controls.Add(Me.tabLineSetting)
        Me.tcNormal.Controls.Add(Me.tabCornerSetting)
        Me.tcNormal.Controls.Add(Me.tabMeasureParam)
        Me.tcNormal.Controls.Add(Me.tabOutputParam)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabRegionSetting
        '
        Me.tabRegionSetting.Controls.Add(Me.btnEdge)
        Me.tabRegionSetting.Controls.Add(Me.grpEdgeExist)
        Me.tabRegionSetting.Controls.Add(Me.figsetAria)
        Me.tabRegionSetting.Controls.Add(Me.btnHelp)
        Me.tabRegionSetting.Controls.Add(Me.btnCancel)
        Me.tabRegionSetting.Controls.Add(Me.btnOK)
        Me.tabRegionSetting.Controls.Add(Me.zoomMain)
        Me.tabRegionSetting.Controls.Add(Me.imgMain)
        Me.tabRegionSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabRegionSetting.Name = "tabRegionSetting"
        Me.tabRegionSetting.Size = New System.Drawing.Size(1016, 701)
        Me.tabRegionSetting.Text = "領域設定"
        '
        'btnEdge
        '
        Me.btnEdge.BorderColor = System.Drawing.Color.Empty
        Me.btnEdge.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnEdge.DataIdent = ""
        Me.btnEdge.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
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
        Me.grpEdgeExist.Size = New System.Drawing.Size(320, 162)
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
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx2.Location = New System.Drawing.Point(9, 60)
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
        Me.SliderSet1.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.SliderSet1.DecimalDigits = 0
        Me.SliderSet1.Interval = 100
        Me.SliderSet1.LargeChange = 10
        Me.SliderSet1.Location = New System.Drawing.Point(9, 60)
        Me.SliderSet1.MaxValue = 1000
        Me.SliderSet1.Measurement = 0
        Me.SliderSet1.MinValue = 0
        Me.SliderSet1.Name = "SliderSet1"
        Me.SliderSet1.PushMargin = 500
        Me.SliderSet1.RefreshWindow = Me.imgMain
        Me.SliderSet1.Size = New System.Drawing.Size(297, 70)
        Me.SliderSet1.SliderStyle = FZ_CustomControl.ARRAYSTYLE.MINMAX_TYPE
        Me.SliderSet1.SmallChange = 1
        Me.SliderSet1.StopChangeEvent = True
        Me.SliderSet1.TabIndex = 10
        Me.SliderSet1.TabStop = False
        Me.SliderSet1.Text = "エッジ抽出レベル"
        Me.SliderSet1.TextIdent = ""
        Me.SliderSet1.TickFrequency = 100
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
        Me.imgMain.magnification = -1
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
        Me.imgMain.ZoomRate = 100
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.DataIdent = "maskSize"
        Me.ComboBoxEx1.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.ComboBoxEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ComboBoxEx1.Items.Add("3x3")
        Me.ComboBoxEx1.Items.Add("5x5")
        Me.ComboBoxEx1.Items.Add("7x7")
        Me.ComboBoxEx1.Items.Add("9x9")
        Me.ComboBoxEx1.Location = New System.Drawing.Point(159, 25)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.RefreshWindow = Me.imgMain
        Me.ComboBoxEx1.Size = New System.Drawing.Size(147, 20)
        Me.ComboBoxEx1.TabIndex = 9
        Me.ComboBoxEx1.UnitNo = -1
        '
        'LabelEx3
        '
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx3.Location = New System.Drawing.Point(9, 26)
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
        Me.figsetAria.CircleMode = 0
        Me.figsetAria.DataIdent = ""
        Me.figsetAria.DataIdentNum_Figure = 0
        Me.figsetAria.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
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
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.btnHelp.DropDownMenu = Nothing
        Me.btnHelp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnHelp.Icon = Nothing
        Me.btnHelp.IconDisabled = Nothing
        Me.btnHelp.ImageDisabled = Nothing
        Me.btnHelp.ImageEnabledOFF = Nothing
        Me.btnHelp.ImageEnabledON = Nothing
        Me.btnHelp.Location = New System.Drawing.Point(3, 659)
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
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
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
        Me.zoomMain.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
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
        Me.tabEdgeSetting.Controls.Add(Me.chkOutPutCoordinate)
        Me.tabEdgeSetting.Controls.Add(Me.grpOutPutValue)
        Me.tabEdgeSetting.Controls.Add(Me.chkRefDataSetting)
        Me.tabEdgeSetting.Controls.Add(Me.grpRefUnit)
        Me.tabEdgeSetting.Controls.Add(Me.grpRefType)
        Me.tabEdgeSetting.Controls.Add(Me.btnSetStdPos)
        Me.tabEdgeSetting.Controls.Add(Me.grpStandard)
        Me.tabEdgeSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabEdgeSetting.Name = "tabEdgeSetting"
        Me.tabEdgeSetting.Size = New System.Drawing.Size(1016, 701)
        Me.tabEdgeSetting.Tag = ""
        Me.tabEdgeSetting.Text = "基準位置"
        '
        'chkOutPutCoordinate
        '
        Me.chkOutPutCoordinate.DataIdent = "beforeScrollRefMode"
        Me.chkOutPutCoordinate.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.chkOutPutCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkOutPutCoordinate.Location = New System.Drawing.Point(22, 409)
        Me.chkOutPutCoordinate.Name = "chkOutPutCoordinate"
        Me.chkOutPutCoordinate.RefreshWindow = Nothing
        Me.chkOutPutCoordinate.Size = New System.Drawing.Size(23, 18)
        Me.chkOutPutCoordinate.TabIndex = 87
        Me.chkOutPutCoordinate.TextIdent = ""
        Me.chkOutPutCoordinate.UnitNo = -1
        Me.chkOutPutCoordinate.ValueOff = 0
        Me.chkOutPutCoordinate.ValueOn = 1
        '
        'grpOutPutValue
        '
        Me.grpOutPutValue.Controls.Add(Me.lblOutPutValueTH)
        Me.grpOutPutValue.Controls.Add(Me.lblOutPutValueY)
        Me.grpOutPutValue.Controls.Add(Me.lblOutPutValueX)
        Me.grpOutPutValue.Controls.Add(Me.lblTH)
        Me.grpOutPutValue.Controls.Add(Me.lblY)
        Me.grpOutPutValue.Controls.Add(Me.lblX)
        Me.grpOutPutValue.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOutPutValue.FrameWidth = 2
        Me.grpOutPutValue.Location = New System.Drawing.Point(13, 407)
        Me.grpOutPutValue.Name = "grpOutPutValue"
        Me.grpOutPutValue.Size = New System.Drawing.Size(345, 115)
        Me.grpOutPutValue.TextIdent = "MeasData"
        Me.grpOutPutValue.TitleColor = System.Drawing.Color.Black
        Me.grpOutPutValue.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpOutPutValue.TitleText = "    位置ずれ修正前の座標を使用する"
        Me.grpOutPutValue.TransparentBackground = False
        '
        'lblOutPutValueTH
        '
        Me.lblOutPutValueTH.DataIdent = ""
        Me.lblOutPutValueTH.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.lblOutPutValueTH.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOutPutValueTH.Location = New System.Drawing.Point(109, 80)
        Me.lblOutPutValueTH.Name = "lblOutPutValueTH"
        Me.lblOutPutValueTH.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutPutValueTH.RefreshWindow = Nothing
        Me.lblOutPutValueTH.Size = New System.Drawing.Size(219, 15)
        Me.lblOutPutValueTH.StopChangeEvent = True
        Me.lblOutPutValueTH.TabIndex = 12
        Me.lblOutPutValueTH.Text = "1.0000"
        Me.lblOutPutValueTH.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutPutValueTH.TextIdent = ""
        Me.lblOutPutValueTH.TransparentBackground = True
        Me.lblOutPutValueTH.UnitNo = -1
        '
        'lblOutPutValueY
        '
        Me.lblOutPutValueY.DataIdent = ""
        Me.lblOutPutValueY.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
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
        Me.lblOutPutValueX.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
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
        'lblTH
        '
        Me.lblTH.DataIdent = ""
        Me.lblTH.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.lblTH.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH.Location = New System.Drawing.Point(24, 80)
        Me.lblTH.Name = "lblTH"
        Me.lblTH.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH.RefreshWindow = Nothing
        Me.lblTH.Size = New System.Drawing.Size(79, 19)
        Me.lblTH.StopChangeEvent = True
        Me.lblTH.TabIndex = 9
        Me.lblTH.Text = "角度 :"
        Me.lblTH.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH.TextIdent = "Angle"
        Me.lblTH.TransparentBackground = True
        Me.lblTH.UnitNo = -1
        '
        'lblY
        '
        Me.lblY.DataIdent = ""
        Me.lblY.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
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
        Me.lblX.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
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
        'chkRefDataSetting
        '
        Me.chkRefDataSetting.DataIdent = "updateAngleFlg"
        Me.chkRefDataSetting.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.chkRefDataSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkRefDataSetting.Location = New System.Drawing.Point(4, 288)
        Me.chkRefDataSetting.Name = "chkRefDataSetting"
        Me.chkRefDataSetting.RefreshWindow = Nothing
        Me.chkRefDataSetting.Size = New System.Drawing.Size(250, 20)
        Me.chkRefDataSetting.TabIndex = 79
        Me.chkRefDataSetting.Text = "基準計測時に基準角度の更新を行う"
        Me.chkRefDataSetting.TextIdent = "RefreshAngleMes"
        Me.chkRefDataSetting.UnitNo = -1
        Me.chkRefDataSetting.ValueOff = 0
        Me.chkRefDataSetting.ValueOn = 1
        '
        'grpRefUnit
        '
        Me.grpRefUnit.Controls.Add(Me.ucbRefUnit)
        Me.grpRefUnit.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRefUnit.FrameWidth = 2
        Me.grpRefUnit.Location = New System.Drawing.Point(13, 102)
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
        Me.ucbRefUnit.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.ucbRefUnit.FilterCategories = Nothing
        Me.ucbRefUnit.FilterCategory = 0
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
        'grpRefType
        '
        Me.grpRefType.Controls.Add(Me.rdoRefUnitType)
        Me.grpRefType.Controls.Add(Me.rdoRefDirectType)
        Me.grpRefType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRefType.FrameWidth = 2
        Me.grpRefType.Location = New System.Drawing.Point(13, 20)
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
        Me.rdoRefUnitType.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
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
        Me.rdoRefDirectType.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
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
        Me.btnSetStdPos.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnSetStdPos.DataIdent = ""
        Me.btnSetStdPos.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.btnSetStdPos.DropDownMenu = Nothing
        Me.btnSetStdPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnSetStdPos.Icon = Nothing
        Me.btnSetStdPos.IconDisabled = Nothing
        Me.btnSetStdPos.ImageDisabled = Nothing
        Me.btnSetStdPos.ImageEnabledOFF = Nothing
        Me.btnSetStdPos.ImageEnabledON = Nothing
        Me.btnSetStdPos.Location = New System.Drawing.Point(265, 283)
        Me.btnSetStdPos.Name = "btnSetStdPos"
        Me.btnSetStdPos.RefreshWindow = Nothing
        Me.btnSetStdPos.Size = New System.Drawing.Size(94, 24)
        Me.btnSetStdPos.StopChangeEvent = True
        Me.btnSetStdPos.TabIndex = 14
        Me.btnSetStdPos.Text = "基準座標計測"
        Me.btnSetStdPos.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSetStdPos.TextIdent = "MeasRefPosition"
        Me.btnSetStdPos.TransparentBackground = False
        Me.btnSetStdPos.UnitNo = -1
        '
        'grpStandard
        '
        Me.grpStandard.Controls.Add(Me.lblPosition)
        Me.grpStandard.Controls.Add(Me.vscAngle)
        Me.grpStandard.Controls.Add(Me.lblAngle)
        Me.grpStandard.Controls.Add(Me.stdReferencePos)
        Me.grpStandard.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpStandard.FrameWidth = 2
        Me.grpStandard.Location = New System.Drawing.Point(13, 102)
        Me.grpStandard.Name = "grpStandard"
        Me.grpStandard.Size = New System.Drawing.Size(341, 163)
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
        Me.lblPosition.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.lblPosition.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblPosition.Location = New System.Drawing.Point(12, 26)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPosition.RefreshWindow = Nothing
        Me.lblPosition.Size = New System.Drawing.Size(54, 24)
        Me.lblPosition.StopChangeEvent = True
        Me.lblPosition.TabIndex = 79
        Me.lblPosition.Text = "位置："
        Me.lblPosition.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPosition.TextIdent = "RefPosition"
        Me.lblPosition.TransparentBackground = True
        Me.lblPosition.UnitNo = -1
        '
        'vscAngle
        '
        Me.vscAngle.AdjustMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.vscAngle.DataIdent = "referencePosAngle"
        Me.vscAngle.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.vscAngle.DecimalDigits = 4
        Me.vscAngle.Interval = 100
        Me.vscAngle.Location = New System.Drawing.Point(165, 125)
        Me.vscAngle.MaxValue = 180
        Me.vscAngle.MinValue = -180
        Me.vscAngle.Name = "vscAngle"
        Me.vscAngle.PushChange = 1
        Me.vscAngle.PushMargin = 500
        Me.vscAngle.RefreshWindow = Me.imgMain
        Me.vscAngle.Size = New System.Drawing.Size(164, 25)
        Me.vscAngle.StopChangeEvent = True
        Me.vscAngle.TabIndex = 78
        Me.vscAngle.Text = "ValueSetControl1"
        Me.vscAngle.TextIdent = ""
        Me.vscAngle.TransparentBackground = True
        Me.vscAngle.UnitNo = -1
        Me.vscAngle.Value = 0
        '
        'lblAngle
        '
        Me.lblAngle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lblAngle.DataIdent = ""
        Me.lblAngle.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.lblAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngle.Location = New System.Drawing.Point(12, 131)
        Me.lblAngle.Name = "lblAngle"
        Me.lblAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngle.RefreshWindow = Nothing
        Me.lblAngle.Size = New System.Drawing.Size(54, 29)
        Me.lblAngle.StopChangeEvent = True
        Me.lblAngle.TabIndex = 77
        Me.lblAngle.Text = "角度："
        Me.lblAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngle.TextIdent = "RefAngle"
        Me.lblAngle.TransparentBackground = True
        Me.lblAngle.UnitNo = -1
        '
        'stdReferencePos
        '
        Me.stdReferencePos.DataIdent = ""
        Me.stdReferencePos.DataIdentPosX = "referencePosX"
        Me.stdReferencePos.DataIdentPosY = "referencePosY"
        Me.stdReferencePos.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.stdReferencePos.DecimalDigits = 4
        Me.stdReferencePos.ImageWindow = Me.imgMain
        Me.stdReferencePos.Interval = 100
        Me.stdReferencePos.Location = New System.Drawing.Point(17, 24)
        Me.stdReferencePos.MaxX = 99999.9999
        Me.stdReferencePos.MaxY = 99999.9999
        Me.stdReferencePos.MinX = 0
        Me.stdReferencePos.MinY = 0
        Me.stdReferencePos.Name = "stdReferencePos"
        Me.stdReferencePos.Position = New System.Drawing.Point(0, 0)
        Me.stdReferencePos.PositionX = 0
        Me.stdReferencePos.PositionY = 0
        Me.stdReferencePos.PushChange = 1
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
        Me.lblLineConnerctLevel.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.lblLineConnerctLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLineConnerctLevel.Location = New System.Drawing.Point(14, 155)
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
        Me.cmbLineConnerctLevel.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.cmbLineConnerctLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbLineConnerctLevel.Items.Add("1")
        Me.cmbLineConnerctLevel.Items.Add("2")
        Me.cmbLineConnerctLevel.Items.Add("3")
        Me.cmbLineConnerctLevel.Items.Add("4")
        Me.cmbLineConnerctLevel.Items.Add("5")
        Me.cmbLineConnerctLevel.Items.Add("##Custom")
        Me.cmbLineConnerctLevel.Location = New System.Drawing.Point(186, 150)
        Me.cmbLineConnerctLevel.Name = "cmbLineConnerctLevel"
        Me.cmbLineConnerctLevel.RefreshWindow = Me.imgMain
        Me.cmbLineConnerctLevel.Size = New System.Drawing.Size(140, 20)
        Me.cmbLineConnerctLevel.TabIndex = 16
        Me.cmbLineConnerctLevel.UnitNo = -1
        '
        'lblLineLength
        '
        Me.lblLineLength.DataIdent = ""
        Me.lblLineLength.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.lblLineLength.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLineLength.Location = New System.Drawing.Point(14, 29)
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
        Me.valsetConnectSeamDist.AdjustMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.valsetConnectSeamDist.DataIdent = "connectSeamDist"
        Me.valsetConnectSeamDist.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.valsetConnectSeamDist.DecimalDigits = 0
        Me.valsetConnectSeamDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valsetConnectSeamDist.Interval = 100
        Me.valsetConnectSeamDist.Location = New System.Drawing.Point(186, 243)
        Me.valsetConnectSeamDist.MaxValue = 1000
        Me.valsetConnectSeamDist.MinValue = 0
        Me.valsetConnectSeamDist.Name = "valsetConnectSeamDist"
        Me.valsetConnectSeamDist.PushChange = 1
        Me.valsetConnectSeamDist.PushMargin = 500
        Me.valsetConnectSeamDist.RefreshWindow = Me.imgMain
        Me.valsetConnectSeamDist.Size = New System.Drawing.Size(140, 25)
        Me.valsetConnectSeamDist.StopChangeEvent = True
        Me.valsetConnectSeamDist.TabIndex = 11
        Me.valsetConnectSeamDist.Text = "ValueSetControl3"
        Me.valsetConnectSeamDist.TextIdent = ""
        Me.valsetConnectSeamDist.TransparentBackground = True
        Me.valsetConnectSeamDist.UnitNo = -1
        Me.valsetConnectSeamDist.Value = 5
        '
        'lblLineConnectSeamDist
        '
        Me.lblLineConnectSeamDist.DataIdent = ""
        Me.lblLineConnectSeamDist.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.lblLineConnectSeamDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLineConnectSeamDist.Location = New System.Drawing.Point(14, 248)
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
        Me.lmtExtLength.ArrayMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.lmtExtLength.DataIdent = ""
        Me.lmtExtLength.DataIdentLow = "minExtLength"
        Me.lmtExtLength.DataIdentUpp = "maxExtLength"
        Me.lmtExtLength.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lmtExtLength.DecimalDigits = 0
        Me.lmtExtLength.Interval = 100
        Me.lmtExtLength.LargeChange = 10
        Me.lmtExtLength.Location = New System.Drawing.Point(14, 55)
        Me.lmtExtLength.LowValue = 5
        Me.lmtExtLength.MaxValue = 4000
        Me.lmtExtLength.MinValue = 5
        Me.lmtExtLength.Name = "lmtExtLength"
        Me.lmtExtLength.PushMargin = 500
        Me.lmtExtLength.RefreshWindow = Me.imgMain
        Me.lmtExtLength.Size = New System.Drawing.Size(311, 80)
        Me.lmtExtLength.SliderPosReverse = True
        Me.lmtExtLength.SliderStyle = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.lmtExtLength.SmallChange = 1
        Me.lmtExtLength.StopChangeEvent = True
        Me.lmtExtLength.TabIndex = 9
        Me.lmtExtLength.Text = "LimitSlider1"
        Me.lmtExtLength.TextIdent = ""
        Me.lmtExtLength.TickFrequency = 100
        Me.lmtExtLength.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.lmtExtLength.TransparentBackground = True
        Me.lmtExtLength.UnitNo = -1
        Me.lmtExtLength.UppValue = 4000
        '
        'valsetConnectTipDist
        '
        Me.valsetConnectTipDist.AdjustMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.valsetConnectTipDist.DataIdent = "connectTipDist"
        Me.valsetConnectTipDist.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.valsetConnectTipDist.DecimalDigits = 0
        Me.valsetConnectTipDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valsetConnectTipDist.Interval = 100
        Me.valsetConnectTipDist.Location = New System.Drawing.Point(186, 212)
        Me.valsetConnectTipDist.MaxValue = 1000
        Me.valsetConnectTipDist.MinValue = 0
        Me.valsetConnectTipDist.Name = "valsetConnectTipDist"
        Me.valsetConnectTipDist.PushChange = 1
        Me.valsetConnectTipDist.PushMargin = 500
        Me.valsetConnectTipDist.RefreshWindow = Me.imgMain
        Me.valsetConnectTipDist.Size = New System.Drawing.Size(140, 25)
        Me.valsetConnectTipDist.StopChangeEvent = True
        Me.valsetConnectTipDist.TabIndex = 8
        Me.valsetConnectTipDist.Text = "ValueSetControl1"
        Me.valsetConnectTipDist.TextIdent = ""
        Me.valsetConnectTipDist.TransparentBackground = True
        Me.valsetConnectTipDist.UnitNo = -1
        Me.valsetConnectTipDist.Value = 10
        '
        'valsetConnectAngle
        '
        Me.valsetConnectAngle.AdjustMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.valsetConnectAngle.DataIdent = "connectDir"
        Me.valsetConnectAngle.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.valsetConnectAngle.DecimalDigits = 1
        Me.valsetConnectAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valsetConnectAngle.Interval = 100
        Me.valsetConnectAngle.Location = New System.Drawing.Point(186, 181)
        Me.valsetConnectAngle.MaxValue = 30
        Me.valsetConnectAngle.MinValue = 0
        Me.valsetConnectAngle.Name = "valsetConnectAngle"
        Me.valsetConnectAngle.PushChange = 1
        Me.valsetConnectAngle.PushMargin = 500
        Me.valsetConnectAngle.RefreshWindow = Me.imgMain
        Me.valsetConnectAngle.Size = New System.Drawing.Size(140, 25)
        Me.valsetConnectAngle.StopChangeEvent = True
        Me.valsetConnectAngle.TabIndex = 7
        Me.valsetConnectAngle.Text = "ValueSetControl1"
        Me.valsetConnectAngle.TextIdent = ""
        Me.valsetConnectAngle.TransparentBackground = True
        Me.valsetConnectAngle.UnitNo = -1
        Me.valsetConnectAngle.Value = 3
        '
        'lblLineConnerctTipDist
        '
        Me.lblLineConnerctTipDist.DataIdent = ""
        Me.lblLineConnerctTipDist.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.lblLineConnerctTipDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLineConnerctTipDist.Location = New System.Drawing.Point(14, 217)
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
        Me.lblLineConnerctAngle.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.lblLineConnerctAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLineConnerctAngle.Location = New System.Drawing.Point(14, 187)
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
        Me.tabCornerSetting.Controls.Add(Me.grpCrossColor)
        Me.tabCornerSetting.Controls.Add(Me.grpFindCond)
        Me.tabCornerSetting.Controls.Add(Me.grpLineCond0)
        Me.tabCornerSetting.Controls.Add(Me.grpLineCond1)
        Me.tabCornerSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabCornerSetting.Name = "tabCornerSetting"
        Me.tabCornerSetting.Size = New System.Drawing.Size(1016, 701)
        Me.tabCornerSetting.Text = "クロス抽出"
        '
        'grpCrossColor
        '
        Me.grpCrossColor.Controls.Add(Me.radCornerColorBoth)
        Me.grpCrossColor.Controls.Add(Me.radCornerColorB)
        Me.grpCrossColor.Controls.Add(Me.radCornerColorW)
        Me.grpCrossColor.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCrossColor.FrameWidth = 2
        Me.grpCrossColor.Location = New System.Drawing.Point(13, 347)
        Me.grpCrossColor.Name = "grpCrossColor"
        Me.grpCrossColor.Size = New System.Drawing.Size(341, 95)
        Me.grpCrossColor.TextIdent = "CrossColor"
        Me.grpCrossColor.TitleColor = System.Drawing.Color.Black
        Me.grpCrossColor.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCrossColor.TitleText = "計測クロス明度"
        Me.grpCrossColor.TransparentBackground = False
        '
        'radCornerColorBoth
        '
        Me.radCornerColorBoth.DataIdent = "colorObjectBright"
        Me.radCornerColorBoth.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.radCornerColorBoth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.radCornerColorBoth.Location = New System.Drawing.Point(13, 20)
        Me.radCornerColorBoth.Name = "radCornerColorBoth"
        Me.radCornerColorBoth.RefreshWindow = Me.imgMain
        Me.radCornerColorBoth.Size = New System.Drawing.Size(290, 21)
        Me.radCornerColorBoth.TabIndex = 60
        Me.radCornerColorBoth.Text = "両方"
        Me.radCornerColorBoth.TextIdent = "ColorBoth"
        Me.radCornerColorBoth.TransparentBackground = True
        Me.radCornerColorBoth.UnitNo = -1
        Me.radCornerColorBoth.Value = 0
        '
        'radCornerColorB
        '
        Me.radCornerColorB.DataIdent = "colorObjectBright"
        Me.radCornerColorB.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.radCornerColorB.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.radCornerColorB.Location = New System.Drawing.Point(13, 43)
        Me.radCornerColorB.Name = "radCornerColorB"
        Me.radCornerColorB.RefreshWindow = Me.imgMain
        Me.radCornerColorB.Size = New System.Drawing.Size(290, 21)
        Me.radCornerColorB.TabIndex = 59
        Me.radCornerColorB.Text = "クロス(暗) - 背景(明)"
        Me.radCornerColorB.TextIdent = "ColorDark"
        Me.radCornerColorB.TransparentBackground = True
        Me.radCornerColorB.UnitNo = -1
        Me.radCornerColorB.Value = 1
        '
        'radCornerColorW
        '
        Me.radCornerColorW.DataIdent = "colorObjectBright"
        Me.radCornerColorW.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.radCornerColorW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.radCornerColorW.Location = New System.Drawing.Point(13, 68)
        Me.radCornerColorW.Name = "radCornerColorW"
        Me.radCornerColorW.RefreshWindow = Me.imgMain
        Me.radCornerColorW.Size = New System.Drawing.Size(290, 21)
        Me.radCornerColorW.TabIndex = 58
        Me.radCornerColorW.Text = "クロス(明) - 背景(暗)"
        Me.radCornerColorW.TextIdent = "ColorBright"
        Me.radCornerColorW.TransparentBackground = True
        Me.radCornerColorW.UnitNo = -1
        Me.radCornerColorW.Value = 2
        '
        'grpFindCond
        '
        Me.grpFindCond.Controls.Add(Me.lblUnderRun1)
        Me.grpFindCond.Controls.Add(Me.LimitBox4)
        Me.grpFindCond.Controls.Add(Me.lblFindLineCount)
        Me.grpFindCond.Controls.Add(Me.lblUnderRun0)
        Me.grpFindCond.Controls.Add(Me.LimitBox1)
        Me.grpFindCond.Controls.Add(Me.valFindLineCount)
        Me.grpFindCond.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFindCond.FrameWidth = 2
        Me.grpFindCond.Location = New System.Drawing.Point(13, 216)
        Me.grpFindCond.Name = "grpFindCond"
        Me.grpFindCond.Size = New System.Drawing.Size(341, 122)
        Me.grpFindCond.TextIdent = "FindCond"
        Me.grpFindCond.TitleColor = System.Drawing.Color.Black
        Me.grpFindCond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpFindCond.TitleText = "詳細検出条件"
        Me.grpFindCond.TransparentBackground = False
        '
        'lblUnderRun1
        '
        Me.lblUnderRun1.DataIdent = ""
        Me.lblUnderRun1.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.lblUnderRun1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUnderRun1.Location = New System.Drawing.Point(13, 59)
        Me.lblUnderRun1.Name = "lblUnderRun1"
        Me.lblUnderRun1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUnderRun1.RefreshWindow = Nothing
        Me.lblUnderRun1.Size = New System.Drawing.Size(146, 19)
        Me.lblUnderRun1.StopChangeEvent = True
        Me.lblUnderRun1.TabIndex = 29
        Me.lblUnderRun1.Text = "アンダーラン距離１ : "
        Me.lblUnderRun1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUnderRun1.TextIdent = "underRunLength1:"
        Me.lblUnderRun1.TransparentBackground = True
        Me.lblUnderRun1.UnitNo = -1
        '
        'LimitBox4
        '
        Me.LimitBox4.ArrayMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.LimitBox4.DataIdent = ""
        Me.LimitBox4.DataIdentLow = "minUnderRun1"
        Me.LimitBox4.DataIdentUpp = "maxUnderRun1"
        Me.LimitBox4.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.LimitBox4.DecimalDigits = 0
        Me.LimitBox4.Location = New System.Drawing.Point(160, 55)
        Me.LimitBox4.LowValue = 0
        Me.LimitBox4.MaxValue = 1000
        Me.LimitBox4.MinValue = 0
        Me.LimitBox4.Name = "LimitBox4"
        Me.LimitBox4.RefreshWindow = Me.imgMain
        Me.LimitBox4.Size = New System.Drawing.Size(167, 20)
        Me.LimitBox4.StopChangeEvent = True
        Me.LimitBox4.TabIndex = 28
        Me.LimitBox4.Text = "LimitBox4"
        Me.LimitBox4.TextIdent = ""
        Me.LimitBox4.TransparentBackground = True
        Me.LimitBox4.UnitNo = -1
        Me.LimitBox4.UppValue = 1000
        '
        'lblFindLineCount
        '
        Me.lblFindLineCount.DataIdent = ""
        Me.lblFindLineCount.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.lblFindLineCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblFindLineCount.Location = New System.Drawing.Point(13, 86)
        Me.lblFindLineCount.Name = "lblFindLineCount"
        Me.lblFindLineCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFindLineCount.RefreshWindow = Nothing
        Me.lblFindLineCount.Size = New System.Drawing.Size(146, 19)
        Me.lblFindLineCount.StopChangeEvent = True
        Me.lblFindLineCount.TabIndex = 27
        Me.lblFindLineCount.Text = "検出線数 : "
        Me.lblFindLineCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFindLineCount.TextIdent = "findLineCount:"
        Me.lblFindLineCount.TransparentBackground = True
        Me.lblFindLineCount.UnitNo = -1
        '
        'lblUnderRun0
        '
        Me.lblUnderRun0.DataIdent = ""
        Me.lblUnderRun0.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.lblUnderRun0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUnderRun0.Location = New System.Drawing.Point(13, 32)
        Me.lblUnderRun0.Name = "lblUnderRun0"
        Me.lblUnderRun0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUnderRun0.RefreshWindow = Nothing
        Me.lblUnderRun0.Size = New System.Drawing.Size(146, 19)
        Me.lblUnderRun0.StopChangeEvent = True
        Me.lblUnderRun0.TabIndex = 26
        Me.lblUnderRun0.Text = "アンダーラン距離０ : "
        Me.lblUnderRun0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUnderRun0.TextIdent = "underRunLength0:"
        Me.lblUnderRun0.TransparentBackground = True
        Me.lblUnderRun0.UnitNo = -1
        '
        'LimitBox1
        '
        Me.LimitBox1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.LimitBox1.DataIdent = ""
        Me.LimitBox1.DataIdentLow = "minUnderRun0"
        Me.LimitBox1.DataIdentUpp = "maxUnderRun0"
        Me.LimitBox1.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.LimitBox1.DecimalDigits = 0
        Me.LimitBox1.Location = New System.Drawing.Point(160, 28)
        Me.LimitBox1.LowValue = 0
        Me.LimitBox1.MaxValue = 1000
        Me.LimitBox1.MinValue = 0
        Me.LimitBox1.Name = "LimitBox1"
        Me.LimitBox1.RefreshWindow = Me.imgMain
        Me.LimitBox1.Size = New System.Drawing.Size(167, 20)
        Me.LimitBox1.StopChangeEvent = True
        Me.LimitBox1.TabIndex = 18
        Me.LimitBox1.Text = "LimitBox1"
        Me.LimitBox1.TextIdent = ""
        Me.LimitBox1.TransparentBackground = True
        Me.LimitBox1.UnitNo = -1
        Me.LimitBox1.UppValue = 1000
        '
        'valFindLineCount
        '
        Me.valFindLineCount.AdjustMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.valFindLineCount.DataIdent = "judgeSubline"
        Me.valFindLineCount.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.valFindLineCount.DecimalDigits = 0
        Me.valFindLineCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valFindLineCount.Interval = 100
        Me.valFindLineCount.Location = New System.Drawing.Point(160, 82)
        Me.valFindLineCount.MaxValue = 4
        Me.valFindLineCount.MinValue = 2
        Me.valFindLineCount.Name = "valFindLineCount"
        Me.valFindLineCount.PushChange = 1
        Me.valFindLineCount.PushMargin = 500
        Me.valFindLineCount.RefreshWindow = Me.imgMain
        Me.valFindLineCount.Size = New System.Drawing.Size(167, 25)
        Me.valFindLineCount.StopChangeEvent = True
        Me.valFindLineCount.TabIndex = 25
        Me.valFindLineCount.Text = "ValueSetControl3"
        Me.valFindLineCount.TextIdent = ""
        Me.valFindLineCount.TransparentBackground = True
        Me.valFindLineCount.UnitNo = -1
        Me.valFindLineCount.Value = 4
        '
        'grpLineCond0
        '
        Me.grpLineCond0.Controls.Add(Me.LimitBox2)
        Me.grpLineCond0.Controls.Add(Me.LabelEx7)
        Me.grpLineCond0.Controls.Add(Me.LimitBox3)
        Me.grpLineCond0.Controls.Add(Me.LabelEx9)
        Me.grpLineCond0.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLineCond0.FrameWidth = 2
        Me.grpLineCond0.Location = New System.Drawing.Point(13, 15)
        Me.grpLineCond0.Name = "grpLineCond0"
        Me.grpLineCond0.Size = New System.Drawing.Size(341, 94)
        Me.grpLineCond0.TextIdent = "Line0Cond"
        Me.grpLineCond0.TitleColor = System.Drawing.Color.Black
        Me.grpLineCond0.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpLineCond0.TitleText = "直線０条件"
        Me.grpLineCond0.TransparentBackground = False
        '
        'LimitBox2
        '
        Me.LimitBox2.ArrayMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.LimitBox2.DataIdent = ""
        Me.LimitBox2.DataIdentLow = "minWidth0"
        Me.LimitBox2.DataIdentUpp = "maxWidth0"
        Me.LimitBox2.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.LimitBox2.DecimalDigits = 0
        Me.LimitBox2.Location = New System.Drawing.Point(107, 55)
        Me.LimitBox2.LowValue = 1
        Me.LimitBox2.MaxValue = 1000
        Me.LimitBox2.MinValue = 1
        Me.LimitBox2.Name = "LimitBox2"
        Me.LimitBox2.RefreshWindow = Me.imgMain
        Me.LimitBox2.Size = New System.Drawing.Size(220, 20)
        Me.LimitBox2.StopChangeEvent = True
        Me.LimitBox2.TabIndex = 16
        Me.LimitBox2.Text = "LimitBox1"
        Me.LimitBox2.TextIdent = ""
        Me.LimitBox2.TransparentBackground = True
        Me.LimitBox2.UnitNo = -1
        Me.LimitBox2.UppValue = 1000
        '
        'LabelEx7
        '
        Me.LabelEx7.DataIdent = ""
        Me.LabelEx7.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.LabelEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx7.Location = New System.Drawing.Point(13, 59)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx7.RefreshWindow = Nothing
        Me.LabelEx7.Size = New System.Drawing.Size(99, 19)
        Me.LabelEx7.StopChangeEvent = True
        Me.LabelEx7.TabIndex = 15
        Me.LabelEx7.Text = "幅範囲 : "
        Me.LabelEx7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx7.TextIdent = "LineWidthRange:"
        Me.LabelEx7.TransparentBackground = True
        Me.LabelEx7.UnitNo = -1
        '
        'LimitBox3
        '
        Me.LimitBox3.ArrayMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.LimitBox3.DataIdent = ""
        Me.LimitBox3.DataIdentLow = "minLineLength0"
        Me.LimitBox3.DataIdentUpp = "maxLineLength0"
        Me.LimitBox3.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.LimitBox3.DecimalDigits = 0
        Me.LimitBox3.Location = New System.Drawing.Point(107, 28)
        Me.LimitBox3.LowValue = 5
        Me.LimitBox3.MaxValue = 4000
        Me.LimitBox3.MinValue = 5
        Me.LimitBox3.Name = "LimitBox3"
        Me.LimitBox3.RefreshWindow = Me.imgMain
        Me.LimitBox3.Size = New System.Drawing.Size(220, 20)
        Me.LimitBox3.StopChangeEvent = True
        Me.LimitBox3.TabIndex = 14
        Me.LimitBox3.Text = "LimitBox1"
        Me.LimitBox3.TextIdent = ""
        Me.LimitBox3.TransparentBackground = True
        Me.LimitBox3.UnitNo = -1
        Me.LimitBox3.UppValue = 4000
        '
        'LabelEx9
        '
        Me.LabelEx9.DataIdent = ""
        Me.LabelEx9.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.LabelEx9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx9.Location = New System.Drawing.Point(13, 32)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx9.RefreshWindow = Nothing
        Me.LabelEx9.Size = New System.Drawing.Size(99, 19)
        Me.LabelEx9.StopChangeEvent = True
        Me.LabelEx9.TabIndex = 12
        Me.LabelEx9.Text = "長さ範囲 : "
        Me.LabelEx9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx9.TextIdent = "LineLengthRange:"
        Me.LabelEx9.TransparentBackground = True
        Me.LabelEx9.UnitNo = -1
        '
        'grpLineCond1
        '
        Me.grpLineCond1.Controls.Add(Me.LimitBox5)
        Me.grpLineCond1.Controls.Add(Me.LabelEx11)
        Me.grpLineCond1.Controls.Add(Me.LimitBox6)
        Me.grpLineCond1.Controls.Add(Me.LabelEx12)
        Me.grpLineCond1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLineCond1.FrameWidth = 2
        Me.grpLineCond1.Location = New System.Drawing.Point(13, 115)
        Me.grpLineCond1.Name = "grpLineCond1"
        Me.grpLineCond1.Size = New System.Drawing.Size(341, 94)
        Me.grpLineCond1.TextIdent = "Line1Cond"
        Me.grpLineCond1.TitleColor = System.Drawing.Color.Black
        Me.grpLineCond1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpLineCond1.TitleText = "直線１条件"
        Me.grpLineCond1.TransparentBackground = False
        '
        'LimitBox5
        '
        Me.LimitBox5.ArrayMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.LimitBox5.DataIdent = ""
        Me.LimitBox5.DataIdentLow = "minWidth1"
        Me.LimitBox5.DataIdentUpp = "maxWidth1"
        Me.LimitBox5.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.LimitBox5.DecimalDigits = 0
        Me.LimitBox5.Location = New System.Drawing.Point(107, 55)
        Me.LimitBox5.LowValue = 1
        Me.LimitBox5.MaxValue = 1000
        Me.LimitBox5.MinValue = 1
        Me.LimitBox5.Name = "LimitBox5"
        Me.LimitBox5.RefreshWindow = Me.imgMain
        Me.LimitBox5.Size = New System.Drawing.Size(220, 20)
        Me.LimitBox5.StopChangeEvent = True
        Me.LimitBox5.TabIndex = 16
        Me.LimitBox5.Text = "LimitBox1"
        Me.LimitBox5.TextIdent = ""
        Me.LimitBox5.TransparentBackground = True
        Me.LimitBox5.UnitNo = -1
        Me.LimitBox5.UppValue = 1000
        '
        'LabelEx11
        '
        Me.LabelEx11.DataIdent = ""
        Me.LabelEx11.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.LabelEx11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx11.Location = New System.Drawing.Point(13, 59)
        Me.LabelEx11.Name = "LabelEx11"
        Me.LabelEx11.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx11.RefreshWindow = Nothing
        Me.LabelEx11.Size = New System.Drawing.Size(99, 19)
        Me.LabelEx11.StopChangeEvent = True
        Me.LabelEx11.TabIndex = 15
        Me.LabelEx11.Text = "幅範囲 :"
        Me.LabelEx11.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx11.TextIdent = "LineWidthRange:"
        Me.LabelEx11.TransparentBackground = True
        Me.LabelEx11.UnitNo = -1
        '
        'LimitBox6
        '
        Me.LimitBox6.ArrayMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.LimitBox6.DataIdent = ""
        Me.LimitBox6.DataIdentLow = "minLineLength1"
        Me.LimitBox6.DataIdentUpp = "maxLineLength1"
        Me.LimitBox6.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.LimitBox6.DecimalDigits = 0
        Me.LimitBox6.Location = New System.Drawing.Point(107, 28)
        Me.LimitBox6.LowValue = 5
        Me.LimitBox6.MaxValue = 4000
        Me.LimitBox6.MinValue = 5
        Me.LimitBox6.Name = "LimitBox6"
        Me.LimitBox6.RefreshWindow = Me.imgMain
        Me.LimitBox6.Size = New System.Drawing.Size(220, 20)
        Me.LimitBox6.StopChangeEvent = True
        Me.LimitBox6.TabIndex = 14
        Me.LimitBox6.Text = "LimitBox1"
        Me.LimitBox6.TextIdent = ""
        Me.LimitBox6.TransparentBackground = True
        Me.LimitBox6.UnitNo = -1
        Me.LimitBox6.UppValue = 4000
        '
        'LabelEx12
        '
        Me.LabelEx12.DataIdent = ""
        Me.LabelEx12.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.LabelEx12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx12.Location = New System.Drawing.Point(13, 32)
        Me.LabelEx12.Name = "LabelEx12"
        Me.LabelEx12.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx12.RefreshWindow = Nothing
        Me.LabelEx12.Size = New System.Drawing.Size(99, 19)
        Me.LabelEx12.StopChangeEvent = True
        Me.LabelEx12.TabIndex = 12
        Me.LabelEx12.Text = "長さ範囲 : "
        Me.LabelEx12.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx12.TextIdent = "LineLengthRange:"
        Me.LabelEx12.TransparentBackground = True
        Me.LabelEx12.UnitNo = -1
        '
        'tabMeasureParam
        '
        Me.tabMeasureParam.Controls.Add(Me.btnMeassure)
        Me.tabMeasureParam.Controls.Add(Me.lblMeassurement)
        Me.tabMeasureParam.Controls.Add(Me.grpJudgeCondition)
        Me.tabMeasureParam.Controls.Add(Me.grpSortCond)
        Me.tabMeasureParam.Location = New System.Drawing.Point(4, 23)
        Me.tabMeasureParam.Name = "tabMeasureParam"
        Me.tabMeasureParam.Size = New System.Drawing.Size(1016, 701)
        Me.tabMeasureParam.Text = "計測パラメータ"
        '
        'btnMeassure
        '
        Me.btnMeassure.BorderColor = System.Drawing.Color.Empty
        Me.btnMeassure.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnMeassure.DataIdent = ""
        Me.btnMeassure.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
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
        Me.lblMeassurement.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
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
        Me.limJudgeAngle.ArrayMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.limJudgeAngle.BackColor = System.Drawing.SystemColors.Window
        Me.limJudgeAngle.DataIdent = ""
        Me.limJudgeAngle.DataIdentLow = "lowerJudgeAngle"
        Me.limJudgeAngle.DataIdentUpp = "upperJudgeAngle"
        Me.limJudgeAngle.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.limJudgeAngle.DecimalDigits = 4
        Me.limJudgeAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limJudgeAngle.Location = New System.Drawing.Point(105, 142)
        Me.limJudgeAngle.LowValue = -45
        Me.limJudgeAngle.MaxValue = 45
        Me.limJudgeAngle.MinValue = -45
        Me.limJudgeAngle.Name = "limJudgeAngle"
        Me.limJudgeAngle.RefreshWindow = Nothing
        Me.limJudgeAngle.Size = New System.Drawing.Size(222, 20)
        Me.limJudgeAngle.StopChangeEvent = True
        Me.limJudgeAngle.TabIndex = 19
        Me.limJudgeAngle.Text = "LimitBox2"
        Me.limJudgeAngle.TextIdent = ""
        Me.limJudgeAngle.TransparentBackground = True
        Me.limJudgeAngle.UnitNo = -1
        Me.limJudgeAngle.UppValue = 45
        '
        'lblMeasAngle
        '
        Me.lblMeasAngle.DataIdent = ""
        Me.lblMeasAngle.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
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
        Me.lblJudgeCornerCount.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.lblJudgeCornerCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgeCornerCount.Location = New System.Drawing.Point(11, 172)
        Me.lblJudgeCornerCount.Name = "lblJudgeCornerCount"
        Me.lblJudgeCornerCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeCornerCount.RefreshWindow = Nothing
        Me.lblJudgeCornerCount.Size = New System.Drawing.Size(113, 16)
        Me.lblJudgeCornerCount.StopChangeEvent = True
        Me.lblJudgeCornerCount.TabIndex = 17
        Me.lblJudgeCornerCount.Text = "検出数 : "
        Me.lblJudgeCornerCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeCornerCount.TextIdent = "CrossCount:"
        Me.lblJudgeCornerCount.TransparentBackground = True
        Me.lblJudgeCornerCount.UnitNo = -1
        '
        'limJudgeX
        '
        Me.limJudgeX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.limJudgeX.BackColor = System.Drawing.SystemColors.Window
        Me.limJudgeX.DataIdent = ""
        Me.limJudgeX.DataIdentLow = "lowerJudgeX"
        Me.limJudgeX.DataIdentUpp = "upperJudgeX"
        Me.limJudgeX.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.limJudgeX.DecimalDigits = 4
        Me.limJudgeX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limJudgeX.Location = New System.Drawing.Point(105, 40)
        Me.limJudgeX.LowValue = -99999.9999
        Me.limJudgeX.MaxValue = 99999.9999
        Me.limJudgeX.MinValue = -99999.9999
        Me.limJudgeX.Name = "limJudgeX"
        Me.limJudgeX.RefreshWindow = Nothing
        Me.limJudgeX.Size = New System.Drawing.Size(222, 20)
        Me.limJudgeX.StopChangeEvent = True
        Me.limJudgeX.TabIndex = 2
        Me.limJudgeX.TextIdent = ""
        Me.limJudgeX.TransparentBackground = True
        Me.limJudgeX.UnitNo = -1
        Me.limJudgeX.UppValue = 99999.9999
        '
        'limJudgeCornerCount
        '
        Me.limJudgeCornerCount.ArrayMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.limJudgeCornerCount.BackColor = System.Drawing.SystemColors.Window
        Me.limJudgeCornerCount.DataIdent = ""
        Me.limJudgeCornerCount.DataIdentLow = "lowerJudgeCrossCount"
        Me.limJudgeCornerCount.DataIdentUpp = "upperJudgeCrossCount"
        Me.limJudgeCornerCount.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.limJudgeCornerCount.DecimalDigits = 0
        Me.limJudgeCornerCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limJudgeCornerCount.Location = New System.Drawing.Point(105, 190)
        Me.limJudgeCornerCount.LowValue = 0
        Me.limJudgeCornerCount.MaxValue = 10
        Me.limJudgeCornerCount.MinValue = 0
        Me.limJudgeCornerCount.Name = "limJudgeCornerCount"
        Me.limJudgeCornerCount.RefreshWindow = Nothing
        Me.limJudgeCornerCount.Size = New System.Drawing.Size(222, 20)
        Me.limJudgeCornerCount.StopChangeEvent = True
        Me.limJudgeCornerCount.TabIndex = 15
        Me.limJudgeCornerCount.Text = "LimitBox2"
        Me.limJudgeCornerCount.TextIdent = ""
        Me.limJudgeCornerCount.TransparentBackground = True
        Me.limJudgeCornerCount.UnitNo = -1
        Me.limJudgeCornerCount.UppValue = 10
        '
        'lblMeasCornerCount
        '
        Me.lblMeasCornerCount.DataIdent = ""
        Me.lblMeasCornerCount.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.lblMeasCornerCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasCornerCount.Location = New System.Drawing.Point(139, 172)
        Me.lblMeasCornerCount.Name = "lblMeasCornerCount"
        Me.lblMeasCornerCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasCornerCount.RefreshWindow = Nothing
        Me.lblMeasCornerCount.Size = New System.Drawing.Size(109, 16)
        Me.lblMeasCornerCount.StopChangeEvent = True
        Me.lblMeasCornerCount.TabIndex = 14
        Me.lblMeasCornerCount.Text = "10"
        Me.lblMeasCornerCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasCornerCount.TextIdent = ""
        Me.lblMeasCornerCount.TransparentBackground = True
        Me.lblMeasCornerCount.UnitNo = -1
        '
        'lblJudgeAngle
        '
        Me.lblJudgeAngle.DataIdent = ""
        Me.lblJudgeAngle.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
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
        Me.lblJudgeAngle.TextIdent = "CrossAngle:"
        Me.lblJudgeAngle.TransparentBackground = True
        Me.lblJudgeAngle.UnitNo = -1
        '
        'lblMeasY
        '
        Me.lblMeasY.DataIdent = ""
        Me.lblMeasY.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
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
        Me.lblMeasX.DataIdent = ""
        Me.lblMeasX.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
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
        Me.limJudgeY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.limJudgeY.BackColor = System.Drawing.SystemColors.Window
        Me.limJudgeY.DataIdent = ""
        Me.limJudgeY.DataIdentLow = "lowerJudgeY"
        Me.limJudgeY.DataIdentUpp = "upperJudgeY"
        Me.limJudgeY.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.limJudgeY.DecimalDigits = 4
        Me.limJudgeY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limJudgeY.Location = New System.Drawing.Point(105, 92)
        Me.limJudgeY.LowValue = -99999.9999
        Me.limJudgeY.MaxValue = 99999.9999
        Me.limJudgeY.MinValue = -99999.9999
        Me.limJudgeY.Name = "limJudgeY"
        Me.limJudgeY.RefreshWindow = Nothing
        Me.limJudgeY.Size = New System.Drawing.Size(222, 20)
        Me.limJudgeY.StopChangeEvent = True
        Me.limJudgeY.TabIndex = 5
        Me.limJudgeY.Text = "LimitBox2"
        Me.limJudgeY.TextIdent = ""
        Me.limJudgeY.TransparentBackground = True
        Me.limJudgeY.UnitNo = -1
        Me.limJudgeY.UppValue = 99999.9999
        '
        'lblJudgeY
        '
        Me.lblJudgeY.DataIdent = ""
        Me.lblJudgeY.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.lblJudgeY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgeY.Location = New System.Drawing.Point(8, 70)
        Me.lblJudgeY.Name = "lblJudgeY"
        Me.lblJudgeY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeY.RefreshWindow = Nothing
        Me.lblJudgeY.Size = New System.Drawing.Size(123, 16)
        Me.lblJudgeY.StopChangeEvent = True
        Me.lblJudgeY.TabIndex = 2
        Me.lblJudgeY.Text = "クロスY : "
        Me.lblJudgeY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeY.TextIdent = "CrossY:"
        Me.lblJudgeY.TransparentBackground = True
        Me.lblJudgeY.UnitNo = -1
        '
        'lblJudgeX
        '
        Me.lblJudgeX.DataIdent = ""
        Me.lblJudgeX.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.lblJudgeX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgeX.Location = New System.Drawing.Point(8, 21)
        Me.lblJudgeX.Name = "lblJudgeX"
        Me.lblJudgeX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeX.RefreshWindow = Nothing
        Me.lblJudgeX.Size = New System.Drawing.Size(123, 16)
        Me.lblJudgeX.StopChangeEvent = True
        Me.lblJudgeX.TabIndex = 1
        Me.lblJudgeX.Text = "クロスX : "
        Me.lblJudgeX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeX.TextIdent = "CrossX:"
        Me.lblJudgeX.TransparentBackground = True
        Me.lblJudgeX.UnitNo = -1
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
        Me.valOutputNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.valOutputNo.DataIdent = "outputNo"
        Me.valOutputNo.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.valOutputNo.DecimalDigits = 0
        Me.valOutputNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valOutputNo.Interval = 100
        Me.valOutputNo.Location = New System.Drawing.Point(135, 89)
        Me.valOutputNo.MaxValue = 9
        Me.valOutputNo.MinValue = 0
        Me.valOutputNo.Name = "valOutputNo"
        Me.valOutputNo.PushChange = 1
        Me.valOutputNo.PushMargin = 500
        Me.valOutputNo.RefreshWindow = Me.imgMain
        Me.valOutputNo.Size = New System.Drawing.Size(192, 25)
        Me.valOutputNo.StopChangeEvent = True
        Me.valOutputNo.TabIndex = 19
        Me.valOutputNo.Text = "ValueSetControl1"
        Me.valOutputNo.TextIdent = ""
        Me.valOutputNo.TransparentBackground = True
        Me.valOutputNo.UnitNo = -1
        Me.valOutputNo.Value = 0
        '
        'LabelEx8
        '
        Me.LabelEx8.DataIdent = ""
        Me.LabelEx8.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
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
        Me.radSortOperationDown.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.radSortOperationDown.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.radSortOperationDown.Location = New System.Drawing.Point(242, 62)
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
        Me.radSortOperationUp.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.radSortOperationUp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.radSortOperationUp.Location = New System.Drawing.Point(135, 62)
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
        Me.cmbSortMode.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.cmbSortMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbSortMode.Items.Add("##CrossX")
        Me.cmbSortMode.Items.Add("##CrossY")
        Me.cmbSortMode.Items.Add("##CrossLength")
        Me.cmbSortMode.Location = New System.Drawing.Point(135, 31)
        Me.cmbSortMode.Name = "cmbSortMode"
        Me.cmbSortMode.RefreshWindow = Me.imgMain
        Me.cmbSortMode.Size = New System.Drawing.Size(192, 20)
        Me.cmbSortMode.TabIndex = 15
        Me.cmbSortMode.UnitNo = -1
        '
        'lblSortType
        '
        Me.lblSortType.DataIdent = ""
        Me.lblSortType.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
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
        'tabOutputParam
        '
        Me.tabOutputParam.Controls.Add(Me.grpTotalJudge)
        Me.tabOutputParam.Controls.Add(Me.coorsetPoint)
        Me.tabOutputParam.Location = New System.Drawing.Point(4, 23)
        Me.tabOutputParam.Name = "tabOutputParam"
        Me.tabOutputParam.Size = New System.Drawing.Size(1016, 701)
        Me.tabOutputParam.Text = "出力パラメータ"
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
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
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
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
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
        Me.coorsetPoint.CalibrationMode = 1
        Me.coorsetPoint.CalibrationModeSupport = False
        Me.coorsetPoint.CoordinateData = 3
        Me.coorsetPoint.DataIdent = "outputCoordinate"
        Me.coorsetPoint.DataIdentCalibrationMode = "calibration"
        Me.coorsetPoint.DataIdentPositionMode = "outputCoordinate"
        Me.coorsetPoint.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.coorsetPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.coorsetPoint.Location = New System.Drawing.Point(13, 15)
        Me.coorsetPoint.Name = "coorsetPoint"
        Me.coorsetPoint.RefreshWindow = Nothing
        Me.coorsetPoint.ScrollMode = 1
        Me.coorsetPoint.ScrollModeSupport = False
        Me.coorsetPoint.Size = New System.Drawing.Size(341, 145)
        Me.coorsetPoint.StopChangeEvent = True
        Me.coorsetPoint.TabIndex = 6
        Me.coorsetPoint.TextIdent = ""
        Me.coorsetPoint.TransparentBackground = True
        Me.coorsetPoint.UnitNo = -1
        '
        'grpLine1Cond
        '
        Me.grpLine1Cond.Controls.Add(Me.lmtUnderRun1)
        Me.grpLine1Cond.Controls.Add(Me.lmtWidth1)
        Me.grpLine1Cond.Controls.Add(Me.LabelEx4)
        Me.grpLine1Cond.Controls.Add(Me.lmtLineLength1)
        Me.grpLine1Cond.Controls.Add(Me.labeLinelLength1)
        Me.grpLine1Cond.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLine1Cond.FrameWidth = 2
        Me.grpLine1Cond.Location = New System.Drawing.Point(20, 181)
        Me.grpLine1Cond.Name = "grpLine1Cond"
        Me.grpLine1Cond.Size = New System.Drawing.Size(326, 128)
        Me.grpLine1Cond.TextIdent = "Line1Cond"
        Me.grpLine1Cond.TitleColor = System.Drawing.Color.Black
        Me.grpLine1Cond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpLine1Cond.TitleText = "直線１条件"
        Me.grpLine1Cond.TransparentBackground = False
        '
        'lmtUnderRun1
        '
        Me.lmtUnderRun1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.lmtUnderRun1.DataIdent = ""
        Me.lmtUnderRun1.DataIdentLow = "minUnderRun1"
        Me.lmtUnderRun1.DataIdentUpp = "maxUnderRun1"
        Me.lmtUnderRun1.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lmtUnderRun1.DecimalDigits = 0
        Me.lmtUnderRun1.Location = New System.Drawing.Point(102, 81)
        Me.lmtUnderRun1.LowValue = 10
        Me.lmtUnderRun1.MaxValue = 1000
        Me.lmtUnderRun1.MinValue = 0
        Me.lmtUnderRun1.Name = "lmtUnderRun1"
        Me.lmtUnderRun1.RefreshWindow = Me.imgMain
        Me.lmtUnderRun1.Size = New System.Drawing.Size(215, 20)
        Me.lmtUnderRun1.StopChangeEvent = True
        Me.lmtUnderRun1.TabIndex = 18
        Me.lmtUnderRun1.Text = "LimitBox1"
        Me.lmtUnderRun1.TextIdent = ""
        Me.lmtUnderRun1.TransparentBackground = True
        Me.lmtUnderRun1.UnitNo = -1
        Me.lmtUnderRun1.UppValue = 1000
        '
        'lmtWidth1
        '
        Me.lmtWidth1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.lmtWidth1.DataIdent = ""
        Me.lmtWidth1.DataIdentLow = "minWidth1"
        Me.lmtWidth1.DataIdentUpp = "maxWidth1"
        Me.lmtWidth1.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lmtWidth1.DecimalDigits = 0
        Me.lmtWidth1.Location = New System.Drawing.Point(102, 55)
        Me.lmtWidth1.LowValue = 10
        Me.lmtWidth1.MaxValue = 1000
        Me.lmtWidth1.MinValue = 1
        Me.lmtWidth1.Name = "lmtWidth1"
        Me.lmtWidth1.RefreshWindow = Me.imgMain
        Me.lmtWidth1.Size = New System.Drawing.Size(215, 20)
        Me.lmtWidth1.StopChangeEvent = True
        Me.lmtWidth1.TabIndex = 16
        Me.lmtWidth1.Text = "LimitBox1"
        Me.lmtWidth1.TextIdent = ""
        Me.lmtWidth1.TransparentBackground = True
        Me.lmtWidth1.UnitNo = -1
        Me.lmtWidth1.UppValue = 1000
        '
        'LabelEx4
        '
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx4.Location = New System.Drawing.Point(13, 55)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.RefreshWindow = Nothing
        Me.LabelEx4.Size = New System.Drawing.Size(99, 19)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 15
        Me.LabelEx4.Text = "幅範囲 :"
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx4.TextIdent = ""
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        '
        'lmtLineLength1
        '
        Me.lmtLineLength1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.lmtLineLength1.DataIdent = ""
        Me.lmtLineLength1.DataIdentLow = "minLineLength1"
        Me.lmtLineLength1.DataIdentUpp = "maxLineLength1"
        Me.lmtLineLength1.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lmtLineLength1.DecimalDigits = 0
        Me.lmtLineLength1.Location = New System.Drawing.Point(102, 29)
        Me.lmtLineLength1.LowValue = 10
        Me.lmtLineLength1.MaxValue = 1000
        Me.lmtLineLength1.MinValue = 5
        Me.lmtLineLength1.Name = "lmtLineLength1"
        Me.lmtLineLength1.RefreshWindow = Me.imgMain
        Me.lmtLineLength1.Size = New System.Drawing.Size(215, 20)
        Me.lmtLineLength1.StopChangeEvent = True
        Me.lmtLineLength1.TabIndex = 14
        Me.lmtLineLength1.Text = "LimitBox1"
        Me.lmtLineLength1.TextIdent = ""
        Me.lmtLineLength1.TransparentBackground = True
        Me.lmtLineLength1.UnitNo = -1
        Me.lmtLineLength1.UppValue = 1000
        '
        'labeLinelLength1
        '
        Me.labeLinelLength1.DataIdent = ""
        Me.labeLinelLength1.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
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
        'grpLine0Cond
        '
        Me.grpLine0Cond.Controls.Add(Me.limUnderRun0)
        Me.grpLine0Cond.Controls.Add(Me.lmtWidth0)
        Me.grpLine0Cond.Controls.Add(Me.labeWidth0)
        Me.grpLine0Cond.Controls.Add(Me.lmtLineLength0)
        Me.grpLine0Cond.Controls.Add(Me.labeLinelLength0)
        Me.grpLine0Cond.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLine0Cond.FrameWidth = 2
        Me.grpLine0Cond.Location = New System.Drawing.Point(100, 100)
        Me.grpLine0Cond.Name = "grpLine0Cond"
        Me.grpLine0Cond.Size = New System.Drawing.Size(326, 150)
        Me.grpLine0Cond.TextIdent = "Line0Cond"
        Me.grpLine0Cond.TitleColor = System.Drawing.Color.Black
        Me.grpLine0Cond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpLine0Cond.TitleText = "直線０条件"
        Me.grpLine0Cond.TransparentBackground = False
        '
        'limUnderRun0
        '
        Me.limUnderRun0.ArrayMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.limUnderRun0.DataIdent = ""
        Me.limUnderRun0.DataIdentLow = "minUnderRun0"
        Me.limUnderRun0.DataIdentUpp = "maxUnderRun0"
        Me.limUnderRun0.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.limUnderRun0.DecimalDigits = 0
        Me.limUnderRun0.Location = New System.Drawing.Point(102, 81)
        Me.limUnderRun0.LowValue = 10
        Me.limUnderRun0.MaxValue = 1000
        Me.limUnderRun0.MinValue = 0
        Me.limUnderRun0.Name = "limUnderRun0"
        Me.limUnderRun0.RefreshWindow = Me.imgMain
        Me.limUnderRun0.Size = New System.Drawing.Size(215, 20)
        Me.limUnderRun0.StopChangeEvent = True
        Me.limUnderRun0.TabIndex = 17
        Me.limUnderRun0.Text = "LimitBox1"
        Me.limUnderRun0.TextIdent = ""
        Me.limUnderRun0.TransparentBackground = True
        Me.limUnderRun0.UnitNo = -1
        Me.limUnderRun0.UppValue = 1000
        '
        'lmtWidth0
        '
        Me.lmtWidth0.ArrayMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.lmtWidth0.DataIdent = ""
        Me.lmtWidth0.DataIdentLow = "minWidth0"
        Me.lmtWidth0.DataIdentUpp = "maxWidth0"
        Me.lmtWidth0.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lmtWidth0.DecimalDigits = 0
        Me.lmtWidth0.Location = New System.Drawing.Point(102, 55)
        Me.lmtWidth0.LowValue = 10
        Me.lmtWidth0.MaxValue = 1000
        Me.lmtWidth0.MinValue = 1
        Me.lmtWidth0.Name = "lmtWidth0"
        Me.lmtWidth0.RefreshWindow = Me.imgMain
        Me.lmtWidth0.Size = New System.Drawing.Size(215, 20)
        Me.lmtWidth0.StopChangeEvent = True
        Me.lmtWidth0.TabIndex = 16
        Me.lmtWidth0.Text = "LimitBox1"
        Me.lmtWidth0.TextIdent = ""
        Me.lmtWidth0.TransparentBackground = True
        Me.lmtWidth0.UnitNo = -1
        Me.lmtWidth0.UppValue = 1000
        '
        'labeWidth0
        '
        Me.labeWidth0.DataIdent = ""
        Me.labeWidth0.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.labeWidth0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.labeWidth0.Location = New System.Drawing.Point(13, 55)
        Me.labeWidth0.Name = "labeWidth0"
        Me.labeWidth0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.labeWidth0.RefreshWindow = Nothing
        Me.labeWidth0.Size = New System.Drawing.Size(99, 19)
        Me.labeWidth0.StopChangeEvent = True
        Me.labeWidth0.TabIndex = 15
        Me.labeWidth0.Text = "幅範囲 : "
        Me.labeWidth0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.labeWidth0.TextIdent = ""
        Me.labeWidth0.TransparentBackground = True
        Me.labeWidth0.UnitNo = -1
        '
        'lmtLineLength0
        '
        Me.lmtLineLength0.ArrayMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.lmtLineLength0.DataIdent = ""
        Me.lmtLineLength0.DataIdentLow = "minLineLength0"
        Me.lmtLineLength0.DataIdentUpp = "maxLineLength0"
        Me.lmtLineLength0.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lmtLineLength0.DecimalDigits = 0
        Me.lmtLineLength0.Location = New System.Drawing.Point(102, 29)
        Me.lmtLineLength0.LowValue = 10
        Me.lmtLineLength0.MaxValue = 1000
        Me.lmtLineLength0.MinValue = 5
        Me.lmtLineLength0.Name = "lmtLineLength0"
        Me.lmtLineLength0.RefreshWindow = Me.imgMain
        Me.lmtLineLength0.Size = New System.Drawing.Size(215, 20)
        Me.lmtLineLength0.StopChangeEvent = True
        Me.lmtLineLength0.TabIndex = 14
        Me.lmtLineLength0.Text = "LimitBox1"
        Me.lmtLineLength0.TextIdent = ""
        Me.lmtLineLength0.TransparentBackground = True
        Me.lmtLineLength0.UnitNo = -1
        Me.lmtLineLength0.UppValue = 1000
        '
        'labeLinelLength0
        '
        Me.labeLinelLength0.DataIdent = ""
        Me.labeLinelLength0.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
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
        'numJudgeSubline
        '
        Me.numJudgeSubline.AdjustMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.numJudgeSubline.DataIdent = "judgeSubline"
        Me.numJudgeSubline.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.numJudgeSubline.DecimalDigits = 0
        Me.numJudgeSubline.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numJudgeSubline.Interval = 100
        Me.numJudgeSubline.Location = New System.Drawing.Point(205, 315)
        Me.numJudgeSubline.MaxValue = 4
        Me.numJudgeSubline.MinValue = 2
        Me.numJudgeSubline.Name = "numJudgeSubline"
        Me.numJudgeSubline.PushChange = 1
        Me.numJudgeSubline.PushMargin = 500
        Me.numJudgeSubline.RefreshWindow = Me.imgMain
        Me.numJudgeSubline.Size = New System.Drawing.Size(132, 25)
        Me.numJudgeSubline.StopChangeEvent = True
        Me.numJudgeSubline.TabIndex = 12
        Me.numJudgeSubline.Text = "ValueSetControl3"
        Me.numJudgeSubline.TextIdent = ""
        Me.numJudgeSubline.TransparentBackground = True
        Me.numJudgeSubline.UnitNo = -1
        Me.numJudgeSubline.Value = 4
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.RadioButtonEx1)
        Me.GroupPanel1.Controls.Add(Me.RadioButtonEx2)
        Me.GroupPanel1.Controls.Add(Me.RadioButtonEx3)
        Me.GroupPanel1.Controls.Add(Me.ValueSetControl1)
        Me.GroupPanel1.Controls.Add(Me.ValueSetControl2)
        Me.GroupPanel1.Controls.Add(Me.ValueSetControl3)
        Me.GroupPanel1.Controls.Add(Me.CheckBoxEx1)
        Me.GroupPanel1.Controls.Add(Me.LabelEx1)
        Me.GroupPanel1.Controls.Add(Me.LabelEx5)
        Me.GroupPanel1.Controls.Add(Me.LabelEx6)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(673, 543)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(326, 229)
        Me.GroupPanel1.TextIdent = "CornerMargeSetting"
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel1.TitleText = "交点統合"
        Me.GroupPanel1.TransparentBackground = False
        '
        'RadioButtonEx1
        '
        Me.RadioButtonEx1.DataIdent = "margeRemainState"
        Me.RadioButtonEx1.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.RadioButtonEx1.Location = New System.Drawing.Point(47, 189)
        Me.RadioButtonEx1.Name = "RadioButtonEx1"
        Me.RadioButtonEx1.RefreshWindow = Me.imgMain
        Me.RadioButtonEx1.Size = New System.Drawing.Size(191, 21)
        Me.RadioButtonEx1.TabIndex = 25
        Me.RadioButtonEx1.TabStop = False
        Me.RadioButtonEx1.Text = "コーナー角度優先"
        Me.RadioButtonEx1.TextIdent = "MargeRemainAngle"
        Me.RadioButtonEx1.TransparentBackground = True
        Me.RadioButtonEx1.UnitNo = -1
        Me.RadioButtonEx1.Value = 2
        '
        'RadioButtonEx2
        '
        Me.RadioButtonEx2.Checked = True
        Me.RadioButtonEx2.DataIdent = "margeRemainState"
        Me.RadioButtonEx2.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.RadioButtonEx2.Location = New System.Drawing.Point(47, 135)
        Me.RadioButtonEx2.Name = "RadioButtonEx2"
        Me.RadioButtonEx2.RefreshWindow = Me.imgMain
        Me.RadioButtonEx2.Size = New System.Drawing.Size(191, 21)
        Me.RadioButtonEx2.TabIndex = 24
        Me.RadioButtonEx2.Text = "直線長さ優先"
        Me.RadioButtonEx2.TextIdent = ""
        Me.RadioButtonEx2.TransparentBackground = True
        Me.RadioButtonEx2.UnitNo = -1
        Me.RadioButtonEx2.Value = 0
        '
        'RadioButtonEx3
        '
        Me.RadioButtonEx3.DataIdent = "margeRemainState"
        Me.RadioButtonEx3.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.RadioButtonEx3.Location = New System.Drawing.Point(47, 162)
        Me.RadioButtonEx3.Name = "RadioButtonEx3"
        Me.RadioButtonEx3.RefreshWindow = Me.imgMain
        Me.RadioButtonEx3.Size = New System.Drawing.Size(191, 21)
        Me.RadioButtonEx3.TabIndex = 23
        Me.RadioButtonEx3.TabStop = False
        Me.RadioButtonEx3.Text = "交点からの距離優先"
        Me.RadioButtonEx3.TextIdent = "MargeRemainOverRun"
        Me.RadioButtonEx3.TransparentBackground = True
        Me.RadioButtonEx3.UnitNo = -1
        Me.RadioButtonEx3.Value = 1
        '
        'ValueSetControl1
        '
        Me.ValueSetControl1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.ValueSetControl1.DataIdent = "margeAngle"
        Me.ValueSetControl1.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.ValueSetControl1.DecimalDigits = 4
        Me.ValueSetControl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ValueSetControl1.Interval = 100
        Me.ValueSetControl1.Location = New System.Drawing.Point(184, 97)
        Me.ValueSetControl1.MaxValue = 20
        Me.ValueSetControl1.MinValue = 0
        Me.ValueSetControl1.Name = "ValueSetControl1"
        Me.ValueSetControl1.PushChange = 1
        Me.ValueSetControl1.PushMargin = 500
        Me.ValueSetControl1.RefreshWindow = Me.imgMain
        Me.ValueSetControl1.Size = New System.Drawing.Size(133, 25)
        Me.ValueSetControl1.StopChangeEvent = True
        Me.ValueSetControl1.TabIndex = 21
        Me.ValueSetControl1.Text = "ValueSetControl3"
        Me.ValueSetControl1.TextIdent = ""
        Me.ValueSetControl1.TransparentBackground = True
        Me.ValueSetControl1.UnitNo = -1
        Me.ValueSetControl1.Value = 5
        '
        'ValueSetControl2
        '
        Me.ValueSetControl2.AdjustMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.ValueSetControl2.DataIdent = "margeDirection"
        Me.ValueSetControl2.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.ValueSetControl2.DecimalDigits = 4
        Me.ValueSetControl2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ValueSetControl2.Interval = 100
        Me.ValueSetControl2.Location = New System.Drawing.Point(184, 72)
        Me.ValueSetControl2.MaxValue = 20
        Me.ValueSetControl2.MinValue = 0
        Me.ValueSetControl2.Name = "ValueSetControl2"
        Me.ValueSetControl2.PushChange = 1
        Me.ValueSetControl2.PushMargin = 500
        Me.ValueSetControl2.RefreshWindow = Me.imgMain
        Me.ValueSetControl2.Size = New System.Drawing.Size(133, 25)
        Me.ValueSetControl2.StopChangeEvent = True
        Me.ValueSetControl2.TabIndex = 20
        Me.ValueSetControl2.Text = "ValueSetControl3"
        Me.ValueSetControl2.TextIdent = ""
        Me.ValueSetControl2.TransparentBackground = True
        Me.ValueSetControl2.UnitNo = -1
        Me.ValueSetControl2.Value = 5
        '
        'ValueSetControl3
        '
        Me.ValueSetControl3.AdjustMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.ValueSetControl3.DataIdent = "margeLength"
        Me.ValueSetControl3.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.ValueSetControl3.DecimalDigits = 4
        Me.ValueSetControl3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ValueSetControl3.Interval = 100
        Me.ValueSetControl3.Location = New System.Drawing.Point(184, 47)
        Me.ValueSetControl3.MaxValue = 1000
        Me.ValueSetControl3.MinValue = 0
        Me.ValueSetControl3.Name = "ValueSetControl3"
        Me.ValueSetControl3.PushChange = 1
        Me.ValueSetControl3.PushMargin = 500
        Me.ValueSetControl3.RefreshWindow = Me.imgMain
        Me.ValueSetControl3.Size = New System.Drawing.Size(133, 25)
        Me.ValueSetControl3.StopChangeEvent = True
        Me.ValueSetControl3.TabIndex = 19
        Me.ValueSetControl3.Text = "ValueSetControl3"
        Me.ValueSetControl3.TextIdent = ""
        Me.ValueSetControl3.TransparentBackground = True
        Me.ValueSetControl3.UnitNo = -1
        Me.ValueSetControl3.Value = 5
        '
        'CheckBoxEx1
        '
        Me.CheckBoxEx1.Checked = True
        Me.CheckBoxEx1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxEx1.DataIdent = "cornerMargeFlag"
        Me.CheckBoxEx1.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.CheckBoxEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.CheckBoxEx1.Location = New System.Drawing.Point(13, 29)
        Me.CheckBoxEx1.Name = "CheckBoxEx1"
        Me.CheckBoxEx1.RefreshWindow = Nothing
        Me.CheckBoxEx1.Size = New System.Drawing.Size(179, 21)
        Me.CheckBoxEx1.TabIndex = 16
        Me.CheckBoxEx1.Text = "交点統合"
        Me.CheckBoxEx1.TextIdent = "CornerMarge"
        Me.CheckBoxEx1.UnitNo = -1
        Me.CheckBoxEx1.ValueOff = 0
        Me.CheckBoxEx1.ValueOn = 1
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx1.Location = New System.Drawing.Point(23, 103)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(155, 19)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 15
        Me.LabelEx1.Text = "統合コーナー角度範囲 : "
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = "CornerMargeAngle:"
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'LabelEx5
        '
        Me.LabelEx5.DataIdent = ""
        Me.LabelEx5.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.LabelEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx5.Location = New System.Drawing.Point(23, 78)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx5.RefreshWindow = Nothing
        Me.LabelEx5.Size = New System.Drawing.Size(155, 19)
        Me.LabelEx5.StopChangeEvent = True
        Me.LabelEx5.TabIndex = 14
        Me.LabelEx5.Text = "統合直線角度範囲 : "
        Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx5.TextIdent = "CornerMargeDirection:"
        Me.LabelEx5.TransparentBackground = True
        Me.LabelEx5.UnitNo = -1
        '
        'LabelEx6
        '
        Me.LabelEx6.DataIdent = ""
        Me.LabelEx6.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.LabelEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx6.Location = New System.Drawing.Point(23, 53)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx6.RefreshWindow = Nothing
        Me.LabelEx6.Size = New System.Drawing.Size(155, 19)
        Me.LabelEx6.StopChangeEvent = True
        Me.LabelEx6.TabIndex = 13
        Me.LabelEx6.Text = "統合距離 : "
        Me.LabelEx6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx6.TextIdent = "CornerMargeLength:"
        Me.LabelEx6.TransparentBackground = True
        Me.LabelEx6.UnitNo = -1
        '
        'grpCrossPointCond
        '
        Me.grpCrossPointCond.Controls.Add(Me.numCornerAngle)
        Me.grpCrossPointCond.Controls.Add(Me.valCornerAngleRange)
        Me.grpCrossPointCond.Controls.Add(Me.LabelEx10)
        Me.grpCrossPointCond.Controls.Add(Me.lblCornerAngle)
        Me.grpCrossPointCond.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCrossPointCond.FrameWidth = 2
        Me.grpCrossPointCond.Location = New System.Drawing.Point(341, 542)
        Me.grpCrossPointCond.Name = "grpCrossPointCond"
        Me.grpCrossPointCond.Size = New System.Drawing.Size(326, 73)
        Me.grpCrossPointCond.TextIdent = "CornerCond"
        Me.grpCrossPointCond.TitleColor = System.Drawing.Color.Black
        Me.grpCrossPointCond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCrossPointCond.TitleText = "交点条件"
        Me.grpCrossPointCond.TransparentBackground = False
        '
        'numCornerAngle
        '
        Me.numCornerAngle.DataIdent = "cornerAngle"
        Me.numCornerAngle.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.numCornerAngle.DecimalDigits = 0
        Me.numCornerAngle.Location = New System.Drawing.Point(102, 30)
        Me.numCornerAngle.MaxValue = 359
        Me.numCornerAngle.Measurement = 90
        Me.numCornerAngle.MinValue = 0
        Me.numCornerAngle.Name = "numCornerAngle"
        Me.numCornerAngle.RefreshWindow = Me.imgMain
        Me.numCornerAngle.Size = New System.Drawing.Size(76, 20)
        Me.numCornerAngle.StopChangeEvent = True
        Me.numCornerAngle.TabIndex = 13
        Me.numCornerAngle.TextIdent = ""
        Me.numCornerAngle.TransparentBackground = True
        Me.numCornerAngle.UnitNo = -1
        Me.numCornerAngle.Value = 90
        '
        'valCornerAngleRange
        '
        Me.valCornerAngleRange.AdjustMode = FZ_CustomControl.ARRAYSTYLE.MAXMIN_TYPE
        Me.valCornerAngleRange.DataIdent = "cornerAngleRange"
        Me.valCornerAngleRange.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.valCornerAngleRange.DecimalDigits = 0
        Me.valCornerAngleRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCornerAngleRange.Interval = 100
        Me.valCornerAngleRange.Location = New System.Drawing.Point(213, 30)
        Me.valCornerAngleRange.MaxValue = 180
        Me.valCornerAngleRange.MinValue = 0
        Me.valCornerAngleRange.Name = "valCornerAngleRange"
        Me.valCornerAngleRange.PushChange = 1
        Me.valCornerAngleRange.PushMargin = 500
        Me.valCornerAngleRange.RefreshWindow = Me.imgMain
        Me.valCornerAngleRange.Size = New System.Drawing.Size(104, 25)
        Me.valCornerAngleRange.StopChangeEvent = True
        Me.valCornerAngleRange.TabIndex = 11
        Me.valCornerAngleRange.Text = "ValueSetControl3"
        Me.valCornerAngleRange.TextIdent = ""
        Me.valCornerAngleRange.TransparentBackground = True
        Me.valCornerAngleRange.UnitNo = -1
        Me.valCornerAngleRange.Value = 5
        '
        'LabelEx10
        '
        Me.LabelEx10.DataIdent = ""
        Me.LabelEx10.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.LabelEx10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx10.Location = New System.Drawing.Point(184, 36)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx10.RefreshWindow = Nothing
        Me.LabelEx10.Size = New System.Drawing.Size(30, 20)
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
        Me.lblCornerAngle.DataType = FZ_CustomControl.DATATYPE.NONE_TYPE
        Me.lblCornerAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCornerAngle.Location = New System.Drawing.Point(13, 31)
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
        Me.tabRegionSetting.ResumeLayout(False)
        Me.grpEdgeExist.ResumeLayout(False)
        Me.tabEdgeSetting.ResumeLayout(False)
        Me.grpOutPutValue.ResumeLayout(False)
        Me.grpRefUnit.ResumeLayout(False)
        Me.grpRefType.ResumeLayout(False)
        Me.grpStandard.ResumeLayout(False)
        Me.tabLineSetting.ResumeLayout(False)
        Me.GrpLineExtractCond.ResumeLayout(False)
        Me.tabCornerSetting.ResumeLayout(False)
        Me.grpCrossColor.ResumeLayout(False)
        Me.grpFindCond.ResumeLayout(False)
        Me.grpLineCond0.ResumeLayout(False)
        Me.grpLineCond1.ResumeLayout(False)
        Me.tabMeasureParam.ResumeLayout(False)
        Me.grpJudgeCondition.ResumeLayout(False)
        Me.grpSortCond.ResumeLayout(False)
        Me.tabOutputParam.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.grpLine1Cond.ResumeLayout(False)
        Me.grpLine0Cond.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.grpCrossPointCond.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
