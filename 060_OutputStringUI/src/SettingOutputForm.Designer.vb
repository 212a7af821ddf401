<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingOutputForm
    Inherits FZ_FormBase.FZ_FormBase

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
        Me.lblOutputTarget = New System.Windows.Forms.Label()
        Me.grpLoggingSetting = New FZ_CustomControl.GroupPanel()
        Me.chkAddHeader = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.btnLogFile = New System.Windows.Forms.Button()
        Me.lgFileName = New System.Windows.Forms.TextBox()
        Me.lblCodePageComment = New System.Windows.Forms.Label()
        Me.skbTerminator = New FZ_CustomControl.SoftKeyboard2()
        Me.skbSeparator = New FZ_CustomControl.SoftKeyboard2()
        Me.numCodePage = New FZ_CustomControl.NumericBox()
        Me.lblTerminator = New System.Windows.Forms.Label()
        Me.lblSeparator = New System.Windows.Forms.Label()
        Me.lblCodePage = New System.Windows.Forms.Label()
        Me.chkLoggingSetting = New System.Windows.Forms.CheckBox()
        Me.cmbOutputTarget = New System.Windows.Forms.ComboBox()
        Me.OK_btn = New System.Windows.Forms.Button()
        Me.Can_Btn = New System.Windows.Forms.Button()
        Me.grpLoggingSetting.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblOutputTarget
        '
        Me.lblOutputTarget.Location = New System.Drawing.Point(11, 10)
        Me.lblOutputTarget.Name = "lblOutputTarget"
        Me.lblOutputTarget.Size = New System.Drawing.Size(150, 23)
        Me.lblOutputTarget.TabIndex = 1
        Me.lblOutputTarget.Text = "OutputTargetTitle"
        Me.lblOutputTarget.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpLoggingSetting
        '
        Me.grpLoggingSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpLoggingSetting.BackColor = System.Drawing.SystemColors.Control
        Me.grpLoggingSetting.Controls.Add(Me.chkAddHeader)
        Me.grpLoggingSetting.Controls.Add(Me.Panel1)
        Me.grpLoggingSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLoggingSetting.FrameWidth = 2
        Me.grpLoggingSetting.Location = New System.Drawing.Point(162, 54)
        Me.grpLoggingSetting.Name = "grpLoggingSetting"
        Me.grpLoggingSetting.Size = New System.Drawing.Size(601, 98)
        Me.grpLoggingSetting.TabIndex = 22
        Me.grpLoggingSetting.TextIdent = ""
        Me.grpLoggingSetting.TitleColor = System.Drawing.Color.Black
        Me.grpLoggingSetting.TitleFont = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpLoggingSetting.TitleText = ""
        Me.grpLoggingSetting.TransparentBackground = False
        '
        'chkAddHeader
        '
        Me.chkAddHeader.AutoSize = True
        Me.chkAddHeader.Location = New System.Drawing.Point(62, 67)
        Me.chkAddHeader.Name = "chkAddHeader"
        Me.chkAddHeader.Size = New System.Drawing.Size(82, 16)
        Me.chkAddHeader.TabIndex = 4
        Me.chkAddHeader.Text = "CheckBox1"
        Me.chkAddHeader.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lblFileName)
        Me.Panel1.Controls.Add(Me.btnLogFile)
        Me.Panel1.Controls.Add(Me.lgFileName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(162, 20, 50, 10)
        Me.Panel1.Size = New System.Drawing.Size(601, 52)
        Me.Panel1.TabIndex = 3
        '
        'lblFileName
        '
        Me.lblFileName.Location = New System.Drawing.Point(3, 21)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(150, 16)
        Me.lblFileName.TabIndex = 0
        Me.lblFileName.Text = "FileName"
        Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnLogFile
        '
        Me.btnLogFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLogFile.Location = New System.Drawing.Point(551, 18)
        Me.btnLogFile.Name = "btnLogFile"
        Me.btnLogFile.Size = New System.Drawing.Size(23, 23)
        Me.btnLogFile.TabIndex = 1
        Me.btnLogFile.Text = "…"
        Me.btnLogFile.UseVisualStyleBackColor = True
        '
        'lgFileName
        '
        Me.lgFileName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lgFileName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lgFileName.Location = New System.Drawing.Point(162, 20)
        Me.lgFileName.Name = "lgFileName"
        Me.lgFileName.ReadOnly = True
        Me.lgFileName.Size = New System.Drawing.Size(389, 19)
        Me.lgFileName.TabIndex = 0
        '
        'lblCodePageComment
        '
        Me.lblCodePageComment.Location = New System.Drawing.Point(299, 175)
        Me.lblCodePageComment.Name = "lblCodePageComment"
        Me.lblCodePageComment.Size = New System.Drawing.Size(449, 23)
        Me.lblCodePageComment.TabIndex = 23
        Me.lblCodePageComment.Text = "CodePageComment"
        '
        'skbTerminator
        '
        Me.skbTerminator.BackColor = System.Drawing.SystemColors.Control
        Me.skbTerminator.Caption = " "
        Me.skbTerminator.DataIdent = ""
        Me.skbTerminator.DataType = FZ_CustomControl.DATATYPE.DT_STRING
        Me.skbTerminator.ForFileName = False
        Me.skbTerminator.JapaneseEnabled = True
        Me.skbTerminator.Location = New System.Drawing.Point(163, 227)
        Me.skbTerminator.MaxLength = 31
        Me.skbTerminator.MinLength = 0
        Me.skbTerminator.MultiLine = False
        Me.skbTerminator.Name = "skbTerminator"
        Me.skbTerminator.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbTerminator.ReadOnly = False
        Me.skbTerminator.RefreshWindow = Nothing
        Me.skbTerminator.Size = New System.Drawing.Size(125, 20)
        Me.skbTerminator.StopChangeEvent = True
        Me.skbTerminator.TabIndex = 21
        Me.skbTerminator.TabStop = False
        Me.skbTerminator.TextIdent = ""
        Me.skbTerminator.TextIdentCaption = ""
        Me.skbTerminator.TextString = ""
        Me.skbTerminator.TransparentBackground = True
        Me.skbTerminator.UnitNo = -1
        Me.skbTerminator.WordWrap = True
        '
        'skbSeparator
        '
        Me.skbSeparator.BackColor = System.Drawing.SystemColors.Control
        Me.skbSeparator.Caption = " "
        Me.skbSeparator.DataIdent = ""
        Me.skbSeparator.DataType = FZ_CustomControl.DATATYPE.DT_STRING
        Me.skbSeparator.ForFileName = False
        Me.skbSeparator.JapaneseEnabled = True
        Me.skbSeparator.Location = New System.Drawing.Point(163, 201)
        Me.skbSeparator.MaxLength = 31
        Me.skbSeparator.MinLength = 0
        Me.skbSeparator.MultiLine = False
        Me.skbSeparator.Name = "skbSeparator"
        Me.skbSeparator.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbSeparator.ReadOnly = False
        Me.skbSeparator.RefreshWindow = Nothing
        Me.skbSeparator.Size = New System.Drawing.Size(125, 20)
        Me.skbSeparator.StopChangeEvent = True
        Me.skbSeparator.TabIndex = 20
        Me.skbSeparator.TabStop = False
        Me.skbSeparator.TextIdent = ""
        Me.skbSeparator.TextIdentCaption = ""
        Me.skbSeparator.TextString = ""
        Me.skbSeparator.TransparentBackground = True
        Me.skbSeparator.UnitNo = -1
        Me.skbSeparator.WordWrap = True
        '
        'numCodePage
        '
        Me.numCodePage.BackColor = System.Drawing.Color.White
        Me.numCodePage.DataIdent = ""
        Me.numCodePage.DataType = FZ_CustomControl.DATATYPE.DT_STRING
        Me.numCodePage.DecimalDigits = 0
        Me.numCodePage.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.numCodePage.ForeColor = System.Drawing.Color.Black
        Me.numCodePage.Location = New System.Drawing.Point(163, 175)
        Me.numCodePage.MaxValue = 9999999.999R
        Me.numCodePage.Measurement = 0.0R
        Me.numCodePage.MinValue = -9999999.999R
        Me.numCodePage.Name = "numCodePage"
        Me.numCodePage.RefreshWindow = Nothing
        Me.numCodePage.Size = New System.Drawing.Size(125, 20)
        Me.numCodePage.StopChangeEvent = True
        Me.numCodePage.TabIndex = 19
        Me.numCodePage.TextIdent = ""
        Me.numCodePage.TransparentBackground = False
        Me.numCodePage.UnitNo = -1
        Me.numCodePage.Value = 0.0R
        '
        'lblTerminator
        '
        Me.lblTerminator.Location = New System.Drawing.Point(6, 227)
        Me.lblTerminator.Name = "lblTerminator"
        Me.lblTerminator.Size = New System.Drawing.Size(150, 23)
        Me.lblTerminator.TabIndex = 18
        Me.lblTerminator.Text = "Terminator"
        Me.lblTerminator.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSeparator
        '
        Me.lblSeparator.Location = New System.Drawing.Point(6, 201)
        Me.lblSeparator.Name = "lblSeparator"
        Me.lblSeparator.Size = New System.Drawing.Size(150, 23)
        Me.lblSeparator.TabIndex = 17
        Me.lblSeparator.Text = "Separator"
        Me.lblSeparator.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCodePage
        '
        Me.lblCodePage.Location = New System.Drawing.Point(6, 175)
        Me.lblCodePage.Name = "lblCodePage"
        Me.lblCodePage.Size = New System.Drawing.Size(150, 23)
        Me.lblCodePage.TabIndex = 16
        Me.lblCodePage.Text = "CodePage"
        Me.lblCodePage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkLoggingSetting
        '
        Me.chkLoggingSetting.AutoSize = True
        Me.chkLoggingSetting.Location = New System.Drawing.Point(169, 45)
        Me.chkLoggingSetting.Name = "chkLoggingSetting"
        Me.chkLoggingSetting.Size = New System.Drawing.Size(82, 16)
        Me.chkLoggingSetting.TabIndex = 24
        Me.chkLoggingSetting.Text = "CheckBox1"
        Me.chkLoggingSetting.UseVisualStyleBackColor = True
        '
        'cmbOutputTarget
        '
        Me.cmbOutputTarget.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputTarget.FormattingEnabled = True
        Me.cmbOutputTarget.Location = New System.Drawing.Point(167, 12)
        Me.cmbOutputTarget.Name = "cmbOutputTarget"
        Me.cmbOutputTarget.Size = New System.Drawing.Size(225, 20)
        Me.cmbOutputTarget.TabIndex = 25
        '
        'OK_btn
        '
        Me.OK_btn.Location = New System.Drawing.Point(612, 222)
        Me.OK_btn.Name = "OK_btn"
        Me.OK_btn.Size = New System.Drawing.Size(80, 40)
        Me.OK_btn.TabIndex = 26
        Me.OK_btn.Text = "OK"
        Me.OK_btn.UseVisualStyleBackColor = True
        '
        'Can_Btn
        '
        Me.Can_Btn.Location = New System.Drawing.Point(700, 221)
        Me.Can_Btn.Name = "Can_Btn"
        Me.Can_Btn.Size = New System.Drawing.Size(80, 40)
        Me.Can_Btn.TabIndex = 27
        Me.Can_Btn.Text = "キャンセル"
        Me.Can_Btn.UseVisualStyleBackColor = True
        '
        'SettingOutputForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 272)
        Me.ControlBox = False
        Me.Controls.Add(Me.Can_Btn)
        Me.Controls.Add(Me.OK_btn)
        Me.Controls.Add(Me.cmbOutputTarget)
        Me.Controls.Add(Me.chkLoggingSetting)
        Me.Controls.Add(Me.grpLoggingSetting)
        Me.Controls.Add(Me.lblCodePageComment)
        Me.Controls.Add(Me.skbTerminator)
        Me.Controls.Add(Me.skbSeparator)
        Me.Controls.Add(Me.numCodePage)
        Me.Controls.Add(Me.lblTerminator)
        Me.Controls.Add(Me.lblSeparator)
        Me.Controls.Add(Me.lblCodePage)
        Me.Controls.Add(Me.lblOutputTarget)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SettingOutputForm"
        Me.ShowInTaskbar = False
        Me.Text = "SettingOutputForm"
        Me.grpLoggingSetting.ResumeLayout(False)
        Me.grpLoggingSetting.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblOutputTarget As System.Windows.Forms.Label
    Friend WithEvents grpLoggingSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnLogFile As System.Windows.Forms.Button
    Friend WithEvents lgFileName As System.Windows.Forms.TextBox
    Friend WithEvents lblCodePageComment As System.Windows.Forms.Label
    Friend WithEvents skbTerminator As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents skbSeparator As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents numCodePage As FZ_CustomControl.NumericBox
    Friend WithEvents lblTerminator As System.Windows.Forms.Label
    Friend WithEvents lblSeparator As System.Windows.Forms.Label
    Friend WithEvents lblCodePage As System.Windows.Forms.Label
    Friend WithEvents chkLoggingSetting As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddHeader As System.Windows.Forms.CheckBox
    Friend WithEvents cmbOutputTarget As System.Windows.Forms.ComboBox
    Friend WithEvents OK_btn As System.Windows.Forms.Button
    Friend WithEvents Can_Btn As System.Windows.Forms.Button
End Class
