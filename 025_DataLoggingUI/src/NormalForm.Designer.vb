Imports FZ_CustomControl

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
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabMenu1 = New System.Windows.Forms.TabPage()
        Me.grpCalculate = New FZ_CustomControl.GroupPanel()
        Me.lblCulcResult = New FZ_CustomControl.LabelEx()
        Me.lblTitleCulcResult = New FZ_CustomControl.LabelEx()
        Me.chkShowComment = New FZ_CustomControl.CheckBoxEx()
        Me.calclist = New FZ_CustomControl.CalculationList()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.tabMenu2 = New System.Windows.Forms.TabPage()
        Me.pnlDestination = New FZ_CustomControl.GroupPanel()
        Me.chkDestinationSetting = New FZ_CustomControl.CheckBoxEx()
        Me.skbSubFolderName = New FZ_CustomControl.SoftKeyboard()
        Me.skbDataPrefix = New FZ_CustomControl.SoftKeyboard()
        Me.lblDataPrefix = New FZ_CustomControl.LabelEx()
        Me.lblDataFolder = New FZ_CustomControl.LabelEx()
        Me.grpOutPutFormat = New FZ_CustomControl.GroupPanel()
        Me.chkTitleOutputFlag = New FZ_CustomControl.CheckBoxEx()
        Me.lblMeasurementId = New FZ_CustomControl.LabelEx()
        Me.grpMessureId = New FZ_CustomControl.GroupPanel()
        Me.rdoMessureIdOff = New FZ_CustomControl.RadioButtonEx()
        Me.rdoMessureIdOn = New FZ_CustomControl.RadioButtonEx()
        Me.grp0Sup = New FZ_CustomControl.GroupPanel()
        Me.rdo0SupOff = New FZ_CustomControl.RadioButtonEx()
        Me.rdo0SupOn = New FZ_CustomControl.RadioButtonEx()
        Me.lbl0Sup = New FZ_CustomControl.LabelEx()
        Me.grpPanel1 = New FZ_CustomControl.GroupPanel()
        Me.rdoeight = New FZ_CustomControl.RadioButtonEx()
        Me.rdoMinus = New FZ_CustomControl.RadioButtonEx()
        Me.cmbInteger = New FZ_CustomControl.ComboBoxEx()
        Me.cmbSmallNumber = New FZ_CustomControl.ComboBoxEx()
        Me.cmbField = New FZ_CustomControl.ComboBoxEx()
        Me.cmbRecord = New FZ_CustomControl.ComboBoxEx()
        Me.lblDigit2 = New FZ_CustomControl.LabelEx()
        Me.lblDigit1 = New FZ_CustomControl.LabelEx()
        Me.lblRecord = New FZ_CustomControl.LabelEx()
        Me.lblField = New FZ_CustomControl.LabelEx()
        Me.lblNegativeNumber = New FZ_CustomControl.LabelEx()
        Me.lblSmallNumber = New FZ_CustomControl.LabelEx()
        Me.lblInteger = New FZ_CustomControl.LabelEx()
        Me.lblOutputData = New FZ_CustomControl.LabelEx()
        Me.txtOutPutData = New FZ_CustomControl.SoftKeyboard()
        Me.tcNormal.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpCalculate.SuspendLayout()
        Me.tabMenu2.SuspendLayout()
        Me.pnlDestination.SuspendLayout()
        Me.grpOutPutFormat.SuspendLayout()
        Me.grpMessureId.SuspendLayout()
        Me.grp0Sup.SuspendLayout()
        Me.grpPanel1.SuspendLayout()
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
        Me.tcNormal.Controls.Add(Me.tabMenu2)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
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
        Me.grpCalculate.Controls.Add(Me.calclist)
        Me.grpCalculate.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCalculate.FrameWidth = 2
        Me.grpCalculate.Location = New System.Drawing.Point(13, 15)
        Me.grpCalculate.Name = "grpCalculate"
        Me.grpCalculate.Size = New System.Drawing.Size(984, 476)
        Me.grpCalculate.TextIdent = ""
        Me.grpCalculate.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCalculate.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCalculate.TitleText = "出力データ"
        Me.grpCalculate.TransparentBackground = False
        '
        'lblCulcResult
        '
        Me.lblCulcResult.DataIdent = ""
        Me.lblCulcResult.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCulcResult.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCulcResult.Location = New System.Drawing.Point(652, 373)
        Me.lblCulcResult.Name = "lblCulcResult"
        Me.lblCulcResult.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCulcResult.RefreshWindow = Nothing
        Me.lblCulcResult.Size = New System.Drawing.Size(200, 16)
        Me.lblCulcResult.StopChangeEvent = True
        Me.lblCulcResult.TabIndex = 29
        Me.lblCulcResult.Text = "0.0000"
        Me.lblCulcResult.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCulcResult.TextIdent = ""
        Me.lblCulcResult.TransparentBackground = True
        Me.lblCulcResult.UnitNo = -1
        '
        'lblTitleCulcResult
        '
        Me.lblTitleCulcResult.DataIdent = ""
        Me.lblTitleCulcResult.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblTitleCulcResult.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTitleCulcResult.Location = New System.Drawing.Point(537, 373)
        Me.lblTitleCulcResult.Name = "lblTitleCulcResult"
        Me.lblTitleCulcResult.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleCulcResult.RefreshWindow = Nothing
        Me.lblTitleCulcResult.Size = New System.Drawing.Size(121, 21)
        Me.lblTitleCulcResult.StopChangeEvent = True
        Me.lblTitleCulcResult.TabIndex = 23
        Me.lblTitleCulcResult.Text = "現在の演算結果："
        Me.lblTitleCulcResult.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleCulcResult.TextIdent = "lblTitleCulcResult"
        Me.lblTitleCulcResult.TransparentBackground = True
        Me.lblTitleCulcResult.UnitNo = -1
        '
        'chkShowComment
        '
        Me.chkShowComment.DataIdent = ""
        Me.chkShowComment.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.chkShowComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkShowComment.Location = New System.Drawing.Point(147, 250)
        Me.chkShowComment.Name = "chkShowComment"
        Me.chkShowComment.RefreshWindow = Nothing
        Me.chkShowComment.Size = New System.Drawing.Size(170, 18)
        Me.chkShowComment.TabIndex = 22
        Me.chkShowComment.Text = "コメントを表示する"
        Me.chkShowComment.TextIdent = "CommentView"
        Me.chkShowComment.UnitNo = -1
        Me.chkShowComment.ValueOff = 0
        Me.chkShowComment.ValueOn = 1
        '
        'calclist
        '
        Me.calclist.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.calclist.CalculateCount = 8
        Me.calclist.CommentEnabled = False
        Me.calclist.DataIdent = ""
        Me.calclist.DataIdentHeader_Calc = "setupData"
        Me.calclist.DataIdentHeader_Comment = "comment"
        Me.calclist.DataIdentHeader_JdgLow = ""
        Me.calclist.DataIdentHeader_JdgUpp = ""
        Me.calclist.DataIdentHeader_Result = "resultData"
        Me.calclist.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.calclist.DecimalDigits = 4
        Me.calclist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calclist.JudgeEnabled = False
        Me.calclist.Location = New System.Drawing.Point(18, 42)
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
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.STRING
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
        'tabMenu2
        '
        Me.tabMenu2.Controls.Add(Me.pnlDestination)
        Me.tabMenu2.Controls.Add(Me.grpOutPutFormat)
        Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu2.Text = "出力フォーマット"
        '
        'pnlDestination
        '
        Me.pnlDestination.Controls.Add(Me.chkDestinationSetting)
        Me.pnlDestination.Controls.Add(Me.skbSubFolderName)
        Me.pnlDestination.Controls.Add(Me.skbDataPrefix)
        Me.pnlDestination.Controls.Add(Me.lblDataPrefix)
        Me.pnlDestination.Controls.Add(Me.lblDataFolder)
        Me.pnlDestination.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlDestination.FrameWidth = 2
        Me.pnlDestination.Location = New System.Drawing.Point(13, 295)
        Me.pnlDestination.Name = "pnlDestination"
        Me.pnlDestination.Size = New System.Drawing.Size(492, 121)
        Me.pnlDestination.TextIdent = "Destination"
        Me.pnlDestination.TitleColor = System.Drawing.Color.Black
        Me.pnlDestination.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlDestination.TitleText = "保存先"
        Me.pnlDestination.TransparentBackground = False
        '
        'chkDestinationSetting
        '
        Me.chkDestinationSetting.DataIdent = "destinationSet"
        Me.chkDestinationSetting.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.chkDestinationSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkDestinationSetting.Location = New System.Drawing.Point(9, 24)
        Me.chkDestinationSetting.Name = "chkDestinationSetting"
        Me.chkDestinationSetting.RefreshWindow = Nothing
        Me.chkDestinationSetting.Size = New System.Drawing.Size(170, 20)
        Me.chkDestinationSetting.TabIndex = 21
        Me.chkDestinationSetting.Text = "保存先を指定する"
        Me.chkDestinationSetting.TextIdent = "DestinationSetting"
        Me.chkDestinationSetting.UnitNo = -1
        Me.chkDestinationSetting.ValueOff = 0
        Me.chkDestinationSetting.ValueOn = 1
        '
        'skbSubFolderName
        '
        Me.skbSubFolderName.Caption = ""
        Me.skbSubFolderName.DataIdent = "saveDirectory"
        Me.skbSubFolderName.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.skbSubFolderName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.skbSubFolderName.ForFileName = True
        Me.skbSubFolderName.JapaneseEnabled = True
        Me.skbSubFolderName.Location = New System.Drawing.Point(154, 48)
        Me.skbSubFolderName.MaxLength = 32
        Me.skbSubFolderName.MinLength = 0
        Me.skbSubFolderName.MultiLine = False
        Me.skbSubFolderName.Name = "skbSubFolderName"
        Me.skbSubFolderName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbSubFolderName.ReadOnly = False
        Me.skbSubFolderName.RefreshWindow = Nothing
        Me.skbSubFolderName.Size = New System.Drawing.Size(326, 20)
        Me.skbSubFolderName.StopChangeEvent = True
        Me.skbSubFolderName.TabIndex = 16
        Me.skbSubFolderName.TextIdent = ""
        Me.skbSubFolderName.TextIdentCaption = ""
        Me.skbSubFolderName.TextString = ""
        Me.skbSubFolderName.TransparentBackground = False
        Me.skbSubFolderName.UnitNo = -1
        '
        'skbDataPrefix
        '
        Me.skbDataPrefix.Caption = ""
        Me.skbDataPrefix.DataIdent = "Prefix"
        Me.skbDataPrefix.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.skbDataPrefix.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.skbDataPrefix.ForFileName = True
        Me.skbDataPrefix.JapaneseEnabled = True
        Me.skbDataPrefix.Location = New System.Drawing.Point(154, 82)
        Me.skbDataPrefix.MaxLength = 32
        Me.skbDataPrefix.MinLength = 0
        Me.skbDataPrefix.MultiLine = False
        Me.skbDataPrefix.Name = "skbDataPrefix"
        Me.skbDataPrefix.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbDataPrefix.ReadOnly = False
        Me.skbDataPrefix.RefreshWindow = Nothing
        Me.skbDataPrefix.Size = New System.Drawing.Size(326, 20)
        Me.skbDataPrefix.StopChangeEvent = True
        Me.skbDataPrefix.TabIndex = 15
        Me.skbDataPrefix.TextIdent = ""
        Me.skbDataPrefix.TextIdentCaption = ""
        Me.skbDataPrefix.TextString = ""
        Me.skbDataPrefix.TransparentBackground = False
        Me.skbDataPrefix.UnitNo = -1
        '
        'lblDataPrefix
        '
        Me.lblDataPrefix.DataIdent = ""
        Me.lblDataPrefix.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblDataPrefix.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDataPrefix.Location = New System.Drawing.Point(9, 87)
        Me.lblDataPrefix.Name = "lblDataPrefix"
        Me.lblDataPrefix.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataPrefix.RefreshWindow = Nothing
        Me.lblDataPrefix.Size = New System.Drawing.Size(130, 15)
        Me.lblDataPrefix.StopChangeEvent = True
        Me.lblDataPrefix.TabIndex = 2
        Me.lblDataPrefix.Text = "接頭語 :"
        Me.lblDataPrefix.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataPrefix.TextIdent = "Prefix"
        Me.lblDataPrefix.TransparentBackground = True
        Me.lblDataPrefix.UnitNo = -1
        '
        'lblDataFolder
        '
        Me.lblDataFolder.DataIdent = ""
        Me.lblDataFolder.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblDataFolder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDataFolder.Location = New System.Drawing.Point(9, 53)
        Me.lblDataFolder.Name = "lblDataFolder"
        Me.lblDataFolder.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataFolder.RefreshWindow = Nothing
        Me.lblDataFolder.Size = New System.Drawing.Size(130, 15)
        Me.lblDataFolder.StopChangeEvent = True
        Me.lblDataFolder.TabIndex = 1
        Me.lblDataFolder.Text = "サブフォルダ名 :"
        Me.lblDataFolder.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataFolder.TextIdent = "FolderName"
        Me.lblDataFolder.TransparentBackground = True
        Me.lblDataFolder.UnitNo = -1
        '
        'grpOutPutFormat
        '
        Me.grpOutPutFormat.Controls.Add(Me.chkTitleOutputFlag)
        Me.grpOutPutFormat.Controls.Add(Me.lblMeasurementId)
        Me.grpOutPutFormat.Controls.Add(Me.grpMessureId)
        Me.grpOutPutFormat.Controls.Add(Me.grp0Sup)
        Me.grpOutPutFormat.Controls.Add(Me.lbl0Sup)
        Me.grpOutPutFormat.Controls.Add(Me.grpPanel1)
        Me.grpOutPutFormat.Controls.Add(Me.cmbInteger)
        Me.grpOutPutFormat.Controls.Add(Me.cmbSmallNumber)
        Me.grpOutPutFormat.Controls.Add(Me.cmbField)
        Me.grpOutPutFormat.Controls.Add(Me.cmbRecord)
        Me.grpOutPutFormat.Controls.Add(Me.lblDigit2)
        Me.grpOutPutFormat.Controls.Add(Me.lblDigit1)
        Me.grpOutPutFormat.Controls.Add(Me.lblRecord)
        Me.grpOutPutFormat.Controls.Add(Me.lblField)
        Me.grpOutPutFormat.Controls.Add(Me.lblNegativeNumber)
        Me.grpOutPutFormat.Controls.Add(Me.lblSmallNumber)
        Me.grpOutPutFormat.Controls.Add(Me.lblInteger)
        Me.grpOutPutFormat.Controls.Add(Me.lblOutputData)
        Me.grpOutPutFormat.Controls.Add(Me.txtOutPutData)
        Me.grpOutPutFormat.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOutPutFormat.FrameWidth = 2
        Me.grpOutPutFormat.Location = New System.Drawing.Point(13, 15)
        Me.grpOutPutFormat.Name = "grpOutPutFormat"
        Me.grpOutPutFormat.Size = New System.Drawing.Size(341, 263)
        Me.grpOutPutFormat.TextIdent = ""
        Me.grpOutPutFormat.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpOutPutFormat.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpOutPutFormat.TitleText = "出力設定"
        Me.grpOutPutFormat.TransparentBackground = False
        '
        'chkTitleOutputFlag
        '
        Me.chkTitleOutputFlag.DataIdent = "titleOutputFlag"
        Me.chkTitleOutputFlag.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.chkTitleOutputFlag.Location = New System.Drawing.Point(9, 236)
        Me.chkTitleOutputFlag.Name = "chkTitleOutputFlag"
        Me.chkTitleOutputFlag.RefreshWindow = Nothing
        Me.chkTitleOutputFlag.Size = New System.Drawing.Size(315, 21)
        Me.chkTitleOutputFlag.TabIndex = 44
        Me.chkTitleOutputFlag.Text = "コメントをタイトルとして出力する"
        Me.chkTitleOutputFlag.TextIdent = "TitleOutputFlag"
        Me.chkTitleOutputFlag.UnitNo = -1
        Me.chkTitleOutputFlag.ValueOff = 0
        Me.chkTitleOutputFlag.ValueOn = 1
        '
        'lblMeasurementId
        '
        Me.lblMeasurementId.DataIdent = ""
        Me.lblMeasurementId.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblMeasurementId.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasurementId.Location = New System.Drawing.Point(9, 105)
        Me.lblMeasurementId.Name = "lblMeasurementId"
        Me.lblMeasurementId.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasurementId.RefreshWindow = Nothing
        Me.lblMeasurementId.Size = New System.Drawing.Size(132, 20)
        Me.lblMeasurementId.StopChangeEvent = True
        Me.lblMeasurementId.TabIndex = 38
        Me.lblMeasurementId.Text = "計測ID : "
        Me.lblMeasurementId.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasurementId.TextIdent = ""
        Me.lblMeasurementId.TransparentBackground = True
        Me.lblMeasurementId.UnitNo = -1
        '
        'grpMessureId
        '
        Me.grpMessureId.Controls.Add(Me.rdoMessureIdOff)
        Me.grpMessureId.Controls.Add(Me.rdoMessureIdOn)
        Me.grpMessureId.FrameColor = System.Drawing.SystemColors.Control
        Me.grpMessureId.FrameWidth = 0
        Me.grpMessureId.Location = New System.Drawing.Point(128, 99)
        Me.grpMessureId.Name = "grpMessureId"
        Me.grpMessureId.Size = New System.Drawing.Size(200, 23)
        Me.grpMessureId.TextIdent = ""
        Me.grpMessureId.TitleColor = System.Drawing.Color.Black
        Me.grpMessureId.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpMessureId.TitleText = ""
        Me.grpMessureId.TransparentBackground = True
        '
        'rdoMessureIdOff
        '
        Me.rdoMessureIdOff.DataIdent = "measID"
        Me.rdoMessureIdOff.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.rdoMessureIdOff.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoMessureIdOff.Location = New System.Drawing.Point(122, 3)
        Me.rdoMessureIdOff.Name = "rdoMessureIdOff"
        Me.rdoMessureIdOff.RefreshWindow = Nothing
        Me.rdoMessureIdOff.Size = New System.Drawing.Size(75, 20)
        Me.rdoMessureIdOff.TabIndex = 25
        Me.rdoMessureIdOff.TabStop = False
        Me.rdoMessureIdOff.Text = "なし"
        Me.rdoMessureIdOff.TextIdent = ""
        Me.rdoMessureIdOff.TransparentBackground = True
        Me.rdoMessureIdOff.UnitNo = -1
        Me.rdoMessureIdOff.Value = 0
        '
        'rdoMessureIdOn
        '
        Me.rdoMessureIdOn.Checked = True
        Me.rdoMessureIdOn.DataIdent = "measID"
        Me.rdoMessureIdOn.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.rdoMessureIdOn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoMessureIdOn.Location = New System.Drawing.Point(19, 3)
        Me.rdoMessureIdOn.Name = "rdoMessureIdOn"
        Me.rdoMessureIdOn.RefreshWindow = Nothing
        Me.rdoMessureIdOn.Size = New System.Drawing.Size(90, 20)
        Me.rdoMessureIdOn.TabIndex = 1
        Me.rdoMessureIdOn.TabStop = False
        Me.rdoMessureIdOn.Text = "あり"
        Me.rdoMessureIdOn.TextIdent = ""
        Me.rdoMessureIdOn.TransparentBackground = True
        Me.rdoMessureIdOn.UnitNo = -1
        Me.rdoMessureIdOn.Value = 1
        '
        'grp0Sup
        '
        Me.grp0Sup.Controls.Add(Me.rdo0SupOff)
        Me.grp0Sup.Controls.Add(Me.rdo0SupOn)
        Me.grp0Sup.FrameColor = System.Drawing.SystemColors.Control
        Me.grp0Sup.FrameWidth = 0
        Me.grp0Sup.Location = New System.Drawing.Point(128, 155)
        Me.grp0Sup.Name = "grp0Sup"
        Me.grp0Sup.Size = New System.Drawing.Size(200, 23)
        Me.grp0Sup.TextIdent = ""
        Me.grp0Sup.TitleColor = System.Drawing.Color.Black
        Me.grp0Sup.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grp0Sup.TitleText = ""
        Me.grp0Sup.TransparentBackground = True
        '
        'rdo0SupOff
        '
        Me.rdo0SupOff.DataIdent = "zeroSuppress"
        Me.rdo0SupOff.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.rdo0SupOff.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdo0SupOff.Location = New System.Drawing.Point(122, 3)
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
        Me.rdo0SupOn.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.rdo0SupOn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdo0SupOn.Location = New System.Drawing.Point(19, 3)
        Me.rdo0SupOn.Name = "rdo0SupOn"
        Me.rdo0SupOn.RefreshWindow = Nothing
        Me.rdo0SupOn.Size = New System.Drawing.Size(90, 20)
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
        Me.lbl0Sup.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lbl0Sup.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbl0Sup.Location = New System.Drawing.Point(9, 159)
        Me.lbl0Sup.Name = "lbl0Sup"
        Me.lbl0Sup.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbl0Sup.RefreshWindow = Nothing
        Me.lbl0Sup.Size = New System.Drawing.Size(117, 20)
        Me.lbl0Sup.StopChangeEvent = True
        Me.lbl0Sup.TabIndex = 35
        Me.lbl0Sup.Text = "0サプレス : "
        Me.lbl0Sup.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbl0Sup.TextIdent = ""
        Me.lbl0Sup.TransparentBackground = True
        Me.lbl0Sup.UnitNo = -1
        '
        'grpPanel1
        '
        Me.grpPanel1.Controls.Add(Me.rdoeight)
        Me.grpPanel1.Controls.Add(Me.rdoMinus)
        Me.grpPanel1.FrameColor = System.Drawing.SystemColors.Control
        Me.grpPanel1.FrameWidth = 0
        Me.grpPanel1.Location = New System.Drawing.Point(128, 128)
        Me.grpPanel1.Name = "grpPanel1"
        Me.grpPanel1.Size = New System.Drawing.Size(200, 23)
        Me.grpPanel1.TextIdent = ""
        Me.grpPanel1.TitleColor = System.Drawing.SystemColors.Control
        Me.grpPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPanel1.TitleText = ""
        Me.grpPanel1.TransparentBackground = False
        '
        'rdoeight
        '
        Me.rdoeight.Checked = True
        Me.rdoeight.DataIdent = "minusNum"
        Me.rdoeight.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.rdoeight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoeight.Location = New System.Drawing.Point(122, 3)
        Me.rdoeight.Name = "rdoeight"
        Me.rdoeight.RefreshWindow = Nothing
        Me.rdoeight.Size = New System.Drawing.Size(45, 20)
        Me.rdoeight.TabIndex = 1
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
        Me.rdoMinus.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.rdoMinus.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoMinus.Location = New System.Drawing.Point(19, 3)
        Me.rdoMinus.Name = "rdoMinus"
        Me.rdoMinus.RefreshWindow = Nothing
        Me.rdoMinus.Size = New System.Drawing.Size(52, 20)
        Me.rdoMinus.TabIndex = 21
        Me.rdoMinus.Text = " － "
        Me.rdoMinus.TextIdent = ""
        Me.rdoMinus.TransparentBackground = True
        Me.rdoMinus.UnitNo = -1
        Me.rdoMinus.Value = 0
        '
        'cmbInteger
        '
        Me.cmbInteger.DataIdent = ""
        Me.cmbInteger.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.cmbInteger.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbInteger.Location = New System.Drawing.Point(227, 49)
        Me.cmbInteger.Name = "cmbInteger"
        Me.cmbInteger.RefreshWindow = Nothing
        Me.cmbInteger.Size = New System.Drawing.Size(53, 20)
        Me.cmbInteger.TabIndex = 26
        Me.cmbInteger.UnitNo = -1
        '
        'cmbSmallNumber
        '
        Me.cmbSmallNumber.DataIdent = "decimalDigit"
        Me.cmbSmallNumber.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.cmbSmallNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbSmallNumber.Location = New System.Drawing.Point(227, 76)
        Me.cmbSmallNumber.Name = "cmbSmallNumber"
        Me.cmbSmallNumber.RefreshWindow = Nothing
        Me.cmbSmallNumber.Size = New System.Drawing.Size(53, 20)
        Me.cmbSmallNumber.TabIndex = 25
        Me.cmbSmallNumber.UnitNo = -1
        '
        'cmbField
        '
        Me.cmbField.DataIdent = "fieldSeparator"
        Me.cmbField.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.cmbField.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbField.Location = New System.Drawing.Point(227, 181)
        Me.cmbField.Name = "cmbField"
        Me.cmbField.RefreshWindow = Nothing
        Me.cmbField.Size = New System.Drawing.Size(99, 20)
        Me.cmbField.TabIndex = 24
        Me.cmbField.UnitNo = -1
        '
        'cmbRecord
        '
        Me.cmbRecord.DataIdent = "recordSeparator"
        Me.cmbRecord.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.cmbRecord.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbRecord.Location = New System.Drawing.Point(227, 207)
        Me.cmbRecord.Name = "cmbRecord"
        Me.cmbRecord.RefreshWindow = Nothing
        Me.cmbRecord.Size = New System.Drawing.Size(99, 20)
        Me.cmbRecord.TabIndex = 23
        Me.cmbRecord.UnitNo = -1
        '
        'lblDigit2
        '
        Me.lblDigit2.DataIdent = ""
        Me.lblDigit2.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblDigit2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDigit2.Location = New System.Drawing.Point(286, 80)
        Me.lblDigit2.Name = "lblDigit2"
        Me.lblDigit2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDigit2.RefreshWindow = Nothing
        Me.lblDigit2.Size = New System.Drawing.Size(46, 17)
        Me.lblDigit2.StopChangeEvent = True
        Me.lblDigit2.TabIndex = 19
        Me.lblDigit2.Text = "桁"
        Me.lblDigit2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDigit2.TextIdent = ""
        Me.lblDigit2.TransparentBackground = True
        Me.lblDigit2.UnitNo = -1
        '
        'lblDigit1
        '
        Me.lblDigit1.DataIdent = ""
        Me.lblDigit1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblDigit1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDigit1.Location = New System.Drawing.Point(286, 54)
        Me.lblDigit1.Name = "lblDigit1"
        Me.lblDigit1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDigit1.RefreshWindow = Nothing
        Me.lblDigit1.Size = New System.Drawing.Size(46, 20)
        Me.lblDigit1.StopChangeEvent = True
        Me.lblDigit1.TabIndex = 18
        Me.lblDigit1.Text = "桁"
        Me.lblDigit1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDigit1.TextIdent = ""
        Me.lblDigit1.TransparentBackground = True
        Me.lblDigit1.UnitNo = -1
        '
        'lblRecord
        '
        Me.lblRecord.DataIdent = ""
        Me.lblRecord.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblRecord.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRecord.Location = New System.Drawing.Point(9, 210)
        Me.lblRecord.Name = "lblRecord"
        Me.lblRecord.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRecord.RefreshWindow = Nothing
        Me.lblRecord.Size = New System.Drawing.Size(228, 20)
        Me.lblRecord.StopChangeEvent = True
        Me.lblRecord.TabIndex = 15
        Me.lblRecord.Text = "レコード区切り : "
        Me.lblRecord.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRecord.TextIdent = ""
        Me.lblRecord.TransparentBackground = True
        Me.lblRecord.UnitNo = -1
        '
        'lblField
        '
        Me.lblField.DataIdent = ""
        Me.lblField.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblField.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblField.Location = New System.Drawing.Point(9, 186)
        Me.lblField.Name = "lblField"
        Me.lblField.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblField.RefreshWindow = Nothing
        Me.lblField.Size = New System.Drawing.Size(228, 17)
        Me.lblField.StopChangeEvent = True
        Me.lblField.TabIndex = 12
        Me.lblField.Text = "フィールド区切り : "
        Me.lblField.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblField.TextIdent = ""
        Me.lblField.TransparentBackground = True
        Me.lblField.UnitNo = -1
        '
        'lblNegativeNumber
        '
        Me.lblNegativeNumber.DataIdent = ""
        Me.lblNegativeNumber.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblNegativeNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblNegativeNumber.Location = New System.Drawing.Point(9, 132)
        Me.lblNegativeNumber.Name = "lblNegativeNumber"
        Me.lblNegativeNumber.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNegativeNumber.RefreshWindow = Nothing
        Me.lblNegativeNumber.Size = New System.Drawing.Size(134, 20)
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
        Me.lblSmallNumber.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblSmallNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSmallNumber.Location = New System.Drawing.Point(9, 78)
        Me.lblSmallNumber.Name = "lblSmallNumber"
        Me.lblSmallNumber.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSmallNumber.RefreshWindow = Nothing
        Me.lblSmallNumber.Size = New System.Drawing.Size(236, 20)
        Me.lblSmallNumber.StopChangeEvent = True
        Me.lblSmallNumber.TabIndex = 9
        Me.lblSmallNumber.Text = "小数部桁数 : "
        Me.lblSmallNumber.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSmallNumber.TextIdent = ""
        Me.lblSmallNumber.TransparentBackground = True
        Me.lblSmallNumber.UnitNo = -1
        '
        'lblInteger
        '
        Me.lblInteger.DataIdent = ""
        Me.lblInteger.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblInteger.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblInteger.Location = New System.Drawing.Point(9, 53)
        Me.lblInteger.Name = "lblInteger"
        Me.lblInteger.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblInteger.RefreshWindow = Nothing
        Me.lblInteger.Size = New System.Drawing.Size(236, 18)
        Me.lblInteger.StopChangeEvent = True
        Me.lblInteger.TabIndex = 7
        Me.lblInteger.Text = "整数部桁数 : "
        Me.lblInteger.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInteger.TextIdent = ""
        Me.lblInteger.TransparentBackground = True
        Me.lblInteger.UnitNo = -1
        '
        'lblOutputData
        '
        Me.lblOutputData.DataIdent = ""
        Me.lblOutputData.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblOutputData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOutputData.Location = New System.Drawing.Point(9, 26)
        Me.lblOutputData.Name = "lblOutputData"
        Me.lblOutputData.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutputData.RefreshWindow = Nothing
        Me.lblOutputData.Size = New System.Drawing.Size(132, 20)
        Me.lblOutputData.StopChangeEvent = True
        Me.lblOutputData.TabIndex = 5
        Me.lblOutputData.Text = "ファイル名 : "
        Me.lblOutputData.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutputData.TextIdent = ""
        Me.lblOutputData.TransparentBackground = True
        Me.lblOutputData.UnitNo = -1
        '
        'txtOutPutData
        '
        Me.txtOutPutData.Caption = ""
        Me.txtOutPutData.DataIdent = "fileName"
        Me.txtOutPutData.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.txtOutPutData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.txtOutPutData.ForFileName = False
        Me.txtOutPutData.JapaneseEnabled = True
        Me.txtOutPutData.Location = New System.Drawing.Point(144, 23)
        Me.txtOutPutData.MaxLength = 256
        Me.txtOutPutData.MinLength = 0
        Me.txtOutPutData.MultiLine = False
        Me.txtOutPutData.Name = "txtOutPutData"
        Me.txtOutPutData.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtOutPutData.ReadOnly = False
        Me.txtOutPutData.RefreshWindow = Nothing
        Me.txtOutPutData.Size = New System.Drawing.Size(180, 20)
        Me.txtOutPutData.StopChangeEvent = True
        Me.txtOutPutData.TabIndex = 0
        Me.txtOutPutData.TextIdent = ""
        Me.txtOutPutData.TextIdentCaption = ""
        Me.txtOutPutData.TextString = ""
        Me.txtOutPutData.TransparentBackground = True
        Me.txtOutPutData.UnitNo = -1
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
        Me.grpCalculate.ResumeLayout(False)
        Me.tabMenu2.ResumeLayout(False)
        Me.pnlDestination.ResumeLayout(False)
        Me.grpOutPutFormat.ResumeLayout(False)
        Me.grpMessureId.ResumeLayout(False)
        Me.grp0Sup.ResumeLayout(False)
        Me.grpPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As ImageButton
    Friend WithEvents btnCancel As ImageButton
    Friend WithEvents grpCalculate As GroupPanel
    Friend WithEvents calclist As CalculationList
    Friend WithEvents tabMenu2 As System.Windows.Forms.TabPage
    Friend WithEvents grpOutPutFormat As GroupPanel
    Friend WithEvents lblDigit2 As LabelEx
    Friend WithEvents lblDigit1 As LabelEx
    Friend WithEvents lblRecord As LabelEx
    Friend WithEvents lblField As LabelEx
    Friend WithEvents lblNegativeNumber As LabelEx
    Friend WithEvents lblSmallNumber As LabelEx
    Friend WithEvents lblInteger As LabelEx
    Friend WithEvents lblOutputData As LabelEx
    Friend WithEvents txtOutPutData As SoftKeyboard
    Friend WithEvents rdoeight As RadioButtonEx
    Friend WithEvents rdoMinus As RadioButtonEx
    Friend WithEvents cmbRecord As ComboBoxEx
    Friend WithEvents cmbField As ComboBoxEx
    Friend WithEvents cmbSmallNumber As ComboBoxEx
    Friend WithEvents cmbInteger As ComboBoxEx
    Friend WithEvents grpPanel1 As GroupPanel
    Friend WithEvents grp0Sup As GroupPanel
    Friend WithEvents rdo0SupOff As RadioButtonEx
    Friend WithEvents rdo0SupOn As RadioButtonEx
    Friend WithEvents lbl0Sup As LabelEx
    Friend WithEvents grpMessureId As GroupPanel
    Friend WithEvents rdoMessureIdOff As RadioButtonEx
    Friend WithEvents rdoMessureIdOn As RadioButtonEx
    Friend WithEvents lblMeasurementId As LabelEx
    Friend WithEvents chkTitleOutputFlag As CheckBoxEx
    Friend WithEvents pnlDestination As GroupPanel
    Friend WithEvents skbSubFolderName As SoftKeyboard
    Friend WithEvents skbDataPrefix As SoftKeyboard
    Friend WithEvents lblDataPrefix As LabelEx
    Friend WithEvents lblDataFolder As LabelEx
    Friend WithEvents chkDestinationSetting As CheckBoxEx
    Friend WithEvents chkShowComment As CheckBoxEx
    Friend WithEvents lblTitleCulcResult As LabelEx
    Friend WithEvents lblCulcResult As LabelEx
End Class
