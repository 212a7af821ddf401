Partial Class LightSettingControlMDMC
    Inherits System.Windows.Forms.UserControl

    'コントロールの初期化
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LightSettingControlMDMC))
        Me.grpLightSetting = New FZ_CustomControl.GroupPanel
        Me.grpPatternSelectApplication = New FZ_CustomControl.GroupPanel
        Me.rdoPatternSelectApplicationCustom = New FZ_CustomControl.RadioButtonEx
        Me.rdoPatternSelectApplicationStain = New FZ_CustomControl.RadioButtonEx
        Me.rdoPatternSelectApplicationConvex = New FZ_CustomControl.RadioButtonEx
        Me.grpSelectPartsButton = New FZ_CustomControl.GroupPanel
        Me.btnSelectPartUpDown = New FZ_CustomControl.ImageButton
        Me.btnSelectPartLeftRight = New FZ_CustomControl.ImageButton
        Me.btnSelectPartNone = New FZ_CustomControl.ImageButton
        Me.btnSelectPartAll = New FZ_CustomControl.ImageButton
        Me.btnSelectPartLower = New FZ_CustomControl.ImageButton
        Me.btnSelectPartDome = New FZ_CustomControl.ImageButton
        Me.btnSelectPartCoaxial = New FZ_CustomControl.ImageButton
        Me.btnSelectPartMiddle = New FZ_CustomControl.ImageButton
        Me.btnSelectPartUpper = New FZ_CustomControl.ImageButton
        Me.picImageMark = New System.Windows.Forms.PictureBox
        Me.lstLightSetting = New System.Windows.Forms.ListView
        Me.ColumnChannel = New System.Windows.Forms.ColumnHeader
        Me.ColumnRed = New System.Windows.Forms.ColumnHeader
        Me.ColumnGreen = New System.Windows.Forms.ColumnHeader
        Me.ColumnBlue = New System.Windows.Forms.ColumnHeader
        Me.sldPatternSelectBrightness = New FZ_CustomControl.SliderSet
        Me.grpPatternSelect = New FZ_CustomControl.GroupPanel
        Me.lblCustomSettingMessageLine2 = New FZ_CustomControl.LabelEx
        Me.grpPatternSelectSurface = New FZ_CustomControl.GroupPanel
        Me.btnPatternSelectPartDome = New FZ_CustomControl.ImageButton
        Me.btnPatternSelectPartAll = New FZ_CustomControl.ImageButton
        Me.lblCustomSettingMessageLine1 = New FZ_CustomControl.LabelEx
        Me.grpPatternSelectColor = New FZ_CustomControl.GroupPanel
        Me.btnTurnOff = New FZ_CustomControl.ImageButton
        Me.btnTurnOnCyan = New FZ_CustomControl.ImageButton
        Me.btnTurnOnMagenta = New FZ_CustomControl.ImageButton
        Me.btnTurnOnYellow = New FZ_CustomControl.ImageButton
        Me.btnTurnOnBlue = New FZ_CustomControl.ImageButton
        Me.btnTurnOnGreen = New FZ_CustomControl.ImageButton
        Me.btnTurnOnRed = New FZ_CustomControl.ImageButton
        Me.btnTurnOnWhite = New FZ_CustomControl.ImageButton
        Me.grpPatternSelectDirection = New FZ_CustomControl.GroupPanel
        Me.btnPatternSelectDirectionLeftRight = New FZ_CustomControl.ImageButton
        Me.btnPatternSelectDirectionUpDown = New FZ_CustomControl.ImageButton
        Me.btnPatternSelectDirectionAll = New FZ_CustomControl.ImageButton
        Me.grpPatternSelectPartAngle = New FZ_CustomControl.GroupPanel
        Me.btnPatternSelectAngleLower = New FZ_CustomControl.ImageButton
        Me.btnPatternSelectAngleMiddle = New FZ_CustomControl.ImageButton
        Me.btnPatternSelectAngleUpper = New FZ_CustomControl.ImageButton
        Me.btnPatternSelectAngleCoaxial = New FZ_CustomControl.ImageButton
        Me.btnPatternSelect = New FZ_CustomControl.ImageButton
        Me.grpControlRGB = New FZ_CustomControl.GroupPanel
        Me.btnAdjustState = New FZ_CustomControl.ImageButton
        Me.lblAdjustState = New FZ_CustomControl.LabelEx
        Me.sldBrightnessValueBlue = New FZ_CustomControl.SliderSet
        Me.sldBrightnessValueGreen = New FZ_CustomControl.SliderSet
        Me.sldBrightnessValueRed = New FZ_CustomControl.SliderSet
        Me.sldBrightnessValue = New FZ_CustomControl.SliderSet
        Me.picImage = New System.Windows.Forms.PictureBox
        Me.lblNotConnected = New FZ_CustomControl.LabelEx
        Me.imglstOnOff = New System.Windows.Forms.ImageList
        Me.imglstMark = New System.Windows.Forms.ImageList
        Me.imglstDirectionOn = New System.Windows.Forms.ImageList
        Me.imglstDirectionOff = New System.Windows.Forms.ImageList
        Me.imglstParts = New System.Windows.Forms.ImageList
        Me.imglstSelectPattern = New System.Windows.Forms.ImageList
        Me.imglstSurfaceOn = New System.Windows.Forms.ImageList
        Me.imglstSurfaceOff = New System.Windows.Forms.ImageList
        Me.imglstAngleOff = New System.Windows.Forms.ImageList
        Me.imglstAngleOn = New System.Windows.Forms.ImageList
        Me.imglstSelect = New System.Windows.Forms.ImageList
        Me.grpLightSetting.SuspendLayout()
        Me.grpPatternSelectApplication.SuspendLayout()
        Me.grpSelectPartsButton.SuspendLayout()
        Me.grpPatternSelect.SuspendLayout()
        Me.grpPatternSelectSurface.SuspendLayout()
        Me.grpPatternSelectColor.SuspendLayout()
        Me.grpPatternSelectDirection.SuspendLayout()
        Me.grpPatternSelectPartAngle.SuspendLayout()
        Me.grpControlRGB.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpLightSetting
        '
        Me.grpLightSetting.Controls.Add(Me.grpPatternSelectApplication)
        Me.grpLightSetting.Controls.Add(Me.grpSelectPartsButton)
        Me.grpLightSetting.Controls.Add(Me.picImageMark)
        Me.grpLightSetting.Controls.Add(Me.lstLightSetting)
        Me.grpLightSetting.Controls.Add(Me.sldPatternSelectBrightness)
        Me.grpLightSetting.Controls.Add(Me.grpPatternSelect)
        Me.grpLightSetting.Controls.Add(Me.btnPatternSelect)
        Me.grpLightSetting.Controls.Add(Me.grpControlRGB)
        Me.grpLightSetting.Controls.Add(Me.picImage)
        Me.grpLightSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLightSetting.FrameWidth = 2
        Me.grpLightSetting.Location = New System.Drawing.Point(0, 0)
        Me.grpLightSetting.Name = "grpLightSetting"
        Me.grpLightSetting.Size = New System.Drawing.Size(341, 480)
        Me.grpLightSetting.TextIdent = ""
        Me.grpLightSetting.TitleColor = System.Drawing.Color.Black
        Me.grpLightSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpLightSetting.TitleText = "照明調整設定"
        Me.grpLightSetting.TransparentBackground = True
        '
        'grpPatternSelectApplication
        '
        Me.grpPatternSelectApplication.Controls.Add(Me.rdoPatternSelectApplicationCustom)
        Me.grpPatternSelectApplication.Controls.Add(Me.rdoPatternSelectApplicationStain)
        Me.grpPatternSelectApplication.Controls.Add(Me.rdoPatternSelectApplicationConvex)
        Me.grpPatternSelectApplication.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPatternSelectApplication.FrameWidth = 2
        Me.grpPatternSelectApplication.Location = New System.Drawing.Point(141, 16)
        Me.grpPatternSelectApplication.Name = "grpPatternSelectApplication"
        Me.grpPatternSelectApplication.Size = New System.Drawing.Size(190, 111)
        Me.grpPatternSelectApplication.TextIdent = ""
        Me.grpPatternSelectApplication.TitleColor = System.Drawing.Color.Black
        Me.grpPatternSelectApplication.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPatternSelectApplication.TitleText = "Application"
        Me.grpPatternSelectApplication.TransparentBackground = False
        Me.grpPatternSelectApplication.Visible = False
        '
        'rdoPatternSelectApplicationCustom
        '
        Me.rdoPatternSelectApplicationCustom.DataIdent = ""
        Me.rdoPatternSelectApplicationCustom.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.rdoPatternSelectApplicationCustom.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPatternSelectApplicationCustom.Location = New System.Drawing.Point(7, 79)
        Me.rdoPatternSelectApplicationCustom.Name = "rdoPatternSelectApplicationCustom"
        Me.rdoPatternSelectApplicationCustom.RefreshWindow = Nothing
        Me.rdoPatternSelectApplicationCustom.Size = New System.Drawing.Size(176, 21)
        Me.rdoPatternSelectApplicationCustom.TabIndex = 3
        Me.rdoPatternSelectApplicationCustom.TabStop = False
        Me.rdoPatternSelectApplicationCustom.Text = "Custom setting"
        Me.rdoPatternSelectApplicationCustom.TextIdent = ""
        Me.rdoPatternSelectApplicationCustom.TransparentBackground = True
        Me.rdoPatternSelectApplicationCustom.UnitNo = -1
        Me.rdoPatternSelectApplicationCustom.Value = -9999
        '
        'rdoPatternSelectApplicationStain
        '
        Me.rdoPatternSelectApplicationStain.DataIdent = ""
        Me.rdoPatternSelectApplicationStain.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.rdoPatternSelectApplicationStain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPatternSelectApplicationStain.Location = New System.Drawing.Point(7, 50)
        Me.rdoPatternSelectApplicationStain.Name = "rdoPatternSelectApplicationStain"
        Me.rdoPatternSelectApplicationStain.RefreshWindow = Nothing
        Me.rdoPatternSelectApplicationStain.Size = New System.Drawing.Size(176, 21)
        Me.rdoPatternSelectApplicationStain.TabIndex = 2
        Me.rdoPatternSelectApplicationStain.TabStop = False
        Me.rdoPatternSelectApplicationStain.Text = "Dirt"
        Me.rdoPatternSelectApplicationStain.TextIdent = ""
        Me.rdoPatternSelectApplicationStain.TransparentBackground = True
        Me.rdoPatternSelectApplicationStain.UnitNo = -1
        Me.rdoPatternSelectApplicationStain.Value = -9999
        '
        'rdoPatternSelectApplicationConvex
        '
        Me.rdoPatternSelectApplicationConvex.DataIdent = ""
        Me.rdoPatternSelectApplicationConvex.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.rdoPatternSelectApplicationConvex.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPatternSelectApplicationConvex.Location = New System.Drawing.Point(7, 21)
        Me.rdoPatternSelectApplicationConvex.Name = "rdoPatternSelectApplicationConvex"
        Me.rdoPatternSelectApplicationConvex.RefreshWindow = Nothing
        Me.rdoPatternSelectApplicationConvex.Size = New System.Drawing.Size(176, 21)
        Me.rdoPatternSelectApplicationConvex.TabIndex = 1
        Me.rdoPatternSelectApplicationConvex.TabStop = False
        Me.rdoPatternSelectApplicationConvex.Text = "Unevenness"
        Me.rdoPatternSelectApplicationConvex.TextIdent = ""
        Me.rdoPatternSelectApplicationConvex.TransparentBackground = True
        Me.rdoPatternSelectApplicationConvex.UnitNo = -1
        Me.rdoPatternSelectApplicationConvex.Value = -9999
        '
        'grpSelectPartsButton
        '
        Me.grpSelectPartsButton.Controls.Add(Me.btnSelectPartUpDown)
        Me.grpSelectPartsButton.Controls.Add(Me.btnSelectPartLeftRight)
        Me.grpSelectPartsButton.Controls.Add(Me.btnSelectPartNone)
        Me.grpSelectPartsButton.Controls.Add(Me.btnSelectPartAll)
        Me.grpSelectPartsButton.Controls.Add(Me.btnSelectPartLower)
        Me.grpSelectPartsButton.Controls.Add(Me.btnSelectPartDome)
        Me.grpSelectPartsButton.Controls.Add(Me.btnSelectPartCoaxial)
        Me.grpSelectPartsButton.Controls.Add(Me.btnSelectPartMiddle)
        Me.grpSelectPartsButton.Controls.Add(Me.btnSelectPartUpper)
        Me.grpSelectPartsButton.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSelectPartsButton.FrameWidth = 2
        Me.grpSelectPartsButton.Location = New System.Drawing.Point(5, 144)
        Me.grpSelectPartsButton.Name = "grpSelectPartsButton"
        Me.grpSelectPartsButton.Size = New System.Drawing.Size(132, 126)
        Me.grpSelectPartsButton.TextIdent = ""
        Me.grpSelectPartsButton.TitleColor = System.Drawing.Color.Black
        Me.grpSelectPartsButton.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpSelectPartsButton.TitleText = "Select Parts"
        Me.grpSelectPartsButton.TransparentBackground = False
        '
        'btnSelectPartUpDown
        '
        Me.btnSelectPartUpDown.BorderColor = System.Drawing.Color.Empty
        Me.btnSelectPartUpDown.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnSelectPartUpDown.DataIdent = ""
        Me.btnSelectPartUpDown.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnSelectPartUpDown.DropDownMenu = Nothing
        Me.btnSelectPartUpDown.Icon = Nothing
        Me.btnSelectPartUpDown.IconDisabled = Nothing
        Me.btnSelectPartUpDown.ImageDisabled = Nothing
        Me.btnSelectPartUpDown.ImageEnabledOFF = Nothing
        Me.btnSelectPartUpDown.ImageEnabledON = Nothing
        Me.btnSelectPartUpDown.Location = New System.Drawing.Point(10, 89)
        Me.btnSelectPartUpDown.Name = "btnSelectPartUpDown"
        Me.btnSelectPartUpDown.RefreshWindow = Nothing
        Me.btnSelectPartUpDown.Size = New System.Drawing.Size(MOVEDIAGRAMLOCATIONY, MOVEDIAGRAMLOCATIONY)
        Me.btnSelectPartUpDown.StopChangeEvent = True
        Me.btnSelectPartUpDown.TabIndex = 14
        Me.btnSelectPartUpDown.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectPartUpDown.TextIdent = ""
        Me.btnSelectPartUpDown.TransparentBackground = True
        Me.btnSelectPartUpDown.UnitNo = -1
        '
        'btnSelectPartLeftRight
        '
        Me.btnSelectPartLeftRight.BorderColor = System.Drawing.Color.Empty
        Me.btnSelectPartLeftRight.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnSelectPartLeftRight.DataIdent = ""
        Me.btnSelectPartLeftRight.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnSelectPartLeftRight.DropDownMenu = Nothing
        Me.btnSelectPartLeftRight.Icon = Nothing
        Me.btnSelectPartLeftRight.IconDisabled = Nothing
        Me.btnSelectPartLeftRight.ImageDisabled = Nothing
        Me.btnSelectPartLeftRight.ImageEnabledOFF = Nothing
        Me.btnSelectPartLeftRight.ImageEnabledON = Nothing
        Me.btnSelectPartLeftRight.Location = New System.Drawing.Point(50, 89)
        Me.btnSelectPartLeftRight.Name = "btnSelectPartLeftRight"
        Me.btnSelectPartLeftRight.RefreshWindow = Nothing
        Me.btnSelectPartLeftRight.Size = New System.Drawing.Size(MOVEDIAGRAMLOCATIONY, MOVEDIAGRAMLOCATIONY)
        Me.btnSelectPartLeftRight.StopChangeEvent = True
        Me.btnSelectPartLeftRight.TabIndex = NUMBEROFPART
        Me.btnSelectPartLeftRight.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectPartLeftRight.TextIdent = ""
        Me.btnSelectPartLeftRight.TransparentBackground = True
        Me.btnSelectPartLeftRight.UnitNo = -1
        '
        'btnSelectPartNone
        '
        Me.btnSelectPartNone.BorderColor = System.Drawing.Color.Empty
        Me.btnSelectPartNone.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnSelectPartNone.DataIdent = ""
        Me.btnSelectPartNone.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnSelectPartNone.DropDownMenu = Nothing
        Me.btnSelectPartNone.Icon = Nothing
        Me.btnSelectPartNone.IconDisabled = Nothing
        Me.btnSelectPartNone.ImageDisabled = Nothing
        Me.btnSelectPartNone.ImageEnabledOFF = Nothing
        Me.btnSelectPartNone.ImageEnabledON = Nothing
        Me.btnSelectPartNone.Location = New System.Drawing.Point(90, 89)
        Me.btnSelectPartNone.Name = "btnSelectPartNone"
        Me.btnSelectPartNone.RefreshWindow = Nothing
        Me.btnSelectPartNone.Size = New System.Drawing.Size(MOVEDIAGRAMLOCATIONY, MOVEDIAGRAMLOCATIONY)
        Me.btnSelectPartNone.StopChangeEvent = True
        Me.btnSelectPartNone.TabIndex = 12
        Me.btnSelectPartNone.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectPartNone.TextIdent = ""
        Me.btnSelectPartNone.TransparentBackground = True
        Me.btnSelectPartNone.UnitNo = -1
        '
        'btnSelectPartAll
        '
        Me.btnSelectPartAll.BorderColor = System.Drawing.Color.Empty
        Me.btnSelectPartAll.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnSelectPartAll.DataIdent = ""
        Me.btnSelectPartAll.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnSelectPartAll.DropDownMenu = Nothing
        Me.btnSelectPartAll.Icon = Nothing
        Me.btnSelectPartAll.IconDisabled = Nothing
        Me.btnSelectPartAll.ImageDisabled = Nothing
        Me.btnSelectPartAll.ImageEnabledOFF = Nothing
        Me.btnSelectPartAll.ImageEnabledON = Nothing
        Me.btnSelectPartAll.Location = New System.Drawing.Point(10, 19)
        Me.btnSelectPartAll.Name = "btnSelectPartAll"
        Me.btnSelectPartAll.RefreshWindow = Nothing
        Me.btnSelectPartAll.Size = New System.Drawing.Size(MOVEDIAGRAMLOCATIONY, MOVEDIAGRAMLOCATIONY)
        Me.btnSelectPartAll.StopChangeEvent = True
        Me.btnSelectPartAll.TabIndex = 6
        Me.btnSelectPartAll.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectPartAll.TextIdent = ""
        Me.btnSelectPartAll.TransparentBackground = True
        Me.btnSelectPartAll.UnitNo = -1
        '
        'btnSelectPartLower
        '
        Me.btnSelectPartLower.BorderColor = System.Drawing.Color.Empty
        Me.btnSelectPartLower.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnSelectPartLower.DataIdent = ""
        Me.btnSelectPartLower.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnSelectPartLower.DropDownMenu = Nothing
        Me.btnSelectPartLower.Icon = Nothing
        Me.btnSelectPartLower.IconDisabled = Nothing
        Me.btnSelectPartLower.ImageDisabled = Nothing
        Me.btnSelectPartLower.ImageEnabledOFF = Nothing
        Me.btnSelectPartLower.ImageEnabledON = Nothing
        Me.btnSelectPartLower.Location = New System.Drawing.Point(10, 54)
        Me.btnSelectPartLower.Name = "btnSelectPartLower"
        Me.btnSelectPartLower.RefreshWindow = Nothing
        Me.btnSelectPartLower.Size = New System.Drawing.Size(MOVEDIAGRAMLOCATIONY, MOVEDIAGRAMLOCATIONY)
        Me.btnSelectPartLower.StopChangeEvent = True
        Me.btnSelectPartLower.TabIndex = 11
        Me.btnSelectPartLower.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectPartLower.TextIdent = ""
        Me.btnSelectPartLower.TransparentBackground = True
        Me.btnSelectPartLower.UnitNo = -1
        '
        'btnSelectPartDome
        '
        Me.btnSelectPartDome.BorderColor = System.Drawing.Color.Empty
        Me.btnSelectPartDome.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnSelectPartDome.DataIdent = ""
        Me.btnSelectPartDome.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnSelectPartDome.DropDownMenu = Nothing
        Me.btnSelectPartDome.Icon = Nothing
        Me.btnSelectPartDome.IconDisabled = Nothing
        Me.btnSelectPartDome.ImageDisabled = Nothing
        Me.btnSelectPartDome.ImageEnabledOFF = Nothing
        Me.btnSelectPartDome.ImageEnabledON = Nothing
        Me.btnSelectPartDome.Location = New System.Drawing.Point(50, 19)
        Me.btnSelectPartDome.Name = "btnSelectPartDome"
        Me.btnSelectPartDome.RefreshWindow = Nothing
        Me.btnSelectPartDome.Size = New System.Drawing.Size(MOVEDIAGRAMLOCATIONY, MOVEDIAGRAMLOCATIONY)
        Me.btnSelectPartDome.StopChangeEvent = True
        Me.btnSelectPartDome.TabIndex = 7
        Me.btnSelectPartDome.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectPartDome.TextIdent = ""
        Me.btnSelectPartDome.TransparentBackground = True
        Me.btnSelectPartDome.UnitNo = -1
        '
        'btnSelectPartCoaxial
        '
        Me.btnSelectPartCoaxial.BorderColor = System.Drawing.Color.Empty
        Me.btnSelectPartCoaxial.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnSelectPartCoaxial.DataIdent = ""
        Me.btnSelectPartCoaxial.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnSelectPartCoaxial.DropDownMenu = Nothing
        Me.btnSelectPartCoaxial.Icon = Nothing
        Me.btnSelectPartCoaxial.IconDisabled = Nothing
        Me.btnSelectPartCoaxial.ImageDisabled = Nothing
        Me.btnSelectPartCoaxial.ImageEnabledOFF = Nothing
        Me.btnSelectPartCoaxial.ImageEnabledON = Nothing
        Me.btnSelectPartCoaxial.Location = New System.Drawing.Point(90, 19)
        Me.btnSelectPartCoaxial.Name = "btnSelectPartCoaxial"
        Me.btnSelectPartCoaxial.RefreshWindow = Nothing
        Me.btnSelectPartCoaxial.Size = New System.Drawing.Size(MOVEDIAGRAMLOCATIONY, MOVEDIAGRAMLOCATIONY)
        Me.btnSelectPartCoaxial.StopChangeEvent = True
        Me.btnSelectPartCoaxial.TabIndex = 8
        Me.btnSelectPartCoaxial.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectPartCoaxial.TextIdent = ""
        Me.btnSelectPartCoaxial.TransparentBackground = True
        Me.btnSelectPartCoaxial.UnitNo = -1
        '
        'btnSelectPartMiddle
        '
        Me.btnSelectPartMiddle.BorderColor = System.Drawing.Color.Empty
        Me.btnSelectPartMiddle.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnSelectPartMiddle.DataIdent = ""
        Me.btnSelectPartMiddle.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnSelectPartMiddle.DropDownMenu = Nothing
        Me.btnSelectPartMiddle.Icon = Nothing
        Me.btnSelectPartMiddle.IconDisabled = Nothing
        Me.btnSelectPartMiddle.ImageDisabled = Nothing
        Me.btnSelectPartMiddle.ImageEnabledOFF = Nothing
        Me.btnSelectPartMiddle.ImageEnabledON = Nothing
        Me.btnSelectPartMiddle.Location = New System.Drawing.Point(50, 54)
        Me.btnSelectPartMiddle.Name = "btnSelectPartMiddle"
        Me.btnSelectPartMiddle.RefreshWindow = Nothing
        Me.btnSelectPartMiddle.Size = New System.Drawing.Size(MOVEDIAGRAMLOCATIONY, MOVEDIAGRAMLOCATIONY)
        Me.btnSelectPartMiddle.StopChangeEvent = True
        Me.btnSelectPartMiddle.TabIndex = 10
        Me.btnSelectPartMiddle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectPartMiddle.TextIdent = ""
        Me.btnSelectPartMiddle.TransparentBackground = True
        Me.btnSelectPartMiddle.UnitNo = -1
        '
        'btnSelectPartUpper
        '
        Me.btnSelectPartUpper.BorderColor = System.Drawing.Color.Empty
        Me.btnSelectPartUpper.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnSelectPartUpper.DataIdent = ""
        Me.btnSelectPartUpper.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnSelectPartUpper.DropDownMenu = Nothing
        Me.btnSelectPartUpper.Icon = Nothing
        Me.btnSelectPartUpper.IconDisabled = Nothing
        Me.btnSelectPartUpper.ImageDisabled = Nothing
        Me.btnSelectPartUpper.ImageEnabledOFF = Nothing
        Me.btnSelectPartUpper.ImageEnabledON = Nothing
        Me.btnSelectPartUpper.Location = New System.Drawing.Point(90, 54)
        Me.btnSelectPartUpper.Name = "btnSelectPartUpper"
        Me.btnSelectPartUpper.RefreshWindow = Nothing
        Me.btnSelectPartUpper.Size = New System.Drawing.Size(MOVEDIAGRAMLOCATIONY, MOVEDIAGRAMLOCATIONY)
        Me.btnSelectPartUpper.StopChangeEvent = True
        Me.btnSelectPartUpper.TabIndex = 9
        Me.btnSelectPartUpper.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectPartUpper.TextIdent = ""
        Me.btnSelectPartUpper.TransparentBackground = True
        Me.btnSelectPartUpper.UnitNo = -1
        '
        'picImageMark
        '
        Me.picImageMark.Location = New System.Drawing.Point(INITIALMARKLOCATIONX, INITIALMARKLOCATIONY)
        Me.picImageMark.Name = "picImageMark"
        Me.picImageMark.Size = New System.Drawing.Size(14, 9)
        '
        'lstLightSetting
        '
        Me.lstLightSetting.CheckBoxes = True
        Me.lstLightSetting.Columns.Add(Me.ColumnChannel)
        Me.lstLightSetting.Columns.Add(Me.ColumnRed)
        Me.lstLightSetting.Columns.Add(Me.ColumnGreen)
        Me.lstLightSetting.Columns.Add(Me.ColumnBlue)
        Me.lstLightSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lstLightSetting.FullRowSelect = True
        Me.lstLightSetting.Location = New System.Drawing.Point(145, 22)
        Me.lstLightSetting.Name = "lstLightSetting"
        Me.lstLightSetting.Size = New System.Drawing.Size(188, 255)
        Me.lstLightSetting.TabIndex = 8
        Me.lstLightSetting.View = System.Windows.Forms.View.Details
        Me.lstLightSetting.Visible = False
        '
        'ColumnChannel
        '
        Me.ColumnChannel.Text = " Part"
        Me.ColumnChannel.Width = 60
        '
        'ColumnRed
        '
        Me.ColumnRed.Text = " R"
        Me.ColumnRed.Width = 38
        '
        'ColumnGreen
        '
        Me.ColumnGreen.Text = " G"
        Me.ColumnGreen.Width = 38
        '
        'ColumnBlue
        '
        Me.ColumnBlue.Text = " B"
        Me.ColumnBlue.Width = 38
        '
        'sldPatternSelectBrightness
        '
        Me.sldPatternSelectBrightness.DataIdent = ""
        Me.sldPatternSelectBrightness.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.sldPatternSelectBrightness.DecimalDigits = 0
        Me.sldPatternSelectBrightness.Enabled = False
        Me.sldPatternSelectBrightness.Interval = 10
        Me.sldPatternSelectBrightness.LargeChange = 10
        Me.sldPatternSelectBrightness.Location = New System.Drawing.Point(14, 429)
        Me.sldPatternSelectBrightness.MaxValue = 127
        Me.sldPatternSelectBrightness.Measurement = 64
        Me.sldPatternSelectBrightness.MinValue = 0
        Me.sldPatternSelectBrightness.Name = "sldPatternSelectBrightness"
        Me.sldPatternSelectBrightness.PushMargin = 500
        Me.sldPatternSelectBrightness.RefreshWindow = Nothing
        Me.sldPatternSelectBrightness.Size = New System.Drawing.Size(313, 45)
        Me.sldPatternSelectBrightness.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Calculate
        Me.sldPatternSelectBrightness.SmallChange = 1
        Me.sldPatternSelectBrightness.StopChangeEvent = True
        Me.sldPatternSelectBrightness.TabIndex = 4
        Me.sldPatternSelectBrightness.TabStop = False
        Me.sldPatternSelectBrightness.TextIdent = ""
        Me.sldPatternSelectBrightness.TickFrequency = 10
        Me.sldPatternSelectBrightness.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldPatternSelectBrightness.Title = "Intensity : "
        Me.sldPatternSelectBrightness.TrackBarOnly = False
        Me.sldPatternSelectBrightness.TransparentBackground = True
        Me.sldPatternSelectBrightness.UnitNo = -1
        Me.sldPatternSelectBrightness.Visible = False
        '
        'grpPatternSelect
        '
        Me.grpPatternSelect.Controls.Add(Me.lblCustomSettingMessageLine2)
        Me.grpPatternSelect.Controls.Add(Me.grpPatternSelectSurface)
        Me.grpPatternSelect.Controls.Add(Me.lblCustomSettingMessageLine1)
        Me.grpPatternSelect.Controls.Add(Me.grpPatternSelectColor)
        Me.grpPatternSelect.Controls.Add(Me.grpPatternSelectDirection)
        Me.grpPatternSelect.Controls.Add(Me.grpPatternSelectPartAngle)
        Me.grpPatternSelect.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPatternSelect.FrameWidth = 0
        Me.grpPatternSelect.Location = New System.Drawing.Point(140, 120)
        Me.grpPatternSelect.Name = "grpPatternSelect"
        Me.grpPatternSelect.Size = New System.Drawing.Size(192, 300)
        Me.grpPatternSelect.TextIdent = ""
        Me.grpPatternSelect.TitleColor = System.Drawing.Color.Black
        Me.grpPatternSelect.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPatternSelect.TitleText = ""
        Me.grpPatternSelect.TransparentBackground = True
        Me.grpPatternSelect.Visible = False
        '
        'lblCustomSettingMessageLine2
        '
        Me.lblCustomSettingMessageLine2.DataIdent = ""
        Me.lblCustomSettingMessageLine2.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.lblCustomSettingMessageLine2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCustomSettingMessageLine2.Location = New System.Drawing.Point(1, 44)
        Me.lblCustomSettingMessageLine2.Name = "lblCustomSettingMessageLine2"
        Me.lblCustomSettingMessageLine2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCustomSettingMessageLine2.RefreshWindow = Nothing
        Me.lblCustomSettingMessageLine2.Size = New System.Drawing.Size(189, 20)
        Me.lblCustomSettingMessageLine2.StopChangeEvent = True
        Me.lblCustomSettingMessageLine2.TabIndex = 10
        Me.lblCustomSettingMessageLine2.Text = "カスタム設定は行えません。"
        Me.lblCustomSettingMessageLine2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCustomSettingMessageLine2.TextIdent = ""
        Me.lblCustomSettingMessageLine2.TransparentBackground = True
        Me.lblCustomSettingMessageLine2.UnitNo = -1
        '
        'grpPatternSelectSurface
        '
        Me.grpPatternSelectSurface.Controls.Add(Me.btnPatternSelectPartDome)
        Me.grpPatternSelectSurface.Controls.Add(Me.btnPatternSelectPartAll)
        Me.grpPatternSelectSurface.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPatternSelectSurface.FrameWidth = 2
        Me.grpPatternSelectSurface.Location = New System.Drawing.Point(4, 200)
        Me.grpPatternSelectSurface.Name = "grpPatternSelectSurface"
        Me.grpPatternSelectSurface.Size = New System.Drawing.Size(183, 88)
        Me.grpPatternSelectSurface.TextIdent = ""
        Me.grpPatternSelectSurface.TitleColor = System.Drawing.Color.Black
        Me.grpPatternSelectSurface.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPatternSelectSurface.TitleText = "表面状態"
        Me.grpPatternSelectSurface.TransparentBackground = True
        Me.grpPatternSelectSurface.Visible = False
        '
        'btnPatternSelectPartDome
        '
        Me.btnPatternSelectPartDome.BorderColor = System.Drawing.Color.Empty
        Me.btnPatternSelectPartDome.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnPatternSelectPartDome.DataIdent = ""
        Me.btnPatternSelectPartDome.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnPatternSelectPartDome.DropDownMenu = Nothing
        Me.btnPatternSelectPartDome.Icon = Nothing
        Me.btnPatternSelectPartDome.IconDisabled = Nothing
        Me.btnPatternSelectPartDome.ImageDisabled = Nothing
        Me.btnPatternSelectPartDome.ImageEnabledOFF = Nothing
        Me.btnPatternSelectPartDome.ImageEnabledON = Nothing
        Me.btnPatternSelectPartDome.Location = New System.Drawing.Point(69, 26)
        Me.btnPatternSelectPartDome.Name = "btnPatternSelectPartDome"
        Me.btnPatternSelectPartDome.RefreshWindow = Nothing
        Me.btnPatternSelectPartDome.Size = New System.Drawing.Size(40, 40)
        Me.btnPatternSelectPartDome.StopChangeEvent = True
        Me.btnPatternSelectPartDome.TabIndex = 1
        Me.btnPatternSelectPartDome.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPatternSelectPartDome.TextIdent = ""
        Me.btnPatternSelectPartDome.TransparentBackground = True
        Me.btnPatternSelectPartDome.UnitNo = -1
        '
        'btnPatternSelectPartAll
        '
        Me.btnPatternSelectPartAll.BorderColor = System.Drawing.Color.Empty
        Me.btnPatternSelectPartAll.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnPatternSelectPartAll.DataIdent = ""
        Me.btnPatternSelectPartAll.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnPatternSelectPartAll.DropDownMenu = Nothing
        Me.btnPatternSelectPartAll.Icon = Nothing
        Me.btnPatternSelectPartAll.IconDisabled = Nothing
        Me.btnPatternSelectPartAll.ImageDisabled = Nothing
        Me.btnPatternSelectPartAll.ImageEnabledOFF = Nothing
        Me.btnPatternSelectPartAll.ImageEnabledON = Nothing
        Me.btnPatternSelectPartAll.Location = New System.Drawing.Point(INITIALDIAGRAMLOCATIONX, 26)
        Me.btnPatternSelectPartAll.Name = "btnPatternSelectPartAll"
        Me.btnPatternSelectPartAll.RefreshWindow = Nothing
        Me.btnPatternSelectPartAll.Size = New System.Drawing.Size(40, 40)
        Me.btnPatternSelectPartAll.StopChangeEvent = True
        Me.btnPatternSelectPartAll.TabIndex = 0
        Me.btnPatternSelectPartAll.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPatternSelectPartAll.TextIdent = ""
        Me.btnPatternSelectPartAll.TransparentBackground = True
        Me.btnPatternSelectPartAll.UnitNo = -1
        '
        'lblCustomSettingMessageLine1
        '
        Me.lblCustomSettingMessageLine1.DataIdent = ""
        Me.lblCustomSettingMessageLine1.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.lblCustomSettingMessageLine1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCustomSettingMessageLine1.Location = New System.Drawing.Point(1, 24)
        Me.lblCustomSettingMessageLine1.Name = "lblCustomSettingMessageLine1"
        Me.lblCustomSettingMessageLine1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCustomSettingMessageLine1.RefreshWindow = Nothing
        Me.lblCustomSettingMessageLine1.Size = New System.Drawing.Size(189, 20)
        Me.lblCustomSettingMessageLine1.StopChangeEvent = True
        Me.lblCustomSettingMessageLine1.TabIndex = 9
        Me.lblCustomSettingMessageLine1.Text = "このモードでは"
        Me.lblCustomSettingMessageLine1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCustomSettingMessageLine1.TextIdent = ""
        Me.lblCustomSettingMessageLine1.TransparentBackground = True
        Me.lblCustomSettingMessageLine1.UnitNo = -1
        '
        'grpPatternSelectColor
        '
        Me.grpPatternSelectColor.Controls.Add(Me.btnTurnOff)
        Me.grpPatternSelectColor.Controls.Add(Me.btnTurnOnCyan)
        Me.grpPatternSelectColor.Controls.Add(Me.btnTurnOnMagenta)
        Me.grpPatternSelectColor.Controls.Add(Me.btnTurnOnYellow)
        Me.grpPatternSelectColor.Controls.Add(Me.btnTurnOnBlue)
        Me.grpPatternSelectColor.Controls.Add(Me.btnTurnOnGreen)
        Me.grpPatternSelectColor.Controls.Add(Me.btnTurnOnRed)
        Me.grpPatternSelectColor.Controls.Add(Me.btnTurnOnWhite)
        Me.grpPatternSelectColor.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPatternSelectColor.FrameWidth = 2
        Me.grpPatternSelectColor.Location = New System.Drawing.Point(4, 50)
        Me.grpPatternSelectColor.Name = "grpPatternSelectColor"
        Me.grpPatternSelectColor.Size = New System.Drawing.Size(183, 180)
        Me.grpPatternSelectColor.TextIdent = ""
        Me.grpPatternSelectColor.TitleColor = System.Drawing.Color.Black
        Me.grpPatternSelectColor.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPatternSelectColor.TitleText = "照明色"
        Me.grpPatternSelectColor.TransparentBackground = True
        '
        'btnTurnOff
        '
        Me.btnTurnOff.BackColor = System.Drawing.Color.White
        Me.btnTurnOff.BorderColor = System.Drawing.Color.Gray
        Me.btnTurnOff.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnTurnOff.DataIdent = ""
        Me.btnTurnOff.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnTurnOff.DropDownMenu = Nothing
        Me.btnTurnOff.Enabled = False
        Me.btnTurnOff.ForeColor = System.Drawing.Color.Black
        Me.btnTurnOff.Icon = Nothing
        Me.btnTurnOff.IconDisabled = Nothing
        Me.btnTurnOff.ImageDisabled = Nothing
        Me.btnTurnOff.ImageEnabledOFF = Nothing
        Me.btnTurnOff.ImageEnabledON = Nothing
        Me.btnTurnOff.Location = New System.Drawing.Point(69, 26)
        Me.btnTurnOff.Name = "btnTurnOff"
        Me.btnTurnOff.RefreshWindow = Nothing
        Me.btnTurnOff.Size = New System.Drawing.Size(40, 40)
        Me.btnTurnOff.StopChangeEvent = True
        Me.btnTurnOff.TabIndex = 8
        Me.btnTurnOff.Text = "OFF"
        Me.btnTurnOff.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTurnOff.TextIdent = ""
        Me.btnTurnOff.TransparentBackground = True
        Me.btnTurnOff.UnitNo = -1
        Me.btnTurnOff.Visible = False
        '
        'btnTurnOnCyan
        '
        Me.btnTurnOnCyan.BorderColor = System.Drawing.Color.Cyan
        Me.btnTurnOnCyan.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnTurnOnCyan.DataIdent = ""
        Me.btnTurnOnCyan.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnTurnOnCyan.DropDownMenu = Nothing
        Me.btnTurnOnCyan.Icon = Nothing
        Me.btnTurnOnCyan.IconDisabled = Nothing
        Me.btnTurnOnCyan.ImageDisabled = Nothing
        Me.btnTurnOnCyan.ImageEnabledOFF = Nothing
        Me.btnTurnOnCyan.ImageEnabledON = Nothing
        Me.btnTurnOnCyan.Location = New System.Drawing.Point(INITIALDIAGRAMLOCATIONX, 126)
        Me.btnTurnOnCyan.Name = "btnTurnOnCyan"
        Me.btnTurnOnCyan.RefreshWindow = Nothing
        Me.btnTurnOnCyan.Size = New System.Drawing.Size(40, 40)
        Me.btnTurnOnCyan.StopChangeEvent = True
        Me.btnTurnOnCyan.TabIndex = 7
        Me.btnTurnOnCyan.Text = "C"
        Me.btnTurnOnCyan.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTurnOnCyan.TextIdent = ""
        Me.btnTurnOnCyan.TransparentBackground = True
        Me.btnTurnOnCyan.UnitNo = -1
        '
        'btnTurnOnMagenta
        '
        Me.btnTurnOnMagenta.BorderColor = System.Drawing.Color.Magenta
        Me.btnTurnOnMagenta.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnTurnOnMagenta.DataIdent = ""
        Me.btnTurnOnMagenta.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnTurnOnMagenta.DropDownMenu = Nothing
        Me.btnTurnOnMagenta.Icon = Nothing
        Me.btnTurnOnMagenta.IconDisabled = Nothing
        Me.btnTurnOnMagenta.ImageDisabled = Nothing
        Me.btnTurnOnMagenta.ImageEnabledOFF = Nothing
        Me.btnTurnOnMagenta.ImageEnabledON = Nothing
        Me.btnTurnOnMagenta.Location = New System.Drawing.Point(69, 126)
        Me.btnTurnOnMagenta.Name = "btnTurnOnMagenta"
        Me.btnTurnOnMagenta.RefreshWindow = Nothing
        Me.btnTurnOnMagenta.Size = New System.Drawing.Size(40, 40)
        Me.btnTurnOnMagenta.StopChangeEvent = True
        Me.btnTurnOnMagenta.TabIndex = 6
        Me.btnTurnOnMagenta.Text = "M"
        Me.btnTurnOnMagenta.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTurnOnMagenta.TextIdent = ""
        Me.btnTurnOnMagenta.TransparentBackground = True
        Me.btnTurnOnMagenta.UnitNo = -1
        '
        'btnTurnOnYellow
        '
        Me.btnTurnOnYellow.BorderColor = System.Drawing.Color.Yellow
        Me.btnTurnOnYellow.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnTurnOnYellow.DataIdent = ""
        Me.btnTurnOnYellow.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnTurnOnYellow.DropDownMenu = Nothing
        Me.btnTurnOnYellow.Icon = Nothing
        Me.btnTurnOnYellow.IconDisabled = Nothing
        Me.btnTurnOnYellow.ImageDisabled = Nothing
        Me.btnTurnOnYellow.ImageEnabledOFF = Nothing
        Me.btnTurnOnYellow.ImageEnabledON = Nothing
        Me.btnTurnOnYellow.Location = New System.Drawing.Point(123, 126)
        Me.btnTurnOnYellow.Name = "btnTurnOnYellow"
        Me.btnTurnOnYellow.RefreshWindow = Nothing
        Me.btnTurnOnYellow.Size = New System.Drawing.Size(40, 40)
        Me.btnTurnOnYellow.StopChangeEvent = True
        Me.btnTurnOnYellow.TabIndex = 5
        Me.btnTurnOnYellow.Text = "Y"
        Me.btnTurnOnYellow.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTurnOnYellow.TextIdent = ""
        Me.btnTurnOnYellow.TransparentBackground = True
        Me.btnTurnOnYellow.UnitNo = -1
        '
        'btnTurnOnBlue
        '
        Me.btnTurnOnBlue.BorderColor = System.Drawing.Color.Blue
        Me.btnTurnOnBlue.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnTurnOnBlue.DataIdent = ""
        Me.btnTurnOnBlue.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnTurnOnBlue.DropDownMenu = Nothing
        Me.btnTurnOnBlue.Icon = Nothing
        Me.btnTurnOnBlue.IconDisabled = Nothing
        Me.btnTurnOnBlue.ImageDisabled = Nothing
        Me.btnTurnOnBlue.ImageEnabledOFF = Nothing
        Me.btnTurnOnBlue.ImageEnabledON = Nothing
        Me.btnTurnOnBlue.Location = New System.Drawing.Point(123, 76)
        Me.btnTurnOnBlue.Name = "btnTurnOnBlue"
        Me.btnTurnOnBlue.RefreshWindow = Nothing
        Me.btnTurnOnBlue.Size = New System.Drawing.Size(40, 40)
        Me.btnTurnOnBlue.StopChangeEvent = True
        Me.btnTurnOnBlue.TabIndex = 3
        Me.btnTurnOnBlue.Text = "B"
        Me.btnTurnOnBlue.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTurnOnBlue.TextIdent = ""
        Me.btnTurnOnBlue.TransparentBackground = True
        Me.btnTurnOnBlue.UnitNo = -1
        '
        'btnTurnOnGreen
        '
        Me.btnTurnOnGreen.BorderColor = System.Drawing.Color.Green
        Me.btnTurnOnGreen.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnTurnOnGreen.DataIdent = ""
        Me.btnTurnOnGreen.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnTurnOnGreen.DropDownMenu = Nothing
        Me.btnTurnOnGreen.Icon = Nothing
        Me.btnTurnOnGreen.IconDisabled = Nothing
        Me.btnTurnOnGreen.ImageDisabled = Nothing
        Me.btnTurnOnGreen.ImageEnabledOFF = Nothing
        Me.btnTurnOnGreen.ImageEnabledON = Nothing
        Me.btnTurnOnGreen.Location = New System.Drawing.Point(69, 76)
        Me.btnTurnOnGreen.Name = "btnTurnOnGreen"
        Me.btnTurnOnGreen.RefreshWindow = Nothing
        Me.btnTurnOnGreen.Size = New System.Drawing.Size(40, 40)
        Me.btnTurnOnGreen.StopChangeEvent = True
        Me.btnTurnOnGreen.TabIndex = 2
        Me.btnTurnOnGreen.Text = "G"
        Me.btnTurnOnGreen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTurnOnGreen.TextIdent = ""
        Me.btnTurnOnGreen.TransparentBackground = True
        Me.btnTurnOnGreen.UnitNo = -1
        '
        'btnTurnOnRed
        '
        Me.btnTurnOnRed.BorderColor = System.Drawing.Color.Red
        Me.btnTurnOnRed.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnTurnOnRed.DataIdent = ""
        Me.btnTurnOnRed.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnTurnOnRed.DropDownMenu = Nothing
        Me.btnTurnOnRed.Icon = Nothing
        Me.btnTurnOnRed.IconDisabled = Nothing
        Me.btnTurnOnRed.ImageDisabled = Nothing
        Me.btnTurnOnRed.ImageEnabledOFF = Nothing
        Me.btnTurnOnRed.ImageEnabledON = Nothing
        Me.btnTurnOnRed.Location = New System.Drawing.Point(INITIALDIAGRAMLOCATIONX, 76)
        Me.btnTurnOnRed.Name = "btnTurnOnRed"
        Me.btnTurnOnRed.RefreshWindow = Nothing
        Me.btnTurnOnRed.Size = New System.Drawing.Size(40, 40)
        Me.btnTurnOnRed.StopChangeEvent = True
        Me.btnTurnOnRed.TabIndex = 1
        Me.btnTurnOnRed.Text = "R"
        Me.btnTurnOnRed.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTurnOnRed.TextIdent = ""
        Me.btnTurnOnRed.TransparentBackground = True
        Me.btnTurnOnRed.UnitNo = -1
        '
        'btnTurnOnWhite
        '
        Me.btnTurnOnWhite.BackColor = System.Drawing.Color.White
        Me.btnTurnOnWhite.BorderColor = System.Drawing.Color.Gray
        Me.btnTurnOnWhite.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnTurnOnWhite.DataIdent = ""
        Me.btnTurnOnWhite.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnTurnOnWhite.DropDownMenu = Nothing
        Me.btnTurnOnWhite.ForeColor = System.Drawing.Color.Black
        Me.btnTurnOnWhite.Icon = Nothing
        Me.btnTurnOnWhite.IconDisabled = Nothing
        Me.btnTurnOnWhite.ImageDisabled = Nothing
        Me.btnTurnOnWhite.ImageEnabledOFF = Nothing
        Me.btnTurnOnWhite.ImageEnabledON = Nothing
        Me.btnTurnOnWhite.Location = New System.Drawing.Point(INITIALDIAGRAMLOCATIONX, 26)
        Me.btnTurnOnWhite.Name = "btnTurnOnWhite"
        Me.btnTurnOnWhite.RefreshWindow = Nothing
        Me.btnTurnOnWhite.Size = New System.Drawing.Size(40, 40)
        Me.btnTurnOnWhite.StopChangeEvent = True
        Me.btnTurnOnWhite.TabIndex = 0
        Me.btnTurnOnWhite.Text = "W"
        Me.btnTurnOnWhite.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTurnOnWhite.TextIdent = ""
        Me.btnTurnOnWhite.TransparentBackground = True
        Me.btnTurnOnWhite.UnitNo = -1
        '
        'grpPatternSelectDirection
        '
        Me.grpPatternSelectDirection.Controls.Add(Me.btnPatternSelectDirectionLeftRight)
        Me.grpPatternSelectDirection.Controls.Add(Me.btnPatternSelectDirectionUpDown)
        Me.grpPatternSelectDirection.Controls.Add(Me.btnPatternSelectDirectionAll)
        Me.grpPatternSelectDirection.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPatternSelectDirection.FrameWidth = 2
        Me.grpPatternSelectDirection.Location = New System.Drawing.Point(4, 233)
        Me.grpPatternSelectDirection.Name = "grpPatternSelectDirection"
        Me.grpPatternSelectDirection.Size = New System.Drawing.Size(183, 88)
        Me.grpPatternSelectDirection.TextIdent = ""
        Me.grpPatternSelectDirection.TitleColor = System.Drawing.Color.Black
        Me.grpPatternSelectDirection.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPatternSelectDirection.TitleText = "欠陥方向"
        Me.grpPatternSelectDirection.TransparentBackground = True
        '
        'btnPatternSelectDirectionLeftRight
        '
        Me.btnPatternSelectDirectionLeftRight.BorderColor = System.Drawing.Color.Empty
        Me.btnPatternSelectDirectionLeftRight.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnPatternSelectDirectionLeftRight.DataIdent = ""
        Me.btnPatternSelectDirectionLeftRight.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnPatternSelectDirectionLeftRight.DropDownMenu = Nothing
        Me.btnPatternSelectDirectionLeftRight.Icon = Nothing
        Me.btnPatternSelectDirectionLeftRight.IconDisabled = Nothing
        Me.btnPatternSelectDirectionLeftRight.ImageDisabled = Nothing
        Me.btnPatternSelectDirectionLeftRight.ImageEnabledOFF = Nothing
        Me.btnPatternSelectDirectionLeftRight.ImageEnabledON = Nothing
        Me.btnPatternSelectDirectionLeftRight.Location = New System.Drawing.Point(123, 26)
        Me.btnPatternSelectDirectionLeftRight.Name = "btnPatternSelectDirectionLeftRight"
        Me.btnPatternSelectDirectionLeftRight.RefreshWindow = Nothing
        Me.btnPatternSelectDirectionLeftRight.Size = New System.Drawing.Size(40, 40)
        Me.btnPatternSelectDirectionLeftRight.StopChangeEvent = True
        Me.btnPatternSelectDirectionLeftRight.TabIndex = 2
        Me.btnPatternSelectDirectionLeftRight.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPatternSelectDirectionLeftRight.TextIdent = ""
        Me.btnPatternSelectDirectionLeftRight.TransparentBackground = True
        Me.btnPatternSelectDirectionLeftRight.UnitNo = -1
        '
        'btnPatternSelectDirectionUpDown
        '
        Me.btnPatternSelectDirectionUpDown.BorderColor = System.Drawing.Color.Empty
        Me.btnPatternSelectDirectionUpDown.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnPatternSelectDirectionUpDown.DataIdent = ""
        Me.btnPatternSelectDirectionUpDown.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnPatternSelectDirectionUpDown.DropDownMenu = Nothing
        Me.btnPatternSelectDirectionUpDown.Icon = Nothing
        Me.btnPatternSelectDirectionUpDown.IconDisabled = Nothing
        Me.btnPatternSelectDirectionUpDown.ImageDisabled = Nothing
        Me.btnPatternSelectDirectionUpDown.ImageEnabledOFF = Nothing
        Me.btnPatternSelectDirectionUpDown.ImageEnabledON = Nothing
        Me.btnPatternSelectDirectionUpDown.Location = New System.Drawing.Point(69, 26)
        Me.btnPatternSelectDirectionUpDown.Name = "btnPatternSelectDirectionUpDown"
        Me.btnPatternSelectDirectionUpDown.RefreshWindow = Nothing
        Me.btnPatternSelectDirectionUpDown.Size = New System.Drawing.Size(40, 40)
        Me.btnPatternSelectDirectionUpDown.StopChangeEvent = True
        Me.btnPatternSelectDirectionUpDown.TabIndex = 1
        Me.btnPatternSelectDirectionUpDown.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPatternSelectDirectionUpDown.TextIdent = ""
        Me.btnPatternSelectDirectionUpDown.TransparentBackground = True
        Me.btnPatternSelectDirectionUpDown.UnitNo = -1
        '
        'btnPatternSelectDirectionAll
        '
        Me.btnPatternSelectDirectionAll.BorderColor = System.Drawing.Color.Empty
        Me.btnPatternSelectDirectionAll.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnPatternSelectDirectionAll.DataIdent = ""
        Me.btnPatternSelectDirectionAll.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnPatternSelectDirectionAll.DropDownMenu = Nothing
        Me.btnPatternSelectDirectionAll.Icon = Nothing
        Me.btnPatternSelectDirectionAll.IconDisabled = Nothing
        Me.btnPatternSelectDirectionAll.ImageDisabled = Nothing
        Me.btnPatternSelectDirectionAll.ImageEnabledOFF = Nothing
        Me.btnPatternSelectDirectionAll.ImageEnabledON = Nothing
        Me.btnPatternSelectDirectionAll.Location = New System.Drawing.Point(INITIALDIAGRAMLOCATIONX, 26)
        Me.btnPatternSelectDirectionAll.Name = "btnPatternSelectDirectionAll"
        Me.btnPatternSelectDirectionAll.RefreshWindow = Nothing
        Me.btnPatternSelectDirectionAll.Size = New System.Drawing.Size(40, 40)
        Me.btnPatternSelectDirectionAll.StopChangeEvent = True
        Me.btnPatternSelectDirectionAll.TabIndex = 0
        Me.btnPatternSelectDirectionAll.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPatternSelectDirectionAll.TextIdent = ""
        Me.btnPatternSelectDirectionAll.TransparentBackground = True
        Me.btnPatternSelectDirectionAll.UnitNo = -1
        '
        'grpPatternSelectPartAngle
        '
        Me.grpPatternSelectPartAngle.Controls.Add(Me.btnPatternSelectAngleLower)
        Me.grpPatternSelectPartAngle.Controls.Add(Me.btnPatternSelectAngleMiddle)
        Me.grpPatternSelectPartAngle.Controls.Add(Me.btnPatternSelectAngleUpper)
        Me.grpPatternSelectPartAngle.Controls.Add(Me.btnPatternSelectAngleCoaxial)
        Me.grpPatternSelectPartAngle.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPatternSelectPartAngle.FrameWidth = 2
        Me.grpPatternSelectPartAngle.Location = New System.Drawing.Point(4, 100)
        Me.grpPatternSelectPartAngle.Name = "grpPatternSelectPartAngle"
        Me.grpPatternSelectPartAngle.Size = New System.Drawing.Size(183, 128)
        Me.grpPatternSelectPartAngle.TextIdent = ""
        Me.grpPatternSelectPartAngle.TitleColor = System.Drawing.Color.Black
        Me.grpPatternSelectPartAngle.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPatternSelectPartAngle.TitleText = "照射角度"
        Me.grpPatternSelectPartAngle.TransparentBackground = True
        '
        'btnPatternSelectAngleLower
        '
        Me.btnPatternSelectAngleLower.BorderColor = System.Drawing.Color.Empty
        Me.btnPatternSelectAngleLower.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnPatternSelectAngleLower.DataIdent = ""
        Me.btnPatternSelectAngleLower.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnPatternSelectAngleLower.DropDownMenu = Nothing
        Me.btnPatternSelectAngleLower.Icon = Nothing
        Me.btnPatternSelectAngleLower.IconDisabled = Nothing
        Me.btnPatternSelectAngleLower.ImageDisabled = Nothing
        Me.btnPatternSelectAngleLower.ImageEnabledOFF = Nothing
        Me.btnPatternSelectAngleLower.ImageEnabledON = Nothing
        Me.btnPatternSelectAngleLower.Location = New System.Drawing.Point(INITIALDIAGRAMLOCATIONX, 76)
        Me.btnPatternSelectAngleLower.Name = "btnPatternSelectAngleLower"
        Me.btnPatternSelectAngleLower.RefreshWindow = Nothing
        Me.btnPatternSelectAngleLower.Size = New System.Drawing.Size(40, 40)
        Me.btnPatternSelectAngleLower.StopChangeEvent = True
        Me.btnPatternSelectAngleLower.TabIndex = 5
        Me.btnPatternSelectAngleLower.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPatternSelectAngleLower.TextIdent = ""
        Me.btnPatternSelectAngleLower.TransparentBackground = True
        Me.btnPatternSelectAngleLower.UnitNo = -1
        '
        'btnPatternSelectAngleMiddle
        '
        Me.btnPatternSelectAngleMiddle.BorderColor = System.Drawing.Color.Empty
        Me.btnPatternSelectAngleMiddle.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnPatternSelectAngleMiddle.DataIdent = ""
        Me.btnPatternSelectAngleMiddle.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnPatternSelectAngleMiddle.DropDownMenu = Nothing
        Me.btnPatternSelectAngleMiddle.Icon = Nothing
        Me.btnPatternSelectAngleMiddle.IconDisabled = Nothing
        Me.btnPatternSelectAngleMiddle.ImageDisabled = Nothing
        Me.btnPatternSelectAngleMiddle.ImageEnabledOFF = Nothing
        Me.btnPatternSelectAngleMiddle.ImageEnabledON = Nothing
        Me.btnPatternSelectAngleMiddle.Location = New System.Drawing.Point(69, 76)
        Me.btnPatternSelectAngleMiddle.Name = "btnPatternSelectAngleMiddle"
        Me.btnPatternSelectAngleMiddle.RefreshWindow = Nothing
        Me.btnPatternSelectAngleMiddle.Size = New System.Drawing.Size(40, 40)
        Me.btnPatternSelectAngleMiddle.StopChangeEvent = True
        Me.btnPatternSelectAngleMiddle.TabIndex = 4
        Me.btnPatternSelectAngleMiddle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPatternSelectAngleMiddle.TextIdent = ""
        Me.btnPatternSelectAngleMiddle.TransparentBackground = True
        Me.btnPatternSelectAngleMiddle.UnitNo = -1
        '
        'btnPatternSelectAngleUpper
        '
        Me.btnPatternSelectAngleUpper.BorderColor = System.Drawing.Color.Empty
        Me.btnPatternSelectAngleUpper.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnPatternSelectAngleUpper.DataIdent = ""
        Me.btnPatternSelectAngleUpper.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnPatternSelectAngleUpper.DropDownMenu = Nothing
        Me.btnPatternSelectAngleUpper.Icon = Nothing
        Me.btnPatternSelectAngleUpper.IconDisabled = Nothing
        Me.btnPatternSelectAngleUpper.ImageDisabled = Nothing
        Me.btnPatternSelectAngleUpper.ImageEnabledOFF = Nothing
        Me.btnPatternSelectAngleUpper.ImageEnabledON = Nothing
        Me.btnPatternSelectAngleUpper.Location = New System.Drawing.Point(123, 76)
        Me.btnPatternSelectAngleUpper.Name = "btnPatternSelectAngleUpper"
        Me.btnPatternSelectAngleUpper.RefreshWindow = Nothing
        Me.btnPatternSelectAngleUpper.Size = New System.Drawing.Size(40, 40)
        Me.btnPatternSelectAngleUpper.StopChangeEvent = True
        Me.btnPatternSelectAngleUpper.TabIndex = 3
        Me.btnPatternSelectAngleUpper.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPatternSelectAngleUpper.TextIdent = ""
        Me.btnPatternSelectAngleUpper.TransparentBackground = True
        Me.btnPatternSelectAngleUpper.UnitNo = -1
        '
        'btnPatternSelectAngleCoaxial
        '
        Me.btnPatternSelectAngleCoaxial.BorderColor = System.Drawing.Color.Empty
        Me.btnPatternSelectAngleCoaxial.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnPatternSelectAngleCoaxial.DataIdent = ""
        Me.btnPatternSelectAngleCoaxial.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnPatternSelectAngleCoaxial.DropDownMenu = Nothing
        Me.btnPatternSelectAngleCoaxial.Icon = Nothing
        Me.btnPatternSelectAngleCoaxial.IconDisabled = Nothing
        Me.btnPatternSelectAngleCoaxial.ImageDisabled = Nothing
        Me.btnPatternSelectAngleCoaxial.ImageEnabledOFF = Nothing
        Me.btnPatternSelectAngleCoaxial.ImageEnabledON = Nothing
        Me.btnPatternSelectAngleCoaxial.Location = New System.Drawing.Point(INITIALDIAGRAMLOCATIONX, 26)
        Me.btnPatternSelectAngleCoaxial.Name = "btnPatternSelectAngleCoaxial"
        Me.btnPatternSelectAngleCoaxial.RefreshWindow = Nothing
        Me.btnPatternSelectAngleCoaxial.Size = New System.Drawing.Size(40, 40)
        Me.btnPatternSelectAngleCoaxial.StopChangeEvent = True
        Me.btnPatternSelectAngleCoaxial.TabIndex = 2
        Me.btnPatternSelectAngleCoaxial.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPatternSelectAngleCoaxial.TextIdent = ""
        Me.btnPatternSelectAngleCoaxial.TransparentBackground = True
        Me.btnPatternSelectAngleCoaxial.UnitNo = -1
        '
        'btnPatternSelect
        '
        Me.btnPatternSelect.BorderColor = System.Drawing.Color.Empty
        Me.btnPatternSelect.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnPatternSelect.DataIdent = ""
        Me.btnPatternSelect.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnPatternSelect.DropDownMenu = Nothing
        Me.btnPatternSelect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnPatternSelect.Icon = Nothing
        Me.btnPatternSelect.IconDisabled = Nothing
        Me.btnPatternSelect.ImageDisabled = Nothing
        Me.btnPatternSelect.ImageEnabledOFF = Nothing
        Me.btnPatternSelect.ImageEnabledON = Nothing
        Me.btnPatternSelect.Location = New System.Drawing.Point(8, MODEBUTTONLOCATIONY)
        Me.btnPatternSelect.Name = "btnPatternSelect"
        Me.btnPatternSelect.RefreshWindow = Nothing
        Me.btnPatternSelect.Size = New System.Drawing.Size(126, 25)
        Me.btnPatternSelect.StopChangeEvent = True
        Me.btnPatternSelect.TabIndex = 19
        Me.btnPatternSelect.Text = "簡単設定"
        Me.btnPatternSelect.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPatternSelect.TextIdent = ""
        Me.btnPatternSelect.TransparentBackground = True
        Me.btnPatternSelect.UnitNo = -1
        '
        'grpControlRGB
        '
        Me.grpControlRGB.Controls.Add(Me.btnAdjustState)
        Me.grpControlRGB.Controls.Add(Me.lblAdjustState)
        Me.grpControlRGB.Controls.Add(Me.sldBrightnessValueBlue)
        Me.grpControlRGB.Controls.Add(Me.sldBrightnessValueGreen)
        Me.grpControlRGB.Controls.Add(Me.sldBrightnessValueRed)
        Me.grpControlRGB.Controls.Add(Me.sldBrightnessValue)
        Me.grpControlRGB.Enabled = False
        Me.grpControlRGB.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpControlRGB.FrameWidth = 2
        Me.grpControlRGB.Location = New System.Drawing.Point(5, 298)
        Me.grpControlRGB.Name = "grpControlRGB"
        Me.grpControlRGB.Size = New System.Drawing.Size(330, 179)
        Me.grpControlRGB.TextIdent = ""
        Me.grpControlRGB.TitleColor = System.Drawing.Color.Black
        Me.grpControlRGB.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpControlRGB.TitleText = "Intensity Adjustment"
        Me.grpControlRGB.TransparentBackground = False
        '
        'btnAdjustState
        '
        Me.btnAdjustState.BorderColor = System.Drawing.Color.Empty
        Me.btnAdjustState.ButtonStyle = FZ_CustomControl.ButtonStyle.ToolBarButton
        Me.btnAdjustState.DataIdent = ""
        Me.btnAdjustState.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnAdjustState.DropDownMenu = Nothing
        Me.btnAdjustState.Icon = Nothing
        Me.btnAdjustState.IconDisabled = Nothing
        Me.btnAdjustState.ImageDisabled = Nothing
        Me.btnAdjustState.ImageEnabledOFF = Nothing
        Me.btnAdjustState.ImageEnabledON = Nothing
        Me.btnAdjustState.Location = New System.Drawing.Point(95, 19)
        Me.btnAdjustState.Name = "btnAdjustState"
        Me.btnAdjustState.RefreshWindow = Nothing
        Me.btnAdjustState.Size = New System.Drawing.Size(23, 23)
        Me.btnAdjustState.StopChangeEvent = True
        Me.btnAdjustState.TabIndex = 5
        Me.btnAdjustState.Text = "%"
        Me.btnAdjustState.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAdjustState.TextIdent = ""
        Me.btnAdjustState.TransparentBackground = True
        Me.btnAdjustState.UnitNo = -1
        '
        'lblAdjustState
        '
        Me.lblAdjustState.DataIdent = ""
        Me.lblAdjustState.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.lblAdjustState.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAdjustState.Location = New System.Drawing.Point(10, 23)
        Me.lblAdjustState.Name = "lblAdjustState"
        Me.lblAdjustState.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAdjustState.RefreshWindow = Nothing
        Me.lblAdjustState.Size = New System.Drawing.Size(83, 19)
        Me.lblAdjustState.StopChangeEvent = True
        Me.lblAdjustState.TabIndex = 4
        Me.lblAdjustState.Text = "Batch :"
        Me.lblAdjustState.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAdjustState.TextIdent = ""
        Me.lblAdjustState.TransparentBackground = True
        Me.lblAdjustState.UnitNo = -1
        '
        'sldBrightnessValueBlue
        '
        Me.sldBrightnessValueBlue.DataIdent = ""
        Me.sldBrightnessValueBlue.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.sldBrightnessValueBlue.DecimalDigits = 0
        Me.sldBrightnessValueBlue.Enabled = False
        Me.sldBrightnessValueBlue.Interval = 10
        Me.sldBrightnessValueBlue.LargeChange = 10
        Me.sldBrightnessValueBlue.Location = New System.Drawing.Point(33, 131)
        Me.sldBrightnessValueBlue.MaxValue = 127
        Me.sldBrightnessValueBlue.Measurement = 0
        Me.sldBrightnessValueBlue.MinValue = 0
        Me.sldBrightnessValueBlue.Name = "sldBrightnessValueBlue"
        Me.sldBrightnessValueBlue.PushMargin = 500
        Me.sldBrightnessValueBlue.RefreshWindow = Nothing
        Me.sldBrightnessValueBlue.Size = New System.Drawing.Size(287, 45)
        Me.sldBrightnessValueBlue.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Calculate
        Me.sldBrightnessValueBlue.SmallChange = 1
        Me.sldBrightnessValueBlue.StopChangeEvent = True
        Me.sldBrightnessValueBlue.TabIndex = 3
        Me.sldBrightnessValueBlue.TabStop = False
        Me.sldBrightnessValueBlue.TextIdent = ""
        Me.sldBrightnessValueBlue.TickFrequency = 10
        Me.sldBrightnessValueBlue.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldBrightnessValueBlue.Title = "B :"
        Me.sldBrightnessValueBlue.TrackBarOnly = False
        Me.sldBrightnessValueBlue.TransparentBackground = True
        Me.sldBrightnessValueBlue.UnitNo = -1
        '
        'sldBrightnessValueGreen
        '
        Me.sldBrightnessValueGreen.DataIdent = ""
        Me.sldBrightnessValueGreen.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.sldBrightnessValueGreen.DecimalDigits = 0
        Me.sldBrightnessValueGreen.Enabled = False
        Me.sldBrightnessValueGreen.Interval = 10
        Me.sldBrightnessValueGreen.LargeChange = 10
        Me.sldBrightnessValueGreen.Location = New System.Drawing.Point(33, 94)
        Me.sldBrightnessValueGreen.MaxValue = 127
        Me.sldBrightnessValueGreen.Measurement = 0
        Me.sldBrightnessValueGreen.MinValue = 0
        Me.sldBrightnessValueGreen.Name = "sldBrightnessValueGreen"
        Me.sldBrightnessValueGreen.PushMargin = 500
        Me.sldBrightnessValueGreen.RefreshWindow = Nothing
        Me.sldBrightnessValueGreen.Size = New System.Drawing.Size(287, 45)
        Me.sldBrightnessValueGreen.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Calculate
        Me.sldBrightnessValueGreen.SmallChange = 1
        Me.sldBrightnessValueGreen.StopChangeEvent = True
        Me.sldBrightnessValueGreen.TabIndex = 2
        Me.sldBrightnessValueGreen.TabStop = False
        Me.sldBrightnessValueGreen.TextIdent = ""
        Me.sldBrightnessValueGreen.TickFrequency = 10
        Me.sldBrightnessValueGreen.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldBrightnessValueGreen.Title = "G : "
        Me.sldBrightnessValueGreen.TrackBarOnly = False
        Me.sldBrightnessValueGreen.TransparentBackground = True
        Me.sldBrightnessValueGreen.UnitNo = -1
        '
        'sldBrightnessValueRed
        '
        Me.sldBrightnessValueRed.DataIdent = ""
        Me.sldBrightnessValueRed.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.sldBrightnessValueRed.DecimalDigits = 0
        Me.sldBrightnessValueRed.Enabled = False
        Me.sldBrightnessValueRed.Interval = 10
        Me.sldBrightnessValueRed.LargeChange = 10
        Me.sldBrightnessValueRed.Location = New System.Drawing.Point(33, 57)
        Me.sldBrightnessValueRed.MaxValue = 127
        Me.sldBrightnessValueRed.Measurement = 0
        Me.sldBrightnessValueRed.MinValue = 0
        Me.sldBrightnessValueRed.Name = "sldBrightnessValueRed"
        Me.sldBrightnessValueRed.PushMargin = 500
        Me.sldBrightnessValueRed.RefreshWindow = Nothing
        Me.sldBrightnessValueRed.Size = New System.Drawing.Size(287, 45)
        Me.sldBrightnessValueRed.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Calculate
        Me.sldBrightnessValueRed.SmallChange = 1
        Me.sldBrightnessValueRed.StopChangeEvent = True
        Me.sldBrightnessValueRed.TabIndex = 3
        Me.sldBrightnessValueRed.TabStop = False
        Me.sldBrightnessValueRed.TextIdent = ""
        Me.sldBrightnessValueRed.TickFrequency = 10
        Me.sldBrightnessValueRed.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldBrightnessValueRed.Title = "R :"
        Me.sldBrightnessValueRed.TrackBarOnly = False
        Me.sldBrightnessValueRed.TransparentBackground = True
        Me.sldBrightnessValueRed.UnitNo = -1
        '
        'sldBrightnessValue
        '
        Me.sldBrightnessValue.DataIdent = ""
        Me.sldBrightnessValue.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.sldBrightnessValue.DecimalDigits = 0
        Me.sldBrightnessValue.Enabled = False
        Me.sldBrightnessValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldBrightnessValue.Interval = 10
        Me.sldBrightnessValue.LargeChange = 10
        Me.sldBrightnessValue.Location = New System.Drawing.Point(33, 18)
        Me.sldBrightnessValue.MaxValue = 127
        Me.sldBrightnessValue.Measurement = 0
        Me.sldBrightnessValue.MinValue = 0
        Me.sldBrightnessValue.Name = "sldBrightnessValue"
        Me.sldBrightnessValue.PushMargin = 500
        Me.sldBrightnessValue.RefreshWindow = Nothing
        Me.sldBrightnessValue.Size = New System.Drawing.Size(287, 45)
        Me.sldBrightnessValue.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Calculate
        Me.sldBrightnessValue.SmallChange = 1
        Me.sldBrightnessValue.StopChangeEvent = True
        Me.sldBrightnessValue.TabIndex = 0
        Me.sldBrightnessValue.TabStop = False
        Me.sldBrightnessValue.TextIdent = ""
        Me.sldBrightnessValue.TickFrequency = 10
        Me.sldBrightnessValue.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldBrightnessValue.Title = ""
        Me.sldBrightnessValue.TrackBarOnly = False
        Me.sldBrightnessValue.TransparentBackground = True
        Me.sldBrightnessValue.UnitNo = -1
        '
        'picImage
        '
        Me.picImage.Location = New System.Drawing.Point(INITIALDIAGRAMLOCATIONX, INITIALDIAGRAMLOCATIONY)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(110, 110)
        '
        'lblNotConnected
        '
        Me.lblNotConnected.DataIdent = ""
        Me.lblNotConnected.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.lblNotConnected.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblNotConnected.Location = New System.Drawing.Point(20, 50)
        Me.lblNotConnected.Name = "lblNotConnected"
        Me.lblNotConnected.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNotConnected.RefreshWindow = Nothing
        Me.lblNotConnected.Size = New System.Drawing.Size(301, 16)
        Me.lblNotConnected.StopChangeEvent = True
        Me.lblNotConnected.TabIndex = 4
        Me.lblNotConnected.Text = "調整可能な照明が接続されていません。"
        Me.lblNotConnected.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNotConnected.TextIdent = ""
        Me.lblNotConnected.TransparentBackground = True
        Me.lblNotConnected.UnitNo = -1
        Me.lblNotConnected.Visible = False
        '
        'imglstOnOff
        '
        Me.imglstOnOff.ImageSize = New System.Drawing.Size(40, 40)
        Me.imglstOnOff.Images.Clear()
        Me.imglstOnOff.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
        Me.imglstOnOff.Images.Add(CType(resources.GetObject("resource1"), System.Drawing.Image))
        Me.imglstOnOff.Images.Add(CType(resources.GetObject("resource2"), System.Drawing.Image))
        Me.imglstOnOff.Images.Add(CType(resources.GetObject("resource3"), System.Drawing.Image))
        Me.imglstOnOff.Images.Add(CType(resources.GetObject("resource4"), System.Drawing.Image))
        Me.imglstOnOff.Images.Add(CType(resources.GetObject("resource5"), System.Drawing.Image))
        Me.imglstOnOff.Images.Add(CType(resources.GetObject("resource6"), System.Drawing.Image))
        Me.imglstOnOff.Images.Add(CType(resources.GetObject("resource7"), System.Drawing.Image))
        '
        'imglstMark
        '
        Me.imglstMark.ImageSize = New System.Drawing.Size(14, 9)
        Me.imglstMark.Images.Clear()
        Me.imglstMark.Images.Add(CType(resources.GetObject("resource8"), System.Drawing.Image))
        '
        'imglstDirectionOn
        '
        Me.imglstDirectionOn.ImageSize = New System.Drawing.Size(40, 40)
        Me.imglstDirectionOn.Images.Clear()
        Me.imglstDirectionOn.Images.Add(CType(resources.GetObject("resource9"), System.Drawing.Image))
        Me.imglstDirectionOn.Images.Add(CType(resources.GetObject("resource10"), System.Drawing.Image))
        Me.imglstDirectionOn.Images.Add(CType(resources.GetObject("resource11"), System.Drawing.Image))
        '
        'imglstDirectionOff
        '
        Me.imglstDirectionOff.ImageSize = New System.Drawing.Size(40, 40)
        Me.imglstDirectionOff.Images.Clear()
        Me.imglstDirectionOff.Images.Add(CType(resources.GetObject("resource12"), System.Drawing.Image))
        Me.imglstDirectionOff.Images.Add(CType(resources.GetObject("resource13"), System.Drawing.Image))
        Me.imglstDirectionOff.Images.Add(CType(resources.GetObject("resource14"), System.Drawing.Image))
        '
        'imglstParts
        '
        Me.imglstParts.ImageSize = New System.Drawing.Size(MOVEDIAGRAMLOCATIONY, MOVEDIAGRAMLOCATIONY)
        Me.imglstParts.Images.Clear()
        Me.imglstParts.Images.Add(CType(resources.GetObject("resource15"), System.Drawing.Image))
        Me.imglstParts.Images.Add(CType(resources.GetObject("resource16"), System.Drawing.Image))
        Me.imglstParts.Images.Add(CType(resources.GetObject("resource17"), System.Drawing.Image))
        Me.imglstParts.Images.Add(CType(resources.GetObject("resource18"), System.Drawing.Image))
        Me.imglstParts.Images.Add(CType(resources.GetObject("resource19"), System.Drawing.Image))
        Me.imglstParts.Images.Add(CType(resources.GetObject("resource20"), System.Drawing.Image))
        Me.imglstParts.Images.Add(CType(resources.GetObject("resource21"), System.Drawing.Image))
        Me.imglstParts.Images.Add(CType(resources.GetObject("resource22"), System.Drawing.Image))
        Me.imglstParts.Images.Add(CType(resources.GetObject("resource23"), System.Drawing.Image))
        '
        'imglstSelectPattern
        '
        Me.imglstSelectPattern.ImageSize = New System.Drawing.Size(120, 25)
        Me.imglstSelectPattern.Images.Clear()
        Me.imglstSelectPattern.Images.Add(CType(resources.GetObject("resource24"), System.Drawing.Image))
        '
        'imglstSurfaceOn
        '
        Me.imglstSurfaceOn.ImageSize = New System.Drawing.Size(40, 40)
        Me.imglstSurfaceOn.Images.Clear()
        Me.imglstSurfaceOn.Images.Add(CType(resources.GetObject("resource25"), System.Drawing.Image))
        Me.imglstSurfaceOn.Images.Add(CType(resources.GetObject("resource26"), System.Drawing.Image))
        '
        'imglstSurfaceOff
        '
        Me.imglstSurfaceOff.ImageSize = New System.Drawing.Size(40, 40)
        Me.imglstSurfaceOff.Images.Clear()
        Me.imglstSurfaceOff.Images.Add(CType(resources.GetObject("resource27"), System.Drawing.Image))
        Me.imglstSurfaceOff.Images.Add(CType(resources.GetObject("resource28"), System.Drawing.Image))
        '
        'imglstAngleOff
        '
        Me.imglstAngleOff.ImageSize = New System.Drawing.Size(40, 40)
        Me.imglstAngleOff.Images.Clear()
        Me.imglstAngleOff.Images.Add(CType(resources.GetObject("resource29"), System.Drawing.Image))
        Me.imglstAngleOff.Images.Add(CType(resources.GetObject("resource30"), System.Drawing.Image))
        Me.imglstAngleOff.Images.Add(CType(resources.GetObject("resource31"), System.Drawing.Image))
        Me.imglstAngleOff.Images.Add(CType(resources.GetObject("resource32"), System.Drawing.Image))
        '
        'imglstAngleOn
        '
        Me.imglstAngleOn.ImageSize = New System.Drawing.Size(40, 40)
        Me.imglstAngleOn.Images.Clear()
        Me.imglstAngleOn.Images.Add(CType(resources.GetObject("resource33"), System.Drawing.Image))
        Me.imglstAngleOn.Images.Add(CType(resources.GetObject("resource34"), System.Drawing.Image))
        Me.imglstAngleOn.Images.Add(CType(resources.GetObject("resource35"), System.Drawing.Image))
        Me.imglstAngleOn.Images.Add(CType(resources.GetObject("resource36"), System.Drawing.Image))
        '
        'imglstSelect
        '
        Me.imglstSelect.ImageSize = New System.Drawing.Size(MOVEDIAGRAMLOCATIONY, MOVEDIAGRAMLOCATIONY)
        Me.imglstSelect.Images.Clear()
        Me.imglstSelect.Images.Add(CType(resources.GetObject("resource37"), System.Drawing.Image))
        '
        'LightSettingControlMDMC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.lblNotConnected)
        Me.Controls.Add(Me.grpLightSetting)
        Me.Name = "LightSettingControlMDMC"
        Me.Size = New System.Drawing.Size(341, 480)
        Me.grpLightSetting.ResumeLayout(False)
        Me.grpPatternSelectApplication.ResumeLayout(False)
        Me.grpSelectPartsButton.ResumeLayout(False)
        Me.grpPatternSelect.ResumeLayout(False)
        Me.grpPatternSelectSurface.ResumeLayout(False)
        Me.grpPatternSelectColor.ResumeLayout(False)
        Me.grpPatternSelectDirection.ResumeLayout(False)
        Me.grpPatternSelectPartAngle.ResumeLayout(False)
        Me.grpControlRGB.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
