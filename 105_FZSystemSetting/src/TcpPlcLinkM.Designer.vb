<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TcpPlcLinkM
    Inherits FZ_SystemSetting.FZ_SysSetFormBase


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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TcpPlcLinkM))
        Me.tabEtherPLC = New System.Windows.Forms.TabControl
        Me.tabSetting = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.EthernetSetting1 = New FZ_SystemSetting.EthernetSetting
        Me.EthernetSetting2 = New FZ_SystemSetting.EthernetSetting2
        Me.pnlInput = New FZ_CustomControl.GroupPanel
        Me.numDestination4 = New FZ_CustomControl.NumericBox
        Me.numDestination3 = New FZ_CustomControl.NumericBox
        Me.numDestination2 = New FZ_CustomControl.NumericBox
        Me.numDestination1 = New FZ_CustomControl.NumericBox
        Me.lblDestination = New FZ_CustomControl.LabelEx
        Me.numPortNumber = New FZ_CustomControl.NumericBox
        Me.lblPortNumber = New FZ_CustomControl.LabelEx
        Me.tabPLCLink = New System.Windows.Forms.TabPage
        Me.cmbFrameType = New System.Windows.Forms.ComboBox
        Me.lblFrameType = New FZ_CustomControl.LabelEx
        Me.cmbErrorPolarity = New System.Windows.Forms.ComboBox
        Me.lblErrorPolarity = New FZ_CustomControl.LabelEx
        Me.cmbJudgePolarity = New System.Windows.Forms.ComboBox
        Me.lblJudgePolarity = New FZ_CustomControl.LabelEx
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
        Me.tabLog = New System.Windows.Forms.TabPage
        Me.CommunicationLog1 = New FZ_SystemSetting.CommunicationLog
        Me.tabEtherPLC.SuspendLayout()
        Me.tabSetting.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlInput.SuspendLayout()
        Me.tabPLCLink.SuspendLayout()
        Me.tabLog.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.Location = New System.Drawing.Point(629, 583)
        Me.btnUpdate.StopChangeEvent = False
        '
        'tabEtherPLC
        '
        Me.tabEtherPLC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabEtherPLC.Controls.Add(Me.tabSetting)
        Me.tabEtherPLC.Controls.Add(Me.tabPLCLink)
        Me.tabEtherPLC.Controls.Add(Me.tabLog)
        Me.tabEtherPLC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tabEtherPLC.Location = New System.Drawing.Point(-2, 16)
        Me.tabEtherPLC.Name = "tabEtherPLC"
        Me.tabEtherPLC.SelectedIndex = 0
        Me.tabEtherPLC.Size = New System.Drawing.Size(868, 541)
        Me.tabEtherPLC.TabIndex = 11
        '
        'tabSetting
        '
        Me.tabSetting.Controls.Add(Me.Panel1)
        Me.tabSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabSetting.Name = "tabSetting"
        Me.tabSetting.Size = New System.Drawing.Size(860, 514)
        Me.tabSetting.TabIndex = 0
        Me.tabSetting.Text = "Setting"
        Me.tabSetting.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.EthernetSetting1)
        Me.Panel1.Controls.Add(Me.EthernetSetting2)
        Me.Panel1.Controls.Add(Me.pnlInput)
        Me.Panel1.Location = New System.Drawing.Point(12, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(622, 514)
        Me.Panel1.TabIndex = 3
        '
        'EthernetSetting1
        '
        Me.EthernetSetting1.Location = New System.Drawing.Point(0, 0)
        Me.EthernetSetting1.Name = "EthernetSetting1"
        Me.EthernetSetting1.Size = New System.Drawing.Size(600, 463)
        Me.EthernetSetting1.TabIndex = 6
        '
        'EthernetSetting2
        '
        Me.EthernetSetting2.Location = New System.Drawing.Point(0, 0)
        Me.EthernetSetting2.Name = "EthernetSetting2"
        Me.EthernetSetting2.Size = New System.Drawing.Size(600, 290)
        Me.EthernetSetting2.TabIndex = 6
        '
        'pnlInput
        '
        Me.pnlInput.BackColor = System.Drawing.Color.Transparent
        Me.pnlInput.Controls.Add(Me.numDestination4)
        Me.pnlInput.Controls.Add(Me.numDestination3)
        Me.pnlInput.Controls.Add(Me.numDestination2)
        Me.pnlInput.Controls.Add(Me.numDestination1)
        Me.pnlInput.Controls.Add(Me.lblDestination)
        Me.pnlInput.Controls.Add(Me.numPortNumber)
        Me.pnlInput.Controls.Add(Me.lblPortNumber)
        Me.pnlInput.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlInput.FrameWidth = 2
        Me.pnlInput.Location = New System.Drawing.Point(0, 464)
        Me.pnlInput.Name = "pnlInput"
        Me.pnlInput.Size = New System.Drawing.Size(600, 109)
        Me.pnlInput.TabIndex = 5
        Me.pnlInput.TextIdent = ""
        Me.pnlInput.TitleColor = System.Drawing.Color.Black
        Me.pnlInput.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlInput.TitleText = "Input"
        Me.pnlInput.TransparentBackground = False
        '
        'numDestination4
        '
        Me.numDestination4.BackColor = System.Drawing.Color.White
        Me.numDestination4.DataIdent = ""
        Me.numDestination4.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.numDestination4.DecimalDigits = 0
        Me.numDestination4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numDestination4.ForeColor = System.Drawing.Color.Black
        Me.numDestination4.Location = New System.Drawing.Point(490, 37)
        Me.numDestination4.MaxValue = 255
        Me.numDestination4.Measurement = 1
        Me.numDestination4.MinValue = 0
        Me.numDestination4.Name = "numDestination4"
        Me.numDestination4.RefreshWindow = Nothing
        Me.numDestination4.Size = New System.Drawing.Size(85, 20)
        Me.numDestination4.StopChangeEvent = True
        Me.numDestination4.TabIndex = 28
        Me.numDestination4.TextIdent = ""
        Me.numDestination4.TransparentBackground = False
        Me.numDestination4.UnitNo = -1
        Me.numDestination4.Value = 1
        '
        'numDestination3
        '
        Me.numDestination3.BackColor = System.Drawing.Color.White
        Me.numDestination3.DataIdent = ""
        Me.numDestination3.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.numDestination3.DecimalDigits = 0
        Me.numDestination3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numDestination3.ForeColor = System.Drawing.Color.Black
        Me.numDestination3.Location = New System.Drawing.Point(400, 37)
        Me.numDestination3.MaxValue = 255
        Me.numDestination3.Measurement = 5
        Me.numDestination3.MinValue = 0
        Me.numDestination3.Name = "numDestination3"
        Me.numDestination3.RefreshWindow = Nothing
        Me.numDestination3.Size = New System.Drawing.Size(85, 20)
        Me.numDestination3.StopChangeEvent = True
        Me.numDestination3.TabIndex = 27
        Me.numDestination3.TextIdent = ""
        Me.numDestination3.TransparentBackground = False
        Me.numDestination3.UnitNo = -1
        Me.numDestination3.Value = 5
        '
        'numDestination2
        '
        Me.numDestination2.BackColor = System.Drawing.Color.White
        Me.numDestination2.DataIdent = ""
        Me.numDestination2.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.numDestination2.DecimalDigits = 0
        Me.numDestination2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numDestination2.ForeColor = System.Drawing.Color.Black
        Me.numDestination2.Location = New System.Drawing.Point(310, 37)
        Me.numDestination2.MaxValue = 255
        Me.numDestination2.Measurement = 5
        Me.numDestination2.MinValue = 0
        Me.numDestination2.Name = "numDestination2"
        Me.numDestination2.RefreshWindow = Nothing
        Me.numDestination2.Size = New System.Drawing.Size(85, 20)
        Me.numDestination2.StopChangeEvent = True
        Me.numDestination2.TabIndex = 26
        Me.numDestination2.TextIdent = ""
        Me.numDestination2.TransparentBackground = False
        Me.numDestination2.UnitNo = -1
        Me.numDestination2.Value = 5
        '
        'numDestination1
        '
        Me.numDestination1.BackColor = System.Drawing.Color.White
        Me.numDestination1.DataIdent = ""
        Me.numDestination1.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.numDestination1.DecimalDigits = 0
        Me.numDestination1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numDestination1.ForeColor = System.Drawing.Color.Black
        Me.numDestination1.Location = New System.Drawing.Point(220, 37)
        Me.numDestination1.MaxValue = 255
        Me.numDestination1.Measurement = 10
        Me.numDestination1.MinValue = 0
        Me.numDestination1.Name = "numDestination1"
        Me.numDestination1.RefreshWindow = Nothing
        Me.numDestination1.Size = New System.Drawing.Size(85, 20)
        Me.numDestination1.StopChangeEvent = True
        Me.numDestination1.TabIndex = 25
        Me.numDestination1.TextIdent = ""
        Me.numDestination1.TransparentBackground = False
        Me.numDestination1.UnitNo = -1
        Me.numDestination1.Value = 10
        '
        'lblDestination
        '
        Me.lblDestination.BackColor = System.Drawing.Color.Transparent
        Me.lblDestination.DataIdent = ""
        Me.lblDestination.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.lblDestination.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDestination.Location = New System.Drawing.Point(22, 37)
        Me.lblDestination.Name = "lblDestination"
        Me.lblDestination.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDestination.RefreshWindow = Nothing
        Me.lblDestination.Size = New System.Drawing.Size(160, 20)
        Me.lblDestination.StopChangeEvent = True
        Me.lblDestination.TabIndex = 24
        Me.lblDestination.Text = "Destination IPAddress"
        Me.lblDestination.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDestination.TextIdent = ""
        Me.lblDestination.TransparentBackground = True
        Me.lblDestination.UnitNo = -1
        '
        'numPortNumber
        '
        Me.numPortNumber.BackColor = System.Drawing.Color.White
        Me.numPortNumber.DataIdent = ""
        Me.numPortNumber.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.numPortNumber.DecimalDigits = 0
        Me.numPortNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPortNumber.ForeColor = System.Drawing.Color.Black
        Me.numPortNumber.Location = New System.Drawing.Point(220, 67)
        Me.numPortNumber.MaxValue = 65535
        Me.numPortNumber.Measurement = 9600
        Me.numPortNumber.MinValue = 0
        Me.numPortNumber.Name = "numPortNumber"
        Me.numPortNumber.RefreshWindow = Nothing
        Me.numPortNumber.Size = New System.Drawing.Size(120, 20)
        Me.numPortNumber.StopChangeEvent = True
        Me.numPortNumber.TabIndex = 5
        Me.numPortNumber.TextIdent = ""
        Me.numPortNumber.TransparentBackground = False
        Me.numPortNumber.UnitNo = -1
        Me.numPortNumber.Value = 9600
        '
        'lblPortNumber
        '
        Me.lblPortNumber.BackColor = System.Drawing.SystemColors.Control
        Me.lblPortNumber.DataIdent = ""
        Me.lblPortNumber.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.lblPortNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPortNumber.Location = New System.Drawing.Point(22, 67)
        Me.lblPortNumber.Name = "lblPortNumber"
        Me.lblPortNumber.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPortNumber.RefreshWindow = Nothing
        Me.lblPortNumber.Size = New System.Drawing.Size(180, 20)
        Me.lblPortNumber.StopChangeEvent = True
        Me.lblPortNumber.TabIndex = 4
        Me.lblPortNumber.Text = "PortNumber"
        Me.lblPortNumber.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPortNumber.TextIdent = ""
        Me.lblPortNumber.TransparentBackground = True
        Me.lblPortNumber.UnitNo = -1
        '
        'tabPLCLink
        '
        Me.tabPLCLink.Controls.Add(Me.cmbFrameType)
        Me.tabPLCLink.Controls.Add(Me.lblFrameType)
        Me.tabPLCLink.Controls.Add(Me.cmbErrorPolarity)
        Me.tabPLCLink.Controls.Add(Me.lblErrorPolarity)
        Me.tabPLCLink.Controls.Add(Me.cmbJudgePolarity)
        Me.tabPLCLink.Controls.Add(Me.lblJudgePolarity)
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
        Me.tabPLCLink.Size = New System.Drawing.Size(860, 514)
        Me.tabPLCLink.TabIndex = 1
        Me.tabPLCLink.Text = "PLCLink"
        Me.tabPLCLink.UseVisualStyleBackColor = True
        '
        'cmbFrameType
        '
        Me.cmbFrameType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFrameType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbFrameType.Location = New System.Drawing.Point(212, 20)
        Me.cmbFrameType.Name = "cmbFrameType"
        Me.cmbFrameType.Size = New System.Drawing.Size(203, 21)
        Me.cmbFrameType.TabIndex = 49
        '
        'lblFrameType
        '
        Me.lblFrameType.BackColor = System.Drawing.SystemColors.Control
        Me.lblFrameType.DataIdent = ""
        Me.lblFrameType.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.lblFrameType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFrameType.Location = New System.Drawing.Point(22, 22)
        Me.lblFrameType.Name = "lblFrameType"
        Me.lblFrameType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFrameType.RefreshWindow = Nothing
        Me.lblFrameType.Size = New System.Drawing.Size(184, 21)
        Me.lblFrameType.StopChangeEvent = True
        Me.lblFrameType.TabIndex = 48
        Me.lblFrameType.TabStop = False
        Me.lblFrameType.Text = "FrameType"
        Me.lblFrameType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFrameType.TextIdent = ""
        Me.lblFrameType.TransparentBackground = True
        Me.lblFrameType.UnitNo = -1
        '
        'cmbErrorPolarity
        '
        Me.cmbErrorPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbErrorPolarity.Location = New System.Drawing.Point(627, 465)
        Me.cmbErrorPolarity.Name = "cmbErrorPolarity"
        Me.cmbErrorPolarity.Size = New System.Drawing.Size(203, 21)
        Me.cmbErrorPolarity.TabIndex = 41
        Me.cmbErrorPolarity.Visible = False
        '
        'lblErrorPolarity
        '
        Me.lblErrorPolarity.BackColor = System.Drawing.SystemColors.Control
        Me.lblErrorPolarity.DataIdent = ""
        Me.lblErrorPolarity.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.lblErrorPolarity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblErrorPolarity.Location = New System.Drawing.Point(437, 467)
        Me.lblErrorPolarity.Name = "lblErrorPolarity"
        Me.lblErrorPolarity.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblErrorPolarity.RefreshWindow = Nothing
        Me.lblErrorPolarity.Size = New System.Drawing.Size(184, 21)
        Me.lblErrorPolarity.StopChangeEvent = True
        Me.lblErrorPolarity.TabIndex = 40
        Me.lblErrorPolarity.TabStop = False
        Me.lblErrorPolarity.Text = "ErrorPolarity"
        Me.lblErrorPolarity.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblErrorPolarity.TextIdent = ""
        Me.lblErrorPolarity.TransparentBackground = True
        Me.lblErrorPolarity.UnitNo = -1
        Me.lblErrorPolarity.Visible = False
        '
        'cmbJudgePolarity
        '
        Me.cmbJudgePolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJudgePolarity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbJudgePolarity.Location = New System.Drawing.Point(627, 433)
        Me.cmbJudgePolarity.Name = "cmbJudgePolarity"
        Me.cmbJudgePolarity.Size = New System.Drawing.Size(203, 21)
        Me.cmbJudgePolarity.TabIndex = 39
        Me.cmbJudgePolarity.Visible = False
        '
        'lblJudgePolarity
        '
        Me.lblJudgePolarity.BackColor = System.Drawing.SystemColors.Control
        Me.lblJudgePolarity.DataIdent = ""
        Me.lblJudgePolarity.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.lblJudgePolarity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgePolarity.Location = New System.Drawing.Point(437, 435)
        Me.lblJudgePolarity.Name = "lblJudgePolarity"
        Me.lblJudgePolarity.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgePolarity.RefreshWindow = Nothing
        Me.lblJudgePolarity.Size = New System.Drawing.Size(184, 21)
        Me.lblJudgePolarity.StopChangeEvent = True
        Me.lblJudgePolarity.TabIndex = 38
        Me.lblJudgePolarity.TabStop = False
        Me.lblJudgePolarity.Text = "Polarity"
        Me.lblJudgePolarity.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgePolarity.TextIdent = ""
        Me.lblJudgePolarity.TransparentBackground = True
        Me.lblJudgePolarity.UnitNo = -1
        Me.lblJudgePolarity.Visible = False
        '
        'lblPollingCycle
        '
        Me.lblPollingCycle.BackColor = System.Drawing.SystemColors.Control
        Me.lblPollingCycle.DataIdent = ""
        Me.lblPollingCycle.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.lblPollingCycle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPollingCycle.Location = New System.Drawing.Point(22, 423)
        Me.lblPollingCycle.Name = "lblPollingCycle"
        Me.lblPollingCycle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPollingCycle.RefreshWindow = Nothing
        Me.lblPollingCycle.Size = New System.Drawing.Size(141, 22)
        Me.lblPollingCycle.StopChangeEvent = True
        Me.lblPollingCycle.TabIndex = 25
        Me.lblPollingCycle.Text = "LabelEx1"
        Me.lblPollingCycle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPollingCycle.TextIdent = ""
        Me.lblPollingCycle.TransparentBackground = True
        Me.lblPollingCycle.UnitNo = -1
        '
        'valPollingCycle
        '
        Me.valPollingCycle.AdjustMode = FZ_CustomControl.ARRAYSTYLE.BINARY
        Me.valPollingCycle.BackColor = System.Drawing.SystemColors.Control
        Me.valPollingCycle.DataIdent = ""
        Me.valPollingCycle.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.valPollingCycle.DecimalDigits = 0
        Me.valPollingCycle.Interval = 100
        Me.valPollingCycle.Location = New System.Drawing.Point(212, 421)
        Me.valPollingCycle.MaxValue = 999999
        Me.valPollingCycle.MinValue = -1
        Me.valPollingCycle.Name = "valPollingCycle"
        Me.valPollingCycle.PushChange = CType(1, Long)
        Me.valPollingCycle.PushMargin = 500
        Me.valPollingCycle.RefreshWindow = Nothing
        Me.valPollingCycle.Size = New System.Drawing.Size(203, 25)
        Me.valPollingCycle.StopChangeEvent = True
        Me.valPollingCycle.TabIndex = 24
        Me.valPollingCycle.Text = "ValueSetControl1"
        Me.valPollingCycle.TextIdent = ""
        Me.valPollingCycle.TransparentBackground = True
        Me.valPollingCycle.UnitNo = -1
        Me.valPollingCycle.Value = 10000
        '
        'chkBackGroundOutput
        '
        Me.chkBackGroundOutput.AutoSize = True
        Me.chkBackGroundOutput.Location = New System.Drawing.Point(212, 359)
        Me.chkBackGroundOutput.Name = "chkBackGroundOutput"
        Me.chkBackGroundOutput.Size = New System.Drawing.Size(89, 18)
        Me.chkBackGroundOutput.TabIndex = 23
        Me.chkBackGroundOutput.Text = "CheckBox1"
        Me.chkBackGroundOutput.UseVisualStyleBackColor = True
        '
        'lblOutputControl
        '
        Me.lblOutputControl.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutputControl.DataIdent = ""
        Me.lblOutputControl.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.lblOutputControl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutputControl.Location = New System.Drawing.Point(22, 327)
        Me.lblOutputControl.Name = "lblOutputControl"
        Me.lblOutputControl.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutputControl.RefreshWindow = Nothing
        Me.lblOutputControl.Size = New System.Drawing.Size(141, 22)
        Me.lblOutputControl.StopChangeEvent = True
        Me.lblOutputControl.TabIndex = 21
        Me.lblOutputControl.Text = "LabelEx1"
        Me.lblOutputControl.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutputControl.TextIdent = "PLCLinkOutputControl"
        Me.lblOutputControl.TransparentBackground = True
        Me.lblOutputControl.UnitNo = -1
        '
        'cmbOutputControl
        '
        Me.cmbOutputControl.BackColor = System.Drawing.Color.White
        Me.cmbOutputControl.DataIdent = ""
        Me.cmbOutputControl.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.cmbOutputControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputControl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOutputControl.Location = New System.Drawing.Point(212, 325)
        Me.cmbOutputControl.Name = "cmbOutputControl"
        Me.cmbOutputControl.RefreshWindow = Nothing
        Me.cmbOutputControl.Size = New System.Drawing.Size(203, 21)
        Me.cmbOutputControl.TabIndex = 20
        Me.cmbOutputControl.UnitNo = -1
        '
        'valPLCLincTimeout
        '
        Me.valPLCLincTimeout.AdjustMode = FZ_CustomControl.ARRAYSTYLE.BINARY
        Me.valPLCLincTimeout.BackColor = System.Drawing.SystemColors.Control
        Me.valPLCLincTimeout.DataIdent = ""
        Me.valPLCLincTimeout.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.valPLCLincTimeout.DecimalDigits = 0
        Me.valPLCLincTimeout.Interval = 100
        Me.valPLCLincTimeout.Location = New System.Drawing.Point(212, 389)
        Me.valPLCLincTimeout.MaxValue = 999999
        Me.valPLCLincTimeout.MinValue = 0
        Me.valPLCLincTimeout.Name = "valPLCLincTimeout"
        Me.valPLCLincTimeout.PushChange = CType(1, Long)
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
        Me.lblRetry.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.lblRetry.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRetry.Location = New System.Drawing.Point(22, 391)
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
        Me.numAreaDataOutAddress.BackColor = System.Drawing.Color.White
        Me.numAreaDataOutAddress.DataIdent = ""
        Me.numAreaDataOutAddress.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.numAreaDataOutAddress.DecimalDigits = 0
        Me.numAreaDataOutAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numAreaDataOutAddress.ForeColor = System.Drawing.Color.Black
        Me.numAreaDataOutAddress.Location = New System.Drawing.Point(267, 286)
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
        Me.numAreaResponseAddress.BackColor = System.Drawing.Color.White
        Me.numAreaResponseAddress.DataIdent = ""
        Me.numAreaResponseAddress.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.numAreaResponseAddress.DecimalDigits = 0
        Me.numAreaResponseAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numAreaResponseAddress.ForeColor = System.Drawing.Color.Black
        Me.numAreaResponseAddress.Location = New System.Drawing.Point(267, 199)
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
        Me.numAreaOpeAddress.BackColor = System.Drawing.Color.White
        Me.numAreaOpeAddress.DataIdent = ""
        Me.numAreaOpeAddress.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.numAreaOpeAddress.DecimalDigits = 0
        Me.numAreaOpeAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numAreaOpeAddress.ForeColor = System.Drawing.Color.Black
        Me.numAreaOpeAddress.Location = New System.Drawing.Point(267, 110)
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
        Me.cmbAreaDataOutType.BackColor = System.Drawing.Color.White
        Me.cmbAreaDataOutType.DataIdent = ""
        Me.cmbAreaDataOutType.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.cmbAreaDataOutType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAreaDataOutType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbAreaDataOutType.Location = New System.Drawing.Point(212, 255)
        Me.cmbAreaDataOutType.Name = "cmbAreaDataOutType"
        Me.cmbAreaDataOutType.RefreshWindow = Nothing
        Me.cmbAreaDataOutType.Size = New System.Drawing.Size(203, 21)
        Me.cmbAreaDataOutType.TabIndex = 11
        Me.cmbAreaDataOutType.UnitNo = -1
        '
        'cmbAreaResponseType
        '
        Me.cmbAreaResponseType.BackColor = System.Drawing.Color.White
        Me.cmbAreaResponseType.DataIdent = ""
        Me.cmbAreaResponseType.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.cmbAreaResponseType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAreaResponseType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbAreaResponseType.Location = New System.Drawing.Point(212, 168)
        Me.cmbAreaResponseType.Name = "cmbAreaResponseType"
        Me.cmbAreaResponseType.RefreshWindow = Nothing
        Me.cmbAreaResponseType.Size = New System.Drawing.Size(203, 21)
        Me.cmbAreaResponseType.TabIndex = 10
        Me.cmbAreaResponseType.UnitNo = -1
        '
        'cmbAreaOpeType
        '
        Me.cmbAreaOpeType.BackColor = System.Drawing.Color.White
        Me.cmbAreaOpeType.DataIdent = ""
        Me.cmbAreaOpeType.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.cmbAreaOpeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAreaOpeType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbAreaOpeType.Location = New System.Drawing.Point(212, 79)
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
        Me.lblAreaDataOutAddress.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.lblAreaDataOutAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaDataOutAddress.Location = New System.Drawing.Point(96, 288)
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
        Me.lblAreaDataOutType.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.lblAreaDataOutType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaDataOutType.Location = New System.Drawing.Point(96, 257)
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
        Me.lblAreaResponseAddress.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.lblAreaResponseAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaResponseAddress.Location = New System.Drawing.Point(96, 201)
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
        Me.lblAreaResponseType.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.lblAreaResponseType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaResponseType.Location = New System.Drawing.Point(96, 170)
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
        Me.lblAreaOpeAddress.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.lblAreaOpeAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaOpeAddress.Location = New System.Drawing.Point(96, 112)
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
        Me.lblAreaOpeType.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.lblAreaOpeType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaOpeType.Location = New System.Drawing.Point(96, 81)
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
        Me.lblAreaDataOut.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.lblAreaDataOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaDataOut.Location = New System.Drawing.Point(22, 230)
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
        Me.lblAreaResponse.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.lblAreaResponse.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaResponse.Location = New System.Drawing.Point(22, 143)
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
        Me.lblAreaOpe.DataType = FZ_CustomControl.DATATYPE.UNDEFINED
        Me.lblAreaOpe.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaOpe.Location = New System.Drawing.Point(22, 56)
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
        Me.TabSwitchBtn.Size = New System.Drawing.Size(678, 39)
        Me.TabSwitchBtn.TabControl = Nothing
        Me.TabSwitchBtn.TabIndex = 16
        '
        'tabLog
        '
        Me.tabLog.Controls.Add(Me.CommunicationLog1)
        Me.tabLog.Location = New System.Drawing.Point(4, 23)
        Me.tabLog.Name = "tabLog"
        Me.tabLog.Size = New System.Drawing.Size(860, 514)
        Me.tabLog.TabIndex = 2
        Me.tabLog.Text = "Log"
        Me.tabLog.UseVisualStyleBackColor = True
        '
        'CommunicationLog1
        '
        Me.CommunicationLog1.Location = New System.Drawing.Point(12, 0)
        Me.CommunicationLog1.Name = "CommunicationLog1"
        Me.CommunicationLog1.Size = New System.Drawing.Size(480, 235)
        Me.CommunicationLog1.TabIndex = 1
        '
        'TcpPlcLinkM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(855, 628)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabSwitchBtn)
        Me.Controls.Add(Me.tabEtherPLC)
        Me.Name = "TcpPlcLinkM"
        Me.Text = "EtherPLCLinkMForm"
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Controls.SetChildIndex(Me.tabEtherPLC, 0)
        Me.Controls.SetChildIndex(Me.TabSwitchBtn, 0)
        Me.tabEtherPLC.ResumeLayout(False)
        Me.tabSetting.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlInput.ResumeLayout(False)
        Me.tabPLCLink.ResumeLayout(False)
        Me.tabPLCLink.PerformLayout()
        Me.tabLog.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabEtherPLC As System.Windows.Forms.TabControl
    Friend WithEvents tabSetting As System.Windows.Forms.TabPage
    Friend WithEvents tabPLCLink As System.Windows.Forms.TabPage
    Friend WithEvents valPLCLincTimeout As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblRetry As FZ_CustomControl.LabelEx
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
    Friend WithEvents lblAreaOpeAddress As FZ_CustomControl.LabelEx
    Friend WithEvents lblAreaOpeType As FZ_CustomControl.LabelEx
    Friend WithEvents lblAreaDataOut As FZ_CustomControl.LabelEx
    Friend WithEvents lblAreaResponse As FZ_CustomControl.LabelEx
    Friend WithEvents lblAreaOpe As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutputControl As FZ_CustomControl.LabelEx
    Friend WithEvents cmbOutputControl As FZ_CustomControl.ComboBoxEx
    Friend WithEvents TabSwitchBtn As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents lblPollingCycle As FZ_CustomControl.LabelEx
    Friend WithEvents valPollingCycle As FZ_CustomControl.ValueSetControl
    Friend WithEvents chkBackGroundOutput As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EthernetSetting1 As FZ_SystemSetting.EthernetSetting
    Friend WithEvents EthernetSetting2 As FZ_SystemSetting.EthernetSetting2
    Friend WithEvents pnlInput As FZ_CustomControl.GroupPanel
    Friend WithEvents numDestination4 As FZ_CustomControl.NumericBox
    Friend WithEvents numDestination3 As FZ_CustomControl.NumericBox
    Friend WithEvents numDestination2 As FZ_CustomControl.NumericBox
    Friend WithEvents numDestination1 As FZ_CustomControl.NumericBox
    Friend WithEvents lblDestination As FZ_CustomControl.LabelEx
    Friend WithEvents numPortNumber As FZ_CustomControl.NumericBox
    Friend WithEvents lblPortNumber As FZ_CustomControl.LabelEx
    Friend WithEvents cmbJudgePolarity As System.Windows.Forms.ComboBox
    Friend WithEvents lblJudgePolarity As FZ_CustomControl.LabelEx
    Friend WithEvents lblErrorPolarity As FZ_CustomControl.LabelEx
    Friend WithEvents cmbErrorPolarity As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFrameType As System.Windows.Forms.ComboBox
    Friend WithEvents lblFrameType As FZ_CustomControl.LabelEx
    Friend WithEvents tabLog As System.Windows.Forms.TabPage
    Friend WithEvents CommunicationLog1 As FZ_SystemSetting.CommunicationLog
End Class
