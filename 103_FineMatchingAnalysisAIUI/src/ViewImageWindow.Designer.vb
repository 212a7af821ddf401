<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViewImageWindow
    Inherits ProcItemDialog.ToolWindow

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ViewImageWindow))
        Me.imgFileImage = New ProcItemDialog.ZoomableSetupImageWIndow
        Me.menuMain = New System.Windows.Forms.MenuStrip
        Me.fgoMeasureArea = New ProcItemDialog.FigureOverlay(Me.components)
        Me.imgMeunIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.tspDisplaySetting = New TDM_Editor.ToolStripEx
        Me.tslDisplaySetting = New System.Windows.Forms.ToolStripLabel
        Me.tscDisplaySetting = New System.Windows.Forms.ToolStripComboBox
        Me.tsbDisplayImage0 = New System.Windows.Forms.ToolStripButton
        Me.tsbDisplayImage1 = New System.Windows.Forms.ToolStripButton
        Me.tsbDisplayImage2 = New System.Windows.Forms.ToolStripButton
        Me.tsbDisplayImage3 = New System.Windows.Forms.ToolStripButton
        Me.tsbDisplayImage4 = New System.Windows.Forms.ToolStripButton
        Me.tsbDisplayImage5 = New System.Windows.Forms.ToolStripButton
        Me.pnlInvalidImage = New System.Windows.Forms.Panel
        Me.tspDisplayGraphic = New TDM_Editor.ToolStripEx
        Me.tslDisplayGraphic = New System.Windows.Forms.ToolStripLabel
        Me.tscDisplayGraphic = New System.Windows.Forms.ToolStripComboBox
        Me.tsbDisplayGraphic0 = New System.Windows.Forms.ToolStripButton
        Me.tsbDisplayGraphic1 = New System.Windows.Forms.ToolStripButton
        Me.tsbDisplayGraphic2 = New System.Windows.Forms.ToolStripButton
        Me.tspMoveToDetect = New TDM_Editor.ToolStripEx
        Me.tslMoveToDetect = New System.Windows.Forms.ToolStripLabel
        Me.tsbMoveToDetectPrev = New System.Windows.Forms.ToolStripButton
        Me.txtDefectAreaCount = New System.Windows.Forms.ToolStripTextBox
        Me.tslDefectAreaCount = New System.Windows.Forms.ToolStripLabel
        Me.tsbMoveToDetect = New System.Windows.Forms.ToolStripButton
        Me.tsbMoveToDetectNext = New System.Windows.Forms.ToolStripButton
        Me.tspDisplaySetting.SuspendLayout()
        Me.tspDisplayGraphic.SuspendLayout()
        Me.tspMoveToDetect.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgFileImage
        '
        Me.imgFileImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.imgFileImage.Location = New System.Drawing.Point(0, 24)
        Me.imgFileImage.margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.imgFileImage.MoveDownToolTip = "ToolStripButton1"
        Me.imgFileImage.MoveLeftToolTip = "ToolStripButton1"
        Me.imgFileImage.MoveLength = 20
        Me.imgFileImage.MoveRightToolTip = "ToolStripButton1"
        Me.imgFileImage.MoveUpToolTip = "ToolStripButton1"
        Me.imgFileImage.Name = "imgFileImage"
        Me.imgFileImage.Size = New System.Drawing.Size(409, 334)
        Me.imgFileImage.TabIndex = 19
        Me.imgFileImage.ZoomInTooltip = "ToolStripButton1"
        Me.imgFileImage.ZoomMax = 16
        Me.imgFileImage.ZoomMin = 0.01
        Me.imgFileImage.ZoomOutToolTip = "ToolStripButton1"
        Me.imgFileImage.ZoomRatio = 0.1
        Me.imgFileImage.ZoomResetTooltip = "ToolStripButton1"
        '
        'menuMain
        '
        Me.menuMain.AutoSize = False
        Me.menuMain.Location = New System.Drawing.Point(0, 0)
        Me.menuMain.Name = "menuMain"
        Me.menuMain.Size = New System.Drawing.Size(409, 24)
        Me.menuMain.TabIndex = 20
        '
        'fgoMeasureArea
        '
        Me.fgoMeasureArea.EditMode = FZ_CustomControl.FigEditMode.SELECT_MODE
        Me.fgoMeasureArea.FigureData = Nothing
        Me.fgoMeasureArea.SelectedFigureIndex = -1
        Me.fgoMeasureArea.SetupImageWindow = Nothing
        '
        'imgMeunIcons
        '
        Me.imgMeunIcons.ImageStream = CType(resources.GetObject("imgMeunIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMeunIcons.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMeunIcons.Images.SetKeyName(0, "Edit.png")
        Me.imgMeunIcons.Images.SetKeyName(1, "Warning_18.png")
        '
        'tspDisplaySetting
        '
        Me.tspDisplaySetting.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tspDisplaySetting.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tspDisplaySetting.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslDisplaySetting, Me.tscDisplaySetting, Me.tsbDisplayImage0, Me.tsbDisplayImage1, Me.tsbDisplayImage2, Me.tsbDisplayImage3, Me.tsbDisplayImage4, Me.tsbDisplayImage5})
        Me.tspDisplaySetting.Location = New System.Drawing.Point(0, 358)
        Me.tspDisplaySetting.Name = "tspDisplaySetting"
        Me.tspDisplaySetting.Size = New System.Drawing.Size(409, 25)
        Me.tspDisplaySetting.TabIndex = 21
        Me.tspDisplaySetting.Text = "ToolStrip1"
        '
        'tslDisplaySetting
        '
        Me.tslDisplaySetting.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tslDisplaySetting.Name = "tslDisplaySetting"
        Me.tslDisplaySetting.Size = New System.Drawing.Size(55, 22)
        Me.tslDisplaySetting.Text = "画像表示"
        '
        'tscDisplaySetting
        '
        Me.tscDisplaySetting.AutoSize = False
        Me.tscDisplaySetting.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscDisplaySetting.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tscDisplaySetting.Name = "tscDisplaySetting"
        Me.tscDisplaySetting.Size = New System.Drawing.Size(150, 23)
        '
        'tsbDisplayImage0
        '
        Me.tsbDisplayImage0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbDisplayImage0.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDisplayImage0.Name = "tsbDisplayImage0"
        Me.tsbDisplayImage0.Size = New System.Drawing.Size(23, 22)
        Me.tsbDisplayImage0.Text = "0"
        '
        'tsbDisplayImage1
        '
        Me.tsbDisplayImage1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbDisplayImage1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDisplayImage1.Name = "tsbDisplayImage1"
        Me.tsbDisplayImage1.Size = New System.Drawing.Size(23, 22)
        Me.tsbDisplayImage1.Text = "1"
        '
        'tsbDisplayImage2
        '
        Me.tsbDisplayImage2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbDisplayImage2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDisplayImage2.Name = "tsbDisplayImage2"
        Me.tsbDisplayImage2.Size = New System.Drawing.Size(23, 22)
        Me.tsbDisplayImage2.Text = "2"
        '
        'tsbDisplayImage3
        '
        Me.tsbDisplayImage3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbDisplayImage3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDisplayImage3.Name = "tsbDisplayImage3"
        Me.tsbDisplayImage3.Size = New System.Drawing.Size(23, 22)
        Me.tsbDisplayImage3.Text = "3"
        '
        'tsbDisplayImage4
        '
        Me.tsbDisplayImage4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbDisplayImage4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDisplayImage4.Name = "tsbDisplayImage4"
        Me.tsbDisplayImage4.Size = New System.Drawing.Size(23, 22)
        Me.tsbDisplayImage4.Text = "4"
        '
        'tsbDisplayImage5
        '
        Me.tsbDisplayImage5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbDisplayImage5.Image = CType(resources.GetObject("tsbDisplayImage5.Image"), System.Drawing.Image)
        Me.tsbDisplayImage5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDisplayImage5.Name = "tsbDisplayImage5"
        Me.tsbDisplayImage5.Size = New System.Drawing.Size(23, 22)
        Me.tsbDisplayImage5.Text = "5"
        '
        'pnlInvalidImage
        '
        Me.pnlInvalidImage.BackColor = System.Drawing.Color.Black
        Me.pnlInvalidImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInvalidImage.Location = New System.Drawing.Point(0, 24)
        Me.pnlInvalidImage.Name = "pnlInvalidImage"
        Me.pnlInvalidImage.Size = New System.Drawing.Size(409, 334)
        Me.pnlInvalidImage.TabIndex = 22
        '
        'tspDisplayGraphic
        '
        Me.tspDisplayGraphic.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tspDisplayGraphic.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tspDisplayGraphic.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslDisplayGraphic, Me.tscDisplayGraphic, Me.tsbDisplayGraphic0, Me.tsbDisplayGraphic1, Me.tsbDisplayGraphic2})
        Me.tspDisplayGraphic.Location = New System.Drawing.Point(0, 383)
        Me.tspDisplayGraphic.Name = "tspDisplayGraphic"
        Me.tspDisplayGraphic.Size = New System.Drawing.Size(409, 25)
        Me.tspDisplayGraphic.TabIndex = 23
        Me.tspDisplayGraphic.Text = "ToolStrip2"
        '
        'tslDisplayGraphic
        '
        Me.tslDisplayGraphic.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tslDisplayGraphic.Name = "tslDisplayGraphic"
        Me.tslDisplayGraphic.Size = New System.Drawing.Size(55, 22)
        Me.tslDisplayGraphic.Text = "結果表示"
        '
        'tscDisplayGraphic
        '
        Me.tscDisplayGraphic.AutoSize = False
        Me.tscDisplayGraphic.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscDisplayGraphic.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tscDisplayGraphic.Name = "tscDisplayGraphic"
        Me.tscDisplayGraphic.Size = New System.Drawing.Size(150, 23)
        '
        'tsbDisplayGraphic0
        '
        Me.tsbDisplayGraphic0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbDisplayGraphic0.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDisplayGraphic0.Name = "tsbDisplayGraphic0"
        Me.tsbDisplayGraphic0.Size = New System.Drawing.Size(23, 22)
        Me.tsbDisplayGraphic0.Text = "0"
        '
        'tsbDisplayGraphic1
        '
        Me.tsbDisplayGraphic1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbDisplayGraphic1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDisplayGraphic1.Name = "tsbDisplayGraphic1"
        Me.tsbDisplayGraphic1.Size = New System.Drawing.Size(23, 22)
        Me.tsbDisplayGraphic1.Text = "1"
        '
        'tsbDisplayGraphic2
        '
        Me.tsbDisplayGraphic2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbDisplayGraphic2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDisplayGraphic2.Name = "tsbDisplayGraphic2"
        Me.tsbDisplayGraphic2.Size = New System.Drawing.Size(23, 22)
        Me.tsbDisplayGraphic2.Text = "2"
        '
        'tspMoveToDetect
        '
        Me.tspMoveToDetect.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tspMoveToDetect.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tspMoveToDetect.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslMoveToDetect, Me.tsbMoveToDetectPrev, Me.txtDefectAreaCount, Me.tslDefectAreaCount, Me.tsbMoveToDetect, Me.tsbMoveToDetectNext})
        Me.tspMoveToDetect.Location = New System.Drawing.Point(0, 408)
        Me.tspMoveToDetect.Name = "tspMoveToDetect"
        Me.tspMoveToDetect.Size = New System.Drawing.Size(409, 25)
        Me.tspMoveToDetect.TabIndex = 24
        Me.tspMoveToDetect.Text = "ToolStrip4"
        '
        'tslMoveToDetect
        '
        Me.tslMoveToDetect.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tslMoveToDetect.Name = "tslMoveToDetect"
        Me.tslMoveToDetect.Size = New System.Drawing.Size(89, 22)
        Me.tslMoveToDetect.Text = "検出位置へ移動"
        '
        'tsbMoveToDetectPrev
        '
        Me.tsbMoveToDetectPrev.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMoveToDetectPrev.Image = Global.FineMatchingAnalysisAI_UI.My.Resources.Resources.MovePreviousHS
        Me.tsbMoveToDetectPrev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMoveToDetectPrev.Name = "tsbMoveToDetectPrev"
        Me.tsbMoveToDetectPrev.Size = New System.Drawing.Size(23, 22)
        '
        'txtDefectAreaCount
        '
        Me.txtDefectAreaCount.BackColor = System.Drawing.Color.White
        Me.txtDefectAreaCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDefectAreaCount.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDefectAreaCount.Name = "txtDefectAreaCount"
        Me.txtDefectAreaCount.Size = New System.Drawing.Size(20, 25)
        '
        'tslDefectAreaCount
        '
        Me.tslDefectAreaCount.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tslDefectAreaCount.Name = "tslDefectAreaCount"
        Me.tslDefectAreaCount.Size = New System.Drawing.Size(19, 22)
        Me.tslDefectAreaCount.Text = "/0"
        '
        'tsbMoveToDetect
        '
        Me.tsbMoveToDetect.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMoveToDetect.Image = Global.FineMatchingAnalysisAI_UI.My.Resources.Resources.Zoom_16x
        Me.tsbMoveToDetect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMoveToDetect.Name = "tsbMoveToDetect"
        Me.tsbMoveToDetect.Size = New System.Drawing.Size(23, 22)
        '
        'tsbMoveToDetectNext
        '
        Me.tsbMoveToDetectNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMoveToDetectNext.Image = Global.FineMatchingAnalysisAI_UI.My.Resources.Resources.MoveNextHS
        Me.tsbMoveToDetectNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMoveToDetectNext.Name = "tsbMoveToDetectNext"
        Me.tsbMoveToDetectNext.Size = New System.Drawing.Size(23, 22)
        '
        'ViewImageWindow
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.pnlInvalidImage)
        Me.Controls.Add(Me.imgFileImage)
        Me.Controls.Add(Me.tspDisplaySetting)
        Me.Controls.Add(Me.tspDisplayGraphic)
        Me.Controls.Add(Me.tspMoveToDetect)
        Me.Controls.Add(Me.menuMain)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "ViewImageWindow"
        Me.Size = New System.Drawing.Size(409, 433)
        Me.tspDisplaySetting.ResumeLayout(False)
        Me.tspDisplaySetting.PerformLayout()
        Me.tspDisplayGraphic.ResumeLayout(False)
        Me.tspDisplayGraphic.PerformLayout()
        Me.tspMoveToDetect.ResumeLayout(False)
        Me.tspMoveToDetect.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imgFileImage As ProcItemDialog.ZoomableSetupImageWIndow
    Friend WithEvents menuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents fgoMeasureArea As ProcItemDialog.FigureOverlay
    Friend WithEvents imgMeunIcons As System.Windows.Forms.ImageList
    Friend WithEvents tspDisplaySetting As TDM_Editor.ToolStripEx
    Friend WithEvents tslDisplaySetting As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tscDisplaySetting As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents pnlInvalidImage As System.Windows.Forms.Panel
    Friend WithEvents tspDisplayGraphic As TDM_Editor.ToolStripEx
    Friend WithEvents tslDisplayGraphic As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tscDisplayGraphic As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsbDisplayImage0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDisplayImage1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDisplayImage2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDisplayImage3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDisplayImage4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDisplayGraphic0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDisplayGraphic1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDisplayGraphic2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tspMoveToDetect As TDM_Editor.ToolStripEx
    Friend WithEvents tslMoveToDetect As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtDefectAreaCount As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tslDefectAreaCount As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbMoveToDetectPrev As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbMoveToDetect As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbMoveToDetectNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDisplayImage5 As System.Windows.Forms.ToolStripButton

End Class
