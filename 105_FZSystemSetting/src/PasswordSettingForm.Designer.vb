<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PasswordSettingForm
    Inherits FZ_SysSetFormBase
    
    'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.skbOperatorPassword = New FZ_CustomControl.SoftKeyboard2
        Me.lblOperatorPassword = New FZ_CustomControl.LabelEx
        Me.skbSupervisorPassword = New FZ_CustomControl.SoftKeyboard2
        Me.lblSupervisorPassword = New FZ_CustomControl.LabelEx
        Me.skbAdministratorPassword = New FZ_CustomControl.SoftKeyboard2
        Me.lblAdministratorPassword = New FZ_CustomControl.LabelEx
        Me.lblPasswordSetting = New FZ_CustomControl.LabelEx
        Me.btnInputPasswordOpe = New FZ_CustomControl.ImageButton
        Me.btnInputPasswordSpv = New FZ_CustomControl.ImageButton
        Me.btnInputPasswordAdm = New FZ_CustomControl.ImageButton
        Me.SuspendLayout()
        '
        'skbOperatorPassword
        '
        Me.skbOperatorPassword.Caption = " "
        Me.skbOperatorPassword.DataIdent = ""
        Me.skbOperatorPassword.DataType = FZ_CustomControl.DATATYPE.Text
        Me.skbOperatorPassword.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbOperatorPassword.ForFileName = False
        Me.skbOperatorPassword.JapaneseEnabled = True
        Me.skbOperatorPassword.Location = New System.Drawing.Point(250, 78)
        Me.skbOperatorPassword.MaxLength = 16
        Me.skbOperatorPassword.MinLength = 0
        Me.skbOperatorPassword.MultiLine = False
        Me.skbOperatorPassword.Name = "skbOperatorPassword"
        Me.skbOperatorPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.skbOperatorPassword.ReadOnly = False
        Me.skbOperatorPassword.RefreshWindow = Nothing
        Me.skbOperatorPassword.Size = New System.Drawing.Size(200, 20)
        Me.skbOperatorPassword.StopChangeEvent = True
        Me.skbOperatorPassword.TabIndex = 1
        Me.skbOperatorPassword.TextIdent = ""
        Me.skbOperatorPassword.TextIdentCaption = ""
        Me.skbOperatorPassword.TextString = ""
        Me.skbOperatorPassword.TransparentBackground = False
        Me.skbOperatorPassword.UnitNo = -1
        '
        'lblOperatorPassword
        '
        Me.lblOperatorPassword.BackColor = System.Drawing.SystemColors.Control
        Me.lblOperatorPassword.DataIdent = ""
        Me.lblOperatorPassword.DataType = FZ_CustomControl.DATATYPE.Text
        Me.lblOperatorPassword.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOperatorPassword.Location = New System.Drawing.Point(91, 78)
        Me.lblOperatorPassword.Name = "lblOperatorPassword"
        Me.lblOperatorPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOperatorPassword.RefreshWindow = Nothing
        Me.lblOperatorPassword.Size = New System.Drawing.Size(153, 28)
        Me.lblOperatorPassword.StopChangeEvent = True
        Me.lblOperatorPassword.TabIndex = 27
        Me.lblOperatorPassword.Text = "Operator"
        Me.lblOperatorPassword.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOperatorPassword.TextIdent = ""
        Me.lblOperatorPassword.TransparentBackground = True
        Me.lblOperatorPassword.UnitNo = -1
        '
        'skbSupervisorPassword
        '
        Me.skbSupervisorPassword.Caption = " "
        Me.skbSupervisorPassword.DataIdent = ""
        Me.skbSupervisorPassword.DataType = FZ_CustomControl.DATATYPE.Text
        Me.skbSupervisorPassword.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbSupervisorPassword.ForFileName = False
        Me.skbSupervisorPassword.JapaneseEnabled = True
        Me.skbSupervisorPassword.Location = New System.Drawing.Point(250, 122)
        Me.skbSupervisorPassword.MaxLength = 16
        Me.skbSupervisorPassword.MinLength = 0
        Me.skbSupervisorPassword.MultiLine = False
        Me.skbSupervisorPassword.Name = "skbSupervisorPassword"
        Me.skbSupervisorPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.skbSupervisorPassword.ReadOnly = False
        Me.skbSupervisorPassword.RefreshWindow = Nothing
        Me.skbSupervisorPassword.Size = New System.Drawing.Size(200, 20)
        Me.skbSupervisorPassword.StopChangeEvent = True
        Me.skbSupervisorPassword.TabIndex = 2
        Me.skbSupervisorPassword.TextIdent = ""
        Me.skbSupervisorPassword.TextIdentCaption = ""
        Me.skbSupervisorPassword.TextString = ""
        Me.skbSupervisorPassword.TransparentBackground = False
        Me.skbSupervisorPassword.UnitNo = -1
        '
        'lblSupervisorPassword
        '
        Me.lblSupervisorPassword.BackColor = System.Drawing.SystemColors.Control
        Me.lblSupervisorPassword.DataIdent = ""
        Me.lblSupervisorPassword.DataType = FZ_CustomControl.DATATYPE.Text
        Me.lblSupervisorPassword.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSupervisorPassword.Location = New System.Drawing.Point(91, 122)
        Me.lblSupervisorPassword.Name = "lblSupervisorPassword"
        Me.lblSupervisorPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSupervisorPassword.RefreshWindow = Nothing
        Me.lblSupervisorPassword.Size = New System.Drawing.Size(153, 28)
        Me.lblSupervisorPassword.StopChangeEvent = True
        Me.lblSupervisorPassword.TabIndex = 29
        Me.lblSupervisorPassword.Text = "Supervisor"
        Me.lblSupervisorPassword.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSupervisorPassword.TextIdent = ""
        Me.lblSupervisorPassword.TransparentBackground = True
        Me.lblSupervisorPassword.UnitNo = -1
        '
        'skbAdministratorPassword
        '
        Me.skbAdministratorPassword.Caption = " "
        Me.skbAdministratorPassword.DataIdent = ""
        Me.skbAdministratorPassword.DataType = FZ_CustomControl.DATATYPE.Text
        Me.skbAdministratorPassword.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbAdministratorPassword.ForFileName = False
        Me.skbAdministratorPassword.JapaneseEnabled = True
        Me.skbAdministratorPassword.Location = New System.Drawing.Point(250, 166)
        Me.skbAdministratorPassword.MaxLength = 16
        Me.skbAdministratorPassword.MinLength = 0
        Me.skbAdministratorPassword.MultiLine = False
        Me.skbAdministratorPassword.Name = "skbAdministratorPassword"
        Me.skbAdministratorPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.skbAdministratorPassword.ReadOnly = False
        Me.skbAdministratorPassword.RefreshWindow = Nothing
        Me.skbAdministratorPassword.Size = New System.Drawing.Size(200, 20)
        Me.skbAdministratorPassword.StopChangeEvent = True
        Me.skbAdministratorPassword.TabIndex = 3
        Me.skbAdministratorPassword.TextIdent = ""
        Me.skbAdministratorPassword.TextIdentCaption = ""
        Me.skbAdministratorPassword.TextString = ""
        Me.skbAdministratorPassword.TransparentBackground = False
        Me.skbAdministratorPassword.UnitNo = -1
        '
        'lblAdministratorPassword
        '
        Me.lblAdministratorPassword.BackColor = System.Drawing.SystemColors.Control
        Me.lblAdministratorPassword.DataIdent = ""
        Me.lblAdministratorPassword.DataType = FZ_CustomControl.DATATYPE.Text
        Me.lblAdministratorPassword.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAdministratorPassword.Location = New System.Drawing.Point(91, 166)
        Me.lblAdministratorPassword.Name = "lblAdministratorPassword"
        Me.lblAdministratorPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAdministratorPassword.RefreshWindow = Nothing
        Me.lblAdministratorPassword.Size = New System.Drawing.Size(153, 28)
        Me.lblAdministratorPassword.StopChangeEvent = True
        Me.lblAdministratorPassword.TabIndex = 31
        Me.lblAdministratorPassword.Text = "Administrator"
        Me.lblAdministratorPassword.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAdministratorPassword.TextIdent = ""
        Me.lblAdministratorPassword.TransparentBackground = True
        Me.lblAdministratorPassword.UnitNo = -1
        '
        'lblPasswordSetting
        '
        Me.lblPasswordSetting.BackColor = System.Drawing.SystemColors.Control
        Me.lblPasswordSetting.DataIdent = ""
        Me.lblPasswordSetting.DataType = FZ_CustomControl.DATATYPE.Text
        Me.lblPasswordSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPasswordSetting.Location = New System.Drawing.Point(35, 35)
        Me.lblPasswordSetting.Name = "lblPasswordSetting"
        Me.lblPasswordSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPasswordSetting.RefreshWindow = Nothing
        Me.lblPasswordSetting.Size = New System.Drawing.Size(153, 28)
        Me.lblPasswordSetting.StopChangeEvent = True
        Me.lblPasswordSetting.TabIndex = 33
        Me.lblPasswordSetting.Text = "Password Setting"
        Me.lblPasswordSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPasswordSetting.TextIdent = ""
        Me.lblPasswordSetting.TransparentBackground = True
        Me.lblPasswordSetting.UnitNo = -1
        '
        'btnInputPasswordOpe
        '
        Me.btnInputPasswordOpe.BorderColor = System.Drawing.Color.Empty
        Me.btnInputPasswordOpe.ButtonStyle = FZ_CustomControl.ButtonStyle.buttonNormal
        Me.btnInputPasswordOpe.DataIdent = ""
        Me.btnInputPasswordOpe.DataType = FZ_CustomControl.DATATYPE.Text
        Me.btnInputPasswordOpe.DropDownMenu = Nothing
        Me.btnInputPasswordOpe.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnInputPasswordOpe.Icon = Nothing
        Me.btnInputPasswordOpe.IconDisabled = Nothing
        Me.btnInputPasswordOpe.ImageDisabled = Nothing
        Me.btnInputPasswordOpe.ImageEnabledOFF = Nothing
        Me.btnInputPasswordOpe.ImageEnabledON = Nothing
        Me.btnInputPasswordOpe.Location = New System.Drawing.Point(428, 78)
        Me.btnInputPasswordOpe.Name = "btnInputPasswordOpe"
        Me.btnInputPasswordOpe.RefreshWindow = Nothing
        Me.btnInputPasswordOpe.Size = New System.Drawing.Size(24, 20)
        Me.btnInputPasswordOpe.StopChangeEvent = True
        Me.btnInputPasswordOpe.TabIndex = 34
        Me.btnInputPasswordOpe.Text = "..."
        Me.btnInputPasswordOpe.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnInputPasswordOpe.TextIdent = ""
        Me.btnInputPasswordOpe.TransparentBackground = True
        Me.btnInputPasswordOpe.UnitNo = -1
        '
        'btnInputPasswordSpv
        '
        Me.btnInputPasswordSpv.BorderColor = System.Drawing.Color.Empty
        Me.btnInputPasswordSpv.ButtonStyle = FZ_CustomControl.ButtonStyle.buttonNormal
        Me.btnInputPasswordSpv.DataIdent = ""
        Me.btnInputPasswordSpv.DataType = FZ_CustomControl.DATATYPE.Text
        Me.btnInputPasswordSpv.DropDownMenu = Nothing
        Me.btnInputPasswordSpv.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnInputPasswordSpv.Icon = Nothing
        Me.btnInputPasswordSpv.IconDisabled = Nothing
        Me.btnInputPasswordSpv.ImageDisabled = Nothing
        Me.btnInputPasswordSpv.ImageEnabledOFF = Nothing
        Me.btnInputPasswordSpv.ImageEnabledON = Nothing
        Me.btnInputPasswordSpv.Location = New System.Drawing.Point(428, 122)
        Me.btnInputPasswordSpv.Name = "btnInputPasswordSpv"
        Me.btnInputPasswordSpv.RefreshWindow = Nothing
        Me.btnInputPasswordSpv.Size = New System.Drawing.Size(24, 20)
        Me.btnInputPasswordSpv.StopChangeEvent = True
        Me.btnInputPasswordSpv.TabIndex = 35
        Me.btnInputPasswordSpv.Text = "..."
        Me.btnInputPasswordSpv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnInputPasswordSpv.TextIdent = ""
        Me.btnInputPasswordSpv.TransparentBackground = True
        Me.btnInputPasswordSpv.UnitNo = -1
        '
        'btnInputPasswordAdm
        '
        Me.btnInputPasswordAdm.BorderColor = System.Drawing.Color.Empty
        Me.btnInputPasswordAdm.ButtonStyle = FZ_CustomControl.ButtonStyle.buttonNormal
        Me.btnInputPasswordAdm.DataIdent = ""
        Me.btnInputPasswordAdm.DataType = FZ_CustomControl.DATATYPE.Text
        Me.btnInputPasswordAdm.DropDownMenu = Nothing
        Me.btnInputPasswordAdm.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnInputPasswordAdm.Icon = Nothing
        Me.btnInputPasswordAdm.IconDisabled = Nothing
        Me.btnInputPasswordAdm.ImageDisabled = Nothing
        Me.btnInputPasswordAdm.ImageEnabledOFF = Nothing
        Me.btnInputPasswordAdm.ImageEnabledON = Nothing
        Me.btnInputPasswordAdm.Location = New System.Drawing.Point(428, 166)
        Me.btnInputPasswordAdm.Name = "btnInputPasswordAdm"
        Me.btnInputPasswordAdm.RefreshWindow = Nothing
        Me.btnInputPasswordAdm.Size = New System.Drawing.Size(24, 20)
        Me.btnInputPasswordAdm.StopChangeEvent = True
        Me.btnInputPasswordAdm.TabIndex = 36
        Me.btnInputPasswordAdm.Text = "..."
        Me.btnInputPasswordAdm.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnInputPasswordAdm.TextIdent = ""
        Me.btnInputPasswordAdm.TransparentBackground = True
        Me.btnInputPasswordAdm.UnitNo = -1
        '
        'PasswordSettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnInputPasswordAdm)
        Me.Controls.Add(Me.btnInputPasswordSpv)
        Me.Controls.Add(Me.btnInputPasswordOpe)
        Me.Controls.Add(Me.lblPasswordSetting)
        Me.Controls.Add(Me.skbAdministratorPassword)
        Me.Controls.Add(Me.lblAdministratorPassword)
        Me.Controls.Add(Me.skbSupervisorPassword)
        Me.Controls.Add(Me.lblSupervisorPassword)
        Me.Controls.Add(Me.skbOperatorPassword)
        Me.Controls.Add(Me.lblOperatorPassword)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PasswordSettingForm"
        Me.Text = "PasswordSettingForm"
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Controls.SetChildIndex(Me.lblOperatorPassword, 0)
        Me.Controls.SetChildIndex(Me.skbOperatorPassword, 0)
        Me.Controls.SetChildIndex(Me.lblSupervisorPassword, 0)
        Me.Controls.SetChildIndex(Me.skbSupervisorPassword, 0)
        Me.Controls.SetChildIndex(Me.lblAdministratorPassword, 0)
        Me.Controls.SetChildIndex(Me.skbAdministratorPassword, 0)
        Me.Controls.SetChildIndex(Me.lblPasswordSetting, 0)
        Me.Controls.SetChildIndex(Me.btnInputPasswordOpe, 0)
        Me.Controls.SetChildIndex(Me.btnInputPasswordSpv, 0)
        Me.Controls.SetChildIndex(Me.btnInputPasswordAdm, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents skbOperatorPassword As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents lblOperatorPassword As FZ_CustomControl.LabelEx
    Friend WithEvents skbSupervisorPassword As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents lblSupervisorPassword As FZ_CustomControl.LabelEx
    Friend WithEvents skbAdministratorPassword As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents lblAdministratorPassword As FZ_CustomControl.LabelEx
    Friend WithEvents lblPasswordSetting As FZ_CustomControl.LabelEx
    Friend WithEvents btnInputPasswordOpe As FZ_CustomControl.ImageButton
    Friend WithEvents btnInputPasswordSpv As FZ_CustomControl.ImageButton
    Friend WithEvents btnInputPasswordAdm As FZ_CustomControl.ImageButton
End Class
