<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageWindowSetting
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
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.lblUnit = New System.Windows.Forms.Label()
        Me.lblMagnification = New System.Windows.Forms.Label()
        Me.cmbImageMode = New System.Windows.Forms.ComboBox()
        Me.lblImageMode = New System.Windows.Forms.Label()
        Me.chkPos = New System.Windows.Forms.CheckBox()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.lblSubNo = New System.Windows.Forms.Label()
        Me.cmbUnitNo = New FZ_CustomControl.UnitComboBox()
        Me.rdMagAuto = New System.Windows.Forms.RadioButton()
        Me.rdMag200 = New System.Windows.Forms.RadioButton()
        Me.rdMag100 = New System.Windows.Forms.RadioButton()
        Me.numSubNo = New FZ_CustomControl.NumericBox()
        Me.numMagnification = New FZ_CustomControl.NumericBox()
        Me.rdMag25 = New System.Windows.Forms.RadioButton()
        Me.rdMag50 = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.OTHER
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(77, 239)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = True
        Me.btnOK.UnitNo = -1
        '
        'lblUnit
        '
        Me.lblUnit.AutoSize = True
        Me.lblUnit.Location = New System.Drawing.Point(12, 18)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(52, 12)
        Me.lblUnit.TabIndex = 3
        Me.lblUnit.Text = "Unit No. :"
        '
        'lblMagnification
        '
        Me.lblMagnification.AutoSize = True
        Me.lblMagnification.Location = New System.Drawing.Point(12, 95)
        Me.lblMagnification.Name = "lblMagnification"
        Me.lblMagnification.Size = New System.Drawing.Size(77, 12)
        Me.lblMagnification.TabIndex = 4
        Me.lblMagnification.Text = "画像表示倍率"
        '
        'cmbImageMode
        '
        Me.cmbImageMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbImageMode.FormattingEnabled = True
        Me.cmbImageMode.Items.AddRange(New Object() {"フリーズ", "スルー", "最新NG画像"})
        Me.cmbImageMode.Location = New System.Drawing.Point(110, 196)
        Me.cmbImageMode.Name = "cmbImageMode"
        Me.cmbImageMode.Size = New System.Drawing.Size(138, 20)
        Me.cmbImageMode.TabIndex = 5
        '
        'lblImageMode
        '
        Me.lblImageMode.AutoSize = True
        Me.lblImageMode.Location = New System.Drawing.Point(12, 199)
        Me.lblImageMode.Name = "lblImageMode"
        Me.lblImageMode.Size = New System.Drawing.Size(72, 12)
        Me.lblImageMode.TabIndex = 6
        Me.lblImageMode.Text = "Image mode :"
        '
        'chkPos
        '
        Me.chkPos.AutoSize = True
        Me.chkPos.Location = New System.Drawing.Point(110, 66)
        Me.chkPos.Name = "chkPos"
        Me.chkPos.Size = New System.Drawing.Size(71, 16)
        Me.chkPos.TabIndex = 8
        Me.chkPos.Text = "Positions"
        Me.chkPos.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.OTHER
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(167, 239)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = True
        Me.btnCancel.UnitNo = -1
        '
        'lblSubNo
        '
        Me.lblSubNo.AutoSize = True
        Me.lblSubNo.Location = New System.Drawing.Point(12, 43)
        Me.lblSubNo.Name = "lblSubNo"
        Me.lblSubNo.Size = New System.Drawing.Size(41, 12)
        Me.lblSubNo.TabIndex = 11
        Me.lblSubNo.Text = "Image :"
        '
        'cmbUnitNo
        '
        Me.cmbUnitNo.DataIdent = ""
        Me.cmbUnitNo.DataType = FZ_CustomControl.DATATYPE.OTHER
        Me.cmbUnitNo.FilterCategories = Nothing
        Me.cmbUnitNo.FilterCategory = 0
        Me.cmbUnitNo.FilterItemName = ""
        Me.cmbUnitNo.ItemNo = -1
        Me.cmbUnitNo.Location = New System.Drawing.Point(110, 15)
        Me.cmbUnitNo.MaxUnitNo = -1
        Me.cmbUnitNo.MinUnitNo = -1
        Me.cmbUnitNo.Name = "cmbUnitNo"
        Me.cmbUnitNo.NothingString = "フロー表示に連動"
        Me.cmbUnitNo.RefreshEnabled = True
        Me.cmbUnitNo.RefreshWindow = Nothing
        Me.cmbUnitNo.SceneNo = -1
        Me.cmbUnitNo.Size = New System.Drawing.Size(138, 20)
        Me.cmbUnitNo.StopChangeEvent = True
        Me.cmbUnitNo.SupportNothing = True
        Me.cmbUnitNo.TabIndex = 12
        Me.cmbUnitNo.TextIdent = ""
        Me.cmbUnitNo.TransparentBackground = True
        Me.cmbUnitNo.UnitNo = -1
        '
        'rdMagAuto
        '
        Me.rdMagAuto.AutoSize = True
        Me.rdMagAuto.Location = New System.Drawing.Point(110, 93)
        Me.rdMagAuto.Name = "rdMagAuto"
        Me.rdMagAuto.Size = New System.Drawing.Size(47, 16)
        Me.rdMagAuto.TabIndex = 13
        Me.rdMagAuto.TabStop = True
        Me.rdMagAuto.Text = "Auto"
        Me.rdMagAuto.UseVisualStyleBackColor = True
        '
        'rdMag200
        '
        Me.rdMag200.AutoSize = True
        Me.rdMag200.Location = New System.Drawing.Point(110, 137)
        Me.rdMag200.Name = "rdMag200"
        Me.rdMag200.Size = New System.Drawing.Size(47, 16)
        Me.rdMag200.TabIndex = 14
        Me.rdMag200.TabStop = True
        Me.rdMag200.Text = "200%"
        Me.rdMag200.UseVisualStyleBackColor = True
        '
        'rdMag100
        '
        Me.rdMag100.AutoSize = True
        Me.rdMag100.Location = New System.Drawing.Point(110, 115)
        Me.rdMag100.Name = "rdMag100"
        Me.rdMag100.Size = New System.Drawing.Size(47, 16)
        Me.rdMag100.TabIndex = 15
        Me.rdMag100.TabStop = True
        Me.rdMag100.Text = "100%"
        Me.rdMag100.UseVisualStyleBackColor = True
        '
        'numSubNo
        '
        Me.numSubNo.BackColor = System.Drawing.Color.White
        Me.numSubNo.DataIdent = ""
        Me.numSubNo.DataType = FZ_CustomControl.DATATYPE.OTHER
        Me.numSubNo.DecimalDigits = 0
        Me.numSubNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numSubNo.ForeColor = System.Drawing.Color.Black
        Me.numSubNo.Location = New System.Drawing.Point(110, 40)
        Me.numSubNo.MaxValue = 100.0R
        Me.numSubNo.Measurement = 0.0R
        Me.numSubNo.MinValue = 0.0R
        Me.numSubNo.Name = "numSubNo"
        Me.numSubNo.RefreshWindow = Nothing
        Me.numSubNo.Size = New System.Drawing.Size(71, 20)
        Me.numSubNo.StopChangeEvent = True
        Me.numSubNo.TabIndex = 10
        Me.numSubNo.TextIdent = ""
        Me.numSubNo.TransparentBackground = False
        Me.numSubNo.UnitNo = -1
        Me.numSubNo.Value = 0.0R
        '
        'numMagnification
        '
        Me.numMagnification.BackColor = System.Drawing.Color.White
        Me.numMagnification.DataIdent = ""
        Me.numMagnification.DataType = FZ_CustomControl.DATATYPE.OTHER
        Me.numMagnification.DecimalDigits = 0
        Me.numMagnification.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numMagnification.ForeColor = System.Drawing.Color.Black
        Me.numMagnification.Location = New System.Drawing.Point(110, 158)
        Me.numMagnification.MaxValue = 1600.0R
        Me.numMagnification.Measurement = 0.0R
        Me.numMagnification.MinValue = -1.0R
        Me.numMagnification.Name = "numMagnification"
        Me.numMagnification.RefreshWindow = Nothing
        Me.numMagnification.Size = New System.Drawing.Size(71, 20)
        Me.numMagnification.StopChangeEvent = True
        Me.numMagnification.TabIndex = 16
        Me.numMagnification.TextIdent = ""
        Me.numMagnification.TransparentBackground = False
        Me.numMagnification.UnitNo = -1
        Me.numMagnification.Value = 0.0R
        '
        'rdMag25
        '
        Me.rdMag25.AutoSize = True
        Me.rdMag25.Location = New System.Drawing.Point(177, 115)
        Me.rdMag25.Name = "rdMag25"
        Me.rdMag25.Size = New System.Drawing.Size(41, 16)
        Me.rdMag25.TabIndex = 18
        Me.rdMag25.TabStop = True
        Me.rdMag25.Text = "25%"
        Me.rdMag25.UseVisualStyleBackColor = True
        '
        'rdMag50
        '
        Me.rdMag50.AutoSize = True
        Me.rdMag50.Location = New System.Drawing.Point(177, 137)
        Me.rdMag50.Name = "rdMag50"
        Me.rdMag50.Size = New System.Drawing.Size(41, 16)
        Me.rdMag50.TabIndex = 17
        Me.rdMag50.TabStop = True
        Me.rdMag50.Text = "50%"
        Me.rdMag50.UseVisualStyleBackColor = True
        '
        'ImageWindowSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(260, 292)
        Me.Controls.Add(Me.rdMag25)
        Me.Controls.Add(Me.rdMag50)
        Me.Controls.Add(Me.numMagnification)
        Me.Controls.Add(Me.numSubNo)
        Me.Controls.Add(Me.rdMag100)
        Me.Controls.Add(Me.rdMag200)
        Me.Controls.Add(Me.rdMagAuto)
        Me.Controls.Add(Me.cmbUnitNo)
        Me.Controls.Add(Me.lblSubNo)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.chkPos)
        Me.Controls.Add(Me.lblImageMode)
        Me.Controls.Add(Me.cmbImageMode)
        Me.Controls.Add(Me.lblMagnification)
        Me.Controls.Add(Me.lblUnit)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "ImageWindowSetting"
        Me.Text = "ImageWindowSetting"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents lblUnit As System.Windows.Forms.Label
    Friend WithEvents lblMagnification As System.Windows.Forms.Label
    Friend WithEvents cmbImageMode As System.Windows.Forms.ComboBox
    Friend WithEvents lblImageMode As System.Windows.Forms.Label
    Friend WithEvents chkPos As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents lblSubNo As System.Windows.Forms.Label
    Friend WithEvents cmbUnitNo As FZ_CustomControl.UnitComboBox
    Friend WithEvents rdMagAuto As System.Windows.Forms.RadioButton
    Friend WithEvents rdMag200 As System.Windows.Forms.RadioButton
    Friend WithEvents rdMag100 As System.Windows.Forms.RadioButton
    Friend WithEvents numSubNo As FZ_CustomControl.NumericBox
    Friend WithEvents numMagnification As FZ_CustomControl.NumericBox
    Friend WithEvents rdMag25 As System.Windows.Forms.RadioButton
    Friend WithEvents rdMag50 As System.Windows.Forms.RadioButton
End Class
