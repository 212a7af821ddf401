<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
  Inherits ProcItemForm.ProcItemForm

  'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Windows フォーム デザイナで必要です。
  Private components As System.ComponentModel.IContainer

  'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
  'Windows フォーム デザイナを使用して変更できます。  
  'コード エディタを使って変更しないでください。
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
    Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
    Me.tabMenu1 = New System.Windows.Forms.TabPage
    Me.grpCalculate = New FZ_CustomControl.GroupPanel
    Me.lblCulcResult = New FZ_CustomControl.LabelEx
    Me.lblTitleCulcResult = New FZ_CustomControl.LabelEx
    Me.chkShowComment = New FZ_CustomControl.CheckBoxEx
    Me.valDataNum = New FZ_CustomControl.ValueSetControl
    Me.lblDataNum = New FZ_CustomControl.LabelEx
    Me.calclist = New FZ_CustomControl.CalculationList
    Me.btnCancel = New FZ_CustomControl.ImageButton
    Me.btnOK = New FZ_CustomControl.ImageButton
    Me.tcNormal = New System.Windows.Forms.TabControl
    Me.tabMenu2 = New System.Windows.Forms.TabPage
    Me.grpOutPutFormat = New FZ_CustomControl.GroupPanel
    Me.grpPlcLinkSetting = New FZ_CustomControl.GroupPanel
    Me.numOffset = New FZ_CustomControl.NumericBox
    Me.lblOffset = New FZ_CustomControl.LabelEx
    Me.lblPlcLinkSetting = New FZ_CustomControl.LabelEx
    Me.lblDecimalOutputForm = New FZ_CustomControl.LabelEx
    Me.grpPanelDecimalOutputForm = New FZ_CustomControl.GroupPanel
    Me.rdoFloatingPoint = New FZ_CustomControl.RadioButtonEx
    Me.rdoFixedPoint = New FZ_CustomControl.RadioButtonEx
    Me.grppnlEternet = New FZ_CustomControl.GroupPanel
    Me.grppnlIPAdress = New FZ_CustomControl.GroupPanel
    Me.numIpadress4 = New FZ_CustomControl.NumericBox
    Me.lblIP = New FZ_CustomControl.LabelEx
    Me.numIpadress1 = New FZ_CustomControl.NumericBox
    Me.numIpadress2 = New FZ_CustomControl.NumericBox
    Me.numIpadress3 = New FZ_CustomControl.NumericBox
    Me.lblEternetTitle = New FZ_CustomControl.LabelEx
    Me.rdoIpAdressDivInputIp = New FZ_CustomControl.RadioButtonEx
    Me.rdoIpAdressDivSysData = New FZ_CustomControl.RadioButtonEx
    Me.rdoEthernet = New FZ_CustomControl.RadioButtonEx
    Me.grppnlRS232 = New FZ_CustomControl.GroupPanel
    Me.grpPlusNumber = New FZ_CustomControl.GroupPanel
    Me.rdoPlus = New FZ_CustomControl.RadioButtonEx
    Me.rdoNothing = New FZ_CustomControl.RadioButtonEx
    Me.lblPlusNumber = New FZ_CustomControl.LabelEx
    Me.grp0Sup = New FZ_CustomControl.GroupPanel
    Me.rdo0SupOff = New FZ_CustomControl.RadioButtonEx
    Me.rdo0SupOn = New FZ_CustomControl.RadioButtonEx
    Me.lbl0Sup = New FZ_CustomControl.LabelEx
    Me.grpPanelNegative = New FZ_CustomControl.GroupPanel
    Me.rdoeight = New FZ_CustomControl.RadioButtonEx
    Me.rdoMinus = New FZ_CustomControl.RadioButtonEx
    Me.cmbInteger = New FZ_CustomControl.ComboBoxEx
    Me.lblDigits2 = New FZ_CustomControl.LabelEx
    Me.cmbSmallNumber = New FZ_CustomControl.ComboBoxEx
    Me.lblDigits1 = New FZ_CustomControl.LabelEx
    Me.cmbField = New FZ_CustomControl.ComboBoxEx
    Me.LabelEx2 = New FZ_CustomControl.LabelEx
    Me.cmbRecord = New FZ_CustomControl.ComboBoxEx
    Me.lblRecord = New FZ_CustomControl.LabelEx
    Me.rdoBinary = New FZ_CustomControl.RadioButtonEx
    Me.lblField = New FZ_CustomControl.LabelEx
    Me.rdoAscii = New FZ_CustomControl.RadioButtonEx
    Me.lblNegativeNumber = New FZ_CustomControl.LabelEx
    Me.lblSmallNumber = New FZ_CustomControl.LabelEx
    Me.lblOutputData = New FZ_CustomControl.LabelEx
    Me.lblInteger = New FZ_CustomControl.LabelEx
    Me.rdoRS232 = New FZ_CustomControl.RadioButtonEx
    Me.lblRSMethodTitle = New FZ_CustomControl.LabelEx
    Me.tabMenu1.SuspendLayout()
    Me.grpCalculate.SuspendLayout()
    Me.tcNormal.SuspendLayout()
    Me.tabMenu2.SuspendLayout()
    Me.grpOutPutFormat.SuspendLayout()
    Me.grpPlcLinkSetting.SuspendLayout()
    Me.grpPanelDecimalOutputForm.SuspendLayout()
    Me.grppnlEternet.SuspendLayout()
    Me.grppnlIPAdress.SuspendLayout()
    Me.grppnlRS232.SuspendLayout()
    Me.grpPlusNumber.SuspendLayout()
    Me.grp0Sup.SuspendLayout()
    Me.grpPanelNegative.SuspendLayout()
    Me.SuspendLayout()
    '
    'tsbNormal
    '
    Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
    Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
    Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
    Me.tsbNormal.ButtonWidth = 120
    Me.tsbNormal.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
    Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
    Me.tsbNormal.Name = "tsbNormal"
    Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
    Me.tsbNormal.TabControl = Nothing
    Me.tsbNormal.TabIndex = 0
    '
    'tabMenu1
    '
    Me.tabMenu1.Controls.Add(Me.grpCalculate)
    Me.tabMenu1.Controls.Add(Me.btnCancel)
    Me.tabMenu1.Controls.Add(Me.btnOK)
    Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
    Me.tabMenu1.Name = "tabMenu1"
    Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
    Me.tabMenu1.Text = "設定"
    '
    'grpCalculate
    '
    Me.grpCalculate.Controls.Add(Me.lblCulcResult)
    Me.grpCalculate.Controls.Add(Me.lblTitleCulcResult)
    Me.grpCalculate.Controls.Add(Me.chkShowComment)
    Me.grpCalculate.Controls.Add(Me.valDataNum)
    Me.grpCalculate.Controls.Add(Me.lblDataNum)
    Me.grpCalculate.Controls.Add(Me.calclist)
    Me.grpCalculate.FrameColor = System.Drawing.Color.RoyalBlue
    Me.grpCalculate.FrameWidth = 2
    Me.grpCalculate.Location = New System.Drawing.Point(13, 15)
    Me.grpCalculate.Name = "grpCalculate"
    Me.grpCalculate.Size = New System.Drawing.Size(984, 486)
    Me.grpCalculate.TextIdent = ""
    Me.grpCalculate.TitleColor = System.Drawing.SystemColors.WindowText
    Me.grpCalculate.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.grpCalculate.TitleText = "出力データ"
    Me.grpCalculate.TransparentBackground = False
    '
    'lblCulcResult
    '
    Me.lblCulcResult.DataIdent = ""
    Me.lblCulcResult.DataType = CType(0, Short)
    Me.lblCulcResult.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblCulcResult.Location = New System.Drawing.Point(652, 401)
    Me.lblCulcResult.Name = "lblCulcResult"
    Me.lblCulcResult.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblCulcResult.RefreshWindow = Nothing
    Me.lblCulcResult.Size = New System.Drawing.Size(200, 16)
    Me.lblCulcResult.StopChangeEvent = True
    Me.lblCulcResult.TabIndex = 15
    Me.lblCulcResult.Text = "0.0000"
    Me.lblCulcResult.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblCulcResult.TextIdent = ""
    Me.lblCulcResult.TransparentBackground = True
    Me.lblCulcResult.UnitNo = -1
    '
    'lblTitleCulcResult
    '
    Me.lblTitleCulcResult.DataIdent = ""
    Me.lblTitleCulcResult.DataType = CType(0, Short)
    Me.lblTitleCulcResult.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblTitleCulcResult.Location = New System.Drawing.Point(537, 401)
    Me.lblTitleCulcResult.Name = "lblTitleCulcResult"
    Me.lblTitleCulcResult.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblTitleCulcResult.RefreshWindow = Nothing
    Me.lblTitleCulcResult.Size = New System.Drawing.Size(121, 21)
    Me.lblTitleCulcResult.StopChangeEvent = True
    Me.lblTitleCulcResult.TabIndex = 14
    Me.lblTitleCulcResult.Text = "現在の演算結果："
    Me.lblTitleCulcResult.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblTitleCulcResult.TextIdent = "lblTitleCulcResult"
    Me.lblTitleCulcResult.TransparentBackground = True
    Me.lblTitleCulcResult.UnitNo = -1
    '
    'chkShowComment
    '
    Me.chkShowComment.DataIdent = ""
    Me.chkShowComment.DataType = CType(0, Short)
    Me.chkShowComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.chkShowComment.Location = New System.Drawing.Point(147, 279)
    Me.chkShowComment.Name = "chkShowComment"
    Me.chkShowComment.RefreshWindow = Nothing
    Me.chkShowComment.Size = New System.Drawing.Size(152, 20)
    Me.chkShowComment.TabIndex = 13
    Me.chkShowComment.Text = "コメントを表示する"
    Me.chkShowComment.TextIdent = "CommentView"
    Me.chkShowComment.UnitNo = -1
    Me.chkShowComment.ValueOff = 0
    Me.chkShowComment.ValueOn = 1
    '
    'valDataNum
    '
    Me.valDataNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.[DEFAULT]
    Me.valDataNum.DataIdent = "dataNum"
    Me.valDataNum.DataType = CType(1, Short)
    Me.valDataNum.DecimalDigits = 0
    Me.valDataNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.valDataNum.Interval = 100
    Me.valDataNum.Location = New System.Drawing.Point(215, 27)
    Me.valDataNum.MaxValue = 256
    Me.valDataNum.MinValue = 8
    Me.valDataNum.Name = "valDataNum"
    Me.valDataNum.PushChange = 1
    Me.valDataNum.PushMargin = 500
    Me.valDataNum.RefreshWindow = Nothing
    Me.valDataNum.Size = New System.Drawing.Size(148, 25)
    Me.valDataNum.StopChangeEvent = True
    Me.valDataNum.TabIndex = 12
    Me.valDataNum.Text = "ValueSetControl1"
    Me.valDataNum.TextIdent = ""
    Me.valDataNum.TransparentBackground = True
    Me.valDataNum.UnitNo = -1
    Me.valDataNum.Value = 8
    '
    'lblDataNum
    '
    Me.lblDataNum.DataIdent = ""
    Me.lblDataNum.DataType = CType(0, Short)
    Me.lblDataNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblDataNum.Location = New System.Drawing.Point(18, 34)
    Me.lblDataNum.Name = "lblDataNum"
    Me.lblDataNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblDataNum.RefreshWindow = Nothing
    Me.lblDataNum.Size = New System.Drawing.Size(191, 25)
    Me.lblDataNum.StopChangeEvent = True
    Me.lblDataNum.TabIndex = 11
    Me.lblDataNum.Text = "データ個数 :"
    Me.lblDataNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblDataNum.TextIdent = "dataNum"
    Me.lblDataNum.TransparentBackground = True
    Me.lblDataNum.UnitNo = -1
    '
    'calclist
    '
    Me.calclist.CalculateCount = 8
    Me.calclist.CommentEnabled = False
    Me.calclist.DataIdent = ""
    Me.calclist.DataIdentHeader_Calc = "setupData"
    Me.calclist.DataIdentHeader_Comment = "comment"
    Me.calclist.DataIdentHeader_JdgLow = ""
    Me.calclist.DataIdentHeader_JdgUpp = ""
    Me.calclist.DataIdentHeader_Result = "resultData"
    Me.calclist.DataType = CType(1, Short)
    Me.calclist.DecimalDigits = 4
    Me.calclist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.calclist.JudgeEnabled = False
    Me.calclist.Location = New System.Drawing.Point(18, 71)
    Me.calclist.MaxLengthCalculate = 0
    Me.calclist.MaxLengthComment = 1000
    Me.calclist.Name = "calclist"
    Me.calclist.RefreshWindow = Nothing
    Me.calclist.SelectedIndex = 0
    Me.calclist.Size = New System.Drawing.Size(944, 402)
    Me.calclist.StopChangeEvent = True
    Me.calclist.TabIndex = 10
    Me.calclist.TextIdent = ""
    Me.calclist.TransparentBackground = True
    Me.calclist.UnitNo = -1
    '
    'btnCancel
    '
    Me.btnCancel.BorderColor = System.Drawing.Color.Empty
    Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Image
    Me.btnCancel.DataIdent = ""
    Me.btnCancel.DataType = CType(0, Short)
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
    Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Image
    Me.btnOK.DataIdent = ""
    Me.btnOK.DataType = CType(0, Short)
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
    'tcNormal
    '
    Me.tcNormal.Controls.Add(Me.tabMenu1)
    Me.tcNormal.Controls.Add(Me.tabMenu2)
    Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.tcNormal.Location = New System.Drawing.Point(0, 16)
    Me.tcNormal.Name = "tcNormal"
    Me.tcNormal.SelectedIndex = 0
    Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
    Me.tcNormal.TabIndex = 1
    '
    'tabMenu2
    '
    Me.tabMenu2.Controls.Add(Me.grpOutPutFormat)
    Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
    Me.tabMenu2.Name = "tabMenu2"
    Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
    Me.tabMenu2.Text = "出力フォーマット"
    '
    'grpOutPutFormat
    '
    Me.grpOutPutFormat.Controls.Add(Me.grpPlcLinkSetting)
    Me.grpOutPutFormat.Controls.Add(Me.grppnlEternet)
    Me.grpOutPutFormat.Controls.Add(Me.rdoEthernet)
    Me.grpOutPutFormat.Controls.Add(Me.grppnlRS232)
    Me.grpOutPutFormat.Controls.Add(Me.rdoRS232)
    Me.grpOutPutFormat.Controls.Add(Me.lblRSMethodTitle)
    Me.grpOutPutFormat.FrameColor = System.Drawing.Color.RoyalBlue
    Me.grpOutPutFormat.FrameWidth = 2
    Me.grpOutPutFormat.Location = New System.Drawing.Point(13, 15)
    Me.grpOutPutFormat.Name = "grpOutPutFormat"
    Me.grpOutPutFormat.Size = New System.Drawing.Size(380, 602)
    Me.grpOutPutFormat.TextIdent = ""
    Me.grpOutPutFormat.TitleColor = System.Drawing.SystemColors.WindowText
    Me.grpOutPutFormat.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.grpOutPutFormat.TitleText = "出力設定"
    Me.grpOutPutFormat.TransparentBackground = False
    '
    'grpPlcLinkSetting
    '
    Me.grpPlcLinkSetting.Controls.Add(Me.numOffset)
    Me.grpPlcLinkSetting.Controls.Add(Me.lblOffset)
    Me.grpPlcLinkSetting.Controls.Add(Me.lblPlcLinkSetting)
    Me.grpPlcLinkSetting.Controls.Add(Me.lblDecimalOutputForm)
    Me.grpPlcLinkSetting.Controls.Add(Me.grpPanelDecimalOutputForm)
    Me.grpPlcLinkSetting.FrameColor = System.Drawing.SystemColors.Control
    Me.grpPlcLinkSetting.FrameWidth = 0
    Me.grpPlcLinkSetting.Location = New System.Drawing.Point(28, 487)
    Me.grpPlcLinkSetting.Name = "grpPlcLinkSetting"
    Me.grpPlcLinkSetting.Size = New System.Drawing.Size(348, 108)
    Me.grpPlcLinkSetting.TextIdent = ""
    Me.grpPlcLinkSetting.TitleColor = System.Drawing.Color.Black
    Me.grpPlcLinkSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.grpPlcLinkSetting.TitleText = ""
    Me.grpPlcLinkSetting.TransparentBackground = True
    '
    'numOffset
    '
    Me.numOffset.BackColor = System.Drawing.SystemColors.Window
    Me.numOffset.DataIdent = "OutputOffset"
    Me.numOffset.DataType = CType(1, Short)
    Me.numOffset.DecimalDigits = 0
    Me.numOffset.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.numOffset.Location = New System.Drawing.Point(186, 74)
    Me.numOffset.MaxValue = 99999
    Me.numOffset.Measurement = 0
    Me.numOffset.MinValue = 0
    Me.numOffset.Name = "numOffset"
    Me.numOffset.RefreshWindow = Nothing
    Me.numOffset.Size = New System.Drawing.Size(136, 20)
    Me.numOffset.StopChangeEvent = True
    Me.numOffset.TabIndex = 33
    Me.numOffset.TextIdent = ""
    Me.numOffset.TransparentBackground = False
    Me.numOffset.UnitNo = -1
    Me.numOffset.Value = 0
    '
    'lblOffset
    '
    Me.lblOffset.DataIdent = ""
    Me.lblOffset.DataType = CType(0, Short)
    Me.lblOffset.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblOffset.Location = New System.Drawing.Point(20, 79)
    Me.lblOffset.Name = "lblOffset"
    Me.lblOffset.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblOffset.RefreshWindow = Nothing
    Me.lblOffset.Size = New System.Drawing.Size(155, 15)
    Me.lblOffset.StopChangeEvent = True
    Me.lblOffset.TabIndex = 32
    Me.lblOffset.Text = "オフセット : "
    Me.lblOffset.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblOffset.TextIdent = "OutputOffset"
    Me.lblOffset.TransparentBackground = True
    Me.lblOffset.UnitNo = -1
    '
    'lblPlcLinkSetting
    '
    Me.lblPlcLinkSetting.DataIdent = ""
    Me.lblPlcLinkSetting.DataType = CType(0, Short)
    Me.lblPlcLinkSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblPlcLinkSetting.Location = New System.Drawing.Point(6, 3)
    Me.lblPlcLinkSetting.Name = "lblPlcLinkSetting"
    Me.lblPlcLinkSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblPlcLinkSetting.RefreshWindow = Nothing
    Me.lblPlcLinkSetting.Size = New System.Drawing.Size(155, 15)
    Me.lblPlcLinkSetting.StopChangeEvent = True
    Me.lblPlcLinkSetting.TabIndex = 30
    Me.lblPlcLinkSetting.Text = "PLCリンク設定 : "
    Me.lblPlcLinkSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblPlcLinkSetting.TextIdent = ""
    Me.lblPlcLinkSetting.TransparentBackground = True
    Me.lblPlcLinkSetting.UnitNo = -1
    '
    'lblDecimalOutputForm
    '
    Me.lblDecimalOutputForm.DataIdent = ""
    Me.lblDecimalOutputForm.DataType = CType(0, Short)
    Me.lblDecimalOutputForm.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblDecimalOutputForm.Location = New System.Drawing.Point(23, 24)
    Me.lblDecimalOutputForm.Name = "lblDecimalOutputForm"
    Me.lblDecimalOutputForm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblDecimalOutputForm.RefreshWindow = Nothing
    Me.lblDecimalOutputForm.Size = New System.Drawing.Size(155, 15)
    Me.lblDecimalOutputForm.StopChangeEvent = True
    Me.lblDecimalOutputForm.TabIndex = 27
    Me.lblDecimalOutputForm.Text = "出力形式 : "
    Me.lblDecimalOutputForm.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblDecimalOutputForm.TextIdent = ""
    Me.lblDecimalOutputForm.TransparentBackground = True
    Me.lblDecimalOutputForm.UnitNo = -1
    '
    'grpPanelDecimalOutputForm
    '
    Me.grpPanelDecimalOutputForm.Controls.Add(Me.rdoFloatingPoint)
    Me.grpPanelDecimalOutputForm.Controls.Add(Me.rdoFixedPoint)
    Me.grpPanelDecimalOutputForm.FrameColor = System.Drawing.SystemColors.Control
    Me.grpPanelDecimalOutputForm.FrameWidth = 0
    Me.grpPanelDecimalOutputForm.Location = New System.Drawing.Point(39, 45)
    Me.grpPanelDecimalOutputForm.Name = "grpPanelDecimalOutputForm"
    Me.grpPanelDecimalOutputForm.Size = New System.Drawing.Size(306, 23)
    Me.grpPanelDecimalOutputForm.TextIdent = ""
    Me.grpPanelDecimalOutputForm.TitleColor = System.Drawing.Color.Black
    Me.grpPanelDecimalOutputForm.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.grpPanelDecimalOutputForm.TitleText = ""
    Me.grpPanelDecimalOutputForm.TransparentBackground = True
    '
    'rdoFloatingPoint
    '
    Me.rdoFloatingPoint.DataIdent = "decOutputForm"
    Me.rdoFloatingPoint.DataType = CType(1, Short)
    Me.rdoFloatingPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.rdoFloatingPoint.Location = New System.Drawing.Point(155, 3)
    Me.rdoFloatingPoint.Name = "rdoFloatingPoint"
    Me.rdoFloatingPoint.RefreshWindow = Nothing
    Me.rdoFloatingPoint.Size = New System.Drawing.Size(145, 22)
    Me.rdoFloatingPoint.TabIndex = 1
    Me.rdoFloatingPoint.TabStop = False
    Me.rdoFloatingPoint.Text = "浮動小数点"
    Me.rdoFloatingPoint.TextIdent = ""
    Me.rdoFloatingPoint.TransparentBackground = True
    Me.rdoFloatingPoint.UnitNo = -1
    Me.rdoFloatingPoint.Value = 1
    '
    'rdoFixedPoint
    '
    Me.rdoFixedPoint.Checked = True
    Me.rdoFixedPoint.DataIdent = "decOutputForm"
    Me.rdoFixedPoint.DataType = CType(1, Short)
    Me.rdoFixedPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.rdoFixedPoint.Location = New System.Drawing.Point(4, 3)
    Me.rdoFixedPoint.Name = "rdoFixedPoint"
    Me.rdoFixedPoint.RefreshWindow = Nothing
    Me.rdoFixedPoint.Size = New System.Drawing.Size(145, 22)
    Me.rdoFixedPoint.TabIndex = 0
    Me.rdoFixedPoint.Text = "固定小数点"
    Me.rdoFixedPoint.TextIdent = ""
    Me.rdoFixedPoint.TransparentBackground = True
    Me.rdoFixedPoint.UnitNo = -1
    Me.rdoFixedPoint.Value = 0
    '
    'grppnlEternet
    '
    Me.grppnlEternet.Controls.Add(Me.grppnlIPAdress)
    Me.grppnlEternet.Controls.Add(Me.lblEternetTitle)
    Me.grppnlEternet.Controls.Add(Me.rdoIpAdressDivInputIp)
    Me.grppnlEternet.Controls.Add(Me.rdoIpAdressDivSysData)
    Me.grppnlEternet.FrameColor = System.Drawing.SystemColors.Control
    Me.grppnlEternet.FrameWidth = 0
    Me.grppnlEternet.Location = New System.Drawing.Point(28, 340)
    Me.grppnlEternet.Name = "grppnlEternet"
    Me.grppnlEternet.Size = New System.Drawing.Size(348, 141)
    Me.grppnlEternet.TextIdent = ""
    Me.grppnlEternet.TitleColor = System.Drawing.Color.Black
    Me.grppnlEternet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.grppnlEternet.TitleText = ""
    Me.grppnlEternet.TransparentBackground = True
    '
    'grppnlIPAdress
    '
    Me.grppnlIPAdress.Controls.Add(Me.numIpadress4)
    Me.grppnlIPAdress.Controls.Add(Me.lblIP)
    Me.grppnlIPAdress.Controls.Add(Me.numIpadress1)
    Me.grppnlIPAdress.Controls.Add(Me.numIpadress2)
    Me.grppnlIPAdress.Controls.Add(Me.numIpadress3)
    Me.grppnlIPAdress.FrameColor = System.Drawing.SystemColors.Control
    Me.grppnlIPAdress.FrameWidth = 0
    Me.grppnlIPAdress.Location = New System.Drawing.Point(30, 79)
    Me.grppnlIPAdress.Name = "grppnlIPAdress"
    Me.grppnlIPAdress.Size = New System.Drawing.Size(301, 52)
    Me.grppnlIPAdress.TextIdent = ""
    Me.grppnlIPAdress.TitleColor = System.Drawing.Color.Black
    Me.grppnlIPAdress.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.grppnlIPAdress.TitleText = ""
    Me.grppnlIPAdress.TransparentBackground = True
    '
    'numIpadress4
    '
    Me.numIpadress4.BackColor = System.Drawing.SystemColors.Window
    Me.numIpadress4.DataIdent = "iPAddress4"
    Me.numIpadress4.DataType = CType(1, Short)
    Me.numIpadress4.DecimalDigits = 0
    Me.numIpadress4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.numIpadress4.Location = New System.Drawing.Point(242, 29)
    Me.numIpadress4.MaxValue = 255
    Me.numIpadress4.Measurement = 100
    Me.numIpadress4.MinValue = 0
    Me.numIpadress4.Name = "numIpadress4"
    Me.numIpadress4.RefreshWindow = Nothing
    Me.numIpadress4.Size = New System.Drawing.Size(50, 20)
    Me.numIpadress4.StopChangeEvent = True
    Me.numIpadress4.TabIndex = 31
    Me.numIpadress4.Text = "NumericBox4"
    Me.numIpadress4.TextIdent = ""
    Me.numIpadress4.TransparentBackground = False
    Me.numIpadress4.UnitNo = -1
    Me.numIpadress4.Value = 100
    '
    'lblIP
    '
    Me.lblIP.DataIdent = ""
    Me.lblIP.DataType = CType(0, Short)
    Me.lblIP.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblIP.Location = New System.Drawing.Point(21, 5)
    Me.lblIP.Name = "lblIP"
    Me.lblIP.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblIP.RefreshWindow = Nothing
    Me.lblIP.Size = New System.Drawing.Size(146, 16)
    Me.lblIP.StopChangeEvent = True
    Me.lblIP.TabIndex = 32
    Me.lblIP.Text = "IPアドレス : "
    Me.lblIP.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblIP.TextIdent = ""
    Me.lblIP.TransparentBackground = True
    Me.lblIP.UnitNo = -1
    '
    'numIpadress1
    '
    Me.numIpadress1.BackColor = System.Drawing.SystemColors.Window
    Me.numIpadress1.DataIdent = "iPAddress1"
    Me.numIpadress1.DataType = CType(1, Short)
    Me.numIpadress1.DecimalDigits = 0
    Me.numIpadress1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.numIpadress1.Location = New System.Drawing.Point(74, 29)
    Me.numIpadress1.MaxValue = 223
    Me.numIpadress1.Measurement = 100
    Me.numIpadress1.MinValue = 1
    Me.numIpadress1.Name = "numIpadress1"
    Me.numIpadress1.RefreshWindow = Nothing
    Me.numIpadress1.Size = New System.Drawing.Size(50, 20)
    Me.numIpadress1.StopChangeEvent = True
    Me.numIpadress1.TabIndex = 28
    Me.numIpadress1.Text = "NumericBox1"
    Me.numIpadress1.TextIdent = ""
    Me.numIpadress1.TransparentBackground = False
    Me.numIpadress1.UnitNo = -1
    Me.numIpadress1.Value = 100
    '
    'numIpadress2
    '
    Me.numIpadress2.BackColor = System.Drawing.SystemColors.Window
    Me.numIpadress2.DataIdent = "iPAddress2"
    Me.numIpadress2.DataType = CType(1, Short)
    Me.numIpadress2.DecimalDigits = 0
    Me.numIpadress2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.numIpadress2.Location = New System.Drawing.Point(130, 29)
    Me.numIpadress2.MaxValue = 255
    Me.numIpadress2.Measurement = 100
    Me.numIpadress2.MinValue = 0
    Me.numIpadress2.Name = "numIpadress2"
    Me.numIpadress2.RefreshWindow = Nothing
    Me.numIpadress2.Size = New System.Drawing.Size(50, 20)
    Me.numIpadress2.StopChangeEvent = True
    Me.numIpadress2.TabIndex = 29
    Me.numIpadress2.Text = "NumericBox2"
    Me.numIpadress2.TextIdent = ""
    Me.numIpadress2.TransparentBackground = False
    Me.numIpadress2.UnitNo = -1
    Me.numIpadress2.Value = 100
    '
    'numIpadress3
    '
    Me.numIpadress3.BackColor = System.Drawing.SystemColors.Window
    Me.numIpadress3.DataIdent = "iPAddress3"
    Me.numIpadress3.DataType = CType(1, Short)
    Me.numIpadress3.DecimalDigits = 0
    Me.numIpadress3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.numIpadress3.Location = New System.Drawing.Point(186, 29)
    Me.numIpadress3.MaxValue = 255
    Me.numIpadress3.Measurement = 100
    Me.numIpadress3.MinValue = 0
    Me.numIpadress3.Name = "numIpadress3"
    Me.numIpadress3.RefreshWindow = Nothing
    Me.numIpadress3.Size = New System.Drawing.Size(50, 20)
    Me.numIpadress3.StopChangeEvent = True
    Me.numIpadress3.TabIndex = 30
    Me.numIpadress3.Text = "NumericBox3"
    Me.numIpadress3.TextIdent = ""
    Me.numIpadress3.TransparentBackground = False
    Me.numIpadress3.UnitNo = -1
    Me.numIpadress3.Value = 100
    '
    'lblEternetTitle
    '
    Me.lblEternetTitle.DataIdent = ""
    Me.lblEternetTitle.DataType = CType(0, Short)
    Me.lblEternetTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblEternetTitle.Location = New System.Drawing.Point(3, 3)
    Me.lblEternetTitle.Name = "lblEternetTitle"
    Me.lblEternetTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblEternetTitle.RefreshWindow = Nothing
    Me.lblEternetTitle.Size = New System.Drawing.Size(192, 15)
    Me.lblEternetTitle.StopChangeEvent = True
    Me.lblEternetTitle.TabIndex = 25
    Me.lblEternetTitle.Text = "出力先IPアドレスの設定 : "
    Me.lblEternetTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblEternetTitle.TextIdent = ""
    Me.lblEternetTitle.TransparentBackground = True
    Me.lblEternetTitle.UnitNo = -1
    '
    'rdoIpAdressDivInputIp
    '
    Me.rdoIpAdressDivInputIp.DataIdent = "iPAddressDiv"
    Me.rdoIpAdressDivInputIp.DataType = CType(1, Short)
    Me.rdoIpAdressDivInputIp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.rdoIpAdressDivInputIp.Location = New System.Drawing.Point(20, 55)
    Me.rdoIpAdressDivInputIp.Name = "rdoIpAdressDivInputIp"
    Me.rdoIpAdressDivInputIp.RefreshWindow = Nothing
    Me.rdoIpAdressDivInputIp.Size = New System.Drawing.Size(289, 22)
    Me.rdoIpAdressDivInputIp.TabIndex = 38
    Me.rdoIpAdressDivInputIp.TabStop = False
    Me.rdoIpAdressDivInputIp.Text = "下記のIPアドレス"
    Me.rdoIpAdressDivInputIp.TextIdent = ""
    Me.rdoIpAdressDivInputIp.TransparentBackground = True
    Me.rdoIpAdressDivInputIp.UnitNo = -1
    Me.rdoIpAdressDivInputIp.Value = 1
    '
    'rdoIpAdressDivSysData
    '
    Me.rdoIpAdressDivSysData.Checked = True
    Me.rdoIpAdressDivSysData.DataIdent = "iPAddressDiv"
    Me.rdoIpAdressDivSysData.DataType = CType(1, Short)
    Me.rdoIpAdressDivSysData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.rdoIpAdressDivSysData.Location = New System.Drawing.Point(20, 28)
    Me.rdoIpAdressDivSysData.Name = "rdoIpAdressDivSysData"
    Me.rdoIpAdressDivSysData.RefreshWindow = Nothing
    Me.rdoIpAdressDivSysData.Size = New System.Drawing.Size(325, 22)
    Me.rdoIpAdressDivSysData.TabIndex = 37
    Me.rdoIpAdressDivSysData.TabStop = False
    Me.rdoIpAdressDivSysData.Text = "システム（システム-通信-イーサネット）を参照"
    Me.rdoIpAdressDivSysData.TextIdent = ""
    Me.rdoIpAdressDivSysData.TransparentBackground = True
    Me.rdoIpAdressDivSysData.UnitNo = -1
    Me.rdoIpAdressDivSysData.Value = 0
    '
    'rdoEthernet
    '
    Me.rdoEthernet.DataIdent = "comSelect"
    Me.rdoEthernet.DataType = CType(1, Short)
    Me.rdoEthernet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.rdoEthernet.Location = New System.Drawing.Point(202, 47)
    Me.rdoEthernet.Name = "rdoEthernet"
    Me.rdoEthernet.RefreshWindow = Nothing
    Me.rdoEthernet.Size = New System.Drawing.Size(135, 22)
    Me.rdoEthernet.TabIndex = 25
    Me.rdoEthernet.TabStop = False
    Me.rdoEthernet.Text = "Ethernet"
    Me.rdoEthernet.TextIdent = "rdoEthernet"
    Me.rdoEthernet.TransparentBackground = True
    Me.rdoEthernet.UnitNo = -1
    Me.rdoEthernet.Value = 0
    '
    'grppnlRS232
    '
    Me.grppnlRS232.Controls.Add(Me.grpPlusNumber)
    Me.grppnlRS232.Controls.Add(Me.lblPlusNumber)
    Me.grppnlRS232.Controls.Add(Me.grp0Sup)
    Me.grppnlRS232.Controls.Add(Me.lbl0Sup)
    Me.grppnlRS232.Controls.Add(Me.grpPanelNegative)
    Me.grppnlRS232.Controls.Add(Me.cmbInteger)
    Me.grppnlRS232.Controls.Add(Me.lblDigits2)
    Me.grppnlRS232.Controls.Add(Me.cmbSmallNumber)
    Me.grppnlRS232.Controls.Add(Me.lblDigits1)
    Me.grppnlRS232.Controls.Add(Me.cmbField)
    Me.grppnlRS232.Controls.Add(Me.LabelEx2)
    Me.grppnlRS232.Controls.Add(Me.cmbRecord)
    Me.grppnlRS232.Controls.Add(Me.lblRecord)
    Me.grppnlRS232.Controls.Add(Me.rdoBinary)
    Me.grppnlRS232.Controls.Add(Me.lblField)
    Me.grppnlRS232.Controls.Add(Me.rdoAscii)
    Me.grppnlRS232.Controls.Add(Me.lblNegativeNumber)
    Me.grppnlRS232.Controls.Add(Me.lblSmallNumber)
    Me.grppnlRS232.Controls.Add(Me.lblOutputData)
    Me.grppnlRS232.Controls.Add(Me.lblInteger)
    Me.grppnlRS232.FrameColor = System.Drawing.SystemColors.Control
    Me.grppnlRS232.FrameWidth = 0
    Me.grppnlRS232.Location = New System.Drawing.Point(28, 71)
    Me.grppnlRS232.Name = "grppnlRS232"
    Me.grppnlRS232.Size = New System.Drawing.Size(348, 263)
    Me.grppnlRS232.TextIdent = ""
    Me.grppnlRS232.TitleColor = System.Drawing.SystemColors.Control
    Me.grppnlRS232.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.grppnlRS232.TitleText = ""
    Me.grppnlRS232.TransparentBackground = True
    '
    'grpPlusNumber
    '
    Me.grpPlusNumber.Controls.Add(Me.rdoPlus)
    Me.grpPlusNumber.Controls.Add(Me.rdoNothing)
    Me.grpPlusNumber.FrameColor = System.Drawing.SystemColors.Control
    Me.grpPlusNumber.FrameWidth = 0
    Me.grpPlusNumber.Location = New System.Drawing.Point(153, 150)
    Me.grpPlusNumber.Name = "grpPlusNumber"
    Me.grpPlusNumber.Size = New System.Drawing.Size(181, 23)
    Me.grpPlusNumber.TextIdent = ""
    Me.grpPlusNumber.TitleColor = System.Drawing.Color.Black
    Me.grpPlusNumber.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.grpPlusNumber.TitleText = ""
    Me.grpPlusNumber.TransparentBackground = True
    '
    'rdoPlus
    '
    Me.rdoPlus.DataIdent = "plusNum"
    Me.rdoPlus.DataType = CType(1, Short)
    Me.rdoPlus.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.rdoPlus.Location = New System.Drawing.Point(103, 3)
    Me.rdoPlus.Name = "rdoPlus"
    Me.rdoPlus.RefreshWindow = Nothing
    Me.rdoPlus.Size = New System.Drawing.Size(75, 20)
    Me.rdoPlus.TabIndex = 25
    Me.rdoPlus.TabStop = False
    Me.rdoPlus.Text = "＋"
    Me.rdoPlus.TextIdent = ""
    Me.rdoPlus.TransparentBackground = True
    Me.rdoPlus.UnitNo = -1
    Me.rdoPlus.Value = 1
    '
    'rdoNothing
    '
    Me.rdoNothing.Checked = True
    Me.rdoNothing.DataIdent = "plusNum"
    Me.rdoNothing.DataType = CType(1, Short)
    Me.rdoNothing.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.rdoNothing.Location = New System.Drawing.Point(11, 3)
    Me.rdoNothing.Name = "rdoNothing"
    Me.rdoNothing.RefreshWindow = Nothing
    Me.rdoNothing.Size = New System.Drawing.Size(52, 20)
    Me.rdoNothing.TabIndex = 1
    Me.rdoNothing.TabStop = False
    Me.rdoNothing.Text = "なし"
    Me.rdoNothing.TextIdent = "NONE"
    Me.rdoNothing.TransparentBackground = True
    Me.rdoNothing.UnitNo = -1
    Me.rdoNothing.Value = 0
    '
    'lblPlusNumber
    '
    Me.lblPlusNumber.DataIdent = ""
    Me.lblPlusNumber.DataType = CType(0, Short)
    Me.lblPlusNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblPlusNumber.Location = New System.Drawing.Point(23, 155)
    Me.lblPlusNumber.Name = "lblPlusNumber"
    Me.lblPlusNumber.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblPlusNumber.RefreshWindow = Nothing
    Me.lblPlusNumber.Size = New System.Drawing.Size(117, 20)
    Me.lblPlusNumber.StopChangeEvent = True
    Me.lblPlusNumber.TabIndex = 35
    Me.lblPlusNumber.Text = "正数表現 : "
    Me.lblPlusNumber.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblPlusNumber.TextIdent = "LblPlusNumber"
    Me.lblPlusNumber.TransparentBackground = True
    Me.lblPlusNumber.UnitNo = -1
    '
    'grp0Sup
    '
    Me.grp0Sup.Controls.Add(Me.rdo0SupOff)
    Me.grp0Sup.Controls.Add(Me.rdo0SupOn)
    Me.grp0Sup.FrameColor = System.Drawing.SystemColors.Control
    Me.grp0Sup.FrameWidth = 0
    Me.grp0Sup.Location = New System.Drawing.Point(153, 179)
    Me.grp0Sup.Name = "grp0Sup"
    Me.grp0Sup.Size = New System.Drawing.Size(180, 23)
    Me.grp0Sup.TextIdent = ""
    Me.grp0Sup.TitleColor = System.Drawing.Color.Black
    Me.grp0Sup.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.grp0Sup.TitleText = ""
    Me.grp0Sup.TransparentBackground = True
    '
    'rdo0SupOff
    '
    Me.rdo0SupOff.DataIdent = "zeroSuppress"
    Me.rdo0SupOff.DataType = CType(1, Short)
    Me.rdo0SupOff.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.rdo0SupOff.Location = New System.Drawing.Point(103, 3)
    Me.rdo0SupOff.Name = "rdo0SupOff"
    Me.rdo0SupOff.RefreshWindow = Nothing
    Me.rdo0SupOff.Size = New System.Drawing.Size(75, 20)
    Me.rdo0SupOff.TabIndex = 25
    Me.rdo0SupOff.TabStop = False
    Me.rdo0SupOff.Text = "なし"
    Me.rdo0SupOff.TextIdent = ""
    Me.rdo0SupOff.TransparentBackground = True
    Me.rdo0SupOff.UnitNo = -1
    Me.rdo0SupOff.Value = 0
    '
    'rdo0SupOn
    '
    Me.rdo0SupOn.Checked = True
    Me.rdo0SupOn.DataIdent = "zeroSuppress"
    Me.rdo0SupOn.DataType = CType(1, Short)
    Me.rdo0SupOn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.rdo0SupOn.Location = New System.Drawing.Point(11, 3)
    Me.rdo0SupOn.Name = "rdo0SupOn"
    Me.rdo0SupOn.RefreshWindow = Nothing
    Me.rdo0SupOn.Size = New System.Drawing.Size(87, 20)
    Me.rdo0SupOn.TabIndex = 1
    Me.rdo0SupOn.TabStop = False
    Me.rdo0SupOn.Text = "あり"
    Me.rdo0SupOn.TextIdent = ""
    Me.rdo0SupOn.TransparentBackground = True
    Me.rdo0SupOn.UnitNo = -1
    Me.rdo0SupOn.Value = 1
    '
    'lbl0Sup
    '
    Me.lbl0Sup.DataIdent = ""
    Me.lbl0Sup.DataType = CType(0, Short)
    Me.lbl0Sup.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lbl0Sup.Location = New System.Drawing.Point(23, 183)
    Me.lbl0Sup.Name = "lbl0Sup"
    Me.lbl0Sup.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lbl0Sup.RefreshWindow = Nothing
    Me.lbl0Sup.Size = New System.Drawing.Size(117, 20)
    Me.lbl0Sup.StopChangeEvent = True
    Me.lbl0Sup.TabIndex = 33
    Me.lbl0Sup.Text = "0サプレス : "
    Me.lbl0Sup.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lbl0Sup.TextIdent = ""
    Me.lbl0Sup.TransparentBackground = True
    Me.lbl0Sup.UnitNo = -1
    '
    'grpPanelNegative
    '
    Me.grpPanelNegative.Controls.Add(Me.rdoeight)
    Me.grpPanelNegative.Controls.Add(Me.rdoMinus)
    Me.grpPanelNegative.FrameColor = System.Drawing.SystemColors.Control
    Me.grpPanelNegative.FrameWidth = 0
    Me.grpPanelNegative.Location = New System.Drawing.Point(153, 123)
    Me.grpPanelNegative.Name = "grpPanelNegative"
    Me.grpPanelNegative.Size = New System.Drawing.Size(181, 23)
    Me.grpPanelNegative.TextIdent = ""
    Me.grpPanelNegative.TitleColor = System.Drawing.Color.Black
    Me.grpPanelNegative.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.grpPanelNegative.TitleText = ""
    Me.grpPanelNegative.TransparentBackground = True
    '
    'rdoeight
    '
    Me.rdoeight.DataIdent = "minusNum"
    Me.rdoeight.DataType = CType(1, Short)
    Me.rdoeight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.rdoeight.Location = New System.Drawing.Point(103, 3)
    Me.rdoeight.Name = "rdoeight"
    Me.rdoeight.RefreshWindow = Nothing
    Me.rdoeight.Size = New System.Drawing.Size(45, 20)
    Me.rdoeight.TabIndex = 25
    Me.rdoeight.TabStop = False
    Me.rdoeight.Text = " 8 "
    Me.rdoeight.TextIdent = ""
    Me.rdoeight.TransparentBackground = True
    Me.rdoeight.UnitNo = -1
    Me.rdoeight.Value = 1
    '
    'rdoMinus
    '
    Me.rdoMinus.Checked = True
    Me.rdoMinus.DataIdent = "minusNum"
    Me.rdoMinus.DataType = CType(1, Short)
    Me.rdoMinus.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.rdoMinus.Location = New System.Drawing.Point(11, 3)
    Me.rdoMinus.Name = "rdoMinus"
    Me.rdoMinus.RefreshWindow = Nothing
    Me.rdoMinus.Size = New System.Drawing.Size(52, 20)
    Me.rdoMinus.TabIndex = 1
    Me.rdoMinus.TabStop = False
    Me.rdoMinus.Text = " － "
    Me.rdoMinus.TextIdent = ""
    Me.rdoMinus.TransparentBackground = True
    Me.rdoMinus.UnitNo = -1
    Me.rdoMinus.Value = 0
    '
    'cmbInteger
    '
    Me.cmbInteger.DataIdent = ""
    Me.cmbInteger.DataType = CType(0, Short)
    Me.cmbInteger.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.cmbInteger.Location = New System.Drawing.Point(230, 64)
    Me.cmbInteger.Name = "cmbInteger"
    Me.cmbInteger.RefreshWindow = Nothing
    Me.cmbInteger.Size = New System.Drawing.Size(53, 20)
    Me.cmbInteger.TabIndex = 31
    Me.cmbInteger.UnitNo = -1
    '
    'lblDigits2
    '
    Me.lblDigits2.DataIdent = ""
    Me.lblDigits2.DataType = CType(0, Short)
    Me.lblDigits2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblDigits2.Location = New System.Drawing.Point(288, 100)
    Me.lblDigits2.Name = "lblDigits2"
    Me.lblDigits2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblDigits2.RefreshWindow = Nothing
    Me.lblDigits2.Size = New System.Drawing.Size(45, 15)
    Me.lblDigits2.StopChangeEvent = True
    Me.lblDigits2.TabIndex = 21
    Me.lblDigits2.Text = "桁"
    Me.lblDigits2.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblDigits2.TextIdent = ""
    Me.lblDigits2.TransparentBackground = True
    Me.lblDigits2.UnitNo = -1
    '
    'cmbSmallNumber
    '
    Me.cmbSmallNumber.DataIdent = "decimalDigit"
    Me.cmbSmallNumber.DataType = CType(1, Short)
    Me.cmbSmallNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.cmbSmallNumber.Location = New System.Drawing.Point(230, 95)
    Me.cmbSmallNumber.Name = "cmbSmallNumber"
    Me.cmbSmallNumber.RefreshWindow = Nothing
    Me.cmbSmallNumber.Size = New System.Drawing.Size(53, 20)
    Me.cmbSmallNumber.TabIndex = 30
    Me.cmbSmallNumber.UnitNo = -1
    '
    'lblDigits1
    '
    Me.lblDigits1.DataIdent = ""
    Me.lblDigits1.DataType = CType(0, Short)
    Me.lblDigits1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblDigits1.Location = New System.Drawing.Point(288, 69)
    Me.lblDigits1.Name = "lblDigits1"
    Me.lblDigits1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblDigits1.RefreshWindow = Nothing
    Me.lblDigits1.Size = New System.Drawing.Size(45, 15)
    Me.lblDigits1.StopChangeEvent = True
    Me.lblDigits1.TabIndex = 20
    Me.lblDigits1.Text = "桁"
    Me.lblDigits1.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblDigits1.TextIdent = ""
    Me.lblDigits1.TransparentBackground = True
    Me.lblDigits1.UnitNo = -1
    '
    'cmbField
    '
    Me.cmbField.DataIdent = "fieldSeparator"
    Me.cmbField.DataType = CType(1, Short)
    Me.cmbField.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.cmbField.Location = New System.Drawing.Point(230, 208)
    Me.cmbField.Name = "cmbField"
    Me.cmbField.RefreshWindow = Nothing
    Me.cmbField.Size = New System.Drawing.Size(92, 20)
    Me.cmbField.TabIndex = 29
    Me.cmbField.UnitNo = -1
    '
    'LabelEx2
    '
    Me.LabelEx2.DataIdent = ""
    Me.LabelEx2.DataType = CType(0, Short)
    Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.LabelEx2.Location = New System.Drawing.Point(6, 10)
    Me.LabelEx2.Name = "LabelEx2"
    Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.LabelEx2.RefreshWindow = Nothing
    Me.LabelEx2.Size = New System.Drawing.Size(138, 20)
    Me.LabelEx2.StopChangeEvent = True
    Me.LabelEx2.TabIndex = 24
    Me.LabelEx2.Text = "フォーマット設定 : "
    Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.LabelEx2.TextIdent = ""
    Me.LabelEx2.TransparentBackground = True
    Me.LabelEx2.UnitNo = -1
    '
    'cmbRecord
    '
    Me.cmbRecord.DataIdent = "recordSeparator"
    Me.cmbRecord.DataType = CType(1, Short)
    Me.cmbRecord.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.cmbRecord.Location = New System.Drawing.Point(230, 236)
    Me.cmbRecord.Name = "cmbRecord"
    Me.cmbRecord.RefreshWindow = Nothing
    Me.cmbRecord.Size = New System.Drawing.Size(92, 20)
    Me.cmbRecord.TabIndex = 28
    Me.cmbRecord.UnitNo = -1
    '
    'lblRecord
    '
    Me.lblRecord.DataIdent = ""
    Me.lblRecord.DataType = CType(0, Short)
    Me.lblRecord.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblRecord.Location = New System.Drawing.Point(23, 238)
    Me.lblRecord.Name = "lblRecord"
    Me.lblRecord.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblRecord.RefreshWindow = Nothing
    Me.lblRecord.Size = New System.Drawing.Size(182, 20)
    Me.lblRecord.StopChangeEvent = True
    Me.lblRecord.TabIndex = 15
    Me.lblRecord.Text = "レコード区切り : "
    Me.lblRecord.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblRecord.TextIdent = ""
    Me.lblRecord.TransparentBackground = True
    Me.lblRecord.UnitNo = -1
    '
    'rdoBinary
    '
    Me.rdoBinary.DataIdent = "dataFormat"
    Me.rdoBinary.DataType = CType(1, Short)
    Me.rdoBinary.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.rdoBinary.Location = New System.Drawing.Point(256, 34)
    Me.rdoBinary.Name = "rdoBinary"
    Me.rdoBinary.RefreshWindow = Nothing
    Me.rdoBinary.Size = New System.Drawing.Size(79, 22)
    Me.rdoBinary.TabIndex = 26
    Me.rdoBinary.TabStop = False
    Me.rdoBinary.Text = "バイナリ"
    Me.rdoBinary.TextIdent = ""
    Me.rdoBinary.TransparentBackground = True
    Me.rdoBinary.UnitNo = -1
    Me.rdoBinary.Value = 1
    '
    'lblField
    '
    Me.lblField.DataIdent = ""
    Me.lblField.DataType = CType(0, Short)
    Me.lblField.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblField.Location = New System.Drawing.Point(23, 211)
    Me.lblField.Name = "lblField"
    Me.lblField.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblField.RefreshWindow = Nothing
    Me.lblField.Size = New System.Drawing.Size(185, 20)
    Me.lblField.StopChangeEvent = True
    Me.lblField.TabIndex = 12
    Me.lblField.Text = "フィールド区切り : "
    Me.lblField.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblField.TextIdent = ""
    Me.lblField.TransparentBackground = True
    Me.lblField.UnitNo = -1
    '
    'rdoAscii
    '
    Me.rdoAscii.Checked = True
    Me.rdoAscii.DataIdent = "dataFormat"
    Me.rdoAscii.DataType = CType(1, Short)
    Me.rdoAscii.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.rdoAscii.Location = New System.Drawing.Point(164, 34)
    Me.rdoAscii.Name = "rdoAscii"
    Me.rdoAscii.RefreshWindow = Nothing
    Me.rdoAscii.Size = New System.Drawing.Size(59, 22)
    Me.rdoAscii.TabIndex = 25
    Me.rdoAscii.TabStop = False
    Me.rdoAscii.Text = "ASCII"
    Me.rdoAscii.TextIdent = ""
    Me.rdoAscii.TransparentBackground = True
    Me.rdoAscii.UnitNo = -1
    Me.rdoAscii.Value = 0
    '
    'lblNegativeNumber
    '
    Me.lblNegativeNumber.DataIdent = ""
    Me.lblNegativeNumber.DataType = CType(0, Short)
    Me.lblNegativeNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblNegativeNumber.Location = New System.Drawing.Point(23, 127)
    Me.lblNegativeNumber.Name = "lblNegativeNumber"
    Me.lblNegativeNumber.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblNegativeNumber.RefreshWindow = Nothing
    Me.lblNegativeNumber.Size = New System.Drawing.Size(117, 20)
    Me.lblNegativeNumber.StopChangeEvent = True
    Me.lblNegativeNumber.TabIndex = 11
    Me.lblNegativeNumber.Text = "負数表現 : "
    Me.lblNegativeNumber.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblNegativeNumber.TextIdent = ""
    Me.lblNegativeNumber.TransparentBackground = True
    Me.lblNegativeNumber.UnitNo = -1
    '
    'lblSmallNumber
    '
    Me.lblSmallNumber.DataIdent = ""
    Me.lblSmallNumber.DataType = CType(0, Short)
    Me.lblSmallNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblSmallNumber.Location = New System.Drawing.Point(23, 95)
    Me.lblSmallNumber.Name = "lblSmallNumber"
    Me.lblSmallNumber.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblSmallNumber.RefreshWindow = Nothing
    Me.lblSmallNumber.Size = New System.Drawing.Size(175, 20)
    Me.lblSmallNumber.StopChangeEvent = True
    Me.lblSmallNumber.TabIndex = 9
    Me.lblSmallNumber.Text = "小数部桁数 : "
    Me.lblSmallNumber.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblSmallNumber.TextIdent = ""
    Me.lblSmallNumber.TransparentBackground = True
    Me.lblSmallNumber.UnitNo = -1
    '
    'lblOutputData
    '
    Me.lblOutputData.DataIdent = ""
    Me.lblOutputData.DataType = CType(0, Short)
    Me.lblOutputData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblOutputData.Location = New System.Drawing.Point(23, 35)
    Me.lblOutputData.Name = "lblOutputData"
    Me.lblOutputData.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblOutputData.RefreshWindow = Nothing
    Me.lblOutputData.Size = New System.Drawing.Size(121, 20)
    Me.lblOutputData.StopChangeEvent = True
    Me.lblOutputData.TabIndex = 5
    Me.lblOutputData.Text = "出力形式 : "
    Me.lblOutputData.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblOutputData.TextIdent = ""
    Me.lblOutputData.TransparentBackground = True
    Me.lblOutputData.UnitNo = -1
    '
    'lblInteger
    '
    Me.lblInteger.DataIdent = ""
    Me.lblInteger.DataType = CType(0, Short)
    Me.lblInteger.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblInteger.Location = New System.Drawing.Point(23, 64)
    Me.lblInteger.Name = "lblInteger"
    Me.lblInteger.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblInteger.RefreshWindow = Nothing
    Me.lblInteger.Size = New System.Drawing.Size(175, 20)
    Me.lblInteger.StopChangeEvent = True
    Me.lblInteger.TabIndex = 7
    Me.lblInteger.Text = "整数部桁数 : "
    Me.lblInteger.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblInteger.TextIdent = ""
    Me.lblInteger.TransparentBackground = True
    Me.lblInteger.UnitNo = -1
    '
    'rdoRS232
    '
    Me.rdoRS232.Checked = True
    Me.rdoRS232.DataIdent = "comSelect"
    Me.rdoRS232.DataType = CType(1, Short)
    Me.rdoRS232.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.rdoRS232.Location = New System.Drawing.Point(29, 47)
    Me.rdoRS232.Name = "rdoRS232"
    Me.rdoRS232.RefreshWindow = Nothing
    Me.rdoRS232.Size = New System.Drawing.Size(153, 22)
    Me.rdoRS232.TabIndex = 24
    Me.rdoRS232.TabStop = False
    Me.rdoRS232.Text = "RS232C/RS422"
    Me.rdoRS232.TextIdent = "rdoRS232"
    Me.rdoRS232.TransparentBackground = True
    Me.rdoRS232.UnitNo = -1
    Me.rdoRS232.Value = 1
    '
    'lblRSMethodTitle
    '
    Me.lblRSMethodTitle.DataIdent = ""
    Me.lblRSMethodTitle.DataType = CType(0, Short)
    Me.lblRSMethodTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblRSMethodTitle.Location = New System.Drawing.Point(9, 26)
    Me.lblRSMethodTitle.Name = "lblRSMethodTitle"
    Me.lblRSMethodTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblRSMethodTitle.RefreshWindow = Nothing
    Me.lblRSMethodTitle.Size = New System.Drawing.Size(273, 19)
    Me.lblRSMethodTitle.StopChangeEvent = True
    Me.lblRSMethodTitle.TabIndex = 22
    Me.lblRSMethodTitle.Text = "通信方式 : "
    Me.lblRSMethodTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblRSMethodTitle.TextIdent = ""
    Me.lblRSMethodTitle.TransparentBackground = True
    Me.lblRSMethodTitle.UnitNo = -1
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
    Me.tabMenu1.ResumeLayout(False)
    Me.grpCalculate.ResumeLayout(False)
    Me.tcNormal.ResumeLayout(False)
    Me.tabMenu2.ResumeLayout(False)
    Me.grpOutPutFormat.ResumeLayout(False)
    Me.grpPlcLinkSetting.ResumeLayout(False)
    Me.grpPanelDecimalOutputForm.ResumeLayout(False)
    Me.grppnlEternet.ResumeLayout(False)
    Me.grppnlIPAdress.ResumeLayout(False)
    Me.grppnlRS232.ResumeLayout(False)
    Me.grpPlusNumber.ResumeLayout(False)
    Me.grp0Sup.ResumeLayout(False)
    Me.grpPanelNegative.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
  Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
  Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
  Friend WithEvents btnOK As FZ_CustomControl.ImageButton
  Friend WithEvents tcNormal As System.Windows.Forms.TabControl
  Friend WithEvents grpCalculate As FZ_CustomControl.GroupPanel
  Friend WithEvents calclist As FZ_CustomControl.CalculationList
  Friend WithEvents tabMenu2 As System.Windows.Forms.TabPage
  Friend WithEvents grpOutPutFormat As FZ_CustomControl.GroupPanel
  Friend WithEvents lblDigits2 As FZ_CustomControl.LabelEx
  Friend WithEvents lblDigits1 As FZ_CustomControl.LabelEx
  Friend WithEvents lblRecord As FZ_CustomControl.LabelEx
  Friend WithEvents lblField As FZ_CustomControl.LabelEx
  Friend WithEvents lblNegativeNumber As FZ_CustomControl.LabelEx
  Friend WithEvents lblSmallNumber As FZ_CustomControl.LabelEx
  Friend WithEvents lblInteger As FZ_CustomControl.LabelEx
  Friend WithEvents lblOutputData As FZ_CustomControl.LabelEx
  Friend WithEvents lblRSMethodTitle As FZ_CustomControl.LabelEx
  Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
  Friend WithEvents lblEternetTitle As FZ_CustomControl.LabelEx
  Friend WithEvents lblIP As FZ_CustomControl.LabelEx
  Friend WithEvents numIpadress4 As FZ_CustomControl.NumericBox
  Friend WithEvents numIpadress3 As FZ_CustomControl.NumericBox
  Friend WithEvents numIpadress2 As FZ_CustomControl.NumericBox
  Friend WithEvents numIpadress1 As FZ_CustomControl.NumericBox
  Friend WithEvents rdoMinus As FZ_CustomControl.RadioButtonEx
  Friend WithEvents rdoeight As FZ_CustomControl.RadioButtonEx
  Friend WithEvents rdoBinary As FZ_CustomControl.RadioButtonEx
  Friend WithEvents rdoAscii As FZ_CustomControl.RadioButtonEx
  Friend WithEvents rdoEthernet As FZ_CustomControl.RadioButtonEx
  Friend WithEvents rdoRS232 As FZ_CustomControl.RadioButtonEx
  Friend WithEvents cmbRecord As FZ_CustomControl.ComboBoxEx
  Friend WithEvents cmbField As FZ_CustomControl.ComboBoxEx
  Friend WithEvents cmbSmallNumber As FZ_CustomControl.ComboBoxEx
  Friend WithEvents cmbInteger As FZ_CustomControl.ComboBoxEx
  Friend WithEvents rdoIpAdressDivInputIp As FZ_CustomControl.RadioButtonEx
  Friend WithEvents rdoIpAdressDivSysData As FZ_CustomControl.RadioButtonEx
  Friend WithEvents grpPanelNegative As FZ_CustomControl.GroupPanel
  Friend WithEvents grppnlRS232 As FZ_CustomControl.GroupPanel
  Friend WithEvents grppnlEternet As FZ_CustomControl.GroupPanel
  Friend WithEvents grppnlIPAdress As FZ_CustomControl.GroupPanel
  Friend WithEvents grp0Sup As FZ_CustomControl.GroupPanel
  Friend WithEvents rdo0SupOff As FZ_CustomControl.RadioButtonEx
  Friend WithEvents rdo0SupOn As FZ_CustomControl.RadioButtonEx
  Friend WithEvents lbl0Sup As FZ_CustomControl.LabelEx
  Friend WithEvents lblDecimalOutputForm As FZ_CustomControl.LabelEx
  Friend WithEvents grpPanelDecimalOutputForm As FZ_CustomControl.GroupPanel
  Friend WithEvents rdoFixedPoint As FZ_CustomControl.RadioButtonEx
  Friend WithEvents rdoFloatingPoint As FZ_CustomControl.RadioButtonEx
  Friend WithEvents grpPlcLinkSetting As FZ_CustomControl.GroupPanel
  Friend WithEvents lblPlcLinkSetting As FZ_CustomControl.LabelEx
  Friend WithEvents numOffset As FZ_CustomControl.NumericBox
  Friend WithEvents lblOffset As FZ_CustomControl.LabelEx
  Friend WithEvents valDataNum As FZ_CustomControl.ValueSetControl
  Friend WithEvents lblDataNum As FZ_CustomControl.LabelEx
  Friend WithEvents chkShowComment As FZ_CustomControl.CheckBoxEx
  Friend WithEvents grpPlusNumber As FZ_CustomControl.GroupPanel
  Friend WithEvents rdoPlus As FZ_CustomControl.RadioButtonEx
  Friend WithEvents rdoNothing As FZ_CustomControl.RadioButtonEx
  Friend WithEvents lblPlusNumber As FZ_CustomControl.LabelEx
  Friend WithEvents lblCulcResult As FZ_CustomControl.LabelEx
  Friend WithEvents lblTitleCulcResult As FZ_CustomControl.LabelEx
End Class
