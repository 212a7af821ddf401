<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabParametor = New System.Windows.Forms.TabPage
        Me.grpDispImage = New FZ_CustomControl.GroupPanel
        Me.lblthrFreese = New FZ_CustomControl.LabelEx
        Me.btnDispChange = New FZ_CustomControl.ImageButton
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel
        Me.lblJudgePint = New FZ_CustomControl.LabelEx
        Me.valsetLowerFocus = New FZ_CustomControl.ValueSetControl
        Me.grpFocusSetting = New FZ_CustomControl.GroupPanel
        Me.imgGraph = New FZ_CustomControl.SetupImageWindow
        Me.btnMaxValReset = New FZ_CustomControl.ImageButton
        Me.lblFocusMaxVal = New FZ_CustomControl.LabelEx
        Me.lblFocusMax = New FZ_CustomControl.LabelEx
        Me.lblFocusVal = New FZ_CustomControl.LabelEx
        Me.lblFocus = New FZ_CustomControl.LabelEx
        Me.btnHelp = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.zoomMain = New FZ_CustomControl.ZoomBrowser
        Me.tabRegion = New System.Windows.Forms.TabPage
        Me.figRegion = New FZ_CustomControl.FigureSetControl
        Me.tabOutput = New System.Windows.Forms.TabPage
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.tcNormal.SuspendLayout()
        Me.tabParametor.SuspendLayout()
        Me.grpDispImage.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.grpFocusSetting.SuspendLayout()
        Me.tabRegion.SuspendLayout()
        Me.tabOutput.SuspendLayout()
        Me.grpTotalJudge.SuspendLayout()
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
        Me.tcNormal.Controls.Add(Me.tabParametor)
        Me.tcNormal.Controls.Add(Me.tabRegion)
        Me.tcNormal.Controls.Add(Me.tabOutput)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabParametor
        '
        Me.tabParametor.Controls.Add(Me.grpDispImage)
        Me.tabParametor.Controls.Add(Me.GroupPanel1)
        Me.tabParametor.Controls.Add(Me.grpFocusSetting)
        Me.tabParametor.Controls.Add(Me.btnHelp)
        Me.tabParametor.Controls.Add(Me.btnCancel)
        Me.tabParametor.Controls.Add(Me.btnOK)
        Me.tabParametor.Controls.Add(Me.zoomMain)
        Me.tabParametor.Controls.Add(Me.imgMain)
        Me.tabParametor.Location = New System.Drawing.Point(4, 22)
        Me.tabParametor.Name = "tabParametor"
        Me.tabParametor.Size = New System.Drawing.Size(1016, 702)
        Me.tabParametor.Text = "計測パラメータ"
        '
        'grpDispImage
        '
        Me.grpDispImage.Controls.Add(Me.lblthrFreese)
        Me.grpDispImage.Controls.Add(Me.btnDispChange)
        Me.grpDispImage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispImage.FrameWidth = 2
        Me.grpDispImage.Location = New System.Drawing.Point(13, 15)
        Me.grpDispImage.Name = "grpDispImage"
        Me.grpDispImage.Size = New System.Drawing.Size(341, 74)
        Me.grpDispImage.TextIdent = "Display"
        Me.grpDispImage.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDispImage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDispImage.TitleText = "表示"
        Me.grpDispImage.TransparentBackground = True
        '
        'lblthrFreese
        '
        Me.lblthrFreese.DataIdent = ""
        Me.lblthrFreese.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblthrFreese.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblthrFreese.Location = New System.Drawing.Point(15, 34)
        Me.lblthrFreese.Name = "lblthrFreese"
        Me.lblthrFreese.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblthrFreese.RefreshWindow = Nothing
        Me.lblthrFreese.Size = New System.Drawing.Size(194, 15)
        Me.lblthrFreese.StopChangeEvent = True
        Me.lblthrFreese.TabIndex = 11
        Me.lblthrFreese.Text = "フリーズ画像を表示中"
        Me.lblthrFreese.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblthrFreese.TextIdent = ""
        Me.lblthrFreese.TransparentBackground = True
        Me.lblthrFreese.UnitNo = -1
        '
        'btnDispChange
        '
        Me.btnDispChange.BorderColor = System.Drawing.Color.Empty
        Me.btnDispChange.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageMode
        Me.btnDispChange.DataIdent = ""
        Me.btnDispChange.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.btnDispChange.DropDownMenu = Nothing
        Me.btnDispChange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnDispChange.Icon = Nothing
        Me.btnDispChange.IconDisabled = Nothing
        Me.btnDispChange.ImageDisabled = CType(resources.GetObject("btnDispChange.ImageDisabled"), System.Drawing.Image)
        Me.btnDispChange.ImageEnabledOFF = CType(resources.GetObject("btnDispChange.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDispChange.ImageEnabledON = CType(resources.GetObject("btnDispChange.ImageEnabledON"), System.Drawing.Image)
        Me.btnDispChange.Location = New System.Drawing.Point(215, 20)
        Me.btnDispChange.Name = "btnDispChange"
        Me.btnDispChange.RefreshWindow = Me.imgMain
        Me.btnDispChange.Size = New System.Drawing.Size(111, 40)
        Me.btnDispChange.StopChangeEvent = True
        Me.btnDispChange.TabIndex = 10
        Me.btnDispChange.Text = "Change display"
        Me.btnDispChange.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDispChange.TextIdent = "DispChange"
        Me.btnDispChange.TransparentBackground = False
        Me.btnDispChange.UnitNo = -1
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
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.lblJudgePint)
        Me.GroupPanel1.Controls.Add(Me.valsetLowerFocus)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(13, 446)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(341, 61)
        Me.GroupPanel1.TextIdent = "GrpJudgeSetting"
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel1.TitleText = "判定条件"
        Me.GroupPanel1.TransparentBackground = False
        '
        'lblJudgePint
        '
        Me.lblJudgePint.DataIdent = ""
        Me.lblJudgePint.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblJudgePint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgePint.Location = New System.Drawing.Point(22, 31)
        Me.lblJudgePint.Name = "lblJudgePint"
        Me.lblJudgePint.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgePint.RefreshWindow = Nothing
        Me.lblJudgePint.Size = New System.Drawing.Size(108, 16)
        Me.lblJudgePint.StopChangeEvent = True
        Me.lblJudgePint.TabIndex = 53
        Me.lblJudgePint.Text = "フォーカス値 : "
        Me.lblJudgePint.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgePint.TextIdent = "JudgeFocusValue:"
        Me.lblJudgePint.TransparentBackground = True
        Me.lblJudgePint.UnitNo = -1
        '
        'valsetLowerFocus
        '
        Me.valsetLowerFocus.AdjustMode = FZ_CustomControl.ARRAYSTYLE.STYLE_1D
        Me.valsetLowerFocus.DataIdent = "lowerFocus"
        Me.valsetLowerFocus.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.valsetLowerFocus.DecimalDigits = 4
        Me.valsetLowerFocus.Interval = 100
        Me.valsetLowerFocus.Location = New System.Drawing.Point(136, 22)
        Me.valsetLowerFocus.MaxValue = 255
        Me.valsetLowerFocus.MinValue = 0
        Me.valsetLowerFocus.Name = "valsetLowerFocus"
        Me.valsetLowerFocus.PushChange = 1.0!
        Me.valsetLowerFocus.PushMargin = 500
        Me.valsetLowerFocus.RefreshWindow = Nothing
        Me.valsetLowerFocus.Size = New System.Drawing.Size(193, 25)
        Me.valsetLowerFocus.StopChangeEvent = True
        Me.valsetLowerFocus.TabIndex = 52
        Me.valsetLowerFocus.TextIdent = ""
        Me.valsetLowerFocus.TransparentBackground = True
        Me.valsetLowerFocus.UnitNo = -1
        Me.valsetLowerFocus.Value = 0
        '
        'grpFocusSetting
        '
        Me.grpFocusSetting.Controls.Add(Me.imgGraph)
        Me.grpFocusSetting.Controls.Add(Me.btnMaxValReset)
        Me.grpFocusSetting.Controls.Add(Me.lblFocusMaxVal)
        Me.grpFocusSetting.Controls.Add(Me.lblFocusMax)
        Me.grpFocusSetting.Controls.Add(Me.lblFocusVal)
        Me.grpFocusSetting.Controls.Add(Me.lblFocus)
        Me.grpFocusSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFocusSetting.FrameWidth = 2
        Me.grpFocusSetting.Location = New System.Drawing.Point(13, 95)
        Me.grpFocusSetting.Name = "grpFocusSetting"
        Me.grpFocusSetting.Size = New System.Drawing.Size(341, 345)
        Me.grpFocusSetting.TextIdent = "GrpFocusSetting"
        Me.grpFocusSetting.TitleColor = System.Drawing.Color.Black
        Me.grpFocusSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpFocusSetting.TitleText = "フォーカス調整"
        Me.grpFocusSetting.TransparentBackground = False
        '
        'imgGraph
        '
        Me.imgGraph.BackColor = System.Drawing.Color.White
        Me.imgGraph.DrawColor = System.Drawing.Color.Green
        Me.imgGraph.DrawWidth = 2
        Me.imgGraph.ForeColor = System.Drawing.Color.White
        Me.imgGraph.FrameColor = System.Drawing.Color.LightBlue
        Me.imgGraph.FrameVisible = False
        Me.imgGraph.FrameWidth = CType(2, UInteger)
        Me.imgGraph.Image = Nothing
        Me.imgGraph.ImageGraphic = Nothing
        Me.imgGraph.Location = New System.Drawing.Point(9, 24)
        Me.imgGraph.magnification = -1
        Me.imgGraph.Name = "imgGraph"
        Me.imgGraph.origin = New System.Drawing.Point(0, 0)
        Me.imgGraph.Size = New System.Drawing.Size(320, 240)
        Me.imgGraph.subNo = 1
        Me.imgGraph.TabIndex = 48
        Me.imgGraph.throughDisp = False
        Me.imgGraph.TransparentBackground = True
        Me.imgGraph.unitNo = -1
        Me.imgGraph.ZoomPosX = 0
        Me.imgGraph.ZoomPosY = 0
        Me.imgGraph.ZoomRate = 100
        '
        'btnMaxValReset
        '
        Me.btnMaxValReset.BorderColor = System.Drawing.Color.Empty
        Me.btnMaxValReset.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageMode
        Me.btnMaxValReset.DataIdent = ""
        Me.btnMaxValReset.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.btnMaxValReset.DropDownMenu = Nothing
        Me.btnMaxValReset.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnMaxValReset.Icon = Nothing
        Me.btnMaxValReset.IconDisabled = Nothing
        Me.btnMaxValReset.ImageDisabled = Nothing
        Me.btnMaxValReset.ImageEnabledOFF = Nothing
        Me.btnMaxValReset.ImageEnabledON = Nothing
        Me.btnMaxValReset.Location = New System.Drawing.Point(205, 293)
        Me.btnMaxValReset.Name = "btnMaxValReset"
        Me.btnMaxValReset.RefreshWindow = Me.imgMain
        Me.btnMaxValReset.Size = New System.Drawing.Size(124, 37)
        Me.btnMaxValReset.StopChangeEvent = True
        Me.btnMaxValReset.TabIndex = 47
        Me.btnMaxValReset.Text = "最大値リセット"
        Me.btnMaxValReset.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMaxValReset.TextIdent = "MaxValueReset"
        Me.btnMaxValReset.TransparentBackground = False
        Me.btnMaxValReset.UnitNo = -1
        '
        'lblFocusMaxVal
        '
        Me.lblFocusMaxVal.DataIdent = ""
        Me.lblFocusMaxVal.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblFocusMaxVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblFocusMaxVal.Location = New System.Drawing.Point(136, 304)
        Me.lblFocusMaxVal.Name = "lblFocusMaxVal"
        Me.lblFocusMaxVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFocusMaxVal.RefreshWindow = Nothing
        Me.lblFocusMaxVal.Size = New System.Drawing.Size(74, 16)
        Me.lblFocusMaxVal.StopChangeEvent = True
        Me.lblFocusMaxVal.TabIndex = 46
        Me.lblFocusMaxVal.Text = "999.9999"
        Me.lblFocusMaxVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFocusMaxVal.TextIdent = ""
        Me.lblFocusMaxVal.TransparentBackground = True
        Me.lblFocusMaxVal.UnitNo = -1
        '
        'lblFocusMax
        '
        Me.lblFocusMax.DataIdent = ""
        Me.lblFocusMax.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblFocusMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblFocusMax.Location = New System.Drawing.Point(22, 304)
        Me.lblFocusMax.Name = "lblFocusMax"
        Me.lblFocusMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFocusMax.RefreshWindow = Nothing
        Me.lblFocusMax.Size = New System.Drawing.Size(108, 16)
        Me.lblFocusMax.StopChangeEvent = True
        Me.lblFocusMax.TabIndex = 45
        Me.lblFocusMax.Text = "最大値 : "
        Me.lblFocusMax.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFocusMax.TextIdent = "MaxFocusValue:"
        Me.lblFocusMax.TransparentBackground = True
        Me.lblFocusMax.UnitNo = -1
        '
        'lblFocusVal
        '
        Me.lblFocusVal.DataIdent = ""
        Me.lblFocusVal.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblFocusVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblFocusVal.Location = New System.Drawing.Point(136, 282)
        Me.lblFocusVal.Name = "lblFocusVal"
        Me.lblFocusVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFocusVal.RefreshWindow = Nothing
        Me.lblFocusVal.Size = New System.Drawing.Size(74, 16)
        Me.lblFocusVal.StopChangeEvent = True
        Me.lblFocusVal.TabIndex = 44
        Me.lblFocusVal.Text = "999.9999"
        Me.lblFocusVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFocusVal.TextIdent = ""
        Me.lblFocusVal.TransparentBackground = True
        Me.lblFocusVal.UnitNo = -1
        '
        'lblFocus
        '
        Me.lblFocus.DataIdent = ""
        Me.lblFocus.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblFocus.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblFocus.Location = New System.Drawing.Point(22, 282)
        Me.lblFocus.Name = "lblFocus"
        Me.lblFocus.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFocus.RefreshWindow = Nothing
        Me.lblFocus.Size = New System.Drawing.Size(108, 16)
        Me.lblFocus.StopChangeEvent = True
        Me.lblFocus.TabIndex = 43
        Me.lblFocus.Text = "フォーカス値 : "
        Me.lblFocus.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFocus.TextIdent = "FocusValue:"
        Me.lblFocus.TransparentBackground = True
        Me.lblFocus.UnitNo = -1
        '
        'btnHelp
        '
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageMode
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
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
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageMode
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageMode
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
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
        Me.zoomMain.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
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
        'tabRegion
        '
        Me.tabRegion.Controls.Add(Me.figRegion)
        Me.tabRegion.Location = New System.Drawing.Point(4, 22)
        Me.tabRegion.Name = "tabRegion"
        Me.tabRegion.Size = New System.Drawing.Size(1016, 702)
        Me.tabRegion.Text = "領域設定"
        '
        'figRegion
        '
        Me.figRegion.CautionMessage = ""
        Me.figRegion.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figRegion.CircleMode = 0
        Me.figRegion.DataIdent = ""
        Me.figRegion.DataIdentNum_Figure = 0
        Me.figRegion.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.figRegion.DeleteDisable = False
        Me.figRegion.FigureKind = 0
        Me.figRegion.FigureMax = 1
        Me.figRegion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.figRegion.ImageWindow = Me.imgMain
        Me.figRegion.LineArrowMode = False
        Me.figRegion.Location = New System.Drawing.Point(13, 15)
        Me.figRegion.Name = "figRegion"
        Me.figRegion.NotOnlyFigureEnabled = False
        Me.figRegion.OrNotEnabled = True
        Me.figRegion.RefreshWindow = Nothing
        Me.figRegion.SelectedIndex = -1
        Me.figRegion.Size = New System.Drawing.Size(320, 420)
        Me.figRegion.StopChangeEvent = True
        Me.figRegion.TabIndex = 1
        Me.figRegion.TextIdent = ""
        Me.figRegion.TransparentBackground = True
        Me.figRegion.UnitNo = -1
        '
        'tabOutput
        '
        Me.tabOutput.Controls.Add(Me.grpTotalJudge)
        Me.tabOutput.Location = New System.Drawing.Point(4, 22)
        Me.tabOutput.Name = "tabOutput"
        Me.tabOutput.Size = New System.Drawing.Size(1016, 702)
        Me.tabOutput.Text = "出力パラメータ"
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Controls.Add(Me.rdoUndo)
        Me.grpTotalJudge.Controls.Add(Me.rdoDo)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 15)
        Me.grpTotalJudge.Name = "grpTotalJudge"
        Me.grpTotalJudge.Size = New System.Drawing.Size(341, 74)
        Me.grpTotalJudge.TextIdent = "Reflect"
        Me.grpTotalJudge.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpTotalJudge.TitleText = "総合判定反映"
        Me.grpTotalJudge.TransparentBackground = False
        '
        'rdoUndo
        '
        Me.rdoUndo.Checked = True
        Me.rdoUndo.DataIdent = "overallJudge"
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(88, 22)
        Me.rdoUndo.TabIndex = 2
        Me.rdoUndo.TabStop = False
        Me.rdoUndo.Text = "しない"
        Me.rdoUndo.TextIdent = "DoNot"
        Me.rdoUndo.TransparentBackground = True
        Me.rdoUndo.UnitNo = -1
        Me.rdoUndo.Value = 1
        '
        'rdoDo
        '
        Me.rdoDo.Checked = False
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(52, 22)
        Me.rdoDo.TabIndex = 1
        Me.rdoDo.TabStop = False
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = "Do"
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.Value = 0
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
        Me.tabParametor.ResumeLayout(False)
        Me.grpDispImage.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.grpFocusSetting.ResumeLayout(False)
        Me.tabRegion.ResumeLayout(False)
        Me.tabOutput.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabParametor As System.Windows.Forms.TabPage
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents zoomMain As FZ_CustomControl.ZoomBrowser
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnHelp As FZ_CustomControl.ImageButton
    Friend WithEvents tabRegion As System.Windows.Forms.TabPage
    Friend WithEvents figRegion As FZ_CustomControl.FigureSetControl
    Friend WithEvents grpFocusSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents btnMaxValReset As FZ_CustomControl.ImageButton
    Friend WithEvents lblFocusMaxVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblFocusMax As FZ_CustomControl.LabelEx
    Friend WithEvents lblFocusVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblFocus As FZ_CustomControl.LabelEx
    Friend WithEvents imgGraph As FZ_CustomControl.SetupImageWindow
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblJudgePint As FZ_CustomControl.LabelEx
    Friend WithEvents valsetLowerFocus As FZ_CustomControl.ValueSetControl
    Friend WithEvents tabOutput As System.Windows.Forms.TabPage
    Friend WithEvents grpTotalJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoUndo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpDispImage As FZ_CustomControl.GroupPanel
    Friend WithEvents lblthrFreese As FZ_CustomControl.LabelEx
    Friend WithEvents btnDispChange As FZ_CustomControl.ImageButton

End Class
