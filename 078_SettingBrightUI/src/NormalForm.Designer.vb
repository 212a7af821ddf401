<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'フォームが Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabParametor = New System.Windows.Forms.TabPage
        Me.grpDispImage = New FZ_CustomControl.GroupPanel
        Me.lblthrFreese = New FZ_CustomControl.LabelEx
        Me.btnDispChange = New FZ_CustomControl.ImageButton
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.grpBrightSetting = New FZ_CustomControl.GroupPanel
        Me.lmtBrightRange = New FZ_CustomControl.LimitBox
        Me.lblBrightRange = New FZ_CustomControl.LabelEx
        Me.lblCountVal = New FZ_CustomControl.LabelEx
        Me.lblCount = New FZ_CustomControl.LabelEx
        Me.imgGraph = New FZ_CustomControl.SetupImageWindow
        Me.btnHelp = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.zoomMain = New FZ_CustomControl.ZoomBrowser
        Me.grpJudgeMonochro = New FZ_CustomControl.GroupPanel
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.ValueSetControl1 = New FZ_CustomControl.ValueSetControl
        Me.lblBright = New FZ_CustomControl.LabelEx
        Me.lblJudgeBright = New FZ_CustomControl.LabelEx
        Me.lmtBright = New FZ_CustomControl.LimitBox
        Me.grpJudgeRGB = New FZ_CustomControl.GroupPanel
        Me.lblJudgePint = New FZ_CustomControl.LabelEx
        Me.valsetLowerBright = New FZ_CustomControl.ValueSetControl
        Me.lblBrightB = New FZ_CustomControl.LabelEx
        Me.lblBrightR = New FZ_CustomControl.LabelEx
        Me.lblBrightG = New FZ_CustomControl.LabelEx
        Me.lblJudgeBrightR = New FZ_CustomControl.LabelEx
        Me.lblJudgeBrightG = New FZ_CustomControl.LabelEx
        Me.limBrightB = New FZ_CustomControl.LimitBox
        Me.lblJudgeBrightB = New FZ_CustomControl.LabelEx
        Me.limBrightG = New FZ_CustomControl.LimitBox
        Me.limBrightR = New FZ_CustomControl.LimitBox
        Me.tabRegion = New System.Windows.Forms.TabPage
        Me.figRegion = New FZ_CustomControl.FigureSetControl
        Me.tabOutput = New System.Windows.Forms.TabPage
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.tcNormal.SuspendLayout()
        Me.tabParametor.SuspendLayout()
        Me.grpDispImage.SuspendLayout()
        Me.grpBrightSetting.SuspendLayout()
        Me.grpJudgeMonochro.SuspendLayout()
        Me.grpJudgeRGB.SuspendLayout()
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
        Me.tabParametor.Controls.Add(Me.grpBrightSetting)
        Me.tabParametor.Controls.Add(Me.btnHelp)
        Me.tabParametor.Controls.Add(Me.btnCancel)
        Me.tabParametor.Controls.Add(Me.btnOK)
        Me.tabParametor.Controls.Add(Me.zoomMain)
        Me.tabParametor.Controls.Add(Me.imgMain)
        Me.tabParametor.Controls.Add(Me.grpJudgeMonochro)
        Me.tabParametor.Controls.Add(Me.grpJudgeRGB)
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
        Me.grpDispImage.Location = New System.Drawing.Point(13, 8)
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
        Me.lblthrFreese.DataType = FZ_CustomControl.DATATYPE.T_STRING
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
        Me.btnDispChange.ButtonStyle = FZ_CustomControl.ButtonStyle.Button
        Me.btnDispChange.DataIdent = ""
        Me.btnDispChange.DataType = FZ_CustomControl.DATATYPE.T_STRING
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
        'grpBrightSetting
        '
        Me.grpBrightSetting.Controls.Add(Me.lmtBrightRange)
        Me.grpBrightSetting.Controls.Add(Me.lblBrightRange)
        Me.grpBrightSetting.Controls.Add(Me.lblCountVal)
        Me.grpBrightSetting.Controls.Add(Me.lblCount)
        Me.grpBrightSetting.Controls.Add(Me.imgGraph)
        Me.grpBrightSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpBrightSetting.FrameWidth = 2
        Me.grpBrightSetting.Location = New System.Drawing.Point(13, 88)
        Me.grpBrightSetting.Name = "grpBrightSetting"
        Me.grpBrightSetting.Size = New System.Drawing.Size(341, 329)
        Me.grpBrightSetting.TextIdent = "GrpBrightSetting"
        Me.grpBrightSetting.TitleColor = System.Drawing.Color.Black
        Me.grpBrightSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpBrightSetting.TitleText = "明度調整"
        Me.grpBrightSetting.TransparentBackground = False
        '
        'lmtBrightRange
        '
        Me.lmtBrightRange.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.lmtBrightRange.DataIdent = ""
        Me.lmtBrightRange.DataIdentLow = "minBright"
        Me.lmtBrightRange.DataIdentUpp = "maxBright"
        Me.lmtBrightRange.DataType = FZ_CustomControl.DATATYPE.T_UINT32
        Me.lmtBrightRange.DecimalDigits = 0
        Me.lmtBrightRange.Location = New System.Drawing.Point(151, 270)
        Me.lmtBrightRange.LowValue = 0
        Me.lmtBrightRange.MaxValue = 255
        Me.lmtBrightRange.MinValue = 0
        Me.lmtBrightRange.Name = "lmtBrightRange"
        Me.lmtBrightRange.RefreshWindow = Nothing
        Me.lmtBrightRange.Size = New System.Drawing.Size(178, 20)
        Me.lmtBrightRange.StopChangeEvent = True
        Me.lmtBrightRange.TabIndex = 66
        Me.lmtBrightRange.Text = "LimitBox1"
        Me.lmtBrightRange.TextIdent = ""
        Me.lmtBrightRange.TransparentBackground = True
        Me.lmtBrightRange.UnitNo = -1
        Me.lmtBrightRange.UppValue = 255
        '
        'lblBrightRange
        '
        Me.lblBrightRange.DataIdent = ""
        Me.lblBrightRange.DataType = FZ_CustomControl.DATATYPE.T_STRING
        Me.lblBrightRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBrightRange.Location = New System.Drawing.Point(9, 270)
        Me.lblBrightRange.Name = "lblBrightRange"
        Me.lblBrightRange.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBrightRange.RefreshWindow = Nothing
        Me.lblBrightRange.Size = New System.Drawing.Size(136, 20)
        Me.lblBrightRange.StopChangeEvent = True
        Me.lblBrightRange.TabIndex = 51
        Me.lblBrightRange.Text = "明度範囲 : "
        Me.lblBrightRange.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBrightRange.TextIdent = "BrightRange:"
        Me.lblBrightRange.TransparentBackground = True
        Me.lblBrightRange.UnitNo = -1
        '
        'lblCountVal
        '
        Me.lblCountVal.DataIdent = ""
        Me.lblCountVal.DataType = FZ_CustomControl.DATATYPE.T_STRING
        Me.lblCountVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCountVal.Location = New System.Drawing.Point(255, 304)
        Me.lblCountVal.Name = "lblCountVal"
        Me.lblCountVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCountVal.RefreshWindow = Nothing
        Me.lblCountVal.Size = New System.Drawing.Size(74, 16)
        Me.lblCountVal.StopChangeEvent = True
        Me.lblCountVal.TabIndex = 50
        Me.lblCountVal.Text = "999.9999"
        Me.lblCountVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCountVal.TextIdent = ""
        Me.lblCountVal.TransparentBackground = True
        Me.lblCountVal.UnitNo = -1
        '
        'lblCount
        '
        Me.lblCount.DataIdent = ""
        Me.lblCount.DataType = FZ_CustomControl.DATATYPE.T_STRING
        Me.lblCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCount.Location = New System.Drawing.Point(9, 304)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCount.RefreshWindow = Nothing
        Me.lblCount.Size = New System.Drawing.Size(136, 16)
        Me.lblCount.StopChangeEvent = True
        Me.lblCount.TabIndex = 49
        Me.lblCount.Text = "有効画素 : "
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCount.TextIdent = "Count:"
        Me.lblCount.TransparentBackground = True
        Me.lblCount.UnitNo = -1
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
        'btnHelp
        '
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.Button
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.T_STRING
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
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Button
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.T_STRING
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Button
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.T_STRING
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
        Me.zoomMain.DataType = FZ_CustomControl.DATATYPE.T_STRING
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
        'grpJudgeMonochro
        '
        Me.grpJudgeMonochro.Controls.Add(Me.LabelEx1)
        Me.grpJudgeMonochro.Controls.Add(Me.ValueSetControl1)
        Me.grpJudgeMonochro.Controls.Add(Me.lblBright)
        Me.grpJudgeMonochro.Controls.Add(Me.lblJudgeBright)
        Me.grpJudgeMonochro.Controls.Add(Me.lmtBright)
        Me.grpJudgeMonochro.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeMonochro.FrameWidth = 2
        Me.grpJudgeMonochro.Location = New System.Drawing.Point(13, 423)
        Me.grpJudgeMonochro.Name = "grpJudgeMonochro"
        Me.grpJudgeMonochro.Size = New System.Drawing.Size(341, 118)
        Me.grpJudgeMonochro.TextIdent = "GrpJudgeSetting"
        Me.grpJudgeMonochro.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeMonochro.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeMonochro.TitleText = "判定条件"
        Me.grpJudgeMonochro.TransparentBackground = False
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.T_STRING
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx1.Location = New System.Drawing.Point(9, 31)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(108, 16)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 75
        Me.LabelEx1.Text = "有効画素 : "
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = "JudgeCount:"
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'ValueSetControl1
        '
        Me.ValueSetControl1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.ValueSetControl1.DataIdent = "lowerCount"
        Me.ValueSetControl1.DataType = FZ_CustomControl.DATATYPE.T_UINT32
        Me.ValueSetControl1.DecimalDigits = 4
        Me.ValueSetControl1.Interval = 100
        Me.ValueSetControl1.Location = New System.Drawing.Point(123, 22)
        Me.ValueSetControl1.MaxValue = 100
        Me.ValueSetControl1.MinValue = 0
        Me.ValueSetControl1.Name = "ValueSetControl1"
        Me.ValueSetControl1.PushChange = 1
        Me.ValueSetControl1.PushMargin = 500
        Me.ValueSetControl1.RefreshWindow = Nothing
        Me.ValueSetControl1.Size = New System.Drawing.Size(193, 25)
        Me.ValueSetControl1.StopChangeEvent = True
        Me.ValueSetControl1.TabIndex = 74
        Me.ValueSetControl1.TextIdent = ""
        Me.ValueSetControl1.TransparentBackground = True
        Me.ValueSetControl1.UnitNo = -1
        Me.ValueSetControl1.Value = 0
        '
        'lblBright
        '
        Me.lblBright.DataIdent = ""
        Me.lblBright.DataType = FZ_CustomControl.DATATYPE.T_STRING
        Me.lblBright.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBright.Location = New System.Drawing.Point(93, 62)
        Me.lblBright.Name = "lblBright"
        Me.lblBright.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBright.RefreshWindow = Nothing
        Me.lblBright.Size = New System.Drawing.Size(171, 16)
        Me.lblBright.StopChangeEvent = True
        Me.lblBright.TabIndex = 72
        Me.lblBright.Text = "999.9999"
        Me.lblBright.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBright.TextIdent = ""
        Me.lblBright.TransparentBackground = True
        Me.lblBright.UnitNo = -1
        '
        'lblJudgeBright
        '
        Me.lblJudgeBright.DataIdent = ""
        Me.lblJudgeBright.DataType = FZ_CustomControl.DATATYPE.T_STRING
        Me.lblJudgeBright.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgeBright.Location = New System.Drawing.Point(9, 62)
        Me.lblJudgeBright.Name = "lblJudgeBright"
        Me.lblJudgeBright.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeBright.RefreshWindow = Nothing
        Me.lblJudgeBright.Size = New System.Drawing.Size(108, 16)
        Me.lblJudgeBright.StopChangeEvent = True
        Me.lblJudgeBright.TabIndex = 67
        Me.lblJudgeBright.Text = "明度値 : "
        Me.lblJudgeBright.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeBright.TextIdent = "JudgeAverage:"
        Me.lblJudgeBright.TransparentBackground = True
        Me.lblJudgeBright.UnitNo = -1
        '
        'lmtBright
        '
        Me.lmtBright.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.lmtBright.DataIdent = ""
        Me.lmtBright.DataIdentLow = "lowerAverage"
        Me.lmtBright.DataIdentUpp = "upperAverage"
        Me.lmtBright.DataType = FZ_CustomControl.DATATYPE.T_UINT32
        Me.lmtBright.DecimalDigits = 4
        Me.lmtBright.Location = New System.Drawing.Point(93, 84)
        Me.lmtBright.LowValue = 0
        Me.lmtBright.MaxValue = 255
        Me.lmtBright.MinValue = 0
        Me.lmtBright.Name = "lmtBright"
        Me.lmtBright.RefreshWindow = Nothing
        Me.lmtBright.Size = New System.Drawing.Size(236, 20)
        Me.lmtBright.StopChangeEvent = True
        Me.lmtBright.TabIndex = 69
        Me.lmtBright.Text = "LimitBox1"
        Me.lmtBright.TextIdent = ""
        Me.lmtBright.TransparentBackground = True
        Me.lmtBright.UnitNo = -1
        Me.lmtBright.UppValue = 255
        '
        'grpJudgeRGB
        '
        Me.grpJudgeRGB.Controls.Add(Me.lblJudgePint)
        Me.grpJudgeRGB.Controls.Add(Me.valsetLowerBright)
        Me.grpJudgeRGB.Controls.Add(Me.lblBrightB)
        Me.grpJudgeRGB.Controls.Add(Me.lblBrightR)
        Me.grpJudgeRGB.Controls.Add(Me.lblBrightG)
        Me.grpJudgeRGB.Controls.Add(Me.lblJudgeBrightR)
        Me.grpJudgeRGB.Controls.Add(Me.lblJudgeBrightG)
        Me.grpJudgeRGB.Controls.Add(Me.limBrightB)
        Me.grpJudgeRGB.Controls.Add(Me.lblJudgeBrightB)
        Me.grpJudgeRGB.Controls.Add(Me.limBrightG)
        Me.grpJudgeRGB.Controls.Add(Me.limBrightR)
        Me.grpJudgeRGB.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeRGB.FrameWidth = 2
        Me.grpJudgeRGB.Location = New System.Drawing.Point(13, 423)
        Me.grpJudgeRGB.Name = "grpJudgeRGB"
        Me.grpJudgeRGB.Size = New System.Drawing.Size(341, 217)
        Me.grpJudgeRGB.TextIdent = "GrpJudgeSetting"
        Me.grpJudgeRGB.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeRGB.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeRGB.TitleText = "判定条件"
        Me.grpJudgeRGB.TransparentBackground = False
        '
        'lblJudgePint
        '
        Me.lblJudgePint.DataIdent = ""
        Me.lblJudgePint.DataType = FZ_CustomControl.DATATYPE.T_STRING
        Me.lblJudgePint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgePint.Location = New System.Drawing.Point(9, 31)
        Me.lblJudgePint.Name = "lblJudgePint"
        Me.lblJudgePint.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgePint.RefreshWindow = Nothing
        Me.lblJudgePint.Size = New System.Drawing.Size(108, 16)
        Me.lblJudgePint.StopChangeEvent = True
        Me.lblJudgePint.TabIndex = 75
        Me.lblJudgePint.Text = "有効画素 : "
        Me.lblJudgePint.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgePint.TextIdent = "JudgeCount:"
        Me.lblJudgePint.TransparentBackground = True
        Me.lblJudgePint.UnitNo = -1
        '
        'valsetLowerBright
        '
        Me.valsetLowerBright.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.valsetLowerBright.DataIdent = "lowerCount"
        Me.valsetLowerBright.DataType = FZ_CustomControl.DATATYPE.T_UINT32
        Me.valsetLowerBright.DecimalDigits = 4
        Me.valsetLowerBright.Interval = 100
        Me.valsetLowerBright.Location = New System.Drawing.Point(151, 22)
        Me.valsetLowerBright.MaxValue = 100
        Me.valsetLowerBright.MinValue = 0
        Me.valsetLowerBright.Name = "valsetLowerBright"
        Me.valsetLowerBright.PushChange = 1
        Me.valsetLowerBright.PushMargin = 500
        Me.valsetLowerBright.RefreshWindow = Nothing
        Me.valsetLowerBright.Size = New System.Drawing.Size(178, 25)
        Me.valsetLowerBright.StopChangeEvent = True
        Me.valsetLowerBright.TabIndex = 74
        Me.valsetLowerBright.TextIdent = ""
        Me.valsetLowerBright.TransparentBackground = True
        Me.valsetLowerBright.UnitNo = -1
        Me.valsetLowerBright.Value = 0
        '
        'lblBrightB
        '
        Me.lblBrightB.DataIdent = ""
        Me.lblBrightB.DataType = FZ_CustomControl.DATATYPE.T_STRING
        Me.lblBrightB.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBrightB.Location = New System.Drawing.Point(158, 158)
        Me.lblBrightB.Name = "lblBrightB"
        Me.lblBrightB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBrightB.RefreshWindow = Nothing
        Me.lblBrightB.Size = New System.Drawing.Size(171, 16)
        Me.lblBrightB.StopChangeEvent = True
        Me.lblBrightB.TabIndex = 73
        Me.lblBrightB.Text = "999.9999"
        Me.lblBrightB.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBrightB.TextIdent = ""
        Me.lblBrightB.TransparentBackground = True
        Me.lblBrightB.UnitNo = -1
        '
        'lblBrightR
        '
        Me.lblBrightR.DataIdent = ""
        Me.lblBrightR.DataType = FZ_CustomControl.DATATYPE.T_STRING
        Me.lblBrightR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBrightR.Location = New System.Drawing.Point(158, 62)
        Me.lblBrightR.Name = "lblBrightR"
        Me.lblBrightR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBrightR.RefreshWindow = Nothing
        Me.lblBrightR.Size = New System.Drawing.Size(171, 16)
        Me.lblBrightR.StopChangeEvent = True
        Me.lblBrightR.TabIndex = 71
        Me.lblBrightR.Text = "999.9999"
        Me.lblBrightR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBrightR.TextIdent = ""
        Me.lblBrightR.TransparentBackground = True
        Me.lblBrightR.UnitNo = -1
        '
        'lblBrightG
        '
        Me.lblBrightG.DataIdent = ""
        Me.lblBrightG.DataType = FZ_CustomControl.DATATYPE.T_STRING
        Me.lblBrightG.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBrightG.Location = New System.Drawing.Point(158, 110)
        Me.lblBrightG.Name = "lblBrightG"
        Me.lblBrightG.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBrightG.RefreshWindow = Nothing
        Me.lblBrightG.Size = New System.Drawing.Size(171, 16)
        Me.lblBrightG.StopChangeEvent = True
        Me.lblBrightG.TabIndex = 72
        Me.lblBrightG.Text = "999.9999"
        Me.lblBrightG.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBrightG.TextIdent = ""
        Me.lblBrightG.TransparentBackground = True
        Me.lblBrightG.UnitNo = -1
        '
        'lblJudgeBrightR
        '
        Me.lblJudgeBrightR.DataIdent = ""
        Me.lblJudgeBrightR.DataType = FZ_CustomControl.DATATYPE.T_STRING
        Me.lblJudgeBrightR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgeBrightR.Location = New System.Drawing.Point(9, 62)
        Me.lblJudgeBrightR.Name = "lblJudgeBrightR"
        Me.lblJudgeBrightR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeBrightR.RefreshWindow = Nothing
        Me.lblJudgeBrightR.Size = New System.Drawing.Size(108, 16)
        Me.lblJudgeBrightR.StopChangeEvent = True
        Me.lblJudgeBrightR.TabIndex = 59
        Me.lblJudgeBrightR.Text = "Ｒ明度平均 : "
        Me.lblJudgeBrightR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeBrightR.TextIdent = "JudgeAverageR:"
        Me.lblJudgeBrightR.TransparentBackground = True
        Me.lblJudgeBrightR.UnitNo = -1
        '
        'lblJudgeBrightG
        '
        Me.lblJudgeBrightG.DataIdent = ""
        Me.lblJudgeBrightG.DataType = FZ_CustomControl.DATATYPE.T_STRING
        Me.lblJudgeBrightG.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgeBrightG.Location = New System.Drawing.Point(9, 110)
        Me.lblJudgeBrightG.Name = "lblJudgeBrightG"
        Me.lblJudgeBrightG.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeBrightG.RefreshWindow = Nothing
        Me.lblJudgeBrightG.Size = New System.Drawing.Size(108, 16)
        Me.lblJudgeBrightG.StopChangeEvent = True
        Me.lblJudgeBrightG.TabIndex = 61
        Me.lblJudgeBrightG.Text = "Ｇ明度平均 : "
        Me.lblJudgeBrightG.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeBrightG.TextIdent = "JudgeAverageG:"
        Me.lblJudgeBrightG.TransparentBackground = True
        Me.lblJudgeBrightG.UnitNo = -1
        '
        'limBrightB
        '
        Me.limBrightB.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.limBrightB.DataIdent = ""
        Me.limBrightB.DataIdentLow = "lowerAverageB"
        Me.limBrightB.DataIdentUpp = "upperAverageB"
        Me.limBrightB.DataType = FZ_CustomControl.DATATYPE.T_UINT32
        Me.limBrightB.DecimalDigits = 4
        Me.limBrightB.Location = New System.Drawing.Point(93, 180)
        Me.limBrightB.LowValue = 0
        Me.limBrightB.MaxValue = 255
        Me.limBrightB.MinValue = 0
        Me.limBrightB.Name = "limBrightB"
        Me.limBrightB.RefreshWindow = Nothing
        Me.limBrightB.Size = New System.Drawing.Size(236, 20)
        Me.limBrightB.StopChangeEvent = True
        Me.limBrightB.TabIndex = 69
        Me.limBrightB.Text = "LimitBox1"
        Me.limBrightB.TextIdent = ""
        Me.limBrightB.TransparentBackground = True
        Me.limBrightB.UnitNo = -1
        Me.limBrightB.UppValue = 255
        '
        'lblJudgeBrightB
        '
        Me.lblJudgeBrightB.DataIdent = ""
        Me.lblJudgeBrightB.DataType = FZ_CustomControl.DATATYPE.T_STRING
        Me.lblJudgeBrightB.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgeBrightB.Location = New System.Drawing.Point(9, 158)
        Me.lblJudgeBrightB.Name = "lblJudgeBrightB"
        Me.lblJudgeBrightB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeBrightB.RefreshWindow = Nothing
        Me.lblJudgeBrightB.Size = New System.Drawing.Size(108, 16)
        Me.lblJudgeBrightB.StopChangeEvent = True
        Me.lblJudgeBrightB.TabIndex = 63
        Me.lblJudgeBrightB.Text = "Ｂ明度平均 : "
        Me.lblJudgeBrightB.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeBrightB.TextIdent = "JudgeAverageB:"
        Me.lblJudgeBrightB.TransparentBackground = True
        Me.lblJudgeBrightB.UnitNo = -1
        '
        'limBrightG
        '
        Me.limBrightG.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.limBrightG.DataIdent = ""
        Me.limBrightG.DataIdentLow = "lowerAverageG"
        Me.limBrightG.DataIdentUpp = "upperAverageG"
        Me.limBrightG.DataType = FZ_CustomControl.DATATYPE.T_UINT32
        Me.limBrightG.DecimalDigits = 4
        Me.limBrightG.Location = New System.Drawing.Point(93, 132)
        Me.limBrightG.LowValue = 0
        Me.limBrightG.MaxValue = 255
        Me.limBrightG.MinValue = 0
        Me.limBrightG.Name = "limBrightG"
        Me.limBrightG.RefreshWindow = Nothing
        Me.limBrightG.Size = New System.Drawing.Size(236, 20)
        Me.limBrightG.StopChangeEvent = True
        Me.limBrightG.TabIndex = 67
        Me.limBrightG.Text = "LimitBox1"
        Me.limBrightG.TextIdent = ""
        Me.limBrightG.TransparentBackground = True
        Me.limBrightG.UnitNo = -1
        Me.limBrightG.UppValue = 255
        '
        'limBrightR
        '
        Me.limBrightR.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.limBrightR.DataIdent = ""
        Me.limBrightR.DataIdentLow = "lowerAverageR"
        Me.limBrightR.DataIdentUpp = "upperAverageR"
        Me.limBrightR.DataType = FZ_CustomControl.DATATYPE.T_UINT32
        Me.limBrightR.DecimalDigits = 4
        Me.limBrightR.Location = New System.Drawing.Point(93, 84)
        Me.limBrightR.LowValue = 0
        Me.limBrightR.MaxValue = 255
        Me.limBrightR.MinValue = 0
        Me.limBrightR.Name = "limBrightR"
        Me.limBrightR.RefreshWindow = Nothing
        Me.limBrightR.Size = New System.Drawing.Size(236, 20)
        Me.limBrightR.StopChangeEvent = True
        Me.limBrightR.TabIndex = 65
        Me.limBrightR.Text = "LimitBox1"
        Me.limBrightR.TextIdent = ""
        Me.limBrightR.TransparentBackground = True
        Me.limBrightR.UnitNo = -1
        Me.limBrightR.UppValue = 255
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
        Me.figRegion.DataType = FZ_CustomControl.DATATYPE.T_UINT32
        Me.figRegion.DeleteDisable = False
        Me.figRegion.FigureKind = CType(0, Short)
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
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.T_UINT32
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
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.T_UINT32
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
        Me.grpBrightSetting.ResumeLayout(False)
        Me.grpJudgeMonochro.ResumeLayout(False)
        Me.grpJudgeRGB.ResumeLayout(False)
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
    Friend WithEvents grpBrightSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents imgGraph As FZ_CustomControl.SetupImageWindow
    Friend WithEvents tabOutput As System.Windows.Forms.TabPage
    Friend WithEvents grpTotalJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoUndo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblJudgeBrightB As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeBrightG As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeBrightR As FZ_CustomControl.LabelEx
    Friend WithEvents limBrightB As FZ_CustomControl.LimitBox
    Friend WithEvents limBrightG As FZ_CustomControl.LimitBox
    Friend WithEvents limBrightR As FZ_CustomControl.LimitBox
    Friend WithEvents lmtBright As FZ_CustomControl.LimitBox
    Friend WithEvents lblJudgeBright As FZ_CustomControl.LabelEx
    Friend WithEvents lblBrightB As FZ_CustomControl.LabelEx
    Friend WithEvents lblBrightG As FZ_CustomControl.LabelEx
    Friend WithEvents lblBrightR As FZ_CustomControl.LabelEx
    Friend WithEvents lblBright As FZ_CustomControl.LabelEx
    Friend WithEvents grpJudgeRGB As FZ_CustomControl.GroupPanel
    Friend WithEvents lblCountVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblCount As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgePint As FZ_CustomControl.LabelEx
    Friend WithEvents valsetLowerBright As FZ_CustomControl.ValueSetControl
    Friend WithEvents lmtBrightRange As FZ_CustomControl.LimitBox
    Friend WithEvents lblBrightRange As FZ_CustomControl.LabelEx
    Friend WithEvents grpJudgeMonochro As FZ_CustomControl.GroupPanel
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents ValueSetControl1 As FZ_CustomControl.ValueSetControl
    Friend WithEvents grpDispImage As FZ_CustomControl.GroupPanel
    Friend WithEvents lblthrFreese As FZ_CustomControl.LabelEx
    Friend WithEvents btnDispChange As FZ_CustomControl.ImageButton

End Class
