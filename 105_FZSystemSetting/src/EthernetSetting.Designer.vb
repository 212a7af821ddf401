Partial Class EthernetSetting
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlTCPIP2 = New FZ_CustomControl.GroupPanel
        Me.lblSecondWINS2 = New FZ_CustomControl.LabelEx
        Me.lblPrimWINS2 = New FZ_CustomControl.LabelEx
        Me.numSecondWINS2_4 = New FZ_CustomControl.NumericBox
        Me.numSecondWINS2_3 = New FZ_CustomControl.NumericBox
        Me.numSecondWINS2_2 = New FZ_CustomControl.NumericBox
        Me.numSecondWINS2_1 = New FZ_CustomControl.NumericBox
        Me.numPrimWINS2_4 = New FZ_CustomControl.NumericBox
        Me.numPrimWINS2_3 = New FZ_CustomControl.NumericBox
        Me.numPrimWINS2_2 = New FZ_CustomControl.NumericBox
        Me.numPrimWINS2_1 = New FZ_CustomControl.NumericBox
        Me.lblDHCPIPAddress2 = New FZ_CustomControl.LabelEx
        Me.numServer2_4 = New FZ_CustomControl.NumericBox
        Me.numServer2_3 = New FZ_CustomControl.NumericBox
        Me.numServer2_2 = New FZ_CustomControl.NumericBox
        Me.numServer2_1 = New FZ_CustomControl.NumericBox
        Me.numGateway2_4 = New FZ_CustomControl.NumericBox
        Me.numGateway2_3 = New FZ_CustomControl.NumericBox
        Me.numGateway2_2 = New FZ_CustomControl.NumericBox
        Me.numGateway2_1 = New FZ_CustomControl.NumericBox
        Me.numMask2_4 = New FZ_CustomControl.NumericBox
        Me.numMask2_3 = New FZ_CustomControl.NumericBox
        Me.numMask2_2 = New FZ_CustomControl.NumericBox
        Me.numMask2_1 = New FZ_CustomControl.NumericBox
        Me.numIP2_4 = New FZ_CustomControl.NumericBox
        Me.numIP2_3 = New FZ_CustomControl.NumericBox
        Me.numIP2_2 = New FZ_CustomControl.NumericBox
        Me.numIP2_1 = New FZ_CustomControl.NumericBox
        Me.lblDNSServer2 = New FZ_CustomControl.LabelEx
        Me.lblGateway2 = New FZ_CustomControl.LabelEx
        Me.lblSubnetMask2 = New FZ_CustomControl.LabelEx
        Me.lblIPAddress2 = New FZ_CustomControl.LabelEx
        Me.rdoFollowIP2 = New System.Windows.Forms.RadioButton
        Me.rdoIPAuto2 = New System.Windows.Forms.RadioButton
        Me.pnlTCPIP = New FZ_CustomControl.GroupPanel
        Me.lblSecondWINS1 = New FZ_CustomControl.LabelEx
        Me.lblPrimWINS1 = New FZ_CustomControl.LabelEx
        Me.numSecondWINS4 = New FZ_CustomControl.NumericBox
        Me.numSecondWINS3 = New FZ_CustomControl.NumericBox
        Me.numSecondWINS2 = New FZ_CustomControl.NumericBox
        Me.numSecondWINS1 = New FZ_CustomControl.NumericBox
        Me.numPrimWINS4 = New FZ_CustomControl.NumericBox
        Me.numPrimWINS3 = New FZ_CustomControl.NumericBox
        Me.numPrimWINS2 = New FZ_CustomControl.NumericBox
        Me.numPrimWINS1 = New FZ_CustomControl.NumericBox
        Me.lblDHCPIPAddress = New FZ_CustomControl.LabelEx
        Me.numServer4 = New FZ_CustomControl.NumericBox
        Me.numServer3 = New FZ_CustomControl.NumericBox
        Me.numServer2 = New FZ_CustomControl.NumericBox
        Me.numServer1 = New FZ_CustomControl.NumericBox
        Me.numGateway4 = New FZ_CustomControl.NumericBox
        Me.numGateway3 = New FZ_CustomControl.NumericBox
        Me.numGateway2 = New FZ_CustomControl.NumericBox
        Me.numGateway1 = New FZ_CustomControl.NumericBox
        Me.numMask4 = New FZ_CustomControl.NumericBox
        Me.numMask3 = New FZ_CustomControl.NumericBox
        Me.numMask2 = New FZ_CustomControl.NumericBox
        Me.numMask1 = New FZ_CustomControl.NumericBox
        Me.numIP4 = New FZ_CustomControl.NumericBox
        Me.numIP3 = New FZ_CustomControl.NumericBox
        Me.numIP2 = New FZ_CustomControl.NumericBox
        Me.numIP1 = New FZ_CustomControl.NumericBox
        Me.lblDNSServer = New FZ_CustomControl.LabelEx
        Me.lblGateway = New FZ_CustomControl.LabelEx
        Me.lblSubnetMask = New FZ_CustomControl.LabelEx
        Me.lblIPAddress = New FZ_CustomControl.LabelEx
        Me.rdoFollowIP = New System.Windows.Forms.RadioButton
        Me.rdoIPAuto = New System.Windows.Forms.RadioButton
        Me.pnlTCPIP2.SuspendLayout()
        Me.pnlTCPIP.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTCPIP2
        '
        Me.pnlTCPIP2.BackColor = System.Drawing.SystemColors.Control
        Me.pnlTCPIP2.Controls.Add(Me.lblSecondWINS2)
        Me.pnlTCPIP2.Controls.Add(Me.lblPrimWINS2)
        Me.pnlTCPIP2.Controls.Add(Me.numSecondWINS2_4)
        Me.pnlTCPIP2.Controls.Add(Me.numSecondWINS2_3)
        Me.pnlTCPIP2.Controls.Add(Me.numSecondWINS2_2)
        Me.pnlTCPIP2.Controls.Add(Me.numSecondWINS2_1)
        Me.pnlTCPIP2.Controls.Add(Me.numPrimWINS2_4)
        Me.pnlTCPIP2.Controls.Add(Me.numPrimWINS2_3)
        Me.pnlTCPIP2.Controls.Add(Me.numPrimWINS2_2)
        Me.pnlTCPIP2.Controls.Add(Me.numPrimWINS2_1)
        Me.pnlTCPIP2.Controls.Add(Me.lblDHCPIPAddress2)
        Me.pnlTCPIP2.Controls.Add(Me.numServer2_4)
        Me.pnlTCPIP2.Controls.Add(Me.numServer2_3)
        Me.pnlTCPIP2.Controls.Add(Me.numServer2_2)
        Me.pnlTCPIP2.Controls.Add(Me.numServer2_1)
        Me.pnlTCPIP2.Controls.Add(Me.numGateway2_4)
        Me.pnlTCPIP2.Controls.Add(Me.numGateway2_3)
        Me.pnlTCPIP2.Controls.Add(Me.numGateway2_2)
        Me.pnlTCPIP2.Controls.Add(Me.numGateway2_1)
        Me.pnlTCPIP2.Controls.Add(Me.numMask2_4)
        Me.pnlTCPIP2.Controls.Add(Me.numMask2_3)
        Me.pnlTCPIP2.Controls.Add(Me.numMask2_2)
        Me.pnlTCPIP2.Controls.Add(Me.numMask2_1)
        Me.pnlTCPIP2.Controls.Add(Me.numIP2_4)
        Me.pnlTCPIP2.Controls.Add(Me.numIP2_3)
        Me.pnlTCPIP2.Controls.Add(Me.numIP2_2)
        Me.pnlTCPIP2.Controls.Add(Me.numIP2_1)
        Me.pnlTCPIP2.Controls.Add(Me.lblDNSServer2)
        Me.pnlTCPIP2.Controls.Add(Me.lblGateway2)
        Me.pnlTCPIP2.Controls.Add(Me.lblSubnetMask2)
        Me.pnlTCPIP2.Controls.Add(Me.lblIPAddress2)
        Me.pnlTCPIP2.Controls.Add(Me.rdoFollowIP2)
        Me.pnlTCPIP2.Controls.Add(Me.rdoIPAuto2)
        Me.pnlTCPIP2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlTCPIP2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlTCPIP2.FrameWidth = 2
        Me.pnlTCPIP2.Location = New System.Drawing.Point(0, 231)
        Me.pnlTCPIP2.Name = "pnlTCPIP2"
        Me.pnlTCPIP2.Size = New System.Drawing.Size(600, 230)
        Me.pnlTCPIP2.TabIndex = 30
        Me.pnlTCPIP2.TextIdent = ""
        Me.pnlTCPIP2.TitleColor = System.Drawing.Color.Black
        Me.pnlTCPIP2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlTCPIP2.TitleText = "TCPIP2"
        Me.pnlTCPIP2.TransparentBackground = False
        '
        'lblSecondWINS2
        '
        Me.lblSecondWINS2.BackColor = System.Drawing.SystemColors.Control
        Me.lblSecondWINS2.DataIdent = ""
        Me.lblSecondWINS2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.lblSecondWINS2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSecondWINS2.Location = New System.Drawing.Point(20, 200)
        Me.lblSecondWINS2.Name = "lblSecondWINS2"
        Me.lblSecondWINS2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSecondWINS2.RefreshWindow = Nothing
        Me.lblSecondWINS2.Size = New System.Drawing.Size(178, 20)
        Me.lblSecondWINS2.StopChangeEvent = True
        Me.lblSecondWINS2.TabIndex = 51
        Me.lblSecondWINS2.Text = "Secondary WINS Server :"
        Me.lblSecondWINS2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSecondWINS2.TextIdent = ""
        Me.lblSecondWINS2.TransparentBackground = True
        Me.lblSecondWINS2.UnitNo = -1
        '
        'lblPrimWINS2
        '
        Me.lblPrimWINS2.BackColor = System.Drawing.SystemColors.Control
        Me.lblPrimWINS2.DataIdent = ""
        Me.lblPrimWINS2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.lblPrimWINS2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPrimWINS2.Location = New System.Drawing.Point(20, 175)
        Me.lblPrimWINS2.Name = "lblPrimWINS2"
        Me.lblPrimWINS2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPrimWINS2.RefreshWindow = Nothing
        Me.lblPrimWINS2.Size = New System.Drawing.Size(178, 20)
        Me.lblPrimWINS2.StopChangeEvent = True
        Me.lblPrimWINS2.TabIndex = 50
        Me.lblPrimWINS2.Text = "Primary WINS Server :"
        Me.lblPrimWINS2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPrimWINS2.TextIdent = ""
        Me.lblPrimWINS2.TransparentBackground = True
        Me.lblPrimWINS2.UnitNo = -1
        '
        'numSecondWINS2_4
        '
        Me.numSecondWINS2_4.BackColor = System.Drawing.SystemColors.Window
        Me.numSecondWINS2_4.DataIdent = ""
        Me.numSecondWINS2_4.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numSecondWINS2_4.DecimalDigits = 0
        Me.numSecondWINS2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numSecondWINS2_4.ForeColor = System.Drawing.Color.Black
        Me.numSecondWINS2_4.Location = New System.Drawing.Point(490, 197)
        Me.numSecondWINS2_4.MaxValue = 255
        Me.numSecondWINS2_4.Measurement = 1
        Me.numSecondWINS2_4.MinValue = 0
        Me.numSecondWINS2_4.Name = "numSecondWINS2_4"
        Me.numSecondWINS2_4.RefreshWindow = Nothing
        Me.numSecondWINS2_4.Size = New System.Drawing.Size(85, 20)
        Me.numSecondWINS2_4.StopChangeEvent = True
        Me.numSecondWINS2_4.TabIndex = 36
        Me.numSecondWINS2_4.TextIdent = ""
        Me.numSecondWINS2_4.TransparentBackground = False
        Me.numSecondWINS2_4.UnitNo = -1
        Me.numSecondWINS2_4.Value = 1
        '
        'numSecondWINS2_3
        '
        Me.numSecondWINS2_3.BackColor = System.Drawing.SystemColors.Window
        Me.numSecondWINS2_3.DataIdent = ""
        Me.numSecondWINS2_3.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numSecondWINS2_3.DecimalDigits = 0
        Me.numSecondWINS2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numSecondWINS2_3.ForeColor = System.Drawing.Color.Black
        Me.numSecondWINS2_3.Location = New System.Drawing.Point(400, 197)
        Me.numSecondWINS2_3.MaxValue = 255
        Me.numSecondWINS2_3.Measurement = 5
        Me.numSecondWINS2_3.MinValue = 0
        Me.numSecondWINS2_3.Name = "numSecondWINS2_3"
        Me.numSecondWINS2_3.RefreshWindow = Nothing
        Me.numSecondWINS2_3.Size = New System.Drawing.Size(85, 20)
        Me.numSecondWINS2_3.StopChangeEvent = True
        Me.numSecondWINS2_3.TabIndex = 35
        Me.numSecondWINS2_3.TextIdent = ""
        Me.numSecondWINS2_3.TransparentBackground = False
        Me.numSecondWINS2_3.UnitNo = -1
        Me.numSecondWINS2_3.Value = 5
        '
        'numSecondWINS2_2
        '
        Me.numSecondWINS2_2.BackColor = System.Drawing.SystemColors.Window
        Me.numSecondWINS2_2.DataIdent = ""
        Me.numSecondWINS2_2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numSecondWINS2_2.DecimalDigits = 0
        Me.numSecondWINS2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numSecondWINS2_2.ForeColor = System.Drawing.Color.Black
        Me.numSecondWINS2_2.Location = New System.Drawing.Point(310, 197)
        Me.numSecondWINS2_2.MaxValue = 255
        Me.numSecondWINS2_2.Measurement = 5
        Me.numSecondWINS2_2.MinValue = 0
        Me.numSecondWINS2_2.Name = "numSecondWINS2_2"
        Me.numSecondWINS2_2.RefreshWindow = Nothing
        Me.numSecondWINS2_2.Size = New System.Drawing.Size(85, 20)
        Me.numSecondWINS2_2.StopChangeEvent = True
        Me.numSecondWINS2_2.TabIndex = 34
        Me.numSecondWINS2_2.TextIdent = ""
        Me.numSecondWINS2_2.TransparentBackground = False
        Me.numSecondWINS2_2.UnitNo = -1
        Me.numSecondWINS2_2.Value = 5
        '
        'numSecondWINS2_1
        '
        Me.numSecondWINS2_1.BackColor = System.Drawing.SystemColors.Window
        Me.numSecondWINS2_1.DataIdent = ""
        Me.numSecondWINS2_1.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numSecondWINS2_1.DecimalDigits = 0
        Me.numSecondWINS2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numSecondWINS2_1.ForeColor = System.Drawing.Color.Black
        Me.numSecondWINS2_1.Location = New System.Drawing.Point(220, 197)
        Me.numSecondWINS2_1.MaxValue = 223
        Me.numSecondWINS2_1.Measurement = 10
        Me.numSecondWINS2_1.MinValue = 0
        Me.numSecondWINS2_1.Name = "numSecondWINS2_1"
        Me.numSecondWINS2_1.RefreshWindow = Nothing
        Me.numSecondWINS2_1.Size = New System.Drawing.Size(85, 20)
        Me.numSecondWINS2_1.StopChangeEvent = True
        Me.numSecondWINS2_1.TabIndex = 33
        Me.numSecondWINS2_1.TextIdent = ""
        Me.numSecondWINS2_1.TransparentBackground = False
        Me.numSecondWINS2_1.UnitNo = -1
        Me.numSecondWINS2_1.Value = 10
        '
        'numPrimWINS2_4
        '
        Me.numPrimWINS2_4.BackColor = System.Drawing.SystemColors.Window
        Me.numPrimWINS2_4.DataIdent = ""
        Me.numPrimWINS2_4.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numPrimWINS2_4.DecimalDigits = 0
        Me.numPrimWINS2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPrimWINS2_4.ForeColor = System.Drawing.Color.Black
        Me.numPrimWINS2_4.Location = New System.Drawing.Point(490, 172)
        Me.numPrimWINS2_4.MaxValue = 255
        Me.numPrimWINS2_4.Measurement = 1
        Me.numPrimWINS2_4.MinValue = 0
        Me.numPrimWINS2_4.Name = "numPrimWINS2_4"
        Me.numPrimWINS2_4.RefreshWindow = Nothing
        Me.numPrimWINS2_4.Size = New System.Drawing.Size(85, 20)
        Me.numPrimWINS2_4.StopChangeEvent = True
        Me.numPrimWINS2_4.TabIndex = 32
        Me.numPrimWINS2_4.TextIdent = ""
        Me.numPrimWINS2_4.TransparentBackground = False
        Me.numPrimWINS2_4.UnitNo = -1
        Me.numPrimWINS2_4.Value = 1
        '
        'numPrimWINS2_3
        '
        Me.numPrimWINS2_3.BackColor = System.Drawing.SystemColors.Window
        Me.numPrimWINS2_3.DataIdent = ""
        Me.numPrimWINS2_3.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numPrimWINS2_3.DecimalDigits = 0
        Me.numPrimWINS2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPrimWINS2_3.ForeColor = System.Drawing.Color.Black
        Me.numPrimWINS2_3.Location = New System.Drawing.Point(400, 172)
        Me.numPrimWINS2_3.MaxValue = 255
        Me.numPrimWINS2_3.Measurement = 5
        Me.numPrimWINS2_3.MinValue = 0
        Me.numPrimWINS2_3.Name = "numPrimWINS2_3"
        Me.numPrimWINS2_3.RefreshWindow = Nothing
        Me.numPrimWINS2_3.Size = New System.Drawing.Size(85, 20)
        Me.numPrimWINS2_3.StopChangeEvent = True
        Me.numPrimWINS2_3.TabIndex = 31
        Me.numPrimWINS2_3.TextIdent = ""
        Me.numPrimWINS2_3.TransparentBackground = False
        Me.numPrimWINS2_3.UnitNo = -1
        Me.numPrimWINS2_3.Value = 5
        '
        'numPrimWINS2_2
        '
        Me.numPrimWINS2_2.BackColor = System.Drawing.SystemColors.Window
        Me.numPrimWINS2_2.DataIdent = ""
        Me.numPrimWINS2_2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numPrimWINS2_2.DecimalDigits = 0
        Me.numPrimWINS2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPrimWINS2_2.ForeColor = System.Drawing.Color.Black
        Me.numPrimWINS2_2.Location = New System.Drawing.Point(310, 172)
        Me.numPrimWINS2_2.MaxValue = 255
        Me.numPrimWINS2_2.Measurement = 5
        Me.numPrimWINS2_2.MinValue = 0
        Me.numPrimWINS2_2.Name = "numPrimWINS2_2"
        Me.numPrimWINS2_2.RefreshWindow = Nothing
        Me.numPrimWINS2_2.Size = New System.Drawing.Size(85, 20)
        Me.numPrimWINS2_2.StopChangeEvent = True
        Me.numPrimWINS2_2.TabIndex = 30
        Me.numPrimWINS2_2.TextIdent = ""
        Me.numPrimWINS2_2.TransparentBackground = False
        Me.numPrimWINS2_2.UnitNo = -1
        Me.numPrimWINS2_2.Value = 5
        '
        'numPrimWINS2_1
        '
        Me.numPrimWINS2_1.BackColor = System.Drawing.SystemColors.Window
        Me.numPrimWINS2_1.DataIdent = ""
        Me.numPrimWINS2_1.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numPrimWINS2_1.DecimalDigits = 0
        Me.numPrimWINS2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPrimWINS2_1.ForeColor = System.Drawing.Color.Black
        Me.numPrimWINS2_1.Location = New System.Drawing.Point(220, 172)
        Me.numPrimWINS2_1.MaxValue = 223
        Me.numPrimWINS2_1.Measurement = 10
        Me.numPrimWINS2_1.MinValue = 0
        Me.numPrimWINS2_1.Name = "numPrimWINS2_1"
        Me.numPrimWINS2_1.RefreshWindow = Nothing
        Me.numPrimWINS2_1.Size = New System.Drawing.Size(85, 20)
        Me.numPrimWINS2_1.StopChangeEvent = True
        Me.numPrimWINS2_1.TabIndex = 29
        Me.numPrimWINS2_1.TextIdent = ""
        Me.numPrimWINS2_1.TransparentBackground = False
        Me.numPrimWINS2_1.UnitNo = -1
        Me.numPrimWINS2_1.Value = 10
        '
        'lblDHCPIPAddress2
        '
        Me.lblDHCPIPAddress2.BackColor = System.Drawing.SystemColors.Control
        Me.lblDHCPIPAddress2.DataIdent = ""
        Me.lblDHCPIPAddress2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.lblDHCPIPAddress2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDHCPIPAddress2.Location = New System.Drawing.Point(400, 25)
        Me.lblDHCPIPAddress2.Name = "lblDHCPIPAddress2"
        Me.lblDHCPIPAddress2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDHCPIPAddress2.RefreshWindow = Nothing
        Me.lblDHCPIPAddress2.Size = New System.Drawing.Size(180, 20)
        Me.lblDHCPIPAddress2.StopChangeEvent = True
        Me.lblDHCPIPAddress2.TabIndex = 25
        Me.lblDHCPIPAddress2.Text = "0.0.0.1"
        Me.lblDHCPIPAddress2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDHCPIPAddress2.TextIdent = ""
        Me.lblDHCPIPAddress2.TransparentBackground = True
        Me.lblDHCPIPAddress2.UnitNo = -1
        '
        'numServer2_4
        '
        Me.numServer2_4.BackColor = System.Drawing.SystemColors.Window
        Me.numServer2_4.DataIdent = ""
        Me.numServer2_4.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numServer2_4.DecimalDigits = 0
        Me.numServer2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numServer2_4.ForeColor = System.Drawing.Color.Black
        Me.numServer2_4.Location = New System.Drawing.Point(490, 147)
        Me.numServer2_4.MaxValue = 255
        Me.numServer2_4.Measurement = 1
        Me.numServer2_4.MinValue = 0
        Me.numServer2_4.Name = "numServer2_4"
        Me.numServer2_4.RefreshWindow = Nothing
        Me.numServer2_4.Size = New System.Drawing.Size(85, 20)
        Me.numServer2_4.StopChangeEvent = True
        Me.numServer2_4.TabIndex = 23
        Me.numServer2_4.TextIdent = ""
        Me.numServer2_4.TransparentBackground = False
        Me.numServer2_4.UnitNo = -1
        Me.numServer2_4.Value = 1
        '
        'numServer2_3
        '
        Me.numServer2_3.BackColor = System.Drawing.SystemColors.Window
        Me.numServer2_3.DataIdent = ""
        Me.numServer2_3.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numServer2_3.DecimalDigits = 0
        Me.numServer2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numServer2_3.ForeColor = System.Drawing.Color.Black
        Me.numServer2_3.Location = New System.Drawing.Point(400, 147)
        Me.numServer2_3.MaxValue = 255
        Me.numServer2_3.Measurement = 5
        Me.numServer2_3.MinValue = 0
        Me.numServer2_3.Name = "numServer2_3"
        Me.numServer2_3.RefreshWindow = Nothing
        Me.numServer2_3.Size = New System.Drawing.Size(85, 20)
        Me.numServer2_3.StopChangeEvent = True
        Me.numServer2_3.TabIndex = 22
        Me.numServer2_3.TextIdent = ""
        Me.numServer2_3.TransparentBackground = False
        Me.numServer2_3.UnitNo = -1
        Me.numServer2_3.Value = 5
        '
        'numServer2_2
        '
        Me.numServer2_2.BackColor = System.Drawing.SystemColors.Window
        Me.numServer2_2.DataIdent = ""
        Me.numServer2_2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numServer2_2.DecimalDigits = 0
        Me.numServer2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numServer2_2.ForeColor = System.Drawing.Color.Black
        Me.numServer2_2.Location = New System.Drawing.Point(310, 147)
        Me.numServer2_2.MaxValue = 255
        Me.numServer2_2.Measurement = 5
        Me.numServer2_2.MinValue = 0
        Me.numServer2_2.Name = "numServer2_2"
        Me.numServer2_2.RefreshWindow = Nothing
        Me.numServer2_2.Size = New System.Drawing.Size(85, 20)
        Me.numServer2_2.StopChangeEvent = True
        Me.numServer2_2.TabIndex = 21
        Me.numServer2_2.TextIdent = ""
        Me.numServer2_2.TransparentBackground = False
        Me.numServer2_2.UnitNo = -1
        Me.numServer2_2.Value = 5
        '
        'numServer2_1
        '
        Me.numServer2_1.BackColor = System.Drawing.SystemColors.Window
        Me.numServer2_1.DataIdent = ""
        Me.numServer2_1.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numServer2_1.DecimalDigits = 0
        Me.numServer2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numServer2_1.ForeColor = System.Drawing.Color.Black
        Me.numServer2_1.Location = New System.Drawing.Point(220, 147)
        Me.numServer2_1.MaxValue = 223
        Me.numServer2_1.Measurement = 10
        Me.numServer2_1.MinValue = 1
        Me.numServer2_1.Name = "numServer2_1"
        Me.numServer2_1.RefreshWindow = Nothing
        Me.numServer2_1.Size = New System.Drawing.Size(85, 20)
        Me.numServer2_1.StopChangeEvent = True
        Me.numServer2_1.TabIndex = 20
        Me.numServer2_1.TextIdent = ""
        Me.numServer2_1.TransparentBackground = False
        Me.numServer2_1.UnitNo = -1
        Me.numServer2_1.Value = 10
        '
        'numGateway2_4
        '
        Me.numGateway2_4.BackColor = System.Drawing.SystemColors.Window
        Me.numGateway2_4.DataIdent = ""
        Me.numGateway2_4.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numGateway2_4.DecimalDigits = 0
        Me.numGateway2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numGateway2_4.ForeColor = System.Drawing.Color.Black
        Me.numGateway2_4.Location = New System.Drawing.Point(490, 122)
        Me.numGateway2_4.MaxValue = 255
        Me.numGateway2_4.Measurement = 1
        Me.numGateway2_4.MinValue = 0
        Me.numGateway2_4.Name = "numGateway2_4"
        Me.numGateway2_4.RefreshWindow = Nothing
        Me.numGateway2_4.Size = New System.Drawing.Size(85, 20)
        Me.numGateway2_4.StopChangeEvent = True
        Me.numGateway2_4.TabIndex = 19
        Me.numGateway2_4.TextIdent = ""
        Me.numGateway2_4.TransparentBackground = False
        Me.numGateway2_4.UnitNo = -1
        Me.numGateway2_4.Value = 1
        '
        'numGateway2_3
        '
        Me.numGateway2_3.BackColor = System.Drawing.SystemColors.Window
        Me.numGateway2_3.DataIdent = ""
        Me.numGateway2_3.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numGateway2_3.DecimalDigits = 0
        Me.numGateway2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numGateway2_3.ForeColor = System.Drawing.Color.Black
        Me.numGateway2_3.Location = New System.Drawing.Point(400, 122)
        Me.numGateway2_3.MaxValue = 255
        Me.numGateway2_3.Measurement = 100
        Me.numGateway2_3.MinValue = 0
        Me.numGateway2_3.Name = "numGateway2_3"
        Me.numGateway2_3.RefreshWindow = Nothing
        Me.numGateway2_3.Size = New System.Drawing.Size(85, 20)
        Me.numGateway2_3.StopChangeEvent = True
        Me.numGateway2_3.TabIndex = 18
        Me.numGateway2_3.TextIdent = ""
        Me.numGateway2_3.TransparentBackground = False
        Me.numGateway2_3.UnitNo = -1
        Me.numGateway2_3.Value = 100
        '
        'numGateway2_2
        '
        Me.numGateway2_2.BackColor = System.Drawing.SystemColors.Window
        Me.numGateway2_2.DataIdent = ""
        Me.numGateway2_2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numGateway2_2.DecimalDigits = 0
        Me.numGateway2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numGateway2_2.ForeColor = System.Drawing.Color.Black
        Me.numGateway2_2.Location = New System.Drawing.Point(310, 122)
        Me.numGateway2_2.MaxValue = 255
        Me.numGateway2_2.Measurement = 168
        Me.numGateway2_2.MinValue = 0
        Me.numGateway2_2.Name = "numGateway2_2"
        Me.numGateway2_2.RefreshWindow = Nothing
        Me.numGateway2_2.Size = New System.Drawing.Size(85, 20)
        Me.numGateway2_2.StopChangeEvent = True
        Me.numGateway2_2.TabIndex = 17
        Me.numGateway2_2.TextIdent = ""
        Me.numGateway2_2.TransparentBackground = False
        Me.numGateway2_2.UnitNo = -1
        Me.numGateway2_2.Value = 168
        '
        'numGateway2_1
        '
        Me.numGateway2_1.BackColor = System.Drawing.SystemColors.Window
        Me.numGateway2_1.DataIdent = ""
        Me.numGateway2_1.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numGateway2_1.DecimalDigits = 0
        Me.numGateway2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numGateway2_1.ForeColor = System.Drawing.Color.Black
        Me.numGateway2_1.Location = New System.Drawing.Point(220, 122)
        Me.numGateway2_1.MaxValue = 223
        Me.numGateway2_1.Measurement = 192
        Me.numGateway2_1.MinValue = 1
        Me.numGateway2_1.Name = "numGateway2_1"
        Me.numGateway2_1.RefreshWindow = Nothing
        Me.numGateway2_1.Size = New System.Drawing.Size(85, 20)
        Me.numGateway2_1.StopChangeEvent = True
        Me.numGateway2_1.TabIndex = 16
        Me.numGateway2_1.TextIdent = ""
        Me.numGateway2_1.TransparentBackground = False
        Me.numGateway2_1.UnitNo = -1
        Me.numGateway2_1.Value = 192
        '
        'numMask2_4
        '
        Me.numMask2_4.BackColor = System.Drawing.SystemColors.Window
        Me.numMask2_4.DataIdent = ""
        Me.numMask2_4.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numMask2_4.DecimalDigits = 0
        Me.numMask2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numMask2_4.ForeColor = System.Drawing.Color.Black
        Me.numMask2_4.Location = New System.Drawing.Point(490, 97)
        Me.numMask2_4.MaxValue = 255
        Me.numMask2_4.Measurement = 0
        Me.numMask2_4.MinValue = 0
        Me.numMask2_4.Name = "numMask2_4"
        Me.numMask2_4.RefreshWindow = Nothing
        Me.numMask2_4.Size = New System.Drawing.Size(85, 20)
        Me.numMask2_4.StopChangeEvent = True
        Me.numMask2_4.TabIndex = 15
        Me.numMask2_4.TextIdent = ""
        Me.numMask2_4.TransparentBackground = False
        Me.numMask2_4.UnitNo = -1
        Me.numMask2_4.Value = 0
        '
        'numMask2_3
        '
        Me.numMask2_3.BackColor = System.Drawing.SystemColors.Window
        Me.numMask2_3.DataIdent = ""
        Me.numMask2_3.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numMask2_3.DecimalDigits = 0
        Me.numMask2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numMask2_3.ForeColor = System.Drawing.Color.Black
        Me.numMask2_3.Location = New System.Drawing.Point(400, 97)
        Me.numMask2_3.MaxValue = 255
        Me.numMask2_3.Measurement = 255
        Me.numMask2_3.MinValue = 0
        Me.numMask2_3.Name = "numMask2_3"
        Me.numMask2_3.RefreshWindow = Nothing
        Me.numMask2_3.Size = New System.Drawing.Size(85, 20)
        Me.numMask2_3.StopChangeEvent = True
        Me.numMask2_3.TabIndex = 14
        Me.numMask2_3.TextIdent = ""
        Me.numMask2_3.TransparentBackground = False
        Me.numMask2_3.UnitNo = -1
        Me.numMask2_3.Value = 255
        '
        'numMask2_2
        '
        Me.numMask2_2.BackColor = System.Drawing.SystemColors.Window
        Me.numMask2_2.DataIdent = ""
        Me.numMask2_2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numMask2_2.DecimalDigits = 0
        Me.numMask2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numMask2_2.ForeColor = System.Drawing.Color.Black
        Me.numMask2_2.Location = New System.Drawing.Point(310, 97)
        Me.numMask2_2.MaxValue = 255
        Me.numMask2_2.Measurement = 255
        Me.numMask2_2.MinValue = 0
        Me.numMask2_2.Name = "numMask2_2"
        Me.numMask2_2.RefreshWindow = Nothing
        Me.numMask2_2.Size = New System.Drawing.Size(85, 20)
        Me.numMask2_2.StopChangeEvent = True
        Me.numMask2_2.TabIndex = 13
        Me.numMask2_2.TextIdent = ""
        Me.numMask2_2.TransparentBackground = False
        Me.numMask2_2.UnitNo = -1
        Me.numMask2_2.Value = 255
        '
        'numMask2_1
        '
        Me.numMask2_1.BackColor = System.Drawing.SystemColors.Window
        Me.numMask2_1.DataIdent = ""
        Me.numMask2_1.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numMask2_1.DecimalDigits = 0
        Me.numMask2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numMask2_1.ForeColor = System.Drawing.Color.Black
        Me.numMask2_1.Location = New System.Drawing.Point(220, 97)
        Me.numMask2_1.MaxValue = 255
        Me.numMask2_1.Measurement = 255
        Me.numMask2_1.MinValue = 0
        Me.numMask2_1.Name = "numMask2_1"
        Me.numMask2_1.RefreshWindow = Nothing
        Me.numMask2_1.Size = New System.Drawing.Size(85, 20)
        Me.numMask2_1.StopChangeEvent = True
        Me.numMask2_1.TabIndex = 12
        Me.numMask2_1.TextIdent = ""
        Me.numMask2_1.TransparentBackground = False
        Me.numMask2_1.UnitNo = -1
        Me.numMask2_1.Value = 255
        '
        'numIP2_4
        '
        Me.numIP2_4.BackColor = System.Drawing.SystemColors.Window
        Me.numIP2_4.DataIdent = ""
        Me.numIP2_4.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numIP2_4.DecimalDigits = 0
        Me.numIP2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numIP2_4.ForeColor = System.Drawing.Color.Black
        Me.numIP2_4.Location = New System.Drawing.Point(490, 72)
        Me.numIP2_4.MaxValue = 255
        Me.numIP2_4.Measurement = 100
        Me.numIP2_4.MinValue = 0
        Me.numIP2_4.Name = "numIP2_4"
        Me.numIP2_4.RefreshWindow = Nothing
        Me.numIP2_4.Size = New System.Drawing.Size(85, 20)
        Me.numIP2_4.StopChangeEvent = True
        Me.numIP2_4.TabIndex = 11
        Me.numIP2_4.TextIdent = ""
        Me.numIP2_4.TransparentBackground = False
        Me.numIP2_4.UnitNo = -1
        Me.numIP2_4.Value = 100
        '
        'numIP2_3
        '
        Me.numIP2_3.BackColor = System.Drawing.SystemColors.Window
        Me.numIP2_3.DataIdent = ""
        Me.numIP2_3.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numIP2_3.DecimalDigits = 0
        Me.numIP2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numIP2_3.ForeColor = System.Drawing.Color.Black
        Me.numIP2_3.Location = New System.Drawing.Point(400, 72)
        Me.numIP2_3.MaxValue = 255
        Me.numIP2_3.Measurement = 100
        Me.numIP2_3.MinValue = 0
        Me.numIP2_3.Name = "numIP2_3"
        Me.numIP2_3.RefreshWindow = Nothing
        Me.numIP2_3.Size = New System.Drawing.Size(85, 20)
        Me.numIP2_3.StopChangeEvent = True
        Me.numIP2_3.TabIndex = 10
        Me.numIP2_3.TextIdent = ""
        Me.numIP2_3.TransparentBackground = False
        Me.numIP2_3.UnitNo = -1
        Me.numIP2_3.Value = 100
        '
        'numIP2_2
        '
        Me.numIP2_2.BackColor = System.Drawing.SystemColors.Window
        Me.numIP2_2.DataIdent = ""
        Me.numIP2_2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numIP2_2.DecimalDigits = 0
        Me.numIP2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numIP2_2.ForeColor = System.Drawing.Color.Black
        Me.numIP2_2.Location = New System.Drawing.Point(310, 72)
        Me.numIP2_2.MaxValue = 255
        Me.numIP2_2.Measurement = 168
        Me.numIP2_2.MinValue = 0
        Me.numIP2_2.Name = "numIP2_2"
        Me.numIP2_2.RefreshWindow = Nothing
        Me.numIP2_2.Size = New System.Drawing.Size(85, 20)
        Me.numIP2_2.StopChangeEvent = True
        Me.numIP2_2.TabIndex = 9
        Me.numIP2_2.TextIdent = ""
        Me.numIP2_2.TransparentBackground = False
        Me.numIP2_2.UnitNo = -1
        Me.numIP2_2.Value = 168
        '
        'numIP2_1
        '
        Me.numIP2_1.BackColor = System.Drawing.SystemColors.Window
        Me.numIP2_1.DataIdent = ""
        Me.numIP2_1.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numIP2_1.DecimalDigits = 0
        Me.numIP2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numIP2_1.ForeColor = System.Drawing.Color.Black
        Me.numIP2_1.Location = New System.Drawing.Point(220, 72)
        Me.numIP2_1.MaxValue = 223
        Me.numIP2_1.Measurement = 192
        Me.numIP2_1.MinValue = 1
        Me.numIP2_1.Name = "numIP2_1"
        Me.numIP2_1.RefreshWindow = Nothing
        Me.numIP2_1.Size = New System.Drawing.Size(85, 20)
        Me.numIP2_1.StopChangeEvent = True
        Me.numIP2_1.TabIndex = 8
        Me.numIP2_1.TextIdent = ""
        Me.numIP2_1.TransparentBackground = False
        Me.numIP2_1.UnitNo = -1
        Me.numIP2_1.Value = 192
        '
        'lblDNSServer2
        '
        Me.lblDNSServer2.BackColor = System.Drawing.SystemColors.Control
        Me.lblDNSServer2.DataIdent = ""
        Me.lblDNSServer2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.lblDNSServer2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDNSServer2.Location = New System.Drawing.Point(20, 150)
        Me.lblDNSServer2.Name = "lblDNSServer2"
        Me.lblDNSServer2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDNSServer2.RefreshWindow = Nothing
        Me.lblDNSServer2.Size = New System.Drawing.Size(160, 20)
        Me.lblDNSServer2.StopChangeEvent = True
        Me.lblDNSServer2.TabIndex = 7
        Me.lblDNSServer2.Text = "DNSServer"
        Me.lblDNSServer2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDNSServer2.TextIdent = ""
        Me.lblDNSServer2.TransparentBackground = True
        Me.lblDNSServer2.UnitNo = -1
        '
        'lblGateway2
        '
        Me.lblGateway2.BackColor = System.Drawing.SystemColors.Control
        Me.lblGateway2.DataIdent = ""
        Me.lblGateway2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.lblGateway2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblGateway2.Location = New System.Drawing.Point(40, 125)
        Me.lblGateway2.Name = "lblGateway2"
        Me.lblGateway2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblGateway2.RefreshWindow = Nothing
        Me.lblGateway2.Size = New System.Drawing.Size(160, 20)
        Me.lblGateway2.StopChangeEvent = True
        Me.lblGateway2.TabIndex = 4
        Me.lblGateway2.Text = "DefaultGateway"
        Me.lblGateway2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblGateway2.TextIdent = ""
        Me.lblGateway2.TransparentBackground = True
        Me.lblGateway2.UnitNo = -1
        '
        'lblSubnetMask2
        '
        Me.lblSubnetMask2.BackColor = System.Drawing.SystemColors.Control
        Me.lblSubnetMask2.DataIdent = ""
        Me.lblSubnetMask2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.lblSubnetMask2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSubnetMask2.Location = New System.Drawing.Point(40, 100)
        Me.lblSubnetMask2.Name = "lblSubnetMask2"
        Me.lblSubnetMask2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSubnetMask2.RefreshWindow = Nothing
        Me.lblSubnetMask2.Size = New System.Drawing.Size(160, 20)
        Me.lblSubnetMask2.StopChangeEvent = True
        Me.lblSubnetMask2.TabIndex = 3
        Me.lblSubnetMask2.Text = "SubnetMask"
        Me.lblSubnetMask2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSubnetMask2.TextIdent = ""
        Me.lblSubnetMask2.TransparentBackground = True
        Me.lblSubnetMask2.UnitNo = -1
        '
        'lblIPAddress2
        '
        Me.lblIPAddress2.BackColor = System.Drawing.SystemColors.Control
        Me.lblIPAddress2.DataIdent = ""
        Me.lblIPAddress2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.lblIPAddress2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblIPAddress2.Location = New System.Drawing.Point(40, 75)
        Me.lblIPAddress2.Name = "lblIPAddress2"
        Me.lblIPAddress2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblIPAddress2.RefreshWindow = Nothing
        Me.lblIPAddress2.Size = New System.Drawing.Size(160, 20)
        Me.lblIPAddress2.StopChangeEvent = True
        Me.lblIPAddress2.TabIndex = 2
        Me.lblIPAddress2.Text = "IPAddress"
        Me.lblIPAddress2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblIPAddress2.TextIdent = ""
        Me.lblIPAddress2.TransparentBackground = True
        Me.lblIPAddress2.UnitNo = -1
        '
        'rdoFollowIP2
        '
        Me.rdoFollowIP2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFollowIP2.Location = New System.Drawing.Point(20, 50)
        Me.rdoFollowIP2.Name = "rdoFollowIP2"
        Me.rdoFollowIP2.Size = New System.Drawing.Size(300, 20)
        Me.rdoFollowIP2.TabIndex = 1
        Me.rdoFollowIP2.Text = "UseFollowingIP"
        '
        'rdoIPAuto2
        '
        Me.rdoIPAuto2.Checked = True
        Me.rdoIPAuto2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoIPAuto2.Location = New System.Drawing.Point(20, 25)
        Me.rdoIPAuto2.Name = "rdoIPAuto2"
        Me.rdoIPAuto2.Size = New System.Drawing.Size(300, 20)
        Me.rdoIPAuto2.TabIndex = 0
        Me.rdoIPAuto2.TabStop = True
        Me.rdoIPAuto2.Text = "Obtain an IP address automatically"
        '
        'pnlTCPIP
        '
        Me.pnlTCPIP.BackColor = System.Drawing.SystemColors.Control
        Me.pnlTCPIP.Controls.Add(Me.lblSecondWINS1)
        Me.pnlTCPIP.Controls.Add(Me.lblPrimWINS1)
        Me.pnlTCPIP.Controls.Add(Me.numSecondWINS4)
        Me.pnlTCPIP.Controls.Add(Me.numSecondWINS3)
        Me.pnlTCPIP.Controls.Add(Me.numSecondWINS2)
        Me.pnlTCPIP.Controls.Add(Me.numSecondWINS1)
        Me.pnlTCPIP.Controls.Add(Me.numPrimWINS4)
        Me.pnlTCPIP.Controls.Add(Me.numPrimWINS3)
        Me.pnlTCPIP.Controls.Add(Me.numPrimWINS2)
        Me.pnlTCPIP.Controls.Add(Me.numPrimWINS1)
        Me.pnlTCPIP.Controls.Add(Me.lblDHCPIPAddress)
        Me.pnlTCPIP.Controls.Add(Me.numServer4)
        Me.pnlTCPIP.Controls.Add(Me.numServer3)
        Me.pnlTCPIP.Controls.Add(Me.numServer2)
        Me.pnlTCPIP.Controls.Add(Me.numServer1)
        Me.pnlTCPIP.Controls.Add(Me.numGateway4)
        Me.pnlTCPIP.Controls.Add(Me.numGateway3)
        Me.pnlTCPIP.Controls.Add(Me.numGateway2)
        Me.pnlTCPIP.Controls.Add(Me.numGateway1)
        Me.pnlTCPIP.Controls.Add(Me.numMask4)
        Me.pnlTCPIP.Controls.Add(Me.numMask3)
        Me.pnlTCPIP.Controls.Add(Me.numMask2)
        Me.pnlTCPIP.Controls.Add(Me.numMask1)
        Me.pnlTCPIP.Controls.Add(Me.numIP4)
        Me.pnlTCPIP.Controls.Add(Me.numIP3)
        Me.pnlTCPIP.Controls.Add(Me.numIP2)
        Me.pnlTCPIP.Controls.Add(Me.numIP1)
        Me.pnlTCPIP.Controls.Add(Me.lblDNSServer)
        Me.pnlTCPIP.Controls.Add(Me.lblGateway)
        Me.pnlTCPIP.Controls.Add(Me.lblSubnetMask)
        Me.pnlTCPIP.Controls.Add(Me.lblIPAddress)
        Me.pnlTCPIP.Controls.Add(Me.rdoFollowIP)
        Me.pnlTCPIP.Controls.Add(Me.rdoIPAuto)
        Me.pnlTCPIP.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlTCPIP.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlTCPIP.FrameWidth = 2
        Me.pnlTCPIP.Location = New System.Drawing.Point(0, 0)
        Me.pnlTCPIP.Name = "pnlTCPIP"
        Me.pnlTCPIP.Size = New System.Drawing.Size(600, 230)
        Me.pnlTCPIP.TabIndex = 29
        Me.pnlTCPIP.TextIdent = ""
        Me.pnlTCPIP.TitleColor = System.Drawing.Color.Black
        Me.pnlTCPIP.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlTCPIP.TitleText = "TCPIP"
        Me.pnlTCPIP.TransparentBackground = False
        '
        'lblSecondWINS1
        '
        Me.lblSecondWINS1.BackColor = System.Drawing.SystemColors.Control
        Me.lblSecondWINS1.DataIdent = ""
        Me.lblSecondWINS1.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.lblSecondWINS1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSecondWINS1.Location = New System.Drawing.Point(20, 200)
        Me.lblSecondWINS1.Name = "lblSecondWINS1"
        Me.lblSecondWINS1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSecondWINS1.RefreshWindow = Nothing
        Me.lblSecondWINS1.Size = New System.Drawing.Size(178, 20)
        Me.lblSecondWINS1.StopChangeEvent = True
        Me.lblSecondWINS1.TabIndex = 49
        Me.lblSecondWINS1.Text = "Secondary WINS Server :"
        Me.lblSecondWINS1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSecondWINS1.TextIdent = ""
        Me.lblSecondWINS1.TransparentBackground = True
        Me.lblSecondWINS1.UnitNo = -1
        '
        'lblPrimWINS1
        '
        Me.lblPrimWINS1.BackColor = System.Drawing.SystemColors.Control
        Me.lblPrimWINS1.DataIdent = ""
        Me.lblPrimWINS1.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.lblPrimWINS1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPrimWINS1.Location = New System.Drawing.Point(20, 175)
        Me.lblPrimWINS1.Name = "lblPrimWINS1"
        Me.lblPrimWINS1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPrimWINS1.RefreshWindow = Nothing
        Me.lblPrimWINS1.Size = New System.Drawing.Size(178, 20)
        Me.lblPrimWINS1.StopChangeEvent = True
        Me.lblPrimWINS1.TabIndex = 48
        Me.lblPrimWINS1.Text = "Primary WINS Server :"
        Me.lblPrimWINS1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPrimWINS1.TextIdent = ""
        Me.lblPrimWINS1.TransparentBackground = True
        Me.lblPrimWINS1.UnitNo = -1
        '
        'numSecondWINS4
        '
        Me.numSecondWINS4.BackColor = System.Drawing.SystemColors.Window
        Me.numSecondWINS4.DataIdent = ""
        Me.numSecondWINS4.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numSecondWINS4.DecimalDigits = 0
        Me.numSecondWINS4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numSecondWINS4.ForeColor = System.Drawing.Color.Black
        Me.numSecondWINS4.Location = New System.Drawing.Point(490, 197)
        Me.numSecondWINS4.MaxValue = 255
        Me.numSecondWINS4.Measurement = 1
        Me.numSecondWINS4.MinValue = 0
        Me.numSecondWINS4.Name = "numSecondWINS4"
        Me.numSecondWINS4.RefreshWindow = Nothing
        Me.numSecondWINS4.Size = New System.Drawing.Size(85, 20)
        Me.numSecondWINS4.StopChangeEvent = True
        Me.numSecondWINS4.TabIndex = 47
        Me.numSecondWINS4.TextIdent = ""
        Me.numSecondWINS4.TransparentBackground = False
        Me.numSecondWINS4.UnitNo = -1
        Me.numSecondWINS4.Value = 1
        '
        'numSecondWINS3
        '
        Me.numSecondWINS3.BackColor = System.Drawing.SystemColors.Window
        Me.numSecondWINS3.DataIdent = ""
        Me.numSecondWINS3.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numSecondWINS3.DecimalDigits = 0
        Me.numSecondWINS3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numSecondWINS3.ForeColor = System.Drawing.Color.Black
        Me.numSecondWINS3.Location = New System.Drawing.Point(401, 197)
        Me.numSecondWINS3.MaxValue = 255
        Me.numSecondWINS3.Measurement = 5
        Me.numSecondWINS3.MinValue = 0
        Me.numSecondWINS3.Name = "numSecondWINS3"
        Me.numSecondWINS3.RefreshWindow = Nothing
        Me.numSecondWINS3.Size = New System.Drawing.Size(85, 20)
        Me.numSecondWINS3.StopChangeEvent = True
        Me.numSecondWINS3.TabIndex = 46
        Me.numSecondWINS3.TextIdent = ""
        Me.numSecondWINS3.TransparentBackground = False
        Me.numSecondWINS3.UnitNo = -1
        Me.numSecondWINS3.Value = 5
        '
        'numSecondWINS2
        '
        Me.numSecondWINS2.BackColor = System.Drawing.SystemColors.Window
        Me.numSecondWINS2.DataIdent = ""
        Me.numSecondWINS2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numSecondWINS2.DecimalDigits = 0
        Me.numSecondWINS2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numSecondWINS2.ForeColor = System.Drawing.Color.Black
        Me.numSecondWINS2.Location = New System.Drawing.Point(311, 197)
        Me.numSecondWINS2.MaxValue = 255
        Me.numSecondWINS2.Measurement = 5
        Me.numSecondWINS2.MinValue = 0
        Me.numSecondWINS2.Name = "numSecondWINS2"
        Me.numSecondWINS2.RefreshWindow = Nothing
        Me.numSecondWINS2.Size = New System.Drawing.Size(85, 20)
        Me.numSecondWINS2.StopChangeEvent = True
        Me.numSecondWINS2.TabIndex = 45
        Me.numSecondWINS2.TextIdent = ""
        Me.numSecondWINS2.TransparentBackground = False
        Me.numSecondWINS2.UnitNo = -1
        Me.numSecondWINS2.Value = 5
        '
        'numSecondWINS1
        '
        Me.numSecondWINS1.BackColor = System.Drawing.SystemColors.Window
        Me.numSecondWINS1.DataIdent = ""
        Me.numSecondWINS1.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numSecondWINS1.DecimalDigits = 0
        Me.numSecondWINS1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numSecondWINS1.ForeColor = System.Drawing.Color.Black
        Me.numSecondWINS1.Location = New System.Drawing.Point(220, 197)
        Me.numSecondWINS1.MaxValue = 223
        Me.numSecondWINS1.Measurement = 10
        Me.numSecondWINS1.MinValue = 0
        Me.numSecondWINS1.Name = "numSecondWINS1"
        Me.numSecondWINS1.RefreshWindow = Nothing
        Me.numSecondWINS1.Size = New System.Drawing.Size(85, 20)
        Me.numSecondWINS1.StopChangeEvent = True
        Me.numSecondWINS1.TabIndex = 44
        Me.numSecondWINS1.TextIdent = ""
        Me.numSecondWINS1.TransparentBackground = False
        Me.numSecondWINS1.UnitNo = -1
        Me.numSecondWINS1.Value = 10
        '
        'numPrimWINS4
        '
        Me.numPrimWINS4.BackColor = System.Drawing.SystemColors.Window
        Me.numPrimWINS4.DataIdent = ""
        Me.numPrimWINS4.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numPrimWINS4.DecimalDigits = 0
        Me.numPrimWINS4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPrimWINS4.ForeColor = System.Drawing.Color.Black
        Me.numPrimWINS4.Location = New System.Drawing.Point(490, 172)
        Me.numPrimWINS4.MaxValue = 255
        Me.numPrimWINS4.Measurement = 1
        Me.numPrimWINS4.MinValue = 0
        Me.numPrimWINS4.Name = "numPrimWINS4"
        Me.numPrimWINS4.RefreshWindow = Nothing
        Me.numPrimWINS4.Size = New System.Drawing.Size(85, 20)
        Me.numPrimWINS4.StopChangeEvent = True
        Me.numPrimWINS4.TabIndex = 43
        Me.numPrimWINS4.TextIdent = ""
        Me.numPrimWINS4.TransparentBackground = False
        Me.numPrimWINS4.UnitNo = -1
        Me.numPrimWINS4.Value = 1
        '
        'numPrimWINS3
        '
        Me.numPrimWINS3.BackColor = System.Drawing.SystemColors.Window
        Me.numPrimWINS3.DataIdent = ""
        Me.numPrimWINS3.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numPrimWINS3.DecimalDigits = 0
        Me.numPrimWINS3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPrimWINS3.ForeColor = System.Drawing.Color.Black
        Me.numPrimWINS3.Location = New System.Drawing.Point(401, 172)
        Me.numPrimWINS3.MaxValue = 255
        Me.numPrimWINS3.Measurement = 5
        Me.numPrimWINS3.MinValue = 0
        Me.numPrimWINS3.Name = "numPrimWINS3"
        Me.numPrimWINS3.RefreshWindow = Nothing
        Me.numPrimWINS3.Size = New System.Drawing.Size(85, 20)
        Me.numPrimWINS3.StopChangeEvent = True
        Me.numPrimWINS3.TabIndex = 42
        Me.numPrimWINS3.TextIdent = ""
        Me.numPrimWINS3.TransparentBackground = False
        Me.numPrimWINS3.UnitNo = -1
        Me.numPrimWINS3.Value = 5
        '
        'numPrimWINS2
        '
        Me.numPrimWINS2.BackColor = System.Drawing.SystemColors.Window
        Me.numPrimWINS2.DataIdent = ""
        Me.numPrimWINS2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numPrimWINS2.DecimalDigits = 0
        Me.numPrimWINS2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPrimWINS2.ForeColor = System.Drawing.Color.Black
        Me.numPrimWINS2.Location = New System.Drawing.Point(311, 172)
        Me.numPrimWINS2.MaxValue = 255
        Me.numPrimWINS2.Measurement = 5
        Me.numPrimWINS2.MinValue = 0
        Me.numPrimWINS2.Name = "numPrimWINS2"
        Me.numPrimWINS2.RefreshWindow = Nothing
        Me.numPrimWINS2.Size = New System.Drawing.Size(85, 20)
        Me.numPrimWINS2.StopChangeEvent = True
        Me.numPrimWINS2.TabIndex = 41
        Me.numPrimWINS2.TextIdent = ""
        Me.numPrimWINS2.TransparentBackground = False
        Me.numPrimWINS2.UnitNo = -1
        Me.numPrimWINS2.Value = 5
        '
        'numPrimWINS1
        '
        Me.numPrimWINS1.BackColor = System.Drawing.SystemColors.Window
        Me.numPrimWINS1.DataIdent = ""
        Me.numPrimWINS1.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numPrimWINS1.DecimalDigits = 0
        Me.numPrimWINS1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPrimWINS1.ForeColor = System.Drawing.Color.Black
        Me.numPrimWINS1.Location = New System.Drawing.Point(220, 172)
        Me.numPrimWINS1.MaxValue = 223
        Me.numPrimWINS1.Measurement = 10
        Me.numPrimWINS1.MinValue = 0
        Me.numPrimWINS1.Name = "numPrimWINS1"
        Me.numPrimWINS1.RefreshWindow = Nothing
        Me.numPrimWINS1.Size = New System.Drawing.Size(85, 20)
        Me.numPrimWINS1.StopChangeEvent = True
        Me.numPrimWINS1.TabIndex = 40
        Me.numPrimWINS1.TextIdent = ""
        Me.numPrimWINS1.TransparentBackground = False
        Me.numPrimWINS1.UnitNo = -1
        Me.numPrimWINS1.Value = 10
        '
        'lblDHCPIPAddress
        '
        Me.lblDHCPIPAddress.BackColor = System.Drawing.SystemColors.Control
        Me.lblDHCPIPAddress.DataIdent = ""
        Me.lblDHCPIPAddress.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.lblDHCPIPAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDHCPIPAddress.Location = New System.Drawing.Point(400, 25)
        Me.lblDHCPIPAddress.Name = "lblDHCPIPAddress"
        Me.lblDHCPIPAddress.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDHCPIPAddress.RefreshWindow = Nothing
        Me.lblDHCPIPAddress.Size = New System.Drawing.Size(180, 20)
        Me.lblDHCPIPAddress.StopChangeEvent = True
        Me.lblDHCPIPAddress.TabIndex = 25
        Me.lblDHCPIPAddress.Text = "0.0.0.1"
        Me.lblDHCPIPAddress.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDHCPIPAddress.TextIdent = ""
        Me.lblDHCPIPAddress.TransparentBackground = True
        Me.lblDHCPIPAddress.UnitNo = -1
        '
        'numServer4
        '
        Me.numServer4.BackColor = System.Drawing.SystemColors.Window
        Me.numServer4.DataIdent = ""
        Me.numServer4.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numServer4.DecimalDigits = 0
        Me.numServer4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numServer4.ForeColor = System.Drawing.Color.Black
        Me.numServer4.Location = New System.Drawing.Point(490, 147)
        Me.numServer4.MaxValue = 255
        Me.numServer4.Measurement = 1
        Me.numServer4.MinValue = 0
        Me.numServer4.Name = "numServer4"
        Me.numServer4.RefreshWindow = Nothing
        Me.numServer4.Size = New System.Drawing.Size(85, 20)
        Me.numServer4.StopChangeEvent = True
        Me.numServer4.TabIndex = 23
        Me.numServer4.TextIdent = ""
        Me.numServer4.TransparentBackground = False
        Me.numServer4.UnitNo = -1
        Me.numServer4.Value = 1
        '
        'numServer3
        '
        Me.numServer3.BackColor = System.Drawing.SystemColors.Window
        Me.numServer3.DataIdent = ""
        Me.numServer3.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numServer3.DecimalDigits = 0
        Me.numServer3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numServer3.ForeColor = System.Drawing.Color.Black
        Me.numServer3.Location = New System.Drawing.Point(401, 147)
        Me.numServer3.MaxValue = 255
        Me.numServer3.Measurement = 5
        Me.numServer3.MinValue = 0
        Me.numServer3.Name = "numServer3"
        Me.numServer3.RefreshWindow = Nothing
        Me.numServer3.Size = New System.Drawing.Size(85, 20)
        Me.numServer3.StopChangeEvent = True
        Me.numServer3.TabIndex = 22
        Me.numServer3.TextIdent = ""
        Me.numServer3.TransparentBackground = False
        Me.numServer3.UnitNo = -1
        Me.numServer3.Value = 5
        '
        'numServer2
        '
        Me.numServer2.BackColor = System.Drawing.SystemColors.Window
        Me.numServer2.DataIdent = ""
        Me.numServer2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numServer2.DecimalDigits = 0
        Me.numServer2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numServer2.ForeColor = System.Drawing.Color.Black
        Me.numServer2.Location = New System.Drawing.Point(311, 147)
        Me.numServer2.MaxValue = 255
        Me.numServer2.Measurement = 5
        Me.numServer2.MinValue = 0
        Me.numServer2.Name = "numServer2"
        Me.numServer2.RefreshWindow = Nothing
        Me.numServer2.Size = New System.Drawing.Size(85, 20)
        Me.numServer2.StopChangeEvent = True
        Me.numServer2.TabIndex = 21
        Me.numServer2.TextIdent = ""
        Me.numServer2.TransparentBackground = False
        Me.numServer2.UnitNo = -1
        Me.numServer2.Value = 5
        '
        'numServer1
        '
        Me.numServer1.BackColor = System.Drawing.SystemColors.Window
        Me.numServer1.DataIdent = ""
        Me.numServer1.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numServer1.DecimalDigits = 0
        Me.numServer1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numServer1.ForeColor = System.Drawing.Color.Black
        Me.numServer1.Location = New System.Drawing.Point(220, 147)
        Me.numServer1.MaxValue = 223
        Me.numServer1.Measurement = 10
        Me.numServer1.MinValue = 1
        Me.numServer1.Name = "numServer1"
        Me.numServer1.RefreshWindow = Nothing
        Me.numServer1.Size = New System.Drawing.Size(85, 20)
        Me.numServer1.StopChangeEvent = True
        Me.numServer1.TabIndex = 20
        Me.numServer1.TextIdent = ""
        Me.numServer1.TransparentBackground = False
        Me.numServer1.UnitNo = -1
        Me.numServer1.Value = 10
        '
        'numGateway4
        '
        Me.numGateway4.BackColor = System.Drawing.SystemColors.Window
        Me.numGateway4.DataIdent = ""
        Me.numGateway4.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numGateway4.DecimalDigits = 0
        Me.numGateway4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numGateway4.ForeColor = System.Drawing.Color.Black
        Me.numGateway4.Location = New System.Drawing.Point(490, 122)
        Me.numGateway4.MaxValue = 255
        Me.numGateway4.Measurement = 1
        Me.numGateway4.MinValue = 0
        Me.numGateway4.Name = "numGateway4"
        Me.numGateway4.RefreshWindow = Nothing
        Me.numGateway4.Size = New System.Drawing.Size(85, 20)
        Me.numGateway4.StopChangeEvent = True
        Me.numGateway4.TabIndex = 19
        Me.numGateway4.TextIdent = ""
        Me.numGateway4.TransparentBackground = False
        Me.numGateway4.UnitNo = -1
        Me.numGateway4.Value = 1
        '
        'numGateway3
        '
        Me.numGateway3.BackColor = System.Drawing.SystemColors.Window
        Me.numGateway3.DataIdent = ""
        Me.numGateway3.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numGateway3.DecimalDigits = 0
        Me.numGateway3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numGateway3.ForeColor = System.Drawing.Color.Black
        Me.numGateway3.Location = New System.Drawing.Point(401, 122)
        Me.numGateway3.MaxValue = 255
        Me.numGateway3.Measurement = 100
        Me.numGateway3.MinValue = 0
        Me.numGateway3.Name = "numGateway3"
        Me.numGateway3.RefreshWindow = Nothing
        Me.numGateway3.Size = New System.Drawing.Size(85, 20)
        Me.numGateway3.StopChangeEvent = True
        Me.numGateway3.TabIndex = 18
        Me.numGateway3.TextIdent = ""
        Me.numGateway3.TransparentBackground = False
        Me.numGateway3.UnitNo = -1
        Me.numGateway3.Value = 100
        '
        'numGateway2
        '
        Me.numGateway2.BackColor = System.Drawing.SystemColors.Window
        Me.numGateway2.DataIdent = ""
        Me.numGateway2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numGateway2.DecimalDigits = 0
        Me.numGateway2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numGateway2.ForeColor = System.Drawing.Color.Black
        Me.numGateway2.Location = New System.Drawing.Point(311, 122)
        Me.numGateway2.MaxValue = 255
        Me.numGateway2.Measurement = 168
        Me.numGateway2.MinValue = 0
        Me.numGateway2.Name = "numGateway2"
        Me.numGateway2.RefreshWindow = Nothing
        Me.numGateway2.Size = New System.Drawing.Size(85, 20)
        Me.numGateway2.StopChangeEvent = True
        Me.numGateway2.TabIndex = 17
        Me.numGateway2.TextIdent = ""
        Me.numGateway2.TransparentBackground = False
        Me.numGateway2.UnitNo = -1
        Me.numGateway2.Value = 168
        '
        'numGateway1
        '
        Me.numGateway1.BackColor = System.Drawing.SystemColors.Window
        Me.numGateway1.DataIdent = ""
        Me.numGateway1.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numGateway1.DecimalDigits = 0
        Me.numGateway1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numGateway1.ForeColor = System.Drawing.Color.Black
        Me.numGateway1.Location = New System.Drawing.Point(220, 122)
        Me.numGateway1.MaxValue = 223
        Me.numGateway1.Measurement = 192
        Me.numGateway1.MinValue = 1
        Me.numGateway1.Name = "numGateway1"
        Me.numGateway1.RefreshWindow = Nothing
        Me.numGateway1.Size = New System.Drawing.Size(85, 20)
        Me.numGateway1.StopChangeEvent = True
        Me.numGateway1.TabIndex = 16
        Me.numGateway1.TextIdent = ""
        Me.numGateway1.TransparentBackground = False
        Me.numGateway1.UnitNo = -1
        Me.numGateway1.Value = 192
        '
        'numMask4
        '
        Me.numMask4.BackColor = System.Drawing.SystemColors.Window
        Me.numMask4.DataIdent = ""
        Me.numMask4.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numMask4.DecimalDigits = 0
        Me.numMask4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numMask4.ForeColor = System.Drawing.Color.Black
        Me.numMask4.Location = New System.Drawing.Point(490, 97)
        Me.numMask4.MaxValue = 255
        Me.numMask4.Measurement = 0
        Me.numMask4.MinValue = 0
        Me.numMask4.Name = "numMask4"
        Me.numMask4.RefreshWindow = Nothing
        Me.numMask4.Size = New System.Drawing.Size(85, 20)
        Me.numMask4.StopChangeEvent = True
        Me.numMask4.TabIndex = 15
        Me.numMask4.TextIdent = ""
        Me.numMask4.TransparentBackground = False
        Me.numMask4.UnitNo = -1
        Me.numMask4.Value = 0
        '
        'numMask3
        '
        Me.numMask3.BackColor = System.Drawing.SystemColors.Window
        Me.numMask3.DataIdent = ""
        Me.numMask3.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numMask3.DecimalDigits = 0
        Me.numMask3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numMask3.ForeColor = System.Drawing.Color.Black
        Me.numMask3.Location = New System.Drawing.Point(401, 97)
        Me.numMask3.MaxValue = 255
        Me.numMask3.Measurement = 255
        Me.numMask3.MinValue = 0
        Me.numMask3.Name = "numMask3"
        Me.numMask3.RefreshWindow = Nothing
        Me.numMask3.Size = New System.Drawing.Size(85, 20)
        Me.numMask3.StopChangeEvent = True
        Me.numMask3.TabIndex = 14
        Me.numMask3.TextIdent = ""
        Me.numMask3.TransparentBackground = False
        Me.numMask3.UnitNo = -1
        Me.numMask3.Value = 255
        '
        'numMask2
        '
        Me.numMask2.BackColor = System.Drawing.SystemColors.Window
        Me.numMask2.DataIdent = ""
        Me.numMask2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numMask2.DecimalDigits = 0
        Me.numMask2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numMask2.ForeColor = System.Drawing.Color.Black
        Me.numMask2.Location = New System.Drawing.Point(311, 97)
        Me.numMask2.MaxValue = 255
        Me.numMask2.Measurement = 255
        Me.numMask2.MinValue = 0
        Me.numMask2.Name = "numMask2"
        Me.numMask2.RefreshWindow = Nothing
        Me.numMask2.Size = New System.Drawing.Size(85, 20)
        Me.numMask2.StopChangeEvent = True
        Me.numMask2.TabIndex = 13
        Me.numMask2.TextIdent = ""
        Me.numMask2.TransparentBackground = False
        Me.numMask2.UnitNo = -1
        Me.numMask2.Value = 255
        '
        'numMask1
        '
        Me.numMask1.BackColor = System.Drawing.SystemColors.Window
        Me.numMask1.DataIdent = ""
        Me.numMask1.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numMask1.DecimalDigits = 0
        Me.numMask1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numMask1.ForeColor = System.Drawing.Color.Black
        Me.numMask1.Location = New System.Drawing.Point(220, 97)
        Me.numMask1.MaxValue = 255
        Me.numMask1.Measurement = 255
        Me.numMask1.MinValue = 0
        Me.numMask1.Name = "numMask1"
        Me.numMask1.RefreshWindow = Nothing
        Me.numMask1.Size = New System.Drawing.Size(85, 20)
        Me.numMask1.StopChangeEvent = True
        Me.numMask1.TabIndex = 12
        Me.numMask1.TextIdent = ""
        Me.numMask1.TransparentBackground = False
        Me.numMask1.UnitNo = -1
        Me.numMask1.Value = 255
        '
        'numIP4
        '
        Me.numIP4.BackColor = System.Drawing.SystemColors.Window
        Me.numIP4.DataIdent = ""
        Me.numIP4.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numIP4.DecimalDigits = 0
        Me.numIP4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numIP4.ForeColor = System.Drawing.Color.Black
        Me.numIP4.Location = New System.Drawing.Point(490, 72)
        Me.numIP4.MaxValue = 255
        Me.numIP4.Measurement = 100
        Me.numIP4.MinValue = 0
        Me.numIP4.Name = "numIP4"
        Me.numIP4.RefreshWindow = Nothing
        Me.numIP4.Size = New System.Drawing.Size(85, 20)
        Me.numIP4.StopChangeEvent = True
        Me.numIP4.TabIndex = 11
        Me.numIP4.TextIdent = ""
        Me.numIP4.TransparentBackground = False
        Me.numIP4.UnitNo = -1
        Me.numIP4.Value = 100
        '
        'numIP3
        '
        Me.numIP3.BackColor = System.Drawing.SystemColors.Window
        Me.numIP3.DataIdent = ""
        Me.numIP3.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numIP3.DecimalDigits = 0
        Me.numIP3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numIP3.ForeColor = System.Drawing.Color.Black
        Me.numIP3.Location = New System.Drawing.Point(401, 72)
        Me.numIP3.MaxValue = 255
        Me.numIP3.Measurement = 100
        Me.numIP3.MinValue = 0
        Me.numIP3.Name = "numIP3"
        Me.numIP3.RefreshWindow = Nothing
        Me.numIP3.Size = New System.Drawing.Size(85, 20)
        Me.numIP3.StopChangeEvent = True
        Me.numIP3.TabIndex = 10
        Me.numIP3.TextIdent = ""
        Me.numIP3.TransparentBackground = False
        Me.numIP3.UnitNo = -1
        Me.numIP3.Value = 100
        '
        'numIP2
        '
        Me.numIP2.BackColor = System.Drawing.SystemColors.Window
        Me.numIP2.DataIdent = ""
        Me.numIP2.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numIP2.DecimalDigits = 0
        Me.numIP2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numIP2.ForeColor = System.Drawing.Color.Black
        Me.numIP2.Location = New System.Drawing.Point(311, 72)
        Me.numIP2.MaxValue = 255
        Me.numIP2.Measurement = 168
        Me.numIP2.MinValue = 0
        Me.numIP2.Name = "numIP2"
        Me.numIP2.RefreshWindow = Nothing
        Me.numIP2.Size = New System.Drawing.Size(85, 20)
        Me.numIP2.StopChangeEvent = True
        Me.numIP2.TabIndex = 9
        Me.numIP2.TextIdent = ""
        Me.numIP2.TransparentBackground = False
        Me.numIP2.UnitNo = -1
        Me.numIP2.Value = 168
        '
        'numIP1
        '
        Me.numIP1.BackColor = System.Drawing.SystemColors.Window
        Me.numIP1.DataIdent = ""
        Me.numIP1.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.numIP1.DecimalDigits = 0
        Me.numIP1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numIP1.ForeColor = System.Drawing.Color.Black
        Me.numIP1.Location = New System.Drawing.Point(220, 72)
        Me.numIP1.MaxValue = 223
        Me.numIP1.Measurement = 192
        Me.numIP1.MinValue = 1
        Me.numIP1.Name = "numIP1"
        Me.numIP1.RefreshWindow = Nothing
        Me.numIP1.Size = New System.Drawing.Size(85, 20)
        Me.numIP1.StopChangeEvent = True
        Me.numIP1.TabIndex = 8
        Me.numIP1.TextIdent = ""
        Me.numIP1.TransparentBackground = False
        Me.numIP1.UnitNo = -1
        Me.numIP1.Value = 192
        '
        'lblDNSServer
        '
        Me.lblDNSServer.BackColor = System.Drawing.SystemColors.Control
        Me.lblDNSServer.DataIdent = ""
        Me.lblDNSServer.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.lblDNSServer.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDNSServer.Location = New System.Drawing.Point(20, 150)
        Me.lblDNSServer.Name = "lblDNSServer"
        Me.lblDNSServer.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDNSServer.RefreshWindow = Nothing
        Me.lblDNSServer.Size = New System.Drawing.Size(160, 20)
        Me.lblDNSServer.StopChangeEvent = True
        Me.lblDNSServer.TabIndex = 7
        Me.lblDNSServer.Text = "DNSServer"
        Me.lblDNSServer.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDNSServer.TextIdent = ""
        Me.lblDNSServer.TransparentBackground = True
        Me.lblDNSServer.UnitNo = -1
        '
        'lblGateway
        '
        Me.lblGateway.BackColor = System.Drawing.SystemColors.Control
        Me.lblGateway.DataIdent = ""
        Me.lblGateway.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.lblGateway.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblGateway.Location = New System.Drawing.Point(40, 125)
        Me.lblGateway.Name = "lblGateway"
        Me.lblGateway.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblGateway.RefreshWindow = Nothing
        Me.lblGateway.Size = New System.Drawing.Size(160, 20)
        Me.lblGateway.StopChangeEvent = True
        Me.lblGateway.TabIndex = 4
        Me.lblGateway.Text = "DefaultGateway"
        Me.lblGateway.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblGateway.TextIdent = ""
        Me.lblGateway.TransparentBackground = True
        Me.lblGateway.UnitNo = -1
        '
        'lblSubnetMask
        '
        Me.lblSubnetMask.BackColor = System.Drawing.SystemColors.Control
        Me.lblSubnetMask.DataIdent = ""
        Me.lblSubnetMask.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.lblSubnetMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSubnetMask.Location = New System.Drawing.Point(40, 100)
        Me.lblSubnetMask.Name = "lblSubnetMask"
        Me.lblSubnetMask.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSubnetMask.RefreshWindow = Nothing
        Me.lblSubnetMask.Size = New System.Drawing.Size(160, 20)
        Me.lblSubnetMask.StopChangeEvent = True
        Me.lblSubnetMask.TabIndex = 3
        Me.lblSubnetMask.Text = "SubnetMask"
        Me.lblSubnetMask.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSubnetMask.TextIdent = ""
        Me.lblSubnetMask.TransparentBackground = True
        Me.lblSubnetMask.UnitNo = -1
        '
        'lblIPAddress
        '
        Me.lblIPAddress.BackColor = System.Drawing.SystemColors.Control
        Me.lblIPAddress.DataIdent = ""
        Me.lblIPAddress.DataType = FZ_CustomControl.DATATYPE.DATA_WORD_D
        Me.lblIPAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblIPAddress.Location = New System.Drawing.Point(40, 75)
        Me.lblIPAddress.Name = "lblIPAddress"
        Me.lblIPAddress.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblIPAddress.RefreshWindow = Nothing
        Me.lblIPAddress.Size = New System.Drawing.Size(160, 20)
        Me.lblIPAddress.StopChangeEvent = True
        Me.lblIPAddress.TabIndex = 2
        Me.lblIPAddress.Text = "IPAddress"
        Me.lblIPAddress.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblIPAddress.TextIdent = ""
        Me.lblIPAddress.TransparentBackground = True
        Me.lblIPAddress.UnitNo = -1
        '
        'rdoFollowIP
        '
        Me.rdoFollowIP.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFollowIP.Location = New System.Drawing.Point(20, 50)
        Me.rdoFollowIP.Name = "rdoFollowIP"
        Me.rdoFollowIP.Size = New System.Drawing.Size(300, 20)
        Me.rdoFollowIP.TabIndex = 1
        Me.rdoFollowIP.Text = "UseFollowingIP"
        '
        'rdoIPAuto
        '
        Me.rdoIPAuto.Checked = True
        Me.rdoIPAuto.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoIPAuto.Location = New System.Drawing.Point(20, 25)
        Me.rdoIPAuto.Name = "rdoIPAuto"
        Me.rdoIPAuto.Size = New System.Drawing.Size(300, 20)
        Me.rdoIPAuto.TabIndex = 0
        Me.rdoIPAuto.TabStop = True
        Me.rdoIPAuto.Text = "Obtain an IP address automatically"
        '
        'EthernetSetting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.pnlTCPIP2)
        Me.Controls.Add(Me.pnlTCPIP)
        Me.Name = "EthernetSetting"
        Me.Size = New System.Drawing.Size(600, 463)
        Me.pnlTCPIP2.ResumeLayout(False)
        Me.pnlTCPIP.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
