<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    '注意: 以下のプロシージャはWindows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。 
    'コード エディタを使って変更しないでください。
    Friend WithEvents lstCutomCommand As System.Windows.Forms.ListView
    Friend WithEvents colNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCmdName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colFuncName As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnClear As FZ_CustomControl.ImageButton
    Friend WithEvents btnEdit As FZ_CustomControl.ImageButton
    Friend WithEvents btnPaste As FZ_CustomControl.ImageButton
    Friend WithEvents colComment As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClearAll As FZ_CustomControl.ImageButton
    Friend WithEvents btnEditAll As FZ_CustomControl.ImageButton
    Friend WithEvents btnCopy As FZ_CustomControl.ImageButton
    Friend WithEvents txtCmdName As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents txtFuncName As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents txtComment As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents grpSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents lblComment As FZ_CustomControl.LabelEx
    Friend WithEvents lblFuncName As FZ_CustomControl.LabelEx
    Friend WithEvents lblCmdName As FZ_CustomControl.LabelEx
    Friend WithEvents colMeasStop As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboxMeasureStop As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblMeasureStop As FZ_CustomControl.LabelEx
    Friend WithEvents btnSave As FZ_CustomControl.ImageButton
    Friend WithEvents btnLoad As FZ_CustomControl.ImageButton
    Friend WithEvents grpEdit As FZ_CustomControl.GroupPanel
    Friend WithEvents grpFile As FZ_CustomControl.GroupPanel

    'メモ: 以下のプロシージャはWindows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lstCutomCommand = New System.Windows.Forms.ListView
        Me.colNo = New System.Windows.Forms.ColumnHeader
        Me.colMeasStop = New System.Windows.Forms.ColumnHeader
        Me.colCmdName = New System.Windows.Forms.ColumnHeader
        Me.colFuncName = New System.Windows.Forms.ColumnHeader
        Me.colComment = New System.Windows.Forms.ColumnHeader
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnClear = New FZ_CustomControl.ImageButton
        Me.btnEdit = New FZ_CustomControl.ImageButton
        Me.btnPaste = New FZ_CustomControl.ImageButton
        Me.btnClearAll = New FZ_CustomControl.ImageButton
        Me.btnEditAll = New FZ_CustomControl.ImageButton
        Me.btnCopy = New FZ_CustomControl.ImageButton
        Me.txtCmdName = New FZ_CustomControl.SoftKeyboard2
        Me.txtFuncName = New FZ_CustomControl.SoftKeyboard2
        Me.txtComment = New FZ_CustomControl.SoftKeyboard2
        Me.grpSetting = New FZ_CustomControl.GroupPanel
        Me.cboxMeasureStop = New FZ_CustomControl.CheckBoxEx
        Me.lblMeasureStop = New FZ_CustomControl.LabelEx
        Me.lblComment = New FZ_CustomControl.LabelEx
        Me.lblFuncName = New FZ_CustomControl.LabelEx
        Me.lblCmdName = New FZ_CustomControl.LabelEx
        Me.btnSave = New FZ_CustomControl.ImageButton
        Me.btnLoad = New FZ_CustomControl.ImageButton
        Me.grpEdit = New FZ_CustomControl.GroupPanel
        Me.grpFile = New FZ_CustomControl.GroupPanel
        Me.grpSetting.SuspendLayout()
        Me.grpEdit.SuspendLayout()
        Me.grpFile.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstCutomCommand
        '
        Me.lstCutomCommand.CheckBoxes = True
        Me.lstCutomCommand.Columns.Add(Me.colNo)
        Me.lstCutomCommand.Columns.Add(Me.colMeasStop)
        Me.lstCutomCommand.Columns.Add(Me.colCmdName)
        Me.lstCutomCommand.Columns.Add(Me.colFuncName)
        Me.lstCutomCommand.Columns.Add(Me.colComment)
        Me.lstCutomCommand.FullRowSelect = True
        Me.lstCutomCommand.Location = New System.Drawing.Point(12, 11)
        Me.lstCutomCommand.Name = "lstCutomCommand"
        Me.lstCutomCommand.Size = New System.Drawing.Size(996, 437)
        Me.lstCutomCommand.TabIndex = 0
        Me.lstCutomCommand.View = System.Windows.Forms.View.Details
        '
        'colNo
        '
        Me.colNo.Text = "No"
        Me.colNo.Width = 60
        '
        'colMeasStop
        '
        Me.colMeasStop.Text = "MeasureStop"
        Me.colMeasStop.Width = 90
        '
        'colCmdName
        '
        Me.colCmdName.Text = "Command String"
        Me.colCmdName.Width = 160
        '
        'colFuncName
        '
        Me.colFuncName.Text = "Function Name"
        Me.colFuncName.Width = 200
        '
        'colComment
        '
        Me.colComment.Text = "Comment"
        Me.colComment.Width = 380
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.FlatStyle
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.PATHDATA
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(396, 690)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = True
        Me.btnOK.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.FlatStyle
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.PATHDATA
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(482, 690)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = True
        Me.btnCancel.UnitNo = -1
        '
        'btnClear
        '
        Me.btnClear.BorderColor = System.Drawing.Color.Empty
        Me.btnClear.ButtonStyle = FZ_CustomControl.ButtonStyle.FlatStyle
        Me.btnClear.DataIdent = ""
        Me.btnClear.DataType = FZ_CustomControl.DATATYPE.PATHDATA
        Me.btnClear.DropDownMenu = Nothing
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
        Me.btnClear.TextIdent = ""
        Me.btnClear.TransparentBackground = True
        Me.btnClear.UnitNo = -1
        '
        'btnEdit
        '
        Me.btnEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.FlatStyle
        Me.btnEdit.DataIdent = ""
        Me.btnEdit.DataType = FZ_CustomControl.DATATYPE.PATHDATA
        Me.btnEdit.DropDownMenu = Nothing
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
        Me.btnEdit.TextIdent = ""
        Me.btnEdit.TransparentBackground = True
        Me.btnEdit.UnitNo = -1
        '
        'btnPaste
        '
        Me.btnPaste.BorderColor = System.Drawing.Color.Empty
        Me.btnPaste.ButtonStyle = FZ_CustomControl.ButtonStyle.FlatStyle
        Me.btnPaste.DataIdent = ""
        Me.btnPaste.DataType = FZ_CustomControl.DATATYPE.PATHDATA
        Me.btnPaste.DropDownMenu = Nothing
        Me.btnPaste.Enabled = False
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
        Me.btnPaste.TextIdent = ""
        Me.btnPaste.TransparentBackground = True
        Me.btnPaste.UnitNo = -1
        '
        'btnClearAll
        '
        Me.btnClearAll.BorderColor = System.Drawing.Color.Empty
        Me.btnClearAll.ButtonStyle = FZ_CustomControl.ButtonStyle.FlatStyle
        Me.btnClearAll.DataIdent = ""
        Me.btnClearAll.DataType = FZ_CustomControl.DATATYPE.PATHDATA
        Me.btnClearAll.DropDownMenu = Nothing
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
        Me.btnClearAll.TextIdent = ""
        Me.btnClearAll.TransparentBackground = True
        Me.btnClearAll.UnitNo = -1
        '
        'btnEditAll
        '
        Me.btnEditAll.BorderColor = System.Drawing.Color.Empty
        Me.btnEditAll.ButtonStyle = FZ_CustomControl.ButtonStyle.FlatStyle
        Me.btnEditAll.DataIdent = ""
        Me.btnEditAll.DataType = FZ_CustomControl.DATATYPE.PATHDATA
        Me.btnEditAll.DropDownMenu = Nothing
        Me.btnEditAll.Icon = Nothing
        Me.btnEditAll.IconDisabled = Nothing
        Me.btnEditAll.ImageDisabled = Nothing
        Me.btnEditAll.ImageEnabledOFF = Nothing
        Me.btnEditAll.ImageEnabledON = Nothing
        Me.btnEditAll.Location = New System.Drawing.Point(447, 30)
        Me.btnEditAll.Name = "btnEditAll"
        Me.btnEditAll.RefreshWindow = Nothing
        Me.btnEditAll.Size = New System.Drawing.Size(80, 40)
        Me.btnEditAll.StopChangeEvent = True
        Me.btnEditAll.TabIndex = 1
        Me.btnEditAll.Text = "EditAll"
        Me.btnEditAll.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEditAll.TextIdent = ""
        Me.btnEditAll.TransparentBackground = True
        Me.btnEditAll.UnitNo = -1
        '
        'btnCopy
        '
        Me.btnCopy.BorderColor = System.Drawing.Color.Empty
        Me.btnCopy.ButtonStyle = FZ_CustomControl.ButtonStyle.FlatStyle
        Me.btnCopy.DataIdent = ""
        Me.btnCopy.DataType = FZ_CustomControl.DATATYPE.PATHDATA
        Me.btnCopy.DropDownMenu = Nothing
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
        Me.btnCopy.TextIdent = ""
        Me.btnCopy.TransparentBackground = True
        Me.btnCopy.UnitNo = -1
        '
        'txtCmdName
        '
        Me.txtCmdName.Caption = " "
        Me.txtCmdName.DataIdent = ""
        Me.txtCmdName.DataType = FZ_CustomControl.DATATYPE.PATHDATA
        Me.txtCmdName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.txtCmdName.ForFileName = False
        Me.txtCmdName.JapaneseEnabled = True
        Me.txtCmdName.Location = New System.Drawing.Point(150, 27)
        Me.txtCmdName.MaxLength = 255
        Me.txtCmdName.MinLength = 0
        Me.txtCmdName.MultiLine = False
        Me.txtCmdName.Name = "txtCmdName"
        Me.txtCmdName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCmdName.ReadOnly = False
        Me.txtCmdName.RefreshWindow = Nothing
        Me.txtCmdName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtCmdName.Size = New System.Drawing.Size(269, 20)
        Me.txtCmdName.StopChangeEvent = True
        Me.txtCmdName.TabIndex = 2
        Me.txtCmdName.TabStop = False
        Me.txtCmdName.Text = "SoftKeyboard1"
        Me.txtCmdName.TextIdent = ""
        Me.txtCmdName.TextIdentCaption = ""
        Me.txtCmdName.TextString = ""
        Me.txtCmdName.TransparentBackground = True
        Me.txtCmdName.UnitNo = -1
        Me.txtCmdName.WordWrap = True
        '
        'txtFuncName
        '
        Me.txtFuncName.Caption = " "
        Me.txtFuncName.DataIdent = ""
        Me.txtFuncName.DataType = FZ_CustomControl.DATATYPE.PATHDATA
        Me.txtFuncName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.txtFuncName.ForFileName = False
        Me.txtFuncName.JapaneseEnabled = True
        Me.txtFuncName.Location = New System.Drawing.Point(150, 57)
        Me.txtFuncName.MaxLength = 255
        Me.txtFuncName.MinLength = 0
        Me.txtFuncName.MultiLine = False
        Me.txtFuncName.Name = "txtFuncName"
        Me.txtFuncName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtFuncName.ReadOnly = False
        Me.txtFuncName.RefreshWindow = Nothing
        Me.txtFuncName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtFuncName.Size = New System.Drawing.Size(269, 20)
        Me.txtFuncName.StopChangeEvent = True
        Me.txtFuncName.TabIndex = 2
        Me.txtFuncName.TabStop = False
        Me.txtFuncName.Text = "SoftKeyboard1"
        Me.txtFuncName.TextIdent = ""
        Me.txtFuncName.TextIdentCaption = ""
        Me.txtFuncName.TextString = ""
        Me.txtFuncName.TransparentBackground = True
        Me.txtFuncName.UnitNo = -1
        Me.txtFuncName.WordWrap = True
        '
        'txtComment
        '
        Me.txtComment.Caption = " "
        Me.txtComment.DataIdent = ""
        Me.txtComment.DataType = FZ_CustomControl.DATATYPE.PATHDATA
        Me.txtComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.txtComment.ForFileName = False
        Me.txtComment.JapaneseEnabled = True
        Me.txtComment.Location = New System.Drawing.Point(150, 88)
        Me.txtComment.MaxLength = 1000
        Me.txtComment.MinLength = 0
        Me.txtComment.MultiLine = False
        Me.txtComment.Name = "txtComment"
        Me.txtComment.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtComment.ReadOnly = False
        Me.txtComment.RefreshWindow = Nothing
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtComment.Size = New System.Drawing.Size(269, 20)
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
        'grpSetting
        '
        Me.grpSetting.Controls.Add(Me.cboxMeasureStop)
        Me.grpSetting.Controls.Add(Me.lblMeasureStop)
        Me.grpSetting.Controls.Add(Me.lblComment)
        Me.grpSetting.Controls.Add(Me.lblFuncName)
        Me.grpSetting.Controls.Add(Me.lblCmdName)
        Me.grpSetting.Controls.Add(Me.txtCmdName)
        Me.grpSetting.Controls.Add(Me.txtComment)
        Me.grpSetting.Controls.Add(Me.txtFuncName)
        Me.grpSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSetting.FrameWidth = 2
        Me.grpSetting.Location = New System.Drawing.Point(571, 454)
        Me.grpSetting.Name = "grpSetting"
        Me.grpSetting.Size = New System.Drawing.Size(437, 186)
        Me.grpSetting.TextIdent = ""
        Me.grpSetting.TitleColor = System.Drawing.Color.Black
        Me.grpSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpSetting.TitleText = "Setting"
        Me.grpSetting.TransparentBackground = False
        '
        'cboxMeasureStop
        '
        Me.cboxMeasureStop.Checked = True
        Me.cboxMeasureStop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cboxMeasureStop.DataIdent = ""
        Me.cboxMeasureStop.DataType = FZ_CustomControl.DATATYPE.PATHDATA
        Me.cboxMeasureStop.Location = New System.Drawing.Point(150, 117)
        Me.cboxMeasureStop.Name = "cboxMeasureStop"
        Me.cboxMeasureStop.RefreshWindow = Nothing
        Me.cboxMeasureStop.Size = New System.Drawing.Size(35, 21)
        Me.cboxMeasureStop.TabIndex = 4
        Me.cboxMeasureStop.Text = "  "
        Me.cboxMeasureStop.TextIdent = ""
        Me.cboxMeasureStop.UnitNo = -1
        Me.cboxMeasureStop.ValueOff = 0
        Me.cboxMeasureStop.ValueOn = 1
        '
        'lblMeasureStop
        '
        Me.lblMeasureStop.DataIdent = ""
        Me.lblMeasureStop.DataType = FZ_CustomControl.DATATYPE.PATHDATA
        Me.lblMeasureStop.Location = New System.Drawing.Point(15, 120)
        Me.lblMeasureStop.Name = "lblMeasureStop"
        Me.lblMeasureStop.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasureStop.RefreshWindow = Nothing
        Me.lblMeasureStop.Size = New System.Drawing.Size(129, 20)
        Me.lblMeasureStop.StopChangeEvent = True
        Me.lblMeasureStop.TabIndex = 3
        Me.lblMeasureStop.Text = "MeasureStop"
        Me.lblMeasureStop.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasureStop.TextIdent = ""
        Me.lblMeasureStop.TransparentBackground = True
        Me.lblMeasureStop.UnitNo = -1
        '
        'lblComment
        '
        Me.lblComment.DataIdent = ""
        Me.lblComment.DataType = FZ_CustomControl.DATATYPE.PATHDATA
        Me.lblComment.Location = New System.Drawing.Point(15, 89)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblComment.RefreshWindow = Nothing
        Me.lblComment.Size = New System.Drawing.Size(129, 20)
        Me.lblComment.StopChangeEvent = True
        Me.lblComment.TabIndex = 3
        Me.lblComment.Text = "Comment"
        Me.lblComment.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblComment.TextIdent = ""
        Me.lblComment.TransparentBackground = True
        Me.lblComment.UnitNo = -1
        '
        'lblFuncName
        '
        Me.lblFuncName.DataIdent = ""
        Me.lblFuncName.DataType = FZ_CustomControl.DATATYPE.PATHDATA
        Me.lblFuncName.Location = New System.Drawing.Point(15, 58)
        Me.lblFuncName.Name = "lblFuncName"
        Me.lblFuncName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFuncName.RefreshWindow = Nothing
        Me.lblFuncName.Size = New System.Drawing.Size(129, 20)
        Me.lblFuncName.StopChangeEvent = True
        Me.lblFuncName.TabIndex = 3
        Me.lblFuncName.Text = "FuncName"
        Me.lblFuncName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFuncName.TextIdent = ""
        Me.lblFuncName.TransparentBackground = True
        Me.lblFuncName.UnitNo = -1
        '
        'lblCmdName
        '
        Me.lblCmdName.DataIdent = ""
        Me.lblCmdName.DataType = FZ_CustomControl.DATATYPE.PATHDATA
        Me.lblCmdName.Location = New System.Drawing.Point(15, 30)
        Me.lblCmdName.Name = "lblCmdName"
        Me.lblCmdName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCmdName.RefreshWindow = Nothing
        Me.lblCmdName.Size = New System.Drawing.Size(129, 20)
        Me.lblCmdName.StopChangeEvent = True
        Me.lblCmdName.TabIndex = 3
        Me.lblCmdName.Text = "CmdName"
        Me.lblCmdName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCmdName.TextIdent = ""
        Me.lblCmdName.TransparentBackground = True
        Me.lblCmdName.UnitNo = -1
        '
        'btnSave
        '
        Me.btnSave.BorderColor = System.Drawing.Color.Empty
        Me.btnSave.ButtonStyle = FZ_CustomControl.ButtonStyle.FlatStyle
        Me.btnSave.DataIdent = ""
        Me.btnSave.DataType = FZ_CustomControl.DATATYPE.PATHDATA
        Me.btnSave.DropDownMenu = Nothing
        Me.btnSave.Icon = Nothing
        Me.btnSave.IconDisabled = Nothing
        Me.btnSave.ImageDisabled = Nothing
        Me.btnSave.ImageEnabledOFF = Nothing
        Me.btnSave.ImageEnabledON = Nothing
        Me.btnSave.Location = New System.Drawing.Point(17, 29)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.RefreshWindow = Nothing
        Me.btnSave.Size = New System.Drawing.Size(80, 40)
        Me.btnSave.StopChangeEvent = True
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSave.TextIdent = ""
        Me.btnSave.TransparentBackground = True
        Me.btnSave.UnitNo = -1
        '
        'btnLoad
        '
        Me.btnLoad.BorderColor = System.Drawing.Color.Empty
        Me.btnLoad.ButtonStyle = FZ_CustomControl.ButtonStyle.FlatStyle
        Me.btnLoad.DataIdent = ""
        Me.btnLoad.DataType = FZ_CustomControl.DATATYPE.PATHDATA
        Me.btnLoad.DropDownMenu = Nothing
        Me.btnLoad.Icon = Nothing
        Me.btnLoad.IconDisabled = Nothing
        Me.btnLoad.ImageDisabled = Nothing
        Me.btnLoad.ImageEnabledOFF = Nothing
        Me.btnLoad.ImageEnabledON = Nothing
        Me.btnLoad.Location = New System.Drawing.Point(103, 29)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.RefreshWindow = Nothing
        Me.btnLoad.Size = New System.Drawing.Size(80, 40)
        Me.btnLoad.StopChangeEvent = True
        Me.btnLoad.TabIndex = 2
        Me.btnLoad.Text = "Load"
        Me.btnLoad.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLoad.TextIdent = ""
        Me.btnLoad.TransparentBackground = True
        Me.btnLoad.UnitNo = -1
        '
        'grpEdit
        '
        Me.grpEdit.Controls.Add(Me.btnCopy)
        Me.grpEdit.Controls.Add(Me.btnEdit)
        Me.grpEdit.Controls.Add(Me.btnClear)
        Me.grpEdit.Controls.Add(Me.btnClearAll)
        Me.grpEdit.Controls.Add(Me.btnEditAll)
        Me.grpEdit.Controls.Add(Me.btnPaste)
        Me.grpEdit.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpEdit.FrameWidth = 2
        Me.grpEdit.Location = New System.Drawing.Point(12, 454)
        Me.grpEdit.Name = "grpEdit"
        Me.grpEdit.Size = New System.Drawing.Size(553, 90)
        Me.grpEdit.TextIdent = ""
        Me.grpEdit.TitleColor = System.Drawing.Color.Black
        Me.grpEdit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpEdit.TitleText = "Edit"
        Me.grpEdit.TransparentBackground = False
        '
        'grpFile
        '
        Me.grpFile.Controls.Add(Me.btnSave)
        Me.grpFile.Controls.Add(Me.btnLoad)
        Me.grpFile.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFile.FrameWidth = 2
        Me.grpFile.Location = New System.Drawing.Point(12, 550)
        Me.grpFile.Name = "grpFile"
        Me.grpFile.Size = New System.Drawing.Size(553, 90)
        Me.grpFile.TextIdent = ""
        Me.grpFile.TitleColor = System.Drawing.Color.Black
        Me.grpFile.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpFile.TitleText = "File"
        Me.grpFile.TransparentBackground = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpFile)
        Me.Controls.Add(Me.grpEdit)
        Me.Controls.Add(Me.grpSetting)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lstCutomCommand)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MainForm"
        Me.Text = "FZ-IoMacro"
        Me.grpSetting.ResumeLayout(False)
        Me.grpEdit.ResumeLayout(False)
        Me.grpFile.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
