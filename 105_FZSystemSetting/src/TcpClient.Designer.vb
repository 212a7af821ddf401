<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TcpClient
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.EthernetSetting1 = New EthernetSetting()
        Me.EthernetSetting2 = New EthernetSetting2()
        Me.pnlInput = New FZ_CustomControl.GroupPanel()
        Me.numServerIP4 = New FZ_CustomControl.NumericBox()
        Me.numPortNumber = New FZ_CustomControl.NumericBox()
        Me.numServerIP3 = New FZ_CustomControl.NumericBox()
        Me.lblPortNumber = New FZ_CustomControl.LabelEx()
        Me.numServerIP2 = New FZ_CustomControl.NumericBox()
        Me.lblTypeASCII = New FZ_CustomControl.LabelEx()
        Me.numServerIP1 = New FZ_CustomControl.NumericBox()
        Me.lblModeNormal = New FZ_CustomControl.LabelEx()
        Me.lblTCPServerIP = New FZ_CustomControl.LabelEx()
        Me.lblInputType = New FZ_CustomControl.LabelEx()
        Me.lblMode = New FZ_CustomControl.LabelEx()
        Me.Panel1.SuspendLayout()
        Me.pnlInput.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.StopChangeEvent = False
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.EthernetSetting1)
        Me.Panel1.Controls.Add(Me.EthernetSetting2)
        Me.Panel1.Controls.Add(Me.pnlInput)
        Me.Panel1.Location = New System.Drawing.Point(12, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(622, 566)
        Me.Panel1.TabIndex = 15
        '
        'EthernetSetting1
        '
        Me.EthernetSetting1.Location = New System.Drawing.Point(0, 0)
        Me.EthernetSetting1.Name = "EthernetSetting1"
        Me.EthernetSetting1.Size = New System.Drawing.Size(600, 463)
        Me.EthernetSetting1.TabIndex = 16
        '
        'EthernetSetting2
        '
        Me.EthernetSetting2.Location = New System.Drawing.Point(0, 0)
        Me.EthernetSetting2.Name = "EthernetSetting2"
        Me.EthernetSetting2.Size = New System.Drawing.Size(600, 290)
        Me.EthernetSetting2.TabIndex = 16
        '
        'pnlInput
        '
        Me.pnlInput.BackColor = System.Drawing.SystemColors.Control
        Me.pnlInput.Controls.Add(Me.numServerIP4)
        Me.pnlInput.Controls.Add(Me.numPortNumber)
        Me.pnlInput.Controls.Add(Me.numServerIP3)
        Me.pnlInput.Controls.Add(Me.lblPortNumber)
        Me.pnlInput.Controls.Add(Me.numServerIP2)
        Me.pnlInput.Controls.Add(Me.lblTypeASCII)
        Me.pnlInput.Controls.Add(Me.numServerIP1)
        Me.pnlInput.Controls.Add(Me.lblModeNormal)
        Me.pnlInput.Controls.Add(Me.lblTCPServerIP)
        Me.pnlInput.Controls.Add(Me.lblInputType)
        Me.pnlInput.Controls.Add(Me.lblMode)
        Me.pnlInput.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlInput.FrameWidth = 2
        Me.pnlInput.Location = New System.Drawing.Point(0, 464)
        Me.pnlInput.Name = "pnlInput"
        Me.pnlInput.Size = New System.Drawing.Size(598, 140)
        Me.pnlInput.TabIndex = 15
        Me.pnlInput.TextIdent = ""
        Me.pnlInput.TitleColor = System.Drawing.Color.Black
        Me.pnlInput.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlInput.TitleText = "Input"
        Me.pnlInput.TransparentBackground = False
        '
        'numServerIP4
        '
        Me.numServerIP4.BackColor = System.Drawing.SystemColors.Window
        Me.numServerIP4.DataIdent = ""
        Me.numServerIP4.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.numServerIP4.DecimalDigits = 0
        Me.numServerIP4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numServerIP4.ForeColor = System.Drawing.Color.Black
        Me.numServerIP4.Location = New System.Drawing.Point(490, 74)
        Me.numServerIP4.MaxValue = 255.0R
        Me.numServerIP4.Measurement = 100.0R
        Me.numServerIP4.MinValue = 0.0R
        Me.numServerIP4.Name = "numServerIP4"
        Me.numServerIP4.RefreshWindow = Nothing
        Me.numServerIP4.Size = New System.Drawing.Size(85, 20)
        Me.numServerIP4.StopChangeEvent = True
        Me.numServerIP4.TabIndex = 30
        Me.numServerIP4.TextIdent = ""
        Me.numServerIP4.TransparentBackground = False
        Me.numServerIP4.UnitNo = -1
        Me.numServerIP4.Value = 100.0R
        '
        'numPortNumber
        '
        Me.numPortNumber.BackColor = System.Drawing.SystemColors.Window
        Me.numPortNumber.DataIdent = ""
        Me.numPortNumber.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.numPortNumber.DecimalDigits = 0
        Me.numPortNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPortNumber.ForeColor = System.Drawing.Color.Black
        Me.numPortNumber.Location = New System.Drawing.Point(220, 101)
        Me.numPortNumber.MaxValue = 65535.0R
        Me.numPortNumber.Measurement = 9600.0R
        Me.numPortNumber.MinValue = 0.0R
        Me.numPortNumber.Name = "numPortNumber"
        Me.numPortNumber.RefreshWindow = Nothing
        Me.numPortNumber.Size = New System.Drawing.Size(120, 20)
        Me.numPortNumber.StopChangeEvent = True
        Me.numPortNumber.TabIndex = 5
        Me.numPortNumber.TextIdent = ""
        Me.numPortNumber.TransparentBackground = False
        Me.numPortNumber.UnitNo = -1
        Me.numPortNumber.Value = 9600.0R
        '
        'numServerIP3
        '
        Me.numServerIP3.BackColor = System.Drawing.SystemColors.Window
        Me.numServerIP3.DataIdent = ""
        Me.numServerIP3.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.numServerIP3.DecimalDigits = 0
        Me.numServerIP3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numServerIP3.ForeColor = System.Drawing.Color.Black
        Me.numServerIP3.Location = New System.Drawing.Point(400, 74)
        Me.numServerIP3.MaxValue = 255.0R
        Me.numServerIP3.Measurement = 100.0R
        Me.numServerIP3.MinValue = 0.0R
        Me.numServerIP3.Name = "numServerIP3"
        Me.numServerIP3.RefreshWindow = Nothing
        Me.numServerIP3.Size = New System.Drawing.Size(85, 20)
        Me.numServerIP3.StopChangeEvent = True
        Me.numServerIP3.TabIndex = 29
        Me.numServerIP3.TextIdent = ""
        Me.numServerIP3.TransparentBackground = False
        Me.numServerIP3.UnitNo = -1
        Me.numServerIP3.Value = 100.0R
        '
        'lblPortNumber
        '
        Me.lblPortNumber.BackColor = System.Drawing.SystemColors.Control
        Me.lblPortNumber.DataIdent = ""
        Me.lblPortNumber.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblPortNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPortNumber.Location = New System.Drawing.Point(20, 101)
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
        'numServerIP2
        '
        Me.numServerIP2.BackColor = System.Drawing.SystemColors.Window
        Me.numServerIP2.DataIdent = ""
        Me.numServerIP2.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.numServerIP2.DecimalDigits = 0
        Me.numServerIP2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numServerIP2.ForeColor = System.Drawing.Color.Black
        Me.numServerIP2.Location = New System.Drawing.Point(310, 74)
        Me.numServerIP2.MaxValue = 255.0R
        Me.numServerIP2.Measurement = 168.0R
        Me.numServerIP2.MinValue = 0.0R
        Me.numServerIP2.Name = "numServerIP2"
        Me.numServerIP2.RefreshWindow = Nothing
        Me.numServerIP2.Size = New System.Drawing.Size(85, 20)
        Me.numServerIP2.StopChangeEvent = True
        Me.numServerIP2.TabIndex = 28
        Me.numServerIP2.TextIdent = ""
        Me.numServerIP2.TransparentBackground = False
        Me.numServerIP2.UnitNo = -1
        Me.numServerIP2.Value = 168.0R
        '
        'lblTypeASCII
        '
        Me.lblTypeASCII.BackColor = System.Drawing.SystemColors.Control
        Me.lblTypeASCII.DataIdent = ""
        Me.lblTypeASCII.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblTypeASCII.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTypeASCII.Location = New System.Drawing.Point(220, 49)
        Me.lblTypeASCII.Name = "lblTypeASCII"
        Me.lblTypeASCII.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTypeASCII.RefreshWindow = Nothing
        Me.lblTypeASCII.Size = New System.Drawing.Size(200, 20)
        Me.lblTypeASCII.StopChangeEvent = True
        Me.lblTypeASCII.TabIndex = 3
        Me.lblTypeASCII.Text = "TypeASCII"
        Me.lblTypeASCII.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTypeASCII.TextIdent = ""
        Me.lblTypeASCII.TransparentBackground = True
        Me.lblTypeASCII.UnitNo = -1
        '
        'numServerIP1
        '
        Me.numServerIP1.BackColor = System.Drawing.SystemColors.Window
        Me.numServerIP1.DataIdent = ""
        Me.numServerIP1.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.numServerIP1.DecimalDigits = 0
        Me.numServerIP1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numServerIP1.ForeColor = System.Drawing.Color.Black
        Me.numServerIP1.Location = New System.Drawing.Point(220, 74)
        Me.numServerIP1.MaxValue = 223.0R
        Me.numServerIP1.Measurement = 192.0R
        Me.numServerIP1.MinValue = 1.0R
        Me.numServerIP1.Name = "numServerIP1"
        Me.numServerIP1.RefreshWindow = Nothing
        Me.numServerIP1.Size = New System.Drawing.Size(85, 20)
        Me.numServerIP1.StopChangeEvent = True
        Me.numServerIP1.TabIndex = 27
        Me.numServerIP1.TextIdent = ""
        Me.numServerIP1.TransparentBackground = False
        Me.numServerIP1.UnitNo = -1
        Me.numServerIP1.Value = 192.0R
        '
        'lblModeNormal
        '
        Me.lblModeNormal.BackColor = System.Drawing.SystemColors.Control
        Me.lblModeNormal.DataIdent = ""
        Me.lblModeNormal.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblModeNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblModeNormal.Location = New System.Drawing.Point(220, 29)
        Me.lblModeNormal.Name = "lblModeNormal"
        Me.lblModeNormal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblModeNormal.RefreshWindow = Nothing
        Me.lblModeNormal.Size = New System.Drawing.Size(200, 20)
        Me.lblModeNormal.StopChangeEvent = True
        Me.lblModeNormal.TabIndex = 2
        Me.lblModeNormal.Text = "ModeNormal"
        Me.lblModeNormal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblModeNormal.TextIdent = ""
        Me.lblModeNormal.TransparentBackground = True
        Me.lblModeNormal.UnitNo = -1
        '
        'lblTCPServerIP
        '
        Me.lblTCPServerIP.BackColor = System.Drawing.SystemColors.Control
        Me.lblTCPServerIP.DataIdent = ""
        Me.lblTCPServerIP.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblTCPServerIP.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTCPServerIP.Location = New System.Drawing.Point(20, 74)
        Me.lblTCPServerIP.Name = "lblTCPServerIP"
        Me.lblTCPServerIP.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTCPServerIP.RefreshWindow = Nothing
        Me.lblTCPServerIP.Size = New System.Drawing.Size(160, 20)
        Me.lblTCPServerIP.StopChangeEvent = True
        Me.lblTCPServerIP.TabIndex = 26
        Me.lblTCPServerIP.Text = "IPAddress"
        Me.lblTCPServerIP.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTCPServerIP.TextIdent = ""
        Me.lblTCPServerIP.TransparentBackground = True
        Me.lblTCPServerIP.UnitNo = -1
        '
        'lblInputType
        '
        Me.lblInputType.BackColor = System.Drawing.SystemColors.Control
        Me.lblInputType.DataIdent = ""
        Me.lblInputType.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblInputType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblInputType.Location = New System.Drawing.Point(22, 49)
        Me.lblInputType.Name = "lblInputType"
        Me.lblInputType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblInputType.RefreshWindow = Nothing
        Me.lblInputType.Size = New System.Drawing.Size(160, 20)
        Me.lblInputType.StopChangeEvent = True
        Me.lblInputType.TabIndex = 1
        Me.lblInputType.Text = "InputType"
        Me.lblInputType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInputType.TextIdent = ""
        Me.lblInputType.TransparentBackground = True
        Me.lblInputType.UnitNo = -1
        '
        'lblMode
        '
        Me.lblMode.BackColor = System.Drawing.SystemColors.Control
        Me.lblMode.DataIdent = ""
        Me.lblMode.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMode.Location = New System.Drawing.Point(22, 29)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMode.RefreshWindow = Nothing
        Me.lblMode.Size = New System.Drawing.Size(100, 20)
        Me.lblMode.StopChangeEvent = True
        Me.lblMode.TabIndex = 0
        Me.lblMode.Text = "Mode"
        Me.lblMode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMode.TextIdent = ""
        Me.lblMode.TransparentBackground = True
        Me.lblMode.UnitNo = -1
        '
        'TcpClient
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TcpClient"
        Me.Text = "EthernetForm"
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Panel1.ResumeLayout(False)
        Me.pnlInput.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EthernetSetting1 As EthernetSetting
    Friend WithEvents EthernetSetting2 As EthernetSetting2
    Friend WithEvents pnlInput As FZ_CustomControl.GroupPanel
    Friend WithEvents numServerIP4 As FZ_CustomControl.NumericBox
    Friend WithEvents numPortNumber As FZ_CustomControl.NumericBox
    Friend WithEvents numServerIP3 As FZ_CustomControl.NumericBox
    Friend WithEvents lblPortNumber As FZ_CustomControl.LabelEx
    Friend WithEvents numServerIP2 As FZ_CustomControl.NumericBox
    Friend WithEvents lblTypeASCII As FZ_CustomControl.LabelEx
    Friend WithEvents numServerIP1 As FZ_CustomControl.NumericBox
    Friend WithEvents lblModeNormal As FZ_CustomControl.LabelEx
    Friend WithEvents lblTCPServerIP As FZ_CustomControl.LabelEx
    Friend WithEvents lblInputType As FZ_CustomControl.LabelEx
    Friend WithEvents lblMode As FZ_CustomControl.LabelEx
End Class
