<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NonstopForm
    Inherits ProcItemForm.ProcItemForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NonstopForm))
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.tsbNonstop = New FZ_CustomControl.TabSwitchButtons
        Me.tcNonstop = New System.Windows.Forms.TabControl
        Me.tabMenu1 = New System.Windows.Forms.TabPage
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel
        Me.GroupPanel2 = New FZ_CustomControl.GroupPanel
        Me.lblBright = New FZ_CustomControl.LabelEx
        Me.lblJudgeBright = New FZ_CustomControl.LabelEx
        Me.lmtBright = New FZ_CustomControl.LimitBox
        Me.lblCountVal = New FZ_CustomControl.LabelEx
        Me.lblJudgePint = New FZ_CustomControl.LabelEx
        Me.valsetLowerBright = New FZ_CustomControl.ValueSetControl
        Me.limBrightR = New FZ_CustomControl.LimitBox
        Me.lblBrightB = New FZ_CustomControl.LabelEx
        Me.limBrightG = New FZ_CustomControl.LimitBox
        Me.lblBrightR = New FZ_CustomControl.LabelEx
        Me.lblJudgeBrightB = New FZ_CustomControl.LabelEx
        Me.lblBrightG = New FZ_CustomControl.LabelEx
        Me.limBrightB = New FZ_CustomControl.LimitBox
        Me.lblJudgeBrightR = New FZ_CustomControl.LabelEx
        Me.lblJudgeBrightG = New FZ_CustomControl.LabelEx
        Me.tcNonstop.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(223, 491)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(309, 491)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'tsbNonstop
        '
        Me.tsbNonstop.ButtonImageDisabled = CType(resources.GetObject("tsbNonstop.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNonstop.ButtonImageOFF = CType(resources.GetObject("tsbNonstop.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNonstop.ButtonImageON = CType(resources.GetObject("tsbNonstop.ButtonImageON"), System.Drawing.Image)
        Me.tsbNonstop.ButtonWidth = 120
        Me.tsbNonstop.Location = New System.Drawing.Point(0, 0)
        Me.tsbNonstop.Name = "tsbNonstop"
        Me.tsbNonstop.Size = New System.Drawing.Size(400, 40)
        Me.tsbNonstop.TabControl = Nothing
        Me.tsbNonstop.TabIndex = 2
        '
        'tcNonstop
        '
        Me.tcNonstop.Controls.Add(Me.tabMenu1)
        Me.tcNonstop.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNonstop.Location = New System.Drawing.Point(0, 16)
        Me.tcNonstop.Name = "tcNonstop"
        Me.tcNonstop.SelectedIndex = 0
        Me.tcNonstop.Size = New System.Drawing.Size(400, 560)
        Me.tcNonstop.TabIndex = 3
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.GroupPanel1)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(392, 533)
        Me.tabMenu1.Text = "Menu1"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.GroupPanel2)
        Me.GroupPanel1.Controls.Add(Me.lblCountVal)
        Me.GroupPanel1.Controls.Add(Me.lblJudgePint)
        Me.GroupPanel1.Controls.Add(Me.valsetLowerBright)
        Me.GroupPanel1.Controls.Add(Me.limBrightR)
        Me.GroupPanel1.Controls.Add(Me.lblBrightB)
        Me.GroupPanel1.Controls.Add(Me.limBrightG)
        Me.GroupPanel1.Controls.Add(Me.lblBrightR)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeBrightB)
        Me.GroupPanel1.Controls.Add(Me.lblBrightG)
        Me.GroupPanel1.Controls.Add(Me.limBrightB)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeBrightR)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeBrightG)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(3, 8)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(386, 250)
        Me.GroupPanel1.TextIdent = ""
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel1.TitleText = ""
        Me.GroupPanel1.TransparentBackground = False
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.lblBright)
        Me.GroupPanel2.Controls.Add(Me.lblJudgeBright)
        Me.GroupPanel2.Controls.Add(Me.lmtBright)
        Me.GroupPanel2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel2.FrameWidth = 0
        Me.GroupPanel2.Location = New System.Drawing.Point(3, 70)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(371, 166)
        Me.GroupPanel2.TextIdent = ""
        Me.GroupPanel2.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel2.TitleText = ""
        Me.GroupPanel2.TransparentBackground = False
        Me.GroupPanel2.Visible = False
        '
        'lblBright
        '
        Me.lblBright.DataIdent = ""
        Me.lblBright.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.lblBright.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBright.Location = New System.Drawing.Point(167, 15)
        Me.lblBright.Name = "lblBright"
        Me.lblBright.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBright.RefreshWindow = Nothing
        Me.lblBright.Size = New System.Drawing.Size(171, 16)
        Me.lblBright.StopChangeEvent = True
        Me.lblBright.TabIndex = 75
        Me.lblBright.Text = "0.0000"
        Me.lblBright.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBright.TextIdent = ""
        Me.lblBright.TransparentBackground = True
        Me.lblBright.UnitNo = -1
        '
        'lblJudgeBright
        '
        Me.lblJudgeBright.DataIdent = ""
        Me.lblJudgeBright.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.lblJudgeBright.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgeBright.Location = New System.Drawing.Point(18, 15)
        Me.lblJudgeBright.Name = "lblJudgeBright"
        Me.lblJudgeBright.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeBright.RefreshWindow = Nothing
        Me.lblJudgeBright.Size = New System.Drawing.Size(108, 16)
        Me.lblJudgeBright.StopChangeEvent = True
        Me.lblJudgeBright.TabIndex = 73
        Me.lblJudgeBright.Text = "明度値 : "
        Me.lblJudgeBright.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeBright.TextIdent = "JudgeAverage:"
        Me.lblJudgeBright.TransparentBackground = True
        Me.lblJudgeBright.UnitNo = -1
        '
        'lmtBright
        '
        Me.lmtBright.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Single
        Me.lmtBright.DataIdent = ""
        Me.lmtBright.DataIdentLow = ""
        Me.lmtBright.DataIdentUpp = ""
        Me.lmtBright.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.lmtBright.DecimalDigits = 4
        Me.lmtBright.Location = New System.Drawing.Point(105, 37)
        Me.lmtBright.LowValue = 0.0R
        Me.lmtBright.MaxValue = 255.0R
        Me.lmtBright.MinValue = 0.0R
        Me.lmtBright.Name = "lmtBright"
        Me.lmtBright.RefreshWindow = Nothing
        Me.lmtBright.Size = New System.Drawing.Size(236, 20)
        Me.lmtBright.StopChangeEvent = True
        Me.lmtBright.TabIndex = 74
        Me.lmtBright.Text = "LimitBox1"
        Me.lmtBright.TextIdent = ""
        Me.lmtBright.TransparentBackground = True
        Me.lmtBright.UnitNo = -1
        Me.lmtBright.UppValue = 255.0R
        '
        'lblCountVal
        '
        Me.lblCountVal.DataIdent = ""
        Me.lblCountVal.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.lblCountVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCountVal.Location = New System.Drawing.Point(163, 17)
        Me.lblCountVal.Name = "lblCountVal"
        Me.lblCountVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCountVal.RefreshWindow = Nothing
        Me.lblCountVal.Size = New System.Drawing.Size(74, 16)
        Me.lblCountVal.StopChangeEvent = True
        Me.lblCountVal.TabIndex = 87
        Me.lblCountVal.Text = "0.0000"
        Me.lblCountVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCountVal.TextIdent = ""
        Me.lblCountVal.TransparentBackground = True
        Me.lblCountVal.UnitNo = -1
        '
        'lblJudgePint
        '
        Me.lblJudgePint.DataIdent = ""
        Me.lblJudgePint.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.lblJudgePint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgePint.Location = New System.Drawing.Point(21, 22)
        Me.lblJudgePint.Name = "lblJudgePint"
        Me.lblJudgePint.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgePint.RefreshWindow = Nothing
        Me.lblJudgePint.Size = New System.Drawing.Size(108, 16)
        Me.lblJudgePint.StopChangeEvent = True
        Me.lblJudgePint.TabIndex = 86
        Me.lblJudgePint.Text = "有効画素 : "
        Me.lblJudgePint.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgePint.TextIdent = "JudgeCount:"
        Me.lblJudgePint.TransparentBackground = True
        Me.lblJudgePint.UnitNo = -1
        '
        'valsetLowerBright
        '
        Me.valsetLowerBright.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Single
        Me.valsetLowerBright.DataIdent = ""
        Me.valsetLowerBright.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.valsetLowerBright.DecimalDigits = 4
        Me.valsetLowerBright.Interval = 100
        Me.valsetLowerBright.Location = New System.Drawing.Point(163, 39)
        Me.valsetLowerBright.MaxValue = 100.0R
        Me.valsetLowerBright.MinValue = 0.0R
        Me.valsetLowerBright.Name = "valsetLowerBright"
        Me.valsetLowerBright.PushChange = 1.0R
        Me.valsetLowerBright.PushMargin = 500
        Me.valsetLowerBright.RefreshWindow = Nothing
        Me.valsetLowerBright.Size = New System.Drawing.Size(178, 25)
        Me.valsetLowerBright.StopChangeEvent = True
        Me.valsetLowerBright.TabIndex = 85
        Me.valsetLowerBright.TextIdent = ""
        Me.valsetLowerBright.TransparentBackground = True
        Me.valsetLowerBright.UnitNo = -1
        Me.valsetLowerBright.Value = 0.0R
        '
        'limBrightR
        '
        Me.limBrightR.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Single
        Me.limBrightR.DataIdent = ""
        Me.limBrightR.DataIdentLow = ""
        Me.limBrightR.DataIdentUpp = ""
        Me.limBrightR.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.limBrightR.DecimalDigits = 4
        Me.limBrightR.Location = New System.Drawing.Point(105, 101)
        Me.limBrightR.LowValue = 0.0R
        Me.limBrightR.MaxValue = 255.0R
        Me.limBrightR.MinValue = 0.0R
        Me.limBrightR.Name = "limBrightR"
        Me.limBrightR.RefreshWindow = Nothing
        Me.limBrightR.Size = New System.Drawing.Size(236, 20)
        Me.limBrightR.StopChangeEvent = True
        Me.limBrightR.TabIndex = 79
        Me.limBrightR.Text = "LimitBox1"
        Me.limBrightR.TextIdent = ""
        Me.limBrightR.TransparentBackground = True
        Me.limBrightR.UnitNo = -1
        Me.limBrightR.UppValue = 255.0R
        '
        'lblBrightB
        '
        Me.lblBrightB.DataIdent = ""
        Me.lblBrightB.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.lblBrightB.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBrightB.Location = New System.Drawing.Point(170, 175)
        Me.lblBrightB.Name = "lblBrightB"
        Me.lblBrightB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBrightB.RefreshWindow = Nothing
        Me.lblBrightB.Size = New System.Drawing.Size(171, 16)
        Me.lblBrightB.StopChangeEvent = True
        Me.lblBrightB.TabIndex = 84
        Me.lblBrightB.Text = "0.0000"
        Me.lblBrightB.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBrightB.TextIdent = ""
        Me.lblBrightB.TransparentBackground = True
        Me.lblBrightB.UnitNo = -1
        '
        'limBrightG
        '
        Me.limBrightG.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Single
        Me.limBrightG.DataIdent = ""
        Me.limBrightG.DataIdentLow = ""
        Me.limBrightG.DataIdentUpp = ""
        Me.limBrightG.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.limBrightG.DecimalDigits = 4
        Me.limBrightG.Location = New System.Drawing.Point(105, 149)
        Me.limBrightG.LowValue = 0.0R
        Me.limBrightG.MaxValue = 255.0R
        Me.limBrightG.MinValue = 0.0R
        Me.limBrightG.Name = "limBrightG"
        Me.limBrightG.RefreshWindow = Nothing
        Me.limBrightG.Size = New System.Drawing.Size(236, 20)
        Me.limBrightG.StopChangeEvent = True
        Me.limBrightG.TabIndex = 80
        Me.limBrightG.Text = "LimitBox1"
        Me.limBrightG.TextIdent = ""
        Me.limBrightG.TransparentBackground = True
        Me.limBrightG.UnitNo = -1
        Me.limBrightG.UppValue = 255.0R
        '
        'lblBrightR
        '
        Me.lblBrightR.DataIdent = ""
        Me.lblBrightR.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.lblBrightR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBrightR.Location = New System.Drawing.Point(170, 79)
        Me.lblBrightR.Name = "lblBrightR"
        Me.lblBrightR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBrightR.RefreshWindow = Nothing
        Me.lblBrightR.Size = New System.Drawing.Size(171, 16)
        Me.lblBrightR.StopChangeEvent = True
        Me.lblBrightR.TabIndex = 82
        Me.lblBrightR.Text = "0.0000"
        Me.lblBrightR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBrightR.TextIdent = ""
        Me.lblBrightR.TransparentBackground = True
        Me.lblBrightR.UnitNo = -1
        '
        'lblJudgeBrightB
        '
        Me.lblJudgeBrightB.DataIdent = ""
        Me.lblJudgeBrightB.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.lblJudgeBrightB.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgeBrightB.Location = New System.Drawing.Point(21, 175)
        Me.lblJudgeBrightB.Name = "lblJudgeBrightB"
        Me.lblJudgeBrightB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeBrightB.RefreshWindow = Nothing
        Me.lblJudgeBrightB.Size = New System.Drawing.Size(108, 16)
        Me.lblJudgeBrightB.StopChangeEvent = True
        Me.lblJudgeBrightB.TabIndex = 78
        Me.lblJudgeBrightB.Text = "Ｂ明度平均 : "
        Me.lblJudgeBrightB.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeBrightB.TextIdent = "JudgeAverageB:"
        Me.lblJudgeBrightB.TransparentBackground = True
        Me.lblJudgeBrightB.UnitNo = -1
        '
        'lblBrightG
        '
        Me.lblBrightG.DataIdent = ""
        Me.lblBrightG.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.lblBrightG.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBrightG.Location = New System.Drawing.Point(170, 127)
        Me.lblBrightG.Name = "lblBrightG"
        Me.lblBrightG.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBrightG.RefreshWindow = Nothing
        Me.lblBrightG.Size = New System.Drawing.Size(171, 16)
        Me.lblBrightG.StopChangeEvent = True
        Me.lblBrightG.TabIndex = 83
        Me.lblBrightG.Text = "0.0000"
        Me.lblBrightG.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBrightG.TextIdent = ""
        Me.lblBrightG.TransparentBackground = True
        Me.lblBrightG.UnitNo = -1
        '
        'limBrightB
        '
        Me.limBrightB.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Single
        Me.limBrightB.DataIdent = ""
        Me.limBrightB.DataIdentLow = ""
        Me.limBrightB.DataIdentUpp = ""
        Me.limBrightB.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.limBrightB.DecimalDigits = 4
        Me.limBrightB.Location = New System.Drawing.Point(105, 197)
        Me.limBrightB.LowValue = 0.0R
        Me.limBrightB.MaxValue = 255.0R
        Me.limBrightB.MinValue = 0.0R
        Me.limBrightB.Name = "limBrightB"
        Me.limBrightB.RefreshWindow = Nothing
        Me.limBrightB.Size = New System.Drawing.Size(236, 20)
        Me.limBrightB.StopChangeEvent = True
        Me.limBrightB.TabIndex = 81
        Me.limBrightB.Text = "LimitBox1"
        Me.limBrightB.TextIdent = ""
        Me.limBrightB.TransparentBackground = True
        Me.limBrightB.UnitNo = -1
        Me.limBrightB.UppValue = 255.0R
        '
        'lblJudgeBrightR
        '
        Me.lblJudgeBrightR.DataIdent = ""
        Me.lblJudgeBrightR.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.lblJudgeBrightR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgeBrightR.Location = New System.Drawing.Point(21, 79)
        Me.lblJudgeBrightR.Name = "lblJudgeBrightR"
        Me.lblJudgeBrightR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeBrightR.RefreshWindow = Nothing
        Me.lblJudgeBrightR.Size = New System.Drawing.Size(108, 16)
        Me.lblJudgeBrightR.StopChangeEvent = True
        Me.lblJudgeBrightR.TabIndex = 76
        Me.lblJudgeBrightR.Text = "Ｒ明度平均 : "
        Me.lblJudgeBrightR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeBrightR.TextIdent = "JudgeAverageR:"
        Me.lblJudgeBrightR.TransparentBackground = True
        Me.lblJudgeBrightR.UnitNo = -1
        '
        'lblJudgeBrightG
        '
        Me.lblJudgeBrightG.DataIdent = ""
        Me.lblJudgeBrightG.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.lblJudgeBrightG.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgeBrightG.Location = New System.Drawing.Point(21, 127)
        Me.lblJudgeBrightG.Name = "lblJudgeBrightG"
        Me.lblJudgeBrightG.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeBrightG.RefreshWindow = Nothing
        Me.lblJudgeBrightG.Size = New System.Drawing.Size(108, 16)
        Me.lblJudgeBrightG.StopChangeEvent = True
        Me.lblJudgeBrightG.TabIndex = 77
        Me.lblJudgeBrightG.Text = "Ｇ明度平均 : "
        Me.lblJudgeBrightG.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeBrightG.TextIdent = "JudgeAverageG:"
        Me.lblJudgeBrightG.TransparentBackground = True
        Me.lblJudgeBrightG.UnitNo = -1
        '
        'NonstopForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(398, 575)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcNonstop)
        Me.Controls.Add(Me.tsbNonstop)
        Me.Location = New System.Drawing.Point(312, 84)
        Me.Name = "NonstopForm"
        Me.tcNonstop.ResumeLayout(False)
        Me.tabMenu1.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents tsbNonstop As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNonstop As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblJudgePint As FZ_CustomControl.LabelEx
    Friend WithEvents valsetLowerBright As FZ_CustomControl.ValueSetControl
    Friend WithEvents limBrightR As FZ_CustomControl.LimitBox
    Friend WithEvents lblBrightB As FZ_CustomControl.LabelEx
    Friend WithEvents limBrightG As FZ_CustomControl.LimitBox
    Friend WithEvents lblBrightR As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeBrightB As FZ_CustomControl.LabelEx
    Friend WithEvents lblBrightG As FZ_CustomControl.LabelEx
    Friend WithEvents limBrightB As FZ_CustomControl.LimitBox
    Friend WithEvents lblJudgeBrightR As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeBrightG As FZ_CustomControl.LabelEx
    Friend WithEvents lblCountVal As FZ_CustomControl.LabelEx
    Friend WithEvents GroupPanel2 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblBright As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeBright As FZ_CustomControl.LabelEx
    Friend WithEvents lmtBright As FZ_CustomControl.LimitBox

End Class
