<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FigureSetDialog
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.imgFileImage = New ProcItemDialog.ZoomableSetupImageWIndow()
        Me.menuMain = New System.Windows.Forms.MenuStrip()
        Me.tsmSetFigureWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgFileImage
        '
        Me.imgFileImage.BackColor = System.Drawing.Color.Black
        Me.imgFileImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.imgFileImage.Location = New System.Drawing.Point(0, 24)
        Me.imgFileImage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.imgFileImage.MoveDownToolTip = "ToolStripButton1"
        Me.imgFileImage.MoveLeftToolTip = "ToolStripButton1"
        Me.imgFileImage.MoveLength = 20
        Me.imgFileImage.MoveRightToolTip = "ToolStripButton1"
        Me.imgFileImage.MoveUpToolTip = "ToolStripButton1"
        Me.imgFileImage.Name = "imgFileImage"
        Me.imgFileImage.Size = New System.Drawing.Size(320, 271)
        Me.imgFileImage.TabIndex = 20
        Me.imgFileImage.ZoomInTooltip = "ToolStripButton1"
        Me.imgFileImage.ZoomMax = 16.0R
        Me.imgFileImage.ZoomMin = 0.01R
        Me.imgFileImage.ZoomOutToolTip = "ToolStripButton1"
        Me.imgFileImage.ZoomRatio = 0.1R
        Me.imgFileImage.ZoomResetTooltip = "ToolStripButton1"
        '
        'menuMain
        '
        Me.menuMain.AutoSize = False
        Me.menuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmSetFigureWindow})
        Me.menuMain.Location = New System.Drawing.Point(0, 0)
        Me.menuMain.Name = "menuMain"
        Me.menuMain.Size = New System.Drawing.Size(320, 24)
        Me.menuMain.TabIndex = 21
        '
        'tsmSetFigureWindow
        '
        Me.tsmSetFigureWindow.Name = "tsmSetFigureWindow"
        Me.tsmSetFigureWindow.Size = New System.Drawing.Size(12, 20)
        '
        'FigureSetDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 295)
        Me.Controls.Add(Me.imgFileImage)
        Me.Controls.Add(Me.menuMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = True
        Me.MinimizeBox = False
        Me.Name = "FigureSetDialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FigureSetDialog"
        Me.menuMain.ResumeLayout(False)
        Me.menuMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgFileImage As ProcItemDialog.ZoomableSetupImageWIndow
    Friend WithEvents menuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents tsmSetFigureWindow As System.Windows.Forms.ToolStripMenuItem
End Class
