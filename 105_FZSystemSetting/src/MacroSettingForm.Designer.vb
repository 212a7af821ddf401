<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MacroSettingForm
    Inherits FZ_SysSetFormBase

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
        Me.components = New System.ComponentModel.Container
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MonthCalendar2 = New System.Windows.Forms.MonthCalendar()
        Me.pnlMacro = New FZ_CustomControl.GroupPanel
        Me.cmbCharacterCode = New System.Windows.Forms.ComboBox()
        Me.lblCharacterCode = New FZ_CustomControl.LabelEx()
        Me.pnlMacro.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.StopChangeEvent = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'MonthCalendar2
        '
        Me.MonthCalendar2.Location = New System.Drawing.Point(0, 0)
        Me.MonthCalendar2.Name = "MonthCalendar2"
        Me.MonthCalendar2.TabIndex = 0
        '
        'pnlMacro
        '
        Me.pnlMacro.BackColor = System.Drawing.SystemColors.Control
        Me.pnlMacro.Controls.Add(Me.cmbCharacterCode)
        Me.pnlMacro.Controls.Add(Me.lblCharacterCode)
        Me.pnlMacro.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlMacro.FrameWidth = 2
        Me.pnlMacro.Location = New System.Drawing.Point(12, 12)
        Me.pnlMacro.Name = "pnlMacro"
        Me.pnlMacro.Size = New System.Drawing.Size(450, 80)
        Me.pnlMacro.TabIndex = 29
        Me.pnlMacro.TextIdent = "MacroSettingGroup"
        Me.pnlMacro.TitleColor = System.Drawing.Color.Black
        Me.pnlMacro.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlMacro.TitleText = "マクロ／変数機能設定"
        Me.pnlMacro.TransparentBackground = False
        '
        'cmbCharacterCode
        '
        Me.cmbCharacterCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCharacterCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbCharacterCode.Items.AddRange(New Object() {"OFF", "ON"})
        Me.cmbCharacterCode.Location = New System.Drawing.Point(190, 35)
        Me.cmbCharacterCode.Name = "cmbCharacterCode"
        Me.cmbCharacterCode.Size = New System.Drawing.Size(215, 21)
        Me.cmbCharacterCode.TabIndex = 0
        '
        'lblCharacterCode
        '
        Me.lblCharacterCode.BackColor = System.Drawing.SystemColors.Control
        Me.lblCharacterCode.DataIdent = ""
        Me.lblCharacterCode.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblCharacterCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCharacterCode.Location = New System.Drawing.Point(35, 38)
        Me.lblCharacterCode.Name = "lblCharacterCode"
        Me.lblCharacterCode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCharacterCode.RefreshWindow = Nothing
        Me.lblCharacterCode.Size = New System.Drawing.Size(160, 20)
        Me.lblCharacterCode.StopChangeEvent = True
        Me.lblCharacterCode.TabIndex = 13
        Me.lblCharacterCode.Text = "文字コード："
        Me.lblCharacterCode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCharacterCode.TextIdent = ""
        Me.lblCharacterCode.TransparentBackground = True
        Me.lblCharacterCode.UnitNo = -1
        '
        'MacroSettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlMacro)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MacroSettingForm"
        Me.Text = "MacroSettingForm"
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Controls.SetChildIndex(Me.pnlMacro, 0)
        Me.pnlMacro.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MonthCalendar2 As System.Windows.Forms.MonthCalendar
    Friend WithEvents pnlMacro As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbCharacterCode As System.Windows.Forms.ComboBox
    Friend WithEvents lblCharacterCode As FZ_CustomControl.LabelEx
End Class
