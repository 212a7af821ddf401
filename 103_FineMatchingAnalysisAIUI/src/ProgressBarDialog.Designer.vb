<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgressBarDialog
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
        Me.pgbProcess = New System.Windows.Forms.ProgressBar
        Me.lblProgress = New System.Windows.Forms.Label
        Me.lblRemainingTime = New System.Windows.Forms.Label
        Me.lblState = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'pgbProcess
        '
        Me.pgbProcess.Location = New System.Drawing.Point(20, 60)
        Me.pgbProcess.Name = "pgbProcess"
        Me.pgbProcess.Size = New System.Drawing.Size(480, 40)
        Me.pgbProcess.Step = 1
        Me.pgbProcess.TabIndex = 8
        '
        'lblProgress
        '
        Me.lblProgress.Location = New System.Drawing.Point(20, 40)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(300, 15)
        Me.lblProgress.TabIndex = 9
        Me.lblProgress.Text = "100％完了"
        Me.lblProgress.UseMnemonic = False
        '
        'lblRemainingTime
        '
        Me.lblRemainingTime.Location = New System.Drawing.Point(20, 120)
        Me.lblRemainingTime.Name = "lblRemainingTime"
        Me.lblRemainingTime.Size = New System.Drawing.Size(300, 15)
        Me.lblRemainingTime.TabIndex = 10
        Me.lblRemainingTime.Text = "残り時間 : 約15分"
        Me.lblRemainingTime.UseMnemonic = False
        '
        'lblState
        '
        Me.lblState.Location = New System.Drawing.Point(20, 15)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(300, 15)
        Me.lblState.TabIndex = 11
        Me.lblState.Text = "学習画像作成中"
        Me.lblState.UseMnemonic = False
        '
        'ProgressBarDialog
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(534, 151)
        Me.Controls.Add(Me.lblState)
        Me.Controls.Add(Me.lblRemainingTime)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.pgbProcess)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProgressBarDialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ProgressBarDialog"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pgbProcess As System.Windows.Forms.ProgressBar
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents lblRemainingTime As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
End Class
