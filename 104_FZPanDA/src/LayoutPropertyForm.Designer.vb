<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LayoutPropertyForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LayoutPropertyForm))
        Me.lblLayoutName = New FZ_CustomControl.LabelEx
        Me.chkRun = New FZ_CustomControl.CheckBoxEx
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnCansel = New FZ_CustomControl.ImageButton
        Me.cmbOutput = New System.Windows.Forms.ComboBox
        Me.lblOutput = New FZ_CustomControl.LabelEx
        Me.skbLayoutName = New FZ_CustomControl.SoftKeyboard2
        Me.lblPower = New FZ_CustomControl.LabelEx
        Me.cmbPower = New System.Windows.Forms.ComboBox
        Me.chkUseMacro = New FZ_CustomControl.CheckBoxEx
        Me.cmbMacroList = New FZ_CustomControl.ComboBoxEx
        Me.btnMacroProgramManager = New FZ_CustomControl.ImageButton
        Me.SuspendLayout()
        '
        'lblLayoutName
        '
        Me.lblLayoutName.BackColor = System.Drawing.SystemColors.Control
        Me.lblLayoutName.DataIdent = ""
        Me.lblLayoutName.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblLayoutName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLayoutName.Location = New System.Drawing.Point(8, 8)
        Me.lblLayoutName.Name = "lblLayoutName"
        Me.lblLayoutName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLayoutName.RefreshWindow = Nothing
        Me.lblLayoutName.Size = New System.Drawing.Size(106, 20)
        Me.lblLayoutName.StopChangeEvent = True
        Me.lblLayoutName.TabIndex = 11
        Me.lblLayoutName.Text = "レイアウト名"
        Me.lblLayoutName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLayoutName.TextIdent = ""
        Me.lblLayoutName.TransparentBackground = True
        Me.lblLayoutName.UnitNo = -1
        '
        'chkRun
        '
        Me.chkRun.AutoSize = True
        Me.chkRun.DataIdent = ""
        Me.chkRun.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.chkRun.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkRun.Location = New System.Drawing.Point(8, 64)
        Me.chkRun.Name = "chkRun"
        Me.chkRun.RefreshWindow = Nothing
        Me.chkRun.Size = New System.Drawing.Size(103, 18)
        Me.chkRun.TabIndex = 12
        Me.chkRun.Text = "RUN信号出力"
        Me.chkRun.TextIdent = ""
        Me.chkRun.UnitNo = -1
        Me.chkRun.UseVisualStyleBackColor = True
        Me.chkRun.ValueOff = 0
        Me.chkRun.ValueOn = 1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(110, 154)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 13
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = True
        Me.btnOK.UnitNo = -1
        '
        'btnCansel
        '
        Me.btnCansel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCansel.BorderColor = System.Drawing.Color.Empty
        Me.btnCansel.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnCansel.DataIdent = ""
        Me.btnCansel.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.btnCansel.DropDownMenu = Nothing
        Me.btnCansel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCansel.Icon = Nothing
        Me.btnCansel.IconDisabled = Nothing
        Me.btnCansel.ImageDisabled = Nothing
        Me.btnCansel.ImageEnabledOFF = Nothing
        Me.btnCansel.ImageEnabledON = Nothing
        Me.btnCansel.Location = New System.Drawing.Point(198, 154)
        Me.btnCansel.Name = "btnCansel"
        Me.btnCansel.RefreshWindow = Nothing
        Me.btnCansel.Size = New System.Drawing.Size(80, 40)
        Me.btnCansel.StopChangeEvent = True
        Me.btnCansel.TabIndex = 14
        Me.btnCansel.Text = "キャンセル"
        Me.btnCansel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCansel.TextIdent = ""
        Me.btnCansel.TransparentBackground = True
        Me.btnCansel.UnitNo = -1
        '
        'cmbOutput
        '
        Me.cmbOutput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOutput.Location = New System.Drawing.Point(8, 118)
        Me.cmbOutput.Name = "cmbOutput"
        Me.cmbOutput.Size = New System.Drawing.Size(131, 21)
        Me.cmbOutput.TabIndex = 15
        '
        'lblOutput
        '
        Me.lblOutput.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutput.DataIdent = ""
        Me.lblOutput.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutput.Location = New System.Drawing.Point(8, 98)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutput.RefreshWindow = Nothing
        Me.lblOutput.Size = New System.Drawing.Size(106, 20)
        Me.lblOutput.StopChangeEvent = True
        Me.lblOutput.TabIndex = 16
        Me.lblOutput.Text = "外部に出力する"
        Me.lblOutput.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutput.TextIdent = ""
        Me.lblOutput.TransparentBackground = True
        Me.lblOutput.UnitNo = -1
        '
        'skbLayoutName
        '
        Me.skbLayoutName.Caption = " "
        Me.skbLayoutName.DataIdent = ""
        Me.skbLayoutName.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.skbLayoutName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbLayoutName.ForFileName = False
        Me.skbLayoutName.JapaneseEnabled = True
        Me.skbLayoutName.Location = New System.Drawing.Point(8, 28)
        Me.skbLayoutName.MaxLength = 1023
        Me.skbLayoutName.MinLength = 0
        Me.skbLayoutName.MultiLine = False
        Me.skbLayoutName.Name = "skbLayoutName"
        Me.skbLayoutName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbLayoutName.ReadOnly = False
        Me.skbLayoutName.RefreshWindow = Nothing
        Me.skbLayoutName.Size = New System.Drawing.Size(270, 20)
        Me.skbLayoutName.StopChangeEvent = True
        Me.skbLayoutName.TabIndex = 17
        Me.skbLayoutName.TabStop = False
        Me.skbLayoutName.TextIdent = ""
        Me.skbLayoutName.TextIdentCaption = ""
        Me.skbLayoutName.TextString = ""
        Me.skbLayoutName.TransparentBackground = False
        Me.skbLayoutName.UnitNo = -1
        Me.skbLayoutName.WordWrap = True
        '
        'lblPower
        '
        Me.lblPower.BackColor = System.Drawing.SystemColors.Control
        Me.lblPower.DataIdent = ""
        Me.lblPower.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblPower.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPower.Location = New System.Drawing.Point(147, 98)
        Me.lblPower.Name = "lblPower"
        Me.lblPower.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPower.RefreshWindow = Nothing
        Me.lblPower.Size = New System.Drawing.Size(106, 20)
        Me.lblPower.StopChangeEvent = True
        Me.lblPower.TabIndex = 19
        Me.lblPower.Text = "必要権限"
        Me.lblPower.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPower.TextIdent = ""
        Me.lblPower.TransparentBackground = True
        Me.lblPower.UnitNo = -1
        '
        'cmbPower
        '
        Me.cmbPower.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPower.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbPower.Location = New System.Drawing.Point(147, 118)
        Me.cmbPower.Name = "cmbPower"
        Me.cmbPower.Size = New System.Drawing.Size(131, 21)
        Me.cmbPower.TabIndex = 18
        '
        'chkUseMacro
        '
        Me.chkUseMacro.AutoSize = True
        Me.chkUseMacro.DataIdent = ""
        Me.chkUseMacro.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.chkUseMacro.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkUseMacro.Location = New System.Drawing.Point(8, 155)
        Me.chkUseMacro.Name = "chkUseMacro"
        Me.chkUseMacro.RefreshWindow = Nothing
        Me.chkUseMacro.Size = New System.Drawing.Size(166, 18)
        Me.chkUseMacro.TabIndex = 20
        Me.chkUseMacro.Text = "マクロプログラム使用"
        Me.chkUseMacro.TextIdent = ""
        Me.chkUseMacro.UnitNo = -1
        Me.chkUseMacro.UseVisualStyleBackColor = True
        Me.chkUseMacro.ValueOff = 0
        Me.chkUseMacro.ValueOn = 1
        Me.chkUseMacro.Visible = False
        '
        'cmbMacroList
        '
        Me.cmbMacroList.BackColor = System.Drawing.Color.White
        Me.cmbMacroList.DataIdent = ""
        Me.cmbMacroList.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.cmbMacroList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMacroList.Enabled = False
        Me.cmbMacroList.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbMacroList.FormattingEnabled = True
        Me.cmbMacroList.Items.AddRange(New Object() {"レイアウト1", "レイアウト2"})
        Me.cmbMacroList.Location = New System.Drawing.Point(8, 173)
        Me.cmbMacroList.Name = "cmbMacroList"
        Me.cmbMacroList.RefreshWindow = Nothing
        Me.cmbMacroList.Size = New System.Drawing.Size(236, 21)
        Me.cmbMacroList.TabIndex = 22
        Me.cmbMacroList.UnitNo = -1
        Me.cmbMacroList.Visible = False
        '
        'btnMacroProgramManager
        '
        Me.btnMacroProgramManager.BorderColor = System.Drawing.Color.Empty
        Me.btnMacroProgramManager.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnMacroProgramManager.DataIdent = ""
        Me.btnMacroProgramManager.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.btnMacroProgramManager.DropDownMenu = Nothing
        Me.btnMacroProgramManager.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMacroProgramManager.Icon = CType(resources.GetObject("btnMacroProgramManager.Icon"), System.Drawing.Image)
        Me.btnMacroProgramManager.IconDisabled = Nothing
        Me.btnMacroProgramManager.ImageDisabled = Nothing
        Me.btnMacroProgramManager.ImageEnabledOFF = Nothing
        Me.btnMacroProgramManager.ImageEnabledON = Nothing
        Me.btnMacroProgramManager.Location = New System.Drawing.Point(250, 169)
        Me.btnMacroProgramManager.Name = "btnMacroProgramManager"
        Me.btnMacroProgramManager.RefreshWindow = Nothing
        Me.btnMacroProgramManager.Size = New System.Drawing.Size(28, 28)
        Me.btnMacroProgramManager.StopChangeEvent = True
        Me.btnMacroProgramManager.TabIndex = 24
        Me.btnMacroProgramManager.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMacroProgramManager.TextIdent = ""
        Me.btnMacroProgramManager.TransparentBackground = True
        Me.btnMacroProgramManager.UnitNo = -1
        Me.btnMacroProgramManager.Visible = False
        '
        'LayoutPropertyForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(289, 205)
        Me.Controls.Add(Me.btnCansel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnMacroProgramManager)
        Me.Controls.Add(Me.cmbMacroList)
        Me.Controls.Add(Me.chkUseMacro)
        Me.Controls.Add(Me.lblPower)
        Me.Controls.Add(Me.cmbPower)
        Me.Controls.Add(Me.skbLayoutName)
        Me.Controls.Add(Me.lblOutput)
        Me.Controls.Add(Me.cmbOutput)
        Me.Controls.Add(Me.chkRun)
        Me.Controls.Add(Me.lblLayoutName)
        Me.Name = "LayoutPropertyForm"
        Me.Padding = New System.Windows.Forms.Padding(8)
        Me.Text = "LayoutPropertyForm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLayoutName As FZ_CustomControl.LabelEx
    Friend WithEvents chkRun As FZ_CustomControl.CheckBoxEx
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCansel As FZ_CustomControl.ImageButton
    Friend WithEvents cmbOutput As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutput As FZ_CustomControl.LabelEx
    Friend WithEvents skbLayoutName As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents lblPower As FZ_CustomControl.LabelEx
    Friend WithEvents cmbPower As System.Windows.Forms.ComboBox
    Friend WithEvents chkUseMacro As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cmbMacroList As FZ_CustomControl.ComboBoxEx
    Friend WithEvents btnMacroProgramManager As FZ_CustomControl.ImageButton
End Class
