<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageFileListControl
    Inherits System.Windows.Forms.UserControl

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
        Me.tspImageFileListTop = New ProcItemDialog.ToolStripEx()
        Me.tsbFilterComment = New System.Windows.Forms.ToolStripButton()
        Me.tssImageFileListTop2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbFilterImageTypeUnknown = New System.Windows.Forms.ToolStripButton()
        Me.tsbFilterImageTypePend = New System.Windows.Forms.ToolStripButton()
        Me.tsbFilterImageTypeNG = New System.Windows.Forms.ToolStripButton()
        Me.tsbFilterImageTypeOK = New System.Windows.Forms.ToolStripButton()
        Me.tssImageFileListTop1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbFilterFileName = New System.Windows.Forms.ToolStripButton()
        Me.tsbFilterLinkError = New System.Windows.Forms.ToolStripButton()
        Me.tslFilter = New System.Windows.Forms.ToolStripLabel()
        Me.tsbImagePreview = New System.Windows.Forms.ToolStripButton()
        Me.fgoDefectMarking = New ProcItemDialog.FigureOverlay(Me.components)
        Me.tssImageFileListTop3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbFilterJudgeCorrect = New System.Windows.Forms.ToolStripButton()
        Me.tsbFilterJudgeError = New System.Windows.Forms.ToolStripButton()
        Me.tsbFilterJudgeMiss = New System.Windows.Forms.ToolStripButton()
        Me.tsbFilterJudgeOver = New System.Windows.Forms.ToolStripButton()
        Me.tspImageFileListTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'tspImageFileListTop
        '
        Me.tspImageFileListTop.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tspImageFileListTop.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbFilterComment, Me.tssImageFileListTop2, Me.tsbFilterImageTypeUnknown, Me.tsbFilterImageTypePend, Me.tsbFilterImageTypeNG, Me.tsbFilterImageTypeOK, Me.tssImageFileListTop1, Me.tsbFilterFileName, Me.tsbFilterLinkError, Me.tssImageFileListTop3, Me.tsbFilterJudgeError, Me.tsbFilterJudgeOver, Me.tsbFilterJudgeMiss, Me.tsbFilterJudgeCorrect, Me.tslFilter, Me.tsbImagePreview})
        Me.tspImageFileListTop.Location = New System.Drawing.Point(0, 0)
        Me.tspImageFileListTop.Name = "tspImageFileListTop"
        Me.tspImageFileListTop.Size = New System.Drawing.Size(861, 31)
        Me.tspImageFileListTop.TabIndex = 28
        '
        'tsbFilterComment
        '
        Me.tsbFilterComment.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbFilterComment.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFilterComment.Image = My.Resources.Resources.btnFilterComment_OFF_32
        Me.tsbFilterComment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFilterComment.Name = "tsbFilterComment"
        Me.tsbFilterComment.Size = New System.Drawing.Size(28, 28)
        Me.tsbFilterComment.Text = "ToolStripButton1"
        '
        'tssImageFileListTop2
        '
        Me.tssImageFileListTop2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tssImageFileListTop2.Name = "tssImageFileListTop2"
        Me.tssImageFileListTop2.Size = New System.Drawing.Size(6, 31)
        '
        'tsbFilterImageTypeUnknown
        '
        Me.tsbFilterImageTypeUnknown.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbFilterImageTypeUnknown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFilterImageTypeUnknown.Image = My.Resources.Resources.btnFilterUnknown_OFF_32
        Me.tsbFilterImageTypeUnknown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFilterImageTypeUnknown.Name = "tsbFilterImageTypeUnknown"
        Me.tsbFilterImageTypeUnknown.Size = New System.Drawing.Size(28, 28)
        Me.tsbFilterImageTypeUnknown.Text = "ToolStripButton2"
        '
        'tsbFilterImageTypePend
        '
        Me.tsbFilterImageTypePend.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbFilterImageTypePend.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFilterImageTypePend.Image = My.Resources.Resources.btnFilterPend_OFF_32
        Me.tsbFilterImageTypePend.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFilterImageTypePend.Name = "tsbFilterImageTypePend"
        Me.tsbFilterImageTypePend.Size = New System.Drawing.Size(28, 28)
        Me.tsbFilterImageTypePend.Text = "ToolStripButton3"
        '
        'tsbFilterImageTypeNG
        '
        Me.tsbFilterImageTypeNG.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbFilterImageTypeNG.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFilterImageTypeNG.Image = My.Resources.Resources.btnFilterNG_OFF_32
        Me.tsbFilterImageTypeNG.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFilterImageTypeNG.Name = "tsbFilterImageTypeNG"
        Me.tsbFilterImageTypeNG.Size = New System.Drawing.Size(28, 28)
        Me.tsbFilterImageTypeNG.Text = "ToolStripButton4"
        '
        'tsbFilterImageTypeOK
        '
        Me.tsbFilterImageTypeOK.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbFilterImageTypeOK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFilterImageTypeOK.Image = My.Resources.Resources.btnFilterOK_OFF_32
        Me.tsbFilterImageTypeOK.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFilterImageTypeOK.Name = "tsbFilterImageTypeOK"
        Me.tsbFilterImageTypeOK.Size = New System.Drawing.Size(28, 28)
        Me.tsbFilterImageTypeOK.Text = "ToolStripButton5"
        '
        'tssImageFileListTop1
        '
        Me.tssImageFileListTop1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tssImageFileListTop1.Name = "tssImageFileListTop1"
        Me.tssImageFileListTop1.Size = New System.Drawing.Size(6, 31)
        '
        'tsbFilterFileName
        '
        Me.tsbFilterFileName.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbFilterFileName.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFilterFileName.Image = My.Resources.Resources.btnFilterFileName_OFF_32
        Me.tsbFilterFileName.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFilterFileName.Name = "tsbFilterFileName"
        Me.tsbFilterFileName.Size = New System.Drawing.Size(28, 28)
        Me.tsbFilterFileName.Text = "ToolStripButton7"
        '
        'tsbFilterLinkError
        '
        Me.tsbFilterLinkError.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbFilterLinkError.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFilterLinkError.Image = My.Resources.Resources.btnFilterLinkError_OFF_32
        Me.tsbFilterLinkError.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFilterLinkError.Name = "tsbFilterLinkError"
        Me.tsbFilterLinkError.Size = New System.Drawing.Size(28, 28)
        Me.tsbFilterLinkError.Text = "ToolStripButton7"
        '
        'tslFilter
        '
        Me.tslFilter.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tslFilter.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tslFilter.Name = "tslFilter"
        Me.tslFilter.Size = New System.Drawing.Size(64, 28)
        Me.tslFilter.Text = "表示フィルタ"
        '
        'tsbImagePreview
        '
        Me.tsbImagePreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbImagePreview.Image = My.Resources.Resources.btnImagePreview
        Me.tsbImagePreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImagePreview.Name = "tsbImagePreview"
        Me.tsbImagePreview.Size = New System.Drawing.Size(28, 28)
        Me.tsbImagePreview.Text = "ToolStripButton1"
        '
        'fgoDefectMarking
        '
        Me.fgoDefectMarking.EditMode = CType(0, FZ_CustomControl.FigEditMode)
        Me.fgoDefectMarking.FigureData = Nothing
        Me.fgoDefectMarking.SelectedFigureIndex = -1
        Me.fgoDefectMarking.SetupImageWindow = Nothing
        '
        'tssImageFileListTop3
        '
        Me.tssImageFileListTop3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tssImageFileListTop3.Name = "tssImageFileListTop3"
        Me.tssImageFileListTop3.Size = New System.Drawing.Size(6, 31)
        '
        'tsbFilterJudgeCorrect
        '
        Me.tsbFilterJudgeCorrect.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbFilterJudgeCorrect.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFilterJudgeCorrect.Image = My.Resources.Resources.btnFilterJudgeCorrect_OFF_32
        Me.tsbFilterJudgeCorrect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFilterJudgeCorrect.Name = "tsbFilterJudgeCorrect"
        Me.tsbFilterJudgeCorrect.Size = New System.Drawing.Size(28, 28)
        Me.tsbFilterJudgeCorrect.Text = "ToolStripButton1"
        '
        'tsbFilterJudgeError
        '
        Me.tsbFilterJudgeError.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbFilterJudgeError.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFilterJudgeError.Image = My.Resources.Resources.btnFilterJudgeError_OFF_32
        Me.tsbFilterJudgeError.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFilterJudgeError.Name = "tsbFilterJudgeError"
        Me.tsbFilterJudgeError.Size = New System.Drawing.Size(28, 28)
        Me.tsbFilterJudgeError.Text = "ToolStripButton2"
        '
        'tsbFilterJudgeMiss
        '
        Me.tsbFilterJudgeMiss.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbFilterJudgeMiss.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFilterJudgeMiss.Image = My.Resources.Resources.btnFilterJudgeMiss_OFF_32
        Me.tsbFilterJudgeMiss.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFilterJudgeMiss.Name = "tsbFilterJudgeMiss"
        Me.tsbFilterJudgeMiss.Size = New System.Drawing.Size(28, 28)
        Me.tsbFilterJudgeMiss.Text = "ToolStripButton3"
        '
        'tsbFilterJudgeOver
        '
        Me.tsbFilterJudgeOver.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbFilterJudgeOver.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFilterJudgeOver.Image = My.Resources.Resources.btnFilterJudgeOver_OFF_32
        Me.tsbFilterJudgeOver.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFilterJudgeOver.Name = "tsbFilterJudgeOver"
        Me.tsbFilterJudgeOver.Size = New System.Drawing.Size(28, 28)
        Me.tsbFilterJudgeOver.Text = "ToolStripButton4"
        '
        'ImageFileListControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tspImageFileListTop)
        Me.Name = "ImageFileListControl"
        Me.Size = New System.Drawing.Size(861, 31)
        Me.tspImageFileListTop.ResumeLayout(False)
        Me.tspImageFileListTop.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tspImageFileListTop As ProcItemDialog.ToolStripEx
    Friend WithEvents tsbFilterComment As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssImageFileListTop2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbFilterImageTypeUnknown As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFilterImageTypePend As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFilterImageTypeNG As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFilterImageTypeOK As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssImageFileListTop1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbFilterFileName As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFilterLinkError As System.Windows.Forms.ToolStripButton
    Friend WithEvents fgoDefectMarking As ProcItemDialog.FigureOverlay
    Friend WithEvents tslFilter As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbImagePreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssImageFileListTop3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbFilterJudgeError As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFilterJudgeOver As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFilterJudgeMiss As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFilterJudgeCorrect As System.Windows.Forms.ToolStripButton

End Class
