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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tabPara = New System.Windows.Forms.TabPage
        Me.grpSettingType = New FZ_CustomControl.GroupPanel
        Me.rdoUnit = New FZ_CustomControl.RadioButtonEx
        Me.rdoCalc = New FZ_CustomControl.RadioButtonEx
        Me.grpValue = New FZ_CustomControl.GroupPanel
        Me.lblTHValue = New FZ_CustomControl.LabelEx
        Me.lblYValue = New FZ_CustomControl.LabelEx
        Me.lblXValue = New FZ_CustomControl.LabelEx
        Me.lblTH = New FZ_CustomControl.LabelEx
        Me.lblY = New FZ_CustomControl.LabelEx
        Me.lblX = New FZ_CustomControl.LabelEx
        Me.grpParam = New FZ_CustomControl.GroupPanel
        Me.calTH = New FZ_CustomControl.CalculationBox
        Me.calY = New FZ_CustomControl.CalculationBox
        Me.calX = New FZ_CustomControl.CalculationBox
        Me.lblTHSet = New FZ_CustomControl.LabelEx
        Me.lblYSet = New FZ_CustomControl.LabelEx
        Me.lblXSet = New FZ_CustomControl.LabelEx
        Me.btnHelp = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabPara.SuspendLayout()
        Me.grpSettingType.SuspendLayout()
        Me.grpValue.SuspendLayout()
        Me.grpParam.SuspendLayout()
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
        'tabPara
        '
        Me.tabPara.Controls.Add(Me.grpSettingType)
        Me.tabPara.Controls.Add(Me.grpValue)
        Me.tabPara.Controls.Add(Me.grpParam)
        Me.tabPara.Controls.Add(Me.btnHelp)
        Me.tabPara.Controls.Add(Me.btnCancel)
        Me.tabPara.Controls.Add(Me.btnOK)
        Me.tabPara.Location = New System.Drawing.Point(4, 23)
        Me.tabPara.Name = "tabPara"
        Me.tabPara.Size = New System.Drawing.Size(1016, 701)
        Me.tabPara.Text = "パラメータ設定"
        '
        'grpSettingType
        '
        Me.grpSettingType.Controls.Add(Me.rdoUnit)
        Me.grpSettingType.Controls.Add(Me.rdoCalc)
        Me.grpSettingType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSettingType.FrameWidth = 2
        Me.grpSettingType.Location = New System.Drawing.Point(13, 15)
        Me.grpSettingType.Name = "grpSettingType"
        Me.grpSettingType.Size = New System.Drawing.Size(345, 65)
        Me.grpSettingType.TextIdent = "SettingType"
        Me.grpSettingType.TitleColor = System.Drawing.Color.Black
        Me.grpSettingType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpSettingType.TitleText = "設定方法"
        Me.grpSettingType.TransparentBackground = True
        '
        'rdoUnit
        '
        Me.rdoUnit.DataIdent = "settingType"
        Me.rdoUnit.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.rdoUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoUnit.Location = New System.Drawing.Point(24, 30)
        Me.rdoUnit.Name = "rdoUnit"
        Me.rdoUnit.RefreshWindow = Nothing
        Me.rdoUnit.Size = New System.Drawing.Size(116, 20)
        Me.rdoUnit.TabIndex = 50
        Me.rdoUnit.Text = "直近ユニット"
        Me.rdoUnit.TextIdent = "Unit"
        Me.rdoUnit.TransparentBackground = True
        Me.rdoUnit.UnitNo = -1
        Me.rdoUnit.Value = 0
        '
        'rdoCalc
        '
        Me.rdoCalc.DataIdent = "settingType"
        Me.rdoCalc.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.rdoCalc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoCalc.Location = New System.Drawing.Point(188, 30)
        Me.rdoCalc.Name = "rdoCalc"
        Me.rdoCalc.RefreshWindow = Nothing
        Me.rdoCalc.Size = New System.Drawing.Size(98, 20)
        Me.rdoCalc.TabIndex = 51
        Me.rdoCalc.Text = "演算式"
        Me.rdoCalc.TextIdent = "Calc"
        Me.rdoCalc.TransparentBackground = True
        Me.rdoCalc.UnitNo = -1
        Me.rdoCalc.Value = 1
        '
        'grpValue
        '
        Me.grpValue.Controls.Add(Me.lblTHValue)
        Me.grpValue.Controls.Add(Me.lblYValue)
        Me.grpValue.Controls.Add(Me.lblXValue)
        Me.grpValue.Controls.Add(Me.lblTH)
        Me.grpValue.Controls.Add(Me.lblY)
        Me.grpValue.Controls.Add(Me.lblX)
        Me.grpValue.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpValue.FrameWidth = 2
        Me.grpValue.Location = New System.Drawing.Point(13, 418)
        Me.grpValue.Name = "grpValue"
        Me.grpValue.Size = New System.Drawing.Size(345, 115)
        Me.grpValue.TextIdent = "MeasData"
        Me.grpValue.TitleColor = System.Drawing.Color.Black
        Me.grpValue.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpValue.TitleText = "設定値"
        Me.grpValue.TransparentBackground = False
        '
        'lblTHValue
        '
        Me.lblTHValue.DataIdent = ""
        Me.lblTHValue.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblTHValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTHValue.Location = New System.Drawing.Point(109, 80)
        Me.lblTHValue.Name = "lblTHValue"
        Me.lblTHValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTHValue.RefreshWindow = Nothing
        Me.lblTHValue.Size = New System.Drawing.Size(219, 15)
        Me.lblTHValue.StopChangeEvent = True
        Me.lblTHValue.TabIndex = 12
        Me.lblTHValue.Text = "1.0000"
        Me.lblTHValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTHValue.TextIdent = ""
        Me.lblTHValue.TransparentBackground = True
        Me.lblTHValue.UnitNo = -1
        '
        'lblYValue
        '
        Me.lblYValue.DataIdent = ""
        Me.lblYValue.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblYValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblYValue.Location = New System.Drawing.Point(109, 56)
        Me.lblYValue.Name = "lblYValue"
        Me.lblYValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblYValue.RefreshWindow = Nothing
        Me.lblYValue.Size = New System.Drawing.Size(219, 15)
        Me.lblYValue.StopChangeEvent = True
        Me.lblYValue.TabIndex = 11
        Me.lblYValue.Text = "1.0000"
        Me.lblYValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblYValue.TextIdent = ""
        Me.lblYValue.TransparentBackground = True
        Me.lblYValue.UnitNo = -1
        '
        'lblXValue
        '
        Me.lblXValue.DataIdent = ""
        Me.lblXValue.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblXValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXValue.Location = New System.Drawing.Point(109, 32)
        Me.lblXValue.Name = "lblXValue"
        Me.lblXValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXValue.RefreshWindow = Nothing
        Me.lblXValue.Size = New System.Drawing.Size(219, 15)
        Me.lblXValue.StopChangeEvent = True
        Me.lblXValue.TabIndex = 10
        Me.lblXValue.Text = "1.0000"
        Me.lblXValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXValue.TextIdent = ""
        Me.lblXValue.TransparentBackground = True
        Me.lblXValue.UnitNo = -1
        '
        'lblTH
        '
        Me.lblTH.DataIdent = ""
        Me.lblTH.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblTH.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH.Location = New System.Drawing.Point(24, 80)
        Me.lblTH.Name = "lblTH"
        Me.lblTH.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH.RefreshWindow = Nothing
        Me.lblTH.Size = New System.Drawing.Size(79, 19)
        Me.lblTH.StopChangeEvent = True
        Me.lblTH.TabIndex = 9
        Me.lblTH.Text = "角度 :"
        Me.lblTH.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH.TextIdent = "Angle"
        Me.lblTH.TransparentBackground = True
        Me.lblTH.UnitNo = -1
        '
        'lblY
        '
        Me.lblY.DataIdent = ""
        Me.lblY.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblY.Location = New System.Drawing.Point(24, 56)
        Me.lblY.Name = "lblY"
        Me.lblY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblY.RefreshWindow = Nothing
        Me.lblY.Size = New System.Drawing.Size(79, 19)
        Me.lblY.StopChangeEvent = True
        Me.lblY.TabIndex = 7
        Me.lblY.Text = "位置Y :"
        Me.lblY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblY.TextIdent = "PosY"
        Me.lblY.TransparentBackground = True
        Me.lblY.UnitNo = -1
        '
        'lblX
        '
        Me.lblX.DataIdent = ""
        Me.lblX.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblX.Location = New System.Drawing.Point(24, 32)
        Me.lblX.Name = "lblX"
        Me.lblX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblX.RefreshWindow = Nothing
        Me.lblX.Size = New System.Drawing.Size(79, 19)
        Me.lblX.StopChangeEvent = True
        Me.lblX.TabIndex = 6
        Me.lblX.Text = "位置X :"
        Me.lblX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblX.TextIdent = "PosX"
        Me.lblX.TransparentBackground = True
        Me.lblX.UnitNo = -1
        '
        'grpParam
        '
        Me.grpParam.Controls.Add(Me.calTH)
        Me.grpParam.Controls.Add(Me.calY)
        Me.grpParam.Controls.Add(Me.calX)
        Me.grpParam.Controls.Add(Me.lblTHSet)
        Me.grpParam.Controls.Add(Me.lblYSet)
        Me.grpParam.Controls.Add(Me.lblXSet)
        Me.grpParam.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParam.FrameWidth = 2
        Me.grpParam.Location = New System.Drawing.Point(13, 86)
        Me.grpParam.Name = "grpParam"
        Me.grpParam.Size = New System.Drawing.Size(345, 131)
        Me.grpParam.TextIdent = "PosAngle"
        Me.grpParam.TitleColor = System.Drawing.Color.Black
        Me.grpParam.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpParam.TitleText = "位置角度"
        Me.grpParam.TransparentBackground = False
        '
        'calTH
        '
        Me.calTH.CalculateStr = ""
        Me.calTH.DataIdent = "setPosTH"
        Me.calTH.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.calTH.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calTH.Location = New System.Drawing.Point(109, 91)
        Me.calTH.MaxLength = 256
        Me.calTH.Name = "calTH"
        Me.calTH.RefreshWindow = Nothing
        Me.calTH.Size = New System.Drawing.Size(219, 20)
        Me.calTH.StopChangeEvent = True
        Me.calTH.TabIndex = 31
        Me.calTH.TextIdent = ""
        Me.calTH.TransparentBackground = True
        Me.calTH.UnitNo = -1
        '
        'calY
        '
        Me.calY.CalculateStr = ""
        Me.calY.DataIdent = "setPosY"
        Me.calY.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.calY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calY.Location = New System.Drawing.Point(109, 58)
        Me.calY.MaxLength = 256
        Me.calY.Name = "calY"
        Me.calY.RefreshWindow = Nothing
        Me.calY.Size = New System.Drawing.Size(219, 20)
        Me.calY.StopChangeEvent = True
        Me.calY.TabIndex = 30
        Me.calY.TextIdent = ""
        Me.calY.TransparentBackground = True
        Me.calY.UnitNo = -1
        '
        'calX
        '
        Me.calX.CalculateStr = ""
        Me.calX.DataIdent = "setPosX"
        Me.calX.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.calX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calX.Location = New System.Drawing.Point(109, 25)
        Me.calX.MaxLength = 256
        Me.calX.Name = "calX"
        Me.calX.RefreshWindow = Nothing
        Me.calX.Size = New System.Drawing.Size(219, 20)
        Me.calX.StopChangeEvent = True
        Me.calX.TabIndex = 29
        Me.calX.TextIdent = ""
        Me.calX.TransparentBackground = True
        Me.calX.UnitNo = -1
        '
        'lblTHSet
        '
        Me.lblTHSet.DataIdent = ""
        Me.lblTHSet.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblTHSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTHSet.Location = New System.Drawing.Point(24, 97)
        Me.lblTHSet.Name = "lblTHSet"
        Me.lblTHSet.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTHSet.RefreshWindow = Nothing
        Me.lblTHSet.Size = New System.Drawing.Size(79, 19)
        Me.lblTHSet.StopChangeEvent = True
        Me.lblTHSet.TabIndex = 9
        Me.lblTHSet.Text = "角度 :"
        Me.lblTHSet.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTHSet.TextIdent = "Angle"
        Me.lblTHSet.TransparentBackground = True
        Me.lblTHSet.UnitNo = -1
        '
        'lblYSet
        '
        Me.lblYSet.DataIdent = ""
        Me.lblYSet.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblYSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblYSet.Location = New System.Drawing.Point(24, 63)
        Me.lblYSet.Name = "lblYSet"
        Me.lblYSet.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblYSet.RefreshWindow = Nothing
        Me.lblYSet.Size = New System.Drawing.Size(79, 19)
        Me.lblYSet.StopChangeEvent = True
        Me.lblYSet.TabIndex = 7
        Me.lblYSet.Text = "位置Y :"
        Me.lblYSet.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblYSet.TextIdent = "PosY"
        Me.lblYSet.TransparentBackground = True
        Me.lblYSet.UnitNo = -1
        '
        'lblXSet
        '
        Me.lblXSet.DataIdent = ""
        Me.lblXSet.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblXSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXSet.Location = New System.Drawing.Point(24, 29)
        Me.lblXSet.Name = "lblXSet"
        Me.lblXSet.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXSet.RefreshWindow = Nothing
        Me.lblXSet.Size = New System.Drawing.Size(79, 19)
        Me.lblXSet.StopChangeEvent = True
        Me.lblXSet.TabIndex = 6
        Me.lblXSet.Text = "位置 X :"
        Me.lblXSet.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXSet.TextIdent = "PosX"
        Me.lblXSet.TransparentBackground = True
        Me.lblXSet.UnitNo = -1
        '
        'btnHelp
        '
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.NONE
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
        Me.btnHelp.TextIdent = "Help"
        Me.btnHelp.TransparentBackground = False
        Me.btnHelp.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.NONE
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
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.NONE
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
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabPara)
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
        Me.tabPara.ResumeLayout(False)
        Me.grpSettingType.ResumeLayout(False)
        Me.grpValue.ResumeLayout(False)
        Me.grpParam.ResumeLayout(False)
        Me.tcNormal.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tabPara As System.Windows.Forms.TabPage
    Friend WithEvents grpSettingType As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoUnit As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoCalc As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpValue As FZ_CustomControl.GroupPanel
    Friend WithEvents lblTHValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblYValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblXValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblTH As FZ_CustomControl.LabelEx
    Friend WithEvents lblY As FZ_CustomControl.LabelEx
    Friend WithEvents lblX As FZ_CustomControl.LabelEx
    Friend WithEvents grpParam As FZ_CustomControl.GroupPanel
    Friend WithEvents calTH As FZ_CustomControl.CalculationBox
    Friend WithEvents calY As FZ_CustomControl.CalculationBox
    Friend WithEvents calX As FZ_CustomControl.CalculationBox
    Friend WithEvents lblTHSet As FZ_CustomControl.LabelEx
    Friend WithEvents lblYSet As FZ_CustomControl.LabelEx
    Friend WithEvents lblXSet As FZ_CustomControl.LabelEx
    Friend WithEvents btnHelp As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
End Class
