<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptimizationPage
    Inherits ProcItemDialog.ProcItemSettingPage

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptimizationPage))
        Me.scrMain = New System.Windows.Forms.SplitContainer()
        Me.tspImageListBottom = New ProcItemDialog.ToolStripEx()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.tslNumberOfLearningEnable = New System.Windows.Forms.ToolStripLabel()
        Me.tslLearningEnable = New System.Windows.Forms.ToolStripLabel()
        Me.tslSlash = New System.Windows.Forms.ToolStripLabel()
        Me.tslNumberOfImageFileOK = New System.Windows.Forms.ToolStripLabel()
        Me.tslImageFileOK = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripEx1 = New ProcItemDialog.ToolStripEx()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.tslNumberOfAnnotationEnable = New System.Windows.Forms.ToolStripLabel()
        Me.tslAnnotationEnable = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.tslNumberOfImageFileNG = New System.Windows.Forms.ToolStripLabel()
        Me.tslImageFileNG = New System.Windows.Forms.ToolStripLabel()
        Me.imgMeunIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.tsmExecuteOptimizationWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmConfirmOptimizationResultWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmParameterRegulationWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuMain = New System.Windows.Forms.MenuStrip()
        Me.dgvImageFileListOK = New FineMatchingAnalysisAI_UI.ImageFileGridView()
        Me.tspImageFileListTopOK = New FineMatchingAnalysisAI_UI.ImageFileListControl()
        Me.dgvImageFileListNG = New FineMatchingAnalysisAI_UI.ImageFileGridView()
        Me.tspImageFileListTopNG = New FineMatchingAnalysisAI_UI.ImageFileListControl()
        Me.scrMain.Panel1.SuspendLayout()
        Me.scrMain.Panel2.SuspendLayout()
        Me.scrMain.SuspendLayout()
        Me.tspImageListBottom.SuspendLayout()
        Me.ToolStripEx1.SuspendLayout()
        Me.menuMain.SuspendLayout()
        CType(Me.dgvImageFileListOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvImageFileListNG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'scrMain
        '
        Me.scrMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scrMain.Location = New System.Drawing.Point(0, 24)
        Me.scrMain.Name = "scrMain"
        Me.scrMain.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scrMain.Panel1
        '
        Me.scrMain.Panel1.Controls.Add(Me.dgvImageFileListOK)
        Me.scrMain.Panel1.Controls.Add(Me.tspImageFileListTopOK)
        Me.scrMain.Panel1.Controls.Add(Me.tspImageListBottom)
        '
        'scrMain.Panel2
        '
        Me.scrMain.Panel2.Controls.Add(Me.dgvImageFileListNG)
        Me.scrMain.Panel2.Controls.Add(Me.tspImageFileListTopNG)
        Me.scrMain.Panel2.Controls.Add(Me.ToolStripEx1)
        Me.scrMain.Size = New System.Drawing.Size(1000, 576)
        Me.scrMain.SplitterDistance = 300
        Me.scrMain.TabIndex = 1
        '
        'tspImageListBottom
        '
        Me.tspImageListBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tspImageListBottom.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tspImageListBottom.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel7, Me.tslNumberOfLearningEnable, Me.tslLearningEnable, Me.tslSlash, Me.tslNumberOfImageFileOK, Me.tslImageFileOK})
        Me.tspImageListBottom.Location = New System.Drawing.Point(0, 275)
        Me.tspImageListBottom.Name = "tspImageListBottom"
        Me.tspImageListBottom.Size = New System.Drawing.Size(1000, 25)
        Me.tspImageListBottom.TabIndex = 35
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
        'ToolStripEx1
        '
        Me.ToolStripEx1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStripEx1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStripEx1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3, Me.tslNumberOfAnnotationEnable, Me.tslAnnotationEnable, Me.ToolStripLabel6, Me.tslNumberOfImageFileNG, Me.tslImageFileNG})
        Me.ToolStripEx1.Location = New System.Drawing.Point(0, 247)
        Me.ToolStripEx1.Name = "ToolStripEx1"
        Me.ToolStripEx1.Size = New System.Drawing.Size(1000, 25)
        Me.ToolStripEx1.TabIndex = 35
        Me.ToolStripEx1.Text = "ToolStrip4"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(12, 22)
        Me.ToolStripLabel3.Text = ")"
        '
        'tslNumberOfAnnotationEnable
        '
        Me.tslNumberOfAnnotationEnable.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tslNumberOfAnnotationEnable.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tslNumberOfAnnotationEnable.Name = "tslNumberOfAnnotationEnable"
        Me.tslNumberOfAnnotationEnable.Size = New System.Drawing.Size(28, 22)
        Me.tslNumberOfAnnotationEnable.Text = "100"
        '
        'tslAnnotationEnable
        '
        Me.tslAnnotationEnable.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tslAnnotationEnable.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tslAnnotationEnable.Name = "tslAnnotationEnable"
        Me.tslAnnotationEnable.Size = New System.Drawing.Size(79, 22)
        Me.tslAnnotationEnable.Text = "欠陥位置有効"
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel6.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(12, 22)
        Me.ToolStripLabel6.Text = "("
        '
        'tslNumberOfImageFileNG
        '
        Me.tslNumberOfImageFileNG.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tslNumberOfImageFileNG.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tslNumberOfImageFileNG.Name = "tslNumberOfImageFileNG"
        Me.tslNumberOfImageFileNG.Size = New System.Drawing.Size(28, 22)
        Me.tslNumberOfImageFileNG.Text = "100"
        '
        'tslImageFileNG
        '
        Me.tslImageFileNG.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tslImageFileNG.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tslImageFileNG.Name = "tslImageFileNG"
        Me.tslImageFileNG.Size = New System.Drawing.Size(49, 22)
        Me.tslImageFileNG.Text = "NG画像"
        '
        'imgMeunIcons
        '
        Me.imgMeunIcons.ImageStream = CType(resources.GetObject("imgMeunIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMeunIcons.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMeunIcons.Images.SetKeyName(0, "Edit.png")
        Me.imgMeunIcons.Images.SetKeyName(1, "Warning_18.png")
        '
        'tsmExecuteOptimizationWindow
        '
        Me.tsmExecuteOptimizationWindow.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tsmExecuteOptimizationWindow.Name = "tsmExecuteOptimizationWindow"
        Me.tsmExecuteOptimizationWindow.Size = New System.Drawing.Size(79, 20)
        Me.tsmExecuteOptimizationWindow.Text = "最適化実行"
        '
        'tsmConfirmOptimizationResultWindow
        '
        Me.tsmConfirmOptimizationResultWindow.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tsmConfirmOptimizationResultWindow.Name = "tsmConfirmOptimizationResultWindow"
        Me.tsmConfirmOptimizationResultWindow.Size = New System.Drawing.Size(103, 20)
        Me.tsmConfirmOptimizationResultWindow.Text = "最適化結果確認"
        '
        'tsmParameterRegulationWindow
        '
        Me.tsmParameterRegulationWindow.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tsmParameterRegulationWindow.Name = "tsmParameterRegulationWindow"
        Me.tsmParameterRegulationWindow.Size = New System.Drawing.Size(127, 20)
        Me.tsmParameterRegulationWindow.Text = "手動調整"
        '
        'menuMain
        '
        Me.menuMain.AutoSize = False
        Me.menuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmExecuteOptimizationWindow, Me.tsmConfirmOptimizationResultWindow, Me.tsmParameterRegulationWindow})
        Me.menuMain.Location = New System.Drawing.Point(0, 0)
        Me.menuMain.Name = "menuMain"
        Me.menuMain.Size = New System.Drawing.Size(1000, 24)
        Me.menuMain.TabIndex = 29
        '
        'dgvImageFileListOK
        '
        Me.dgvImageFileListOK.AllowUserToAddRows = False
        Me.dgvImageFileListOK.AllowUserToDeleteRows = False
        Me.dgvImageFileListOK.AllowUserToResizeRows = False
        Me.dgvImageFileListOK.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvImageFileListOK.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.dgvImageFileListOK.CustomContextMenuStrip = FineMatchingAnalysisAI_UI.ImageFileGridView.ContextMenuStripType.None
        Me.dgvImageFileListOK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvImageFileListOK.Location = New System.Drawing.Point(0, 31)
        Me.dgvImageFileListOK.Name = "dgvImageFileListOK"
        Me.dgvImageFileListOK.RowHeadersVisible = False
        Me.dgvImageFileListOK.RowTemplate.Height = 21
        Me.dgvImageFileListOK.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvImageFileListOK.Size = New System.Drawing.Size(1000, 244)
        Me.dgvImageFileListOK.TabIndex = 34
        Me.dgvImageFileListOK.VirtualMode = True
        '
        'tspImageFileListTopOK
        '
        Me.tspImageFileListTopOK.Dock = System.Windows.Forms.DockStyle.Top
        Me.tspImageFileListTopOK.Location = New System.Drawing.Point(0, 0)
        Me.tspImageFileListTopOK.Name = "tspImageFileListTopOK"
        Me.tspImageFileListTopOK.Size = New System.Drawing.Size(1000, 31)
        Me.tspImageFileListTopOK.TabIndex = 33
        '
        'dgvImageFileListNG
        '
        Me.dgvImageFileListNG.AllowUserToAddRows = False
        Me.dgvImageFileListNG.AllowUserToDeleteRows = False
        Me.dgvImageFileListNG.AllowUserToResizeRows = False
        Me.dgvImageFileListNG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvImageFileListNG.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.dgvImageFileListNG.CustomContextMenuStrip = FineMatchingAnalysisAI_UI.ImageFileGridView.ContextMenuStripType.None
        Me.dgvImageFileListNG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvImageFileListNG.Location = New System.Drawing.Point(0, 31)
        Me.dgvImageFileListNG.Name = "dgvImageFileListNG"
        Me.dgvImageFileListNG.RowHeadersVisible = False
        Me.dgvImageFileListNG.RowTemplate.Height = 21
        Me.dgvImageFileListNG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvImageFileListNG.Size = New System.Drawing.Size(1000, 216)
        Me.dgvImageFileListNG.TabIndex = 34
        Me.dgvImageFileListNG.VirtualMode = True
        '
        'tspImageFileListTopNG
        '
        Me.tspImageFileListTopNG.Dock = System.Windows.Forms.DockStyle.Top
        Me.tspImageFileListTopNG.Location = New System.Drawing.Point(0, 0)
        Me.tspImageFileListTopNG.Name = "tspImageFileListTopNG"
        Me.tspImageFileListTopNG.Size = New System.Drawing.Size(1000, 31)
        Me.tspImageFileListTopNG.TabIndex = 33
        '
        'OptimizationPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.scrMain)
        Me.Controls.Add(Me.menuMain)
        Me.Name = "OptimizationPage"
        Me.Size = New System.Drawing.Size(1000, 600)
        Me.scrMain.Panel1.ResumeLayout(False)
        Me.scrMain.Panel1.PerformLayout()
        Me.scrMain.Panel2.ResumeLayout(False)
        Me.scrMain.Panel2.PerformLayout()
        Me.scrMain.ResumeLayout(False)
        Me.tspImageListBottom.ResumeLayout(False)
        Me.tspImageListBottom.PerformLayout()
        Me.ToolStripEx1.ResumeLayout(False)
        Me.ToolStripEx1.PerformLayout()
        Me.menuMain.ResumeLayout(False)
        Me.menuMain.PerformLayout()
        CType(Me.dgvImageFileListOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvImageFileListNG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents scrMain As System.Windows.Forms.SplitContainer
    Friend WithEvents tspImageFileListTopOK As ImageFileListControl
    Friend WithEvents dgvImageFileListOK As ImageFileGridView
    Friend WithEvents tspImageFileListTopNG As ImageFileListControl
    Friend WithEvents dgvImageFileListNG As ImageFileGridView
    Friend WithEvents imgMeunIcons As System.Windows.Forms.ImageList
    Friend WithEvents tspImageListBottom As ProcItemDialog.ToolStripEx
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslNumberOfLearningEnable As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslLearningEnable As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslSlash As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslNumberOfImageFileOK As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslImageFileOK As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripEx1 As ProcItemDialog.ToolStripEx
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslNumberOfAnnotationEnable As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslAnnotationEnable As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslNumberOfImageFileNG As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslImageFileNG As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsmExecuteOptimizationWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmConfirmOptimizationResultWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmParameterRegulationWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuMain As System.Windows.Forms.MenuStrip

End Class
