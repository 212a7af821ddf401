<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TextWindow_setting
    Inherits FZ_PanDA.FZ_PanDA_MDIBase_Setting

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
        Me.Label1 = New System.Windows.Forms.Label
        Me.NumericBox_Width = New FZ_CustomControl.NumericBox
        Me.chkFit = New FZ_CustomControl.CheckBoxEx
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(201, 80)
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(115, 80)
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 12)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "横幅："
        '
        'NumericBox_Width
        '
        Me.NumericBox_Width.BackColor = System.Drawing.Color.White
        Me.NumericBox_Width.DataIdent = ""
        Me.NumericBox_Width.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.NumericBox_Width.DecimalDigits = 0
        Me.NumericBox_Width.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.NumericBox_Width.ForeColor = System.Drawing.Color.Black
        Me.NumericBox_Width.Location = New System.Drawing.Point(104, 12)
        Me.NumericBox_Width.MaxValue = 4810
        Me.NumericBox_Width.Measurement = 2223
        Me.NumericBox_Width.MinValue = 223
        Me.NumericBox_Width.Name = "NumericBox_Width"
        Me.NumericBox_Width.RefreshWindow = Nothing
        Me.NumericBox_Width.Size = New System.Drawing.Size(88, 20)
        Me.NumericBox_Width.StopChangeEvent = True
        Me.NumericBox_Width.TabIndex = 17
        Me.NumericBox_Width.Text = "NumericBox1"
        Me.NumericBox_Width.TextIdent = ""
        Me.NumericBox_Width.TransparentBackground = False
        Me.NumericBox_Width.UnitNo = -1
        Me.NumericBox_Width.Value = 2223
        '
        'chkFit
        '
        Me.chkFit.AutoSize = True
        Me.chkFit.DataIdent = ""
        Me.chkFit.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.chkFit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkFit.Location = New System.Drawing.Point(16, 48)
        Me.chkFit.Name = "chkFit"
        Me.chkFit.RefreshWindow = Nothing
        Me.chkFit.Size = New System.Drawing.Size(166, 18)
        Me.chkFit.TabIndex = 18
        Me.chkFit.Text = "部品の横幅に合わせる"
        Me.chkFit.TextIdent = ""
        Me.chkFit.UnitNo = -1
        Me.chkFit.UseVisualStyleBackColor = True
        Me.chkFit.ValueOff = 0
        Me.chkFit.ValueOn = 1
        '
        'TextWindow_setting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(293, 132)
        Me.Controls.Add(Me.chkFit)
        Me.Controls.Add(Me.NumericBox_Width)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "TextWindow_setting"
        Me.Text = "TextWindow_setting"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.NumericBox_Width, 0)
        Me.Controls.SetChildIndex(Me.chkFit, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumericBox_Width As FZ_CustomControl.NumericBox
    Friend WithEvents chkFit As FZ_CustomControl.CheckBoxEx
End Class
