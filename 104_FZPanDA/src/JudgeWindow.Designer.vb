<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JudgeWindow
    Inherits FZ_PanDA.FZ_PanDA_MDIBase

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.pnlJudge = New System.Windows.Forms.Panel()
        Me.lblJudgement = New System.Windows.Forms.Label()
        Me.pnlJudge.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlJudge
        '
        Me.pnlJudge.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlJudge.Controls.Add(Me.lblJudgement)
        Me.pnlJudge.Location = New System.Drawing.Point(0, 0)
        Me.pnlJudge.Name = "pnlJudge"
        Me.pnlJudge.Size = New System.Drawing.Size(176, 120)
        Me.pnlJudge.TabIndex = 0
        '
        'lblJudgement
        '
        Me.lblJudgement.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblJudgement.AutoSize = True
        Me.lblJudgement.BackColor = System.Drawing.Color.Transparent
        Me.lblJudgement.Font = New System.Drawing.Font("Arial", 60.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgement.ForeColor = System.Drawing.Color.Red
        Me.lblJudgement.Location = New System.Drawing.Point(0, 0)
        Me.lblJudgement.Name = "lblJudgement"
        Me.lblJudgement.Size = New System.Drawing.Size(0, 93)
        Me.lblJudgement.TabIndex = 7
        '
        'JudgeWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(169, 113)
        Me.Controls.Add(Me.pnlJudge)
        Me.Name = "JudgeWindow"
        Me.Text = "JudgeForm"
        Me.Controls.SetChildIndex(Me.pnlJudge, 0)
        Me.pnlJudge.ResumeLayout(False)
        Me.pnlJudge.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlJudge As System.Windows.Forms.Panel
    Friend WithEvents lblJudgement As System.Windows.Forms.Label
End Class
