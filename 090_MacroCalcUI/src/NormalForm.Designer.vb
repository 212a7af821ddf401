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
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.ImageButton1 = New FZ_CustomControl.ImageButton
        Me.ImageButton2 = New FZ_CustomControl.ImageButton
        Me.ImageButton3 = New FZ_CustomControl.ImageButton
        Me.figSetArea = New FZ_CustomControl.FigureSetControl
        Me.grpSetting = New FZ_CustomControl.GroupPanel
        Me.btnEditCon = New FZ_CustomControl.ImageButton
        Me.rdoCalcJudge = New FZ_CustomControl.RadioButtonEx
        Me.rdoValueJudge = New FZ_CustomControl.RadioButtonEx
        Me.ltbValueJudge = New FZ_CustomControl.LimitBox
        Me.lblJudgeCon = New FZ_CustomControl.LabelEx
        Me.lblComment = New FZ_CustomControl.LabelEx
        Me.txtComment = New FZ_CustomControl.SoftKeyboard2
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.grpEdit = New FZ_CustomControl.GroupPanel
        Me.btnCopy = New FZ_CustomControl.ImageButton
        Me.btnEdit = New FZ_CustomControl.ImageButton
        Me.btnClear = New FZ_CustomControl.ImageButton
        Me.btnClearAll = New FZ_CustomControl.ImageButton
        Me.btnPaste = New FZ_CustomControl.ImageButton
        Me.btnSave = New FZ_CustomControl.ImageButton
        Me.colUpper = New System.Windows.Forms.ColumnHeader
        Me.colNo = New System.Windows.Forms.ColumnHeader
        Me.lstMacroCalc = New System.Windows.Forms.ListView
        Me.colLower = New System.Windows.Forms.ColumnHeader
        Me.colComment = New System.Windows.Forms.ColumnHeader
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.grpFile = New FZ_CustomControl.GroupPanel
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.lblError = New FZ_CustomControl.LabelEx
        Me.lblDisplayName = New FZ_CustomControl.LabelEx
        Me.txtDisplayName = New FZ_CustomControl.SoftKeyboard2
        Me.colDisplayName = New System.Windows.Forms.ColumnHeader
        Me.grpSetting.SuspendLayout()
        Me.grpEdit.SuspendLayout()
        Me.grpFile.SuspendLayout()
        Me.grpTotalJudge.SuspendLayout()
        Me.SuspendLayout()
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(131, 27)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(141, 20)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "数値指定"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(27, 27)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(81, 20)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.Text = "点指定"
        '
        'ImageButton1
        '
        Me.ImageButton1.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton1.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.ImageButton1.DataIdent = ""
        Me.ImageButton1.DataType = FZ_CustomControl.DATATYPE.EVENT
        Me.ImageButton1.DropDownMenu = Nothing
        Me.ImageButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ImageButton1.Icon = Nothing
        Me.ImageButton1.IconDisabled = Nothing
        Me.ImageButton1.ImageDisabled = Nothing
        Me.ImageButton1.ImageEnabledOFF = Nothing
        Me.ImageButton1.ImageEnabledON = Nothing
        Me.ImageButton1.Location = New System.Drawing.Point(0, 0)
        Me.ImageButton1.Name = "ImageButton1"
        Me.ImageButton1.RefreshWindow = Nothing
        Me.ImageButton1.Size = New System.Drawing.Size(200, 200)
        Me.ImageButton1.StopChangeEvent = True
        Me.ImageButton1.TabIndex = 0
        Me.ImageButton1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton1.TextIdent = ""
        Me.ImageButton1.TransparentBackground = False
        Me.ImageButton1.UnitNo = -1
        '
        'ImageButton2
        '
        Me.ImageButton2.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton2.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.ImageButton2.DataIdent = ""
        Me.ImageButton2.DataType = FZ_CustomControl.DATATYPE.EVENT
        Me.ImageButton2.DropDownMenu = Nothing
        Me.ImageButton2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ImageButton2.Icon = Nothing
        Me.ImageButton2.IconDisabled = Nothing
        Me.ImageButton2.ImageDisabled = Nothing
        Me.ImageButton2.ImageEnabledOFF = Nothing
        Me.ImageButton2.ImageEnabledON = Nothing
        Me.ImageButton2.Location = New System.Drawing.Point(0, 0)
        Me.ImageButton2.Name = "ImageButton2"
        Me.ImageButton2.RefreshWindow = Nothing
        Me.ImageButton2.Size = New System.Drawing.Size(200, 200)
        Me.ImageButton2.StopChangeEvent = True
        Me.ImageButton2.TabIndex = 0
        Me.ImageButton2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton2.TextIdent = ""
        Me.ImageButton2.TransparentBackground = False
        Me.ImageButton2.UnitNo = -1
        '
        'ImageButton3
        '
        Me.ImageButton3.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton3.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.ImageButton3.DataIdent = ""
        Me.ImageButton3.DataType = FZ_CustomControl.DATATYPE.EVENT
        Me.ImageButton3.DropDownMenu = Nothing
        Me.ImageButton3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ImageButton3.Icon = Nothing
        Me.ImageButton3.IconDisabled = Nothing
        Me.ImageButton3.ImageDisabled = Nothing
        Me.ImageButton3.ImageEnabledOFF = Nothing
        Me.ImageButton3.ImageEnabledON = Nothing
        Me.ImageButton3.Location = New System.Drawing.Point(0, 0)
        Me.ImageButton3.Name = "ImageButton3"
        Me.ImageButton3.RefreshWindow = Nothing
        Me.ImageButton3.Size = New System.Drawing.Size(200, 200)
        Me.ImageButton3.StopChangeEvent = True
        Me.ImageButton3.TabIndex = 0
        Me.ImageButton3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton3.TextIdent = ""
        Me.ImageButton3.TransparentBackground = False
        Me.ImageButton3.UnitNo = -1
        '
        'figSetArea
        '
        Me.figSetArea.CautionMessage = ""
        Me.figSetArea.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figSetArea.CircleMode = 0
        Me.figSetArea.DataIdent = ""
        Me.figSetArea.DataIdentNum_Figure = 0
        Me.figSetArea.DataType = FZ_CustomControl.DATATYPE.LIST
        Me.figSetArea.DeleteDisable = True
        Me.figSetArea.ExclusionMode = True
        Me.figSetArea.FigureKind = 0
        Me.figSetArea.FigureMax = 1
        Me.figSetArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figSetArea.ImageWindow = Nothing
        Me.figSetArea.LineArrowMode = False
        Me.figSetArea.Location = New System.Drawing.Point(13, 20)
        Me.figSetArea.Name = "figSetArea"
        Me.figSetArea.NotOnlyFigureEnabled = False
        Me.figSetArea.OrNotEnabled = False
        Me.figSetArea.RefreshWindow = Nothing
        Me.figSetArea.SelectedIndex = 0
        Me.figSetArea.Size = New System.Drawing.Size(320, 420)
        Me.figSetArea.StopChangeEvent = False
        Me.figSetArea.TabIndex = 0
        Me.figSetArea.Text = "FigureSetControl2"
        Me.figSetArea.TextIdent = ""
        Me.figSetArea.TransparentBackground = True
        Me.figSetArea.UnitNo = -1
        '
        'grpSetting
        '
        Me.grpSetting.Controls.Add(Me.txtDisplayName)
        Me.grpSetting.Controls.Add(Me.txtComment)
        Me.grpSetting.Controls.Add(Me.lblDisplayName)
        Me.grpSetting.Controls.Add(Me.btnEditCon)
        Me.grpSetting.Controls.Add(Me.rdoCalcJudge)
        Me.grpSetting.Controls.Add(Me.rdoValueJudge)
        Me.grpSetting.Controls.Add(Me.ltbValueJudge)
        Me.grpSetting.Controls.Add(Me.lblJudgeCon)
        Me.grpSetting.Controls.Add(Me.lblComment)
        Me.grpSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSetting.FrameWidth = 2
        Me.grpSetting.Location = New System.Drawing.Point(490, 455)
        Me.grpSetting.Name = "grpSetting"
        Me.grpSetting.Size = New System.Drawing.Size(519, 191)
        Me.grpSetting.TabIndex = 0
        Me.grpSetting.TextIdent = "Setting"
        Me.grpSetting.TitleColor = System.Drawing.Color.Black
        Me.grpSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpSetting.TitleText = "Setting"
        Me.grpSetting.TransparentBackground = False
        '
        'btnEditCon
        '
        Me.btnEditCon.BorderColor = System.Drawing.Color.Empty
        Me.btnEditCon.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnEditCon.DataIdent = "ConditionEdit00"
        Me.btnEditCon.DataType = FZ_CustomControl.DATATYPE.ANALOG
        Me.btnEditCon.DropDownMenu = Nothing
        Me.btnEditCon.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnEditCon.Icon = Nothing
        Me.btnEditCon.IconDisabled = Nothing
        Me.btnEditCon.ImageDisabled = Nothing
        Me.btnEditCon.ImageEnabledOFF = Nothing
        Me.btnEditCon.ImageEnabledON = Nothing
        Me.btnEditCon.Location = New System.Drawing.Point(265, 135)
        Me.btnEditCon.Name = "btnEditCon"
        Me.btnEditCon.RefreshWindow = Nothing
        Me.btnEditCon.Size = New System.Drawing.Size(80, 40)
        Me.btnEditCon.StopChangeEvent = True
        Me.btnEditCon.TabIndex = 2
        Me.btnEditCon.Text = "Edit"
        Me.btnEditCon.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEditCon.TextIdent = "Edit"
        Me.btnEditCon.TransparentBackground = True
        Me.btnEditCon.UnitNo = -1
        '
        'rdoCalcJudge
        '
        Me.rdoCalcJudge.DataIdent = "JudgeMode00"
        Me.rdoCalcJudge.DataType = FZ_CustomControl.DATATYPE.ANALOG
        Me.rdoCalcJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoCalcJudge.Location = New System.Drawing.Point(136, 145)
        Me.rdoCalcJudge.Name = "rdoCalcJudge"
        Me.rdoCalcJudge.RefreshWindow = Nothing
        Me.rdoCalcJudge.Size = New System.Drawing.Size(128, 21)
        Me.rdoCalcJudge.TabIndex = 5
        Me.rdoCalcJudge.Text = "Calc judge"
        Me.rdoCalcJudge.TextIdent = "JudgeConCal"
        Me.rdoCalcJudge.TransparentBackground = True
        Me.rdoCalcJudge.UnitNo = -1
        Me.rdoCalcJudge.Value = -9999
        '
        'rdoValueJudge
        '
        Me.rdoValueJudge.DataIdent = "JudgeMode00"
        Me.rdoValueJudge.DataType = FZ_CustomControl.DATATYPE.ANALOG
        Me.rdoValueJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoValueJudge.Location = New System.Drawing.Point(136, 105)
        Me.rdoValueJudge.Name = "rdoValueJudge"
        Me.rdoValueJudge.RefreshWindow = Nothing
        Me.rdoValueJudge.Size = New System.Drawing.Size(128, 21)
        Me.rdoValueJudge.TabIndex = 5
        Me.rdoValueJudge.Text = "Value judge"
        Me.rdoValueJudge.TextIdent = "JudgeConVal"
        Me.rdoValueJudge.TransparentBackground = True
        Me.rdoValueJudge.UnitNo = -1
        Me.rdoValueJudge.Value = -9999
        '
        'ltbValueJudge
        '
        Me.ltbValueJudge.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Each
        Me.ltbValueJudge.DataIdent = ""
        Me.ltbValueJudge.DataIdentLow = "JudgeLower00"
        Me.ltbValueJudge.DataIdentUpp = "JudgeUpper00"
        Me.ltbValueJudge.DataType = FZ_CustomControl.DATATYPE.ANALOG
        Me.ltbValueJudge.DecimalDigits = 4
        Me.ltbValueJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ltbValueJudge.Location = New System.Drawing.Point(265, 105)
        Me.ltbValueJudge.LowValue = CType(-999999.9999, Double)
        Me.ltbValueJudge.MaxValue = CType(999999.9999, Double)
        Me.ltbValueJudge.MinValue = CType(-999999.9999, Double)
        Me.ltbValueJudge.Name = "ltbValueJudge"
        Me.ltbValueJudge.RefreshWindow = Nothing
        Me.ltbValueJudge.Size = New System.Drawing.Size(240, 20)
        Me.ltbValueJudge.StopChangeEvent = True
        Me.ltbValueJudge.TabIndex = 4
        Me.ltbValueJudge.Text = "LimitBox1"
        Me.ltbValueJudge.TextIdent = ""
        Me.ltbValueJudge.TransparentBackground = True
        Me.ltbValueJudge.UnitNo = -1
        Me.ltbValueJudge.UppValue = CType(999999.9999, Double)
        '
        'lblJudgeCon
        '
        Me.lblJudgeCon.DataIdent = ""
        Me.lblJudgeCon.DataType = FZ_CustomControl.DATATYPE.EVENT
        Me.lblJudgeCon.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeCon.Location = New System.Drawing.Point(9, 108)
        Me.lblJudgeCon.Name = "lblJudgeCon"
        Me.lblJudgeCon.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeCon.RefreshWindow = Nothing
        Me.lblJudgeCon.Size = New System.Drawing.Size(129, 20)
        Me.lblJudgeCon.StopChangeEvent = True
        Me.lblJudgeCon.TabIndex = 3
        Me.lblJudgeCon.Text = "Judge condition :"
        Me.lblJudgeCon.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeCon.TextIdent = "JudgeCon"
        Me.lblJudgeCon.TransparentBackground = True
        Me.lblJudgeCon.UnitNo = -1
        '
        'lblComment
        '
        Me.lblComment.DataIdent = ""
        Me.lblComment.DataType = FZ_CustomControl.DATATYPE.EVENT
        Me.lblComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblComment.Location = New System.Drawing.Point(9, 70)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblComment.RefreshWindow = Nothing
        Me.lblComment.Size = New System.Drawing.Size(129, 20)
        Me.lblComment.StopChangeEvent = True
        Me.lblComment.TabIndex = 3
        Me.lblComment.Text = "Comment :"
        Me.lblComment.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblComment.TextIdent = "Comment"
        Me.lblComment.TransparentBackground = True
        Me.lblComment.UnitNo = -1
        '
        'txtComment
        '
        Me.txtComment.Caption = ""
        Me.txtComment.DataIdent = "Comment"
        Me.txtComment.DataType = FZ_CustomControl.DATATYPE.ANALOG
        Me.txtComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtComment.ForFileName = False
        Me.txtComment.JapaneseEnabled = True
        Me.txtComment.Location = New System.Drawing.Point(136, 67)
        Me.txtComment.MaxLength = 1000
        Me.txtComment.MinLength = 0
        Me.txtComment.MultiLine = False
        Me.txtComment.Name = "txtComment"
        Me.txtComment.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtComment.ReadOnly = False
        Me.txtComment.RefreshWindow = Nothing
        Me.txtComment.Size = New System.Drawing.Size(369, 20)
        Me.txtComment.StopChangeEvent = True
        Me.txtComment.TabIndex = 2
        Me.txtComment.TabStop = False
        Me.txtComment.Text = "SoftKeyboard1"
        Me.txtComment.TextIdent = ""
        Me.txtComment.TextIdentCaption = ""
        Me.txtComment.TextString = ""
        Me.txtComment.TransparentBackground = True
        Me.txtComment.UnitNo = -1
        Me.txtComment.WordWrap = True
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.EVENT
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(311, 690)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = True
        Me.btnOK.UnitNo = -1
        '
        'grpEdit
        '
        Me.grpEdit.Controls.Add(Me.btnCopy)
        Me.grpEdit.Controls.Add(Me.btnEdit)
        Me.grpEdit.Controls.Add(Me.btnClear)
        Me.grpEdit.Controls.Add(Me.btnClearAll)
        Me.grpEdit.Controls.Add(Me.btnPaste)
        Me.grpEdit.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpEdit.FrameWidth = 2
        Me.grpEdit.Location = New System.Drawing.Point(13, 455)
        Me.grpEdit.Name = "grpEdit"
        Me.grpEdit.Size = New System.Drawing.Size(464, 90)
        Me.grpEdit.TabIndex = 7
        Me.grpEdit.TextIdent = "Edit"
        Me.grpEdit.TitleColor = System.Drawing.Color.Black
        Me.grpEdit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpEdit.TitleText = "Edit"
        Me.grpEdit.TransparentBackground = False
        '
        'btnCopy
        '
        Me.btnCopy.BorderColor = System.Drawing.Color.Empty
        Me.btnCopy.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnCopy.DataIdent = "Copy"
        Me.btnCopy.DataType = FZ_CustomControl.DATATYPE.ANALOG
        Me.btnCopy.DropDownMenu = Nothing
        Me.btnCopy.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCopy.Icon = Nothing
        Me.btnCopy.IconDisabled = Nothing
        Me.btnCopy.ImageDisabled = Nothing
        Me.btnCopy.ImageEnabledOFF = Nothing
        Me.btnCopy.ImageEnabledON = Nothing
        Me.btnCopy.Location = New System.Drawing.Point(17, 30)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.RefreshWindow = Nothing
        Me.btnCopy.Size = New System.Drawing.Size(80, 40)
        Me.btnCopy.StopChangeEvent = True
        Me.btnCopy.TabIndex = 1
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCopy.TextIdent = "Copy"
        Me.btnCopy.TransparentBackground = True
        Me.btnCopy.UnitNo = -1
        '
        'btnEdit
        '
        Me.btnEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnEdit.DataIdent = "Edit"
        Me.btnEdit.DataType = FZ_CustomControl.DATATYPE.ANALOG
        Me.btnEdit.DropDownMenu = Nothing
        Me.btnEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnEdit.Icon = Nothing
        Me.btnEdit.IconDisabled = Nothing
        Me.btnEdit.ImageDisabled = Nothing
        Me.btnEdit.ImageEnabledOFF = Nothing
        Me.btnEdit.ImageEnabledON = Nothing
        Me.btnEdit.Location = New System.Drawing.Point(361, 30)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.RefreshWindow = Nothing
        Me.btnEdit.Size = New System.Drawing.Size(80, 40)
        Me.btnEdit.StopChangeEvent = True
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.Text = "Edit Func"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEdit.TextIdent = "Edit"
        Me.btnEdit.TransparentBackground = True
        Me.btnEdit.UnitNo = -1
        '
        'btnClear
        '
        Me.btnClear.BorderColor = System.Drawing.Color.Empty
        Me.btnClear.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnClear.DataIdent = "Clear"
        Me.btnClear.DataType = FZ_CustomControl.DATATYPE.ANALOG
        Me.btnClear.DropDownMenu = Nothing
        Me.btnClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnClear.Icon = Nothing
        Me.btnClear.IconDisabled = Nothing
        Me.btnClear.ImageDisabled = Nothing
        Me.btnClear.ImageEnabledOFF = Nothing
        Me.btnClear.ImageEnabledON = Nothing
        Me.btnClear.Location = New System.Drawing.Point(189, 30)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.RefreshWindow = Nothing
        Me.btnClear.Size = New System.Drawing.Size(80, 40)
        Me.btnClear.StopChangeEvent = True
        Me.btnClear.TabIndex = 1
        Me.btnClear.Text = "Clear"
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClear.TextIdent = "Clear"
        Me.btnClear.TransparentBackground = True
        Me.btnClear.UnitNo = -1
        '
        'btnClearAll
        '
        Me.btnClearAll.BorderColor = System.Drawing.Color.Empty
        Me.btnClearAll.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnClearAll.DataIdent = "ClearAll"
        Me.btnClearAll.DataType = FZ_CustomControl.DATATYPE.ANALOG
        Me.btnClearAll.DropDownMenu = Nothing
        Me.btnClearAll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnClearAll.Icon = Nothing
        Me.btnClearAll.IconDisabled = Nothing
        Me.btnClearAll.ImageDisabled = Nothing
        Me.btnClearAll.ImageEnabledOFF = Nothing
        Me.btnClearAll.ImageEnabledON = Nothing
        Me.btnClearAll.Location = New System.Drawing.Point(275, 30)
        Me.btnClearAll.Name = "btnClearAll"
        Me.btnClearAll.RefreshWindow = Nothing
        Me.btnClearAll.Size = New System.Drawing.Size(80, 40)
        Me.btnClearAll.StopChangeEvent = True
        Me.btnClearAll.TabIndex = 1
        Me.btnClearAll.Text = "Clear All"
        Me.btnClearAll.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClearAll.TextIdent = "ClearAll"
        Me.btnClearAll.TransparentBackground = True
        Me.btnClearAll.UnitNo = -1
        '
        'btnPaste
        '
        Me.btnPaste.BorderColor = System.Drawing.Color.Empty
        Me.btnPaste.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnPaste.DataIdent = "Paste"
        Me.btnPaste.DataType = FZ_CustomControl.DATATYPE.ANALOG
        Me.btnPaste.DropDownMenu = Nothing
        Me.btnPaste.Enabled = False
        Me.btnPaste.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnPaste.Icon = Nothing
        Me.btnPaste.IconDisabled = Nothing
        Me.btnPaste.ImageDisabled = Nothing
        Me.btnPaste.ImageEnabledOFF = Nothing
        Me.btnPaste.ImageEnabledON = Nothing
        Me.btnPaste.Location = New System.Drawing.Point(103, 30)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.RefreshWindow = Nothing
        Me.btnPaste.Size = New System.Drawing.Size(80, 40)
        Me.btnPaste.StopChangeEvent = True
        Me.btnPaste.TabIndex = 1
        Me.btnPaste.Text = "Paste"
        Me.btnPaste.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPaste.TextIdent = "Paste"
        Me.btnPaste.TransparentBackground = True
        Me.btnPaste.UnitNo = -1
        '
        'btnSave
        '
        Me.btnSave.BorderColor = System.Drawing.Color.Empty
        Me.btnSave.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnSave.DataIdent = "FileSave"
        Me.btnSave.DataType = FZ_CustomControl.DATATYPE.ANALOG
        Me.btnSave.DropDownMenu = Nothing
        Me.btnSave.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSave.Icon = Nothing
        Me.btnSave.IconDisabled = Nothing
        Me.btnSave.ImageDisabled = Nothing
        Me.btnSave.ImageEnabledOFF = Nothing
        Me.btnSave.ImageEnabledON = Nothing
        Me.btnSave.Location = New System.Drawing.Point(17, 30)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.RefreshWindow = Nothing
        Me.btnSave.Size = New System.Drawing.Size(80, 40)
        Me.btnSave.StopChangeEvent = True
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSave.TextIdent = "Save"
        Me.btnSave.TransparentBackground = True
        Me.btnSave.UnitNo = -1
        '
        'colUpper
        '
        Me.colUpper.Text = "colUpper"
        Me.colUpper.Width = 160
        '
        'colNo
        '
        Me.colNo.Text = "No"
        '
        'lstMacroCalc
        '
        Me.lstMacroCalc.CheckBoxes = True
        Me.lstMacroCalc.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colNo, Me.colUpper, Me.colLower, Me.colComment, Me.colDisplayName})
        Me.lstMacroCalc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lstMacroCalc.FullRowSelect = True
        Me.lstMacroCalc.Location = New System.Drawing.Point(13, 12)
        Me.lstMacroCalc.Name = "lstMacroCalc"
        Me.lstMacroCalc.Size = New System.Drawing.Size(996, 437)
        Me.lstMacroCalc.TabIndex = 4
        Me.lstMacroCalc.UseCompatibleStateImageBehavior = False
        Me.lstMacroCalc.View = System.Windows.Forms.View.Details
        '
        'colLower
        '
        Me.colLower.Text = "colLower"
        Me.colLower.Width = 160
        '
        'colComment
        '
        Me.colComment.DisplayIndex = 4
        Me.colComment.Text = "Comment"
        Me.colComment.Width = 380
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.EVENT
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(397, 690)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = True
        Me.btnCancel.UnitNo = -1
        '
        'grpFile
        '
        Me.grpFile.Controls.Add(Me.btnSave)
        Me.grpFile.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFile.FrameWidth = 2
        Me.grpFile.Location = New System.Drawing.Point(13, 556)
        Me.grpFile.Name = "grpFile"
        Me.grpFile.Size = New System.Drawing.Size(204, 90)
        Me.grpFile.TabIndex = 9
        Me.grpFile.TextIdent = "File"
        Me.grpFile.TitleColor = System.Drawing.Color.Black
        Me.grpFile.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFile.TitleText = "File"
        Me.grpFile.TransparentBackground = False
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Controls.Add(Me.rdoUndo)
        Me.grpTotalJudge.Controls.Add(Me.rdoDo)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(230, 556)
        Me.grpTotalJudge.Name = "grpTotalJudge"
        Me.grpTotalJudge.Size = New System.Drawing.Size(247, 90)
        Me.grpTotalJudge.TabIndex = 8
        Me.grpTotalJudge.TextIdent = "Reflect"
        Me.grpTotalJudge.TitleColor = System.Drawing.Color.Black
        Me.grpTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpTotalJudge.TitleText = "Total jude"
        Me.grpTotalJudge.TransparentBackground = False
        '
        'rdoUndo
        '
        Me.rdoUndo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoUndo.Checked = True
        Me.rdoUndo.DataIdent = "OverAllJudge"
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.ANALOG
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoUndo.Location = New System.Drawing.Point(130, 39)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(70, 22)
        Me.rdoUndo.TabIndex = 7
        Me.rdoUndo.TabStop = True
        Me.rdoUndo.Text = "Undo"
        Me.rdoUndo.TextIdent = "DoNot"
        Me.rdoUndo.TransparentBackground = True
        Me.rdoUndo.UnitNo = -1
        Me.rdoUndo.UseVisualStyleBackColor = False
        Me.rdoUndo.Value = 1
        '
        'rdoDo
        '
        Me.rdoDo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "OverAllJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.ANALOG
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDo.Location = New System.Drawing.Point(17, 39)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(83, 22)
        Me.rdoDo.TabIndex = 6
        Me.rdoDo.TabStop = True
        Me.rdoDo.Text = "Do"
        Me.rdoDo.TextIdent = "Do"
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.UseVisualStyleBackColor = False
        Me.rdoDo.Value = 0
        '
        'lblError
        '
        Me.lblError.DataIdent = ""
        Me.lblError.DataType = FZ_CustomControl.DATATYPE.EVENT
        Me.lblError.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblError.Location = New System.Drawing.Point(76, 246)
        Me.lblError.Name = "lblError"
        Me.lblError.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblError.RefreshWindow = Nothing
        Me.lblError.Size = New System.Drawing.Size(841, 42)
        Me.lblError.StopChangeEvent = True
        Me.lblError.TabIndex = 6
        Me.lblError.Text = "ErrorRemote"
        Me.lblError.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblError.TextIdent = "ErrorRemote"
        Me.lblError.TransparentBackground = True
        Me.lblError.UnitNo = -1
        '
        'lblDisplayName
        '
        Me.lblDisplayName.DataIdent = ""
        Me.lblDisplayName.DataType = FZ_CustomControl.DATATYPE.EVENT
        Me.lblDisplayName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDisplayName.Location = New System.Drawing.Point(9, 34)
        Me.lblDisplayName.Name = "lblDisplayName"
        Me.lblDisplayName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDisplayName.RefreshWindow = Nothing
        Me.lblDisplayName.Size = New System.Drawing.Size(129, 20)
        Me.lblDisplayName.StopChangeEvent = True
        Me.lblDisplayName.TabIndex = 7
        Me.lblDisplayName.Text = "DisplayName :"
        Me.lblDisplayName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDisplayName.TextIdent = "DisplayName"
        Me.lblDisplayName.TransparentBackground = True
        Me.lblDisplayName.UnitNo = -1
        '
        'txtDisplayName
        '
        Me.txtDisplayName.Caption = ""
        Me.txtDisplayName.DataIdent = "DisplayName"
        Me.txtDisplayName.DataType = FZ_CustomControl.DATATYPE.ANALOG
        Me.txtDisplayName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtDisplayName.ForFileName = False
        Me.txtDisplayName.JapaneseEnabled = True
        Me.txtDisplayName.Location = New System.Drawing.Point(136, 31)
        Me.txtDisplayName.MaxLength = 1000
        Me.txtDisplayName.MinLength = 0
        Me.txtDisplayName.MultiLine = False
        Me.txtDisplayName.Name = "txtDisplayName"
        Me.txtDisplayName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtDisplayName.ReadOnly = False
        Me.txtDisplayName.RefreshWindow = Nothing
        Me.txtDisplayName.Size = New System.Drawing.Size(369, 20)
        Me.txtDisplayName.StopChangeEvent = True
        Me.txtDisplayName.TabIndex = 6
        Me.txtDisplayName.TabStop = False
        Me.txtDisplayName.Text = "SoftKeyboard1"
        Me.txtDisplayName.TextIdent = ""
        Me.txtDisplayName.TextIdentCaption = ""
        Me.txtDisplayName.TextString = ""
        Me.txtDisplayName.TransparentBackground = True
        Me.txtDisplayName.UnitNo = -1
        Me.txtDisplayName.WordWrap = True
        '
        'colDisplayName
        '
        Me.colDisplayName.DisplayIndex = 3
        Me.colDisplayName.Text = "DispName"
        Me.colDisplayName.Width = 180
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.grpSetting)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grpEdit)
        Me.Controls.Add(Me.lstMacroCalc)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.grpTotalJudge)
        Me.Controls.Add(Me.grpFile)
        Me.Name = "NormalForm"
        Me.grpSetting.ResumeLayout(False)
        Me.grpEdit.ResumeLayout(False)
        Me.grpFile.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents ImageButton1 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton2 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton3 As FZ_CustomControl.ImageButton
    Friend WithEvents figSetArea As FZ_CustomControl.FigureSetControl
    Friend WithEvents grpSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents lblComment As FZ_CustomControl.LabelEx
    Friend WithEvents txtComment As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents grpEdit As FZ_CustomControl.GroupPanel
    Friend WithEvents btnCopy As FZ_CustomControl.ImageButton
    Friend WithEvents btnEdit As FZ_CustomControl.ImageButton
    Friend WithEvents btnClear As FZ_CustomControl.ImageButton
    Friend WithEvents btnClearAll As FZ_CustomControl.ImageButton
    Friend WithEvents btnPaste As FZ_CustomControl.ImageButton
    Friend WithEvents btnSave As FZ_CustomControl.ImageButton
    Friend WithEvents colUpper As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstMacroCalc As System.Windows.Forms.ListView
    Friend WithEvents colLower As System.Windows.Forms.ColumnHeader
    Friend WithEvents colComment As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents grpFile As FZ_CustomControl.GroupPanel
    Friend WithEvents lblJudgeCon As FZ_CustomControl.LabelEx
    Friend WithEvents ltbValueJudge As FZ_CustomControl.LimitBox
    Friend WithEvents rdoValueJudge As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoCalcJudge As FZ_CustomControl.RadioButtonEx
    Friend WithEvents btnEditCon As FZ_CustomControl.ImageButton
    Friend WithEvents grpTotalJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoUndo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblError As FZ_CustomControl.LabelEx
    Friend WithEvents lblDisplayName As FZ_CustomControl.LabelEx
    Friend WithEvents txtDisplayName As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents colDisplayName As System.Windows.Forms.ColumnHeader

End Class
