<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditBox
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
        Me.TextBoxEx1 = New FZ_CustomControl.TextBoxEx
        Me.SuspendLayout()
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.DataIdent = ""
        Me.TextBoxEx1.DataType = FZ_CustomControl.DATATYPE.string8
        Me.TextBoxEx1.Location = New System.Drawing.Point(3, 3)
        Me.TextBoxEx1.Multiline = True
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.RefreshWindow = Nothing
        Me.TextBoxEx1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxEx1.Size = New System.Drawing.Size(632, 449)
        Me.TextBoxEx1.TabIndex = 0
        Me.TextBoxEx1.TextIdent = ""
        Me.TextBoxEx1.UnitNo = -1
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(638, 455)
        Me.Controls.Add(Me.TextBoxEx1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TextBoxEx1 As FZ_CustomControl.TextBoxEx
End Class
