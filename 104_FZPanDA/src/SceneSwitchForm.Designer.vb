<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SceneSwitchForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SceneSwitchForm))
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.lblSceneGroup = New FZ_CustomControl.LabelEx
        Me.btnSwitch = New FZ_CustomControl.ImageButton
        Me.lblScene = New FZ_CustomControl.LabelEx
        Me.txtSceneGroup = New System.Windows.Forms.TextBox
        Me.cmbScene = New System.Windows.Forms.ComboBox
        Me.btnNewScene = New FZ_CustomControl.ImageButton
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Flat
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(445, 115)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Flat
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(345, 115)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'lblSceneGroup
        '
        Me.lblSceneGroup.BackColor = System.Drawing.SystemColors.Control
        Me.lblSceneGroup.DataIdent = ""
        Me.lblSceneGroup.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblSceneGroup.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSceneGroup.Location = New System.Drawing.Point(20, 29)
        Me.lblSceneGroup.Name = "lblSceneGroup"
        Me.lblSceneGroup.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSceneGroup.RefreshWindow = Nothing
        Me.lblSceneGroup.Size = New System.Drawing.Size(120, 22)
        Me.lblSceneGroup.StopChangeEvent = True
        Me.lblSceneGroup.TabIndex = 5
        Me.lblSceneGroup.Text = "Scene group:"
        Me.lblSceneGroup.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSceneGroup.TextIdent = ""
        Me.lblSceneGroup.TransparentBackground = True
        Me.lblSceneGroup.UnitNo = -1
        '
        'btnSwitch
        '
        Me.btnSwitch.BorderColor = System.Drawing.Color.Empty
        Me.btnSwitch.ButtonStyle = FZ_CustomControl.ButtonStyle.Flat
        Me.btnSwitch.DataIdent = ""
        Me.btnSwitch.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.btnSwitch.DropDownMenu = Nothing
        Me.btnSwitch.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSwitch.Icon = Nothing
        Me.btnSwitch.IconDisabled = Nothing
        Me.btnSwitch.ImageDisabled = CType(resources.GetObject("btnSwitch.ImageDisabled"), System.Drawing.Image)
        Me.btnSwitch.ImageEnabledOFF = CType(resources.GetObject("btnSwitch.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnSwitch.ImageEnabledON = CType(resources.GetObject("btnSwitch.ImageEnabledON"), System.Drawing.Image)
        Me.btnSwitch.Location = New System.Drawing.Point(445, 23)
        Me.btnSwitch.Name = "btnSwitch"
        Me.btnSwitch.RefreshWindow = Nothing
        Me.btnSwitch.Size = New System.Drawing.Size(80, 30)
        Me.btnSwitch.StopChangeEvent = True
        Me.btnSwitch.TabIndex = 4
        Me.btnSwitch.Text = "Switch"
        Me.btnSwitch.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSwitch.TextIdent = ""
        Me.btnSwitch.TransparentBackground = False
        Me.btnSwitch.UnitNo = -1
        '
        'lblScene
        '
        Me.lblScene.BackColor = System.Drawing.SystemColors.Control
        Me.lblScene.DataIdent = ""
        Me.lblScene.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.lblScene.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScene.Location = New System.Drawing.Point(20, 71)
        Me.lblScene.Name = "lblScene"
        Me.lblScene.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScene.RefreshWindow = Nothing
        Me.lblScene.Size = New System.Drawing.Size(120, 22)
        Me.lblScene.StopChangeEvent = True
        Me.lblScene.TabIndex = 6
        Me.lblScene.Text = "Scene:"
        Me.lblScene.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScene.TextIdent = ""
        Me.lblScene.TransparentBackground = True
        Me.lblScene.UnitNo = -1
        '
        'txtSceneGroup
        '
        Me.txtSceneGroup.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtSceneGroup.Location = New System.Drawing.Point(140, 27)
        Me.txtSceneGroup.MaxLength = 255
        Me.txtSceneGroup.Name = "txtSceneGroup"
        Me.txtSceneGroup.ReadOnly = True
        Me.txtSceneGroup.Size = New System.Drawing.Size(280, 21)
        Me.txtSceneGroup.TabIndex = 0
        Me.txtSceneGroup.TabStop = False
        '
        'cmbScene
        '
        Me.cmbScene.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbScene.Location = New System.Drawing.Point(140, 69)
        Me.cmbScene.Name = "cmbScene"
        Me.cmbScene.Size = New System.Drawing.Size(280, 21)
        Me.cmbScene.TabIndex = 1
        '
        'btnNewScene
        '
        Me.btnNewScene.BorderColor = System.Drawing.Color.Empty
        Me.btnNewScene.ButtonStyle = FZ_CustomControl.ButtonStyle.Flat
        Me.btnNewScene.DataIdent = ""
        Me.btnNewScene.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NONE
        Me.btnNewScene.DropDownMenu = Nothing
        Me.btnNewScene.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnNewScene.Icon = Nothing
        Me.btnNewScene.IconDisabled = Nothing
        Me.btnNewScene.ImageDisabled = CType(resources.GetObject("btnNewScene.ImageDisabled"), System.Drawing.Image)
        Me.btnNewScene.ImageEnabledOFF = CType(resources.GetObject("btnNewScene.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnNewScene.ImageEnabledON = CType(resources.GetObject("btnNewScene.ImageEnabledON"), System.Drawing.Image)
        Me.btnNewScene.Location = New System.Drawing.Point(445, 65)
        Me.btnNewScene.Name = "btnNewScene"
        Me.btnNewScene.RefreshWindow = Nothing
        Me.btnNewScene.Size = New System.Drawing.Size(80, 30)
        Me.btnNewScene.StopChangeEvent = True
        Me.btnNewScene.TabIndex = 7
        Me.btnNewScene.Text = "New"
        Me.btnNewScene.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNewScene.TextIdent = ""
        Me.btnNewScene.TransparentBackground = False
        Me.btnNewScene.UnitNo = -1
        '
        'SceneSwitchForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(557, 175)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnNewScene)
        Me.Controls.Add(Me.cmbScene)
        Me.Controls.Add(Me.txtSceneGroup)
        Me.Controls.Add(Me.lblScene)
        Me.Controls.Add(Me.btnSwitch)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblSceneGroup)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SceneSwitchForm"
        Me.Text = "Scene switch"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents lblSceneGroup As FZ_CustomControl.LabelEx
    Friend WithEvents btnSwitch As FZ_CustomControl.ImageButton
    Friend WithEvents lblScene As FZ_CustomControl.LabelEx
    Friend WithEvents txtSceneGroup As System.Windows.Forms.TextBox
    Friend WithEvents cmbScene As System.Windows.Forms.ComboBox
    Friend WithEvents btnNewScene As FZ_CustomControl.ImageButton
End Class
