<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DisplaySettingFrom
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DisplaySettingFrom))
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabDisplaySetting = New System.Windows.Forms.TabPage()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.imgMain = New FZ_CustomControl.SetupImageWindow()
        Me.grpDispSetting = New FZ_CustomControl.GroupPanel()
        Me.lblImageGuideError = New FZ_CustomControl.LabelEx()
        Me.sldAngle = New FZ_CustomControl.SliderSet()
        Me.sldTransmittance = New FZ_CustomControl.SliderSet()
        Me.chkImageGuideDisplay = New FZ_CustomControl.CheckBoxEx()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip()
        Me.tcNormal.SuspendLayout()
        Me.tabDisplaySetting.SuspendLayout()
        Me.grpDispSetting.SuspendLayout()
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
        Me.tabDisplaySetting.Controls.Add(Me.grpDispSetting)
        Me.tabDisplaySetting.Controls.Add(Me.btnOK)
        Me.tabDisplaySetting.Controls.Add(Me.imgMain)
        Me.tabDisplaySetting.Location = New System.Drawing.Point(4, 23)
        Me.tabDisplaySetting.Name = "tabDisplaySetting"
        Me.tabDisplaySetting.Size = New System.Drawing.Size(1016, 741)
        Me.tabDisplaySetting.TabIndex = 0
        Me.tabDisplaySetting.Text = "表示設定"
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Both
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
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
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.Standard
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInteger)
        Me.imgMain.HandMode = False
        Me.imgMain.IgnoreHandMode = False
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 15)
        Me.imgMain.magnification = 1.0R
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 13
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100.0R
        '
        'grpDispSetting
        '
        Me.grpDispSetting.Controls.Add(Me.lblImageGuideError)
        Me.grpDispSetting.Controls.Add(Me.sldAngle)
        Me.grpDispSetting.Controls.Add(Me.sldTransmittance)
        Me.grpDispSetting.Controls.Add(Me.chkImageGuideDisplay)
        Me.grpDispSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispSetting.FrameWidth = 2
        Me.grpDispSetting.Location = New System.Drawing.Point(13, 15)
        Me.grpDispSetting.Name = "grpDispSetting"
        Me.grpDispSetting.Size = New System.Drawing.Size(341, 190)
        Me.grpDispSetting.TabIndex = 22
        Me.grpDispSetting.TextIdent = ""
        Me.grpDispSetting.TitleColor = System.Drawing.Color.Black
        Me.grpDispSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispSetting.TitleText = "ガイド画像表示設定"
        Me.grpDispSetting.TransparentBackground = False
        '
        'lblImageGuideError
        '
        Me.lblImageGuideError.DataIdent = ""
        Me.lblImageGuideError.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
        Me.lblImageGuideError.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblImageGuideError.ForeColor = System.Drawing.Color.Red
        Me.lblImageGuideError.Location = New System.Drawing.Point(150, 27)
        Me.lblImageGuideError.Name = "lblImageGuideError"
        Me.lblImageGuideError.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblImageGuideError.RefreshWindow = Nothing
        Me.lblImageGuideError.Size = New System.Drawing.Size(160, 19)
        Me.lblImageGuideError.StopChangeEvent = True
        Me.lblImageGuideError.TabIndex = 110
        Me.lblImageGuideError.Text = " "
        Me.lblImageGuideError.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblImageGuideError.TextIdent = ""
        Me.lblImageGuideError.TransparentBackground = True
        Me.lblImageGuideError.UnitNo = -1
        '
        'sldAngle
        '
        Me.sldAngle.DataIdent = "Angle"
        Me.sldAngle.DataType = FZ_CustomControl.DATATYPE.DATATYPE_DOUBLE
        Me.sldAngle.DecimalDigits = 4
        Me.sldAngle.Interval = 100
        Me.sldAngle.LargeChange = 10.0R
        Me.sldAngle.Location = New System.Drawing.Point(9, 115)
        Me.sldAngle.MaxValue = 180.0R
        Me.sldAngle.Measurement = 0.0R
        Me.sldAngle.MinValue = -180.0R
        Me.sldAngle.Name = "sldAngle"
        Me.sldAngle.PushMargin = 500
        Me.sldAngle.RefreshWindow = Me.imgMain
        Me.sldAngle.Size = New System.Drawing.Size(300, 70)
        Me.sldAngle.SliderStyle = FZ_CustomControl.ARRAYSTYLE.NUM
        Me.sldAngle.SmallChange = 1.0R
        Me.sldAngle.StopChangeEvent = True
        Me.sldAngle.TabIndex = 67
        Me.sldAngle.TabStop = False
        Me.sldAngle.Text = "SliderSet1"
        Me.sldAngle.TextIdent = ""
        Me.sldAngle.TickFrequency = 100.0R
        Me.sldAngle.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldAngle.Title = "回転角度"
        Me.sldAngle.TrackBarOnly = False
        Me.sldAngle.TransparentBackground = True
        Me.sldAngle.UnitNo = -1
        '
        'sldTransmittance
        '
        Me.sldTransmittance.DataIdent = "Transmittance"
        Me.sldTransmittance.DataType = FZ_CustomControl.DATATYPE.DATATYPE_DOUBLE
        Me.sldTransmittance.DecimalDigits = 0
        Me.sldTransmittance.Interval = 100
        Me.sldTransmittance.LargeChange = 10.0R
        Me.sldTransmittance.Location = New System.Drawing.Point(9, 50)
        Me.sldTransmittance.MaxValue = 100.0R
        Me.sldTransmittance.Measurement = 50.0R
        Me.sldTransmittance.MinValue = 0.0R
        Me.sldTransmittance.Name = "sldTransmittance"
        Me.sldTransmittance.PushMargin = 500
        Me.sldTransmittance.RefreshWindow = Me.imgMain
        Me.sldTransmittance.Size = New System.Drawing.Size(300, 70)
        Me.sldTransmittance.SliderStyle = FZ_CustomControl.ARRAYSTYLE.NUM
        Me.sldTransmittance.SmallChange = 1.0R
        Me.sldTransmittance.StopChangeEvent = True
        Me.sldTransmittance.TabIndex = 68
        Me.sldTransmittance.TabStop = False
        Me.sldTransmittance.Text = "SliderSet1"
        Me.sldTransmittance.TextIdent = ""
        Me.sldTransmittance.TickFrequency = 100.0R
        Me.sldTransmittance.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldTransmittance.Title = "画像透過率(%) ： "
        Me.sldTransmittance.TrackBarOnly = False
        Me.sldTransmittance.TransparentBackground = True
        Me.sldTransmittance.UnitNo = -1
        '
        'chkImageGuideDisplay
        '
        Me.chkImageGuideDisplay.DataIdent = "ImageGuideDisplay"
        Me.chkImageGuideDisplay.DataType = FZ_CustomControl.DATATYPE.DATATYPE_DOUBLE
        Me.chkImageGuideDisplay.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkImageGuideDisplay.Location = New System.Drawing.Point(9, 25)
        Me.chkImageGuideDisplay.Name = "chkImageGuideDisplay"
        Me.chkImageGuideDisplay.RefreshWindow = Me.imgMain
        Me.chkImageGuideDisplay.Size = New System.Drawing.Size(130, 20)
        Me.chkImageGuideDisplay.TabIndex = 47
        Me.chkImageGuideDisplay.Text = "ガイド画像表示"
        Me.chkImageGuideDisplay.TextIdent = ""
        Me.chkImageGuideDisplay.UnitNo = -1
        Me.chkImageGuideDisplay.ValueOff = 0
        Me.chkImageGuideDisplay.ValueOn = 1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Both
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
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
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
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
        Me.tsbNormal.TabIndex = 7
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
        Me.imgMainToolStrip.HandMode = False
        Me.imgMainToolStrip.ImageWindow = Me.imgMain
        Me.imgMainToolStrip.Location = New System.Drawing.Point(373, 495)
        Me.imgMainToolStrip.Margin = New System.Windows.Forms.Padding(48, 24, 48, 24)
        Me.imgMainToolStrip.MoveLength = 20
        Me.imgMainToolStrip.MoveMode = False
        Me.imgMainToolStrip.Name = "imgMainToolStrip"
        Me.imgMainToolStrip.RefreshWindow = Nothing
        Me.imgMainToolStrip.Size = New System.Drawing.Size(640, 31)
        Me.imgMainToolStrip.StopChangeEvent = True
        Me.imgMainToolStrip.TabIndex = 23
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = False
        Me.imgMainToolStrip.TransparentBackground = True
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16.0R
        Me.imgMainToolStrip.ZoomMin = 0.01R
        Me.imgMainToolStrip.ZoomRatio = 0.1R
        '
        'DisplaySettingFrom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcNormal)
        Me.Controls.Add(Me.tsbNormal)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "DisplaySettingFrom"
        Me.Text = "表示設定"
        Me.tcNormal.ResumeLayout(False)
        Me.tabDisplaySetting.ResumeLayout(False)
        Me.grpDispSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabDisplaySetting As System.Windows.Forms.TabPage
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents grpDispSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents sldAngle As FZ_CustomControl.SliderSet
    Friend WithEvents sldTransmittance As FZ_CustomControl.SliderSet
    Friend WithEvents chkImageGuideDisplay As FZ_CustomControl.CheckBoxEx
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents lblImageGuideError As FZ_CustomControl.LabelEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip
End Class
