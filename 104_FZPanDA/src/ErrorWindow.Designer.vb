<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ErrorWindow
    Inherits FZ_PanDA_MDIBase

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
        Me.lbxError = New System.Windows.Forms.ListBox
        Me.LabelSetting = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbxError
        '
        Me.lbxError.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbxError.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbxError.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbxError.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbxError.ForeColor = System.Drawing.Color.Red
        Me.lbxError.FormattingEnabled = True
        Me.lbxError.HorizontalScrollbar = True
        Me.lbxError.ItemHeight = 12
        Me.lbxError.Location = New System.Drawing.Point(0, 20)
        Me.lbxError.Name = "lbxError"
        Me.lbxError.Size = New System.Drawing.Size(255, 108)
        Me.lbxError.TabIndex = 3
        '
        'LabelSetting
        '
        Me.LabelSetting.BackColor = System.Drawing.Color.Teal
        Me.LabelSetting.Location = New System.Drawing.Point(1, 0)
        Me.LabelSetting.Name = "LabelSetting"
        Me.LabelSetting.Size = New System.Drawing.Size(20, 20)
        Me.LabelSetting.TabIndex = 7
        Me.LabelSetting.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ErrorWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(255, 129)
        Me.Controls.Add(Me.LabelSetting)
        Me.Controls.Add(Me.lbxError)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Name = "ErrorWindow"
        Me.Text = "ErrorWindow"
        Me.Controls.SetChildIndex(Me.lbxError, 0)
        Me.Controls.SetChildIndex(Me.LabelSetting, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbxError As System.Windows.Forms.ListBox
    Private WithEvents LabelSetting As System.Windows.Forms.Label
End Class
