<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputDataEditForm
    Inherits FZ_FormBase.FZ_FormBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OutputDataEditForm))
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.lblDataType = New FZ_CustomControl.LabelEx
        Me.lblDataValue = New FZ_CustomControl.LabelEx
        Me.lblTitle = New FZ_CustomControl.LabelEx
        Me.grpStringConfig = New FZ_CustomControl.GroupPanel
        Me.numCodePage = New FZ_CustomControl.NumericBox
        Me.lblCodePageComment = New FZ_CustomControl.LabelEx
        Me.numSize = New FZ_CustomControl.NumericBox
        Me.lblSize = New FZ_CustomControl.LabelEx
        Me.lblCodePage = New FZ_CustomControl.LabelEx
        Me.cmbDataType = New FZ_CustomControl.ComboBoxEx
        Me.skbDataValue = New FZ_CustomControl.SoftKeyboard2
        Me.skbTitle = New FZ_CustomControl.SoftKeyboard2
        Me.btnSelectVariableName = New FZ_CustomControl.ImageButton
        Me.grpStringConfig.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageButtonStyle
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.Static
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(700, 187)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageButtonStyle
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.Static
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(786, 187)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'lblDataType
        '
        Me.lblDataType.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataType.DataIdent = ""
        Me.lblDataType.DataType = FZ_CustomControl.DATATYPE.Static
        Me.lblDataType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataType.Location = New System.Drawing.Point(10, 10)
        Me.lblDataType.Name = "lblDataType"
        Me.lblDataType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataType.RefreshWindow = Nothing
        Me.lblDataType.Size = New System.Drawing.Size(200, 23)
        Me.lblDataType.StopChangeEvent = True
        Me.lblDataType.TabIndex = 0
        Me.lblDataType.Text = "DataType"
        Me.lblDataType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataType.TextIdent = ""
        Me.lblDataType.TransparentBackground = True
        Me.lblDataType.UnitNo = -1
        '
        'lblDataValue
        '
        Me.lblDataValue.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataValue.DataIdent = ""
        Me.lblDataValue.DataType = FZ_CustomControl.DATATYPE.Static
        Me.lblDataValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataValue.Location = New System.Drawing.Point(216, 10)
        Me.lblDataValue.Name = "lblDataValue"
        Me.lblDataValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataValue.RefreshWindow = Nothing
        Me.lblDataValue.Size = New System.Drawing.Size(187, 23)
        Me.lblDataValue.StopChangeEvent = True
        Me.lblDataValue.TabIndex = 2
        Me.lblDataValue.Text = "DataValue"
        Me.lblDataValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataValue.TextIdent = ""
        Me.lblDataValue.TransparentBackground = True
        Me.lblDataValue.UnitNo = -1
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitle.DataIdent = ""
        Me.lblTitle.DataType = FZ_CustomControl.DATATYPE.Static
        Me.lblTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTitle.Location = New System.Drawing.Point(602, 10)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitle.RefreshWindow = Nothing
        Me.lblTitle.Size = New System.Drawing.Size(264, 23)
        Me.lblTitle.StopChangeEvent = True
        Me.lblTitle.TabIndex = 4
        Me.lblTitle.Text = "title"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitle.TextIdent = ""
        Me.lblTitle.TransparentBackground = True
        Me.lblTitle.UnitNo = -1
        '
        'grpStringConfig
        '
        Me.grpStringConfig.AutoScroll = True
        Me.grpStringConfig.BackColor = System.Drawing.SystemColors.Control
        Me.grpStringConfig.Controls.Add(Me.numCodePage)
        Me.grpStringConfig.Controls.Add(Me.lblCodePageComment)
        Me.grpStringConfig.Controls.Add(Me.numSize)
        Me.grpStringConfig.Controls.Add(Me.lblSize)
        Me.grpStringConfig.Controls.Add(Me.lblCodePage)
        Me.grpStringConfig.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpStringConfig.FrameWidth = 2
        Me.grpStringConfig.Location = New System.Drawing.Point(10, 66)
        Me.grpStringConfig.Name = "grpStringConfig"
        Me.grpStringConfig.Size = New System.Drawing.Size(856, 115)
        Me.grpStringConfig.TabIndex = 10
        Me.grpStringConfig.TextIdent = ""
        Me.grpStringConfig.TitleColor = System.Drawing.Color.Black
        Me.grpStringConfig.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpStringConfig.TitleText = "StringConfig"
        Me.grpStringConfig.TransparentBackground = False
        '
        'numCodePage
        '
        Me.numCodePage.BackColor = System.Drawing.Color.White
        Me.numCodePage.DataIdent = ""
        Me.numCodePage.DataType = FZ_CustomControl.DATATYPE.Static
        Me.numCodePage.DecimalDigits = 0
        Me.numCodePage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCodePage.ForeColor = System.Drawing.Color.Black
        Me.numCodePage.Location = New System.Drawing.Point(182, 53)
        Me.numCodePage.MaxValue = 9999999.999R
        Me.numCodePage.Measurement = 0.0R
        Me.numCodePage.MinValue = 0.0R
        Me.numCodePage.Name = "numCodePage"
        Me.numCodePage.RefreshWindow = Nothing
        Me.numCodePage.Size = New System.Drawing.Size(100, 20)
        Me.numCodePage.StopChangeEvent = True
        Me.numCodePage.TabIndex = 3
        Me.numCodePage.TextIdent = ""
        Me.numCodePage.TransparentBackground = False
        Me.numCodePage.UnitNo = -1
        Me.numCodePage.Value = 0.0R
        '
        'lblCodePageComment
        '
        Me.lblCodePageComment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCodePageComment.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodePageComment.DataIdent = ""
        Me.lblCodePageComment.DataType = FZ_CustomControl.DATATYPE.Static
        Me.lblCodePageComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCodePageComment.Location = New System.Drawing.Point(182, 82)
        Me.lblCodePageComment.Name = "lblCodePageComment"
        Me.lblCodePageComment.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCodePageComment.RefreshWindow = Nothing
        Me.lblCodePageComment.Size = New System.Drawing.Size(670, 20)
        Me.lblCodePageComment.StopChangeEvent = True
        Me.lblCodePageComment.TabIndex = 4
        Me.lblCodePageComment.Text = "CodePageComment"
        Me.lblCodePageComment.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCodePageComment.TextIdent = ""
        Me.lblCodePageComment.TransparentBackground = True
        Me.lblCodePageComment.UnitNo = -1
        '
        'numSize
        '
        Me.numSize.BackColor = System.Drawing.Color.White
        Me.numSize.DataIdent = ""
        Me.numSize.DataType = FZ_CustomControl.DATATYPE.Static
        Me.numSize.DecimalDigits = 0
        Me.numSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numSize.ForeColor = System.Drawing.Color.Black
        Me.numSize.Location = New System.Drawing.Point(182, 25)
        Me.numSize.MaxValue = 9999999.999R
        Me.numSize.Measurement = 0.0R
        Me.numSize.MinValue = 0.0R
        Me.numSize.Name = "numSize"
        Me.numSize.RefreshWindow = Nothing
        Me.numSize.Size = New System.Drawing.Size(100, 20)
        Me.numSize.StopChangeEvent = True
        Me.numSize.TabIndex = 1
        Me.numSize.TextIdent = ""
        Me.numSize.TransparentBackground = False
        Me.numSize.UnitNo = -1
        Me.numSize.Value = 0.0R
        '
        'lblSize
        '
        Me.lblSize.BackColor = System.Drawing.SystemColors.Control
        Me.lblSize.DataIdent = ""
        Me.lblSize.DataType = FZ_CustomControl.DATATYPE.Static
        Me.lblSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSize.Location = New System.Drawing.Point(10, 28)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSize.RefreshWindow = Nothing
        Me.lblSize.Size = New System.Drawing.Size(166, 20)
        Me.lblSize.StopChangeEvent = True
        Me.lblSize.TabIndex = 0
        Me.lblSize.Text = "Size"
        Me.lblSize.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblSize.TextIdent = ""
        Me.lblSize.TransparentBackground = True
        Me.lblSize.UnitNo = -1
        '
        'lblCodePage
        '
        Me.lblCodePage.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodePage.DataIdent = ""
        Me.lblCodePage.DataType = FZ_CustomControl.DATATYPE.Static
        Me.lblCodePage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCodePage.Location = New System.Drawing.Point(10, 56)
        Me.lblCodePage.Name = "lblCodePage"
        Me.lblCodePage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCodePage.RefreshWindow = Nothing
        Me.lblCodePage.Size = New System.Drawing.Size(166, 20)
        Me.lblCodePage.StopChangeEvent = True
        Me.lblCodePage.TabIndex = 2
        Me.lblCodePage.Text = "CodePage"
        Me.lblCodePage.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCodePage.TextIdent = ""
        Me.lblCodePage.TransparentBackground = True
        Me.lblCodePage.UnitNo = -1
        '
        'cmbDataType
        '
        Me.cmbDataType.BackColor = System.Drawing.Color.White
        Me.cmbDataType.DataIdent = ""
        Me.cmbDataType.DataType = FZ_CustomControl.DATATYPE.Static
        Me.cmbDataType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbDataType.Location = New System.Drawing.Point(10, 33)
        Me.cmbDataType.Name = "cmbDataType"
        Me.cmbDataType.RefreshWindow = Nothing
        Me.cmbDataType.Size = New System.Drawing.Size(200, 21)
        Me.cmbDataType.TabIndex = 1
        Me.cmbDataType.UnitNo = -1
        '
        'skbDataValue
        '
        Me.skbDataValue.BackColor = System.Drawing.SystemColors.Control
        Me.skbDataValue.Caption = " "
        Me.skbDataValue.DataIdent = ""
        Me.skbDataValue.DataType = FZ_CustomControl.DATATYPE.Static
        Me.skbDataValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbDataValue.ForFileName = False
        Me.skbDataValue.JapaneseEnabled = True
        Me.skbDataValue.Location = New System.Drawing.Point(216, 33)
        Me.skbDataValue.MaxLength = 4095
        Me.skbDataValue.MinLength = 0
        Me.skbDataValue.MultiLine = False
        Me.skbDataValue.Name = "skbDataValue"
        Me.skbDataValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbDataValue.ReadOnly = False
        Me.skbDataValue.RefreshWindow = Nothing
        Me.skbDataValue.Size = New System.Drawing.Size(360, 20)
        Me.skbDataValue.StopChangeEvent = True
        Me.skbDataValue.TabIndex = 3
        Me.skbDataValue.TabStop = False
        Me.skbDataValue.Text = "SoftKeyboard21"
        Me.skbDataValue.TextIdent = ""
        Me.skbDataValue.TextIdentCaption = ""
        Me.skbDataValue.TextString = ""
        Me.skbDataValue.TransparentBackground = True
        Me.skbDataValue.UnitNo = -1
        Me.skbDataValue.WordWrap = True
        '
        'skbTitle
        '
        Me.skbTitle.BackColor = System.Drawing.SystemColors.Control
        Me.skbTitle.Caption = " "
        Me.skbTitle.DataIdent = ""
        Me.skbTitle.DataType = FZ_CustomControl.DATATYPE.Static
        Me.skbTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbTitle.ForFileName = False
        Me.skbTitle.JapaneseEnabled = True
        Me.skbTitle.Location = New System.Drawing.Point(602, 33)
        Me.skbTitle.MaxLength = 1023
        Me.skbTitle.MinLength = 0
        Me.skbTitle.MultiLine = False
        Me.skbTitle.Name = "skbTitle"
        Me.skbTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbTitle.ReadOnly = False
        Me.skbTitle.RefreshWindow = Nothing
        Me.skbTitle.Size = New System.Drawing.Size(264, 20)
        Me.skbTitle.StopChangeEvent = True
        Me.skbTitle.TabIndex = 5
        Me.skbTitle.TabStop = False
        Me.skbTitle.Text = "SoftKeyboard23"
        Me.skbTitle.TextIdent = ""
        Me.skbTitle.TextIdentCaption = ""
        Me.skbTitle.TextString = ""
        Me.skbTitle.TransparentBackground = True
        Me.skbTitle.UnitNo = -1
        Me.skbTitle.WordWrap = True
        '
        'btnSelectVariableName
        '
        Me.btnSelectVariableName.BorderColor = System.Drawing.Color.Empty
        Me.btnSelectVariableName.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageButtonStyle
        Me.btnSelectVariableName.DataIdent = ""
        Me.btnSelectVariableName.DataType = FZ_CustomControl.DATATYPE.Static
        Me.btnSelectVariableName.DropDownMenu = Nothing
        Me.btnSelectVariableName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSelectVariableName.Icon = Nothing
        Me.btnSelectVariableName.IconDisabled = Nothing
        Me.btnSelectVariableName.ImageDisabled = CType(resources.GetObject("btnSelectVariableName.ImageDisabled"), System.Drawing.Image)
        Me.btnSelectVariableName.ImageEnabledOFF = CType(resources.GetObject("btnSelectVariableName.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnSelectVariableName.ImageEnabledON = CType(resources.GetObject("btnSelectVariableName.ImageEnabledON"), System.Drawing.Image)
        Me.btnSelectVariableName.Location = New System.Drawing.Point(576, 33)
        Me.btnSelectVariableName.Name = "btnSelectVariableName"
        Me.btnSelectVariableName.RefreshWindow = Nothing
        Me.btnSelectVariableName.Size = New System.Drawing.Size(20, 20)
        Me.btnSelectVariableName.StopChangeEvent = True
        Me.btnSelectVariableName.TabIndex = 9
        Me.btnSelectVariableName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectVariableName.TextIdent = ""
        Me.btnSelectVariableName.TransparentBackground = False
        Me.btnSelectVariableName.UnitNo = -1
        '
        'OutputDataEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(878, 230)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSelectVariableName)
        Me.Controls.Add(Me.skbDataValue)
        Me.Controls.Add(Me.cmbDataType)
        Me.Controls.Add(Me.grpStringConfig)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblDataValue)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblDataType)
        Me.Controls.Add(Me.skbTitle)
        Me.MinimizeBox = False
        Me.Name = "OutputDataEditForm"
        Me.ShowInTaskbar = False
        Me.Text = "TsetForm"
        Me.grpStringConfig.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents lblDataType As FZ_CustomControl.LabelEx
    Friend WithEvents lblDataValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblTitle As FZ_CustomControl.LabelEx
    Friend WithEvents grpStringConfig As FZ_CustomControl.GroupPanel
    Friend WithEvents numSize As FZ_CustomControl.NumericBox
    Friend WithEvents lblSize As FZ_CustomControl.LabelEx
    Friend WithEvents lblCodePage As FZ_CustomControl.LabelEx
    Friend WithEvents cmbDataType As FZ_CustomControl.ComboBoxEx
    Friend WithEvents skbDataValue As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents skbTitle As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents numCodePage As FZ_CustomControl.NumericBox
    Friend WithEvents lblCodePageComment As FZ_CustomControl.LabelEx
    Friend WithEvents btnSelectVariableName As FZ_CustomControl.ImageButton
End Class
