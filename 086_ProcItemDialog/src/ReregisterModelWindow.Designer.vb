Imports FZ_FormBase.FZ_FormBase

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReregisterModelWindow
    Inherits ToolWindow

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
        Me.btnRegist = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.chkSaveModelImage = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'btnRegist
        '
        Me.btnRegist.Location = New System.Drawing.Point(8, 32)
        Me.btnRegist.Name = "btnRegist"
        Me.btnRegist.Size = New System.Drawing.Size(80, 40)
        Me.btnRegist.TabIndex = 1
        Me.btnRegist.Text = "regist"
        Me.btnRegist.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(96, 32)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(80, 40)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "del"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'chkSaveModelImage
        '
        Me.chkSaveModelImage.AutoSize = True
        Me.chkSaveModelImage.Location = New System.Drawing.Point(8, 8)
        Me.chkSaveModelImage.Name = "chkSaveModelImage"
        Me.chkSaveModelImage.Size = New System.Drawing.Size(252, 16)
        Me.chkSaveModelImage.TabIndex = 2
        Me.chkSaveModelImage.Text = "Saving images when registering models."
        Me.chkSaveModelImage.UseVisualStyleBackColor = True
        '
        'ReregisterModelWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.btnRegist)
        Me.Controls.Add(Me.chkSaveModelImage)
        Me.Controls.Add(Me.btnDelete)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "ReregisterModelWindow"
        Me.Size = New System.Drawing.Size(307, 80)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnRegist As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents chkSaveModelImage As System.Windows.Forms.CheckBox

End Class
