<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NetworkDriveEditDlg
    Inherits FZ_PanDAForm.FZ_PanDAForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NetworkDriveEditDlg))
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.txtShareName = New FZ_CustomControl.SoftKeyboard2
        Me.txtShareFolder = New FZ_CustomControl.SoftKeyboard2
        Me.txtUserName = New FZ_CustomControl.SoftKeyboard2
        Me.lblShareName = New FZ_CustomControl.LabelEx
        Me.lblShareFolder = New FZ_CustomControl.LabelEx
        Me.lblUserName = New FZ_CustomControl.LabelEx
        Me.lblPassword = New FZ_CustomControl.LabelEx
        Me.txtPassword = New FZ_CustomControl.SoftKeyboard2
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageButton
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(290, 302)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageButton
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(192, 302)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'txtShareName
        '
        Me.txtShareName.Caption = " "
        Me.txtShareName.DataIdent = ""
        Me.txtShareName.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.txtShareName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtShareName.ForFileName = False
        Me.txtShareName.JapaneseEnabled = True
        Me.txtShareName.Location = New System.Drawing.Point(19, 31)
        Me.txtShareName.MaxLength = 256
        Me.txtShareName.MinLength = 0
        Me.txtShareName.MultiLine = False
        Me.txtShareName.Name = "txtShareName"
        Me.txtShareName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtShareName.ReadOnly = False
        Me.txtShareName.RefreshWindow = Nothing
        Me.txtShareName.Size = New System.Drawing.Size(347, 20)
        Me.txtShareName.StopChangeEvent = True
        Me.txtShareName.TabIndex = 1
        Me.txtShareName.TextIdent = ""
        Me.txtShareName.TextIdentCaption = ""
        Me.txtShareName.TextString = ""
        Me.txtShareName.TransparentBackground = False
        Me.txtShareName.UnitNo = -1
        '
        'txtShareFolder
        '
        Me.txtShareFolder.Caption = " "
        Me.txtShareFolder.DataIdent = ""
        Me.txtShareFolder.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.txtShareFolder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtShareFolder.ForFileName = False
        Me.txtShareFolder.JapaneseEnabled = True
        Me.txtShareFolder.Location = New System.Drawing.Point(19, 86)
        Me.txtShareFolder.MaxLength = 256
        Me.txtShareFolder.MinLength = 0
        Me.txtShareFolder.MultiLine = False
        Me.txtShareFolder.Name = "txtShareFolder"
        Me.txtShareFolder.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtShareFolder.ReadOnly = False
        Me.txtShareFolder.RefreshWindow = Nothing
        Me.txtShareFolder.Size = New System.Drawing.Size(347, 20)
        Me.txtShareFolder.StopChangeEvent = True
        Me.txtShareFolder.TabIndex = 3
        Me.txtShareFolder.TextIdent = ""
        Me.txtShareFolder.TextIdentCaption = ""
        Me.txtShareFolder.TextString = ""
        Me.txtShareFolder.TransparentBackground = False
        Me.txtShareFolder.UnitNo = -1
        '
        'txtUserName
        '
        Me.txtUserName.Caption = " "
        Me.txtUserName.DataIdent = ""
        Me.txtUserName.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.txtUserName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtUserName.ForFileName = False
        Me.txtUserName.JapaneseEnabled = True
        Me.txtUserName.Location = New System.Drawing.Point(19, 141)
        Me.txtUserName.MaxLength = 256
        Me.txtUserName.MinLength = 0
        Me.txtUserName.MultiLine = False
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUserName.ReadOnly = False
        Me.txtUserName.RefreshWindow = Nothing
        Me.txtUserName.Size = New System.Drawing.Size(347, 20)
        Me.txtUserName.StopChangeEvent = True
        Me.txtUserName.TabIndex = 5
        Me.txtUserName.TextIdent = ""
        Me.txtUserName.TextIdentCaption = ""
        Me.txtUserName.TextString = ""
        Me.txtUserName.TransparentBackground = False
        Me.txtUserName.UnitNo = -1
        '
        'lblShareName
        '
        Me.lblShareName.BackColor = System.Drawing.SystemColors.Control
        Me.lblShareName.DataIdent = ""
        Me.lblShareName.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblShareName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShareName.Location = New System.Drawing.Point(19, 11)
        Me.lblShareName.Name = "lblShareName"
        Me.lblShareName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShareName.RefreshWindow = Nothing
        Me.lblShareName.Size = New System.Drawing.Size(153, 19)
        Me.lblShareName.StopChangeEvent = True
        Me.lblShareName.TabIndex = 0
        Me.lblShareName.TabStop = False
        Me.lblShareName.Text = "Share Name"
        Me.lblShareName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShareName.TextIdent = ""
        Me.lblShareName.TransparentBackground = True
        Me.lblShareName.UnitNo = -1
        '
        'lblShareFolder
        '
        Me.lblShareFolder.BackColor = System.Drawing.SystemColors.Control
        Me.lblShareFolder.DataIdent = ""
        Me.lblShareFolder.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblShareFolder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShareFolder.Location = New System.Drawing.Point(19, 66)
        Me.lblShareFolder.Name = "lblShareFolder"
        Me.lblShareFolder.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShareFolder.RefreshWindow = Nothing
        Me.lblShareFolder.Size = New System.Drawing.Size(310, 19)
        Me.lblShareFolder.StopChangeEvent = True
        Me.lblShareFolder.TabIndex = 2
        Me.lblShareFolder.Text = "Share Folder (ex. \\Host\ShareFolder)"
        Me.lblShareFolder.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShareFolder.TextIdent = ""
        Me.lblShareFolder.TransparentBackground = True
        Me.lblShareFolder.UnitNo = -1
        '
        'lblUserName
        '
        Me.lblUserName.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserName.DataIdent = ""
        Me.lblUserName.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblUserName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblUserName.Location = New System.Drawing.Point(19, 121)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUserName.RefreshWindow = Nothing
        Me.lblUserName.Size = New System.Drawing.Size(153, 19)
        Me.lblUserName.StopChangeEvent = True
        Me.lblUserName.TabIndex = 4
        Me.lblUserName.TabStop = False
        Me.lblUserName.Text = "User Name"
        Me.lblUserName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUserName.TextIdent = ""
        Me.lblUserName.TransparentBackground = True
        Me.lblUserName.UnitNo = -1
        '
        'lblPassword
        '
        Me.lblPassword.BackColor = System.Drawing.SystemColors.Control
        Me.lblPassword.DataIdent = ""
        Me.lblPassword.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblPassword.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPassword.Location = New System.Drawing.Point(19, 176)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPassword.RefreshWindow = Nothing
        Me.lblPassword.Size = New System.Drawing.Size(153, 19)
        Me.lblPassword.StopChangeEvent = True
        Me.lblPassword.TabIndex = 6
        Me.lblPassword.TabStop = False
        Me.lblPassword.Text = "Password"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPassword.TextIdent = ""
        Me.lblPassword.TransparentBackground = True
        Me.lblPassword.UnitNo = -1
        '
        'txtPassword
        '
        Me.txtPassword.Caption = " "
        Me.txtPassword.DataIdent = ""
        Me.txtPassword.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.txtPassword.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtPassword.ForFileName = False
        Me.txtPassword.JapaneseEnabled = True
        Me.txtPassword.Location = New System.Drawing.Point(19, 196)
        Me.txtPassword.MaxLength = 256
        Me.txtPassword.MinLength = 0
        Me.txtPassword.MultiLine = False
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.ReadOnly = False
        Me.txtPassword.RefreshWindow = Nothing
        Me.txtPassword.Size = New System.Drawing.Size(347, 20)
        Me.txtPassword.StopChangeEvent = True
        Me.txtPassword.TabIndex = 7
        Me.txtPassword.TextIdent = ""
        Me.txtPassword.TextIdentCaption = ""
        Me.txtPassword.TextString = ""
        Me.txtPassword.TransparentBackground = False
        Me.txtPassword.UnitNo = -1
        '
        'NetworkDriveEditDlg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(378, 357)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.lblUserName)
        Me.Controls.Add(Me.lblShareFolder)
        Me.Controls.Add(Me.lblShareName)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.txtShareFolder)
        Me.Controls.Add(Me.txtShareName)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NetworkDriveEditDlg"
        Me.Text = "NetworkDriveEditDlg"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents txtShareName As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents txtShareFolder As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents txtUserName As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents lblShareName As FZ_CustomControl.LabelEx
    Friend WithEvents lblShareFolder As FZ_CustomControl.LabelEx
    Friend WithEvents lblUserName As FZ_CustomControl.LabelEx
    Friend WithEvents lblPassword As FZ_CustomControl.LabelEx
    Friend WithEvents txtPassword As FZ_CustomControl.SoftKeyboard2
End Class
