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
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.grpSelectCamera = New FZ_CustomControl.GroupPanel
        Me.valCameraNo = New FZ_CustomControl.ValueSetControl
        Me.lblCameraNo = New FZ_CustomControl.LabelEx
        Me.lstParam = New System.Windows.Forms.ListView
        Me.valCameraNum = New FZ_CustomControl.ValueSetControl
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.lblCameraNum = New FZ_CustomControl.LabelEx
        Me.grpDispImage = New FZ_CustomControl.GroupPanel
        Me.lblthrFreese = New FZ_CustomControl.LabelEx
        Me.btnDispChange = New FZ_CustomControl.ImageButton
        Me.grpArrangeKind = New FZ_CustomControl.GroupPanel
        Me.rdoTwoLine = New FZ_CustomControl.RadioButtonEx
        Me.rdoOneLine = New FZ_CustomControl.RadioButtonEx
        Me.btnHelp = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.zoomMain = New FZ_CustomControl.ZoomBrowser
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.grpCombineSetting = New FZ_CustomControl.GroupPanel
        Me.lblMessage2 = New FZ_CustomControl.LabelEx
        Me.grpDetail2 = New FZ_CustomControl.GroupPanel
        Me.grpMeanImage = New FZ_CustomControl.GroupPanel
        Me.cbMeanImageFlg = New FZ_CustomControl.CheckBoxEx
        Me.rdoMeanImage3 = New FZ_CustomControl.RadioButtonEx
        Me.rdoMeanImage0 = New FZ_CustomControl.RadioButtonEx
        Me.rdoMeanImage2 = New FZ_CustomControl.RadioButtonEx
        Me.rdoMeanImage1 = New FZ_CustomControl.RadioButtonEx
        Me.grpTopImageNo = New FZ_CustomControl.GroupPanel
        Me.rdoStackCam3 = New FZ_CustomControl.RadioButtonEx
        Me.rdoStackCam0 = New FZ_CustomControl.RadioButtonEx
        Me.rdoStackCam2 = New FZ_CustomControl.RadioButtonEx
        Me.rdoStackCam1 = New FZ_CustomControl.RadioButtonEx
        Me.btnMosaic = New FZ_CustomControl.ImageButton
        Me.btnDetail = New FZ_CustomControl.ImageButton
        Me.grpPosition = New FZ_CustomControl.GroupPanel
        Me.lblOffsetX = New FZ_CustomControl.LabelEx
        Me.lblOffsetY = New FZ_CustomControl.LabelEx
        Me.grpSelectImage = New FZ_CustomControl.GroupPanel
        Me.rdoSelectImage3 = New FZ_CustomControl.RadioButtonEx
        Me.rdoSelectImage2 = New FZ_CustomControl.RadioButtonEx
        Me.rdoSelectImage1 = New FZ_CustomControl.RadioButtonEx
        Me.rdoSelectImage0 = New FZ_CustomControl.RadioButtonEx
        Me.lblMessage = New FZ_CustomControl.LabelEx
        Me.sldOffsetY = New FZ_CustomControl.SliderSet
        Me.sldOffsetX = New FZ_CustomControl.SliderSet
        Me.btnInit = New FZ_CustomControl.ImageButton
        Me.grpDrawSetting = New FZ_CustomControl.GroupPanel
        Me.btnInputCam = New FZ_CustomControl.ImageButton
        Me.cbFrameFlg = New FZ_CustomControl.CheckBoxEx
        Me.cbFeatFlg = New FZ_CustomControl.CheckBoxEx
        Me.tcNormal.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grpSelectCamera.SuspendLayout()
        Me.grpDispImage.SuspendLayout()
        Me.grpArrangeKind.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.grpCombineSetting.SuspendLayout()
        Me.grpDetail2.SuspendLayout()
        Me.grpMeanImage.SuspendLayout()
        Me.grpTopImageNo.SuspendLayout()
        Me.grpPosition.SuspendLayout()
        Me.grpSelectImage.SuspendLayout()
        Me.grpDrawSetting.SuspendLayout()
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
        Me.tcNormal.Controls.Add(Me.TabPage1)
        Me.tcNormal.Controls.Add(Me.TabPage2)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.grpSelectCamera)
        Me.TabPage1.Controls.Add(Me.grpDispImage)
        Me.TabPage1.Controls.Add(Me.grpArrangeKind)
        Me.TabPage1.Controls.Add(Me.btnHelp)
        Me.TabPage1.Controls.Add(Me.btnCancel)
        Me.TabPage1.Controls.Add(Me.btnOK)
        Me.TabPage1.Controls.Add(Me.zoomMain)
        Me.TabPage1.Controls.Add(Me.imgMain)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage1.Text = "TabPage1"
        '
        'grpSelectCamera
        '
        Me.grpSelectCamera.Controls.Add(Me.valCameraNo)
        Me.grpSelectCamera.Controls.Add(Me.lblCameraNo)
        Me.grpSelectCamera.Controls.Add(Me.lstParam)
        Me.grpSelectCamera.Controls.Add(Me.valCameraNum)
        Me.grpSelectCamera.Controls.Add(Me.lblCameraNum)
        Me.grpSelectCamera.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSelectCamera.FrameWidth = 2
        Me.grpSelectCamera.Location = New System.Drawing.Point(15, 97)
        Me.grpSelectCamera.Name = "grpSelectCamera"
        Me.grpSelectCamera.Size = New System.Drawing.Size(341, 233)
        Me.grpSelectCamera.TextIdent = "CameraAllot"
        Me.grpSelectCamera.TitleColor = System.Drawing.Color.Black
        Me.grpSelectCamera.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpSelectCamera.TitleText = "カメラ割付"
        Me.grpSelectCamera.TransparentBackground = False
        '
        'valCameraNo
        '
        Me.valCameraNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.UnderLine
        Me.valCameraNo.DataIdent = ""
        Me.valCameraNo.DataType = FZ_CustomControl.DATATYPE.NODATA
        Me.valCameraNo.DecimalDigits = 0
        Me.valCameraNo.Interval = 100
        Me.valCameraNo.Location = New System.Drawing.Point(186, 195)
        Me.valCameraNo.MaxValue = 7
        Me.valCameraNo.MinValue = 0
        Me.valCameraNo.Name = "valCameraNo"
        Me.valCameraNo.PushChange = 1
        Me.valCameraNo.PushMargin = 500
        Me.valCameraNo.RefreshWindow = Nothing
        Me.valCameraNo.Size = New System.Drawing.Size(140, 25)
        Me.valCameraNo.StopChangeEvent = True
        Me.valCameraNo.TabIndex = 4
        Me.valCameraNo.Text = "ValueSetControl1"
        Me.valCameraNo.TextIdent = ""
        Me.valCameraNo.TransparentBackground = True
        Me.valCameraNo.UnitNo = -1
        Me.valCameraNo.Value = 0
        '
        'lblCameraNo
        '
        Me.lblCameraNo.DataIdent = ""
        Me.lblCameraNo.DataType = FZ_CustomControl.DATATYPE.NODATA
        Me.lblCameraNo.Location = New System.Drawing.Point(15, 200)
        Me.lblCameraNo.Name = "lblCameraNo"
        Me.lblCameraNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraNo.RefreshWindow = Nothing
        Me.lblCameraNo.Size = New System.Drawing.Size(90, 22)
        Me.lblCameraNo.StopChangeEvent = True
        Me.lblCameraNo.TabIndex = 3
        Me.lblCameraNo.Text = "カメラ番号："
        Me.lblCameraNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraNo.TextIdent = "CameraNo:"
        Me.lblCameraNo.TransparentBackground = True
        Me.lblCameraNo.UnitNo = -1
        '
        'lstParam
        '
        Me.lstParam.FullRowSelect = True
        Me.lstParam.Location = New System.Drawing.Point(15, 48)
        Me.lstParam.Name = "lstParam"
        Me.lstParam.Size = New System.Drawing.Size(310, 134)
        Me.lstParam.TabIndex = 2
        Me.lstParam.View = System.Windows.Forms.View.Details
        '
        'valCameraNum
        '
        Me.valCameraNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.UnderLine
        Me.valCameraNum.DataIdent = "selectCamera"
        Me.valCameraNum.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.valCameraNum.DecimalDigits = 0
        Me.valCameraNum.Interval = 100
        Me.valCameraNum.Location = New System.Drawing.Point(186, 17)
        Me.valCameraNum.MaxValue = 4
        Me.valCameraNum.MinValue = 2
        Me.valCameraNum.Name = "valCameraNum"
        Me.valCameraNum.PushChange = 1
        Me.valCameraNum.PushMargin = 500
        Me.valCameraNum.RefreshWindow = Me.imgMain
        Me.valCameraNum.Size = New System.Drawing.Size(140, 25)
        Me.valCameraNum.StopChangeEvent = True
        Me.valCameraNum.TabIndex = 1
        Me.valCameraNum.Text = "ValueSetControl1"
        Me.valCameraNum.TextIdent = ""
        Me.valCameraNum.TransparentBackground = True
        Me.valCameraNum.UnitNo = -1
        Me.valCameraNum.Value = 2
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInteger)
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 15)
        Me.imgMain.magnification = -1
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 0
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100
        '
        'lblCameraNum
        '
        Me.lblCameraNum.DataIdent = ""
        Me.lblCameraNum.DataType = FZ_CustomControl.DATATYPE.NODATA
        Me.lblCameraNum.Location = New System.Drawing.Point(15, 22)
        Me.lblCameraNum.Name = "lblCameraNum"
        Me.lblCameraNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraNum.RefreshWindow = Nothing
        Me.lblCameraNum.Size = New System.Drawing.Size(90, 22)
        Me.lblCameraNum.StopChangeEvent = True
        Me.lblCameraNum.TabIndex = 0
        Me.lblCameraNum.Text = "画像枚数："
        Me.lblCameraNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraNum.TextIdent = "SelectCamera"
        Me.lblCameraNum.TransparentBackground = True
        Me.lblCameraNum.UnitNo = -1
        '
        'grpDispImage
        '
        Me.grpDispImage.Controls.Add(Me.lblthrFreese)
        Me.grpDispImage.Controls.Add(Me.btnDispChange)
        Me.grpDispImage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispImage.FrameWidth = 2
        Me.grpDispImage.Location = New System.Drawing.Point(15, 15)
        Me.grpDispImage.Name = "grpDispImage"
        Me.grpDispImage.Size = New System.Drawing.Size(341, 76)
        Me.grpDispImage.TextIdent = "Display"
        Me.grpDispImage.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDispImage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDispImage.TitleText = "Display"
        Me.grpDispImage.TransparentBackground = True
        '
        'lblthrFreese
        '
        Me.lblthrFreese.DataIdent = ""
        Me.lblthrFreese.DataType = FZ_CustomControl.DATATYPE.NODATA
        Me.lblthrFreese.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblthrFreese.Location = New System.Drawing.Point(15, 34)
        Me.lblthrFreese.Name = "lblthrFreese"
        Me.lblthrFreese.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblthrFreese.RefreshWindow = Nothing
        Me.lblthrFreese.Size = New System.Drawing.Size(194, 15)
        Me.lblthrFreese.StopChangeEvent = True
        Me.lblthrFreese.TabIndex = 11
        Me.lblthrFreese.Text = "lblthrFreese"
        Me.lblthrFreese.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblthrFreese.TextIdent = "lblthrFreese"
        Me.lblthrFreese.TransparentBackground = True
        Me.lblthrFreese.UnitNo = -1
        '
        'btnDispChange
        '
        Me.btnDispChange.BorderColor = System.Drawing.Color.Empty
        Me.btnDispChange.ButtonStyle = FZ_CustomControl.ButtonStyle.NoColor
        Me.btnDispChange.DataIdent = ""
        Me.btnDispChange.DataType = FZ_CustomControl.DATATYPE.NODATA
        Me.btnDispChange.DropDownMenu = Nothing
        Me.btnDispChange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnDispChange.Icon = Nothing
        Me.btnDispChange.IconDisabled = Nothing
        Me.btnDispChange.ImageDisabled = Nothing
        Me.btnDispChange.ImageEnabledOFF = Nothing
        Me.btnDispChange.ImageEnabledON = Nothing
        Me.btnDispChange.Location = New System.Drawing.Point(215, 20)
        Me.btnDispChange.Name = "btnDispChange"
        Me.btnDispChange.RefreshWindow = Nothing
        Me.btnDispChange.Size = New System.Drawing.Size(111, 40)
        Me.btnDispChange.StopChangeEvent = True
        Me.btnDispChange.TabIndex = 10
        Me.btnDispChange.Text = "Change display"
        Me.btnDispChange.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDispChange.TextIdent = "DispChange"
        Me.btnDispChange.TransparentBackground = False
        Me.btnDispChange.UnitNo = -1
        '
        'grpArrangeKind
        '
        Me.grpArrangeKind.Controls.Add(Me.rdoTwoLine)
        Me.grpArrangeKind.Controls.Add(Me.rdoOneLine)
        Me.grpArrangeKind.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpArrangeKind.FrameWidth = 2
        Me.grpArrangeKind.Location = New System.Drawing.Point(15, 346)
        Me.grpArrangeKind.Name = "grpArrangeKind"
        Me.grpArrangeKind.Size = New System.Drawing.Size(341, 50)
        Me.grpArrangeKind.TextIdent = "ArrangeKind"
        Me.grpArrangeKind.TitleColor = System.Drawing.Color.Black
        Me.grpArrangeKind.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpArrangeKind.TitleText = "ArrangeKind"
        Me.grpArrangeKind.TransparentBackground = False
        '
        'rdoTwoLine
        '
        Me.rdoTwoLine.DataIdent = "ArrangeKind"
        Me.rdoTwoLine.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.rdoTwoLine.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoTwoLine.Location = New System.Drawing.Point(199, 20)
        Me.rdoTwoLine.Name = "rdoTwoLine"
        Me.rdoTwoLine.RefreshWindow = Me.imgMain
        Me.rdoTwoLine.Size = New System.Drawing.Size(135, 21)
        Me.rdoTwoLine.TabIndex = 0
        Me.rdoTwoLine.TabStop = False
        Me.rdoTwoLine.Text = "TwoLine"
        Me.rdoTwoLine.TextIdent = "TwoLine"
        Me.rdoTwoLine.TransparentBackground = True
        Me.rdoTwoLine.UnitNo = -1
        Me.rdoTwoLine.Value = 1
        '
        'rdoOneLine
        '
        Me.rdoOneLine.Checked = True
        Me.rdoOneLine.DataIdent = "arrangeKind"
        Me.rdoOneLine.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.rdoOneLine.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoOneLine.Location = New System.Drawing.Point(15, 20)
        Me.rdoOneLine.Name = "rdoOneLine"
        Me.rdoOneLine.RefreshWindow = Me.imgMain
        Me.rdoOneLine.Size = New System.Drawing.Size(135, 21)
        Me.rdoOneLine.TabIndex = 0
        Me.rdoOneLine.Text = "OneLine"
        Me.rdoOneLine.TextIdent = "OneLine"
        Me.rdoOneLine.TransparentBackground = True
        Me.rdoOneLine.UnitNo = -1
        Me.rdoOneLine.Value = 0
        '
        'btnHelp
        '
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.NoColor
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.NODATA
        Me.btnHelp.DropDownMenu = Nothing
        Me.btnHelp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnHelp.Icon = Nothing
        Me.btnHelp.IconDisabled = Nothing
        Me.btnHelp.ImageDisabled = CType(resources.GetObject("btnHelp.ImageDisabled"), System.Drawing.Image)
        Me.btnHelp.ImageEnabledOFF = CType(resources.GetObject("btnHelp.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnHelp.ImageEnabledON = CType(resources.GetObject("btnHelp.ImageEnabledON"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(3, 659)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.RefreshWindow = Nothing
        Me.btnHelp.Size = New System.Drawing.Size(80, 40)
        Me.btnHelp.StopChangeEvent = True
        Me.btnHelp.TabIndex = 4
        Me.btnHelp.Text = "Help"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHelp.TextIdent = ""
        Me.btnHelp.TransparentBackground = False
        Me.btnHelp.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.NoColor
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.NODATA
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.NoColor
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.NODATA
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'zoomMain
        '
        Me.zoomMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.zoomMain.DataIdent = ""
        Me.zoomMain.DataType = FZ_CustomControl.DATATYPE.NODATA
        Me.zoomMain.ImageWindow = Me.imgMain
        Me.zoomMain.Location = New System.Drawing.Point(373, 505)
        Me.zoomMain.Name = "zoomMain"
        Me.zoomMain.RefreshWindow = Nothing
        Me.zoomMain.Size = New System.Drawing.Size(290, 130)
        Me.zoomMain.StopChangeEvent = True
        Me.zoomMain.TabIndex = 1
        Me.zoomMain.TextIdent = ""
        Me.zoomMain.TransparentBackground = True
        Me.zoomMain.UnitNo = -1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.grpCombineSetting)
        Me.TabPage2.Controls.Add(Me.grpPosition)
        Me.TabPage2.Controls.Add(Me.btnInit)
        Me.TabPage2.Controls.Add(Me.grpDrawSetting)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage2.Text = "TabPage2"
        '
        'grpCombineSetting
        '
        Me.grpCombineSetting.Controls.Add(Me.lblMessage2)
        Me.grpCombineSetting.Controls.Add(Me.grpDetail2)
        Me.grpCombineSetting.Controls.Add(Me.btnMosaic)
        Me.grpCombineSetting.Controls.Add(Me.btnDetail)
        Me.grpCombineSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCombineSetting.FrameWidth = 2
        Me.grpCombineSetting.Location = New System.Drawing.Point(15, 276)
        Me.grpCombineSetting.Name = "grpCombineSetting"
        Me.grpCombineSetting.Size = New System.Drawing.Size(341, 244)
        Me.grpCombineSetting.TextIdent = "CombineSetting"
        Me.grpCombineSetting.TitleColor = System.Drawing.Color.Black
        Me.grpCombineSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCombineSetting.TitleText = "CombineSetting"
        Me.grpCombineSetting.TransparentBackground = False
        '
        'lblMessage2
        '
        Me.lblMessage2.DataIdent = ""
        Me.lblMessage2.DataType = FZ_CustomControl.DATATYPE.NODATA
        Me.lblMessage2.ForeColor = System.Drawing.Color.Red
        Me.lblMessage2.Location = New System.Drawing.Point(5, 28)
        Me.lblMessage2.Name = "lblMessage2"
        Me.lblMessage2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMessage2.RefreshWindow = Nothing
        Me.lblMessage2.Size = New System.Drawing.Size(200, 27)
        Me.lblMessage2.StopChangeEvent = True
        Me.lblMessage2.TabIndex = 60
        Me.lblMessage2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMessage2.TextIdent = ""
        Me.lblMessage2.TransparentBackground = True
        Me.lblMessage2.UnitNo = -1
        '
        'grpDetail2
        '
        Me.grpDetail2.Controls.Add(Me.grpMeanImage)
        Me.grpDetail2.Controls.Add(Me.grpTopImageNo)
        Me.grpDetail2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDetail2.FrameWidth = 2
        Me.grpDetail2.Location = New System.Drawing.Point(5, 64)
        Me.grpDetail2.Name = "grpDetail2"
        Me.grpDetail2.Size = New System.Drawing.Size(330, 130)
        Me.grpDetail2.TextIdent = "Detail"
        Me.grpDetail2.TitleColor = System.Drawing.Color.Black
        Me.grpDetail2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDetail2.TitleText = "Detail"
        Me.grpDetail2.TransparentBackground = False
        '
        'grpMeanImage
        '
        Me.grpMeanImage.Controls.Add(Me.cbMeanImageFlg)
        Me.grpMeanImage.Controls.Add(Me.rdoMeanImage3)
        Me.grpMeanImage.Controls.Add(Me.rdoMeanImage0)
        Me.grpMeanImage.Controls.Add(Me.rdoMeanImage2)
        Me.grpMeanImage.Controls.Add(Me.rdoMeanImage1)
        Me.grpMeanImage.FrameColor = System.Drawing.SystemColors.Control
        Me.grpMeanImage.FrameWidth = 0
        Me.grpMeanImage.Location = New System.Drawing.Point(5, 70)
        Me.grpMeanImage.Name = "grpMeanImage"
        Me.grpMeanImage.Size = New System.Drawing.Size(320, 50)
        Me.grpMeanImage.TextIdent = ""
        Me.grpMeanImage.TitleColor = System.Drawing.Color.Black
        Me.grpMeanImage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpMeanImage.TitleText = ""
        Me.grpMeanImage.TransparentBackground = False
        '
        'cbMeanImageFlg
        '
        Me.cbMeanImageFlg.DataIdent = "meanImageFlg"
        Me.cbMeanImageFlg.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.cbMeanImageFlg.Location = New System.Drawing.Point(5, 0)
        Me.cbMeanImageFlg.Name = "cbMeanImageFlg"
        Me.cbMeanImageFlg.RefreshWindow = Me.imgMain
        Me.cbMeanImageFlg.Size = New System.Drawing.Size(270, 21)
        Me.cbMeanImageFlg.TabIndex = 45
        Me.cbMeanImageFlg.TextIdent = "MeanImage"
        Me.cbMeanImageFlg.UnitNo = -1
        Me.cbMeanImageFlg.ValueOff = 0
        Me.cbMeanImageFlg.ValueOn = 1
        '
        'rdoMeanImage3
        '
        Me.rdoMeanImage3.DataIdent = "meanImageNo"
        Me.rdoMeanImage3.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.rdoMeanImage3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoMeanImage3.Location = New System.Drawing.Point(250, 21)
        Me.rdoMeanImage3.Name = "rdoMeanImage3"
        Me.rdoMeanImage3.RefreshWindow = Me.imgMain
        Me.rdoMeanImage3.Size = New System.Drawing.Size(80, 21)
        Me.rdoMeanImage3.TabIndex = 2
        Me.rdoMeanImage3.TabStop = False
        Me.rdoMeanImage3.Text = "D"
        Me.rdoMeanImage3.TextIdent = "ImageD"
        Me.rdoMeanImage3.TransparentBackground = True
        Me.rdoMeanImage3.UnitNo = -1
        Me.rdoMeanImage3.Value = 3
        '
        'rdoMeanImage0
        '
        Me.rdoMeanImage0.Checked = True
        Me.rdoMeanImage0.DataIdent = "meanImageNo"
        Me.rdoMeanImage0.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.rdoMeanImage0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoMeanImage0.Location = New System.Drawing.Point(10, 21)
        Me.rdoMeanImage0.Name = "rdoMeanImage0"
        Me.rdoMeanImage0.RefreshWindow = Me.imgMain
        Me.rdoMeanImage0.Size = New System.Drawing.Size(78, 21)
        Me.rdoMeanImage0.TabIndex = 0
        Me.rdoMeanImage0.Text = "A"
        Me.rdoMeanImage0.TextIdent = "ImageA"
        Me.rdoMeanImage0.TransparentBackground = True
        Me.rdoMeanImage0.UnitNo = -1
        Me.rdoMeanImage0.Value = 0
        '
        'rdoMeanImage2
        '
        Me.rdoMeanImage2.DataIdent = "meanImageNo"
        Me.rdoMeanImage2.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.rdoMeanImage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoMeanImage2.Location = New System.Drawing.Point(170, 21)
        Me.rdoMeanImage2.Name = "rdoMeanImage2"
        Me.rdoMeanImage2.RefreshWindow = Me.imgMain
        Me.rdoMeanImage2.Size = New System.Drawing.Size(135, 21)
        Me.rdoMeanImage2.TabIndex = 1
        Me.rdoMeanImage2.TabStop = False
        Me.rdoMeanImage2.Text = "C"
        Me.rdoMeanImage2.TextIdent = "ImageC"
        Me.rdoMeanImage2.TransparentBackground = True
        Me.rdoMeanImage2.UnitNo = -1
        Me.rdoMeanImage2.Value = 2
        '
        'rdoMeanImage1
        '
        Me.rdoMeanImage1.DataIdent = "meanImageNo"
        Me.rdoMeanImage1.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.rdoMeanImage1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoMeanImage1.Location = New System.Drawing.Point(90, 21)
        Me.rdoMeanImage1.Name = "rdoMeanImage1"
        Me.rdoMeanImage1.RefreshWindow = Me.imgMain
        Me.rdoMeanImage1.Size = New System.Drawing.Size(135, 21)
        Me.rdoMeanImage1.TabIndex = 0
        Me.rdoMeanImage1.TabStop = False
        Me.rdoMeanImage1.Text = "B"
        Me.rdoMeanImage1.TextIdent = "ImageB"
        Me.rdoMeanImage1.TransparentBackground = True
        Me.rdoMeanImage1.UnitNo = -1
        Me.rdoMeanImage1.Value = 1
        '
        'grpTopImageNo
        '
        Me.grpTopImageNo.Controls.Add(Me.rdoStackCam3)
        Me.grpTopImageNo.Controls.Add(Me.rdoStackCam0)
        Me.grpTopImageNo.Controls.Add(Me.rdoStackCam2)
        Me.grpTopImageNo.Controls.Add(Me.rdoStackCam1)
        Me.grpTopImageNo.FrameColor = System.Drawing.SystemColors.Control
        Me.grpTopImageNo.FrameWidth = 0
        Me.grpTopImageNo.Location = New System.Drawing.Point(5, 20)
        Me.grpTopImageNo.Name = "grpTopImageNo"
        Me.grpTopImageNo.Size = New System.Drawing.Size(320, 51)
        Me.grpTopImageNo.TextIdent = "TopImageNo"
        Me.grpTopImageNo.TitleColor = System.Drawing.Color.Black
        Me.grpTopImageNo.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpTopImageNo.TitleText = "TopImageNo"
        Me.grpTopImageNo.TransparentBackground = False
        '
        'rdoStackCam3
        '
        Me.rdoStackCam3.DataIdent = "stackOrder3"
        Me.rdoStackCam3.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.rdoStackCam3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoStackCam3.Location = New System.Drawing.Point(250, 21)
        Me.rdoStackCam3.Name = "rdoStackCam3"
        Me.rdoStackCam3.RefreshWindow = Me.imgMain
        Me.rdoStackCam3.Size = New System.Drawing.Size(80, 21)
        Me.rdoStackCam3.TabIndex = 2
        Me.rdoStackCam3.TabStop = False
        Me.rdoStackCam3.Text = "D"
        Me.rdoStackCam3.TextIdent = "ImageD"
        Me.rdoStackCam3.TransparentBackground = True
        Me.rdoStackCam3.UnitNo = -1
        Me.rdoStackCam3.Value = -1
        '
        'rdoStackCam0
        '
        Me.rdoStackCam0.Checked = True
        Me.rdoStackCam0.DataIdent = "stackOrder0"
        Me.rdoStackCam0.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.rdoStackCam0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoStackCam0.Location = New System.Drawing.Point(10, 21)
        Me.rdoStackCam0.Name = "rdoStackCam0"
        Me.rdoStackCam0.RefreshWindow = Me.imgMain
        Me.rdoStackCam0.Size = New System.Drawing.Size(78, 21)
        Me.rdoStackCam0.TabIndex = 0
        Me.rdoStackCam0.Text = "A"
        Me.rdoStackCam0.TextIdent = "ImageA"
        Me.rdoStackCam0.TransparentBackground = True
        Me.rdoStackCam0.UnitNo = -1
        Me.rdoStackCam0.Value = -1
        '
        'rdoStackCam2
        '
        Me.rdoStackCam2.DataIdent = "stackOrder2"
        Me.rdoStackCam2.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.rdoStackCam2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoStackCam2.Location = New System.Drawing.Point(170, 21)
        Me.rdoStackCam2.Name = "rdoStackCam2"
        Me.rdoStackCam2.RefreshWindow = Me.imgMain
        Me.rdoStackCam2.Size = New System.Drawing.Size(135, 21)
        Me.rdoStackCam2.TabIndex = 1
        Me.rdoStackCam2.TabStop = False
        Me.rdoStackCam2.Text = "C"
        Me.rdoStackCam2.TextIdent = "ImageC"
        Me.rdoStackCam2.TransparentBackground = True
        Me.rdoStackCam2.UnitNo = -1
        Me.rdoStackCam2.Value = -1
        '
        'rdoStackCam1
        '
        Me.rdoStackCam1.DataIdent = "stackOrder1"
        Me.rdoStackCam1.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.rdoStackCam1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoStackCam1.Location = New System.Drawing.Point(90, 21)
        Me.rdoStackCam1.Name = "rdoStackCam1"
        Me.rdoStackCam1.RefreshWindow = Me.imgMain
        Me.rdoStackCam1.Size = New System.Drawing.Size(135, 21)
        Me.rdoStackCam1.TabIndex = 0
        Me.rdoStackCam1.TabStop = False
        Me.rdoStackCam1.Text = "B"
        Me.rdoStackCam1.TextIdent = "ImageB"
        Me.rdoStackCam1.TransparentBackground = True
        Me.rdoStackCam1.UnitNo = -1
        Me.rdoStackCam1.Value = -1
        '
        'btnMosaic
        '
        Me.btnMosaic.BorderColor = System.Drawing.Color.Empty
        Me.btnMosaic.ButtonStyle = FZ_CustomControl.ButtonStyle.NoColor
        Me.btnMosaic.DataIdent = ""
        Me.btnMosaic.DataType = FZ_CustomControl.DATATYPE.NODATA
        Me.btnMosaic.DropDownMenu = Nothing
        Me.btnMosaic.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnMosaic.Icon = Nothing
        Me.btnMosaic.IconDisabled = Nothing
        Me.btnMosaic.ImageDisabled = Nothing
        Me.btnMosaic.ImageEnabledOFF = Nothing
        Me.btnMosaic.ImageEnabledON = Nothing
        Me.btnMosaic.Location = New System.Drawing.Point(245, 20)
        Me.btnMosaic.Name = "btnMosaic"
        Me.btnMosaic.RefreshWindow = Nothing
        Me.btnMosaic.Size = New System.Drawing.Size(85, 35)
        Me.btnMosaic.StopChangeEvent = True
        Me.btnMosaic.TabIndex = 21
        Me.btnMosaic.Text = "Mosaic"
        Me.btnMosaic.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMosaic.TextIdent = "Mosaic"
        Me.btnMosaic.TransparentBackground = False
        Me.btnMosaic.UnitNo = -1
        '
        'btnDetail
        '
        Me.btnDetail.BorderColor = System.Drawing.Color.Empty
        Me.btnDetail.ButtonStyle = FZ_CustomControl.ButtonStyle.NoColor
        Me.btnDetail.DataIdent = ""
        Me.btnDetail.DataType = FZ_CustomControl.DATATYPE.NODATA
        Me.btnDetail.DropDownMenu = Nothing
        Me.btnDetail.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnDetail.Icon = Nothing
        Me.btnDetail.IconDisabled = Nothing
        Me.btnDetail.ImageDisabled = Nothing
        Me.btnDetail.ImageEnabledOFF = Nothing
        Me.btnDetail.ImageEnabledON = Nothing
        Me.btnDetail.Location = New System.Drawing.Point(245, 200)
        Me.btnDetail.Name = "btnDetail"
        Me.btnDetail.RefreshWindow = Nothing
        Me.btnDetail.Size = New System.Drawing.Size(85, 35)
        Me.btnDetail.StopChangeEvent = True
        Me.btnDetail.TabIndex = 56
        Me.btnDetail.Text = "Detail"
        Me.btnDetail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDetail.TextIdent = "Detail"
        Me.btnDetail.TransparentBackground = False
        Me.btnDetail.UnitNo = -1
        '
        'grpPosition
        '
        Me.grpPosition.Controls.Add(Me.lblOffsetX)
        Me.grpPosition.Controls.Add(Me.lblOffsetY)
        Me.grpPosition.Controls.Add(Me.grpSelectImage)
        Me.grpPosition.Controls.Add(Me.lblMessage)
        Me.grpPosition.Controls.Add(Me.sldOffsetY)
        Me.grpPosition.Controls.Add(Me.sldOffsetX)
        Me.grpPosition.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPosition.FrameWidth = 2
        Me.grpPosition.Location = New System.Drawing.Point(15, 5)
        Me.grpPosition.Name = "grpPosition"
        Me.grpPosition.Size = New System.Drawing.Size(341, 265)
        Me.grpPosition.TextIdent = "Position"
        Me.grpPosition.TitleColor = System.Drawing.Color.Black
        Me.grpPosition.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPosition.TitleText = "Position"
        Me.grpPosition.TransparentBackground = False
        '
        'lblOffsetX
        '
        Me.lblOffsetX.DataIdent = ""
        Me.lblOffsetX.DataType = FZ_CustomControl.DATATYPE.NODATA
        Me.lblOffsetX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOffsetX.Location = New System.Drawing.Point(5, 76)
        Me.lblOffsetX.Name = "lblOffsetX"
        Me.lblOffsetX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOffsetX.RefreshWindow = Nothing
        Me.lblOffsetX.Size = New System.Drawing.Size(130, 20)
        Me.lblOffsetX.StopChangeEvent = True
        Me.lblOffsetX.TabIndex = 45
        Me.lblOffsetX.Text = "OffsetX"
        Me.lblOffsetX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOffsetX.TextIdent = "OffsetX"
        Me.lblOffsetX.TransparentBackground = True
        Me.lblOffsetX.UnitNo = -1
        '
        'lblOffsetY
        '
        Me.lblOffsetY.DataIdent = ""
        Me.lblOffsetY.DataType = FZ_CustomControl.DATATYPE.NODATA
        Me.lblOffsetY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOffsetY.Location = New System.Drawing.Point(5, 152)
        Me.lblOffsetY.Name = "lblOffsetY"
        Me.lblOffsetY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOffsetY.RefreshWindow = Nothing
        Me.lblOffsetY.Size = New System.Drawing.Size(130, 20)
        Me.lblOffsetY.StopChangeEvent = True
        Me.lblOffsetY.TabIndex = 46
        Me.lblOffsetY.Text = "OffsetY"
        Me.lblOffsetY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOffsetY.TextIdent = "OffsetY"
        Me.lblOffsetY.TransparentBackground = True
        Me.lblOffsetY.UnitNo = -1
        '
        'grpSelectImage
        '
        Me.grpSelectImage.Controls.Add(Me.rdoSelectImage3)
        Me.grpSelectImage.Controls.Add(Me.rdoSelectImage2)
        Me.grpSelectImage.Controls.Add(Me.rdoSelectImage1)
        Me.grpSelectImage.Controls.Add(Me.rdoSelectImage0)
        Me.grpSelectImage.FrameColor = System.Drawing.SystemColors.Control
        Me.grpSelectImage.FrameWidth = 0
        Me.grpSelectImage.Location = New System.Drawing.Point(5, 20)
        Me.grpSelectImage.Name = "grpSelectImage"
        Me.grpSelectImage.Size = New System.Drawing.Size(330, 50)
        Me.grpSelectImage.TextIdent = "SelectImage"
        Me.grpSelectImage.TitleColor = System.Drawing.Color.Black
        Me.grpSelectImage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpSelectImage.TitleText = "SelectImage"
        Me.grpSelectImage.TransparentBackground = False
        '
        'rdoSelectImage3
        '
        Me.rdoSelectImage3.DataIdent = "selectImageNo"
        Me.rdoSelectImage3.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.rdoSelectImage3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoSelectImage3.Location = New System.Drawing.Point(255, 20)
        Me.rdoSelectImage3.Name = "rdoSelectImage3"
        Me.rdoSelectImage3.RefreshWindow = Me.imgMain
        Me.rdoSelectImage3.Size = New System.Drawing.Size(80, 21)
        Me.rdoSelectImage3.TabIndex = 2
        Me.rdoSelectImage3.TabStop = False
        Me.rdoSelectImage3.Text = "D"
        Me.rdoSelectImage3.TextIdent = "ImageD"
        Me.rdoSelectImage3.TransparentBackground = True
        Me.rdoSelectImage3.UnitNo = -1
        Me.rdoSelectImage3.Value = 3
        '
        'rdoSelectImage2
        '
        Me.rdoSelectImage2.DataIdent = "selectImageNo"
        Me.rdoSelectImage2.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.rdoSelectImage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoSelectImage2.Location = New System.Drawing.Point(175, 20)
        Me.rdoSelectImage2.Name = "rdoSelectImage2"
        Me.rdoSelectImage2.RefreshWindow = Me.imgMain
        Me.rdoSelectImage2.Size = New System.Drawing.Size(135, 21)
        Me.rdoSelectImage2.TabIndex = 1
        Me.rdoSelectImage2.TabStop = False
        Me.rdoSelectImage2.Text = "C"
        Me.rdoSelectImage2.TextIdent = "ImageC"
        Me.rdoSelectImage2.TransparentBackground = True
        Me.rdoSelectImage2.UnitNo = -1
        Me.rdoSelectImage2.Value = 2
        '
        'rdoSelectImage1
        '
        Me.rdoSelectImage1.DataIdent = "selectImageNo"
        Me.rdoSelectImage1.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.rdoSelectImage1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoSelectImage1.Location = New System.Drawing.Point(95, 20)
        Me.rdoSelectImage1.Name = "rdoSelectImage1"
        Me.rdoSelectImage1.RefreshWindow = Me.imgMain
        Me.rdoSelectImage1.Size = New System.Drawing.Size(135, 21)
        Me.rdoSelectImage1.TabIndex = 0
        Me.rdoSelectImage1.TabStop = False
        Me.rdoSelectImage1.Text = "B"
        Me.rdoSelectImage1.TextIdent = "ImageB"
        Me.rdoSelectImage1.TransparentBackground = True
        Me.rdoSelectImage1.UnitNo = -1
        Me.rdoSelectImage1.Value = 1
        '
        'rdoSelectImage0
        '
        Me.rdoSelectImage0.Checked = True
        Me.rdoSelectImage0.DataIdent = "selectImageNo"
        Me.rdoSelectImage0.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.rdoSelectImage0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoSelectImage0.Location = New System.Drawing.Point(15, 20)
        Me.rdoSelectImage0.Name = "rdoSelectImage0"
        Me.rdoSelectImage0.RefreshWindow = Me.imgMain
        Me.rdoSelectImage0.Size = New System.Drawing.Size(78, 21)
        Me.rdoSelectImage0.TabIndex = 0
        Me.rdoSelectImage0.Text = "A"
        Me.rdoSelectImage0.TextIdent = "ImageA"
        Me.rdoSelectImage0.TransparentBackground = True
        Me.rdoSelectImage0.UnitNo = -1
        Me.rdoSelectImage0.Value = 0
        '
        'lblMessage
        '
        Me.lblMessage.DataIdent = ""
        Me.lblMessage.DataType = FZ_CustomControl.DATATYPE.NODATA
        Me.lblMessage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMessage.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblMessage.Location = New System.Drawing.Point(5, 228)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMessage.RefreshWindow = Nothing
        Me.lblMessage.Size = New System.Drawing.Size(200, 27)
        Me.lblMessage.StopChangeEvent = True
        Me.lblMessage.TabIndex = 59
        Me.lblMessage.Text = "Message"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMessage.TextIdent = "Message"
        Me.lblMessage.TransparentBackground = True
        Me.lblMessage.UnitNo = -1
        '
        'sldOffsetY
        '
        Me.sldOffsetY.DataIdent = "offsetY"
        Me.sldOffsetY.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.sldOffsetY.DecimalDigits = 0
        Me.sldOffsetY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldOffsetY.Interval = 100
        Me.sldOffsetY.LargeChange = 10
        Me.sldOffsetY.Location = New System.Drawing.Point(66, 152)
        Me.sldOffsetY.MaxValue = 2044
        Me.sldOffsetY.Measurement = 0
        Me.sldOffsetY.MinValue = -2044
        Me.sldOffsetY.Name = "sldOffsetY"
        Me.sldOffsetY.PushMargin = 500
        Me.sldOffsetY.RefreshWindow = Me.imgMain
        Me.sldOffsetY.Size = New System.Drawing.Size(250, 70)
        Me.sldOffsetY.SliderStyle = FZ_CustomControl.ARRAYSTYLE.UpLine
        Me.sldOffsetY.SmallChange = 1
        Me.sldOffsetY.StopChangeEvent = True
        Me.sldOffsetY.TabIndex = 13
        Me.sldOffsetY.TabStop = False
        Me.sldOffsetY.TextIdent = ""
        Me.sldOffsetY.TickFrequency = 40
        Me.sldOffsetY.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldOffsetY.Title = ""
        Me.sldOffsetY.TrackBarOnly = False
        Me.sldOffsetY.TransparentBackground = True
        Me.sldOffsetY.UnitNo = -1
        '
        'sldOffsetX
        '
        Me.sldOffsetX.DataIdent = "offsetX"
        Me.sldOffsetX.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.sldOffsetX.DecimalDigits = 0
        Me.sldOffsetX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldOffsetX.Interval = 100
        Me.sldOffsetX.LargeChange = 10
        Me.sldOffsetX.Location = New System.Drawing.Point(66, 76)
        Me.sldOffsetX.MaxValue = 2448
        Me.sldOffsetX.Measurement = 0
        Me.sldOffsetX.MinValue = -2448
        Me.sldOffsetX.Name = "sldOffsetX"
        Me.sldOffsetX.PushMargin = 500
        Me.sldOffsetX.RefreshWindow = Me.imgMain
        Me.sldOffsetX.Size = New System.Drawing.Size(250, 70)
        Me.sldOffsetX.SliderStyle = FZ_CustomControl.ARRAYSTYLE.UpLine
        Me.sldOffsetX.SmallChange = 1
        Me.sldOffsetX.StopChangeEvent = True
        Me.sldOffsetX.TabIndex = 12
        Me.sldOffsetX.TabStop = False
        Me.sldOffsetX.TextIdent = ""
        Me.sldOffsetX.TickFrequency = 48
        Me.sldOffsetX.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldOffsetX.Title = ""
        Me.sldOffsetX.TrackBarOnly = False
        Me.sldOffsetX.TransparentBackground = True
        Me.sldOffsetX.UnitNo = -1
        '
        'btnInit
        '
        Me.btnInit.BorderColor = System.Drawing.Color.Empty
        Me.btnInit.ButtonStyle = FZ_CustomControl.ButtonStyle.NoColor
        Me.btnInit.DataIdent = ""
        Me.btnInit.DataType = FZ_CustomControl.DATATYPE.NODATA
        Me.btnInit.DropDownMenu = Nothing
        Me.btnInit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnInit.Icon = Nothing
        Me.btnInit.IconDisabled = Nothing
        Me.btnInit.ImageDisabled = Nothing
        Me.btnInit.ImageEnabledOFF = Nothing
        Me.btnInit.ImageEnabledON = Nothing
        Me.btnInit.Location = New System.Drawing.Point(261, 602)
        Me.btnInit.Name = "btnInit"
        Me.btnInit.RefreshWindow = Nothing
        Me.btnInit.Size = New System.Drawing.Size(85, 35)
        Me.btnInit.StopChangeEvent = True
        Me.btnInit.TabIndex = 43
        Me.btnInit.Text = "Init"
        Me.btnInit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnInit.TextIdent = "Initialize"
        Me.btnInit.TransparentBackground = False
        Me.btnInit.UnitNo = -1
        '
        'grpDrawSetting
        '
        Me.grpDrawSetting.Controls.Add(Me.btnInputCam)
        Me.grpDrawSetting.Controls.Add(Me.cbFrameFlg)
        Me.grpDrawSetting.Controls.Add(Me.cbFeatFlg)
        Me.grpDrawSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDrawSetting.FrameWidth = 2
        Me.grpDrawSetting.Location = New System.Drawing.Point(15, 526)
        Me.grpDrawSetting.Name = "grpDrawSetting"
        Me.grpDrawSetting.Size = New System.Drawing.Size(341, 70)
        Me.grpDrawSetting.TextIdent = "DrawSetting"
        Me.grpDrawSetting.TitleColor = System.Drawing.Color.Black
        Me.grpDrawSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDrawSetting.TitleText = "DrawSetting"
        Me.grpDrawSetting.TransparentBackground = False
        '
        'btnInputCam
        '
        Me.btnInputCam.BorderColor = System.Drawing.Color.Empty
        Me.btnInputCam.ButtonStyle = FZ_CustomControl.ButtonStyle.NoColor
        Me.btnInputCam.DataIdent = ""
        Me.btnInputCam.DataType = FZ_CustomControl.DATATYPE.NODATA
        Me.btnInputCam.DropDownMenu = Nothing
        Me.btnInputCam.Icon = Nothing
        Me.btnInputCam.IconDisabled = Nothing
        Me.btnInputCam.ImageDisabled = Nothing
        Me.btnInputCam.ImageEnabledOFF = Nothing
        Me.btnInputCam.ImageEnabledON = Nothing
        Me.btnInputCam.Location = New System.Drawing.Point(246, 19)
        Me.btnInputCam.Name = "btnInputCam"
        Me.btnInputCam.RefreshWindow = Nothing
        Me.btnInputCam.Size = New System.Drawing.Size(85, 35)
        Me.btnInputCam.StopChangeEvent = True
        Me.btnInputCam.TabIndex = 44
        Me.btnInputCam.Text = "InputCam"
        Me.btnInputCam.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnInputCam.TextIdent = "InputCam"
        Me.btnInputCam.TransparentBackground = False
        Me.btnInputCam.UnitNo = -1
        '
        'cbFrameFlg
        '
        Me.cbFrameFlg.DataIdent = "dispFrameFlg"
        Me.cbFrameFlg.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.cbFrameFlg.Location = New System.Drawing.Point(12, 19)
        Me.cbFrameFlg.Name = "cbFrameFlg"
        Me.cbFrameFlg.RefreshWindow = Me.imgMain
        Me.cbFrameFlg.Size = New System.Drawing.Size(150, 21)
        Me.cbFrameFlg.TabIndex = 0
        Me.cbFrameFlg.Text = "DrawFrames"
        Me.cbFrameFlg.TextIdent = "DrawFrames"
        Me.cbFrameFlg.UnitNo = -1
        Me.cbFrameFlg.ValueOff = 0
        Me.cbFrameFlg.ValueOn = 1
        '
        'cbFeatFlg
        '
        Me.cbFeatFlg.DataIdent = "dispFeatFlg"
        Me.cbFeatFlg.DataType = FZ_CustomControl.DATATYPE.N_DATA
        Me.cbFeatFlg.Location = New System.Drawing.Point(12, 40)
        Me.cbFeatFlg.Name = "cbFeatFlg"
        Me.cbFeatFlg.RefreshWindow = Me.imgMain
        Me.cbFeatFlg.Size = New System.Drawing.Size(150, 21)
        Me.cbFeatFlg.TabIndex = 1
        Me.cbFeatFlg.Text = "DrawFeature"
        Me.cbFeatFlg.TextIdent = "DrawFeature"
        Me.cbFeatFlg.UnitNo = -1
        Me.cbFeatFlg.ValueOff = 0
        Me.cbFeatFlg.ValueOn = 1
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
        Me.TabPage1.ResumeLayout(False)
        Me.grpSelectCamera.ResumeLayout(False)
        Me.grpDispImage.ResumeLayout(False)
        Me.grpArrangeKind.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.grpCombineSetting.ResumeLayout(False)
        Me.grpDetail2.ResumeLayout(False)
        Me.grpMeanImage.ResumeLayout(False)
        Me.grpTopImageNo.ResumeLayout(False)
        Me.grpPosition.ResumeLayout(False)
        Me.grpSelectImage.ResumeLayout(False)
        Me.grpDrawSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents zoomMain As FZ_CustomControl.ZoomBrowser
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnHelp As FZ_CustomControl.ImageButton
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents sldOffsetX As FZ_CustomControl.SliderSet
    Friend WithEvents grpArrangeKind As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoTwoLine As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoOneLine As FZ_CustomControl.RadioButtonEx
    Friend WithEvents sldOffsetY As FZ_CustomControl.SliderSet
    Friend WithEvents grpDrawSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents cbFeatFlg As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cbFrameFlg As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpMeanImage As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoMeanImage3 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoMeanImage0 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoMeanImage2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoMeanImage1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents btnMosaic As FZ_CustomControl.ImageButton
    Friend WithEvents btnInit As FZ_CustomControl.ImageButton
    Friend WithEvents grpCombineSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents cbMeanImageFlg As FZ_CustomControl.CheckBoxEx
    Friend WithEvents btnDetail As FZ_CustomControl.ImageButton
    Friend WithEvents lblOffsetX As FZ_CustomControl.LabelEx
    Friend WithEvents lblOffsetY As FZ_CustomControl.LabelEx
    Friend WithEvents grpSelectImage As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoSelectImage3 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoSelectImage2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoSelectImage1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoSelectImage0 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpDispImage As FZ_CustomControl.GroupPanel
    Friend WithEvents lblthrFreese As FZ_CustomControl.LabelEx
    Friend WithEvents btnDispChange As FZ_CustomControl.ImageButton
    Friend WithEvents lblMessage As FZ_CustomControl.LabelEx
    Friend WithEvents grpTopImageNo As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoStackCam3 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoStackCam0 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoStackCam2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoStackCam1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpDetail2 As FZ_CustomControl.GroupPanel
    Friend WithEvents btnInputCam As FZ_CustomControl.ImageButton
    Friend WithEvents grpPosition As FZ_CustomControl.GroupPanel
    Friend WithEvents lblMessage2 As FZ_CustomControl.LabelEx
    Friend WithEvents grpSelectCamera As FZ_CustomControl.GroupPanel
    Friend WithEvents lblCameraNum As FZ_CustomControl.LabelEx
    Friend WithEvents valCameraNum As FZ_CustomControl.ValueSetControl
    Friend WithEvents lstParam As System.Windows.Forms.ListView
    Friend WithEvents lblCameraNo As FZ_CustomControl.LabelEx
    Friend WithEvents valCameraNo As FZ_CustomControl.ValueSetControl
End Class
