<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListForm
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.lstController = New System.Windows.Forms.ListBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnNetworkSetting = New System.Windows.Forms.Button()
        Me.btnSetting = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.lstController.Location = New System.Drawing.Point(12, 12)
        Me.lstController.Name = "lstController"
        Me.lstController.Size = New System.Drawing.Size(300, 160)
        Me.btnSearch.Location = New System.Drawing.Point(12, 184)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(94, 32)
        Me.btnSearch.Text = "Search"
        Me.btnNetworkSetting.Location = New System.Drawing.Point(115, 184)
        Me.btnNetworkSetting.Name = "btnNetworkSetting"
        Me.btnNetworkSetting.Size = New System.Drawing.Size(94, 32)
        Me.btnNetworkSetting.Text = "Network..."
        Me.btnSetting.Location = New System.Drawing.Point(218, 184)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Size = New System.Drawing.Size(94, 32)
        Me.btnSetting.Text = "Setting..."
        Me.ClientSize = New System.Drawing.Size(324, 228)
        Me.Controls.Add(Me.lstController)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.btnNetworkSetting)
        Me.Controls.Add(Me.btnSetting)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ListForm"
        Me.Text = "FZ-RemoteOperator"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents lstController As System.Windows.Forms.ListBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnNetworkSetting As System.Windows.Forms.Button
    Friend WithEvents btnSetting As System.Windows.Forms.Button
End Class
