Imports FZ_FormBase
Imports FZ_PanDAForm

Imports FZ_CustomControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileSaveForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileSaveForm))
        Me.tabFileSave = New System.Windows.Forms.TabControl
        Me.tabLogging = New System.Windows.Forms.TabPage
        Me.pnlDestination = New FZ_CustomControl.GroupPanel
        Me.sldJpegQuality = New FZ_CustomControl.SliderSet
        Me.rdImgTypeJpeg = New FZ_CustomControl.RadioButtonEx
        Me.rdImgTypeBmp = New FZ_CustomControl.RadioButtonEx
        Me.fldDestFolder = New FZ_CustomControl.FolderBrowser
        Me.lblDestFolder = New FZ_CustomControl.LabelEx
        Me.pnlLogTarget = New FZ_CustomControl.GroupPanel
        Me.cmbLogging = New FZ_CustomControl.ComboBoxEx
        Me.rdoLogSelect = New System.Windows.Forms.RadioButton
        Me.rdoLogAll = New System.Windows.Forms.RadioButton
        Me.tabFile = New System.Windows.Forms.TabPage
        Me.pnlFileTarget = New FZ_CustomControl.GroupPanel
        Me.fldFile = New FZ_CustomControl.FolderBrowser
        Me.dlgFile = New FZ_CustomControl.FileDialog
        Me.rdoFile = New System.Windows.Forms.RadioButton
        Me.chkDelete = New System.Windows.Forms.CheckBox
        Me.rdoFolder = New System.Windows.Forms.RadioButton
        Me.btnHelp = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnTabSwitch = New FZ_CustomControl.TabSwitchButtons
        Me.sldPNGLevel = New FZ_CustomControl.SliderSet
        Me.rdImgTypePng = New FZ_CustomControl.RadioButtonEx
        Me.lblCompressionLevel = New FZ_CustomControl.LabelEx
        Me.lblImageQuality = New FZ_CustomControl.LabelEx
        Me.tabFileSave.SuspendLayout()
        Me.tabLogging.SuspendLayout()
        Me.pnlDestination.SuspendLayout()
        Me.pnlLogTarget.SuspendLayout()
        Me.tabFile.SuspendLayout()
        Me.pnlFileTarget.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabFileSave
        '
        Me.tabFileSave.Controls.Add(Me.tabLogging)
        Me.tabFileSave.Controls.Add(Me.tabFile)
        Me.tabFileSave.Location = New System.Drawing.Point(20, 29)
        Me.tabFileSave.Name = "tabFileSave"
        Me.tabFileSave.SelectedIndex = 0
        Me.tabFileSave.Size = New System.Drawing.Size(480, 434)
        Me.tabFileSave.TabIndex = 0
        '
        'tabLogging
        '
        Me.tabLogging.Controls.Add(Me.pnlDestination)
        Me.tabLogging.Controls.Add(Me.pnlLogTarget)
        Me.tabLogging.Location = New System.Drawing.Point(4, 25)
        Me.tabLogging.Name = "tabLogging"
        Me.tabLogging.Size = New System.Drawing.Size(472, 405)
        Me.tabLogging.Text = "Logging"
        '
        'pnlDestination
        '
        Me.pnlDestination.Controls.Add(Me.lblImageQuality)
        Me.pnlDestination.Controls.Add(Me.lblCompressionLevel)
        Me.pnlDestination.Controls.Add(Me.sldPNGLevel)
        Me.pnlDestination.Controls.Add(Me.rdImgTypePng)
        Me.pnlDestination.Controls.Add(Me.sldJpegQuality)
        Me.pnlDestination.Controls.Add(Me.rdImgTypeJpeg)
        Me.pnlDestination.Controls.Add(Me.rdImgTypeBmp)
        Me.pnlDestination.Controls.Add(Me.fldDestFolder)
        Me.pnlDestination.Controls.Add(Me.lblDestFolder)
        Me.pnlDestination.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlDestination.FrameWidth = 2
        Me.pnlDestination.Location = New System.Drawing.Point(10, 140)
        Me.pnlDestination.Name = "pnlDestination"
        Me.pnlDestination.Size = New System.Drawing.Size(450, 196)
        Me.pnlDestination.TextIdent = ""
        Me.pnlDestination.TitleColor = System.Drawing.Color.Black
        Me.pnlDestination.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlDestination.TitleText = "Destination"
        Me.pnlDestination.TransparentBackground = False
        '
        'sldJpegQuality
        '
        Me.sldJpegQuality.DataIdent = "jpegQuality"
        Me.sldJpegQuality.DataType = FZ_CustomControl.DATATYPE.tInteger
        Me.sldJpegQuality.DecimalDigits = 0
        Me.sldJpegQuality.Enabled = False
        Me.sldJpegQuality.Interval = 100
        Me.sldJpegQuality.LargeChange = 10
        Me.sldJpegQuality.Location = New System.Drawing.Point(141, 106)
        Me.sldJpegQuality.MaxValue = 100
        Me.sldJpegQuality.Measurement = 100
        Me.sldJpegQuality.MinValue = 0
        Me.sldJpegQuality.Name = "sldJpegQuality"
        Me.sldJpegQuality.PushMargin = 500
        Me.sldJpegQuality.RefreshWindow = Nothing
        Me.sldJpegQuality.Size = New System.Drawing.Size(293, 45)
        Me.sldJpegQuality.SliderStyle = FZ_CustomControl.ARRAYSTYLE.VERTICAL
        Me.sldJpegQuality.SmallChange = 1
        Me.sldJpegQuality.StopChangeEvent = True
        Me.sldJpegQuality.TabIndex = 20
        Me.sldJpegQuality.TabStop = False
        Me.sldJpegQuality.Text = "SliderSet1"
        Me.sldJpegQuality.TextIdent = ""
        Me.sldJpegQuality.TickFrequency = 10
        Me.sldJpegQuality.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldJpegQuality.Title = ""
        Me.sldJpegQuality.TrackBarOnly = False
        Me.sldJpegQuality.TransparentBackground = True
        Me.sldJpegQuality.UnitNo = -1
        Me.sldJpegQuality.ZeroPaddingIgnored = False
        '
        'rdImgTypeJpeg
        '
        Me.rdImgTypeJpeg.DataIdent = "imageFormat"
        Me.rdImgTypeJpeg.DataType = FZ_CustomControl.DATATYPE.tInteger
        Me.rdImgTypeJpeg.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdImgTypeJpeg.Location = New System.Drawing.Point(20, 110)
        Me.rdImgTypeJpeg.Name = "rdImgTypeJpeg"
        Me.rdImgTypeJpeg.RefreshWindow = Nothing
        Me.rdImgTypeJpeg.Size = New System.Drawing.Size(66, 18)
        Me.rdImgTypeJpeg.TabIndex = 19
        Me.rdImgTypeJpeg.TabStop = False
        Me.rdImgTypeJpeg.Text = "Jpeg"
        Me.rdImgTypeJpeg.TextIdent = ""
        Me.rdImgTypeJpeg.TransparentBackground = True
        Me.rdImgTypeJpeg.UnitNo = -1
        Me.rdImgTypeJpeg.Value = 1
        '
        'rdImgTypeBmp
        '
        Me.rdImgTypeBmp.Checked = True
        Me.rdImgTypeBmp.DataIdent = "imageFormat"
        Me.rdImgTypeBmp.DataType = FZ_CustomControl.DATATYPE.tInteger
        Me.rdImgTypeBmp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdImgTypeBmp.Location = New System.Drawing.Point(20, 71)
        Me.rdImgTypeBmp.Name = "rdImgTypeBmp"
        Me.rdImgTypeBmp.RefreshWindow = Nothing
        Me.rdImgTypeBmp.Size = New System.Drawing.Size(160, 20)
        Me.rdImgTypeBmp.TabIndex = 18
        Me.rdImgTypeBmp.Text = "ビットマップ"
        Me.rdImgTypeBmp.TextIdent = ""
        Me.rdImgTypeBmp.TransparentBackground = True
        Me.rdImgTypeBmp.UnitNo = -1
        Me.rdImgTypeBmp.Value = 0
        '
        'fldDestFolder
        '
        Me.fldDestFolder.ConnectionSelectEnable = False
        Me.fldDestFolder.DataIdent = ""
        Me.fldDestFolder.DataType = FZ_CustomControl.DATATYPE.none
        Me.fldDestFolder.ExSupportFolder = New String() {"RAMDisk"}
        Me.fldDestFolder.FolderName = ""
        Me.fldDestFolder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.fldDestFolder.IsImageFolder = False
        Me.fldDestFolder.IsLocalPC = False
        Me.fldDestFolder.IsMemFolder = False
        Me.fldDestFolder.IsUSBMemory = True
        Me.fldDestFolder.Location = New System.Drawing.Point(130, 30)
        Me.fldDestFolder.Name = "fldDestFolder"
        Me.fldDestFolder.PathTypesToDisplay = CType(0, Short)
        Me.fldDestFolder.RefreshWindow = Nothing
        Me.fldDestFolder.RootFolder = "\"
        Me.fldDestFolder.ShowQuickAccess = True
        Me.fldDestFolder.Size = New System.Drawing.Size(300, 20)
        Me.fldDestFolder.StopChangeEvent = True
        Me.fldDestFolder.TabIndex = 2
        Me.fldDestFolder.TextIdent = ""
        Me.fldDestFolder.TransparentBackground = False
        Me.fldDestFolder.UnitNo = -1
        Me.fldDestFolder.VisibleNewFolder = True
        Me.fldDestFolder.ZeroPaddingIgnored = False
        '
        'lblDestFolder
        '
        Me.lblDestFolder.DataIdent = ""
        Me.lblDestFolder.DataType = FZ_CustomControl.DATATYPE.none
        Me.lblDestFolder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDestFolder.Location = New System.Drawing.Point(20, 30)
        Me.lblDestFolder.Name = "lblDestFolder"
        Me.lblDestFolder.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDestFolder.RefreshWindow = Nothing
        Me.lblDestFolder.Size = New System.Drawing.Size(110, 20)
        Me.lblDestFolder.StopChangeEvent = True
        Me.lblDestFolder.TabIndex = 1
        Me.lblDestFolder.Text = "FolderName"
        Me.lblDestFolder.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDestFolder.TextIdent = ""
        Me.lblDestFolder.TransparentBackground = True
        Me.lblDestFolder.UnitNo = -1
        '
        'pnlLogTarget
        '
        Me.pnlLogTarget.Controls.Add(Me.cmbLogging)
        Me.pnlLogTarget.Controls.Add(Me.rdoLogSelect)
        Me.pnlLogTarget.Controls.Add(Me.rdoLogAll)
        Me.pnlLogTarget.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlLogTarget.FrameWidth = 2
        Me.pnlLogTarget.Location = New System.Drawing.Point(10, 10)
        Me.pnlLogTarget.Name = "pnlLogTarget"
        Me.pnlLogTarget.Size = New System.Drawing.Size(450, 120)
        Me.pnlLogTarget.TextIdent = ""
        Me.pnlLogTarget.TitleColor = System.Drawing.Color.Black
        Me.pnlLogTarget.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlLogTarget.TitleText = "Target"
        Me.pnlLogTarget.TransparentBackground = False
        '
        'cmbLogging
        '
        Me.cmbLogging.DataIdent = ""
        Me.cmbLogging.DataType = FZ_CustomControl.DATATYPE.none
        Me.cmbLogging.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbLogging.Location = New System.Drawing.Point(190, 65)
        Me.cmbLogging.Name = "cmbLogging"
        Me.cmbLogging.RefreshWindow = Nothing
        Me.cmbLogging.Size = New System.Drawing.Size(240, 20)
        Me.cmbLogging.TabIndex = 5
        Me.cmbLogging.UnitNo = -1
        '
        'rdoLogSelect
        '
        Me.rdoLogSelect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoLogSelect.Location = New System.Drawing.Point(20, 65)
        Me.rdoLogSelect.Name = "rdoLogSelect"
        Me.rdoLogSelect.Size = New System.Drawing.Size(164, 20)
        Me.rdoLogSelect.TabIndex = 2
        Me.rdoLogSelect.TabStop = False
        Me.rdoLogSelect.Text = "LoggingImageSelect"
        '
        'rdoLogAll
        '
        Me.rdoLogAll.Checked = True
        Me.rdoLogAll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoLogAll.Location = New System.Drawing.Point(20, 30)
        Me.rdoLogAll.Name = "rdoLogAll"
        Me.rdoLogAll.Size = New System.Drawing.Size(276, 20)
        Me.rdoLogAll.TabIndex = 1
        Me.rdoLogAll.Text = "AllLoggingImage"
        '
        'tabFile
        '
        Me.tabFile.Controls.Add(Me.pnlFileTarget)
        Me.tabFile.Location = New System.Drawing.Point(4, 25)
        Me.tabFile.Name = "tabFile"
        Me.tabFile.Size = New System.Drawing.Size(472, 405)
        Me.tabFile.Text = "File"
        '
        'pnlFileTarget
        '
        Me.pnlFileTarget.Controls.Add(Me.fldFile)
        Me.pnlFileTarget.Controls.Add(Me.dlgFile)
        Me.pnlFileTarget.Controls.Add(Me.rdoFile)
        Me.pnlFileTarget.Controls.Add(Me.chkDelete)
        Me.pnlFileTarget.Controls.Add(Me.rdoFolder)
        Me.pnlFileTarget.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlFileTarget.FrameWidth = 2
        Me.pnlFileTarget.Location = New System.Drawing.Point(10, 10)
        Me.pnlFileTarget.Name = "pnlFileTarget"
        Me.pnlFileTarget.Size = New System.Drawing.Size(450, 180)
        Me.pnlFileTarget.TextIdent = ""
        Me.pnlFileTarget.TitleColor = System.Drawing.Color.Black
        Me.pnlFileTarget.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlFileTarget.TitleText = "Target"
        Me.pnlFileTarget.TransparentBackground = False
        '
        'fldFile
        '
        Me.fldFile.ConnectionSelectEnable = False
        Me.fldFile.DataIdent = ""
        Me.fldFile.DataType = FZ_CustomControl.DATATYPE.none
        Me.fldFile.ExSupportFolder = New String() {"RAMDisk"}
        Me.fldFile.FolderName = ""
        Me.fldFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.fldFile.IsImageFolder = False
        Me.fldFile.IsLocalPC = False
        Me.fldFile.IsMemFolder = False
        Me.fldFile.IsUSBMemory = True
        Me.fldFile.Location = New System.Drawing.Point(180, 30)
        Me.fldFile.Name = "fldFile"
        Me.fldFile.PathTypesToDisplay = CType(0, Short)
        Me.fldFile.RefreshWindow = Nothing
        Me.fldFile.RootFolder = "\"
        Me.fldFile.ShowQuickAccess = True
        Me.fldFile.Size = New System.Drawing.Size(250, 20)
        Me.fldFile.StopChangeEvent = True
        Me.fldFile.TabIndex = 7
        Me.fldFile.TextIdent = ""
        Me.fldFile.TransparentBackground = False
        Me.fldFile.UnitNo = -1
        Me.fldFile.VisibleNewFolder = True
        Me.fldFile.ZeroPaddingIgnored = False
        '
        'dlgFile
        '
        Me.dlgFile.DataIdent = ""
        Me.dlgFile.DataType = FZ_CustomControl.DATATYPE.none
        Me.dlgFile.ExSupportFolder = New String() {"RAMDisk"}
        Me.dlgFile.FileName = ""
        Me.dlgFile.Filter = "画像ファイル|*.bmp|全てのファイル|*.*"
        Me.dlgFile.FilterIndex = 0
        Me.dlgFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.dlgFile.IsImage = False
        Me.dlgFile.IsLocalPC = False
        Me.dlgFile.IsMem = False
        Me.dlgFile.IsUSBMemory = True
        Me.dlgFile.Location = New System.Drawing.Point(180, 80)
        Me.dlgFile.ModeOpen = True
        Me.dlgFile.Name = "dlgFile"
        Me.dlgFile.PathTypesToDisplay = CType(0, Short)
        Me.dlgFile.PreviewEnabled = True
        Me.dlgFile.RefreshWindow = Nothing
        Me.dlgFile.RootFolder = "\"
        Me.dlgFile.ShowQuickAccess = True
        Me.dlgFile.Size = New System.Drawing.Size(250, 20)
        Me.dlgFile.StopChangeEvent = True
        Me.dlgFile.TabIndex = 6
        Me.dlgFile.TextIdent = ""
        Me.dlgFile.TextIdentFilter = ""
        Me.dlgFile.TransparentBackground = False
        Me.dlgFile.UnitNo = -1
        Me.dlgFile.ZeroPaddingIgnored = False
        '
        'rdoFile
        '
        Me.rdoFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoFile.Location = New System.Drawing.Point(20, 80)
        Me.rdoFile.Name = "rdoFile"
        Me.rdoFile.Size = New System.Drawing.Size(135, 20)
        Me.rdoFile.TabIndex = 3
        Me.rdoFile.TabStop = False
        Me.rdoFile.Text = "File"
        '
        'chkDelete
        '
        Me.chkDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkDelete.Location = New System.Drawing.Point(20, 132)
        Me.chkDelete.Name = "chkDelete"
        Me.chkDelete.Size = New System.Drawing.Size(291, 20)
        Me.chkDelete.TabIndex = 1
        Me.chkDelete.Text = "Delete"
        '
        'rdoFolder
        '
        Me.rdoFolder.Checked = True
        Me.rdoFolder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoFolder.Location = New System.Drawing.Point(20, 30)
        Me.rdoFolder.Name = "rdoFolder"
        Me.rdoFolder.Size = New System.Drawing.Size(150, 20)
        Me.rdoFolder.TabIndex = 0
        Me.rdoFolder.Text = "Folder"
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.toggle
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.none
        Me.btnHelp.DropDownMenu = Nothing
        Me.btnHelp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnHelp.Icon = Nothing
        Me.btnHelp.IconDisabled = Nothing
        Me.btnHelp.ImageDisabled = CType(resources.GetObject("btnHelp.ImageDisabled"), System.Drawing.Image)
        Me.btnHelp.ImageEnabledOFF = CType(resources.GetObject("btnHelp.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnHelp.ImageEnabledON = CType(resources.GetObject("btnHelp.ImageEnabledON"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(20, 469)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.RefreshWindow = Nothing
        Me.btnHelp.Size = New System.Drawing.Size(80, 40)
        Me.btnHelp.StopChangeEvent = True
        Me.btnHelp.TabIndex = 3
        Me.btnHelp.Text = "Help"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHelp.TextIdent = ""
        Me.btnHelp.TransparentBackground = False
        Me.btnHelp.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.toggle
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.none
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(420, 469)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.toggle
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.none
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(330, 469)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'btnTabSwitch
        '
        Me.btnTabSwitch.ButtonImageDisabled = CType(resources.GetObject("btnTabSwitch.ButtonImageDisabled"), System.Drawing.Image)
        Me.btnTabSwitch.ButtonImageOFF = CType(resources.GetObject("btnTabSwitch.ButtonImageOFF"), System.Drawing.Image)
        Me.btnTabSwitch.ButtonImageON = CType(resources.GetObject("btnTabSwitch.ButtonImageON"), System.Drawing.Image)
        Me.btnTabSwitch.ButtonWidth = 160
        Me.btnTabSwitch.Location = New System.Drawing.Point(20, 19)
        Me.btnTabSwitch.Name = "btnTabSwitch"
        Me.btnTabSwitch.Size = New System.Drawing.Size(480, 35)
        Me.btnTabSwitch.TabControl = Nothing
        Me.btnTabSwitch.TabIndex = 4
        '
        'sldPNGLevel
        '
        Me.sldPNGLevel.DataIdent = ""
        Me.sldPNGLevel.DataType = FZ_CustomControl.DATATYPE.none
        Me.sldPNGLevel.DecimalDigits = 0
        Me.sldPNGLevel.Enabled = False
        Me.sldPNGLevel.Interval = 100
        Me.sldPNGLevel.LargeChange = 2
        Me.sldPNGLevel.Location = New System.Drawing.Point(141, 147)
        Me.sldPNGLevel.MaxValue = 9
        Me.sldPNGLevel.Measurement = 1
        Me.sldPNGLevel.MinValue = 0
        Me.sldPNGLevel.Name = "sldPNGLevel"
        Me.sldPNGLevel.PushMargin = 500
        Me.sldPNGLevel.RefreshWindow = Nothing
        Me.sldPNGLevel.Size = New System.Drawing.Size(293, 45)
        Me.sldPNGLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.VERTICAL
        Me.sldPNGLevel.SmallChange = 1
        Me.sldPNGLevel.StopChangeEvent = True
        Me.sldPNGLevel.TabIndex = 22
        Me.sldPNGLevel.TabStop = False
        Me.sldPNGLevel.Text = "SliderSet1"
        Me.sldPNGLevel.TextIdent = ""
        Me.sldPNGLevel.TickFrequency = 1
        Me.sldPNGLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldPNGLevel.Title = ""
        Me.sldPNGLevel.TrackBarOnly = False
        Me.sldPNGLevel.TransparentBackground = True
        Me.sldPNGLevel.UnitNo = -1
        Me.sldPNGLevel.ZeroPaddingIgnored = False
        '
        'rdImgTypePng
        '
        Me.rdImgTypePng.DataIdent = "imageFormat"
        Me.rdImgTypePng.DataType = FZ_CustomControl.DATATYPE.tInteger
        Me.rdImgTypePng.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdImgTypePng.Location = New System.Drawing.Point(20, 151)
        Me.rdImgTypePng.Name = "rdImgTypePng"
        Me.rdImgTypePng.RefreshWindow = Nothing
        Me.rdImgTypePng.Size = New System.Drawing.Size(66, 18)
        Me.rdImgTypePng.TabIndex = 21
        Me.rdImgTypePng.TabStop = False
        Me.rdImgTypePng.Text = "PNG"
        Me.rdImgTypePng.TextIdent = ""
        Me.rdImgTypePng.TransparentBackground = True
        Me.rdImgTypePng.UnitNo = -1
        Me.rdImgTypePng.Value = 2
        '
        'lblCompressionLevel
        '
        Me.lblCompressionLevel.DataIdent = ""
        Me.lblCompressionLevel.DataType = FZ_CustomControl.DATATYPE.none
        Me.lblCompressionLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCompressionLevel.Location = New System.Drawing.Point(87, 152)
        Me.lblCompressionLevel.Name = "lblCompressionLevel"
        Me.lblCompressionLevel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCompressionLevel.RefreshWindow = Nothing
        Me.lblCompressionLevel.Size = New System.Drawing.Size(137, 21)
        Me.lblCompressionLevel.StopChangeEvent = True
        Me.lblCompressionLevel.TabIndex = 23
        Me.lblCompressionLevel.Text = "圧縮レベル"
        Me.lblCompressionLevel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCompressionLevel.TextIdent = ""
        Me.lblCompressionLevel.TransparentBackground = True
        Me.lblCompressionLevel.UnitNo = -1
        '
        'lblImageQuality
        '
        Me.lblImageQuality.DataIdent = ""
        Me.lblImageQuality.DataType = FZ_CustomControl.DATATYPE.none
        Me.lblImageQuality.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblImageQuality.Location = New System.Drawing.Point(87, 111)
        Me.lblImageQuality.Name = "lblImageQuality"
        Me.lblImageQuality.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblImageQuality.RefreshWindow = Nothing
        Me.lblImageQuality.Size = New System.Drawing.Size(137, 21)
        Me.lblImageQuality.StopChangeEvent = True
        Me.lblImageQuality.TabIndex = 24
        Me.lblImageQuality.Text = "画質"
        Me.lblImageQuality.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblImageQuality.TextIdent = ""
        Me.lblImageQuality.TransparentBackground = True
        Me.lblImageQuality.UnitNo = -1
        '
        'FileSaveForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(518, 524)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.tabFileSave)
        Me.Controls.Add(Me.btnTabSwitch)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FileSaveForm"
        Me.Text = "FileSaveForm"
        Me.tabFileSave.ResumeLayout(False)
        Me.tabLogging.ResumeLayout(False)
        Me.pnlDestination.ResumeLayout(False)
        Me.pnlLogTarget.ResumeLayout(False)
        Me.tabFile.ResumeLayout(False)
        Me.pnlFileTarget.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tabFileSave As System.Windows.Forms.TabControl
    Friend WithEvents tabLogging As System.Windows.Forms.TabPage
    Friend WithEvents pnlDestination As FZ_CustomControl.GroupPanel
    Friend WithEvents pnlLogTarget As FZ_CustomControl.GroupPanel
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnHelp As FZ_CustomControl.ImageButton
    Friend WithEvents rdoLogSelect As System.Windows.Forms.RadioButton
    Friend WithEvents rdoLogAll As System.Windows.Forms.RadioButton
    Friend WithEvents lblDestFolder As FZ_CustomControl.LabelEx
    Friend WithEvents fldDestFolder As FZ_CustomControl.FolderBrowser
    Friend WithEvents btnTabSwitch As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents cmbLogging As FZ_CustomControl.ComboBoxEx
    Friend WithEvents tabFile As System.Windows.Forms.TabPage
    Friend WithEvents pnlFileTarget As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoFile As System.Windows.Forms.RadioButton
    Friend WithEvents chkDelete As System.Windows.Forms.CheckBox
    Friend WithEvents rdoFolder As System.Windows.Forms.RadioButton
    Friend WithEvents dlgFile As FZ_CustomControl.FileDialog
    Friend WithEvents fldFile As FZ_CustomControl.FolderBrowser
    Friend WithEvents sldJpegQuality As FZ_CustomControl.SliderSet
    Friend WithEvents rdImgTypeJpeg As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdImgTypeBmp As FZ_CustomControl.RadioButtonEx
    Friend WithEvents sldPNGLevel As FZ_CustomControl.SliderSet
    Friend WithEvents rdImgTypePng As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblCompressionLevel As FZ_CustomControl.LabelEx
    Friend WithEvents lblImageQuality As FZ_CustomControl.LabelEx
End Class
