<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FanControlForm
    Inherits FZ_SysSetFormBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Me.rdoFanRotateLow = New System.Windows.Forms.RadioButton
        Me.rdoFanRotateHigh = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'rdoFanRotateLow
        '
        Me.rdoFanRotateLow.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFanRotateLow.Location = New System.Drawing.Point(17, 15)
        Me.rdoFanRotateLow.Name = "rdoFanRotateLow"
        Me.rdoFanRotateLow.Size = New System.Drawing.Size(398, 20)
        Me.rdoFanRotateLow.TabIndex = 7
        Me.rdoFanRotateLow.Text = "RadioButton1"
        '
        'rdoFanRotateHigh
        '
        Me.rdoFanRotateHigh.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFanRotateHigh.Location = New System.Drawing.Point(17, 43)
        Me.rdoFanRotateHigh.Name = "rdoFanRotateHigh"
        Me.rdoFanRotateHigh.Size = New System.Drawing.Size(398, 20)
        Me.rdoFanRotateHigh.TabIndex = 8
        Me.rdoFanRotateHigh.Text = "RadioButton2"
        '
        'FanControlForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.rdoFanRotateHigh)
        Me.Controls.Add(Me.rdoFanRotateLow)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FanControlForm"
        Me.Text = "Fan control setting"
        Me.Controls.SetChildIndex(Me.rdoFanRotateLow, 0)
        Me.Controls.SetChildIndex(Me.rdoFanRotateHigh, 0)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rdoFanRotateLow As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFanRotateHigh As System.Windows.Forms.RadioButton
End Class
