<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewFormSplash
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DX_PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.DX_PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DX_PictureBox1
        '
        Me.DX_PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DX_PictureBox1.Name = "DX_PictureBox1"
        Me.DX_PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        '
        'NewFormSplash
        '
        Me.ClientSize = New System.Drawing.Size(200, 120)
        Me.Controls.Add(Me.DX_PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "NewFormSplash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        CType(Me.DX_PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DX_PictureBox1 As System.Windows.Forms.PictureBox

End Class
