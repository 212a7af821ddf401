<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PasswordInputForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region " Windows Form ダザイナで生成されたコード "

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ' Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ : 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PasswordInputForm))
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.skbNewPassword = New FZ_CustomControl.SoftKeyboard2()
        Me.skbConfirmPassword = New FZ_CustomControl.SoftKeyboard2()
        Me.lblNewPassword = New FZ_CustomControl.LabelEx()
        Me.lblConfirmPassword = New FZ_CustomControl.LabelEx()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Indeterminacy
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(296, 154)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 24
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Indeterminacy
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(176, 154)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 23
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'skbNewPassword
        '
        Me.skbNewPassword.Caption = " "
        Me.skbNewPassword.DataIdent = ""
        Me.skbNewPassword.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.skbNewPassword.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbNewPassword.ForFileName = False
        Me.skbNewPassword.JapaneseEnabled = True
        Me.skbNewPassword.Location = New System.Drawing.Point(172, 22)
        Me.skbNewPassword.MaxLength = 16
        Me.skbNewPassword.MinLength = 0
        Me.skbNewPassword.MultiLine = False
        Me.skbNewPassword.Name = "skbNewPassword"
        Me.skbNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.skbNewPassword.ReadOnly = False
        Me.skbNewPassword.RefreshWindow = Nothing
        Me.skbNewPassword.Size = New System.Drawing.Size(200, 20)
        Me.skbNewPassword.StopChangeEvent = True
        Me.skbNewPassword.TabIndex = 28
        Me.skbNewPassword.TextIdent = ""
        Me.skbNewPassword.TextIdentCaption = ""
        Me.skbNewPassword.TextString = ""
        Me.skbNewPassword.TransparentBackground = False
        Me.skbNewPassword.UnitNo = -1
        '
        'skbConfirmPassword
        '
        Me.skbConfirmPassword.Caption = " "
        Me.skbConfirmPassword.DataIdent = ""
        Me.skbConfirmPassword.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.skbConfirmPassword.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbConfirmPassword.ForFileName = False
        Me.skbConfirmPassword.JapaneseEnabled = True
        Me.skbConfirmPassword.Location = New System.Drawing.Point(172, 68)
        Me.skbConfirmPassword.MaxLength = 16
        Me.skbConfirmPassword.MinLength = 0
        Me.skbConfirmPassword.MultiLine = False
        Me.skbConfirmPassword.Name = "skbConfirmPassword"
        Me.skbConfirmPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.skbConfirmPassword.ReadOnly = False
        Me.skbConfirmPassword.RefreshWindow = Nothing
        Me.skbConfirmPassword.Size = New System.Drawing.Size(200, 20)
        Me.skbConfirmPassword.StopChangeEvent = True
        Me.skbConfirmPassword.TabIndex = 27
        Me.skbConfirmPassword.TextIdent = ""
        Me.skbConfirmPassword.TextIdentCaption = ""
        Me.skbConfirmPassword.TextString = ""
        Me.skbConfirmPassword.TransparentBackground = False
        Me.skbConfirmPassword.UnitNo = -1
        '
        'lblNewPassword
        '
        Me.lblNewPassword.BackColor = System.Drawing.SystemColors.Control
        Me.lblNewPassword.DataIdent = ""
        Me.lblNewPassword.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblNewPassword.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblNewPassword.Location = New System.Drawing.Point(13, 22)
        Me.lblNewPassword.Name = "lblNewPassword"
        Me.lblNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNewPassword.RefreshWindow = Nothing
        Me.lblNewPassword.Size = New System.Drawing.Size(153, 32)
        Me.lblNewPassword.StopChangeEvent = True
        Me.lblNewPassword.TabIndex = 26
        Me.lblNewPassword.Text = "パスワード"
        Me.lblNewPassword.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNewPassword.TextIdent = ""
        Me.lblNewPassword.TransparentBackground = True
        Me.lblNewPassword.UnitNo = -1
        '
        'lblConfirmPassword
        '
        Me.lblConfirmPassword.BackColor = System.Drawing.SystemColors.Control
        Me.lblConfirmPassword.DataIdent = ""
        Me.lblConfirmPassword.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblConfirmPassword.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblConfirmPassword.Location = New System.Drawing.Point(13, 68)
        Me.lblConfirmPassword.Name = "lblConfirmPassword"
        Me.lblConfirmPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblConfirmPassword.RefreshWindow = Nothing
        Me.lblConfirmPassword.Size = New System.Drawing.Size(153, 28)
        Me.lblConfirmPassword.StopChangeEvent = True
        Me.lblConfirmPassword.TabIndex = 25
        Me.lblConfirmPassword.Text = "確認入力"
        Me.lblConfirmPassword.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblConfirmPassword.TextIdent = ""
        Me.lblConfirmPassword.TransparentBackground = True
        Me.lblConfirmPassword.UnitNo = -1
        '
        'PasswordInputForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(388, 206)
        Me.ControlBox = False
        Me.Controls.Add(Me.skbNewPassword)
        Me.Controls.Add(Me.skbConfirmPassword)
        Me.Controls.Add(Me.lblNewPassword)
        Me.Controls.Add(Me.lblConfirmPassword)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "PasswordInputForm"
        Me.ShowInTaskbar = False
        Me.Text = "PasswordInputForm"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents skbNewPassword As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents skbConfirmPassword As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents lblNewPassword As FZ_CustomControl.LabelEx
    Friend WithEvents lblConfirmPassword As FZ_CustomControl.LabelEx
#End Region
End Class
