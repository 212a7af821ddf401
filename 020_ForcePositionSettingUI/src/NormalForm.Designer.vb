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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabDataSetting = New System.Windows.Forms.TabPage()
        Me.grpForcePositionSetting = New FZ_CustomControl.GroupPanel()
        Me.skbComment = New FZ_CustomControl.SoftKeyboard2()
        Me.lblComment = New FZ_CustomControl.LabelEx()
        Me.chkDetailSetting = New FZ_CustomControl.CheckBoxEx()
        Me.chkDisplayImageGuide = New FZ_CustomControl.CheckBoxEx()
        Me.imgGuide = New FZ_CustomControl.SetupImageWindow()
        Me.grpImageGuideSetting = New FZ_CustomControl.GroupPanel()
        Me.rdoModelImage = New FZ_CustomControl.RadioButtonEx()
        Me.lblImageGuideSettingType = New FZ_CustomControl.LabelEx()
        Me.btnDisplaySetting = New FZ_CustomControl.ImageButton()
        Me.grpFileSetting = New FZ_CustomControl.GroupPanel()
        Me.btnDetailSetting = New FZ_CustomControl.ImageButton()
        Me.fdlImageFilePath = New FZ_CustomControl.FileDialog()
        Me.valCameraNo = New FZ_CustomControl.ValueSetControl()
        Me.lblCameraNo = New FZ_CustomControl.LabelEx()
        Me.lblImageFilePath = New FZ_CustomControl.LabelEx()
        Me.valCaptureNo = New FZ_CustomControl.ValueSetControl()
        Me.lblCaptureNo = New FZ_CustomControl.LabelEx()
        Me.rdoFileImage = New FZ_CustomControl.RadioButtonEx()
        Me.rdoOnePoint = New FZ_CustomControl.RadioButtonEx()
        Me.lblPosSettingType = New FZ_CustomControl.LabelEx()
        Me.rdoTwoLineIntersection = New FZ_CustomControl.RadioButtonEx()
        Me.calExpJudge = New FZ_CustomControl.CalculationBox()
        Me.lblExpJudge = New FZ_CustomControl.LabelEx()
        Me.limJudgeCondition = New FZ_CustomControl.LimitBox()
        Me.lblJudgeCondition = New FZ_CustomControl.LabelEx()
        Me.calExpPositionY = New FZ_CustomControl.CalculationBox()
        Me.lblNo = New FZ_CustomControl.LabelEx()
        Me.lblNoValue = New FZ_CustomControl.LabelEx()
        Me.valDataNum = New FZ_CustomControl.ValueSetControl()
        Me.calExpPositionX = New FZ_CustomControl.CalculationBox()
        Me.lstSettingData = New System.Windows.Forms.ListView()
        Me.lblExpPositionY = New FZ_CustomControl.LabelEx()
        Me.lblDataNum = New FZ_CustomControl.LabelEx()
        Me.lblMeasurementUnitNo = New FZ_CustomControl.LabelEx()
        Me.ucbMeasurementUnitNo = New FZ_CustomControl.UnitComboBox()
        Me.lblExpPositionX = New FZ_CustomControl.LabelEx()
        Me.grpForcePositionSettingSimple = New FZ_CustomControl.GroupPanel()
        Me.lblCommentSimple = New FZ_CustomControl.LabelEx()
        Me.skbCommentSimple = New FZ_CustomControl.SoftKeyboard2()
        Me.ucbMeasurementUnitNoSimple = New FZ_CustomControl.UnitComboBox()
        Me.lblMeasurementUnitNoSimple = New FZ_CustomControl.LabelEx()
        Me.lblNoSimple = New FZ_CustomControl.LabelEx()
        Me.lblNoValueSimple = New FZ_CustomControl.LabelEx()
        Me.valDataNumSimple = New FZ_CustomControl.ValueSetControl()
        Me.chkDetailSettingSimple = New FZ_CustomControl.CheckBoxEx()
        Me.lblDataNumSimple = New FZ_CustomControl.LabelEx()
        Me.lstSettingDataSimple = New System.Windows.Forms.ListView()
        Me.grpDisplayKind = New FZ_CustomControl.GroupPanel()
        Me.rdoCommSendCommand = New FZ_CustomControl.RadioButtonEx()
        Me.rdoMeasureAutoRun = New FZ_CustomControl.RadioButtonEx()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.ContextParamName = New System.Windows.Forms.ContextMenu()
        Me.paramName = New System.Windows.Forms.MenuItem()
        Me.tcNormal.SuspendLayout()
        Me.tabDataSetting.SuspendLayout()
        Me.grpForcePositionSetting.SuspendLayout()
        Me.grpImageGuideSetting.SuspendLayout()
        Me.grpFileSetting.SuspendLayout()
        Me.grpForcePositionSettingSimple.SuspendLayout()
        Me.grpDisplayKind.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabDataSetting)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabDataSetting
        '
        Me.tabDataSetting.Controls.Add(Me.grpForcePositionSetting)
        Me.tabDataSetting.Controls.Add(Me.grpForcePositionSettingSimple)
        Me.tabDataSetting.Controls.Add(Me.grpDisplayKind)
        Me.tabDataSetting.Controls.Add(Me.btnCancel)
        Me.tabDataSetting.Controls.Add(Me.btnOK)
        Me.tabDataSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabDataSetting.Name = "tabDataSetting"
        Me.tabDataSetting.Size = New System.Drawing.Size(1016, 701)
        Me.tabDataSetting.TabIndex = 0
        Me.tabDataSetting.Text = "データ設定"
        '
        'grpForcePositionSetting
        '
        Me.grpForcePositionSetting.Controls.Add(Me.skbComment)
        Me.grpForcePositionSetting.Controls.Add(Me.lblComment)
        Me.grpForcePositionSetting.Controls.Add(Me.chkDetailSetting)
        Me.grpForcePositionSetting.Controls.Add(Me.chkDisplayImageGuide)
        Me.grpForcePositionSetting.Controls.Add(Me.grpImageGuideSetting)
        Me.grpForcePositionSetting.Controls.Add(Me.rdoOnePoint)
        Me.grpForcePositionSetting.Controls.Add(Me.lblPosSettingType)
        Me.grpForcePositionSetting.Controls.Add(Me.rdoTwoLineIntersection)
        Me.grpForcePositionSetting.Controls.Add(Me.calExpJudge)
        Me.grpForcePositionSetting.Controls.Add(Me.lblExpJudge)
        Me.grpForcePositionSetting.Controls.Add(Me.limJudgeCondition)
        Me.grpForcePositionSetting.Controls.Add(Me.lblJudgeCondition)
        Me.grpForcePositionSetting.Controls.Add(Me.calExpPositionY)
        Me.grpForcePositionSetting.Controls.Add(Me.lblNo)
        Me.grpForcePositionSetting.Controls.Add(Me.lblNoValue)
        Me.grpForcePositionSetting.Controls.Add(Me.valDataNum)
        Me.grpForcePositionSetting.Controls.Add(Me.calExpPositionX)
        Me.grpForcePositionSetting.Controls.Add(Me.lstSettingData)
        Me.grpForcePositionSetting.Controls.Add(Me.lblExpPositionY)
        Me.grpForcePositionSetting.Controls.Add(Me.lblDataNum)
        Me.grpForcePositionSetting.Controls.Add(Me.lblMeasurementUnitNo)
        Me.grpForcePositionSetting.Controls.Add(Me.ucbMeasurementUnitNo)
        Me.grpForcePositionSetting.Controls.Add(Me.lblExpPositionX)
        Me.grpForcePositionSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpForcePositionSetting.FrameWidth = 2
        Me.grpForcePositionSetting.Location = New System.Drawing.Point(13, 15)
        Me.grpForcePositionSetting.Name = "grpForcePositionSetting"
        Me.grpForcePositionSetting.Size = New System.Drawing.Size(980, 580)
        Me.grpForcePositionSetting.TabIndex = 0
        Me.grpForcePositionSetting.TextIdent = "DataSetting"
        Me.grpForcePositionSetting.TitleColor = System.Drawing.Color.Black
        Me.grpForcePositionSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpForcePositionSetting.TitleText = "データ設定"
        Me.grpForcePositionSetting.TransparentBackground = False
        '
        'skbComment
        '
        Me.skbComment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.skbComment.Caption = " "
        Me.skbComment.DataIdent = "comment"
        Me.skbComment.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.skbComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbComment.ForFileName = False
        Me.skbComment.JapaneseEnabled = True
        Me.skbComment.Location = New System.Drawing.Point(9, 360)
        Me.skbComment.MaxLength = 1000
        Me.skbComment.MinLength = 0
        Me.skbComment.MultiLine = False
        Me.skbComment.Name = "skbComment"
        Me.skbComment.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbComment.ReadOnly = False
        Me.skbComment.RefreshWindow = Nothing
        Me.skbComment.Size = New System.Drawing.Size(955, 20)
        Me.skbComment.StopChangeEvent = True
        Me.skbComment.TabIndex = 113
        Me.skbComment.TabStop = False
        Me.skbComment.TextIdent = ""
        Me.skbComment.TextIdentCaption = ""
        Me.skbComment.TextString = ""
        Me.skbComment.TransparentBackground = False
        Me.skbComment.UnitNo = -1
        Me.skbComment.WordWrap = True
        '
        'lblComment
        '
        Me.lblComment.DataIdent = ""
        Me.lblComment.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblComment.Location = New System.Drawing.Point(9, 340)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblComment.RefreshWindow = Nothing
        Me.lblComment.Size = New System.Drawing.Size(180, 19)
        Me.lblComment.StopChangeEvent = True
        Me.lblComment.TabIndex = 112
        Me.lblComment.Text = "コメント ："
        Me.lblComment.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblComment.TextIdent = "Comment"
        Me.lblComment.TransparentBackground = True
        Me.lblComment.UnitNo = -1
        '
        'chkDetailSetting
        '
        Me.chkDetailSetting.DataIdent = "detailSetting"
        Me.chkDetailSetting.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.chkDetailSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkDetailSetting.Location = New System.Drawing.Point(205, 65)
        Me.chkDetailSetting.Name = "chkDetailSetting"
        Me.chkDetailSetting.RefreshWindow = Nothing
        Me.chkDetailSetting.Size = New System.Drawing.Size(180, 18)
        Me.chkDetailSetting.TabIndex = 109
        Me.chkDetailSetting.Text = "詳細設定表示"
        Me.chkDetailSetting.TextIdent = "DetailSetting"
        Me.chkDetailSetting.UnitNo = -1
        Me.chkDetailSetting.ValueOff = 0
        Me.chkDetailSetting.ValueOn = 1
        '
        'chkDisplayImageGuide
        '
        Me.chkDisplayImageGuide.DataIdent = "imageGuideSetting"
        Me.chkDisplayImageGuide.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.chkDisplayImageGuide.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkDisplayImageGuide.Location = New System.Drawing.Point(21, 385)
        Me.chkDisplayImageGuide.Name = "chkDisplayImageGuide"
        Me.chkDisplayImageGuide.RefreshWindow = Me.imgGuide
        Me.chkDisplayImageGuide.Size = New System.Drawing.Size(20, 20)
        Me.chkDisplayImageGuide.TabIndex = 47
        Me.chkDisplayImageGuide.TextIdent = ""
        Me.chkDisplayImageGuide.UnitNo = -1
        Me.chkDisplayImageGuide.ValueOff = 0
        Me.chkDisplayImageGuide.ValueOn = 1
        '
        'imgGuide
        '
        Me.imgGuide.BackColor = System.Drawing.Color.Black
        Me.imgGuide.DrawColor = System.Drawing.Color.Green
        Me.imgGuide.DrawWidth = 2
        Me.imgGuide.FrameColor = System.Drawing.Color.LightBlue
        Me.imgGuide.FrameVisible = False
        Me.imgGuide.FrameWidth = CType(2, UInt32)
        Me.imgGuide.Image = Nothing
        Me.imgGuide.ImageGraphic = Nothing
        Me.imgGuide.Location = New System.Drawing.Point(125, 55)
        Me.imgGuide.magnification = -1.0R
        Me.imgGuide.Name = "imgGuide"
        Me.imgGuide.origin = New System.Drawing.Point(0, 0)
        Me.imgGuide.Size = New System.Drawing.Size(160, 120)
        Me.imgGuide.subNo = 0
        Me.imgGuide.TabIndex = 84
        Me.imgGuide.throughDisp = False
        Me.imgGuide.TransparentBackground = True
        Me.imgGuide.unitNo = -1
        Me.imgGuide.ZoomPosX = 0
        Me.imgGuide.ZoomPosY = 0
        Me.imgGuide.ZoomRate = 100.0R
        '
        'grpImageGuideSetting
        '
        Me.grpImageGuideSetting.Controls.Add(Me.rdoModelImage)
        Me.grpImageGuideSetting.Controls.Add(Me.lblImageGuideSettingType)
        Me.grpImageGuideSetting.Controls.Add(Me.imgGuide)
        Me.grpImageGuideSetting.Controls.Add(Me.btnDisplaySetting)
        Me.grpImageGuideSetting.Controls.Add(Me.grpFileSetting)
        Me.grpImageGuideSetting.Controls.Add(Me.rdoFileImage)
        Me.grpImageGuideSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpImageGuideSetting.FrameWidth = 2
        Me.grpImageGuideSetting.Location = New System.Drawing.Point(13, 385)
        Me.grpImageGuideSetting.Name = "grpImageGuideSetting"
        Me.grpImageGuideSetting.Size = New System.Drawing.Size(955, 185)
        Me.grpImageGuideSetting.TabIndex = 114
        Me.grpImageGuideSetting.TextIdent = "ImageGuideSetting"
        Me.grpImageGuideSetting.TitleColor = System.Drawing.Color.Black
        Me.grpImageGuideSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpImageGuideSetting.TitleText = "　　ガイド画像表示"
        Me.grpImageGuideSetting.TransparentBackground = False
        '
        'rdoModelImage
        '
        Me.rdoModelImage.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoModelImage.Checked = True
        Me.rdoModelImage.DataIdent = "imageKind"
        Me.rdoModelImage.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.rdoModelImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoModelImage.Location = New System.Drawing.Point(88, 25)
        Me.rdoModelImage.Name = "rdoModelImage"
        Me.rdoModelImage.RefreshWindow = Me.imgGuide
        Me.rdoModelImage.Size = New System.Drawing.Size(200, 20)
        Me.rdoModelImage.TabIndex = 82
        Me.rdoModelImage.TabStop = True
        Me.rdoModelImage.Text = "サーチモデル登録画像"
        Me.rdoModelImage.TextIdent = "ModelImage"
        Me.rdoModelImage.TransparentBackground = True
        Me.rdoModelImage.UnitNo = -1
        Me.rdoModelImage.Value = 0
        '
        'lblImageGuideSettingType
        '
        Me.lblImageGuideSettingType.DataIdent = ""
        Me.lblImageGuideSettingType.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblImageGuideSettingType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblImageGuideSettingType.Location = New System.Drawing.Point(8, 28)
        Me.lblImageGuideSettingType.Name = "lblImageGuideSettingType"
        Me.lblImageGuideSettingType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblImageGuideSettingType.RefreshWindow = Nothing
        Me.lblImageGuideSettingType.Size = New System.Drawing.Size(150, 19)
        Me.lblImageGuideSettingType.StopChangeEvent = True
        Me.lblImageGuideSettingType.TabIndex = 95
        Me.lblImageGuideSettingType.Text = "画像種類 : "
        Me.lblImageGuideSettingType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblImageGuideSettingType.TextIdent = "ImageGuideSettingType"
        Me.lblImageGuideSettingType.TransparentBackground = True
        Me.lblImageGuideSettingType.UnitNo = -1
        '
        'btnDisplaySetting
        '
        Me.btnDisplaySetting.BorderColor = System.Drawing.Color.Empty
        Me.btnDisplaySetting.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnDisplaySetting.DataIdent = "display_Setting"
        Me.btnDisplaySetting.DataType = FZ_CustomControl.DATATYPE.OTHER
        Me.btnDisplaySetting.DropDownMenu = Nothing
        Me.btnDisplaySetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDisplaySetting.Icon = Nothing
        Me.btnDisplaySetting.IconDisabled = Nothing
        Me.btnDisplaySetting.ImageDisabled = Nothing
        Me.btnDisplaySetting.ImageEnabledOFF = Nothing
        Me.btnDisplaySetting.ImageEnabledON = Nothing
        Me.btnDisplaySetting.Location = New System.Drawing.Point(300, 135)
        Me.btnDisplaySetting.Name = "btnDisplaySetting"
        Me.btnDisplaySetting.RefreshWindow = Nothing
        Me.btnDisplaySetting.Size = New System.Drawing.Size(100, 40)
        Me.btnDisplaySetting.StopChangeEvent = True
        Me.btnDisplaySetting.TabIndex = 93
        Me.btnDisplaySetting.Text = "表示設定"
        Me.btnDisplaySetting.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDisplaySetting.TextIdent = "DisplaySetting"
        Me.btnDisplaySetting.TransparentBackground = False
        Me.btnDisplaySetting.UnitNo = -1
        '
        'grpFileSetting
        '
        Me.grpFileSetting.Controls.Add(Me.btnDetailSetting)
        Me.grpFileSetting.Controls.Add(Me.fdlImageFilePath)
        Me.grpFileSetting.Controls.Add(Me.valCameraNo)
        Me.grpFileSetting.Controls.Add(Me.lblCameraNo)
        Me.grpFileSetting.Controls.Add(Me.lblImageFilePath)
        Me.grpFileSetting.Controls.Add(Me.valCaptureNo)
        Me.grpFileSetting.Controls.Add(Me.lblCaptureNo)
        Me.grpFileSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFileSetting.FrameWidth = 2
        Me.grpFileSetting.Location = New System.Drawing.Point(410, 25)
        Me.grpFileSetting.Name = "grpFileSetting"
        Me.grpFileSetting.Size = New System.Drawing.Size(535, 150)
        Me.grpFileSetting.TabIndex = 96
        Me.grpFileSetting.TextIdent = "FileSetting"
        Me.grpFileSetting.TitleColor = System.Drawing.Color.Black
        Me.grpFileSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFileSetting.TitleText = "ファイル設定"
        Me.grpFileSetting.TransparentBackground = False
        '
        'btnDetailSetting
        '
        Me.btnDetailSetting.BorderColor = System.Drawing.Color.Empty
        Me.btnDetailSetting.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnDetailSetting.DataIdent = "detail_Setting"
        Me.btnDetailSetting.DataType = FZ_CustomControl.DATATYPE.OTHER
        Me.btnDetailSetting.DropDownMenu = Nothing
        Me.btnDetailSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDetailSetting.Icon = Nothing
        Me.btnDetailSetting.IconDisabled = Nothing
        Me.btnDetailSetting.ImageDisabled = Nothing
        Me.btnDetailSetting.ImageEnabledOFF = Nothing
        Me.btnDetailSetting.ImageEnabledON = Nothing
        Me.btnDetailSetting.Location = New System.Drawing.Point(420, 65)
        Me.btnDetailSetting.Name = "btnDetailSetting"
        Me.btnDetailSetting.RefreshWindow = Nothing
        Me.btnDetailSetting.Size = New System.Drawing.Size(100, 40)
        Me.btnDetailSetting.StopChangeEvent = True
        Me.btnDetailSetting.TabIndex = 95
        Me.btnDetailSetting.Text = "詳細設定"
        Me.btnDetailSetting.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDetailSetting.TextIdent = "FileImageDetailSetting"
        Me.btnDetailSetting.TransparentBackground = False
        Me.btnDetailSetting.UnitNo = -1
        '
        'fdlImageFilePath
        '
        Me.fdlImageFilePath.DataIdent = "imageFilePath"
        Me.fdlImageFilePath.DataType = FZ_CustomControl.DATATYPE.OTHER
        Me.fdlImageFilePath.ExSupportFolder = New String() {"RAMDISK"}
        Me.fdlImageFilePath.FileName = "FileDialog"
        Me.fdlImageFilePath.Filter = "画像ファイル|*.ifz;*.bfz;*.jfz;*.bmp;*.jpg"
        Me.fdlImageFilePath.FilterIndex = 0
        Me.fdlImageFilePath.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.fdlImageFilePath.IsImage = True
        Me.fdlImageFilePath.IsLocalPC = True
        Me.fdlImageFilePath.IsMem = True
        Me.fdlImageFilePath.IsUSBMemory = True
        Me.fdlImageFilePath.Location = New System.Drawing.Point(120, 30)
        Me.fdlImageFilePath.ModeOpen = True
        Me.fdlImageFilePath.Name = "fdlImageFilePath"
        Me.fdlImageFilePath.PathTypesToDisplay = 0
        Me.fdlImageFilePath.PreviewEnabled = True
        Me.fdlImageFilePath.RefreshWindow = Me.imgGuide
        Me.fdlImageFilePath.RootFolder = ".\"
        Me.fdlImageFilePath.ShowQuickAccess = True
        Me.fdlImageFilePath.Size = New System.Drawing.Size(400, 20)
        Me.fdlImageFilePath.StopChangeEvent = True
        Me.fdlImageFilePath.TabIndex = 10
        Me.fdlImageFilePath.TextIdent = ""
        Me.fdlImageFilePath.TextIdentFilter = ""
        Me.fdlImageFilePath.TransparentBackground = True
        Me.fdlImageFilePath.UnitNo = -1
        '
        'valCameraNo
        '
        Me.valCameraNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.LEFT
        Me.valCameraNo.DataIdent = "cameraNo"
        Me.valCameraNo.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.valCameraNo.DecimalDigits = 0
        Me.valCameraNo.Enabled = False
        Me.valCameraNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valCameraNo.Interval = 100
        Me.valCameraNo.Location = New System.Drawing.Point(120, 100)
        Me.valCameraNo.MaxValue = 15.0R
        Me.valCameraNo.MinValue = 0.0R
        Me.valCameraNo.Name = "valCameraNo"
        Me.valCameraNo.PushChange = 1.0R
        Me.valCameraNo.PushMargin = 500
        Me.valCameraNo.RefreshWindow = Me.imgGuide
        Me.valCameraNo.Size = New System.Drawing.Size(125, 25)
        Me.valCameraNo.StopChangeEvent = True
        Me.valCameraNo.TabIndex = 94
        Me.valCameraNo.Text = "ValueSetControl1"
        Me.valCameraNo.TextIdent = ""
        Me.valCameraNo.TransparentBackground = True
        Me.valCameraNo.UnitNo = -1
        Me.valCameraNo.Value = 0.0R
        '
        'lblCameraNo
        '
        Me.lblCameraNo.DataIdent = ""
        Me.lblCameraNo.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCameraNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCameraNo.Location = New System.Drawing.Point(9, 105)
        Me.lblCameraNo.Name = "lblCameraNo"
        Me.lblCameraNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraNo.RefreshWindow = Nothing
        Me.lblCameraNo.Size = New System.Drawing.Size(100, 20)
        Me.lblCameraNo.StopChangeEvent = True
        Me.lblCameraNo.TabIndex = 93
        Me.lblCameraNo.Text = "カメラ番号 :"
        Me.lblCameraNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraNo.TextIdent = "CameraNo"
        Me.lblCameraNo.TransparentBackground = True
        Me.lblCameraNo.UnitNo = -1
        '
        'lblImageFilePath
        '
        Me.lblImageFilePath.DataIdent = ""
        Me.lblImageFilePath.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblImageFilePath.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblImageFilePath.Location = New System.Drawing.Point(9, 35)
        Me.lblImageFilePath.Name = "lblImageFilePath"
        Me.lblImageFilePath.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblImageFilePath.RefreshWindow = Nothing
        Me.lblImageFilePath.Size = New System.Drawing.Size(180, 19)
        Me.lblImageFilePath.StopChangeEvent = True
        Me.lblImageFilePath.TabIndex = 89
        Me.lblImageFilePath.Text = "ファイル名 : "
        Me.lblImageFilePath.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblImageFilePath.TextIdent = "ImageFilePath"
        Me.lblImageFilePath.TransparentBackground = True
        Me.lblImageFilePath.UnitNo = -1
        '
        'valCaptureNo
        '
        Me.valCaptureNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.LEFT
        Me.valCaptureNo.DataIdent = "captureNo"
        Me.valCaptureNo.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.valCaptureNo.DecimalDigits = 0
        Me.valCaptureNo.Enabled = False
        Me.valCaptureNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valCaptureNo.Interval = 100
        Me.valCaptureNo.Location = New System.Drawing.Point(120, 65)
        Me.valCaptureNo.MaxValue = 15.0R
        Me.valCaptureNo.MinValue = 0.0R
        Me.valCaptureNo.Name = "valCaptureNo"
        Me.valCaptureNo.PushChange = 1.0R
        Me.valCaptureNo.PushMargin = 500
        Me.valCaptureNo.RefreshWindow = Me.imgGuide
        Me.valCaptureNo.Size = New System.Drawing.Size(125, 25)
        Me.valCaptureNo.StopChangeEvent = True
        Me.valCaptureNo.TabIndex = 92
        Me.valCaptureNo.Text = "ValueSetControl1"
        Me.valCaptureNo.TextIdent = ""
        Me.valCaptureNo.TransparentBackground = True
        Me.valCaptureNo.UnitNo = -1
        Me.valCaptureNo.Value = 0.0R
        '
        'lblCaptureNo
        '
        Me.lblCaptureNo.DataIdent = ""
        Me.lblCaptureNo.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCaptureNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCaptureNo.Location = New System.Drawing.Point(9, 70)
        Me.lblCaptureNo.Name = "lblCaptureNo"
        Me.lblCaptureNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCaptureNo.RefreshWindow = Nothing
        Me.lblCaptureNo.Size = New System.Drawing.Size(100, 20)
        Me.lblCaptureNo.StopChangeEvent = True
        Me.lblCaptureNo.TabIndex = 91
        Me.lblCaptureNo.Text = "撮像番号 :"
        Me.lblCaptureNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCaptureNo.TextIdent = "CaptureNo"
        Me.lblCaptureNo.TransparentBackground = True
        Me.lblCaptureNo.UnitNo = -1
        '
        'rdoFileImage
        '
        Me.rdoFileImage.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoFileImage.Checked = True
        Me.rdoFileImage.DataIdent = "imageKind"
        Me.rdoFileImage.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.rdoFileImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFileImage.Location = New System.Drawing.Point(290, 25)
        Me.rdoFileImage.Name = "rdoFileImage"
        Me.rdoFileImage.RefreshWindow = Me.imgGuide
        Me.rdoFileImage.Size = New System.Drawing.Size(150, 20)
        Me.rdoFileImage.TabIndex = 83
        Me.rdoFileImage.TabStop = True
        Me.rdoFileImage.Text = "ファイル画像"
        Me.rdoFileImage.TextIdent = "FileImage"
        Me.rdoFileImage.TransparentBackground = True
        Me.rdoFileImage.UnitNo = -1
        Me.rdoFileImage.Value = 1
        '
        'rdoOnePoint
        '
        Me.rdoOnePoint.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoOnePoint.Checked = True
        Me.rdoOnePoint.DataIdent = "posSettingType"
        Me.rdoOnePoint.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.rdoOnePoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoOnePoint.Location = New System.Drawing.Point(459, 261)
        Me.rdoOnePoint.Name = "rdoOnePoint"
        Me.rdoOnePoint.RefreshWindow = Nothing
        Me.rdoOnePoint.Size = New System.Drawing.Size(125, 20)
        Me.rdoOnePoint.TabIndex = 84
        Me.rdoOnePoint.TabStop = True
        Me.rdoOnePoint.Text = "１点指定"
        Me.rdoOnePoint.TextIdent = "OnePoint"
        Me.rdoOnePoint.TransparentBackground = True
        Me.rdoOnePoint.UnitNo = -1
        Me.rdoOnePoint.Value = 0
        '
        'lblPosSettingType
        '
        Me.lblPosSettingType.DataIdent = ""
        Me.lblPosSettingType.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblPosSettingType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPosSettingType.Location = New System.Drawing.Point(299, 263)
        Me.lblPosSettingType.Name = "lblPosSettingType"
        Me.lblPosSettingType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPosSettingType.RefreshWindow = Nothing
        Me.lblPosSettingType.Size = New System.Drawing.Size(175, 19)
        Me.lblPosSettingType.StopChangeEvent = True
        Me.lblPosSettingType.TabIndex = 106
        Me.lblPosSettingType.Text = "座標設定方法 ："
        Me.lblPosSettingType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPosSettingType.TextIdent = "PosSettingType"
        Me.lblPosSettingType.TransparentBackground = True
        Me.lblPosSettingType.UnitNo = -1
        '
        'rdoTwoLineIntersection
        '
        Me.rdoTwoLineIntersection.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoTwoLineIntersection.Checked = True
        Me.rdoTwoLineIntersection.DataIdent = "posSettingType"
        Me.rdoTwoLineIntersection.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.rdoTwoLineIntersection.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoTwoLineIntersection.Location = New System.Drawing.Point(589, 260)
        Me.rdoTwoLineIntersection.Name = "rdoTwoLineIntersection"
        Me.rdoTwoLineIntersection.RefreshWindow = Nothing
        Me.rdoTwoLineIntersection.Size = New System.Drawing.Size(180, 20)
        Me.rdoTwoLineIntersection.TabIndex = 85
        Me.rdoTwoLineIntersection.TabStop = True
        Me.rdoTwoLineIntersection.Text = "２直線の交点指定"
        Me.rdoTwoLineIntersection.TextIdent = "TwoLineIntersection"
        Me.rdoTwoLineIntersection.TransparentBackground = True
        Me.rdoTwoLineIntersection.UnitNo = -1
        Me.rdoTwoLineIntersection.Value = 1
        '
        'calExpJudge
        '
        Me.calExpJudge.CalculateStr = ""
        Me.calExpJudge.DataIdent = "expJudge"
        Me.calExpJudge.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.calExpJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.calExpJudge.Location = New System.Drawing.Point(559, 307)
        Me.calExpJudge.MaxLength = 256
        Me.calExpJudge.Name = "calExpJudge"
        Me.calExpJudge.RefreshWindow = Nothing
        Me.calExpJudge.Size = New System.Drawing.Size(120, 20)
        Me.calExpJudge.StopChangeEvent = True
        Me.calExpJudge.TabIndex = 105
        Me.calExpJudge.TextIdent = ""
        Me.calExpJudge.TransparentBackground = True
        Me.calExpJudge.UnitNo = -1
        '
        'lblExpJudge
        '
        Me.lblExpJudge.DataIdent = ""
        Me.lblExpJudge.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblExpJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblExpJudge.Location = New System.Drawing.Point(559, 287)
        Me.lblExpJudge.Name = "lblExpJudge"
        Me.lblExpJudge.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblExpJudge.RefreshWindow = Nothing
        Me.lblExpJudge.Size = New System.Drawing.Size(120, 19)
        Me.lblExpJudge.StopChangeEvent = True
        Me.lblExpJudge.TabIndex = 104
        Me.lblExpJudge.Text = "NG判定式 : "
        Me.lblExpJudge.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblExpJudge.TextIdent = "ExpJudge"
        Me.lblExpJudge.TransparentBackground = True
        Me.lblExpJudge.UnitNo = -1
        '
        'limJudgeCondition
        '
        Me.limJudgeCondition.ArrayMode = FZ_CustomControl.ARRAYSTYLE.LEFT
        Me.limJudgeCondition.DataIdent = ""
        Me.limJudgeCondition.DataIdentLow = "lowerJudgeCondition0"
        Me.limJudgeCondition.DataIdentUpp = "upperJudgeCondition0"
        Me.limJudgeCondition.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.limJudgeCondition.DecimalDigits = 4
        Me.limJudgeCondition.Location = New System.Drawing.Point(689, 307)
        Me.limJudgeCondition.LowValue = 1.0R
        Me.limJudgeCondition.MaxValue = 999999999.9999R
        Me.limJudgeCondition.MinValue = -999999999.9999R
        Me.limJudgeCondition.Name = "limJudgeCondition"
        Me.limJudgeCondition.RefreshWindow = Nothing
        Me.limJudgeCondition.Size = New System.Drawing.Size(275, 20)
        Me.limJudgeCondition.StopChangeEvent = True
        Me.limJudgeCondition.TabIndex = 101
        Me.limJudgeCondition.Text = "LimitBox1"
        Me.limJudgeCondition.TextIdent = ""
        Me.limJudgeCondition.TransparentBackground = True
        Me.limJudgeCondition.UnitNo = -1
        Me.limJudgeCondition.UppValue = 1.0R
        Me.limJudgeCondition.ZeroPaddingIgnored = False
        '
        'lblJudgeCondition
        '
        Me.lblJudgeCondition.DataIdent = ""
        Me.lblJudgeCondition.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblJudgeCondition.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeCondition.Location = New System.Drawing.Point(689, 287)
        Me.lblJudgeCondition.Name = "lblJudgeCondition"
        Me.lblJudgeCondition.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeCondition.RefreshWindow = Nothing
        Me.lblJudgeCondition.Size = New System.Drawing.Size(180, 15)
        Me.lblJudgeCondition.StopChangeEvent = True
        Me.lblJudgeCondition.TabIndex = 100
        Me.lblJudgeCondition.Text = "NG判定条件 :"
        Me.lblJudgeCondition.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeCondition.TextIdent = "JudgeCondition"
        Me.lblJudgeCondition.TransparentBackground = True
        Me.lblJudgeCondition.UnitNo = -1
        '
        'calExpPositionY
        '
        Me.calExpPositionY.CalculateStr = ""
        Me.calExpPositionY.DataIdent = "expPositionY"
        Me.calExpPositionY.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.calExpPositionY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.calExpPositionY.Location = New System.Drawing.Point(429, 308)
        Me.calExpPositionY.MaxLength = 256
        Me.calExpPositionY.Name = "calExpPositionY"
        Me.calExpPositionY.RefreshWindow = Nothing
        Me.calExpPositionY.Size = New System.Drawing.Size(120, 20)
        Me.calExpPositionY.StopChangeEvent = True
        Me.calExpPositionY.TabIndex = 53
        Me.calExpPositionY.TextIdent = ""
        Me.calExpPositionY.TransparentBackground = True
        Me.calExpPositionY.UnitNo = -1
        '
        'lblNo
        '
        Me.lblNo.DataIdent = ""
        Me.lblNo.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblNo.Location = New System.Drawing.Point(9, 265)
        Me.lblNo.Name = "lblNo"
        Me.lblNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNo.RefreshWindow = Nothing
        Me.lblNo.Size = New System.Drawing.Size(36, 15)
        Me.lblNo.StopChangeEvent = True
        Me.lblNo.TabIndex = 99
        Me.lblNo.Text = "No."
        Me.lblNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNo.TextIdent = "No"
        Me.lblNo.TransparentBackground = True
        Me.lblNo.UnitNo = -1
        '
        'lblNoValue
        '
        Me.lblNoValue.DataIdent = ""
        Me.lblNoValue.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblNoValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblNoValue.Location = New System.Drawing.Point(55, 265)
        Me.lblNoValue.Name = "lblNoValue"
        Me.lblNoValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNoValue.RefreshWindow = Nothing
        Me.lblNoValue.Size = New System.Drawing.Size(32, 15)
        Me.lblNoValue.StopChangeEvent = True
        Me.lblNoValue.TabIndex = 98
        Me.lblNoValue.Text = "0"
        Me.lblNoValue.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblNoValue.TextIdent = ""
        Me.lblNoValue.TransparentBackground = True
        Me.lblNoValue.UnitNo = -1
        '
        'valDataNum
        '
        Me.valDataNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.LEFT
        Me.valDataNum.DataIdent = "dataNum"
        Me.valDataNum.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.valDataNum.DecimalDigits = 0
        Me.valDataNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valDataNum.Interval = 100
        Me.valDataNum.Location = New System.Drawing.Point(150, 25)
        Me.valDataNum.MaxValue = 100.0R
        Me.valDataNum.MinValue = 1.0R
        Me.valDataNum.Name = "valDataNum"
        Me.valDataNum.PushChange = 1.0R
        Me.valDataNum.PushMargin = 500
        Me.valDataNum.RefreshWindow = Nothing
        Me.valDataNum.Size = New System.Drawing.Size(160, 25)
        Me.valDataNum.StopChangeEvent = True
        Me.valDataNum.TabIndex = 52
        Me.valDataNum.TextIdent = ""
        Me.valDataNum.TransparentBackground = True
        Me.valDataNum.UnitNo = -1
        Me.valDataNum.Value = 1.0R
        '
        'calExpPositionX
        '
        Me.calExpPositionX.CalculateStr = ""
        Me.calExpPositionX.DataIdent = "expPositionX"
        Me.calExpPositionX.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.calExpPositionX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.calExpPositionX.Location = New System.Drawing.Point(299, 308)
        Me.calExpPositionX.MaxLength = 256
        Me.calExpPositionX.Name = "calExpPositionX"
        Me.calExpPositionX.RefreshWindow = Nothing
        Me.calExpPositionX.Size = New System.Drawing.Size(120, 20)
        Me.calExpPositionX.StopChangeEvent = True
        Me.calExpPositionX.TabIndex = 52
        Me.calExpPositionX.TextIdent = ""
        Me.calExpPositionX.TransparentBackground = True
        Me.calExpPositionX.UnitNo = -1
        '
        'lstSettingData
        '
        Me.lstSettingData.CheckBoxes = True
        Me.lstSettingData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lstSettingData.FullRowSelect = True
        Me.lstSettingData.Location = New System.Drawing.Point(9, 90)
        Me.lstSettingData.Name = "lstSettingData"
        Me.lstSettingData.Size = New System.Drawing.Size(955, 160)
        Me.lstSettingData.TabIndex = 97
        Me.lstSettingData.UseCompatibleStateImageBehavior = False
        Me.lstSettingData.View = System.Windows.Forms.View.Details
        '
        'lblExpPositionY
        '
        Me.lblExpPositionY.DataIdent = ""
        Me.lblExpPositionY.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblExpPositionY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblExpPositionY.Location = New System.Drawing.Point(429, 288)
        Me.lblExpPositionY.Name = "lblExpPositionY"
        Me.lblExpPositionY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblExpPositionY.RefreshWindow = Nothing
        Me.lblExpPositionY.Size = New System.Drawing.Size(120, 19)
        Me.lblExpPositionY.StopChangeEvent = True
        Me.lblExpPositionY.TabIndex = 51
        Me.lblExpPositionY.Text = "計測座標Y ："
        Me.lblExpPositionY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblExpPositionY.TextIdent = "ExpPositionY"
        Me.lblExpPositionY.TransparentBackground = True
        Me.lblExpPositionY.UnitNo = -1
        '
        'lblDataNum
        '
        Me.lblDataNum.DataIdent = ""
        Me.lblDataNum.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblDataNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataNum.Location = New System.Drawing.Point(9, 30)
        Me.lblDataNum.Name = "lblDataNum"
        Me.lblDataNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataNum.RefreshWindow = Nothing
        Me.lblDataNum.Size = New System.Drawing.Size(150, 19)
        Me.lblDataNum.StopChangeEvent = True
        Me.lblDataNum.TabIndex = 53
        Me.lblDataNum.Text = "データ数 ："
        Me.lblDataNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataNum.TextIdent = "DataNum"
        Me.lblDataNum.TransparentBackground = True
        Me.lblDataNum.UnitNo = -1
        '
        'lblMeasurementUnitNo
        '
        Me.lblMeasurementUnitNo.DataIdent = ""
        Me.lblMeasurementUnitNo.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblMeasurementUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasurementUnitNo.Location = New System.Drawing.Point(9, 290)
        Me.lblMeasurementUnitNo.Name = "lblMeasurementUnitNo"
        Me.lblMeasurementUnitNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasurementUnitNo.RefreshWindow = Nothing
        Me.lblMeasurementUnitNo.Size = New System.Drawing.Size(180, 19)
        Me.lblMeasurementUnitNo.StopChangeEvent = True
        Me.lblMeasurementUnitNo.TabIndex = 50
        Me.lblMeasurementUnitNo.Text = "計測ユニット番号 ："
        Me.lblMeasurementUnitNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasurementUnitNo.TextIdent = "MeasurementUnitNo"
        Me.lblMeasurementUnitNo.TransparentBackground = True
        Me.lblMeasurementUnitNo.UnitNo = -1
        '
        'ucbMeasurementUnitNo
        '
        Me.ucbMeasurementUnitNo.DataIdent = "unitNo"
        Me.ucbMeasurementUnitNo.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.ucbMeasurementUnitNo.FilterCategories = New Integer() {0}
        Me.ucbMeasurementUnitNo.FilterCategory = 0
        Me.ucbMeasurementUnitNo.FilterItemName = ""
        Me.ucbMeasurementUnitNo.ItemNo = -1
        Me.ucbMeasurementUnitNo.Location = New System.Drawing.Point(9, 310)
        Me.ucbMeasurementUnitNo.MaxUnitNo = 9999
        Me.ucbMeasurementUnitNo.MinUnitNo = -1
        Me.ucbMeasurementUnitNo.Name = "ucbMeasurementUnitNo"
        Me.ucbMeasurementUnitNo.NothingString = ""
        Me.ucbMeasurementUnitNo.RefreshEnabled = True
        Me.ucbMeasurementUnitNo.RefreshWindow = Nothing
        Me.ucbMeasurementUnitNo.SceneNo = -1
        Me.ucbMeasurementUnitNo.Size = New System.Drawing.Size(280, 22)
        Me.ucbMeasurementUnitNo.StopChangeEvent = True
        Me.ucbMeasurementUnitNo.SupportNothing = True
        Me.ucbMeasurementUnitNo.TabIndex = 51
        Me.ucbMeasurementUnitNo.TextIdent = ""
        Me.ucbMeasurementUnitNo.TransparentBackground = True
        Me.ucbMeasurementUnitNo.UnitNo = -1
        '
        'lblExpPositionX
        '
        Me.lblExpPositionX.DataIdent = ""
        Me.lblExpPositionX.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblExpPositionX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblExpPositionX.Location = New System.Drawing.Point(299, 288)
        Me.lblExpPositionX.Name = "lblExpPositionX"
        Me.lblExpPositionX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblExpPositionX.RefreshWindow = Nothing
        Me.lblExpPositionX.Size = New System.Drawing.Size(120, 19)
        Me.lblExpPositionX.StopChangeEvent = True
        Me.lblExpPositionX.TabIndex = 50
        Me.lblExpPositionX.Text = "計測座標X ："
        Me.lblExpPositionX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblExpPositionX.TextIdent = "ExpPositionX"
        Me.lblExpPositionX.TransparentBackground = True
        Me.lblExpPositionX.UnitNo = -1
        '
        'grpForcePositionSettingSimple
        '
        Me.grpForcePositionSettingSimple.Controls.Add(Me.lblCommentSimple)
        Me.grpForcePositionSettingSimple.Controls.Add(Me.skbCommentSimple)
        Me.grpForcePositionSettingSimple.Controls.Add(Me.ucbMeasurementUnitNoSimple)
        Me.grpForcePositionSettingSimple.Controls.Add(Me.lblMeasurementUnitNoSimple)
        Me.grpForcePositionSettingSimple.Controls.Add(Me.lblNoSimple)
        Me.grpForcePositionSettingSimple.Controls.Add(Me.lblNoValueSimple)
        Me.grpForcePositionSettingSimple.Controls.Add(Me.valDataNumSimple)
        Me.grpForcePositionSettingSimple.Controls.Add(Me.chkDetailSettingSimple)
        Me.grpForcePositionSettingSimple.Controls.Add(Me.lblDataNumSimple)
        Me.grpForcePositionSettingSimple.Controls.Add(Me.lstSettingDataSimple)
        Me.grpForcePositionSettingSimple.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpForcePositionSettingSimple.FrameWidth = 2
        Me.grpForcePositionSettingSimple.Location = New System.Drawing.Point(13, 15)
        Me.grpForcePositionSettingSimple.Name = "grpForcePositionSettingSimple"
        Me.grpForcePositionSettingSimple.Size = New System.Drawing.Size(341, 580)
        Me.grpForcePositionSettingSimple.TabIndex = 1
        Me.grpForcePositionSettingSimple.TextIdent = "DataSetting"
        Me.grpForcePositionSettingSimple.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpForcePositionSettingSimple.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpForcePositionSettingSimple.TitleText = "データ設定"
        Me.grpForcePositionSettingSimple.TransparentBackground = False
        '
        'lblCommentSimple
        '
        Me.lblCommentSimple.DataIdent = ""
        Me.lblCommentSimple.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCommentSimple.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCommentSimple.Location = New System.Drawing.Point(9, 520)
        Me.lblCommentSimple.Name = "lblCommentSimple"
        Me.lblCommentSimple.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCommentSimple.RefreshWindow = Nothing
        Me.lblCommentSimple.Size = New System.Drawing.Size(180, 19)
        Me.lblCommentSimple.StopChangeEvent = True
        Me.lblCommentSimple.TabIndex = 116
        Me.lblCommentSimple.Text = "コメント ："
        Me.lblCommentSimple.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCommentSimple.TextIdent = "Comment"
        Me.lblCommentSimple.TransparentBackground = True
        Me.lblCommentSimple.UnitNo = -1
        '
        'skbCommentSimple
        '
        Me.skbCommentSimple.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.skbCommentSimple.Caption = " "
        Me.skbCommentSimple.DataIdent = "comment"
        Me.skbCommentSimple.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.skbCommentSimple.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbCommentSimple.ForFileName = False
        Me.skbCommentSimple.JapaneseEnabled = True
        Me.skbCommentSimple.Location = New System.Drawing.Point(9, 540)
        Me.skbCommentSimple.MaxLength = 1000
        Me.skbCommentSimple.MinLength = 0
        Me.skbCommentSimple.MultiLine = False
        Me.skbCommentSimple.Name = "skbCommentSimple"
        Me.skbCommentSimple.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbCommentSimple.ReadOnly = False
        Me.skbCommentSimple.RefreshWindow = Nothing
        Me.skbCommentSimple.Size = New System.Drawing.Size(321, 20)
        Me.skbCommentSimple.StopChangeEvent = True
        Me.skbCommentSimple.TabIndex = 115
        Me.skbCommentSimple.TabStop = False
        Me.skbCommentSimple.TextIdent = ""
        Me.skbCommentSimple.TextIdentCaption = ""
        Me.skbCommentSimple.TextString = ""
        Me.skbCommentSimple.TransparentBackground = False
        Me.skbCommentSimple.UnitNo = -1
        Me.skbCommentSimple.WordWrap = True
        '
        'ucbMeasurementUnitNoSimple
        '
        Me.ucbMeasurementUnitNoSimple.DataIdent = "measurementUnitNo"
        Me.ucbMeasurementUnitNoSimple.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.ucbMeasurementUnitNoSimple.FilterCategories = New Integer() {0}
        Me.ucbMeasurementUnitNoSimple.FilterCategory = 0
        Me.ucbMeasurementUnitNoSimple.FilterItemName = ""
        Me.ucbMeasurementUnitNoSimple.ItemNo = -1
        Me.ucbMeasurementUnitNoSimple.Location = New System.Drawing.Point(9, 490)
        Me.ucbMeasurementUnitNoSimple.MaxUnitNo = -1
        Me.ucbMeasurementUnitNoSimple.MinUnitNo = -1
        Me.ucbMeasurementUnitNoSimple.Name = "ucbMeasurementUnitNoSimple"
        Me.ucbMeasurementUnitNoSimple.NothingString = ""
        Me.ucbMeasurementUnitNoSimple.RefreshEnabled = True
        Me.ucbMeasurementUnitNoSimple.RefreshWindow = Nothing
        Me.ucbMeasurementUnitNoSimple.SceneNo = -1
        Me.ucbMeasurementUnitNoSimple.Size = New System.Drawing.Size(321, 22)
        Me.ucbMeasurementUnitNoSimple.StopChangeEvent = True
        Me.ucbMeasurementUnitNoSimple.SupportNothing = True
        Me.ucbMeasurementUnitNoSimple.TabIndex = 104
        Me.ucbMeasurementUnitNoSimple.TextIdent = "MeasurementUnitNo"
        Me.ucbMeasurementUnitNoSimple.TransparentBackground = True
        Me.ucbMeasurementUnitNoSimple.UnitNo = -1
        '
        'lblMeasurementUnitNoSimple
        '
        Me.lblMeasurementUnitNoSimple.DataIdent = ""
        Me.lblMeasurementUnitNoSimple.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblMeasurementUnitNoSimple.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasurementUnitNoSimple.Location = New System.Drawing.Point(9, 470)
        Me.lblMeasurementUnitNoSimple.Name = "lblMeasurementUnitNoSimple"
        Me.lblMeasurementUnitNoSimple.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasurementUnitNoSimple.RefreshWindow = Nothing
        Me.lblMeasurementUnitNoSimple.Size = New System.Drawing.Size(180, 19)
        Me.lblMeasurementUnitNoSimple.StopChangeEvent = True
        Me.lblMeasurementUnitNoSimple.TabIndex = 103
        Me.lblMeasurementUnitNoSimple.Text = "計測ユニット番号 ："
        Me.lblMeasurementUnitNoSimple.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasurementUnitNoSimple.TextIdent = "MeasurementUnitNo"
        Me.lblMeasurementUnitNoSimple.TransparentBackground = True
        Me.lblMeasurementUnitNoSimple.UnitNo = -1
        '
        'lblNoSimple
        '
        Me.lblNoSimple.DataIdent = ""
        Me.lblNoSimple.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblNoSimple.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblNoSimple.Location = New System.Drawing.Point(9, 445)
        Me.lblNoSimple.Name = "lblNoSimple"
        Me.lblNoSimple.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNoSimple.RefreshWindow = Nothing
        Me.lblNoSimple.Size = New System.Drawing.Size(36, 15)
        Me.lblNoSimple.StopChangeEvent = True
        Me.lblNoSimple.TabIndex = 102
        Me.lblNoSimple.Text = "No."
        Me.lblNoSimple.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNoSimple.TextIdent = "No"
        Me.lblNoSimple.TransparentBackground = True
        Me.lblNoSimple.UnitNo = -1
        '
        'lblNoValueSimple
        '
        Me.lblNoValueSimple.DataIdent = ""
        Me.lblNoValueSimple.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblNoValueSimple.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblNoValueSimple.Location = New System.Drawing.Point(55, 445)
        Me.lblNoValueSimple.Name = "lblNoValueSimple"
        Me.lblNoValueSimple.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNoValueSimple.RefreshWindow = Nothing
        Me.lblNoValueSimple.Size = New System.Drawing.Size(32, 15)
        Me.lblNoValueSimple.StopChangeEvent = True
        Me.lblNoValueSimple.TabIndex = 101
        Me.lblNoValueSimple.Text = "0"
        Me.lblNoValueSimple.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblNoValueSimple.TextIdent = ""
        Me.lblNoValueSimple.TransparentBackground = True
        Me.lblNoValueSimple.UnitNo = -1
        '
        'valDataNumSimple
        '
        Me.valDataNumSimple.AdjustMode = FZ_CustomControl.ARRAYSTYLE.LEFT
        Me.valDataNumSimple.DataIdent = "dataNum"
        Me.valDataNumSimple.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.valDataNumSimple.DecimalDigits = 0
        Me.valDataNumSimple.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valDataNumSimple.Interval = 100
        Me.valDataNumSimple.Location = New System.Drawing.Point(150, 25)
        Me.valDataNumSimple.MaxValue = 100.0R
        Me.valDataNumSimple.MinValue = 1.0R
        Me.valDataNumSimple.Name = "valDataNumSimple"
        Me.valDataNumSimple.PushChange = 1.0R
        Me.valDataNumSimple.PushMargin = 500
        Me.valDataNumSimple.RefreshWindow = Nothing
        Me.valDataNumSimple.Size = New System.Drawing.Size(160, 25)
        Me.valDataNumSimple.StopChangeEvent = True
        Me.valDataNumSimple.TabIndex = 99
        Me.valDataNumSimple.TextIdent = ""
        Me.valDataNumSimple.TransparentBackground = True
        Me.valDataNumSimple.UnitNo = -1
        Me.valDataNumSimple.Value = 1.0R
        '
        'chkDetailSettingSimple
        '
        Me.chkDetailSettingSimple.DataIdent = "detailSetting"
        Me.chkDetailSettingSimple.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.chkDetailSettingSimple.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkDetailSettingSimple.Location = New System.Drawing.Point(205, 65)
        Me.chkDetailSettingSimple.Name = "chkDetailSettingSimple"
        Me.chkDetailSettingSimple.RefreshWindow = Nothing
        Me.chkDetailSettingSimple.Size = New System.Drawing.Size(120, 18)
        Me.chkDetailSettingSimple.TabIndex = 22
        Me.chkDetailSettingSimple.Text = "詳細設定表示"
        Me.chkDetailSettingSimple.TextIdent = "DetailSetting"
        Me.chkDetailSettingSimple.UnitNo = -1
        Me.chkDetailSettingSimple.ValueOff = 0
        Me.chkDetailSettingSimple.ValueOn = 1
        '
        'lblDataNumSimple
        '
        Me.lblDataNumSimple.DataIdent = ""
        Me.lblDataNumSimple.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblDataNumSimple.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataNumSimple.Location = New System.Drawing.Point(9, 30)
        Me.lblDataNumSimple.Name = "lblDataNumSimple"
        Me.lblDataNumSimple.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataNumSimple.RefreshWindow = Nothing
        Me.lblDataNumSimple.Size = New System.Drawing.Size(150, 19)
        Me.lblDataNumSimple.StopChangeEvent = True
        Me.lblDataNumSimple.TabIndex = 100
        Me.lblDataNumSimple.Text = "データ数 ："
        Me.lblDataNumSimple.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataNumSimple.TextIdent = "DataNum"
        Me.lblDataNumSimple.TransparentBackground = True
        Me.lblDataNumSimple.UnitNo = -1
        '
        'lstSettingDataSimple
        '
        Me.lstSettingDataSimple.CheckBoxes = True
        Me.lstSettingDataSimple.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lstSettingDataSimple.FullRowSelect = True
        Me.lstSettingDataSimple.Location = New System.Drawing.Point(9, 90)
        Me.lstSettingDataSimple.Name = "lstSettingDataSimple"
        Me.lstSettingDataSimple.Size = New System.Drawing.Size(323, 340)
        Me.lstSettingDataSimple.TabIndex = 98
        Me.lstSettingDataSimple.UseCompatibleStateImageBehavior = False
        Me.lstSettingDataSimple.View = System.Windows.Forms.View.Details
        '
        'grpDisplayKind
        '
        Me.grpDisplayKind.Controls.Add(Me.rdoCommSendCommand)
        Me.grpDisplayKind.Controls.Add(Me.rdoMeasureAutoRun)
        Me.grpDisplayKind.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDisplayKind.FrameWidth = 2
        Me.grpDisplayKind.Location = New System.Drawing.Point(13, 600)
        Me.grpDisplayKind.Name = "grpDisplayKind"
        Me.grpDisplayKind.Size = New System.Drawing.Size(341, 55)
        Me.grpDisplayKind.TabIndex = 2
        Me.grpDisplayKind.TextIdent = "DisplayKind"
        Me.grpDisplayKind.TitleColor = System.Drawing.Color.Black
        Me.grpDisplayKind.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDisplayKind.TitleText = "座標設定画面の表示方法"
        Me.grpDisplayKind.TransparentBackground = False
        '
        'rdoCommSendCommand
        '
        Me.rdoCommSendCommand.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoCommSendCommand.Checked = True
        Me.rdoCommSendCommand.DataIdent = "displayKind"
        Me.rdoCommSendCommand.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.rdoCommSendCommand.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoCommSendCommand.Location = New System.Drawing.Point(13, 25)
        Me.rdoCommSendCommand.Name = "rdoCommSendCommand"
        Me.rdoCommSendCommand.RefreshWindow = Nothing
        Me.rdoCommSendCommand.Size = New System.Drawing.Size(150, 20)
        Me.rdoCommSendCommand.TabIndex = 86
        Me.rdoCommSendCommand.TabStop = True
        Me.rdoCommSendCommand.Text = "通信コマンド送信"
        Me.rdoCommSendCommand.TextIdent = "CommSendCommand"
        Me.rdoCommSendCommand.TransparentBackground = True
        Me.rdoCommSendCommand.UnitNo = -1
        Me.rdoCommSendCommand.Value = 0
        '
        'rdoMeasureAutoRun
        '
        Me.rdoMeasureAutoRun.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoMeasureAutoRun.Checked = True
        Me.rdoMeasureAutoRun.DataIdent = "displayKind"
        Me.rdoMeasureAutoRun.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.rdoMeasureAutoRun.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMeasureAutoRun.Location = New System.Drawing.Point(175, 25)
        Me.rdoMeasureAutoRun.Name = "rdoMeasureAutoRun"
        Me.rdoMeasureAutoRun.RefreshWindow = Nothing
        Me.rdoMeasureAutoRun.Size = New System.Drawing.Size(150, 20)
        Me.rdoMeasureAutoRun.TabIndex = 87
        Me.rdoMeasureAutoRun.TabStop = True
        Me.rdoMeasureAutoRun.Text = "計測時に自動起動"
        Me.rdoMeasureAutoRun.TextIdent = "MeasureAutoRun"
        Me.rdoMeasureAutoRun.TransparentBackground = True
        Me.rdoMeasureAutoRun.UnitNo = -1
        Me.rdoMeasureAutoRun.Value = 1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(287, 659)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(201, 659)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'ContextParamName
        '
        Me.ContextParamName.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.paramName})
        '
        'paramName
        '
        Me.paramName.Index = 0
        Me.paramName.Text = "paramName"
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
        Me.tabDataSetting.ResumeLayout(False)
        Me.grpForcePositionSetting.ResumeLayout(False)
        Me.grpImageGuideSetting.ResumeLayout(False)
        Me.grpFileSetting.ResumeLayout(False)
        Me.grpForcePositionSettingSimple.ResumeLayout(False)
        Me.grpDisplayKind.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabDataSetting As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents lblExpPositionY As FZ_CustomControl.LabelEx
    Friend WithEvents lblExpPositionX As FZ_CustomControl.LabelEx
    Friend WithEvents calExpPositionY As FZ_CustomControl.CalculationBox
    Friend WithEvents calExpPositionX As FZ_CustomControl.CalculationBox
    Friend WithEvents grpForcePositionSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents lblMeasurementUnitNo As FZ_CustomControl.LabelEx
    Friend WithEvents valDataNum As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblDataNum As FZ_CustomControl.LabelEx
    Friend WithEvents ucbMeasurementUnitNo As FZ_CustomControl.UnitComboBox
    Friend WithEvents rdoTwoLineIntersection As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoOnePoint As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lstSettingData As System.Windows.Forms.ListView
    Friend WithEvents lblNo As FZ_CustomControl.LabelEx
    Friend WithEvents lblNoValue As FZ_CustomControl.LabelEx
    Friend WithEvents limJudgeCondition As FZ_CustomControl.LimitBox
    Friend WithEvents lblJudgeCondition As FZ_CustomControl.LabelEx
    Friend WithEvents calExpJudge As FZ_CustomControl.CalculationBox
    Friend WithEvents lblExpJudge As FZ_CustomControl.LabelEx
    Friend WithEvents lblPosSettingType As FZ_CustomControl.LabelEx
    Friend WithEvents grpForcePositionSettingSimple As FZ_CustomControl.GroupPanel
    Friend WithEvents chkDetailSettingSimple As FZ_CustomControl.CheckBoxEx
    Friend WithEvents valDataNumSimple As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblDataNumSimple As FZ_CustomControl.LabelEx
    Friend WithEvents lstSettingDataSimple As System.Windows.Forms.ListView
    Friend WithEvents lblNoSimple As FZ_CustomControl.LabelEx
    Friend WithEvents lblNoValueSimple As FZ_CustomControl.LabelEx
    Friend WithEvents lblMeasurementUnitNoSimple As FZ_CustomControl.LabelEx
    Friend WithEvents ucbMeasurementUnitNoSimple As FZ_CustomControl.UnitComboBox
    Friend WithEvents grpDisplayKind As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoCommSendCommand As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoMeasureAutoRun As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpImageGuideSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents btnDisplaySetting As FZ_CustomControl.ImageButton
    Friend WithEvents valCaptureNo As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblCaptureNo As FZ_CustomControl.LabelEx
    Friend WithEvents fdlImageFilePath As FZ_CustomControl.FileDialog
    Friend WithEvents lblImageFilePath As FZ_CustomControl.LabelEx
    Friend WithEvents rdoFileImage As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoModelImage As FZ_CustomControl.RadioButtonEx
    Friend WithEvents chkDisplayImageGuide As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpFileSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents valCameraNo As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblCameraNo As FZ_CustomControl.LabelEx
    Friend WithEvents chkDetailSetting As FZ_CustomControl.CheckBoxEx
    Friend WithEvents imgGuide As FZ_CustomControl.SetupImageWindow
    Friend WithEvents lblComment As FZ_CustomControl.LabelEx
    Friend WithEvents skbComment As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents lblImageGuideSettingType As FZ_CustomControl.LabelEx
    Friend WithEvents btnDetailSetting As FZ_CustomControl.ImageButton
    Friend WithEvents skbCommentSimple As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents lblCommentSimple As FZ_CustomControl.LabelEx
    Friend WithEvents ContextParamName As System.Windows.Forms.ContextMenu
    Friend WithEvents paramName As System.Windows.Forms.MenuItem
End Class
