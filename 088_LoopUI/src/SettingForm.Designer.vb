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
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblLoopCNT = New System.Windows.Forms.Label
        Me.Button_Variable = New System.Windows.Forms.Button
        Me.TextBox_Variable = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblLoopCount = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.CalcBox = New FZ_CustomControl.CalculationBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(259, 7)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(345, 7)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblLoopCNT
        '
        Me.lblLoopCNT.AutoSize = True
        Me.lblLoopCNT.Location = New System.Drawing.Point(203, 10)
        Me.lblLoopCNT.Name = "lblLoopCNT"
        Me.lblLoopCNT.Size = New System.Drawing.Size(89, 12)
        Me.lblLoopCNT.TabIndex = 2
        Me.lblLoopCNT.Text = "ループカウンタ"
        '
        'Button_Variable
        '
        Me.Button_Variable.Location = New System.Drawing.Point(133, 6)
        Me.Button_Variable.Name = "Button_Variable"
        Me.Button_Variable.Size = New System.Drawing.Size(27, 21)
        Me.Button_Variable.TabIndex = 8
        Me.Button_Variable.Text = "..."
        Me.Button_Variable.UseVisualStyleBackColor = True
        '
        'TextBox_Variable
        '
        Me.TextBox_Variable.BackColor = System.Drawing.Color.White
        Me.TextBox_Variable.Location = New System.Drawing.Point(19, 7)
        Me.TextBox_Variable.Name = "TextBox_Variable"
        Me.TextBox_Variable.ReadOnly = True
        Me.TextBox_Variable.Size = New System.Drawing.Size(115, 19)
        Me.TextBox_Variable.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(172, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(11, 12)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "="
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(445, 44)
        Me.Panel1.TabIndex = 12
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.CalcBox)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(206, 14, 20, 0)
        Me.Panel4.Size = New System.Drawing.Size(445, 44)
        Me.Panel4.TabIndex = 12
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lblLoopCount)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(204, 44)
        Me.Panel5.TabIndex = 13
        '
        'lblLoopCount
        '
        Me.lblLoopCount.AutoSize = True
        Me.lblLoopCount.Location = New System.Drawing.Point(17, 15)
        Me.lblLoopCount.Name = "lblLoopCount"
        Me.lblLoopCount.Size = New System.Drawing.Size(65, 12)
        Me.lblLoopCount.TabIndex = 0
        Me.lblLoopCount.Text = "ループ回数"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(172, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "="
        '
        'CalcBox
        '
        Me.CalcBox.CalculateStr = ""
        Me.CalcBox.DataIdent = ""
        Me.CalcBox.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.CalcBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CalcBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.CalcBox.Location = New System.Drawing.Point(206, 14)
        Me.CalcBox.MaxLength = 256
        Me.CalcBox.Name = "CalcBox"
        Me.CalcBox.RefreshWindow = Nothing
        Me.CalcBox.Size = New System.Drawing.Size(219, 20)
        Me.CalcBox.StopChangeEvent = True
        Me.CalcBox.TabIndex = 11
        Me.CalcBox.TextIdent = ""
        Me.CalcBox.TransparentBackground = True
        Me.CalcBox.UnitNo = -1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button_Variable)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.lblLoopCNT)
        Me.Panel2.Controls.Add(Me.TextBox_Variable)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 44)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(445, 36)
        Me.Panel2.TabIndex = 13
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnCancel)
        Me.Panel3.Controls.Add(Me.btnOK)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 79)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(445, 55)
        Me.Panel3.TabIndex = 14
        '
        'SettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.Name = "SettingForm"
        Me.Size = New System.Drawing.Size(445, 134)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button

    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblLoopCNT As System.Windows.Forms.Label
    Friend WithEvents Button_Variable As System.Windows.Forms.Button
    Friend WithEvents TextBox_Variable As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lblLoopCount As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents CalcBox As FZ_CustomControl.CalculationBox

End Class
