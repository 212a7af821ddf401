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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenu1 = New System.Windows.Forms.TabPage
        Me.grpComType = New FZ_CustomControl.GroupPanel
        Me.rdoEthernet = New FZ_CustomControl.RadioButtonEx
        Me.rdoRS232 = New FZ_CustomControl.RadioButtonEx
        Me.grpTimeout = New FZ_CustomControl.GroupPanel
        Me.rdoOK = New FZ_CustomControl.RadioButtonEx
        Me.rdoNG = New FZ_CustomControl.RadioButtonEx
        Me.lblTimeoutJudge = New FZ_CustomControl.LabelEx
        Me.chkTimeout = New FZ_CustomControl.CheckBoxEx
        Me.lblTimeoutTimeUnit = New FZ_CustomControl.LabelEx
        Me.lblTimeoutTime = New FZ_CustomControl.LabelEx
        Me.numTimeoutTime = New FZ_CustomControl.NumericBox
        Me.btnHelp = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.tabMenu2 = New System.Windows.Forms.TabPage
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel
        Me.RadioButtonEx1 = New FZ_CustomControl.RadioButtonEx
        Me.RadioButtonEx2 = New FZ_CustomControl.RadioButtonEx
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.tcNormal.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpComType.SuspendLayout()
        Me.grpTimeout.SuspendLayout()
        Me.tabMenu2.SuspendLayout()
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
        Me.tabMenu1.Controls.Add(Me.grpComType)
        Me.tabMenu1.Controls.Add(Me.grpTimeout)
        Me.tabMenu1.Controls.Add(Me.btnHelp)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.Text = "設定"
        '
        'grpComType
        '
        Me.grpComType.Controls.Add(Me.rdoEthernet)
        Me.grpComType.Controls.Add(Me.rdoRS232)
        Me.grpComType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpComType.FrameWidth = 2
        Me.grpComType.Location = New System.Drawing.Point(13, 15)
        Me.grpComType.Name = "grpComType"
        Me.grpComType.Size = New System.Drawing.Size(341, 70)
        Me.grpComType.TextIdent = "grpComType"
        Me.grpComType.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpComType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpComType.TitleText = "通信方式"
        Me.grpComType.TransparentBackground = False
        '
        'rdoEthernet
        '
        Me.rdoEthernet.DataIdent = "comType"
        Me.rdoEthernet.DataType = FZ_CustomControl.DATATYPE.INT
        Me.rdoEthernet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoEthernet.Location = New System.Drawing.Point(199, 34)
        Me.rdoEthernet.Name = "rdoEthernet"
        Me.rdoEthernet.RefreshWindow = Nothing
        Me.rdoEthernet.Size = New System.Drawing.Size(135, 22)
        Me.rdoEthernet.TabIndex = 28
        Me.rdoEthernet.TabStop = False
        Me.rdoEthernet.Text = "Ethernet"
        Me.rdoEthernet.TextIdent = "rdoEthernet"
        Me.rdoEthernet.TransparentBackground = True
        Me.rdoEthernet.UnitNo = -1
        Me.rdoEthernet.Value = 1
        '
        'rdoRS232
        '
        Me.rdoRS232.Checked = True
        Me.rdoRS232.DataIdent = "comType"
        Me.rdoRS232.DataType = FZ_CustomControl.DATATYPE.INT
        Me.rdoRS232.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoRS232.Location = New System.Drawing.Point(15, 34)
        Me.rdoRS232.Name = "rdoRS232"
        Me.rdoRS232.RefreshWindow = Nothing
        Me.rdoRS232.Size = New System.Drawing.Size(153, 22)
        Me.rdoRS232.TabIndex = 27
        Me.rdoRS232.Text = "RS232C/RS422"
        Me.rdoRS232.TextIdent = "rdoRS232"
        Me.rdoRS232.TransparentBackground = True
        Me.rdoRS232.UnitNo = -1
        Me.rdoRS232.Value = 0
        '
        'grpTimeout
        '
        Me.grpTimeout.Controls.Add(Me.rdoOK)
        Me.grpTimeout.Controls.Add(Me.rdoNG)
        Me.grpTimeout.Controls.Add(Me.lblTimeoutJudge)
        Me.grpTimeout.Controls.Add(Me.chkTimeout)
        Me.grpTimeout.Controls.Add(Me.lblTimeoutTimeUnit)
        Me.grpTimeout.Controls.Add(Me.lblTimeoutTime)
        Me.grpTimeout.Controls.Add(Me.numTimeoutTime)
        Me.grpTimeout.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTimeout.FrameWidth = 2
        Me.grpTimeout.Location = New System.Drawing.Point(13, 90)
        Me.grpTimeout.Name = "grpTimeout"
        Me.grpTimeout.Size = New System.Drawing.Size(341, 166)
        Me.grpTimeout.TextIdent = "grpTimeout"
        Me.grpTimeout.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpTimeout.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpTimeout.TitleText = "タイムアウト"
        Me.grpTimeout.TransparentBackground = False
        '
        'rdoOK
        '
        Me.rdoOK.Checked = True
        Me.rdoOK.DataIdent = "timeoutJudge"
        Me.rdoOK.DataType = FZ_CustomControl.DATATYPE.INT
        Me.rdoOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoOK.Location = New System.Drawing.Point(197, 131)
        Me.rdoOK.Name = "rdoOK"
        Me.rdoOK.RefreshWindow = Nothing
        Me.rdoOK.Size = New System.Drawing.Size(58, 22)
        Me.rdoOK.TabIndex = 29
        Me.rdoOK.TabStop = False
        Me.rdoOK.Text = "OK"
        Me.rdoOK.TextIdent = "rdoOK"
        Me.rdoOK.TransparentBackground = True
        Me.rdoOK.UnitNo = -1
        Me.rdoOK.Value = 1
        '
        'rdoNG
        '
        Me.rdoNG.Checked = True
        Me.rdoNG.DataIdent = "timeoutJudge"
        Me.rdoNG.DataType = FZ_CustomControl.DATATYPE.INT
        Me.rdoNG.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNG.Location = New System.Drawing.Point(47, 131)
        Me.rdoNG.Name = "rdoNG"
        Me.rdoNG.RefreshWindow = Nothing
        Me.rdoNG.Size = New System.Drawing.Size(55, 22)
        Me.rdoNG.TabIndex = 28
        Me.rdoNG.TabStop = False
        Me.rdoNG.Text = "NG"
        Me.rdoNG.TextIdent = "rdoNG"
        Me.rdoNG.TransparentBackground = True
        Me.rdoNG.UnitNo = -1
        Me.rdoNG.Value = 0
        '
        'lblTimeoutJudge
        '
        Me.lblTimeoutJudge.DataIdent = ""
        Me.lblTimeoutJudge.DataType = FZ_CustomControl.DATATYPE.NUL
        Me.lblTimeoutJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTimeoutJudge.Location = New System.Drawing.Point(12, 99)
        Me.lblTimeoutJudge.Name = "lblTimeoutJudge"
        Me.lblTimeoutJudge.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTimeoutJudge.RefreshWindow = Nothing
        Me.lblTimeoutJudge.Size = New System.Drawing.Size(312, 16)
        Me.lblTimeoutJudge.StopChangeEvent = True
        Me.lblTimeoutJudge.TabIndex = 5
        Me.lblTimeoutJudge.Text = "タイムアウト時のユニット判定 :"
        Me.lblTimeoutJudge.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTimeoutJudge.TextIdent = "lblTimeoutJudge"
        Me.lblTimeoutJudge.TransparentBackground = True
        Me.lblTimeoutJudge.UnitNo = -1
        '
        'chkTimeout
        '
        Me.chkTimeout.DataIdent = "timeout"
        Me.chkTimeout.DataType = FZ_CustomControl.DATATYPE.INT
        Me.chkTimeout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkTimeout.Location = New System.Drawing.Point(9, 30)
        Me.chkTimeout.Name = "chkTimeout"
        Me.chkTimeout.RefreshWindow = Nothing
        Me.chkTimeout.Size = New System.Drawing.Size(208, 22)
        Me.chkTimeout.TabIndex = 4
        Me.chkTimeout.Text = "タイムアウト機能を使用する"
        Me.chkTimeout.TextIdent = "chkTimeout"
        Me.chkTimeout.UnitNo = -1
        Me.chkTimeout.ValueOff = 0
        Me.chkTimeout.ValueOn = 1
        '
        'lblTimeoutTimeUnit
        '
        Me.lblTimeoutTimeUnit.DataIdent = ""
        Me.lblTimeoutTimeUnit.DataType = FZ_CustomControl.DATATYPE.NUL
        Me.lblTimeoutTimeUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTimeoutTimeUnit.Location = New System.Drawing.Point(305, 67)
        Me.lblTimeoutTimeUnit.Name = "lblTimeoutTimeUnit"
        Me.lblTimeoutTimeUnit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTimeoutTimeUnit.RefreshWindow = Nothing
        Me.lblTimeoutTimeUnit.Size = New System.Drawing.Size(20, 15)
        Me.lblTimeoutTimeUnit.StopChangeEvent = True
        Me.lblTimeoutTimeUnit.TabIndex = 3
        Me.lblTimeoutTimeUnit.Text = "ms"
        Me.lblTimeoutTimeUnit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTimeoutTimeUnit.TextIdent = "lblTimeoutTimeUnit"
        Me.lblTimeoutTimeUnit.TransparentBackground = True
        Me.lblTimeoutTimeUnit.UnitNo = -1
        '
        'lblTimeoutTime
        '
        Me.lblTimeoutTime.DataIdent = ""
        Me.lblTimeoutTime.DataType = FZ_CustomControl.DATATYPE.NUL
        Me.lblTimeoutTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTimeoutTime.Location = New System.Drawing.Point(17, 63)
        Me.lblTimeoutTime.Name = "lblTimeoutTime"
        Me.lblTimeoutTime.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTimeoutTime.RefreshWindow = Nothing
        Me.lblTimeoutTime.Size = New System.Drawing.Size(200, 16)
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
        Me.numTimeoutTime.DataType = FZ_CustomControl.DATATYPE.INT
        Me.numTimeoutTime.DecimalDigits = 0
        Me.numTimeoutTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numTimeoutTime.Location = New System.Drawing.Point(220, 60)
        Me.numTimeoutTime.MaxValue = 120000
        Me.numTimeoutTime.Measurement = 0
        Me.numTimeoutTime.MinValue = 0
        Me.numTimeoutTime.Name = "numTimeoutTime"
        Me.numTimeoutTime.RefreshWindow = Nothing
        Me.numTimeoutTime.Size = New System.Drawing.Size(82, 20)
        Me.numTimeoutTime.StopChangeEvent = True
        Me.numTimeoutTime.TabIndex = 2
        Me.numTimeoutTime.TextIdent = ""
        Me.numTimeoutTime.TransparentBackground = False
        Me.numTimeoutTime.UnitNo = -1
        Me.numTimeoutTime.Value = 0
        '
        'btnHelp
        '
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.Icon
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.NUL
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
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Icon
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.NUL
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Icon
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.NUL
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
        Me.tabMenu2.Controls.Add(Me.grpTotalJudge)
        Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu2.Text = "出力パラメータ"
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Controls.Add(Me.RadioButtonEx1)
        Me.grpTotalJudge.Controls.Add(Me.RadioButtonEx2)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 15)
        Me.grpTotalJudge.Name = "grpTotalJudge"
        Me.grpTotalJudge.Size = New System.Drawing.Size(341, 74)
        Me.grpTotalJudge.TextIdent = ""
        Me.grpTotalJudge.TitleColor = System.Drawing.Color.Black
        Me.grpTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpTotalJudge.TitleText = "総合判定反映"
        Me.grpTotalJudge.TransparentBackground = False
        '
        'RadioButtonEx1
        '
        Me.RadioButtonEx1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButtonEx1.Checked = True
        Me.RadioButtonEx1.DataIdent = "overallJudge"
        Me.RadioButtonEx1.DataType = FZ_CustomControl.DATATYPE.INT
        Me.RadioButtonEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonEx1.Location = New System.Drawing.Point(199, 34)
        Me.RadioButtonEx1.Name = "RadioButtonEx1"
        Me.RadioButtonEx1.RefreshWindow = Nothing
        Me.RadioButtonEx1.Size = New System.Drawing.Size(70, 22)
        Me.RadioButtonEx1.TabIndex = 6
        Me.RadioButtonEx1.TabStop = False
        Me.RadioButtonEx1.Text = "しない"
        Me.RadioButtonEx1.TextIdent = ""
        Me.RadioButtonEx1.TransparentBackground = True
        Me.RadioButtonEx1.UnitNo = -1
        Me.RadioButtonEx1.Value = 1
        '
        'RadioButtonEx2
        '
        Me.RadioButtonEx2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButtonEx2.Checked = True
        Me.RadioButtonEx2.DataIdent = "overallJudge"
        Me.RadioButtonEx2.DataType = FZ_CustomControl.DATATYPE.INT
        Me.RadioButtonEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonEx2.Location = New System.Drawing.Point(15, 34)
        Me.RadioButtonEx2.Name = "RadioButtonEx2"
        Me.RadioButtonEx2.RefreshWindow = Nothing
        Me.RadioButtonEx2.Size = New System.Drawing.Size(52, 22)
        Me.RadioButtonEx2.TabIndex = 5
        Me.RadioButtonEx2.TabStop = False
        Me.RadioButtonEx2.Text = "する"
        Me.RadioButtonEx2.TextIdent = ""
        Me.RadioButtonEx2.TransparentBackground = True
        Me.RadioButtonEx2.UnitNo = -1
        Me.RadioButtonEx2.Value = 0
        '
        'rdoUndo
        '
        Me.rdoUndo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoUndo.Checked = True
        Me.rdoUndo.DataIdent = "overallJudge"
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.INT
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(70, 22)
        Me.rdoUndo.TabIndex = 6
        Me.rdoUndo.TabStop = False
        Me.rdoUndo.Text = "しない"
        Me.rdoUndo.TextIdent = ""
        Me.rdoUndo.TransparentBackground = True
        Me.rdoUndo.UnitNo = -1
        Me.rdoUndo.Value = 1
        '
        'rdoDo
        '
        Me.rdoDo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.INT
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(52, 22)
        Me.rdoDo.TabIndex = 5
        Me.rdoDo.TabStop = False
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = ""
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
        Me.grpComType.ResumeLayout(False)
        Me.grpTimeout.ResumeLayout(False)
        Me.tabMenu2.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnHelp As FZ_CustomControl.ImageButton
    Friend WithEvents grpTimeout As FZ_CustomControl.GroupPanel
    Friend WithEvents lblTimeoutTimeUnit As FZ_CustomControl.LabelEx
    Friend WithEvents lblTimeoutTime As FZ_CustomControl.LabelEx
    Friend WithEvents numTimeoutTime As FZ_CustomControl.NumericBox
    Friend WithEvents grpComType As FZ_CustomControl.GroupPanel
    Friend WithEvents tabMenu2 As System.Windows.Forms.TabPage
    Friend WithEvents grpTotalJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents RadioButtonEx1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadioButtonEx2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoUndo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoEthernet As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoRS232 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents chkTimeout As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblTimeoutJudge As FZ_CustomControl.LabelEx
    Friend WithEvents rdoOK As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoNG As FZ_CustomControl.RadioButtonEx

End Class
