Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        '画像表示コントロール：img6
        '
        Me.img6.Location = New System.Drawing.Point(801, 175)
        Me.img6.magnification = 1
        Me.img6.Name = "img6"
        Me.img6.origin = New System.Drawing.Point(0, 0)
        Me.img6.Size = New System.Drawing.Size(208, 156)
        Me.img6.subNo = 0
        Me.img6.TabIndex = 47
        Me.img6.throughDisp = False
        Me.img6.TransparentBackground = True
        Me.img6.unitNo = -1
        Me.img6.ZoomPosX = 0
        Me.img6.ZoomPosY = 0
        Me.img6.ZoomRate = 100
        '
        '画像表示コントロール：img7
        '
        Me.img7.BackColor = System.Drawing.Color.Black
        Me.img7.DrawColor = System.Drawing.Color.Green
        Me.img7.DrawWidth = 2
        Me.img7.FrameColor = System.Drawing.Color.LightBlue
        Me.img7.FrameVisible = False
        Me.img7.FrameWidth = CType(2, UInteger)
        Me.img7.Location = New System.Drawing.Point(373, 13)
        Me.img7.magnification = 1
        Me.img7.Name = "img7"
        Me.img7.origin = New System.Drawing.Point(0, 0)
        Me.img7.Size = New System.Drawing.Size(208, 156)
        Me.img7.subNo = 0
        Me.img7.TabIndex = 47
        Me.img7.throughDisp = False
        Me.img7.TransparentBackground = True
        Me.img7.unitNo = -1
        Me.img7.ZoomPosX = 0
        Me.img7.ZoomPosY = 0
        Me.img7.ZoomRate = 100
        '
        '画像表示コントロール：img8
        '
        Me.img8.BackColor = System.Drawing.Color.Black
        Me.img8.DrawColor = System.Drawing.Color.Green
        Me.img8.DrawWidth = 2
        Me.img8.FrameColor = System.Drawing.Color.LightBlue
        Me.img8.FrameVisible = False
        Me.img8.FrameWidth = CType(2, UInteger)
        Me.img8.Location = New System.Drawing.Point(587, 13)
        Me.img8.magnification = 1
        Me.img8.Name = "img8"
        Me.img8.origin = New System.Drawing.Point(0, 0)
        Me.img8.Size = New System.Drawing.Size(208, 156)
        Me.img8.subNo = 0
        Me.img8.TabIndex = 47
        Me.img8.throughDisp = False
        Me.img8.TransparentBackground = True
        Me.img8.unitNo = -1
        Me.img8.ZoomPosX = 0
        Me.img8.ZoomPosY = 0
        Me.img8.ZoomRate = 100
        '
        '画像表示コントロール：img9
        '
        Me.img9.BackColor = System.Drawing.Color.Black
        Me.img9.DrawColor = System.Drawing.Color.Green
        Me.img9.DrawWidth = 2
        Me.img9.FrameColor = System.Drawing.Color.LightBlue
        Me.img9.FrameVisible = False
        Me.img9.FrameWidth = CType(2, UInteger)
        Me.img9.Location = New System.Drawing.Point(801, 13)
        Me.img9.magnification = 1
        Me.img9.Name = "img9"
        Me.img9.origin = New System.Drawing.Point(0, 0)
        Me.img9.Size = New System.Drawing.Size(208, 156)
        Me.img9.subNo = 0
        Me.img9.TabIndex = 47
        Me.img9.throughDisp = False
        Me.img9.TransparentBackground = True
        Me.img9.unitNo = -1
        Me.img9.ZoomPosX = 0
        Me.img9.ZoomPosY = 0
        Me.img9.ZoomRate = 100
        '
        '画像表示コントロール：メイン
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInteger)
        Me.imgMain.Location = New System.Drawing.Point(373, 13)
        Me.imgMain.magnification = 1
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 47
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100
        '
        'グループ：grpSelectView（表示選択）
        '
        Me.grpSelectView.Controls.Add(Me.cmbViewImage)
        Me.grpSelectView.Controls.Add(Me.lblViewImage)
        Me.grpSelectView.Controls.Add(Me.rdoViewOutputList)
        Me.grpSelectView.Controls.Add(Me.rdoIndividualView)
        Me.grpSelectView.Controls.Add(Me.rdoViewInputList)
        Me.grpSelectView.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSelectView.FrameWidth = 2
        Me.grpSelectView.Location = New System.Drawing.Point(680, 505)
        Me.grpSelectView.Name = "grpSelectView"
        Me.grpSelectView.Size = New System.Drawing.Size(316, 138)
        Me.grpSelectView.TextIdent = ""
        Me.grpSelectView.TitleColor = System.Drawing.Color.Black
        Me.grpSelectView.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpSelectView.TitleText = "表示選択"
        Me.grpSelectView.TransparentBackground = False
        '
        'コンボボックス：cmbViewImage（画像選択）
        '
        Me.cmbViewImage.DataIdent = ""
        Me.cmbViewImage.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.cmbViewImage.Location = New System.Drawing.Point(166, 99)
        Me.cmbViewImage.Name = "cmbViewImage"
        Me.cmbViewImage.Size = New System.Drawing.Size(139, 23)
        Me.cmbViewImage.TabIndex = 48
        Me.cmbViewImage.UnitNo = -1
        '
        'ラベルEx：lblViewImage（画像選択）
        '
        Me.lblViewImage.DataIdent = ""
        Me.lblViewImage.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.lblViewImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblViewImage.Location = New System.Drawing.Point(36, 102)
        Me.lblViewImage.Name = "lblViewImage"
        Me.lblViewImage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblViewImage.Size = New System.Drawing.Size(130, 21)
        Me.lblViewImage.StopChangeEvent = True
        Me.lblViewImage.TabIndex = 1
        Me.lblViewImage.Text = "画像選択 : "
        Me.lblViewImage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblViewImage.TextIdent = ""
        Me.lblViewImage.TransparentBackground = True
        Me.lblViewImage.UnitNo = -1
        '
        'ラジオボタン：rdoViewOutputList（一覧（出力画像））
        '
        Me.rdoViewOutputList.DataIdent = ""
        Me.rdoViewOutputList.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.rdoViewOutputList.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoViewOutputList.Location = New System.Drawing.Point(15, 48)
        Me.rdoViewOutputList.Name = "rdoViewOutputList"
        Me.rdoViewOutputList.Size = New System.Drawing.Size(290, 21)
        Me.rdoViewOutputList.TabIndex = 0
        Me.rdoViewOutputList.Text = "一覧（出力画像）"
        Me.rdoViewOutputList.TextIdent = ""
        Me.rdoViewOutputList.TransparentBackground = True
        Me.rdoViewOutputList.UnitNo = -1
        Me.rdoViewOutputList.Value = 1
        '
        'ラジオボタン：rdoIndividualView（個別）
        '
        Me.rdoIndividualView.DataIdent = ""
        Me.rdoIndividualView.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.rdoIndividualView.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoIndividualView.Location = New System.Drawing.Point(15, 75)
        Me.rdoIndividualView.Name = "rdoIndividualView"
        Me.rdoIndividualView.Size = New System.Drawing.Size(290, 21)
        Me.rdoIndividualView.TabIndex = 0
        Me.rdoIndividualView.Text = "個別"
        Me.rdoIndividualView.TextIdent = ""
        Me.rdoIndividualView.TransparentBackground = True
        Me.rdoIndividualView.UnitNo = -1
        Me.rdoIndividualView.Value = 2
        '
        'ラジオボタン：rdoViewInputList（一覧（入力画像））
        '
        Me.rdoViewInputList.DataIdent = ""
        Me.rdoViewInputList.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.rdoViewInputList.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoViewInputList.Location = New System.Drawing.Point(15, 22)
        Me.rdoViewInputList.Name = "rdoViewInputList"
        Me.rdoViewInputList.Size = New System.Drawing.Size(290, 21)
        Me.rdoViewInputList.TabIndex = 0
        Me.rdoViewInputList.Text = "一覧（入力画像）"
        Me.rdoViewInputList.TextIdent = ""
        Me.rdoViewInputList.TransparentBackground = True
        Me.rdoViewInputList.UnitNo = -1
        Me.rdoViewInputList.Value = 0
        '
        'グループ：grpInformation
        '
        Me.grpInformation.Controls.Add(Me.lblInputTimeValue)
        Me.grpInformation.Controls.Add(Me.lblInputTime)
        Me.grpInformation.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpInformation.FrameWidth = 2
        Me.grpInformation.Location = New System.Drawing.Point(3, 610)
        Me.grpInformation.Name = "grpInformation"
        Me.grpInformation.Size = New System.Drawing.Size(361, 40)
        Me.grpInformation.TextIdent = ""
        Me.grpInformation.TitleColor = System.Drawing.Color.Black
        Me.grpInformation.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpInformation.TitleText = ""
        Me.grpInformation.TransparentBackground = False
        '
        'ラベルEx：lblInputTimeValue
        '
        Me.lblInputTimeValue.DataIdent = ""
        Me.lblInputTimeValue.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.lblInputTimeValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblInputTimeValue.Location = New System.Drawing.Point(209, 13)
        Me.lblInputTimeValue.Name = "lblInputTimeValue"
        Me.lblInputTimeValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblInputTimeValue.Size = New System.Drawing.Size(46, 15)
        Me.lblInputTimeValue.StopChangeEvent = True
        Me.lblInputTimeValue.TabIndex = 46
        Me.lblInputTimeValue.Text = "0ms"
        Me.lblInputTimeValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInputTimeValue.TextIdent = ""
        Me.lblInputTimeValue.TransparentBackground = True
        Me.lblInputTimeValue.UnitNo = -1
        '
        'ラベルEx：lblInputTime（画像入力時間）
        '
        Me.lblInputTime.DataIdent = ""
        Me.lblInputTime.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.lblInputTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblInputTime.Location = New System.Drawing.Point(10, 13)
        Me.lblInputTime.Name = "lblInputTime"
        Me.lblInputTime.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblInputTime.Size = New System.Drawing.Size(200, 20)
        Me.lblInputTime.StopChangeEvent = True
        Me.lblInputTime.TabIndex = 46
        Me.lblInputTime.Text = "画像入力時間 ："
        Me.lblInputTime.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInputTime.TextIdent = ""
        Me.lblInputTime.TransparentBackground = True
        Me.lblInputTime.UnitNo = -1
        '
        'グループ：grpSelectCamera（選択設定）
        '
        Me.grpSelectCamera.Controls.Add(Me.cmbCameraNo) 'コンボボックス
        Me.grpSelectCamera.Controls.Add(Me.lblCameraNo) '選択　カメラNo
        Me.grpSelectCamera.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSelectCamera.FrameWidth = 2
        Me.grpSelectCamera.Location = New System.Drawing.Point(3, 67)
        Me.grpSelectCamera.Name = "grpSelectCamera"
        Me.grpSelectCamera.Size = New System.Drawing.Size(361, 54)
        Me.grpSelectCamera.TextIdent = ""
        Me.grpSelectCamera.TitleColor = System.Drawing.Color.Black
        Me.grpSelectCamera.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpSelectCamera.TitleText = "選択設定"
        Me.grpSelectCamera.TransparentBackground = False
        '
        'コンボボックス：cmbCameraNo（カメラNo）
        '
        Me.cmbCameraNo.DataIdent = ""
        Me.cmbCameraNo.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.cmbCameraNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbCameraNo.Location = New System.Drawing.Point(204, 19)
        Me.cmbCameraNo.Name = "cmbCameraNo"
        Me.cmbCameraNo.Size = New System.Drawing.Size(147, 20)
        Me.cmbCameraNo.TabIndex = 2
        Me.cmbCameraNo.UnitNo = -1
        '
        'ラベルEx：lblCameraNo（カメラNo : ）
        '
        Me.lblCameraNo.DataIdent = ""
        Me.lblCameraNo.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.lblCameraNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCameraNo.Location = New System.Drawing.Point(13, 23)
        Me.lblCameraNo.Name = "lblCameraNo"
        Me.lblCameraNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraNo.Size = New System.Drawing.Size(100, 20)
        Me.lblCameraNo.StopChangeEvent = True
        Me.lblCameraNo.TabIndex = 0
        Me.lblCameraNo.Text = "カメラNo : "
        Me.lblCameraNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraNo.TextIdent = ""
        Me.lblCameraNo.TransparentBackground = True
        Me.lblCameraNo.UnitNo = -1
        '
        'グループ：grpCameraSetting（カメラ条件設定）
        '
        Me.grpCameraSetting.Controls.Add(Me.rdoResetModeGlobalReset) 'グローバルリセット
        Me.grpCameraSetting.Controls.Add(Me.rdoResetModeRollingShutter) 'ローリングシャッタ
        Me.grpCameraSetting.Controls.Add(Me.lblResetModeTitle) 'リセットモード
        Me.grpCameraSetting.Controls.Add(Me.lblCameraGainTitle) 'カメラゲイン
        Me.grpCameraSetting.Controls.Add(Me.lblDirectUnit2) '単位μs
        Me.grpCameraSetting.Controls.Add(Me.numExposureTimeDirect) 'シャッタスピード
        Me.grpCameraSetting.Controls.Add(Me.lblExposureTimeTitle) 'シャッタスピード
        Me.grpCameraSetting.Controls.Add(Me.sldCameraGain) 'カメラゲイン
        Me.grpCameraSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCameraSetting.FrameWidth = 2
        Me.grpCameraSetting.Location = New System.Drawing.Point(3, 127)
        Me.grpCameraSetting.Name = "grpCameraSetting"
        Me.grpCameraSetting.Size = New System.Drawing.Size(361, 118)
        Me.grpCameraSetting.TextIdent = ""
        Me.grpCameraSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCameraSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCameraSetting.TitleText = "カメラ条件設定"
        Me.grpCameraSetting.TransparentBackground = True
        '
        'ラジオボタン：rdoResetModeGlobalReset（リセットモード）
        '
        Me.rdoResetModeGlobalReset.Checked = True
        Me.rdoResetModeGlobalReset.DataIdent = ""
        Me.rdoResetModeGlobalReset.DataType = FZ_CustomControl.DATATYPE.SETTING
        Me.rdoResetModeGlobalReset.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoResetModeGlobalReset.Location = New System.Drawing.Point(174, 140)
        Me.rdoResetModeGlobalReset.Name = "rdoResetModeGlobalReset"
        Me.rdoResetModeGlobalReset.Size = New System.Drawing.Size(155, 22)
        Me.rdoResetModeGlobalReset.TabIndex = 46
        Me.rdoResetModeGlobalReset.TabStop = False
        Me.rdoResetModeGlobalReset.Text = "グローバルリセット"
        Me.rdoResetModeGlobalReset.TextIdent = ""
        Me.rdoResetModeGlobalReset.TransparentBackground = True
        Me.rdoResetModeGlobalReset.UnitNo = -1
        Me.rdoResetModeGlobalReset.Value = 1
        '
        'ラジオボタン：rdoResetModeRollingShutter（リセットモード）
        '
        Me.rdoResetModeRollingShutter.Checked = False
        Me.rdoResetModeRollingShutter.DataIdent = ""
        Me.rdoResetModeRollingShutter.DataType = FZ_CustomControl.DATATYPE.SETTING
        Me.rdoResetModeRollingShutter.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoResetModeRollingShutter.Location = New System.Drawing.Point(13, 140)
        Me.rdoResetModeRollingShutter.Name = "rdoResetModeRollingShutter"
        Me.rdoResetModeRollingShutter.Size = New System.Drawing.Size(155, 22)
        Me.rdoResetModeRollingShutter.TabIndex = 45
        Me.rdoResetModeRollingShutter.TabStop = False
        Me.rdoResetModeRollingShutter.Text = "ローリングシャッタ"
        Me.rdoResetModeRollingShutter.TextIdent = ""
        Me.rdoResetModeRollingShutter.TransparentBackground = True
        Me.rdoResetModeRollingShutter.UnitNo = -1
        Me.rdoResetModeRollingShutter.Value = 0
        '
        'ラベルEx：lblResetModeTitle（リセットモード）
        '
        Me.lblResetModeTitle.DataIdent = ""
        Me.lblResetModeTitle.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.lblResetModeTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblResetModeTitle.Location = New System.Drawing.Point(7, 121)
        Me.lblResetModeTitle.Name = "lblResetModeTitle"
        Me.lblResetModeTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblResetModeTitle.Size = New System.Drawing.Size(126, 18)
        Me.lblResetModeTitle.StopChangeEvent = True
        Me.lblResetModeTitle.TabIndex = 44
        Me.lblResetModeTitle.Text = "リセットモード："
        Me.lblResetModeTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblResetModeTitle.TextIdent = ""
        Me.lblResetModeTitle.TransparentBackground = True
        Me.lblResetModeTitle.UnitNo = -1
        '
        'ラベルEx：lblCameraGainTitle（カメラゲイン）
        '
        Me.lblCameraGainTitle.DataIdent = ""
        Me.lblCameraGainTitle.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.lblCameraGainTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCameraGainTitle.Location = New System.Drawing.Point(9, 44)
        Me.lblCameraGainTitle.Name = "lblCameraGainTitle"
        Me.lblCameraGainTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraGainTitle.Size = New System.Drawing.Size(183, 20)
        Me.lblCameraGainTitle.StopChangeEvent = True
        Me.lblCameraGainTitle.TabIndex = 15
        Me.lblCameraGainTitle.Text = "カメラゲイン："
        Me.lblCameraGainTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraGainTitle.TextIdent = ""
        Me.lblCameraGainTitle.TransparentBackground = True
        Me.lblCameraGainTitle.UnitNo = -1
        '
        'ラベルEx：lblDirectUnit2（単位）
        '
        Me.lblDirectUnit2.DataIdent = ""
        Me.lblDirectUnit2.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.lblDirectUnit2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDirectUnit2.Location = New System.Drawing.Point(327, 23)
        Me.lblDirectUnit2.Name = "lblDirectUnit2"
        Me.lblDirectUnit2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDirectUnit2.Size = New System.Drawing.Size(24, 20)
        Me.lblDirectUnit2.StopChangeEvent = True
        Me.lblDirectUnit2.TabIndex = 13
        Me.lblDirectUnit2.Text = "μs"
        Me.lblDirectUnit2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDirectUnit2.TextIdent = ""
        Me.lblDirectUnit2.TransparentBackground = True
        Me.lblDirectUnit2.UnitNo = -1
        '
        '数値ボックス：numExposureTimeDirect（シャッタスピード）
        '
        Me.numExposureTimeDirect.BackColor = System.Drawing.SystemColors.Window
        Me.numExposureTimeDirect.DataIdent = ""
        Me.numExposureTimeDirect.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.numExposureTimeDirect.DecimalDigits = 0
        Me.numExposureTimeDirect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numExposureTimeDirect.Location = New System.Drawing.Point(232, 19)
        Me.numExposureTimeDirect.MaxValue = 50000.0R
        Me.numExposureTimeDirect.Measurement = 10.0R
        Me.numExposureTimeDirect.MinValue = 10.0R
        Me.numExposureTimeDirect.Name = "numExposureTimeDirect"
        Me.numExposureTimeDirect.Size = New System.Drawing.Size(95, 20)
        Me.numExposureTimeDirect.StopChangeEvent = True
        Me.numExposureTimeDirect.TabIndex = 7
        Me.numExposureTimeDirect.TextIdent = ""
        Me.numExposureTimeDirect.TransparentBackground = False
        Me.numExposureTimeDirect.UnitNo = -1
        Me.numExposureTimeDirect.Value = 10.0R
        '
        'ラベルEx：lblExposureTimeTitle（シャッタスピード）
        '
        Me.lblExposureTimeTitle.DataIdent = ""
        Me.lblExposureTimeTitle.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.lblExposureTimeTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblExposureTimeTitle.Location = New System.Drawing.Point(9, 23)
        Me.lblExposureTimeTitle.Name = "lblExposureTimeTitle"
        Me.lblExposureTimeTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblExposureTimeTitle.Size = New System.Drawing.Size(135, 20)
        Me.lblExposureTimeTitle.StopChangeEvent = True
        Me.lblExposureTimeTitle.TabIndex = 0
        Me.lblExposureTimeTitle.Text = "シャッタスピード："
        Me.lblExposureTimeTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblExposureTimeTitle.TextIdent = ""
        Me.lblExposureTimeTitle.TransparentBackground = True
        Me.lblExposureTimeTitle.UnitNo = -1
        '
        'スライダーセット：sldCameraGain（カメラゲイン）
        '
        Me.sldCameraGain.DataIdent = ""
        Me.sldCameraGain.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.sldCameraGain.DecimalDigits = 0
        Me.sldCameraGain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldCameraGain.Interval = 100
        Me.sldCameraGain.LargeChange = 10.0R
        Me.sldCameraGain.Location = New System.Drawing.Point(161, 45)
        Me.sldCameraGain.MaxValue = 230.0R
        Me.sldCameraGain.Measurement = 0.0R
        Me.sldCameraGain.MinValue = 0.0R
        Me.sldCameraGain.Name = "sldCameraGain"
        Me.sldCameraGain.PushMargin = 500I
        Me.sldCameraGain.Size = New System.Drawing.Size(190, 70)
        Me.sldCameraGain.SliderStyle = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.sldCameraGain.SmallChange = 1.0R
        Me.sldCameraGain.StopChangeEvent = True
        Me.sldCameraGain.TabIndex = 8
        Me.sldCameraGain.TabStop = False
        Me.sldCameraGain.TextIdent = ""
        Me.sldCameraGain.TickFrequency = 10.0R
        Me.sldCameraGain.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldCameraGain.Title = ""
        Me.sldCameraGain.TrackBarOnly = False
        Me.sldCameraGain.TransparentBackground = True
        Me.sldCameraGain.UnitNo = -1
        '
        'ZoomBrowser：zoomMain
        '
        Me.zoomMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.zoomMain.DataIdent = ""
        Me.zoomMain.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.zoomMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.zoomMain.ImageWindow = Me.imgMain
        Me.zoomMain.Location = New System.Drawing.Point(373, 505)
        Me.zoomMain.Name = "zoomMain"
        Me.zoomMain.Size = New System.Drawing.Size(290, 130)
        Me.zoomMain.StopChangeEvent = True
        Me.zoomMain.TabIndex = 46
        Me.zoomMain.TextIdent = ""
        Me.zoomMain.TransparentBackground = True
        Me.zoomMain.UnitNo = -1
        '
        'btnHelp（ヘルプ）
        '
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageButton
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.btnHelp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnHelp.Location = New System.Drawing.Point(3, 659)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(80, 40)
        Me.btnHelp.StopChangeEvent = True
        Me.btnHelp.TabIndex = 43
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHelp.TextIdent = "Help"
        Me.btnHelp.TransparentBackground = False
        Me.btnHelp.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageButton
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Location = New System.Drawing.Point(287, 659)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 45
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageButton
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Location = New System.Drawing.Point(201, 659)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 44
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'フィルタ設定
        '
        Me.TabPage2.Controls.Add(Me.tcFilter) 'フィルタ設定タブコントロール
        Me.TabPage2.Controls.Add(Me.tsbFilter)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1016, 710)
        Me.TabPage2.Text = "フィルタ設定"
        '
        'タブコントロール:tcFilter
        '
        Me.tcFilter.Controls.Add(Me.tabSetLight)
        Me.tcFilter.Controls.Add(Me.tabSetFilter)
        Me.tcFilter.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcFilter.Location = New System.Drawing.Point(-4, 7)
        Me.tcFilter.Name = "tcFilter"
        Me.tcFilter.SelectedIndex = 0
        Me.tcFilter.Size = New System.Drawing.Size(1024, 714)
        Me.tcFilter.TabIndex = 5
        '
        'タブ：照明調整設定
        '
        Me.tabSetLight.Controls.Add(Me.grpSetInputPattern)
        Me.tabSetLight.Controls.Add(Me.grpSetLighting)
        Me.tabSetLight.Controls.Add(Me.grpLineBright)
        Me.tabSetLight.Controls.Add(Me.grpLightSelect)
        Me.tabSetLight.Location = New System.Drawing.Point(4, 23)
        Me.tabSetLight.Name = "tabSetLight"
        Me.tabSetLight.Size = New System.Drawing.Size(1016, 687)
        Me.tabSetLight.Text = "照明調整設定"
        '
        'グループ：grpSetInputPattern（撮像条件設定）
        '
        Me.grpSetInputPattern.Controls.Add(Me.rboInputPattern8) '8枚
        Me.grpSetInputPattern.Controls.Add(Me.rboInputPattern4) '4枚
        Me.grpSetInputPattern.Controls.Add(Me.lblInputPattern) 'ラベル
        Me.grpSetInputPattern.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSetInputPattern.FrameWidth = 2
        Me.grpSetInputPattern.Location = New System.Drawing.Point(3, 67)
        Me.grpSetInputPattern.Name = "grpSetInputPattern"
        Me.grpSetInputPattern.Size = New System.Drawing.Size(361, 54)
        Me.grpSetInputPattern.TextIdent = ""
        Me.grpSetInputPattern.TitleColor = System.Drawing.Color.Black
        Me.grpSetInputPattern.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpSetInputPattern.TitleText = "撮像条件設定"
        Me.grpSetInputPattern.TransparentBackground = False
        '
        'ラジオボタン：8枚
        '
        Me.rboInputPattern8.DataIdent = "inputPattern"
        Me.rboInputPattern8.DataType = FZ_CustomControl.DATATYPE.SETTING
        Me.rboInputPattern8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rboInputPattern8.Location = New System.Drawing.Point(281, 21)
        Me.rboInputPattern8.Name = "rboInputPattern8"
        Me.rboInputPattern8.Size = New System.Drawing.Size(70, 21)
        Me.rboInputPattern8.TabIndex = 2
        Me.rboInputPattern8.Text = "8枚"
        Me.rboInputPattern8.TextIdent = ""
        Me.rboInputPattern8.TransparentBackground = True
        Me.rboInputPattern8.UnitNo = -1
        Me.rboInputPattern8.Value = 1
        '
        'ラジオボタン：4枚
        '
        Me.rboInputPattern4.DataIdent = "inputPattern"
        Me.rboInputPattern4.DataType = FZ_CustomControl.DATATYPE.SETTING
        Me.rboInputPattern4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rboInputPattern4.Location = New System.Drawing.Point(204, 21)
        Me.rboInputPattern4.Name = "rboInputPattern4"
        Me.rboInputPattern4.Size = New System.Drawing.Size(70, 21)
        Me.rboInputPattern4.TabIndex = 1
        Me.rboInputPattern4.Text = "4枚"
        Me.rboInputPattern4.TextIdent = ""
        Me.rboInputPattern4.TransparentBackground = True
        Me.rboInputPattern4.UnitNo = -1
        Me.rboInputPattern4.Value = 0
        '
        'ラベル：撮像パターン
        '
        Me.lblInputPattern.DataIdent = ""
        Me.lblInputPattern.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.lblInputPattern.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblInputPattern.Location = New System.Drawing.Point(13, 23)
        Me.lblInputPattern.Name = "lblInputPattern"
        Me.lblInputPattern.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblInputPattern.Size = New System.Drawing.Size(146, 20)
        Me.lblInputPattern.StopChangeEvent = True
        Me.lblInputPattern.TabIndex = 0
        Me.lblInputPattern.Text = "撮像パターン : "
        Me.lblInputPattern.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInputPattern.TextIdent = ""
        Me.lblInputPattern.TransparentBackground = True
        Me.lblInputPattern.UnitNo = -1
        '
        'グループ：grpSetLighting（照明調整設定）
        '
        Me.grpSetLighting.Controls.Add(Me.lblChannelOffset) '発光位置補正
        Me.grpSetLighting.Controls.Add(Me.lblChannelOffsetValue)
        Me.grpSetLighting.Controls.Add(Me.sldChannelOffset)
        Me.grpSetLighting.Controls.Add(Me.lblTypeWarnMsg) '警告文
        Me.grpSetLighting.Controls.Add(Me.sldLightGain)
        Me.grpSetLighting.Controls.Add(Me.rdoLightWidthTight)
        Me.grpSetLighting.Controls.Add(Me.rdoLightWidthNormal)
        Me.grpSetLighting.Controls.Add(Me.lblLightWidth) '発光幅
        Me.grpSetLighting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSetLighting.FrameWidth = 2
        Me.grpSetLighting.Location = New System.Drawing.Point(3, 127)
        Me.grpSetLighting.Name = "grpSetLighting"
        Me.grpSetLighting.Size = New System.Drawing.Size(361, 205)
        Me.grpSetLighting.TextIdent = ""
        Me.grpSetLighting.TitleColor = System.Drawing.Color.Black
        Me.grpSetLighting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpSetLighting.TitleText = "照明調整設定"
        Me.grpSetLighting.TransparentBackground = False
        '
        'ラベル：発光位置補正
        '
        Me.lblChannelOffset.DataIdent = ""
        Me.lblChannelOffset.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.lblChannelOffset.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblChannelOffset.Location = New System.Drawing.Point(12, 80)
        Me.lblChannelOffset.Name = "lblChannelOffset"
        Me.lblChannelOffset.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblChannelOffset.Size = New System.Drawing.Size(112, 20)
        Me.lblChannelOffset.StopChangeEvent = True
        Me.lblChannelOffset.TabIndex = 46
        Me.lblChannelOffset.Text = "発光位置補正 ："
        Me.lblChannelOffset.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblChannelOffset.TextIdent = ""
        Me.lblChannelOffset.TransparentBackground = True
        Me.lblChannelOffset.UnitNo = -1
        '
        'ラベル：lblChannelOffsetValue
        '
        Me.lblChannelOffsetValue.DataIdent = ""
        Me.lblChannelOffsetValue.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.lblChannelOffsetValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblChannelOffsetValue.Location = New System.Drawing.Point(131, 80)
        Me.lblChannelOffsetValue.Name = "lblChannelOffsetValue"
        Me.lblChannelOffsetValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblChannelOffsetValue.Size = New System.Drawing.Size(192, 18)
        Me.lblChannelOffsetValue.StopChangeEvent = True
        Me.lblChannelOffsetValue.TabIndex = 85
        Me.lblChannelOffsetValue.Text = "LabelEx2"
        Me.lblChannelOffsetValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblChannelOffsetValue.TextIdent = ""
        Me.lblChannelOffsetValue.TransparentBackground = True
        Me.lblChannelOffsetValue.UnitNo = -1
        '
        'スライダーセット：チャンネルオフセット
        '
        Me.sldChannelOffset.DataIdent = "channelOffset"
        Me.sldChannelOffset.DataType = FZ_CustomControl.DATATYPE.SETTING
        Me.sldChannelOffset.DecimalDigits = 0
        Me.sldChannelOffset.Interval = 100
        Me.sldChannelOffset.LargeChange = 1.0R
        Me.sldChannelOffset.Location = New System.Drawing.Point(121, 102)
        Me.sldChannelOffset.MaxValue = 8.0R
        Me.sldChannelOffset.Measurement = 0.0R
        Me.sldChannelOffset.MinValue = -8.0R
        Me.sldChannelOffset.Name = "sldChannelOffset"
        Me.sldChannelOffset.PushMargin = 500I
        Me.sldChannelOffset.Size = New System.Drawing.Size(200, 45)
        Me.sldChannelOffset.SliderStyle = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.sldChannelOffset.SmallChange = 1.0R
        Me.sldChannelOffset.StopChangeEvent = True
        Me.sldChannelOffset.TabIndex = 84
        Me.sldChannelOffset.TabStop = False
        Me.sldChannelOffset.Text = "SliderSet1"
        Me.sldChannelOffset.TextIdent = ""
        Me.sldChannelOffset.TickFrequency = 1.0R
        Me.sldChannelOffset.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldChannelOffset.Title = "label"
        Me.sldChannelOffset.TrackBarOnly = True
        Me.sldChannelOffset.TransparentBackground = True
        Me.sldChannelOffset.UnitNo = -1
        '
        'ラベル：照明未接続時の警告文
        '
        Me.lblTypeWarnMsg.DataIdent = ""
        Me.lblTypeWarnMsg.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.lblTypeWarnMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTypeWarnMsg.ForeColor = System.Drawing.Color.Red
        Me.lblTypeWarnMsg.Location = New System.Drawing.Point(12, 150)
        Me.lblTypeWarnMsg.Name = "lblTypeWarnMsg"
        Me.lblTypeWarnMsg.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTypeWarnMsg.Size = New System.Drawing.Size(320, 50)
        Me.lblTypeWarnMsg.StopChangeEvent = True
        Me.lblTypeWarnMsg.TabIndex = 83
        Me.lblTypeWarnMsg.Text = "(照明未接続時の警告文)"
        Me.lblTypeWarnMsg.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTypeWarnMsg.TextIdent = ""
        Me.lblTypeWarnMsg.TransparentBackground = True
        Me.lblTypeWarnMsg.UnitNo = -1
        Me.lblTypeWarnMsg.Visible = False
        '
        'スライダーセット：sldLightGain
        '
        Me.sldLightGain.DataIdent = ""
        Me.sldLightGain.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.sldLightGain.DecimalDigits = 0
        Me.sldLightGain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldLightGain.Interval = 1
        Me.sldLightGain.LargeChange = 10.0R
        Me.sldLightGain.Location = New System.Drawing.Point(12, 48)
        Me.sldLightGain.MaxValue = 255.0R
        Me.sldLightGain.Measurement = 0.0R
        Me.sldLightGain.MinValue = 0.0R
        Me.sldLightGain.Name = "sldLightGain"
        Me.sldLightGain.PushMargin = 500I
        Me.sldLightGain.Size = New System.Drawing.Size(328, 45)
        Me.sldLightGain.SliderStyle = FZ_CustomControl.ARRAYSTYLE.VERTICAL
        Me.sldLightGain.SmallChange = 1.0R
        Me.sldLightGain.StopChangeEvent = True
        Me.sldLightGain.TabIndex = 45
        Me.sldLightGain.TabStop = False
        Me.sldLightGain.Text = "SliderSet1"
        Me.sldLightGain.TextIdent = ""
        Me.sldLightGain.TickFrequency = 10.0R
        Me.sldLightGain.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldLightGain.Title = ""
        Me.sldLightGain.TrackBarOnly = False
        Me.sldLightGain.TransparentBackground = True
        Me.sldLightGain.UnitNo = -1
        '
        'ラジオボタン：発光幅（狭い）
        '
        Me.rdoLightWidthTight.DataIdent = "lightWidth"
        Me.rdoLightWidthTight.DataType = FZ_CustomControl.DATATYPE.SETTING
        Me.rdoLightWidthTight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoLightWidthTight.Location = New System.Drawing.Point(242, 21)
        Me.rdoLightWidthTight.Name = "rdoLightWidthTight"
        Me.rdoLightWidthTight.Size = New System.Drawing.Size(53, 21)
        Me.rdoLightWidthTight.TabIndex = 1
        Me.rdoLightWidthTight.Text = "狭い"
        Me.rdoLightWidthTight.TextIdent = ""
        Me.rdoLightWidthTight.TransparentBackground = True
        Me.rdoLightWidthTight.UnitNo = -1
        Me.rdoLightWidthTight.Value = 1
        '
        'ラジオボタン：発光幅（標準）
        '
        Me.rdoLightWidthNormal.DataIdent = "lightWidth"
        Me.rdoLightWidthNormal.DataType = FZ_CustomControl.DATATYPE.SETTING
        Me.rdoLightWidthNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoLightWidthNormal.Location = New System.Drawing.Point(150, 21)
        Me.rdoLightWidthNormal.Name = "rdoLightWidthNormal"
        Me.rdoLightWidthNormal.Size = New System.Drawing.Size(71, 21)
        Me.rdoLightWidthNormal.TabIndex = 1
        Me.rdoLightWidthNormal.Text = "標準"
        Me.rdoLightWidthNormal.TextIdent = ""
        Me.rdoLightWidthNormal.TransparentBackground = True
        Me.rdoLightWidthNormal.UnitNo = -1
        Me.rdoLightWidthNormal.Value = 0
        '
        'ラベル：発光幅
        '
        Me.lblLightWidth.DataIdent = ""
        Me.lblLightWidth.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.lblLightWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLightWidth.Location = New System.Drawing.Point(12, 23)
        Me.lblLightWidth.Name = "lblLightWidth"
        Me.lblLightWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLightWidth.Size = New System.Drawing.Size(112, 20)
        Me.lblLightWidth.StopChangeEvent = True
        Me.lblLightWidth.TabIndex = 0
        Me.lblLightWidth.Text = "発光幅 ："
        Me.lblLightWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLightWidth.TextIdent = ""
        Me.lblLightWidth.TransparentBackground = True
        Me.lblLightWidth.UnitNo = -1
        '
        'グループ：ラインブライト
        '
        Me.grpLineBright.Controls.Add(Me.chkLineBright)
        Me.grpLineBright.Controls.Add(Me.stdPosition)
        Me.grpLineBright.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLineBright.FrameWidth = 2
        Me.grpLineBright.Location = New System.Drawing.Point(3, 338)
        Me.grpLineBright.Name = "grpLineBright"
        Me.grpLineBright.Size = New System.Drawing.Size(361, 110)
        Me.grpLineBright.TextIdent = ""
        Me.grpLineBright.TitleColor = System.Drawing.Color.Black
        Me.grpLineBright.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpLineBright.TitleText = "ラインブライト"
        Me.grpLineBright.TransparentBackground = True
        '
        'チェックボックス：chkLineBright
        '
        Me.chkLineBright.DataIdent = ""
        Me.chkLineBright.DataType = FZ_CustomControl.DATATYPE.EXTERNAL
        Me.chkLineBright.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkLineBright.Location = New System.Drawing.Point(10, 24)
        Me.chkLineBright.Name = "chkLineBright"
        Me.chkLineBright.Size = New System.Drawing.Size(165, 22)
        Me.chkLineBright.TabIndex = 0
        Me.chkLineBright.Text = "ラインブライト表示"
        Me.chkLineBright.TextIdent = ""
        Me.chkLineBright.UnitNo = -1
        Me.chkLineBright.ValueOff = 0
        Me.chkLineBright.ValueOn = 1
    End Sub

End Class
