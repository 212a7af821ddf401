<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageFileGridView
    Inherits TDM_Editor.SafeDataGridView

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
        Dim dataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.cmenuImageType = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsImageTypeOK2 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsImageTypeNG2 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsImageTypePend2 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsImageTypeUnknown2 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsLearningEnable = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsLearningDisable = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsSeparater1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsImageTypeOK = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsImageTypeNG = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsImageTypePend = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsImageTypeUnknown = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsSeparater2 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsComment = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsSeparater3 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsAnnotationEnable = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsAnnotationDisable = New System.Windows.Forms.ToolStripMenuItem
        Me.colLearningEnable = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colFileName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colImageType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colImageTypeInputButton = New TDM_Editor.DataGridViewDisableButtonColumn
        Me.colComment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCommentInputButton = New TDM_Editor.DataGridViewDisableButtonColumn
        Me.colDefectMarking = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDefectMarkingInputButton = New TDM_Editor.DataGridViewDisableButtonColumn
        Me.colJudgement = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colScore = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colAnnotationEnable = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cmenuImageType.SuspendLayout()
        Me.cmenuStrip.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmenuImageType
        '
        Me.cmenuImageType.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsImageTypeOK2, Me.cmsImageTypeNG2, Me.cmsImageTypePend2, Me.cmsImageTypeUnknown2})
        Me.cmenuImageType.Name = "cmenuStrip"
        Me.cmenuImageType.Size = New System.Drawing.Size(123, 92)
        '
        'cmsImageTypeOK2
        '
        Me.cmsImageTypeOK2.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmsImageTypeOK2.Image = My.Resources.ImageTypeOK_32
        Me.cmsImageTypeOK2.Name = "cmsImageTypeOK2"
        Me.cmsImageTypeOK2.Size = New System.Drawing.Size(122, 22)
        Me.cmsImageTypeOK2.Text = "OK画像"
        '
        'cmsImageTypeNG2
        '
        Me.cmsImageTypeNG2.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmsImageTypeNG2.Image = My.Resources.ImageTypeNG_32
        Me.cmsImageTypeNG2.Name = "cmsImageTypeNG2"
        Me.cmsImageTypeNG2.Size = New System.Drawing.Size(122, 22)
        Me.cmsImageTypeNG2.Text = "NG画像"
        '
        'cmsImageTypePend2
        '
        Me.cmsImageTypePend2.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmsImageTypePend2.Image = My.Resources.ImageTypePend_32
        Me.cmsImageTypePend2.Name = "cmsImageTypePend2"
        Me.cmsImageTypePend2.Size = New System.Drawing.Size(122, 22)
        Me.cmsImageTypePend2.Text = "分類保留"
        '
        'cmsImageTypeUnknown2
        '
        Me.cmsImageTypeUnknown2.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmsImageTypeUnknown2.Image = My.Resources.ImageTypeUnknown_32
        Me.cmsImageTypeUnknown2.Name = "cmsImageTypeUnknown2"
        Me.cmsImageTypeUnknown2.Size = New System.Drawing.Size(122, 22)
        Me.cmsImageTypeUnknown2.Text = "未分類"
        '
        'cmenuStrip
        '
        Me.cmenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsLearningEnable, Me.cmsLearningDisable, Me.cmsSeparater1, Me.cmsImageTypeOK, Me.cmsImageTypeNG, Me.cmsImageTypePend, Me.cmsImageTypeUnknown, Me.cmsSeparater2, Me.cmsComment, Me.cmsSeparater3, Me.cmsAnnotationEnable, Me.cmsAnnotationDisable})
        Me.cmenuStrip.Name = "cmenuStrip"
        Me.cmenuStrip.Size = New System.Drawing.Size(185, 220)
        '
        'cmsLearningEnable
        '
        Me.cmsLearningEnable.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmsLearningEnable.Image = My.Resources.Selected_32
        Me.cmsLearningEnable.Name = "cmsLearningEnable"
        Me.cmsLearningEnable.Size = New System.Drawing.Size(184, 22)
        Me.cmsLearningEnable.Text = "学習に使用する"
        '
        'cmsLearningDisable
        '
        Me.cmsLearningDisable.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmsLearningDisable.Name = "cmsLearningDisable"
        Me.cmsLearningDisable.Size = New System.Drawing.Size(184, 22)
        Me.cmsLearningDisable.Text = "学習に使用しない"
        '
        'cmsSeparater1
        '
        Me.cmsSeparater1.Name = "cmsSeparater1"
        Me.cmsSeparater1.Size = New System.Drawing.Size(181, 6)
        '
        'cmsImageTypeOK
        '
        Me.cmsImageTypeOK.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmsImageTypeOK.Image = My.Resources.ImageTypeOK_32
        Me.cmsImageTypeOK.Name = "cmsImageTypeOK"
        Me.cmsImageTypeOK.Size = New System.Drawing.Size(184, 22)
        Me.cmsImageTypeOK.Text = "OK画像"
        '
        'cmsImageTypeNG
        '
        Me.cmsImageTypeNG.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmsImageTypeNG.Image = My.Resources.ImageTypeNG_32
        Me.cmsImageTypeNG.Name = "cmsImageTypeNG"
        Me.cmsImageTypeNG.Size = New System.Drawing.Size(184, 22)
        Me.cmsImageTypeNG.Text = "NG画像"
        '
        'cmsImageTypePend
        '
        Me.cmsImageTypePend.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmsImageTypePend.Image = My.Resources.ImageTypePend_32
        Me.cmsImageTypePend.Name = "cmsImageTypePend"
        Me.cmsImageTypePend.Size = New System.Drawing.Size(184, 22)
        Me.cmsImageTypePend.Text = "分類保留"
        '
        'cmsImageTypeUnknown
        '
        Me.cmsImageTypeUnknown.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmsImageTypeUnknown.Image = My.Resources.ImageTypeUnknown_32
        Me.cmsImageTypeUnknown.Name = "cmsImageTypeUnknown"
        Me.cmsImageTypeUnknown.Size = New System.Drawing.Size(184, 22)
        Me.cmsImageTypeUnknown.Text = "未分類"
        '
        'cmsSeparater2
        '
        Me.cmsSeparater2.Name = "cmsSeparater2"
        Me.cmsSeparater2.Size = New System.Drawing.Size(181, 6)
        '
        'cmsComment
        '
        Me.cmsComment.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmsComment.Image = My.Resources.Comment_32
        Me.cmsComment.Name = "cmsComment"
        Me.cmsComment.Size = New System.Drawing.Size(184, 22)
        Me.cmsComment.Text = "コメント"
        '
        'cmsSeparater3
        '
        Me.cmsSeparater3.Name = "cmsSeparater3"
        Me.cmsSeparater3.Size = New System.Drawing.Size(181, 6)
        '
        'cmsAnnotationEnable
        '
        Me.cmsAnnotationEnable.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmsAnnotationEnable.Image = My.Resources.Selected_32
        Me.cmsAnnotationEnable.Name = "cmsAnnotationEnable"
        Me.cmsAnnotationEnable.Size = New System.Drawing.Size(184, 22)
        Me.cmsAnnotationEnable.Text = "欠陥位置を教示する"
        '
        'cmsAnnotationDisable
        '
        Me.cmsAnnotationDisable.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmsAnnotationDisable.Name = "cmsAnnotationDisable"
        Me.cmsAnnotationDisable.Size = New System.Drawing.Size(184, 22)
        Me.cmsAnnotationDisable.Text = "欠陥位置を教示しない"
        '
        'colLearningEnable
        '
        Me.colLearningEnable.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colLearningEnable.FillWeight = 5.0!
        Me.colLearningEnable.HeaderText = ""
        Me.colLearningEnable.Name = "colLearningEnable"
        Me.colLearningEnable.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colLearningEnable.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colLearningEnable.Width = 82
        '
        'colFileName
        '
        dataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle7.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colFileName.DefaultCellStyle = dataGridViewCellStyle7
        Me.colFileName.FillWeight = 50.0!
        Me.colFileName.HeaderText = "ファイル名"
        Me.colFileName.Name = "colFileName"
        Me.colFileName.ReadOnly = True
        Me.colFileName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'colImageType
        '
        Me.colImageType.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        dataGridViewCellStyle8.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colImageType.DefaultCellStyle = dataGridViewCellStyle8
        Me.colImageType.FillWeight = 25.0!
        Me.colImageType.HeaderText = "分類"
        Me.colImageType.Name = "colImageType"
        Me.colImageType.ReadOnly = True
        Me.colImageType.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colImageType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colImageType.Width = 140
        '
        'colImageTypeInputButton
        '
        Me.colImageTypeInputButton.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        dataGridViewCellStyle15.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colImageTypeInputButton.DefaultCellStyle = dataGridViewCellStyle15
        Me.colImageTypeInputButton.FillWeight = 5.0!
        Me.colImageTypeInputButton.HeaderText = ""
        Me.colImageTypeInputButton.Name = "colImageTypeInputButton"
        Me.colImageTypeInputButton.ReadOnly = True
        Me.colImageTypeInputButton.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colImageTypeInputButton.UseColumnTextForButtonValue = True
        Me.colImageTypeInputButton.Width = 24
        '
        'colComment
        '
        dataGridViewCellStyle1.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colComment.DefaultCellStyle = dataGridViewCellStyle1
        Me.colComment.FillWeight = 50.0!
        Me.colComment.HeaderText = "コメント"
        Me.colComment.MaxInputLength = 1000
        Me.colComment.Name = "colComment"
        Me.colComment.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'colCommentInputButton
        '
        Me.colCommentInputButton.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        dataGridViewCellStyle9.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colCommentInputButton.DefaultCellStyle = dataGridViewCellStyle9
        Me.colCommentInputButton.FillWeight = 5.0!
        Me.colCommentInputButton.HeaderText = ""
        Me.colCommentInputButton.Name = "colCommentInputButton"
        Me.colCommentInputButton.ReadOnly = True
        Me.colCommentInputButton.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colCommentInputButton.Text = ""
        Me.colCommentInputButton.UseColumnTextForButtonValue = True
        Me.colCommentInputButton.Width = 24
        '
        'colDefectMarking
        '
        Me.colDefectMarking.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        dataGridViewCellStyle10.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colDefectMarking.DefaultCellStyle = dataGridViewCellStyle10
        Me.colDefectMarking.FillWeight = 10.0!
        Me.colDefectMarking.HeaderText = "欠陥位置"
        Me.colDefectMarking.Name = "colDefectMarking"
        Me.colDefectMarking.ReadOnly = True
        Me.colDefectMarking.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDefectMarking.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colDefectMarking.Width = 140
        '
        'colDefectMarkingInputButton
        '
        Me.colDefectMarkingInputButton.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        dataGridViewCellStyle2.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colDefectMarkingInputButton.DefaultCellStyle = dataGridViewCellStyle2
        Me.colDefectMarkingInputButton.FillWeight = 5.0!
        Me.colDefectMarkingInputButton.HeaderText = ""
        Me.colDefectMarkingInputButton.Name = "colDefectMarkingInputButton"
        Me.colDefectMarkingInputButton.ReadOnly = True
        Me.colDefectMarkingInputButton.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDefectMarkingInputButton.UseColumnTextForButtonValue = True
        Me.colDefectMarkingInputButton.Width = 24
        '
        'colJudgement
        '
        Me.colJudgement.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.WindowFrame
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colJudgement.DefaultCellStyle = DataGridViewCellStyle3
        Me.colJudgement.HeaderText = "判定"
        Me.colJudgement.Name = "colJudgement"
        Me.colJudgement.ReadOnly = True
        Me.colJudgement.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colJudgement.Width = 120
        '
        'colScore
        '
        Me.colScore.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        dataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle11.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colScore.DefaultCellStyle = dataGridViewCellStyle11
        Me.colScore.FillWeight = 5.0!
        Me.colScore.HeaderText = "スコア"
        Me.colScore.Name = "colScore"
        Me.colScore.ReadOnly = True
        Me.colScore.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colScore.Width = 164
        '
        'colAnnotationEnable
        '
        Me.colAnnotationEnable.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colAnnotationEnable.DefaultCellStyle = DataGridViewCellStyle4
        Me.colAnnotationEnable.FillWeight = 5.0!
        Me.colAnnotationEnable.HeaderText = ""
        Me.colAnnotationEnable.Name = "colAnnotationEnable"
        Me.colAnnotationEnable.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colAnnotationEnable.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colAnnotationEnable.Width = 80
        '
        'ImageFileGridView
        '
        Me.AllowUserToAddRows = False
        Me.AllowUserToDeleteRows = False
        Me.AllowUserToResizeRows = False
        Me.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colLearningEnable, Me.colFileName, Me.colImageType, Me.colImageTypeInputButton, Me.colComment, Me.colCommentInputButton, Me.colDefectMarking, Me.colDefectMarkingInputButton, Me.colJudgement, Me.colScore, Me.colAnnotationEnable})
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(0, 31)
        Me.Name = "dgvImageFileList"
        Me.RowHeadersVisible = False
        Me.RowTemplate.Height = 21
        Me.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Size = New System.Drawing.Size(670, 181)
        Me.TabIndex = 14
        Me.VirtualMode = True
        Me.cmenuImageType.ResumeLayout(False)
        Me.cmenuStrip.ResumeLayout(False)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colEditDefectMarking As TDM_Editor.DataGridViewDisableButtonColumn
    Friend WithEvents cmenuImageType As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsImageTypeOK2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsImageTypeNG2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsImageTypePend2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsImageTypeUnknown2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsLearningEnable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsLearningDisable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsSeparater1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsSeparater2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsImageTypeOK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsImageTypeNG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsImageTypePend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsImageTypeUnknown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsSeparater3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsComment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsAnnotationEnable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsAnnotationDisable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colLearningEnable As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colFileName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colImageType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colImageTypeInputButton As TDM_Editor.DataGridViewDisableButtonColumn
    Friend WithEvents colComment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCommentInputButton As TDM_Editor.DataGridViewDisableButtonColumn
    Friend WithEvents colDefectMarking As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDefectMarkingInputButton As TDM_Editor.DataGridViewDisableButtonColumn
    Friend WithEvents colJudgement As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colScore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAnnotationEnable As System.Windows.Forms.DataGridViewCheckBoxColumn

End Class
