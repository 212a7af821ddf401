<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NumBox_setting
    Inherits FZ_PanDA.FZ_PanDA_MDIBase_Setting

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpControl = New FZ_CustomControl.GroupPanel
        Me.lbOptionEventParam = New FZ_CustomControl.LabelEx
        Me.lvOptionEventParamList = New System.Windows.Forms.ListView
        Me.OpEventParamNoCol = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.OpEventFuncCol = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lblOptionEvent = New FZ_CustomControl.LabelEx
        Me.lblControlID = New FZ_CustomControl.LabelEx
        Me.tbOptionEventList = New System.Windows.Forms.TextBox
        Me.nbControlID = New FZ_CustomControl.NumericBox
        Me.lblDataIdent = New FZ_CustomControl.LabelEx
        Me.skIdent = New FZ_CustomControl.SoftKeyboard
        Me.grpDataSet = New FZ_CustomControl.GroupPanel
        Me.cbSystemDataIdent0 = New System.Windows.Forms.ComboBox
        Me.lblSystemIdent0 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMin = New FZ_CustomControl.LabelEx
        Me.nbDigits = New FZ_CustomControl.NumericBox
        Me.skDataJudgeMin = New FZ_CustomControl.SoftKeyboard
        Me.lblDecimalDigits = New FZ_CustomControl.LabelEx
        Me.lblJudgeMax = New FZ_CustomControl.LabelEx
        Me.cbMacroType = New System.Windows.Forms.ComboBox
        Me.skUnitIdent = New FZ_CustomControl.SoftKeyboard
        Me.skDataJudgeMax = New FZ_CustomControl.SoftKeyboard
        Me.lblMacroType = New FZ_CustomControl.LabelEx
        Me.lblUnitName = New FZ_CustomControl.LabelEx
        Me.lblVariable = New FZ_CustomControl.LabelEx
        Me.grpOperationSet = New FZ_CustomControl.GroupPanel
        Me.skEditCallback = New FZ_CustomControl.SoftKeyboard
        Me.lblEditCallback = New FZ_CustomControl.LabelEx
        Me.grpState = New FZ_CustomControl.GroupPanel
        Me.VarZOrder = New VariableManager.Control.VariableSet
        Me.lblZOrder = New FZ_CustomControl.LabelEx
        Me.varSystem = New VariableSet
        Me.varScene = New VariableSet
        Me.grpControl.SuspendLayout()
        Me.grpDataSet.SuspendLayout()
        Me.grpOperationSet.SuspendLayout()
        Me.grpState.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(688, 296)
        Me.btnCancel.StopChangeEvent = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(607, 296)
        Me.btnOK.StopChangeEvent = False
        '
        'grpControl
        '
        Me.grpControl.BackColor = System.Drawing.SystemColors.Control
        Me.grpControl.Controls.Add(Me.lbOptionEventParam)
        Me.grpControl.Controls.Add(Me.lvOptionEventParamList)
        Me.grpControl.Controls.Add(Me.lblOptionEvent)
        Me.grpControl.Controls.Add(Me.lblControlID)
        Me.grpControl.Controls.Add(Me.tbOptionEventList)
        Me.grpControl.Controls.Add(Me.nbControlID)
        Me.grpControl.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpControl.FrameWidth = 2
        Me.grpControl.Location = New System.Drawing.Point(392, 72)
        Me.grpControl.Name = "grpControl"
        Me.grpControl.Size = New System.Drawing.Size(373, 210)
        Me.grpControl.TabIndex = 42
        Me.grpControl.TextIdent = ""
        Me.grpControl.TitleColor = System.Drawing.Color.Black
        Me.grpControl.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpControl.TitleText = "Control"
        Me.grpControl.TransparentBackground = False
        '
        'lbOptionEventParam
        '
        Me.lbOptionEventParam.BackColor = System.Drawing.SystemColors.Control
        Me.lbOptionEventParam.DataIdent = ""
        Me.lbOptionEventParam.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lbOptionEventParam.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbOptionEventParam.Location = New System.Drawing.Point(14, 49)
        Me.lbOptionEventParam.Name = "lbOptionEventParam"
        Me.lbOptionEventParam.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbOptionEventParam.RefreshWindow = Nothing
        Me.lbOptionEventParam.Size = New System.Drawing.Size(124, 20)
        Me.lbOptionEventParam.StopChangeEvent = True
        Me.lbOptionEventParam.TabIndex = 20
        Me.lbOptionEventParam.Text = "Option Event Param"
        Me.lbOptionEventParam.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbOptionEventParam.TextIdent = ""
        Me.lbOptionEventParam.TransparentBackground = True
        Me.lbOptionEventParam.UnitNo = -1
        '
        'lvOptionEventParamList
        '
        Me.lvOptionEventParamList.BackColor = System.Drawing.SystemColors.Control
        Me.lvOptionEventParamList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.OpEventParamNoCol, Me.OpEventFuncCol})
        Me.lvOptionEventParamList.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lvOptionEventParamList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvOptionEventParamList.Location = New System.Drawing.Point(113, 72)
        Me.lvOptionEventParamList.MultiSelect = False
        Me.lvOptionEventParamList.Name = "lvOptionEventParamList"
        Me.lvOptionEventParamList.Size = New System.Drawing.Size(246, 94)
        Me.lvOptionEventParamList.TabIndex = 19
        Me.lvOptionEventParamList.UseCompatibleStateImageBehavior = False
        Me.lvOptionEventParamList.View = System.Windows.Forms.View.Details
        '
        'OpEventParamNoCol
        '
        Me.OpEventParamNoCol.Width = 110
        '
        'OpEventFuncCol
        '
        Me.OpEventFuncCol.Width = 124
        '
        'lblOptionEvent
        '
        Me.lblOptionEvent.BackColor = System.Drawing.SystemColors.Control
        Me.lblOptionEvent.DataIdent = ""
        Me.lblOptionEvent.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblOptionEvent.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOptionEvent.Location = New System.Drawing.Point(14, 23)
        Me.lblOptionEvent.Name = "lblOptionEvent"
        Me.lblOptionEvent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOptionEvent.RefreshWindow = Nothing
        Me.lblOptionEvent.Size = New System.Drawing.Size(119, 20)
        Me.lblOptionEvent.StopChangeEvent = True
        Me.lblOptionEvent.TabIndex = 16
        Me.lblOptionEvent.Text = "Option Event"
        Me.lblOptionEvent.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOptionEvent.TextIdent = ""
        Me.lblOptionEvent.TransparentBackground = True
        Me.lblOptionEvent.UnitNo = -1
        '
        'lblControlID
        '
        Me.lblControlID.BackColor = System.Drawing.SystemColors.Control
        Me.lblControlID.DataIdent = ""
        Me.lblControlID.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblControlID.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblControlID.Location = New System.Drawing.Point(14, 177)
        Me.lblControlID.Name = "lblControlID"
        Me.lblControlID.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblControlID.RefreshWindow = Nothing
        Me.lblControlID.Size = New System.Drawing.Size(142, 20)
        Me.lblControlID.StopChangeEvent = True
        Me.lblControlID.TabIndex = 15
        Me.lblControlID.Text = "Control ID"
        Me.lblControlID.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblControlID.TextIdent = ""
        Me.lblControlID.TransparentBackground = True
        Me.lblControlID.UnitNo = -1
        '
        'tbOptionEventList
        '
        Me.tbOptionEventList.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbOptionEventList.Location = New System.Drawing.Point(212, 23)
        Me.tbOptionEventList.Multiline = True
        Me.tbOptionEventList.Name = "tbOptionEventList"
        Me.tbOptionEventList.ReadOnly = True
        Me.tbOptionEventList.Size = New System.Drawing.Size(147, 20)
        Me.tbOptionEventList.TabIndex = 1
        Me.tbOptionEventList.Text = "480(0x1E0)"
        '
        'nbControlID
        '
        Me.nbControlID.BackColor = System.Drawing.Color.White
        Me.nbControlID.DataIdent = ""
        Me.nbControlID.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.nbControlID.DecimalDigits = 0
        Me.nbControlID.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.nbControlID.ForeColor = System.Drawing.Color.Black
        Me.nbControlID.Location = New System.Drawing.Point(212, 177)
        Me.nbControlID.MaxValue = 999
        Me.nbControlID.Measurement = 0
        Me.nbControlID.MinValue = 0
        Me.nbControlID.Name = "nbControlID"
        Me.nbControlID.RefreshWindow = Nothing
        Me.nbControlID.Size = New System.Drawing.Size(147, 20)
        Me.nbControlID.StopChangeEvent = True
        Me.nbControlID.TabIndex = 0
        Me.nbControlID.Text = "NumericBox1"
        Me.nbControlID.TextIdent = ""
        Me.nbControlID.TransparentBackground = False
        Me.nbControlID.UnitNo = -1
        Me.nbControlID.Value = 0
        '
        'lblDataIdent
        '
        Me.lblDataIdent.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataIdent.DataIdent = ""
        Me.lblDataIdent.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblDataIdent.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataIdent.Location = New System.Drawing.Point(14, 74)
        Me.lblDataIdent.Name = "lblDataIdent"
        Me.lblDataIdent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataIdent.RefreshWindow = Nothing
        Me.lblDataIdent.Size = New System.Drawing.Size(189, 20)
        Me.lblDataIdent.StopChangeEvent = True
        Me.lblDataIdent.TabIndex = 2
        Me.lblDataIdent.Text = "Data / Ident"
        Me.lblDataIdent.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataIdent.TextIdent = ""
        Me.lblDataIdent.TransparentBackground = True
        Me.lblDataIdent.UnitNo = -1
        '
        'skIdent
        '
        Me.skIdent.BackColor = System.Drawing.SystemColors.Control
        Me.skIdent.Caption = " "
        Me.skIdent.DataIdent = ""
        Me.skIdent.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.skIdent.ForFileName = False
        Me.skIdent.JapaneseEnabled = True
        Me.skIdent.Location = New System.Drawing.Point(209, 75)
        Me.skIdent.MaxLength = 32
        Me.skIdent.MinLength = 0
        Me.skIdent.MultiLine = False
        Me.skIdent.Name = "skIdent"
        Me.skIdent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skIdent.ReadOnly = False
        Me.skIdent.RefreshWindow = Nothing
        Me.skIdent.Size = New System.Drawing.Size(148, 20)
        Me.skIdent.StopChangeEvent = True
        Me.skIdent.TabIndex = 7
        Me.skIdent.Text = "SoftKeyboard1"
        Me.skIdent.TextIdent = ""
        Me.skIdent.TextIdentCaption = ""
        Me.skIdent.TextString = ""
        Me.skIdent.TransparentBackground = True
        Me.skIdent.UnitNo = -1
        '
        'grpDataSet
        '
        Me.grpDataSet.BackColor = System.Drawing.SystemColors.Control
        Me.grpDataSet.Controls.Add(Me.varSystem)
        Me.grpDataSet.Controls.Add(Me.cbSystemDataIdent0)
        Me.grpDataSet.Controls.Add(Me.varScene)
        Me.grpDataSet.Controls.Add(Me.lblSystemIdent0)
        Me.grpDataSet.Controls.Add(Me.lblJudgeMin)
        Me.grpDataSet.Controls.Add(Me.nbDigits)
        Me.grpDataSet.Controls.Add(Me.skDataJudgeMin)
        Me.grpDataSet.Controls.Add(Me.lblDecimalDigits)
        Me.grpDataSet.Controls.Add(Me.lblJudgeMax)
        Me.grpDataSet.Controls.Add(Me.cbMacroType)
        Me.grpDataSet.Controls.Add(Me.skUnitIdent)
        Me.grpDataSet.Controls.Add(Me.skDataJudgeMax)
        Me.grpDataSet.Controls.Add(Me.lblMacroType)
        Me.grpDataSet.Controls.Add(Me.lblUnitName)
        Me.grpDataSet.Controls.Add(Me.lblVariable)
        Me.grpDataSet.Controls.Add(Me.lblDataIdent)
        Me.grpDataSet.Controls.Add(Me.skIdent)
        Me.grpDataSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataSet.FrameWidth = 2
        Me.grpDataSet.Location = New System.Drawing.Point(8, 8)
        Me.grpDataSet.Name = "grpDataSet"
        Me.grpDataSet.Size = New System.Drawing.Size(376, 193)
        Me.grpDataSet.TabIndex = 39
        Me.grpDataSet.TextIdent = ""
        Me.grpDataSet.TitleColor = System.Drawing.Color.Black
        Me.grpDataSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDataSet.TitleText = "Data"
        Me.grpDataSet.TransparentBackground = False
        '
        'cbSystemDataIdent0
        '
        Me.cbSystemDataIdent0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSystemDataIdent0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbSystemDataIdent0.FormattingEnabled = True
        Me.cbSystemDataIdent0.Location = New System.Drawing.Point(209, 49)
        Me.cbSystemDataIdent0.Name = "cbSystemDataIdent0"
        Me.cbSystemDataIdent0.Size = New System.Drawing.Size(148, 21)
        Me.cbSystemDataIdent0.TabIndex = 45
        '
        'lblSystemIdent0
        '
        Me.lblSystemIdent0.BackColor = System.Drawing.SystemColors.Control
        Me.lblSystemIdent0.DataIdent = ""
        Me.lblSystemIdent0.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblSystemIdent0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSystemIdent0.Location = New System.Drawing.Point(14, 48)
        Me.lblSystemIdent0.Name = "lblSystemIdent0"
        Me.lblSystemIdent0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSystemIdent0.RefreshWindow = Nothing
        Me.lblSystemIdent0.Size = New System.Drawing.Size(189, 20)
        Me.lblSystemIdent0.StopChangeEvent = True
        Me.lblSystemIdent0.TabIndex = 12
        Me.lblSystemIdent0.Text = "Unit"
        Me.lblSystemIdent0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSystemIdent0.TextIdent = ""
        Me.lblSystemIdent0.TransparentBackground = True
        Me.lblSystemIdent0.UnitNo = -1
        '
        'lblJudgeMin
        '
        Me.lblJudgeMin.BackColor = System.Drawing.SystemColors.Control
        Me.lblJudgeMin.DataIdent = ""
        Me.lblJudgeMin.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblJudgeMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMin.Location = New System.Drawing.Point(14, 126)
        Me.lblJudgeMin.Name = "lblJudgeMin"
        Me.lblJudgeMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMin.RefreshWindow = Nothing
        Me.lblJudgeMin.Size = New System.Drawing.Size(189, 20)
        Me.lblJudgeMin.StopChangeEvent = True
        Me.lblJudgeMin.TabIndex = 10
        Me.lblJudgeMin.Text = "Judge Min"
        Me.lblJudgeMin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMin.TextIdent = ""
        Me.lblJudgeMin.TransparentBackground = True
        Me.lblJudgeMin.UnitNo = -1
        '
        'nbDigits
        '
        Me.nbDigits.BackColor = System.Drawing.Color.White
        Me.nbDigits.DataIdent = ""
        Me.nbDigits.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.nbDigits.DecimalDigits = 0
        Me.nbDigits.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.nbDigits.ForeColor = System.Drawing.Color.Black
        Me.nbDigits.Location = New System.Drawing.Point(209, 153)
        Me.nbDigits.MaxValue = 10
        Me.nbDigits.Measurement = 0
        Me.nbDigits.MinValue = 0
        Me.nbDigits.Name = "nbDigits"
        Me.nbDigits.RefreshWindow = Nothing
        Me.nbDigits.Size = New System.Drawing.Size(148, 20)
        Me.nbDigits.StopChangeEvent = True
        Me.nbDigits.TabIndex = 48
        Me.nbDigits.Text = "NumericBox2"
        Me.nbDigits.TextIdent = ""
        Me.nbDigits.TransparentBackground = False
        Me.nbDigits.UnitNo = -1
        Me.nbDigits.Value = 0
        '
        'skDataJudgeMin
        '
        Me.skDataJudgeMin.BackColor = System.Drawing.SystemColors.Control
        Me.skDataJudgeMin.Caption = " "
        Me.skDataJudgeMin.DataIdent = ""
        Me.skDataJudgeMin.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.skDataJudgeMin.ForFileName = False
        Me.skDataJudgeMin.JapaneseEnabled = True
        Me.skDataJudgeMin.Location = New System.Drawing.Point(209, 127)
        Me.skDataJudgeMin.MaxLength = 32
        Me.skDataJudgeMin.MinLength = 0
        Me.skDataJudgeMin.MultiLine = False
        Me.skDataJudgeMin.Name = "skDataJudgeMin"
        Me.skDataJudgeMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skDataJudgeMin.ReadOnly = False
        Me.skDataJudgeMin.RefreshWindow = Nothing
        Me.skDataJudgeMin.Size = New System.Drawing.Size(148, 20)
        Me.skDataJudgeMin.StopChangeEvent = True
        Me.skDataJudgeMin.TabIndex = 11
        Me.skDataJudgeMin.Text = "SoftKeyboard1"
        Me.skDataJudgeMin.TextIdent = ""
        Me.skDataJudgeMin.TextIdentCaption = ""
        Me.skDataJudgeMin.TextString = ""
        Me.skDataJudgeMin.TransparentBackground = True
        Me.skDataJudgeMin.UnitNo = -1
        '
        'lblDecimalDigits
        '
        Me.lblDecimalDigits.BackColor = System.Drawing.SystemColors.Control
        Me.lblDecimalDigits.DataIdent = ""
        Me.lblDecimalDigits.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblDecimalDigits.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDecimalDigits.Location = New System.Drawing.Point(14, 153)
        Me.lblDecimalDigits.Name = "lblDecimalDigits"
        Me.lblDecimalDigits.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDecimalDigits.RefreshWindow = Nothing
        Me.lblDecimalDigits.Size = New System.Drawing.Size(189, 20)
        Me.lblDecimalDigits.StopChangeEvent = True
        Me.lblDecimalDigits.TabIndex = 46
        Me.lblDecimalDigits.Text = "Decimal digits"
        Me.lblDecimalDigits.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDecimalDigits.TextIdent = ""
        Me.lblDecimalDigits.TransparentBackground = True
        Me.lblDecimalDigits.UnitNo = -1
        '
        'lblJudgeMax
        '
        Me.lblJudgeMax.BackColor = System.Drawing.SystemColors.Control
        Me.lblJudgeMax.DataIdent = ""
        Me.lblJudgeMax.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblJudgeMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMax.Location = New System.Drawing.Point(14, 103)
        Me.lblJudgeMax.Name = "lblJudgeMax"
        Me.lblJudgeMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMax.RefreshWindow = Nothing
        Me.lblJudgeMax.Size = New System.Drawing.Size(189, 20)
        Me.lblJudgeMax.StopChangeEvent = True
        Me.lblJudgeMax.TabIndex = 8
        Me.lblJudgeMax.Text = "Judge Max"
        Me.lblJudgeMax.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMax.TextIdent = ""
        Me.lblJudgeMax.TransparentBackground = True
        Me.lblJudgeMax.UnitNo = -1
        '
        'cbMacroType
        '
        Me.cbMacroType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMacroType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbMacroType.FormattingEnabled = True
        Me.cbMacroType.Items.AddRange(New Object() {"UnitData", "SceneData", "SystemData", "GlobalData"})
        Me.cbMacroType.Location = New System.Drawing.Point(209, 22)
        Me.cbMacroType.Name = "cbMacroType"
        Me.cbMacroType.Size = New System.Drawing.Size(148, 21)
        Me.cbMacroType.TabIndex = 4
        '
        'skUnitIdent
        '
        Me.skUnitIdent.BackColor = System.Drawing.SystemColors.Control
        Me.skUnitIdent.Caption = " "
        Me.skUnitIdent.DataIdent = ""
        Me.skUnitIdent.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.skUnitIdent.ForFileName = False
        Me.skUnitIdent.JapaneseEnabled = True
        Me.skUnitIdent.Location = New System.Drawing.Point(209, 49)
        Me.skUnitIdent.MaxLength = 32
        Me.skUnitIdent.MinLength = 0
        Me.skUnitIdent.MultiLine = False
        Me.skUnitIdent.Name = "skUnitIdent"
        Me.skUnitIdent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skUnitIdent.ReadOnly = False
        Me.skUnitIdent.RefreshWindow = Nothing
        Me.skUnitIdent.Size = New System.Drawing.Size(148, 20)
        Me.skUnitIdent.StopChangeEvent = True
        Me.skUnitIdent.TabIndex = 6
        Me.skUnitIdent.Text = "SoftKeyboard1"
        Me.skUnitIdent.TextIdent = ""
        Me.skUnitIdent.TextIdentCaption = ""
        Me.skUnitIdent.TextString = ""
        Me.skUnitIdent.TransparentBackground = True
        Me.skUnitIdent.UnitNo = -1
        '
        'skDataJudgeMax
        '
        Me.skDataJudgeMax.BackColor = System.Drawing.SystemColors.Control
        Me.skDataJudgeMax.Caption = " "
        Me.skDataJudgeMax.DataIdent = ""
        Me.skDataJudgeMax.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.skDataJudgeMax.ForFileName = False
        Me.skDataJudgeMax.JapaneseEnabled = True
        Me.skDataJudgeMax.Location = New System.Drawing.Point(209, 101)
        Me.skDataJudgeMax.MaxLength = 32
        Me.skDataJudgeMax.MinLength = 0
        Me.skDataJudgeMax.MultiLine = False
        Me.skDataJudgeMax.Name = "skDataJudgeMax"
        Me.skDataJudgeMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skDataJudgeMax.ReadOnly = False
        Me.skDataJudgeMax.RefreshWindow = Nothing
        Me.skDataJudgeMax.Size = New System.Drawing.Size(148, 20)
        Me.skDataJudgeMax.StopChangeEvent = True
        Me.skDataJudgeMax.TabIndex = 9
        Me.skDataJudgeMax.Text = "SoftKeyboard1"
        Me.skDataJudgeMax.TextIdent = ""
        Me.skDataJudgeMax.TextIdentCaption = ""
        Me.skDataJudgeMax.TextString = ""
        Me.skDataJudgeMax.TransparentBackground = True
        Me.skDataJudgeMax.UnitNo = -1
        '
        'lblMacroType
        '
        Me.lblMacroType.BackColor = System.Drawing.SystemColors.Control
        Me.lblMacroType.DataIdent = ""
        Me.lblMacroType.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblMacroType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMacroType.Location = New System.Drawing.Point(14, 22)
        Me.lblMacroType.Name = "lblMacroType"
        Me.lblMacroType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMacroType.RefreshWindow = Nothing
        Me.lblMacroType.Size = New System.Drawing.Size(189, 20)
        Me.lblMacroType.StopChangeEvent = True
        Me.lblMacroType.TabIndex = 0
        Me.lblMacroType.Text = "Data Type"
        Me.lblMacroType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMacroType.TextIdent = ""
        Me.lblMacroType.TransparentBackground = True
        Me.lblMacroType.UnitNo = -1
        '
        'lblUnitName
        '
        Me.lblUnitName.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnitName.DataIdent = ""
        Me.lblUnitName.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblUnitName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblUnitName.Location = New System.Drawing.Point(14, 48)
        Me.lblUnitName.Name = "lblUnitName"
        Me.lblUnitName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUnitName.RefreshWindow = Nothing
        Me.lblUnitName.Size = New System.Drawing.Size(189, 20)
        Me.lblUnitName.StopChangeEvent = True
        Me.lblUnitName.TabIndex = 1
        Me.lblUnitName.Text = "Unit"
        Me.lblUnitName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUnitName.TextIdent = ""
        Me.lblUnitName.TransparentBackground = True
        Me.lblUnitName.UnitNo = -1
        '
        'lblVariable
        '
        Me.lblVariable.BackColor = System.Drawing.SystemColors.Control
        Me.lblVariable.DataIdent = ""
        Me.lblVariable.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblVariable.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblVariable.Location = New System.Drawing.Point(14, 74)
        Me.lblVariable.Name = "lblVariable"
        Me.lblVariable.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVariable.RefreshWindow = Nothing
        Me.lblVariable.Size = New System.Drawing.Size(189, 20)
        Me.lblVariable.StopChangeEvent = True
        Me.lblVariable.TabIndex = 2
        Me.lblVariable.Text = "Data / Ident"
        Me.lblVariable.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVariable.TextIdent = ""
        Me.lblVariable.TransparentBackground = True
        Me.lblVariable.UnitNo = -1
        '
        'grpOperationSet
        '
        Me.grpOperationSet.BackColor = System.Drawing.SystemColors.Control
        Me.grpOperationSet.Controls.Add(Me.skEditCallback)
        Me.grpOperationSet.Controls.Add(Me.lblEditCallback)
        Me.grpOperationSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOperationSet.FrameWidth = 2
        Me.grpOperationSet.Location = New System.Drawing.Point(392, 8)
        Me.grpOperationSet.Name = "grpOperationSet"
        Me.grpOperationSet.Size = New System.Drawing.Size(373, 56)
        Me.grpOperationSet.TabIndex = 38
        Me.grpOperationSet.TextIdent = ""
        Me.grpOperationSet.TitleColor = System.Drawing.Color.Black
        Me.grpOperationSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpOperationSet.TitleText = "Operation"
        Me.grpOperationSet.TransparentBackground = False
        '
        'skEditCallback
        '
        Me.skEditCallback.BackColor = System.Drawing.SystemColors.Control
        Me.skEditCallback.Caption = " "
        Me.skEditCallback.DataIdent = ""
        Me.skEditCallback.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.skEditCallback.ForFileName = False
        Me.skEditCallback.JapaneseEnabled = True
        Me.skEditCallback.Location = New System.Drawing.Point(212, 24)
        Me.skEditCallback.MaxLength = 32
        Me.skEditCallback.MinLength = 0
        Me.skEditCallback.MultiLine = False
        Me.skEditCallback.Name = "skEditCallback"
        Me.skEditCallback.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skEditCallback.ReadOnly = False
        Me.skEditCallback.RefreshWindow = Nothing
        Me.skEditCallback.Size = New System.Drawing.Size(147, 20)
        Me.skEditCallback.StopChangeEvent = True
        Me.skEditCallback.TabIndex = 28
        Me.skEditCallback.Text = "SoftKeyboard10"
        Me.skEditCallback.TextIdent = ""
        Me.skEditCallback.TextIdentCaption = ""
        Me.skEditCallback.TextString = ""
        Me.skEditCallback.TransparentBackground = True
        Me.skEditCallback.UnitNo = -1
        '
        'lblEditCallback
        '
        Me.lblEditCallback.BackColor = System.Drawing.SystemColors.Control
        Me.lblEditCallback.DataIdent = ""
        Me.lblEditCallback.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblEditCallback.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblEditCallback.Location = New System.Drawing.Point(14, 24)
        Me.lblEditCallback.Name = "lblEditCallback"
        Me.lblEditCallback.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblEditCallback.RefreshWindow = Nothing
        Me.lblEditCallback.Size = New System.Drawing.Size(189, 20)
        Me.lblEditCallback.StopChangeEvent = True
        Me.lblEditCallback.TabIndex = 27
        Me.lblEditCallback.Text = "Modify Func"
        Me.lblEditCallback.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblEditCallback.TextIdent = ""
        Me.lblEditCallback.TransparentBackground = True
        Me.lblEditCallback.UnitNo = -1
        '
        'grpState
        '
        Me.grpState.BackColor = System.Drawing.SystemColors.Control
        Me.grpState.Controls.Add(Me.VarZOrder)
        Me.grpState.Controls.Add(Me.lblZOrder)
        Me.grpState.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpState.FrameWidth = 2
        Me.grpState.Location = New System.Drawing.Point(8, 208)
        Me.grpState.Name = "grpState"
        Me.grpState.Size = New System.Drawing.Size(376, 56)
        Me.grpState.TabIndex = 43
        Me.grpState.TextIdent = ""
        Me.grpState.TitleColor = System.Drawing.Color.Black
        Me.grpState.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpState.TitleText = "state"
        Me.grpState.TransparentBackground = False
        '
        'VarZOrder
        '
        Me.VarZOrder.Location = New System.Drawing.Point(209, 24)
        Me.VarZOrder.Name = "VarZOrder"
        Me.VarZOrder.ScopeFilter = "*"
        Me.VarZOrder.Size = New System.Drawing.Size(148, 20)
        Me.VarZOrder.TabIndex = 23
        Me.VarZOrder.Variable = ""
        '
        'lblZOrder
        '
        Me.lblZOrder.BackColor = System.Drawing.SystemColors.Control
        Me.lblZOrder.DataIdent = ""
        Me.lblZOrder.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblZOrder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblZOrder.Location = New System.Drawing.Point(11, 24)
        Me.lblZOrder.Name = "lblZOrder"
        Me.lblZOrder.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblZOrder.RefreshWindow = Nothing
        Me.lblZOrder.Size = New System.Drawing.Size(189, 20)
        Me.lblZOrder.StopChangeEvent = True
        Me.lblZOrder.TabIndex = 1
        Me.lblZOrder.Text = "Front/Back"
        Me.lblZOrder.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblZOrder.TextIdent = ""
        Me.lblZOrder.TransparentBackground = True
        Me.lblZOrder.UnitNo = -1
        '
        'varSystem
        '
        Me.varSystem.Context = Nothing
        Me.varSystem.Location = New System.Drawing.Point(209, 75)
        Me.varSystem.Name = "varSystem"
        Me.varSystem.Size = New System.Drawing.Size(148, 20)
        Me.varSystem.TabIndex = 43
        Me.varSystem.Variable = ""
        '
        'varScene
        '
        Me.varScene.Context = Nothing
        Me.varScene.Location = New System.Drawing.Point(209, 75)
        Me.varScene.Name = "varScene"
        Me.varScene.Size = New System.Drawing.Size(148, 20)
        Me.varScene.TabIndex = 43
        Me.varScene.Variable = ""
        '
        'NumBox_setting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(775, 337)
        Me.Controls.Add(Me.grpState)
        Me.Controls.Add(Me.grpControl)
        Me.Controls.Add(Me.grpDataSet)
        Me.Controls.Add(Me.grpOperationSet)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "NumBox_setting"
        Me.Text = "MDI_NumBox_setting"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.grpOperationSet, 0)
        Me.Controls.SetChildIndex(Me.grpDataSet, 0)
        Me.Controls.SetChildIndex(Me.grpControl, 0)
        Me.Controls.SetChildIndex(Me.grpState, 0)
        Me.grpControl.ResumeLayout(False)
        Me.grpControl.PerformLayout()
        Me.grpDataSet.ResumeLayout(False)
        Me.grpOperationSet.ResumeLayout(False)
        Me.grpState.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpControl As FZ_CustomControl.GroupPanel
    Friend WithEvents lblOptionEvent As FZ_CustomControl.LabelEx
    Friend WithEvents lblControlID As FZ_CustomControl.LabelEx
    Friend WithEvents tbOptionEventList As System.Windows.Forms.TextBox
    Friend WithEvents nbControlID As FZ_CustomControl.NumericBox
    Friend WithEvents lblDataIdent As FZ_CustomControl.LabelEx
    Friend WithEvents skIdent As FZ_CustomControl.SoftKeyboard
    Friend WithEvents grpDataSet As FZ_CustomControl.GroupPanel
    Friend WithEvents cbMacroType As System.Windows.Forms.ComboBox
    Friend WithEvents skUnitIdent As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblMacroType As FZ_CustomControl.LabelEx
    Friend WithEvents lblUnitName As FZ_CustomControl.LabelEx
    Friend WithEvents grpOperationSet As FZ_CustomControl.GroupPanel
    Friend WithEvents skEditCallback As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblEditCallback As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeMax As FZ_CustomControl.LabelEx
    Friend WithEvents skDataJudgeMax As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblDecimalDigits As FZ_CustomControl.LabelEx
    Friend WithEvents nbDigits As FZ_CustomControl.NumericBox
    Friend WithEvents lblSystemIdent0 As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeMin As FZ_CustomControl.LabelEx
    Friend WithEvents skDataJudgeMin As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lbOptionEventParam As FZ_CustomControl.LabelEx
    Friend WithEvents lvOptionEventParamList As System.Windows.Forms.ListView
    Friend WithEvents OpEventParamNoCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents OpEventFuncCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents cbSystemDataIdent0 As System.Windows.Forms.ComboBox
    Friend WithEvents varSystem As VariableSet
    Friend WithEvents varScene As VariableSet
    Friend WithEvents grpState As FZ_CustomControl.GroupPanel
    Friend WithEvents VarZOrder As VariableManager.Control.VariableSet
    Friend WithEvents lblZOrder As FZ_CustomControl.LabelEx
    Friend WithEvents lblVariable As FZ_CustomControl.LabelEx
End Class
