Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabMenu1 = New System.Windows.Forms.TabPage()
        Me.btnEdge = New FZ_CustomControl.ImageButton()
        Me.btnModelDisp = New FZ_CustomControl.ImageButton()
        Me.grpModelRegist = New FZ_CustomControl.GroupPanel()
        Me.grpMeassure = New FZ_CustomControl.GroupPanel()
        Me.chkSizechange = New FZ_CustomControl.CheckBoxEx()
        Me.chkWhiteBlackRev = New FZ_CustomControl.CheckBoxEx()
        Me.chkRotation = New FZ_CustomControl.CheckBoxEx()
        Me.btnSizeChange = New FZ_CustomControl.ImageButton()
        Me.limTurnAlngle = New FZ_CustomControl.LimitBox()
        Me.lblTurnAngle = New FZ_CustomControl.LabelEx()
        Me.valRotdeg = New FZ_CustomControl.ValueSetControl()
        Me.lblChopAngle = New FZ_CustomControl.LabelEx()
        Me.btnEdit = New FZ_CustomControl.ImageButton()
        Me.btnMask = New FZ_CustomControl.ImageButton()
        Me.grpSizeChange = New FZ_CustomControl.GroupPanel()
        Me.valChop = New FZ_CustomControl.ValueSetControl()
        Me.cmbUmu = New FZ_CustomControl.ComboBoxEx()
        Me.limWidth = New FZ_CustomControl.LimitBox()
        Me.BtnReturn = New FZ_CustomControl.ImageButton()
        Me.lblChop = New FZ_CustomControl.LabelEx()
        Me.lblWidth = New FZ_CustomControl.LabelEx()
        Me.lblOnOff = New FZ_CustomControl.LabelEx()
        Me.figsetSetting = New FZ_CustomControl.FigureSetControl()
        Me.btnHelp = New FZ_CustomControl.ImageButton()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.imgMain = New FZ_CustomControl.SetupImageWindow()
        Me.zoomMain = New FZ_CustomControl.ZoomBrowser()
        Me.grpEdge = New FZ_CustomControl.GroupPanel()
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel()
        Me.sldEdgeLevel = New FZ_CustomControl.SliderSet()
        Me.cmbMaskSize = New FZ_CustomControl.ComboBoxEx()
        Me.LabelEx3 = New FZ_CustomControl.LabelEx()
        Me.LabelEx2 = New FZ_CustomControl.LabelEx()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnDetMaskMOdelDisp = New FZ_CustomControl.ImageButton()
        Me.grpDeMask = New FZ_CustomControl.GroupPanel()
        Me.btnSmallEdit = New FZ_CustomControl.ImageButton()
        Me.btnSmallMask = New FZ_CustomControl.ImageButton()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.tabMenu4 = New System.Windows.Forms.TabPage()
        Me.grpDetUnit = New FZ_CustomControl.GroupPanel()
        Me.ucbDetUnit = New FZ_CustomControl.UnitComboBox()
        Me.grpDetType = New FZ_CustomControl.GroupPanel()
        Me.rdoDetUnitType = New FZ_CustomControl.RadioButtonEx()
        Me.rdoDetDirectType = New FZ_CustomControl.RadioButtonEx()
        Me.grpPos = New FZ_CustomControl.GroupPanel()
        Me.LabelEx6 = New FZ_CustomControl.LabelEx()
        Me.stdsetSearchPos = New FZ_CustomControl.StandardSet()
        Me.tabMenu5 = New System.Windows.Forms.TabPage()
        Me.grpOutPutValue = New FZ_CustomControl.GroupPanel()
        Me.chkOutPutCoordinate = New FZ_CustomControl.CheckBoxEx()
        Me.lblOutPutValueTH = New FZ_CustomControl.LabelEx()
        Me.lblOutPutValueY = New FZ_CustomControl.LabelEx()
        Me.lblOutPutValueX = New FZ_CustomControl.LabelEx()
        Me.lblTH = New FZ_CustomControl.LabelEx()
        Me.lblY = New FZ_CustomControl.LabelEx()
        Me.lblX = New FZ_CustomControl.LabelEx()
        Me.chkRefDataSetting = New FZ_CustomControl.CheckBoxEx()
        Me.grpRefUnit = New FZ_CustomControl.GroupPanel()
        Me.ucbRefUnit = New FZ_CustomControl.UnitComboBox()
        Me.grpRefType = New FZ_CustomControl.GroupPanel()
        Me.rdoRefUnitType = New FZ_CustomControl.RadioButtonEx()
        Me.rdoRefDirectType = New FZ_CustomControl.RadioButtonEx()
        Me.btnMeasureRef = New FZ_CustomControl.ImageButton()
        Me.grpRefPos = New FZ_CustomControl.GroupPanel()
        Me.vscAngle = New FZ_CustomControl.ValueSetControl()
        Me.lblAngle = New FZ_CustomControl.LabelEx()
        Me.lblPosition = New FZ_CustomControl.LabelEx()
        Me.stdsetRefPos = New FZ_CustomControl.StandardSet()
        Me.tabMenu6 = New System.Windows.Forms.TabPage()
        Me.btnMeassure = New FZ_CustomControl.ImageButton()
        Me.lblMeassurement = New FZ_CustomControl.LabelEx()
        Me.GroupPanel2 = New FZ_CustomControl.GroupPanel()
        Me.numReduction = New FZ_CustomControl.NumericBox()
        Me.lblReduction = New FZ_CustomControl.LabelEx()
        Me.numSearchSkipping = New FZ_CustomControl.NumericBox()
        Me.numModelSkipping = New FZ_CustomControl.NumericBox()
        Me.numCandidateLevel = New FZ_CustomControl.NumericBox()
        Me.LabelEx5 = New FZ_CustomControl.LabelEx()
        Me.LabelEx4 = New FZ_CustomControl.LabelEx()
        Me.LabelEx1 = New FZ_CustomControl.LabelEx()
        Me.grpJudgeCondition = New FZ_CustomControl.GroupPanel()
        Me.limSerchX = New FZ_CustomControl.LimitBox()
        Me.limAngle = New FZ_CustomControl.LimitBox()
        Me.lblMeassureAngle = New FZ_CustomControl.LabelEx()
        Me.lblMessureAngleTitle = New FZ_CustomControl.LabelEx()
        Me.limCorr = New FZ_CustomControl.LimitBox()
        Me.lblMeasCorr = New FZ_CustomControl.LabelEx()
        Me.lblMeasSearchY = New FZ_CustomControl.LabelEx()
        Me.lblCorr = New FZ_CustomControl.LabelEx()
        Me.lblMeasSearchX = New FZ_CustomControl.LabelEx()
        Me.limSerchY = New FZ_CustomControl.LimitBox()
        Me.lblSerchY = New FZ_CustomControl.LabelEx()
        Me.lblSerchX = New FZ_CustomControl.LabelEx()
        Me.tabMenu7 = New System.Windows.Forms.TabPage()
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel()
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx()
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx()
        Me.coorsetpos = New FZ_CustomControl.CoordinateSetControl()
        Me.tcNormal.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpModelRegist.SuspendLayout()
        Me.grpMeassure.SuspendLayout()
        Me.grpSizeChange.SuspendLayout()
        Me.grpEdge.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.grpDeMask.SuspendLayout()
        Me.tabMenu4.SuspendLayout()
        Me.grpDetUnit.SuspendLayout()
        Me.grpDetType.SuspendLayout()
        Me.grpPos.SuspendLayout()
        Me.tabMenu5.SuspendLayout()
        Me.grpOutPutValue.SuspendLayout()
        Me.grpRefUnit.SuspendLayout()
        Me.grpRefType.SuspendLayout()
        Me.grpRefPos.SuspendLayout()
        Me.tabMenu6.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.grpJudgeCondition.SuspendLayout()
        Me.tabMenu7.SuspendLayout()
        Me.grpTotalJudge.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 120
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenu1)
        Me.tcNormal.Controls.Add(Me.TabPage2)
        Me.tcNormal.Controls.Add(Me.TabPage1)
        Me.tcNormal.Controls.Add(Me.tabMenu4)
        Me.tcNormal.Controls.Add(Me.tabMenu5)
        Me.tcNormal.Controls.Add(Me.tabMenu6)
        Me.tcNormal.Controls.Add(Me.tabMenu7)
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
        Me.tabMenu1.Controls.Add(Me.btnModelDisp)
        Me.tabMenu1.Controls.Add(Me.grpModelRegist)
        Me.tabMenu1.Controls.Add(Me.btnHelp)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Controls.Add(Me.imgMain)
        Me.tabMenu1.Controls.Add(Me.zoomMain)
        Me.tabMenu1.Controls.Add(Me.grpEdge)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.Text = "モデル登録"
        '
        'btnEdge
        '
        Me.btnEdge.BorderColor = System.Drawing.Color.Empty
        Me.btnEdge.ButtonStyle = FZ_CustomControl.ButtonStyle.Califia
        Me.btnEdge.DataIdent = ""
        Me.btnEdge.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnEdge.DropDownMenu = Nothing
        Me.btnEdge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnEdge.Icon = Nothing
        Me.btnEdge.IconDisabled = Nothing
        Me.btnEdge.ImageDisabled = Nothing
        Me.btnEdge.ImageEnabledOFF = Nothing
        Me.btnEdge.ImageEnabledON = Nothing
        Me.btnEdge.Location = New System.Drawing.Point(2, 616)
        Me.btnEdge.Name = "btnEdge"
        Me.btnEdge.RefreshWindow = Nothing
        Me.btnEdge.Size = New System.Drawing.Size(120, 40)
        Me.btnEdge.StopChangeEvent = True
        Me.btnEdge.TabIndex = 5
        Me.btnEdge.Text = "エッジ抽出"
        Me.btnEdge.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEdge.TextIdent = ""
        Me.btnEdge.TransparentBackground = True
        Me.btnEdge.UnitNo = -1
        '
        'btnModelDisp
        '
        Me.btnModelDisp.BorderColor = System.Drawing.Color.Empty
        Me.btnModelDisp.ButtonStyle = FZ_CustomControl.ButtonStyle.Califia
        Me.btnModelDisp.DataIdent = ""
        Me.btnModelDisp.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnModelDisp.DropDownMenu = Nothing
        Me.btnModelDisp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnModelDisp.Icon = Nothing
        Me.btnModelDisp.IconDisabled = Nothing
        Me.btnModelDisp.ImageDisabled = Nothing
        Me.btnModelDisp.ImageEnabledOFF = Nothing
        Me.btnModelDisp.ImageEnabledON = Nothing
        Me.btnModelDisp.Location = New System.Drawing.Point(213, 616)
        Me.btnModelDisp.Name = "btnModelDisp"
        Me.btnModelDisp.RefreshWindow = Nothing
        Me.btnModelDisp.Size = New System.Drawing.Size(120, 40)
        Me.btnModelDisp.StopChangeEvent = True
        Me.btnModelDisp.TabIndex = 6
        Me.btnModelDisp.Text = "モデル表示"
        Me.btnModelDisp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModelDisp.TextIdent = ""
        Me.btnModelDisp.TransparentBackground = True
        Me.btnModelDisp.UnitNo = -1
        '
        'grpModelRegist
        '
        Me.grpModelRegist.Controls.Add(Me.grpMeassure)
        Me.grpModelRegist.Controls.Add(Me.btnEdit)
        Me.grpModelRegist.Controls.Add(Me.btnMask)
        Me.grpModelRegist.Controls.Add(Me.grpSizeChange)
        Me.grpModelRegist.Controls.Add(Me.figsetSetting)
        Me.grpModelRegist.FrameColor = System.Drawing.SystemColors.Control
        Me.grpModelRegist.FrameWidth = 0
        Me.grpModelRegist.Location = New System.Drawing.Point(0, 0)
        Me.grpModelRegist.Name = "grpModelRegist"
        Me.grpModelRegist.Size = New System.Drawing.Size(352, 615)
        Me.grpModelRegist.TextIdent = ""
        Me.grpModelRegist.TitleColor = System.Drawing.Color.Black
        Me.grpModelRegist.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 1.0!, System.Drawing.FontStyle.Regular)
        Me.grpModelRegist.TitleText = ""
        Me.grpModelRegist.TransparentBackground = True
        '
        'grpMeassure
        '
        Me.grpMeassure.Controls.Add(Me.chkSizechange)
        Me.grpMeassure.Controls.Add(Me.chkWhiteBlackRev)
        Me.grpMeassure.Controls.Add(Me.chkRotation)
        Me.grpMeassure.Controls.Add(Me.btnSizeChange)
        Me.grpMeassure.Controls.Add(Me.limTurnAlngle)
        Me.grpMeassure.Controls.Add(Me.lblTurnAngle)
        Me.grpMeassure.Controls.Add(Me.valRotdeg)
        Me.grpMeassure.Controls.Add(Me.lblChopAngle)
        Me.grpMeassure.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeassure.FrameWidth = 2
        Me.grpMeassure.Location = New System.Drawing.Point(13, 5)
        Me.grpMeassure.Name = "grpMeassure"
        Me.grpMeassure.Size = New System.Drawing.Size(320, 180)
        Me.grpMeassure.TextIdent = ""
        Me.grpMeassure.TitleColor = System.Drawing.Color.Black
        Me.grpMeassure.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpMeassure.TitleText = "モデルパラメータ"
        Me.grpMeassure.TransparentBackground = True
        '
        'chkSizechange
        '
        Me.chkSizechange.DataIdent = ""
        Me.chkSizechange.DataType = FZ_CustomControl.DATATYPE.None
        Me.chkSizechange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkSizechange.Location = New System.Drawing.Point(9, 126)
        Me.chkSizechange.Name = "chkSizechange"
        Me.chkSizechange.RefreshWindow = Nothing
        Me.chkSizechange.Size = New System.Drawing.Size(134, 22)
        Me.chkSizechange.TabIndex = 6
        Me.chkSizechange.Text = "大きさ変動する "
        Me.chkSizechange.TextIdent = ""
        Me.chkSizechange.UnitNo = -1
        Me.chkSizechange.ValueOff = 0
        Me.chkSizechange.ValueOn = 1
        '
        'chkWhiteBlackRev
        '
        Me.chkWhiteBlackRev.DataIdent = "reverse"
        Me.chkWhiteBlackRev.DataType = FZ_CustomControl.DATATYPE.Int
        Me.chkWhiteBlackRev.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkWhiteBlackRev.Location = New System.Drawing.Point(9, 102)
        Me.chkWhiteBlackRev.Name = "chkWhiteBlackRev"
        Me.chkWhiteBlackRev.RefreshWindow = Nothing
        Me.chkWhiteBlackRev.Size = New System.Drawing.Size(112, 22)
        Me.chkWhiteBlackRev.TabIndex = 5
        Me.chkWhiteBlackRev.Text = "白黒反転する "
        Me.chkWhiteBlackRev.TextIdent = ""
        Me.chkWhiteBlackRev.UnitNo = -1
        Me.chkWhiteBlackRev.ValueOff = 0
        Me.chkWhiteBlackRev.ValueOn = 1
        '
        'chkRotation
        '
        Me.chkRotation.DataIdent = "rotation"
        Me.chkRotation.DataType = FZ_CustomControl.DATATYPE.Int
        Me.chkRotation.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkRotation.Location = New System.Drawing.Point(9, 23)
        Me.chkRotation.Name = "chkRotation"
        Me.chkRotation.RefreshWindow = Nothing
        Me.chkRotation.Size = New System.Drawing.Size(106, 22)
        Me.chkRotation.TabIndex = 0
        Me.chkRotation.Text = "回転あり"
        Me.chkRotation.TextIdent = ""
        Me.chkRotation.UnitNo = -1
        Me.chkRotation.ValueOff = 0
        Me.chkRotation.ValueOn = 1
        '
        'btnSizeChange
        '
        Me.btnSizeChange.BorderColor = System.Drawing.Color.Empty
        Me.btnSizeChange.ButtonStyle = FZ_CustomControl.ButtonStyle.Califia
        Me.btnSizeChange.DataIdent = ""
        Me.btnSizeChange.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnSizeChange.DropDownMenu = Nothing
        Me.btnSizeChange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnSizeChange.Icon = Nothing
        Me.btnSizeChange.IconDisabled = Nothing
        Me.btnSizeChange.ImageDisabled = Nothing
        Me.btnSizeChange.ImageEnabledOFF = Nothing
        Me.btnSizeChange.ImageEnabledON = Nothing
        Me.btnSizeChange.Location = New System.Drawing.Point(202, 138)
        Me.btnSizeChange.Name = "btnSizeChange"
        Me.btnSizeChange.RefreshWindow = Nothing
        Me.btnSizeChange.Size = New System.Drawing.Size(107, 28)
        Me.btnSizeChange.StopChangeEvent = True
        Me.btnSizeChange.TabIndex = 7
        Me.btnSizeChange.Text = "詳細設定"
        Me.btnSizeChange.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSizeChange.TextIdent = ""
        Me.btnSizeChange.TransparentBackground = False
        Me.btnSizeChange.UnitNo = -1
        '
        'limTurnAlngle
        '
        Me.limTurnAlngle.ArrayMode = FZ_CustomControl.ARRAYSTYLE.TBArray
        Me.limTurnAlngle.BackColor = System.Drawing.SystemColors.Window
        Me.limTurnAlngle.DataIdent = ""
        Me.limTurnAlngle.DataIdentLow = "startAngle"
        Me.limTurnAlngle.DataIdentUpp = "endAngle"
        Me.limTurnAlngle.DataType = FZ_CustomControl.DATATYPE.Int
        Me.limTurnAlngle.DecimalDigits = 0
        Me.limTurnAlngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limTurnAlngle.Location = New System.Drawing.Point(117, 49)
        Me.limTurnAlngle.LowValue = -180.0R
        Me.limTurnAlngle.MaxValue = 180.0R
        Me.limTurnAlngle.MinValue = -180.0R
        Me.limTurnAlngle.Name = "limTurnAlngle"
        Me.limTurnAlngle.RefreshWindow = Nothing
        Me.limTurnAlngle.Size = New System.Drawing.Size(190, 20)
        Me.limTurnAlngle.StopChangeEvent = True
        Me.limTurnAlngle.TabIndex = 2
        Me.limTurnAlngle.Text = "LimitBox1"
        Me.limTurnAlngle.TextIdent = ""
        Me.limTurnAlngle.TransparentBackground = True
        Me.limTurnAlngle.UnitNo = -1
        Me.limTurnAlngle.UppValue = 180.0R
        '
        'lblTurnAngle
        '
        Me.lblTurnAngle.DataIdent = ""
        Me.lblTurnAngle.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblTurnAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTurnAngle.Location = New System.Drawing.Point(9, 52)
        Me.lblTurnAngle.Name = "lblTurnAngle"
        Me.lblTurnAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTurnAngle.RefreshWindow = Nothing
        Me.lblTurnAngle.Size = New System.Drawing.Size(106, 16)
        Me.lblTurnAngle.StopChangeEvent = True
        Me.lblTurnAngle.TabIndex = 1
        Me.lblTurnAngle.Text = "回転範囲 : "
        Me.lblTurnAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTurnAngle.TextIdent = ""
        Me.lblTurnAngle.TransparentBackground = True
        Me.lblTurnAngle.UnitNo = -1
        '
        'valRotdeg
        '
        Me.valRotdeg.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TBArray
        Me.valRotdeg.DataIdent = "rotdeg"
        Me.valRotdeg.DataType = FZ_CustomControl.DATATYPE.Int
        Me.valRotdeg.DecimalDigits = 0
        Me.valRotdeg.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valRotdeg.Interval = 100
        Me.valRotdeg.Location = New System.Drawing.Point(185, 75)
        Me.valRotdeg.MaxValue = 30.0R
        Me.valRotdeg.MinValue = 1.0R
        Me.valRotdeg.Name = "valRotdeg"
        Me.valRotdeg.PushChange = 1.0R
        Me.valRotdeg.PushMargin = 500
        Me.valRotdeg.RefreshWindow = Nothing
        Me.valRotdeg.Size = New System.Drawing.Size(122, 25)
        Me.valRotdeg.StopChangeEvent = True
        Me.valRotdeg.TabIndex = 4
        Me.valRotdeg.Text = "ValueSetControl1"
        Me.valRotdeg.TextIdent = ""
        Me.valRotdeg.TransparentBackground = True
        Me.valRotdeg.UnitNo = -1
        Me.valRotdeg.Value = 1.0R
        '
        'lblChopAngle
        '
        Me.lblChopAngle.DataIdent = ""
        Me.lblChopAngle.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblChopAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblChopAngle.Location = New System.Drawing.Point(9, 80)
        Me.lblChopAngle.Name = "lblChopAngle"
        Me.lblChopAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblChopAngle.RefreshWindow = Nothing
        Me.lblChopAngle.Size = New System.Drawing.Size(170, 16)
        Me.lblChopAngle.StopChangeEvent = True
        Me.lblChopAngle.TabIndex = 3
        Me.lblChopAngle.Text = "刻み角度 : "
        Me.lblChopAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblChopAngle.TextIdent = ""
        Me.lblChopAngle.TransparentBackground = True
        Me.lblChopAngle.UnitNo = -1
        '
        'btnEdit
        '
        Me.btnEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.Califia
        Me.btnEdit.DataIdent = ""
        Me.btnEdit.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnEdit.DropDownMenu = Nothing
        Me.btnEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnEdit.Icon = Nothing
        Me.btnEdit.IconDisabled = Nothing
        Me.btnEdit.ImageDisabled = Nothing
        Me.btnEdit.ImageEnabledOFF = Nothing
        Me.btnEdit.ImageEnabledON = Nothing
        Me.btnEdit.Location = New System.Drawing.Point(228, 194)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.RefreshWindow = Nothing
        Me.btnEdit.Size = New System.Drawing.Size(105, 40)
        Me.btnEdit.StopChangeEvent = True
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.Text = "モデル登録"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEdit.TextIdent = ""
        Me.btnEdit.TransparentBackground = True
        Me.btnEdit.UnitNo = -1
        '
        'btnMask
        '
        Me.btnMask.BorderColor = System.Drawing.Color.Empty
        Me.btnMask.ButtonStyle = FZ_CustomControl.ButtonStyle.Califia
        Me.btnMask.DataIdent = ""
        Me.btnMask.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnMask.DropDownMenu = Nothing
        Me.btnMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnMask.Icon = Nothing
        Me.btnMask.IconDisabled = Nothing
        Me.btnMask.ImageDisabled = Nothing
        Me.btnMask.ImageEnabledOFF = Nothing
        Me.btnMask.ImageEnabledON = Nothing
        Me.btnMask.Location = New System.Drawing.Point(228, 239)
        Me.btnMask.Name = "btnMask"
        Me.btnMask.RefreshWindow = Nothing
        Me.btnMask.Size = New System.Drawing.Size(105, 40)
        Me.btnMask.StopChangeEvent = True
        Me.btnMask.TabIndex = 2
        Me.btnMask.Text = "マスク登録"
        Me.btnMask.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMask.TextIdent = ""
        Me.btnMask.TransparentBackground = True
        Me.btnMask.UnitNo = -1
        '
        'grpSizeChange
        '
        Me.grpSizeChange.Controls.Add(Me.valChop)
        Me.grpSizeChange.Controls.Add(Me.cmbUmu)
        Me.grpSizeChange.Controls.Add(Me.limWidth)
        Me.grpSizeChange.Controls.Add(Me.BtnReturn)
        Me.grpSizeChange.Controls.Add(Me.lblChop)
        Me.grpSizeChange.Controls.Add(Me.lblWidth)
        Me.grpSizeChange.Controls.Add(Me.lblOnOff)
        Me.grpSizeChange.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSizeChange.FrameWidth = 2
        Me.grpSizeChange.Location = New System.Drawing.Point(13, 363)
        Me.grpSizeChange.Name = "grpSizeChange"
        Me.grpSizeChange.Size = New System.Drawing.Size(320, 180)
        Me.grpSizeChange.TextIdent = ""
        Me.grpSizeChange.TitleColor = System.Drawing.Color.Black
        Me.grpSizeChange.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpSizeChange.TitleText = "モデルパラメータ：大きさ変動"
        Me.grpSizeChange.TransparentBackground = True
        '
        'valChop
        '
        Me.valChop.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TBArray
        Me.valChop.DataIdent = "chgsizsdeg"
        Me.valChop.DataType = FZ_CustomControl.DATATYPE.Int
        Me.valChop.DecimalDigits = 0
        Me.valChop.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valChop.Interval = 100
        Me.valChop.Location = New System.Drawing.Point(180, 104)
        Me.valChop.MaxValue = 99.0R
        Me.valChop.MinValue = 1.0R
        Me.valChop.Name = "valChop"
        Me.valChop.PushChange = 1.0R
        Me.valChop.PushMargin = 500
        Me.valChop.RefreshWindow = Nothing
        Me.valChop.Size = New System.Drawing.Size(122, 25)
        Me.valChop.StopChangeEvent = True
        Me.valChop.TabIndex = 5
        Me.valChop.Text = "ValueSetControl1"
        Me.valChop.TextIdent = ""
        Me.valChop.TransparentBackground = True
        Me.valChop.UnitNo = -1
        Me.valChop.Value = 50.0R
        '
        'cmbUmu
        '
        Me.cmbUmu.DataIdent = ""
        Me.cmbUmu.DataType = FZ_CustomControl.DATATYPE.None
        Me.cmbUmu.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbUmu.Items.Add("なし")
        Me.cmbUmu.Items.Add("XY")
        Me.cmbUmu.Items.Add("X")
        Me.cmbUmu.Items.Add("Y")
        Me.cmbUmu.Location = New System.Drawing.Point(174, 25)
        Me.cmbUmu.Name = "cmbUmu"
        Me.cmbUmu.RefreshWindow = Nothing
        Me.cmbUmu.Size = New System.Drawing.Size(128, 20)
        Me.cmbUmu.TabIndex = 1
        Me.cmbUmu.UnitNo = -1
        '
        'limWidth
        '
        Me.limWidth.ArrayMode = FZ_CustomControl.ARRAYSTYLE.TBArray
        Me.limWidth.BackColor = System.Drawing.SystemColors.Window
        Me.limWidth.DataIdent = ""
        Me.limWidth.DataIdentLow = "lowerchgsize"
        Me.limWidth.DataIdentUpp = "upperchgsize"
        Me.limWidth.DataType = FZ_CustomControl.DATATYPE.Int
        Me.limWidth.DecimalDigits = 0
        Me.limWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limWidth.Location = New System.Drawing.Point(112, 64)
        Me.limWidth.LowValue = 50.0R
        Me.limWidth.MaxValue = 150.0R
        Me.limWidth.MinValue = 50.0R
        Me.limWidth.Name = "limWidth"
        Me.limWidth.RefreshWindow = Nothing
        Me.limWidth.Size = New System.Drawing.Size(190, 20)
        Me.limWidth.StopChangeEvent = True
        Me.limWidth.TabIndex = 3
        Me.limWidth.Text = "LimitBox1"
        Me.limWidth.TextIdent = ""
        Me.limWidth.TransparentBackground = True
        Me.limWidth.UnitNo = -1
        Me.limWidth.UppValue = 150.0R
        '
        'BtnReturn
        '
        Me.BtnReturn.BorderColor = System.Drawing.Color.Empty
        Me.BtnReturn.ButtonStyle = FZ_CustomControl.ButtonStyle.Califia
        Me.BtnReturn.DataIdent = ""
        Me.BtnReturn.DataType = FZ_CustomControl.DATATYPE.None
        Me.BtnReturn.DropDownMenu = Nothing
        Me.BtnReturn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.BtnReturn.Icon = Nothing
        Me.BtnReturn.IconDisabled = Nothing
        Me.BtnReturn.ImageDisabled = Nothing
        Me.BtnReturn.ImageEnabledOFF = Nothing
        Me.BtnReturn.ImageEnabledON = Nothing
        Me.BtnReturn.Location = New System.Drawing.Point(202, 139)
        Me.BtnReturn.Name = "BtnReturn"
        Me.BtnReturn.RefreshWindow = Nothing
        Me.BtnReturn.Size = New System.Drawing.Size(107, 28)
        Me.BtnReturn.StopChangeEvent = True
        Me.BtnReturn.TabIndex = 6
        Me.BtnReturn.Text = "戻る"
        Me.BtnReturn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnReturn.TextIdent = ""
        Me.BtnReturn.TransparentBackground = True
        Me.BtnReturn.UnitNo = -1
        '
        'lblChop
        '
        Me.lblChop.DataIdent = ""
        Me.lblChop.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblChop.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblChop.Location = New System.Drawing.Point(9, 111)
        Me.lblChop.Name = "lblChop"
        Me.lblChop.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblChop.RefreshWindow = Nothing
        Me.lblChop.Size = New System.Drawing.Size(165, 14)
        Me.lblChop.StopChangeEvent = True
        Me.lblChop.TabIndex = 4
        Me.lblChop.Text = "刻み幅(%) :  "
        Me.lblChop.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblChop.TextIdent = ""
        Me.lblChop.TransparentBackground = True
        Me.lblChop.UnitNo = -1
        '
        'lblWidth
        '
        Me.lblWidth.DataIdent = ""
        Me.lblWidth.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblWidth.Location = New System.Drawing.Point(9, 70)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWidth.RefreshWindow = Nothing
        Me.lblWidth.Size = New System.Drawing.Size(100, 14)
        Me.lblWidth.StopChangeEvent = True
        Me.lblWidth.TabIndex = 2
        Me.lblWidth.Text = "変動範囲（%) : "
        Me.lblWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWidth.TextIdent = ""
        Me.lblWidth.TransparentBackground = True
        Me.lblWidth.UnitNo = -1
        '
        'lblOnOff
        '
        Me.lblOnOff.DataIdent = ""
        Me.lblOnOff.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblOnOff.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOnOff.Location = New System.Drawing.Point(9, 29)
        Me.lblOnOff.Name = "lblOnOff"
        Me.lblOnOff.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOnOff.RefreshWindow = Nothing
        Me.lblOnOff.Size = New System.Drawing.Size(106, 17)
        Me.lblOnOff.StopChangeEvent = True
        Me.lblOnOff.TabIndex = 0
        Me.lblOnOff.Text = "変動軸 : "
        Me.lblOnOff.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOnOff.TextIdent = ""
        Me.lblOnOff.TransparentBackground = True
        Me.lblOnOff.UnitNo = -1
        '
        'figsetSetting
        '
        Me.figsetSetting.CautionMessage = "図形登録してください"
        Me.figsetSetting.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figsetSetting.CircleMode = 0
        Me.figsetSetting.DataIdent = ""
        Me.figsetSetting.DataIdentNum_Figure = 0
        Me.figsetSetting.DataType = FZ_CustomControl.DATATYPE.Int
        Me.figsetSetting.DeleteDisable = False
        Me.figsetSetting.FigureKind = FZ_FormBase.FigureItem.Normal
        Me.figsetSetting.FigureMax = 1
        Me.figsetSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.figsetSetting.ImageWindow = Nothing
        Me.figsetSetting.LineArrowMode = False
        Me.figsetSetting.Location = New System.Drawing.Point(13, 194)
        Me.figsetSetting.Name = "figsetSetting"
        Me.figsetSetting.NotOnlyFigureEnabled = False
        Me.figsetSetting.OrNotEnabled = True
        Me.figsetSetting.RefreshWindow = Nothing
        Me.figsetSetting.SelectedIndex = 0
        Me.figsetSetting.Size = New System.Drawing.Size(320, 420)
        Me.figsetSetting.StopChangeEvent = True
        Me.figsetSetting.TabIndex = 0
        Me.figsetSetting.TextIdent = ""
        Me.figsetSetting.TransparentBackground = True
        Me.figsetSetting.UnitNo = -1
        '
        'btnHelp
        '
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.Califia
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.None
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
        Me.btnHelp.TextIdent = ""
        Me.btnHelp.TransparentBackground = False
        Me.btnHelp.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Califia
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.None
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
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Califia
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.None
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
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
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
        Me.imgMain.magnification = 1.0R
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
        'zoomMain
        '
        Me.zoomMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.zoomMain.DataIdent = ""
        Me.zoomMain.DataType = FZ_CustomControl.DATATYPE.None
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
        'grpEdge
        '
        Me.grpEdge.Controls.Add(Me.GroupPanel1)
        Me.grpEdge.FrameColor = System.Drawing.SystemColors.Control
        Me.grpEdge.FrameWidth = 0
        Me.grpEdge.Location = New System.Drawing.Point(0, 0)
        Me.grpEdge.Name = "grpEdge"
        Me.grpEdge.Size = New System.Drawing.Size(352, 615)
        Me.grpEdge.TextIdent = ""
        Me.grpEdge.TitleColor = System.Drawing.Color.Black
        Me.grpEdge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 1.0!, System.Drawing.FontStyle.Regular)
        Me.grpEdge.TitleText = ""
        Me.grpEdge.TransparentBackground = True
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.sldEdgeLevel)
        Me.GroupPanel1.Controls.Add(Me.cmbMaskSize)
        Me.GroupPanel1.Controls.Add(Me.LabelEx3)
        Me.GroupPanel1.Controls.Add(Me.LabelEx2)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(13, 8)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(323, 165)
        Me.GroupPanel1.TextIdent = ""
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel1.TitleText = "エッジ抽出設定"
        Me.GroupPanel1.TransparentBackground = False
        '
        'sldEdgeLevel
        '
        Me.sldEdgeLevel.DataIdent = "edgeLowerLevel"
        Me.sldEdgeLevel.DataType = FZ_CustomControl.DATATYPE.Int
        Me.sldEdgeLevel.DecimalDigits = 0
        Me.sldEdgeLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldEdgeLevel.Interval = 100
        Me.sldEdgeLevel.LargeChange = 10.0R
        Me.sldEdgeLevel.Location = New System.Drawing.Point(3, 99)
        Me.sldEdgeLevel.MaxValue = 255.0R
        Me.sldEdgeLevel.Measurement = 100.0R
        Me.sldEdgeLevel.MinValue = 0.0R
        Me.sldEdgeLevel.Name = "sldEdgeLevel"
        Me.sldEdgeLevel.PushMargin = 500
        Me.sldEdgeLevel.RefreshWindow = Nothing
        Me.sldEdgeLevel.Size = New System.Drawing.Size(303, 45)
        Me.sldEdgeLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.TBArray
        Me.sldEdgeLevel.SmallChange = 1.0R
        Me.sldEdgeLevel.StopChangeEvent = True
        Me.sldEdgeLevel.TabIndex = 3
        Me.sldEdgeLevel.TabStop = False
        Me.sldEdgeLevel.TextIdent = ""
        Me.sldEdgeLevel.TickFrequency = 30.0R
        Me.sldEdgeLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldEdgeLevel.Title = ""
        Me.sldEdgeLevel.TrackBarOnly = False
        Me.sldEdgeLevel.TransparentBackground = True
        Me.sldEdgeLevel.UnitNo = -1
        '
        'cmbMaskSize
        '
        Me.cmbMaskSize.DataIdent = "maskSize"
        Me.cmbMaskSize.DataType = FZ_CustomControl.DATATYPE.Int
        Me.cmbMaskSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbMaskSize.Items.Add("3X3")
        Me.cmbMaskSize.Items.Add("5X5")
        Me.cmbMaskSize.Items.Add("7X7")
        Me.cmbMaskSize.Items.Add("9X9")
        Me.cmbMaskSize.Location = New System.Drawing.Point(134, 27)
        Me.cmbMaskSize.Name = "cmbMaskSize"
        Me.cmbMaskSize.RefreshWindow = Nothing
        Me.cmbMaskSize.Size = New System.Drawing.Size(172, 20)
        Me.cmbMaskSize.TabIndex = 1
        Me.cmbMaskSize.UnitNo = -1
        '
        'LabelEx3
        '
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = FZ_CustomControl.DATATYPE.None
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx3.Location = New System.Drawing.Point(9, 64)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.RefreshWindow = Nothing
        Me.LabelEx3.Size = New System.Drawing.Size(134, 20)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 2
        Me.LabelEx3.Text = "エッジレベル ： "
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx3.TextIdent = ""
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.None
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx2.Location = New System.Drawing.Point(9, 26)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(109, 20)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 0
        Me.LabelEx2.Text = "マスクサイズ："
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = ""
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnDetMaskMOdelDisp)
        Me.TabPage2.Controls.Add(Me.grpDeMask)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage2.Text = "エラーモデル登録"
        '
        'btnDetMaskMOdelDisp
        '
        Me.btnDetMaskMOdelDisp.BorderColor = System.Drawing.Color.Empty
        Me.btnDetMaskMOdelDisp.ButtonStyle = FZ_CustomControl.ButtonStyle.Califia
        Me.btnDetMaskMOdelDisp.DataIdent = ""
        Me.btnDetMaskMOdelDisp.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnDetMaskMOdelDisp.DropDownMenu = Nothing
        Me.btnDetMaskMOdelDisp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnDetMaskMOdelDisp.Icon = Nothing
        Me.btnDetMaskMOdelDisp.IconDisabled = Nothing
        Me.btnDetMaskMOdelDisp.ImageDisabled = Nothing
        Me.btnDetMaskMOdelDisp.ImageEnabledOFF = Nothing
        Me.btnDetMaskMOdelDisp.ImageEnabledON = Nothing
        Me.btnDetMaskMOdelDisp.Location = New System.Drawing.Point(213, 616)
        Me.btnDetMaskMOdelDisp.Name = "btnDetMaskMOdelDisp"
        Me.btnDetMaskMOdelDisp.RefreshWindow = Nothing
        Me.btnDetMaskMOdelDisp.Size = New System.Drawing.Size(120, 40)
        Me.btnDetMaskMOdelDisp.StopChangeEvent = True
        Me.btnDetMaskMOdelDisp.TabIndex = 7
        Me.btnDetMaskMOdelDisp.Text = "モデル表示"
        Me.btnDetMaskMOdelDisp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDetMaskMOdelDisp.TextIdent = ""
        Me.btnDetMaskMOdelDisp.TransparentBackground = True
        Me.btnDetMaskMOdelDisp.UnitNo = -1
        '
        'grpDeMask
        '
        Me.grpDeMask.Controls.Add(Me.btnSmallEdit)
        Me.grpDeMask.Controls.Add(Me.btnSmallMask)
        Me.grpDeMask.FrameColor = System.Drawing.SystemColors.Control
        Me.grpDeMask.FrameWidth = 0
        Me.grpDeMask.Location = New System.Drawing.Point(0, 0)
        Me.grpDeMask.Name = "grpDeMask"
        Me.grpDeMask.Size = New System.Drawing.Size(352, 615)
        Me.grpDeMask.TextIdent = ""
        Me.grpDeMask.TitleColor = System.Drawing.Color.Black
        Me.grpDeMask.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 1.0!, System.Drawing.FontStyle.Regular)
        Me.grpDeMask.TitleText = ""
        Me.grpDeMask.TransparentBackground = True
        '
        'btnSmallEdit
        '
        Me.btnSmallEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnSmallEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.Califia
        Me.btnSmallEdit.DataIdent = ""
        Me.btnSmallEdit.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnSmallEdit.DropDownMenu = Nothing
        Me.btnSmallEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnSmallEdit.Icon = Nothing
        Me.btnSmallEdit.IconDisabled = Nothing
        Me.btnSmallEdit.ImageDisabled = Nothing
        Me.btnSmallEdit.ImageEnabledOFF = Nothing
        Me.btnSmallEdit.ImageEnabledON = Nothing
        Me.btnSmallEdit.Location = New System.Drawing.Point(228, 15)
        Me.btnSmallEdit.Name = "btnSmallEdit"
        Me.btnSmallEdit.RefreshWindow = Nothing
        Me.btnSmallEdit.Size = New System.Drawing.Size(105, 40)
        Me.btnSmallEdit.StopChangeEvent = True
        Me.btnSmallEdit.TabIndex = 10
        Me.btnSmallEdit.Text = "モデル登録"
        Me.btnSmallEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSmallEdit.TextIdent = ""
        Me.btnSmallEdit.TransparentBackground = False
        Me.btnSmallEdit.UnitNo = -1
        '
        'btnSmallMask
        '
        Me.btnSmallMask.BorderColor = System.Drawing.Color.Empty
        Me.btnSmallMask.ButtonStyle = FZ_CustomControl.ButtonStyle.Califia
        Me.btnSmallMask.DataIdent = ""
        Me.btnSmallMask.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnSmallMask.DropDownMenu = Nothing
        Me.btnSmallMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnSmallMask.Icon = Nothing
        Me.btnSmallMask.IconDisabled = Nothing
        Me.btnSmallMask.ImageDisabled = Nothing
        Me.btnSmallMask.ImageEnabledOFF = Nothing
        Me.btnSmallMask.ImageEnabledON = Nothing
        Me.btnSmallMask.Location = New System.Drawing.Point(228, 59)
        Me.btnSmallMask.Name = "btnSmallMask"
        Me.btnSmallMask.RefreshWindow = Nothing
        Me.btnSmallMask.Size = New System.Drawing.Size(105, 40)
        Me.btnSmallMask.StopChangeEvent = True
        Me.btnSmallMask.TabIndex = 9
        Me.btnSmallMask.Text = "マスク登録"
        Me.btnSmallMask.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSmallMask.TextIdent = ""
        Me.btnSmallMask.TransparentBackground = False
        Me.btnSmallMask.UnitNo = -1
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage1.Text = "領域設定"
        '
        'tabMenu4
        '
        Me.tabMenu4.Controls.Add(Me.grpDetUnit)
        Me.tabMenu4.Controls.Add(Me.grpDetType)
        Me.tabMenu4.Controls.Add(Me.grpPos)
        Me.tabMenu4.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu4.Name = "tabMenu4"
        Me.tabMenu4.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu4.Text = "検出点"
        '
        'grpDetUnit
        '
        Me.grpDetUnit.Controls.Add(Me.ucbDetUnit)
        Me.grpDetUnit.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDetUnit.FrameWidth = 2
        Me.grpDetUnit.Location = New System.Drawing.Point(13, 76)
        Me.grpDetUnit.Name = "grpDetUnit"
        Me.grpDetUnit.Size = New System.Drawing.Size(341, 62)
        Me.grpDetUnit.TextIdent = "RefUnit"
        Me.grpDetUnit.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDetUnit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDetUnit.TitleText = "参照ユニット"
        Me.grpDetUnit.TransparentBackground = False
        '
        'ucbDetUnit
        '
        Me.ucbDetUnit.DataIdent = "detUnitNo"
        Me.ucbDetUnit.DataType = FZ_CustomControl.DATATYPE.Int
        Me.ucbDetUnit.FilterCategories = Nothing
        Me.ucbDetUnit.FilterCategory = 0
        Me.ucbDetUnit.FilterItemName = "DetectionPoint"
        Me.ucbDetUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ucbDetUnit.ItemNo = -1
        Me.ucbDetUnit.Location = New System.Drawing.Point(120, 26)
        Me.ucbDetUnit.MaxUnitNo = -1
        Me.ucbDetUnit.MinUnitNo = -1
        Me.ucbDetUnit.Name = "ucbDetUnit"
        Me.ucbDetUnit.NothingString = "なし"
        Me.ucbDetUnit.RefreshEnabled = True
        Me.ucbDetUnit.RefreshWindow = Me.imgMain
        Me.ucbDetUnit.Size = New System.Drawing.Size(200, 20)
        Me.ucbDetUnit.StopChangeEvent = True
        Me.ucbDetUnit.SupportNothing = True
        Me.ucbDetUnit.TabIndex = 0
        Me.ucbDetUnit.Text = "UnitComboBox1"
        Me.ucbDetUnit.TextIdent = ""
        Me.ucbDetUnit.TransparentBackground = True
        Me.ucbDetUnit.UnitNo = -1
        '
        'grpDetType
        '
        Me.grpDetType.Controls.Add(Me.rdoDetUnitType)
        Me.grpDetType.Controls.Add(Me.rdoDetDirectType)
        Me.grpDetType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDetType.FrameWidth = 2
        Me.grpDetType.Location = New System.Drawing.Point(13, 7)
        Me.grpDetType.Name = "grpDetType"
        Me.grpDetType.Size = New System.Drawing.Size(341, 60)
        Me.grpDetType.TextIdent = "SetType"
        Me.grpDetType.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDetType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDetType.TitleText = "指定方法"
        Me.grpDetType.TransparentBackground = False
        '
        'rdoDetUnitType
        '
        Me.rdoDetUnitType.DataIdent = "detSettingType"
        Me.rdoDetUnitType.DataType = FZ_CustomControl.DATATYPE.Int
        Me.rdoDetUnitType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoDetUnitType.Location = New System.Drawing.Point(199, 26)
        Me.rdoDetUnitType.Name = "rdoDetUnitType"
        Me.rdoDetUnitType.RefreshWindow = Me.imgMain
        Me.rdoDetUnitType.Size = New System.Drawing.Size(125, 21)
        Me.rdoDetUnitType.TabIndex = 1
        Me.rdoDetUnitType.TabStop = False
        Me.rdoDetUnitType.Text = "ユニット参照"
        Me.rdoDetUnitType.TextIdent = "UnitSet"
        Me.rdoDetUnitType.TransparentBackground = True
        Me.rdoDetUnitType.UnitNo = -1
        Me.rdoDetUnitType.Value = CType(1, Short)
        '
        'rdoDetDirectType
        '
        Me.rdoDetDirectType.Checked = True
        Me.rdoDetDirectType.DataIdent = "detSettingType"
        Me.rdoDetDirectType.DataType = FZ_CustomControl.DATATYPE.Int
        Me.rdoDetDirectType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoDetDirectType.Location = New System.Drawing.Point(15, 26)
        Me.rdoDetDirectType.Name = "rdoDetDirectType"
        Me.rdoDetDirectType.RefreshWindow = Me.imgMain
        Me.rdoDetDirectType.Size = New System.Drawing.Size(125, 21)
        Me.rdoDetDirectType.TabIndex = 0
        Me.rdoDetDirectType.Text = "直接指定"
        Me.rdoDetDirectType.TextIdent = "DirectSet"
        Me.rdoDetDirectType.TransparentBackground = True
        Me.rdoDetDirectType.UnitNo = -1
        Me.rdoDetDirectType.Value = CType(0, Short)
        '
        'grpPos
        '
        Me.grpPos.Controls.Add(Me.LabelEx6)
        Me.grpPos.Controls.Add(Me.stdsetSearchPos)
        Me.grpPos.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPos.FrameWidth = 2
        Me.grpPos.Location = New System.Drawing.Point(13, 76)
        Me.grpPos.Name = "grpPos"
        Me.grpPos.Size = New System.Drawing.Size(341, 129)
        Me.grpPos.TextIdent = "DetectionCood"
        Me.grpPos.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpPos.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPos.TitleText = "検出点座標"
        Me.grpPos.TransparentBackground = False
        '
        'LabelEx6
        '
        Me.LabelEx6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.LabelEx6.DataIdent = ""
        Me.LabelEx6.DataType = FZ_CustomControl.DATATYPE.None
        Me.LabelEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx6.Location = New System.Drawing.Point(9, 30)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx6.RefreshWindow = Nothing
        Me.LabelEx6.Size = New System.Drawing.Size(54, 15)
        Me.LabelEx6.StopChangeEvent = True
        Me.LabelEx6.TabIndex = 75
        Me.LabelEx6.Text = "位置："
        Me.LabelEx6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx6.TextIdent = "RefPosition"
        Me.LabelEx6.TransparentBackground = True
        Me.LabelEx6.UnitNo = -1
        '
        'stdsetSearchPos
        '
        Me.stdsetSearchPos.DataIdent = ""
        Me.stdsetSearchPos.DataIdentPosX = "searchPosX"
        Me.stdsetSearchPos.DataIdentPosY = "searchPosY"
        Me.stdsetSearchPos.DataType = FZ_CustomControl.DATATYPE.Int
        Me.stdsetSearchPos.DecimalDigits = 4
        Me.stdsetSearchPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.stdsetSearchPos.ImageWindow = Me.imgMain
        Me.stdsetSearchPos.Interval = 100
        Me.stdsetSearchPos.Location = New System.Drawing.Point(9, 24)
        Me.stdsetSearchPos.MaxX = RESOLUTION_MAX
        Me.stdsetSearchPos.MaxY = RESOLUTION_MAX
        Me.stdsetSearchPos.MinX = 0.0R
        Me.stdsetSearchPos.MinY = 0.0R
        Me.stdsetSearchPos.Name = "stdsetSearchPos"
        Me.stdsetSearchPos.Position = New System.Drawing.Point(510, 80)
        Me.stdsetSearchPos.PositionX = 510.0R
        Me.stdsetSearchPos.PositionY = 80.0R
        Me.stdsetSearchPos.PushChange = 1.0R
        Me.stdsetSearchPos.PushMargin = 500
        Me.stdsetSearchPos.RefreshWindow = Me.imgMain
        Me.stdsetSearchPos.Size = New System.Drawing.Size(317, 90)
        Me.stdsetSearchPos.StopChangeEvent = False
        Me.stdsetSearchPos.TabIndex = 0
        Me.stdsetSearchPos.TextIdent = ""
        Me.stdsetSearchPos.TransparentBackground = True
        Me.stdsetSearchPos.UnitNo = -1
        '
        'tabMenu5
        '
        Me.tabMenu5.Controls.Add(Me.grpOutPutValue)
        Me.tabMenu5.Controls.Add(Me.chkRefDataSetting)
        Me.tabMenu5.Controls.Add(Me.grpRefUnit)
        Me.tabMenu5.Controls.Add(Me.grpRefType)
        Me.tabMenu5.Controls.Add(Me.btnMeasureRef)
        Me.tabMenu5.Controls.Add(Me.grpRefPos)
        Me.tabMenu5.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu5.Name = "tabMenu5"
        Me.tabMenu5.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu5.Text = "基準位置"
        '
        'grpOutPutValue
        '
        Me.grpOutPutValue.Controls.Add(Me.chkOutPutCoordinate)
        Me.grpOutPutValue.Controls.Add(Me.lblOutPutValueTH)
        Me.grpOutPutValue.Controls.Add(Me.lblOutPutValueY)
        Me.grpOutPutValue.Controls.Add(Me.lblOutPutValueX)
        Me.grpOutPutValue.Controls.Add(Me.lblTH)
        Me.grpOutPutValue.Controls.Add(Me.lblY)
        Me.grpOutPutValue.Controls.Add(Me.lblX)
        Me.grpOutPutValue.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOutPutValue.FrameWidth = 2
        Me.grpOutPutValue.Location = New System.Drawing.Point(13, 451)
        Me.grpOutPutValue.Name = "grpOutPutValue"
        Me.grpOutPutValue.Size = New System.Drawing.Size(341, 113)
        Me.grpOutPutValue.TextIdent = "MeasData"
        Me.grpOutPutValue.TitleColor = System.Drawing.Color.Black
        Me.grpOutPutValue.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpOutPutValue.TitleText = "22"
        Me.grpOutPutValue.TransparentBackground = False
        '
        'chkOutPutCoordinate
        '
        Me.chkOutPutCoordinate.DataIdent = "beforeScrollRefMode"
        Me.chkOutPutCoordinate.DataType = FZ_CustomControl.DATATYPE.Int
        Me.chkOutPutCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkOutPutCoordinate.Location = New System.Drawing.Point(10, 2)
        Me.chkOutPutCoordinate.Name = "chkOutPutCoordinate"
        Me.chkOutPutCoordinate.RefreshWindow = Nothing
        Me.chkOutPutCoordinate.Size = New System.Drawing.Size(18, 18)
        Me.chkOutPutCoordinate.TabIndex = 81
        Me.chkOutPutCoordinate.TextIdent = ""
        Me.chkOutPutCoordinate.UnitNo = -1
        Me.chkOutPutCoordinate.ValueOff = 0
        Me.chkOutPutCoordinate.ValueOn = 1
        '
        'lblOutPutValueTH
        '
        Me.lblOutPutValueTH.DataIdent = ""
        Me.lblOutPutValueTH.DataType = FZ_CustomControl.DATATYPE.None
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
        Me.lblOutPutValueY.DataType = FZ_CustomControl.DATATYPE.None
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
        Me.lblOutPutValueX.DataType = FZ_CustomControl.DATATYPE.None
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
        Me.lblTH.DataType = FZ_CustomControl.DATATYPE.None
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
        Me.lblY.DataType = FZ_CustomControl.DATATYPE.None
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
        Me.lblX.DataType = FZ_CustomControl.DATATYPE.None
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
        Me.chkRefDataSetting.DataType = FZ_CustomControl.DATATYPE.Int
        Me.chkRefDataSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkRefDataSetting.Location = New System.Drawing.Point(8, 273)
        Me.chkRefDataSetting.Name = "chkRefDataSetting"
        Me.chkRefDataSetting.RefreshWindow = Nothing
        Me.chkRefDataSetting.Size = New System.Drawing.Size(250, 20)
        Me.chkRefDataSetting.TabIndex = 93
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
        Me.grpRefUnit.Location = New System.Drawing.Point(13, 76)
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
        Me.ucbRefUnit.DataType = FZ_CustomControl.DATATYPE.Int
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
        Me.grpRefType.Location = New System.Drawing.Point(13, 7)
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
        Me.rdoRefUnitType.DataType = FZ_CustomControl.DATATYPE.Int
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
        Me.rdoRefUnitType.Value = CType(1, Short)
        '
        'rdoRefDirectType
        '
        Me.rdoRefDirectType.Checked = True
        Me.rdoRefDirectType.DataIdent = "refSettingType"
        Me.rdoRefDirectType.DataType = FZ_CustomControl.DATATYPE.Int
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
        Me.rdoRefDirectType.Value = CType(0, Short)
        '
        'btnMeasureRef
        '
        Me.btnMeasureRef.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasureRef.ButtonStyle = FZ_CustomControl.ButtonStyle.Califia
        Me.btnMeasureRef.DataIdent = ""
        Me.btnMeasureRef.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnMeasureRef.DropDownMenu = Nothing
        Me.btnMeasureRef.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnMeasureRef.Icon = Nothing
        Me.btnMeasureRef.IconDisabled = Nothing
        Me.btnMeasureRef.ImageDisabled = Nothing
        Me.btnMeasureRef.ImageEnabledOFF = Nothing
        Me.btnMeasureRef.ImageEnabledON = Nothing
        Me.btnMeasureRef.Location = New System.Drawing.Point(260, 270)
        Me.btnMeasureRef.Name = "btnMeasureRef"
        Me.btnMeasureRef.RefreshWindow = Nothing
        Me.btnMeasureRef.Size = New System.Drawing.Size(94, 24)
        Me.btnMeasureRef.StopChangeEvent = True
        Me.btnMeasureRef.TabIndex = 85
        Me.btnMeasureRef.Text = "基準計測"
        Me.btnMeasureRef.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasureRef.TextIdent = "MeasureRef"
        Me.btnMeasureRef.TransparentBackground = False
        Me.btnMeasureRef.UnitNo = -1
        '
        'grpRefPos
        '
        Me.grpRefPos.Controls.Add(Me.vscAngle)
        Me.grpRefPos.Controls.Add(Me.lblAngle)
        Me.grpRefPos.Controls.Add(Me.lblPosition)
        Me.grpRefPos.Controls.Add(Me.stdsetRefPos)
        Me.grpRefPos.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRefPos.FrameWidth = 2
        Me.grpRefPos.Location = New System.Drawing.Point(13, 76)
        Me.grpRefPos.Name = "grpRefPos"
        Me.grpRefPos.Size = New System.Drawing.Size(341, 179)
        Me.grpRefPos.TextIdent = "RefCoordSet"
        Me.grpRefPos.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpRefPos.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpRefPos.TitleText = "基準座標設定"
        Me.grpRefPos.TransparentBackground = False
        '
        'vscAngle
        '
        Me.vscAngle.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TBArray
        Me.vscAngle.DataIdent = "referencePosAngle"
        Me.vscAngle.DataType = FZ_CustomControl.DATATYPE.Int
        Me.vscAngle.DecimalDigits = 4
        Me.vscAngle.Interval = 100
        Me.vscAngle.Location = New System.Drawing.Point(162, 136)
        Me.vscAngle.MaxValue = 180.0R
        Me.vscAngle.MinValue = -180.0R
        Me.vscAngle.Name = "vscAngle"
        Me.vscAngle.PushChange = 1.0R
        Me.vscAngle.PushMargin = 500
        Me.vscAngle.RefreshWindow = Me.imgMain
        Me.vscAngle.Size = New System.Drawing.Size(164, 25)
        Me.vscAngle.StopChangeEvent = True
        Me.vscAngle.TabIndex = 77
        Me.vscAngle.Text = "ValueSetControl1"
        Me.vscAngle.TextIdent = ""
        Me.vscAngle.TransparentBackground = True
        Me.vscAngle.UnitNo = -1
        Me.vscAngle.Value = 0.0R
        '
        'lblAngle
        '
        Me.lblAngle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lblAngle.DataIdent = ""
        Me.lblAngle.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngle.Location = New System.Drawing.Point(9, 142)
        Me.lblAngle.Name = "lblAngle"
        Me.lblAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngle.RefreshWindow = Nothing
        Me.lblAngle.Size = New System.Drawing.Size(54, 15)
        Me.lblAngle.StopChangeEvent = True
        Me.lblAngle.TabIndex = 76
        Me.lblAngle.Text = "角度："
        Me.lblAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngle.TextIdent = "RefAngle"
        Me.lblAngle.TransparentBackground = True
        Me.lblAngle.UnitNo = -1
        '
        'lblPosition
        '
        Me.lblPosition.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lblPosition.DataIdent = ""
        Me.lblPosition.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblPosition.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblPosition.Location = New System.Drawing.Point(9, 30)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPosition.RefreshWindow = Nothing
        Me.lblPosition.Size = New System.Drawing.Size(54, 15)
        Me.lblPosition.StopChangeEvent = True
        Me.lblPosition.TabIndex = 74
        Me.lblPosition.Text = "位置："
        Me.lblPosition.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPosition.TextIdent = "RefPosition"
        Me.lblPosition.TransparentBackground = True
        Me.lblPosition.UnitNo = -1
        '
        'stdsetRefPos
        '
        Me.stdsetRefPos.DataIdent = ""
        Me.stdsetRefPos.DataIdentPosX = "referencePosX"
        Me.stdsetRefPos.DataIdentPosY = "referencePosY"
        Me.stdsetRefPos.DataType = FZ_CustomControl.DATATYPE.Int
        Me.stdsetRefPos.DecimalDigits = 4
        Me.stdsetRefPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.stdsetRefPos.ImageWindow = Me.imgMain
        Me.stdsetRefPos.Interval = 100
        Me.stdsetRefPos.Location = New System.Drawing.Point(9, 24)
        Me.stdsetRefPos.MaxX = RESOLUTION_MAX
        Me.stdsetRefPos.MaxY = RESOLUTION_MAX
        Me.stdsetRefPos.MinX = 0.0R
        Me.stdsetRefPos.MinY = 0.0R
        Me.stdsetRefPos.Name = "stdsetRefPos"
        Me.stdsetRefPos.Position = New System.Drawing.Point(510, 80)
        Me.stdsetRefPos.PositionX = 510.0R
        Me.stdsetRefPos.PositionY = 80.0R
        Me.stdsetRefPos.PushChange = 1.0R
        Me.stdsetRefPos.PushMargin = 500
        Me.stdsetRefPos.RefreshWindow = Me.imgMain
        Me.stdsetRefPos.Size = New System.Drawing.Size(317, 90)
        Me.stdsetRefPos.StopChangeEvent = False
        Me.stdsetRefPos.TabIndex = 0
        Me.stdsetRefPos.TextIdent = ""
        Me.stdsetRefPos.TransparentBackground = True
        Me.stdsetRefPos.UnitNo = -1
        '
        'tabMenu6
        '
        Me.tabMenu6.Controls.Add(Me.btnMeassure)
        Me.tabMenu6.Controls.Add(Me.lblMeassurement)
        Me.tabMenu6.Controls.Add(Me.GroupPanel2)
        Me.tabMenu6.Controls.Add(Me.grpJudgeCondition)
        Me.tabMenu6.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu6.Name = "tabMenu6"
        Me.tabMenu6.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu6.Text = "計測パラメータ"
        '
        'btnMeassure
        '
        Me.btnMeassure.BorderColor = System.Drawing.Color.Empty
        Me.btnMeassure.ButtonStyle = FZ_CustomControl.ButtonStyle.Califia
        Me.btnMeassure.DataIdent = ""
        Me.btnMeassure.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnMeassure.DropDownMenu = Nothing
        Me.btnMeassure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnMeassure.Icon = Nothing
        Me.btnMeassure.IconDisabled = Nothing
        Me.btnMeassure.ImageDisabled = Nothing
        Me.btnMeassure.ImageEnabledOFF = Nothing
        Me.btnMeassure.ImageEnabledON = Nothing
        Me.btnMeassure.Location = New System.Drawing.Point(247, 369)
        Me.btnMeassure.Name = "btnMeassure"
        Me.btnMeassure.RefreshWindow = Nothing
        Me.btnMeassure.Size = New System.Drawing.Size(94, 24)
        Me.btnMeassure.StopChangeEvent = True
        Me.btnMeassure.TabIndex = 52
        Me.btnMeassure.Text = "計測"
        Me.btnMeassure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeassure.TextIdent = ""
        Me.btnMeassure.TransparentBackground = False
        Me.btnMeassure.UnitNo = -1
        '
        'lblMeassurement
        '
        Me.lblMeassurement.DataIdent = ""
        Me.lblMeassurement.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMeassurement.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeassurement.Location = New System.Drawing.Point(21, 376)
        Me.lblMeassurement.Name = "lblMeassurement"
        Me.lblMeassurement.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeassurement.RefreshWindow = Nothing
        Me.lblMeassurement.Size = New System.Drawing.Size(241, 18)
        Me.lblMeassurement.StopChangeEvent = True
        Me.lblMeassurement.TabIndex = 51
        Me.lblMeassurement.Text = "この処理項目をテスト計測する"
        Me.lblMeassurement.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeassurement.TextIdent = ""
        Me.lblMeassurement.TransparentBackground = True
        Me.lblMeassurement.UnitNo = -1
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.numReduction)
        Me.GroupPanel2.Controls.Add(Me.lblReduction)
        Me.GroupPanel2.Controls.Add(Me.numSearchSkipping)
        Me.GroupPanel2.Controls.Add(Me.numModelSkipping)
        Me.GroupPanel2.Controls.Add(Me.numCandidateLevel)
        Me.GroupPanel2.Controls.Add(Me.LabelEx5)
        Me.GroupPanel2.Controls.Add(Me.LabelEx4)
        Me.GroupPanel2.Controls.Add(Me.LabelEx1)
        Me.GroupPanel2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel2.FrameWidth = 2
        Me.GroupPanel2.Location = New System.Drawing.Point(13, 5)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(341, 153)
        Me.GroupPanel2.TextIdent = ""
        Me.GroupPanel2.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel2.TitleText = "詳細設定"
        Me.GroupPanel2.TransparentBackground = False
        '
        'numReduction
        '
        Me.numReduction.BackColor = System.Drawing.SystemColors.Window
        Me.numReduction.DataIdent = "reduction"
        Me.numReduction.DataType = FZ_CustomControl.DATATYPE.Int
        Me.numReduction.DecimalDigits = 0
        Me.numReduction.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numReduction.Location = New System.Drawing.Point(208, 56)
        Me.numReduction.MaxValue = 100.0R
        Me.numReduction.Measurement = 50.0R
        Me.numReduction.MinValue = 10.0R
        Me.numReduction.Name = "numReduction"
        Me.numReduction.RefreshWindow = Nothing
        Me.numReduction.Size = New System.Drawing.Size(120, 20)
        Me.numReduction.StopChangeEvent = True
        Me.numReduction.TabIndex = 7
        Me.numReduction.TextIdent = ""
        Me.numReduction.TransparentBackground = False
        Me.numReduction.UnitNo = -1
        Me.numReduction.Value = 50.0R
        '
        'lblReduction
        '
        Me.lblReduction.DataIdent = ""
        Me.lblReduction.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblReduction.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblReduction.Location = New System.Drawing.Point(9, 58)
        Me.lblReduction.Name = "lblReduction"
        Me.lblReduction.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblReduction.RefreshWindow = Nothing
        Me.lblReduction.Size = New System.Drawing.Size(193, 20)
        Me.lblReduction.StopChangeEvent = True
        Me.lblReduction.TabIndex = 6
        Me.lblReduction.Text = "縮小率 : "
        Me.lblReduction.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblReduction.TextIdent = ""
        Me.lblReduction.TransparentBackground = True
        Me.lblReduction.UnitNo = -1
        '
        'numSearchSkipping
        '
        Me.numSearchSkipping.BackColor = System.Drawing.SystemColors.Window
        Me.numSearchSkipping.DataIdent = "searchSkipping"
        Me.numSearchSkipping.DataType = FZ_CustomControl.DATATYPE.Int
        Me.numSearchSkipping.DecimalDigits = 0
        Me.numSearchSkipping.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numSearchSkipping.Location = New System.Drawing.Point(208, 118)
        Me.numSearchSkipping.MaxValue = 9.0R
        Me.numSearchSkipping.Measurement = 2.0R
        Me.numSearchSkipping.MinValue = 1.0R
        Me.numSearchSkipping.Name = "numSearchSkipping"
        Me.numSearchSkipping.RefreshWindow = Nothing
        Me.numSearchSkipping.Size = New System.Drawing.Size(120, 20)
        Me.numSearchSkipping.StopChangeEvent = True
        Me.numSearchSkipping.TabIndex = 5
        Me.numSearchSkipping.TextIdent = ""
        Me.numSearchSkipping.TransparentBackground = False
        Me.numSearchSkipping.UnitNo = -1
        Me.numSearchSkipping.Value = 2.0R
        '
        'numModelSkipping
        '
        Me.numModelSkipping.BackColor = System.Drawing.SystemColors.Window
        Me.numModelSkipping.DataIdent = "modelSkipping"
        Me.numModelSkipping.DataType = FZ_CustomControl.DATATYPE.Int
        Me.numModelSkipping.DecimalDigits = 0
        Me.numModelSkipping.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numModelSkipping.Location = New System.Drawing.Point(208, 87)
        Me.numModelSkipping.MaxValue = 19.0R
        Me.numModelSkipping.Measurement = 2.0R
        Me.numModelSkipping.MinValue = 1.0R
        Me.numModelSkipping.Name = "numModelSkipping"
        Me.numModelSkipping.RefreshWindow = Nothing
        Me.numModelSkipping.Size = New System.Drawing.Size(120, 20)
        Me.numModelSkipping.StopChangeEvent = True
        Me.numModelSkipping.TabIndex = 4
        Me.numModelSkipping.TextIdent = ""
        Me.numModelSkipping.TransparentBackground = False
        Me.numModelSkipping.UnitNo = -1
        Me.numModelSkipping.Value = 2.0R
        '
        'numCandidateLevel
        '
        Me.numCandidateLevel.BackColor = System.Drawing.SystemColors.Window
        Me.numCandidateLevel.DataIdent = "candidateLevel"
        Me.numCandidateLevel.DataType = FZ_CustomControl.DATATYPE.Int
        Me.numCandidateLevel.DecimalDigits = 0
        Me.numCandidateLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numCandidateLevel.Location = New System.Drawing.Point(208, 26)
        Me.numCandidateLevel.MaxValue = 99.0R
        Me.numCandidateLevel.Measurement = 40.0R
        Me.numCandidateLevel.MinValue = 0.0R
        Me.numCandidateLevel.Name = "numCandidateLevel"
        Me.numCandidateLevel.RefreshWindow = Nothing
        Me.numCandidateLevel.Size = New System.Drawing.Size(120, 20)
        Me.numCandidateLevel.StopChangeEvent = True
        Me.numCandidateLevel.TabIndex = 3
        Me.numCandidateLevel.TextIdent = ""
        Me.numCandidateLevel.TransparentBackground = False
        Me.numCandidateLevel.UnitNo = -1
        Me.numCandidateLevel.Value = 40.0R
        '
        'LabelEx5
        '
        Me.LabelEx5.DataIdent = ""
        Me.LabelEx5.DataType = FZ_CustomControl.DATATYPE.None
        Me.LabelEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx5.Location = New System.Drawing.Point(9, 122)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx5.RefreshWindow = Nothing
        Me.LabelEx5.Size = New System.Drawing.Size(193, 20)
        Me.LabelEx5.StopChangeEvent = True
        Me.LabelEx5.TabIndex = 2
        Me.LabelEx5.Text = "サーチ間引き : "
        Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx5.TextIdent = ""
        Me.LabelEx5.TransparentBackground = True
        Me.LabelEx5.UnitNo = -1
        '
        'LabelEx4
        '
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.None
        Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx4.Location = New System.Drawing.Point(9, 90)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.RefreshWindow = Nothing
        Me.LabelEx4.Size = New System.Drawing.Size(193, 20)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 1
        Me.LabelEx4.Text = "モデル間引き : "
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx4.TextIdent = ""
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.None
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx1.Location = New System.Drawing.Point(9, 26)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(193, 20)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 0
        Me.LabelEx1.Text = "候補点レベル : "
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = ""
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'grpJudgeCondition
        '
        Me.grpJudgeCondition.Controls.Add(Me.limSerchX)
        Me.grpJudgeCondition.Controls.Add(Me.limAngle)
        Me.grpJudgeCondition.Controls.Add(Me.lblMeassureAngle)
        Me.grpJudgeCondition.Controls.Add(Me.lblMessureAngleTitle)
        Me.grpJudgeCondition.Controls.Add(Me.limCorr)
        Me.grpJudgeCondition.Controls.Add(Me.lblMeasCorr)
        Me.grpJudgeCondition.Controls.Add(Me.lblMeasSearchY)
        Me.grpJudgeCondition.Controls.Add(Me.lblCorr)
        Me.grpJudgeCondition.Controls.Add(Me.lblMeasSearchX)
        Me.grpJudgeCondition.Controls.Add(Me.limSerchY)
        Me.grpJudgeCondition.Controls.Add(Me.lblSerchY)
        Me.grpJudgeCondition.Controls.Add(Me.lblSerchX)
        Me.grpJudgeCondition.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeCondition.FrameWidth = 2
        Me.grpJudgeCondition.Location = New System.Drawing.Point(13, 400)
        Me.grpJudgeCondition.Name = "grpJudgeCondition"
        Me.grpJudgeCondition.Size = New System.Drawing.Size(341, 236)
        Me.grpJudgeCondition.TextIdent = ""
        Me.grpJudgeCondition.TitleColor = System.Drawing.Color.Black
        Me.grpJudgeCondition.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeCondition.TitleText = "判定条件"
        Me.grpJudgeCondition.TransparentBackground = False
        '
        'limSerchX
        '
        Me.limSerchX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.TBArray
        Me.limSerchX.BackColor = System.Drawing.SystemColors.Window
        Me.limSerchX.DataIdent = ""
        Me.limSerchX.DataIdentLow = "lowerX"
        Me.limSerchX.DataIdentUpp = "upperX"
        Me.limSerchX.DataType = FZ_CustomControl.DATATYPE.Int
        Me.limSerchX.DecimalDigits = 4
        Me.limSerchX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limSerchX.Location = New System.Drawing.Point(106, 49)
        Me.limSerchX.LowValue = -99999.9999R
        Me.limSerchX.MaxValue = RESOLUTION_MAX
        Me.limSerchX.MinValue = -99999.9999R
        Me.limSerchX.Name = "limSerchX"
        Me.limSerchX.RefreshWindow = Nothing
        Me.limSerchX.Size = New System.Drawing.Size(222, 20)
        Me.limSerchX.StopChangeEvent = True
        Me.limSerchX.TabIndex = 2
        Me.limSerchX.TextIdent = ""
        Me.limSerchX.TransparentBackground = True
        Me.limSerchX.UnitNo = -1
        Me.limSerchX.UppValue = RESOLUTION_MAX
        '
        'limAngle
        '
        Me.limAngle.ArrayMode = FZ_CustomControl.ARRAYSTYLE.TBArray
        Me.limAngle.BackColor = System.Drawing.SystemColors.Window
        Me.limAngle.DataIdent = ""
        Me.limAngle.DataIdentLow = "lowerAngle"
        Me.limAngle.DataIdentUpp = "upperAngle"
        Me.limAngle.DataType = FZ_CustomControl.DATATYPE.Int
        Me.limAngle.DecimalDigits = 0
        Me.limAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limAngle.Location = New System.Drawing.Point(106, 150)
        Me.limAngle.LowValue = -180.0R
        Me.limAngle.MaxValue = 180.0R
        Me.limAngle.MinValue = -180.0R
        Me.limAngle.Name = "limAngle"
        Me.limAngle.RefreshWindow = Nothing
        Me.limAngle.Size = New System.Drawing.Size(222, 20)
        Me.limAngle.StopChangeEvent = True
        Me.limAngle.TabIndex = 15
        Me.limAngle.Text = "LimitBox2"
        Me.limAngle.TextIdent = ""
        Me.limAngle.TransparentBackground = True
        Me.limAngle.UnitNo = -1
        Me.limAngle.UppValue = 180.0R
        '
        'lblMeassureAngle
        '
        Me.lblMeassureAngle.DataIdent = "angle"
        Me.lblMeassureAngle.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMeassureAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeassureAngle.Location = New System.Drawing.Point(140, 131)
        Me.lblMeassureAngle.Name = "lblMeassureAngle"
        Me.lblMeassureAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeassureAngle.RefreshWindow = Nothing
        Me.lblMeassureAngle.Size = New System.Drawing.Size(109, 16)
        Me.lblMeassureAngle.StopChangeEvent = True
        Me.lblMeassureAngle.TabIndex = 14
        Me.lblMeassureAngle.Text = "-360"
        Me.lblMeassureAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeassureAngle.TextIdent = ""
        Me.lblMeassureAngle.TransparentBackground = True
        Me.lblMeassureAngle.UnitNo = -1
        '
        'lblMessureAngleTitle
        '
        Me.lblMessureAngleTitle.DataIdent = ""
        Me.lblMessureAngleTitle.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMessureAngleTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMessureAngleTitle.Location = New System.Drawing.Point(9, 131)
        Me.lblMessureAngleTitle.Name = "lblMessureAngleTitle"
        Me.lblMessureAngleTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMessureAngleTitle.RefreshWindow = Nothing
        Me.lblMessureAngleTitle.Size = New System.Drawing.Size(123, 16)
        Me.lblMessureAngleTitle.StopChangeEvent = True
        Me.lblMessureAngleTitle.TabIndex = 13
        Me.lblMessureAngleTitle.Text = "計測角度 : "
        Me.lblMessureAngleTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMessureAngleTitle.TextIdent = ""
        Me.lblMessureAngleTitle.TransparentBackground = True
        Me.lblMessureAngleTitle.UnitNo = -1
        '
        'limCorr
        '
        Me.limCorr.ArrayMode = FZ_CustomControl.ARRAYSTYLE.TBArray
        Me.limCorr.BackColor = System.Drawing.SystemColors.Window
        Me.limCorr.DataIdent = ""
        Me.limCorr.DataIdentLow = "lowerCorrelation"
        Me.limCorr.DataIdentUpp = "upperCorrelation"
        Me.limCorr.DataType = FZ_CustomControl.DATATYPE.Int
        Me.limCorr.DecimalDigits = 4
        Me.limCorr.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limCorr.Location = New System.Drawing.Point(106, 202)
        Me.limCorr.LowValue = -9999.9999R
        Me.limCorr.MaxValue = RESOLUTION_MAX
        Me.limCorr.MinValue = -99999.9999R
        Me.limCorr.Name = "limCorr"
        Me.limCorr.RefreshWindow = Nothing
        Me.limCorr.Size = New System.Drawing.Size(222, 20)
        Me.limCorr.StopChangeEvent = True
        Me.limCorr.TabIndex = 12
        Me.limCorr.Text = "LimitBox1"
        Me.limCorr.TextIdent = ""
        Me.limCorr.TransparentBackground = True
        Me.limCorr.UnitNo = -1
        Me.limCorr.UppValue = RESOLUTION_MAX
        '
        'lblMeasCorr
        '
        Me.lblMeasCorr.DataIdent = "correlation"
        Me.lblMeasCorr.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMeasCorr.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasCorr.Location = New System.Drawing.Point(140, 180)
        Me.lblMeasCorr.Name = "lblMeasCorr"
        Me.lblMeasCorr.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasCorr.RefreshWindow = Nothing
        Me.lblMeasCorr.Size = New System.Drawing.Size(109, 16)
        Me.lblMeasCorr.StopChangeEvent = True
        Me.lblMeasCorr.TabIndex = 10
        Me.lblMeasCorr.Text = "-9999.999"
        Me.lblMeasCorr.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasCorr.TextIdent = ""
        Me.lblMeasCorr.TransparentBackground = True
        Me.lblMeasCorr.UnitNo = -1
        '
        'lblMeasSearchY
        '
        Me.lblMeasSearchY.DataIdent = "positionY"
        Me.lblMeasSearchY.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMeasSearchY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasSearchY.Location = New System.Drawing.Point(140, 82)
        Me.lblMeasSearchY.Name = "lblMeasSearchY"
        Me.lblMeasSearchY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasSearchY.RefreshWindow = Nothing
        Me.lblMeasSearchY.Size = New System.Drawing.Size(109, 16)
        Me.lblMeasSearchY.StopChangeEvent = True
        Me.lblMeasSearchY.TabIndex = 8
        Me.lblMeasSearchY.Text = "-9999.999"
        Me.lblMeasSearchY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasSearchY.TextIdent = ""
        Me.lblMeasSearchY.TransparentBackground = True
        Me.lblMeasSearchY.UnitNo = -1
        '
        'lblCorr
        '
        Me.lblCorr.DataIdent = ""
        Me.lblCorr.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblCorr.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCorr.Location = New System.Drawing.Point(9, 181)
        Me.lblCorr.Name = "lblCorr"
        Me.lblCorr.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCorr.RefreshWindow = Nothing
        Me.lblCorr.Size = New System.Drawing.Size(123, 16)
        Me.lblCorr.StopChangeEvent = True
        Me.lblCorr.TabIndex = 11
        Me.lblCorr.Text = "ECM Correlation : "
        Me.lblCorr.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCorr.TextIdent = ""
        Me.lblCorr.TransparentBackground = True
        Me.lblCorr.UnitNo = -1
        '
        'lblMeasSearchX
        '
        Me.lblMeasSearchX.DataIdent = "positionX"
        Me.lblMeasSearchX.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMeasSearchX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasSearchX.Location = New System.Drawing.Point(140, 28)
        Me.lblMeasSearchX.Name = "lblMeasSearchX"
        Me.lblMeasSearchX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasSearchX.RefreshWindow = Nothing
        Me.lblMeasSearchX.Size = New System.Drawing.Size(109, 16)
        Me.lblMeasSearchX.StopChangeEvent = True
        Me.lblMeasSearchX.TabIndex = 7
        Me.lblMeasSearchX.Text = "-9999.999"
        Me.lblMeasSearchX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasSearchX.TextIdent = ""
        Me.lblMeasSearchX.TransparentBackground = True
        Me.lblMeasSearchX.UnitNo = -1
        '
        'limSerchY
        '
        Me.limSerchY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.TBArray
        Me.limSerchY.BackColor = System.Drawing.SystemColors.Window
        Me.limSerchY.DataIdent = ""
        Me.limSerchY.DataIdentLow = "lowerY"
        Me.limSerchY.DataIdentUpp = "upperY"
        Me.limSerchY.DataType = FZ_CustomControl.DATATYPE.Int
        Me.limSerchY.DecimalDigits = 4
        Me.limSerchY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limSerchY.Location = New System.Drawing.Point(106, 104)
        Me.limSerchY.LowValue = -99999.9999R
        Me.limSerchY.MaxValue = RESOLUTION_MAX
        Me.limSerchY.MinValue = -99999.9999R
        Me.limSerchY.Name = "limSerchY"
        Me.limSerchY.RefreshWindow = Nothing
        Me.limSerchY.Size = New System.Drawing.Size(222, 20)
        Me.limSerchY.StopChangeEvent = True
        Me.limSerchY.TabIndex = 5
        Me.limSerchY.Text = "LimitBox2"
        Me.limSerchY.TextIdent = ""
        Me.limSerchY.TransparentBackground = True
        Me.limSerchY.UnitNo = -1
        Me.limSerchY.UppValue = RESOLUTION_MAX
        '
        'lblSerchY
        '
        Me.lblSerchY.DataIdent = ""
        Me.lblSerchY.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblSerchY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSerchY.Location = New System.Drawing.Point(9, 82)
        Me.lblSerchY.Name = "lblSerchY"
        Me.lblSerchY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSerchY.RefreshWindow = Nothing
        Me.lblSerchY.Size = New System.Drawing.Size(123, 16)
        Me.lblSerchY.StopChangeEvent = True
        Me.lblSerchY.TabIndex = 2
        Me.lblSerchY.Text = "サーチ座標Y : "
        Me.lblSerchY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSerchY.TextIdent = ""
        Me.lblSerchY.TransparentBackground = True
        Me.lblSerchY.UnitNo = -1
        '
        'lblSerchX
        '
        Me.lblSerchX.DataIdent = ""
        Me.lblSerchX.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblSerchX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSerchX.Location = New System.Drawing.Point(9, 28)
        Me.lblSerchX.Name = "lblSerchX"
        Me.lblSerchX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSerchX.RefreshWindow = Nothing
        Me.lblSerchX.Size = New System.Drawing.Size(123, 16)
        Me.lblSerchX.StopChangeEvent = True
        Me.lblSerchX.TabIndex = 1
        Me.lblSerchX.Text = "サーチ座標X : "
        Me.lblSerchX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSerchX.TextIdent = ""
        Me.lblSerchX.TransparentBackground = True
        Me.lblSerchX.UnitNo = -1
        '
        'tabMenu7
        '
        Me.tabMenu7.Controls.Add(Me.grpTotalJudge)
        Me.tabMenu7.Controls.Add(Me.coorsetpos)
        Me.tabMenu7.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu7.Name = "tabMenu7"
        Me.tabMenu7.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu7.Text = "出力パラメータ"
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Controls.Add(Me.rdoUndo)
        Me.grpTotalJudge.Controls.Add(Me.rdoDo)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 156)
        Me.grpTotalJudge.Name = "grpTotalJudge"
        Me.grpTotalJudge.Size = New System.Drawing.Size(341, 74)
        Me.grpTotalJudge.TextIdent = ""
        Me.grpTotalJudge.TitleColor = System.Drawing.Color.Black
        Me.grpTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpTotalJudge.TitleText = "総合判定反映"
        Me.grpTotalJudge.TransparentBackground = False
        '
        'rdoUndo
        '
        Me.rdoUndo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoUndo.Checked = True
        Me.rdoUndo.DataIdent = "overallJudge"
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.Int
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(76, 22)
        Me.rdoUndo.TabIndex = 3
        Me.rdoUndo.TabStop = False
        Me.rdoUndo.Text = "しない"
        Me.rdoUndo.TextIdent = ""
        Me.rdoUndo.TransparentBackground = True
        Me.rdoUndo.UnitNo = -1
        Me.rdoUndo.Value = CType(1, Short)
        '
        'rdoDo
        '
        Me.rdoDo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.Int
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(52, 22)
        Me.rdoDo.TabIndex = 2
        Me.rdoDo.TabStop = False
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = ""
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.Value = CType(0, Short)
        '
        'coorsetpos
        '
        Me.coorsetpos.CalibrationMode = FZ_FormBase.CalibrationMode.CalibrationDo
        Me.coorsetpos.CalibrationModeSupport = False
        Me.coorsetpos.CoordinateData = FZ_FormBase.OutPutCoordinate.CoordinateCommon
        Me.coorsetpos.DataIdent = ""
        Me.coorsetpos.DataIdentCalibrationMode = "calibration"
        Me.coorsetpos.DataIdentPositionMode = "outputCoordinate"
        Me.coorsetpos.DataType = FZ_CustomControl.DATATYPE.Int
        Me.coorsetpos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.coorsetpos.Location = New System.Drawing.Point(13, 5)
        Me.coorsetpos.Name = "coorsetpos"
        Me.coorsetpos.RefreshWindow = Nothing
        Me.coorsetpos.ScrollMode = FZ_FormBase.Scroll.ScrollDo
        Me.coorsetpos.ScrollModeSupport = False
        Me.coorsetpos.Size = New System.Drawing.Size(341, 145)
        Me.coorsetpos.StopChangeEvent = True
        Me.coorsetpos.TabIndex = 2
        Me.coorsetpos.TextIdent = ""
        Me.coorsetpos.TransparentBackground = True
        Me.coorsetpos.UnitNo = -1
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
        Me.grpModelRegist.ResumeLayout(False)
        Me.grpMeassure.ResumeLayout(False)
        Me.grpSizeChange.ResumeLayout(False)
        Me.grpEdge.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.grpDeMask.ResumeLayout(False)
        Me.tabMenu4.ResumeLayout(False)
        Me.grpDetUnit.ResumeLayout(False)
        Me.grpDetType.ResumeLayout(False)
        Me.grpPos.ResumeLayout(False)
        Me.tabMenu5.ResumeLayout(False)
        Me.grpOutPutValue.ResumeLayout(False)
        Me.grpRefUnit.ResumeLayout(False)
        Me.grpRefType.ResumeLayout(False)
        Me.grpRefPos.ResumeLayout(False)
        Me.tabMenu6.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.grpJudgeCondition.ResumeLayout(False)
        Me.tabMenu7.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
