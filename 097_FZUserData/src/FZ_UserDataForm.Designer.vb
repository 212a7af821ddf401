Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FZ_UserDataForm
#Region "Windows フォーム デザイナで生成されたコード "

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Friend WithEvents btnClose As FZ_CustomControl.ImageButton
    Friend WithEvents listParam As System.Windows.Forms.ListView
	Friend WithEvents grpUserdataList As FZ_CustomControl.GroupPanel
	Friend WithEvents lbl_Comment As FZ_CustomControl.LabelEx
	Friend WithEvents sftKbd_Comment As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents lbl_DataValue As FZ_CustomControl.LabelEx
    Friend WithEvents btn_Clear As FZ_CustomControl.ImageButton
    Friend WithEvents lbl_DataNum As FZ_CustomControl.LabelEx
    Friend WithEvents nb_DataValue As FZ_CustomControl.NumericBox
    Friend WithEvents btn_Copy As FZ_CustomControl.ImageButton
    Friend WithEvents btn_Paste As FZ_CustomControl.ImageButton
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタは使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FZ_UserDataForm))
        Me.btnClose = New FZ_CustomControl.ImageButton
        Me.listParam = New System.Windows.Forms.ListView
        Me.grpUserdataList = New FZ_CustomControl.GroupPanel
        Me.btn_Paste = New FZ_CustomControl.ImageButton
        Me.btn_Copy = New FZ_CustomControl.ImageButton
        Me.nb_DataValue = New FZ_CustomControl.NumericBox
        Me.lbl_DataValue = New FZ_CustomControl.LabelEx
        Me.lbl_DataNum = New FZ_CustomControl.LabelEx
        Me.btn_Clear = New FZ_CustomControl.ImageButton
        Me.sftKbd_Comment = New FZ_CustomControl.SoftKeyboard2
        Me.lbl_Comment = New FZ_CustomControl.LabelEx
        Me.grpUserdataList.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BorderColor = System.Drawing.Color.Empty
        Me.btnClose.ButtonStyle = FZ_CustomControl.ButtonStyle.Pushbutton
        Me.btnClose.DataIdent = ""
        Me.btnClose.DataType = FZ_CustomControl.DATATYPE.Bool
        Me.btnClose.DropDownMenu = Nothing
        Me.btnClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnClose.Icon = Nothing
        Me.btnClose.IconDisabled = Nothing
        Me.btnClose.ImageDisabled = Nothing
        Me.btnClose.ImageEnabledOFF = Nothing
        Me.btnClose.ImageEnabledON = Nothing
        Me.btnClose.Location = New System.Drawing.Point(306, 684)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RefreshWindow = Nothing
        Me.btnClose.Size = New System.Drawing.Size(80, 40)
        Me.btnClose.StopChangeEvent = True
        Me.btnClose.TabIndex = 48
        Me.btnClose.Text = "閉じる"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.TextIdent = "Close"
        Me.btnClose.TransparentBackground = True
        Me.btnClose.UnitNo = -1
        '
        'listParam
        '
        Me.listParam.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.listParam.FullRowSelect = True
        Me.listParam.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.listParam.Location = New System.Drawing.Point(15, 29)
        Me.listParam.Name = "listParam"
        Me.listParam.Size = New System.Drawing.Size(956, 391)
        Me.listParam.TabIndex = 50
        Me.listParam.View = System.Windows.Forms.View.Details
        '
        'grpUserdataList
        '
        Me.grpUserdataList.Controls.Add(Me.btn_Paste)
        Me.grpUserdataList.Controls.Add(Me.btn_Copy)
        Me.grpUserdataList.Controls.Add(Me.nb_DataValue)
        Me.grpUserdataList.Controls.Add(Me.lbl_DataValue)
        Me.grpUserdataList.Controls.Add(Me.lbl_DataNum)
        Me.grpUserdataList.Controls.Add(Me.btn_Clear)
        Me.grpUserdataList.Controls.Add(Me.sftKbd_Comment)
        Me.grpUserdataList.Controls.Add(Me.lbl_Comment)
        Me.grpUserdataList.Controls.Add(Me.listParam)
        Me.grpUserdataList.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpUserdataList.FrameWidth = 2
        Me.grpUserdataList.Location = New System.Drawing.Point(18, 19)
        Me.grpUserdataList.Name = "grpUserdataList"
        Me.grpUserdataList.Size = New System.Drawing.Size(988, 624)
        Me.grpUserdataList.TextIdent = ""
        Me.grpUserdataList.TitleColor = System.Drawing.Color.Black
        Me.grpUserdataList.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpUserdataList.TitleText = "ユーザデータ一覧"
        Me.grpUserdataList.TransparentBackground = False
        '
        'btn_Paste
        '
        Me.btn_Paste.BorderColor = System.Drawing.Color.Empty
        Me.btn_Paste.ButtonStyle = FZ_CustomControl.ButtonStyle.Pushbutton
        Me.btn_Paste.DataIdent = ""
        Me.btn_Paste.DataType = FZ_CustomControl.DATATYPE.Bool
        Me.btn_Paste.DropDownMenu = Nothing
        Me.btn_Paste.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btn_Paste.Icon = CType(Resources.GetObject("btn_Paste.Icon"), System.Drawing.Image)
        Me.btn_Paste.IconDisabled = CType(Resources.GetObject("btn_Paste.IconDisabled"), System.Drawing.Image)
        Me.btn_Paste.ImageDisabled = Nothing
        Me.btn_Paste.ImageEnabledOFF = Nothing
        Me.btn_Paste.ImageEnabledON = Nothing
        Me.btn_Paste.Location = New System.Drawing.Point(90, 437)
        Me.btn_Paste.Name = "btn_Paste"
        Me.btn_Paste.RefreshWindow = Nothing
        Me.btn_Paste.Size = New System.Drawing.Size(40, 40)
        Me.btn_Paste.StopChangeEvent = True
        Me.btn_Paste.TabIndex = 98
        Me.btn_Paste.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Paste.TextIdent = ""
        Me.btn_Paste.TransparentBackground = True
        Me.btn_Paste.UnitNo = -1
        '
        'btn_Copy
        '
        Me.btn_Copy.BorderColor = System.Drawing.Color.Empty
        Me.btn_Copy.ButtonStyle = FZ_CustomControl.ButtonStyle.Pushbutton
        Me.btn_Copy.DataIdent = ""
        Me.btn_Copy.DataType = FZ_CustomControl.DATATYPE.Bool
        Me.btn_Copy.DropDownMenu = Nothing
        Me.btn_Copy.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btn_Copy.Icon = CType(Resources.GetObject("btn_Copy.Icon"), System.Drawing.Image)
        Me.btn_Copy.IconDisabled = CType(Resources.GetObject("btn_Copy.IconDisabled"), System.Drawing.Image)
        Me.btn_Copy.ImageDisabled = Nothing
        Me.btn_Copy.ImageEnabledOFF = Nothing
        Me.btn_Copy.ImageEnabledON = Nothing
        Me.btn_Copy.Location = New System.Drawing.Point(49, 437)
        Me.btn_Copy.Name = "btn_Copy"
        Me.btn_Copy.RefreshWindow = Nothing
        Me.btn_Copy.Size = New System.Drawing.Size(40, 40)
        Me.btn_Copy.StopChangeEvent = True
        Me.btn_Copy.TabIndex = 97
        Me.btn_Copy.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Copy.TextIdent = ""
        Me.btn_Copy.TransparentBackground = True
        Me.btn_Copy.UnitNo = -1
        '
        'nb_DataValue
        '
        Me.nb_DataValue.BackColor = System.Drawing.SystemColors.Window
        Me.nb_DataValue.DataIdent = ""
        Me.nb_DataValue.DataType = FZ_CustomControl.DATATYPE.Bool
        Me.nb_DataValue.DecimalDigits = 4
        Me.nb_DataValue.Location = New System.Drawing.Point(314, 539)
        Me.nb_DataValue.MaxValue = 999999999.9999R
        Me.nb_DataValue.Measurement = 0
        Me.nb_DataValue.MinValue = -999999999.9999R
        Me.nb_DataValue.Name = "nb_DataValue"
        Me.nb_DataValue.RefreshWindow = Nothing
        Me.nb_DataValue.Size = New System.Drawing.Size(150, 20)
        Me.nb_DataValue.StopChangeEvent = True
        Me.nb_DataValue.TabIndex = 95
        Me.nb_DataValue.TextIdent = ""
        Me.nb_DataValue.TransparentBackground = False
        Me.nb_DataValue.UnitNo = -1
        Me.nb_DataValue.Value = 0
        '
        'lbl_DataValue
        '
        Me.lbl_DataValue.DataIdent = ""
        Me.lbl_DataValue.DataType = FZ_CustomControl.DATATYPE.Bool
        Me.lbl_DataValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_DataValue.Location = New System.Drawing.Point(30, 540)
        Me.lbl_DataValue.Name = "lbl_DataValue"
        Me.lbl_DataValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbl_DataValue.RefreshWindow = Nothing
        Me.lbl_DataValue.Size = New System.Drawing.Size(128, 16)
        Me.lbl_DataValue.StopChangeEvent = True
        Me.lbl_DataValue.TabIndex = 89
        Me.lbl_DataValue.Text = "データ :"
        Me.lbl_DataValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbl_DataValue.TextIdent = ""
        Me.lbl_DataValue.TransparentBackground = True
        Me.lbl_DataValue.UnitNo = -1
        '
        'lbl_DataNum
        '
        Me.lbl_DataNum.DataIdent = ""
        Me.lbl_DataNum.DataType = FZ_CustomControl.DATATYPE.Bool
        Me.lbl_DataNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_DataNum.Location = New System.Drawing.Point(9, 502)
        Me.lbl_DataNum.Name = "lbl_DataNum"
        Me.lbl_DataNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbl_DataNum.RefreshWindow = Nothing
        Me.lbl_DataNum.Size = New System.Drawing.Size(124, 16)
        Me.lbl_DataNum.StopChangeEvent = True
        Me.lbl_DataNum.TabIndex = 91
        Me.lbl_DataNum.Text = "No."
        Me.lbl_DataNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbl_DataNum.TextIdent = ""
        Me.lbl_DataNum.TransparentBackground = True
        Me.lbl_DataNum.UnitNo = -1
        '
        'btn_Clear
        '
        Me.btn_Clear.BorderColor = System.Drawing.Color.Empty
        Me.btn_Clear.ButtonStyle = FZ_CustomControl.ButtonStyle.Pushbutton
        Me.btn_Clear.DataIdent = ""
        Me.btn_Clear.DataType = FZ_CustomControl.DATATYPE.Bool
        Me.btn_Clear.DropDownMenu = Nothing
        Me.btn_Clear.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btn_Clear.Icon = CType(Resources.GetObject("btn_Clear.Icon"), System.Drawing.Image)
        Me.btn_Clear.IconDisabled = CType(Resources.GetObject("btn_Clear.IconDisabled"), System.Drawing.Image)
        Me.btn_Clear.ImageDisabled = Nothing
        Me.btn_Clear.ImageEnabledOFF = Nothing
        Me.btn_Clear.ImageEnabledON = Nothing
        Me.btn_Clear.Location = New System.Drawing.Point(131, 437)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.RefreshWindow = Nothing
        Me.btn_Clear.Size = New System.Drawing.Size(40, 40)
        Me.btn_Clear.StopChangeEvent = True
        Me.btn_Clear.TabIndex = 89
        Me.btn_Clear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clear.TextIdent = ""
        Me.btn_Clear.TransparentBackground = True
        Me.btn_Clear.UnitNo = -1
        '
        'sftKbd_Comment
        '
        Me.sftKbd_Comment.Caption = " "
        Me.sftKbd_Comment.DataIdent = ""
        Me.sftKbd_Comment.DataType = FZ_CustomControl.DATATYPE.Bool
        Me.sftKbd_Comment.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sftKbd_Comment.ForFileName = False
        Me.sftKbd_Comment.JapaneseEnabled = True
        Me.sftKbd_Comment.Location = New System.Drawing.Point(157, 579)
        Me.sftKbd_Comment.MaxLength = 64
        Me.sftKbd_Comment.MinLength = 0
        Me.sftKbd_Comment.MultiLine = False
        Me.sftKbd_Comment.Name = "sftKbd_Comment"
        Me.sftKbd_Comment.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.sftKbd_Comment.ReadOnly = False
        Me.sftKbd_Comment.RefreshWindow = Nothing
        Me.sftKbd_Comment.Size = New System.Drawing.Size(307, 20)
        Me.sftKbd_Comment.StopChangeEvent = True
        Me.sftKbd_Comment.TabIndex = 87
        Me.sftKbd_Comment.Text = "SoftKeyboad"
        Me.sftKbd_Comment.TextIdent = ""
        Me.sftKbd_Comment.TextIdentCaption = ""
        Me.sftKbd_Comment.TextString = ""
        Me.sftKbd_Comment.TransparentBackground = True
        Me.sftKbd_Comment.UnitNo = -1
        '
        'lbl_Comment
        '
        Me.lbl_Comment.DataIdent = ""
        Me.lbl_Comment.DataType = FZ_CustomControl.DATATYPE.Bool
        Me.lbl_Comment.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_Comment.Location = New System.Drawing.Point(30, 580)
        Me.lbl_Comment.Name = "lbl_Comment"
        Me.lbl_Comment.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbl_Comment.RefreshWindow = Nothing
        Me.lbl_Comment.Size = New System.Drawing.Size(141, 20)
        Me.lbl_Comment.StopChangeEvent = True
        Me.lbl_Comment.TabIndex = 52
        Me.lbl_Comment.Text = "コメント :"
        Me.lbl_Comment.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbl_Comment.TextIdent = ""
        Me.lbl_Comment.TransparentBackground = True
        Me.lbl_Comment.UnitNo = -1
        '
        'FZ_UserDataForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpUserdataList)
        Me.Controls.Add(Me.btnClose)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FZ_UserDataForm"
        Me.Text = "FZ-UserData"
        Me.grpUserdataList.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
