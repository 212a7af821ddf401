<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sampling
    Inherits FZ_FormBase.FZ_FormBase

    Friend WithEvents grpActual As FZ_CustomControl.GroupPanel
    Friend WithEvents stdActual As FZ_CustomControl.StandardSet
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton

    Private Sub InitializeComponent()
        Me.grpActual = New FZ_CustomControl.GroupPanel
        Me.stdActual = New FZ_CustomControl.StandardSet
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.grpActual.SuspendLayout()
        Me.SuspendLayout()
        Me.grpActual.Controls.Add(Me.stdActual)
        Me.grpActual.Location = New System.Drawing.Point(8, 8)
        Me.grpActual.Name = "grpActual"
        Me.grpActual.Size = New System.Drawing.Size(200, 56)
        Me.stdActual.Location = New System.Drawing.Point(8, 24)
        Me.stdActual.Name = "stdActual"
        Me.stdActual.Size = New System.Drawing.Size(184, 22)
        Me.stdActual.DecimalDigits = 4
        Me.stdActual.MinX = -99999.9999
        Me.stdActual.MaxX = 99999.9999
        Me.stdActual.MinY = -99999.9999
        Me.stdActual.MaxY = 99999.9999
        Me.btnOK.Location = New System.Drawing.Point(24, 72)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 28)
        Me.btnCancel.Location = New System.Drawing.Point(120, 72)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 28)
        Me.ClientSize = New System.Drawing.Size(216, 108)
        Me.Controls.Add(Me.grpActual)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Sampling"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sampling"
        Me.grpActual.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
