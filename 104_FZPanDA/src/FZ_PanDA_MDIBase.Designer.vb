Partial Class FZ_PanDA_MDIBase
    Inherits FZ_PanDAForm.FZ_PanDAForm

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FZ_PanDA_MDIBase))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSetting = New System.Windows.Forms.Button()
        Me.panel = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStripWindow = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiDeleteWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSendToBack = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiTransparent = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCopyMDIWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTipName = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel.SuspendLayout()
        Me.ContextMenuStripWindow.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "setting.png")
        '
        'btnSetting
        '
        Me.btnSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetting.Location = New System.Drawing.Point(421, 0)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Size = New System.Drawing.Size(24, 24)
        Me.btnSetting.TabIndex = 3
        Me.btnSetting.UseVisualStyleBackColor = True
        '
        'panel
        '
        Me.panel.ContextMenuStrip = Me.ContextMenuStripWindow
        Me.panel.Controls.Add(Me.btnSetting)
        Me.panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel.Location = New System.Drawing.Point(0, 0)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(445, 326)
        Me.panel.TabIndex = 2
        Me.panel.TabStop = False
        '
        'ContextMenuStripWindow
        '
        Me.ContextMenuStripWindow.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDeleteWindow, Me.tsmiSendToBack, Me.tsmiTransparent, Me.tsmiCopyMDIWindow})
        Me.ContextMenuStripWindow.Name = "ContextMenuStripWindow"
        Me.ContextMenuStripWindow.Size = New System.Drawing.Size(176, 114)
        '
        'tsmiDeleteWindow
        '
        Me.tsmiDeleteWindow.Name = "tsmiDeleteWindow"
        Me.tsmiDeleteWindow.Size = New System.Drawing.Size(175, 22)
        Me.tsmiDeleteWindow.Text = "ウィンドウを削除"
        '
        'tsmiSendToBack
        '
        Me.tsmiSendToBack.Name = "tsmiSendToBack"
        Me.tsmiSendToBack.Size = New System.Drawing.Size(175, 22)
        Me.tsmiSendToBack.Text = "最背面へ移動"
        '
        'tsmiTransparent
        '
        Me.tsmiTransparent.Name = "tsmiTransparent"
        Me.tsmiTransparent.Size = New System.Drawing.Size(175, 22)
        Me.tsmiTransparent.Text = "透過色を設定"
        '
        'tsmiCopyMDIWindow
        '
        Me.tsmiCopyMDIWindow.Name = "tsmiCopyMDIWindow"
        Me.tsmiCopyMDIWindow.Size = New System.Drawing.Size(175, 22)
        Me.tsmiCopyMDIWindow.Text = "ウィンドウ部品のコピー"
        '
        'FZ_PanDA_MDIBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(445, 326)
        Me.ControlBox = False
        Me.Controls.Add(Me.panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(32, 32)
        Me.Name = "FZ_PanDA_MDIBase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel.ResumeLayout(False)
        Me.ContextMenuStripWindow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Private WithEvents btnSetting As System.Windows.Forms.Button
    Friend WithEvents panel As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStripWindow As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolTipName As System.Windows.Forms.ToolTip
    Friend WithEvents tsmiDeleteWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSendToBack As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTransparent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCopyMDIWindow As System.Windows.Forms.ToolStripMenuItem
End Class
