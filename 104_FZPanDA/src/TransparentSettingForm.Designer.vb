<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransparentSettingForm
    Inherits FZ_PanDA_MDIBase_Setting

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TransparentSettingForm))
        Me.chkTransparent = New System.Windows.Forms.CheckBox()
        Me.nbRed = New FZ_CustomControl.NumericBox()
        Me.nbGreen = New FZ_CustomControl.NumericBox()
        Me.nbBlue = New FZ_CustomControl.NumericBox()
        Me.lblRed = New FZ_CustomControl.LabelEx()
        Me.LabelEx1 = New FZ_CustomControl.LabelEx()
        Me.LabelEx2 = New FZ_CustomControl.LabelEx()
        Me.pnlColor = New System.Windows.Forms.Panel()
        Me.btnColorDlg = New FZ_CustomControl.ImageButton()
        Me.btnColorPicker = New FZ_CustomControl.ImageButton()
        Me.lblTransparentColor = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(207, 120)
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(121, 120)
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        '
        'chkTransparent
        '
        Me.chkTransparent.AutoSize = True
        Me.chkTransparent.Location = New System.Drawing.Point(12, 18)
        Me.chkTransparent.Name = "chkTransparent"
        Me.chkTransparent.Size = New System.Drawing.Size(124, 18)
        Me.chkTransparent.TabIndex = 0
        Me.chkTransparent.Text = "透過処理を行う"
        '
        'nbRed
        '
        Me.nbRed.BackColor = System.Drawing.Color.White
        Me.nbRed.DataIdent = ""
        Me.nbRed.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.nbRed.DecimalDigits = 0
        Me.nbRed.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.nbRed.ForeColor = System.Drawing.Color.Black
        Me.nbRed.Location = New System.Drawing.Point(54, 85)
        Me.nbRed.MaxValue = 255.0R
        Me.nbRed.Measurement = 255.0R
        Me.nbRed.MinValue = 0.0R
        Me.nbRed.Name = "nbRed"
        Me.nbRed.RefreshWindow = Nothing
        Me.nbRed.Size = New System.Drawing.Size(53, 20)
        Me.nbRed.StopChangeEvent = True
        Me.nbRed.TabIndex = 1
        Me.nbRed.Text = "NumericBox1"
        Me.nbRed.TextIdent = ""
        Me.nbRed.TransparentBackground = False
        Me.nbRed.UnitNo = -1
        Me.nbRed.Value = 255.0R
        '
        'nbGreen
        '
        Me.nbGreen.BackColor = System.Drawing.Color.White
        Me.nbGreen.DataIdent = ""
        Me.nbGreen.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.nbGreen.DecimalDigits = 0
        Me.nbGreen.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.nbGreen.ForeColor = System.Drawing.Color.Black
        Me.nbGreen.Location = New System.Drawing.Point(113, 85)
        Me.nbGreen.MaxValue = 255.0R
        Me.nbGreen.Measurement = 255.0R
        Me.nbGreen.MinValue = 0.0R
        Me.nbGreen.Name = "nbGreen"
        Me.nbGreen.RefreshWindow = Nothing
        Me.nbGreen.Size = New System.Drawing.Size(53, 20)
        Me.nbGreen.StopChangeEvent = True
        Me.nbGreen.TabIndex = 2
        Me.nbGreen.Text = "NumericBox1"
        Me.nbGreen.TextIdent = ""
        Me.nbGreen.TransparentBackground = False
        Me.nbGreen.UnitNo = -1
        Me.nbGreen.Value = 255.0R
        '
        'nbBlue
        '
        Me.nbBlue.BackColor = System.Drawing.Color.White
        Me.nbBlue.DataIdent = ""
        Me.nbBlue.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.nbBlue.DecimalDigits = 0
        Me.nbBlue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.nbBlue.ForeColor = System.Drawing.Color.Black
        Me.nbBlue.Location = New System.Drawing.Point(173, 85)
        Me.nbBlue.MaxValue = 255.0R
        Me.nbBlue.Measurement = 255.0R
        Me.nbBlue.MinValue = 0.0R
        Me.nbBlue.Name = "nbBlue"
        Me.nbBlue.RefreshWindow = Nothing
        Me.nbBlue.Size = New System.Drawing.Size(53, 20)
        Me.nbBlue.StopChangeEvent = True
        Me.nbBlue.TabIndex = 3
        Me.nbBlue.Text = "NumericBox2"
        Me.nbBlue.TextIdent = ""
        Me.nbBlue.TransparentBackground = False
        Me.nbBlue.UnitNo = -1
        Me.nbBlue.Value = 255.0R
        '
        'lblRed
        '
        Me.lblRed.BackColor = System.Drawing.SystemColors.Control
        Me.lblRed.DataIdent = ""
        Me.lblRed.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblRed.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRed.Location = New System.Drawing.Point(54, 68)
        Me.lblRed.Name = "lblRed"
        Me.lblRed.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRed.RefreshWindow = Nothing
        Me.lblRed.Size = New System.Drawing.Size(26, 14)
        Me.lblRed.StopChangeEvent = True
        Me.lblRed.TabIndex = 5
        Me.lblRed.Text = "R :"
        Me.lblRed.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRed.TextIdent = ""
        Me.lblRed.TransparentBackground = True
        Me.lblRed.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx1.Location = New System.Drawing.Point(113, 68)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(26, 14)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 6
        Me.LabelEx1.Text = "G :"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = ""
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'LabelEx2
        '
        Me.LabelEx2.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx2.Location = New System.Drawing.Point(173, 68)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(26, 14)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 7
        Me.LabelEx2.Text = "B :"
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = ""
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'pnlColor
        '
        Me.pnlColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlColor.Location = New System.Drawing.Point(12, 69)
        Me.pnlColor.Name = "pnlColor"
        Me.pnlColor.Size = New System.Drawing.Size(36, 36)
        Me.pnlColor.TabIndex = 14
        '
        'btnColorDlg
        '
        Me.btnColorDlg.BorderColor = System.Drawing.Color.Empty
        Me.btnColorDlg.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnColorDlg.DataIdent = ""
        Me.btnColorDlg.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnColorDlg.DropDownMenu = Nothing
        Me.btnColorDlg.Font = New System.Drawing.Font("MS UI Gothic", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnColorDlg.Icon = CType(resources.GetObject("btnColorDlg.Icon"), System.Drawing.Image)
        Me.btnColorDlg.IconDisabled = Nothing
        Me.btnColorDlg.ImageDisabled = Nothing
        Me.btnColorDlg.ImageEnabledOFF = Nothing
        Me.btnColorDlg.ImageEnabledON = Nothing
        Me.btnColorDlg.Location = New System.Drawing.Point(232, 81)
        Me.btnColorDlg.Name = "btnColorDlg"
        Me.btnColorDlg.RefreshWindow = Nothing
        Me.btnColorDlg.Size = New System.Drawing.Size(24, 24)
        Me.btnColorDlg.StopChangeEvent = True
        Me.btnColorDlg.TabIndex = 15
        Me.btnColorDlg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnColorDlg.TextIdent = ""
        Me.btnColorDlg.TransparentBackground = True
        Me.btnColorDlg.UnitNo = -1
        '
        'btnColorPicker
        '
        Me.btnColorPicker.BorderColor = System.Drawing.Color.Empty
        Me.btnColorPicker.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnColorPicker.DataIdent = ""
        Me.btnColorPicker.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnColorPicker.DropDownMenu = Nothing
        Me.btnColorPicker.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnColorPicker.Icon = CType(resources.GetObject("btnColorPicker.Icon"), System.Drawing.Image)
        Me.btnColorPicker.IconDisabled = Nothing
        Me.btnColorPicker.ImageDisabled = Nothing
        Me.btnColorPicker.ImageEnabledOFF = Nothing
        Me.btnColorPicker.ImageEnabledON = Nothing
        Me.btnColorPicker.Location = New System.Drawing.Point(262, 81)
        Me.btnColorPicker.Name = "btnColorPicker"
        Me.btnColorPicker.RefreshWindow = Nothing
        Me.btnColorPicker.Size = New System.Drawing.Size(24, 24)
        Me.btnColorPicker.StopChangeEvent = True
        Me.btnColorPicker.TabIndex = 16
        Me.btnColorPicker.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnColorPicker.TextIdent = ""
        Me.btnColorPicker.TransparentBackground = True
        Me.btnColorPicker.UnitNo = -1
        '
        'lblTransparentColor
        '
        Me.lblTransparentColor.AutoSize = True
        Me.lblTransparentColor.Location = New System.Drawing.Point(12, 50)
        Me.lblTransparentColor.Name = "lblTransparentColor"
        Me.lblTransparentColor.Size = New System.Drawing.Size(63, 14)
        Me.lblTransparentColor.TabIndex = 18
        Me.lblTransparentColor.Text = "透過色 :"
        '
        'TransparentSettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(299, 172)
        Me.Controls.Add(Me.pnlColor)
        Me.Controls.Add(Me.btnColorPicker)
        Me.Controls.Add(Me.btnColorDlg)
        Me.Controls.Add(Me.LabelEx2)
        Me.Controls.Add(Me.LabelEx1)
        Me.Controls.Add(Me.lblRed)
        Me.Controls.Add(Me.nbBlue)
        Me.Controls.Add(Me.nbGreen)
        Me.Controls.Add(Me.nbRed)
        Me.Controls.Add(Me.lblTransparentColor)
        Me.Controls.Add(Me.chkTransparent)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "TransparentSettingForm"
        Me.ShowInTaskbar = False
        Me.Text = "透過色の設定"
        Me.Controls.SetChildIndex(Me.chkTransparent, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.lblTransparentColor, 0)
        Me.Controls.SetChildIndex(Me.nbRed, 0)
        Me.Controls.SetChildIndex(Me.nbGreen, 0)
        Me.Controls.SetChildIndex(Me.nbBlue, 0)
        Me.Controls.SetChildIndex(Me.lblRed, 0)
        Me.Controls.SetChildIndex(Me.LabelEx1, 0)
        Me.Controls.SetChildIndex(Me.LabelEx2, 0)
        Me.Controls.SetChildIndex(Me.btnColorDlg, 0)
        Me.Controls.SetChildIndex(Me.btnColorPicker, 0)
        Me.Controls.SetChildIndex(Me.pnlColor, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkTransparent As System.Windows.Forms.CheckBox
    Friend WithEvents nbRed As FZ_CustomControl.NumericBox
    Friend WithEvents nbGreen As FZ_CustomControl.NumericBox
    Friend WithEvents nbBlue As FZ_CustomControl.NumericBox
    Friend WithEvents lblRed As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Friend WithEvents pnlColor As System.Windows.Forms.Panel
    Friend WithEvents btnColorDlg As FZ_CustomControl.ImageButton
    Friend WithEvents btnColorPicker As FZ_CustomControl.ImageButton
    Private WithEvents lblTransparentColor As System.Windows.Forms.Label
End Class
