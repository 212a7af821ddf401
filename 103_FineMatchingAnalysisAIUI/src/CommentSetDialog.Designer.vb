<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommentSetDialog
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
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.skbValue = New FZ_CustomControl.SoftKeyboard2()
        Me.lblText = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.btnInsertFixedSentence = New System.Windows.Forms.Button()
        Me.txtValue = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(525, 82)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseMnemonic = False
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(437, 82)
        Me.btnOk.Margin = New System.Windows.Forms.Padding(8)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "OK"
        Me.btnOk.UseMnemonic = False
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'skbValue
        '
        Me.skbValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.skbValue.BackColor = System.Drawing.SystemColors.Control
        Me.skbValue.Caption = " "
        Me.skbValue.DataIdent = ""
        Me.skbValue.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.skbValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.skbValue.ForFileName = False
        Me.skbValue.JapaneseEnabled = True
        Me.skbValue.Location = New System.Drawing.Point(8, 32)
        Me.skbValue.MaxLength = 1000
        Me.skbValue.MinLength = 0
        Me.skbValue.MultiLine = False
        Me.skbValue.Name = "skbValue"
        Me.skbValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbValue.ReadOnly = False
        Me.skbValue.RefreshWindow = Nothing
        Me.skbValue.Size = New System.Drawing.Size(490, 20)
        Me.skbValue.StopChangeEvent = True
        Me.skbValue.TabIndex = 5
        Me.skbValue.TabStop = False
        Me.skbValue.TextIdent = ""
        Me.skbValue.TextIdentCaption = ""
        Me.skbValue.TextString = ""
        Me.skbValue.TransparentBackground = True
        Me.skbValue.UnitNo = -1
        Me.skbValue.WordWrap = True
        '
        'lblText
        '
        Me.lblText.AutoSize = True
        Me.lblText.Location = New System.Drawing.Point(8, 8)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(38, 15)
        Me.lblText.TabIndex = 6
        Me.lblText.Text = "Label"
        Me.lblText.UseMnemonic = False
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(8, 56)
        Me.lblDescription.Margin = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(57, 15)
        Me.lblDescription.TabIndex = 7
        Me.lblDescription.Text = "Message"
        Me.lblDescription.UseMnemonic = False
        '
        'btnInsertFixedSentence
        '
        Me.btnInsertFixedSentence.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInsertFixedSentence.Location = New System.Drawing.Point(505, 30)
        Me.btnInsertFixedSentence.Margin = New System.Windows.Forms.Padding(8)
        Me.btnInsertFixedSentence.Name = "btnInsertFixedSentence"
        Me.btnInsertFixedSentence.Size = New System.Drawing.Size(100, 25)
        Me.btnInsertFixedSentence.TabIndex = 8
        Me.btnInsertFixedSentence.Text = "定型文"
        Me.btnInsertFixedSentence.UseMnemonic = False
        Me.btnInsertFixedSentence.UseVisualStyleBackColor = True
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(8, 32)
        Me.txtValue.MaxLength = 1000
        Me.txtValue.Multiline = True
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(470, 20)
        Me.txtValue.TabIndex = 9
        Me.txtValue.WordWrap = False
        '
        'CommentSetDialog
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(614, 131)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.btnInsertFixedSentence)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.skbValue)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "CommentSetDialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Title"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents skbValue As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnInsertFixedSentence As System.Windows.Forms.Button
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
End Class
