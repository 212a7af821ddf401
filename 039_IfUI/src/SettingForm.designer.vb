Imports FZ_CustomControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingForm
    Inherits ProcItemDialog.ProcItemSettingForm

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
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.chkSpecifyCondition = New System.Windows.Forms.CheckBox()
        Me.grpCondition = New System.Windows.Forms.GroupBox()
        Me.cmbLogicalOperation1 = New System.Windows.Forms.ComboBox()
        Me.cmbCondition1 = New System.Windows.Forms.ComboBox()
        Me.cmbCondition0 = New System.Windows.Forms.ComboBox()
        Me.CalcBoxA1 = New FZ_CustomControl.CalculationBox()
        Me.CalcBoxB1 = New FZ_CustomControl.CalculationBox()
        Me.CalcBoxB0 = New FZ_CustomControl.CalculationBox()
        Me.CalcBoxA0 = New FZ_CustomControl.CalculationBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.grpCondition.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(520, 109)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(606, 109)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'chkSpecifyCondition
        '
        Me.chkSpecifyCondition.AutoSize = True
        Me.chkSpecifyCondition.Checked = True
        Me.chkSpecifyCondition.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSpecifyCondition.Location = New System.Drawing.Point(14, 8)
        Me.chkSpecifyCondition.Name = "chkSpecifyCondition"
        Me.chkSpecifyCondition.Size = New System.Drawing.Size(84, 16)
        Me.chkSpecifyCondition.TabIndex = 0
        Me.chkSpecifyCondition.Text = "条件を指定"
        Me.chkSpecifyCondition.UseVisualStyleBackColor = True
        '
        'grpCondition
        '
        Me.grpCondition.Controls.Add(Me.SplitContainer1)
        Me.grpCondition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpCondition.Location = New System.Drawing.Point(8, 8)
        Me.grpCondition.Name = "grpCondition"
        Me.grpCondition.Padding = New System.Windows.Forms.Padding(3, 10, 10, 10)
        Me.grpCondition.Size = New System.Drawing.Size(693, 92)
        Me.grpCondition.TabIndex = 14
        Me.grpCondition.TabStop = False
        '
        'cmbLogicalOperation1
        '
        Me.cmbLogicalOperation1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLogicalOperation1.FormattingEnabled = True
        Me.cmbLogicalOperation1.Location = New System.Drawing.Point(9, 38)
        Me.cmbLogicalOperation1.Name = "cmbLogicalOperation1"
        Me.cmbLogicalOperation1.Size = New System.Drawing.Size(45, 20)
        Me.cmbLogicalOperation1.TabIndex = 3
        '
        'cmbCondition1
        '
        Me.cmbCondition1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCondition1.FormattingEnabled = True
        Me.cmbCondition1.Location = New System.Drawing.Point(6, 38)
        Me.cmbCondition1.Name = "cmbCondition1"
        Me.cmbCondition1.Size = New System.Drawing.Size(45, 20)
        Me.cmbCondition1.TabIndex = 5
        '
        'cmbCondition0
        '
        Me.cmbCondition0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCondition0.FormattingEnabled = True
        Me.cmbCondition0.Location = New System.Drawing.Point(6, 3)
        Me.cmbCondition0.Name = "cmbCondition0"
        Me.cmbCondition0.Size = New System.Drawing.Size(45, 20)
        Me.cmbCondition0.TabIndex = 1
        '
        'CalcBoxA1
        '
        Me.CalcBoxA1.CalculateStr = ""
        Me.CalcBoxA1.DataIdent = ""
        Me.CalcBoxA1.DataType = FZ_CustomControl.DATATYPE.REAL_TYPE
        Me.CalcBoxA1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CalcBoxA1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.CalcBoxA1.Location = New System.Drawing.Point(60, 38)
        Me.CalcBoxA1.MaxLength = 256
        Me.CalcBoxA1.Name = "CalcBoxA1"
        Me.CalcBoxA1.RefreshWindow = Nothing
        Me.CalcBoxA1.Size = New System.Drawing.Size(274, 20)
        Me.CalcBoxA1.StopChangeEvent = True
        Me.CalcBoxA1.TabIndex = 4
        Me.CalcBoxA1.TextIdent = ""
        Me.CalcBoxA1.TransparentBackground = True
        Me.CalcBoxA1.UnitNo = -1
        '
        'CalcBoxB1
        '
        Me.CalcBoxB1.CalculateStr = ""
        Me.CalcBoxB1.DataIdent = ""
        Me.CalcBoxB1.DataType = FZ_CustomControl.DATATYPE.REAL_TYPE
        Me.CalcBoxB1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CalcBoxB1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.CalcBoxB1.Location = New System.Drawing.Point(60, 38)
        Me.CalcBoxB1.MaxLength = 256
        Me.CalcBoxB1.Name = "CalcBoxB1"
        Me.CalcBoxB1.Padding = New System.Windows.Forms.Padding(80, 0, 0, 0)
        Me.CalcBoxB1.RefreshWindow = Nothing
        Me.CalcBoxB1.Size = New System.Drawing.Size(270, 20)
        Me.CalcBoxB1.StopChangeEvent = True
        Me.CalcBoxB1.TabIndex = 6
        Me.CalcBoxB1.TextIdent = ""
        Me.CalcBoxB1.TransparentBackground = True
        Me.CalcBoxB1.UnitNo = -1
        '
        'CalcBoxB0
        '
        Me.CalcBoxB0.CalculateStr = ""
        Me.CalcBoxB0.DataIdent = ""
        Me.CalcBoxB0.DataType = FZ_CustomControl.DATATYPE.REAL_TYPE
        Me.CalcBoxB0.Dock = System.Windows.Forms.DockStyle.Top
        Me.CalcBoxB0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.CalcBoxB0.Location = New System.Drawing.Point(60, 2)
        Me.CalcBoxB0.MaxLength = 256
        Me.CalcBoxB0.Name = "CalcBoxB0"
        Me.CalcBoxB0.RefreshWindow = Nothing
        Me.CalcBoxB0.Size = New System.Drawing.Size(270, 20)
        Me.CalcBoxB0.StopChangeEvent = True
        Me.CalcBoxB0.TabIndex = 2
        Me.CalcBoxB0.TextIdent = ""
        Me.CalcBoxB0.TransparentBackground = True
        Me.CalcBoxB0.UnitNo = -1
        '
        'CalcBoxA0
        '
        Me.CalcBoxA0.CalculateStr = ""
        Me.CalcBoxA0.DataIdent = ""
        Me.CalcBoxA0.DataType = FZ_CustomControl.DATATYPE.REAL_TYPE
        Me.CalcBoxA0.Dock = System.Windows.Forms.DockStyle.Top
        Me.CalcBoxA0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.CalcBoxA0.Location = New System.Drawing.Point(60, 2)
        Me.CalcBoxA0.MaxLength = 256
        Me.CalcBoxA0.Name = "CalcBoxA0"
        Me.CalcBoxA0.RefreshWindow = Nothing
        Me.CalcBoxA0.Size = New System.Drawing.Size(274, 20)
        Me.CalcBoxA0.StopChangeEvent = True
        Me.CalcBoxA0.TabIndex = 0
        Me.CalcBoxA0.TextIdent = ""
        Me.CalcBoxA0.TransparentBackground = True
        Me.CalcBoxA0.UnitNo = -1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkSpecifyCondition)
        Me.Panel1.Controls.Add(Me.grpCondition)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(8, 8, 8, 4)
        Me.Panel1.Size = New System.Drawing.Size(709, 104)
        Me.Panel1.TabIndex = 15
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 22)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmbLogicalOperation1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CalcBoxA0)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CalcBoxA1)
        Me.SplitContainer1.Panel1.Padding = New System.Windows.Forms.Padding(60, 2, 6, 2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.CalcBoxB0)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbCondition1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbCondition0)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CalcBoxB1)
        Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(60, 2, 6, 2)
        Me.SplitContainer1.Size = New System.Drawing.Size(680, 60)
        Me.SplitContainer1.SplitterDistance = 340
        Me.SplitContainer1.TabIndex = 9
        '
        'SettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "SettingForm"
        Me.Size = New System.Drawing.Size(709, 159)
        Me.grpCondition.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents chkSpecifyCondition As System.Windows.Forms.CheckBox
    Friend WithEvents grpCondition As System.Windows.Forms.GroupBox
    Friend WithEvents cmbLogicalOperation1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCondition1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCondition0 As System.Windows.Forms.ComboBox
    Friend WithEvents CalcBoxA1 As FZ_CustomControl.CalculationBox
    Friend WithEvents CalcBoxB1 As FZ_CustomControl.CalculationBox
    Friend WithEvents CalcBoxB0 As FZ_CustomControl.CalculationBox
    Friend WithEvents CalcBoxA0 As FZ_CustomControl.CalculationBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer

End Class
