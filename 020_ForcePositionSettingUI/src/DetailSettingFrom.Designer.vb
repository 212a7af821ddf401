<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DetailSettingFrom
    Inherits ProcItemForm.ProcItemForm

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DetailSettingFrom))
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabDisplaySetting = New System.Windows.Forms.TabPage()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.grpDetectionPositon = New FZ_CustomControl.GroupPanel()
        Me.lblPosition = New FZ_CustomControl.LabelEx()
        Me.stdsetPos = New FZ_CustomControl.StandardSet()
        Me.imgMain = New FZ_CustomControl.SetupImageWindow()
        Me.figsetSetting = New FZ_CustomControl.FigureSetControl()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip()
        Me.tcNormal.SuspendLayout()
        Me.tabDisplaySetting.SuspendLayout()
        Me.grpDetectionPositon.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabDisplaySetting)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 768)
        Me.tcNormal.TabIndex = 6
        '
        'tabDisplaySetting
        '
        Me.tabDisplaySetting.Controls.Add(Me.imgMainToolStrip)
        Me.tabDisplaySetting.Controls.Add(Me.btnCancel)
        Me.tabDisplaySetting.Controls.Add(Me.grpDetectionPositon)
        Me.tabDisplaySetting.Controls.Add(Me.figsetSetting)
        Me.tabDisplaySetting.Controls.Add(Me.btnOK)
        Me.tabDisplaySetting.Controls.Add(Me.imgMain)
        Me.tabDisplaySetting.Location = New System.Drawing.Point(4, 23)
        Me.tabDisplaySetting.Name = "tabDisplaySetting"
        Me.tabDisplaySetting.Size = New System.Drawing.Size(1016, 741)
        Me.tabDisplaySetting.TabIndex = 0
        Me.tabDisplaySetting.Text = "詳細設定"
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = Global.FZ_CustomControl.ButtonStyle.Push
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = Global.FZ_CustomControl.DATATYPE.None
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"),System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"),System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"),System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(287, 659)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = true
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = false
        Me.btnCancel.UnitNo = -1
        '
        'grpDetectionPositon
        '
        Me.grpDetectionPositon.Controls.Add(Me.lblPosition)
        Me.grpDetectionPositon.Controls.Add(Me.stdsetPos)
        Me.grpDetectionPositon.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDetectionPositon.FrameWidth = 2
        Me.grpDetectionPositon.Location = New System.Drawing.Point(13, 450)
        Me.grpDetectionPositon.Name = "grpDetectionPositon"
        Me.grpDetectionPositon.Size = New System.Drawing.Size(341, 130)
        Me.grpDetectionPositon.TabIndex = 22
        Me.grpDetectionPositon.TextIdent = ""
        Me.grpDetectionPositon.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDetectionPositon.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDetectionPositon.TitleText = "検出点表示"
        Me.grpDetectionPositon.TransparentBackground = false
        '
        'lblPosition
        '
        Me.lblPosition.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom),System.Windows.Forms.AnchorStyles)
        Me.lblPosition.DataIdent = ""
        Me.lblPosition.DataType = Global.FZ_CustomControl.DATATYPE.None
        Me.lblPosition.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPosition.Location = New System.Drawing.Point(9, 30)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPosition.RefreshWindow = Nothing
        Me.lblPosition.Size = New System.Drawing.Size(180, 16)
        Me.lblPosition.StopChangeEvent = true
        Me.lblPosition.TabIndex = 74
        Me.lblPosition.Text = "表示位置："
        Me.lblPosition.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPosition.TextIdent = ""
        Me.lblPosition.TransparentBackground = true
        Me.lblPosition.UnitNo = -1
        '
        'stdsetPos
        '
        Me.stdsetPos.DataIdent = ""
        Me.stdsetPos.DataIdentPosX = "detectionPosX"
        Me.stdsetPos.DataIdentPosY = "detectionPosY"
        Me.stdsetPos.DataType = Global.FZ_CustomControl.DATATYPE.PointF
        Me.stdsetPos.DecimalDigits = 4
        Me.stdsetPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.stdsetPos.ImageWindow = Me.imgMain
        Me.stdsetPos.Interval = 100
        Me.stdsetPos.Location = New System.Drawing.Point(9, 24)
        Me.stdsetPos.MaxX = 99999.9999R
        Me.stdsetPos.MaxY = 99999.9999R
        Me.stdsetPos.MinX = 0R
        Me.stdsetPos.MinY = 0R
        Me.stdsetPos.Name = "stdsetPos"
        Me.stdsetPos.Position = New System.Drawing.Point(510, 80)
        Me.stdsetPos.PositionX = 510R
        Me.stdsetPos.PositionY = 80R
        Me.stdsetPos.PushChange = 1R
        Me.stdsetPos.PushMargin = 500
        Me.stdsetPos.RefreshWindow = Me.imgMain
        Me.stdsetPos.Size = New System.Drawing.Size(317, 90)
        Me.stdsetPos.StopChangeEvent = false
        Me.stdsetPos.TabIndex = 0
        Me.stdsetPos.TextIdent = ""
        Me.stdsetPos.TransparentBackground = true
        Me.stdsetPos.UnitNo = -1
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = Global.FZ_CustomControl.CursorState.None
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = false
        Me.imgMain.FrameWidth = CType(2,UInteger)
        Me.imgMain.HandMode = false
        Me.imgMain.IgnoreHandMode = false
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 15)
        Me.imgMain.magnification = 1R
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 13
        Me.imgMain.throughDisp = false
        Me.imgMain.TransparentBackground = true
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100R
        '
        'figsetSetting
        '
        Me.figsetSetting.CautionMessage = ""
        Me.figsetSetting.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.figsetSetting.CircleMode = FZ_CustomControl.CircleModeType.Fluctuate
        Me.figsetSetting.DataIdent = ""
        Me.figsetSetting.DataIdentNum_Figure = 0
        Me.figsetSetting.DataType = Global.FZ_CustomControl.DATATYPE.FIGType
        Me.figsetSetting.DeleteDisable = false
        Me.figsetSetting.ExclusionMode = true
        Me.figsetSetting.FigureKind = Global.FZ_CustomControl.FigureKindType.Dump
        Me.figsetSetting.FigureMax = 1
        Me.figsetSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figsetSetting.ImageWindow = Me.imgMain
        Me.figsetSetting.LineArrowMode = true
        Me.figsetSetting.Location = New System.Drawing.Point(13, 15)
        Me.figsetSetting.Name = "figsetSetting"
        Me.figsetSetting.NotOnlyFigureEnabled = false
        Me.figsetSetting.OrNotEnabled = true
        Me.figsetSetting.RefreshWindow = Nothing
        Me.figsetSetting.SelectedIndex = 0
        Me.figsetSetting.Size = New System.Drawing.Size(320, 420)
        Me.figsetSetting.StopChangeEvent = true
        Me.figsetSetting.TabIndex = 18
        Me.figsetSetting.TextIdent = ""
        Me.figsetSetting.TransparentBackground = true
        Me.figsetSetting.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = Global.FZ_CustomControl.ButtonStyle.Push
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = Global.FZ_CustomControl.DATATYPE.None
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"),System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"),System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"),System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(201, 659)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = true
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = false
        Me.btnOK.UnitNo = -1
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"),System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"),System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"),System.Drawing.Image)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 7
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = Global.FZ_CustomControl.DATATYPE.None
        Me.imgMainToolStrip.HandMode = false
        Me.imgMainToolStrip.ImageWindow = Me.imgMain
        Me.imgMainToolStrip.Location = New System.Drawing.Point(373, 495)
        Me.imgMainToolStrip.Margin = New System.Windows.Forms.Padding(48, 24, 48, 24)
        Me.imgMainToolStrip.MoveLength = 20
        Me.imgMainToolStrip.MoveMode = false
        Me.imgMainToolStrip.Name = "imgMainToolStrip"
        Me.imgMainToolStrip.RefreshWindow = Nothing
        Me.imgMainToolStrip.Size = New System.Drawing.Size(640, 31)
        Me.imgMainToolStrip.StopChangeEvent = true
        Me.imgMainToolStrip.TabIndex = 23
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = false
        Me.imgMainToolStrip.TransparentBackground = true
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16R
        Me.imgMainToolStrip.ZoomMin = 0.01R
        Me.imgMainToolStrip.ZoomRatio = 0.1R
        '
        'DetailSettingFrom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = false
        Me.Controls.Add(Me.tcNormal)
        Me.Controls.Add(Me.tsbNormal)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "DetailSettingFrom"
        Me.Text = "詳細設定"
        Me.tcNormal.ResumeLayout(false)
        Me.tabDisplaySetting.ResumeLayout(false)
        Me.grpDetectionPositon.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabDisplaySetting As System.Windows.Forms.TabPage
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents figsetSetting As FZ_CustomControl.FigureSetControl
    Friend WithEvents grpDetectionPositon As FZ_CustomControl.GroupPanel
    Friend WithEvents lblPosition As FZ_CustomControl.LabelEx
    Friend WithEvents stdsetPos As FZ_CustomControl.StandardSet
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

End Class
