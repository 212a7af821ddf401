<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PasswordChangeForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PasswordChangeForm))
        Me.lblOldPassword = New FZ_CustomControl.LabelEx
        Me.lblNewPassword = New FZ_CustomControl.LabelEx
        Me.skbOldPassword = New FZ_CustomControl.SoftKeyboard2
        Me.skbNewPassword = New FZ_CustomControl.SoftKeyboard2
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.SuspendLayout()
        '
        'lblOldPassword
        '
        Me.lblOldPassword.BackColor = System.Drawing.SystemColors.Control
        Me.lblOldPassword.DataIdent = ""
        Me.lblOldPassword.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblOldPassword.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOldPassword.Location = New System.Drawing.Point(29, 30)
        Me.lblOldPassword.Name = "lblOldPassword"
        Me.lblOldPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOldPassword.RefreshWindow = Nothing
        Me.lblOldPassword.Size = New System.Drawing.Size(153, 28)
        Me.lblOldPassword.StopChangeEvent = True
        Me.lblOldPassword.TabIndex = 0
        Me.lblOldPassword.Text = "OldPassword"
        Me.lblOldPassword.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOldPassword.TextIdent = ""
        Me.lblOldPassword.TransparentBackground = True
        Me.lblOldPassword.UnitNo = -1
        '
        'lblNewPassword
        '
        Me.lblNewPassword.BackColor = System.Drawing.SystemColors.Control
        Me.lblNewPassword.DataIdent = ""
        Me.lblNewPassword.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblNewPassword.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblNewPassword.Location = New System.Drawing.Point(29, 82)
        Me.lblNewPassword.Name = "lblNewPassword"
        Me.lblNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNewPassword.RefreshWindow = Nothing
        Me.lblNewPassword.Size = New System.Drawing.Size(153, 32)
        Me.lblNewPassword.StopChangeEvent = True
        Me.lblNewPassword.TabIndex = 1
        Me.lblNewPassword.Text = "NewPassword"
        Me.lblNewPassword.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNewPassword.TextIdent = ""
        Me.lblNewPassword.TransparentBackground = True
        Me.lblNewPassword.UnitNo = -1
        '
        'skbOldPassword
        '
        Me.skbOldPassword.Caption = " "
        Me.skbOldPassword.DataIdent = ""
        Me.skbOldPassword.DataType = FZ_CustomControl.DATATYPE.None
        Me.skbOldPassword.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbOldPassword.ForFileName = False
        Me.skbOldPassword.JapaneseEnabled = True
        Me.skbOldPassword.Location = New System.Drawing.Point(188, 30)
        Me.skbOldPassword.MaxLength = 16
        Me.skbOldPassword.MinLength = 0
        Me.skbOldPassword.MultiLine = False
        Me.skbOldPassword.Name = "skbOldPassword"
        Me.skbOldPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.skbOldPassword.ReadOnly = False
        Me.skbOldPassword.RefreshWindow = Nothing
        Me.skbOldPassword.Size = New System.Drawing.Size(200, 20)
        Me.skbOldPassword.StopChangeEvent = True
        Me.skbOldPassword.TabIndex = 2
        Me.skbOldPassword.TextIdent = ""
        Me.skbOldPassword.TextIdentCaption = ""
        Me.skbOldPassword.TextString = ""
        Me.skbOldPassword.TransparentBackground = False
        Me.skbOldPassword.UnitNo = -1
        '
        'skbNewPassword
        '
        Me.skbNewPassword.Caption = " "
        Me.skbNewPassword.DataIdent = ""
        Me.skbNewPassword.DataType = FZ_CustomControl.DATATYPE.None
        Me.skbNewPassword.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbNewPassword.ForFileName = False
        Me.skbNewPassword.JapaneseEnabled = True
        Me.skbNewPassword.Location = New System.Drawing.Point(188, 82)
        Me.skbNewPassword.MaxLength = 16
        Me.skbNewPassword.MinLength = 0
        Me.skbNewPassword.MultiLine = False
        Me.skbNewPassword.Name = "skbNewPassword"
        Me.skbNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.skbNewPassword.ReadOnly = False
        Me.skbNewPassword.RefreshWindow = Nothing
        Me.skbNewPassword.Size = New System.Drawing.Size(200, 20)
        Me.skbNewPassword.StopChangeEvent = True
        Me.skbNewPassword.TabIndex = 3
        Me.skbNewPassword.TextIdent = ""
        Me.skbNewPassword.TextIdentCaption = ""
        Me.skbNewPassword.TextString = ""
        Me.skbNewPassword.TransparentBackground = False
        Me.skbNewPassword.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Simple
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(309, 131)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 22
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Simple
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(211, 131)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 21
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'PasswordChangeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(403, 183)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.skbNewPassword)
        Me.Controls.Add(Me.skbOldPassword)
        Me.Controls.Add(Me.lblNewPassword)
        Me.Controls.Add(Me.lblOldPassword)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PasswordChangeForm"
        Me.Text = "PasswordChangeForm"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblOldPassword As FZ_CustomControl.LabelEx
    Friend WithEvents lblNewPassword As FZ_CustomControl.LabelEx
    Friend WithEvents skbOldPassword As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents skbNewPassword As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
End Class
