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

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tabImage = New System.Windows.Forms.TabPage
        Me.pnlFileDisp = New FZ_CustomControl.GroupPanel
        Me.rdoImage3 = New FZ_CustomControl.RadioButtonEx
        Me.rdoImage2 = New FZ_CustomControl.RadioButtonEx
        Me.rdoImage1 = New FZ_CustomControl.RadioButtonEx
        Me.rdoImage0 = New FZ_CustomControl.RadioButtonEx
        Me.pnlImage3 = New FZ_CustomControl.GroupPanel
        Me.vsCaptureNo3 = New FZ_CustomControl.ValueSetControl
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.lblCaptureNo3 = New FZ_CustomControl.LabelEx
        Me.vsCameraNo3 = New FZ_CustomControl.ValueSetControl
        Me.lblCameraNo3 = New FZ_CustomControl.LabelEx
        Me.lblFileName3 = New FZ_CustomControl.LabelEx
        Me.file3 = New FZ_CustomControl.FileDialog
        Me.pnlImage2 = New FZ_CustomControl.GroupPanel
        Me.vsCaptureNo2 = New FZ_CustomControl.ValueSetControl
        Me.lblCaptureNo2 = New FZ_CustomControl.LabelEx
        Me.vsCameraNo2 = New FZ_CustomControl.ValueSetControl
        Me.lblCameraNo2 = New FZ_CustomControl.LabelEx
        Me.lblFileName2 = New FZ_CustomControl.LabelEx
        Me.file2 = New FZ_CustomControl.FileDialog
        Me.pnlImage1 = New FZ_CustomControl.GroupPanel
        Me.vsCaptureNo1 = New FZ_CustomControl.ValueSetControl
        Me.lblCaptureNo1 = New FZ_CustomControl.LabelEx
        Me.vsCameraNo1 = New FZ_CustomControl.ValueSetControl
        Me.lblCameraNo1 = New FZ_CustomControl.LabelEx
        Me.lblFileName1 = New FZ_CustomControl.LabelEx
        Me.file1 = New FZ_CustomControl.FileDialog
        Me.pnlImage0 = New FZ_CustomControl.GroupPanel
        Me.vsCaptureNo0 = New FZ_CustomControl.ValueSetControl
        Me.lblCaptureNo0 = New FZ_CustomControl.LabelEx
        Me.vsCameraNo0 = New FZ_CustomControl.ValueSetControl
        Me.lblCameraNo0 = New FZ_CustomControl.LabelEx
        Me.lblFileName0 = New FZ_CustomControl.LabelEx
        Me.file0 = New FZ_CustomControl.FileDialog
        Me.pnlFileNum = New FZ_CustomControl.GroupPanel
        Me.vsFileNum = New FZ_CustomControl.ValueSetControl
        Me.lblFileNum = New FZ_CustomControl.LabelEx
        Me.btnHelp = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.zoomMain = New FZ_CustomControl.ZoomBrowser
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabImage.SuspendLayout()
        Me.pnlFileDisp.SuspendLayout()
        Me.pnlImage3.SuspendLayout()
        Me.pnlImage2.SuspendLayout()
        Me.pnlImage1.SuspendLayout()
        Me.pnlImage0.SuspendLayout()
        Me.pnlFileNum.SuspendLayout()
        Me.tcNormal.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 120
        Me.tsbNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tabImage
        '
        Me.tabImage.Controls.Add(Me.pnlFileDisp)
        Me.tabImage.Controls.Add(Me.pnlImage3)
        Me.tabImage.Controls.Add(Me.pnlImage2)
        Me.tabImage.Controls.Add(Me.pnlImage1)
        Me.tabImage.Controls.Add(Me.pnlImage0)
        Me.tabImage.Controls.Add(Me.pnlFileNum)
        Me.tabImage.Controls.Add(Me.btnHelp)
        Me.tabImage.Controls.Add(Me.btnCancel)
        Me.tabImage.Controls.Add(Me.btnOK)
        Me.tabImage.Controls.Add(Me.zoomMain)
        Me.tabImage.Controls.Add(Me.imgMain)
        Me.tabImage.Location = New System.Drawing.Point(4, 23)
        Me.tabImage.Name = "tabImage"
        Me.tabImage.Size = New System.Drawing.Size(1016, 701)
        Me.tabImage.Text = "画像選択"
        '
        'pnlFileDisp
        '
        Me.pnlFileDisp.Controls.Add(Me.rdoImage3)
        Me.pnlFileDisp.Controls.Add(Me.rdoImage2)
        Me.pnlFileDisp.Controls.Add(Me.rdoImage1)
        Me.pnlFileDisp.Controls.Add(Me.rdoImage0)
        Me.pnlFileDisp.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlFileDisp.FrameWidth = 2
        Me.pnlFileDisp.Location = New System.Drawing.Point(13, 552)
        Me.pnlFileDisp.Name = "pnlFileDisp"
        Me.pnlFileDisp.Size = New System.Drawing.Size(355, 59)
        Me.pnlFileDisp.TextIdent = "pnlFileDisp"
        Me.pnlFileDisp.TitleColor = System.Drawing.Color.Black
        Me.pnlFileDisp.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlFileDisp.TitleText = "画像数"
        Me.pnlFileDisp.TransparentBackground = True
        '
        'rdoImage3
        '
        Me.rdoImage3.DataIdent = ""
        Me.rdoImage3.DataType = FZ_CustomControl.DATATYPE.[DateTime]
        Me.rdoImage3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoImage3.Location = New System.Drawing.Point(273, 26)
        Me.rdoImage3.Name = "rdoImage3"
        Me.rdoImage3.RefreshWindow = Nothing
        Me.rdoImage3.Size = New System.Drawing.Size(73, 22)
        Me.rdoImage3.TabIndex = 5
        Me.rdoImage3.Text = "Image 3"
        Me.rdoImage3.TextIdent = "pnlImage3"
        Me.rdoImage3.TransparentBackground = True
        Me.rdoImage3.UnitNo = -1
        Me.rdoImage3.Value = 3
        '
        'rdoImage2
        '
        Me.rdoImage2.DataIdent = ""
        Me.rdoImage2.DataType = FZ_CustomControl.DATATYPE.[DateTime]
        Me.rdoImage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoImage2.Location = New System.Drawing.Point(186, 26)
        Me.rdoImage2.Name = "rdoImage2"
        Me.rdoImage2.RefreshWindow = Nothing
        Me.rdoImage2.Size = New System.Drawing.Size(73, 22)
        Me.rdoImage2.TabIndex = 4
        Me.rdoImage2.Text = "Image 2"
        Me.rdoImage2.TextIdent = "pnlImage2"
        Me.rdoImage2.TransparentBackground = True
        Me.rdoImage2.UnitNo = -1
        Me.rdoImage2.Value = 2
        '
        'rdoImage1
        '
        Me.rdoImage1.DataIdent = ""
        Me.rdoImage1.DataType = FZ_CustomControl.DATATYPE.[DateTime]
        Me.rdoImage1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoImage1.Location = New System.Drawing.Point(99, 26)
        Me.rdoImage1.Name = "rdoImage1"
        Me.rdoImage1.RefreshWindow = Nothing
        Me.rdoImage1.Size = New System.Drawing.Size(73, 22)
        Me.rdoImage1.TabIndex = 3
        Me.rdoImage1.Text = "Image 1"
        Me.rdoImage1.TextIdent = "pnlImage1"
        Me.rdoImage1.TransparentBackground = True
        Me.rdoImage1.UnitNo = -1
        Me.rdoImage1.Value = 1
        '
        'rdoImage0
        '
        Me.rdoImage0.DataIdent = ""
        Me.rdoImage0.DataType = FZ_CustomControl.DATATYPE.[DateTime]
        Me.rdoImage0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoImage0.Location = New System.Drawing.Point(12, 26)
        Me.rdoImage0.Name = "rdoImage0"
        Me.rdoImage0.RefreshWindow = Nothing
        Me.rdoImage0.Size = New System.Drawing.Size(73, 22)
        Me.rdoImage0.TabIndex = 2
        Me.rdoImage0.Text = "Image 0"
        Me.rdoImage0.TextIdent = "pnlImage0"
        Me.rdoImage0.TransparentBackground = True
        Me.rdoImage0.UnitNo = -1
        Me.rdoImage0.Value = 0
        '
        'pnlImage3
        '
        Me.pnlImage3.Controls.Add(Me.vsCaptureNo3)
        Me.pnlImage3.Controls.Add(Me.lblCaptureNo3)
        Me.pnlImage3.Controls.Add(Me.vsCameraNo3)
        Me.pnlImage3.Controls.Add(Me.lblCameraNo3)
        Me.pnlImage3.Controls.Add(Me.lblFileName3)
        Me.pnlImage3.Controls.Add(Me.file3)
        Me.pnlImage3.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlImage3.FrameWidth = 2
        Me.pnlImage3.Location = New System.Drawing.Point(13, 434)
        Me.pnlImage3.Name = "pnlImage3"
        Me.pnlImage3.Size = New System.Drawing.Size(355, 112)
        Me.pnlImage3.TextIdent = "pnlImage3"
        Me.pnlImage3.TitleColor = System.Drawing.Color.Black
        Me.pnlImage3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlImage3.TitleText = "画像0"
        Me.pnlImage3.TransparentBackground = True
        '
        'vsCaptureNo3
        '
        Me.vsCaptureNo3.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.vsCaptureNo3.DataIdent = "captureNo3"
        Me.vsCaptureNo3.DataType = FZ_CustomControl.DATATYPE.INT
        Me.vsCaptureNo3.DecimalDigits = 0
        Me.vsCaptureNo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.vsCaptureNo3.Interval = 100
        Me.vsCaptureNo3.Location = New System.Drawing.Point(199, 52)
        Me.vsCaptureNo3.MaxValue = 0
        Me.vsCaptureNo3.MinValue = 0
        Me.vsCaptureNo3.Name = "vsCaptureNo3"
        Me.vsCaptureNo3.PushChange = 1
        Me.vsCaptureNo3.PushMargin = 500
        Me.vsCaptureNo3.RefreshWindow = Me.imgMain
        Me.vsCaptureNo3.Size = New System.Drawing.Size(147, 25)
        Me.vsCaptureNo3.StopChangeEvent = True
        Me.vsCaptureNo3.TabIndex = 6
        Me.vsCaptureNo3.Text = "ValueSetControl4"
        Me.vsCaptureNo3.TextIdent = ""
        Me.vsCaptureNo3.TransparentBackground = True
        Me.vsCaptureNo3.UnitNo = -1
        Me.vsCaptureNo3.Value = 0
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInteger)
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 15)
        Me.imgMain.magnification = 1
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
        'lblCaptureNo3
        '
        Me.lblCaptureNo3.DataIdent = ""
        Me.lblCaptureNo3.DataType = FZ_CustomControl.DATATYPE.[DateTime]
        Me.lblCaptureNo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCaptureNo3.Location = New System.Drawing.Point(4, 52)
        Me.lblCaptureNo3.Name = "lblCaptureNo3"
        Me.lblCaptureNo3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCaptureNo3.RefreshWindow = Nothing
        Me.lblCaptureNo3.Size = New System.Drawing.Size(168, 20)
        Me.lblCaptureNo3.StopChangeEvent = True
        Me.lblCaptureNo3.TabIndex = 5
        Me.lblCaptureNo3.Text = "撮像番号 :"
        Me.lblCaptureNo3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCaptureNo3.TextIdent = "lblCaptureNo"
        Me.lblCaptureNo3.TransparentBackground = True
        Me.lblCaptureNo3.UnitNo = -1
        '
        'vsCameraNo3
        '
        Me.vsCameraNo3.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.vsCameraNo3.DataIdent = "cameraNo3"
        Me.vsCameraNo3.DataType = FZ_CustomControl.DATATYPE.INT
        Me.vsCameraNo3.DecimalDigits = 0
        Me.vsCameraNo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.vsCameraNo3.Interval = 100
        Me.vsCameraNo3.Location = New System.Drawing.Point(199, 78)
        Me.vsCameraNo3.MaxValue = 15
        Me.vsCameraNo3.MinValue = 0
        Me.vsCameraNo3.Name = "vsCameraNo3"
        Me.vsCameraNo3.PushChange = 1
        Me.vsCameraNo3.PushMargin = 500
        Me.vsCameraNo3.RefreshWindow = Me.imgMain
        Me.vsCameraNo3.Size = New System.Drawing.Size(147, 25)
        Me.vsCameraNo3.StopChangeEvent = True
        Me.vsCameraNo3.TabIndex = 3
        Me.vsCameraNo3.Text = "ValueSetControl1"
        Me.vsCameraNo3.TextIdent = ""
        Me.vsCameraNo3.TransparentBackground = True
        Me.vsCameraNo3.UnitNo = -1
        Me.vsCameraNo3.Value = 0
        '
        'lblCameraNo3
        '
        Me.lblCameraNo3.DataIdent = ""
        Me.lblCameraNo3.DataType = FZ_CustomControl.DATATYPE.[DateTime]
        Me.lblCameraNo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCameraNo3.Location = New System.Drawing.Point(4, 78)
        Me.lblCameraNo3.Name = "lblCameraNo3"
        Me.lblCameraNo3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraNo3.RefreshWindow = Nothing
        Me.lblCameraNo3.Size = New System.Drawing.Size(168, 20)
        Me.lblCameraNo3.StopChangeEvent = True
        Me.lblCameraNo3.TabIndex = 2
        Me.lblCameraNo3.Text = "カメラ番号 :"
        Me.lblCameraNo3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraNo3.TextIdent = "lblCameraNo"
        Me.lblCameraNo3.TransparentBackground = True
        Me.lblCameraNo3.UnitNo = -1
        '
        'lblFileName3
        '
        Me.lblFileName3.DataIdent = ""
        Me.lblFileName3.DataType = FZ_CustomControl.DATATYPE.[DateTime]
        Me.lblFileName3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblFileName3.Location = New System.Drawing.Point(4, 26)
        Me.lblFileName3.Name = "lblFileName3"
        Me.lblFileName3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFileName3.RefreshWindow = Nothing
        Me.lblFileName3.Size = New System.Drawing.Size(110, 20)
        Me.lblFileName3.StopChangeEvent = True
        Me.lblFileName3.TabIndex = 1
        Me.lblFileName3.Text = "ファイル名 :"
        Me.lblFileName3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFileName3.TextIdent = "lblFileName"
        Me.lblFileName3.TransparentBackground = True
        Me.lblFileName3.UnitNo = -1
        '
        'file3
        '
        Me.file3.DataIdent = "file3"
        Me.file3.DataType = FZ_CustomControl.DATATYPE.INT
        Me.file3.ExSupportFolder = New String() {"RAMDISK"}
        Me.file3.FileName = "FileDialog"
        Me.file3.Filter = "画像ファイル|*.ifz;*.bmp"
        Me.file3.FilterIndex = 0
        Me.file3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.file3.IsImage = True
        Me.file3.IsLocalPC = True
        Me.file3.IsMem = True
        Me.file3.IsUSBMemory = True
        Me.file3.Location = New System.Drawing.Point(120, 26)
        Me.file3.ModeOpen = True
        Me.file3.Name = "file3"
        Me.file3.PreviewEnabled = True
        Me.file3.RefreshWindow = Me.imgMain
        Me.file3.RootFolder = ".\"
        Me.file3.Size = New System.Drawing.Size(226, 20)
        Me.file3.StopChangeEvent = True
        Me.file3.TabIndex = 0
        Me.file3.TextIdent = ""
        Me.file3.TextIdentFilter = ""
        Me.file3.TransparentBackground = True
        Me.file3.UnitNo = -1
        '
        'pnlImage2
        '
        Me.pnlImage2.Controls.Add(Me.vsCaptureNo2)
        Me.pnlImage2.Controls.Add(Me.lblCaptureNo2)
        Me.pnlImage2.Controls.Add(Me.vsCameraNo2)
        Me.pnlImage2.Controls.Add(Me.lblCameraNo2)
        Me.pnlImage2.Controls.Add(Me.lblFileName2)
        Me.pnlImage2.Controls.Add(Me.file2)
        Me.pnlImage2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlImage2.FrameWidth = 2
        Me.pnlImage2.Location = New System.Drawing.Point(13, 316)
        Me.pnlImage2.Name = "pnlImage2"
        Me.pnlImage2.Size = New System.Drawing.Size(355, 112)
        Me.pnlImage2.TextIdent = "pnlImage2"
        Me.pnlImage2.TitleColor = System.Drawing.Color.Black
        Me.pnlImage2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlImage2.TitleText = "画像0"
        Me.pnlImage2.TransparentBackground = True
        '
        'vsCaptureNo2
        '
        Me.vsCaptureNo2.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.vsCaptureNo2.DataIdent = "captureNo2"
        Me.vsCaptureNo2.DataType = FZ_CustomControl.DATATYPE.INT
        Me.vsCaptureNo2.DecimalDigits = 0
        Me.vsCaptureNo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.vsCaptureNo2.Interval = 100
        Me.vsCaptureNo2.Location = New System.Drawing.Point(199, 52)
        Me.vsCaptureNo2.MaxValue = 0
        Me.vsCaptureNo2.MinValue = 0
        Me.vsCaptureNo2.Name = "vsCaptureNo2"
        Me.vsCaptureNo2.PushChange = 1
        Me.vsCaptureNo2.PushMargin = 500
        Me.vsCaptureNo2.RefreshWindow = Me.imgMain
        Me.vsCaptureNo2.Size = New System.Drawing.Size(147, 25)
        Me.vsCaptureNo2.StopChangeEvent = True
        Me.vsCaptureNo2.TabIndex = 6
        Me.vsCaptureNo2.Text = "ValueSetControl3"
        Me.vsCaptureNo2.TextIdent = ""
        Me.vsCaptureNo2.TransparentBackground = True
        Me.vsCaptureNo2.UnitNo = -1
        Me.vsCaptureNo2.Value = 0
        '
        'lblCaptureNo2
        '
        Me.lblCaptureNo2.DataIdent = ""
        Me.lblCaptureNo2.DataType = FZ_CustomControl.DATATYPE.[DateTime]
        Me.lblCaptureNo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCaptureNo2.Location = New System.Drawing.Point(4, 52)
        Me.lblCaptureNo2.Name = "lblCaptureNo2"
        Me.lblCaptureNo2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCaptureNo2.RefreshWindow = Nothing
        Me.lblCaptureNo2.Size = New System.Drawing.Size(168, 20)
        Me.lblCaptureNo2.StopChangeEvent = True
        Me.lblCaptureNo2.TabIndex = 5
        Me.lblCaptureNo2.Text = "撮像番号 :"
        Me.lblCaptureNo2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCaptureNo2.TextIdent = "lblCaptureNo"
        Me.lblCaptureNo2.TransparentBackground = True
        Me.lblCaptureNo2.UnitNo = -1
        '
        'vsCameraNo2
        '
        Me.vsCameraNo2.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.vsCameraNo2.DataIdent = "cameraNo2"
        Me.vsCameraNo2.DataType = FZ_CustomControl.DATATYPE.INT
        Me.vsCameraNo2.DecimalDigits = 0
        Me.vsCameraNo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.vsCameraNo2.Interval = 100
        Me.vsCameraNo2.Location = New System.Drawing.Point(199, 78)
        Me.vsCameraNo2.MaxValue = 15
        Me.vsCameraNo2.MinValue = 0
        Me.vsCameraNo2.Name = "vsCameraNo2"
        Me.vsCameraNo2.PushChange = 1
        Me.vsCameraNo2.PushMargin = 500
        Me.vsCameraNo2.RefreshWindow = Me.imgMain
        Me.vsCameraNo2.Size = New System.Drawing.Size(147, 25)
        Me.vsCameraNo2.StopChangeEvent = True
        Me.vsCameraNo2.TabIndex = 3
        Me.vsCameraNo2.Text = "ValueSetControl1"
        Me.vsCameraNo2.TextIdent = ""
        Me.vsCameraNo2.TransparentBackground = True
        Me.vsCameraNo2.UnitNo = -1
        Me.vsCameraNo2.Value = 0
        '
        'lblCameraNo2
        '
        Me.lblCameraNo2.DataIdent = ""
        Me.lblCameraNo2.DataType = FZ_CustomControl.DATATYPE.[DateTime]
        Me.lblCameraNo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCameraNo2.Location = New System.Drawing.Point(4, 78)
        Me.lblCameraNo2.Name = "lblCameraNo2"
        Me.lblCameraNo2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraNo2.RefreshWindow = Nothing
        Me.lblCameraNo2.Size = New System.Drawing.Size(168, 20)
        Me.lblCameraNo2.StopChangeEvent = True
        Me.lblCameraNo2.TabIndex = 2
        Me.lblCameraNo2.Text = "カメラ番号 :"
        Me.lblCameraNo2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraNo2.TextIdent = "lblCameraNo"
        Me.lblCameraNo2.TransparentBackground = True
        Me.lblCameraNo2.UnitNo = -1
        '
        'lblFileName2
        '
        Me.lblFileName2.DataIdent = ""
        Me.lblFileName2.DataType = FZ_CustomControl.DATATYPE.[DateTime]
        Me.lblFileName2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblFileName2.Location = New System.Drawing.Point(4, 26)
        Me.lblFileName2.Name = "lblFileName2"
        Me.lblFileName2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFileName2.RefreshWindow = Nothing
        Me.lblFileName2.Size = New System.Drawing.Size(110, 20)
        Me.lblFileName2.StopChangeEvent = True
        Me.lblFileName2.TabIndex = 1
        Me.lblFileName2.Text = "ファイル名 :"
        Me.lblFileName2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFileName2.TextIdent = "lblFileName"
        Me.lblFileName2.TransparentBackground = True
        Me.lblFileName2.UnitNo = -1
        '
        'file2
        '
        Me.file2.DataIdent = "file2"
        Me.file2.DataType = FZ_CustomControl.DATATYPE.INT
        Me.file2.ExSupportFolder = New String() {"RAMDISK"}
        Me.file2.FileName = "FileDialog"
        Me.file2.Filter = "画像ファイル|*.ifz;*.bmp"
        Me.file2.FilterIndex = 0
        Me.file2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.file2.IsImage = True
        Me.file2.IsLocalPC = True
        Me.file2.IsMem = True
        Me.file2.IsUSBMemory = True
        Me.file2.Location = New System.Drawing.Point(120, 26)
        Me.file2.ModeOpen = True
        Me.file2.Name = "file2"
        Me.file2.PreviewEnabled = True
        Me.file2.RefreshWindow = Me.imgMain
        Me.file2.RootFolder = ".\"
        Me.file2.Size = New System.Drawing.Size(226, 20)
        Me.file2.StopChangeEvent = True
        Me.file2.TabIndex = 0
        Me.file2.TextIdent = ""
        Me.file2.TextIdentFilter = ""
        Me.file2.TransparentBackground = True
        Me.file2.UnitNo = -1
        '
        'pnlImage1
        '
        Me.pnlImage1.Controls.Add(Me.vsCaptureNo1)
        Me.pnlImage1.Controls.Add(Me.lblCaptureNo1)
        Me.pnlImage1.Controls.Add(Me.vsCameraNo1)
        Me.pnlImage1.Controls.Add(Me.lblCameraNo1)
        Me.pnlImage1.Controls.Add(Me.lblFileName1)
        Me.pnlImage1.Controls.Add(Me.file1)
        Me.pnlImage1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlImage1.FrameWidth = 2
        Me.pnlImage1.Location = New System.Drawing.Point(13, 198)
        Me.pnlImage1.Name = "pnlImage1"
        Me.pnlImage1.Size = New System.Drawing.Size(355, 112)
        Me.pnlImage1.TextIdent = "pnlImage1"
        Me.pnlImage1.TitleColor = System.Drawing.Color.Black
        Me.pnlImage1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlImage1.TitleText = "画像0"
        Me.pnlImage1.TransparentBackground = True
        '
        'vsCaptureNo1
        '
        Me.vsCaptureNo1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.vsCaptureNo1.DataIdent = "captureNo1"
        Me.vsCaptureNo1.DataType = FZ_CustomControl.DATATYPE.INT
        Me.vsCaptureNo1.DecimalDigits = 0
        Me.vsCaptureNo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.vsCaptureNo1.Interval = 100
        Me.vsCaptureNo1.Location = New System.Drawing.Point(199, 52)
        Me.vsCaptureNo1.MaxValue = 0
        Me.vsCaptureNo1.MinValue = 0
        Me.vsCaptureNo1.Name = "vsCaptureNo1"
        Me.vsCaptureNo1.PushChange = 1
        Me.vsCaptureNo1.PushMargin = 500
        Me.vsCaptureNo1.RefreshWindow = Me.imgMain
        Me.vsCaptureNo1.Size = New System.Drawing.Size(147, 25)
        Me.vsCaptureNo1.StopChangeEvent = True
        Me.vsCaptureNo1.TabIndex = 6
        Me.vsCaptureNo1.Text = "ValueSetControl2"
        Me.vsCaptureNo1.TextIdent = ""
        Me.vsCaptureNo1.TransparentBackground = True
        Me.vsCaptureNo1.UnitNo = -1
        Me.vsCaptureNo1.Value = 0
        '
        'lblCaptureNo1
        '
        Me.lblCaptureNo1.DataIdent = ""
        Me.lblCaptureNo1.DataType = FZ_CustomControl.DATATYPE.[DateTime]
        Me.lblCaptureNo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCaptureNo1.Location = New System.Drawing.Point(4, 52)
        Me.lblCaptureNo1.Name = "lblCaptureNo1"
        Me.lblCaptureNo1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCaptureNo1.RefreshWindow = Nothing
        Me.lblCaptureNo1.Size = New System.Drawing.Size(168, 20)
        Me.lblCaptureNo1.StopChangeEvent = True
        Me.lblCaptureNo1.TabIndex = 5
        Me.lblCaptureNo1.Text = "撮像番号 :"
        Me.lblCaptureNo1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCaptureNo1.TextIdent = "lblCaptureNo"
        Me.lblCaptureNo1.TransparentBackground = True
        Me.lblCaptureNo1.UnitNo = -1
        '
        'vsCameraNo1
        '
        Me.vsCameraNo1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.vsCameraNo1.DataIdent = "cameraNo1"
        Me.vsCameraNo1.DataType = FZ_CustomControl.DATATYPE.INT
        Me.vsCameraNo1.DecimalDigits = 0
        Me.vsCameraNo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.vsCameraNo1.Interval = 100
        Me.vsCameraNo1.Location = New System.Drawing.Point(199, 78)
        Me.vsCameraNo1.MaxValue = 15
        Me.vsCameraNo1.MinValue = 0
        Me.vsCameraNo1.Name = "vsCameraNo1"
        Me.vsCameraNo1.PushChange = 1
        Me.vsCameraNo1.PushMargin = 500
        Me.vsCameraNo1.RefreshWindow = Me.imgMain
        Me.vsCameraNo1.Size = New System.Drawing.Size(147, 25)
        Me.vsCameraNo1.StopChangeEvent = True
        Me.vsCameraNo1.TabIndex = 3
        Me.vsCameraNo1.Text = "ValueSetControl1"
        Me.vsCameraNo1.TextIdent = ""
        Me.vsCameraNo1.TransparentBackground = True
        Me.vsCameraNo1.UnitNo = -1
        Me.vsCameraNo1.Value = 0
        '
        'lblCameraNo1
        '
        Me.lblCameraNo1.DataIdent = ""
        Me.lblCameraNo1.DataType = FZ_CustomControl.DATATYPE.[DateTime]
        Me.lblCameraNo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCameraNo1.Location = New System.Drawing.Point(4, 78)
        Me.lblCameraNo1.Name = "lblCameraNo1"
        Me.lblCameraNo1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraNo1.RefreshWindow = Nothing
        Me.lblCameraNo1.Size = New System.Drawing.Size(168, 20)
        Me.lblCameraNo1.StopChangeEvent = True
        Me.lblCameraNo1.TabIndex = 2
        Me.lblCameraNo1.Text = "カメラ番号 :"
        Me.lblCameraNo1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraNo1.TextIdent = "lblCameraNo"
        Me.lblCameraNo1.TransparentBackground = True
        Me.lblCameraNo1.UnitNo = -1
        '
        'lblFileName1
        '
        Me.lblFileName1.DataIdent = ""
        Me.lblFileName1.DataType = FZ_CustomControl.DATATYPE.[DateTime]
        Me.lblFileName1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblFileName1.Location = New System.Drawing.Point(4, 26)
        Me.lblFileName1.Name = "lblFileName1"
        Me.lblFileName1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFileName1.RefreshWindow = Nothing
        Me.lblFileName1.Size = New System.Drawing.Size(110, 20)
        Me.lblFileName1.StopChangeEvent = True
        Me.lblFileName1.TabIndex = 1
        Me.lblFileName1.Text = "ファイル名 :"
        Me.lblFileName1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFileName1.TextIdent = "lblFileName"
        Me.lblFileName1.TransparentBackground = True
        Me.lblFileName1.UnitNo = -1
        '
        'file1
        '
        Me.file1.DataIdent = "file1"
        Me.file1.DataType = FZ_CustomControl.DATATYPE.INT
        Me.file1.ExSupportFolder = New String() {"RAMDISK"}
        Me.file1.FileName = "FileDialog"
        Me.file1.Filter = "画像ファイル|*.ifz;*.bmp"
        Me.file1.FilterIndex = 0
        Me.file1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.file1.IsImage = True
        Me.file1.IsLocalPC = True
        Me.file1.IsMem = True
        Me.file1.IsUSBMemory = True
        Me.file1.Location = New System.Drawing.Point(120, 26)
        Me.file1.ModeOpen = True
        Me.file1.Name = "file1"
        Me.file1.PreviewEnabled = True
        Me.file1.RefreshWindow = Me.imgMain
        Me.file1.RootFolder = ".\"
        Me.file1.Size = New System.Drawing.Size(226, 20)
        Me.file1.StopChangeEvent = True
        Me.file1.TabIndex = 0
        Me.file1.TextIdent = ""
        Me.file1.TextIdentFilter = ""
        Me.file1.TransparentBackground = True
        Me.file1.UnitNo = -1
        '
        'pnlImage0
        '
        Me.pnlImage0.Controls.Add(Me.vsCaptureNo0)
        Me.pnlImage0.Controls.Add(Me.lblCaptureNo0)
        Me.pnlImage0.Controls.Add(Me.vsCameraNo0)
        Me.pnlImage0.Controls.Add(Me.lblCameraNo0)
        Me.pnlImage0.Controls.Add(Me.lblFileName0)
        Me.pnlImage0.Controls.Add(Me.file0)
        Me.pnlImage0.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlImage0.FrameWidth = 2
        Me.pnlImage0.Location = New System.Drawing.Point(13, 80)
        Me.pnlImage0.Name = "pnlImage0"
        Me.pnlImage0.Size = New System.Drawing.Size(354, 112)
        Me.pnlImage0.TextIdent = "pnlImage0"
        Me.pnlImage0.TitleColor = System.Drawing.Color.Black
        Me.pnlImage0.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlImage0.TitleText = "画像0"
        Me.pnlImage0.TransparentBackground = True
        '
        'vsCaptureNo0
        '
        Me.vsCaptureNo0.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.vsCaptureNo0.DataIdent = "captureNo0"
        Me.vsCaptureNo0.DataType = FZ_CustomControl.DATATYPE.INT
        Me.vsCaptureNo0.DecimalDigits = 0
        Me.vsCaptureNo0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.vsCaptureNo0.Interval = 100
        Me.vsCaptureNo0.Location = New System.Drawing.Point(199, 52)
        Me.vsCaptureNo0.MaxValue = 0
        Me.vsCaptureNo0.MinValue = 0
        Me.vsCaptureNo0.Name = "vsCaptureNo0"
        Me.vsCaptureNo0.PushChange = 1
        Me.vsCaptureNo0.PushMargin = 500
        Me.vsCaptureNo0.RefreshWindow = Me.imgMain
        Me.vsCaptureNo0.Size = New System.Drawing.Size(147, 25)
        Me.vsCaptureNo0.StopChangeEvent = True
        Me.vsCaptureNo0.TabIndex = 5
        Me.vsCaptureNo0.Text = "ValueSetControl1"
        Me.vsCaptureNo0.TextIdent = ""
        Me.vsCaptureNo0.TransparentBackground = True
        Me.vsCaptureNo0.UnitNo = -1
        Me.vsCaptureNo0.Value = 0
        '
        'lblCaptureNo0
        '
        Me.lblCaptureNo0.DataIdent = ""
        Me.lblCaptureNo0.DataType = FZ_CustomControl.DATATYPE.[DateTime]
        Me.lblCaptureNo0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCaptureNo0.Location = New System.Drawing.Point(4, 52)
        Me.lblCaptureNo0.Name = "lblCaptureNo0"
        Me.lblCaptureNo0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCaptureNo0.RefreshWindow = Nothing
        Me.lblCaptureNo0.Size = New System.Drawing.Size(168, 20)
        Me.lblCaptureNo0.StopChangeEvent = True
        Me.lblCaptureNo0.TabIndex = 4
        Me.lblCaptureNo0.Text = "撮像番号 :"
        Me.lblCaptureNo0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCaptureNo0.TextIdent = "lblCaptureNo"
        Me.lblCaptureNo0.TransparentBackground = True
        Me.lblCaptureNo0.UnitNo = -1
        '
        'vsCameraNo0
        '
        Me.vsCameraNo0.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.vsCameraNo0.DataIdent = "cameraNo0"
        Me.vsCameraNo0.DataType = FZ_CustomControl.DATATYPE.INT
        Me.vsCameraNo0.DecimalDigits = 0
        Me.vsCameraNo0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.vsCameraNo0.Interval = 100
        Me.vsCameraNo0.Location = New System.Drawing.Point(199, 78)
        Me.vsCameraNo0.MaxValue = 15
        Me.vsCameraNo0.MinValue = 0
        Me.vsCameraNo0.Name = "vsCameraNo0"
        Me.vsCameraNo0.PushChange = 1
        Me.vsCameraNo0.PushMargin = 500
        Me.vsCameraNo0.RefreshWindow = Me.imgMain
        Me.vsCameraNo0.Size = New System.Drawing.Size(147, 25)
        Me.vsCameraNo0.StopChangeEvent = True
        Me.vsCameraNo0.TabIndex = 3
        Me.vsCameraNo0.Text = "ValueSetControl1"
        Me.vsCameraNo0.TextIdent = ""
        Me.vsCameraNo0.TransparentBackground = True
        Me.vsCameraNo0.UnitNo = -1
        Me.vsCameraNo0.Value = 0
        '
        'lblCameraNo0
        '
        Me.lblCameraNo0.DataIdent = ""
        Me.lblCameraNo0.DataType = FZ_CustomControl.DATATYPE.[DateTime]
        Me.lblCameraNo0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCameraNo0.Location = New System.Drawing.Point(4, 78)
        Me.lblCameraNo0.Name = "lblCameraNo0"
        Me.lblCameraNo0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraNo0.RefreshWindow = Nothing
        Me.lblCameraNo0.Size = New System.Drawing.Size(168, 20)
        Me.lblCameraNo0.StopChangeEvent = True
        Me.lblCameraNo0.TabIndex = 2
        Me.lblCameraNo0.Text = "カメラ番号 :"
        Me.lblCameraNo0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraNo0.TextIdent = "lblCameraNo"
        Me.lblCameraNo0.TransparentBackground = True
        Me.lblCameraNo0.UnitNo = -1
        '
        'lblFileName0
        '
        Me.lblFileName0.DataIdent = ""
        Me.lblFileName0.DataType = FZ_CustomControl.DATATYPE.[DateTime]
        Me.lblFileName0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblFileName0.Location = New System.Drawing.Point(4, 26)
        Me.lblFileName0.Name = "lblFileName0"
        Me.lblFileName0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFileName0.RefreshWindow = Nothing
        Me.lblFileName0.Size = New System.Drawing.Size(110, 20)
        Me.lblFileName0.StopChangeEvent = True
        Me.lblFileName0.TabIndex = 1
        Me.lblFileName0.Text = "ファイル名 :"
        Me.lblFileName0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFileName0.TextIdent = "lblFileName"
        Me.lblFileName0.TransparentBackground = True
        Me.lblFileName0.UnitNo = -1
        '
        'file0
        '
        Me.file0.DataIdent = "file0"
        Me.file0.DataType = FZ_CustomControl.DATATYPE.INT
        Me.file0.ExSupportFolder = New String() {"RAMDISK"}
        Me.file0.FileName = "FileDialog"
        Me.file0.Filter = "画像ファイル|*.ifz;*.bmp"
        Me.file0.FilterIndex = 0
        Me.file0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.file0.IsImage = True
        Me.file0.IsLocalPC = True
        Me.file0.IsMem = True
        Me.file0.IsUSBMemory = True
        Me.file0.Location = New System.Drawing.Point(120, 26)
        Me.file0.ModeOpen = True
        Me.file0.Name = "file0"
        Me.file0.PreviewEnabled = True
        Me.file0.RefreshWindow = Me.imgMain
        Me.file0.RootFolder = ".\"
        Me.file0.Size = New System.Drawing.Size(226, 20)
        Me.file0.StopChangeEvent = True
        Me.file0.TabIndex = 0
        Me.file0.TextIdent = ""
        Me.file0.TextIdentFilter = ""
        Me.file0.TransparentBackground = True
        Me.file0.UnitNo = -1
        '
        'pnlFileNum
        '
        Me.pnlFileNum.Controls.Add(Me.vsFileNum)
        Me.pnlFileNum.Controls.Add(Me.lblFileNum)
        Me.pnlFileNum.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlFileNum.FrameWidth = 2
        Me.pnlFileNum.Location = New System.Drawing.Point(13, 15)
        Me.pnlFileNum.Name = "pnlFileNum"
        Me.pnlFileNum.Size = New System.Drawing.Size(354, 59)
        Me.pnlFileNum.TextIdent = "pnlFileNum"
        Me.pnlFileNum.TitleColor = System.Drawing.Color.Black
        Me.pnlFileNum.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlFileNum.TitleText = "画像数"
        Me.pnlFileNum.TransparentBackground = True
        '
        'vsFileNum
        '
        Me.vsFileNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.vsFileNum.DataIdent = "fileNum"
        Me.vsFileNum.DataType = FZ_CustomControl.DATATYPE.INT
        Me.vsFileNum.DecimalDigits = 0
        Me.vsFileNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.vsFileNum.Interval = 100
        Me.vsFileNum.Location = New System.Drawing.Point(199, 20)
        Me.vsFileNum.MaxValue = 4
        Me.vsFileNum.MinValue = 1
        Me.vsFileNum.Name = "vsFileNum"
        Me.vsFileNum.PushChange = 1
        Me.vsFileNum.PushMargin = 500
        Me.vsFileNum.RefreshWindow = Me.imgMain
        Me.vsFileNum.Size = New System.Drawing.Size(147, 25)
        Me.vsFileNum.StopChangeEvent = True
        Me.vsFileNum.TabIndex = 1
        Me.vsFileNum.Text = "ValueSetControl1"
        Me.vsFileNum.TextIdent = ""
        Me.vsFileNum.TransparentBackground = True
        Me.vsFileNum.UnitNo = -1
        Me.vsFileNum.Value = 1
        '
        'lblFileNum
        '
        Me.lblFileNum.DataIdent = ""
        Me.lblFileNum.DataType = FZ_CustomControl.DATATYPE.[DateTime]
        Me.lblFileNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblFileNum.Location = New System.Drawing.Point(4, 25)
        Me.lblFileNum.Name = "lblFileNum"
        Me.lblFileNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFileNum.RefreshWindow = Nothing
        Me.lblFileNum.Size = New System.Drawing.Size(168, 20)
        Me.lblFileNum.StopChangeEvent = True
        Me.lblFileNum.TabIndex = 0
        Me.lblFileNum.Text = "画像数 :"
        Me.lblFileNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFileNum.TextIdent = "lblFileNum"
        Me.lblFileNum.TransparentBackground = True
        Me.lblFileNum.UnitNo = -1
        '
        'btnHelp
        '
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.[DateTime]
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
        Me.btnHelp.TextIdent = "btnHelp"
        Me.btnHelp.TransparentBackground = False
        Me.btnHelp.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.[DateTime]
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
        Me.btnCancel.TextIdent = "btnCancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.[DateTime]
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
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'zoomMain
        '
        Me.zoomMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.zoomMain.DataIdent = ""
        Me.zoomMain.DataType = FZ_CustomControl.DATATYPE.[DateTime]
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
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabImage)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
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
        Me.tabImage.ResumeLayout(False)
        Me.pnlFileDisp.ResumeLayout(False)
        Me.pnlImage3.ResumeLayout(False)
        Me.pnlImage2.ResumeLayout(False)
        Me.pnlImage1.ResumeLayout(False)
        Me.pnlImage0.ResumeLayout(False)
        Me.pnlFileNum.ResumeLayout(False)
        Me.tcNormal.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tabImage As System.Windows.Forms.TabPage
    Friend WithEvents pnlFileNum As FZ_CustomControl.GroupPanel
    Friend WithEvents vsFileNum As FZ_CustomControl.ValueSetControl
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents lblFileNum As FZ_CustomControl.LabelEx
    Friend WithEvents btnHelp As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents zoomMain As FZ_CustomControl.ZoomBrowser
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents pnlImage0 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblFileName0 As FZ_CustomControl.LabelEx
    Friend WithEvents file0 As FZ_CustomControl.FileDialog
    Friend WithEvents vsCameraNo0 As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblCameraNo0 As FZ_CustomControl.LabelEx
    Friend WithEvents pnlImage1 As FZ_CustomControl.GroupPanel
    Friend WithEvents pnlImage2 As FZ_CustomControl.GroupPanel
    Friend WithEvents vsCameraNo2 As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblCameraNo2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblFileName2 As FZ_CustomControl.LabelEx
    Friend WithEvents file2 As FZ_CustomControl.FileDialog
    Friend WithEvents vsCameraNo1 As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblCameraNo1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblFileName1 As FZ_CustomControl.LabelEx
    Friend WithEvents file1 As FZ_CustomControl.FileDialog
    Friend WithEvents pnlImage3 As FZ_CustomControl.GroupPanel
    Friend WithEvents vsCameraNo3 As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblCameraNo3 As FZ_CustomControl.LabelEx
    Friend WithEvents lblFileName3 As FZ_CustomControl.LabelEx
    Friend WithEvents file3 As FZ_CustomControl.FileDialog
    Friend WithEvents pnlFileDisp As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoImage3 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoImage2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoImage1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoImage0 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents vsCaptureNo0 As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblCaptureNo0 As FZ_CustomControl.LabelEx
    Friend WithEvents vsCaptureNo3 As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblCaptureNo3 As FZ_CustomControl.LabelEx
    Friend WithEvents vsCaptureNo2 As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblCaptureNo2 As FZ_CustomControl.LabelEx
    Friend WithEvents vsCaptureNo1 As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblCaptureNo1 As FZ_CustomControl.LabelEx

End Class
