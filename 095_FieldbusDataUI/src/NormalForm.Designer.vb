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
        Me.lblCulcResultNONE = New FZ_CustomControl.LabelEx
        Me.lblTitleCulcResultNONE = New FZ_CustomControl.LabelEx
        Me.chkViewCmtNONE = New FZ_CustomControl.CheckBoxEx
        Me.calclist = New FZ_CustomControl.CalculationList
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenu2 = New System.Windows.Forms.TabPage
        Me.grpCalculateEIP = New FZ_CustomControl.GroupPanel
        Me.lblCulcResultEIP = New FZ_CustomControl.LabelEx
        Me.lblTitleCulcResultEIP = New FZ_CustomControl.LabelEx
        Me.chkViewCmtEIP = New FZ_CustomControl.CheckBoxEx
        Me.calclistEIP = New FZ_CustomControl.CalculationList
        Me.tabMenu3 = New System.Windows.Forms.TabPage
        Me.grpCalculatePRO = New FZ_CustomControl.GroupPanel
        Me.lblCulcResultPRO = New FZ_CustomControl.LabelEx
        Me.lblTitleCulcResultPRO = New FZ_CustomControl.LabelEx
        Me.chkViewCmtPRO = New FZ_CustomControl.CheckBoxEx
        Me.calclistPRO = New FZ_CustomControl.CalculationList
        Me.tabMenu4 = New System.Windows.Forms.TabPage
        Me.grpOutPutFormat = New FZ_CustomControl.GroupPanel
        Me.grpPanelDecimalOutputForm = New FZ_CustomControl.GroupPanel
        Me.rdoFloatingPoint = New FZ_CustomControl.RadioButtonEx
        Me.lblDecimalOutputForm = New FZ_CustomControl.LabelEx
        Me.rdoFixedPoint = New FZ_CustomControl.RadioButtonEx
        Me.tabMenu5 = New System.Windows.Forms.TabPage
        Me.grpCalculateDINT = New FZ_CustomControl.GroupPanel
        Me.lblCulcResultDINT = New FZ_CustomControl.LabelEx
        Me.lblTitleCulcResultDINT = New FZ_CustomControl.LabelEx
        Me.chkViewCmtDINT = New FZ_CustomControl.CheckBoxEx
        Me.calclistDINT = New FZ_CustomControl.CalculationList
        Me.tabMenu6 = New System.Windows.Forms.TabPage
        Me.grpCalculateLREAL = New FZ_CustomControl.GroupPanel
        Me.lblCulcResultLREAL = New FZ_CustomControl.LabelEx
        Me.lblTitleCulcResultLREAL = New FZ_CustomControl.LabelEx
        Me.chkViewCmtLREAL = New FZ_CustomControl.CheckBoxEx
        Me.calclistLREAL = New FZ_CustomControl.CalculationList
        Me.tabMenu7 = New System.Windows.Forms.TabPage
        Me.lblByteArrayNotSupport = New FZ_CustomControl.LabelEx
        Me.CalculationList2 = New FZ_CustomControl.CalculationList
        Me.lblTitleCulcResult = New FZ_CustomControl.LabelEx
        Me.lblCulcResult = New FZ_CustomControl.LabelEx
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.LabelEx2 = New FZ_CustomControl.LabelEx
        Me.LabelEx3 = New FZ_CustomControl.LabelEx
        Me.tabMenu1.SuspendLayout()
        Me.grpCalculate.SuspendLayout()
        Me.tcNormal.SuspendLayout()
        Me.tabMenu2.SuspendLayout()
        Me.grpCalculateEIP.SuspendLayout()
        Me.tabMenu3.SuspendLayout()
        Me.grpCalculatePRO.SuspendLayout()
        Me.tabMenu4.SuspendLayout()
        Me.grpOutPutFormat.SuspendLayout()
        Me.grpPanelDecimalOutputForm.SuspendLayout()
        Me.tabMenu5.SuspendLayout()
        Me.grpCalculateDINT.SuspendLayout()
        Me.tabMenu6.SuspendLayout()
        Me.grpCalculateLREAL.SuspendLayout()
        Me.tabMenu7.SuspendLayout()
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
        Me.grpCalculate.Controls.Add(Me.lblCulcResultNONE)
        Me.grpCalculate.Controls.Add(Me.lblTitleCulcResultNONE)
        Me.grpCalculate.Controls.Add(Me.chkViewCmtNONE)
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
        'lblCulcResultNONE
        '
        Me.lblCulcResultNONE.DataIdent = ""
        Me.lblCulcResultNONE.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.lblCulcResultNONE.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCulcResultNONE.Location = New System.Drawing.Point(652, 373)
        Me.lblCulcResultNONE.Name = "lblCulcResultNONE"
        Me.lblCulcResultNONE.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCulcResultNONE.RefreshWindow = Nothing
        Me.lblCulcResultNONE.Size = New System.Drawing.Size(200, 16)
        Me.lblCulcResultNONE.StopChangeEvent = True
        Me.lblCulcResultNONE.TabIndex = 13
        Me.lblCulcResultNONE.Text = "0.0000"
        Me.lblCulcResultNONE.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCulcResultNONE.TextIdent = ""
        Me.lblCulcResultNONE.TransparentBackground = True
        Me.lblCulcResultNONE.UnitNo = -1
        '
        'lblTitleCulcResultNONE
        '
        Me.lblTitleCulcResultNONE.DataIdent = ""
        Me.lblTitleCulcResultNONE.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.lblTitleCulcResultNONE.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTitleCulcResultNONE.Location = New System.Drawing.Point(537, 373)
        Me.lblTitleCulcResultNONE.Name = "lblTitleCulcResultNONE"
        Me.lblTitleCulcResultNONE.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleCulcResultNONE.RefreshWindow = Nothing
        Me.lblTitleCulcResultNONE.Size = New System.Drawing.Size(121, 21)
        Me.lblTitleCulcResultNONE.StopChangeEvent = True
        Me.lblTitleCulcResultNONE.TabIndex = 12
        Me.lblTitleCulcResultNONE.Text = "現在の演算結果："
        Me.lblTitleCulcResultNONE.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleCulcResultNONE.TextIdent = "lblTitleCulcResult"
        Me.lblTitleCulcResultNONE.TransparentBackground = True
        Me.lblTitleCulcResultNONE.UnitNo = -1
        '
        'chkViewCmtNONE
        '
        Me.chkViewCmtNONE.DataIdent = ""
        Me.chkViewCmtNONE.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.chkViewCmtNONE.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkViewCmtNONE.Location = New System.Drawing.Point(107, 250)
        Me.chkViewCmtNONE.Name = "chkViewCmtNONE"
        Me.chkViewCmtNONE.RefreshWindow = Nothing
        Me.chkViewCmtNONE.Size = New System.Drawing.Size(152, 20)
        Me.chkViewCmtNONE.TabIndex = 11
        Me.chkViewCmtNONE.Text = "コメントを表示する"
        Me.chkViewCmtNONE.TextIdent = "CommentView"
        Me.chkViewCmtNONE.UnitNo = -1
        Me.chkViewCmtNONE.ValueOff = 0
        Me.chkViewCmtNONE.ValueOn = 1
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
        Me.calclist.DataType = FZ_CustomControl.DATATYPE.DT_INSTRUCTION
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
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.ft_CP
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.ft_CP
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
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
        Me.tcNormal.Controls.Add(Me.tabMenu3)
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
        'tabMenu2
        '
        Me.tabMenu2.Controls.Add(Me.grpCalculateEIP)
        Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu2.Text = "EIP設定"
        '
        'grpCalculateEIP
        '
        Me.grpCalculateEIP.Controls.Add(Me.lblCulcResultEIP)
        Me.grpCalculateEIP.Controls.Add(Me.lblTitleCulcResultEIP)
        Me.grpCalculateEIP.Controls.Add(Me.chkViewCmtEIP)
        Me.grpCalculateEIP.Controls.Add(Me.calclistEIP)
        Me.grpCalculateEIP.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCalculateEIP.FrameWidth = 2
        Me.grpCalculateEIP.Location = New System.Drawing.Point(13, 15)
        Me.grpCalculateEIP.Name = "grpCalculateEIP"
        Me.grpCalculateEIP.Size = New System.Drawing.Size(984, 486)
        Me.grpCalculateEIP.TextIdent = "EIPOutPutData"
        Me.grpCalculateEIP.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCalculateEIP.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCalculateEIP.TitleText = "出力データ"
        Me.grpCalculateEIP.TransparentBackground = False
        '
        'lblCulcResultEIP
        '
        Me.lblCulcResultEIP.DataIdent = ""
        Me.lblCulcResultEIP.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.lblCulcResultEIP.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCulcResultEIP.Location = New System.Drawing.Point(652, 373)
        Me.lblCulcResultEIP.Name = "lblCulcResultEIP"
        Me.lblCulcResultEIP.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCulcResultEIP.RefreshWindow = Nothing
        Me.lblCulcResultEIP.Size = New System.Drawing.Size(200, 16)
        Me.lblCulcResultEIP.StopChangeEvent = True
        Me.lblCulcResultEIP.TabIndex = 14
        Me.lblCulcResultEIP.Text = "0.0000"
        Me.lblCulcResultEIP.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCulcResultEIP.TextIdent = ""
        Me.lblCulcResultEIP.TransparentBackground = True
        Me.lblCulcResultEIP.UnitNo = -1
        '
        'lblTitleCulcResultEIP
        '
        Me.lblTitleCulcResultEIP.DataIdent = ""
        Me.lblTitleCulcResultEIP.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.lblTitleCulcResultEIP.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTitleCulcResultEIP.Location = New System.Drawing.Point(537, 373)
        Me.lblTitleCulcResultEIP.Name = "lblTitleCulcResultEIP"
        Me.lblTitleCulcResultEIP.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleCulcResultEIP.RefreshWindow = Nothing
        Me.lblTitleCulcResultEIP.Size = New System.Drawing.Size(121, 21)
        Me.lblTitleCulcResultEIP.StopChangeEvent = True
        Me.lblTitleCulcResultEIP.TabIndex = 13
        Me.lblTitleCulcResultEIP.Text = "現在の演算結果："
        Me.lblTitleCulcResultEIP.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleCulcResultEIP.TextIdent = "lblTitleCulcResult"
        Me.lblTitleCulcResultEIP.TransparentBackground = True
        Me.lblTitleCulcResultEIP.UnitNo = -1
        '
        'chkViewCmtEIP
        '
        Me.chkViewCmtEIP.DataIdent = ""
        Me.chkViewCmtEIP.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.chkViewCmtEIP.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkViewCmtEIP.Location = New System.Drawing.Point(107, 250)
        Me.chkViewCmtEIP.Name = "chkViewCmtEIP"
        Me.chkViewCmtEIP.RefreshWindow = Nothing
        Me.chkViewCmtEIP.Size = New System.Drawing.Size(152, 20)
        Me.chkViewCmtEIP.TabIndex = 11
        Me.chkViewCmtEIP.Text = "コメントを表示する"
        Me.chkViewCmtEIP.TextIdent = "CommentView"
        Me.chkViewCmtEIP.UnitNo = -1
        Me.chkViewCmtEIP.ValueOff = 0
        Me.chkViewCmtEIP.ValueOn = 1
        '
        'calclistEIP
        '
        Me.calclistEIP.CalculateCount = 8
        Me.calclistEIP.CommentEnabled = False
        Me.calclistEIP.DataIdent = ""
        Me.calclistEIP.DataIdentHeader_Calc = "setupDataEIP"
        Me.calclistEIP.DataIdentHeader_Comment = "commentEIP"
        Me.calclistEIP.DataIdentHeader_JdgLow = ""
        Me.calclistEIP.DataIdentHeader_JdgUpp = ""
        Me.calclistEIP.DataIdentHeader_Result = "resultDataEIP"
        Me.calclistEIP.DataType = FZ_CustomControl.DATATYPE.DT_INSTRUCTION
        Me.calclistEIP.DecimalDigits = 4
        Me.calclistEIP.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calclistEIP.JudgeEnabled = False
        Me.calclistEIP.Location = New System.Drawing.Point(18, 42)
        Me.calclistEIP.MaxLengthCalculate = 0
        Me.calclistEIP.MaxLengthComment = 1000
        Me.calclistEIP.Name = "calclistEIP"
        Me.calclistEIP.RefreshWindow = Nothing
        Me.calclistEIP.SelectedIndex = 0
        Me.calclistEIP.Size = New System.Drawing.Size(944, 402)
        Me.calclistEIP.StopChangeEvent = True
        Me.calclistEIP.TabIndex = 10
        Me.calclistEIP.TextIdent = ""
        Me.calclistEIP.TransparentBackground = True
        Me.calclistEIP.UnitNo = -1
        '
        'tabMenu3
        '
        Me.tabMenu3.Controls.Add(Me.grpCalculatePRO)
        Me.tabMenu3.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu3.Name = "tabMenu3"
        Me.tabMenu3.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu3.Text = "Profinet設定"
        '
        'grpCalculatePRO
        '
        Me.grpCalculatePRO.Controls.Add(Me.lblCulcResultPRO)
        Me.grpCalculatePRO.Controls.Add(Me.lblTitleCulcResultPRO)
        Me.grpCalculatePRO.Controls.Add(Me.chkViewCmtPRO)
        Me.grpCalculatePRO.Controls.Add(Me.calclistPRO)
        Me.grpCalculatePRO.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCalculatePRO.FrameWidth = 2
        Me.grpCalculatePRO.Location = New System.Drawing.Point(13, 15)
        Me.grpCalculatePRO.Name = "grpCalculatePRO"
        Me.grpCalculatePRO.Size = New System.Drawing.Size(984, 486)
        Me.grpCalculatePRO.TextIdent = "PROOutPutData"
        Me.grpCalculatePRO.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCalculatePRO.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCalculatePRO.TitleText = "出力データ"
        Me.grpCalculatePRO.TransparentBackground = False
        '
        'lblCulcResultPRO
        '
        Me.lblCulcResultPRO.DataIdent = ""
        Me.lblCulcResultPRO.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.lblCulcResultPRO.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCulcResultPRO.Location = New System.Drawing.Point(652, 373)
        Me.lblCulcResultPRO.Name = "lblCulcResultPRO"
        Me.lblCulcResultPRO.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCulcResultPRO.RefreshWindow = Nothing
        Me.lblCulcResultPRO.Size = New System.Drawing.Size(200, 16)
        Me.lblCulcResultPRO.StopChangeEvent = True
        Me.lblCulcResultPRO.TabIndex = 19
        Me.lblCulcResultPRO.Text = "0.0000"
        Me.lblCulcResultPRO.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCulcResultPRO.TextIdent = ""
        Me.lblCulcResultPRO.TransparentBackground = True
        Me.lblCulcResultPRO.UnitNo = -1
        '
        'lblTitleCulcResultPRO
        '
        Me.lblTitleCulcResultPRO.DataIdent = ""
        Me.lblTitleCulcResultPRO.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.lblTitleCulcResultPRO.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTitleCulcResultPRO.Location = New System.Drawing.Point(537, 373)
        Me.lblTitleCulcResultPRO.Name = "lblTitleCulcResultPRO"
        Me.lblTitleCulcResultPRO.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleCulcResultPRO.RefreshWindow = Nothing
        Me.lblTitleCulcResultPRO.Size = New System.Drawing.Size(121, 21)
        Me.lblTitleCulcResultPRO.StopChangeEvent = True
        Me.lblTitleCulcResultPRO.TabIndex = 18
        Me.lblTitleCulcResultPRO.Text = "現在の演算結果："
        Me.lblTitleCulcResultPRO.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleCulcResultPRO.TextIdent = "lblTitleCulcResult"
        Me.lblTitleCulcResultPRO.TransparentBackground = True
        Me.lblTitleCulcResultPRO.UnitNo = -1
        '
        'chkViewCmtPRO
        '
        Me.chkViewCmtPRO.DataIdent = ""
        Me.chkViewCmtPRO.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.chkViewCmtPRO.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkViewCmtPRO.Location = New System.Drawing.Point(107, 250)
        Me.chkViewCmtPRO.Name = "chkViewCmtPRO"
        Me.chkViewCmtPRO.RefreshWindow = Nothing
        Me.chkViewCmtPRO.Size = New System.Drawing.Size(152, 20)
        Me.chkViewCmtPRO.TabIndex = 11
        Me.chkViewCmtPRO.Text = "コメントを表示する"
        Me.chkViewCmtPRO.TextIdent = "CommentView"
        Me.chkViewCmtPRO.UnitNo = -1
        Me.chkViewCmtPRO.ValueOff = 0
        Me.chkViewCmtPRO.ValueOn = 1
        '
        'calclistPRO
        '
        Me.calclistPRO.CalculateCount = 8
        Me.calclistPRO.CommentEnabled = False
        Me.calclistPRO.DataIdent = ""
        Me.calclistPRO.DataIdentHeader_Calc = "setupDataPRO"
        Me.calclistPRO.DataIdentHeader_Comment = "commentPRO"
        Me.calclistPRO.DataIdentHeader_JdgLow = ""
        Me.calclistPRO.DataIdentHeader_JdgUpp = ""
        Me.calclistPRO.DataIdentHeader_Result = "resultDataPRO"
        Me.calclistPRO.DataType = FZ_CustomControl.DATATYPE.DT_INSTRUCTION
        Me.calclistPRO.DecimalDigits = 4
        Me.calclistPRO.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calclistPRO.JudgeEnabled = False
        Me.calclistPRO.Location = New System.Drawing.Point(18, 42)
        Me.calclistPRO.MaxLengthCalculate = 0
        Me.calclistPRO.MaxLengthComment = 1000
        Me.calclistPRO.Name = "calclistPRO"
        Me.calclistPRO.RefreshWindow = Nothing
        Me.calclistPRO.SelectedIndex = 0
        Me.calclistPRO.Size = New System.Drawing.Size(944, 402)
        Me.calclistPRO.StopChangeEvent = True
        Me.calclistPRO.TabIndex = 10
        Me.calclistPRO.TextIdent = ""
        Me.calclistPRO.TransparentBackground = True
        Me.calclistPRO.UnitNo = -1
        '
        'tabMenu4
        '
        Me.tabMenu4.Controls.Add(Me.grpOutPutFormat)
        Me.tabMenu4.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu4.Name = "tabMenu4"
        Me.tabMenu4.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu4.Text = "出力フォーマット"
        '
        'grpOutPutFormat
        '
        Me.grpOutPutFormat.Controls.Add(Me.grpPanelDecimalOutputForm)
        Me.grpOutPutFormat.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOutPutFormat.FrameWidth = 2
        Me.grpOutPutFormat.Location = New System.Drawing.Point(13, 15)
        Me.grpOutPutFormat.Name = "grpOutPutFormat"
        Me.grpOutPutFormat.Size = New System.Drawing.Size(380, 120)
        Me.grpOutPutFormat.TextIdent = ""
        Me.grpOutPutFormat.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpOutPutFormat.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpOutPutFormat.TitleText = "出力設定"
        Me.grpOutPutFormat.TransparentBackground = False
        '
        'grpPanelDecimalOutputForm
        '
        Me.grpPanelDecimalOutputForm.Controls.Add(Me.rdoFloatingPoint)
        Me.grpPanelDecimalOutputForm.Controls.Add(Me.lblDecimalOutputForm)
        Me.grpPanelDecimalOutputForm.Controls.Add(Me.rdoFixedPoint)
        Me.grpPanelDecimalOutputForm.FrameColor = System.Drawing.SystemColors.Control
        Me.grpPanelDecimalOutputForm.FrameWidth = 0
        Me.grpPanelDecimalOutputForm.Location = New System.Drawing.Point(13, 26)
        Me.grpPanelDecimalOutputForm.Name = "grpPanelDecimalOutputForm"
        Me.grpPanelDecimalOutputForm.Size = New System.Drawing.Size(353, 69)
        Me.grpPanelDecimalOutputForm.TextIdent = ""
        Me.grpPanelDecimalOutputForm.TitleColor = System.Drawing.Color.Black
        Me.grpPanelDecimalOutputForm.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPanelDecimalOutputForm.TitleText = ""
        Me.grpPanelDecimalOutputForm.TransparentBackground = True
        '
        'rdoFloatingPoint
        '
        Me.rdoFloatingPoint.DataIdent = "decOutputForm"
        Me.rdoFloatingPoint.DataType = FZ_CustomControl.DATATYPE.DT_INSTRUCTION
        Me.rdoFloatingPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoFloatingPoint.Location = New System.Drawing.Point(155, 33)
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
        'lblDecimalOutputForm
        '
        Me.lblDecimalOutputForm.DataIdent = ""
        Me.lblDecimalOutputForm.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.lblDecimalOutputForm.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDecimalOutputForm.Location = New System.Drawing.Point(0, 0)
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
        'rdoFixedPoint
        '
        Me.rdoFixedPoint.Checked = True
        Me.rdoFixedPoint.DataIdent = "decOutputForm"
        Me.rdoFixedPoint.DataType = FZ_CustomControl.DATATYPE.DT_INSTRUCTION
        Me.rdoFixedPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoFixedPoint.Location = New System.Drawing.Point(4, 33)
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
        'tabMenu5
        '
        Me.tabMenu5.Controls.Add(Me.grpCalculateDINT)
        Me.tabMenu5.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu5.Name = "tabMenu5"
        Me.tabMenu5.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu5.Text = "DINT設定"
        '
        'grpCalculateDINT
        '
        Me.grpCalculateDINT.Controls.Add(Me.lblCulcResultDINT)
        Me.grpCalculateDINT.Controls.Add(Me.lblTitleCulcResultDINT)
        Me.grpCalculateDINT.Controls.Add(Me.chkViewCmtDINT)
        Me.grpCalculateDINT.Controls.Add(Me.calclistDINT)
        Me.grpCalculateDINT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCalculateDINT.FrameWidth = 2
        Me.grpCalculateDINT.Location = New System.Drawing.Point(13, 15)
        Me.grpCalculateDINT.Name = "grpCalculateDINT"
        Me.grpCalculateDINT.Size = New System.Drawing.Size(984, 486)
        Me.grpCalculateDINT.TextIdent = "DINTOutPutData"
        Me.grpCalculateDINT.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCalculateDINT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCalculateDINT.TitleText = "出力データ"
        Me.grpCalculateDINT.TransparentBackground = False
        '
        'lblCulcResultDINT
        '
        Me.lblCulcResultDINT.DataIdent = ""
        Me.lblCulcResultDINT.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.lblCulcResultDINT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCulcResultDINT.Location = New System.Drawing.Point(652, 373)
        Me.lblCulcResultDINT.Name = "lblCulcResultDINT"
        Me.lblCulcResultDINT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCulcResultDINT.RefreshWindow = Nothing
        Me.lblCulcResultDINT.Size = New System.Drawing.Size(200, 16)
        Me.lblCulcResultDINT.StopChangeEvent = True
        Me.lblCulcResultDINT.TabIndex = 15
        Me.lblCulcResultDINT.Text = "0.0000"
        Me.lblCulcResultDINT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCulcResultDINT.TextIdent = ""
        Me.lblCulcResultDINT.TransparentBackground = True
        Me.lblCulcResultDINT.UnitNo = -1
        '
        'lblTitleCulcResultDINT
        '
        Me.lblTitleCulcResultDINT.DataIdent = ""
        Me.lblTitleCulcResultDINT.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.lblTitleCulcResultDINT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTitleCulcResultDINT.Location = New System.Drawing.Point(537, 373)
        Me.lblTitleCulcResultDINT.Name = "lblTitleCulcResultDINT"
        Me.lblTitleCulcResultDINT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleCulcResultDINT.RefreshWindow = Nothing
        Me.lblTitleCulcResultDINT.Size = New System.Drawing.Size(121, 21)
        Me.lblTitleCulcResultDINT.StopChangeEvent = True
        Me.lblTitleCulcResultDINT.TabIndex = 14
        Me.lblTitleCulcResultDINT.Text = "現在の演算結果："
        Me.lblTitleCulcResultDINT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleCulcResultDINT.TextIdent = "lblTitleCulcResult"
        Me.lblTitleCulcResultDINT.TransparentBackground = True
        Me.lblTitleCulcResultDINT.UnitNo = -1
        '
        'chkViewCmtDINT
        '
        Me.chkViewCmtDINT.DataIdent = ""
        Me.chkViewCmtDINT.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.chkViewCmtDINT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkViewCmtDINT.Location = New System.Drawing.Point(107, 250)
        Me.chkViewCmtDINT.Name = "chkViewCmtDINT"
        Me.chkViewCmtDINT.RefreshWindow = Nothing
        Me.chkViewCmtDINT.Size = New System.Drawing.Size(152, 20)
        Me.chkViewCmtDINT.TabIndex = 12
        Me.chkViewCmtDINT.Text = "コメントを表示する"
        Me.chkViewCmtDINT.TextIdent = "CommentView"
        Me.chkViewCmtDINT.UnitNo = -1
        Me.chkViewCmtDINT.ValueOff = 0
        Me.chkViewCmtDINT.ValueOn = 1
        '
        'calclistDINT
        '
        Me.calclistDINT.CalculateCount = 8
        Me.calclistDINT.CommentEnabled = False
        Me.calclistDINT.DataIdent = ""
        Me.calclistDINT.DataIdentHeader_Calc = "setupDataDINT"
        Me.calclistDINT.DataIdentHeader_Comment = "commentDINT"
        Me.calclistDINT.DataIdentHeader_JdgLow = ""
        Me.calclistDINT.DataIdentHeader_JdgUpp = ""
        Me.calclistDINT.DataIdentHeader_Result = "resultDataDINT"
        Me.calclistDINT.DataType = FZ_CustomControl.DATATYPE.DT_INSTRUCTION
        Me.calclistDINT.DecimalDigits = 4
        Me.calclistDINT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calclistDINT.JudgeEnabled = False
        Me.calclistDINT.Location = New System.Drawing.Point(18, 42)
        Me.calclistDINT.MaxLengthCalculate = 0
        Me.calclistDINT.MaxLengthComment = 1000
        Me.calclistDINT.Name = "calclistDINT"
        Me.calclistDINT.RefreshWindow = Nothing
        Me.calclistDINT.SelectedIndex = 0
        Me.calclistDINT.Size = New System.Drawing.Size(944, 402)
        Me.calclistDINT.StopChangeEvent = True
        Me.calclistDINT.TabIndex = 10
        Me.calclistDINT.TextIdent = ""
        Me.calclistDINT.TransparentBackground = True
        Me.calclistDINT.UnitNo = -1
        '
        'tabMenu6
        '
        Me.tabMenu6.Controls.Add(Me.grpCalculateLREAL)
        Me.tabMenu6.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu6.Name = "tabMenu6"
        Me.tabMenu6.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu6.Text = "LREAL設定"
        '
        'grpCalculateLREAL
        '
        Me.grpCalculateLREAL.Controls.Add(Me.lblCulcResultLREAL)
        Me.grpCalculateLREAL.Controls.Add(Me.lblTitleCulcResultLREAL)
        Me.grpCalculateLREAL.Controls.Add(Me.chkViewCmtLREAL)
        Me.grpCalculateLREAL.Controls.Add(Me.calclistLREAL)
        Me.grpCalculateLREAL.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCalculateLREAL.FrameWidth = 2
        Me.grpCalculateLREAL.Location = New System.Drawing.Point(13, 15)
        Me.grpCalculateLREAL.Name = "grpCalculateLREAL"
        Me.grpCalculateLREAL.Size = New System.Drawing.Size(984, 486)
        Me.grpCalculateLREAL.TextIdent = "LREALOutPutData"
        Me.grpCalculateLREAL.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCalculateLREAL.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCalculateLREAL.TitleText = "出力データ"
        Me.grpCalculateLREAL.TransparentBackground = False
        '
        'lblCulcResultLREAL
        '
        Me.lblCulcResultLREAL.DataIdent = ""
        Me.lblCulcResultLREAL.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.lblCulcResultLREAL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCulcResultLREAL.Location = New System.Drawing.Point(652, 373)
        Me.lblCulcResultLREAL.Name = "lblCulcResultLREAL"
        Me.lblCulcResultLREAL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCulcResultLREAL.RefreshWindow = Nothing
        Me.lblCulcResultLREAL.Size = New System.Drawing.Size(200, 16)
        Me.lblCulcResultLREAL.StopChangeEvent = True
        Me.lblCulcResultLREAL.TabIndex = 17
        Me.lblCulcResultLREAL.Text = "0.0000"
        Me.lblCulcResultLREAL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCulcResultLREAL.TextIdent = ""
        Me.lblCulcResultLREAL.TransparentBackground = True
        Me.lblCulcResultLREAL.UnitNo = -1
        '
        'lblTitleCulcResultLREAL
        '
        Me.lblTitleCulcResultLREAL.DataIdent = ""
        Me.lblTitleCulcResultLREAL.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.lblTitleCulcResultLREAL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTitleCulcResultLREAL.Location = New System.Drawing.Point(537, 373)
        Me.lblTitleCulcResultLREAL.Name = "lblTitleCulcResultLREAL"
        Me.lblTitleCulcResultLREAL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleCulcResultLREAL.RefreshWindow = Nothing
        Me.lblTitleCulcResultLREAL.Size = New System.Drawing.Size(121, 21)
        Me.lblTitleCulcResultLREAL.StopChangeEvent = True
        Me.lblTitleCulcResultLREAL.TabIndex = 16
        Me.lblTitleCulcResultLREAL.Text = "現在の演算結果："
        Me.lblTitleCulcResultLREAL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleCulcResultLREAL.TextIdent = "lblTitleCulcResult"
        Me.lblTitleCulcResultLREAL.TransparentBackground = True
        Me.lblTitleCulcResultLREAL.UnitNo = -1
        '
        'chkViewCmtLREAL
        '
        Me.chkViewCmtLREAL.DataIdent = ""
        Me.chkViewCmtLREAL.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.chkViewCmtLREAL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkViewCmtLREAL.Location = New System.Drawing.Point(107, 250)
        Me.chkViewCmtLREAL.Name = "chkViewCmtLREAL"
        Me.chkViewCmtLREAL.RefreshWindow = Nothing
        Me.chkViewCmtLREAL.Size = New System.Drawing.Size(152, 20)
        Me.chkViewCmtLREAL.TabIndex = 13
        Me.chkViewCmtLREAL.Text = "コメントを表示する"
        Me.chkViewCmtLREAL.TextIdent = "CommentView"
        Me.chkViewCmtLREAL.UnitNo = -1
        Me.chkViewCmtLREAL.ValueOff = 0
        Me.chkViewCmtLREAL.ValueOn = 1
        '
        'calclistLREAL
        '
        Me.calclistLREAL.CalculateCount = 8
        Me.calclistLREAL.CommentEnabled = False
        Me.calclistLREAL.DataIdent = ""
        Me.calclistLREAL.DataIdentHeader_Calc = "setupDataLREAL"
        Me.calclistLREAL.DataIdentHeader_Comment = "commentLREAL"
        Me.calclistLREAL.DataIdentHeader_JdgLow = ""
        Me.calclistLREAL.DataIdentHeader_JdgUpp = ""
        Me.calclistLREAL.DataIdentHeader_Result = "resultDataLREAL"
        Me.calclistLREAL.DataType = FZ_CustomControl.DATATYPE.DT_INSTRUCTION
        Me.calclistLREAL.DecimalDigits = 4
        Me.calclistLREAL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calclistLREAL.JudgeEnabled = False
        Me.calclistLREAL.Location = New System.Drawing.Point(18, 42)
        Me.calclistLREAL.MaxLengthCalculate = 0
        Me.calclistLREAL.MaxLengthComment = 1000
        Me.calclistLREAL.Name = "calclistLREAL"
        Me.calclistLREAL.RefreshWindow = Nothing
        Me.calclistLREAL.SelectedIndex = 0
        Me.calclistLREAL.Size = New System.Drawing.Size(944, 402)
        Me.calclistLREAL.StopChangeEvent = True
        Me.calclistLREAL.TabIndex = 10
        Me.calclistLREAL.TextIdent = ""
        Me.calclistLREAL.TransparentBackground = True
        Me.calclistLREAL.UnitNo = -1
        '
        'tabMenu7
        '
        Me.tabMenu7.Controls.Add(Me.lblByteArrayNotSupport)
        Me.tabMenu7.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu7.Name = "tabMenu7"
        Me.tabMenu7.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu7.Text = "BYTEARRAY"
        '
        'lblByteArrayNotSupport
        '
        Me.lblByteArrayNotSupport.DataIdent = ""
        Me.lblByteArrayNotSupport.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.lblByteArrayNotSupport.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.0!, System.Drawing.FontStyle.Regular)
        Me.lblByteArrayNotSupport.Location = New System.Drawing.Point(389, 327)
        Me.lblByteArrayNotSupport.Name = "lblByteArrayNotSupport"
        Me.lblByteArrayNotSupport.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblByteArrayNotSupport.RefreshWindow = Nothing
        Me.lblByteArrayNotSupport.Size = New System.Drawing.Size(358, 22)
        Me.lblByteArrayNotSupport.StopChangeEvent = True
        Me.lblByteArrayNotSupport.TabIndex = 28
        Me.lblByteArrayNotSupport.Text = "BYTE ARRAYには対応していません。"
        Me.lblByteArrayNotSupport.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblByteArrayNotSupport.TextIdent = "lblByteArrayNotSupport"
        Me.lblByteArrayNotSupport.TransparentBackground = True
        Me.lblByteArrayNotSupport.UnitNo = -1
        '
        'CalculationList2
        '
        Me.CalculationList2.CalculateCount = 8
        Me.CalculationList2.CommentEnabled = False
        Me.CalculationList2.DataIdent = ""
        Me.CalculationList2.DataIdentHeader_Calc = "setupData"
        Me.CalculationList2.DataIdentHeader_Comment = "comment"
        Me.CalculationList2.DataIdentHeader_JdgLow = ""
        Me.CalculationList2.DataIdentHeader_JdgUpp = ""
        Me.CalculationList2.DataIdentHeader_Result = "resultData"
        Me.CalculationList2.DataType = FZ_CustomControl.DATATYPE.DT_INSTRUCTION
        Me.CalculationList2.DecimalDigits = 4
        Me.CalculationList2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.CalculationList2.JudgeEnabled = False
        Me.CalculationList2.Location = New System.Drawing.Point(18, 42)
        Me.CalculationList2.MaxLengthCalculate = 0
        Me.CalculationList2.MaxLengthComment = 0
        Me.CalculationList2.Name = "CalculationList2"
        Me.CalculationList2.RefreshWindow = Nothing
        Me.CalculationList2.SelectedIndex = 0
        Me.CalculationList2.Size = New System.Drawing.Size(944, 402)
        Me.CalculationList2.StopChangeEvent = True
        Me.CalculationList2.TabIndex = 10
        Me.CalculationList2.TextIdent = ""
        Me.CalculationList2.TransparentBackground = True
        Me.CalculationList2.UnitNo = -1
        '
        'lblTitleCulcResult
        '
        Me.lblTitleCulcResult.DataIdent = ""
        Me.lblTitleCulcResult.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.lblTitleCulcResult.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTitleCulcResult.Location = New System.Drawing.Point(537, 373)
        Me.lblTitleCulcResult.Name = "lblTitleCulcResult"
        Me.lblTitleCulcResult.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleCulcResult.RefreshWindow = Nothing
        Me.lblTitleCulcResult.Size = New System.Drawing.Size(121, 21)
        Me.lblTitleCulcResult.StopChangeEvent = True
        Me.lblTitleCulcResult.TabIndex = 12
        Me.lblTitleCulcResult.Text = "現在の演算結果："
        Me.lblTitleCulcResult.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleCulcResult.TextIdent = "lblTitleCulcResult"
        Me.lblTitleCulcResult.TransparentBackground = True
        Me.lblTitleCulcResult.UnitNo = -1
        '
        'lblCulcResult
        '
        Me.lblCulcResult.DataIdent = ""
        Me.lblCulcResult.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.lblCulcResult.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCulcResult.Location = New System.Drawing.Point(652, 373)
        Me.lblCulcResult.Name = "lblCulcResult"
        Me.lblCulcResult.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCulcResult.RefreshWindow = Nothing
        Me.lblCulcResult.Size = New System.Drawing.Size(95, 16)
        Me.lblCulcResult.StopChangeEvent = True
        Me.lblCulcResult.TabIndex = 13
        Me.lblCulcResult.Text = "0.0000"
        Me.lblCulcResult.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCulcResult.TextIdent = ""
        Me.lblCulcResult.TransparentBackground = True
        Me.lblCulcResult.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx1.Location = New System.Drawing.Point(563, 378)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(121, 21)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 13
        Me.LabelEx1.Text = "現在の演算結果："
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = "lblTitleCulcResult"
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx2.Location = New System.Drawing.Point(690, 378)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(95, 16)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 14
        Me.LabelEx2.Text = "0.0000"
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = ""
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'LabelEx3
        '
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = FZ_CustomControl.DATATYPE.DT_DIGITAL
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx3.Location = New System.Drawing.Point(537, 373)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.RefreshWindow = Nothing
        Me.LabelEx3.Size = New System.Drawing.Size(121, 21)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 14
        Me.LabelEx3.Text = "現在の演算結果："
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx3.TextIdent = "lblTitleCulcResult"
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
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
        Me.grpCalculateEIP.ResumeLayout(False)
        Me.tabMenu3.ResumeLayout(False)
        Me.grpCalculatePRO.ResumeLayout(False)
        Me.tabMenu4.ResumeLayout(False)
        Me.grpOutPutFormat.ResumeLayout(False)
        Me.grpPanelDecimalOutputForm.ResumeLayout(False)
        Me.tabMenu5.ResumeLayout(False)
        Me.grpCalculateDINT.ResumeLayout(False)
        Me.tabMenu6.ResumeLayout(False)
        Me.grpCalculateLREAL.ResumeLayout(False)
        Me.tabMenu7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents grpCalculate As FZ_CustomControl.GroupPanel
    Friend WithEvents calclist As FZ_CustomControl.CalculationList
    Friend WithEvents tabMenu3 As System.Windows.Forms.TabPage
    Friend WithEvents grpCalculatePRO As FZ_CustomControl.GroupPanel
    Friend WithEvents chkViewCmtPRO As FZ_CustomControl.CheckBoxEx
    Friend WithEvents calclistPRO As FZ_CustomControl.CalculationList
    Friend WithEvents tabMenu4 As System.Windows.Forms.TabPage
    Friend WithEvents grpOutPutFormat As FZ_CustomControl.GroupPanel
    Friend WithEvents lblDecimalOutputForm As FZ_CustomControl.LabelEx
    Friend WithEvents grpPanelDecimalOutputForm As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoFixedPoint As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoFloatingPoint As FZ_CustomControl.RadioButtonEx
    Friend WithEvents tabMenu5 As System.Windows.Forms.TabPage
    Friend WithEvents tabMenu6 As System.Windows.Forms.TabPage
    Friend WithEvents grpCalculateDINT As FZ_CustomControl.GroupPanel
    Friend WithEvents calclistDINT As FZ_CustomControl.CalculationList
    Friend WithEvents grpCalculateLREAL As FZ_CustomControl.GroupPanel
    Friend WithEvents calclistLREAL As FZ_CustomControl.CalculationList
    Friend WithEvents CalculationList2 As FZ_CustomControl.CalculationList
    Friend WithEvents chkViewCmtNONE As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkViewCmtDINT As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkViewCmtLREAL As FZ_CustomControl.CheckBoxEx
    Friend WithEvents tabMenu2 As System.Windows.Forms.TabPage
    Friend WithEvents grpCalculateEIP As FZ_CustomControl.GroupPanel
    Friend WithEvents chkViewCmtEIP As FZ_CustomControl.CheckBoxEx
    Friend WithEvents calclistEIP As FZ_CustomControl.CalculationList
    Friend WithEvents lblCulcResultNONE As FZ_CustomControl.LabelEx
    Friend WithEvents lblTitleCulcResultNONE As FZ_CustomControl.LabelEx
    Friend WithEvents lblCulcResultEIP As FZ_CustomControl.LabelEx
    Friend WithEvents lblTitleCulcResultEIP As FZ_CustomControl.LabelEx
    Friend WithEvents lblTitleCulcResult As FZ_CustomControl.LabelEx
    Friend WithEvents lblCulcResult As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblTitleCulcResultDINT As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCulcResultDINT As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx3 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCulcResultLREAL As FZ_CustomControl.LabelEx
    Friend WithEvents lblTitleCulcResultLREAL As FZ_CustomControl.LabelEx
    Friend WithEvents lblCulcResultPRO As FZ_CustomControl.LabelEx
    Friend WithEvents lblTitleCulcResultPRO As FZ_CustomControl.LabelEx
    Friend WithEvents tabMenu7 As System.Windows.Forms.TabPage
    Friend WithEvents lblByteArrayNotSupport As FZ_CustomControl.LabelEx

End Class
