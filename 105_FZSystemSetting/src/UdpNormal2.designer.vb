<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UdpNormal2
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.EthernetSetting1 = New FZ_SystemSetting.EthernetSetting
        Me.EthernetSetting2 = New FZ_SystemSetting.EthernetSetting2
        Me.pnlInput = New FZ_CustomControl.GroupPanel
        Me.lblPortNumber2Guide = New FZ_CustomControl.LabelEx
        Me.numPortNumber2 = New FZ_CustomControl.NumericBox
        Me.lblPortNumber2 = New FZ_CustomControl.LabelEx
        Me.numDestination4 = New FZ_CustomControl.NumericBox
        Me.numDestination3 = New FZ_CustomControl.NumericBox
        Me.numDestination2 = New FZ_CustomControl.NumericBox
        Me.numDestination1 = New FZ_CustomControl.NumericBox
        Me.lblDestination = New FZ_CustomControl.LabelEx
        Me.numPortNumber = New FZ_CustomControl.NumericBox
        Me.lblPortNumber = New FZ_CustomControl.LabelEx
        Me.lblTypeASCII = New FZ_CustomControl.LabelEx
        Me.lblModeNormal = New FZ_CustomControl.LabelEx
        Me.lblInputType = New FZ_CustomControl.LabelEx
        Me.lblMode = New FZ_CustomControl.LabelEx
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
        Me.pnlInput.Controls.Add(Me.lblPortNumber2Guide)
        Me.pnlInput.Controls.Add(Me.numPortNumber2)
        Me.pnlInput.Controls.Add(Me.lblPortNumber2)
        Me.pnlInput.Controls.Add(Me.numDestination4)
        Me.pnlInput.Controls.Add(Me.numDestination3)
        Me.pnlInput.Controls.Add(Me.numDestination2)
        Me.pnlInput.Controls.Add(Me.numDestination1)
        Me.pnlInput.Controls.Add(Me.lblDestination)
        Me.pnlInput.Controls.Add(Me.numPortNumber)
        Me.pnlInput.Controls.Add(Me.lblPortNumber)
        Me.pnlInput.Controls.Add(Me.lblTypeASCII)
        Me.pnlInput.Controls.Add(Me.lblModeNormal)
        Me.pnlInput.Controls.Add(Me.lblInputType)
        Me.pnlInput.Controls.Add(Me.lblMode)
        Me.pnlInput.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlInput.FrameWidth = 2
        Me.pnlInput.Location = New System.Drawing.Point(0, 464)
        Me.pnlInput.Name = "pnlInput"
        Me.pnlInput.Size = New System.Drawing.Size(600, 148)
        Me.pnlInput.TabIndex = 15
        Me.pnlInput.TextIdent = ""
        Me.pnlInput.TitleColor = System.Drawing.Color.Black
        Me.pnlInput.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlInput.TitleText = "Input"
        Me.pnlInput.TransparentBackground = False
        '
        'lblPortNumber2Guide
        '
        Me.lblPortNumber2Guide.BackColor = System.Drawing.SystemColors.Control
        Me.lblPortNumber2Guide.DataIdent = ""
        Me.lblPortNumber2Guide.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.lblPortNumber2Guide.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPortNumber2Guide.Location = New System.Drawing.Point(310, 123)
        Me.lblPortNumber2Guide.Name = "lblPortNumber2Guide"
        Me.lblPortNumber2Guide.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPortNumber2Guide.RefreshWindow = Nothing
        Me.lblPortNumber2Guide.Size = New System.Drawing.Size(280, 20)
        Me.lblPortNumber2Guide.StopChangeEvent = True
        Me.lblPortNumber2Guide.TabIndex = 31
        Me.lblPortNumber2Guide.Text = "(-1:Same number Input port No)"
        Me.lblPortNumber2Guide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPortNumber2Guide.TextIdent = ""
        Me.lblPortNumber2Guide.TransparentBackground = True
        Me.lblPortNumber2Guide.UnitNo = -1
        '
        'numPortNumber2
        '
        Me.numPortNumber2.BackColor = System.Drawing.SystemColors.Window
        Me.numPortNumber2.DataIdent = ""
        Me.numPortNumber2.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.numPortNumber2.DecimalDigits = 0
        Me.numPortNumber2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPortNumber2.ForeColor = System.Drawing.Color.Black
        Me.numPortNumber2.Location = New System.Drawing.Point(220, 119)
        Me.numPortNumber2.MaxValue = 65535
        Me.numPortNumber2.Measurement = CType(-1, Double)
        Me.numPortNumber2.MinValue = CType(-1, Double)
        Me.numPortNumber2.Name = "numPortNumber2"
        Me.numPortNumber2.RefreshWindow = Nothing
        Me.numPortNumber2.Size = New System.Drawing.Size(85, 20)
        Me.numPortNumber2.StopChangeEvent = True
        Me.numPortNumber2.TabIndex = 30
        Me.numPortNumber2.TextIdent = ""
        Me.numPortNumber2.TransparentBackground = False
        Me.numPortNumber2.UnitNo = -1
        Me.numPortNumber2.Value = CType(-1, Double)
        '
        'lblPortNumber2
        '
        Me.lblPortNumber2.BackColor = System.Drawing.SystemColors.Control
        Me.lblPortNumber2.DataIdent = ""
        Me.lblPortNumber2.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.lblPortNumber2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPortNumber2.Location = New System.Drawing.Point(22, 123)
        Me.lblPortNumber2.Name = "lblPortNumber2"
        Me.lblPortNumber2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPortNumber2.RefreshWindow = Nothing
        Me.lblPortNumber2.Size = New System.Drawing.Size(180, 20)
        Me.lblPortNumber2.StopChangeEvent = True
        Me.lblPortNumber2.TabIndex = 29
        Me.lblPortNumber2.Text = "PortNumber2"
        Me.lblPortNumber2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPortNumber2.TextIdent = ""
        Me.lblPortNumber2.TransparentBackground = True
        Me.lblPortNumber2.UnitNo = -1
        '
        'numDestination4
        '
        Me.numDestination4.BackColor = System.Drawing.SystemColors.Window
        Me.numDestination4.DataIdent = ""
        Me.numDestination4.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.numDestination4.DecimalDigits = 0
        Me.numDestination4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numDestination4.ForeColor = System.Drawing.Color.Black
        Me.numDestination4.Location = New System.Drawing.Point(490, 63)
        Me.numDestination4.MaxValue = 255
        Me.numDestination4.Measurement = CType(1, Double)
        Me.numDestination4.MinValue = CType(0, Double)
        Me.numDestination4.Name = "numDestination4"
        Me.numDestination4.RefreshWindow = Nothing
        Me.numDestination4.Size = New System.Drawing.Size(85, 20)
        Me.numDestination4.StopChangeEvent = True
        Me.numDestination4.TabIndex = 28
        Me.numDestination4.TextIdent = ""
        Me.numDestination4.TransparentBackground = False
        Me.numDestination4.UnitNo = -1
        Me.numDestination4.Value = CType(1, Double)
        '
        'numDestination3
        '
        Me.numDestination3.BackColor = System.Drawing.SystemColors.Window
        Me.numDestination3.DataIdent = ""
        Me.numDestination3.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.numDestination3.DecimalDigits = 0
        Me.numDestination3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numDestination3.ForeColor = System.Drawing.Color.Black
        Me.numDestination3.Location = New System.Drawing.Point(400, 63)
        Me.numDestination3.MaxValue = 255
        Me.numDestination3.Measurement = CType(5, Double)
        Me.numDestination3.MinValue = CType(0, Double)
        Me.numDestination3.Name = "numDestination3"
        Me.numDestination3.RefreshWindow = Nothing
        Me.numDestination3.Size = New System.Drawing.Size(85, 20)
        Me.numDestination3.StopChangeEvent = True
        Me.numDestination3.TabIndex = 27
        Me.numDestination3.TextIdent = ""
        Me.numDestination3.TransparentBackground = False
        Me.numDestination3.UnitNo = -1
        Me.numDestination3.Value = CType(5, Double)
        '
        'numDestination2
        '
        Me.numDestination2.BackColor = System.Drawing.SystemColors.Window
        Me.numDestination2.DataIdent = ""
        Me.numDestination2.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.numDestination2.DecimalDigits = 0
        Me.numDestination2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numDestination2.ForeColor = System.Drawing.Color.Black
        Me.numDestination2.Location = New System.Drawing.Point(310, 63)
        Me.numDestination2.MaxValue = 255
        Me.numDestination2.Measurement = CType(5, Double)
        Me.numDestination2.MinValue = CType(0, Double)
        Me.numDestination2.Name = "numDestination2"
        Me.numDestination2.RefreshWindow = Nothing
        Me.numDestination2.Size = New System.Drawing.Size(85, 20)
        Me.numDestination2.StopChangeEvent = True
        Me.numDestination2.TabIndex = 26
        Me.numDestination2.TextIdent = ""
        Me.numDestination2.TransparentBackground = False
        Me.numDestination2.UnitNo = -1
        Me.numDestination2.Value = CType(5, Double)
        '
        'numDestination1
        '
        Me.numDestination1.BackColor = System.Drawing.SystemColors.Window
        Me.numDestination1.DataIdent = ""
        Me.numDestination1.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.numDestination1.DecimalDigits = 0
        Me.numDestination1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numDestination1.ForeColor = System.Drawing.Color.Black
        Me.numDestination1.Location = New System.Drawing.Point(220, 63)
        Me.numDestination1.MaxValue = 255
        Me.numDestination1.Measurement = CType(10, Double)
        Me.numDestination1.MinValue = CType(0, Double)
        Me.numDestination1.Name = "numDestination1"
        Me.numDestination1.RefreshWindow = Nothing
        Me.numDestination1.Size = New System.Drawing.Size(85, 20)
        Me.numDestination1.StopChangeEvent = True
        Me.numDestination1.TabIndex = 25
        Me.numDestination1.TextIdent = ""
        Me.numDestination1.TransparentBackground = False
        Me.numDestination1.UnitNo = -1
        Me.numDestination1.Value = CType(10, Double)
        '
        'lblDestination
        '
        Me.lblDestination.BackColor = System.Drawing.SystemColors.Control
        Me.lblDestination.DataIdent = ""
        Me.lblDestination.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.lblDestination.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDestination.Location = New System.Drawing.Point(22, 63)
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
        Me.numPortNumber.BackColor = System.Drawing.SystemColors.Window
        Me.numPortNumber.DataIdent = ""
        Me.numPortNumber.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.numPortNumber.DecimalDigits = 0
        Me.numPortNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPortNumber.ForeColor = System.Drawing.Color.Black
        Me.numPortNumber.Location = New System.Drawing.Point(220, 93)
        Me.numPortNumber.MaxValue = 65535
        Me.numPortNumber.Measurement = CType(9600, Double)
        Me.numPortNumber.MinValue = CType(0, Double)
        Me.numPortNumber.Name = "numPortNumber"
        Me.numPortNumber.RefreshWindow = Nothing
        Me.numPortNumber.Size = New System.Drawing.Size(85, 20)
        Me.numPortNumber.StopChangeEvent = True
        Me.numPortNumber.TabIndex = 5
        Me.numPortNumber.TextIdent = ""
        Me.numPortNumber.TransparentBackground = False
        Me.numPortNumber.UnitNo = -1
        Me.numPortNumber.Value = CType(9600, Double)
        '
        'lblPortNumber
        '
        Me.lblPortNumber.BackColor = System.Drawing.SystemColors.Control
        Me.lblPortNumber.DataIdent = ""
        Me.lblPortNumber.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.lblPortNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPortNumber.Location = New System.Drawing.Point(22, 96)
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
        'lblTypeASCII
        '
        Me.lblTypeASCII.BackColor = System.Drawing.SystemColors.Control
        Me.lblTypeASCII.DataIdent = ""
        Me.lblTypeASCII.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.lblTypeASCII.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTypeASCII.Location = New System.Drawing.Point(220, 42)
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
        'lblModeNormal
        '
        Me.lblModeNormal.BackColor = System.Drawing.SystemColors.Control
        Me.lblModeNormal.DataIdent = ""
        Me.lblModeNormal.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.lblModeNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblModeNormal.Location = New System.Drawing.Point(220, 22)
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
        'lblInputType
        '
        Me.lblInputType.BackColor = System.Drawing.SystemColors.Control
        Me.lblInputType.DataIdent = ""
        Me.lblInputType.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.lblInputType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblInputType.Location = New System.Drawing.Point(22, 42)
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
        Me.lblMode.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.lblMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMode.Location = New System.Drawing.Point(22, 22)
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
        'UdpNormal2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UdpNormal2"
        Me.Text = "EthernetForm"
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Panel1.ResumeLayout(False)
        Me.pnlInput.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EthernetSetting1 As FZ_SystemSetting.EthernetSetting
    Friend WithEvents EthernetSetting2 As FZ_SystemSetting.EthernetSetting2
    Friend WithEvents pnlInput As FZ_CustomControl.GroupPanel
    Friend WithEvents lblPortNumber2Guide As FZ_CustomControl.LabelEx
    Friend WithEvents numPortNumber2 As FZ_CustomControl.NumericBox
    Friend WithEvents lblPortNumber2 As FZ_CustomControl.LabelEx
    Friend WithEvents numDestination4 As FZ_CustomControl.NumericBox
    Friend WithEvents numDestination3 As FZ_CustomControl.NumericBox
    Friend WithEvents numDestination2 As FZ_CustomControl.NumericBox
    Friend WithEvents numDestination1 As FZ_CustomControl.NumericBox
    Friend WithEvents lblDestination As FZ_CustomControl.LabelEx
    Friend WithEvents numPortNumber As FZ_CustomControl.NumericBox
    Friend WithEvents lblPortNumber As FZ_CustomControl.LabelEx
    Friend WithEvents lblTypeASCII As FZ_CustomControl.LabelEx
    Friend WithEvents lblModeNormal As FZ_CustomControl.LabelEx
    Friend WithEvents lblInputType As FZ_CustomControl.LabelEx
    Friend WithEvents lblMode As FZ_CustomControl.LabelEx
End Class
