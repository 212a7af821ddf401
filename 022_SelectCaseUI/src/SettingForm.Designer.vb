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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblValue = New System.Windows.Forms.Label
        Me.valValue = New FZ_CustomControl.ValueSetControl
        Me.chkSpecifyValue = New System.Windows.Forms.CheckBox
        Me.grpCondition = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.grpCondition.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(121, 5)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(207, 5)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblValue
        '
        Me.lblValue.AutoSize = True
        Me.lblValue.Location = New System.Drawing.Point(31, 28)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(29, 12)
        Me.lblValue.TabIndex = 1
        Me.lblValue.Text = "値 :"
        '
        'valValue
        '
        Me.valValue.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TILE
        Me.valValue.BackColor = System.Drawing.SystemColors.Control
        Me.valValue.DataIdent = ""
        Me.valValue.DataType = FZ_CustomControl.DATATYPE.FZ_MONDATSUCTRL_TYPEDATA
        Me.valValue.DecimalDigits = 0
        Me.valValue.Interval = 100
        Me.valValue.Location = New System.Drawing.Point(74, 24)
        Me.valValue.MaxValue = 2147483647
        Me.valValue.MinValue = -2147483648
        Me.valValue.Name = "valValue"
        Me.valValue.PushChange = 1
        Me.valValue.PushMargin = 500
        Me.valValue.RefreshWindow = Nothing
        Me.valValue.Size = New System.Drawing.Size(166, 25)
        Me.valValue.StopChangeEvent = True
        Me.valValue.TabIndex = 1
        Me.valValue.Text = "ValueSetControl1"
        Me.valValue.TextIdent = ""
        Me.valValue.TransparentBackground = True
        Me.valValue.UnitNo = -1
        Me.valValue.Value = 0
        '
        'chkSpecifyValue
        '
        Me.chkSpecifyValue.AutoSize = True
        Me.chkSpecifyValue.Location = New System.Drawing.Point(34, 5)
        Me.chkSpecifyValue.Name = "chkSpecifyValue"
        Me.chkSpecifyValue.Size = New System.Drawing.Size(72, 16)
        Me.chkSpecifyValue.TabIndex = 0
        Me.chkSpecifyValue.Text = "値を指定"
        Me.chkSpecifyValue.UseVisualStyleBackColor = True
        '
        'grpCondition
        '
        Me.grpCondition.Controls.Add(Me.lblValue)
        Me.grpCondition.Controls.Add(Me.valValue)
        Me.grpCondition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpCondition.Location = New System.Drawing.Point(20, 5)
        Me.grpCondition.Name = "grpCondition"
        Me.grpCondition.Size = New System.Drawing.Size(267, 62)
        Me.grpCondition.TabIndex = 16
        Me.grpCondition.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkSpecifyValue)
        Me.Panel1.Controls.Add(Me.grpCondition)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(20, 5, 20, 5)
        Me.Panel1.Size = New System.Drawing.Size(307, 72)
        Me.Panel1.TabIndex = 17
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 73)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(307, 56)
        Me.Panel2.TabIndex = 18
        '
        'SettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.Name = "SettingForm"
        Me.Size = New System.Drawing.Size(307, 129)
        Me.grpCondition.ResumeLayout(False)
        Me.grpCondition.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblValue As System.Windows.Forms.Label
    Friend WithEvents valValue As FZ_CustomControl.ValueSetControl
    Friend WithEvents chkSpecifyValue As System.Windows.Forms.CheckBox
    Friend WithEvents grpCondition As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

End Class
