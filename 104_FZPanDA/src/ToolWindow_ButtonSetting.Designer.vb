<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolWindow_ButtonSetting
    Inherits FZ_FormBase.FZ_FormBase

    'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.grpItemSetting = New FZ_CustomControl.GroupPanel
        Me.lblDisplayMode = New System.Windows.Forms.Label
        Me.chkModeless = New System.Windows.Forms.CheckBox
        Me.tvwFunctionSelection = New System.Windows.Forms.TreeView
        Me.lblSelectKind = New System.Windows.Forms.Label
        Me.grpCreateKind = New FZ_CustomControl.GroupPanel
        Me.rdoMenu = New System.Windows.Forms.RadioButton
        Me.rdoUserDialog = New System.Windows.Forms.RadioButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.grpItemSetting.SuspendLayout()
        Me.grpCreateKind.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.Unknown
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(459, 403)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 32
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = True
        Me.btnCancel.UnitNo = -1
        '
        'grpItemSetting
        '
        Me.grpItemSetting.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpItemSetting.BackColor = System.Drawing.SystemColors.Control
        Me.grpItemSetting.Controls.Add(Me.lblDisplayMode)
        Me.grpItemSetting.Controls.Add(Me.chkModeless)
        Me.grpItemSetting.Controls.Add(Me.tvwFunctionSelection)
        Me.grpItemSetting.Controls.Add(Me.lblSelectKind)
        Me.grpItemSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpItemSetting.FrameWidth = 2
        Me.grpItemSetting.Location = New System.Drawing.Point(8, 100)
        Me.grpItemSetting.Name = "grpItemSetting"
        Me.grpItemSetting.Size = New System.Drawing.Size(531, 291)
        Me.grpItemSetting.TabIndex = 29
        Me.grpItemSetting.TextIdent = ""
        Me.grpItemSetting.TitleColor = System.Drawing.Color.Black
        Me.grpItemSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpItemSetting.TitleText = "対象設定"
        Me.grpItemSetting.TransparentBackground = False
        '
        'lblDisplayMode
        '
        Me.lblDisplayMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDisplayMode.AutoSize = True
        Me.lblDisplayMode.Location = New System.Drawing.Point(16, 261)
        Me.lblDisplayMode.Name = "lblDisplayMode"
        Me.lblDisplayMode.Size = New System.Drawing.Size(77, 13)
        Me.lblDisplayMode.TabIndex = 33
        Me.lblDisplayMode.Text = "表示モード"
        '
        'chkModeless
        '
        Me.chkModeless.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkModeless.AutoSize = True
        Me.chkModeless.Location = New System.Drawing.Point(157, 260)
        Me.chkModeless.Name = "chkModeless"
        Me.chkModeless.Size = New System.Drawing.Size(124, 17)
        Me.chkModeless.TabIndex = 35
        Me.chkModeless.Text = "モードレス表示"
        Me.chkModeless.UseVisualStyleBackColor = True
        '
        'tvwFunctionSelection
        '
        Me.tvwFunctionSelection.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tvwFunctionSelection.FullRowSelect = True
        Me.tvwFunctionSelection.HideSelection = False
        Me.tvwFunctionSelection.Location = New System.Drawing.Point(16, 49)
        Me.tvwFunctionSelection.Name = "tvwFunctionSelection"
        Me.tvwFunctionSelection.ShowRootLines = False
        Me.tvwFunctionSelection.Size = New System.Drawing.Size(498, 224)
        Me.tvwFunctionSelection.TabIndex = 33
        '
        'lblSelectKind
        '
        Me.lblSelectKind.AutoSize = True
        Me.lblSelectKind.Location = New System.Drawing.Point(16, 30)
        Me.lblSelectKind.Name = "lblSelectKind"
        Me.lblSelectKind.Size = New System.Drawing.Size(63, 13)
        Me.lblSelectKind.TabIndex = 34
        Me.lblSelectKind.Text = "メニュー"
        '
        'grpCreateKind
        '
        Me.grpCreateKind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpCreateKind.BackColor = System.Drawing.SystemColors.Control
        Me.grpCreateKind.Controls.Add(Me.rdoMenu)
        Me.grpCreateKind.Controls.Add(Me.rdoUserDialog)
        Me.grpCreateKind.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCreateKind.FrameWidth = 2
        Me.grpCreateKind.Location = New System.Drawing.Point(8, 8)
        Me.grpCreateKind.Name = "grpCreateKind"
        Me.grpCreateKind.Size = New System.Drawing.Size(531, 86)
        Me.grpCreateKind.TabIndex = 28
        Me.grpCreateKind.TextIdent = ""
        Me.grpCreateKind.TitleColor = System.Drawing.Color.Black
        Me.grpCreateKind.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCreateKind.TitleText = "機能選択"
        Me.grpCreateKind.TransparentBackground = False
        '
        'rdoMenu
        '
        Me.rdoMenu.AutoSize = True
        Me.rdoMenu.Location = New System.Drawing.Point(16, 28)
        Me.rdoMenu.Name = "rdoMenu"
        Me.rdoMenu.Size = New System.Drawing.Size(109, 17)
        Me.rdoMenu.TabIndex = 19
        Me.rdoMenu.TabStop = True
        Me.rdoMenu.Text = "メニュー機能"
        Me.rdoMenu.UseVisualStyleBackColor = True
        '
        'rdoUserDialog
        '
        Me.rdoUserDialog.AutoSize = True
        Me.rdoUserDialog.Location = New System.Drawing.Point(16, 52)
        Me.rdoUserDialog.Name = "rdoUserDialog"
        Me.rdoUserDialog.Size = New System.Drawing.Size(137, 17)
        Me.rdoUserDialog.TabIndex = 20
        Me.rdoUserDialog.TabStop = True
        Me.rdoUserDialog.Text = "ユーザダイアログ"
        Me.rdoUserDialog.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.Unknown
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(362, 403)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 27
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = True
        Me.btnOK.UnitNo = -1
        '
        'ToolWindow_ButtonSetting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(549, 455)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.grpItemSetting)
        Me.Controls.Add(Me.grpCreateKind)
        Me.Controls.Add(Me.btnOK)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "ToolWindow_ButtonSetting"
        Me.Text = "ToolWindow_ButtonSetting"
        Me.grpItemSetting.ResumeLayout(False)
        Me.grpItemSetting.PerformLayout()
        Me.grpCreateKind.ResumeLayout(False)
        Me.grpCreateKind.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents grpItemSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents grpCreateKind As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoMenu As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUserDialog As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents tvwFunctionSelection As System.Windows.Forms.TreeView
    Friend WithEvents lblSelectKind As System.Windows.Forms.Label
    Friend WithEvents lblDisplayMode As System.Windows.Forms.Label
    Friend WithEvents chkModeless As System.Windows.Forms.CheckBox
End Class
