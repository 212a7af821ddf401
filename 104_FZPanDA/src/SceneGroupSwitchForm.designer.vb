<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SceneGroupSwitchForm
    Inherits FZ_FormBase.FZ_FormBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SceneGroupSwitchForm))
        Me.cmbSceneGroup = New FZ_CustomControl.SceneGroupComboBox()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.lblSceneGroup = New FZ_CustomControl.LabelEx()
        Me.chkSaveSceneGroup = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'cmbSceneGroup
        '
        Me.cmbSceneGroup.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbSceneGroup.Location = New System.Drawing.Point(140, 20)
        Me.cmbSceneGroup.Name = "cmbSceneGroup"
        Me.cmbSceneGroup.Size = New System.Drawing.Size(286, 21)
        Me.cmbSceneGroup.TabIndex = 8
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageButtonStyle
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DECIMAL
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(346, 82)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 10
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageButtonStyle
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DECIMAL
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(246, 82)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'lblSceneGroup
        '
        Me.lblSceneGroup.DataIdent = ""
        Me.lblSceneGroup.DataType = FZ_CustomControl.DATATYPE.DECIMAL
        Me.lblSceneGroup.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSceneGroup.Location = New System.Drawing.Point(20, 20)
        Me.lblSceneGroup.Name = "lblSceneGroup"
        Me.lblSceneGroup.RefreshWindow = Nothing
        Me.lblSceneGroup.Size = New System.Drawing.Size(120, 22)
        Me.lblSceneGroup.StopChangeEvent = True
        Me.lblSceneGroup.TabIndex = 12
        Me.lblSceneGroup.Text = "Scene group:"
        Me.lblSceneGroup.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSceneGroup.TextIdent = ""
        Me.lblSceneGroup.TransparentBackground = True
        Me.lblSceneGroup.UnitNo = -1
        '
        'chkSaveSceneGroup
        '
        Me.chkSaveSceneGroup.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkSaveSceneGroup.Location = New System.Drawing.Point(20, 55)
        Me.chkSaveSceneGroup.Name = "chkSaveSceneGroup"
        Me.chkSaveSceneGroup.Size = New System.Drawing.Size(320, 21)
        Me.chkSaveSceneGroup.TabIndex = 14
        Me.chkSaveSceneGroup.Text = "SceneGroupSave"
        '
        'SceneGroupSwitchForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(444, 142)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkSaveSceneGroup)
        Me.Controls.Add(Me.cmbSceneGroup)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblSceneGroup)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SceneGroupSwitchForm"
        Me.Text = "Scene group switch"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbSceneGroup As FZ_CustomControl.SceneGroupComboBox
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents lblSceneGroup As FZ_CustomControl.LabelEx
    Friend WithEvents chkSaveSceneGroup As System.Windows.Forms.CheckBox
End Class
