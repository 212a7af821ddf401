<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageFileSettingPage
	Inherits ProcItemDialog.ProcItemSettingPage

	'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImageFileSettingPage))
		Me.menuMain = New System.Windows.Forms.MenuStrip()
		Me.tsmSelectImageWindow = New System.Windows.Forms.ToolStripMenuItem()
		Me.tsmFixReferenceErrorWindow = New System.Windows.Forms.ToolStripMenuItem()
		Me.imgMeunIcons = New System.Windows.Forms.ImageList(Me.components)
		Me.tspImageListBottom = New ProcItemDialog.ToolStripEx()
		Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
		Me.tslNumberOfImageFileUnknown = New System.Windows.Forms.ToolStripLabel()
		Me.tslImageFileUnknown = New System.Windows.Forms.ToolStripLabel()
		Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
		Me.tslNumberOfImageFilePend = New System.Windows.Forms.ToolStripLabel()
		Me.tslImageFilePend = New System.Windows.Forms.ToolStripLabel()
		Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
		Me.tslNumberOfImageFileNG = New System.Windows.Forms.ToolStripLabel()
		Me.tslImageFileNG = New System.Windows.Forms.ToolStripLabel()
		Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
		Me.tslNumberOfImageFileOK = New System.Windows.Forms.ToolStripLabel()
		Me.tslImageFileOK = New System.Windows.Forms.ToolStripLabel()
		Me.tslSlash = New System.Windows.Forms.ToolStripLabel()
		Me.tslNumberOfImageFile = New System.Windows.Forms.ToolStripLabel()
		Me.tslImageFile = New System.Windows.Forms.ToolStripLabel()
		Me.tspImageFileListTop = New FineMatchingAnalysisAI_UI.ImageFileListControl()
		Me.dgvImageFileList = New ImageFileGridView()
		Me.tsmFixReferenceErrorWindowEnabledTimer = New System.Windows.Forms.Timer(Me.components)
		Me.menuMain.SuspendLayout()
		Me.tspImageListBottom.SuspendLayout()
		CType(Me.dgvImageFileList, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'menuMain
		'
		Me.menuMain.AutoSize = False
		Me.menuMain.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.menuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmSelectImageWindow, Me.tsmFixReferenceErrorWindow})
		Me.menuMain.Location = New System.Drawing.Point(0, 0)
		Me.menuMain.Name = "menuMain"
		Me.menuMain.Size = New System.Drawing.Size(1000, 24)
		Me.menuMain.TabIndex = 3
		'
		'tsmSelectImageWindow
		'
		Me.tsmSelectImageWindow.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.tsmSelectImageWindow.Name = "tsmSelectImageWindow"
		Me.tsmSelectImageWindow.Size = New System.Drawing.Size(101, 20)
		Me.tsmSelectImageWindow.Text = "画像ファイル選択"
		'
		'tsmFixReferenceErrorWindow
		'
		Me.tsmFixReferenceErrorWindow.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.tsmFixReferenceErrorWindow.Name = "tsmFixReferenceErrorWindow"
		Me.tsmFixReferenceErrorWindow.Size = New System.Drawing.Size(101, 20)
		Me.tsmFixReferenceErrorWindow.Text = "参照エラー修正"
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
		Me.tspImageListBottom.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel7, Me.tslNumberOfImageFileUnknown, Me.tslImageFileUnknown, Me.ToolStripLabel10, Me.tslNumberOfImageFilePend, Me.tslImageFilePend, Me.ToolStripLabel9, Me.tslNumberOfImageFileNG, Me.tslImageFileNG, Me.ToolStripLabel8, Me.tslNumberOfImageFileOK, Me.tslImageFileOK, Me.tslSlash, Me.tslNumberOfImageFile, Me.tslImageFile})
		Me.tspImageListBottom.Location = New System.Drawing.Point(0, 575)
		Me.tspImageListBottom.Name = "tspImageListBottom"
		Me.tspImageListBottom.Size = New System.Drawing.Size(1000, 25)
		Me.tspImageListBottom.TabIndex = 32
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
		'tslNumberOfImageFileUnknown
		'
		Me.tslNumberOfImageFileUnknown.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.tslNumberOfImageFileUnknown.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
		Me.tslNumberOfImageFileUnknown.Name = "tslNumberOfImageFileUnknown"
		Me.tslNumberOfImageFileUnknown.Size = New System.Drawing.Size(28, 22)
		Me.tslNumberOfImageFileUnknown.Text = "100"
		'
		'tslImageFileUnknown
		'
		Me.tslImageFileUnknown.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.tslImageFileUnknown.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
		Me.tslImageFileUnknown.Name = "tslImageFileUnknown"
		Me.tslImageFileUnknown.Size = New System.Drawing.Size(43, 22)
		Me.tslImageFileUnknown.Text = "未分類"
		'
		'ToolStripLabel10
		'
		Me.ToolStripLabel10.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.ToolStripLabel10.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
		Me.ToolStripLabel10.Name = "ToolStripLabel10"
		Me.ToolStripLabel10.Size = New System.Drawing.Size(12, 22)
		Me.ToolStripLabel10.Text = "/"
		'
		'tslNumberOfImageFilePend
		'
		Me.tslNumberOfImageFilePend.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.tslNumberOfImageFilePend.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
		Me.tslNumberOfImageFilePend.Name = "tslNumberOfImageFilePend"
		Me.tslNumberOfImageFilePend.Size = New System.Drawing.Size(28, 22)
		Me.tslNumberOfImageFilePend.Text = "100"
		'
		'tslImageFilePend
		'
		Me.tslImageFilePend.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.tslImageFilePend.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
		Me.tslImageFilePend.Name = "tslImageFilePend"
		Me.tslImageFilePend.Size = New System.Drawing.Size(55, 22)
		Me.tslImageFilePend.Text = "分類保留"
		'
		'ToolStripLabel9
		'
		Me.ToolStripLabel9.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.ToolStripLabel9.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
		Me.ToolStripLabel9.Name = "ToolStripLabel9"
		Me.ToolStripLabel9.Size = New System.Drawing.Size(12, 22)
		Me.ToolStripLabel9.Text = "/"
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
		'ToolStripLabel8
		'
		Me.ToolStripLabel8.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.ToolStripLabel8.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
		Me.ToolStripLabel8.Name = "ToolStripLabel8"
		Me.ToolStripLabel8.Size = New System.Drawing.Size(12, 22)
		Me.ToolStripLabel8.Text = "/"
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
		'tslSlash
		'
		Me.tslSlash.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.tslSlash.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
		Me.tslSlash.Name = "tslSlash"
		Me.tslSlash.Size = New System.Drawing.Size(12, 22)
		Me.tslSlash.Text = "("
		'
		'tslNumberOfImageFile
		'
		Me.tslNumberOfImageFile.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.tslNumberOfImageFile.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
		Me.tslNumberOfImageFile.Name = "tslNumberOfImageFile"
		Me.tslNumberOfImageFile.Size = New System.Drawing.Size(28, 22)
		Me.tslNumberOfImageFile.Text = "100"
		'
		'tslImageFile
		'
		Me.tslImageFile.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.tslImageFile.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
		Me.tslImageFile.Name = "tslImageFile"
		Me.tslImageFile.Size = New System.Drawing.Size(77, 22)
		Me.tslImageFile.Text = "画像ファイル数"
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
		'tsmFixReferenceErrorWindowEnabledTimer
		'
		Me.tsmFixReferenceErrorWindowEnabledTimer.Interval = 1000
		Me.tsmFixReferenceErrorWindowEnabledTimer.Enabled = True
		'
		'ImageFileSettingPage
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.dgvImageFileList)
		Me.Controls.Add(Me.tspImageFileListTop)
		Me.Controls.Add(Me.tspImageListBottom)
		Me.Controls.Add(Me.menuMain)
		Me.Name = "ImageFileSettingPage"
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
	Friend WithEvents tsmSelectImageWindow As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents tsmFixReferenceErrorWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imgMeunIcons As System.Windows.Forms.ImageList
    Friend WithEvents tspImageListBottom As ProcItemDialog.ToolStripEx
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslNumberOfImageFileUnknown As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslNumberOfImageFilePend As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslNumberOfImageFileNG As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslNumberOfImageFileOK As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslSlash As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslNumberOfImageFile As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslImageFile As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslImageFileUnknown As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslImageFilePend As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslImageFileNG As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslImageFileOK As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tspImageFileListTop As ImageFileListControl
    Friend WithEvents dgvImageFileList As ImageFileGridView
    Friend WithEvents tsmFixReferenceErrorWindowEnabledTimer As System.Windows.Forms.Timer
End Class
