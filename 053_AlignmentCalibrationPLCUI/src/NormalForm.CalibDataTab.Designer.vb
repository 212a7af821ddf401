Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        '
        'lblParaNum
        '
        Me.lblParaNum.RefreshWindow = Nothing
        Me.lblParaNum.Size = New System.Drawing.Size(204, 15)
        Me.lblParaNum.StopChangeEvent = True
        Me.lblParaNum.TabIndex = 42
        Me.lblParaNum.Text = "平行移動点数 ："
        Me.lblParaNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblParaNum.TextIdent = "lblParaNum"
        Me.lblParaNum.TransparentBackground = True
        Me.lblParaNum.UnitNo = -1
        '
        'valParaNum
        '
        Me.valParaNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.CLASSIC
        Me.valParaNum.DataIdent = "paraDataNum"
        Me.valParaNum.DataType = FZ_CustomControl.DATATYPE.TYPE_REAL
        Me.valParaNum.DecimalDigits = 0
        Me.valParaNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valParaNum.Interval = 100
        Me.valParaNum.Location = New System.Drawing.Point(234, 24)
        Me.valParaNum.MaxValue = 100.0R
        Me.valParaNum.MinValue = 2.0R
        Me.valParaNum.Name = "valParaNum"
        Me.valParaNum.PushChange = 1.0R
        Me.valParaNum.PushMargin = 500
        Me.valParaNum.RefreshWindow = Nothing
        Me.valParaNum.Size = New System.Drawing.Size(150, 25)
        Me.valParaNum.StopChangeEvent = True
        Me.valParaNum.TabIndex = 41
        Me.valParaNum.Text = "ValueSetControl1"
        Me.valParaNum.TextIdent = ""
        Me.valParaNum.TransparentBackground = True
        Me.valParaNum.UnitNo = -1
        Me.valParaNum.Value = 2.0R
        '
        'tabMenu3
        '
        Me.tabMenu3.Controls.Add(Me.grpDisplayData)
        Me.tabMenu3.Controls.Add(Me.grpSamplingData)
        Me.tabMenu3.Controls.Add(Me.grpCalibData)
        Me.tabMenu3.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu3.Name = "tabMenu3"
        Me.tabMenu3.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu3.TabIndex = 3
        Me.tabMenu3.Text = "演算結果確認"
        '
        'grpDisplayData
        '
        Me.grpDisplayData.Controls.Add(Me.lblDataNo)
        Me.grpDisplayData.Controls.Add(Me.valDataNo)
        Me.grpDisplayData.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDisplayData.FrameWidth = 2
        Me.grpDisplayData.Location = New System.Drawing.Point(13, 15)
        Me.grpDisplayData.Name = "grpDisplayData"
        Me.grpDisplayData.Size = New System.Drawing.Size(341, 63)
        Me.grpDisplayData.TabIndex = 0
        Me.grpDisplayData.TextIdent = "grpDisplayData"
        Me.grpDisplayData.TitleColor = System.Drawing.Color.Black
        Me.grpDisplayData.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDisplayData.TitleText = "表示設定"
        Me.grpDisplayData.TransparentBackground = False
        '
        'lblDataNo
        '
        Me.lblDataNo.DataIdent = ""
        Me.lblDataNo.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblDataNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataNo.Location = New System.Drawing.Point(13, 30)
        Me.lblDataNo.Name = "lblDataNo"
        Me.lblDataNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataNo.RefreshWindow = Nothing
        Me.lblDataNo.Size = New System.Drawing.Size(150, 15)
        Me.lblDataNo.StopChangeEvent = True
        Me.lblDataNo.TabIndex = 42
        Me.lblDataNo.Text = "表示データ番号 ："
        Me.lblDataNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataNo.TextIdent = "lblDataNo"
        Me.lblDataNo.TransparentBackground = True
        Me.lblDataNo.UnitNo = -1
        '
        'valDataNo
        '
        Me.valDataNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.CLASSIC
        Me.valDataNo.DataIdent = "calibDispDataNo"
        Me.valDataNo.DataType = FZ_CustomControl.DATATYPE.TYPE_BOOL
        Me.valDataNo.DecimalDigits = 0
        Me.valDataNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valDataNo.Interval = 100
        Me.valDataNo.Location = New System.Drawing.Point(170, 25)
        Me.valDataNo.MaxValue = 7.0R
        Me.valDataNo.MinValue = 0.0R
        Me.valDataNo.Name = "valDataNo"
        Me.valDataNo.PushChange = 1.0R
        Me.valDataNo.PushMargin = 500
        Me.valDataNo.RefreshWindow = Nothing
        Me.valDataNo.Size = New System.Drawing.Size(150, 25)
        Me.valDataNo.StopChangeEvent = True
        Me.valDataNo.TabIndex = 41
        Me.valDataNo.Text = "ValueSetControl1"
        Me.valDataNo.TextIdent = ""
        Me.valDataNo.TransparentBackground = True
        Me.valDataNo.UnitNo = -1
        Me.valDataNo.Value = 0.0R
        '
        'grpSamplingData
        '
        Me.grpSamplingData.Controls.Add(Me.btnStepCounterClear)
        Me.grpSamplingData.Controls.Add(Me.lblScheduleDisplay)
        Me.grpSamplingData.Controls.Add(Me.lstSamplingData)
        Me.grpSamplingData.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSamplingData.FrameWidth = 2
        Me.grpSamplingData.Location = New System.Drawing.Point(13, 368)
        Me.grpSamplingData.Name = "grpSamplingData"
        Me.grpSamplingData.Size = New System.Drawing.Size(957, DISP_HEIGHT)
        Me.grpSamplingData.TabIndex = 1
        Me.grpSamplingData.TextIdent = "grpSamplingData"
        Me.grpSamplingData.TitleColor = System.Drawing.Color.Black
        Me.grpSamplingData.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpSamplingData.TitleText = "サンプリングデータ一覧表示"
        Me.grpSamplingData.TransparentBackground = False
        '
        'btnStepCounterClear
        '
        Me.btnStepCounterClear.BorderColor = System.Drawing.Color.Empty
        Me.btnStepCounterClear.ButtonStyle = FZ_CustomControl.ButtonStyle.RECTANGLE
        Me.btnStepCounterClear.DataIdent = "stepCounterClear"
        Me.btnStepCounterClear.DataType = FZ_CustomControl.DATATYPE.TYPE_BOOL
        Me.btnStepCounterClear.DropDownMenu = Nothing
        Me.btnStepCounterClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnStepCounterClear.Icon = Nothing
        Me.btnStepCounterClear.IconDisabled = Nothing
        Me.btnStepCounterClear.ImageDisabled = Nothing
        Me.btnStepCounterClear.ImageEnabledOFF = Nothing
        Me.btnStepCounterClear.ImageEnabledON = Nothing
        Me.btnStepCounterClear.Location = New System.Drawing.Point(327, 218)
        Me.btnStepCounterClear.Name = "btnStepCounterClear"
        Me.btnStepCounterClear.RefreshWindow = Nothing
        Me.btnStepCounterClear.Size = New System.Drawing.Size(133, 40)
        Me.btnStepCounterClear.StopChangeEvent = True
        Me.btnStepCounterClear.TabIndex = 56
        Me.btnStepCounterClear.Text = "次回計測対象クリア"
        Me.btnStepCounterClear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnStepCounterClear.TextIdent = "btnStepCounterClear"
        Me.btnStepCounterClear.TransparentBackground = True
        Me.btnStepCounterClear.UnitNo = -1
        '
        'lblScheduleDisplay
        '
        Me.lblScheduleDisplay.DataIdent = ""
        Me.lblScheduleDisplay.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblScheduleDisplay.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScheduleDisplay.Location = New System.Drawing.Point(25, 230)
        Me.lblScheduleDisplay.Name = "lblScheduleDisplay"
        Me.lblScheduleDisplay.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScheduleDisplay.RefreshWindow = Nothing
        Me.lblScheduleDisplay.Size = New System.Drawing.Size(295, 20)
        Me.lblScheduleDisplay.StopChangeEvent = True
        Me.lblScheduleDisplay.TabIndex = 64
        Me.lblScheduleDisplay.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScheduleDisplay.TextIdent = ""
        Me.lblScheduleDisplay.TransparentBackground = True
        Me.lblScheduleDisplay.UnitNo = -1
        '
        'lstSamplingData
        '
        Me.lstSamplingData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lstSamplingData.Location = New System.Drawing.Point(25, 30)
        Me.lstSamplingData.Name = "lstSamplingData"
        Me.lstSamplingData.Size = New System.Drawing.Size(905, 177)
        Me.lstSamplingData.TabIndex = 60
        Me.lstSamplingData.UseCompatibleStateImageBehavior = False
        Me.lstSamplingData.View = System.Windows.Forms.View.Details
        '
        'grpCalibData
        '
        Me.grpCalibData.Controls.Add(Me.lblAlreadyEdit)
        Me.grpCalibData.Controls.Add(Me.numF)
        Me.grpCalibData.Controls.Add(Me.numE)
        Me.grpCalibData.Controls.Add(Me.btnEdit)
        Me.grpCalibData.Controls.Add(Me.numD)
        Me.grpCalibData.Controls.Add(Me.numA)
        Me.grpCalibData.Controls.Add(Me.lblDataA)
        Me.grpCalibData.Controls.Add(Me.numC)
        Me.grpCalibData.Controls.Add(Me.numB)
        Me.grpCalibData.Controls.Add(Me.lblDataAngleXY)
        Me.grpCalibData.Controls.Add(Me.lblDataAngleX)
        Me.grpCalibData.Controls.Add(Me.lblDataAngleY)
        Me.grpCalibData.Controls.Add(Me.lblAngleXY)
        Me.grpCalibData.Controls.Add(Me.lblAngleX)
        Me.grpCalibData.Controls.Add(Me.lblAngleY)
        Me.grpCalibData.Controls.Add(Me.lblDataF)
        Me.grpCalibData.Controls.Add(Me.lblDataD)
        Me.grpCalibData.Controls.Add(Me.lblDataE)
        Me.grpCalibData.Controls.Add(Me.lblF)
        Me.grpCalibData.Controls.Add(Me.lblD)
        Me.grpCalibData.Controls.Add(Me.lblE)
        Me.grpCalibData.Controls.Add(Me.lblDataCenterY)
        Me.grpCalibData.Controls.Add(Me.lblCenterY)
        Me.grpCalibData.Controls.Add(Me.lblDataCenterX)
        Me.grpCalibData.Controls.Add(Me.lblDataScaleX)
        Me.grpCalibData.Controls.Add(Me.lblDataScaleY)
        Me.grpCalibData.Controls.Add(Me.lblCenterX)
        Me.grpCalibData.Controls.Add(Me.lblScaleX)
        Me.grpCalibData.Controls.Add(Me.lblScaleY)
        Me.grpCalibData.Controls.Add(Me.lblDataC)
        Me.grpCalibData.Controls.Add(Me.lblDataB)
        Me.grpCalibData.Controls.Add(Me.lblC)
        Me.grpCalibData.Controls.Add(Me.lblA)
        Me.grpCalibData.Controls.Add(Me.lblB)
        Me.grpCalibData.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCalibData.FrameWidth = 2
        Me.grpCalibData.Location = New System.Drawing.Point(13, 85)
        Me.grpCalibData.Name = "grpCalibData"
        Me.grpCalibData.Size = New System.Drawing.Size(483, 276)
        Me.grpCalibData.TabIndex = 2
        Me.grpCalibData.TextIdent = "grpCalibData"
        Me.grpCalibData.TitleColor = System.Drawing.Color.Black
        Me.grpCalibData.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCalibData.TitleText = "キャリブレーションデータ"
        Me.grpCalibData.TransparentBackground = False
        '
        'lblAlreadyEdit
        '
        Me.lblAlreadyEdit.DataIdent = ""
        Me.lblAlreadyEdit.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblAlreadyEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblAlreadyEdit.ForeColor = System.Drawing.Color.Red
        Me.lblAlreadyEdit.Location = New System.Drawing.Point(13, 237)
        Me.lblAlreadyEdit.Name = "lblAlreadyEdit"
        Me.lblAlreadyEdit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAlreadyEdit.RefreshWindow = Nothing
        Me.lblAlreadyEdit.Size = New System.Drawing.Size(230, 20)
        Me.lblAlreadyEdit.StopChangeEvent = True
        Me.lblAlreadyEdit.TabIndex = 63
        Me.lblAlreadyEdit.Text = "このデータは直接編集されました"
        Me.lblAlreadyEdit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAlreadyEdit.TextIdent = "lblAlreadyEdit"
        Me.lblAlreadyEdit.TransparentBackground = True
        Me.lblAlreadyEdit.UnitNo = -1
        '
        'numF
        '
        Me.numF.BackColor = System.Drawing.SystemColors.Window
        Me.numF.DataIdent = "calibParamF_0"
        Me.numF.DataType = FZ_CustomControl.DATATYPE.TYPE_REAL
        Me.numF.DecimalDigits = 6
        Me.numF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numF.ForeColor = System.Drawing.Color.Black
        Me.numF.Location = New System.Drawing.Point(339, 84)
        Me.numF.MaxValue = 99999.999999R
        Me.numF.Measurement = 0.0R
        Me.numF.MinValue = -99999.999999R
        Me.numF.Name = "numF"
        Me.numF.RefreshWindow = Nothing
        Me.numF.Size = New System.Drawing.Size(121, 20)
        Me.numF.StopChangeEvent = True
        Me.numF.TabIndex = 62
        Me.numF.TextIdent = ""
        Me.numF.TransparentBackground = False
        Me.numF.UnitNo = -1
        Me.numF.Value = 0.0R
        Me.numF.Visible = False
        '
        'numE
        '
        Me.numE.BackColor = System.Drawing.SystemColors.Window
        Me.numE.DataIdent = "calibParamE_0"
        Me.numE.DataType = FZ_CustomControl.DATATYPE.TYPE_REAL
        Me.numE.DecimalDigits = 6
        Me.numE.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numE.ForeColor = System.Drawing.Color.Black
        Me.numE.Location = New System.Drawing.Point(339, 54)
        Me.numE.MaxValue = 99999.999999R
        Me.numE.Measurement = 0.0R
        Me.numE.MinValue = -99999.999999R
        Me.numE.Name = "numE"
        Me.numE.RefreshWindow = Nothing
        Me.numE.Size = New System.Drawing.Size(121, 20)
        Me.numE.StopChangeEvent = True
        Me.numE.TabIndex = 62
        Me.numE.TextIdent = ""
        Me.numE.TransparentBackground = False
        Me.numE.UnitNo = -1
        Me.numE.Value = 0.0R
        Me.numE.Visible = False
        '
        'btnEdit
        '
        Me.btnEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.RECTANGLE
        Me.btnEdit.DataIdent = "calibEditEnable"
        Me.btnEdit.DataType = FZ_CustomControl.DATATYPE.TYPE_BOOL
        Me.btnEdit.DropDownMenu = Nothing
        Me.btnEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnEdit.Icon = Nothing
        Me.btnEdit.IconDisabled = Nothing
        Me.btnEdit.ImageDisabled = Nothing
        Me.btnEdit.ImageEnabledOFF = Nothing
        Me.btnEdit.ImageEnabledON = Nothing
        Me.btnEdit.Location = New System.Drawing.Point(340, 225)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.RefreshWindow = Nothing
        Me.btnEdit.Size = New System.Drawing.Size(120, 40)
        Me.btnEdit.StopChangeEvent = True
        Me.btnEdit.TabIndex = 54
        Me.btnEdit.Text = "直接編集有効"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEdit.TextIdent = "btnEditEnable"
        Me.btnEdit.TransparentBackground = True
        Me.btnEdit.UnitNo = -1
        '
        'numD
        '
        Me.numD.BackColor = System.Drawing.SystemColors.Window
        Me.numD.DataIdent = "calibParamD_0"
        Me.numD.DataType = FZ_CustomControl.DATATYPE.TYPE_REAL
        Me.numD.DecimalDigits = 6
        Me.numD.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numD.ForeColor = System.Drawing.Color.Black
        Me.numD.Location = New System.Drawing.Point(339, 24)
        Me.numD.MaxValue = 99999.999999R
        Me.numD.Measurement = 0.0R
        Me.numD.MinValue = -99999.999999R
        Me.numD.Name = "numD"
        Me.numD.RefreshWindow = Nothing
        Me.numD.Size = New System.Drawing.Size(121, 20)
        Me.numD.StopChangeEvent = True
        Me.numD.TabIndex = 62
        Me.numD.TextIdent = ""
        Me.numD.TransparentBackground = False
        Me.numD.UnitNo = -1
        Me.numD.Value = 0.0R
        Me.numD.Visible = False
        '
        'numA
        '
        Me.numA.BackColor = System.Drawing.SystemColors.Window
        Me.numA.DataIdent = "calibParamA_0"
        Me.numA.DataType = FZ_CustomControl.DATATYPE.TYPE_REAL
        Me.numA.DecimalDigits = 6
        Me.numA.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numA.ForeColor = System.Drawing.Color.Black
        Me.numA.Location = New System.Drawing.Point(109, 24)
        Me.numA.MaxValue = 99999.999999R
        Me.numA.Measurement = 0.0R
        Me.numA.MinValue = -99999.999999R
        Me.numA.Name = "numA"
        Me.numA.RefreshWindow = Nothing
        Me.numA.Size = New System.Drawing.Size(121, 20)
        Me.numA.StopChangeEvent = True
        Me.numA.TabIndex = 62
        Me.numA.TextIdent = ""
        Me.numA.TransparentBackground = False
        Me.numA.UnitNo = -1
        Me.numA.Value = 0.0R
        Me.numA.Visible = False
        '
        'lblDataA
        '
        Me.lblDataA.DataIdent = ""
        Me.lblDataA.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblDataA.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataA.Location = New System.Drawing.Point(109, 27)
        Me.lblDataA.Name = "lblDataA"
        Me.lblDataA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataA.RefreshWindow = Nothing
        Me.lblDataA.Size = New System.Drawing.Size(100, 20)
        Me.lblDataA.StopChangeEvent = True
        Me.lblDataA.TabIndex = 16
        Me.lblDataA.Text = "1.000000"
        Me.lblDataA.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDataA.TextIdent = ""
        Me.lblDataA.TransparentBackground = True
        Me.lblDataA.UnitNo = -1
        '
        'numC
        '
        Me.numC.BackColor = System.Drawing.SystemColors.Window
        Me.numC.DataIdent = "calibParamC_0"
        Me.numC.DataType = FZ_CustomControl.DATATYPE.TYPE_REAL
        Me.numC.DecimalDigits = 6
        Me.numC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numC.ForeColor = System.Drawing.Color.Black
        Me.numC.Location = New System.Drawing.Point(109, 84)
        Me.numC.MaxValue = 99999.999999R
        Me.numC.Measurement = 0.0R
        Me.numC.MinValue = -99999.999999R
        Me.numC.Name = "numC"
        Me.numC.RefreshWindow = Nothing
        Me.numC.Size = New System.Drawing.Size(121, 20)
        Me.numC.StopChangeEvent = True
        Me.numC.TabIndex = 62
        Me.numC.TextIdent = ""
        Me.numC.TransparentBackground = False
        Me.numC.UnitNo = -1
        Me.numC.Value = 0.0R
        Me.numC.Visible = False
        '
        'numB
        '
        Me.numB.BackColor = System.Drawing.SystemColors.Window
        Me.numB.DataIdent = "calibParamB_0"
        Me.numB.DataType = FZ_CustomControl.DATATYPE.TYPE_REAL
        Me.numB.DecimalDigits = 6
        Me.numB.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numB.ForeColor = System.Drawing.Color.Black
        Me.numB.Location = New System.Drawing.Point(109, 54)
        Me.numB.MaxValue = 99999.999999R
        Me.numB.Measurement = 0.0R
        Me.numB.MinValue = -99999.999999R
        Me.numB.Name = "numB"
        Me.numB.RefreshWindow = Nothing
        Me.numB.Size = New System.Drawing.Size(121, 20)
        Me.numB.StopChangeEvent = True
        Me.numB.TabIndex = 62
        Me.numB.TextIdent = ""
        Me.numB.TransparentBackground = False
        Me.numB.UnitNo = -1
        Me.numB.Value = 0.0R
        Me.numB.Visible = False
        '
        'lblDataAngleXY
        '
        Me.lblDataAngleXY.DataIdent = ""
        Me.lblDataAngleXY.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblDataAngleXY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataAngleXY.Location = New System.Drawing.Point(339, 177)
        Me.lblDataAngleXY.Name = "lblDataAngleXY"
        Me.lblDataAngleXY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataAngleXY.RefreshWindow = Nothing
        Me.lblDataAngleXY.Size = New System.Drawing.Size(100, 20)
        Me.lblDataAngleXY.StopChangeEvent = True
        Me.lblDataAngleXY.TabIndex = 47
        Me.lblDataAngleXY.Text = "0.000000"
        Me.lblDataAngleXY.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDataAngleXY.TextIdent = ""
        Me.lblDataAngleXY.TransparentBackground = True
        Me.lblDataAngleXY.UnitNo = -1
        '
        'lblDataAngleX
        '
        Me.lblDataAngleX.DataIdent = ""
        Me.lblDataAngleX.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblDataAngleX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataAngleX.Location = New System.Drawing.Point(339, 117)
        Me.lblDataAngleX.Name = "lblDataAngleX"
        Me.lblDataAngleX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataAngleX.RefreshWindow = Nothing
        Me.lblDataAngleX.Size = New System.Drawing.Size(100, 20)
        Me.lblDataAngleX.StopChangeEvent = True
        Me.lblDataAngleX.TabIndex = 45
        Me.lblDataAngleX.Text = "1.000000"
        Me.lblDataAngleX.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDataAngleX.TextIdent = ""
        Me.lblDataAngleX.TransparentBackground = True
        Me.lblDataAngleX.UnitNo = -1
        '
        'lblDataAngleY
        '
        Me.lblDataAngleY.DataIdent = ""
        Me.lblDataAngleY.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblDataAngleY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataAngleY.Location = New System.Drawing.Point(339, 147)
        Me.lblDataAngleY.Name = "lblDataAngleY"
        Me.lblDataAngleY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataAngleY.RefreshWindow = Nothing
        Me.lblDataAngleY.Size = New System.Drawing.Size(100, 20)
        Me.lblDataAngleY.StopChangeEvent = True
        Me.lblDataAngleY.TabIndex = 46
        Me.lblDataAngleY.Text = "0.000000"
        Me.lblDataAngleY.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDataAngleY.TextIdent = ""
        Me.lblDataAngleY.TransparentBackground = True
        Me.lblDataAngleY.UnitNo = -1
        '
        'lblAngleXY
        '
        Me.lblAngleXY.DataIdent = ""
        Me.lblAngleXY.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblAngleXY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAngleXY.Location = New System.Drawing.Point(243, 177)
        Me.lblAngleXY.Name = "lblAngleXY"
        Me.lblAngleXY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleXY.RefreshWindow = Nothing
        Me.lblAngleXY.Size = New System.Drawing.Size(85, 20)
        Me.lblAngleXY.StopChangeEvent = True
        Me.lblAngleXY.TabIndex = 44
        Me.lblAngleXY.Text = "XY軸角度："
        Me.lblAngleXY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngleXY.TextIdent = "lblAngleXY"
        Me.lblAngleXY.TransparentBackground = True
        Me.lblAngleXY.UnitNo = -1
        '
        'lblAngleX
        '
        Me.lblAngleX.DataIdent = ""
        Me.lblAngleX.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblAngleX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAngleX.Location = New System.Drawing.Point(243, 117)
        Me.lblAngleX.Name = "lblAngleX"
        Me.lblAngleX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleX.RefreshWindow = Nothing
        Me.lblAngleX.Size = New System.Drawing.Size(85, 20)
        Me.lblAngleX.StopChangeEvent = True
        Me.lblAngleX.TabIndex = 42
        Me.lblAngleX.Text = "X軸角度："
        Me.lblAngleX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngleX.TextIdent = "lblAngleX"
        Me.lblAngleX.TransparentBackground = True
        Me.lblAngleX.UnitNo = -1
        '
        'lblAngleY
        '
        Me.lblAngleY.DataIdent = ""
        Me.lblAngleY.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblAngleY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAngleY.Location = New System.Drawing.Point(243, 147)
        Me.lblAngleY.Name = "lblAngleY"
        Me.lblAngleY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleY.RefreshWindow = Nothing
        Me.lblAngleY.Size = New System.Drawing.Size(85, 20)
        Me.lblAngleY.StopChangeEvent = True
        Me.lblAngleY.TabIndex = 43
        Me.lblAngleY.Text = "Y軸角度："
        Me.lblAngleY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngleY.TextIdent = "lblAngleY"
        Me.lblAngleY.TransparentBackground = True
        Me.lblAngleY.UnitNo = -1
        '
        'lblDataF
        '
        Me.lblDataF.DataIdent = ""
        Me.lblDataF.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblDataF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataF.Location = New System.Drawing.Point(339, 87)
        Me.lblDataF.Name = "lblDataF"
        Me.lblDataF.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataF.RefreshWindow = Nothing
        Me.lblDataF.Size = New System.Drawing.Size(100, 20)
        Me.lblDataF.StopChangeEvent = True
        Me.lblDataF.TabIndex = 41
        Me.lblDataF.Text = "0.000000"
        Me.lblDataF.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDataF.TextIdent = ""
        Me.lblDataF.TransparentBackground = True
        Me.lblDataF.UnitNo = -1
        '
        'lblDataD
        '
        Me.lblDataD.DataIdent = ""
        Me.lblDataD.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblDataD.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataD.Location = New System.Drawing.Point(339, 27)
        Me.lblDataD.Name = "lblDataD"
        Me.lblDataD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataD.RefreshWindow = Nothing
        Me.lblDataD.Size = New System.Drawing.Size(100, 20)
        Me.lblDataD.StopChangeEvent = True
        Me.lblDataD.TabIndex = 39
        Me.lblDataD.Text = "1.000000"
        Me.lblDataD.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDataD.TextIdent = ""
        Me.lblDataD.TransparentBackground = True
        Me.lblDataD.UnitNo = -1
        '
        'lblDataE
        '
        Me.lblDataE.DataIdent = ""
        Me.lblDataE.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblDataE.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataE.Location = New System.Drawing.Point(339, 57)
        Me.lblDataE.Name = "lblDataE"
        Me.lblDataE.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataE.RefreshWindow = Nothing
        Me.lblDataE.Size = New System.Drawing.Size(100, 20)
        Me.lblDataE.StopChangeEvent = True
        Me.lblDataE.TabIndex = 40
        Me.lblDataE.Text = "0.000000"
        Me.lblDataE.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDataE.TextIdent = ""
        Me.lblDataE.TransparentBackground = True
        Me.lblDataE.UnitNo = -1
        '
        'lblF
        '
        Me.lblF.DataIdent = ""
        Me.lblF.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblF.Location = New System.Drawing.Point(243, 87)
        Me.lblF.Name = "lblF"
        Me.lblF.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblF.RefreshWindow = Nothing
        Me.lblF.Size = New System.Drawing.Size(62, 20)
        Me.lblF.StopChangeEvent = True
        Me.lblF.TabIndex = 38
        Me.lblF.Text = "F："
        Me.lblF.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblF.TextIdent = "lblF"
        Me.lblF.TransparentBackground = True
        Me.lblF.UnitNo = -1
        '
        'lblD
        '
        Me.lblD.DataIdent = ""
        Me.lblD.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblD.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblD.Location = New System.Drawing.Point(243, 27)
        Me.lblD.Name = "lblD"
        Me.lblD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblD.RefreshWindow = Nothing
        Me.lblD.Size = New System.Drawing.Size(62, 20)
        Me.lblD.StopChangeEvent = True
        Me.lblD.TabIndex = 36
        Me.lblD.Text = "D："
        Me.lblD.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblD.TextIdent = "lblD"
        Me.lblD.TransparentBackground = True
        Me.lblD.UnitNo = -1
        '
        'lblE
        '
        Me.lblE.DataIdent = ""
        Me.lblE.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblE.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblE.Location = New System.Drawing.Point(243, 57)
        Me.lblE.Name = "lblE"
        Me.lblE.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE.RefreshWindow = Nothing
        Me.lblE.Size = New System.Drawing.Size(62, 20)
        Me.lblE.StopChangeEvent = True
        Me.lblE.TabIndex = 37
        Me.lblE.Text = "E："
        Me.lblE.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE.TextIdent = "lblE"
        Me.lblE.TransparentBackground = True
        Me.lblE.UnitNo = -1
        '
        'lblDataCenterY
        '
        Me.lblDataCenterY.DataIdent = ""
        Me.lblDataCenterY.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblDataCenterY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataCenterY.Location = New System.Drawing.Point(109, 207)
        Me.lblDataCenterY.Name = "lblDataCenterY"
        Me.lblDataCenterY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataCenterY.RefreshWindow = Nothing
        Me.lblDataCenterY.Size = New System.Drawing.Size(100, 20)
        Me.lblDataCenterY.StopChangeEvent = True
        Me.lblDataCenterY.TabIndex = 35
        Me.lblDataCenterY.Text = "0.000000"
        Me.lblDataCenterY.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDataCenterY.TextIdent = ""
        Me.lblDataCenterY.TransparentBackground = True
        Me.lblDataCenterY.UnitNo = -1
        '
        'lblCenterY
        '
        Me.lblCenterY.DataIdent = ""
        Me.lblCenterY.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblCenterY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCenterY.Location = New System.Drawing.Point(13, 207)
        Me.lblCenterY.Name = "lblCenterY"
        Me.lblCenterY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterY.RefreshWindow = Nothing
        Me.lblCenterY.Size = New System.Drawing.Size(100, 20)
        Me.lblCenterY.StopChangeEvent = True
        Me.lblCenterY.TabIndex = 34
        Me.lblCenterY.Text = "原点Y："
        Me.lblCenterY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterY.TextIdent = "lblCenterY"
        Me.lblCenterY.TransparentBackground = True
        Me.lblCenterY.UnitNo = -1
        '
        'lblDataCenterX
        '
        Me.lblDataCenterX.DataIdent = ""
        Me.lblDataCenterX.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblDataCenterX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataCenterX.Location = New System.Drawing.Point(109, 177)
        Me.lblDataCenterX.Name = "lblDataCenterX"
        Me.lblDataCenterX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataCenterX.RefreshWindow = Nothing
        Me.lblDataCenterX.Size = New System.Drawing.Size(100, 20)
        Me.lblDataCenterX.StopChangeEvent = True
        Me.lblDataCenterX.TabIndex = 30
        Me.lblDataCenterX.Text = "0.000000"
        Me.lblDataCenterX.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDataCenterX.TextIdent = ""
        Me.lblDataCenterX.TransparentBackground = True
        Me.lblDataCenterX.UnitNo = -1
        '
        'lblDataScaleX
        '
        Me.lblDataScaleX.DataIdent = ""
        Me.lblDataScaleX.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblDataScaleX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataScaleX.Location = New System.Drawing.Point(109, 117)
        Me.lblDataScaleX.Name = "lblDataScaleX"
        Me.lblDataScaleX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataScaleX.RefreshWindow = Nothing
        Me.lblDataScaleX.Size = New System.Drawing.Size(100, 20)
        Me.lblDataScaleX.StopChangeEvent = True
        Me.lblDataScaleX.TabIndex = 28
        Me.lblDataScaleX.Text = "1.000000"
        Me.lblDataScaleX.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDataScaleX.TextIdent = ""
        Me.lblDataScaleX.TransparentBackground = True
        Me.lblDataScaleX.UnitNo = -1
        '
        'lblDataScaleY
        '
        Me.lblDataScaleY.DataIdent = ""
        Me.lblDataScaleY.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE
        Me.lblDataScaleY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataScaleY.Location = New System.Drawing.Point(109, 147)
        Me.lblDataScaleY.Name = "lblDataScaleY"
        Me.lblDataScaleY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataScaleY.RefreshWindow = Nothing
        Me.lblDataScaleY.Size = New System.Drawing.Size(100, 20)
    End Sub

End Class
