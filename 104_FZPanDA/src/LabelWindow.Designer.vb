<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LabelWindow
    Inherits FZ_PanDA.FZ_PanDA_MDIBase

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.pnlBackcolor = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlBackcolor.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBackcolor
        '
        Me.pnlBackcolor.Controls.Add(Me.Label1)
        Me.pnlBackcolor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBackcolor.Location = New System.Drawing.Point(0, 0)
        Me.pnlBackcolor.Name = "pnlBackcolor"
        Me.pnlBackcolor.Size = New System.Drawing.Size(445, 32)
        Me.pnlBackcolor.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Label1"
        Me.Label1.UseMnemonic = False
        '
        'LabelWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CanTransparentSetting = True
        Me.ClientSize = New System.Drawing.Size(445, 32)
        Me.Controls.Add(Me.pnlBackcolor)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "LabelWindow"
        Me.Text = "LabelWindow"
        Me.Controls.SetChildIndex(Me.pnlBackcolor, 0)
        Me.pnlBackcolor.ResumeLayout(False)
        Me.pnlBackcolor.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlBackcolor As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
