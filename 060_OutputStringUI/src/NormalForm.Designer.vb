<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabSettingOutput = New System.Windows.Forms.TabPage
        Me.chkLoggingSetting = New FZ_CustomControl.CheckBoxEx
        Me.lblCodePageComment = New FZ_CustomControl.LabelEx
        Me.numCodePage = New FZ_CustomControl.NumericBox
        Me.skbTerminator = New FZ_CustomControl.SoftKeyboard2
        Me.skbSeparator = New FZ_CustomControl.SoftKeyboard2
        Me.lblTerminator = New FZ_CustomControl.LabelEx
        Me.lblSeparator = New FZ_CustomControl.LabelEx
        Me.grpLoggingSetting = New FZ_CustomControl.GroupPanel
        Me.dlgFileName = New FZ_CustomControl.FileDialog
        Me.chkAddHeader = New FZ_CustomControl.CheckBoxEx
        Me.lblFileName = New FZ_CustomControl.LabelEx
        Me.cmbOutputTarget = New FZ_CustomControl.ComboBoxEx
        Me.lblCodePage = New FZ_CustomControl.LabelEx
        Me.lblOutputTarget = New FZ_CustomControl.LabelEx
        Me.btnHelp = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.tabSettingOutputData = New System.Windows.Forms.TabPage
        Me.splDataPreview = New System.Windows.Forms.Splitter
        Me.pnlOutputDataList = New System.Windows.Forms.Panel
        Me.lblTotalByte = New FZ_CustomControl.LabelEx
        Me.pnlPreview = New System.Windows.Forms.Panel
        Me.pnlPreviewString = New System.Windows.Forms.Panel
        Me.vsbPreviewString = New System.Windows.Forms.VScrollBar
        Me.txtPreviewString = New FZ_CustomControl.TextBoxEx
        Me.pnlPreviewBinary = New System.Windows.Forms.Panel
        Me.vsbPreviewBinary = New System.Windows.Forms.VScrollBar
        Me.txtPreviewData = New FZ_CustomControl.TextBoxEx
        Me.txtPreviewAddress = New FZ_CustomControl.TextBoxEx
        Me.splPreviewDataRightMargin = New System.Windows.Forms.Splitter
        Me.pnlPreviewRightMargin = New System.Windows.Forms.Panel
        Me.splPreviewLeftMarginData = New System.Windows.Forms.Splitter
        Me.pnlPreviewLeftMargin = New System.Windows.Forms.Panel
        Me.splPreviewFooter = New System.Windows.Forms.Splitter
        Me.pnlFooter = New System.Windows.Forms.Panel
        Me.tcNormal.SuspendLayout()
        Me.tabSettingOutput.SuspendLayout()
        Me.grpLoggingSetting.SuspendLayout()
        Me.tabSettingOutputData.SuspendLayout()
        Me.pnlOutputDataList.SuspendLayout()
        Me.pnlPreview.SuspendLayout()
        Me.pnlPreviewString.SuspendLayout()
        Me.pnlPreviewBinary.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 120
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tcNormal
        '
        Me.tcNormal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcNormal.Controls.Add(Me.tabSettingOutput)
        Me.tcNormal.Controls.Add(Me.tabSettingOutputData)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabSettingOutput
        '
        Me.tabSettingOutput.Controls.Add(Me.chkLoggingSetting)
        Me.tabSettingOutput.Controls.Add(Me.lblCodePageComment)
        Me.tabSettingOutput.Controls.Add(Me.numCodePage)
        Me.tabSettingOutput.Controls.Add(Me.skbTerminator)
        Me.tabSettingOutput.Controls.Add(Me.skbSeparator)
        Me.tabSettingOutput.Controls.Add(Me.lblTerminator)
        Me.tabSettingOutput.Controls.Add(Me.lblSeparator)
        Me.tabSettingOutput.Controls.Add(Me.grpLoggingSetting)
        Me.tabSettingOutput.Controls.Add(Me.cmbOutputTarget)
        Me.tabSettingOutput.Controls.Add(Me.lblCodePage)
        Me.tabSettingOutput.Controls.Add(Me.lblOutputTarget)
        Me.tabSettingOutput.Controls.Add(Me.btnHelp)
        Me.tabSettingOutput.Controls.Add(Me.btnCancel)
        Me.tabSettingOutput.Controls.Add(Me.btnOK)
        Me.tabSettingOutput.Location = New System.Drawing.Point(4, 23)
        Me.tabSettingOutput.Name = "tabSettingOutput"
        Me.tabSettingOutput.Size = New System.Drawing.Size(1016, 701)
        Me.tabSettingOutput.Text = "Output"
        '
        'chkLoggingSetting
        '
        Me.chkLoggingSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLoggingSetting.DataIdent = ""
        Me.chkLoggingSetting.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.chkLoggingSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkLoggingSetting.Location = New System.Drawing.Point(175, 44)
        Me.chkLoggingSetting.Name = "chkLoggingSetting"
        Me.chkLoggingSetting.RefreshWindow = Nothing
        Me.chkLoggingSetting.Size = New System.Drawing.Size(220, 21)
        Me.chkLoggingSetting.TabIndex = 2
        Me.chkLoggingSetting.Text = "LoggingSetting"
        Me.chkLoggingSetting.TextIdent = "LoggingSettingTitle"
        Me.chkLoggingSetting.UnitNo = -1
        Me.chkLoggingSetting.ValueOff = 0
        Me.chkLoggingSetting.ValueOn = 1
        '
        'lblCodePageComment
        '
        Me.lblCodePageComment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCodePageComment.DataIdent = ""
        Me.lblCodePageComment.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblCodePageComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCodePageComment.Location = New System.Drawing.Point(300, 158)
        Me.lblCodePageComment.Name = "lblCodePageComment"
        Me.lblCodePageComment.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCodePageComment.RefreshWindow = Nothing
        Me.lblCodePageComment.Size = New System.Drawing.Size(713, 23)
        Me.lblCodePageComment.StopChangeEvent = True
        Me.lblCodePageComment.TabIndex = 5
        Me.lblCodePageComment.Text = "CodePageComment"
        Me.lblCodePageComment.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCodePageComment.TextIdent = "CodePageComment"
        Me.lblCodePageComment.TransparentBackground = True
        Me.lblCodePageComment.UnitNo = -1
        '
        'numCodePage
        '
        Me.numCodePage.DataIdent = "codePage"
        Me.numCodePage.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.numCodePage.DecimalDigits = 0
        Me.numCodePage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numCodePage.Location = New System.Drawing.Point(169, 155)
        Me.numCodePage.MaxValue = 9999999.999R
        Me.numCodePage.Measurement = 0
        Me.numCodePage.MinValue = -9999999.999R
        Me.numCodePage.Name = "numCodePage"
        Me.numCodePage.RefreshWindow = Nothing
        Me.numCodePage.Size = New System.Drawing.Size(125, 20)
        Me.numCodePage.StopChangeEvent = True
        Me.numCodePage.TabIndex = 4
        Me.numCodePage.TextIdent = ""
        Me.numCodePage.TransparentBackground = False
        Me.numCodePage.UnitNo = -1
        Me.numCodePage.Value = 0
        '
        'skbTerminator
        '
        Me.skbTerminator.Caption = " "
        Me.skbTerminator.DataIdent = "terminator"
        Me.skbTerminator.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.skbTerminator.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.skbTerminator.ForFileName = False
        Me.skbTerminator.JapaneseEnabled = True
        Me.skbTerminator.Location = New System.Drawing.Point(169, 207)
        Me.skbTerminator.MaxLength = 31
        Me.skbTerminator.MinLength = 0
        Me.skbTerminator.MultiLine = False
        Me.skbTerminator.Name = "skbTerminator"
        Me.skbTerminator.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbTerminator.ReadOnly = False
        Me.skbTerminator.RefreshWindow = Nothing
        Me.skbTerminator.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.skbTerminator.Size = New System.Drawing.Size(125, 20)
        Me.skbTerminator.StopChangeEvent = True
        Me.skbTerminator.TabIndex = 9
        Me.skbTerminator.TabStop = False
        Me.skbTerminator.Text = "SoftKeyboard1"
        Me.skbTerminator.TextIdent = ""
        Me.skbTerminator.TextIdentCaption = ""
        Me.skbTerminator.TextString = "SoftKeyboard"
        Me.skbTerminator.TransparentBackground = True
        Me.skbTerminator.UnitNo = -1
        Me.skbTerminator.WordWrap = True
        '
        'skbSeparator
        '
        Me.skbSeparator.Caption = " "
        Me.skbSeparator.DataIdent = "separator"
        Me.skbSeparator.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.skbSeparator.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.skbSeparator.ForFileName = False
        Me.skbSeparator.JapaneseEnabled = True
        Me.skbSeparator.Location = New System.Drawing.Point(169, 181)
        Me.skbSeparator.MaxLength = 31
        Me.skbSeparator.MinLength = 0
        Me.skbSeparator.MultiLine = False
        Me.skbSeparator.Name = "skbSeparator"
        Me.skbSeparator.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbSeparator.ReadOnly = False
        Me.skbSeparator.RefreshWindow = Nothing
        Me.skbSeparator.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.skbSeparator.Size = New System.Drawing.Size(125, 20)
        Me.skbSeparator.StopChangeEvent = True
        Me.skbSeparator.TabIndex = 7
        Me.skbSeparator.TabStop = False
        Me.skbSeparator.Text = "SoftKeyboard1"
        Me.skbSeparator.TextIdent = ""
        Me.skbSeparator.TextIdentCaption = ""
        Me.skbSeparator.TextString = "SoftKeyboard"
        Me.skbSeparator.TransparentBackground = True
        Me.skbSeparator.UnitNo = -1
        Me.skbSeparator.WordWrap = True
        '
        'lblTerminator
        '
        Me.lblTerminator.DataIdent = ""
        Me.lblTerminator.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblTerminator.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTerminator.Location = New System.Drawing.Point(13, 210)
        Me.lblTerminator.Name = "lblTerminator"
        Me.lblTerminator.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTerminator.RefreshWindow = Nothing
        Me.lblTerminator.Size = New System.Drawing.Size(150, 23)
        Me.lblTerminator.StopChangeEvent = True
        Me.lblTerminator.TabIndex = 8
        Me.lblTerminator.Text = "Terminator"
        Me.lblTerminator.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTerminator.TextIdent = "TerminatorTitle"
        Me.lblTerminator.TransparentBackground = True
        Me.lblTerminator.UnitNo = -1
        '
        'lblSeparator
        '
        Me.lblSeparator.DataIdent = ""
        Me.lblSeparator.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblSeparator.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSeparator.Location = New System.Drawing.Point(13, 184)
        Me.lblSeparator.Name = "lblSeparator"
        Me.lblSeparator.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSeparator.RefreshWindow = Nothing
        Me.lblSeparator.Size = New System.Drawing.Size(150, 23)
        Me.lblSeparator.StopChangeEvent = True
        Me.lblSeparator.TabIndex = 6
        Me.lblSeparator.Text = "Separator"
        Me.lblSeparator.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSeparator.TextIdent = "SeparatorTitle"
        Me.lblSeparator.TransparentBackground = True
        Me.lblSeparator.UnitNo = -1
        '
        'grpLoggingSetting
        '
        Me.grpLoggingSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpLoggingSetting.Controls.Add(Me.dlgFileName)
        Me.grpLoggingSetting.Controls.Add(Me.chkAddHeader)
        Me.grpLoggingSetting.Controls.Add(Me.lblFileName)
        Me.grpLoggingSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLoggingSetting.FrameWidth = 2
        Me.grpLoggingSetting.Location = New System.Drawing.Point(169, 51)
        Me.grpLoggingSetting.Name = "grpLoggingSetting"
        Me.grpLoggingSetting.Size = New System.Drawing.Size(830, 95)
        Me.grpLoggingSetting.TextIdent = ""
        Me.grpLoggingSetting.TitleColor = System.Drawing.Color.Black
        Me.grpLoggingSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpLoggingSetting.TitleText = ""
        Me.grpLoggingSetting.TransparentBackground = False
        '
        'dlgFileName
        '
        Me.dlgFileName.DataIdent = "fileName"
        Me.dlgFileName.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.dlgFileName.ExSupportFolder = New String() {"RAMDisk"}
        Me.dlgFileName.FileName = ""
        Me.dlgFileName.Filter = "CSVファイル|*.csv|全てのファイル|*.*"
        Me.dlgFileName.FilterIndex = 0
        Me.dlgFileName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.dlgFileName.IsImage = False
        Me.dlgFileName.IsLocalPC = False
        Me.dlgFileName.IsMem = False
        Me.dlgFileName.IsUSBMemory = True
        Me.dlgFileName.Location = New System.Drawing.Point(168, 29)
        Me.dlgFileName.ModeOpen = False
        Me.dlgFileName.Name = "dlgFileName"
        Me.dlgFileName.PreviewEnabled = False
        Me.dlgFileName.RefreshWindow = Nothing
        Me.dlgFileName.RootFolder = "\"
        Me.dlgFileName.Size = New System.Drawing.Size(648, 20)
        Me.dlgFileName.StopChangeEvent = True
        Me.dlgFileName.TabIndex = 1
        Me.dlgFileName.TextIdent = ""
        Me.dlgFileName.TextIdentFilter = ""
        Me.dlgFileName.TransparentBackground = False
        Me.dlgFileName.UnitNo = -1
        '
        'chkAddHeader
        '
        Me.chkAddHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAddHeader.DataIdent = "fileHeader"
        Me.chkAddHeader.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.chkAddHeader.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkAddHeader.Location = New System.Drawing.Point(42, 58)
        Me.chkAddHeader.Name = "chkAddHeader"
        Me.chkAddHeader.RefreshWindow = Nothing
        Me.chkAddHeader.Size = New System.Drawing.Size(774, 21)
        Me.chkAddHeader.TabIndex = 2
        Me.chkAddHeader.Text = "AddHeader"
        Me.chkAddHeader.TextIdent = "AddHeaderCheck"
        Me.chkAddHeader.UnitNo = -1
        Me.chkAddHeader.ValueOff = 0
        Me.chkAddHeader.ValueOn = 1
        '
        'lblFileName
        '
        Me.lblFileName.DataIdent = ""
        Me.lblFileName.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblFileName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblFileName.Location = New System.Drawing.Point(12, 32)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFileName.RefreshWindow = Nothing
        Me.lblFileName.Size = New System.Drawing.Size(150, 23)
        Me.lblFileName.StopChangeEvent = True
        Me.lblFileName.TabIndex = 0
        Me.lblFileName.Text = "FileName"
        Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFileName.TextIdent = "FileNameTitle"
        Me.lblFileName.TransparentBackground = True
        Me.lblFileName.UnitNo = -1
        '
        'cmbOutputTarget
        '
        Me.cmbOutputTarget.DataIdent = ""
        Me.cmbOutputTarget.DataType = FZ_CustomControl.DATATYPE.STR
        Me.cmbOutputTarget.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbOutputTarget.Location = New System.Drawing.Point(169, 20)
        Me.cmbOutputTarget.Name = "cmbOutputTarget"
        Me.cmbOutputTarget.RefreshWindow = Nothing
        Me.cmbOutputTarget.Size = New System.Drawing.Size(300, 20)
        Me.cmbOutputTarget.TabIndex = 1
        Me.cmbOutputTarget.UnitNo = -1
        '
        'lblCodePage
        '
        Me.lblCodePage.DataIdent = ""
        Me.lblCodePage.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblCodePage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCodePage.Location = New System.Drawing.Point(13, 159)
        Me.lblCodePage.Name = "lblCodePage"
        Me.lblCodePage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCodePage.RefreshWindow = Nothing
        Me.lblCodePage.Size = New System.Drawing.Size(150, 23)
        Me.lblCodePage.StopChangeEvent = True
        Me.lblCodePage.TabIndex = 3
        Me.lblCodePage.Text = "CodePage"
        Me.lblCodePage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCodePage.TextIdent = "CodePageTitle"
        Me.lblCodePage.TransparentBackground = True
        Me.lblCodePage.UnitNo = -1
        '
        'lblOutputTarget
        '
        Me.lblOutputTarget.DataIdent = ""
        Me.lblOutputTarget.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblOutputTarget.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOutputTarget.Location = New System.Drawing.Point(13, 23)
        Me.lblOutputTarget.Name = "lblOutputTarget"
        Me.lblOutputTarget.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutputTarget.RefreshWindow = Nothing
        Me.lblOutputTarget.Size = New System.Drawing.Size(150, 23)
        Me.lblOutputTarget.StopChangeEvent = True
        Me.lblOutputTarget.TabIndex = 0
        Me.lblOutputTarget.Text = "OutputTarget"
        Me.lblOutputTarget.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutputTarget.TextIdent = "OutputTargetTitle"
        Me.lblOutputTarget.TransparentBackground = True
        Me.lblOutputTarget.UnitNo = -1
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.STR
        Me.btnHelp.DropDownMenu = Nothing
        Me.btnHelp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnHelp.Icon = Nothing
        Me.btnHelp.IconDisabled = Nothing
        Me.btnHelp.ImageDisabled = Nothing
        Me.btnHelp.ImageEnabledOFF = Nothing
        Me.btnHelp.ImageEnabledON = Nothing
        Me.btnHelp.Location = New System.Drawing.Point(3, 659)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.RefreshWindow = Nothing
        Me.btnHelp.Size = New System.Drawing.Size(80, 40)
        Me.btnHelp.StopChangeEvent = True
        Me.btnHelp.TabIndex = 4
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHelp.TextIdent = ""
        Me.btnHelp.TransparentBackground = False
        Me.btnHelp.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.STR
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(277, 658)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.STR
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(191, 658)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'tabSettingOutputData
        '
        Me.tabSettingOutputData.Controls.Add(Me.splDataPreview)
        Me.tabSettingOutputData.Controls.Add(Me.pnlOutputDataList)
        Me.tabSettingOutputData.Controls.Add(Me.pnlPreview)
        Me.tabSettingOutputData.Controls.Add(Me.splPreviewFooter)
        Me.tabSettingOutputData.Controls.Add(Me.pnlFooter)
        Me.tabSettingOutputData.Location = New System.Drawing.Point(4, 23)
        Me.tabSettingOutputData.Name = "tabSettingOutputData"
        Me.tabSettingOutputData.Size = New System.Drawing.Size(1016, 701)
        Me.tabSettingOutputData.Text = "OutputData"
        '
        'splDataPreview
        '
        Me.splDataPreview.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splDataPreview.Location = New System.Drawing.Point(0, 450)
        Me.splDataPreview.MinExtra = 50
        Me.splDataPreview.Name = "splDataPreview"
        Me.splDataPreview.Size = New System.Drawing.Size(1016, 3)
        '
        'pnlOutputDataList
        '
        Me.pnlOutputDataList.Controls.Add(Me.lblTotalByte)
        Me.pnlOutputDataList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOutputDataList.Location = New System.Drawing.Point(0, 0)
        Me.pnlOutputDataList.Name = "pnlOutputDataList"
        Me.pnlOutputDataList.Size = New System.Drawing.Size(1016, 453)
        '
        'lblTotalByte
        '
        Me.lblTotalByte.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalByte.DataIdent = ""
        Me.lblTotalByte.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblTotalByte.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTotalByte.Location = New System.Drawing.Point(900, 433)
        Me.lblTotalByte.Name = "lblTotalByte"
        Me.lblTotalByte.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTotalByte.RefreshWindow = Nothing
        Me.lblTotalByte.Size = New System.Drawing.Size(100, 17)
        Me.lblTotalByte.StopChangeEvent = True
        Me.lblTotalByte.TabIndex = 0
        Me.lblTotalByte.Text = "00000Byte"
        Me.lblTotalByte.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTotalByte.TextIdent = ""
        Me.lblTotalByte.TransparentBackground = True
        Me.lblTotalByte.UnitNo = -1
        '
        'pnlPreview
        '
        Me.pnlPreview.Controls.Add(Me.pnlPreviewString)
        Me.pnlPreview.Controls.Add(Me.pnlPreviewBinary)
        Me.pnlPreview.Controls.Add(Me.splPreviewDataRightMargin)
        Me.pnlPreview.Controls.Add(Me.pnlPreviewRightMargin)
        Me.pnlPreview.Controls.Add(Me.splPreviewLeftMarginData)
        Me.pnlPreview.Controls.Add(Me.pnlPreviewLeftMargin)
        Me.pnlPreview.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlPreview.Location = New System.Drawing.Point(0, 453)
        Me.pnlPreview.Name = "pnlPreview"
        Me.pnlPreview.Size = New System.Drawing.Size(1016, 195)
        '
        'pnlPreviewString
        '
        Me.pnlPreviewString.Controls.Add(Me.vsbPreviewString)
        Me.pnlPreviewString.Controls.Add(Me.txtPreviewString)
        Me.pnlPreviewString.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPreviewString.Location = New System.Drawing.Point(10, 0)
        Me.pnlPreviewString.Name = "pnlPreviewString"
        Me.pnlPreviewString.Size = New System.Drawing.Size(530, 195)
        '
        'vsbPreviewString
        '
        Me.vsbPreviewString.Dock = System.Windows.Forms.DockStyle.Right
        Me.vsbPreviewString.Location = New System.Drawing.Point(510, 0)
        Me.vsbPreviewString.Name = "vsbPreviewString"
        Me.vsbPreviewString.Size = New System.Drawing.Size(20, 195)
        Me.vsbPreviewString.TabIndex = 0
        '
        'txtPreviewString
        '
        Me.txtPreviewString.DataIdent = ""
        Me.txtPreviewString.DataType = FZ_CustomControl.DATATYPE.STR
        Me.txtPreviewString.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPreviewString.DoSubClass = False
        Me.txtPreviewString.Enabled = False
        Me.txtPreviewString.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.txtPreviewString.HideSelection = False
        Me.txtPreviewString.Location = New System.Drawing.Point(0, 0)
        Me.txtPreviewString.Multiline = True
        Me.txtPreviewString.Name = "txtPreviewString"
        Me.txtPreviewString.ReadOnly = True
        Me.txtPreviewString.RefreshWindow = Nothing
        Me.txtPreviewString.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPreviewString.Size = New System.Drawing.Size(530, 195)
        Me.txtPreviewString.TabIndex = 2
        Me.txtPreviewString.TextIdent = ""
        Me.txtPreviewString.UnitNo = -1
        '
        'pnlPreviewBinary
        '
        Me.pnlPreviewBinary.Controls.Add(Me.vsbPreviewBinary)
        Me.pnlPreviewBinary.Controls.Add(Me.txtPreviewData)
        Me.pnlPreviewBinary.Controls.Add(Me.txtPreviewAddress)
        Me.pnlPreviewBinary.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlPreviewBinary.Location = New System.Drawing.Point(540, 0)
        Me.pnlPreviewBinary.Name = "pnlPreviewBinary"
        Me.pnlPreviewBinary.Size = New System.Drawing.Size(460, 195)
        '
        'vsbPreviewBinary
        '
        Me.vsbPreviewBinary.Dock = System.Windows.Forms.DockStyle.Right
        Me.vsbPreviewBinary.Location = New System.Drawing.Point(440, 0)
        Me.vsbPreviewBinary.Name = "vsbPreviewBinary"
        Me.vsbPreviewBinary.Size = New System.Drawing.Size(20, 195)
        Me.vsbPreviewBinary.TabIndex = 12
        '
        'txtPreviewData
        '
        Me.txtPreviewData.DataIdent = ""
        Me.txtPreviewData.DataType = FZ_CustomControl.DATATYPE.STR
        Me.txtPreviewData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPreviewData.DoSubClass = False
        Me.txtPreviewData.Enabled = False
        Me.txtPreviewData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.txtPreviewData.HideSelection = False
        Me.txtPreviewData.Location = New System.Drawing.Point(75, 0)
        Me.txtPreviewData.Multiline = True
        Me.txtPreviewData.Name = "txtPreviewData"
        Me.txtPreviewData.ReadOnly = True
        Me.txtPreviewData.RefreshWindow = Nothing
        Me.txtPreviewData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPreviewData.Size = New System.Drawing.Size(385, 195)
        Me.txtPreviewData.TabIndex = 11
        Me.txtPreviewData.TextIdent = ""
        Me.txtPreviewData.UnitNo = -1
        '
        'txtPreviewAddress
        '
        Me.txtPreviewAddress.DataIdent = ""
        Me.txtPreviewAddress.DataType = FZ_CustomControl.DATATYPE.STR
        Me.txtPreviewAddress.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtPreviewAddress.DoSubClass = False
        Me.txtPreviewAddress.Enabled = False
        Me.txtPreviewAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.txtPreviewAddress.Location = New System.Drawing.Point(0, 0)
        Me.txtPreviewAddress.Multiline = True
        Me.txtPreviewAddress.Name = "txtPreviewAddress"
        Me.txtPreviewAddress.ReadOnly = True
        Me.txtPreviewAddress.RefreshWindow = Nothing
        Me.txtPreviewAddress.Size = New System.Drawing.Size(75, 195)
        Me.txtPreviewAddress.TabIndex = 10
        Me.txtPreviewAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPreviewAddress.TextIdent = ""
        Me.txtPreviewAddress.UnitNo = -1
        '
        'splPreviewDataRightMargin
        '
        Me.splPreviewDataRightMargin.Dock = System.Windows.Forms.DockStyle.Right
        Me.splPreviewDataRightMargin.Enabled = False
        Me.splPreviewDataRightMargin.Location = New System.Drawing.Point(1000, 0)
        Me.splPreviewDataRightMargin.Name = "splPreviewDataRightMargin"
        Me.splPreviewDataRightMargin.Size = New System.Drawing.Size(3, 195)
        '
        'pnlPreviewRightMargin
        '
        Me.pnlPreviewRightMargin.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlPreviewRightMargin.Location = New System.Drawing.Point(1003, 0)
        Me.pnlPreviewRightMargin.Name = "pnlPreviewRightMargin"
        Me.pnlPreviewRightMargin.Size = New System.Drawing.Size(13, 195)
        '
        'splPreviewLeftMarginData
        '
        Me.splPreviewLeftMarginData.Enabled = False
        Me.splPreviewLeftMarginData.Location = New System.Drawing.Point(7, 0)
        Me.splPreviewLeftMarginData.Name = "splPreviewLeftMarginData"
        Me.splPreviewLeftMarginData.Size = New System.Drawing.Size(3, 195)
        '
        'pnlPreviewLeftMargin
        '
        Me.pnlPreviewLeftMargin.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlPreviewLeftMargin.Location = New System.Drawing.Point(0, 0)
        Me.pnlPreviewLeftMargin.Name = "pnlPreviewLeftMargin"
        Me.pnlPreviewLeftMargin.Size = New System.Drawing.Size(7, 195)
        '
        'splPreviewFooter
        '
        Me.splPreviewFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splPreviewFooter.Enabled = False
        Me.splPreviewFooter.Location = New System.Drawing.Point(0, 648)
        Me.splPreviewFooter.Name = "splPreviewFooter"
        Me.splPreviewFooter.Size = New System.Drawing.Size(1016, 3)
        '
        'pnlFooter
        '
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Location = New System.Drawing.Point(0, 651)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(1016, 50)
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcNormal)
        Me.Controls.Add(Me.tsbNormal)
        Me.Name = "NormalForm"
        Me.tcNormal.ResumeLayout(False)
        Me.tabSettingOutput.ResumeLayout(False)
        Me.grpLoggingSetting.ResumeLayout(False)
        Me.tabSettingOutputData.ResumeLayout(False)
        Me.pnlOutputDataList.ResumeLayout(False)
        Me.pnlPreview.ResumeLayout(False)
        Me.pnlPreviewString.ResumeLayout(False)
        Me.pnlPreviewBinary.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabSettingOutput As System.Windows.Forms.TabPage
    Friend WithEvents tabSettingOutputData As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnHelp As FZ_CustomControl.ImageButton
    Friend WithEvents cmbOutputTarget As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblCodePage As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutputTarget As FZ_CustomControl.LabelEx
    Friend WithEvents grpLoggingSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents lblFileName As FZ_CustomControl.LabelEx
    Friend WithEvents chkAddHeader As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblTerminator As FZ_CustomControl.LabelEx
    Friend WithEvents lblSeparator As FZ_CustomControl.LabelEx
    Friend WithEvents skbTerminator As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents skbSeparator As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents numCodePage As FZ_CustomControl.NumericBox
    Friend WithEvents lblCodePageComment As FZ_CustomControl.LabelEx
    Friend WithEvents dlgFileName As FZ_CustomControl.FileDialog
    Friend WithEvents pnlOutputDataList As System.Windows.Forms.Panel
    Friend WithEvents splPreviewFooter As System.Windows.Forms.Splitter
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents pnlPreview As System.Windows.Forms.Panel
    Friend WithEvents pnlPreviewLeftMargin As System.Windows.Forms.Panel
    Friend WithEvents pnlPreviewRightMargin As System.Windows.Forms.Panel
    Friend WithEvents txtPreviewString As FZ_CustomControl.TextBoxEx
    Friend WithEvents splDataPreview As System.Windows.Forms.Splitter
    Friend WithEvents splPreviewLeftMarginData As System.Windows.Forms.Splitter
    Friend WithEvents splPreviewDataRightMargin As System.Windows.Forms.Splitter
    Friend WithEvents vsbPreviewString As System.Windows.Forms.VScrollBar
    Friend WithEvents lblTotalByte As FZ_CustomControl.LabelEx
    Friend WithEvents txtPreviewAddress As FZ_CustomControl.TextBoxEx
    Friend WithEvents txtPreviewData As FZ_CustomControl.TextBoxEx
    Friend WithEvents pnlPreviewString As System.Windows.Forms.Panel
    Friend WithEvents pnlPreviewBinary As System.Windows.Forms.Panel
    Friend WithEvents vsbPreviewBinary As System.Windows.Forms.VScrollBar
    Friend WithEvents chkLoggingSetting As FZ_CustomControl.CheckBoxEx
End Class
