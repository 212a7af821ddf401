<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FZ_SysSetFormBase
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'FORM では dispose を使用してコンポーネント一覧をクリーンアップします。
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
        Me.btnUpdate = New FZ_CustomControl.ImageButton
        Me.lblRestartGuide = New FZ_CustomControl.LabelEx
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnUpdate.Enabled = False
        Me.btnUpdate.Location = New System.Drawing.Point(539, 583)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(110, 33)
        Me.btnUpdate.TabIndex = 0
        Me.btnUpdate.Text = "Update"
        '
        'lblRestartGuide
        '
        Me.lblRestartGuide.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRestartGuide.BackColor = System.Drawing.SystemColors.Control
        Me.lblRestartGuide.DataIdent = ""
        Me.lblRestartGuide.DataType = FZ_CustomControl.DATATYPE.NOCHECK
        Me.lblRestartGuide.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRestartGuide.Location = New System.Drawing.Point(12, 583)
        Me.lblRestartGuide.Name = "lblRestartGuide"
        Me.lblRestartGuide.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRestartGuide.RefreshWindow = Nothing
        Me.lblRestartGuide.Size = New System.Drawing.Size(600, 22)
        Me.lblRestartGuide.StopChangeEvent = True
        Me.lblRestartGuide.TabIndex = 13
        Me.lblRestartGuide.Text = "設定は""本体へ保存""を実行し、その後再起動すると反映されます。"
        Me.lblRestartGuide.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRestartGuide.TextIdent = ""
        Me.lblRestartGuide.TransparentBackground = True
        Me.lblRestartGuide.UnitNo = -1
        Me.lblRestartGuide.Visible = False
        '
        'FZ_SysSetFormBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(653, 628)
        Me.Controls.Add(Me.lblRestartGuide)
        Me.Controls.Add(Me.btnUpdate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FZ_SysSetFormBase"
        Me.Text = "FZ_SysSetFormBase"
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents btnUpdate As FZ_CustomControl.ImageButton
    Friend WithEvents lblRestartGuide As FZ_CustomControl.LabelEx

End Class
