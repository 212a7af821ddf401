<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TcpNormal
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.EthernetSetting1 = New FZ_SystemSetting.EthernetSetting
        Me.EthernetSetting2 = New FZ_SystemSetting.EthernetSetting2
        Me.pnlInput = New FZ_CustomControl.GroupPanel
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
        Me.pnlInput.Size = New System.Drawing.Size(600, 126)
        Me.pnlInput.TabIndex = 15
        Me.pnlInput.TextIdent = ""
        Me.pnlInput.TitleColor = System.Drawing.Color.Black
        Me.pnlInput.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlInput.TitleText = "Input"
        Me.pnlInput.TransparentBackground = False
        '
        'numPortNumber
        '
        Me.numPortNumber.BackColor = System.Drawing.SystemColors.Window
        Me.numPortNumber.DataIdent = ""
        Me.numPortNumber.DataType = FZ_CustomControl.DATATYPE.NUMERICVALUE
        Me.numPortNumber.DecimalDigits = 0
        Me.numPortNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPortNumber.ForeColor = System.Drawing.Color.Black
        Me.numPortNumber.Location = New System.Drawing.Point(220, 90)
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
        Me.lblPortNumber.DataType = FZ_CustomControl.DATATYPE.NUMERICVALUE
        Me.lblPortNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPortNumber.Location = New System.Drawing.Point(22, 90)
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
        Me.lblTypeASCII.DataType = FZ_CustomControl.DATATYPE.NUMERICVALUE
        Me.lblTypeASCII.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTypeASCII.Location = New System.Drawing.Point(220, 59)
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
        Me.lblModeNormal.DataType = FZ_CustomControl.DATATYPE.NUMERICVALUE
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
        'lblInputType
        '
        Me.lblInputType.BackColor = System.Drawing.SystemColors.Control
        Me.lblInputType.DataIdent = ""
        Me.lblInputType.DataType = FZ_CustomControl.DATATYPE.NUMERICVALUE
        Me.lblInputType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblInputType.Location = New System.Drawing.Point(22, 59)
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
        Me.lblMode.DataType = FZ_CustomControl.DATATYPE.NUMERICVALUE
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
        'TcpNormal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TcpNormal"
        Me.Text = "EthernetForm"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Panel1.ResumeLayout(False)
        Me.pnlInput.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EthernetSetting1 As FZ_SystemSetting.EthernetSetting
    Friend WithEvents EthernetSetting2 As FZ_SystemSetting.EthernetSetting2
    Friend WithEvents pnlInput As FZ_CustomControl.GroupPanel
    Friend WithEvents numPortNumber As FZ_CustomControl.NumericBox
    Friend WithEvents lblPortNumber As FZ_CustomControl.LabelEx
    Friend WithEvents lblTypeASCII As FZ_CustomControl.LabelEx
    Friend WithEvents lblModeNormal As FZ_CustomControl.LabelEx
    Friend WithEvents lblInputType As FZ_CustomControl.LabelEx
    Friend WithEvents lblMode As FZ_CustomControl.LabelEx

End Class
