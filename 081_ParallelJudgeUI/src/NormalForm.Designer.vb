<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'フォームは dispose をオーバーライドしてコンポーネントのリストをクリーンアップします。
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
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenu1 = New System.Windows.Forms.TabPage
        Me.grpCalculate = New FZ_CustomControl.GroupPanel
        Me.lblCulcResult = New FZ_CustomControl.LabelEx
        Me.lblTitleCulcResult = New FZ_CustomControl.LabelEx
        Me.chkShowComment = New FZ_CustomControl.CheckBoxEx
        Me.calclist = New FZ_CustomControl.CalculationList
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.tabMenu2 = New System.Windows.Forms.TabPage
        Me.outdataset = New FZ_CustomControl.GroupPanel
        Me.cmbPolarity = New FZ_CustomControl.ComboBoxEx
        Me.outputpolarity = New FZ_CustomControl.LabelEx
        Me.rdounit = New FZ_CustomControl.RadioButtonEx
        Me.rdosys = New FZ_CustomControl.RadioButtonEx
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.tcNormal.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpCalculate.SuspendLayout()
        Me.tabMenu2.SuspendLayout()
        Me.outdataset.SuspendLayout()
        Me.grpTotalJudge.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 140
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
        Me.grpCalculate.Size = New System.Drawing.Size(984, 589)
        Me.grpCalculate.TextIdent = ""
        Me.grpCalculate.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCalculate.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCalculate.TitleText = "出力データ"
        Me.grpCalculate.TransparentBackground = False
        '
        'lblCulcResult
        '
        Me.lblCulcResult.DataIdent = ""
        Me.lblCulcResult.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.lblCulcResult.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCulcResult.Location = New System.Drawing.Point(652, 482)
        Me.lblCulcResult.Name = "lblCulcResult"
        Me.lblCulcResult.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCulcResult.RefreshWindow = Nothing
        Me.lblCulcResult.Size = New System.Drawing.Size(200, 16)
        Me.lblCulcResult.StopChangeEvent = True
        Me.lblCulcResult.TabIndex = 26
        Me.lblCulcResult.Text = "0.0000"
        Me.lblCulcResult.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCulcResult.TextIdent = ""
        Me.lblCulcResult.TransparentBackground = True
        Me.lblCulcResult.UnitNo = CType(-1, Short)
        '
        'lblTitleCulcResult
        '
        Me.lblTitleCulcResult.DataIdent = ""
        Me.lblTitleCulcResult.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.lblTitleCulcResult.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTitleCulcResult.Location = New System.Drawing.Point(537, 482)
        Me.lblTitleCulcResult.Name = "lblTitleCulcResult"
        Me.lblTitleCulcResult.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleCulcResult.RefreshWindow = Nothing
        Me.lblTitleCulcResult.Size = New System.Drawing.Size(121, 21)
        Me.lblTitleCulcResult.StopChangeEvent = True
        Me.lblTitleCulcResult.TabIndex = 25
        Me.lblTitleCulcResult.Text = "現在の演算結果："
        Me.lblTitleCulcResult.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleCulcResult.TextIdent = "lblTitleCulcResult"
        Me.lblTitleCulcResult.TransparentBackground = True
        Me.lblTitleCulcResult.UnitNo = CType(-1, Short)
        '
        'chkShowComment
        '
        Me.chkShowComment.DataIdent = ""
        Me.chkShowComment.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.chkShowComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkShowComment.Location = New System.Drawing.Point(147, 365)
        Me.chkShowComment.Name = "chkShowComment"
        Me.chkShowComment.RefreshWindow = Nothing
        Me.chkShowComment.Size = New System.Drawing.Size(170, 18)
        Me.chkShowComment.TabIndex = 24
        Me.chkShowComment.Text = "コメントを表示する"
        Me.chkShowComment.TextIdent = "CommentView"
        Me.chkShowComment.UnitNo = CType(-1, Short)
        Me.chkShowComment.ValueOff = 0
        Me.chkShowComment.ValueOn = 1
        '
        'calclist
        '
        Me.calclist.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.calclist.CalculateCount = 16
        Me.calclist.CommentEnabled = False
        Me.calclist.DataIdent = ""
        Me.calclist.DataIdentHeader_Calc = "setupData"
        Me.calclist.DataIdentHeader_Comment = "comment"
        Me.calclist.DataIdentHeader_JdgLow = "lowerCalc"
        Me.calclist.DataIdentHeader_JdgUpp = "upperCalc"
        Me.calclist.DataIdentHeader_Result = "resultData"
        Me.calclist.DataType = FZ_CustomControl.DATATYPE.Data
        Me.calclist.DecimalDigits = 4
        Me.calclist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calclist.JudgeEnabled = True
        Me.calclist.Location = New System.Drawing.Point(18, 42)
        Me.calclist.MaxLengthCalculate = 256
        Me.calclist.MaxLengthComment = 1000
        Me.calclist.Name = "calclist"
        Me.calclist.RefreshWindow = Nothing
        Me.calclist.SelectedIndex = 0
        Me.calclist.Size = New System.Drawing.Size(944, 515)
        Me.calclist.StopChangeEvent = True
        Me.calclist.TabIndex = 10
        Me.calclist.TextIdent = ""
        Me.calclist.TransparentBackground = True
        Me.calclist.UnitNo = CType(-1, Short)
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.Bit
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
        Me.btnCancel.UnitNo = CType(-1, Short)
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.Bit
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
        Me.btnOK.UnitNo = CType(-1, Short)
        '
        'tabMenu2
        '
        Me.tabMenu2.Controls.Add(Me.outdataset)
        Me.tabMenu2.Controls.Add(Me.grpTotalJudge)
        Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu2.Text = "出力パラメータ"
        '
        'outdataset
        '
        Me.outdataset.Controls.Add(Me.cmbPolarity)
        Me.outdataset.Controls.Add(Me.outputpolarity)
        Me.outdataset.Controls.Add(Me.rdounit)
        Me.outdataset.Controls.Add(Me.rdosys)
        Me.outdataset.FrameColor = System.Drawing.Color.RoyalBlue
        Me.outdataset.FrameWidth = 2
        Me.outdataset.Location = New System.Drawing.Point(13, 15)
        Me.outdataset.Name = "outdataset"
        Me.outdataset.Size = New System.Drawing.Size(341, 138)
        Me.outdataset.TextIdent = ""
        Me.outdataset.TitleColor = System.Drawing.Color.Black
        Me.outdataset.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.outdataset.TitleText = "出力設定"
        Me.outdataset.TransparentBackground = False
        '
        'cmbPolarity
        '
        Me.cmbPolarity.DataIdent = ""
        Me.cmbPolarity.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.cmbPolarity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbPolarity.Location = New System.Drawing.Point(38, 104)
        Me.cmbPolarity.Name = "cmbPolarity"
        Me.cmbPolarity.RefreshWindow = Nothing
        Me.cmbPolarity.Size = New System.Drawing.Size(146, 20)
        Me.cmbPolarity.TabIndex = 3
        Me.cmbPolarity.UnitNo = CType(-1, Short)
        '
        'outputpolarity
        '
        Me.outputpolarity.DataIdent = ""
        Me.outputpolarity.DataType = FZ_CustomControl.DATATYPE.Bit
        Me.outputpolarity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.outputpolarity.Location = New System.Drawing.Point(15, 27)
        Me.outputpolarity.Name = "outputpolarity"
        Me.outputpolarity.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.outputpolarity.RefreshWindow = Nothing
        Me.outputpolarity.Size = New System.Drawing.Size(124, 17)
        Me.outputpolarity.StopChangeEvent = True
        Me.outputpolarity.TabIndex = 2
        Me.outputpolarity.Text = "出力極性:"
        Me.outputpolarity.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.outputpolarity.TextIdent = ""
        Me.outputpolarity.TransparentBackground = True
        Me.outputpolarity.UnitNo = CType(-1, Short)
        '
        'rdounit
        '
        Me.rdounit.DataIdent = "outputPolaritySetting"
        Me.rdounit.DataType = FZ_CustomControl.DATATYPE.Data
        Me.rdounit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdounit.Location = New System.Drawing.Point(15, 78)
        Me.rdounit.Name = "rdounit"
        Me.rdounit.RefreshWindow = Nothing
        Me.rdounit.Size = New System.Drawing.Size(285, 22)
        Me.rdounit.TabIndex = 1
        Me.rdounit.TabStop = False
        Me.rdounit.Text = "本処理項目の設定データを使用する"
        Me.rdounit.TextIdent = ""
        Me.rdounit.TransparentBackground = True
        Me.rdounit.UnitNo = CType(-1, Short)
        Me.rdounit.Value = 1
        '
        'rdosys
        '
        Me.rdosys.Checked = True
        Me.rdosys.DataIdent = "outputPolaritySetting"
        Me.rdosys.DataType = FZ_CustomControl.DATATYPE.Data
        Me.rdosys.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdosys.Location = New System.Drawing.Point(15, 50)
        Me.rdosys.Name = "rdosys"
        Me.rdosys.RefreshWindow = Nothing
        Me.rdosys.Size = New System.Drawing.Size(285, 22)
        Me.rdosys.TabIndex = 0
        Me.rdosys.Text = "システム(パラレル)を参照する"
        Me.rdosys.TextIdent = ""
        Me.rdosys.TransparentBackground = True
        Me.rdosys.UnitNo = CType(-1, Short)
        Me.rdosys.Value = 0
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Controls.Add(Me.rdoUndo)
        Me.grpTotalJudge.Controls.Add(Me.rdoDo)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 162)
        Me.grpTotalJudge.Name = "grpTotalJudge"
        Me.grpTotalJudge.Size = New System.Drawing.Size(341, 77)
        Me.grpTotalJudge.TextIdent = ""
        Me.grpTotalJudge.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpTotalJudge.TitleText = "総合判定反映"
        Me.grpTotalJudge.TransparentBackground = False
        '
        'rdoUndo
        '
        Me.rdoUndo.DataIdent = "overallJudge"
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.Data
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(66, 22)
        Me.rdoUndo.TabIndex = 2
        Me.rdoUndo.TabStop = False
        Me.rdoUndo.Text = "しない"
        Me.rdoUndo.TextIdent = ""
        Me.rdoUndo.TransparentBackground = True
        Me.rdoUndo.UnitNo = CType(-1, Short)
        Me.rdoUndo.Value = 1
        '
        'rdoDo
        '
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.Data
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(52, 22)
        Me.rdoDo.TabIndex = 1
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = ""
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = CType(-1, Short)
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
        Me.grpCalculate.ResumeLayout(False)
        Me.tabMenu2.ResumeLayout(False)
        Me.outdataset.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents grpCalculate As FZ_CustomControl.GroupPanel
    Friend WithEvents calclist As FZ_CustomControl.CalculationList
    Friend WithEvents tabMenu2 As System.Windows.Forms.TabPage
    Friend WithEvents grpTotalJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoUndo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents chkShowComment As FZ_CustomControl.CheckBoxEx
    Friend WithEvents outdataset As FZ_CustomControl.GroupPanel
    Friend WithEvents rdounit As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdosys As FZ_CustomControl.RadioButtonEx
    Friend WithEvents cmbPolarity As FZ_CustomControl.ComboBoxEx
    Friend WithEvents outputpolarity As FZ_CustomControl.LabelEx
    Friend WithEvents lblCulcResult As FZ_CustomControl.LabelEx
    Friend WithEvents lblTitleCulcResult As FZ_CustomControl.LabelEx
End Class
