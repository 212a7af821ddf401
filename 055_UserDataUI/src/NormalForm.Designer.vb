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
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.LabelEx1 = New FZ_CustomControl.LabelEx()
        Me.LabelEx2 = New FZ_CustomControl.LabelEx()
        Me.SliderSet1 = New FZ_CustomControl.SliderSet()
        Me.LabelEx3 = New FZ_CustomControl.LabelEx()
        Me.LabelEx4 = New FZ_CustomControl.LabelEx()
        Me.SliderSet3 = New FZ_CustomControl.SliderSet()
        Me.LabelEx5 = New FZ_CustomControl.LabelEx()
        Me.ImageButton1 = New FZ_CustomControl.ImageButton()
        Me.LabelEx6 = New FZ_CustomControl.LabelEx()
        Me.btnLoadFVSFile = New FZ_CustomControl.ImageButton()
        Me.txtFVSFilename = New FZ_CustomControl.TextBoxEx()
        Me.LabelEx7 = New FZ_CustomControl.LabelEx()
        Me.btnCalibBin = New FZ_CustomControl.ImageButton()
        Me.LabelEx8 = New FZ_CustomControl.LabelEx()
        Me.numRTxy = New FZ_CustomControl.NumericBox()
        Me.RadioButtonEx2 = New FZ_CustomControl.RadioButtonEx()
        Me.RadioButtonEx1 = New FZ_CustomControl.RadioButtonEx()
        Me.LabelEx9 = New FZ_CustomControl.LabelEx()
        Me.numRTxyRange = New FZ_CustomControl.NumericBox()
        Me.LabelEx10 = New FZ_CustomControl.LabelEx()
        Me.LabelEx11 = New FZ_CustomControl.LabelEx()
        Me.btnInputPose = New FZ_CustomControl.ImageButton()
        Me.LabelEx12 = New FZ_CustomControl.LabelEx()
        Me.LabelEx13 = New FZ_CustomControl.LabelEx()
        Me.SliderSet4 = New FZ_CustomControl.SliderSet()
        Me.LabelEx14 = New FZ_CustomControl.LabelEx()
        Me.LabelEx15 = New FZ_CustomControl.LabelEx()
        Me.SliderSet5 = New FZ_CustomControl.SliderSet()
        Me.LabelEx17 = New FZ_CustomControl.LabelEx()
        Me.ImageButton2 = New FZ_CustomControl.ImageButton()
        Me.LabelEx18 = New FZ_CustomControl.LabelEx()
        Me.LabelEx20 = New FZ_CustomControl.LabelEx()
        Me.lblCamParam = New FZ_CustomControl.LabelEx()
        Me.tabMenu0 = New System.Windows.Forms.TabPage()
        Me.btn_TestMes = New FZ_CustomControl.ImageButton()
        Me.lbl_TestMes = New FZ_CustomControl.LabelEx()
        Me.btnHelp = New FZ_CustomControl.ImageButton()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.grpUserdataList = New FZ_CustomControl.GroupPanel()
        Me.lbl_ResDataNow = New FZ_CustomControl.LabelEx()
        Me.lbl_ResData = New FZ_CustomControl.LabelEx()
        Me.lbl_ErrMsg_SetData = New FZ_CustomControl.LabelEx()
        Me.lbl_DataValueNow = New FZ_CustomControl.LabelEx()
        Me.lbl_DataComNow = New FZ_CustomControl.LabelEx()
        Me.lbl_DataValue = New FZ_CustomControl.LabelEx()
        Me.lbl_DataCom = New FZ_CustomControl.LabelEx()
        Me.calbox_SetupData = New FZ_CustomControl.CalculationBox()
        Me.lbl_SetupData = New FZ_CustomControl.LabelEx()
        Me.lblSetNo = New FZ_CustomControl.LabelEx()
        Me.btn_Paste = New FZ_CustomControl.ImageButton()
        Me.btn_Copy = New FZ_CustomControl.ImageButton()
        Me.listParam = New System.Windows.Forms.ListView()
        Me.btn_Clear = New FZ_CustomControl.ImageButton()
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabMenu0.SuspendLayout()
        Me.grpUserdataList.SuspendLayout()
        Me.tcNormal.SuspendLayout()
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
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx1.Location = New System.Drawing.Point(98, 125)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(60, 18)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 8
        Me.LabelEx1.Text = "255"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = ""
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx2.Location = New System.Drawing.Point(38, 125)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(60, 18)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 7
        Me.LabelEx2.Text = "最大  ："
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = ""
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'SliderSet1
        '
        Me.SliderSet1.DataIdent = ""
        Me.SliderSet1.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.SliderSet1.DecimalDigits = 0
        Me.SliderSet1.Interval = 100
        Me.SliderSet1.LargeChange = 10.0R
        Me.SliderSet1.Location = New System.Drawing.Point(164, 114)
        Me.SliderSet1.MaxValue = 100.0R
        Me.SliderSet1.Measurement = 0.0R
        Me.SliderSet1.MinValue = 0.0R
        Me.SliderSet1.Name = "SliderSet1"
        Me.SliderSet1.PushMargin = 500
        Me.SliderSet1.RefreshWindow = Nothing
        Me.SliderSet1.Size = New System.Drawing.Size(155, 45)
        Me.SliderSet1.SliderStyle = FZ_CustomControl.ARRAYSTYLE.DSUB_HORIZONTAL
        Me.SliderSet1.SmallChange = 1.0R
        Me.SliderSet1.StopChangeEvent = True
        Me.SliderSet1.TabIndex = 6
        Me.SliderSet1.TabStop = False
        Me.SliderSet1.Text = "SliderSet2"
        Me.SliderSet1.TextIdent = ""
        Me.SliderSet1.TickFrequency = 10.0R
        Me.SliderSet1.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.SliderSet1.Title = "label"
        Me.SliderSet1.TrackBarOnly = True
        Me.SliderSet1.TransparentBackground = True
        Me.SliderSet1.UnitNo = -1
        '
        'LabelEx3
        '
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx3.Location = New System.Drawing.Point(98, 77)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.RefreshWindow = Nothing
        Me.LabelEx3.Size = New System.Drawing.Size(60, 18)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 5
        Me.LabelEx3.Text = "128"
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx3.TextIdent = ""
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
        '
        'LabelEx4
        '
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx4.Location = New System.Drawing.Point(38, 77)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.RefreshWindow = Nothing
        Me.LabelEx4.Size = New System.Drawing.Size(60, 18)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 4
        Me.LabelEx4.Text = "最小  ："
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx4.TextIdent = ""
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        '
        'SliderSet3
        '
        Me.SliderSet3.DataIdent = ""
        Me.SliderSet3.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.SliderSet3.DecimalDigits = 0
        Me.SliderSet3.Interval = 100
        Me.SliderSet3.LargeChange = 10.0R
        Me.SliderSet3.Location = New System.Drawing.Point(164, 66)
        Me.SliderSet3.MaxValue = 100.0R
        Me.SliderSet3.Measurement = 0.0R
        Me.SliderSet3.MinValue = 0.0R
        Me.SliderSet3.Name = "SliderSet3"
        Me.SliderSet3.PushMargin = 500
        Me.SliderSet3.RefreshWindow = Nothing
        Me.SliderSet3.Size = New System.Drawing.Size(155, 45)
        Me.SliderSet3.SliderStyle = FZ_CustomControl.ARRAYSTYLE.DSUB_HORIZONTAL
        Me.SliderSet3.SmallChange = 1.0R
        Me.SliderSet3.StopChangeEvent = True
        Me.SliderSet3.TabIndex = 3
        Me.SliderSet3.TabStop = False
        Me.SliderSet3.Text = "SliderSet1"
        Me.SliderSet3.TextIdent = ""
        Me.SliderSet3.TickFrequency = 10.0R
        Me.SliderSet3.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.SliderSet3.Title = "label"
        Me.SliderSet3.TrackBarOnly = True
        Me.SliderSet3.TransparentBackground = True
        Me.SliderSet3.UnitNo = -1
        '
        'LabelEx5
        '
        Me.LabelEx5.DataIdent = ""
        Me.LabelEx5.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.LabelEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx5.Location = New System.Drawing.Point(13, 53)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx5.RefreshWindow = Nothing
        Me.LabelEx5.Size = New System.Drawing.Size(109, 18)
        Me.LabelEx5.StopChangeEvent = True
        Me.LabelEx5.TabIndex = 2
        Me.LabelEx5.Text = "二値化しきい値"
        Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx5.TextIdent = ""
        Me.LabelEx5.TransparentBackground = True
        Me.LabelEx5.UnitNo = -1
        '
        'ImageButton1
        '
        Me.ImageButton1.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton1.ButtonStyle = FZ_CustomControl.ButtonStyle.BS_NOMAL
        Me.ImageButton1.DataIdent = ""
        Me.ImageButton1.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.ImageButton1.DropDownMenu = Nothing
        Me.ImageButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton1.Icon = Nothing
        Me.ImageButton1.IconDisabled = Nothing
        Me.ImageButton1.ImageDisabled = Nothing
        Me.ImageButton1.ImageEnabledOFF = Nothing
        Me.ImageButton1.ImageEnabledON = Nothing
        Me.ImageButton1.Location = New System.Drawing.Point(243, 21)
        Me.ImageButton1.Name = "ImageButton1"
        Me.ImageButton1.RefreshWindow = Nothing
        Me.ImageButton1.Size = New System.Drawing.Size(76, 26)
        Me.ImageButton1.StopChangeEvent = True
        Me.ImageButton1.TabIndex = 1
        Me.ImageButton1.Text = "編集"
        Me.ImageButton1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton1.TextIdent = ""
        Me.ImageButton1.TransparentBackground = True
        Me.ImageButton1.UnitNo = -1
        '
        'LabelEx6
        '
        Me.LabelEx6.DataIdent = ""
        Me.LabelEx6.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.LabelEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx6.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx6.RefreshWindow = Nothing
        Me.LabelEx6.Size = New System.Drawing.Size(85, 18)
        Me.LabelEx6.StopChangeEvent = True
        Me.LabelEx6.TabIndex = 0
        Me.LabelEx6.Text = "範囲設定"
        Me.LabelEx6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx6.TextIdent = ""
        Me.LabelEx6.TransparentBackground = True
        Me.LabelEx6.UnitNo = -1
        '
        'btnLoadFVSFile
        '
        Me.btnLoadFVSFile.BorderColor = System.Drawing.Color.Empty
        Me.btnLoadFVSFile.ButtonStyle = FZ_CustomControl.ButtonStyle.BS_NOMAL
        Me.btnLoadFVSFile.DataIdent = ""
        Me.btnLoadFVSFile.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.btnLoadFVSFile.DropDownMenu = Nothing
        Me.btnLoadFVSFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnLoadFVSFile.Icon = Nothing
        Me.btnLoadFVSFile.IconDisabled = Nothing
        Me.btnLoadFVSFile.ImageDisabled = Nothing
        Me.btnLoadFVSFile.ImageEnabledOFF = Nothing
        Me.btnLoadFVSFile.ImageEnabledON = Nothing
        Me.btnLoadFVSFile.Location = New System.Drawing.Point(304, 26)
        Me.btnLoadFVSFile.Name = "btnLoadFVSFile"
        Me.btnLoadFVSFile.RefreshWindow = Nothing
        Me.btnLoadFVSFile.Size = New System.Drawing.Size(20, 20)
        Me.btnLoadFVSFile.StopChangeEvent = True
        Me.btnLoadFVSFile.TabIndex = 3
        Me.btnLoadFVSFile.Text = "…"
        Me.btnLoadFVSFile.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLoadFVSFile.TextIdent = ""
        Me.btnLoadFVSFile.TransparentBackground = False
        Me.btnLoadFVSFile.UnitNo = -1
        '
        'txtFVSFilename
        '
        Me.txtFVSFilename.DataIdent = "Calib_BinaryFileName"
        Me.txtFVSFilename.DataType = FZ_CustomControl.DATATYPE.IB_DOUBLE
        Me.txtFVSFilename.Enabled = False
        Me.txtFVSFilename.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.txtFVSFilename.Location = New System.Drawing.Point(95, 26)
        Me.txtFVSFilename.Name = "txtFVSFilename"
        Me.txtFVSFilename.RefreshWindow = Nothing
        Me.txtFVSFilename.Size = New System.Drawing.Size(210, 20)
        Me.txtFVSFilename.TabIndex = 2
        Me.txtFVSFilename.TextIdent = ""
        Me.txtFVSFilename.UnitNo = -1
        '
        'LabelEx7
        '
        Me.LabelEx7.DataIdent = ""
        Me.LabelEx7.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.LabelEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx7.Location = New System.Drawing.Point(9, 26)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx7.RefreshWindow = Nothing
        Me.LabelEx7.Size = New System.Drawing.Size(90, 19)
        Me.LabelEx7.StopChangeEvent = True
        Me.LabelEx7.TabIndex = 1
        Me.LabelEx7.Text = "ファイル名:"
        Me.LabelEx7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx7.TextIdent = ""
        Me.LabelEx7.TransparentBackground = True
        Me.LabelEx7.UnitNo = -1
        '
        'btnCalibBin
        '
        Me.btnCalibBin.BorderColor = System.Drawing.Color.Empty
        Me.btnCalibBin.ButtonStyle = FZ_CustomControl.ButtonStyle.BS_NOMAL
        Me.btnCalibBin.DataIdent = ""
        Me.btnCalibBin.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.btnCalibBin.DropDownMenu = Nothing
        Me.btnCalibBin.Icon = Nothing
        Me.btnCalibBin.IconDisabled = Nothing
        Me.btnCalibBin.ImageDisabled = Nothing
        Me.btnCalibBin.ImageEnabledOFF = Nothing
        Me.btnCalibBin.ImageEnabledON = Nothing
        Me.btnCalibBin.Location = New System.Drawing.Point(165, 52)
        Me.btnCalibBin.Name = "btnCalibBin"
        Me.btnCalibBin.RefreshWindow = Nothing
        Me.btnCalibBin.Size = New System.Drawing.Size(159, 30)
        Me.btnCalibBin.StopChangeEvent = True
        Me.btnCalibBin.TabIndex = 10
        Me.btnCalibBin.Text = "ファイルロード"
        Me.btnCalibBin.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCalibBin.TextIdent = ""
        Me.btnCalibBin.TransparentBackground = False
        Me.btnCalibBin.UnitNo = -1
        '
        'LabelEx8
        '
        Me.LabelEx8.DataIdent = ""
        Me.LabelEx8.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.LabelEx8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx8.Location = New System.Drawing.Point(4, 96)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx8.RefreshWindow = Nothing
        Me.LabelEx8.Size = New System.Drawing.Size(134, 19)
        Me.LabelEx8.StopChangeEvent = True
        Me.LabelEx8.TabIndex = 8
        Me.LabelEx8.Text = "(RTx/RTy)"
        Me.LabelEx8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx8.TextIdent = ""
        Me.LabelEx8.TransparentBackground = True
        Me.LabelEx8.UnitNo = -1
        '
        'numRTxy
        '
        Me.numRTxy.BackColor = System.Drawing.Color.White
        Me.numRTxy.DataIdent = "aori_center"
        Me.numRTxy.DataType = FZ_CustomControl.DATATYPE.IB_DOUBLE
        Me.numRTxy.DecimalDigits = 4
        Me.numRTxy.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numRTxy.Location = New System.Drawing.Point(129, 73)
        Me.numRTxy.MaxValue = 90.0R
        Me.numRTxy.Measurement = 0.0R
        Me.numRTxy.MinValue = -90.0R
        Me.numRTxy.Name = "numRTxy"
        Me.numRTxy.RefreshWindow = Nothing
        Me.numRTxy.Size = New System.Drawing.Size(100, 20)
        Me.numRTxy.StopChangeEvent = True
        Me.numRTxy.TabIndex = 7
        Me.numRTxy.TextIdent = ""
        Me.numRTxy.TransparentBackground = False
        Me.numRTxy.UnitNo = -1
        Me.numRTxy.Value = 0.0R
        '
        'RadioButtonEx2
        '
        Me.RadioButtonEx2.DataIdent = "bothSize"
        Me.RadioButtonEx2.DataType = FZ_CustomControl.DATATYPE.IB_DOUBLE
        Me.RadioButtonEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonEx2.Location = New System.Drawing.Point(208, 49)
        Me.RadioButtonEx2.Name = "RadioButtonEx2"
        Me.RadioButtonEx2.RefreshWindow = Nothing
        Me.RadioButtonEx2.Size = New System.Drawing.Size(52, 18)
        Me.RadioButtonEx2.TabIndex = 6
        Me.RadioButtonEx2.Text = "なし"
        Me.RadioButtonEx2.TextIdent = ""
        Me.RadioButtonEx2.TransparentBackground = True
        Me.RadioButtonEx2.UnitNo = -1
        Me.RadioButtonEx2.Value = 0
        '
        'RadioButtonEx1
        '
        Me.RadioButtonEx1.DataIdent = "bothSize"
        Me.RadioButtonEx1.DataType = FZ_CustomControl.DATATYPE.IB_DOUBLE
        Me.RadioButtonEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonEx1.Location = New System.Drawing.Point(129, 49)
        Me.RadioButtonEx1.Name = "RadioButtonEx1"
        Me.RadioButtonEx1.RefreshWindow = Nothing
        Me.RadioButtonEx1.Size = New System.Drawing.Size(52, 18)
        Me.RadioButtonEx1.TabIndex = 5
        Me.RadioButtonEx1.Text = "あり"
        Me.RadioButtonEx1.TextIdent = ""
        Me.RadioButtonEx1.TransparentBackground = True
        Me.RadioButtonEx1.UnitNo = -1
        Me.RadioButtonEx1.Value = 1
        '
        'LabelEx9
        '
        Me.LabelEx9.DataIdent = ""
        Me.LabelEx9.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.LabelEx9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx9.Location = New System.Drawing.Point(4, 51)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx9.RefreshWindow = Nothing
        Me.LabelEx9.Size = New System.Drawing.Size(89, 19)
        Me.LabelEx9.StopChangeEvent = True
        Me.LabelEx9.TabIndex = 4
        Me.LabelEx9.Text = "表裏反転 : "
        Me.LabelEx9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx9.TextIdent = ""
        Me.LabelEx9.TransparentBackground = True
        Me.LabelEx9.UnitNo = -1
        '
        'numRTxyRange
        '
        Me.numRTxyRange.BackColor = System.Drawing.Color.White
        Me.numRTxyRange.DataIdent = "aori_range"
        Me.numRTxyRange.DataType = FZ_CustomControl.DATATYPE.IB_DOUBLE
        Me.numRTxyRange.DecimalDigits = 4
        Me.numRTxyRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numRTxyRange.Location = New System.Drawing.Point(244, 73)
        Me.numRTxyRange.MaxValue = 90.0R
        Me.numRTxyRange.Measurement = 0.0R
        Me.numRTxyRange.MinValue = 0.0R
        Me.numRTxyRange.Name = "numRTxyRange"
        Me.numRTxyRange.RefreshWindow = Nothing
        Me.numRTxyRange.Size = New System.Drawing.Size(105, 20)
        Me.numRTxyRange.StopChangeEvent = True
        Me.numRTxyRange.TabIndex = 3
        Me.numRTxyRange.TextIdent = ""
        Me.numRTxyRange.TransparentBackground = False
        Me.numRTxyRange.UnitNo = -1
        Me.numRTxyRange.Value = 0.0R
        '
        'LabelEx10
        '
        Me.LabelEx10.DataIdent = ""
        Me.LabelEx10.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.LabelEx10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx10.Location = New System.Drawing.Point(228, 77)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx10.RefreshWindow = Nothing
        Me.LabelEx10.Size = New System.Drawing.Size(22, 19)
        Me.LabelEx10.StopChangeEvent = True
        Me.LabelEx10.TabIndex = 1
        Me.LabelEx10.Text = "±"
        Me.LabelEx10.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx10.TextIdent = ""
        Me.LabelEx10.TransparentBackground = True
        Me.LabelEx10.UnitNo = -1
        '
        'LabelEx11
        '
        Me.LabelEx11.DataIdent = ""
        Me.LabelEx11.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.LabelEx11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx11.Location = New System.Drawing.Point(4, 76)
        Me.LabelEx11.Name = "LabelEx11"
        Me.LabelEx11.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx11.RefreshWindow = Nothing
        Me.LabelEx11.Size = New System.Drawing.Size(134, 19)
        Me.LabelEx11.StopChangeEvent = True
        Me.LabelEx11.TabIndex = 2
        Me.LabelEx11.Text = "あおり角度 : "
        Me.LabelEx11.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx11.TextIdent = ""
        Me.LabelEx11.TransparentBackground = True
        Me.LabelEx11.UnitNo = -1
        '
        'btnInputPose
        '
        Me.btnInputPose.BorderColor = System.Drawing.Color.Empty
        Me.btnInputPose.ButtonStyle = FZ_CustomControl.ButtonStyle.BS_NOMAL
        Me.btnInputPose.DataIdent = ""
        Me.btnInputPose.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.btnInputPose.DropDownMenu = Nothing
        Me.btnInputPose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnInputPose.Icon = Nothing
        Me.btnInputPose.IconDisabled = Nothing
        Me.btnInputPose.ImageDisabled = Nothing
        Me.btnInputPose.ImageEnabledOFF = Nothing
        Me.btnInputPose.ImageEnabledON = Nothing
        Me.btnInputPose.Location = New System.Drawing.Point(270, 118)
        Me.btnInputPose.Name = "btnInputPose"
        Me.btnInputPose.RefreshWindow = Nothing
        Me.btnInputPose.Size = New System.Drawing.Size(79, 36)
        Me.btnInputPose.StopChangeEvent = True
        Me.btnInputPose.TabIndex = 1
        Me.btnInputPose.Text = "設定"
        Me.btnInputPose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnInputPose.TextIdent = ""
        Me.btnInputPose.TransparentBackground = False
        Me.btnInputPose.UnitNo = -1
        '
        'LabelEx12
        '
        Me.LabelEx12.DataIdent = ""
        Me.LabelEx12.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.LabelEx12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx12.Location = New System.Drawing.Point(98, 125)
        Me.LabelEx12.Name = "LabelEx12"
        Me.LabelEx12.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx12.RefreshWindow = Nothing
        Me.LabelEx12.Size = New System.Drawing.Size(60, 18)
        Me.LabelEx12.StopChangeEvent = True
        Me.LabelEx12.TabIndex = 8
        Me.LabelEx12.Text = "255"
        Me.LabelEx12.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx12.TextIdent = ""
        Me.LabelEx12.TransparentBackground = True
        Me.LabelEx12.UnitNo = -1
        '
        'LabelEx13
        '
        Me.LabelEx13.DataIdent = ""
        Me.LabelEx13.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.LabelEx13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx13.Location = New System.Drawing.Point(38, 125)
        Me.LabelEx13.Name = "LabelEx13"
        Me.LabelEx13.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx13.RefreshWindow = Nothing
        Me.LabelEx13.Size = New System.Drawing.Size(60, 18)
        Me.LabelEx13.StopChangeEvent = True
        Me.LabelEx13.TabIndex = 7
        Me.LabelEx13.Text = "最大  ："
        Me.LabelEx13.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx13.TextIdent = ""
        Me.LabelEx13.TransparentBackground = True
        Me.LabelEx13.UnitNo = -1
        '
        'SliderSet4
        '
        Me.SliderSet4.DataIdent = ""
        Me.SliderSet4.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.SliderSet4.DecimalDigits = 0
        Me.SliderSet4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.SliderSet4.Interval = 100
        Me.SliderSet4.LargeChange = 10.0R
        Me.SliderSet4.Location = New System.Drawing.Point(164, 114)
        Me.SliderSet4.MaxValue = 100.0R
        Me.SliderSet4.Measurement = 0.0R
        Me.SliderSet4.MinValue = 0.0R
        Me.SliderSet4.Name = "SliderSet4"
        Me.SliderSet4.PushMargin = 500
        Me.SliderSet4.RefreshWindow = Nothing
        Me.SliderSet4.Size = New System.Drawing.Size(155, 45)
        Me.SliderSet4.SliderStyle = FZ_CustomControl.ARRAYSTYLE.DSUB_HORIZONTAL
        Me.SliderSet4.SmallChange = 1.0R
        Me.SliderSet4.StopChangeEvent = True
        Me.SliderSet4.TabIndex = 6
        Me.SliderSet4.TabStop = False
        Me.SliderSet4.Text = "SliderSet2"
        Me.SliderSet4.TextIdent = ""
        Me.SliderSet4.TickFrequency = 10.0R
        Me.SliderSet4.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.SliderSet4.Title = "label"
        Me.SliderSet4.TrackBarOnly = True
        Me.SliderSet4.TransparentBackground = True
        Me.SliderSet4.UnitNo = -1
        '
        'LabelEx14
        '
        Me.LabelEx14.DataIdent = ""
        Me.LabelEx14.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.LabelEx14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx14.Location = New System.Drawing.Point(98, 77)
        Me.LabelEx14.Name = "LabelEx14"
        Me.LabelEx14.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx14.RefreshWindow = Nothing
        Me.LabelEx14.Size = New System.Drawing.Size(60, 18)
        Me.LabelEx14.StopChangeEvent = True
        Me.LabelEx14.TabIndex = 5
        Me.LabelEx14.Text = "128"
        Me.LabelEx14.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx14.TextIdent = ""
        Me.LabelEx14.TransparentBackground = True
        Me.LabelEx14.UnitNo = -1
        '
        'LabelEx15
        '
        Me.LabelEx15.DataIdent = ""
        Me.LabelEx15.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.LabelEx15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx15.Location = New System.Drawing.Point(38, 77)
        Me.LabelEx15.Name = "LabelEx15"
        Me.LabelEx15.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx15.RefreshWindow = Nothing
        Me.LabelEx15.Size = New System.Drawing.Size(60, 18)
        Me.LabelEx15.StopChangeEvent = True
        Me.LabelEx15.TabIndex = 4
        Me.LabelEx15.Text = "最小  ："
        Me.LabelEx15.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx15.TextIdent = ""
        Me.LabelEx15.TransparentBackground = True
        Me.LabelEx15.UnitNo = -1
        '
        'SliderSet5
        '
        Me.SliderSet5.DataIdent = ""
        Me.SliderSet5.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.SliderSet5.DecimalDigits = 0
        Me.SliderSet5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.SliderSet5.Interval = 100
        Me.SliderSet5.LargeChange = 10.0R
        Me.SliderSet5.Location = New System.Drawing.Point(164, 66)
        Me.SliderSet5.MaxValue = 100.0R
        Me.SliderSet5.Measurement = 0.0R
        Me.SliderSet5.MinValue = 0.0R
        Me.SliderSet5.Name = "SliderSet5"
        Me.SliderSet5.PushMargin = 500
        Me.SliderSet5.RefreshWindow = Nothing
        Me.SliderSet5.Size = New System.Drawing.Size(155, 45)
        Me.SliderSet5.SliderStyle = FZ_CustomControl.ARRAYSTYLE.DSUB_HORIZONTAL
        Me.SliderSet5.SmallChange = 1.0R
        Me.SliderSet5.StopChangeEvent = True
        Me.SliderSet5.TabIndex = 3
        Me.SliderSet5.TabStop = False
        Me.SliderSet5.Text = "SliderSet1"
        Me.SliderSet5.TextIdent = ""
        Me.SliderSet5.TickFrequency = 10.0R
        Me.SliderSet5.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.SliderSet5.Title = "label"
        Me.SliderSet5.TrackBarOnly = True
        Me.SliderSet5.TransparentBackground = True
        Me.SliderSet5.UnitNo = -1
        '
        'LabelEx17
        '
        Me.LabelEx17.DataIdent = ""
        Me.LabelEx17.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.LabelEx17.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx17.Location = New System.Drawing.Point(13, 53)
        Me.LabelEx17.Name = "LabelEx17"
        Me.LabelEx17.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx17.RefreshWindow = Nothing
        Me.LabelEx17.Size = New System.Drawing.Size(109, 18)
        Me.LabelEx17.StopChangeEvent = True
        Me.LabelEx17.TabIndex = 2
        Me.LabelEx17.Text = "二値化しきい値"
        Me.LabelEx17.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx17.TextIdent = ""
        Me.LabelEx17.TransparentBackground = True
        Me.LabelEx17.UnitNo = -1
        '
        'ImageButton2
        '
        Me.ImageButton2.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton2.ButtonStyle = FZ_CustomControl.ButtonStyle.BS_NOMAL
        Me.ImageButton2.DataIdent = ""
        Me.ImageButton2.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.ImageButton2.DropDownMenu = Nothing
        Me.ImageButton2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton2.Icon = Nothing
        Me.ImageButton2.IconDisabled = Nothing
        Me.ImageButton2.ImageDisabled = Nothing
        Me.ImageButton2.ImageEnabledOFF = Nothing
        Me.ImageButton2.ImageEnabledON = Nothing
        Me.ImageButton2.Location = New System.Drawing.Point(243, 21)
        Me.ImageButton2.Name = "ImageButton2"
        Me.ImageButton2.RefreshWindow = Nothing
        Me.ImageButton2.Size = New System.Drawing.Size(76, 26)
        Me.ImageButton2.StopChangeEvent = True
        Me.ImageButton2.TabIndex = 1
        Me.ImageButton2.Text = "編集"
        Me.ImageButton2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton2.TextIdent = ""
        Me.ImageButton2.TransparentBackground = True
        Me.ImageButton2.UnitNo = -1
        '
        'LabelEx18
        '
        Me.LabelEx18.DataIdent = ""
        Me.LabelEx18.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.LabelEx18.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx18.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx18.Name = "LabelEx18"
        Me.LabelEx18.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx18.RefreshWindow = Nothing
        Me.LabelEx18.Size = New System.Drawing.Size(85, 18)
        Me.LabelEx18.StopChangeEvent = True
        Me.LabelEx18.TabIndex = 0
        Me.LabelEx18.Text = "範囲設定"
        Me.LabelEx18.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx18.TextIdent = ""
        Me.LabelEx18.TransparentBackground = True
        Me.LabelEx18.UnitNo = -1
        '
        'LabelEx20
        '
        Me.LabelEx20.DataIdent = ""
        Me.LabelEx20.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.LabelEx20.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx20.Location = New System.Drawing.Point(9, 54)
        Me.LabelEx20.Name = "LabelEx20"
        Me.LabelEx20.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx20.RefreshWindow = Nothing
        Me.LabelEx20.Size = New System.Drawing.Size(111, 19)
        Me.LabelEx20.StopChangeEvent = True
        Me.LabelEx20.TabIndex = 27
        Me.LabelEx20.Text = "外部パラメータ："
        Me.LabelEx20.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx20.TextIdent = ""
        Me.LabelEx20.TransparentBackground = True
        Me.LabelEx20.UnitNo = -1
        '
        'lblCamParam
        '
        Me.lblCamParam.DataIdent = ""
        Me.lblCamParam.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.lblCamParam.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamParam.Location = New System.Drawing.Point(9, 26)
        Me.lblCamParam.Name = "lblCamParam"
        Me.lblCamParam.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamParam.RefreshWindow = Nothing
        Me.lblCamParam.Size = New System.Drawing.Size(111, 19)
        Me.lblCamParam.StopChangeEvent = True
        Me.lblCamParam.TabIndex = 1
        Me.lblCamParam.Text = "内部パラメータ："
        Me.lblCamParam.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamParam.TextIdent = ""
        Me.lblCamParam.TransparentBackground = True
        Me.lblCamParam.UnitNo = -1
        '
        'tabMenu0
        '
        Me.tabMenu0.Controls.Add(Me.btn_TestMes)
        Me.tabMenu0.Controls.Add(Me.lbl_TestMes)
        Me.tabMenu0.Controls.Add(Me.btnHelp)
        Me.tabMenu0.Controls.Add(Me.btnCancel)
        Me.tabMenu0.Controls.Add(Me.btnOK)
        Me.tabMenu0.Controls.Add(Me.grpUserdataList)
        Me.tabMenu0.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu0.Name = "tabMenu0"
        Me.tabMenu0.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu0.Text = "設定"
        '
        'btn_TestMes
        '
        Me.btn_TestMes.BorderColor = System.Drawing.Color.Empty
        Me.btn_TestMes.ButtonStyle = FZ_CustomControl.ButtonStyle.BS_NOMAL
        Me.btn_TestMes.DataIdent = ""
        Me.btn_TestMes.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.btn_TestMes.DropDownMenu = Nothing
        Me.btn_TestMes.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btn_TestMes.Icon = Nothing
        Me.btn_TestMes.IconDisabled = Nothing
        Me.btn_TestMes.ImageDisabled = Nothing
        Me.btn_TestMes.ImageEnabledOFF = Nothing
        Me.btn_TestMes.ImageEnabledON = Nothing
        Me.btn_TestMes.Location = New System.Drawing.Point(289, 575)
        Me.btn_TestMes.Name = "btn_TestMes"
        Me.btn_TestMes.RefreshWindow = Nothing
        Me.btn_TestMes.Size = New System.Drawing.Size(80, 30)
        Me.btn_TestMes.StopChangeEvent = True
        Me.btn_TestMes.TabIndex = 107
        Me.btn_TestMes.Text = "計測"
        Me.btn_TestMes.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_TestMes.TextIdent = ""
        Me.btn_TestMes.TransparentBackground = True
        Me.btn_TestMes.UnitNo = -1
        '
        'lbl_TestMes
        '
        Me.lbl_TestMes.DataIdent = ""
        Me.lbl_TestMes.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.lbl_TestMes.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_TestMes.Location = New System.Drawing.Point(29, 580)
        Me.lbl_TestMes.Name = "lbl_TestMes"
        Me.lbl_TestMes.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbl_TestMes.RefreshWindow = Nothing
        Me.lbl_TestMes.Size = New System.Drawing.Size(250, 16)
        Me.lbl_TestMes.StopChangeEvent = True
        Me.lbl_TestMes.TabIndex = 106
        Me.lbl_TestMes.Text = "この処理項目をテスト計測する"
        Me.lbl_TestMes.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbl_TestMes.TextIdent = ""
        Me.lbl_TestMes.TransparentBackground = True
        Me.lbl_TestMes.UnitNo = -1
        '
        'btnHelp
        '
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.BS_NOMAL
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.btnHelp.DropDownMenu = Nothing
        Me.btnHelp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnHelp.Icon = Nothing
        Me.btnHelp.IconDisabled = Nothing
        Me.btnHelp.ImageDisabled = Nothing
        Me.btnHelp.ImageEnabledOFF = Nothing
        Me.btnHelp.ImageEnabledON = Nothing
        Me.btnHelp.Location = New System.Drawing.Point(3, 659)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.RefreshWindow = Nothing
        Me.btnHelp.Size = New System.Drawing.Size(80, 40)
        Me.btnHelp.StopChangeEvent = True
        Me.btnHelp.TabIndex = 7
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHelp.TextIdent = "Help"
        Me.btnHelp.TransparentBackground = False
        Me.btnHelp.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.BS_NOMAL
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(287, 659)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.BS_NOMAL
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(201, 659)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'grpUserdataList
        '
        Me.grpUserdataList.Controls.Add(Me.lbl_ResDataNow)
        Me.grpUserdataList.Controls.Add(Me.lbl_ResData)
        Me.grpUserdataList.Controls.Add(Me.lbl_ErrMsg_SetData)
        Me.grpUserdataList.Controls.Add(Me.lbl_DataValueNow)
        Me.grpUserdataList.Controls.Add(Me.lbl_DataComNow)
        Me.grpUserdataList.Controls.Add(Me.lbl_DataValue)
        Me.grpUserdataList.Controls.Add(Me.lbl_DataCom)
        Me.grpUserdataList.Controls.Add(Me.calbox_SetupData)
        Me.grpUserdataList.Controls.Add(Me.lbl_SetupData)
        Me.grpUserdataList.Controls.Add(Me.lblSetNo)
        Me.grpUserdataList.Controls.Add(Me.btn_Paste)
        Me.grpUserdataList.Controls.Add(Me.btn_Copy)
        Me.grpUserdataList.Controls.Add(Me.listParam)
        Me.grpUserdataList.Controls.Add(Me.btn_Clear)
        Me.grpUserdataList.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpUserdataList.FrameWidth = 2
        Me.grpUserdataList.Location = New System.Drawing.Point(15, 10)
        Me.grpUserdataList.Name = "grpUserdataList"
        Me.grpUserdataList.Size = New System.Drawing.Size(977, 556)
        Me.grpUserdataList.TextIdent = "GrpTitleSetting"
        Me.grpUserdataList.TitleColor = System.Drawing.Color.Black
        Me.grpUserdataList.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpUserdataList.TitleText = "ユーザデータ一覧"
        Me.grpUserdataList.TransparentBackground = False
        '
        'lbl_ResDataNow
        '
        Me.lbl_ResDataNow.DataIdent = ""
        Me.lbl_ResDataNow.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.lbl_ResDataNow.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_ResDataNow.Location = New System.Drawing.Point(172, 522)
        Me.lbl_ResDataNow.Name = "lbl_ResDataNow"
        Me.lbl_ResDataNow.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbl_ResDataNow.RefreshWindow = Nothing
        Me.lbl_ResDataNow.Size = New System.Drawing.Size(250, 16)
        Me.lbl_ResDataNow.StopChangeEvent = True
        Me.lbl_ResDataNow.TabIndex = 105
        Me.lbl_ResDataNow.Text = "0.0000"
        Me.lbl_ResDataNow.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbl_ResDataNow.TextIdent = ""
        Me.lbl_ResDataNow.TransparentBackground = True
        Me.lbl_ResDataNow.UnitNo = -1
        '
        'lbl_ResData
        '
        Me.lbl_ResData.DataIdent = ""
        Me.lbl_ResData.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.lbl_ResData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_ResData.Location = New System.Drawing.Point(27, 522)
        Me.lbl_ResData.Name = "lbl_ResData"
        Me.lbl_ResData.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbl_ResData.RefreshWindow = Nothing
        Me.lbl_ResData.Size = New System.Drawing.Size(140, 16)
        Me.lbl_ResData.StopChangeEvent = True
        Me.lbl_ResData.TabIndex = 104
        Me.lbl_ResData.Text = "Measurement result :"
        Me.lbl_ResData.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbl_ResData.TextIdent = ""
        Me.lbl_ResData.TransparentBackground = True
        Me.lbl_ResData.UnitNo = -1
        '
        'lbl_ErrMsg_SetData
        '
        Me.lbl_ErrMsg_SetData.DataIdent = ""
        Me.lbl_ErrMsg_SetData.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.lbl_ErrMsg_SetData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_ErrMsg_SetData.ForeColor = System.Drawing.Color.Red
        Me.lbl_ErrMsg_SetData.Location = New System.Drawing.Point(523, 344)
        Me.lbl_ErrMsg_SetData.Name = "lbl_ErrMsg_SetData"
        Me.lbl_ErrMsg_SetData.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbl_ErrMsg_SetData.RefreshWindow = Nothing
        Me.lbl_ErrMsg_SetData.Size = New System.Drawing.Size(424, 20)
        Me.lbl_ErrMsg_SetData.StopChangeEvent = True
        Me.lbl_ErrMsg_SetData.TabIndex = 103
        Me.lbl_ErrMsg_SetData.Text = "設定データに異常があります。"
        Me.lbl_ErrMsg_SetData.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbl_ErrMsg_SetData.TextIdent = ""
        Me.lbl_ErrMsg_SetData.TransparentBackground = True
        Me.lbl_ErrMsg_SetData.UnitNo = -1
        '
        'lbl_DataValueNow
        '
        Me.lbl_DataValueNow.DataIdent = ""
        Me.lbl_DataValueNow.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.lbl_DataValueNow.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_DataValueNow.Location = New System.Drawing.Point(172, 430)
        Me.lbl_DataValueNow.Name = "lbl_DataValueNow"
        Me.lbl_DataValueNow.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbl_DataValueNow.RefreshWindow = Nothing
        Me.lbl_DataValueNow.Size = New System.Drawing.Size(250, 16)
        Me.lbl_DataValueNow.StopChangeEvent = True
        Me.lbl_DataValueNow.TabIndex = 101
        Me.lbl_DataValueNow.Text = "0.0000"
        Me.lbl_DataValueNow.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbl_DataValueNow.TextIdent = ""
        Me.lbl_DataValueNow.TransparentBackground = True
        Me.lbl_DataValueNow.UnitNo = -1
        '
        'lbl_DataComNow
        '
        Me.lbl_DataComNow.DataIdent = ""
        Me.lbl_DataComNow.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.lbl_DataComNow.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_DataComNow.Location = New System.Drawing.Point(172, 455)
        Me.lbl_DataComNow.Name = "lbl_DataComNow"
        Me.lbl_DataComNow.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbl_DataComNow.RefreshWindow = Nothing
        Me.lbl_DataComNow.Size = New System.Drawing.Size(790, 16)
        Me.lbl_DataComNow.StopChangeEvent = True
        Me.lbl_DataComNow.TabIndex = 99
        Me.lbl_DataComNow.Text = "空白"
        Me.lbl_DataComNow.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbl_DataComNow.TextIdent = ""
        Me.lbl_DataComNow.TransparentBackground = True
        Me.lbl_DataComNow.UnitNo = -1
        '
        'lbl_DataValue
        '
        Me.lbl_DataValue.DataIdent = ""
        Me.lbl_DataValue.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.lbl_DataValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_DataValue.Location = New System.Drawing.Point(27, 430)
        Me.lbl_DataValue.Name = "lbl_DataValue"
        Me.lbl_DataValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbl_DataValue.RefreshWindow = Nothing
        Me.lbl_DataValue.Size = New System.Drawing.Size(110, 16)
        Me.lbl_DataValue.StopChangeEvent = True
        Me.lbl_DataValue.TabIndex = 97
        Me.lbl_DataValue.Text = "データ :"
        Me.lbl_DataValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbl_DataValue.TextIdent = ""
        Me.lbl_DataValue.TransparentBackground = True
        Me.lbl_DataValue.UnitNo = -1
        '
        'lbl_DataCom
        '
        Me.lbl_DataCom.DataIdent = ""
        Me.lbl_DataCom.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.lbl_DataCom.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_DataCom.Location = New System.Drawing.Point(27, 455)
        Me.lbl_DataCom.Name = "lbl_DataCom"
        Me.lbl_DataCom.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbl_DataCom.RefreshWindow = Nothing
        Me.lbl_DataCom.Size = New System.Drawing.Size(110, 20)
        Me.lbl_DataCom.StopChangeEvent = True
        Me.lbl_DataCom.TabIndex = 95
        Me.lbl_DataCom.Text = "コメント :"
        Me.lbl_DataCom.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbl_DataCom.TextIdent = ""
        Me.lbl_DataCom.TransparentBackground = True
        Me.lbl_DataCom.UnitNo = -1
        '
        'calbox_SetupData
        '
        Me.calbox_SetupData.CalculateStr = ""
        Me.calbox_SetupData.DataIdent = ""
        Me.calbox_SetupData.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.calbox_SetupData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calbox_SetupData.Location = New System.Drawing.Point(172, 490)
        Me.calbox_SetupData.MaxLength = 256
        Me.calbox_SetupData.Name = "calbox_SetupData"
        Me.calbox_SetupData.RefreshWindow = Nothing
        Me.calbox_SetupData.Size = New System.Drawing.Size(240, 20)
        Me.calbox_SetupData.StopChangeEvent = True
        Me.calbox_SetupData.TabIndex = 82
        Me.calbox_SetupData.TextIdent = ""
        Me.calbox_SetupData.TransparentBackground = True
        Me.calbox_SetupData.UnitNo = -1
        '
        'lbl_SetupData
        '
        Me.lbl_SetupData.DataIdent = ""
        Me.lbl_SetupData.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.lbl_SetupData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_SetupData.Location = New System.Drawing.Point(27, 490)
        Me.lbl_SetupData.Name = "lbl_SetupData"
        Me.lbl_SetupData.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbl_SetupData.RefreshWindow = Nothing
        Me.lbl_SetupData.Size = New System.Drawing.Size(120, 16)
        Me.lbl_SetupData.StopChangeEvent = True
        Me.lbl_SetupData.TabIndex = 79
        Me.lbl_SetupData.Text = "設定データ :"
        Me.lbl_SetupData.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbl_SetupData.TextIdent = "SetData"
        Me.lbl_SetupData.TransparentBackground = True
        Me.lbl_SetupData.UnitNo = -1
        '
        'lblSetNo
        '
        Me.lblSetNo.DataIdent = ""
        Me.lblSetNo.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.lblSetNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSetNo.Location = New System.Drawing.Point(15, 403)
        Me.lblSetNo.Name = "lblSetNo"
        Me.lblSetNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSetNo.RefreshWindow = Nothing
        Me.lblSetNo.Size = New System.Drawing.Size(124, 12)
        Me.lblSetNo.StopChangeEvent = True
        Me.lblSetNo.TabIndex = 79
        Me.lblSetNo.Text = "No. "
        Me.lblSetNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSetNo.TextIdent = ""
        Me.lblSetNo.TransparentBackground = True
        Me.lblSetNo.UnitNo = -1
        '
        'btn_Paste
        '
        Me.btn_Paste.BorderColor = System.Drawing.Color.Empty
        Me.btn_Paste.ButtonStyle = FZ_CustomControl.ButtonStyle.BS_NOMAL
        Me.btn_Paste.DataIdent = ""
        Me.btn_Paste.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.btn_Paste.DropDownMenu = Nothing
        Me.btn_Paste.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btn_Paste.Icon = CType(resources.GetObject("btn_Paste.Icon"), System.Drawing.Image)
        Me.btn_Paste.IconDisabled = CType(resources.GetObject("btn_Paste.IconDisabled"), System.Drawing.Image)
        Me.btn_Paste.ImageDisabled = Nothing
        Me.btn_Paste.ImageEnabledOFF = Nothing
        Me.btn_Paste.ImageEnabledON = Nothing
        Me.btn_Paste.Location = New System.Drawing.Point(56, 334)
        Me.btn_Paste.Name = "btn_Paste"
        Me.btn_Paste.RefreshWindow = Nothing
        Me.btn_Paste.Size = New System.Drawing.Size(40, 40)
        Me.btn_Paste.StopChangeEvent = True
        Me.btn_Paste.TabIndex = 85
        Me.btn_Paste.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Paste.TextIdent = ""
        Me.btn_Paste.TransparentBackground = False
        Me.btn_Paste.UnitNo = -1
        '
        'btn_Copy
        '
        Me.btn_Copy.BorderColor = System.Drawing.Color.Empty
        Me.btn_Copy.ButtonStyle = FZ_CustomControl.ButtonStyle.BS_NOMAL
        Me.btn_Copy.DataIdent = ""
        Me.btn_Copy.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.btn_Copy.DropDownMenu = Nothing
        Me.btn_Copy.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btn_Copy.Icon = CType(resources.GetObject("btn_Copy.Icon"), System.Drawing.Image)
        Me.btn_Copy.IconDisabled = CType(resources.GetObject("btn_Copy.IconDisabled"), System.Drawing.Image)
        Me.btn_Copy.ImageDisabled = Nothing
        Me.btn_Copy.ImageEnabledOFF = Nothing
        Me.btn_Copy.ImageEnabledON = Nothing
        Me.btn_Copy.Location = New System.Drawing.Point(15, 334)
        Me.btn_Copy.Name = "btn_Copy"
        Me.btn_Copy.RefreshWindow = Nothing
        Me.btn_Copy.Size = New System.Drawing.Size(40, 40)
        Me.btn_Copy.StopChangeEvent = True
        Me.btn_Copy.TabIndex = 84
        Me.btn_Copy.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Copy.TextIdent = ""
        Me.btn_Copy.TransparentBackground = False
        Me.btn_Copy.UnitNo = -1
        '
        'listParam
        '
        Me.listParam.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.listParam.FullRowSelect = True
        Me.listParam.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.listParam.Location = New System.Drawing.Point(14, 34)
        Me.listParam.Name = "listParam"
        Me.listParam.Size = New System.Drawing.Size(945, 294)
        Me.listParam.TabIndex = 9
        Me.listParam.View = System.Windows.Forms.View.Details
        '
        'btn_Clear
        '
        Me.btn_Clear.BorderColor = System.Drawing.Color.Empty
        Me.btn_Clear.ButtonStyle = FZ_CustomControl.ButtonStyle.BS_NOMAL
        Me.btn_Clear.DataIdent = ""
        Me.btn_Clear.DataType = FZ_CustomControl.DATATYPE.IB_NONE
        Me.btn_Clear.DropDownMenu = Nothing
        Me.btn_Clear.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btn_Clear.Icon = CType(resources.GetObject("btn_Clear.Icon"), System.Drawing.Image)
        Me.btn_Clear.IconDisabled = CType(resources.GetObject("btn_Clear.IconDisabled"), System.Drawing.Image)
        Me.btn_Clear.ImageDisabled = Nothing
        Me.btn_Clear.ImageEnabledOFF = Nothing
        Me.btn_Clear.ImageEnabledON = Nothing
        Me.btn_Clear.Location = New System.Drawing.Point(97, 334)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.RefreshWindow = Nothing
        Me.btn_Clear.Size = New System.Drawing.Size(40, 40)
        Me.btn_Clear.StopChangeEvent = True
        Me.btn_Clear.TabIndex = 83
        Me.btn_Clear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clear.TextIdent = ""
        Me.btn_Clear.TransparentBackground = False
        Me.btn_Clear.UnitNo = -1
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenu0)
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
        Me.tabMenu0.ResumeLayout(False)
        Me.grpUserdataList.ResumeLayout(False)
        Me.tcNormal.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Friend WithEvents SliderSet1 As FZ_CustomControl.SliderSet
    Friend WithEvents LabelEx3 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx4 As FZ_CustomControl.LabelEx
    Friend WithEvents SliderSet3 As FZ_CustomControl.SliderSet
    Friend WithEvents LabelEx5 As FZ_CustomControl.LabelEx
    Friend WithEvents ImageButton1 As FZ_CustomControl.ImageButton
    Friend WithEvents LabelEx6 As FZ_CustomControl.LabelEx
    Friend WithEvents btnLoadFVSFile As FZ_CustomControl.ImageButton
    Friend WithEvents txtFVSFilename As FZ_CustomControl.TextBoxEx
    Friend WithEvents LabelEx7 As FZ_CustomControl.LabelEx
    Friend WithEvents btnCalibBin As FZ_CustomControl.ImageButton
    Friend WithEvents LabelEx8 As FZ_CustomControl.LabelEx
    Friend WithEvents numRTxy As FZ_CustomControl.NumericBox
    Friend WithEvents RadioButtonEx2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadioButtonEx1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents LabelEx9 As FZ_CustomControl.LabelEx
    Friend WithEvents numRTxyRange As FZ_CustomControl.NumericBox
    Friend WithEvents LabelEx10 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx11 As FZ_CustomControl.LabelEx
    Friend WithEvents btnInputPose As FZ_CustomControl.ImageButton
    Friend WithEvents LabelEx12 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx13 As FZ_CustomControl.LabelEx
    Friend WithEvents SliderSet4 As FZ_CustomControl.SliderSet
    Friend WithEvents LabelEx14 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx15 As FZ_CustomControl.LabelEx
    Friend WithEvents SliderSet5 As FZ_CustomControl.SliderSet
    Friend WithEvents LabelEx17 As FZ_CustomControl.LabelEx
    Friend WithEvents ImageButton2 As FZ_CustomControl.ImageButton
    Friend WithEvents LabelEx18 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx20 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCamParam As FZ_CustomControl.LabelEx
    Friend WithEvents tabMenu0 As System.Windows.Forms.TabPage
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents grpUserdataList As FZ_CustomControl.GroupPanel
    Friend WithEvents lbl_SetupData As FZ_CustomControl.LabelEx
    Friend WithEvents calbox_SetupData As FZ_CustomControl.CalculationBox
    Friend WithEvents btn_Clear As FZ_CustomControl.ImageButton
    Friend WithEvents listParam As System.Windows.Forms.ListView
    Friend WithEvents lblSetNo As FZ_CustomControl.LabelEx
    Friend WithEvents btn_Paste As FZ_CustomControl.ImageButton
    Friend WithEvents btn_Copy As FZ_CustomControl.ImageButton
    Friend WithEvents btnHelp As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents lbl_DataValueNow As FZ_CustomControl.LabelEx
    Friend WithEvents lbl_DataComNow As FZ_CustomControl.LabelEx
    Friend WithEvents lbl_DataValue As FZ_CustomControl.LabelEx
    Friend WithEvents lbl_DataCom As FZ_CustomControl.LabelEx
    Friend WithEvents lbl_ErrMsg_SetData As FZ_CustomControl.LabelEx
    Friend WithEvents lbl_ResDataNow As FZ_CustomControl.LabelEx
    Friend WithEvents lbl_ResData As FZ_CustomControl.LabelEx
    Friend WithEvents lbl_TestMes As FZ_CustomControl.LabelEx
    Friend WithEvents btn_TestMes As FZ_CustomControl.ImageButton
End Class
