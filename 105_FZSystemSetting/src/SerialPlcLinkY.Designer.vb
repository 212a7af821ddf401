<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SerialPlcLinkY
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SerialPlcLinkY))
        Me.tabSerial = New System.Windows.Forms.TabControl
        Me.tabSetting = New System.Windows.Forms.TabPage
        Me.cmbFlowControl = New System.Windows.Forms.ComboBox
        Me.cmbStopbit = New System.Windows.Forms.ComboBox
        Me.cmbParity = New System.Windows.Forms.ComboBox
        Me.cmbLength = New System.Windows.Forms.ComboBox
        Me.cmbBPS = New System.Windows.Forms.ComboBox
        Me.cmbType = New System.Windows.Forms.ComboBox
        Me.numTimeout = New FZ_CustomControl.NumericBox
        Me.lblTimeout = New FZ_CustomControl.LabelEx
        Me.lblFlowControl = New FZ_CustomControl.LabelEx
        Me.lblStopbit = New FZ_CustomControl.LabelEx
        Me.lblParity = New FZ_CustomControl.LabelEx
        Me.lblLength = New FZ_CustomControl.LabelEx
        Me.lblBPS = New FZ_CustomControl.LabelEx
        Me.lblType = New FZ_CustomControl.LabelEx
        Me.tabPLCLink = New System.Windows.Forms.TabPage
        Me.lblPollingCycle = New FZ_CustomControl.LabelEx
        Me.valPollingCycle = New FZ_CustomControl.ValueSetControl
        Me.chkBackGroundOutput = New System.Windows.Forms.CheckBox
        Me.lblOutputControl = New FZ_CustomControl.LabelEx
        Me.cmbOutputControl = New FZ_CustomControl.ComboBoxEx
        Me.valPLCLincTimeout = New FZ_CustomControl.ValueSetControl
        Me.lblRetry = New FZ_CustomControl.LabelEx
        Me.numAreaDataOutAddress = New FZ_CustomControl.NumericBox
        Me.numAreaResponseAddress = New FZ_CustomControl.NumericBox
        Me.numAreaOpeAddress = New FZ_CustomControl.NumericBox
        Me.cmbAreaDataOutType = New FZ_CustomControl.ComboBoxEx
        Me.cmbAreaResponseType = New FZ_CustomControl.ComboBoxEx
        Me.cmbAreaOpeType = New FZ_CustomControl.ComboBoxEx
        Me.lblAreaDataOutAddress = New FZ_CustomControl.LabelEx
        Me.lblAreaDataOutType = New FZ_CustomControl.LabelEx
        Me.lblAreaResponseAddress = New FZ_CustomControl.LabelEx
        Me.lblAreaResponseType = New FZ_CustomControl.LabelEx
        Me.lblAreaOpeAddress = New FZ_CustomControl.LabelEx
        Me.lblAreaOpeType = New FZ_CustomControl.LabelEx
        Me.lblAreaDataOut = New FZ_CustomControl.LabelEx
        Me.lblAreaResponse = New FZ_CustomControl.LabelEx
        Me.lblAreaOpe = New FZ_CustomControl.LabelEx
        Me.TabSwitchBtn = New FZ_CustomControl.TabSwitchButtons
        Me.tabSerial.SuspendLayout()
        Me.tabSetting.SuspendLayout()
        Me.tabPLCLink.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.Location = New System.Drawing.Point(491, 584)
        Me.btnUpdate.StopChangeEvent = False
        '
        'tabSerial
        '
        Me.tabSerial.Controls.Add(Me.tabSetting)
        Me.tabSerial.Controls.Add(Me.tabPLCLink)
        Me.tabSerial.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tabSerial.Location = New System.Drawing.Point(-2, 16)
        Me.tabSerial.Name = "tabSerial"
        Me.tabSerial.SelectedIndex = 0
        Me.tabSerial.Size = New System.Drawing.Size(765, 530)
        Me.tabSerial.TabIndex = 4
        '
        'tabSetting
        '
        Me.tabSetting.BackColor = System.Drawing.SystemColors.Control
        Me.tabSetting.Controls.Add(Me.cmbFlowControl)
        Me.tabSetting.Controls.Add(Me.cmbStopbit)
        Me.tabSetting.Controls.Add(Me.cmbParity)
        Me.tabSetting.Controls.Add(Me.cmbLength)
        Me.tabSetting.Controls.Add(Me.cmbBPS)
        Me.tabSetting.Controls.Add(Me.cmbType)
        Me.tabSetting.Controls.Add(Me.numTimeout)
        Me.tabSetting.Controls.Add(Me.lblTimeout)
        Me.tabSetting.Controls.Add(Me.lblFlowControl)
        Me.tabSetting.Controls.Add(Me.lblStopbit)
        Me.tabSetting.Controls.Add(Me.lblParity)
        Me.tabSetting.Controls.Add(Me.lblLength)
        Me.tabSetting.Controls.Add(Me.lblBPS)
        Me.tabSetting.Controls.Add(Me.lblType)
        Me.tabSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabSetting.Name = "tabSetting"
        Me.tabSetting.Size = New System.Drawing.Size(757, 503)
        Me.tabSetting.TabIndex = 0
        Me.tabSetting.Text = "Setting"
        '
        'cmbFlowControl
        '
        Me.cmbFlowControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFlowControl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbFlowControl.Location = New System.Drawing.Point(272, 233)
        Me.cmbFlowControl.Name = "cmbFlowControl"
        Me.cmbFlowControl.Size = New System.Drawing.Size(120, 21)
        Me.cmbFlowControl.TabIndex = 17
        '
        'cmbStopbit
        '
        Me.cmbStopbit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStopbit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbStopbit.Location = New System.Drawing.Point(272, 192)
        Me.cmbStopbit.Name = "cmbStopbit"
        Me.cmbStopbit.Size = New System.Drawing.Size(120, 21)
        Me.cmbStopbit.TabIndex = 16
        '
        'cmbParity
        '
        Me.cmbParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbParity.Location = New System.Drawing.Point(272, 151)
        Me.cmbParity.Name = "cmbParity"
        Me.cmbParity.Size = New System.Drawing.Size(120, 21)
        Me.cmbParity.TabIndex = 15
        '
        'cmbLength
        '
        Me.cmbLength.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLength.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbLength.Location = New System.Drawing.Point(272, 110)
        Me.cmbLength.Name = "cmbLength"
        Me.cmbLength.Size = New System.Drawing.Size(120, 21)
        Me.cmbLength.TabIndex = 14
        '
        'cmbBPS
        '
        Me.cmbBPS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBPS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbBPS.Location = New System.Drawing.Point(272, 69)
        Me.cmbBPS.Name = "cmbBPS"
        Me.cmbBPS.Size = New System.Drawing.Size(120, 21)
        Me.cmbBPS.TabIndex = 13
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbType.Location = New System.Drawing.Point(272, 28)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(120, 21)
        Me.cmbType.TabIndex = 12
        '
        'numTimeout
        '
        Me.numTimeout.BackColor = System.Drawing.SystemColors.Window
        Me.numTimeout.DataIdent = ""
        Me.numTimeout.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.numTimeout.DecimalDigits = 0
        Me.numTimeout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numTimeout.ForeColor = System.Drawing.Color.Black
        Me.numTimeout.Location = New System.Drawing.Point(272, 315)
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
        'lblTimeout
        '
        Me.lblTimeout.BackColor = System.Drawing.SystemColors.Control
        Me.lblTimeout.DataIdent = ""
        Me.lblTimeout.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblTimeout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTimeout.Location = New System.Drawing.Point(62, 317)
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
        'lblFlowControl
        '
        Me.lblFlowControl.BackColor = System.Drawing.SystemColors.Control
        Me.lblFlowControl.DataIdent = ""
        Me.lblFlowControl.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblFlowControl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFlowControl.Location = New System.Drawing.Point(62, 235)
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
        Me.lblStopbit.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblStopbit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStopbit.Location = New System.Drawing.Point(62, 194)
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
        Me.lblParity.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblParity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblParity.Location = New System.Drawing.Point(62, 153)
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
        Me.lblLength.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblLength.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLength.Location = New System.Drawing.Point(62, 112)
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
        Me.lblBPS.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblBPS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblBPS.Location = New System.Drawing.Point(62, 71)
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
        Me.lblType.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblType.Location = New System.Drawing.Point(62, 30)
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
        'tabPLCLink
        '
        Me.tabPLCLink.BackColor = System.Drawing.SystemColors.Control
        Me.tabPLCLink.Controls.Add(Me.lblPollingCycle)
        Me.tabPLCLink.Controls.Add(Me.valPollingCycle)
        Me.tabPLCLink.Controls.Add(Me.chkBackGroundOutput)
        Me.tabPLCLink.Controls.Add(Me.lblOutputControl)
        Me.tabPLCLink.Controls.Add(Me.cmbOutputControl)
        Me.tabPLCLink.Controls.Add(Me.valPLCLincTimeout)
        Me.tabPLCLink.Controls.Add(Me.lblRetry)
        Me.tabPLCLink.Controls.Add(Me.numAreaDataOutAddress)
        Me.tabPLCLink.Controls.Add(Me.numAreaResponseAddress)
        Me.tabPLCLink.Controls.Add(Me.numAreaOpeAddress)
        Me.tabPLCLink.Controls.Add(Me.cmbAreaDataOutType)
        Me.tabPLCLink.Controls.Add(Me.cmbAreaResponseType)
        Me.tabPLCLink.Controls.Add(Me.cmbAreaOpeType)
        Me.tabPLCLink.Controls.Add(Me.lblAreaDataOutAddress)
        Me.tabPLCLink.Controls.Add(Me.lblAreaDataOutType)
        Me.tabPLCLink.Controls.Add(Me.lblAreaResponseAddress)
        Me.tabPLCLink.Controls.Add(Me.lblAreaResponseType)
        Me.tabPLCLink.Controls.Add(Me.lblAreaOpeAddress)
        Me.tabPLCLink.Controls.Add(Me.lblAreaOpeType)
        Me.tabPLCLink.Controls.Add(Me.lblAreaDataOut)
        Me.tabPLCLink.Controls.Add(Me.lblAreaResponse)
        Me.tabPLCLink.Controls.Add(Me.lblAreaOpe)
        Me.tabPLCLink.Location = New System.Drawing.Point(4, 23)
        Me.tabPLCLink.Name = "tabPLCLink"
        Me.tabPLCLink.Size = New System.Drawing.Size(757, 503)
        Me.tabPLCLink.TabIndex = 1
        Me.tabPLCLink.Text = "PLCLink"
        '
        'lblPollingCycle
        '
        Me.lblPollingCycle.BackColor = System.Drawing.SystemColors.Control
        Me.lblPollingCycle.DataIdent = ""
        Me.lblPollingCycle.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblPollingCycle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPollingCycle.Location = New System.Drawing.Point(22, 392)
        Me.lblPollingCycle.Name = "lblPollingCycle"
        Me.lblPollingCycle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPollingCycle.RefreshWindow = Nothing
        Me.lblPollingCycle.Size = New System.Drawing.Size(141, 22)
        Me.lblPollingCycle.StopChangeEvent = True
        Me.lblPollingCycle.TabIndex = 28
        Me.lblPollingCycle.Text = "LabelEx1"
        Me.lblPollingCycle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPollingCycle.TextIdent = ""
        Me.lblPollingCycle.TransparentBackground = True
        Me.lblPollingCycle.UnitNo = -1
        '
        'valPollingCycle
        '
        Me.valPollingCycle.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.valPollingCycle.BackColor = System.Drawing.SystemColors.Control
        Me.valPollingCycle.DataIdent = ""
        Me.valPollingCycle.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.valPollingCycle.DecimalDigits = 0
        Me.valPollingCycle.Interval = 100
        Me.valPollingCycle.Location = New System.Drawing.Point(212, 390)
        Me.valPollingCycle.MaxValue = 999999
        Me.valPollingCycle.MinValue = -1
        Me.valPollingCycle.Name = "valPollingCycle"
        Me.valPollingCycle.PushChange = 1
        Me.valPollingCycle.PushMargin = 500
        Me.valPollingCycle.RefreshWindow = Nothing
        Me.valPollingCycle.Size = New System.Drawing.Size(203, 25)
        Me.valPollingCycle.StopChangeEvent = True
        Me.valPollingCycle.TabIndex = 27
        Me.valPollingCycle.Text = "ValueSetControl1"
        Me.valPollingCycle.TextIdent = ""
        Me.valPollingCycle.TransparentBackground = True
        Me.valPollingCycle.UnitNo = -1
        Me.valPollingCycle.Value = 10000
        '
        'chkBackGroundOutput
        '
        Me.chkBackGroundOutput.AutoSize = True
        Me.chkBackGroundOutput.Location = New System.Drawing.Point(212, 326)
        Me.chkBackGroundOutput.Name = "chkBackGroundOutput"
        Me.chkBackGroundOutput.Size = New System.Drawing.Size(89, 18)
        Me.chkBackGroundOutput.TabIndex = 26
        Me.chkBackGroundOutput.Text = "CheckBox1"
        Me.chkBackGroundOutput.UseVisualStyleBackColor = True
        '
        'lblOutputControl
        '
        Me.lblOutputControl.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutputControl.DataIdent = ""
        Me.lblOutputControl.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblOutputControl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutputControl.Location = New System.Drawing.Point(22, 296)
        Me.lblOutputControl.Name = "lblOutputControl"
        Me.lblOutputControl.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutputControl.RefreshWindow = Nothing
        Me.lblOutputControl.Size = New System.Drawing.Size(141, 22)
        Me.lblOutputControl.StopChangeEvent = True
        Me.lblOutputControl.TabIndex = 25
        Me.lblOutputControl.Text = "LabelEx1"
        Me.lblOutputControl.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutputControl.TextIdent = "PLCLinkOutputControl"
        Me.lblOutputControl.TransparentBackground = True
        Me.lblOutputControl.UnitNo = -1
        '
        'cmbOutputControl
        '
        Me.cmbOutputControl.DataIdent = ""
        Me.cmbOutputControl.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.cmbOutputControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputControl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOutputControl.Location = New System.Drawing.Point(212, 294)
        Me.cmbOutputControl.Name = "cmbOutputControl"
        Me.cmbOutputControl.RefreshWindow = Nothing
        Me.cmbOutputControl.Size = New System.Drawing.Size(203, 21)
        Me.cmbOutputControl.TabIndex = 24
        Me.cmbOutputControl.UnitNo = -1
        '
        'valPLCLincTimeout
        '
        Me.valPLCLincTimeout.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.valPLCLincTimeout.BackColor = System.Drawing.SystemColors.Control
        Me.valPLCLincTimeout.DataIdent = ""
        Me.valPLCLincTimeout.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.valPLCLincTimeout.DecimalDigits = 0
        Me.valPLCLincTimeout.Interval = 100
        Me.valPLCLincTimeout.Location = New System.Drawing.Point(212, 358)
        Me.valPLCLincTimeout.MaxValue = 999999
        Me.valPLCLincTimeout.MinValue = 0
        Me.valPLCLincTimeout.Name = "valPLCLincTimeout"
        Me.valPLCLincTimeout.PushChange = 1
        Me.valPLCLincTimeout.PushMargin = 500
        Me.valPLCLincTimeout.RefreshWindow = Nothing
        Me.valPLCLincTimeout.Size = New System.Drawing.Size(203, 25)
        Me.valPLCLincTimeout.StopChangeEvent = True
        Me.valPLCLincTimeout.TabIndex = 17
        Me.valPLCLincTimeout.Text = "ValueSetControl1"
        Me.valPLCLincTimeout.TextIdent = ""
        Me.valPLCLincTimeout.TransparentBackground = True
        Me.valPLCLincTimeout.UnitNo = -1
        Me.valPLCLincTimeout.Value = 10000
        '
        'lblRetry
        '
        Me.lblRetry.BackColor = System.Drawing.SystemColors.Control
        Me.lblRetry.DataIdent = ""
        Me.lblRetry.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblRetry.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRetry.Location = New System.Drawing.Point(22, 360)
        Me.lblRetry.Name = "lblRetry"
        Me.lblRetry.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRetry.RefreshWindow = Nothing
        Me.lblRetry.Size = New System.Drawing.Size(141, 22)
        Me.lblRetry.StopChangeEvent = True
        Me.lblRetry.TabIndex = 15
        Me.lblRetry.Text = "LabelEx1"
        Me.lblRetry.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRetry.TextIdent = "PLCLinkRetry"
        Me.lblRetry.TransparentBackground = True
        Me.lblRetry.UnitNo = -1
        '
        'numAreaDataOutAddress
        '
        Me.numAreaDataOutAddress.BackColor = System.Drawing.SystemColors.Window
        Me.numAreaDataOutAddress.DataIdent = ""
        Me.numAreaDataOutAddress.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.numAreaDataOutAddress.DecimalDigits = 0
        Me.numAreaDataOutAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numAreaDataOutAddress.ForeColor = System.Drawing.Color.Black
        Me.numAreaDataOutAddress.Location = New System.Drawing.Point(267, 262)
        Me.numAreaDataOutAddress.MaxValue = 99999
        Me.numAreaDataOutAddress.Measurement = 200
        Me.numAreaDataOutAddress.MinValue = 0
        Me.numAreaDataOutAddress.Name = "numAreaDataOutAddress"
        Me.numAreaDataOutAddress.RefreshWindow = Nothing
        Me.numAreaDataOutAddress.Size = New System.Drawing.Size(148, 20)
        Me.numAreaDataOutAddress.StopChangeEvent = True
        Me.numAreaDataOutAddress.TabIndex = 14
        Me.numAreaDataOutAddress.TextIdent = ""
        Me.numAreaDataOutAddress.TransparentBackground = False
        Me.numAreaDataOutAddress.UnitNo = -1
        Me.numAreaDataOutAddress.Value = 200
        '
        'numAreaResponseAddress
        '
        Me.numAreaResponseAddress.BackColor = System.Drawing.SystemColors.Window
        Me.numAreaResponseAddress.DataIdent = ""
        Me.numAreaResponseAddress.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.numAreaResponseAddress.DecimalDigits = 0
        Me.numAreaResponseAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numAreaResponseAddress.ForeColor = System.Drawing.Color.Black
        Me.numAreaResponseAddress.Location = New System.Drawing.Point(267, 172)
        Me.numAreaResponseAddress.MaxValue = 99999
        Me.numAreaResponseAddress.Measurement = 100
        Me.numAreaResponseAddress.MinValue = 0
        Me.numAreaResponseAddress.Name = "numAreaResponseAddress"
        Me.numAreaResponseAddress.RefreshWindow = Nothing
        Me.numAreaResponseAddress.Size = New System.Drawing.Size(148, 20)
        Me.numAreaResponseAddress.StopChangeEvent = True
        Me.numAreaResponseAddress.TabIndex = 13
        Me.numAreaResponseAddress.TextIdent = ""
        Me.numAreaResponseAddress.TransparentBackground = False
        Me.numAreaResponseAddress.UnitNo = -1
        Me.numAreaResponseAddress.Value = 100
        '
        'numAreaOpeAddress
        '
        Me.numAreaOpeAddress.BackColor = System.Drawing.SystemColors.Window
        Me.numAreaOpeAddress.DataIdent = ""
        Me.numAreaOpeAddress.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.numAreaOpeAddress.DecimalDigits = 0
        Me.numAreaOpeAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numAreaOpeAddress.ForeColor = System.Drawing.Color.Black
        Me.numAreaOpeAddress.Location = New System.Drawing.Point(267, 80)
        Me.numAreaOpeAddress.MaxValue = 99999
        Me.numAreaOpeAddress.Measurement = 0
        Me.numAreaOpeAddress.MinValue = 0
        Me.numAreaOpeAddress.Name = "numAreaOpeAddress"
        Me.numAreaOpeAddress.RefreshWindow = Nothing
        Me.numAreaOpeAddress.Size = New System.Drawing.Size(148, 20)
        Me.numAreaOpeAddress.StopChangeEvent = True
        Me.numAreaOpeAddress.TabIndex = 12
        Me.numAreaOpeAddress.TextIdent = ""
        Me.numAreaOpeAddress.TransparentBackground = False
        Me.numAreaOpeAddress.UnitNo = -1
        Me.numAreaOpeAddress.Value = 0
        '
        'cmbAreaDataOutType
        '
        Me.cmbAreaDataOutType.DataIdent = ""
        Me.cmbAreaDataOutType.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.cmbAreaDataOutType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAreaDataOutType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbAreaDataOutType.Location = New System.Drawing.Point(212, 230)
        Me.cmbAreaDataOutType.Name = "cmbAreaDataOutType"
        Me.cmbAreaDataOutType.RefreshWindow = Nothing
        Me.cmbAreaDataOutType.Size = New System.Drawing.Size(203, 21)
        Me.cmbAreaDataOutType.TabIndex = 11
        Me.cmbAreaDataOutType.UnitNo = -1
        '
        'cmbAreaResponseType
        '
        Me.cmbAreaResponseType.DataIdent = ""
        Me.cmbAreaResponseType.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.cmbAreaResponseType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAreaResponseType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbAreaResponseType.Location = New System.Drawing.Point(212, 140)
        Me.cmbAreaResponseType.Name = "cmbAreaResponseType"
        Me.cmbAreaResponseType.RefreshWindow = Nothing
        Me.cmbAreaResponseType.Size = New System.Drawing.Size(203, 21)
        Me.cmbAreaResponseType.TabIndex = 10
        Me.cmbAreaResponseType.UnitNo = -1
        '
        'cmbAreaOpeType
        '
        Me.cmbAreaOpeType.DataIdent = ""
        Me.cmbAreaOpeType.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.cmbAreaOpeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAreaOpeType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbAreaOpeType.Location = New System.Drawing.Point(212, 48)
        Me.cmbAreaOpeType.Name = "cmbAreaOpeType"
        Me.cmbAreaOpeType.RefreshWindow = Nothing
        Me.cmbAreaOpeType.Size = New System.Drawing.Size(203, 21)
        Me.cmbAreaOpeType.TabIndex = 9
        Me.cmbAreaOpeType.UnitNo = -1
        '
        'lblAreaDataOutAddress
        '
        Me.lblAreaDataOutAddress.BackColor = System.Drawing.SystemColors.Control
        Me.lblAreaDataOutAddress.DataIdent = ""
        Me.lblAreaDataOutAddress.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblAreaDataOutAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaDataOutAddress.Location = New System.Drawing.Point(96, 264)
        Me.lblAreaDataOutAddress.Name = "lblAreaDataOutAddress"
        Me.lblAreaDataOutAddress.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaDataOutAddress.RefreshWindow = Nothing
        Me.lblAreaDataOutAddress.Size = New System.Drawing.Size(141, 22)
        Me.lblAreaDataOutAddress.StopChangeEvent = True
        Me.lblAreaDataOutAddress.TabIndex = 8
        Me.lblAreaDataOutAddress.Text = "LabelEx1"
        Me.lblAreaDataOutAddress.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaDataOutAddress.TextIdent = "PLCLinkAreaAddress"
        Me.lblAreaDataOutAddress.TransparentBackground = True
        Me.lblAreaDataOutAddress.UnitNo = -1
        '
        'lblAreaDataOutType
        '
        Me.lblAreaDataOutType.BackColor = System.Drawing.SystemColors.Control
        Me.lblAreaDataOutType.DataIdent = ""
        Me.lblAreaDataOutType.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblAreaDataOutType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaDataOutType.Location = New System.Drawing.Point(96, 232)
        Me.lblAreaDataOutType.Name = "lblAreaDataOutType"
        Me.lblAreaDataOutType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaDataOutType.RefreshWindow = Nothing
        Me.lblAreaDataOutType.Size = New System.Drawing.Size(141, 22)
        Me.lblAreaDataOutType.StopChangeEvent = True
        Me.lblAreaDataOutType.TabIndex = 7
        Me.lblAreaDataOutType.Text = "LabelEx1"
        Me.lblAreaDataOutType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaDataOutType.TextIdent = "PLCLinkAreaType"
        Me.lblAreaDataOutType.TransparentBackground = True
        Me.lblAreaDataOutType.UnitNo = -1
        '
        'lblAreaResponseAddress
        '
        Me.lblAreaResponseAddress.BackColor = System.Drawing.SystemColors.Control
        Me.lblAreaResponseAddress.DataIdent = ""
        Me.lblAreaResponseAddress.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblAreaResponseAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaResponseAddress.Location = New System.Drawing.Point(96, 174)
        Me.lblAreaResponseAddress.Name = "lblAreaResponseAddress"
        Me.lblAreaResponseAddress.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaResponseAddress.RefreshWindow = Nothing
        Me.lblAreaResponseAddress.Size = New System.Drawing.Size(141, 22)
        Me.lblAreaResponseAddress.StopChangeEvent = True
        Me.lblAreaResponseAddress.TabIndex = 6
        Me.lblAreaResponseAddress.Text = "LabelEx1"
        Me.lblAreaResponseAddress.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaResponseAddress.TextIdent = "PLCLinkAreaAddress"
        Me.lblAreaResponseAddress.TransparentBackground = True
        Me.lblAreaResponseAddress.UnitNo = -1
        '
        'lblAreaResponseType
        '
        Me.lblAreaResponseType.BackColor = System.Drawing.SystemColors.Control
        Me.lblAreaResponseType.DataIdent = ""
        Me.lblAreaResponseType.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblAreaResponseType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaResponseType.Location = New System.Drawing.Point(96, 142)
        Me.lblAreaResponseType.Name = "lblAreaResponseType"
        Me.lblAreaResponseType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaResponseType.RefreshWindow = Nothing
        Me.lblAreaResponseType.Size = New System.Drawing.Size(141, 22)
        Me.lblAreaResponseType.StopChangeEvent = True
        Me.lblAreaResponseType.TabIndex = 5
        Me.lblAreaResponseType.Text = "LabelEx1"
        Me.lblAreaResponseType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaResponseType.TextIdent = "PLCLinkAreaType"
        Me.lblAreaResponseType.TransparentBackground = True
        Me.lblAreaResponseType.UnitNo = -1
        '
        'lblAreaOpeAddress
        '
        Me.lblAreaOpeAddress.BackColor = System.Drawing.SystemColors.Control
        Me.lblAreaOpeAddress.DataIdent = ""
        Me.lblAreaOpeAddress.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblAreaOpeAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaOpeAddress.Location = New System.Drawing.Point(96, 82)
        Me.lblAreaOpeAddress.Name = "lblAreaOpeAddress"
        Me.lblAreaOpeAddress.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaOpeAddress.RefreshWindow = Nothing
        Me.lblAreaOpeAddress.Size = New System.Drawing.Size(141, 22)
        Me.lblAreaOpeAddress.StopChangeEvent = True
        Me.lblAreaOpeAddress.TabIndex = 4
        Me.lblAreaOpeAddress.Text = "LabelEx1"
        Me.lblAreaOpeAddress.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaOpeAddress.TextIdent = "PLCLinkAreaAddress"
        Me.lblAreaOpeAddress.TransparentBackground = True
        Me.lblAreaOpeAddress.UnitNo = -1
        '
        'lblAreaOpeType
        '
        Me.lblAreaOpeType.BackColor = System.Drawing.SystemColors.Control
        Me.lblAreaOpeType.DataIdent = ""
        Me.lblAreaOpeType.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblAreaOpeType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaOpeType.Location = New System.Drawing.Point(96, 50)
        Me.lblAreaOpeType.Name = "lblAreaOpeType"
        Me.lblAreaOpeType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaOpeType.RefreshWindow = Nothing
        Me.lblAreaOpeType.Size = New System.Drawing.Size(141, 22)
        Me.lblAreaOpeType.StopChangeEvent = True
        Me.lblAreaOpeType.TabIndex = 3
        Me.lblAreaOpeType.Text = "LabelEx1"
        Me.lblAreaOpeType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaOpeType.TextIdent = "PLCLinkAreaType"
        Me.lblAreaOpeType.TransparentBackground = True
        Me.lblAreaOpeType.UnitNo = -1
        '
        'lblAreaDataOut
        '
        Me.lblAreaDataOut.BackColor = System.Drawing.SystemColors.Control
        Me.lblAreaDataOut.DataIdent = ""
        Me.lblAreaDataOut.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblAreaDataOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaDataOut.Location = New System.Drawing.Point(22, 204)
        Me.lblAreaDataOut.Name = "lblAreaDataOut"
        Me.lblAreaDataOut.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaDataOut.RefreshWindow = Nothing
        Me.lblAreaDataOut.Size = New System.Drawing.Size(141, 22)
        Me.lblAreaDataOut.StopChangeEvent = True
        Me.lblAreaDataOut.TabIndex = 2
        Me.lblAreaDataOut.Text = "LabelEx1"
        Me.lblAreaDataOut.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaDataOut.TextIdent = "PLCLinkDataOutArea"
        Me.lblAreaDataOut.TransparentBackground = True
        Me.lblAreaDataOut.UnitNo = -1
        '
        'lblAreaResponse
        '
        Me.lblAreaResponse.BackColor = System.Drawing.SystemColors.Control
        Me.lblAreaResponse.DataIdent = ""
        Me.lblAreaResponse.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblAreaResponse.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaResponse.Location = New System.Drawing.Point(22, 114)
        Me.lblAreaResponse.Name = "lblAreaResponse"
        Me.lblAreaResponse.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaResponse.RefreshWindow = Nothing
        Me.lblAreaResponse.Size = New System.Drawing.Size(141, 22)
        Me.lblAreaResponse.StopChangeEvent = True
        Me.lblAreaResponse.TabIndex = 1
        Me.lblAreaResponse.Text = "LabelEx1"
        Me.lblAreaResponse.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaResponse.TextIdent = "PLCLinkResponseArea"
        Me.lblAreaResponse.TransparentBackground = True
        Me.lblAreaResponse.UnitNo = -1
        '
        'lblAreaOpe
        '
        Me.lblAreaOpe.BackColor = System.Drawing.SystemColors.Control
        Me.lblAreaOpe.DataIdent = ""
        Me.lblAreaOpe.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblAreaOpe.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaOpe.Location = New System.Drawing.Point(22, 24)
        Me.lblAreaOpe.Name = "lblAreaOpe"
        Me.lblAreaOpe.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaOpe.RefreshWindow = Nothing
        Me.lblAreaOpe.Size = New System.Drawing.Size(141, 22)
        Me.lblAreaOpe.StopChangeEvent = True
        Me.lblAreaOpe.TabIndex = 0
        Me.lblAreaOpe.Text = "LabelEx1"
        Me.lblAreaOpe.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaOpe.TextIdent = "PLCLinkOperationArea"
        Me.lblAreaOpe.TransparentBackground = True
        Me.lblAreaOpe.UnitNo = -1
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
        Me.TabSwitchBtn.TabIndex = 19
        '
        'SerialPlcLinkY
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(674, 628)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabSwitchBtn)
        Me.Controls.Add(Me.tabSerial)
        Me.Name = "SerialPlcLinkY"
        Me.Text = "SerialPLCLinkYForm"
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Controls.SetChildIndex(Me.tabSerial, 0)
        Me.Controls.SetChildIndex(Me.TabSwitchBtn, 0)
        Me.tabSerial.ResumeLayout(False)
        Me.tabSetting.ResumeLayout(False)
        Me.tabPLCLink.ResumeLayout(False)
        Me.tabPLCLink.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbFlowControl As System.Windows.Forms.ComboBox
    Friend WithEvents cmbStopbit As System.Windows.Forms.ComboBox
    Friend WithEvents cmbParity As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLength As System.Windows.Forms.ComboBox
    Friend WithEvents cmbBPS As System.Windows.Forms.ComboBox
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents numTimeout As FZ_CustomControl.NumericBox
    Friend WithEvents tabPLCLink As System.Windows.Forms.TabPage
    Friend WithEvents lblTimeout As FZ_CustomControl.LabelEx
    Friend WithEvents tabSetting As System.Windows.Forms.TabPage
    Friend WithEvents lblFlowControl As FZ_CustomControl.LabelEx
    Friend WithEvents lblStopbit As FZ_CustomControl.LabelEx
    Friend WithEvents lblParity As FZ_CustomControl.LabelEx
    Friend WithEvents lblLength As FZ_CustomControl.LabelEx
    Friend WithEvents lblBPS As FZ_CustomControl.LabelEx
    Friend WithEvents lblType As FZ_CustomControl.LabelEx
    Friend WithEvents tabSerial As System.Windows.Forms.TabControl
    Friend WithEvents lblAreaResponse As FZ_CustomControl.LabelEx
    Friend WithEvents lblAreaOpe As FZ_CustomControl.LabelEx
    Friend WithEvents lblAreaOpeAddress As FZ_CustomControl.LabelEx
    Friend WithEvents lblAreaOpeType As FZ_CustomControl.LabelEx
    Friend WithEvents lblAreaDataOut As FZ_CustomControl.LabelEx
    Friend WithEvents numAreaDataOutAddress As FZ_CustomControl.NumericBox
    Friend WithEvents numAreaResponseAddress As FZ_CustomControl.NumericBox
    Friend WithEvents numAreaOpeAddress As FZ_CustomControl.NumericBox
    Friend WithEvents cmbAreaDataOutType As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbAreaResponseType As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbAreaOpeType As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblAreaDataOutAddress As FZ_CustomControl.LabelEx
    Friend WithEvents lblAreaDataOutType As FZ_CustomControl.LabelEx
    Friend WithEvents lblAreaResponseAddress As FZ_CustomControl.LabelEx
    Friend WithEvents lblAreaResponseType As FZ_CustomControl.LabelEx
    Friend WithEvents valPLCLincTimeout As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblRetry As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutputControl As FZ_CustomControl.LabelEx
    Friend WithEvents cmbOutputControl As FZ_CustomControl.ComboBoxEx
    Friend WithEvents TabSwitchBtn As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents lblPollingCycle As FZ_CustomControl.LabelEx
    Friend WithEvents valPollingCycle As FZ_CustomControl.ValueSetControl
    Friend WithEvents chkBackGroundOutput As System.Windows.Forms.CheckBox

End Class
