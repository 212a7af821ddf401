<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingOutputForm
    Inherits FZ_FormBase.FZ_FormBase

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblOutputTarget = New System.Windows.Forms.Label
        Me.cmbOutputTarget = New System.Windows.Forms.ComboBox
        Me.Can_Btn = New System.Windows.Forms.Button
        Me.OK_btn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblOutputTarget
        '
        Me.lblOutputTarget.Location = New System.Drawing.Point(19, 19)
        Me.lblOutputTarget.Name = "lblOutputTarget"
        Me.lblOutputTarget.Size = New System.Drawing.Size(116, 20)
        Me.lblOutputTarget.TabIndex = 0
        Me.lblOutputTarget.Text = "Label1"
        Me.lblOutputTarget.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbOutputTarget
        '
        Me.cmbOutputTarget.BackColor = System.Drawing.Color.White
        Me.cmbOutputTarget.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputTarget.FormattingEnabled = True
        Me.cmbOutputTarget.Location = New System.Drawing.Point(141, 19)
        Me.cmbOutputTarget.Name = "cmbOutputTarget"
        Me.cmbOutputTarget.Size = New System.Drawing.Size(301, 20)
        Me.cmbOutputTarget.TabIndex = 1
        '
        'Can_Btn
        '
        Me.Can_Btn.Location = New System.Drawing.Point(362, 56)
        Me.Can_Btn.Name = "Can_Btn"
        Me.Can_Btn.Size = New System.Drawing.Size(80, 40)
        Me.Can_Btn.TabIndex = 29
        Me.Can_Btn.Text = "キャンセル"
        Me.Can_Btn.UseVisualStyleBackColor = True
        '
        'OK_btn
        '
        Me.OK_btn.Location = New System.Drawing.Point(271, 56)
        Me.OK_btn.Name = "OK_btn"
        Me.OK_btn.Size = New System.Drawing.Size(80, 40)
        Me.OK_btn.TabIndex = 28
        Me.OK_btn.Text = "OK"
        Me.OK_btn.UseVisualStyleBackColor = True
        '
        'SettingOutputForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(466, 108)
        Me.ControlBox = False
        Me.Controls.Add(Me.Can_Btn)
        Me.Controls.Add(Me.OK_btn)
        Me.Controls.Add(Me.cmbOutputTarget)
        Me.Controls.Add(Me.lblOutputTarget)
        Me.MinimizeBox = False
        Me.Name = "SettingOutputForm"
        Me.ShowInTaskbar = False
        Me.Text = "SettingOutputForm"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblOutputTarget As System.Windows.Forms.Label
    Friend WithEvents cmbOutputTarget As System.Windows.Forms.ComboBox
    Friend WithEvents Can_Btn As System.Windows.Forms.Button
    Friend WithEvents OK_btn As System.Windows.Forms.Button
End Class
