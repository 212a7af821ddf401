<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TextWindow
    Inherits FZ_PanDA.FZ_PanDA_MDIBase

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
        Me.pnlText = New System.Windows.Forms.Panel
        Me.pnlSetUnit = New System.Windows.Forms.Panel
        Me.pnlMiddle = New System.Windows.Forms.Panel
        Me.pnlMiddle.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlText
        '
        Me.pnlText.BackColor = System.Drawing.Color.White
        Me.pnlText.Location = New System.Drawing.Point(0, 0)
        Me.pnlText.Name = "pnlText"
        Me.pnlText.Size = New System.Drawing.Size(223, 4810)
        Me.pnlText.TabIndex = 1
        '
        'pnlSetUnit
        '
        Me.pnlSetUnit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSetUnit.BackColor = System.Drawing.Color.Teal
        Me.pnlSetUnit.Location = New System.Drawing.Point(202, 5)
        Me.pnlSetUnit.Name = "pnlSetUnit"
        Me.pnlSetUnit.Size = New System.Drawing.Size(24, 24)
        Me.pnlSetUnit.TabIndex = 0
        '
        'pnlMiddle
        '
        Me.pnlMiddle.AutoScroll = True
        Me.pnlMiddle.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlMiddle.Controls.Add(Me.pnlText)
        Me.pnlMiddle.Location = New System.Drawing.Point(5, 5)
        Me.pnlMiddle.Name = "pnlMiddle"
        Me.pnlMiddle.Size = New System.Drawing.Size(240, 240)
        Me.pnlMiddle.TabIndex = 3
        '
        'TextWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(250, 250)
        Me.Controls.Add(Me.pnlSetUnit)
        Me.Controls.Add(Me.pnlMiddle)
        Me.Name = "TextWindow"
        Me.Text = "DetailForm"
        Me.Controls.SetChildIndex(Me.pnlMiddle, 0)
        Me.Controls.SetChildIndex(Me.pnlSetUnit, 0)
        Me.pnlMiddle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlText As System.Windows.Forms.Panel
    Friend WithEvents pnlSetUnit As System.Windows.Forms.Panel
    Friend WithEvents pnlMiddle As System.Windows.Forms.Panel
End Class
