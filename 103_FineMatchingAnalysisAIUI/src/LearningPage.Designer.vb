<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LearningPage
    Inherits ProcItemDialog.ProcItemSettingPage

    'ユーザー コントロールでコンポーネント一覧をクリーンアップするために
    'Dispose をオーバーライドします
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

    'Windows フォーム デザイナーで必要です
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です
    'Windows フォーム デザイナーを使用して変更できます  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LearningPage))
        Me.menuMain = New System.Windows.Forms.MenuStrip()
        Me.tsmSetLearningAreaWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmExecuteLearningWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.imgMeunIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.tspImageListBottom = New ProcItemDialog.ToolStripEx()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.tslNumberOfLearningEnable = New System.Windows.Forms.ToolStripLabel()
        Me.tslLearningEnable = New System.Windows.Forms.ToolStripLabel()
        Me.tslSlash = New System.Windows.Forms.ToolStripLabel()
        Me.tslNumberOfImageFileOK = New System.Windows.Forms.ToolStripLabel()
        Me.tslImageFileOK = New System.Windows.Forms.ToolStripLabel()
        Me.tspImageFileListTop = New FineMatchingAnalysisAI_UI.ImageFileListControl()
        Me.dgvImageFileList = New FineMatchingAnalysisAI_UI.ImageFileGridView()
        Me.menuMain.SuspendLayout()
        Me.tspImageListBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'menuMain
        '
        Me.menuMain.AutoSize = False
        Me.menuMain.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.menuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmSetLearningAreaWindow, Me.tsmExecuteLearningWindow})
        Me.menuMain.Location = New System.Drawing.Point(0, 0)
        Me.menuMain.Name = "menuMain"
        Me.menuMain.Size = New System.Drawing.Size(1000, 24)
        Me.menuMain.TabIndex = 28
        '
        'tsmSetLearningAreaWindow
        '
        Me.tsmSetLearningAreaWindow.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tsmSetLearningAreaWindow.Name = "tsmSetLearningAreaWindow"
        Me.tsmSetLearningAreaWindow.Size = New System.Drawing.Size(91, 20)
        Me.tsmSetLearningAreaWindow.Text = "計測領域設定"
        '
        'tsmExecuteLearningWindow
        '
        Me.tsmExecuteLearningWindow.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tsmExecuteLearningWindow.Name = "tsmExecuteLearningWindow"
        Me.tsmExecuteLearningWindow.Size = New System.Drawing.Size(67, 20)
        Me.tsmExecuteLearningWindow.Text = "学習実行"
        '
        'imgMeunIcons
        '
        Me.imgMeunIcons.ImageStream = CType(resources.GetObject("imgMeunIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMeunIcons.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMeunIcons.Images.SetKeyName(0, "Edit.png")
        Me.imgMeunIcons.Images.SetKeyName(1, "Warning_18.png")
        '
        'tspImageListBottom
        '
        Me.tspImageListBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tspImageListBottom.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tspImageListBottom.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel7, Me.tslNumberOfLearningEnable, Me.tslLearningEnable, Me.tslSlash, Me.tslNumberOfImageFileOK, Me.tslImageFileOK})
        Me.tspImageListBottom.Location = New System.Drawing.Point(0, 575)
        Me.tspImageListBottom.Name = "tspImageListBottom"
        Me.tspImageListBottom.Size = New System.Drawing.Size(1000, 25)
        Me.tspImageListBottom.TabIndex = 33
        Me.tspImageListBottom.Text = "ToolStrip4"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel7.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(12, 22)
        Me.ToolStripLabel7.Text = ")"
        '
        'tslNumberOfLearningEnable
        '
        Me.tslNumberOfLearningEnable.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tslNumberOfLearningEnable.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tslNumberOfLearningEnable.Name = "tslNumberOfLearningEnable"
        Me.tslNumberOfLearningEnable.Size = New System.Drawing.Size(28, 22)
        Me.tslNumberOfLearningEnable.Text = "100"
        '
        'tslLearningEnable
        '
        Me.tslLearningEnable.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tslLearningEnable.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tslLearningEnable.Name = "tslLearningEnable"
        Me.tslLearningEnable.Size = New System.Drawing.Size(55, 22)
        Me.tslLearningEnable.Text = "学習対象"
        '
        'tslSlash
        '
        Me.tslSlash.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tslSlash.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tslSlash.Name = "tslSlash"
        Me.tslSlash.Size = New System.Drawing.Size(12, 22)
        Me.tslSlash.Text = "("
        '
        'tslNumberOfImageFileOK
        '
        Me.tslNumberOfImageFileOK.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tslNumberOfImageFileOK.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tslNumberOfImageFileOK.Name = "tslNumberOfImageFileOK"
        Me.tslNumberOfImageFileOK.Size = New System.Drawing.Size(28, 22)
        Me.tslNumberOfImageFileOK.Text = "100"
        '
        'tslImageFileOK
        '
        Me.tslImageFileOK.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tslImageFileOK.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tslImageFileOK.Name = "tslImageFileOK"
        Me.tslImageFileOK.Size = New System.Drawing.Size(48, 22)
        Me.tslImageFileOK.Text = "OK画像"
        '
        'tspImageFileListTop
        '
        Me.tspImageFileListTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.tspImageFileListTop.Location = New System.Drawing.Point(0, 24)
        Me.tspImageFileListTop.Name = "tspImageFileListTop"
        Me.tspImageFileListTop.Size = New System.Drawing.Size(1000, 31)
        Me.tspImageFileListTop.TabIndex = 33
        '
        'dgvImageFileList
        '
        Me.dgvImageFileList.AllowUserToAddRows = False
        Me.dgvImageFileList.AllowUserToDeleteRows = False
        Me.dgvImageFileList.AllowUserToResizeRows = False
        Me.dgvImageFileList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvImageFileList.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.dgvImageFileList.CustomContextMenuStrip = Nothing
        Me.dgvImageFileList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvImageFileList.Location = New System.Drawing.Point(0, 55)
        Me.dgvImageFileList.Name = "dgvImageFileList"
        Me.dgvImageFileList.RowHeadersVisible = False
        Me.dgvImageFileList.RowTemplate.Height = 21
        Me.dgvImageFileList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvImageFileList.Size = New System.Drawing.Size(1000, 520)
        Me.dgvImageFileList.TabIndex = 34
        Me.dgvImageFileList.VirtualMode = True
        '
        'LearningPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.dgvImageFileList)
        Me.Controls.Add(Me.tspImageFileListTop)
        Me.Controls.Add(Me.tspImageListBottom)
        Me.Controls.Add(Me.menuMain)
        Me.Name = "LearningPage"
        Me.Size = New System.Drawing.Size(1000, 600)
        Me.menuMain.ResumeLayout(False)
        Me.menuMain.PerformLayout()
        Me.tspImageListBottom.ResumeLayout(False)
        Me.tspImageListBottom.PerformLayout()
        CType(Me.dgvImageFileList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents menuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents tsmSetLearningAreaWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmExecuteLearningWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imgMeunIcons As System.Windows.Forms.ImageList
    Friend WithEvents tspImageListBottom As ProcItemDialog.ToolStripEx
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslSlash As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslImageFileOK As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslLearningEnable As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslNumberOfLearningEnable As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslNumberOfImageFileOK As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tspImageFileListTop As FineMatchingAnalysisAI_UI.ImageFileListControl
    Friend WithEvents dgvImageFileList As FineMatchingAnalysisAI_UI.ImageFileGridView

End Class
