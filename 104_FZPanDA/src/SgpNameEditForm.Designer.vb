<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SgpNameEditForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SgpNameEditForm))
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.lblSceneGroupName = New FZ_CustomControl.LabelEx
        Me.skbSceneGroup = New FZ_CustomControl.SoftKeyboard2
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Text
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(652, 50)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.TabStop = False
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Text
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(552, 50)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 6
        Me.btnOK.TabStop = False
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'lblSceneGroupName
        '
        Me.lblSceneGroupName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSceneGroupName.BackColor = System.Drawing.SystemColors.Control
        Me.lblSceneGroupName.DataIdent = ""
        Me.lblSceneGroupName.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblSceneGroupName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSceneGroupName.Location = New System.Drawing.Point(20, 14)
        Me.lblSceneGroupName.Name = "lblSceneGroupName"
        Me.lblSceneGroupName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSceneGroupName.RefreshWindow = Nothing
        Me.lblSceneGroupName.Size = New System.Drawing.Size(140, 22)
        Me.lblSceneGroupName.StopChangeEvent = True
        Me.lblSceneGroupName.TabIndex = 22
        Me.lblSceneGroupName.Text = "SceneGroup name:"
        Me.lblSceneGroupName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSceneGroupName.TextIdent = ""
        Me.lblSceneGroupName.TransparentBackground = True
        Me.lblSceneGroupName.UnitNo = -1
        '
        'skbSceneGroup
        '
        Me.skbSceneGroup.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.skbSceneGroup.Caption = " "
        Me.skbSceneGroup.DataIdent = ""
        Me.skbSceneGroup.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.skbSceneGroup.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbSceneGroup.ForFileName = False
        Me.skbSceneGroup.JapaneseEnabled = True
        Me.skbSceneGroup.Location = New System.Drawing.Point(160, 12)
        Me.skbSceneGroup.MaxLength = 1023
        Me.skbSceneGroup.MinLength = 0
        Me.skbSceneGroup.MultiLine = False
        Me.skbSceneGroup.Name = "skbSceneGroup"
        Me.skbSceneGroup.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbSceneGroup.ReadOnly = False
        Me.skbSceneGroup.RefreshWindow = Nothing
        Me.skbSceneGroup.Size = New System.Drawing.Size(572, 20)
        Me.skbSceneGroup.StopChangeEvent = True
        Me.skbSceneGroup.TabIndex = 21
        Me.skbSceneGroup.TabStop = False
        Me.skbSceneGroup.TextIdent = ""
        Me.skbSceneGroup.TextIdentCaption = ""
        Me.skbSceneGroup.TextString = ""
        Me.skbSceneGroup.TransparentBackground = False
        Me.skbSceneGroup.UnitNo = -1
        Me.skbSceneGroup.WordWrap = True
        '
        'SgpNameEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(744, 104)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSceneGroupName)
        Me.Controls.Add(Me.skbSceneGroup)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SgpNameEditForm"
        Me.Text = "Scene Info Maintenance"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents lblSceneGroupName As FZ_CustomControl.LabelEx
    Friend WithEvents skbSceneGroup As FZ_CustomControl.SoftKeyboard2
End Class
