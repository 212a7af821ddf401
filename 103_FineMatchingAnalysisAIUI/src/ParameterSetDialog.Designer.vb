<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ParameterSetDialog
    Inherits ProcItemForm.ProcItemForm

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.scrMain = New System.Windows.Forms.SplitContainer
        Me.dgvLearningParameter = New ProcItemDialog.ParamDataGridView
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.scrMain.Panel1.SuspendLayout()
        Me.scrMain.Panel2.SuspendLayout()
        Me.scrMain.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'scrMain
        '
        Me.scrMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scrMain.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.scrMain.Location = New System.Drawing.Point(0, 0)
        Me.scrMain.Name = "scrMain"
        Me.scrMain.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scrMain.Panel1
        '
        Me.scrMain.Panel1.Controls.Add(Me.dgvLearningParameter)
        Me.scrMain.Panel1.Controls.Add(Me.txtDescription)
        '
        'scrMain.Panel2
        '
        Me.scrMain.Panel2.Controls.Add(Me.pnlBottom)
        Me.scrMain.Size = New System.Drawing.Size(594, 221)
        Me.scrMain.SplitterDistance = 157
        Me.scrMain.TabIndex = 0
        '
        'dgvLearningParameter
        '
        Me.dgvLearningParameter.CollapseVisible = True
        Me.dgvLearningParameter.DataTable = Nothing
        Me.dgvLearningParameter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvLearningParameter.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgvLearningParameter.GroupHeaderFont = New System.Drawing.Font("Meiryo UI", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.dgvLearningParameter.Location = New System.Drawing.Point(0, 0)
        Me.dgvLearningParameter.Name = "dgvLearningParameter"
        Me.dgvLearningParameter.NameColumnWidth = 271
        Me.dgvLearningParameter.Size = New System.Drawing.Size(594, 77)
        Me.dgvLearningParameter.TabIndex = 20
        Me.dgvLearningParameter.ValueColumnWidth = 208
        Me.dgvLearningParameter.VariableAssignVisible = False
        Me.dgvLearningParameter.VariableColumnWidth = 280
        '
        'txtDescription
        '
        Me.txtDescription.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtDescription.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(0, 77)
        Me.txtDescription.MaxLength = 0
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ReadOnly = True
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDescription.Size = New System.Drawing.Size(594, 80)
        Me.txtDescription.TabIndex = 21
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnCancel)
        Me.pnlBottom.Controls.Add(Me.btnOk)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBottom.Location = New System.Drawing.Point(0, 0)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(594, 60)
        Me.pnlBottom.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(500, 10)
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
        Me.btnOk.Location = New System.Drawing.Point(412, 10)
        Me.btnOk.Margin = New System.Windows.Forms.Padding(8)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 5
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'ParameterSetDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(594, 221)
        Me.ControlBox = False
        Me.Controls.Add(Me.scrMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "ParameterSetDialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "ParameterSetDialog"
        Me.scrMain.Panel1.ResumeLayout(False)
        Me.scrMain.Panel1.PerformLayout()
        Me.scrMain.Panel2.ResumeLayout(False)
        Me.scrMain.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents scrMain As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvLearningParameter As ProcItemDialog.ParamDataGridView
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
End Class
