<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserLogoutForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.btnClose = New FZ_CustomControl.ImageButton
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BorderColor = System.Drawing.Color.Empty
        Me.btnClose.ButtonStyle = CType(0, FZ_CustomControl.ButtonStyle)
        Me.btnClose.DataIdent = ""
        Me.btnClose.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.btnClose.DropDownMenu = Nothing
        Me.btnClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnClose.Icon = Nothing
        Me.btnClose.IconDisabled = Nothing
        Me.btnClose.ImageDisabled = Nothing
        Me.btnClose.ImageEnabledOFF = Nothing
        Me.btnClose.ImageEnabledON = Nothing
        Me.btnClose.Location = New System.Drawing.Point(202, 84)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RefreshWindow = Nothing
        Me.btnClose.Size = New System.Drawing.Size(80, 40)
        Me.btnClose.StopChangeEvent = True
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "閉じる"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.TextIdent = "MenuClose"
        Me.btnClose.TransparentBackground = False
        Me.btnClose.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx1.Location = New System.Drawing.Point(12, 38)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(270, 22)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 9
        Me.LabelEx1.Text = "ログアウトしました。"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelEx1.TextIdent = "LogoutMessage"
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'UserLogoutForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(294, 136)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelEx1)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "UserLogoutForm"
        Me.Text = "ログアウト"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As FZ_CustomControl.ImageButton
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
End Class
