<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Profinet
    Inherits FZ_SysSetFormBase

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
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Profinet))
        Me.tabProfinet = New System.Windows.Forms.TabControl()
        Me.tabSetting = New System.Windows.Forms.TabPage()
        Me.cmbErrorPolarity = New System.Windows.Forms.ComboBox()
        Me.lblErrorPolarity = New FZ_CustomControl.LabelEx()
        Me.cmbJudgePolarity = New System.Windows.Forms.ComboBox()
        Me.lblJudgePolarity = New FZ_CustomControl.LabelEx()
        Me.cmbUserArea = New System.Windows.Forms.ComboBox()
        Me.lblUserDataArea = New FZ_CustomControl.LabelEx()
        Me.lblDataArea = New FZ_CustomControl.LabelEx()
        Me.cmbOutputDataCount = New System.Windows.Forms.ComboBox()
        Me.numPeriod = New FZ_CustomControl.NumericBox()
        Me.cmbControl = New System.Windows.Forms.ComboBox()
        Me.lblPeriod = New FZ_CustomControl.LabelEx()
        Me.lblControl = New FZ_CustomControl.LabelEx()
        Me.numTimeout = New FZ_CustomControl.NumericBox()
        Me.numOutputTime = New FZ_CustomControl.NumericBox()
        Me.lblTimeout = New FZ_CustomControl.LabelEx()
        Me.lblOutputTime = New FZ_CustomControl.LabelEx()
        Me.lblControlWarning = New System.Windows.Forms.Label()
        Me.TabSwitchBtn = New FZ_CustomControl.TabSwitchButtons()
        Me.tabProfinet.SuspendLayout()
        Me.tabSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.StopChangeEvent = False
        '
        'tabProfinet
        '
        Me.tabProfinet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tabProfinet.Controls.Add(Me.tabSetting)
        Me.tabProfinet.Location = New System.Drawing.Point(-2, 16)
        Me.tabProfinet.Name = "tabProfinet"
        Me.tabProfinet.SelectedIndex = 0
        Me.tabProfinet.Size = New System.Drawing.Size(765, 530)
        Me.tabProfinet.TabIndex = 0
        '
        'tabSetting
        '
        Me.tabSetting.Controls.Add(Me.cmbErrorPolarity)
        Me.tabSetting.Controls.Add(Me.lblErrorPolarity)
        Me.tabSetting.Controls.Add(Me.cmbJudgePolarity)
        Me.tabSetting.Controls.Add(Me.lblJudgePolarity)
        Me.tabSetting.Controls.Add(Me.cmbUserArea)
        Me.tabSetting.Controls.Add(Me.lblUserDataArea)
        Me.tabSetting.Controls.Add(Me.lblDataArea)
        Me.tabSetting.Controls.Add(Me.cmbOutputDataCount)
        Me.tabSetting.Controls.Add(Me.numPeriod)
        Me.tabSetting.Controls.Add(Me.cmbControl)
        Me.tabSetting.Controls.Add(Me.lblPeriod)
        Me.tabSetting.Controls.Add(Me.lblControl)
        Me.tabSetting.Controls.Add(Me.numTimeout)
        Me.tabSetting.Controls.Add(Me.numOutputTime)
        Me.tabSetting.Controls.Add(Me.lblTimeout)
        Me.tabSetting.Controls.Add(Me.lblOutputTime)
        Me.tabSetting.Controls.Add(Me.lblControlWarning)
        Me.tabSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabSetting.Name = "tabSetting"
        Me.tabSetting.Size = New System.Drawing.Size(757, 503)
        Me.tabSetting.TabIndex = 0
        Me.tabSetting.Text = "Setting"
        '
        'cmbErrorPolarity
        '
        Me.cmbErrorPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbErrorPolarity.Location = New System.Drawing.Point(269, 57)
        Me.cmbErrorPolarity.Name = "cmbErrorPolarity"
        Me.cmbErrorPolarity.Size = New System.Drawing.Size(148, 21)
        Me.cmbErrorPolarity.TabIndex = 33
        '
        'lblErrorPolarity
        '
        Me.lblErrorPolarity.BackColor = System.Drawing.SystemColors.Control
        Me.lblErrorPolarity.DataIdent = ""
        Me.lblErrorPolarity.DataType = FZ_CustomControl.DATATYPE.[INTEGER]
        Me.lblErrorPolarity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblErrorPolarity.Location = New System.Drawing.Point(66, 59)
        Me.lblErrorPolarity.Name = "lblErrorPolarity"
        Me.lblErrorPolarity.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblErrorPolarity.RefreshWindow = Nothing
        Me.lblErrorPolarity.Size = New System.Drawing.Size(197, 21)
        Me.lblErrorPolarity.StopChangeEvent = True
        Me.lblErrorPolarity.TabIndex = 32
        Me.lblErrorPolarity.TabStop = False
        Me.lblErrorPolarity.Text = "ErrorPolarity"
        Me.lblErrorPolarity.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblErrorPolarity.TextIdent = ""
        Me.lblErrorPolarity.TransparentBackground = True
        Me.lblErrorPolarity.UnitNo = -1
        '
        'cmbJudgePolarity
        '
        Me.cmbJudgePolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJudgePolarity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbJudgePolarity.Location = New System.Drawing.Point(269, 17)
        Me.cmbJudgePolarity.Name = "cmbJudgePolarity"
        Me.cmbJudgePolarity.Size = New System.Drawing.Size(148, 21)
        Me.cmbJudgePolarity.TabIndex = 31
        '
        'lblJudgePolarity
        '
        Me.lblJudgePolarity.BackColor = System.Drawing.SystemColors.Control
        Me.lblJudgePolarity.DataIdent = ""
        Me.lblJudgePolarity.DataType = FZ_CustomControl.DATATYPE.[INTEGER]
        Me.lblJudgePolarity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgePolarity.Location = New System.Drawing.Point(66, 19)
        Me.lblJudgePolarity.Name = "lblJudgePolarity"
        Me.lblJudgePolarity.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgePolarity.RefreshWindow = Nothing
        Me.lblJudgePolarity.Size = New System.Drawing.Size(197, 21)
        Me.lblJudgePolarity.StopChangeEvent = True
        Me.lblJudgePolarity.TabIndex = 30
        Me.lblJudgePolarity.TabStop = False
        Me.lblJudgePolarity.Text = "Polarity"
        Me.lblJudgePolarity.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgePolarity.TextIdent = ""
        Me.lblJudgePolarity.TransparentBackground = True
        Me.lblJudgePolarity.UnitNo = -1
        '
        'cmbUserArea
        '
        Me.cmbUserArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUserArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUserArea.Location = New System.Drawing.Point(428, 342)
        Me.cmbUserArea.Name = "cmbUserArea"
        Me.cmbUserArea.Size = New System.Drawing.Size(110, 21)
        Me.cmbUserArea.TabIndex = 27
        '
        'lblUserDataArea
        '
        Me.lblUserDataArea.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserDataArea.DataIdent = ""
        Me.lblUserDataArea.DataType = FZ_CustomControl.DATATYPE.[INTEGER]
        Me.lblUserDataArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblUserDataArea.Location = New System.Drawing.Point(428, 316)
        Me.lblUserDataArea.Name = "lblUserDataArea"
        Me.lblUserDataArea.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUserDataArea.RefreshWindow = Nothing
        Me.lblUserDataArea.Size = New System.Drawing.Size(125, 21)
        Me.lblUserDataArea.StopChangeEvent = True
        Me.lblUserDataArea.TabIndex = 28
        Me.lblUserDataArea.TabStop = False
        Me.lblUserDataArea.Text = "User Area"
        Me.lblUserDataArea.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUserDataArea.TextIdent = ""
        Me.lblUserDataArea.TransparentBackground = True
        Me.lblUserDataArea.UnitNo = -1
        '
        'lblDataArea
        '
        Me.lblDataArea.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataArea.DataIdent = ""
        Me.lblDataArea.DataType = FZ_CustomControl.DATATYPE.[INTEGER]
        Me.lblDataArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataArea.Location = New System.Drawing.Point(66, 315)
        Me.lblDataArea.Name = "lblDataArea"
        Me.lblDataArea.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataArea.RefreshWindow = Nothing
        Me.lblDataArea.Size = New System.Drawing.Size(175, 21)
        Me.lblDataArea.StopChangeEvent = True
        Me.lblDataArea.TabIndex = 26
        Me.lblDataArea.TabStop = False
        Me.lblDataArea.Text = "Output Data Count"
        Me.lblDataArea.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataArea.TextIdent = ""
        Me.lblDataArea.TransparentBackground = True
        Me.lblDataArea.UnitNo = -1
        '
        'cmbOutputDataCount
        '
        Me.cmbOutputDataCount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputDataCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOutputDataCount.Items.AddRange(New Object() {"8", "16", "32", "64"})
        Me.cmbOutputDataCount.Location = New System.Drawing.Point(66, 342)
        Me.cmbOutputDataCount.Name = "cmbOutputDataCount"
        Me.cmbOutputDataCount.Size = New System.Drawing.Size(351, 21)
        Me.cmbOutputDataCount.TabIndex = 25
        '
        'numPeriod
        '
        Me.numPeriod.BackColor = System.Drawing.SystemColors.Window
        Me.numPeriod.DataIdent = ""
        Me.numPeriod.DataType = FZ_CustomControl.DATATYPE.[INTEGER]
        Me.numPeriod.DecimalDigits = 1
        Me.numPeriod.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPeriod.ForeColor = System.Drawing.Color.Black
        Me.numPeriod.Location = New System.Drawing.Point(269, 193)
        Me.numPeriod.MaxValue = 5000.0R
        Me.numPeriod.Measurement = 10.0R
        Me.numPeriod.MinValue = 2.0R
        Me.numPeriod.Name = "numPeriod"
        Me.numPeriod.RefreshWindow = Nothing
        Me.numPeriod.Size = New System.Drawing.Size(148, 20)
        Me.numPeriod.StopChangeEvent = True
        Me.numPeriod.TabIndex = 3
        Me.numPeriod.TextIdent = ""
        Me.numPeriod.TransparentBackground = False
        Me.numPeriod.UnitNo = -1
        Me.numPeriod.Value = 10.0R
        '
        'cmbControl
        '
        Me.cmbControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbControl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbControl.Location = New System.Drawing.Point(269, 97)
        Me.cmbControl.Name = "cmbControl"
        Me.cmbControl.Size = New System.Drawing.Size(148, 21)
        Me.cmbControl.TabIndex = 2
        '
        'lblPeriod
        '
        Me.lblPeriod.BackColor = System.Drawing.SystemColors.Control
        Me.lblPeriod.DataIdent = ""
        Me.lblPeriod.DataType = FZ_CustomControl.DATATYPE.[INTEGER]
        Me.lblPeriod.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPeriod.Location = New System.Drawing.Point(66, 195)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPeriod.RefreshWindow = Nothing
        Me.lblPeriod.Size = New System.Drawing.Size(175, 21)
        Me.lblPeriod.StopChangeEvent = True
        Me.lblPeriod.TabIndex = 2
        Me.lblPeriod.TabStop = False
        Me.lblPeriod.Text = "Period"
        Me.lblPeriod.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPeriod.TextIdent = ""
        Me.lblPeriod.TransparentBackground = True
        Me.lblPeriod.UnitNo = -1
        '
        'lblControl
        '
        Me.lblControl.BackColor = System.Drawing.SystemColors.Control
        Me.lblControl.DataIdent = ""
        Me.lblControl.DataType = FZ_CustomControl.DATATYPE.[INTEGER]
        Me.lblControl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblControl.Location = New System.Drawing.Point(66, 99)
        Me.lblControl.Name = "lblControl"
        Me.lblControl.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblControl.RefreshWindow = Nothing
        Me.lblControl.Size = New System.Drawing.Size(197, 21)
        Me.lblControl.StopChangeEvent = True
        Me.lblControl.TabIndex = 1
        Me.lblControl.TabStop = False
        Me.lblControl.Text = "Control"
        Me.lblControl.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblControl.TextIdent = ""
        Me.lblControl.TransparentBackground = True
        Me.lblControl.UnitNo = -1
        '
        'numTimeout
        '
        Me.numTimeout.BackColor = System.Drawing.SystemColors.Window
        Me.numTimeout.DataIdent = ""
        Me.numTimeout.DataType = FZ_CustomControl.DATATYPE.[INTEGER]
        Me.numTimeout.DecimalDigits = 1
        Me.numTimeout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numTimeout.ForeColor = System.Drawing.Color.Black
        Me.numTimeout.Location = New System.Drawing.Point(269, 273)
        Me.numTimeout.MaxValue = 120.0R
        Me.numTimeout.Measurement = 10.0R
        Me.numTimeout.MinValue = 0.5R
        Me.numTimeout.Name = "numTimeout"
        Me.numTimeout.RefreshWindow = Nothing
        Me.numTimeout.Size = New System.Drawing.Size(148, 20)
        Me.numTimeout.StopChangeEvent = True
        Me.numTimeout.TabIndex = 6
        Me.numTimeout.TextIdent = ""
        Me.numTimeout.TransparentBackground = False
        Me.numTimeout.UnitNo = -1
        Me.numTimeout.Value = 10.0R
        '
        'numOutputTime
        '
        Me.numOutputTime.BackColor = System.Drawing.SystemColors.Window
        Me.numOutputTime.DataIdent = ""
        Me.numOutputTime.DataType = FZ_CustomControl.DATATYPE.[INTEGER]
        Me.numOutputTime.DecimalDigits = 1
        Me.numOutputTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numOutputTime.ForeColor = System.Drawing.Color.Black
        Me.numOutputTime.Location = New System.Drawing.Point(269, 233)
        Me.numOutputTime.MaxValue = 1000.0R
        Me.numOutputTime.Measurement = 5.0R
        Me.numOutputTime.MinValue = 1.0R
        Me.numOutputTime.Name = "numOutputTime"
        Me.numOutputTime.RefreshWindow = Nothing
        Me.numOutputTime.Size = New System.Drawing.Size(148, 20)
        Me.numOutputTime.StopChangeEvent = True
        Me.numOutputTime.TabIndex = 5
        Me.numOutputTime.TextIdent = ""
        Me.numOutputTime.TransparentBackground = False
        Me.numOutputTime.UnitNo = -1
        Me.numOutputTime.Value = 5.0R
        '
        'lblTimeout
        '
        Me.lblTimeout.BackColor = System.Drawing.SystemColors.Control
        Me.lblTimeout.DataIdent = ""
        Me.lblTimeout.DataType = FZ_CustomControl.DATATYPE.[INTEGER]
        Me.lblTimeout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTimeout.Location = New System.Drawing.Point(66, 275)
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTimeout.RefreshWindow = Nothing
        Me.lblTimeout.Size = New System.Drawing.Size(175, 21)
        Me.lblTimeout.StopChangeEvent = True
        Me.lblTimeout.TabIndex = 5
        Me.lblTimeout.TabStop = False
        Me.lblTimeout.Text = "Timeout"
        Me.lblTimeout.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTimeout.TextIdent = ""
        Me.lblTimeout.TransparentBackground = True
        Me.lblTimeout.UnitNo = -1
        '
        'lblOutputTime
        '
        Me.lblOutputTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutputTime.DataIdent = ""
        Me.lblOutputTime.DataType = FZ_CustomControl.DATATYPE.[INTEGER]
        Me.lblOutputTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutputTime.Location = New System.Drawing.Point(66, 235)
        Me.lblOutputTime.Name = "lblOutputTime"
        Me.lblOutputTime.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutputTime.RefreshWindow = Nothing
        Me.lblOutputTime.Size = New System.Drawing.Size(175, 21)
        Me.lblOutputTime.StopChangeEvent = True
        Me.lblOutputTime.TabIndex = 4
        Me.lblOutputTime.TabStop = False
        Me.lblOutputTime.Text = "OutputTime"
        Me.lblOutputTime.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutputTime.TextIdent = ""
        Me.lblOutputTime.TransparentBackground = True
        Me.lblOutputTime.UnitNo = -1
        '
        'lblControlWarning
        '
        Me.lblControlWarning.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblControlWarning.Location = New System.Drawing.Point(89, 130)
        Me.lblControlWarning.Name = "lblControlWarning"
        Me.lblControlWarning.Size = New System.Drawing.Size(607, 56)
        Me.lblControlWarning.TabIndex = 29
        Me.lblControlWarning.Text = """ハンドシェイク""を推奨します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """なし""は、高負荷な環" & _
            "境で正しく外部機器とデータ送受信が実行されない可能性があります。"
        '
        'TabSwitchBtn
        '
        Me.TabSwitchBtn.ButtonImageDisabled = CType(resources.GetObject("TabSwitchBtn.ButtonImageDisabled"), System.Drawing.Image)
        Me.TabSwitchBtn.ButtonImageOFF = CType(resources.GetObject("TabSwitchBtn.ButtonImageOFF"), System.Drawing.Image)
        Me.TabSwitchBtn.ButtonImageON = CType(resources.GetObject("TabSwitchBtn.ButtonImageON"), System.Drawing.Image)
        Me.TabSwitchBtn.Location = New System.Drawing.Point(0, -1)
        Me.TabSwitchBtn.Name = "TabSwitchBtn"
        Me.TabSwitchBtn.Size = New System.Drawing.Size(678, 39)
        Me.TabSwitchBtn.TabControl = Nothing
        Me.TabSwitchBtn.TabIndex = 16
        '
        'Profinet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(757, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabSwitchBtn)
        Me.Controls.Add(Me.tabProfinet)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Profinet"
        Me.Text = "Profinet"
        Me.Controls.SetChildIndex(Me.tabProfinet, 0)
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Controls.SetChildIndex(Me.TabSwitchBtn, 0)
        Me.tabProfinet.ResumeLayout(False)
        Me.tabSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabProfinet As System.Windows.Forms.TabControl
    Friend WithEvents tabSetting As System.Windows.Forms.TabPage
    Friend WithEvents lblTimeout As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutputTime As FZ_CustomControl.LabelEx
    Friend WithEvents lblPeriod As FZ_CustomControl.LabelEx
    Friend WithEvents lblControl As FZ_CustomControl.LabelEx
    Friend WithEvents numTimeout As FZ_CustomControl.NumericBox
    Friend WithEvents numOutputTime As FZ_CustomControl.NumericBox
    Friend WithEvents numPeriod As FZ_CustomControl.NumericBox
    Friend WithEvents cmbControl As System.Windows.Forms.ComboBox
    Friend WithEvents TabSwitchBtn As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents cmbUserArea As System.Windows.Forms.ComboBox
    Friend WithEvents lblUserDataArea As FZ_CustomControl.LabelEx
    Friend WithEvents lblDataArea As FZ_CustomControl.LabelEx
    Friend WithEvents cmbOutputDataCount As System.Windows.Forms.ComboBox
    Friend WithEvents lblControlWarning As System.Windows.Forms.Label
    Friend WithEvents cmbJudgePolarity As System.Windows.Forms.ComboBox
    Friend WithEvents lblJudgePolarity As FZ_CustomControl.LabelEx
    Friend WithEvents cmbErrorPolarity As System.Windows.Forms.ComboBox
    Friend WithEvents lblErrorPolarity As FZ_CustomControl.LabelEx

End Class
