<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SceneCreateForm
    Inherits FZ_FormBase.FZ_FormBase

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.radioDefault = New System.Windows.Forms.RadioButton
        Me.radioTemplate = New System.Windows.Forms.RadioButton
        Me.radioCopy = New System.Windows.Forms.RadioButton
        Me.radioFileLoad = New System.Windows.Forms.RadioButton
        Me.grpCreateKind = New FZ_CustomControl.GroupPanel
        Me.grpCreateSetting = New FZ_CustomControl.GroupPanel
        Me.cmbExistingScene = New System.Windows.Forms.ComboBox
        Me.dlgFileDialog = New FZ_CustomControl.FileDialog
        Me.cmbTemplate = New System.Windows.Forms.ComboBox
        Me.cmbSceneNo = New System.Windows.Forms.ComboBox
        Me.lblScene = New FZ_CustomControl.LabelEx
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.grpCreateKind.SuspendLayout()
        Me.grpCreateSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Kind1
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(179, 247)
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
        'radioDefault
        '
        Me.radioDefault.AutoSize = True
        Me.radioDefault.Location = New System.Drawing.Point(16, 28)
        Me.radioDefault.Name = "radioDefault"
        Me.radioDefault.Size = New System.Drawing.Size(165, 18)
        Me.radioDefault.TabIndex = 19
        Me.radioDefault.TabStop = True
        Me.radioDefault.Text = "新規シーンを追加する"
        Me.radioDefault.UseVisualStyleBackColor = True
        '
        'radioTemplate
        '
        Me.radioTemplate.AutoSize = True
        Me.radioTemplate.Location = New System.Drawing.Point(16, 100)
        Me.radioTemplate.Name = "radioTemplate"
        Me.radioTemplate.Size = New System.Drawing.Size(263, 18)
        Me.radioTemplate.TabIndex = 20
        Me.radioTemplate.TabStop = True
        Me.radioTemplate.Text = "シーンテンプレートを使って追加する"
        Me.radioTemplate.UseVisualStyleBackColor = True
        Me.radioTemplate.Visible = False
        '
        'radioCopy
        '
        Me.radioCopy.AutoSize = True
        Me.radioCopy.Location = New System.Drawing.Point(16, 64)
        Me.radioCopy.Name = "radioCopy"
        Me.radioCopy.Size = New System.Drawing.Size(193, 18)
        Me.radioCopy.TabIndex = 20
        Me.radioCopy.TabStop = True
        Me.radioCopy.Text = "既存のシーンをコピーする"
        Me.radioCopy.UseVisualStyleBackColor = True
        '
        'radioFileLoad
        '
        Me.radioFileLoad.AutoSize = True
        Me.radioFileLoad.Location = New System.Drawing.Point(16, 100)
        Me.radioFileLoad.Name = "radioFileLoad"
        Me.radioFileLoad.Size = New System.Drawing.Size(221, 18)
        Me.radioFileLoad.TabIndex = 21
        Me.radioFileLoad.TabStop = True
        Me.radioFileLoad.Text = "ファイルからシーンを作成する"
        Me.radioFileLoad.UseVisualStyleBackColor = True
        '
        'grpCreateKind
        '
        Me.grpCreateKind.Controls.Add(Me.radioDefault)
        Me.grpCreateKind.Controls.Add(Me.radioCopy)
        Me.grpCreateKind.Controls.Add(Me.radioFileLoad)
        Me.grpCreateKind.Controls.Add(Me.radioTemplate)
        Me.grpCreateKind.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCreateKind.FrameWidth = 2
        Me.grpCreateKind.Location = New System.Drawing.Point(8, 32)
        Me.grpCreateKind.Name = "grpCreateKind"
        Me.grpCreateKind.Size = New System.Drawing.Size(341, 136)
        Me.grpCreateKind.TabIndex = 22
        Me.grpCreateKind.TextIdent = ""
        Me.grpCreateKind.TitleColor = System.Drawing.Color.Black
        Me.grpCreateKind.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCreateKind.TitleText = "シーンの追加方法"
        Me.grpCreateKind.TransparentBackground = False
        '
        'grpCreateSetting
        '
        Me.grpCreateSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpCreateSetting.Controls.Add(Me.cmbExistingScene)
        Me.grpCreateSetting.Controls.Add(Me.dlgFileDialog)
        Me.grpCreateSetting.Controls.Add(Me.cmbTemplate)
        Me.grpCreateSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCreateSetting.FrameWidth = 2
        Me.grpCreateSetting.Location = New System.Drawing.Point(8, 174)
        Me.grpCreateSetting.Name = "grpCreateSetting"
        Me.grpCreateSetting.Size = New System.Drawing.Size(341, 64)
        Me.grpCreateSetting.TabIndex = 23
        Me.grpCreateSetting.TextIdent = ""
        Me.grpCreateSetting.TitleColor = System.Drawing.Color.Black
        Me.grpCreateSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCreateSetting.TitleText = "使用するシーンテンプレート"
        Me.grpCreateSetting.TransparentBackground = False
        Me.grpCreateSetting.Visible = False
        '
        'cmbExistingScene
        '
        Me.cmbExistingScene.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbExistingScene.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbExistingScene.Location = New System.Drawing.Point(10, 32)
        Me.cmbExistingScene.Name = "cmbExistingScene"
        Me.cmbExistingScene.Size = New System.Drawing.Size(320, 21)
        Me.cmbExistingScene.TabIndex = 2
        Me.cmbExistingScene.Visible = False
        '
        'dlgFileDialog
        '
        Me.dlgFileDialog.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dlgFileDialog.DataIdent = ""
        Me.dlgFileDialog.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.dlgFileDialog.ExSupportFolder = New String() {"RAMDisk"}
        Me.dlgFileDialog.FileName = ""
        Me.dlgFileDialog.Filter = "全てのファイル|*.*"
        Me.dlgFileDialog.FilterIndex = 0
        Me.dlgFileDialog.IsImage = False
        Me.dlgFileDialog.IsLocalPC = False
        Me.dlgFileDialog.IsMem = False
        Me.dlgFileDialog.IsUSBMemory = True
        Me.dlgFileDialog.Location = New System.Drawing.Point(10, 32)
        Me.dlgFileDialog.ModeOpen = True
        Me.dlgFileDialog.Name = "dlgFileDialog"
        Me.dlgFileDialog.PathTypesToDisplay = CType(0, Short)
        Me.dlgFileDialog.PreviewEnabled = False
        Me.dlgFileDialog.RefreshWindow = Nothing
        Me.dlgFileDialog.RootFolder = "\"
        Me.dlgFileDialog.ShowQuickAccess = True
        Me.dlgFileDialog.Size = New System.Drawing.Size(320, 20)
        Me.dlgFileDialog.StopChangeEvent = True
        Me.dlgFileDialog.TabIndex = 7
        Me.dlgFileDialog.TextIdent = ""
        Me.dlgFileDialog.TextIdentFilter = ""
        Me.dlgFileDialog.TransparentBackground = False
        Me.dlgFileDialog.UnitNo = -1
        Me.dlgFileDialog.Visible = False
        '
        'cmbTemplate
        '
        Me.cmbTemplate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTemplate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbTemplate.Location = New System.Drawing.Point(10, 32)
        Me.cmbTemplate.Name = "cmbTemplate"
        Me.cmbTemplate.Size = New System.Drawing.Size(320, 21)
        Me.cmbTemplate.TabIndex = 3
        Me.cmbTemplate.Visible = False
        '
        'cmbSceneNo
        '
        Me.cmbSceneNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSceneNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbSceneNo.Location = New System.Drawing.Point(173, 8)
        Me.cmbSceneNo.Name = "cmbSceneNo"
        Me.cmbSceneNo.Size = New System.Drawing.Size(176, 21)
        Me.cmbSceneNo.TabIndex = 24
        '
        'lblScene
        '
        Me.lblScene.DataIdent = ""
        Me.lblScene.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.lblScene.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScene.Location = New System.Drawing.Point(10, 11)
        Me.lblScene.Name = "lblScene"
        Me.lblScene.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScene.RefreshWindow = Nothing
        Me.lblScene.Size = New System.Drawing.Size(134, 22)
        Me.lblScene.StopChangeEvent = True
        Me.lblScene.TabIndex = 25
        Me.lblScene.Text = "追加するシーン番号"
        Me.lblScene.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScene.TextIdent = ""
        Me.lblScene.TransparentBackground = True
        Me.lblScene.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Kind1
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(269, 247)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 26
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = True
        Me.btnCancel.UnitNo = -1
        '
        'SceneCreateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(357, 295)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.cmbSceneNo)
        Me.Controls.Add(Me.lblScene)
        Me.Controls.Add(Me.grpCreateSetting)
        Me.Controls.Add(Me.grpCreateKind)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SceneCreateForm"
        Me.Text = "SceneCreateForm"
        Me.grpCreateKind.ResumeLayout(False)
        Me.grpCreateKind.PerformLayout()
        Me.grpCreateSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents radioDefault As System.Windows.Forms.RadioButton
    Friend WithEvents radioTemplate As System.Windows.Forms.RadioButton
    Friend WithEvents radioFileLoad As System.Windows.Forms.RadioButton
    Friend WithEvents radioCopy As System.Windows.Forms.RadioButton
    Friend WithEvents grpCreateKind As FZ_CustomControl.GroupPanel
    Friend WithEvents grpCreateSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbTemplate As System.Windows.Forms.ComboBox
    Friend WithEvents cmbExistingScene As System.Windows.Forms.ComboBox
    Friend WithEvents dlgFileDialog As FZ_CustomControl.FileDialog
    Friend WithEvents cmbSceneNo As System.Windows.Forms.ComboBox
    Friend WithEvents lblScene As FZ_CustomControl.LabelEx
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
End Class
