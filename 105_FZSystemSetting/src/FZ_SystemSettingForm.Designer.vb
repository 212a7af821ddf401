<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FZ_SystemSettingForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainTree = New System.Windows.Forms.TreeView
        Me.btnClose = New FZ_CustomControl.ImageButton
        Me.pnlSettingForm = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'mainTree
        '
        Me.mainTree.HideSelection = False
        Me.mainTree.Location = New System.Drawing.Point(12, 12)
        Me.mainTree.Name = "mainTree"
        Me.mainTree.Size = New System.Drawing.Size(340, 660)
        Me.mainTree.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(358, 689)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 33)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'pnlSettingForm
        '
        Me.pnlSettingForm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSettingForm.Location = New System.Drawing.Point(358, 12)
        Me.pnlSettingForm.Name = "pnlSettingForm"
        Me.pnlSettingForm.Size = New System.Drawing.Size(659, 660)
        Me.pnlSettingForm.TabIndex = 2
        '
        'FZ_SystemSettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(1024, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlSettingForm)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.mainTree)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FZ_SystemSettingForm"
        Me.Text = MSG_IDENT_FZ_SYSTEM_SETTING
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mainTree As System.Windows.Forms.TreeView
    Friend WithEvents btnClose As FZ_CustomControl.ImageButton
    Friend WithEvents pnlSettingForm As System.Windows.Forms.Panel

End Class
