<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EthernetSetting2
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlTCPIP = New FZ_CustomControl.GroupPanel()
        Me.lblSecondWINS1 = New FZ_CustomControl.LabelEx()
        Me.lblPrimWINS1 = New FZ_CustomControl.LabelEx()
        Me.numSecondWINS4 = New FZ_CustomControl.NumericBox()
        Me.numSecondWINS3 = New FZ_CustomControl.NumericBox()
        Me.numSecondWINS2 = New FZ_CustomControl.NumericBox()
        Me.numSecondWINS1 = New FZ_CustomControl.NumericBox()
        Me.numPrimWINS4 = New FZ_CustomControl.NumericBox()
        Me.numPrimWINS3 = New FZ_CustomControl.NumericBox()
        Me.numPrimWINS2 = New FZ_CustomControl.NumericBox()
        Me.numPrimWINS1 = New FZ_CustomControl.NumericBox()
        Me.lblDHCPIPAddress = New FZ_CustomControl.LabelEx()
        Me.numServer4 = New FZ_CustomControl.NumericBox()
        Me.numServer3 = New FZ_CustomControl.NumericBox()
        Me.numServer2 = New FZ_CustomControl.NumericBox()
        Me.numServer1 = New FZ_CustomControl.NumericBox()
        Me.numGateway4 = New FZ_CustomControl.NumericBox()
        Me.numGateway3 = New FZ_CustomControl.NumericBox()
        Me.numGateway2 = New FZ_CustomControl.NumericBox()
        Me.numGateway1 = New FZ_CustomControl.NumericBox()
        Me.numMask4 = New FZ_CustomControl.NumericBox()
        Me.numMask3 = New FZ_CustomControl.NumericBox()
        Me.numMask2 = New FZ_CustomControl.NumericBox()
        Me.numMask1 = New FZ_CustomControl.NumericBox()
        Me.numIP4 = New FZ_CustomControl.NumericBox()
        Me.numIP3 = New FZ_CustomControl.NumericBox()
        Me.numIP2 = New FZ_CustomControl.NumericBox()
        Me.numIP1 = New FZ_CustomControl.NumericBox()
        Me.lblDNSServer = New FZ_CustomControl.LabelEx()
        Me.lblGateway = New FZ_CustomControl.LabelEx()
        Me.lblSubnetMask = New FZ_CustomControl.LabelEx()
        Me.lblIPAddress = New FZ_CustomControl.LabelEx()
        Me.rdoFollowIP = New System.Windows.Forms.RadioButton()
        Me.rdoIPAuto = New System.Windows.Forms.RadioButton()
        Me.cmbAdapterName = New System.Windows.Forms.ComboBox()
        Me.pnlTCPIP.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTCPIP
        '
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
        Me.pnlTCPIP.Location = New System.Drawing.Point(0, 40)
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
        Me.lblSecondWINS1.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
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
        Me.lblPrimWINS1.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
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
        Me.numSecondWINS4.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numSecondWINS4.DecimalDigits = CType(0, Short)
        Me.numSecondWINS4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numSecondWINS4.ForeColor = System.Drawing.Color.Black
        Me.numSecondWINS4.Location = New System.Drawing.Point(490, 197)
        Me.numSecondWINS4.MaxValue = 255.0R
        Me.numSecondWINS4.Measurement = 1.0R
        Me.numSecondWINS4.MinValue = 0.0R
        Me.numSecondWINS4.Name = "numSecondWINS4"
        Me.numSecondWINS4.RefreshWindow = Nothing
        Me.numSecondWINS4.Size = New System.Drawing.Size(85, 20)
        Me.numSecondWINS4.StopChangeEvent = True
        Me.numSecondWINS4.TabIndex = 47
        Me.numSecondWINS4.TextIdent = ""
        Me.numSecondWINS4.TransparentBackground = False
        Me.numSecondWINS4.UnitNo = -1
        Me.numSecondWINS4.Value = 1.0R
        '
        'numSecondWINS3
        '
        Me.numSecondWINS3.BackColor = System.Drawing.SystemColors.Window
        Me.numSecondWINS3.DataIdent = ""
        Me.numSecondWINS3.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numSecondWINS3.DecimalDigits = CType(0, Short)
        Me.numSecondWINS3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numSecondWINS3.ForeColor = System.Drawing.Color.Black
        Me.numSecondWINS3.Location = New System.Drawing.Point(401, 197)
        Me.numSecondWINS3.MaxValue = 255.0R
        Me.numSecondWINS3.Measurement = 5.0R
        Me.numSecondWINS3.MinValue = 0.0R
        Me.numSecondWINS3.Name = "numSecondWINS3"
        Me.numSecondWINS3.RefreshWindow = Nothing
        Me.numSecondWINS3.Size = New System.Drawing.Size(85, 20)
        Me.numSecondWINS3.StopChangeEvent = True
        Me.numSecondWINS3.TabIndex = 46
        Me.numSecondWINS3.TextIdent = ""
        Me.numSecondWINS3.TransparentBackground = False
        Me.numSecondWINS3.UnitNo = -1
        Me.numSecondWINS3.Value = 5.0R
        '
        'numSecondWINS2
        '
        Me.numSecondWINS2.BackColor = System.Drawing.SystemColors.Window
        Me.numSecondWINS2.DataIdent = ""
        Me.numSecondWINS2.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numSecondWINS2.DecimalDigits = CType(0, Short)
        Me.numSecondWINS2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numSecondWINS2.ForeColor = System.Drawing.Color.Black
        Me.numSecondWINS2.Location = New System.Drawing.Point(311, 197)
        Me.numSecondWINS2.MaxValue = 255.0R
        Me.numSecondWINS2.Measurement = 5.0R
        Me.numSecondWINS2.MinValue = 0.0R
        Me.numSecondWINS2.Name = "numSecondWINS2"
        Me.numSecondWINS2.RefreshWindow = Nothing
        Me.numSecondWINS2.Size = New System.Drawing.Size(85, 20)
        Me.numSecondWINS2.StopChangeEvent = True
        Me.numSecondWINS2.TabIndex = 45
        Me.numSecondWINS2.TextIdent = ""
        Me.numSecondWINS2.TransparentBackground = False
        Me.numSecondWINS2.UnitNo = -1
        Me.numSecondWINS2.Value = 5.0R
        '
        'numSecondWINS1
        '
        Me.numSecondWINS1.BackColor = System.Drawing.SystemColors.Window
        Me.numSecondWINS1.DataIdent = ""
        Me.numSecondWINS1.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numSecondWINS1.DecimalDigits = CType(0, Short)
        Me.numSecondWINS1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numSecondWINS1.ForeColor = System.Drawing.Color.Black
        Me.numSecondWINS1.Location = New System.Drawing.Point(220, 197)
        Me.numSecondWINS1.MaxValue = 223.0R
        Me.numSecondWINS1.Measurement = 10.0R
        Me.numSecondWINS1.MinValue = 0.0R
        Me.numSecondWINS1.Name = "numSecondWINS1"
        Me.numSecondWINS1.RefreshWindow = Nothing
        Me.numSecondWINS1.Size = New System.Drawing.Size(85, 20)
        Me.numSecondWINS1.StopChangeEvent = True
        Me.numSecondWINS1.TabIndex = 44
        Me.numSecondWINS1.TextIdent = ""
        Me.numSecondWINS1.TransparentBackground = False
        Me.numSecondWINS1.UnitNo = -1
        Me.numSecondWINS1.Value = 10.0R
        '
        'numPrimWINS4
        '
        Me.numPrimWINS4.BackColor = System.Drawing.SystemColors.Window
        Me.numPrimWINS4.DataIdent = ""
        Me.numPrimWINS4.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numPrimWINS4.DecimalDigits = CType(0, Short)
        Me.numPrimWINS4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPrimWINS4.ForeColor = System.Drawing.Color.Black
        Me.numPrimWINS4.Location = New System.Drawing.Point(490, 172)
        Me.numPrimWINS4.MaxValue = 255.0R
        Me.numPrimWINS4.Measurement = 1.0R
        Me.numPrimWINS4.MinValue = 0.0R
        Me.numPrimWINS4.Name = "numPrimWINS4"
        Me.numPrimWINS4.RefreshWindow = Nothing
        Me.numPrimWINS4.Size = New System.Drawing.Size(85, 20)
        Me.numPrimWINS4.StopChangeEvent = True
        Me.numPrimWINS4.TabIndex = 43
        Me.numPrimWINS4.TextIdent = ""
        Me.numPrimWINS4.TransparentBackground = False
        Me.numPrimWINS4.UnitNo = -1
        Me.numPrimWINS4.Value = 1.0R
        '
        'numPrimWINS3
        '
        Me.numPrimWINS3.BackColor = System.Drawing.SystemColors.Window
        Me.numPrimWINS3.DataIdent = ""
        Me.numPrimWINS3.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numPrimWINS3.DecimalDigits = CType(0, Short)
        Me.numPrimWINS3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPrimWINS3.ForeColor = System.Drawing.Color.Black
        Me.numPrimWINS3.Location = New System.Drawing.Point(401, 172)
        Me.numPrimWINS3.MaxValue = 255.0R
        Me.numPrimWINS3.Measurement = 5.0R
        Me.numPrimWINS3.MinValue = 0.0R
        Me.numPrimWINS3.Name = "numPrimWINS3"
        Me.numPrimWINS3.RefreshWindow = Nothing
        Me.numPrimWINS3.Size = New System.Drawing.Size(85, 20)
        Me.numPrimWINS3.StopChangeEvent = True
        Me.numPrimWINS3.TabIndex = 42
        Me.numPrimWINS3.TextIdent = ""
        Me.numPrimWINS3.TransparentBackground = False
        Me.numPrimWINS3.UnitNo = -1
        Me.numPrimWINS3.Value = 5.0R
        '
        'numPrimWINS2
        '
        Me.numPrimWINS2.BackColor = System.Drawing.SystemColors.Window
        Me.numPrimWINS2.DataIdent = ""
        Me.numPrimWINS2.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numPrimWINS2.DecimalDigits = CType(0, Short)
        Me.numPrimWINS2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPrimWINS2.ForeColor = System.Drawing.Color.Black
        Me.numPrimWINS2.Location = New System.Drawing.Point(311, 172)
        Me.numPrimWINS2.MaxValue = 255.0R
        Me.numPrimWINS2.Measurement = 5.0R
        Me.numPrimWINS2.MinValue = 0.0R
        Me.numPrimWINS2.Name = "numPrimWINS2"
        Me.numPrimWINS2.RefreshWindow = Nothing
        Me.numPrimWINS2.Size = New System.Drawing.Size(85, 20)
        Me.numPrimWINS2.StopChangeEvent = True
        Me.numPrimWINS2.TabIndex = 41
        Me.numPrimWINS2.TextIdent = ""
        Me.numPrimWINS2.TransparentBackground = False
        Me.numPrimWINS2.UnitNo = -1
        Me.numPrimWINS2.Value = 5.0R
        '
        'numPrimWINS1
        '
        Me.numPrimWINS1.BackColor = System.Drawing.SystemColors.Window
        Me.numPrimWINS1.DataIdent = ""
        Me.numPrimWINS1.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numPrimWINS1.DecimalDigits = CType(0, Short)
        Me.numPrimWINS1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPrimWINS1.ForeColor = System.Drawing.Color.Black
        Me.numPrimWINS1.Location = New System.Drawing.Point(220, 172)
        Me.numPrimWINS1.MaxValue = 223.0R
        Me.numPrimWINS1.Measurement = 10.0R
        Me.numPrimWINS1.MinValue = 0.0R
        Me.numPrimWINS1.Name = "numPrimWINS1"
        Me.numPrimWINS1.RefreshWindow = Nothing
        Me.numPrimWINS1.Size = New System.Drawing.Size(85, 20)
        Me.numPrimWINS1.StopChangeEvent = True
        Me.numPrimWINS1.TabIndex = 40
        Me.numPrimWINS1.TextIdent = ""
        Me.numPrimWINS1.TransparentBackground = False
        Me.numPrimWINS1.UnitNo = -1
        Me.numPrimWINS1.Value = 10.0R
        '
        'lblDHCPIPAddress
        '
        Me.lblDHCPIPAddress.BackColor = System.Drawing.SystemColors.Control
        Me.lblDHCPIPAddress.DataIdent = ""
        Me.lblDHCPIPAddress.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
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
        Me.numServer4.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numServer4.DecimalDigits = CType(0, Short)
        Me.numServer4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numServer4.ForeColor = System.Drawing.Color.Black
        Me.numServer4.Location = New System.Drawing.Point(490, 147)
        Me.numServer4.MaxValue = 255.0R
        Me.numServer4.Measurement = 1.0R
        Me.numServer4.MinValue = 0.0R
        Me.numServer4.Name = "numServer4"
        Me.numServer4.RefreshWindow = Nothing
        Me.numServer4.Size = New System.Drawing.Size(85, 20)
        Me.numServer4.StopChangeEvent = True
        Me.numServer4.TabIndex = 23
        Me.numServer4.TextIdent = ""
        Me.numServer4.TransparentBackground = False
        Me.numServer4.UnitNo = -1
        Me.numServer4.Value = 1.0R
        '
        'numServer3
        '
        Me.numServer3.BackColor = System.Drawing.SystemColors.Window
        Me.numServer3.DataIdent = ""
        Me.numServer3.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numServer3.DecimalDigits = CType(0, Short)
        Me.numServer3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numServer3.ForeColor = System.Drawing.Color.Black
        Me.numServer3.Location = New System.Drawing.Point(401, 147)
        Me.numServer3.MaxValue = 255.0R
        Me.numServer3.Measurement = 5.0R
        Me.numServer3.MinValue = 0.0R
        Me.numServer3.Name = "numServer3"
        Me.numServer3.RefreshWindow = Nothing
        Me.numServer3.Size = New System.Drawing.Size(85, 20)
        Me.numServer3.StopChangeEvent = True
        Me.numServer3.TabIndex = 22
        Me.numServer3.TextIdent = ""
        Me.numServer3.TransparentBackground = False
        Me.numServer3.UnitNo = -1
        Me.numServer3.Value = 5.0R
        '
        'numServer2
        '
        Me.numServer2.BackColor = System.Drawing.SystemColors.Window
        Me.numServer2.DataIdent = ""
        Me.numServer2.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numServer2.DecimalDigits = CType(0, Short)
        Me.numServer2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numServer2.ForeColor = System.Drawing.Color.Black
        Me.numServer2.Location = New System.Drawing.Point(311, 147)
        Me.numServer2.MaxValue = 255.0R
        Me.numServer2.Measurement = 5.0R
        Me.numServer2.MinValue = 0.0R
        Me.numServer2.Name = "numServer2"
        Me.numServer2.RefreshWindow = Nothing
        Me.numServer2.Size = New System.Drawing.Size(85, 20)
        Me.numServer2.StopChangeEvent = True
        Me.numServer2.TabIndex = 21
        Me.numServer2.TextIdent = ""
        Me.numServer2.TransparentBackground = False
        Me.numServer2.UnitNo = -1
        Me.numServer2.Value = 5.0R
        '
        'numServer1
        '
        Me.numServer1.BackColor = System.Drawing.SystemColors.Window
        Me.numServer1.DataIdent = ""
        Me.numServer1.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numServer1.DecimalDigits = CType(0, Short)
        Me.numServer1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numServer1.ForeColor = System.Drawing.Color.Black
        Me.numServer1.Location = New System.Drawing.Point(220, 147)
        Me.numServer1.MaxValue = 223.0R
        Me.numServer1.Measurement = 10.0R
        Me.numServer1.MinValue = 1.0R
        Me.numServer1.Name = "numServer1"
        Me.numServer1.RefreshWindow = Nothing
        Me.numServer1.Size = New System.Drawing.Size(85, 20)
        Me.numServer1.StopChangeEvent = True
        Me.numServer1.TabIndex = 20
        Me.numServer1.TextIdent = ""
        Me.numServer1.TransparentBackground = False
        Me.numServer1.UnitNo = -1
        Me.numServer1.Value = 10.0R
        '
        'numGateway4
        '
        Me.numGateway4.BackColor = System.Drawing.SystemColors.Window
        Me.numGateway4.DataIdent = ""
        Me.numGateway4.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numGateway4.DecimalDigits = CType(0, Short)
        Me.numGateway4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numGateway4.ForeColor = System.Drawing.Color.Black
        Me.numGateway4.Location = New System.Drawing.Point(490, 122)
        Me.numGateway4.MaxValue = 255.0R
        Me.numGateway4.Measurement = 1.0R
        Me.numGateway4.MinValue = 0.0R
        Me.numGateway4.Name = "numGateway4"
        Me.numGateway4.RefreshWindow = Nothing
        Me.numGateway4.Size = New System.Drawing.Size(85, 20)
        Me.numGateway4.StopChangeEvent = True
        Me.numGateway4.TabIndex = 19
        Me.numGateway4.TextIdent = ""
        Me.numGateway4.TransparentBackground = False
        Me.numGateway4.UnitNo = -1
        Me.numGateway4.Value = 1.0R
        '
        'numGateway3
        '
        Me.numGateway3.BackColor = System.Drawing.SystemColors.Window
        Me.numGateway3.DataIdent = ""
        Me.numGateway3.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numGateway3.DecimalDigits = CType(0, Short)
        Me.numGateway3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numGateway3.ForeColor = System.Drawing.Color.Black
        Me.numGateway3.Location = New System.Drawing.Point(401, 122)
        Me.numGateway3.MaxValue = 255.0R
        Me.numGateway3.Measurement = 100.0R
        Me.numGateway3.MinValue = 0.0R
        Me.numGateway3.Name = "numGateway3"
        Me.numGateway3.RefreshWindow = Nothing
        Me.numGateway3.Size = New System.Drawing.Size(85, 20)
        Me.numGateway3.StopChangeEvent = True
        Me.numGateway3.TabIndex = 18
        Me.numGateway3.TextIdent = ""
        Me.numGateway3.TransparentBackground = False
        Me.numGateway3.UnitNo = -1
        Me.numGateway3.Value = 100.0R
        '
        'numGateway2
        '
        Me.numGateway2.BackColor = System.Drawing.SystemColors.Window
        Me.numGateway2.DataIdent = ""
        Me.numGateway2.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numGateway2.DecimalDigits = CType(0, Short)
        Me.numGateway2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numGateway2.ForeColor = System.Drawing.Color.Black
        Me.numGateway2.Location = New System.Drawing.Point(311, 122)
        Me.numGateway2.MaxValue = 255.0R
        Me.numGateway2.Measurement = 168.0R
        Me.numGateway2.MinValue = 0.0R
        Me.numGateway2.Name = "numGateway2"
        Me.numGateway2.RefreshWindow = Nothing
        Me.numGateway2.Size = New System.Drawing.Size(85, 20)
        Me.numGateway2.StopChangeEvent = True
        Me.numGateway2.TabIndex = 17
        Me.numGateway2.TextIdent = ""
        Me.numGateway2.TransparentBackground = False
        Me.numGateway2.UnitNo = -1
        Me.numGateway2.Value = 168.0R
        '
        'numGateway1
        '
        Me.numGateway1.BackColor = System.Drawing.SystemColors.Window
        Me.numGateway1.DataIdent = ""
        Me.numGateway1.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numGateway1.DecimalDigits = CType(0, Short)
        Me.numGateway1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numGateway1.ForeColor = System.Drawing.Color.Black
        Me.numGateway1.Location = New System.Drawing.Point(220, 122)
        Me.numGateway1.MaxValue = 223.0R
        Me.numGateway1.Measurement = 192.0R
        Me.numGateway1.MinValue = 1.0R
        Me.numGateway1.Name = "numGateway1"
        Me.numGateway1.RefreshWindow = Nothing
        Me.numGateway1.Size = New System.Drawing.Size(85, 20)
        Me.numGateway1.StopChangeEvent = True
        Me.numGateway1.TabIndex = 16
        Me.numGateway1.TextIdent = ""
        Me.numGateway1.TransparentBackground = False
        Me.numGateway1.UnitNo = -1
        Me.numGateway1.Value = 192.0R
        '
        'numMask4
        '
        Me.numMask4.BackColor = System.Drawing.SystemColors.Window
        Me.numMask4.DataIdent = ""
        Me.numMask4.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numMask4.DecimalDigits = CType(0, Short)
        Me.numMask4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numMask4.ForeColor = System.Drawing.Color.Black
        Me.numMask4.Location = New System.Drawing.Point(490, 97)
        Me.numMask4.MaxValue = 255.0R
        Me.numMask4.Measurement = 0.0R
        Me.numMask4.MinValue = 0.0R
        Me.numMask4.Name = "numMask4"
        Me.numMask4.RefreshWindow = Nothing
        Me.numMask4.Size = New System.Drawing.Size(85, 20)
        Me.numMask4.StopChangeEvent = True
        Me.numMask4.TabIndex = 15
        Me.numMask4.TextIdent = ""
        Me.numMask4.TransparentBackground = False
        Me.numMask4.UnitNo = -1
        Me.numMask4.Value = 0.0R
        '
        'numMask3
        '
        Me.numMask3.BackColor = System.Drawing.SystemColors.Window
        Me.numMask3.DataIdent = ""
        Me.numMask3.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numMask3.DecimalDigits = CType(0, Short)
        Me.numMask3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numMask3.ForeColor = System.Drawing.Color.Black
        Me.numMask3.Location = New System.Drawing.Point(401, 97)
        Me.numMask3.MaxValue = 255.0R
        Me.numMask3.Measurement = 255.0R
        Me.numMask3.MinValue = 0.0R
        Me.numMask3.Name = "numMask3"
        Me.numMask3.RefreshWindow = Nothing
        Me.numMask3.Size = New System.Drawing.Size(85, 20)
        Me.numMask3.StopChangeEvent = True
        Me.numMask3.TabIndex = 14
        Me.numMask3.TextIdent = ""
        Me.numMask3.TransparentBackground = False
        Me.numMask3.UnitNo = -1
        Me.numMask3.Value = 255.0R
        '
        'numMask2
        '
        Me.numMask2.BackColor = System.Drawing.SystemColors.Window
        Me.numMask2.DataIdent = ""
        Me.numMask2.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numMask2.DecimalDigits = CType(0, Short)
        Me.numMask2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numMask2.ForeColor = System.Drawing.Color.Black
        Me.numMask2.Location = New System.Drawing.Point(311, 97)
        Me.numMask2.MaxValue = 255.0R
        Me.numMask2.Measurement = 255.0R
        Me.numMask2.MinValue = 0.0R
        Me.numMask2.Name = "numMask2"
        Me.numMask2.RefreshWindow = Nothing
        Me.numMask2.Size = New System.Drawing.Size(85, 20)
        Me.numMask2.StopChangeEvent = True
        Me.numMask2.TabIndex = 13
        Me.numMask2.TextIdent = ""
        Me.numMask2.TransparentBackground = False
        Me.numMask2.UnitNo = -1
        Me.numMask2.Value = 255.0R
        '
        'numMask1
        '
        Me.numMask1.BackColor = System.Drawing.SystemColors.Window
        Me.numMask1.DataIdent = ""
        Me.numMask1.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numMask1.DecimalDigits = CType(0, Short)
        Me.numMask1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numMask1.ForeColor = System.Drawing.Color.Black
        Me.numMask1.Location = New System.Drawing.Point(220, 97)
        Me.numMask1.MaxValue = 255.0R
        Me.numMask1.Measurement = 255.0R
        Me.numMask1.MinValue = 0.0R
        Me.numMask1.Name = "numMask1"
        Me.numMask1.RefreshWindow = Nothing
        Me.numMask1.Size = New System.Drawing.Size(85, 20)
        Me.numMask1.StopChangeEvent = True
        Me.numMask1.TabIndex = 12
        Me.numMask1.TextIdent = ""
        Me.numMask1.TransparentBackground = False
        Me.numMask1.UnitNo = -1
        Me.numMask1.Value = 255.0R
        '
        'numIP4
        '
        Me.numIP4.BackColor = System.Drawing.SystemColors.Window
        Me.numIP4.DataIdent = ""
        Me.numIP4.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numIP4.DecimalDigits = CType(0, Short)
        Me.numIP4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numIP4.ForeColor = System.Drawing.Color.Black
        Me.numIP4.Location = New System.Drawing.Point(490, 72)
        Me.numIP4.MaxValue = 255.0R
        Me.numIP4.Measurement = 100.0R
        Me.numIP4.MinValue = 0.0R
        Me.numIP4.Name = "numIP4"
        Me.numIP4.RefreshWindow = Nothing
        Me.numIP4.Size = New System.Drawing.Size(85, 20)
        Me.numIP4.StopChangeEvent = True
        Me.numIP4.TabIndex = 11
        Me.numIP4.TextIdent = ""
        Me.numIP4.TransparentBackground = False
        Me.numIP4.UnitNo = -1
        Me.numIP4.Value = 100.0R
        '
        'numIP3
        '
        Me.numIP3.BackColor = System.Drawing.SystemColors.Window
        Me.numIP3.DataIdent = ""
        Me.numIP3.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numIP3.DecimalDigits = CType(0, Short)
        Me.numIP3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numIP3.ForeColor = System.Drawing.Color.Black
        Me.numIP3.Location = New System.Drawing.Point(401, 72)
        Me.numIP3.MaxValue = 255.0R
        Me.numIP3.Measurement = 100.0R
        Me.numIP3.MinValue = 0.0R
        Me.numIP3.Name = "numIP3"
        Me.numIP3.RefreshWindow = Nothing
        Me.numIP3.Size = New System.Drawing.Size(85, 20)
        Me.numIP3.StopChangeEvent = True
        Me.numIP3.TabIndex = 10
        Me.numIP3.TextIdent = ""
        Me.numIP3.TransparentBackground = False
        Me.numIP3.UnitNo = -1
        Me.numIP3.Value = 100.0R
        '
        'numIP2
        '
        Me.numIP2.BackColor = System.Drawing.SystemColors.Window
        Me.numIP2.DataIdent = ""
        Me.numIP2.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numIP2.DecimalDigits = CType(0, Short)
        Me.numIP2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numIP2.ForeColor = System.Drawing.Color.Black
        Me.numIP2.Location = New System.Drawing.Point(311, 72)
        Me.numIP2.MaxValue = 255.0R
        Me.numIP2.Measurement = 168.0R
        Me.numIP2.MinValue = 0.0R
        Me.numIP2.Name = "numIP2"
        Me.numIP2.RefreshWindow = Nothing
        Me.numIP2.Size = New System.Drawing.Size(85, 20)
        Me.numIP2.StopChangeEvent = True
        Me.numIP2.TabIndex = 9
        Me.numIP2.TextIdent = ""
        Me.numIP2.TransparentBackground = False
        Me.numIP2.UnitNo = -1
        Me.numIP2.Value = 168.0R
        '
        'numIP1
        '
        Me.numIP1.BackColor = System.Drawing.SystemColors.Window
        Me.numIP1.DataIdent = ""
        Me.numIP1.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
        Me.numIP1.DecimalDigits = CType(0, Short)
        Me.numIP1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numIP1.ForeColor = System.Drawing.Color.Black
        Me.numIP1.Location = New System.Drawing.Point(220, 72)
        Me.numIP1.MaxValue = 223.0R
        Me.numIP1.Measurement = 192.0R
        Me.numIP1.MinValue = 1.0R
        Me.numIP1.Name = "numIP1"
        Me.numIP1.RefreshWindow = Nothing
        Me.numIP1.Size = New System.Drawing.Size(85, 20)
        Me.numIP1.StopChangeEvent = True
        Me.numIP1.TabIndex = 8
        Me.numIP1.TextIdent = ""
        Me.numIP1.TransparentBackground = False
        Me.numIP1.UnitNo = -1
        Me.numIP1.Value = 192.0R
        '
        'lblDNSServer
        '
        Me.lblDNSServer.BackColor = System.Drawing.SystemColors.Control
        Me.lblDNSServer.DataIdent = ""
        Me.lblDNSServer.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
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
        Me.lblGateway.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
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
        Me.lblSubnetMask.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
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
        Me.lblIPAddress.DataType = FZ_CustomControl.DATATYPE.NONE_DATATYPE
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
        'cmbAdapterName
        '
        Me.cmbAdapterName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAdapterName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbAdapterName.Location = New System.Drawing.Point(3, 13)
        Me.cmbAdapterName.Name = "cmbAdapterName"
        Me.cmbAdapterName.Size = New System.Drawing.Size(302, 21)
        Me.cmbAdapterName.TabIndex = 30
        '
        'EthernetSetting2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.cmbAdapterName)
        Me.Controls.Add(Me.pnlTCPIP)
        Me.Name = "EthernetSetting2"
        Me.Size = New System.Drawing.Size(600, 294)
        Me.pnlTCPIP.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTCPIP As FZ_CustomControl.GroupPanel
    Friend WithEvents lblDHCPIPAddress As FZ_CustomControl.LabelEx
    Friend WithEvents numServer4 As FZ_CustomControl.NumericBox
    Friend WithEvents numServer3 As FZ_CustomControl.NumericBox
    Friend WithEvents numServer2 As FZ_CustomControl.NumericBox
    Friend WithEvents numServer1 As FZ_CustomControl.NumericBox
    Friend WithEvents numGateway4 As FZ_CustomControl.NumericBox
    Friend WithEvents numGateway3 As FZ_CustomControl.NumericBox
    Friend WithEvents numGateway2 As FZ_CustomControl.NumericBox
    Friend WithEvents numGateway1 As FZ_CustomControl.NumericBox
    Friend WithEvents numMask4 As FZ_CustomControl.NumericBox
    Friend WithEvents numMask3 As FZ_CustomControl.NumericBox
    Friend WithEvents numMask2 As FZ_CustomControl.NumericBox
    Friend WithEvents numMask1 As FZ_CustomControl.NumericBox
    Friend WithEvents numIP4 As FZ_CustomControl.NumericBox
    Friend WithEvents numIP3 As FZ_CustomControl.NumericBox
    Friend WithEvents numIP2 As FZ_CustomControl.NumericBox
    Friend WithEvents numIP1 As FZ_CustomControl.NumericBox
    Friend WithEvents lblDNSServer As FZ_CustomControl.LabelEx
    Friend WithEvents lblGateway As FZ_CustomControl.LabelEx
    Friend WithEvents lblSubnetMask As FZ_CustomControl.LabelEx
    Friend WithEvents lblIPAddress As FZ_CustomControl.LabelEx
    Friend WithEvents rdoFollowIP As System.Windows.Forms.RadioButton
    Friend WithEvents rdoIPAuto As System.Windows.Forms.RadioButton
    Friend WithEvents numSecondWINS4 As FZ_CustomControl.NumericBox
    Friend WithEvents numSecondWINS3 As FZ_CustomControl.NumericBox
    Friend WithEvents numSecondWINS2 As FZ_CustomControl.NumericBox
    Friend WithEvents numSecondWINS1 As FZ_CustomControl.NumericBox
    Friend WithEvents numPrimWINS4 As FZ_CustomControl.NumericBox
    Friend WithEvents numPrimWINS3 As FZ_CustomControl.NumericBox
    Friend WithEvents numPrimWINS2 As FZ_CustomControl.NumericBox
    Friend WithEvents numPrimWINS1 As FZ_CustomControl.NumericBox
    Friend WithEvents lblSecondWINS1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblPrimWINS1 As FZ_CustomControl.LabelEx
    Friend WithEvents cmbAdapterName As System.Windows.Forms.ComboBox
End Class
