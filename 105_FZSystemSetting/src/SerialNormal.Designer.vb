<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SerialNormal
    Inherits FZ_SysSetFormBase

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SerialNormal))
        Me.tabSerial = New System.Windows.Forms.TabControl
        Me.tabSetting = New System.Windows.Forms.TabPage
        Me.cmbDelimiter = New System.Windows.Forms.ComboBox
        Me.cmbFlowControl = New System.Windows.Forms.ComboBox
        Me.cmbStopbit = New System.Windows.Forms.ComboBox
        Me.cmbParity = New System.Windows.Forms.ComboBox
        Me.cmbLength = New System.Windows.Forms.ComboBox
        Me.cmbBPS = New System.Windows.Forms.ComboBox
        Me.cmbType = New System.Windows.Forms.ComboBox
        Me.numTimeout = New FZ_CustomControl.NumericBox
        Me.lblModeNormal = New FZ_CustomControl.LabelEx
        Me.lblTimeout = New FZ_CustomControl.LabelEx
        Me.lblDelimiter = New FZ_CustomControl.LabelEx
        Me.lblFlowControl = New FZ_CustomControl.LabelEx
        Me.lblStopbit = New FZ_CustomControl.LabelEx
        Me.lblParity = New FZ_CustomControl.LabelEx
        Me.lblLength = New FZ_CustomControl.LabelEx
        Me.lblBPS = New FZ_CustomControl.LabelEx
        Me.lblType = New FZ_CustomControl.LabelEx
        Me.lblMode = New FZ_CustomControl.LabelEx
        Me.tabMonitor = New System.Windows.Forms.TabPage
        Me.btnTestSend = New FZ_CustomControl.ImageButton
        Me.chkEchoback = New System.Windows.Forms.CheckBox
        Me.lblTestString = New FZ_CustomControl.LabelEx
        Me.skbTestString = New FZ_CustomControl.SoftKeyboard2
        Me.txtMonitor = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TabSwitchBtn = New FZ_CustomControl.TabSwitchButtons
        Me.tabSerial.SuspendLayout()
        Me.tabSetting.SuspendLayout()
        Me.tabMonitor.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.StopChangeEvent = False
        '
        'tabSerial
        '
        Me.tabSerial.Anchor = ((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right))
        Me.tabSerial.Controls.Add(Me.tabSetting)
        Me.tabSerial.Controls.Add(Me.tabMonitor)
        Me.tabSerial.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tabSerial.Location = New System.Drawing.Point(-2, 16)
        Me.tabSerial.Name = "tabSerial"
        Me.tabSerial.SelectedIndex = 0
        Me.tabSerial.Size = New System.Drawing.Size(765, 530)
        Me.tabSerial.TabIndex = 0
        '
        'tabSetting
        '
        Me.tabSetting.Controls.Add(Me.cmbDelimiter)
        Me.tabSetting.Controls.Add(Me.cmbFlowControl)
        Me.tabSetting.Controls.Add(Me.cmbStopbit)
        Me.tabSetting.Controls.Add(Me.cmbParity)
        Me.tabSetting.Controls.Add(Me.cmbLength)
        Me.tabSetting.Controls.Add(Me.cmbBPS)
        Me.tabSetting.Controls.Add(Me.cmbType)
        Me.tabSetting.Controls.Add(Me.numTimeout)
        Me.tabSetting.Controls.Add(Me.lblModeNormal)
        Me.tabSetting.Controls.Add(Me.lblTimeout)
        Me.tabSetting.Controls.Add(Me.lblDelimiter)
        Me.tabSetting.Controls.Add(Me.lblFlowControl)
        Me.tabSetting.Controls.Add(Me.lblStopbit)
        Me.tabSetting.Controls.Add(Me.lblParity)
        Me.tabSetting.Controls.Add(Me.lblLength)
        Me.tabSetting.Controls.Add(Me.lblBPS)
        Me.tabSetting.Controls.Add(Me.lblType)
        Me.tabSetting.Controls.Add(Me.lblMode)
        Me.tabSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabSetting.Name = "tabSetting"
        Me.tabSetting.Size = New System.Drawing.Size(757, 503)
        Me.tabSetting.TabIndex = 0
        Me.tabSetting.Text = "Setting"
        '
        'cmbDelimiter
        '
        Me.cmbDelimiter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDelimiter.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbDelimiter.Location = New System.Drawing.Point(268, 306)
        Me.cmbDelimiter.Name = "cmbDelimiter"
        Me.cmbDelimiter.Size = New System.Drawing.Size(120, 21)
        Me.cmbDelimiter.TabIndex = 18
        '
        'cmbFlowControl
        '
        Me.cmbFlowControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFlowControl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbFlowControl.Location = New System.Drawing.Point(268, 265)
        Me.cmbFlowControl.Name = "cmbFlowControl"
        Me.cmbFlowControl.Size = New System.Drawing.Size(120, 21)
        Me.cmbFlowControl.TabIndex = 17
        '
        'cmbStopbit
        '
        Me.cmbStopbit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStopbit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbStopbit.Location = New System.Drawing.Point(268, 224)
        Me.cmbStopbit.Name = "cmbStopbit"
        Me.cmbStopbit.Size = New System.Drawing.Size(120, 21)
        Me.cmbStopbit.TabIndex = 16
        '
        'cmbParity
        '
        Me.cmbParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbParity.Location = New System.Drawing.Point(268, 183)
        Me.cmbParity.Name = "cmbParity"
        Me.cmbParity.Size = New System.Drawing.Size(120, 21)
        Me.cmbParity.TabIndex = 15
        '
        'cmbLength
        '
        Me.cmbLength.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLength.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbLength.Location = New System.Drawing.Point(268, 142)
        Me.cmbLength.Name = "cmbLength"
        Me.cmbLength.Size = New System.Drawing.Size(120, 21)
        Me.cmbLength.TabIndex = 14
        '
        'cmbBPS
        '
        Me.cmbBPS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBPS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbBPS.Location = New System.Drawing.Point(268, 101)
        Me.cmbBPS.Name = "cmbBPS"
        Me.cmbBPS.Size = New System.Drawing.Size(120, 21)
        Me.cmbBPS.TabIndex = 13
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbType.Location = New System.Drawing.Point(268, 60)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(120, 21)
        Me.cmbType.TabIndex = 12
        '
        'numTimeout
        '
        Me.numTimeout.BackColor = System.Drawing.SystemColors.Window
        Me.numTimeout.DataIdent = ""
        Me.numTimeout.DataType = FZ_CustomControl.DATATYPE.LOCALREG
        Me.numTimeout.DecimalDigits = 0
        Me.numTimeout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numTimeout.ForeColor = System.Drawing.Color.Black
        Me.numTimeout.Location = New System.Drawing.Point(268, 347)
        Me.numTimeout.MaxValue = 120
        Me.numTimeout.Measurement = 5
        Me.numTimeout.MinValue = 1
        Me.numTimeout.Name = "numTimeout"
        Me.numTimeout.RefreshWindow = Nothing
        Me.numTimeout.Size = New System.Drawing.Size(120, 20)
        Me.numTimeout.StopChangeEvent = True
        Me.numTimeout.TabIndex = 11
        Me.numTimeout.TextIdent = ""
        Me.numTimeout.TransparentBackground = False
        Me.numTimeout.UnitNo = -1
        Me.numTimeout.Value = 5
        '
        'lblModeNormal
        '
        Me.lblModeNormal.BackColor = System.Drawing.SystemColors.Control
        Me.lblModeNormal.DataIdent = ""
        Me.lblModeNormal.DataType = FZ_CustomControl.DATATYPE.LOCALREG
        Me.lblModeNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblModeNormal.Location = New System.Drawing.Point(268, 21)
        Me.lblModeNormal.Name = "lblModeNormal"
        Me.lblModeNormal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblModeNormal.RefreshWindow = Nothing
        Me.lblModeNormal.Size = New System.Drawing.Size(157, 21)
        Me.lblModeNormal.StopChangeEvent = True
        Me.lblModeNormal.TabIndex = 10
        Me.lblModeNormal.Text = "ModeNormal"
        Me.lblModeNormal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblModeNormal.TextIdent = ""
        Me.lblModeNormal.TransparentBackground = True
        Me.lblModeNormal.UnitNo = -1
        '
        'lblTimeout
        '
        Me.lblTimeout.BackColor = System.Drawing.SystemColors.Control
        Me.lblTimeout.DataIdent = ""
        Me.lblTimeout.DataType = FZ_CustomControl.DATATYPE.LOCALREG
        Me.lblTimeout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTimeout.Location = New System.Drawing.Point(58, 349)
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTimeout.RefreshWindow = Nothing
        Me.lblTimeout.Size = New System.Drawing.Size(166, 21)
        Me.lblTimeout.StopChangeEvent = True
        Me.lblTimeout.TabIndex = 9
        Me.lblTimeout.Text = "Timeout"
        Me.lblTimeout.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTimeout.TextIdent = ""
        Me.lblTimeout.TransparentBackground = True
        Me.lblTimeout.UnitNo = -1
        '
        'lblDelimiter
        '
        Me.lblDelimiter.BackColor = System.Drawing.SystemColors.Control
        Me.lblDelimiter.DataIdent = ""
        Me.lblDelimiter.DataType = FZ_CustomControl.DATATYPE.LOCALREG
        Me.lblDelimiter.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDelimiter.Location = New System.Drawing.Point(58, 308)
        Me.lblDelimiter.Name = "lblDelimiter"
        Me.lblDelimiter.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDelimiter.RefreshWindow = Nothing
        Me.lblDelimiter.Size = New System.Drawing.Size(166, 21)
        Me.lblDelimiter.StopChangeEvent = True
        Me.lblDelimiter.TabIndex = 8
        Me.lblDelimiter.Text = "Delimiter"
        Me.lblDelimiter.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDelimiter.TextIdent = ""
        Me.lblDelimiter.TransparentBackground = True
        Me.lblDelimiter.UnitNo = -1
        '
        'lblFlowControl
        '
        Me.lblFlowControl.BackColor = System.Drawing.SystemColors.Control
        Me.lblFlowControl.DataIdent = ""
        Me.lblFlowControl.DataType = FZ_CustomControl.DATATYPE.LOCALREG
        Me.lblFlowControl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFlowControl.Location = New System.Drawing.Point(58, 267)
        Me.lblFlowControl.Name = "lblFlowControl"
        Me.lblFlowControl.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFlowControl.RefreshWindow = Nothing
        Me.lblFlowControl.Size = New System.Drawing.Size(166, 21)
        Me.lblFlowControl.StopChangeEvent = True
        Me.lblFlowControl.TabIndex = 7
        Me.lblFlowControl.Text = "FlowControl"
        Me.lblFlowControl.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFlowControl.TextIdent = ""
        Me.lblFlowControl.TransparentBackground = True
        Me.lblFlowControl.UnitNo = -1
        '
        'lblStopbit
        '
        Me.lblStopbit.BackColor = System.Drawing.SystemColors.Control
        Me.lblStopbit.DataIdent = ""
        Me.lblStopbit.DataType = FZ_CustomControl.DATATYPE.LOCALREG
        Me.lblStopbit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStopbit.Location = New System.Drawing.Point(58, 226)
        Me.lblStopbit.Name = "lblStopbit"
        Me.lblStopbit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStopbit.RefreshWindow = Nothing
        Me.lblStopbit.Size = New System.Drawing.Size(166, 21)
        Me.lblStopbit.StopChangeEvent = True
        Me.lblStopbit.TabIndex = 6
        Me.lblStopbit.Text = "Stopbit"
        Me.lblStopbit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStopbit.TextIdent = ""
        Me.lblStopbit.TransparentBackground = True
        Me.lblStopbit.UnitNo = -1
        '
        'lblParity
        '
        Me.lblParity.BackColor = System.Drawing.SystemColors.Control
        Me.lblParity.DataIdent = ""
        Me.lblParity.DataType = FZ_CustomControl.DATATYPE.LOCALREG
        Me.lblParity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblParity.Location = New System.Drawing.Point(58, 185)
        Me.lblParity.Name = "lblParity"
        Me.lblParity.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblParity.RefreshWindow = Nothing
        Me.lblParity.Size = New System.Drawing.Size(166, 21)
        Me.lblParity.StopChangeEvent = True
        Me.lblParity.TabIndex = 5
        Me.lblParity.Text = "Parity"
        Me.lblParity.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblParity.TextIdent = ""
        Me.lblParity.TransparentBackground = True
        Me.lblParity.UnitNo = -1
        '
        'lblLength
        '
        Me.lblLength.BackColor = System.Drawing.SystemColors.Control
        Me.lblLength.DataIdent = ""
        Me.lblLength.DataType = FZ_CustomControl.DATATYPE.LOCALREG
        Me.lblLength.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLength.Location = New System.Drawing.Point(58, 144)
        Me.lblLength.Name = "lblLength"
        Me.lblLength.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLength.RefreshWindow = Nothing
        Me.lblLength.Size = New System.Drawing.Size(166, 21)
        Me.lblLength.StopChangeEvent = True
        Me.lblLength.TabIndex = 4
        Me.lblLength.Text = "Length"
        Me.lblLength.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLength.TextIdent = ""
        Me.lblLength.TransparentBackground = True
        Me.lblLength.UnitNo = -1
        '
        'lblBPS
        '
        Me.lblBPS.BackColor = System.Drawing.SystemColors.Control
        Me.lblBPS.DataIdent = ""
        Me.lblBPS.DataType = FZ_CustomControl.DATATYPE.LOCALREG
        Me.lblBPS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblBPS.Location = New System.Drawing.Point(58, 103)
        Me.lblBPS.Name = "lblBPS"
        Me.lblBPS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBPS.RefreshWindow = Nothing
        Me.lblBPS.Size = New System.Drawing.Size(166, 21)
        Me.lblBPS.StopChangeEvent = True
        Me.lblBPS.TabIndex = 3
        Me.lblBPS.Text = "BPS"
        Me.lblBPS.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBPS.TextIdent = ""
        Me.lblBPS.TransparentBackground = True
        Me.lblBPS.UnitNo = -1
        '
        'lblType
        '
        Me.lblType.BackColor = System.Drawing.SystemColors.Control
        Me.lblType.DataIdent = ""
        Me.lblType.DataType = FZ_CustomControl.DATATYPE.LOCALREG
        Me.lblType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblType.Location = New System.Drawing.Point(58, 62)
        Me.lblType.Name = "lblType"
        Me.lblType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblType.RefreshWindow = Nothing
        Me.lblType.Size = New System.Drawing.Size(166, 21)
        Me.lblType.StopChangeEvent = True
        Me.lblType.TabIndex = 2
        Me.lblType.Text = "Type"
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblType.TextIdent = ""
        Me.lblType.TransparentBackground = True
        Me.lblType.UnitNo = -1
        '
        'lblMode
        '
        Me.lblMode.BackColor = System.Drawing.SystemColors.Control
        Me.lblMode.DataIdent = ""
        Me.lblMode.DataType = FZ_CustomControl.DATATYPE.LOCALREG
        Me.lblMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMode.Location = New System.Drawing.Point(58, 21)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMode.RefreshWindow = Nothing
        Me.lblMode.Size = New System.Drawing.Size(166, 21)
        Me.lblMode.StopChangeEvent = True
        Me.lblMode.TabIndex = 1
        Me.lblMode.Text = "Mode"
        Me.lblMode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMode.TextIdent = ""
        Me.lblMode.TransparentBackground = True
        Me.lblMode.UnitNo = -1
        '
        'tabMonitor
        '
        Me.tabMonitor.Controls.Add(Me.btnTestSend)
        Me.tabMonitor.Controls.Add(Me.chkEchoback)
        Me.tabMonitor.Controls.Add(Me.lblTestString)
        Me.tabMonitor.Controls.Add(Me.skbTestString)
        Me.tabMonitor.Controls.Add(Me.txtMonitor)
        Me.tabMonitor.Location = New System.Drawing.Point(4, 23)
        Me.tabMonitor.Name = "tabMonitor"
        Me.tabMonitor.Size = New System.Drawing.Size(757, 503)
        Me.tabMonitor.TabIndex = 1
        Me.tabMonitor.Text = "Monitor"
        '
        'btnTestSend
        '
        Me.btnTestSend.BorderColor = System.Drawing.Color.Empty
        Me.btnTestSend.ButtonStyle = FZ_CustomControl.ButtonStyle.CHANGE_BUTTON
        Me.btnTestSend.DataIdent = ""
        Me.btnTestSend.DataType = FZ_CustomControl.DATATYPE.LOCALREG
        Me.btnTestSend.DropDownMenu = Nothing
        Me.btnTestSend.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnTestSend.Icon = Nothing
        Me.btnTestSend.IconDisabled = Nothing
        Me.btnTestSend.ImageDisabled = CType(resources.GetObject("btnTestSend.ImageDisabled"), System.Drawing.Image)
        Me.btnTestSend.ImageEnabledOFF = CType(resources.GetObject("btnTestSend.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnTestSend.ImageEnabledON = CType(resources.GetObject("btnTestSend.ImageEnabledON"), System.Drawing.Image)
        Me.btnTestSend.Location = New System.Drawing.Point(375, 386)
        Me.btnTestSend.Name = "btnTestSend"
        Me.btnTestSend.RefreshWindow = Nothing
        Me.btnTestSend.Size = New System.Drawing.Size(85, 40)
        Me.btnTestSend.StopChangeEvent = True
        Me.btnTestSend.TabIndex = 4
        Me.btnTestSend.Text = "TestSend"
        Me.btnTestSend.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTestSend.TextIdent = ""
        Me.btnTestSend.TransparentBackground = False
        Me.btnTestSend.UnitNo = -1
        '
        'chkEchoback
        '
        Me.chkEchoback.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkEchoback.Location = New System.Drawing.Point(162, 382)
        Me.chkEchoback.Name = "chkEchoback"
        Me.chkEchoback.Size = New System.Drawing.Size(137, 20)
        Me.chkEchoback.TabIndex = 3
        Me.chkEchoback.Text = "Echoback"
        '
        'lblTestString
        '
        Me.lblTestString.DataIdent = ""
        Me.lblTestString.DataType = FZ_CustomControl.DATATYPE.LOCALREG
        Me.lblTestString.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTestString.Location = New System.Drawing.Point(14, 344)
        Me.lblTestString.Name = "lblTestString"
        Me.lblTestString.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTestString.RefreshWindow = Nothing
        Me.lblTestString.Size = New System.Drawing.Size(142, 21)
        Me.lblTestString.StopChangeEvent = True
        Me.lblTestString.TabIndex = 2
        Me.lblTestString.Text = "TestString"
        Me.lblTestString.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTestString.TextIdent = ""
        Me.lblTestString.TransparentBackground = True
        Me.lblTestString.UnitNo = -1
        '
        'skbTestString
        '
        Me.skbTestString.Caption = " "
        Me.skbTestString.DataIdent = ""
        Me.skbTestString.DataType = FZ_CustomControl.DATATYPE.LOCALREG
        Me.skbTestString.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbTestString.ForFileName = False
        Me.skbTestString.JapaneseEnabled = True
        Me.skbTestString.Location = New System.Drawing.Point(162, 345)
        Me.skbTestString.MaxLength = 12
        Me.skbTestString.MinLength = 0
        Me.skbTestString.MultiLine = False
        Me.skbTestString.Name = "skbTestString"
        Me.skbTestString.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbTestString.ReadOnly = False
        Me.skbTestString.RefreshWindow = Nothing
        Me.skbTestString.Size = New System.Drawing.Size(180, 20)
        Me.skbTestString.StopChangeEvent = True
        Me.skbTestString.TabIndex = 1
        Me.skbTestString.TextIdent = ""
        Me.skbTestString.TextIdentCaption = ""
        Me.skbTestString.TextString = "TEST STRING"
        Me.skbTestString.TransparentBackground = False
        Me.skbTestString.UnitNo = -1
        '
        'txtMonitor
        '
        Me.txtMonitor.BackColor = System.Drawing.Color.White
        Me.txtMonitor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtMonitor.Location = New System.Drawing.Point(13, 18)
        Me.txtMonitor.Multiline = True
        Me.txtMonitor.Name = "txtMonitor"
        Me.txtMonitor.ReadOnly = True
        Me.txtMonitor.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMonitor.Size = New System.Drawing.Size(442, 305)
        Me.txtMonitor.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'TabSwitchBtn
        '
        Me.TabSwitchBtn.ButtonImageDisabled = CType(resources.GetObject("TabSwitchBtn.ButtonImageDisabled"), System.Drawing.Image)
        Me.TabSwitchBtn.ButtonImageOFF = CType(resources.GetObject("TabSwitchBtn.ButtonImageOFF"), System.Drawing.Image)
        Me.TabSwitchBtn.ButtonImageON = CType(resources.GetObject("TabSwitchBtn.ButtonImageON"), System.Drawing.Image)
        Me.TabSwitchBtn.Location = New System.Drawing.Point(0, -1)
        Me.TabSwitchBtn.Name = "TabSwitchBtn"
        Me.TabSwitchBtn.Size = New System.Drawing.Size(756, 39)
        Me.TabSwitchBtn.TabControl = Nothing
        Me.TabSwitchBtn.TabIndex = 15
        '
        'SerialNormal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabSwitchBtn)
        Me.Controls.Add(Me.tabSerial)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SerialNormal"
        Me.Text = "SerialForm"
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Controls.SetChildIndex(Me.tabSerial, 0)
        Me.Controls.SetChildIndex(Me.TabSwitchBtn, 0)
        Me.tabSerial.ResumeLayout(False)
        Me.tabSetting.ResumeLayout(False)
        Me.tabMonitor.ResumeLayout(False)
        Me.tabMonitor.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabSerial As System.Windows.Forms.TabControl
    Friend WithEvents tabSetting As System.Windows.Forms.TabPage
    Friend WithEvents tabMonitor As System.Windows.Forms.TabPage
    Friend WithEvents lblTimeout As FZ_CustomControl.LabelEx
    Friend WithEvents lblDelimiter As FZ_CustomControl.LabelEx
    Friend WithEvents lblFlowControl As FZ_CustomControl.LabelEx
    Friend WithEvents lblStopbit As FZ_CustomControl.LabelEx
    Friend WithEvents lblParity As FZ_CustomControl.LabelEx
    Friend WithEvents lblLength As FZ_CustomControl.LabelEx
    Friend WithEvents lblBPS As FZ_CustomControl.LabelEx
    Friend WithEvents lblType As FZ_CustomControl.LabelEx
    Friend WithEvents lblMode As FZ_CustomControl.LabelEx
    Friend WithEvents cmbDelimiter As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFlowControl As System.Windows.Forms.ComboBox
    Friend WithEvents cmbStopbit As System.Windows.Forms.ComboBox
    Friend WithEvents cmbParity As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLength As System.Windows.Forms.ComboBox
    Friend WithEvents cmbBPS As System.Windows.Forms.ComboBox
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents numTimeout As FZ_CustomControl.NumericBox
    Friend WithEvents lblModeNormal As FZ_CustomControl.LabelEx
    Friend WithEvents skbTestString As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents txtMonitor As System.Windows.Forms.TextBox
    Friend WithEvents btnTestSend As FZ_CustomControl.ImageButton
    Friend WithEvents chkEchoback As System.Windows.Forms.CheckBox
    Friend WithEvents lblTestString As FZ_CustomControl.LabelEx
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TabSwitchBtn As FZ_CustomControl.TabSwitchButtons

End Class
