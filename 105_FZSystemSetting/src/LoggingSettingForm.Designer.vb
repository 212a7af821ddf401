<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoggingSettingForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LoggingSettingForm))
        Me.pnlImageFolderAllocation = New FZ_CustomControl.GroupPanel
        Me.chkSwitchScn = New System.Windows.Forms.CheckBox
        Me.chkSwitchJudge = New System.Windows.Forms.CheckBox
        Me.chkUseSceneNameFolder = New System.Windows.Forms.CheckBox
        Me.pnlImageFileName = New FZ_CustomControl.GroupPanel
        Me.lblImagePrefix = New FZ_CustomControl.LabelEx
        Me.skbImagePrefix = New FZ_CustomControl.SoftKeyboard2
        Me.pnlImageLoggingType = New FZ_CustomControl.GroupPanel
        Me.rdoimageLoggingTypeMultiple = New System.Windows.Forms.RadioButton
        Me.rdoimageLoggingTypeSingle = New System.Windows.Forms.RadioButton
        Me.pnlImageFormat = New FZ_CustomControl.GroupPanel
        Me.lblPNGLevel = New FZ_CustomControl.LabelEx
        Me.rdoFileFormatPFZ = New System.Windows.Forms.RadioButton
        Me.sldPNGLevel = New FZ_CustomControl.SliderSet
        Me.lblJpegQuarity = New FZ_CustomControl.LabelEx
        Me.rdoFileFormatJFZ = New System.Windows.Forms.RadioButton
        Me.rdoFileFormatBFZ = New System.Windows.Forms.RadioButton
        Me.rdoFileFormatIFZ = New System.Windows.Forms.RadioButton
        Me.sldJpegQuality = New FZ_CustomControl.SliderSet
        Me.pnlMeasureMode = New FZ_CustomControl.GroupPanel
        Me.rdoMeasurePriority = New System.Windows.Forms.RadioButton
        Me.rdoLoggingPriority = New System.Windows.Forms.RadioButton
        Me.rdoImgCaseNG = New System.Windows.Forms.RadioButton
        Me.rdoImgSaveAll = New System.Windows.Forms.RadioButton
        Me.rdoImgNotSave = New System.Windows.Forms.RadioButton
        Me.pnlImgSaveIn = New FZ_CustomControl.GroupPanel
        Me.numFtpIP4 = New FZ_CustomControl.NumericBox
        Me.numFtpIP3 = New FZ_CustomControl.NumericBox
        Me.numFtpIP2 = New FZ_CustomControl.NumericBox
        Me.numFtpIP1 = New FZ_CustomControl.NumericBox
        Me.pnlFtpConnectMode = New System.Windows.Forms.Panel
        Me.rdoFtpConnectModeActive = New System.Windows.Forms.RadioButton
        Me.rdoFtpConnectModePassive = New System.Windows.Forms.RadioButton
        Me.lblFtpSaveTargetDirectory = New FZ_CustomControl.LabelEx
        Me.numFtpPortNumber = New FZ_CustomControl.NumericBox
        Me.lblFtpPortNumber = New FZ_CustomControl.LabelEx
        Me.skbFtpSaveTargetDirectory = New FZ_CustomControl.SoftKeyboard2
        Me.lblFtpConnectMode = New FZ_CustomControl.LabelEx
        Me.skbFtpPassword = New FZ_CustomControl.SoftKeyboard2
        Me.lblFtpPassword = New FZ_CustomControl.LabelEx
        Me.skbFtpUserName = New FZ_CustomControl.SoftKeyboard2
        Me.lblFtpUserName = New FZ_CustomControl.LabelEx
        Me.lblFtpIPAddress = New FZ_CustomControl.LabelEx
        Me.rdoSaveFtp = New System.Windows.Forms.RadioButton
        Me.rdoSaveFile = New System.Windows.Forms.RadioButton
        Me.rdoSaveMem = New System.Windows.Forms.RadioButton
        Me.fldImagePath = New FZ_CustomControl.FolderBrowser
        Me.lblImageFolder = New FZ_CustomControl.LabelEx
        Me.rdoDataCaseNG = New System.Windows.Forms.RadioButton
        Me.rdoDataSaveAll = New System.Windows.Forms.RadioButton
        Me.rdoDataNotSave = New System.Windows.Forms.RadioButton
        Me.pnlDataSaveIn = New FZ_CustomControl.GroupPanel
        Me.fldDataPath = New FZ_CustomControl.FolderBrowser
        Me.lblDataFolder = New FZ_CustomControl.LabelEx
        Me.TabSwitchBtn = New FZ_CustomControl.TabSwitchButtons
        Me.tabLogging = New System.Windows.Forms.TabControl
        Me.tabImage = New System.Windows.Forms.TabPage
        Me.tabData = New System.Windows.Forms.TabPage
        Me.pnlImageFolderAllocation.SuspendLayout()
        Me.pnlImageFileName.SuspendLayout()
        Me.pnlImageLoggingType.SuspendLayout()
        Me.pnlImageFormat.SuspendLayout()
        Me.pnlMeasureMode.SuspendLayout()
        Me.pnlImgSaveIn.SuspendLayout()
        Me.pnlFtpConnectMode.SuspendLayout()
        Me.pnlDataSaveIn.SuspendLayout()
        Me.tabLogging.SuspendLayout()
        Me.tabImage.SuspendLayout()
        Me.tabData.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.StopChangeEvent = False
        '
        'pnlImageFolderAllocation
        '
        Me.pnlImageFolderAllocation.Controls.Add(Me.chkSwitchScn)
        Me.pnlImageFolderAllocation.Controls.Add(Me.chkSwitchJudge)
        Me.pnlImageFolderAllocation.Controls.Add(Me.chkUseSceneNameFolder)
        Me.pnlImageFolderAllocation.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlImageFolderAllocation.FrameWidth = 2
        Me.pnlImageFolderAllocation.Location = New System.Drawing.Point(6, 383)
        Me.pnlImageFolderAllocation.Name = "pnlImageFolderAllocation"
        Me.pnlImageFolderAllocation.Size = New System.Drawing.Size(608, 100)
        Me.pnlImageFolderAllocation.TabIndex = 5
        Me.pnlImageFolderAllocation.TextIdent = ""
        Me.pnlImageFolderAllocation.TitleColor = System.Drawing.Color.Black
        Me.pnlImageFolderAllocation.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlImageFolderAllocation.TitleText = "folderAllocation"
        Me.pnlImageFolderAllocation.TransparentBackground = False
        '
        'chkSwitchScn
        '
        Me.chkSwitchScn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkSwitchScn.Location = New System.Drawing.Point(24, 22)
        Me.chkSwitchScn.Name = "chkSwitchScn"
        Me.chkSwitchScn.Size = New System.Drawing.Size(333, 20)
        Me.chkSwitchScn.TabIndex = 0
        Me.chkSwitchScn.Text = "Switch save folder by scene change"
        '
        'chkSwitchJudge
        '
        Me.chkSwitchJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkSwitchJudge.Location = New System.Drawing.Point(24, 71)
        Me.chkSwitchJudge.Name = "chkSwitchJudge"
        Me.chkSwitchJudge.Size = New System.Drawing.Size(305, 20)
        Me.chkSwitchJudge.TabIndex = 2
        Me.chkSwitchJudge.Text = "Switch save folder by measurement judge"
        '
        'chkUseSceneNameFolder
        '
        Me.chkUseSceneNameFolder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkUseSceneNameFolder.Location = New System.Drawing.Point(42, 45)
        Me.chkUseSceneNameFolder.Name = "chkUseSceneNameFolder"
        Me.chkUseSceneNameFolder.Size = New System.Drawing.Size(333, 20)
        Me.chkUseSceneNameFolder.TabIndex = 1
        Me.chkUseSceneNameFolder.Text = "Folder name by scene name."
        '
        'pnlImageFileName
        '
        Me.pnlImageFileName.Controls.Add(Me.lblImagePrefix)
        Me.pnlImageFileName.Controls.Add(Me.skbImagePrefix)
        Me.pnlImageFileName.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlImageFileName.FrameWidth = 2
        Me.pnlImageFileName.Location = New System.Drawing.Point(6, 320)
        Me.pnlImageFileName.Name = "pnlImageFileName"
        Me.pnlImageFileName.Size = New System.Drawing.Size(608, 53)
        Me.pnlImageFileName.TabIndex = 4
        Me.pnlImageFileName.TextIdent = ""
        Me.pnlImageFileName.TitleColor = System.Drawing.Color.Black
        Me.pnlImageFileName.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlImageFileName.TitleText = "fileName"
        Me.pnlImageFileName.TransparentBackground = False
        '
        'lblImagePrefix
        '
        Me.lblImagePrefix.BackColor = System.Drawing.SystemColors.Control
        Me.lblImagePrefix.DataIdent = ""
        Me.lblImagePrefix.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblImagePrefix.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblImagePrefix.Location = New System.Drawing.Point(30, 25)
        Me.lblImagePrefix.Name = "lblImagePrefix"
        Me.lblImagePrefix.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblImagePrefix.RefreshWindow = Nothing
        Me.lblImagePrefix.Size = New System.Drawing.Size(120, 20)
        Me.lblImagePrefix.StopChangeEvent = True
        Me.lblImagePrefix.TabIndex = 0
        Me.lblImagePrefix.Text = "Prefix"
        Me.lblImagePrefix.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblImagePrefix.TextIdent = ""
        Me.lblImagePrefix.TransparentBackground = True
        Me.lblImagePrefix.UnitNo = -1
        '
        'skbImagePrefix
        '
        Me.skbImagePrefix.Caption = " "
        Me.skbImagePrefix.DataIdent = ""
        Me.skbImagePrefix.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.skbImagePrefix.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbImagePrefix.ForFileName = True
        Me.skbImagePrefix.JapaneseEnabled = True
        Me.skbImagePrefix.Location = New System.Drawing.Point(156, 22)
        Me.skbImagePrefix.MaxLength = 32
        Me.skbImagePrefix.MinLength = 0
        Me.skbImagePrefix.MultiLine = False
        Me.skbImagePrefix.Name = "skbImagePrefix"
        Me.skbImagePrefix.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbImagePrefix.ReadOnly = False
        Me.skbImagePrefix.RefreshWindow = Nothing
        Me.skbImagePrefix.Size = New System.Drawing.Size(355, 20)
        Me.skbImagePrefix.StopChangeEvent = True
        Me.skbImagePrefix.TabIndex = 1
        Me.skbImagePrefix.TabStop = False
        Me.skbImagePrefix.Text = "SoftKeyboard1"
        Me.skbImagePrefix.TextIdent = ""
        Me.skbImagePrefix.TextIdentCaption = ""
        Me.skbImagePrefix.TextString = ""
        Me.skbImagePrefix.TransparentBackground = False
        Me.skbImagePrefix.UnitNo = -1
        Me.skbImagePrefix.WordWrap = True
        '
        'pnlImageLoggingType
        '
        Me.pnlImageLoggingType.Controls.Add(Me.rdoimageLoggingTypeMultiple)
        Me.pnlImageLoggingType.Controls.Add(Me.rdoimageLoggingTypeSingle)
        Me.pnlImageLoggingType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlImageLoggingType.FrameWidth = 2
        Me.pnlImageLoggingType.Location = New System.Drawing.Point(6, 629)
        Me.pnlImageLoggingType.Name = "pnlImageLoggingType"
        Me.pnlImageLoggingType.Size = New System.Drawing.Size(608, 50)
        Me.pnlImageLoggingType.TabIndex = 7
        Me.pnlImageLoggingType.TextIdent = ""
        Me.pnlImageLoggingType.TitleColor = System.Drawing.Color.Black
        Me.pnlImageLoggingType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlImageLoggingType.TitleText = "複数回撮像画像ロギング"
        Me.pnlImageLoggingType.TransparentBackground = False
        '
        'rdoimageLoggingTypeMultiple
        '
        Me.rdoimageLoggingTypeMultiple.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoimageLoggingTypeMultiple.Location = New System.Drawing.Point(304, 22)
        Me.rdoimageLoggingTypeMultiple.Name = "rdoimageLoggingTypeMultiple"
        Me.rdoimageLoggingTypeMultiple.Size = New System.Drawing.Size(289, 20)
        Me.rdoimageLoggingTypeMultiple.TabIndex = 1
        Me.rdoimageLoggingTypeMultiple.Tag = ""
        Me.rdoimageLoggingTypeMultiple.Text = "あり"
        '
        'rdoimageLoggingTypeSingle
        '
        Me.rdoimageLoggingTypeSingle.Checked = True
        Me.rdoimageLoggingTypeSingle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoimageLoggingTypeSingle.Location = New System.Drawing.Point(14, 22)
        Me.rdoimageLoggingTypeSingle.Name = "rdoimageLoggingTypeSingle"
        Me.rdoimageLoggingTypeSingle.Size = New System.Drawing.Size(210, 20)
        Me.rdoimageLoggingTypeSingle.TabIndex = 0
        Me.rdoimageLoggingTypeSingle.TabStop = True
        Me.rdoimageLoggingTypeSingle.Text = "なし"
        '
        'pnlImageFormat
        '
        Me.pnlImageFormat.Controls.Add(Me.lblPNGLevel)
        Me.pnlImageFormat.Controls.Add(Me.rdoFileFormatPFZ)
        Me.pnlImageFormat.Controls.Add(Me.sldPNGLevel)
        Me.pnlImageFormat.Controls.Add(Me.lblJpegQuarity)
        Me.pnlImageFormat.Controls.Add(Me.rdoFileFormatJFZ)
        Me.pnlImageFormat.Controls.Add(Me.rdoFileFormatBFZ)
        Me.pnlImageFormat.Controls.Add(Me.rdoFileFormatIFZ)
        Me.pnlImageFormat.Controls.Add(Me.sldJpegQuality)
        Me.pnlImageFormat.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlImageFormat.FrameWidth = 2
        Me.pnlImageFormat.Location = New System.Drawing.Point(6, 493)
        Me.pnlImageFormat.Name = "pnlImageFormat"
        Me.pnlImageFormat.Size = New System.Drawing.Size(608, 128)
        Me.pnlImageFormat.TabIndex = 6
        Me.pnlImageFormat.TextIdent = ""
        Me.pnlImageFormat.TitleColor = System.Drawing.Color.Black
        Me.pnlImageFormat.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlImageFormat.TitleText = "ファイル形式"
        Me.pnlImageFormat.TransparentBackground = False
        '
        'lblPNGLevel
        '
        Me.lblPNGLevel.BackColor = System.Drawing.SystemColors.Control
        Me.lblPNGLevel.DataIdent = ""
        Me.lblPNGLevel.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblPNGLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPNGLevel.Location = New System.Drawing.Point(128, 85)
        Me.lblPNGLevel.Name = "lblPNGLevel"
        Me.lblPNGLevel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPNGLevel.RefreshWindow = Nothing
        Me.lblPNGLevel.Size = New System.Drawing.Size(145, 16)
        Me.lblPNGLevel.StopChangeEvent = True
        Me.lblPNGLevel.TabIndex = 26
        Me.lblPNGLevel.Text = "圧縮レベル"
        Me.lblPNGLevel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPNGLevel.TextIdent = ""
        Me.lblPNGLevel.TransparentBackground = True
        Me.lblPNGLevel.UnitNo = -1
        '
        'rdoFileFormatPFZ
        '
        Me.rdoFileFormatPFZ.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFileFormatPFZ.Location = New System.Drawing.Point(14, 82)
        Me.rdoFileFormatPFZ.Name = "rdoFileFormatPFZ"
        Me.rdoFileFormatPFZ.Size = New System.Drawing.Size(108, 20)
        Me.rdoFileFormatPFZ.TabIndex = 24
        Me.rdoFileFormatPFZ.Tag = ""
        Me.rdoFileFormatPFZ.Text = "PNG(PFZ)"
        '
        'sldPNGLevel
        '
        Me.sldPNGLevel.BackColor = System.Drawing.SystemColors.Control
        Me.sldPNGLevel.DataIdent = "imageLoggingPngLevel"
        Me.sldPNGLevel.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.sldPNGLevel.DecimalDigits = 0
        Me.sldPNGLevel.Enabled = False
        Me.sldPNGLevel.Interval = 100
        Me.sldPNGLevel.LargeChange = 2.0!
        Me.sldPNGLevel.Location = New System.Drawing.Point(163, 80)
        Me.sldPNGLevel.MaxValue = 9.0!
        Me.sldPNGLevel.Measurement = 0.0!
        Me.sldPNGLevel.MinValue = 0.0!
        Me.sldPNGLevel.Name = "sldPNGLevel"
        Me.sldPNGLevel.PushMargin = CType(500, Short)
        Me.sldPNGLevel.RefreshWindow = Nothing
        Me.sldPNGLevel.Size = New System.Drawing.Size(412, 45)
        Me.sldPNGLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Nomal
        Me.sldPNGLevel.SmallChange = 1.0!
        Me.sldPNGLevel.StopChangeEvent = True
        Me.sldPNGLevel.TabIndex = 25
        Me.sldPNGLevel.TabStop = False
        Me.sldPNGLevel.Text = "SliderSet1"
        Me.sldPNGLevel.TextIdent = ""
        Me.sldPNGLevel.TickFrequency = 1.0!
        Me.sldPNGLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldPNGLevel.Title = ""
        Me.sldPNGLevel.TrackBarOnly = False
        Me.sldPNGLevel.TransparentBackground = True
        Me.sldPNGLevel.UnitNo = -1
        '
        'lblJpegQuarity
        '
        Me.lblJpegQuarity.BackColor = System.Drawing.SystemColors.Control
        Me.lblJpegQuarity.DataIdent = ""
        Me.lblJpegQuarity.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblJpegQuarity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJpegQuarity.Location = New System.Drawing.Point(128, 55)
        Me.lblJpegQuarity.Name = "lblJpegQuarity"
        Me.lblJpegQuarity.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJpegQuarity.RefreshWindow = Nothing
        Me.lblJpegQuarity.Size = New System.Drawing.Size(145, 16)
        Me.lblJpegQuarity.StopChangeEvent = True
        Me.lblJpegQuarity.TabIndex = 23
        Me.lblJpegQuarity.Text = "画質"
        Me.lblJpegQuarity.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJpegQuarity.TextIdent = ""
        Me.lblJpegQuarity.TransparentBackground = True
        Me.lblJpegQuarity.UnitNo = -1
        '
        'rdoFileFormatJFZ
        '
        Me.rdoFileFormatJFZ.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFileFormatJFZ.Location = New System.Drawing.Point(14, 52)
        Me.rdoFileFormatJFZ.Name = "rdoFileFormatJFZ"
        Me.rdoFileFormatJFZ.Size = New System.Drawing.Size(108, 20)
        Me.rdoFileFormatJFZ.TabIndex = 2
        Me.rdoFileFormatJFZ.Tag = ""
        Me.rdoFileFormatJFZ.Text = "JPG(JFZ)"
        '
        'rdoFileFormatBFZ
        '
        Me.rdoFileFormatBFZ.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFileFormatBFZ.Location = New System.Drawing.Point(304, 22)
        Me.rdoFileFormatBFZ.Name = "rdoFileFormatBFZ"
        Me.rdoFileFormatBFZ.Size = New System.Drawing.Size(280, 20)
        Me.rdoFileFormatBFZ.TabIndex = 1
        Me.rdoFileFormatBFZ.Tag = ""
        Me.rdoFileFormatBFZ.Text = "BMP(BFZ)"
        '
        'rdoFileFormatIFZ
        '
        Me.rdoFileFormatIFZ.Checked = True
        Me.rdoFileFormatIFZ.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFileFormatIFZ.Location = New System.Drawing.Point(14, 22)
        Me.rdoFileFormatIFZ.Name = "rdoFileFormatIFZ"
        Me.rdoFileFormatIFZ.Size = New System.Drawing.Size(280, 20)
        Me.rdoFileFormatIFZ.TabIndex = 0
        Me.rdoFileFormatIFZ.TabStop = True
        Me.rdoFileFormatIFZ.Text = "IFZ"
        '
        'sldJpegQuality
        '
        Me.sldJpegQuality.BackColor = System.Drawing.SystemColors.Control
        Me.sldJpegQuality.DataIdent = "jpegQuality"
        Me.sldJpegQuality.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.sldJpegQuality.DecimalDigits = 0
        Me.sldJpegQuality.Enabled = False
        Me.sldJpegQuality.Interval = 100
        Me.sldJpegQuality.LargeChange = 10.0!
        Me.sldJpegQuality.Location = New System.Drawing.Point(163, 50)
        Me.sldJpegQuality.MaxValue = 100.0!
        Me.sldJpegQuality.Measurement = 100.0!
        Me.sldJpegQuality.MinValue = 0.0!
        Me.sldJpegQuality.Name = "sldJpegQuality"
        Me.sldJpegQuality.PushMargin = CType(500, Short)
        Me.sldJpegQuality.RefreshWindow = Nothing
        Me.sldJpegQuality.Size = New System.Drawing.Size(412, 45)
        Me.sldJpegQuality.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Nomal
        Me.sldJpegQuality.SmallChange = 1.0!
        Me.sldJpegQuality.StopChangeEvent = True
        Me.sldJpegQuality.TabIndex = 21
        Me.sldJpegQuality.TabStop = False
        Me.sldJpegQuality.Text = "SliderSet1"
        Me.sldJpegQuality.TextIdent = ""
        Me.sldJpegQuality.TickFrequency = 10.0!
        Me.sldJpegQuality.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldJpegQuality.Title = ""
        Me.sldJpegQuality.TrackBarOnly = False
        Me.sldJpegQuality.TransparentBackground = True
        Me.sldJpegQuality.UnitNo = -1
        '
        'pnlMeasureMode
        '
        Me.pnlMeasureMode.Controls.Add(Me.rdoMeasurePriority)
        Me.pnlMeasureMode.Controls.Add(Me.rdoLoggingPriority)
        Me.pnlMeasureMode.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlMeasureMode.FrameWidth = 2
        Me.pnlMeasureMode.Location = New System.Drawing.Point(6, 689)
        Me.pnlMeasureMode.Name = "pnlMeasureMode"
        Me.pnlMeasureMode.Size = New System.Drawing.Size(608, 50)
        Me.pnlMeasureMode.TabIndex = 8
        Me.pnlMeasureMode.TextIdent = ""
        Me.pnlMeasureMode.TitleColor = System.Drawing.Color.Black
        Me.pnlMeasureMode.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlMeasureMode.TitleText = "MeasureMode"
        Me.pnlMeasureMode.TransparentBackground = False
        '
        'rdoMeasurePriority
        '
        Me.rdoMeasurePriority.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMeasurePriority.Location = New System.Drawing.Point(304, 22)
        Me.rdoMeasurePriority.Name = "rdoMeasurePriority"
        Me.rdoMeasurePriority.Size = New System.Drawing.Size(289, 20)
        Me.rdoMeasurePriority.TabIndex = 1
        Me.rdoMeasurePriority.Tag = ""
        Me.rdoMeasurePriority.Text = "Measure Priority"
        '
        'rdoLoggingPriority
        '
        Me.rdoLoggingPriority.Checked = True
        Me.rdoLoggingPriority.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoLoggingPriority.Location = New System.Drawing.Point(14, 22)
        Me.rdoLoggingPriority.Name = "rdoLoggingPriority"
        Me.rdoLoggingPriority.Size = New System.Drawing.Size(210, 20)
        Me.rdoLoggingPriority.TabIndex = 0
        Me.rdoLoggingPriority.TabStop = True
        Me.rdoLoggingPriority.Text = "Logging priority"
        '
        'rdoImgCaseNG
        '
        Me.rdoImgCaseNG.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoImgCaseNG.Location = New System.Drawing.Point(209, 12)
        Me.rdoImgCaseNG.Name = "rdoImgCaseNG"
        Me.rdoImgCaseNG.Size = New System.Drawing.Size(202, 20)
        Me.rdoImgCaseNG.TabIndex = 1
        Me.rdoImgCaseNG.Text = "Save in case of NG"
        '
        'rdoImgSaveAll
        '
        Me.rdoImgSaveAll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoImgSaveAll.Location = New System.Drawing.Point(417, 12)
        Me.rdoImgSaveAll.Name = "rdoImgSaveAll"
        Me.rdoImgSaveAll.Size = New System.Drawing.Size(197, 20)
        Me.rdoImgSaveAll.TabIndex = 2
        Me.rdoImgSaveAll.Text = "Save all"
        '
        'rdoImgNotSave
        '
        Me.rdoImgNotSave.Checked = True
        Me.rdoImgNotSave.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoImgNotSave.Location = New System.Drawing.Point(20, 12)
        Me.rdoImgNotSave.Name = "rdoImgNotSave"
        Me.rdoImgNotSave.Size = New System.Drawing.Size(183, 20)
        Me.rdoImgNotSave.TabIndex = 0
        Me.rdoImgNotSave.TabStop = True
        Me.rdoImgNotSave.Text = "Do not save"
        '
        'pnlImgSaveIn
        '
        Me.pnlImgSaveIn.Controls.Add(Me.numFtpIP4)
        Me.pnlImgSaveIn.Controls.Add(Me.numFtpIP3)
        Me.pnlImgSaveIn.Controls.Add(Me.numFtpIP2)
        Me.pnlImgSaveIn.Controls.Add(Me.numFtpIP1)
        Me.pnlImgSaveIn.Controls.Add(Me.pnlFtpConnectMode)
        Me.pnlImgSaveIn.Controls.Add(Me.lblFtpSaveTargetDirectory)
        Me.pnlImgSaveIn.Controls.Add(Me.numFtpPortNumber)
        Me.pnlImgSaveIn.Controls.Add(Me.lblFtpPortNumber)
        Me.pnlImgSaveIn.Controls.Add(Me.skbFtpSaveTargetDirectory)
        Me.pnlImgSaveIn.Controls.Add(Me.lblFtpConnectMode)
        Me.pnlImgSaveIn.Controls.Add(Me.skbFtpPassword)
        Me.pnlImgSaveIn.Controls.Add(Me.lblFtpPassword)
        Me.pnlImgSaveIn.Controls.Add(Me.skbFtpUserName)
        Me.pnlImgSaveIn.Controls.Add(Me.lblFtpUserName)
        Me.pnlImgSaveIn.Controls.Add(Me.lblFtpIPAddress)
        Me.pnlImgSaveIn.Controls.Add(Me.rdoSaveFtp)
        Me.pnlImgSaveIn.Controls.Add(Me.rdoSaveFile)
        Me.pnlImgSaveIn.Controls.Add(Me.rdoSaveMem)
        Me.pnlImgSaveIn.Controls.Add(Me.fldImagePath)
        Me.pnlImgSaveIn.Controls.Add(Me.lblImageFolder)
        Me.pnlImgSaveIn.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlImgSaveIn.FrameWidth = 2
        Me.pnlImgSaveIn.Location = New System.Drawing.Point(6, 45)
        Me.pnlImgSaveIn.Name = "pnlImgSaveIn"
        Me.pnlImgSaveIn.Size = New System.Drawing.Size(608, 265)
        Me.pnlImgSaveIn.TabIndex = 3
        Me.pnlImgSaveIn.TextIdent = ""
        Me.pnlImgSaveIn.TitleColor = System.Drawing.Color.Black
        Me.pnlImgSaveIn.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlImgSaveIn.TitleText = "Save in"
        Me.pnlImgSaveIn.TransparentBackground = False
        '
        'numFtpIP4
        '
        Me.numFtpIP4.BackColor = System.Drawing.SystemColors.Window
        Me.numFtpIP4.DataIdent = ""
        Me.numFtpIP4.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.numFtpIP4.DecimalDigits = 0
        Me.numFtpIP4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numFtpIP4.ForeColor = System.Drawing.Color.Black
        Me.numFtpIP4.Location = New System.Drawing.Point(426, 114)
        Me.numFtpIP4.MaxValue = 255.0!
        Me.numFtpIP4.Measurement = 100.0!
        Me.numFtpIP4.MinValue = 0.0!
        Me.numFtpIP4.Name = "numFtpIP4"
        Me.numFtpIP4.RefreshWindow = Nothing
        Me.numFtpIP4.Size = New System.Drawing.Size(85, 20)
        Me.numFtpIP4.StopChangeEvent = True
        Me.numFtpIP4.TabIndex = 24
        Me.numFtpIP4.TextIdent = ""
        Me.numFtpIP4.TransparentBackground = False
        Me.numFtpIP4.UnitNo = -1
        Me.numFtpIP4.Value = 100
        '
        'numFtpIP3
        '
        Me.numFtpIP3.BackColor = System.Drawing.SystemColors.Window
        Me.numFtpIP3.DataIdent = ""
        Me.numFtpIP3.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.numFtpIP3.DecimalDigits = 0
        Me.numFtpIP3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numFtpIP3.ForeColor = System.Drawing.Color.Black
        Me.numFtpIP3.Location = New System.Drawing.Point(337, 114)
        Me.numFtpIP3.MaxValue = 255.0!
        Me.numFtpIP3.Measurement = 100.0!
        Me.numFtpIP3.MinValue = 0.0!
        Me.numFtpIP3.Name = "numFtpIP3"
        Me.numFtpIP3.RefreshWindow = Nothing
        Me.numFtpIP3.Size = New System.Drawing.Size(85, 20)
        Me.numFtpIP3.StopChangeEvent = True
        Me.numFtpIP3.TabIndex = 23
        Me.numFtpIP3.TextIdent = ""
        Me.numFtpIP3.TransparentBackground = False
        Me.numFtpIP3.UnitNo = -1
        Me.numFtpIP3.Value = 100
        '
        'numFtpIP2
        '
        Me.numFtpIP2.BackColor = System.Drawing.SystemColors.Window
        Me.numFtpIP2.DataIdent = ""
        Me.numFtpIP2.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.numFtpIP2.DecimalDigits = 0
        Me.numFtpIP2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numFtpIP2.ForeColor = System.Drawing.Color.Black
        Me.numFtpIP2.Location = New System.Drawing.Point(247, 114)
        Me.numFtpIP2.MaxValue = 255.0!
        Me.numFtpIP2.Measurement = 168.0!
        Me.numFtpIP2.MinValue = 0.0!
        Me.numFtpIP2.Name = "numFtpIP2"
        Me.numFtpIP2.RefreshWindow = Nothing
        Me.numFtpIP2.Size = New System.Drawing.Size(85, 20)
        Me.numFtpIP2.StopChangeEvent = True
        Me.numFtpIP2.TabIndex = 22
        Me.numFtpIP2.TextIdent = ""
        Me.numFtpIP2.TransparentBackground = False
        Me.numFtpIP2.UnitNo = -1
        Me.numFtpIP2.Value = 168
        '
        'numFtpIP1
        '
        Me.numFtpIP1.BackColor = System.Drawing.SystemColors.Window
        Me.numFtpIP1.DataIdent = ""
        Me.numFtpIP1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.numFtpIP1.DecimalDigits = 0
        Me.numFtpIP1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numFtpIP1.ForeColor = System.Drawing.Color.Black
        Me.numFtpIP1.Location = New System.Drawing.Point(156, 114)
        Me.numFtpIP1.MaxValue = 223.0!
        Me.numFtpIP1.Measurement = 192.0!
        Me.numFtpIP1.MinValue = 1.0!
        Me.numFtpIP1.Name = "numFtpIP1"
        Me.numFtpIP1.RefreshWindow = Nothing
        Me.numFtpIP1.Size = New System.Drawing.Size(85, 20)
        Me.numFtpIP1.StopChangeEvent = True
        Me.numFtpIP1.TabIndex = 21
        Me.numFtpIP1.TextIdent = ""
        Me.numFtpIP1.TransparentBackground = False
        Me.numFtpIP1.UnitNo = -1
        Me.numFtpIP1.Value = 192
        '
        'pnlFtpConnectMode
        '
        Me.pnlFtpConnectMode.Controls.Add(Me.rdoFtpConnectModeActive)
        Me.pnlFtpConnectMode.Controls.Add(Me.rdoFtpConnectModePassive)
        Me.pnlFtpConnectMode.Location = New System.Drawing.Point(156, 210)
        Me.pnlFtpConnectMode.Name = "pnlFtpConnectMode"
        Me.pnlFtpConnectMode.Size = New System.Drawing.Size(355, 20)
        Me.pnlFtpConnectMode.TabIndex = 16
        '
        'rdoFtpConnectModeActive
        '
        Me.rdoFtpConnectModeActive.Checked = True
        Me.rdoFtpConnectModeActive.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFtpConnectModeActive.Location = New System.Drawing.Point(0, 0)
        Me.rdoFtpConnectModeActive.Name = "rdoFtpConnectModeActive"
        Me.rdoFtpConnectModeActive.Size = New System.Drawing.Size(175, 20)
        Me.rdoFtpConnectModeActive.TabIndex = 17
        Me.rdoFtpConnectModeActive.TabStop = True
        Me.rdoFtpConnectModeActive.Text = "Active"
        '
        'rdoFtpConnectModePassive
        '
        Me.rdoFtpConnectModePassive.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFtpConnectModePassive.Location = New System.Drawing.Point(178, 0)
        Me.rdoFtpConnectModePassive.Name = "rdoFtpConnectModePassive"
        Me.rdoFtpConnectModePassive.Size = New System.Drawing.Size(175, 20)
        Me.rdoFtpConnectModePassive.TabIndex = 18
        Me.rdoFtpConnectModePassive.Text = "Passive"
        '
        'lblFtpSaveTargetDirectory
        '
        Me.lblFtpSaveTargetDirectory.BackColor = System.Drawing.SystemColors.Control
        Me.lblFtpSaveTargetDirectory.DataIdent = ""
        Me.lblFtpSaveTargetDirectory.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblFtpSaveTargetDirectory.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFtpSaveTargetDirectory.Location = New System.Drawing.Point(30, 237)
        Me.lblFtpSaveTargetDirectory.Name = "lblFtpSaveTargetDirectory"
        Me.lblFtpSaveTargetDirectory.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFtpSaveTargetDirectory.RefreshWindow = Nothing
        Me.lblFtpSaveTargetDirectory.Size = New System.Drawing.Size(120, 20)
        Me.lblFtpSaveTargetDirectory.StopChangeEvent = True
        Me.lblFtpSaveTargetDirectory.TabIndex = 19
        Me.lblFtpSaveTargetDirectory.Text = "Destination :"
        Me.lblFtpSaveTargetDirectory.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFtpSaveTargetDirectory.TextIdent = ""
        Me.lblFtpSaveTargetDirectory.TransparentBackground = True
        Me.lblFtpSaveTargetDirectory.UnitNo = -1
        '
        'numFtpPortNumber
        '
        Me.numFtpPortNumber.BackColor = System.Drawing.SystemColors.Window
        Me.numFtpPortNumber.DataIdent = ""
        Me.numFtpPortNumber.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.numFtpPortNumber.DecimalDigits = 0
        Me.numFtpPortNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numFtpPortNumber.ForeColor = System.Drawing.Color.Black
        Me.numFtpPortNumber.Location = New System.Drawing.Point(156, 186)
        Me.numFtpPortNumber.MaxValue = 65535.0!
        Me.numFtpPortNumber.Measurement = 21.0!
        Me.numFtpPortNumber.MinValue = 0.0!
        Me.numFtpPortNumber.Name = "numFtpPortNumber"
        Me.numFtpPortNumber.RefreshWindow = Nothing
        Me.numFtpPortNumber.Size = New System.Drawing.Size(120, 20)
        Me.numFtpPortNumber.StopChangeEvent = True
        Me.numFtpPortNumber.TabIndex = 12
        Me.numFtpPortNumber.TextIdent = ""
        Me.numFtpPortNumber.TransparentBackground = False
        Me.numFtpPortNumber.UnitNo = -1
        Me.numFtpPortNumber.Value = 21
        '
        'lblFtpPortNumber
        '
        Me.lblFtpPortNumber.BackColor = System.Drawing.SystemColors.Control
        Me.lblFtpPortNumber.DataIdent = ""
        Me.lblFtpPortNumber.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblFtpPortNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFtpPortNumber.Location = New System.Drawing.Point(30, 189)
        Me.lblFtpPortNumber.Name = "lblFtpPortNumber"
        Me.lblFtpPortNumber.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFtpPortNumber.RefreshWindow = Nothing
        Me.lblFtpPortNumber.Size = New System.Drawing.Size(120, 20)
        Me.lblFtpPortNumber.StopChangeEvent = True
        Me.lblFtpPortNumber.TabIndex = 11
        Me.lblFtpPortNumber.Text = "Port No. :"
        Me.lblFtpPortNumber.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFtpPortNumber.TextIdent = ""
        Me.lblFtpPortNumber.TransparentBackground = True
        Me.lblFtpPortNumber.UnitNo = -1
        '
        'skbFtpSaveTargetDirectory
        '
        Me.skbFtpSaveTargetDirectory.Caption = " "
        Me.skbFtpSaveTargetDirectory.DataIdent = ""
        Me.skbFtpSaveTargetDirectory.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.skbFtpSaveTargetDirectory.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbFtpSaveTargetDirectory.ForFileName = False
        Me.skbFtpSaveTargetDirectory.JapaneseEnabled = True
        Me.skbFtpSaveTargetDirectory.Location = New System.Drawing.Point(156, 234)
        Me.skbFtpSaveTargetDirectory.MaxLength = 254
        Me.skbFtpSaveTargetDirectory.MinLength = 0
        Me.skbFtpSaveTargetDirectory.MultiLine = False
        Me.skbFtpSaveTargetDirectory.Name = "skbFtpSaveTargetDirectory"
        Me.skbFtpSaveTargetDirectory.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbFtpSaveTargetDirectory.ReadOnly = False
        Me.skbFtpSaveTargetDirectory.RefreshWindow = Nothing
        Me.skbFtpSaveTargetDirectory.Size = New System.Drawing.Size(355, 20)
        Me.skbFtpSaveTargetDirectory.StopChangeEvent = True
        Me.skbFtpSaveTargetDirectory.TabIndex = 20
        Me.skbFtpSaveTargetDirectory.TabStop = False
        Me.skbFtpSaveTargetDirectory.Text = "SoftKeyboard1"
        Me.skbFtpSaveTargetDirectory.TextIdent = ""
        Me.skbFtpSaveTargetDirectory.TextIdentCaption = ""
        Me.skbFtpSaveTargetDirectory.TextString = ""
        Me.skbFtpSaveTargetDirectory.TransparentBackground = False
        Me.skbFtpSaveTargetDirectory.UnitNo = -1
        Me.skbFtpSaveTargetDirectory.WordWrap = True
        '
        'lblFtpConnectMode
        '
        Me.lblFtpConnectMode.BackColor = System.Drawing.SystemColors.Control
        Me.lblFtpConnectMode.DataIdent = ""
        Me.lblFtpConnectMode.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblFtpConnectMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFtpConnectMode.Location = New System.Drawing.Point(30, 213)
        Me.lblFtpConnectMode.Name = "lblFtpConnectMode"
        Me.lblFtpConnectMode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFtpConnectMode.RefreshWindow = Nothing
        Me.lblFtpConnectMode.Size = New System.Drawing.Size(120, 20)
        Me.lblFtpConnectMode.StopChangeEvent = True
        Me.lblFtpConnectMode.TabIndex = 15
        Me.lblFtpConnectMode.Text = "ConnectMode :"
        Me.lblFtpConnectMode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFtpConnectMode.TextIdent = ""
        Me.lblFtpConnectMode.TransparentBackground = True
        Me.lblFtpConnectMode.UnitNo = -1
        '
        'skbFtpPassword
        '
        Me.skbFtpPassword.Caption = " "
        Me.skbFtpPassword.DataIdent = ""
        Me.skbFtpPassword.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.skbFtpPassword.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbFtpPassword.ForFileName = False
        Me.skbFtpPassword.JapaneseEnabled = True
        Me.skbFtpPassword.Location = New System.Drawing.Point(156, 162)
        Me.skbFtpPassword.MaxLength = 127
        Me.skbFtpPassword.MinLength = 0
        Me.skbFtpPassword.MultiLine = False
        Me.skbFtpPassword.Name = "skbFtpPassword"
        Me.skbFtpPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.skbFtpPassword.ReadOnly = False
        Me.skbFtpPassword.RefreshWindow = Nothing
        Me.skbFtpPassword.Size = New System.Drawing.Size(355, 20)
        Me.skbFtpPassword.StopChangeEvent = True
        Me.skbFtpPassword.TabIndex = 10
        Me.skbFtpPassword.TabStop = False
        Me.skbFtpPassword.Text = "SoftKeyboard1"
        Me.skbFtpPassword.TextIdent = ""
        Me.skbFtpPassword.TextIdentCaption = ""
        Me.skbFtpPassword.TextString = ""
        Me.skbFtpPassword.TransparentBackground = False
        Me.skbFtpPassword.UnitNo = -1
        Me.skbFtpPassword.WordWrap = True
        '
        'lblFtpPassword
        '
        Me.lblFtpPassword.BackColor = System.Drawing.SystemColors.Control
        Me.lblFtpPassword.DataIdent = ""
        Me.lblFtpPassword.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblFtpPassword.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFtpPassword.Location = New System.Drawing.Point(30, 165)
        Me.lblFtpPassword.Name = "lblFtpPassword"
        Me.lblFtpPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFtpPassword.RefreshWindow = Nothing
        Me.lblFtpPassword.Size = New System.Drawing.Size(120, 20)
        Me.lblFtpPassword.StopChangeEvent = True
        Me.lblFtpPassword.TabIndex = 9
        Me.lblFtpPassword.Text = "Password :"
        Me.lblFtpPassword.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFtpPassword.TextIdent = ""
        Me.lblFtpPassword.TransparentBackground = True
        Me.lblFtpPassword.UnitNo = -1
        '
        'skbFtpUserName
        '
        Me.skbFtpUserName.Caption = " "
        Me.skbFtpUserName.DataIdent = ""
        Me.skbFtpUserName.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.skbFtpUserName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbFtpUserName.ForFileName = False
        Me.skbFtpUserName.JapaneseEnabled = True
        Me.skbFtpUserName.Location = New System.Drawing.Point(156, 138)
        Me.skbFtpUserName.MaxLength = 127
        Me.skbFtpUserName.MinLength = 0
        Me.skbFtpUserName.MultiLine = False
        Me.skbFtpUserName.Name = "skbFtpUserName"
        Me.skbFtpUserName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbFtpUserName.ReadOnly = False
        Me.skbFtpUserName.RefreshWindow = Nothing
        Me.skbFtpUserName.Size = New System.Drawing.Size(355, 20)
        Me.skbFtpUserName.StopChangeEvent = True
        Me.skbFtpUserName.TabIndex = 8
        Me.skbFtpUserName.TabStop = False
        Me.skbFtpUserName.Text = "SoftKeyboard1"
        Me.skbFtpUserName.TextIdent = ""
        Me.skbFtpUserName.TextIdentCaption = ""
        Me.skbFtpUserName.TextString = ""
        Me.skbFtpUserName.TransparentBackground = False
        Me.skbFtpUserName.UnitNo = -1
        Me.skbFtpUserName.WordWrap = True
        '
        'lblFtpUserName
        '
        Me.lblFtpUserName.BackColor = System.Drawing.SystemColors.Control
        Me.lblFtpUserName.DataIdent = ""
        Me.lblFtpUserName.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblFtpUserName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFtpUserName.Location = New System.Drawing.Point(30, 141)
        Me.lblFtpUserName.Name = "lblFtpUserName"
        Me.lblFtpUserName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFtpUserName.RefreshWindow = Nothing
        Me.lblFtpUserName.Size = New System.Drawing.Size(120, 20)
        Me.lblFtpUserName.StopChangeEvent = True
        Me.lblFtpUserName.TabIndex = 7
        Me.lblFtpUserName.Text = "User name :"
        Me.lblFtpUserName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFtpUserName.TextIdent = ""
        Me.lblFtpUserName.TransparentBackground = True
        Me.lblFtpUserName.UnitNo = -1
        '
        'lblFtpIPAddress
        '
        Me.lblFtpIPAddress.BackColor = System.Drawing.SystemColors.Control
        Me.lblFtpIPAddress.DataIdent = ""
        Me.lblFtpIPAddress.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblFtpIPAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFtpIPAddress.Location = New System.Drawing.Point(30, 117)
        Me.lblFtpIPAddress.Name = "lblFtpIPAddress"
        Me.lblFtpIPAddress.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFtpIPAddress.RefreshWindow = Nothing
        Me.lblFtpIPAddress.Size = New System.Drawing.Size(120, 20)
        Me.lblFtpIPAddress.StopChangeEvent = True
        Me.lblFtpIPAddress.TabIndex = 5
        Me.lblFtpIPAddress.Text = "IP address :"
        Me.lblFtpIPAddress.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFtpIPAddress.TextIdent = ""
        Me.lblFtpIPAddress.TransparentBackground = True
        Me.lblFtpIPAddress.UnitNo = -1
        '
        'rdoSaveFtp
        '
        Me.rdoSaveFtp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoSaveFtp.Location = New System.Drawing.Point(14, 90)
        Me.rdoSaveFtp.Name = "rdoSaveFtp"
        Me.rdoSaveFtp.Size = New System.Drawing.Size(321, 20)
        Me.rdoSaveFtp.TabIndex = 4
        Me.rdoSaveFtp.Text = "Save ftp"
        '
        'rdoSaveFile
        '
        Me.rdoSaveFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoSaveFile.Location = New System.Drawing.Point(14, 44)
        Me.rdoSaveFile.Name = "rdoSaveFile"
        Me.rdoSaveFile.Size = New System.Drawing.Size(321, 20)
        Me.rdoSaveFile.TabIndex = 1
        Me.rdoSaveFile.Text = "Save file"
        '
        'rdoSaveMem
        '
        Me.rdoSaveMem.Checked = True
        Me.rdoSaveMem.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoSaveMem.Location = New System.Drawing.Point(14, 22)
        Me.rdoSaveMem.Name = "rdoSaveMem"
        Me.rdoSaveMem.Size = New System.Drawing.Size(321, 20)
        Me.rdoSaveMem.TabIndex = 0
        Me.rdoSaveMem.TabStop = True
        Me.rdoSaveMem.Text = "Save in system memory"
        '
        'fldImagePath
        '
        Me.fldImagePath.ConnectionSelectEnable = False
        Me.fldImagePath.DataIdent = ""
        Me.fldImagePath.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.fldImagePath.ExSupportFolder = New String() {"RAMDisk"}
        Me.fldImagePath.FolderName = "\RAMDisk\"
        Me.fldImagePath.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.fldImagePath.IsImageFolder = False
        Me.fldImagePath.IsLocalPC = False
        Me.fldImagePath.IsMemFolder = False
        Me.fldImagePath.IsUSBMemory = True
        Me.fldImagePath.Location = New System.Drawing.Point(156, 68)
        Me.fldImagePath.Name = "fldImagePath"
        Me.fldImagePath.PathTypesToDisplay = FZ_CustomControl.FolderBrowser.AllowedPaths.FileSystemFolders
        Me.fldImagePath.RefreshWindow = Nothing
        Me.fldImagePath.RootFolder = "\"
        Me.fldImagePath.ShowQuickAccess = True
        Me.fldImagePath.Size = New System.Drawing.Size(355, 20)
        Me.fldImagePath.StopChangeEvent = True
        Me.fldImagePath.TabIndex = 3
        Me.fldImagePath.TextIdent = ""
        Me.fldImagePath.TransparentBackground = False
        Me.fldImagePath.UnitNo = -1
        Me.fldImagePath.VisibleNewFolder = True
        '
        'lblImageFolder
        '
        Me.lblImageFolder.BackColor = System.Drawing.SystemColors.Control
        Me.lblImageFolder.DataIdent = ""
        Me.lblImageFolder.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblImageFolder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblImageFolder.Location = New System.Drawing.Point(30, 71)
        Me.lblImageFolder.Name = "lblImageFolder"
        Me.lblImageFolder.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblImageFolder.RefreshWindow = Nothing
        Me.lblImageFolder.Size = New System.Drawing.Size(120, 20)
        Me.lblImageFolder.StopChangeEvent = True
        Me.lblImageFolder.TabIndex = 2
        Me.lblImageFolder.Text = "Folder name"
        Me.lblImageFolder.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblImageFolder.TextIdent = ""
        Me.lblImageFolder.TransparentBackground = True
        Me.lblImageFolder.UnitNo = -1
        '
        'rdoDataCaseNG
        '
        Me.rdoDataCaseNG.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDataCaseNG.Location = New System.Drawing.Point(209, 12)
        Me.rdoDataCaseNG.Name = "rdoDataCaseNG"
        Me.rdoDataCaseNG.Size = New System.Drawing.Size(202, 20)
        Me.rdoDataCaseNG.TabIndex = 3
        Me.rdoDataCaseNG.Text = "Save in case of NG"
        '
        'rdoDataSaveAll
        '
        Me.rdoDataSaveAll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDataSaveAll.Location = New System.Drawing.Point(417, 12)
        Me.rdoDataSaveAll.Name = "rdoDataSaveAll"
        Me.rdoDataSaveAll.Size = New System.Drawing.Size(197, 20)
        Me.rdoDataSaveAll.TabIndex = 2
        Me.rdoDataSaveAll.Text = "Save all"
        '
        'rdoDataNotSave
        '
        Me.rdoDataNotSave.Checked = True
        Me.rdoDataNotSave.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDataNotSave.Location = New System.Drawing.Point(20, 12)
        Me.rdoDataNotSave.Name = "rdoDataNotSave"
        Me.rdoDataNotSave.Size = New System.Drawing.Size(183, 20)
        Me.rdoDataNotSave.TabIndex = 1
        Me.rdoDataNotSave.TabStop = True
        Me.rdoDataNotSave.Text = "Do not save"
        '
        'pnlDataSaveIn
        '
        Me.pnlDataSaveIn.BackColor = System.Drawing.SystemColors.Control
        Me.pnlDataSaveIn.Controls.Add(Me.fldDataPath)
        Me.pnlDataSaveIn.Controls.Add(Me.lblDataFolder)
        Me.pnlDataSaveIn.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlDataSaveIn.FrameWidth = 2
        Me.pnlDataSaveIn.Location = New System.Drawing.Point(6, 45)
        Me.pnlDataSaveIn.Name = "pnlDataSaveIn"
        Me.pnlDataSaveIn.Size = New System.Drawing.Size(608, 59)
        Me.pnlDataSaveIn.TabIndex = 6
        Me.pnlDataSaveIn.TextIdent = ""
        Me.pnlDataSaveIn.TitleColor = System.Drawing.Color.Black
        Me.pnlDataSaveIn.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlDataSaveIn.TitleText = "Save in"
        Me.pnlDataSaveIn.TransparentBackground = False
        '
        'fldDataPath
        '
        Me.fldDataPath.ConnectionSelectEnable = False
        Me.fldDataPath.DataIdent = ""
        Me.fldDataPath.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.fldDataPath.ExSupportFolder = New String() {"RAMDisk"}
        Me.fldDataPath.FolderName = "\RAMDisk\"
        Me.fldDataPath.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.fldDataPath.IsImageFolder = False
        Me.fldDataPath.IsLocalPC = False
        Me.fldDataPath.IsMemFolder = False
        Me.fldDataPath.IsUSBMemory = True
        Me.fldDataPath.Location = New System.Drawing.Point(121, 25)
        Me.fldDataPath.Name = "fldDataPath"
        Me.fldDataPath.PathTypesToDisplay = FZ_CustomControl.FolderBrowser.AllowedPaths.FileSystemFolders
        Me.fldDataPath.RefreshWindow = Nothing
        Me.fldDataPath.RootFolder = "\"
        Me.fldDataPath.ShowQuickAccess = True
        Me.fldDataPath.Size = New System.Drawing.Size(475, 20)
        Me.fldDataPath.StopChangeEvent = True
        Me.fldDataPath.TabIndex = 5
        Me.fldDataPath.TextIdent = ""
        Me.fldDataPath.TransparentBackground = False
        Me.fldDataPath.UnitNo = -1
        Me.fldDataPath.VisibleNewFolder = True
        '
        'lblDataFolder
        '
        Me.lblDataFolder.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataFolder.DataIdent = ""
        Me.lblDataFolder.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblDataFolder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataFolder.Location = New System.Drawing.Point(14, 25)
        Me.lblDataFolder.Name = "lblDataFolder"
        Me.lblDataFolder.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataFolder.RefreshWindow = Nothing
        Me.lblDataFolder.Size = New System.Drawing.Size(101, 20)
        Me.lblDataFolder.StopChangeEvent = True
        Me.lblDataFolder.TabIndex = 4
        Me.lblDataFolder.Text = "Folder name"
        Me.lblDataFolder.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataFolder.TextIdent = ""
        Me.lblDataFolder.TransparentBackground = True
        Me.lblDataFolder.UnitNo = -1
        '
        'TabSwitchBtn
        '
        Me.TabSwitchBtn.ButtonImageDisabled = CType(resources.GetObject("TabSwitchBtn.ButtonImageDisabled"), System.Drawing.Image)
        Me.TabSwitchBtn.ButtonImageOFF = CType(resources.GetObject("TabSwitchBtn.ButtonImageOFF"), System.Drawing.Image)
        Me.TabSwitchBtn.ButtonImageON = CType(resources.GetObject("TabSwitchBtn.ButtonImageON"), System.Drawing.Image)
        Me.TabSwitchBtn.Location = New System.Drawing.Point(0, -1)
        Me.TabSwitchBtn.Name = "TabSwitchBtn"
        Me.TabSwitchBtn.Size = New System.Drawing.Size(678, 39)
        Me.TabSwitchBtn.TabControl = Nothing
        Me.TabSwitchBtn.TabIndex = 19
        '
        'tabLogging
        '
        Me.tabLogging.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tabLogging.Controls.Add(Me.tabImage)
        Me.tabLogging.Controls.Add(Me.tabData)
        Me.tabLogging.Location = New System.Drawing.Point(-2, 16)
        Me.tabLogging.Name = "tabLogging"
        Me.tabLogging.SelectedIndex = 0
        Me.tabLogging.Size = New System.Drawing.Size(756, 530)
        Me.tabLogging.TabIndex = 20
        '
        'tabImage
        '
        Me.tabImage.AutoScroll = True
        Me.tabImage.Controls.Add(Me.pnlImageFolderAllocation)
        Me.tabImage.Controls.Add(Me.pnlImageFileName)
        Me.tabImage.Controls.Add(Me.pnlImageLoggingType)
        Me.tabImage.Controls.Add(Me.pnlImageFormat)
        Me.tabImage.Controls.Add(Me.pnlMeasureMode)
        Me.tabImage.Controls.Add(Me.rdoImgCaseNG)
        Me.tabImage.Controls.Add(Me.rdoImgSaveAll)
        Me.tabImage.Controls.Add(Me.rdoImgNotSave)
        Me.tabImage.Controls.Add(Me.pnlImgSaveIn)
        Me.tabImage.Location = New System.Drawing.Point(4, 23)
        Me.tabImage.Name = "tabImage"
        Me.tabImage.Size = New System.Drawing.Size(748, 503)
        Me.tabImage.TabIndex = 1
        Me.tabImage.Text = "Image"
        '
        'tabData
        '
        Me.tabData.Controls.Add(Me.rdoDataCaseNG)
        Me.tabData.Controls.Add(Me.rdoDataSaveAll)
        Me.tabData.Controls.Add(Me.rdoDataNotSave)
        Me.tabData.Controls.Add(Me.pnlDataSaveIn)
        Me.tabData.Location = New System.Drawing.Point(4, 23)
        Me.tabData.Name = "tabData"
        Me.tabData.Size = New System.Drawing.Size(748, 503)
        Me.tabData.TabIndex = 0
        Me.tabData.Text = "Data"
        '
        'LoggingSettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabSwitchBtn)
        Me.Controls.Add(Me.tabLogging)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LoggingSettingForm"
        Me.Text = "LoggingSettingForm"
        Me.Controls.SetChildIndex(Me.tabLogging, 0)
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Controls.SetChildIndex(Me.TabSwitchBtn, 0)
        Me.pnlImageFolderAllocation.ResumeLayout(False)
        Me.pnlImageFileName.ResumeLayout(False)
        Me.pnlImageLoggingType.ResumeLayout(False)
        Me.pnlImageFormat.ResumeLayout(False)
        Me.pnlMeasureMode.ResumeLayout(False)
        Me.pnlImgSaveIn.ResumeLayout(False)
        Me.pnlFtpConnectMode.ResumeLayout(False)
        Me.pnlDataSaveIn.ResumeLayout(False)
        Me.tabLogging.ResumeLayout(False)
        Me.tabImage.ResumeLayout(False)
        Me.tabData.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rdoImgCaseNG As System.Windows.Forms.RadioButton
    Friend WithEvents rdoImgSaveAll As System.Windows.Forms.RadioButton
    Friend WithEvents rdoImgNotSave As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDataCaseNG As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDataSaveAll As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDataNotSave As System.Windows.Forms.RadioButton
    Friend WithEvents lblImageFolder As FZ_CustomControl.LabelEx
    Friend WithEvents fldImagePath As FZ_CustomControl.FolderBrowser
    Friend WithEvents fldDataPath As FZ_CustomControl.FolderBrowser
    Friend WithEvents lblDataFolder As FZ_CustomControl.LabelEx
    Friend WithEvents pnlMeasureMode As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoMeasurePriority As System.Windows.Forms.RadioButton
    Friend WithEvents rdoLoggingPriority As System.Windows.Forms.RadioButton
    Friend WithEvents pnlImgSaveIn As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoSaveFile As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSaveMem As System.Windows.Forms.RadioButton
    Friend WithEvents pnlDataSaveIn As FZ_CustomControl.GroupPanel
    Friend WithEvents skbImagePrefix As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents lblImagePrefix As FZ_CustomControl.LabelEx
    Friend WithEvents chkSwitchJudge As System.Windows.Forms.CheckBox
    Friend WithEvents chkSwitchScn As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseSceneNameFolder As System.Windows.Forms.CheckBox
    Friend WithEvents pnlImageFormat As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoFileFormatBFZ As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFileFormatIFZ As System.Windows.Forms.RadioButton
    Friend WithEvents pnlImageLoggingType As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoimageLoggingTypeMultiple As System.Windows.Forms.RadioButton
    Friend WithEvents rdoimageLoggingTypeSingle As System.Windows.Forms.RadioButton
    Friend WithEvents TabSwitchBtn As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tabLogging As System.Windows.Forms.TabControl
    Friend WithEvents tabData As System.Windows.Forms.TabPage
    Friend WithEvents tabImage As System.Windows.Forms.TabPage
    Friend WithEvents rdoSaveFtp As System.Windows.Forms.RadioButton
    Friend WithEvents skbFtpSaveTargetDirectory As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents lblFtpConnectMode As FZ_CustomControl.LabelEx
    Friend WithEvents skbFtpPassword As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents lblFtpPassword As FZ_CustomControl.LabelEx
    Friend WithEvents skbFtpUserName As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents lblFtpUserName As FZ_CustomControl.LabelEx
    Friend WithEvents lblFtpIPAddress As FZ_CustomControl.LabelEx
    Friend WithEvents lblFtpPortNumber As FZ_CustomControl.LabelEx
    Friend WithEvents numFtpPortNumber As FZ_CustomControl.NumericBox
    Friend WithEvents lblFtpSaveTargetDirectory As FZ_CustomControl.LabelEx
    Friend WithEvents rdoFtpConnectModePassive As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFtpConnectModeActive As System.Windows.Forms.RadioButton
    Friend WithEvents pnlFtpConnectMode As System.Windows.Forms.Panel
    Friend WithEvents pnlImageFolderAllocation As FZ_CustomControl.GroupPanel
    Friend WithEvents pnlImageFileName As FZ_CustomControl.GroupPanel
    Friend WithEvents numFtpIP4 As FZ_CustomControl.NumericBox
    Friend WithEvents numFtpIP3 As FZ_CustomControl.NumericBox
    Friend WithEvents numFtpIP2 As FZ_CustomControl.NumericBox
    Friend WithEvents numFtpIP1 As FZ_CustomControl.NumericBox
    Friend WithEvents rdoFileFormatJFZ As System.Windows.Forms.RadioButton
    Friend WithEvents sldJpegQuality As FZ_CustomControl.SliderSet
    Friend WithEvents lblJpegQuarity As FZ_CustomControl.LabelEx
    Friend WithEvents lblPNGLevel As FZ_CustomControl.LabelEx
    Friend WithEvents rdoFileFormatPFZ As System.Windows.Forms.RadioButton
    Friend WithEvents sldPNGLevel As FZ_CustomControl.SliderSet
End Class
