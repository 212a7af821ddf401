<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfirmOptimizationResultWindow
    Inherits ProcItemDialog.ToolWindow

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvOptimazeResultList = New System.Windows.Forms.DataGridView
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.dgvOptimizationParameter = New ProcItemDialog.ParamDataGridView
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.pnlBottom = New VariableManager.Control.DrawGipPanel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.colCorrectCount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colMissCount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colOverCount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colErrorCount = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgvOptimazeResultList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvOptimazeResultList
        '
        Me.dgvOptimazeResultList.AllowUserToAddRows = False
        Me.dgvOptimazeResultList.AllowUserToDeleteRows = False
        Me.dgvOptimazeResultList.AllowUserToResizeRows = False
        Me.dgvOptimazeResultList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvOptimazeResultList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOptimazeResultList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCorrectCount, Me.colMissCount, Me.colOverCount, Me.colErrorCount})
        Me.dgvOptimazeResultList.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvOptimazeResultList.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.dgvOptimazeResultList.Location = New System.Drawing.Point(0, 0)
        Me.dgvOptimazeResultList.Name = "dgvOptimazeResultList"
        Me.dgvOptimazeResultList.RowHeadersVisible = False
        Me.dgvOptimazeResultList.RowTemplate.Height = 21
        Me.dgvOptimazeResultList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvOptimazeResultList.Size = New System.Drawing.Size(490, 240)
        Me.dgvOptimazeResultList.TabIndex = 31
        Me.dgvOptimazeResultList.VirtualMode = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 240)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvOptimizationParameter)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtDescription)
        Me.SplitContainer1.Size = New System.Drawing.Size(490, 270)
        Me.SplitContainer1.SplitterDistance = 180
        Me.SplitContainer1.TabIndex = 32
        '
        'dgvOptimizationParameter
        '
        Me.dgvOptimizationParameter.CollapseVisible = True
        Me.dgvOptimizationParameter.DataTable = Nothing
        Me.dgvOptimizationParameter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvOptimizationParameter.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgvOptimizationParameter.GroupHeaderFont = New System.Drawing.Font("Meiryo UI", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.dgvOptimizationParameter.Location = New System.Drawing.Point(0, 0)
        Me.dgvOptimizationParameter.Name = "dgvOptimizationParameter"
        Me.dgvOptimizationParameter.NameColumnWidth = 214
        Me.dgvOptimizationParameter.Size = New System.Drawing.Size(490, 180)
        Me.dgvOptimizationParameter.TabIndex = 34
        Me.dgvOptimizationParameter.ValueColumnWidth = 161
        Me.dgvOptimizationParameter.VariableAssignVisible = False
        Me.dgvOptimizationParameter.VariableColumnWidth = 280
        '
        'txtDescription
        '
        Me.txtDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescription.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(0, 0)
        Me.txtDescription.MaxLength = 0
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ReadOnly = True
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDescription.Size = New System.Drawing.Size(490, 86)
        Me.txtDescription.TabIndex = 36
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnCancel)
        Me.pnlBottom.Controls.Add(Me.btnOk)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 510)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(490, 60)
        Me.pnlBottom.TabIndex = 33
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(396, 10)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOk.Location = New System.Drawing.Point(308, 10)
        Me.btnOk.Margin = New System.Windows.Forms.Padding(8)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 5
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'colCorrectCount
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colCorrectCount.DefaultCellStyle = DataGridViewCellStyle1
        Me.colCorrectCount.HeaderText = "正解数"
        Me.colCorrectCount.Name = "colCorrectCount"
        Me.colCorrectCount.ReadOnly = True
        Me.colCorrectCount.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'colMissCount
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colMissCount.DefaultCellStyle = DataGridViewCellStyle2
        Me.colMissCount.HeaderText = "未検出"
        Me.colMissCount.Name = "colMissCount"
        Me.colMissCount.ReadOnly = True
        Me.colMissCount.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'colOverCount
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colOverCount.DefaultCellStyle = DataGridViewCellStyle3
        Me.colOverCount.HeaderText = "過検出"
        Me.colOverCount.Name = "colOverCount"
        Me.colOverCount.ReadOnly = True
        Me.colOverCount.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'colErrorCount
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colErrorCount.DefaultCellStyle = DataGridViewCellStyle4
        Me.colErrorCount.HeaderText = "未検出かつ過検出"
        Me.colErrorCount.Name = "colErrorCount"
        Me.colErrorCount.ReadOnly = True
        Me.colErrorCount.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'ConfirmOptimizationResultWindow
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.dgvOptimazeResultList)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "ConfirmOptimizationResultWindow"
        Me.Size = New System.Drawing.Size(490, 570)
        CType(Me.dgvOptimazeResultList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvOptimazeResultList As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvOptimizationParameter As ProcItemDialog.ParamDataGridView
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents pnlBottom As VariableManager.Control.DrawGipPanel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents colCorrectCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMissCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOverCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colErrorCount As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
