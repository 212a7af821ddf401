<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ParameterRegulationWindow
    Inherits ProcItemDialog.ToolWindow

    'UserControl は Dispose をオーバーライトしてコンポーネントの一覧をクリーンアップします。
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.dgvParameterRegulationInput = New ProcItemDialog.ParamDataGridView()
        Me.lblParameterRegulationInput = New FZ_CustomControl.LabelEx()
        Me.pnlMeasurement = New VariableManager.Control.DrawGipPanel()
        Me.btnMeasurement = New System.Windows.Forms.Button()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.dgvParameterRegulationOutput = New ProcItemDialog.ParamDataGridView()
        Me.lblParameterRegulationOutput = New FZ_CustomControl.LabelEx()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.dgvConfirmBatchMeasurementResultList = New System.Windows.Forms.DataGridView()
        Me.colCorrectCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMissCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOverCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colErrorCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblConfirmBatchMeasurementResult = New FZ_CustomControl.LabelEx()
        Me.pnlBottom = New VariableManager.Control.DrawGipPanel()
        Me.btnExecuteBatchMeasurement = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.pnlMeasurement.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.dgvConfirmBatchMeasurementResultList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvParameterRegulationInput)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblParameterRegulationInput)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlMeasurement)
        Me.SplitContainer1.Size = New System.Drawing.Size(490, 300)
        Me.SplitContainer1.SplitterDistance = 255
        Me.SplitContainer1.TabIndex = 32
        '
        'dgvParameterRegulationInput
        '
        Me.dgvParameterRegulationInput.CollapseVisible = True
        Me.dgvParameterRegulationInput.DataTable = Nothing
        Me.dgvParameterRegulationInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvParameterRegulationInput.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgvParameterRegulationInput.GroupHeaderFont = New System.Drawing.Font("Meiryo UI", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.dgvParameterRegulationInput.Location = New System.Drawing.Point(0, 20)
        Me.dgvParameterRegulationInput.Name = "dgvParameterRegulationInput"
        Me.dgvParameterRegulationInput.NameColumnWidth = 214
        Me.dgvParameterRegulationInput.Size = New System.Drawing.Size(490, 235)
        Me.dgvParameterRegulationInput.TabIndex = 34
        Me.dgvParameterRegulationInput.ValueColumnWidth = 161
        Me.dgvParameterRegulationInput.VariableAssignVisible = False
        Me.dgvParameterRegulationInput.VariableColumnWidth = 280
        '
        'lblParameterRegulationInput
        '
        Me.lblParameterRegulationInput.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblParameterRegulationInput.DataIdent = ""
        Me.lblParameterRegulationInput.DataType = FZ_CustomControl.DATATYPE.IMAGE
        Me.lblParameterRegulationInput.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblParameterRegulationInput.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblParameterRegulationInput.Location = New System.Drawing.Point(0, 0)
        Me.lblParameterRegulationInput.Name = "lblParameterRegulationInput"
        Me.lblParameterRegulationInput.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblParameterRegulationInput.RefreshWindow = Nothing
        Me.lblParameterRegulationInput.Size = New System.Drawing.Size(490, 20)
        Me.lblParameterRegulationInput.StopChangeEvent = True
        Me.lblParameterRegulationInput.TabIndex = 21
        Me.lblParameterRegulationInput.Text = "入力パラメータ"
        Me.lblParameterRegulationInput.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblParameterRegulationInput.TextIdent = ""
        Me.lblParameterRegulationInput.TransparentBackground = False
        Me.lblParameterRegulationInput.UnitNo = -1
        '
        'pnlMeasurement
        '
        Me.pnlMeasurement.Controls.Add(Me.btnMeasurement)
        Me.pnlMeasurement.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlMeasurement.Location = New System.Drawing.Point(0, -4)
        Me.pnlMeasurement.Name = "pnlMeasurement"
        Me.pnlMeasurement.Size = New System.Drawing.Size(490, 45)
        Me.pnlMeasurement.TabIndex = 33
        '
        'btnMeasurement
        '
        Me.btnMeasurement.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMeasurement.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMeasurement.Location = New System.Drawing.Point(400, 3)
        Me.btnMeasurement.Name = "btnMeasurement"
        Me.btnMeasurement.Size = New System.Drawing.Size(80, 40)
        Me.btnMeasurement.TabIndex = 7
        Me.btnMeasurement.Text = "テスト計測"
        Me.btnMeasurement.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 300)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.dgvParameterRegulationOutput)
        Me.SplitContainer2.Panel1.Controls.Add(Me.lblParameterRegulationOutput)
        Me.SplitContainer2.Panel1.Controls.Add(Me.txtDescription)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.dgvConfirmBatchMeasurementResultList)
        Me.SplitContainer2.Panel2.Controls.Add(Me.lblConfirmBatchMeasurementResult)
        Me.SplitContainer2.Size = New System.Drawing.Size(490, 300)
        Me.SplitContainer2.SplitterDistance = 230
        Me.SplitContainer2.TabIndex = 37
        '
        'dgvParameterRegulationOutput
        '
        Me.dgvParameterRegulationOutput.CollapseVisible = True
        Me.dgvParameterRegulationOutput.DataTable = Nothing
        Me.dgvParameterRegulationOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvParameterRegulationOutput.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgvParameterRegulationOutput.GroupHeaderFont = New System.Drawing.Font("Meiryo UI", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.dgvParameterRegulationOutput.Location = New System.Drawing.Point(0, 20)
        Me.dgvParameterRegulationOutput.Name = "dgvParameterRegulationOutput"
        Me.dgvParameterRegulationOutput.NameColumnWidth = 214
        Me.dgvParameterRegulationOutput.Size = New System.Drawing.Size(490, 130)
        Me.dgvParameterRegulationOutput.TabIndex = 35
        Me.dgvParameterRegulationOutput.ValueColumnWidth = 161
        Me.dgvParameterRegulationOutput.VariableAssignVisible = False
        Me.dgvParameterRegulationOutput.VariableColumnWidth = 280
        '
        'lblParameterRegulationOutput
        '
        Me.lblParameterRegulationOutput.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblParameterRegulationOutput.DataIdent = ""
        Me.lblParameterRegulationOutput.DataType = FZ_CustomControl.DATATYPE.IMAGE
        Me.lblParameterRegulationOutput.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblParameterRegulationOutput.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblParameterRegulationOutput.Location = New System.Drawing.Point(0, 0)
        Me.lblParameterRegulationOutput.Name = "lblParameterRegulationOutput"
        Me.lblParameterRegulationOutput.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblParameterRegulationOutput.RefreshWindow = Nothing
        Me.lblParameterRegulationOutput.Size = New System.Drawing.Size(490, 20)
        Me.lblParameterRegulationOutput.StopChangeEvent = True
        Me.lblParameterRegulationOutput.TabIndex = 21
        Me.lblParameterRegulationOutput.Text = "出力パラメータ"
        Me.lblParameterRegulationOutput.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblParameterRegulationOutput.TextIdent = ""
        Me.lblParameterRegulationOutput.TransparentBackground = False
        Me.lblParameterRegulationOutput.UnitNo = -1
        '
        'txtDescription
        '
        Me.txtDescription.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtDescription.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(0, 150)
        Me.txtDescription.MaxLength = 0
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ReadOnly = True
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDescription.Size = New System.Drawing.Size(490, 80)
        Me.txtDescription.TabIndex = 36
        '
        'dgvConfirmBatchMeasurementResultList
        '
        Me.dgvConfirmBatchMeasurementResultList.AllowUserToAddRows = False
        Me.dgvConfirmBatchMeasurementResultList.AllowUserToDeleteRows = False
        Me.dgvConfirmBatchMeasurementResultList.AllowUserToResizeRows = False
        Me.dgvConfirmBatchMeasurementResultList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvConfirmBatchMeasurementResultList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvConfirmBatchMeasurementResultList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvConfirmBatchMeasurementResultList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCorrectCount, Me.colMissCount, Me.colOverCount, Me.colErrorCount})
        Me.dgvConfirmBatchMeasurementResultList.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvConfirmBatchMeasurementResultList.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.dgvConfirmBatchMeasurementResultList.Location = New System.Drawing.Point(0, 20)
        Me.dgvConfirmBatchMeasurementResultList.Name = "dgvConfirmBatchMeasurementResultList"
        Me.dgvConfirmBatchMeasurementResultList.RowHeadersVisible = False
        Me.dgvConfirmBatchMeasurementResultList.RowTemplate.Height = 21
        Me.dgvConfirmBatchMeasurementResultList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvConfirmBatchMeasurementResultList.Size = New System.Drawing.Size(490, 240)
        Me.dgvConfirmBatchMeasurementResultList.TabIndex = 31
        Me.dgvConfirmBatchMeasurementResultList.VirtualMode = True
        '
        'colCorrectCount
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colCorrectCount.DefaultCellStyle = DataGridViewCellStyle2
        Me.colCorrectCount.HeaderText = "正解数"
        Me.colCorrectCount.Name = "colCorrectCount"
        Me.colCorrectCount.ReadOnly = True
        Me.colCorrectCount.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'colMissCount
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colMissCount.DefaultCellStyle = DataGridViewCellStyle3
        Me.colMissCount.HeaderText = "未検出"
        Me.colMissCount.Name = "colMissCount"
        Me.colMissCount.ReadOnly = True
        Me.colMissCount.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'colOverCount
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colOverCount.DefaultCellStyle = DataGridViewCellStyle4
        Me.colOverCount.HeaderText = "過検出"
        Me.colOverCount.Name = "colOverCount"
        Me.colOverCount.ReadOnly = True
        Me.colOverCount.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'colErrorCount
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colErrorCount.DefaultCellStyle = DataGridViewCellStyle5
        Me.colErrorCount.HeaderText = "誤検出"
        Me.colErrorCount.Name = "colErrorCount"
        Me.colErrorCount.ReadOnly = True
        Me.colErrorCount.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'lblConfirmBatchMeasurementResult
        '
        Me.lblConfirmBatchMeasurementResult.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblConfirmBatchMeasurementResult.DataIdent = ""
        Me.lblConfirmBatchMeasurementResult.DataType = FZ_CustomControl.DATATYPE.IMAGE
        Me.lblConfirmBatchMeasurementResult.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblConfirmBatchMeasurementResult.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblConfirmBatchMeasurementResult.Location = New System.Drawing.Point(0, 0)
        Me.lblConfirmBatchMeasurementResult.Name = "lblConfirmBatchMeasurementResult"
        Me.lblConfirmBatchMeasurementResult.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblConfirmBatchMeasurementResult.RefreshWindow = Nothing
        Me.lblConfirmBatchMeasurementResult.Size = New System.Drawing.Size(490, 20)
        Me.lblConfirmBatchMeasurementResult.StopChangeEvent = True
        Me.lblConfirmBatchMeasurementResult.TabIndex = 21
        Me.lblConfirmBatchMeasurementResult.Text = "一括再計測結果"
        Me.lblConfirmBatchMeasurementResult.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblConfirmBatchMeasurementResult.TextIdent = ""
        Me.lblConfirmBatchMeasurementResult.TransparentBackground = False
        Me.lblConfirmBatchMeasurementResult.UnitNo = -1
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnExecuteBatchMeasurement)
        Me.pnlBottom.Controls.Add(Me.btnCancel)
        Me.pnlBottom.Controls.Add(Me.btnOk)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 600)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(490, 120)
        Me.pnlBottom.TabIndex = 33
        '
        'btnExecuteBatchMeasurement
        '
        Me.btnExecuteBatchMeasurement.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExecuteBatchMeasurement.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExecuteBatchMeasurement.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnExecuteBatchMeasurement.Location = New System.Drawing.Point(396, 10)
        Me.btnExecuteBatchMeasurement.Name = "btnExecuteBatchMeasurement"
        Me.btnExecuteBatchMeasurement.Size = New System.Drawing.Size(80, 40)
        Me.btnExecuteBatchMeasurement.TabIndex = 8
        Me.btnExecuteBatchMeasurement.Text = "一括再計測"
        Me.btnExecuteBatchMeasurement.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(396, 60)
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
        Me.btnOk.Location = New System.Drawing.Point(308, 60)
        Me.btnOk.Margin = New System.Windows.Forms.Padding(8)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 5
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'ParameterRegulationWindow
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Controls.Add(Me.pnlBottom)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "ParameterRegulationWindow"
        Me.Size = New System.Drawing.Size(490, 720)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.pnlMeasurement.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.dgvConfirmBatchMeasurementResultList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblParameterRegulationInput As FZ_CustomControl.LabelEx
    Friend WithEvents dgvParameterRegulationInput As ProcItemDialog.ParamDataGridView
    Friend WithEvents pnlMeasurement As VariableManager.Control.DrawGipPanel
    Friend WithEvents btnMeasurement As System.Windows.Forms.Button
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblParameterRegulationOutput As FZ_CustomControl.LabelEx
    Friend WithEvents dgvParameterRegulationOutput As ProcItemDialog.ParamDataGridView
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblConfirmBatchMeasurementResult As FZ_CustomControl.LabelEx
    Friend WithEvents dgvConfirmBatchMeasurementResultList As System.Windows.Forms.DataGridView
    Friend WithEvents colCorrectCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMissCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOverCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colErrorCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlBottom As VariableManager.Control.DrawGipPanel
    Friend WithEvents btnExecuteBatchMeasurement As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
End Class
