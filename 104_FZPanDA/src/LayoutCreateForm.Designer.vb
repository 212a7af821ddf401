<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LayoutCreateForm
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.cmbLayoutNo = New System.Windows.Forms.ComboBox
        Me.lblAdditionalLayoutNo = New FZ_CustomControl.LabelEx
        Me.chkTypeFilter = New FZ_CustomControl.CheckBoxEx
        Me.lblLayoutName = New FZ_CustomControl.LabelEx
        Me.skbLayoutName = New FZ_CustomControl.SoftKeyboard2
        Me.cmbSelectTemplate = New System.Windows.Forms.ComboBox
        Me.lblInitialLayout = New FZ_CustomControl.LabelEx
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = Nothing
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = Nothing
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(456, 187)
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
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = Nothing
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = Nothing
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(366, 187)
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
        'cmbLayoutNo
        '
        Me.cmbLayoutNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbLayoutNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbLayoutNo.Location = New System.Drawing.Point(205, 20)
        Me.cmbLayoutNo.Name = "cmbLayoutNo"
        Me.cmbLayoutNo.Size = New System.Drawing.Size(331, 21)
        Me.cmbLayoutNo.TabIndex = 30
        '
        'lblAdditionalLayoutNo
        '
        Me.lblAdditionalLayoutNo.DataIdent = ""
        Me.lblAdditionalLayoutNo.DataType = Nothing
        Me.lblAdditionalLayoutNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAdditionalLayoutNo.Location = New System.Drawing.Point(8, 20)
        Me.lblAdditionalLayoutNo.Name = "lblAdditionalLayoutNo"
        Me.lblAdditionalLayoutNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAdditionalLayoutNo.RefreshWindow = Nothing
        Me.lblAdditionalLayoutNo.Size = New System.Drawing.Size(184, 22)
        Me.lblAdditionalLayoutNo.StopChangeEvent = True
        Me.lblAdditionalLayoutNo.TabIndex = 31
        Me.lblAdditionalLayoutNo.Text = "追加するレイアウト番号 :"
        Me.lblAdditionalLayoutNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAdditionalLayoutNo.TextIdent = ""
        Me.lblAdditionalLayoutNo.TransparentBackground = True
        Me.lblAdditionalLayoutNo.UnitNo = -1
        '
        'chkTypeFilter
        '
        Me.chkTypeFilter.AutoSize = True
        Me.chkTypeFilter.DataIdent = ""
        Me.chkTypeFilter.DataType = Nothing
        Me.chkTypeFilter.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkTypeFilter.Location = New System.Drawing.Point(205, 103)
        Me.chkTypeFilter.Name = "chkTypeFilter"
        Me.chkTypeFilter.RefreshWindow = Nothing
        Me.chkTypeFilter.Size = New System.Drawing.Size(313, 18)
        Me.chkTypeFilter.TabIndex = 35
        Me.chkTypeFilter.Text = "ローカル/リモート併用レイアウトとして作成"
        Me.chkTypeFilter.TextIdent = ""
        Me.chkTypeFilter.UnitNo = -1
        Me.chkTypeFilter.UseVisualStyleBackColor = True
        Me.chkTypeFilter.ValueOff = 0
        Me.chkTypeFilter.ValueOn = 1
        '
        'lblLayoutName
        '
        Me.lblLayoutName.DataIdent = ""
        Me.lblLayoutName.DataType = Nothing
        Me.lblLayoutName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLayoutName.Location = New System.Drawing.Point(8, 60)
        Me.lblLayoutName.Name = "lblLayoutName"
        Me.lblLayoutName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLayoutName.RefreshWindow = Nothing
        Me.lblLayoutName.Size = New System.Drawing.Size(184, 22)
        Me.lblLayoutName.StopChangeEvent = True
        Me.lblLayoutName.TabIndex = 33
        Me.lblLayoutName.Text = "レイアウト名 :"
        Me.lblLayoutName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLayoutName.TextIdent = ""
        Me.lblLayoutName.TransparentBackground = True
        Me.lblLayoutName.UnitNo = -1
        '
        'skbLayoutName
        '
        Me.skbLayoutName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.skbLayoutName.Caption = ""
        Me.skbLayoutName.DataIdent = ""
        Me.skbLayoutName.DataType = Nothing
        Me.skbLayoutName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbLayoutName.ForFileName = False
        Me.skbLayoutName.JapaneseEnabled = True
        Me.skbLayoutName.Location = New System.Drawing.Point(205, 60)
        Me.skbLayoutName.MaxLength = 255
        Me.skbLayoutName.MinLength = 0
        Me.skbLayoutName.MultiLine = False
        Me.skbLayoutName.Name = "skbLayoutName"
        Me.skbLayoutName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbLayoutName.ReadOnly = False
        Me.skbLayoutName.RefreshWindow = Nothing
        Me.skbLayoutName.Size = New System.Drawing.Size(331, 20)
        Me.skbLayoutName.StopChangeEvent = True
        Me.skbLayoutName.TabIndex = 34
        Me.skbLayoutName.TabStop = False
        Me.skbLayoutName.Text = "SoftKeyboard21"
        Me.skbLayoutName.TextIdent = ""
        Me.skbLayoutName.TextIdentCaption = ""
        Me.skbLayoutName.TextString = ""
        Me.skbLayoutName.TransparentBackground = True
        Me.skbLayoutName.UnitNo = -1
        Me.skbLayoutName.WordWrap = True
        '
        'cmbSelectTemplate
        '
        Me.cmbSelectTemplate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSelectTemplate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbSelectTemplate.Location = New System.Drawing.Point(205, 141)
        Me.cmbSelectTemplate.Name = "cmbSelectTemplate"
        Me.cmbSelectTemplate.Size = New System.Drawing.Size(331, 21)
        Me.cmbSelectTemplate.TabIndex = 3
        '
        'lblInitialLayout
        '
        Me.lblInitialLayout.DataIdent = ""
        Me.lblInitialLayout.DataType = Nothing
        Me.lblInitialLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblInitialLayout.Location = New System.Drawing.Point(8, 141)
        Me.lblInitialLayout.Name = "lblInitialLayout"
        Me.lblInitialLayout.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblInitialLayout.RefreshWindow = Nothing
        Me.lblInitialLayout.Size = New System.Drawing.Size(184, 22)
        Me.lblInitialLayout.StopChangeEvent = True
        Me.lblInitialLayout.TabIndex = 36
        Me.lblInitialLayout.Text = "初期レイアウト :"
        Me.lblInitialLayout.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInitialLayout.TextIdent = ""
        Me.lblInitialLayout.TransparentBackground = True
        Me.lblInitialLayout.UnitNo = -1
        '
        'LayoutCreateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(544, 238)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblInitialLayout)
        Me.Controls.Add(Me.cmbSelectTemplate)
        Me.Controls.Add(Me.chkTypeFilter)
        Me.Controls.Add(Me.skbLayoutName)
        Me.Controls.Add(Me.lblLayoutName)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.cmbLayoutNo)
        Me.Controls.Add(Me.lblAdditionalLayoutNo)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LayoutCreateForm"
        Me.Text = "レイアウトの追加"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents cmbLayoutNo As System.Windows.Forms.ComboBox
    Friend WithEvents lblAdditionalLayoutNo As FZ_CustomControl.LabelEx
    Friend WithEvents lblLayoutName As FZ_CustomControl.LabelEx
    Friend WithEvents chkTypeFilter As FZ_CustomControl.CheckBoxEx
    Friend WithEvents skbLayoutName As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents cmbSelectTemplate As System.Windows.Forms.ComboBox
    Friend WithEvents lblInitialLayout As FZ_CustomControl.LabelEx
End Class
