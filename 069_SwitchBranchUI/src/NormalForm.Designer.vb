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
        Me.grpBranchNo = New FZ_CustomControl.GroupPanel()
        Me.cmbBranchNO = New FZ_CustomControl.ComboBoxEx()
        Me.LabelEx1 = New FZ_CustomControl.LabelEx()
        Me.rdoNG = New FZ_CustomControl.RadioButtonEx()
        Me.chkFolderOnly2 = New FZ_CustomControl.CheckBoxEx()
        Me.rdoOK = New FZ_CustomControl.RadioButtonEx()
        Me.lblBranchNo = New FZ_CustomControl.LabelEx()
        Me.btnHelp = New FZ_CustomControl.ImageButton()
        Me.grpCaseCond = New FZ_CustomControl.GroupPanel()
        Me.cmbBranchYES = New FZ_CustomControl.ComboBoxEx()
        Me.valDataNo = New FZ_CustomControl.ValueSetControl()
        Me.btnNone = New FZ_CustomControl.ImageButton()
        Me.chkFolderOnly1 = New FZ_CustomControl.CheckBoxEx()
        Me.lblTitleComm = New FZ_CustomControl.LabelEx()
        Me.btnAll = New FZ_CustomControl.ImageButton()
        Me.lblTitleBranch = New FZ_CustomControl.LabelEx()
        Me.lblTitleBox = New FZ_CustomControl.LabelEx()
        Me.lblTitleNo = New FZ_CustomControl.LabelEx()
        Me.sftComment = New FZ_CustomControl.SoftKeyboard()
        Me.lblLineNo = New FZ_CustomControl.LabelEx()
        Me.lstCondotion = New System.Windows.Forms.ListView()
        Me.grpOrgCond = New FZ_CustomControl.GroupPanel()
        Me.CalcBoxA = New FZ_CustomControl.CalculationBox()
        Me.lblA = New FZ_CustomControl.LabelEx()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.tabSetting = New System.Windows.Forms.TabPage()
        Me.grpTimeout = New FZ_CustomControl.GroupPanel()
        Me.lblTimeoutTimeUnit = New FZ_CustomControl.LabelEx()
        Me.chkTimeout = New FZ_CustomControl.CheckBoxEx()
        Me.lblTimeoutTime = New FZ_CustomControl.LabelEx()
        Me.numTimeoutTime = New FZ_CustomControl.NumericBox()
        Me.tabOutpara = New System.Windows.Forms.TabPage()
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel()
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx()
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx()
        Me.tcNormal.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpBranchNo.SuspendLayout()
        Me.grpCaseCond.SuspendLayout()
        Me.grpOrgCond.SuspendLayout()
        Me.tabSetting.SuspendLayout()
        Me.grpTimeout.SuspendLayout()
        Me.tabOutpara.SuspendLayout()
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
        Me.tcNormal.Controls.Add(Me.tabOutpara)
        Me.tcNormal.Controls.Add(Me.tabSetting)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.grpBranchNo)
        Me.tabMenu1.Controls.Add(Me.btnHelp)
        Me.tabMenu1.Controls.Add(Me.grpCaseCond)
        Me.tabMenu1.Controls.Add(Me.grpOrgCond)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.Text = "選択分岐"
        '
        'grpBranchNo
        '
        Me.grpBranchNo.Controls.Add(Me.cmbBranchNO)
        Me.grpBranchNo.Controls.Add(Me.LabelEx1)
        Me.grpBranchNo.Controls.Add(Me.rdoNG)
        Me.grpBranchNo.Controls.Add(Me.chkFolderOnly2)
        Me.grpBranchNo.Controls.Add(Me.rdoOK)
        Me.grpBranchNo.Controls.Add(Me.lblBranchNo)
        Me.grpBranchNo.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpBranchNo.FrameWidth = 2
        Me.grpBranchNo.Location = New System.Drawing.Point(13, 464)
        Me.grpBranchNo.Name = "grpBranchNo"
        Me.grpBranchNo.Size = New System.Drawing.Size(432, 168)
        Me.grpBranchNo.TextIdent = "DefaultSet"
        Me.grpBranchNo.TitleColor = System.Drawing.Color.Black
        Me.grpBranchNo.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpBranchNo.TitleText = "全選択値不適合時の設定"
        Me.grpBranchNo.TransparentBackground = False
        '
        'cmbBranchNO
        '
        Me.cmbBranchNO.DataIdent = ""
        Me.cmbBranchNO.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.cmbBranchNO.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbBranchNO.Location = New System.Drawing.Point(168, 32)
        Me.cmbBranchNO.Name = "cmbBranchNO"
        Me.cmbBranchNO.RefreshWindow = Nothing
        Me.cmbBranchNO.Size = New System.Drawing.Size(200, 20)
        Me.cmbBranchNO.TabIndex = 71
        Me.cmbBranchNO.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx1.Location = New System.Drawing.Point(18, 104)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(262, 20)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 68
        Me.LabelEx1.Text = "ユニット判定結果："
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = "DefaultJudge"
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'rdoNG
        '
        Me.rdoNG.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoNG.Checked = True
        Me.rdoNG.DataIdent = "unitJudgeDefault"
        Me.rdoNG.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoNG.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNG.Location = New System.Drawing.Point(216, 130)
        Me.rdoNG.Name = "rdoNG"
        Me.rdoNG.RefreshWindow = Nothing
        Me.rdoNG.Size = New System.Drawing.Size(52, 18)
        Me.rdoNG.TabIndex = 7
        Me.rdoNG.TabStop = False
        Me.rdoNG.Text = "NG"
        Me.rdoNG.TextIdent = ""
        Me.rdoNG.TransparentBackground = True
        Me.rdoNG.UnitNo = -1
        Me.rdoNG.Value = 0
        '
        'chkFolderOnly2
        '
        Me.chkFolderOnly2.DataIdent = ""
        Me.chkFolderOnly2.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.chkFolderOnly2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkFolderOnly2.Location = New System.Drawing.Point(168, 68)
        Me.chkFolderOnly2.Name = "chkFolderOnly2"
        Me.chkFolderOnly2.RefreshWindow = Nothing
        Me.chkFolderOnly2.Size = New System.Drawing.Size(200, 23)
        Me.chkFolderOnly2.TabIndex = 67
        Me.chkFolderOnly2.Text = "フォルダのみ表示"
        Me.chkFolderOnly2.TextIdent = ""
        Me.chkFolderOnly2.UnitNo = -1
        Me.chkFolderOnly2.ValueOff = 1
        Me.chkFolderOnly2.ValueOn = 0
        '
        'rdoOK
        '
        Me.rdoOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoOK.Checked = True
        Me.rdoOK.DataIdent = "unitJudgeDefault"
        Me.rdoOK.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoOK.Location = New System.Drawing.Point(60, 130)
        Me.rdoOK.Name = "rdoOK"
        Me.rdoOK.RefreshWindow = Nothing
        Me.rdoOK.Size = New System.Drawing.Size(52, 18)
        Me.rdoOK.TabIndex = 6
        Me.rdoOK.TabStop = False
        Me.rdoOK.Text = "OK"
        Me.rdoOK.TextIdent = ""
        Me.rdoOK.TransparentBackground = True
        Me.rdoOK.UnitNo = -1
        Me.rdoOK.Value = 1
        '
        'lblBranchNo
        '
        Me.lblBranchNo.DataIdent = ""
        Me.lblBranchNo.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblBranchNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBranchNo.Location = New System.Drawing.Point(18, 35)
        Me.lblBranchNo.Name = "lblBranchNo"
        Me.lblBranchNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBranchNo.RefreshWindow = Nothing
        Me.lblBranchNo.Size = New System.Drawing.Size(144, 20)
        Me.lblBranchNo.StopChangeEvent = True
        Me.lblBranchNo.TabIndex = 19
        Me.lblBranchNo.Text = "分岐先ユニット："
        Me.lblBranchNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBranchNo.TextIdent = ""
        Me.lblBranchNo.TransparentBackground = True
        Me.lblBranchNo.UnitNo = -1
        '
        'btnHelp
        '
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = CType(0, FZ_CustomControl.ButtonStyle)
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.btnHelp.Visible = False
        '
        'grpCaseCond
        '
        Me.grpCaseCond.Controls.Add(Me.cmbBranchYES)
        Me.grpCaseCond.Controls.Add(Me.valDataNo)
        Me.grpCaseCond.Controls.Add(Me.btnNone)
        Me.grpCaseCond.Controls.Add(Me.chkFolderOnly1)
        Me.grpCaseCond.Controls.Add(Me.lblTitleComm)
        Me.grpCaseCond.Controls.Add(Me.btnAll)
        Me.grpCaseCond.Controls.Add(Me.lblTitleBranch)
        Me.grpCaseCond.Controls.Add(Me.lblTitleBox)
        Me.grpCaseCond.Controls.Add(Me.lblTitleNo)
        Me.grpCaseCond.Controls.Add(Me.sftComment)
        Me.grpCaseCond.Controls.Add(Me.lblLineNo)
        Me.grpCaseCond.Controls.Add(Me.lstCondotion)
        Me.grpCaseCond.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCaseCond.FrameWidth = 2
        Me.grpCaseCond.Location = New System.Drawing.Point(13, 97)
        Me.grpCaseCond.Name = "grpCaseCond"
        Me.grpCaseCond.Size = New System.Drawing.Size(984, 361)
        Me.grpCaseCond.TextIdent = "DestSet"
        Me.grpCaseCond.TitleColor = System.Drawing.Color.Black
        Me.grpCaseCond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCaseCond.TitleText = "分岐先設定"
        Me.grpCaseCond.TransparentBackground = False
        '
        'cmbBranchYES
        '
        Me.cmbBranchYES.DataIdent = ""
        Me.cmbBranchYES.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.cmbBranchYES.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbBranchYES.Location = New System.Drawing.Point(380, 303)
        Me.cmbBranchYES.Name = "cmbBranchYES"
        Me.cmbBranchYES.RefreshWindow = Nothing
        Me.cmbBranchYES.Size = New System.Drawing.Size(219, 20)
        Me.cmbBranchYES.TabIndex = 70
        Me.cmbBranchYES.UnitNo = -1
        '
        'valDataNo
        '
        Me.valDataNo.AdjustMode = CType(0, FZ_CustomControl.ARRAYSTYLE)
        Me.valDataNo.DataIdent = ""
        Me.valDataNo.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.valDataNo.DecimalDigits = 0
        Me.valDataNo.Interval = 100
        Me.valDataNo.Location = New System.Drawing.Point(130, 301)
        Me.valDataNo.MaxValue = 9999.0R
        Me.valDataNo.MinValue = -9999.0R
        Me.valDataNo.Name = "valDataNo"
        Me.valDataNo.PushChange = 1.0R
        Me.valDataNo.PushMargin = 500
        Me.valDataNo.RefreshWindow = Nothing
        Me.valDataNo.Size = New System.Drawing.Size(189, 25)
        Me.valDataNo.StopChangeEvent = True
        Me.valDataNo.TabIndex = 69
        Me.valDataNo.TextIdent = ""
        Me.valDataNo.TransparentBackground = True
        Me.valDataNo.UnitNo = -1
        Me.valDataNo.Value = 0.0R
        '
        'btnNone
        '
        Me.btnNone.BorderColor = System.Drawing.Color.Empty
        Me.btnNone.ButtonStyle = CType(0, FZ_CustomControl.ButtonStyle)
        Me.btnNone.DataIdent = ""
        Me.btnNone.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.btnNone.DropDownMenu = Nothing
        Me.btnNone.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnNone.Icon = Nothing
        Me.btnNone.IconDisabled = Nothing
        Me.btnNone.ImageDisabled = Nothing
        Me.btnNone.ImageEnabledOFF = Nothing
        Me.btnNone.ImageEnabledON = Nothing
        Me.btnNone.Location = New System.Drawing.Point(136, 26)
        Me.btnNone.Name = "btnNone"
        Me.btnNone.RefreshWindow = Nothing
        Me.btnNone.Size = New System.Drawing.Size(94, 24)
        Me.btnNone.StopChangeEvent = True
        Me.btnNone.TabIndex = 68
        Me.btnNone.Text = "一括無効"
        Me.btnNone.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNone.TextIdent = ""
        Me.btnNone.TransparentBackground = False
        Me.btnNone.UnitNo = -1
        '
        'chkFolderOnly1
        '
        Me.chkFolderOnly1.DataIdent = ""
        Me.chkFolderOnly1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.chkFolderOnly1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkFolderOnly1.Location = New System.Drawing.Point(380, 332)
        Me.chkFolderOnly1.Name = "chkFolderOnly1"
        Me.chkFolderOnly1.RefreshWindow = Nothing
        Me.chkFolderOnly1.Size = New System.Drawing.Size(200, 23)
        Me.chkFolderOnly1.TabIndex = 66
        Me.chkFolderOnly1.Text = "フォルダのみ表示"
        Me.chkFolderOnly1.TextIdent = ""
        Me.chkFolderOnly1.UnitNo = -1
        Me.chkFolderOnly1.ValueOff = 1
        Me.chkFolderOnly1.ValueOn = 0
        '
        'lblTitleComm
        '
        Me.lblTitleComm.DataIdent = ""
        Me.lblTitleComm.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblTitleComm.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTitleComm.Location = New System.Drawing.Point(662, 275)
        Me.lblTitleComm.Name = "lblTitleComm"
        Me.lblTitleComm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleComm.RefreshWindow = Nothing
        Me.lblTitleComm.Size = New System.Drawing.Size(183, 15)
        Me.lblTitleComm.StopChangeEvent = True
        Me.lblTitleComm.TabIndex = 35
        Me.lblTitleComm.Text = "コメント："
        Me.lblTitleComm.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleComm.TextIdent = ""
        Me.lblTitleComm.TransparentBackground = True
        Me.lblTitleComm.UnitNo = -1
        '
        'btnAll
        '
        Me.btnAll.BorderColor = System.Drawing.Color.Empty
        Me.btnAll.ButtonStyle = CType(0, FZ_CustomControl.ButtonStyle)
        Me.btnAll.DataIdent = ""
        Me.btnAll.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.btnAll.DropDownMenu = Nothing
        Me.btnAll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnAll.Icon = Nothing
        Me.btnAll.IconDisabled = Nothing
        Me.btnAll.ImageDisabled = Nothing
        Me.btnAll.ImageEnabledOFF = Nothing
        Me.btnAll.ImageEnabledON = Nothing
        Me.btnAll.Location = New System.Drawing.Point(18, 26)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.RefreshWindow = Nothing
        Me.btnAll.Size = New System.Drawing.Size(94, 24)
        Me.btnAll.StopChangeEvent = True
        Me.btnAll.TabIndex = 67
        Me.btnAll.Text = "一括有効"
        Me.btnAll.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAll.TextIdent = ""
        Me.btnAll.TransparentBackground = False
        Me.btnAll.UnitNo = -1
        '
        'lblTitleBranch
        '
        Me.lblTitleBranch.DataIdent = ""
        Me.lblTitleBranch.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblTitleBranch.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTitleBranch.Location = New System.Drawing.Point(380, 275)
        Me.lblTitleBranch.Name = "lblTitleBranch"
        Me.lblTitleBranch.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleBranch.RefreshWindow = Nothing
        Me.lblTitleBranch.Size = New System.Drawing.Size(197, 15)
        Me.lblTitleBranch.StopChangeEvent = True
        Me.lblTitleBranch.TabIndex = 34
        Me.lblTitleBranch.Text = "分岐先ユニット："
        Me.lblTitleBranch.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleBranch.TextIdent = ""
        Me.lblTitleBranch.TransparentBackground = True
        Me.lblTitleBranch.UnitNo = -1
        '
        'lblTitleBox
        '
        Me.lblTitleBox.DataIdent = ""
        Me.lblTitleBox.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblTitleBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTitleBox.Location = New System.Drawing.Point(128, 275)
        Me.lblTitleBox.Name = "lblTitleBox"
        Me.lblTitleBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleBox.RefreshWindow = Nothing
        Me.lblTitleBox.Size = New System.Drawing.Size(216, 15)
        Me.lblTitleBox.StopChangeEvent = True
        Me.lblTitleBox.TabIndex = 33
        Me.lblTitleBox.Text = "選択値："
        Me.lblTitleBox.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleBox.TextIdent = ""
        Me.lblTitleBox.TransparentBackground = True
        Me.lblTitleBox.UnitNo = -1
        '
        'lblTitleNo
        '
        Me.lblTitleNo.DataIdent = ""
        Me.lblTitleNo.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblTitleNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTitleNo.Location = New System.Drawing.Point(18, 275)
        Me.lblTitleNo.Name = "lblTitleNo"
        Me.lblTitleNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleNo.RefreshWindow = Nothing
        Me.lblTitleNo.Size = New System.Drawing.Size(89, 15)
        Me.lblTitleNo.StopChangeEvent = True
        Me.lblTitleNo.TabIndex = 32
        Me.lblTitleNo.Text = "No."
        Me.lblTitleNo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTitleNo.TextIdent = ""
        Me.lblTitleNo.TransparentBackground = True
        Me.lblTitleNo.UnitNo = -1
        '
        'sftComment
        '
        Me.sftComment.Caption = " "
        Me.sftComment.DataIdent = ""
        Me.sftComment.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.sftComment.ForFileName = False
        Me.sftComment.JapaneseEnabled = True
        Me.sftComment.Location = New System.Drawing.Point(665, 303)
        Me.sftComment.MaxLength = 30
        Me.sftComment.MinLength = 0
        Me.sftComment.MultiLine = False
        Me.sftComment.Name = "sftComment"
        Me.sftComment.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.sftComment.ReadOnly = False
        Me.sftComment.RefreshWindow = Nothing
        Me.sftComment.Size = New System.Drawing.Size(276, 20)
        Me.sftComment.StopChangeEvent = True
        Me.sftComment.TabIndex = 31
        Me.sftComment.TextIdent = ""
        Me.sftComment.TextIdentCaption = ""
        Me.sftComment.TextString = ""
        Me.sftComment.TransparentBackground = True
        Me.sftComment.UnitNo = -1
        '
        'lblLineNo
        '
        Me.lblLineNo.DataIdent = ""
        Me.lblLineNo.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblLineNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLineNo.Location = New System.Drawing.Point(18, 308)
        Me.lblLineNo.Name = "lblLineNo"
        Me.lblLineNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLineNo.RefreshWindow = Nothing
        Me.lblLineNo.Size = New System.Drawing.Size(89, 15)
        Me.lblLineNo.StopChangeEvent = True
        Me.lblLineNo.TabIndex = 28
        Me.lblLineNo.Text = "1"
        Me.lblLineNo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblLineNo.TextIdent = ""
        Me.lblLineNo.TransparentBackground = True
        Me.lblLineNo.UnitNo = -1
        '
        'lstCondotion
        '
        Me.lstCondotion.CheckBoxes = True
        Me.lstCondotion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lstCondotion.Location = New System.Drawing.Point(18, 60)
        Me.lstCondotion.Name = "lstCondotion"
        Me.lstCondotion.Size = New System.Drawing.Size(944, 206)
        Me.lstCondotion.TabIndex = 0
        Me.lstCondotion.View = System.Windows.Forms.View.Details
        '
        'grpOrgCond
        '
        Me.grpOrgCond.Controls.Add(Me.CalcBoxA)
        Me.grpOrgCond.Controls.Add(Me.lblA)
        Me.grpOrgCond.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOrgCond.FrameWidth = 2
        Me.grpOrgCond.Location = New System.Drawing.Point(13, 15)
        Me.grpOrgCond.Name = "grpOrgCond"
        Me.grpOrgCond.Size = New System.Drawing.Size(432, 76)
        Me.grpOrgCond.TextIdent = ""
        Me.grpOrgCond.TitleColor = System.Drawing.Color.Black
        Me.grpOrgCond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpOrgCond.TitleText = "選択条件"
        Me.grpOrgCond.TransparentBackground = False
        '
        'CalcBoxA
        '
        Me.CalcBoxA.CalculateStr = ""
        Me.CalcBoxA.DataIdent = "expressionJudge"
        Me.CalcBoxA.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.CalcBoxA.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.CalcBoxA.Location = New System.Drawing.Point(168, 30)
        Me.CalcBoxA.MaxLength = 256
        Me.CalcBoxA.Name = "CalcBoxA"
        Me.CalcBoxA.RefreshWindow = Nothing
        Me.CalcBoxA.Size = New System.Drawing.Size(200, 20)
        Me.CalcBoxA.StopChangeEvent = True
        Me.CalcBoxA.TabIndex = 24
        Me.CalcBoxA.TextIdent = ""
        Me.CalcBoxA.TransparentBackground = True
        Me.CalcBoxA.UnitNo = -1
        '
        'lblA
        '
        Me.lblA.DataIdent = ""
        Me.lblA.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblA.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblA.Location = New System.Drawing.Point(18, 32)
        Me.lblA.Name = "lblA"
        Me.lblA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblA.RefreshWindow = Nothing
        Me.lblA.Size = New System.Drawing.Size(166, 20)
        Me.lblA.StopChangeEvent = True
        Me.lblA.TabIndex = 19
        Me.lblA.Text = "条件演算式："
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblA.TextIdent = ""
        Me.lblA.TransparentBackground = True
        Me.lblA.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = CType(0, FZ_CustomControl.ButtonStyle)
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.btnOK.ButtonStyle = CType(0, FZ_CustomControl.ButtonStyle)
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        'tabSetting
        '
        Me.tabSetting.Controls.Add(Me.grpTimeout)
        Me.tabSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabSetting.Name = "tabSetting"
        Me.tabSetting.Size = New System.Drawing.Size(1016, 701)
        Me.tabSetting.Text = "詳細設定"
        '
        'grpTimeout
        '
        Me.grpTimeout.Controls.Add(Me.lblTimeoutTimeUnit)
        Me.grpTimeout.Controls.Add(Me.chkTimeout)
        Me.grpTimeout.Controls.Add(Me.lblTimeoutTime)
        Me.grpTimeout.Controls.Add(Me.numTimeoutTime)
        Me.grpTimeout.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTimeout.FrameWidth = 2
        Me.grpTimeout.Location = New System.Drawing.Point(13, 15)
        Me.grpTimeout.Name = "grpTimeout"
        Me.grpTimeout.Size = New System.Drawing.Size(341, 88)
        Me.grpTimeout.TextIdent = "grpTimeout"
        Me.grpTimeout.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpTimeout.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpTimeout.TitleText = "タイムアウト"
        Me.grpTimeout.TransparentBackground = False
        '
        'lblTimeoutTimeUnit
        '
        Me.lblTimeoutTimeUnit.DataIdent = ""
        Me.lblTimeoutTimeUnit.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblTimeoutTimeUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTimeoutTimeUnit.Location = New System.Drawing.Point(307, 59)
        Me.lblTimeoutTimeUnit.Name = "lblTimeoutTimeUnit"
        Me.lblTimeoutTimeUnit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTimeoutTimeUnit.RefreshWindow = Nothing
        Me.lblTimeoutTimeUnit.Size = New System.Drawing.Size(25, 16)
        Me.lblTimeoutTimeUnit.StopChangeEvent = True
        Me.lblTimeoutTimeUnit.TabIndex = 0
        Me.lblTimeoutTimeUnit.Text = "s"
        Me.lblTimeoutTimeUnit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTimeoutTimeUnit.TextIdent = "lblTimeoutTimeUnit"
        Me.lblTimeoutTimeUnit.TransparentBackground = True
        Me.lblTimeoutTimeUnit.UnitNo = -1
        '
        'chkTimeout
        '
        Me.chkTimeout.Checked = True
        Me.chkTimeout.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTimeout.DataIdent = "timeout"
        Me.chkTimeout.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.chkTimeout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkTimeout.Location = New System.Drawing.Point(9, 30)
        Me.chkTimeout.Name = "chkTimeout"
        Me.chkTimeout.RefreshWindow = Nothing
        Me.chkTimeout.Size = New System.Drawing.Size(279, 22)
        Me.chkTimeout.TabIndex = 4
        Me.chkTimeout.Text = "タイムアウトを使用する"
        Me.chkTimeout.TextIdent = "chkTimeout"
        Me.chkTimeout.UnitNo = -1
        Me.chkTimeout.ValueOff = 0
        Me.chkTimeout.ValueOn = 1
        '
        'lblTimeoutTime
        '
        Me.lblTimeoutTime.DataIdent = ""
        Me.lblTimeoutTime.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblTimeoutTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTimeoutTime.Location = New System.Drawing.Point(29, 59)
        Me.lblTimeoutTime.Name = "lblTimeoutTime"
        Me.lblTimeoutTime.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTimeoutTime.RefreshWindow = Nothing
        Me.lblTimeoutTime.Size = New System.Drawing.Size(162, 16)
        Me.lblTimeoutTime.StopChangeEvent = True
        Me.lblTimeoutTime.TabIndex = 1
        Me.lblTimeoutTime.Text = "設定時間 :"
        Me.lblTimeoutTime.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTimeoutTime.TextIdent = "lblTimeoutTime"
        Me.lblTimeoutTime.TransparentBackground = True
        Me.lblTimeoutTime.UnitNo = -1
        '
        'numTimeoutTime
        '
        Me.numTimeoutTime.BackColor = System.Drawing.SystemColors.Window
        Me.numTimeoutTime.DataIdent = "timeoutTime"
        Me.numTimeoutTime.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.numTimeoutTime.DecimalDigits = 0
        Me.numTimeoutTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numTimeoutTime.Location = New System.Drawing.Point(204, 55)
        Me.numTimeoutTime.MaxValue = 3600.0R
        Me.numTimeoutTime.Measurement = 60.0R
        Me.numTimeoutTime.MinValue = 1.0R
        Me.numTimeoutTime.Name = "numTimeoutTime"
        Me.numTimeoutTime.RefreshWindow = Nothing
        Me.numTimeoutTime.Size = New System.Drawing.Size(100, 20)
        Me.numTimeoutTime.StopChangeEvent = True
        Me.numTimeoutTime.TabIndex = 2
        Me.numTimeoutTime.TextIdent = ""
        Me.numTimeoutTime.TransparentBackground = False
        Me.numTimeoutTime.UnitNo = -1
        Me.numTimeoutTime.Value = 60.0R
        '
        'tabOutpara
        '
        Me.tabOutpara.Controls.Add(Me.grpTotalJudge)
        Me.tabOutpara.Location = New System.Drawing.Point(4, 23)
        Me.tabOutpara.Name = "tabOutpara"
        Me.tabOutpara.Size = New System.Drawing.Size(1016, 701)
        Me.tabOutpara.Text = "出力パラメータ"
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Controls.Add(Me.rdoUndo)
        Me.grpTotalJudge.Controls.Add(Me.rdoDo)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 15)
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
        Me.rdoUndo.Checked = True
        Me.rdoUndo.DataIdent = "overallJudge"
        Me.rdoUndo.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(70, 20)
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
        Me.rdoDo.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(52, 20)
        Me.rdoDo.TabIndex = 5
        Me.rdoDo.TabStop = False
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = "Do"
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.Value = 0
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
        Me.grpBranchNo.ResumeLayout(False)
        Me.grpCaseCond.ResumeLayout(False)
        Me.grpOrgCond.ResumeLayout(False)
        Me.tabSetting.ResumeLayout(False)
        Me.grpTimeout.ResumeLayout(False)
        Me.tabOutpara.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnHelp As FZ_CustomControl.ImageButton
    Friend WithEvents lblA As FZ_CustomControl.LabelEx
    Friend WithEvents CalcBoxA As FZ_CustomControl.CalculationBox
    Friend WithEvents grpCaseCond As FZ_CustomControl.GroupPanel
    Friend WithEvents grpOrgCond As FZ_CustomControl.GroupPanel
    Friend WithEvents lstCondotion As System.Windows.Forms.ListView
    Friend WithEvents lblLineNo As FZ_CustomControl.LabelEx
    Friend WithEvents sftComment As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblTitleComm As FZ_CustomControl.LabelEx
    Friend WithEvents lblTitleBranch As FZ_CustomControl.LabelEx
    Friend WithEvents lblTitleBox As FZ_CustomControl.LabelEx
    Friend WithEvents lblTitleNo As FZ_CustomControl.LabelEx
    Friend WithEvents grpBranchNo As FZ_CustomControl.GroupPanel
    Friend WithEvents lblBranchNo As FZ_CustomControl.LabelEx
    Friend WithEvents chkFolderOnly2 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents btnNone As FZ_CustomControl.ImageButton
    Friend WithEvents btnAll As FZ_CustomControl.ImageButton
    Friend WithEvents chkFolderOnly1 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents rdoNG As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoOK As FZ_CustomControl.RadioButtonEx
    Friend WithEvents valDataNo As FZ_CustomControl.ValueSetControl
    Friend WithEvents tabOutpara As System.Windows.Forms.TabPage
    Friend WithEvents grpTotalJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoUndo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents cmbBranchYES As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbBranchNO As FZ_CustomControl.ComboBoxEx
    Friend WithEvents tabSetting As System.Windows.Forms.TabPage
    Friend WithEvents grpTimeout As FZ_CustomControl.GroupPanel
    Friend WithEvents lblTimeoutTimeUnit As FZ_CustomControl.LabelEx
    Friend WithEvents chkTimeout As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblTimeoutTime As FZ_CustomControl.LabelEx
    Friend WithEvents numTimeoutTime As FZ_CustomControl.NumericBox
End Class
