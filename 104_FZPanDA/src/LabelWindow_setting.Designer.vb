<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LabelWindow_setting
    Inherits FZ_PanDA_MDIBase_Setting

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.skbLabelString = New FZ_CustomControl.SoftKeyboard2
        Me.valSize = New FZ_CustomControl.ValueSetControl
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.pnlForeColor = New System.Windows.Forms.Panel
        Me.pnlBackColor = New System.Windows.Forms.Panel
        Me.lblSize = New FZ_CustomControl.LabelEx
        Me.lblForeColor = New FZ_CustomControl.LabelEx
        Me.lblBackColor = New FZ_CustomControl.LabelEx
        Me.btnColorFore = New FZ_CustomControl.ImageButton
        Me.btnColorBack = New FZ_CustomControl.ImageButton
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(214, 382)
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(128, 381)
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = False
        '
        'skbLabelString
        '
        Me.skbLabelString.BackColor = System.Drawing.SystemColors.Control
        Me.skbLabelString.Caption = " "
        Me.skbLabelString.DataIdent = ""
        Me.skbLabelString.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.skbLabelString.ForFileName = False
        Me.skbLabelString.JapaneseEnabled = True
        Me.skbLabelString.Location = New System.Drawing.Point(12, 12)
        Me.skbLabelString.MaxLength = 255
        Me.skbLabelString.MinLength = 0
        Me.skbLabelString.MultiLine = True
        Me.skbLabelString.Name = "skbLabelString"
        Me.skbLabelString.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbLabelString.ReadOnly = False
        Me.skbLabelString.RefreshWindow = Nothing
        Me.skbLabelString.Size = New System.Drawing.Size(286, 263)
        Me.skbLabelString.StopChangeEvent = True
        Me.skbLabelString.TabIndex = 16
        Me.skbLabelString.TabStop = False
        Me.skbLabelString.TextIdent = ""
        Me.skbLabelString.TextIdentCaption = ""
        Me.skbLabelString.TextString = ""
        Me.skbLabelString.TransparentBackground = True
        Me.skbLabelString.UnitNo = -1
        Me.skbLabelString.WordWrap = False
        '
        'valSize
        '
        Me.valSize.AdjustMode = CType(0, FZ_CustomControl.ARRAYSTYLE)
        Me.valSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.valSize.BackColor = System.Drawing.SystemColors.Control
        Me.valSize.DataIdent = ""
        Me.valSize.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.valSize.DecimalDigits = 0
        Me.valSize.Interval = 100
        Me.valSize.Location = New System.Drawing.Point(128, 290)
        Me.valSize.MaxValue = 50
        Me.valSize.MinValue = 5
        Me.valSize.Name = "valSize"
        Me.valSize.PushChange = 1.0!
        Me.valSize.PushMargin = 500
        Me.valSize.RefreshWindow = Nothing
        Me.valSize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.valSize.Size = New System.Drawing.Size(167, 25)
        Me.valSize.StopChangeEvent = True
        Me.valSize.TabIndex = 17
        Me.valSize.TextIdent = ""
        Me.valSize.TransparentBackground = True
        Me.valSize.UnitNo = -1
        Me.valSize.Value = 5
        '
        'ColorDialog1
        '
        '
        'pnlForeColor
        '
        Me.pnlForeColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlForeColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlForeColor.Location = New System.Drawing.Point(128, 321)
        Me.pnlForeColor.Name = "pnlForeColor"
        Me.pnlForeColor.Size = New System.Drawing.Size(111, 24)
        Me.pnlForeColor.TabIndex = 20
        '
        'pnlBackColor
        '
        Me.pnlBackColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlBackColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBackColor.Location = New System.Drawing.Point(128, 351)
        Me.pnlBackColor.Name = "pnlBackColor"
        Me.pnlBackColor.Size = New System.Drawing.Size(111, 24)
        Me.pnlBackColor.TabIndex = 21
        '
        'lblSize
        '
        Me.lblSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSize.BackColor = System.Drawing.SystemColors.Control
        Me.lblSize.DataIdent = ""
        Me.lblSize.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSize.Location = New System.Drawing.Point(8, 293)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSize.RefreshWindow = Nothing
        Me.lblSize.Size = New System.Drawing.Size(115, 21)
        Me.lblSize.StopChangeEvent = True
        Me.lblSize.TabIndex = 22
        Me.lblSize.Text = "サイズ :"
        Me.lblSize.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSize.TextIdent = ""
        Me.lblSize.TransparentBackground = True
        Me.lblSize.UnitNo = -1
        '
        'lblForeColor
        '
        Me.lblForeColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblForeColor.BackColor = System.Drawing.SystemColors.Control
        Me.lblForeColor.DataIdent = ""
        Me.lblForeColor.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblForeColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblForeColor.Location = New System.Drawing.Point(8, 324)
        Me.lblForeColor.Name = "lblForeColor"
        Me.lblForeColor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblForeColor.RefreshWindow = Nothing
        Me.lblForeColor.Size = New System.Drawing.Size(115, 21)
        Me.lblForeColor.StopChangeEvent = True
        Me.lblForeColor.TabIndex = 23
        Me.lblForeColor.Text = "文字色 :"
        Me.lblForeColor.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblForeColor.TextIdent = ""
        Me.lblForeColor.TransparentBackground = True
        Me.lblForeColor.UnitNo = -1
        '
        'lblBackColor
        '
        Me.lblBackColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblBackColor.BackColor = System.Drawing.SystemColors.Control
        Me.lblBackColor.DataIdent = ""
        Me.lblBackColor.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblBackColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblBackColor.Location = New System.Drawing.Point(8, 354)
        Me.lblBackColor.Name = "lblBackColor"
        Me.lblBackColor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBackColor.RefreshWindow = Nothing
        Me.lblBackColor.Size = New System.Drawing.Size(115, 21)
        Me.lblBackColor.StopChangeEvent = True
        Me.lblBackColor.TabIndex = 24
        Me.lblBackColor.Text = "背景色 :"
        Me.lblBackColor.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBackColor.TextIdent = ""
        Me.lblBackColor.TransparentBackground = True
        Me.lblBackColor.UnitNo = -1
        '
        'btnColorFore
        '
        Me.btnColorFore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnColorFore.BorderColor = System.Drawing.Color.Empty
        Me.btnColorFore.ButtonStyle = CType(0, FZ_CustomControl.ButtonStyle)
        Me.btnColorFore.DataIdent = ""
        Me.btnColorFore.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.btnColorFore.DropDownMenu = Nothing
        Me.btnColorFore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnColorFore.Icon = Nothing
        Me.btnColorFore.IconDisabled = Nothing
        Me.btnColorFore.ImageDisabled = Nothing
        Me.btnColorFore.ImageEnabledOFF = Nothing
        Me.btnColorFore.ImageEnabledON = Nothing
        Me.btnColorFore.Location = New System.Drawing.Point(245, 321)
        Me.btnColorFore.Name = "btnColorFore"
        Me.btnColorFore.RefreshWindow = Nothing
        Me.btnColorFore.Size = New System.Drawing.Size(49, 24)
        Me.btnColorFore.StopChangeEvent = True
        Me.btnColorFore.TabIndex = 25
        Me.btnColorFore.Text = "..."
        Me.btnColorFore.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnColorFore.TextIdent = ""
        Me.btnColorFore.TransparentBackground = True
        Me.btnColorFore.UnitNo = -1
        '
        'btnColorBack
        '
        Me.btnColorBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnColorBack.BorderColor = System.Drawing.Color.Empty
        Me.btnColorBack.ButtonStyle = CType(0, FZ_CustomControl.ButtonStyle)
        Me.btnColorBack.DataIdent = ""
        Me.btnColorBack.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.btnColorBack.DropDownMenu = Nothing
        Me.btnColorBack.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnColorBack.Icon = Nothing
        Me.btnColorBack.IconDisabled = Nothing
        Me.btnColorBack.ImageDisabled = Nothing
        Me.btnColorBack.ImageEnabledOFF = Nothing
        Me.btnColorBack.ImageEnabledON = Nothing
        Me.btnColorBack.Location = New System.Drawing.Point(245, 352)
        Me.btnColorBack.Name = "btnColorBack"
        Me.btnColorBack.RefreshWindow = Nothing
        Me.btnColorBack.Size = New System.Drawing.Size(49, 24)
        Me.btnColorBack.StopChangeEvent = True
        Me.btnColorBack.TabIndex = 26
        Me.btnColorBack.Text = "..."
        Me.btnColorBack.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnColorBack.TextIdent = ""
        Me.btnColorBack.TransparentBackground = True
        Me.btnColorBack.UnitNo = -1
        '
        'LabelWindow_setting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(306, 434)
        Me.Controls.Add(Me.btnColorBack)
        Me.Controls.Add(Me.btnColorFore)
        Me.Controls.Add(Me.lblBackColor)
        Me.Controls.Add(Me.lblForeColor)
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.pnlBackColor)
        Me.Controls.Add(Me.pnlForeColor)
        Me.Controls.Add(Me.skbLabelString)
        Me.Controls.Add(Me.valSize)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MinimumSize = New System.Drawing.Size(312, 200)
        Me.Name = "LabelWindow_setting"
        Me.Text = "LabelWindow_setting"
        Me.Controls.SetChildIndex(Me.valSize, 0)
        Me.Controls.SetChildIndex(Me.skbLabelString, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.pnlForeColor, 0)
        Me.Controls.SetChildIndex(Me.pnlBackColor, 0)
        Me.Controls.SetChildIndex(Me.lblSize, 0)
        Me.Controls.SetChildIndex(Me.lblForeColor, 0)
        Me.Controls.SetChildIndex(Me.lblBackColor, 0)
        Me.Controls.SetChildIndex(Me.btnColorFore, 0)
        Me.Controls.SetChildIndex(Me.btnColorBack, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents skbLabelString As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents valSize As FZ_CustomControl.ValueSetControl
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents pnlForeColor As System.Windows.Forms.Panel
    Friend WithEvents pnlBackColor As System.Windows.Forms.Panel
    Friend WithEvents lblSize As FZ_CustomControl.LabelEx
    Friend WithEvents lblForeColor As FZ_CustomControl.LabelEx
    Friend WithEvents lblBackColor As FZ_CustomControl.LabelEx
    Friend WithEvents btnColorFore As FZ_CustomControl.ImageButton
    Friend WithEvents btnColorBack As FZ_CustomControl.ImageButton
End Class
