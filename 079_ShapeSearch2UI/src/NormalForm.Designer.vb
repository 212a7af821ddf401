Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '注意:  以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabModel = New System.Windows.Forms.TabPage
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.grpModelDetail = New FZ_CustomControl.GroupPanel
        Me.GroupPanel3 = New FZ_CustomControl.GroupPanel
        Me.sldEdgeLevel = New FZ_CustomControl.SliderSet
        Me.LabelEx3 = New FZ_CustomControl.LabelEx
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel
        Me.chkScale = New FZ_CustomControl.CheckBoxEx
        Me.lblScale = New FZ_CustomControl.LabelEx
        Me.chkReverse = New FZ_CustomControl.CheckBoxEx
        Me.limScale = New FZ_CustomControl.LimitBox
        Me.grpImageRegist = New FZ_CustomControl.GroupPanel
        Me.lblModelRegMes = New FZ_CustomControl.LabelEx
        Me.btnModelDel = New FZ_CustomControl.ImageButton
        Me.btnReRegist = New FZ_CustomControl.ImageButton
        Me.btnModelDisp = New FZ_CustomControl.ImageButton
        Me.grpFigsetModel = New FZ_CustomControl.GroupPanel
        Me.chkSaveModelImage = New FZ_CustomControl.CheckBoxEx
        Me.figsetModel = New FZ_CustomControl.FigureSetControl
        Me.btnModelStandard = New FZ_CustomControl.ImageButton
        Me.btnModelDeteil = New FZ_CustomControl.ImageButton
        Me.btnHelp = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.zoomMain = New FZ_CustomControl.ZoomBrowser
        Me.tabRegion = New System.Windows.Forms.TabPage
        Me.figsetRegion = New FZ_CustomControl.FigureSetControl
        Me.tabDetectPoint = New System.Windows.Forms.TabPage
        Me.grpDetUnit = New FZ_CustomControl.GroupPanel
        Me.ucbDetUnit = New FZ_CustomControl.UnitComboBox
        Me.grpDetType = New FZ_CustomControl.GroupPanel
        Me.rdoDetUnitType = New FZ_CustomControl.RadioButtonEx
        Me.rdoDetDirectType = New FZ_CustomControl.RadioButtonEx
        Me.grpPos = New FZ_CustomControl.GroupPanel
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.stdsetPos = New FZ_CustomControl.StandardSet
        Me.tabRefPoint = New System.Windows.Forms.TabPage
        Me.grpOutPutValue = New FZ_CustomControl.GroupPanel
        Me.chkOutPutCoordinate = New FZ_CustomControl.CheckBoxEx
        Me.lblOutPutValueTH = New FZ_CustomControl.LabelEx
        Me.lblOutPutValueY = New FZ_CustomControl.LabelEx
        Me.lblOutPutValueX = New FZ_CustomControl.LabelEx
        Me.lblTH = New FZ_CustomControl.LabelEx
        Me.lblY = New FZ_CustomControl.LabelEx
        Me.lblX = New FZ_CustomControl.LabelEx
        Me.grpRefUnit = New FZ_CustomControl.GroupPanel
        Me.ucbRefUnit = New FZ_CustomControl.UnitComboBox
        Me.chkRefDataSetting = New FZ_CustomControl.CheckBoxEx
        Me.grpRefType = New FZ_CustomControl.GroupPanel
        Me.rdoRefUnitType = New FZ_CustomControl.RadioButtonEx
        Me.rdoRefDirectType = New FZ_CustomControl.RadioButtonEx
        Me.btnMeasureRef = New FZ_CustomControl.ImageButton
        Me.grpRefPos = New FZ_CustomControl.GroupPanel
        Me.vscAngle = New FZ_CustomControl.ValueSetControl
        Me.lblPosition = New FZ_CustomControl.LabelEx
        Me.lblAngle = New FZ_CustomControl.LabelEx
        Me.stdsetRefPos = New FZ_CustomControl.StandardSet
        Me.tabMeasParam = New System.Windows.Forms.TabPage
        Me.GroupPanel2 = New FZ_CustomControl.GroupPanel
        Me.lblTurnRange1 = New FZ_CustomControl.LabelEx
        Me.limTurnRange = New FZ_CustomControl.LimitBox
        Me.chkRotate = New FZ_CustomControl.CheckBoxEx
        Me.lblCount = New FZ_CustomControl.LabelEx
        Me.valsetCount = New FZ_CustomControl.ValueSetControl
        Me.chkMulti = New FZ_CustomControl.CheckBoxEx
        Me.valSearchNo = New FZ_CustomControl.ValueSetControl
        Me.lblSearchNo = New FZ_CustomControl.LabelEx
        Me.lblSort = New FZ_CustomControl.LabelEx
        Me.cmbSortType = New FZ_CustomControl.ComboBoxEx
        Me.lblCandidateLv = New FZ_CustomControl.LabelEx
        Me.valCandidateLv = New FZ_CustomControl.ValueSetControl
        Me.chkSubPic = New FZ_CustomControl.CheckBoxEx
        Me.btnMeassure = New FZ_CustomControl.ImageButton
        Me.lblMeassurement = New FZ_CustomControl.LabelEx
        Me.grpJudgeCondition = New FZ_CustomControl.GroupPanel
        Me.lblSearchNumVal = New FZ_CustomControl.LabelEx
        Me.limSearchNum = New FZ_CustomControl.LimitBox
        Me.lblSearchNum = New FZ_CustomControl.LabelEx
        Me.limCorr = New FZ_CustomControl.LimitBox
        Me.lblSokanVal = New FZ_CustomControl.LabelEx
        Me.lblCorrVal = New FZ_CustomControl.LabelEx
        Me.lblSearchAngleVal = New FZ_CustomControl.LabelEx
        Me.lblSearchYVal = New FZ_CustomControl.LabelEx
        Me.lblSearchXVal = New FZ_CustomControl.LabelEx
        Me.limSearchAngle = New FZ_CustomControl.LimitBox
        Me.limSearchY = New FZ_CustomControl.LimitBox
        Me.limSearchX = New FZ_CustomControl.LimitBox
        Me.lblSerchAngle = New FZ_CustomControl.LabelEx
        Me.lblSerchY = New FZ_CustomControl.LabelEx
        Me.lblSerchX = New FZ_CustomControl.LabelEx
        Me.tabOutput = New System.Windows.Forms.TabPage
        Me.coordSet = New FZ_CustomControl.CoordinateSetControl
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.lblMidLenX = New FZ_CustomControl.LabelEx
        Me.lblOutLenX = New FZ_CustomControl.LabelEx
        Me.lblMidLenY = New FZ_CustomControl.LabelEx
        Me.lblMidLen = New FZ_CustomControl.LabelEx
        Me.lblOutLenY = New FZ_CustomControl.LabelEx
        Me.lblOutLen = New FZ_CustomControl.LabelEx
        Me.lblMidSide = New FZ_CustomControl.LabelEx
        Me.lblOutSide = New FZ_CustomControl.LabelEx
        Me.UnitComboBox1 = New FZ_CustomControl.UnitComboBox
        Me.tcNormal.SuspendLayout()
        Me.tabModel.SuspendLayout()
        Me.grpModelDetail.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.grpImageRegist.SuspendLayout()
        Me.grpFigsetModel.SuspendLayout()
        Me.tabRegion.SuspendLayout()
        Me.tabDetectPoint.SuspendLayout()
        Me.grpDetUnit.SuspendLayout()
        Me.grpDetType.SuspendLayout()
        Me.grpPos.SuspendLayout()
        Me.tabRefPoint.SuspendLayout()
        Me.grpOutPutValue.SuspendLayout()
        Me.grpRefUnit.SuspendLayout()
        Me.grpRefType.SuspendLayout()
        Me.grpRefPos.SuspendLayout()
        Me.tabMeasParam.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.grpJudgeCondition.SuspendLayout()
        Me.tabOutput.SuspendLayout()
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
        Me.tcNormal.Controls.Add(Me.tabModel)
        Me.tcNormal.Controls.Add(Me.tabRegion)
        Me.tcNormal.Controls.Add(Me.tabDetectPoint)
        Me.tcNormal.Controls.Add(Me.tabRefPoint)
        Me.tcNormal.Controls.Add(Me.tabMeasParam)
        Me.tcNormal.Controls.Add(Me.tabOutput)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabModel
        '
        Me.tabModel.Controls.Add(Me.grpModelDetail)
        Me.tabModel.Controls.Add(Me.grpImageRegist)
        Me.tabModel.Controls.Add(Me.grpFigsetModel)
        Me.tabModel.Controls.Add(Me.btnHelp)
        Me.tabModel.Controls.Add(Me.btnCancel)
        Me.tabModel.Controls.Add(Me.btnOK)
        Me.tabModel.Controls.Add(Me.zoomMain)
        Me.tabModel.Controls.Add(Me.imgMain)
        Me.tabModel.Location = New System.Drawing.Point(4, 23)
        Me.tabModel.Name = "tabModel"
        Me.tabModel.Size = New System.Drawing.Size(1016, 701)
        Me.tabModel.Text = "モデル登録"
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInteger)
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 3)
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
        'grpModelDetail
        '
        Me.grpModelDetail.Controls.Add(Me.GroupPanel3)
        Me.grpModelDetail.Controls.Add(Me.GroupPanel1)
        Me.grpModelDetail.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpModelDetail.FrameWidth = 0
        Me.grpModelDetail.Location = New System.Drawing.Point(375, 0)
        Me.grpModelDetail.Name = "grpModelDetail"
        Me.grpModelDetail.Size = New System.Drawing.Size(359, 291)
        Me.grpModelDetail.TextIdent = ""
        Me.grpModelDetail.TitleColor = System.Drawing.Color.Black
        Me.grpModelDetail.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpModelDetail.TitleText = ""
        Me.grpModelDetail.TransparentBackground = False
        Me.grpModelDetail.Visible = False
        '
        'GroupPanel3
        '
        Me.GroupPanel3.Controls.Add(Me.sldEdgeLevel)
        Me.GroupPanel3.Controls.Add(Me.LabelEx3)
        Me.GroupPanel3.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel3.FrameWidth = 2
        Me.GroupPanel3.Location = New System.Drawing.Point(15, 152)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(341, 129)
        Me.GroupPanel3.TextIdent = "EdgeSetting"
        Me.GroupPanel3.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel3.TitleText = "エッジ抽出設定"
        Me.GroupPanel3.TransparentBackground = False
        Me.GroupPanel3.Visible = False
        '
        'sldEdgeLevel
        '
        Me.sldEdgeLevel.DataIdent = "edgeLevelModel"
        Me.sldEdgeLevel.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.sldEdgeLevel.DecimalDigits = 0
        Me.sldEdgeLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldEdgeLevel.Interval = 100
        Me.sldEdgeLevel.LargeChange = 10.0!
        Me.sldEdgeLevel.Location = New System.Drawing.Point(9, 57)
        Me.sldEdgeLevel.MaxValue = 255.0!
        Me.sldEdgeLevel.Measurement = 30.0!
        Me.sldEdgeLevel.MinValue = 0.0!
        Me.sldEdgeLevel.Name = "sldEdgeLevel"
        Me.sldEdgeLevel.PushMargin = 500
        Me.sldEdgeLevel.RefreshWindow = Nothing
        Me.sldEdgeLevel.Size = New System.Drawing.Size(322, 45)
        Me.sldEdgeLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.VERTICAL
        Me.sldEdgeLevel.SmallChange = 1.0!
        Me.sldEdgeLevel.StopChangeEvent = True
        Me.sldEdgeLevel.TabIndex = 3
        Me.sldEdgeLevel.TabStop = False
        Me.sldEdgeLevel.TextIdent = ""
        Me.sldEdgeLevel.TickFrequency = 30.0!
        Me.sldEdgeLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldEdgeLevel.Title = ""
        Me.sldEdgeLevel.TrackBarOnly = False
        Me.sldEdgeLevel.TransparentBackground = True
        Me.sldEdgeLevel.UnitNo = -1
        '
        'LabelEx3
        '
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx3.Location = New System.Drawing.Point(9, 31)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.RefreshWindow = Nothing
        Me.LabelEx3.Size = New System.Drawing.Size(134, 20)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 2
        Me.LabelEx3.Text = "エッジレベル ： "
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx3.TextIdent = "EdgeLevel"
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.chkScale)
        Me.GroupPanel1.Controls.Add(Me.lblScale)
        Me.GroupPanel1.Controls.Add(Me.chkReverse)
        Me.GroupPanel1.Controls.Add(Me.limScale)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 15)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(341, 57)
        Me.GroupPanel1.TextIdent = "ModelParam"
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel1.TitleText = "モデルパラメータ"
        Me.GroupPanel1.TransparentBackground = True
        '
        'chkScale
        '
        Me.chkScale.DataIdent = "changeSize"
        Me.chkScale.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.chkScale.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkScale.Location = New System.Drawing.Point(12, 55)
        Me.chkScale.Name = "chkScale"
        Me.chkScale.RefreshWindow = Nothing
        Me.chkScale.Size = New System.Drawing.Size(109, 18)
        Me.chkScale.TabIndex = 22
        Me.chkScale.Text = "大きさ変動"
        Me.chkScale.TextIdent = "Scaling"
        Me.chkScale.UnitNo = -1
        Me.chkScale.ValueOff = 0
        Me.chkScale.ValueOn = 1
        Me.chkScale.Visible = False
        '
        'lblScale
        '
        Me.lblScale.DataIdent = ""
        Me.lblScale.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblScale.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblScale.Location = New System.Drawing.Point(26, 94)
        Me.lblScale.Name = "lblScale"
        Me.lblScale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScale.RefreshWindow = Nothing
        Me.lblScale.Size = New System.Drawing.Size(95, 18)
        Me.lblScale.StopChangeEvent = True
        Me.lblScale.TabIndex = 24
        Me.lblScale.Text = "変動範囲 : "
        Me.lblScale.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScale.TextIdent = "ScaleRange"
        Me.lblScale.TransparentBackground = True
        Me.lblScale.UnitNo = -1
        Me.lblScale.Visible = False
        '
        'chkReverse
        '
        Me.chkReverse.DataIdent = "reverse"
        Me.chkReverse.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.chkReverse.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkReverse.Location = New System.Drawing.Point(12, 31)
        Me.chkReverse.Name = "chkReverse"
        Me.chkReverse.RefreshWindow = Nothing
        Me.chkReverse.Size = New System.Drawing.Size(145, 22)
        Me.chkReverse.TabIndex = 57
        Me.chkReverse.Text = "白黒反転　　　　"
        Me.chkReverse.TextIdent = "BrightReverse"
        Me.chkReverse.UnitNo = -1
        Me.chkReverse.ValueOff = 0
        Me.chkReverse.ValueOn = 1
        '
        'limScale
        '
        Me.limScale.ArrayMode = FZ_CustomControl.ARRAYSTYLE.VERTICAL
        Me.limScale.BackColor = System.Drawing.SystemColors.Window
        Me.limScale.DataIdent = ""
        Me.limScale.DataIdentLow = "lowerChangeSize"
        Me.limScale.DataIdentUpp = "upperChangeSize"
        Me.limScale.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.limScale.DecimalDigits = 1
        Me.limScale.Enabled = False
        Me.limScale.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limScale.Location = New System.Drawing.Point(146, 94)
        Me.limScale.LowValue = 0.5
        Me.limScale.MaxValue = 2.0!
        Me.limScale.MinValue = 0.5
        Me.limScale.Name = "limScale"
        Me.limScale.RefreshWindow = Nothing
        Me.limScale.Size = New System.Drawing.Size(174, 20)
        Me.limScale.StopChangeEvent = True
        Me.limScale.TabIndex = 5
        Me.limScale.TextIdent = ""
        Me.limScale.TransparentBackground = True
        Me.limScale.UnitNo = -1
        Me.limScale.UppValue = 2.0!
        Me.limScale.Visible = False
        '
        'grpImageRegist
        '
        Me.grpImageRegist.Controls.Add(Me.lblModelRegMes)
        Me.grpImageRegist.Controls.Add(Me.btnModelDel)
        Me.grpImageRegist.Controls.Add(Me.btnReRegist)
        Me.grpImageRegist.Controls.Add(Me.btnModelDisp)
        Me.grpImageRegist.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpImageRegist.FrameWidth = 2
        Me.grpImageRegist.Location = New System.Drawing.Point(13, 556)
        Me.grpImageRegist.Name = "grpImageRegist"
        Me.grpImageRegist.Size = New System.Drawing.Size(341, 95)
        Me.grpImageRegist.TextIdent = "ModelRegImage"
        Me.grpImageRegist.TitleColor = System.Drawing.Color.Black
        Me.grpImageRegist.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpImageRegist.TitleText = "モデル登録画像"
        Me.grpImageRegist.TransparentBackground = True
        '
        'lblModelRegMes
        '
        Me.lblModelRegMes.DataIdent = ""
        Me.lblModelRegMes.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblModelRegMes.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblModelRegMes.ForeColor = System.Drawing.Color.Red
        Me.lblModelRegMes.Location = New System.Drawing.Point(9, 64)
        Me.lblModelRegMes.Name = "lblModelRegMes"
        Me.lblModelRegMes.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblModelRegMes.RefreshWindow = Nothing
        Me.lblModelRegMes.Size = New System.Drawing.Size(297, 15)
        Me.lblModelRegMes.StopChangeEvent = True
        Me.lblModelRegMes.TabIndex = 24
        Me.lblModelRegMes.Text = "モデル登録画像が保存されていません"
        Me.lblModelRegMes.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblModelRegMes.TextIdent = "ModelNoSaveMessage"
        Me.lblModelRegMes.TransparentBackground = True
        Me.lblModelRegMes.UnitNo = -1
        '
        'btnModelDel
        '
        Me.btnModelDel.BorderColor = System.Drawing.Color.Empty
        Me.btnModelDel.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
        Me.btnModelDel.DataIdent = ""
        Me.btnModelDel.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.btnModelDel.DropDownMenu = Nothing
        Me.btnModelDel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnModelDel.Icon = Nothing
        Me.btnModelDel.IconDisabled = Nothing
        Me.btnModelDel.ImageDisabled = Nothing
        Me.btnModelDel.ImageEnabledOFF = Nothing
        Me.btnModelDel.ImageEnabledON = Nothing
        Me.btnModelDel.Location = New System.Drawing.Point(239, 29)
        Me.btnModelDel.Name = "btnModelDel"
        Me.btnModelDel.RefreshWindow = Nothing
        Me.btnModelDel.Size = New System.Drawing.Size(67, 29)
        Me.btnModelDel.StopChangeEvent = True
        Me.btnModelDel.TabIndex = 10
        Me.btnModelDel.Text = "削除"
        Me.btnModelDel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModelDel.TextIdent = "Del"
        Me.btnModelDel.TransparentBackground = True
        Me.btnModelDel.UnitNo = -1
        '
        'btnReRegist
        '
        Me.btnReRegist.BorderColor = System.Drawing.Color.Empty
        Me.btnReRegist.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
        Me.btnReRegist.DataIdent = ""
        Me.btnReRegist.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.btnReRegist.DropDownMenu = Nothing
        Me.btnReRegist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnReRegist.Icon = Nothing
        Me.btnReRegist.IconDisabled = Nothing
        Me.btnReRegist.ImageDisabled = Nothing
        Me.btnReRegist.ImageEnabledOFF = Nothing
        Me.btnReRegist.ImageEnabledON = Nothing
        Me.btnReRegist.Location = New System.Drawing.Point(124, 29)
        Me.btnReRegist.Name = "btnReRegist"
        Me.btnReRegist.RefreshWindow = Nothing
        Me.btnReRegist.Size = New System.Drawing.Size(97, 29)
        Me.btnReRegist.StopChangeEvent = True
        Me.btnReRegist.TabIndex = 9
        Me.btnReRegist.Text = "モデル再登録"
        Me.btnReRegist.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReRegist.TextIdent = "ModelReregist"
        Me.btnReRegist.TransparentBackground = True
        Me.btnReRegist.UnitNo = -1
        '
        'btnModelDisp
        '
        Me.btnModelDisp.BorderColor = System.Drawing.Color.Empty
        Me.btnModelDisp.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
        Me.btnModelDisp.DataIdent = ""
        Me.btnModelDisp.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.btnModelDisp.DropDownMenu = Nothing
        Me.btnModelDisp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnModelDisp.Icon = Nothing
        Me.btnModelDisp.IconDisabled = Nothing
        Me.btnModelDisp.ImageDisabled = Nothing
        Me.btnModelDisp.ImageEnabledOFF = Nothing
        Me.btnModelDisp.ImageEnabledON = Nothing
        Me.btnModelDisp.Location = New System.Drawing.Point(9, 29)
        Me.btnModelDisp.Name = "btnModelDisp"
        Me.btnModelDisp.RefreshWindow = Nothing
        Me.btnModelDisp.Size = New System.Drawing.Size(97, 29)
        Me.btnModelDisp.StopChangeEvent = True
        Me.btnModelDisp.TabIndex = 7
        Me.btnModelDisp.Text = "登録画像表示"
        Me.btnModelDisp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModelDisp.TextIdent = "ModelDisp"
        Me.btnModelDisp.TransparentBackground = True
        Me.btnModelDisp.UnitNo = -1
        '
        'grpFigsetModel
        '
        Me.grpFigsetModel.Controls.Add(Me.chkSaveModelImage)
        Me.grpFigsetModel.Controls.Add(Me.figsetModel)
        Me.grpFigsetModel.Controls.Add(Me.btnModelStandard)
        Me.grpFigsetModel.Controls.Add(Me.btnModelDeteil)
        Me.grpFigsetModel.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFigsetModel.FrameWidth = 0
        Me.grpFigsetModel.Location = New System.Drawing.Point(3, 3)
        Me.grpFigsetModel.Name = "grpFigsetModel"
        Me.grpFigsetModel.Size = New System.Drawing.Size(359, 500)
        Me.grpFigsetModel.TextIdent = ""
        Me.grpFigsetModel.TitleColor = System.Drawing.Color.Black
        Me.grpFigsetModel.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpFigsetModel.TitleText = ""
        Me.grpFigsetModel.TransparentBackground = False
        '
        'chkSaveModelImage
        '
        Me.chkSaveModelImage.DataIdent = "saveModelimage"
        Me.chkSaveModelImage.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.chkSaveModelImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkSaveModelImage.Location = New System.Drawing.Point(0, 413)
        Me.chkSaveModelImage.Name = "chkSaveModelImage"
        Me.chkSaveModelImage.RefreshWindow = Nothing
        Me.chkSaveModelImage.Size = New System.Drawing.Size(166, 22)
        Me.chkSaveModelImage.TabIndex = 46
        Me.chkSaveModelImage.Text = "モデル登録画像を保存"
        Me.chkSaveModelImage.TextIdent = "MakeModel"
        Me.chkSaveModelImage.UnitNo = -1
        Me.chkSaveModelImage.ValueOff = 0
        Me.chkSaveModelImage.ValueOn = 1
        Me.chkSaveModelImage.Visible = False
        '
        'figsetModel
        '
        Me.figsetModel.CautionMessage = "図形登録してください"
        Me.figsetModel.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.figsetModel.CircleMode = CType(0, Short)
        Me.figsetModel.DataIdent = ""
        Me.figsetModel.DataIdentNum_Figure = 0
        Me.figsetModel.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.figsetModel.DeleteDisable = False
        Me.figsetModel.FigureKind = 0
        Me.figsetModel.FigureMax = 1
        Me.figsetModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.figsetModel.ImageWindow = Me.imgMain
        Me.figsetModel.LineArrowMode = True
        Me.figsetModel.Location = New System.Drawing.Point(13, 15)
        Me.figsetModel.Name = "figsetModel"
        Me.figsetModel.NotOnlyFigureEnabled = False
        Me.figsetModel.OrNotEnabled = True
        Me.figsetModel.RefreshWindow = Nothing
        Me.figsetModel.SelectedIndex = 0
        Me.figsetModel.Size = New System.Drawing.Size(320, 420)
        Me.figsetModel.StopChangeEvent = True
        Me.figsetModel.TabIndex = 45
        Me.figsetModel.TextIdent = ""
        Me.figsetModel.TransparentBackground = True
        Me.figsetModel.UnitNo = -1
        '
        'btnModelStandard
        '
        Me.btnModelStandard.BorderColor = System.Drawing.Color.Empty
        Me.btnModelStandard.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
        Me.btnModelStandard.DataIdent = ""
        Me.btnModelStandard.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.btnModelStandard.DropDownMenu = Nothing
        Me.btnModelStandard.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnModelStandard.Icon = Nothing
        Me.btnModelStandard.IconDisabled = Nothing
        Me.btnModelStandard.ImageDisabled = Nothing
        Me.btnModelStandard.ImageEnabledOFF = Nothing
        Me.btnModelStandard.ImageEnabledON = Nothing
        Me.btnModelStandard.Location = New System.Drawing.Point(226, 445)
        Me.btnModelStandard.Name = "btnModelStandard"
        Me.btnModelStandard.RefreshWindow = Nothing
        Me.btnModelStandard.Size = New System.Drawing.Size(107, 48)
        Me.btnModelStandard.StopChangeEvent = True
        Me.btnModelStandard.TabIndex = 48
        Me.btnModelStandard.Text = "戻る"
        Me.btnModelStandard.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModelStandard.TextIdent = "ReturnSetting"
        Me.btnModelStandard.TransparentBackground = True
        Me.btnModelStandard.UnitNo = -1
        Me.btnModelStandard.Visible = False
        '
        'btnModelDeteil
        '
        Me.btnModelDeteil.BorderColor = System.Drawing.Color.Empty
        Me.btnModelDeteil.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
        Me.btnModelDeteil.DataIdent = ""
        Me.btnModelDeteil.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.btnModelDeteil.DropDownMenu = Nothing
        Me.btnModelDeteil.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnModelDeteil.Icon = Nothing
        Me.btnModelDeteil.IconDisabled = Nothing
        Me.btnModelDeteil.ImageDisabled = Nothing
        Me.btnModelDeteil.ImageEnabledOFF = Nothing
        Me.btnModelDeteil.ImageEnabledON = Nothing
        Me.btnModelDeteil.Location = New System.Drawing.Point(226, 445)
        Me.btnModelDeteil.Name = "btnModelDeteil"
        Me.btnModelDeteil.RefreshWindow = Nothing
        Me.btnModelDeteil.Size = New System.Drawing.Size(107, 48)
        Me.btnModelDeteil.StopChangeEvent = True
        Me.btnModelDeteil.TabIndex = 47
        Me.btnModelDeteil.Text = "詳細設定"
        Me.btnModelDeteil.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModelDeteil.TextIdent = "DetailSetting"
        Me.btnModelDeteil.TransparentBackground = True
        Me.btnModelDeteil.UnitNo = -1
        '
        'btnHelp
        '
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.btnHelp.DropDownMenu = Nothing
        Me.btnHelp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnHelp.Icon = Nothing
        Me.btnHelp.IconDisabled = Nothing
        Me.btnHelp.ImageDisabled = CType(resources.GetObject("btnHelp.ImageDisabled"), System.Drawing.Image)
        Me.btnHelp.ImageEnabledOFF = CType(resources.GetObject("btnHelp.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnHelp.ImageEnabledON = CType(resources.GetObject("btnHelp.ImageEnabledON"), System.Drawing.Image)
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
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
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
        Me.zoomMain.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.zoomMain.ImageWindow = Me.imgMain
        Me.zoomMain.Location = New System.Drawing.Point(375, 491)
        Me.zoomMain.Name = "zoomMain"
        Me.zoomMain.RefreshWindow = Nothing
        Me.zoomMain.Size = New System.Drawing.Size(290, 130)
        Me.zoomMain.StopChangeEvent = True
        Me.zoomMain.TabIndex = 1
        Me.zoomMain.TextIdent = ""
        Me.zoomMain.TransparentBackground = True
        Me.zoomMain.UnitNo = -1
        '
        'tabRegion
        '
        Me.tabRegion.Controls.Add(Me.figsetRegion)
        Me.tabRegion.Location = New System.Drawing.Point(4, 23)
        Me.tabRegion.Name = "tabRegion"
        Me.tabRegion.Size = New System.Drawing.Size(1016, 701)
        Me.tabRegion.Text = "計測領域"
        '
        'figsetRegion
        '
        Me.figsetRegion.CautionMessage = ""
        Me.figsetRegion.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.figsetRegion.CircleMode = CType(0, Short)
        Me.figsetRegion.DataIdent = ""
        Me.figsetRegion.DataIdentNum_Figure = 0
        Me.figsetRegion.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.figsetRegion.DeleteDisable = True
        Me.figsetRegion.FigureKind = 0
        Me.figsetRegion.FigureMax = 1
        Me.figsetRegion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.figsetRegion.ImageWindow = Me.imgMain
        Me.figsetRegion.LineArrowMode = True
        Me.figsetRegion.Location = New System.Drawing.Point(13, 15)
        Me.figsetRegion.Name = "figsetRegion"
        Me.figsetRegion.NotOnlyFigureEnabled = False
        Me.figsetRegion.OrNotEnabled = False
        Me.figsetRegion.RefreshWindow = Nothing
        Me.figsetRegion.SelectedIndex = 0
        Me.figsetRegion.Size = New System.Drawing.Size(320, 420)
        Me.figsetRegion.StopChangeEvent = True
        Me.figsetRegion.TabIndex = 40
        Me.figsetRegion.TextIdent = ""
        Me.figsetRegion.TransparentBackground = True
        Me.figsetRegion.UnitNo = -1
        '
        'tabDetectPoint
        '
        Me.tabDetectPoint.Controls.Add(Me.grpDetUnit)
        Me.tabDetectPoint.Controls.Add(Me.grpDetType)
        Me.tabDetectPoint.Controls.Add(Me.grpPos)
        Me.tabDetectPoint.Location = New System.Drawing.Point(4, 23)
        Me.tabDetectPoint.Name = "tabDetectPoint"
        Me.tabDetectPoint.Size = New System.Drawing.Size(1016, 701)
        Me.tabDetectPoint.Text = "検出点"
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
        Me.ucbDetUnit.DataType = FZ_CustomControl.DATATYPE.FLOAT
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
        Me.rdoDetUnitType.DataType = FZ_CustomControl.DATATYPE.FLOAT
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
        Me.rdoDetUnitType.Value = 1
        '
        'rdoDetDirectType
        '
        Me.rdoDetDirectType.Checked = True
        Me.rdoDetDirectType.DataIdent = "detSettingType"
        Me.rdoDetDirectType.DataType = FZ_CustomControl.DATATYPE.FLOAT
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
        Me.rdoDetDirectType.Value = 0
        '
        'grpPos
        '
        Me.grpPos.Controls.Add(Me.LabelEx1)
        Me.grpPos.Controls.Add(Me.stdsetPos)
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
        'LabelEx1
        '
        Me.LabelEx1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx1.Location = New System.Drawing.Point(9, 30)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(54, 15)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 74
        Me.LabelEx1.Text = "位置："
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = "RefPosition"
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'stdsetPos
        '
        Me.stdsetPos.DataIdent = ""
        Me.stdsetPos.DataIdentPosX = "detectionPosX"
        Me.stdsetPos.DataIdentPosY = "detectionPosY"
        Me.stdsetPos.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.stdsetPos.DecimalDigits = 4
        Me.stdsetPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.stdsetPos.ImageWindow = Me.imgMain
        Me.stdsetPos.Interval = 100
        Me.stdsetPos.Location = New System.Drawing.Point(9, 24)
        Me.stdsetPos.MaxX = 99999.9999
        Me.stdsetPos.MaxY = 99999.9999
        Me.stdsetPos.MinX = 0R
        Me.stdsetPos.MinY = 0R
        Me.stdsetPos.Name = "stdsetPos"
        Me.stdsetPos.Position = New System.Drawing.Point(510, 80)
        Me.stdsetPos.PositionX = 510.0R
        Me.stdsetPos.PositionY = 80.0R
        Me.stdsetPos.PushChange = 1.0R
        Me.stdsetPos.PushMargin = 500
        Me.stdsetPos.RefreshWindow = Me.imgMain
        Me.stdsetPos.Size = New System.Drawing.Size(317, 90)
        Me.stdsetPos.StopChangeEvent = False
        Me.stdsetPos.TabIndex = 0
        Me.stdsetPos.TextIdent = ""
        Me.stdsetPos.TransparentBackground = True
        Me.stdsetPos.UnitNo = -1
        '
        'tabRefPoint
        '
        Me.tabRefPoint.Controls.Add(Me.grpOutPutValue)
        Me.tabRefPoint.Controls.Add(Me.grpRefUnit)
        Me.tabRefPoint.Controls.Add(Me.chkRefDataSetting)
        Me.tabRefPoint.Controls.Add(Me.grpRefType)
        Me.tabRefPoint.Controls.Add(Me.btnMeasureRef)
        Me.tabRefPoint.Controls.Add(Me.grpRefPos)
        Me.tabRefPoint.Location = New System.Drawing.Point(4, 23)
        Me.tabRefPoint.Name = "tabRefPoint"
        Me.tabRefPoint.Size = New System.Drawing.Size(1016, 701)
        Me.tabRefPoint.Text = "基準位置"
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
        Me.chkOutPutCoordinate.DataType = FZ_CustomControl.DATATYPE.FLOAT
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
        Me.lblOutPutValueTH.DataType = FZ_CustomControl.DATATYPE.TEXT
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
        Me.lblOutPutValueY.DataType = FZ_CustomControl.DATATYPE.TEXT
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
        Me.lblOutPutValueX.DataType = FZ_CustomControl.DATATYPE.TEXT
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
        Me.lblTH.DataType = FZ_CustomControl.DATATYPE.TEXT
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
        Me.lblY.DataType = FZ_CustomControl.DATATYPE.TEXT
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
        Me.lblX.DataType = FZ_CustomControl.DATATYPE.TEXT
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
        Me.ucbRefUnit.DataType = FZ_CustomControl.DATATYPE.FLOAT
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
        'chkRefDataSetting
        '
        Me.chkRefDataSetting.DataIdent = "updateAngleFlg"
        Me.chkRefDataSetting.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.chkRefDataSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkRefDataSetting.Location = New System.Drawing.Point(8, 273)
        Me.chkRefDataSetting.Name = "chkRefDataSetting"
        Me.chkRefDataSetting.RefreshWindow = Nothing
        Me.chkRefDataSetting.Size = New System.Drawing.Size(250, 22)
        Me.chkRefDataSetting.TabIndex = 76
        Me.chkRefDataSetting.Text = "基準計測時に基準角度の更新を行う"
        Me.chkRefDataSetting.TextIdent = "RefreshAngleMes"
        Me.chkRefDataSetting.UnitNo = -1
        Me.chkRefDataSetting.ValueOff = 0
        Me.chkRefDataSetting.ValueOn = 1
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
        Me.rdoRefUnitType.DataType = FZ_CustomControl.DATATYPE.FLOAT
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
        Me.rdoRefDirectType.DataType = FZ_CustomControl.DATATYPE.FLOAT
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
        'btnMeasureRef
        '
        Me.btnMeasureRef.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasureRef.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
        Me.btnMeasureRef.DataIdent = ""
        Me.btnMeasureRef.DataType = FZ_CustomControl.DATATYPE.TEXT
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
        Me.btnMeasureRef.TabIndex = 57
        Me.btnMeasureRef.Text = "基準計測"
        Me.btnMeasureRef.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasureRef.TextIdent = "MeasureRef"
        Me.btnMeasureRef.TransparentBackground = False
        Me.btnMeasureRef.UnitNo = -1
        '
        'grpRefPos
        '
        Me.grpRefPos.Controls.Add(Me.vscAngle)
        Me.grpRefPos.Controls.Add(Me.lblPosition)
        Me.grpRefPos.Controls.Add(Me.lblAngle)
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
        Me.vscAngle.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VERTICAL
        Me.vscAngle.DataIdent = "referencePosAngle"
        Me.vscAngle.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.vscAngle.DecimalDigits = 4
        Me.vscAngle.Interval = 100
        Me.vscAngle.Location = New System.Drawing.Point(162, 136)
        Me.vscAngle.MaxValue = 180.0!
        Me.vscAngle.MinValue = -180.0!
        Me.vscAngle.Name = "vscAngle"
        Me.vscAngle.PushChange = 1.0!
        Me.vscAngle.PushMargin = 500
        Me.vscAngle.RefreshWindow = Me.imgMain
        Me.vscAngle.Size = New System.Drawing.Size(164, 25)
        Me.vscAngle.StopChangeEvent = True
        Me.vscAngle.TabIndex = 74
        Me.vscAngle.Text = "ValueSetControl1"
        Me.vscAngle.TextIdent = ""
        Me.vscAngle.TransparentBackground = True
        Me.vscAngle.UnitNo = -1
        Me.vscAngle.Value = 0.0!
        '
        'lblPosition
        '
        Me.lblPosition.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lblPosition.DataIdent = ""
        Me.lblPosition.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblPosition.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblPosition.Location = New System.Drawing.Point(9, 30)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPosition.RefreshWindow = Nothing
        Me.lblPosition.Size = New System.Drawing.Size(54, 15)
        Me.lblPosition.StopChangeEvent = True
        Me.lblPosition.TabIndex = 73
        Me.lblPosition.Text = "位置："
        Me.lblPosition.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPosition.TextIdent = "RefPosition"
        Me.lblPosition.TransparentBackground = True
        Me.lblPosition.UnitNo = -1
        '
        'lblAngle
        '
        Me.lblAngle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lblAngle.DataIdent = ""
        Me.lblAngle.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngle.Location = New System.Drawing.Point(9, 142)
        Me.lblAngle.Name = "lblAngle"
        Me.lblAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngle.RefreshWindow = Nothing
        Me.lblAngle.Size = New System.Drawing.Size(54, 15)
        Me.lblAngle.StopChangeEvent = True
        Me.lblAngle.TabIndex = 72
        Me.lblAngle.Text = "角度："
        Me.lblAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngle.TextIdent = "RefAngle"
        Me.lblAngle.TransparentBackground = True
        Me.lblAngle.UnitNo = -1
        '
        'stdsetRefPos
        '
        Me.stdsetRefPos.DataIdent = ""
        Me.stdsetRefPos.DataIdentPosX = "referencePosX"
        Me.stdsetRefPos.DataIdentPosY = "referencePosY"
        Me.stdsetRefPos.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.stdsetRefPos.DecimalDigits = 4
        Me.stdsetRefPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.stdsetRefPos.ImageWindow = Me.imgMain
        Me.stdsetRefPos.Interval = 100
        Me.stdsetRefPos.Location = New System.Drawing.Point(9, 24)
        Me.stdsetRefPos.MaxX = 99999.9999
        Me.stdsetRefPos.MaxY = 99999.9999
        Me.stdsetRefPos.MinX = 0R
        Me.stdsetRefPos.MinY = 0R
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
        'tabMeasParam
        '
        Me.tabMeasParam.Controls.Add(Me.GroupPanel2)
        Me.tabMeasParam.Controls.Add(Me.btnMeassure)
        Me.tabMeasParam.Controls.Add(Me.lblMeassurement)
        Me.tabMeasParam.Controls.Add(Me.grpJudgeCondition)
        Me.tabMeasParam.Location = New System.Drawing.Point(4, 23)
        Me.tabMeasParam.Name = "tabMeasParam"
        Me.tabMeasParam.Size = New System.Drawing.Size(1016, 701)
        Me.tabMeasParam.Text = "計測パラメータ"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.lblTurnRange1)
        Me.GroupPanel2.Controls.Add(Me.limTurnRange)
        Me.GroupPanel2.Controls.Add(Me.chkRotate)
        Me.GroupPanel2.Controls.Add(Me.lblCount)
        Me.GroupPanel2.Controls.Add(Me.valsetCount)
        Me.GroupPanel2.Controls.Add(Me.chkMulti)
        Me.GroupPanel2.Controls.Add(Me.valSearchNo)
        Me.GroupPanel2.Controls.Add(Me.lblSearchNo)
        Me.GroupPanel2.Controls.Add(Me.lblSort)
        Me.GroupPanel2.Controls.Add(Me.cmbSortType)
        Me.GroupPanel2.Controls.Add(Me.lblCandidateLv)
        Me.GroupPanel2.Controls.Add(Me.valCandidateLv)
        Me.GroupPanel2.Controls.Add(Me.chkSubPic)
        Me.GroupPanel2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel2.FrameWidth = 2
        Me.GroupPanel2.Location = New System.Drawing.Point(13, 8)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(341, 240)
        Me.GroupPanel2.TextIdent = "MeasureCond"
        Me.GroupPanel2.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel2.TitleText = "計測条件"
        Me.GroupPanel2.TransparentBackground = True
        '
        'lblTurnRange1
        '
        Me.lblTurnRange1.DataIdent = ""
        Me.lblTurnRange1.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblTurnRange1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTurnRange1.Location = New System.Drawing.Point(32, 98)
        Me.lblTurnRange1.Name = "lblTurnRange1"
        Me.lblTurnRange1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTurnRange1.RefreshWindow = Nothing
        Me.lblTurnRange1.Size = New System.Drawing.Size(95, 18)
        Me.lblTurnRange1.StopChangeEvent = True
        Me.lblTurnRange1.TabIndex = 70
        Me.lblTurnRange1.Text = "回転範囲 : "
        Me.lblTurnRange1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTurnRange1.TextIdent = "RotationAngle"
        Me.lblTurnRange1.TransparentBackground = True
        Me.lblTurnRange1.UnitNo = -1
        '
        'limTurnRange
        '
        Me.limTurnRange.ArrayMode = FZ_CustomControl.ARRAYSTYLE.VERTICAL
        Me.limTurnRange.BackColor = System.Drawing.SystemColors.Window
        Me.limTurnRange.DataIdent = ""
        Me.limTurnRange.DataIdentLow = "startAngle"
        Me.limTurnRange.DataIdentUpp = "endAngle"
        Me.limTurnRange.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.limTurnRange.DecimalDigits = 0
        Me.limTurnRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limTurnRange.Location = New System.Drawing.Point(187, 95)
        Me.limTurnRange.LowValue = -180.0!
        Me.limTurnRange.MaxValue = 180.0!
        Me.limTurnRange.MinValue = -180.0!
        Me.limTurnRange.Name = "limTurnRange"
        Me.limTurnRange.RefreshWindow = Nothing
        Me.limTurnRange.Size = New System.Drawing.Size(140, 20)
        Me.limTurnRange.StopChangeEvent = True
        Me.limTurnRange.TabIndex = 68
        Me.limTurnRange.TextIdent = ""
        Me.limTurnRange.TransparentBackground = True
        Me.limTurnRange.UnitNo = -1
        Me.limTurnRange.UppValue = 180.0!
        '
        'chkRotate
        '
        Me.chkRotate.DataIdent = "rotation"
        Me.chkRotate.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.chkRotate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkRotate.Location = New System.Drawing.Point(9, 72)
        Me.chkRotate.Name = "chkRotate"
        Me.chkRotate.RefreshWindow = Nothing
        Me.chkRotate.Size = New System.Drawing.Size(138, 22)
        Me.chkRotate.TabIndex = 69
        Me.chkRotate.Text = "回転"
        Me.chkRotate.TextIdent = "Rotation"
        Me.chkRotate.UnitNo = -1
        Me.chkRotate.ValueOff = 0
        Me.chkRotate.ValueOn = 1
        '
        'lblCount
        '
        Me.lblCount.DataIdent = ""
        Me.lblCount.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCount.Location = New System.Drawing.Point(32, 154)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCount.RefreshWindow = Nothing
        Me.lblCount.Size = New System.Drawing.Size(117, 16)
        Me.lblCount.StopChangeEvent = True
        Me.lblCount.TabIndex = 67
        Me.lblCount.Text = "検出数 : "
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCount.TextIdent = "SearchNum"
        Me.lblCount.TransparentBackground = True
        Me.lblCount.UnitNo = -1
        '
        'valsetCount
        '
        Me.valsetCount.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VERTICAL
        Me.valsetCount.DataIdent = "extractCount"
        Me.valsetCount.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.valsetCount.DecimalDigits = 0
        Me.valsetCount.Interval = 100
        Me.valsetCount.Location = New System.Drawing.Point(187, 145)
        Me.valsetCount.MaxValue = 32.0!
        Me.valsetCount.MinValue = 1.0!
        Me.valsetCount.Name = "valsetCount"
        Me.valsetCount.PushChange = 1.0!
        Me.valsetCount.PushMargin = 500
        Me.valsetCount.RefreshWindow = Nothing
        Me.valsetCount.Size = New System.Drawing.Size(141, 25)
        Me.valsetCount.StopChangeEvent = True
        Me.valsetCount.TabIndex = 66
        Me.valsetCount.Text = "ValueSetControl1"
        Me.valsetCount.TextIdent = ""
        Me.valsetCount.TransparentBackground = True
        Me.valsetCount.UnitNo = -1
        Me.valsetCount.Value = 32.0!
        '
        'chkMulti
        '
        Me.chkMulti.DataIdent = "isMulti"
        Me.chkMulti.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.chkMulti.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkMulti.Location = New System.Drawing.Point(9, 122)
        Me.chkMulti.Name = "chkMulti"
        Me.chkMulti.RefreshWindow = Nothing
        Me.chkMulti.Size = New System.Drawing.Size(145, 22)
        Me.chkMulti.TabIndex = 65
        Me.chkMulti.Text = "複数点出力"
        Me.chkMulti.TextIdent = "MultipleOutput"
        Me.chkMulti.UnitNo = -1
        Me.chkMulti.ValueOff = 0
        Me.chkMulti.ValueOn = 1
        '
        'valSearchNo
        '
        Me.valSearchNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VERTICAL
        Me.valSearchNo.DataIdent = "searchNo"
        Me.valSearchNo.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.valSearchNo.DecimalDigits = 0
        Me.valSearchNo.Interval = 100
        Me.valSearchNo.Location = New System.Drawing.Point(187, 206)
        Me.valSearchNo.MaxValue = 31.0!
        Me.valSearchNo.MinValue = 0.0!
        Me.valSearchNo.Name = "valSearchNo"
        Me.valSearchNo.PushChange = 1.0!
        Me.valSearchNo.PushMargin = 500
        Me.valSearchNo.RefreshWindow = Nothing
        Me.valSearchNo.Size = New System.Drawing.Size(141, 25)
        Me.valSearchNo.StopChangeEvent = True
        Me.valSearchNo.TabIndex = 64
        Me.valSearchNo.TextIdent = ""
        Me.valSearchNo.TransparentBackground = True
        Me.valSearchNo.UnitNo = -1
        Me.valSearchNo.Value = 0.0!
        '
        'lblSearchNo
        '
        Me.lblSearchNo.DataIdent = ""
        Me.lblSearchNo.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblSearchNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSearchNo.Location = New System.Drawing.Point(32, 211)
        Me.lblSearchNo.Name = "lblSearchNo"
        Me.lblSearchNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSearchNo.RefreshWindow = Nothing
        Me.lblSearchNo.Size = New System.Drawing.Size(117, 16)
        Me.lblSearchNo.StopChangeEvent = True
        Me.lblSearchNo.TabIndex = 63
        Me.lblSearchNo.Text = "サーチ番号 : "
        Me.lblSearchNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSearchNo.TextIdent = "SearchNo"
        Me.lblSearchNo.TransparentBackground = True
        Me.lblSearchNo.UnitNo = -1
        '
        'lblSort
        '
        Me.lblSort.DataIdent = ""
        Me.lblSort.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblSort.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSort.Location = New System.Drawing.Point(32, 179)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSort.RefreshWindow = Nothing
        Me.lblSort.Size = New System.Drawing.Size(117, 16)
        Me.lblSort.StopChangeEvent = True
        Me.lblSort.TabIndex = 62
        Me.lblSort.Text = "ソート : "
        Me.lblSort.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSort.TextIdent = "Sort"
        Me.lblSort.TransparentBackground = True
        Me.lblSort.UnitNo = -1
        '
        'cmbSortType
        '
        Me.cmbSortType.DataIdent = "sort"
        Me.cmbSortType.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.cmbSortType.Items.Add("##SortCorrAsc")
        Me.cmbSortType.Items.Add("##SortCorrDesc")
        Me.cmbSortType.Items.Add("##SortXAsc")
        Me.cmbSortType.Items.Add("##SortXDesc")
        Me.cmbSortType.Items.Add("##SortYAsc")
        Me.cmbSortType.Items.Add("##SortYDesc")
        Me.cmbSortType.Location = New System.Drawing.Point(187, 176)
        Me.cmbSortType.Name = "cmbSortType"
        Me.cmbSortType.RefreshWindow = Nothing
        Me.cmbSortType.Size = New System.Drawing.Size(140, 23)
        Me.cmbSortType.TabIndex = 61
        Me.cmbSortType.UnitNo = -1
        '
        'lblCandidateLv
        '
        Me.lblCandidateLv.DataIdent = ""
        Me.lblCandidateLv.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblCandidateLv.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCandidateLv.Location = New System.Drawing.Point(8, 22)
        Me.lblCandidateLv.Name = "lblCandidateLv"
        Me.lblCandidateLv.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCandidateLv.RefreshWindow = Nothing
        Me.lblCandidateLv.Size = New System.Drawing.Size(117, 16)
        Me.lblCandidateLv.StopChangeEvent = True
        Me.lblCandidateLv.TabIndex = 58
        Me.lblCandidateLv.Text = "候補点レベル : "
        Me.lblCandidateLv.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCandidateLv.TextIdent = "CandidateLv"
        Me.lblCandidateLv.TransparentBackground = True
        Me.lblCandidateLv.UnitNo = -1
        '
        'valCandidateLv
        '
        Me.valCandidateLv.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VERTICAL
        Me.valCandidateLv.DataIdent = "candidateLevel"
        Me.valCandidateLv.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.valCandidateLv.DecimalDigits = 0
        Me.valCandidateLv.Interval = 100
        Me.valCandidateLv.Location = New System.Drawing.Point(187, 17)
        Me.valCandidateLv.MaxValue = 100.0!
        Me.valCandidateLv.MinValue = 0.0!
        Me.valCandidateLv.Name = "valCandidateLv"
        Me.valCandidateLv.PushChange = 1.0!
        Me.valCandidateLv.PushMargin = 500
        Me.valCandidateLv.RefreshWindow = Nothing
        Me.valCandidateLv.Size = New System.Drawing.Size(141, 25)
        Me.valCandidateLv.StopChangeEvent = True
        Me.valCandidateLv.TabIndex = 57
        Me.valCandidateLv.Text = "ValueSetControl1"
        Me.valCandidateLv.TextIdent = ""
        Me.valCandidateLv.TransparentBackground = True
        Me.valCandidateLv.UnitNo = -1
        Me.valCandidateLv.Value = 60.0!
        '
        'chkSubPic
        '
        Me.chkSubPic.DataIdent = "subPixelMeas"
        Me.chkSubPic.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.chkSubPic.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkSubPic.Location = New System.Drawing.Point(9, 42)
        Me.chkSubPic.Name = "chkSubPic"
        Me.chkSubPic.RefreshWindow = Nothing
        Me.chkSubPic.Size = New System.Drawing.Size(145, 22)
        Me.chkSubPic.TabIndex = 56
        Me.chkSubPic.Text = "高精度モード　　　　　"
        Me.chkSubPic.TextIdent = "SubPix"
        Me.chkSubPic.UnitNo = -1
        Me.chkSubPic.ValueOff = 0
        Me.chkSubPic.ValueOn = 1
        '
        'btnMeassure
        '
        Me.btnMeassure.BorderColor = System.Drawing.Color.Empty
        Me.btnMeassure.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
        Me.btnMeassure.DataIdent = ""
        Me.btnMeassure.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.btnMeassure.DropDownMenu = Nothing
        Me.btnMeassure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnMeassure.Icon = Nothing
        Me.btnMeassure.IconDisabled = Nothing
        Me.btnMeassure.ImageDisabled = Nothing
        Me.btnMeassure.ImageEnabledOFF = Nothing
        Me.btnMeassure.ImageEnabledON = Nothing
        Me.btnMeassure.Location = New System.Drawing.Point(248, 302)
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
        Me.lblMeassurement.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblMeassurement.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeassurement.Location = New System.Drawing.Point(22, 305)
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
        Me.grpJudgeCondition.Controls.Add(Me.lblSearchNumVal)
        Me.grpJudgeCondition.Controls.Add(Me.limSearchNum)
        Me.grpJudgeCondition.Controls.Add(Me.lblSearchNum)
        Me.grpJudgeCondition.Controls.Add(Me.limCorr)
        Me.grpJudgeCondition.Controls.Add(Me.lblSokanVal)
        Me.grpJudgeCondition.Controls.Add(Me.lblCorrVal)
        Me.grpJudgeCondition.Controls.Add(Me.lblSearchAngleVal)
        Me.grpJudgeCondition.Controls.Add(Me.lblSearchYVal)
        Me.grpJudgeCondition.Controls.Add(Me.lblSearchXVal)
        Me.grpJudgeCondition.Controls.Add(Me.limSearchAngle)
        Me.grpJudgeCondition.Controls.Add(Me.limSearchY)
        Me.grpJudgeCondition.Controls.Add(Me.limSearchX)
        Me.grpJudgeCondition.Controls.Add(Me.lblSerchAngle)
        Me.grpJudgeCondition.Controls.Add(Me.lblSerchY)
        Me.grpJudgeCondition.Controls.Add(Me.lblSerchX)
        Me.grpJudgeCondition.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeCondition.FrameWidth = 2
        Me.grpJudgeCondition.Location = New System.Drawing.Point(13, 332)
        Me.grpJudgeCondition.Name = "grpJudgeCondition"
        Me.grpJudgeCondition.Size = New System.Drawing.Size(341, 304)
        Me.grpJudgeCondition.TextIdent = "Judge"
        Me.grpJudgeCondition.TitleColor = System.Drawing.Color.Black
        Me.grpJudgeCondition.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeCondition.TitleText = "判定条件"
        Me.grpJudgeCondition.TransparentBackground = False
        '
        'lblSearchNumVal
        '
        Me.lblSearchNumVal.DataIdent = "count"
        Me.lblSearchNumVal.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.lblSearchNumVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSearchNumVal.Location = New System.Drawing.Point(127, 22)
        Me.lblSearchNumVal.Name = "lblSearchNumVal"
        Me.lblSearchNumVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSearchNumVal.RefreshWindow = Nothing
        Me.lblSearchNumVal.Size = New System.Drawing.Size(84, 16)
        Me.lblSearchNumVal.StopChangeEvent = True
        Me.lblSearchNumVal.TabIndex = 15
        Me.lblSearchNumVal.Text = "-99999.9999"
        Me.lblSearchNumVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSearchNumVal.TextIdent = ""
        Me.lblSearchNumVal.TransparentBackground = True
        Me.lblSearchNumVal.UnitNo = -1
        '
        'limSearchNum
        '
        Me.limSearchNum.ArrayMode = FZ_CustomControl.ARRAYSTYLE.VERTICAL
        Me.limSearchNum.BackColor = System.Drawing.SystemColors.Window
        Me.limSearchNum.DataIdent = ""
        Me.limSearchNum.DataIdentLow = "lowerCount"
        Me.limSearchNum.DataIdentUpp = "upperCount"
        Me.limSearchNum.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.limSearchNum.DecimalDigits = 0
        Me.limSearchNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limSearchNum.Location = New System.Drawing.Point(111, 44)
        Me.limSearchNum.LowValue = 0.0!
        Me.limSearchNum.MaxValue = 32.0!
        Me.limSearchNum.MinValue = 0.0!
        Me.limSearchNum.Name = "limSearchNum"
        Me.limSearchNum.RefreshWindow = Nothing
        Me.limSearchNum.Size = New System.Drawing.Size(217, 20)
        Me.limSearchNum.StopChangeEvent = True
        Me.limSearchNum.TabIndex = 14
        Me.limSearchNum.TextIdent = ""
        Me.limSearchNum.TransparentBackground = True
        Me.limSearchNum.UnitNo = -1
        Me.limSearchNum.UppValue = 32.0!
        '
        'lblSearchNum
        '
        Me.lblSearchNum.DataIdent = ""
        Me.lblSearchNum.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblSearchNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSearchNum.Location = New System.Drawing.Point(9, 22)
        Me.lblSearchNum.Name = "lblSearchNum"
        Me.lblSearchNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSearchNum.RefreshWindow = Nothing
        Me.lblSearchNum.Size = New System.Drawing.Size(117, 16)
        Me.lblSearchNum.StopChangeEvent = True
        Me.lblSearchNum.TabIndex = 13
        Me.lblSearchNum.Text = "検出数 : "
        Me.lblSearchNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSearchNum.TextIdent = "SearchNum"
        Me.lblSearchNum.TransparentBackground = True
        Me.lblSearchNum.UnitNo = -1
        '
        'limCorr
        '
        Me.limCorr.ArrayMode = FZ_CustomControl.ARRAYSTYLE.VERTICAL
        Me.limCorr.BackColor = System.Drawing.SystemColors.Window
        Me.limCorr.DataIdent = ""
        Me.limCorr.DataIdentLow = "lowerCorrelation"
        Me.limCorr.DataIdentUpp = "upperCorrelation"
        Me.limCorr.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.limCorr.DecimalDigits = 0
        Me.limCorr.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limCorr.Location = New System.Drawing.Point(111, 266)
        Me.limCorr.LowValue = 0.0!
        Me.limCorr.MaxValue = 100.0!
        Me.limCorr.MinValue = 0.0!
        Me.limCorr.Name = "limCorr"
        Me.limCorr.RefreshWindow = Nothing
        Me.limCorr.Size = New System.Drawing.Size(217, 20)
        Me.limCorr.StopChangeEvent = True
        Me.limCorr.TabIndex = 12
        Me.limCorr.TextIdent = ""
        Me.limCorr.TransparentBackground = True
        Me.limCorr.UnitNo = -1
        Me.limCorr.UppValue = 100.0!
        '
        'lblSokanVal
        '
        Me.lblSokanVal.DataIdent = ""
        Me.lblSokanVal.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblSokanVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSokanVal.Location = New System.Drawing.Point(9, 244)
        Me.lblSokanVal.Name = "lblSokanVal"
        Me.lblSokanVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSokanVal.RefreshWindow = Nothing
        Me.lblSokanVal.Size = New System.Drawing.Size(117, 16)
        Me.lblSokanVal.StopChangeEvent = True
        Me.lblSokanVal.TabIndex = 11
        Me.lblSokanVal.Text = "相関値 : "
        Me.lblSokanVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSokanVal.TextIdent = "Correlation"
        Me.lblSokanVal.TransparentBackground = True
        Me.lblSokanVal.UnitNo = -1
        '
        'lblCorrVal
        '
        Me.lblCorrVal.DataIdent = "correlation"
        Me.lblCorrVal.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblCorrVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCorrVal.Location = New System.Drawing.Point(127, 244)
        Me.lblCorrVal.Name = "lblCorrVal"
        Me.lblCorrVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCorrVal.RefreshWindow = Nothing
        Me.lblCorrVal.Size = New System.Drawing.Size(71, 16)
        Me.lblCorrVal.StopChangeEvent = True
        Me.lblCorrVal.TabIndex = 10
        Me.lblCorrVal.Text = "-9999.999"
        Me.lblCorrVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCorrVal.TextIdent = ""
        Me.lblCorrVal.TransparentBackground = True
        Me.lblCorrVal.UnitNo = -1
        '
        'lblSearchAngleVal
        '
        Me.lblSearchAngleVal.DataIdent = "angle"
        Me.lblSearchAngleVal.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblSearchAngleVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSearchAngleVal.Location = New System.Drawing.Point(127, 188)
        Me.lblSearchAngleVal.Name = "lblSearchAngleVal"
        Me.lblSearchAngleVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSearchAngleVal.RefreshWindow = Nothing
        Me.lblSearchAngleVal.Size = New System.Drawing.Size(84, 16)
        Me.lblSearchAngleVal.StopChangeEvent = True
        Me.lblSearchAngleVal.TabIndex = 9
        Me.lblSearchAngleVal.Text = "-9999.999"
        Me.lblSearchAngleVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSearchAngleVal.TextIdent = ""
        Me.lblSearchAngleVal.TransparentBackground = True
        Me.lblSearchAngleVal.UnitNo = -1
        '
        'lblSearchYVal
        '
        Me.lblSearchYVal.DataIdent = "positionY"
        Me.lblSearchYVal.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblSearchYVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSearchYVal.Location = New System.Drawing.Point(127, 131)
        Me.lblSearchYVal.Name = "lblSearchYVal"
        Me.lblSearchYVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSearchYVal.RefreshWindow = Nothing
        Me.lblSearchYVal.Size = New System.Drawing.Size(84, 16)
        Me.lblSearchYVal.StopChangeEvent = True
        Me.lblSearchYVal.TabIndex = 8
        Me.lblSearchYVal.Text = "-99999.9999"
        Me.lblSearchYVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSearchYVal.TextIdent = ""
        Me.lblSearchYVal.TransparentBackground = True
        Me.lblSearchYVal.UnitNo = -1
        '
        'lblSearchXVal
        '
        Me.lblSearchXVal.DataIdent = "positionX"
        Me.lblSearchXVal.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblSearchXVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSearchXVal.Location = New System.Drawing.Point(127, 74)
        Me.lblSearchXVal.Name = "lblSearchXVal"
        Me.lblSearchXVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSearchXVal.RefreshWindow = Nothing
        Me.lblSearchXVal.Size = New System.Drawing.Size(84, 16)
        Me.lblSearchXVal.StopChangeEvent = True
        Me.lblSearchXVal.TabIndex = 7
        Me.lblSearchXVal.Text = "-99999.9999"
        Me.lblSearchXVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSearchXVal.TextIdent = ""
        Me.lblSearchXVal.TransparentBackground = True
        Me.lblSearchXVal.UnitNo = -1
        '
        'limSearchAngle
        '
        Me.limSearchAngle.ArrayMode = FZ_CustomControl.ARRAYSTYLE.VERTICAL
        Me.limSearchAngle.BackColor = System.Drawing.SystemColors.Window
        Me.limSearchAngle.DataIdent = ""
        Me.limSearchAngle.DataIdentLow = "lowerAngle"
        Me.limSearchAngle.DataIdentUpp = "upperAngle"
        Me.limSearchAngle.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.limSearchAngle.DecimalDigits = 0
        Me.limSearchAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limSearchAngle.Location = New System.Drawing.Point(111, 210)
        Me.limSearchAngle.LowValue = -180.0!
        Me.limSearchAngle.MaxValue = 180.0!
        Me.limSearchAngle.MinValue = -180.0!
        Me.limSearchAngle.Name = "limSearchAngle"
        Me.limSearchAngle.RefreshWindow = Nothing
        Me.limSearchAngle.Size = New System.Drawing.Size(217, 20)
        Me.limSearchAngle.StopChangeEvent = True
        Me.limSearchAngle.TabIndex = 6
        Me.limSearchAngle.TextIdent = ""
        Me.limSearchAngle.TransparentBackground = True
        Me.limSearchAngle.UnitNo = -1
        Me.limSearchAngle.UppValue = 180.0!
        '
        'limSearchY
        '
        Me.limSearchY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.VERTICAL
        Me.limSearchY.BackColor = System.Drawing.SystemColors.Window
        Me.limSearchY.DataIdent = ""
        Me.limSearchY.DataIdentLow = "lowerY"
        Me.limSearchY.DataIdentUpp = "upperY"
        Me.limSearchY.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.limSearchY.DecimalDigits = 4
        Me.limSearchY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limSearchY.Location = New System.Drawing.Point(111, 153)
        Me.limSearchY.LowValue = -99999.9999
        Me.limSearchY.MaxValue = 99999.9999
        Me.limSearchY.MinValue = -99999.9999
        Me.limSearchY.Name = "limSearchY"
        Me.limSearchY.RefreshWindow = Nothing
        Me.limSearchY.Size = New System.Drawing.Size(217, 20)
        Me.limSearchY.StopChangeEvent = True
        Me.limSearchY.TabIndex = 5
        Me.limSearchY.Text = "LimitBox2"
        Me.limSearchY.TextIdent = ""
        Me.limSearchY.TransparentBackground = True
        Me.limSearchY.UnitNo = -1
        Me.limSearchY.UppValue = 99999.9999
        '
        'limSearchX
        '
        Me.limSearchX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.VERTICAL
        Me.limSearchX.BackColor = System.Drawing.SystemColors.Window
        Me.limSearchX.DataIdent = ""
        Me.limSearchX.DataIdentLow = "lowerX"
        Me.limSearchX.DataIdentUpp = "upperX"
        Me.limSearchX.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.limSearchX.DecimalDigits = 4
        Me.limSearchX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limSearchX.Location = New System.Drawing.Point(111, 96)
        Me.limSearchX.LowValue = -99999.9999
        Me.limSearchX.MaxValue = 99999.9999
        Me.limSearchX.MinValue = -99999.9999
        Me.limSearchX.Name = "limSearchX"
        Me.limSearchX.RefreshWindow = Nothing
        Me.limSearchX.Size = New System.Drawing.Size(217, 20)
        Me.limSearchX.StopChangeEvent = True
        Me.limSearchX.TabIndex = 4
        Me.limSearchX.Text = "LimitBox1"
        Me.limSearchX.TextIdent = ""
        Me.limSearchX.TransparentBackground = True
        Me.limSearchX.UnitNo = -1
        Me.limSearchX.UppValue = 99999.9999
        '
        'lblSerchAngle
        '
        Me.lblSerchAngle.DataIdent = ""
        Me.lblSerchAngle.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblSerchAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSerchAngle.Location = New System.Drawing.Point(9, 188)
        Me.lblSerchAngle.Name = "lblSerchAngle"
        Me.lblSerchAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSerchAngle.RefreshWindow = Nothing
        Me.lblSerchAngle.Size = New System.Drawing.Size(117, 16)
        Me.lblSerchAngle.StopChangeEvent = True
        Me.lblSerchAngle.TabIndex = 3
        Me.lblSerchAngle.Text = "検出角度 : "
        Me.lblSerchAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSerchAngle.TextIdent = "SearchAngle"
        Me.lblSerchAngle.TransparentBackground = True
        Me.lblSerchAngle.UnitNo = -1
        '
        'lblSerchY
        '
        Me.lblSerchY.DataIdent = ""
        Me.lblSerchY.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblSerchY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSerchY.Location = New System.Drawing.Point(9, 131)
        Me.lblSerchY.Name = "lblSerchY"
        Me.lblSerchY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSerchY.RefreshWindow = Nothing
        Me.lblSerchY.Size = New System.Drawing.Size(117, 16)
        Me.lblSerchY.StopChangeEvent = True
        Me.lblSerchY.TabIndex = 2
        Me.lblSerchY.Text = "検出点座標Y : "
        Me.lblSerchY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSerchY.TextIdent = "SearchY"
        Me.lblSerchY.TransparentBackground = True
        Me.lblSerchY.UnitNo = -1
        '
        'lblSerchX
        '
        Me.lblSerchX.DataIdent = ""
        Me.lblSerchX.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblSerchX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSerchX.Location = New System.Drawing.Point(9, 74)
        Me.lblSerchX.Name = "lblSerchX"
        Me.lblSerchX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSerchX.RefreshWindow = Nothing
        Me.lblSerchX.Size = New System.Drawing.Size(117, 16)
        Me.lblSerchX.StopChangeEvent = True
        Me.lblSerchX.TabIndex = 1
        Me.lblSerchX.Text = "検出点座標X : "
        Me.lblSerchX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSerchX.TextIdent = "SearchX"
        Me.lblSerchX.TransparentBackground = True
        Me.lblSerchX.UnitNo = -1
        '
        'tabOutput
        '
        Me.tabOutput.Controls.Add(Me.coordSet)
        Me.tabOutput.Controls.Add(Me.grpTotalJudge)
        Me.tabOutput.Location = New System.Drawing.Point(4, 23)
        Me.tabOutput.Name = "tabOutput"
        Me.tabOutput.Size = New System.Drawing.Size(1016, 701)
        Me.tabOutput.Text = "出力パラメータ"
        '
        'coordSet
        '
        Me.coordSet.CalibrationMode = CType(0, Short)
        Me.coordSet.CalibrationModeSupport = False
        Me.coordSet.CoordinateData = CType(0, Short)
        Me.coordSet.DataIdent = ""
        Me.coordSet.DataIdentCalibrationMode = "calibration"
        Me.coordSet.DataIdentPositionMode = "outputCoordinate"
        Me.coordSet.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.coordSet.Location = New System.Drawing.Point(13, 15)
        Me.coordSet.Name = "coordSet"
        Me.coordSet.RefreshWindow = Nothing
        Me.coordSet.ScrollMode = CType(0, Short)
        Me.coordSet.ScrollModeSupport = False
        Me.coordSet.Size = New System.Drawing.Size(341, 145)
        Me.coordSet.StopChangeEvent = True
        Me.coordSet.TabIndex = 17
        Me.coordSet.Text = "CoordinateSetControl1"
        Me.coordSet.TextIdent = ""
        Me.coordSet.TransparentBackground = True
        Me.coordSet.UnitNo = -1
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
        Me.rdoUndo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoUndo.DataIdent = "overallJudge"
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(70, 22)
        Me.rdoUndo.TabIndex = 6
        Me.rdoUndo.TabStop = False
        Me.rdoUndo.Text = "しない"
        Me.rdoUndo.TextIdent = "DoNot"
        Me.rdoUndo.TransparentBackground = True
        Me.rdoUndo.UnitNo = -1
        Me.rdoUndo.Value = 1
        '
        'rdoDo
        '
        Me.rdoDo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.FLOAT
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(52, 22)
        Me.rdoDo.TabIndex = 5
        Me.rdoDo.TabStop = False
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = "Do"
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.Value = 0
        '
        'lblMidLenX
        '
        Me.lblMidLenX.DataIdent = ""
        Me.lblMidLenX.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblMidLenX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMidLenX.Location = New System.Drawing.Point(50, 102)
        Me.lblMidLenX.Name = "lblMidLenX"
        Me.lblMidLenX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMidLenX.RefreshWindow = Nothing
        Me.lblMidLenX.Size = New System.Drawing.Size(15, 20)
        Me.lblMidLenX.StopChangeEvent = True
        Me.lblMidLenX.TabIndex = 70
        Me.lblMidLenX.Text = "X"
        Me.lblMidLenX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMidLenX.TextIdent = "X"
        Me.lblMidLenX.TransparentBackground = True
        Me.lblMidLenX.UnitNo = -1
        '
        'lblOutLenX
        '
        Me.lblOutLenX.DataIdent = ""
        Me.lblOutLenX.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblOutLenX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOutLenX.Location = New System.Drawing.Point(50, 31)
        Me.lblOutLenX.Name = "lblOutLenX"
        Me.lblOutLenX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutLenX.RefreshWindow = Nothing
        Me.lblOutLenX.Size = New System.Drawing.Size(15, 20)
        Me.lblOutLenX.StopChangeEvent = True
        Me.lblOutLenX.TabIndex = 68
        Me.lblOutLenX.Text = "X"
        Me.lblOutLenX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutLenX.TextIdent = "X"
        Me.lblOutLenX.TransparentBackground = True
        Me.lblOutLenX.UnitNo = -1
        '
        'lblMidLenY
        '
        Me.lblMidLenY.DataIdent = ""
        Me.lblMidLenY.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblMidLenY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMidLenY.Location = New System.Drawing.Point(180, 102)
        Me.lblMidLenY.Name = "lblMidLenY"
        Me.lblMidLenY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMidLenY.RefreshWindow = Nothing
        Me.lblMidLenY.Size = New System.Drawing.Size(15, 20)
        Me.lblMidLenY.StopChangeEvent = True
        Me.lblMidLenY.TabIndex = 63
        Me.lblMidLenY.Text = "Y"
        Me.lblMidLenY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMidLenY.TextIdent = "Y"
        Me.lblMidLenY.TransparentBackground = True
        Me.lblMidLenY.UnitNo = -1
        '
        'lblMidLen
        '
        Me.lblMidLen.DataIdent = ""
        Me.lblMidLen.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblMidLen.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMidLen.Location = New System.Drawing.Point(5, 102)
        Me.lblMidLen.Name = "lblMidLen"
        Me.lblMidLen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMidLen.RefreshWindow = Nothing
        Me.lblMidLen.Size = New System.Drawing.Size(45, 20)
        Me.lblMidLen.StopChangeEvent = True
        Me.lblMidLen.TabIndex = 61
        Me.lblMidLen.Text = "長さ :"
        Me.lblMidLen.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMidLen.TextIdent = "Len"
        Me.lblMidLen.TransparentBackground = True
        Me.lblMidLen.UnitNo = -1
        '
        'lblOutLenY
        '
        Me.lblOutLenY.DataIdent = ""
        Me.lblOutLenY.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblOutLenY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOutLenY.Location = New System.Drawing.Point(187, 31)
        Me.lblOutLenY.Name = "lblOutLenY"
        Me.lblOutLenY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutLenY.RefreshWindow = Nothing
        Me.lblOutLenY.Size = New System.Drawing.Size(15, 20)
        Me.lblOutLenY.StopChangeEvent = True
        Me.lblOutLenY.TabIndex = 53
        Me.lblOutLenY.Text = "Y"
        Me.lblOutLenY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutLenY.TextIdent = "Y"
        Me.lblOutLenY.TransparentBackground = True
        Me.lblOutLenY.UnitNo = -1
        '
        'lblOutLen
        '
        Me.lblOutLen.DataIdent = ""
        Me.lblOutLen.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblOutLen.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOutLen.Location = New System.Drawing.Point(5, 31)
        Me.lblOutLen.Name = "lblOutLen"
        Me.lblOutLen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutLen.RefreshWindow = Nothing
        Me.lblOutLen.Size = New System.Drawing.Size(45, 20)
        Me.lblOutLen.StopChangeEvent = True
        Me.lblOutLen.TabIndex = 50
        Me.lblOutLen.Text = "長さ :"
        Me.lblOutLen.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutLen.TextIdent = "Len"
        Me.lblOutLen.TransparentBackground = True
        Me.lblOutLen.UnitNo = -1
        '
        'lblMidSide
        '
        Me.lblMidSide.DataIdent = ""
        Me.lblMidSide.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblMidSide.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMidSide.Location = New System.Drawing.Point(5, 78)
        Me.lblMidSide.Name = "lblMidSide"
        Me.lblMidSide.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMidSide.RefreshWindow = Nothing
        Me.lblMidSide.Size = New System.Drawing.Size(55, 15)
        Me.lblMidSide.StopChangeEvent = True
        Me.lblMidSide.TabIndex = 59
        Me.lblMidSide.Text = "中抜き :"
        Me.lblMidSide.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMidSide.TextIdent = "MidSide"
        Me.lblMidSide.TransparentBackground = True
        Me.lblMidSide.UnitNo = -1
        '
        'lblOutSide
        '
        Me.lblOutSide.DataIdent = ""
        Me.lblOutSide.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.lblOutSide.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOutSide.Location = New System.Drawing.Point(5, 7)
        Me.lblOutSide.Name = "lblOutSide"
        Me.lblOutSide.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutSide.RefreshWindow = Nothing
        Me.lblOutSide.Size = New System.Drawing.Size(55, 15)
        Me.lblOutSide.StopChangeEvent = True
        Me.lblOutSide.TabIndex = 58
        Me.lblOutSide.Text = "外枠 :"
        Me.lblOutSide.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutSide.TextIdent = "OutSide"
        Me.lblOutSide.TransparentBackground = True
        Me.lblOutSide.UnitNo = -1
        '
        'UnitComboBox1
        '
        Me.UnitComboBox1.DataIdent = ""
        Me.UnitComboBox1.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.UnitComboBox1.FilterCategories = Nothing
        Me.UnitComboBox1.FilterCategory = 0
        Me.UnitComboBox1.FilterItemName = ""
        Me.UnitComboBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.UnitComboBox1.ItemNo = -1
        Me.UnitComboBox1.Location = New System.Drawing.Point(120, 26)
        Me.UnitComboBox1.MaxUnitNo = -1
        Me.UnitComboBox1.MinUnitNo = -1
        Me.UnitComboBox1.Name = "UnitComboBox1"
        Me.UnitComboBox1.NothingString = "なし"
        Me.UnitComboBox1.RefreshEnabled = True
        Me.UnitComboBox1.RefreshWindow = Nothing
        Me.UnitComboBox1.Size = New System.Drawing.Size(200, 20)
        Me.UnitComboBox1.StopChangeEvent = True
        Me.UnitComboBox1.SupportNothing = True
        Me.UnitComboBox1.TabIndex = 0
        Me.UnitComboBox1.Text = "UnitComboBox1"
        Me.UnitComboBox1.TextIdent = ""
        Me.UnitComboBox1.TransparentBackground = True
        Me.UnitComboBox1.UnitNo = -1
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
        Me.tabModel.ResumeLayout(False)
        Me.grpModelDetail.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.grpImageRegist.ResumeLayout(False)
        Me.grpFigsetModel.ResumeLayout(False)
        Me.tabRegion.ResumeLayout(False)
        Me.tabDetectPoint.ResumeLayout(False)
        Me.grpDetUnit.ResumeLayout(False)
        Me.grpDetType.ResumeLayout(False)
        Me.grpPos.ResumeLayout(False)
        Me.tabRefPoint.ResumeLayout(False)
        Me.grpOutPutValue.ResumeLayout(False)
        Me.grpRefUnit.ResumeLayout(False)
        Me.grpRefType.ResumeLayout(False)
        Me.grpRefPos.ResumeLayout(False)
        Me.tabMeasParam.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.grpJudgeCondition.ResumeLayout(False)
        Me.tabOutput.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
