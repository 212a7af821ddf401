<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PictureWindow_setting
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpFileSelect = New FZ_CustomControl.GroupPanel
        Me.btnImgDelete = New FZ_CustomControl.ImageButton
        Me.btnImgUpdate = New FZ_CustomControl.ImageButton
        Me.lblFileName = New FZ_CustomControl.LabelEx
        Me.dlgFilePath = New FZ_CustomControl.FileDialog
        Me.PictureBox0 = New System.Windows.Forms.PictureBox
        Me.rdImageSelect0 = New FZ_CustomControl.RadioButtonEx
        Me.grpImageSelect = New FZ_CustomControl.GroupPanel
        Me.rdImageSelect8 = New FZ_CustomControl.RadioButtonEx
        Me.rdImageSelect5 = New FZ_CustomControl.RadioButtonEx
        Me.rdImageSelect7 = New FZ_CustomControl.RadioButtonEx
        Me.rdImageSelect4 = New FZ_CustomControl.RadioButtonEx
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.rdImageSelect6 = New FZ_CustomControl.RadioButtonEx
        Me.rdImageSelect3 = New FZ_CustomControl.RadioButtonEx
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.rdImageSelect2 = New FZ_CustomControl.RadioButtonEx
        Me.rdImageSelect1 = New FZ_CustomControl.RadioButtonEx
        Me.grpFileSelect.SuspendLayout()
        CType(Me.PictureBox0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpImageSelect.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(470, 535)
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(384, 535)
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = False
        '
        'grpFileSelect
        '
        Me.grpFileSelect.BackColor = System.Drawing.SystemColors.Control
        Me.grpFileSelect.Controls.Add(Me.btnImgDelete)
        Me.grpFileSelect.Controls.Add(Me.btnImgUpdate)
        Me.grpFileSelect.Controls.Add(Me.lblFileName)
        Me.grpFileSelect.Controls.Add(Me.dlgFilePath)
        Me.grpFileSelect.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFileSelect.FrameWidth = 2
        Me.grpFileSelect.Location = New System.Drawing.Point(12, 372)
        Me.grpFileSelect.Name = "grpFileSelect"
        Me.grpFileSelect.Size = New System.Drawing.Size(538, 155)
        Me.grpFileSelect.TabIndex = 14
        Me.grpFileSelect.TextIdent = ""
        Me.grpFileSelect.TitleColor = System.Drawing.Color.Black
        Me.grpFileSelect.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFileSelect.TitleText = "読込む画像ファイルの選択"
        Me.grpFileSelect.TransparentBackground = False
        '
        'btnImgDelete
        '
        Me.btnImgDelete.BorderColor = System.Drawing.Color.Empty
        Me.btnImgDelete.ButtonStyle = FZ_CustomControl.ButtonStyle.CreateType
        Me.btnImgDelete.DataIdent = ""
        Me.btnImgDelete.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnImgDelete.DropDownMenu = Nothing
        Me.btnImgDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnImgDelete.Icon = Nothing
        Me.btnImgDelete.IconDisabled = Nothing
        Me.btnImgDelete.ImageDisabled = Nothing
        Me.btnImgDelete.ImageEnabledOFF = Nothing
        Me.btnImgDelete.ImageEnabledON = Nothing
        Me.btnImgDelete.Location = New System.Drawing.Point(404, 109)
        Me.btnImgDelete.Name = "btnImgDelete"
        Me.btnImgDelete.RefreshWindow = Nothing
        Me.btnImgDelete.Size = New System.Drawing.Size(115, 36)
        Me.btnImgDelete.StopChangeEvent = True
        Me.btnImgDelete.TabIndex = 14
        Me.btnImgDelete.Text = "選択画像の削除"
        Me.btnImgDelete.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnImgDelete.TextIdent = ""
        Me.btnImgDelete.TransparentBackground = False
        Me.btnImgDelete.UnitNo = -1
        '
        'btnImgUpdate
        '
        Me.btnImgUpdate.BorderColor = System.Drawing.Color.Empty
        Me.btnImgUpdate.ButtonStyle = FZ_CustomControl.ButtonStyle.CreateType
        Me.btnImgUpdate.DataIdent = ""
        Me.btnImgUpdate.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnImgUpdate.DropDownMenu = Nothing
        Me.btnImgUpdate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnImgUpdate.Icon = Nothing
        Me.btnImgUpdate.IconDisabled = Nothing
        Me.btnImgUpdate.ImageDisabled = Nothing
        Me.btnImgUpdate.ImageEnabledOFF = Nothing
        Me.btnImgUpdate.ImageEnabledON = Nothing
        Me.btnImgUpdate.Location = New System.Drawing.Point(404, 65)
        Me.btnImgUpdate.Name = "btnImgUpdate"
        Me.btnImgUpdate.RefreshWindow = Nothing
        Me.btnImgUpdate.Size = New System.Drawing.Size(115, 36)
        Me.btnImgUpdate.StopChangeEvent = True
        Me.btnImgUpdate.TabIndex = 13
        Me.btnImgUpdate.Text = "選択画像の更新"
        Me.btnImgUpdate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnImgUpdate.TextIdent = ""
        Me.btnImgUpdate.TransparentBackground = False
        Me.btnImgUpdate.UnitNo = -1
        '
        'lblFileName
        '
        Me.lblFileName.BackColor = System.Drawing.SystemColors.Control
        Me.lblFileName.DataIdent = ""
        Me.lblFileName.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblFileName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFileName.Location = New System.Drawing.Point(13, 39)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFileName.RefreshWindow = Nothing
        Me.lblFileName.Size = New System.Drawing.Size(96, 20)
        Me.lblFileName.StopChangeEvent = True
        Me.lblFileName.TabIndex = 10
        Me.lblFileName.Text = "ファイル名 :"
        Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFileName.TextIdent = ""
        Me.lblFileName.TransparentBackground = True
        Me.lblFileName.UnitNo = -1
        '
        'dlgFilePath
        '
        Me.dlgFilePath.DataIdent = ""
        Me.dlgFilePath.DataType = FZ_CustomControl.DATATYPE.None
        Me.dlgFilePath.ExSupportFolder = New String() {"RAMDisk"}
        Me.dlgFilePath.FileName = ""
        Me.dlgFilePath.Filter = "画像ファイル|*.bmp|全てのファイル|*.*"
        Me.dlgFilePath.FilterIndex = 0
        Me.dlgFilePath.IsImage = False
        Me.dlgFilePath.IsLocalPC = True
        Me.dlgFilePath.IsMem = True
        Me.dlgFilePath.IsUSBMemory = True
        Me.dlgFilePath.Location = New System.Drawing.Point(115, 36)
        Me.dlgFilePath.ModeOpen = True
        Me.dlgFilePath.Name = "dlgFilePath"
        Me.dlgFilePath.PreviewEnabled = True
        Me.dlgFilePath.RefreshWindow = Nothing
        Me.dlgFilePath.RootFolder = ".\"
        Me.dlgFilePath.Size = New System.Drawing.Size(404, 20)
        Me.dlgFilePath.StopChangeEvent = True
        Me.dlgFilePath.TabIndex = 15
        Me.dlgFilePath.TextIdent = ""
        Me.dlgFilePath.TextIdentFilter = ""
        Me.dlgFilePath.TransparentBackground = True
        Me.dlgFilePath.UnitNo = -1
        '
        'PictureBox0
        '
        Me.PictureBox0.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox0.Location = New System.Drawing.Point(47, 26)
        Me.PictureBox0.Name = "PictureBox0"
        Me.PictureBox0.Size = New System.Drawing.Size(115, 81)
        Me.PictureBox0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox0.TabIndex = 16
        Me.PictureBox0.TabStop = False
        Me.PictureBox0.Tag = "0"
        '
        'rdImageSelect0
        '
        Me.rdImageSelect0.AutoSize = True
        Me.rdImageSelect0.DataIdent = ""
        Me.rdImageSelect0.DataType = FZ_CustomControl.DATATYPE.None
        Me.rdImageSelect0.Location = New System.Drawing.Point(12, 26)
        Me.rdImageSelect0.Name = "rdImageSelect0"
        Me.rdImageSelect0.RefreshWindow = Nothing
        Me.rdImageSelect0.Size = New System.Drawing.Size(32, 18)
        Me.rdImageSelect0.TabIndex = 17
        Me.rdImageSelect0.Text = "0"
        Me.rdImageSelect0.TextIdent = ""
        Me.rdImageSelect0.TransparentBackground = True
        Me.rdImageSelect0.UnitNo = -1
        Me.rdImageSelect0.UseVisualStyleBackColor = True
        Me.rdImageSelect0.Value = -9999
        '
        'grpImageSelect
        '
        Me.grpImageSelect.BackColor = System.Drawing.SystemColors.Control
        Me.grpImageSelect.Controls.Add(Me.rdImageSelect8)
        Me.grpImageSelect.Controls.Add(Me.rdImageSelect5)
        Me.grpImageSelect.Controls.Add(Me.rdImageSelect7)
        Me.grpImageSelect.Controls.Add(Me.rdImageSelect4)
        Me.grpImageSelect.Controls.Add(Me.PictureBox8)
        Me.grpImageSelect.Controls.Add(Me.PictureBox7)
        Me.grpImageSelect.Controls.Add(Me.PictureBox6)
        Me.grpImageSelect.Controls.Add(Me.PictureBox5)
        Me.grpImageSelect.Controls.Add(Me.PictureBox4)
        Me.grpImageSelect.Controls.Add(Me.PictureBox3)
        Me.grpImageSelect.Controls.Add(Me.rdImageSelect6)
        Me.grpImageSelect.Controls.Add(Me.rdImageSelect3)
        Me.grpImageSelect.Controls.Add(Me.PictureBox2)
        Me.grpImageSelect.Controls.Add(Me.PictureBox1)
        Me.grpImageSelect.Controls.Add(Me.rdImageSelect2)
        Me.grpImageSelect.Controls.Add(Me.rdImageSelect1)
        Me.grpImageSelect.Controls.Add(Me.rdImageSelect0)
        Me.grpImageSelect.Controls.Add(Me.PictureBox0)
        Me.grpImageSelect.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpImageSelect.FrameWidth = 2
        Me.grpImageSelect.Location = New System.Drawing.Point(12, 12)
        Me.grpImageSelect.Name = "grpImageSelect"
        Me.grpImageSelect.Size = New System.Drawing.Size(538, 354)
        Me.grpImageSelect.TabIndex = 15
        Me.grpImageSelect.TextIdent = ""
        Me.grpImageSelect.TitleColor = System.Drawing.Color.Black
        Me.grpImageSelect.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpImageSelect.TitleText = "画像選択"
        Me.grpImageSelect.TransparentBackground = False
        '
        'rdImageSelect8
        '
        Me.rdImageSelect8.AutoSize = True
        Me.rdImageSelect8.DataIdent = ""
        Me.rdImageSelect8.DataType = FZ_CustomControl.DATATYPE.None
        Me.rdImageSelect8.Location = New System.Drawing.Point(372, 246)
        Me.rdImageSelect8.Name = "rdImageSelect8"
        Me.rdImageSelect8.RefreshWindow = Nothing
        Me.rdImageSelect8.Size = New System.Drawing.Size(32, 18)
        Me.rdImageSelect8.TabIndex = 34
        Me.rdImageSelect8.Text = "8"
        Me.rdImageSelect8.TextIdent = ""
        Me.rdImageSelect8.TransparentBackground = True
        Me.rdImageSelect8.UnitNo = -1
        Me.rdImageSelect8.UseVisualStyleBackColor = True
        Me.rdImageSelect8.Value = -9999
        '
        'rdImageSelect5
        '
        Me.rdImageSelect5.AutoSize = True
        Me.rdImageSelect5.DataIdent = ""
        Me.rdImageSelect5.DataType = FZ_CustomControl.DATATYPE.None
        Me.rdImageSelect5.Location = New System.Drawing.Point(372, 136)
        Me.rdImageSelect5.Name = "rdImageSelect5"
        Me.rdImageSelect5.RefreshWindow = Nothing
        Me.rdImageSelect5.Size = New System.Drawing.Size(32, 18)
        Me.rdImageSelect5.TabIndex = 33
        Me.rdImageSelect5.Text = "5"
        Me.rdImageSelect5.TextIdent = ""
        Me.rdImageSelect5.TransparentBackground = True
        Me.rdImageSelect5.UnitNo = -1
        Me.rdImageSelect5.UseVisualStyleBackColor = True
        Me.rdImageSelect5.Value = -9999
        '
        'rdImageSelect7
        '
        Me.rdImageSelect7.AutoSize = True
        Me.rdImageSelect7.DataIdent = ""
        Me.rdImageSelect7.DataType = FZ_CustomControl.DATATYPE.None
        Me.rdImageSelect7.Location = New System.Drawing.Point(192, 246)
        Me.rdImageSelect7.Name = "rdImageSelect7"
        Me.rdImageSelect7.RefreshWindow = Nothing
        Me.rdImageSelect7.Size = New System.Drawing.Size(32, 18)
        Me.rdImageSelect7.TabIndex = 32
        Me.rdImageSelect7.Text = "7"
        Me.rdImageSelect7.TextIdent = ""
        Me.rdImageSelect7.TransparentBackground = True
        Me.rdImageSelect7.UnitNo = -1
        Me.rdImageSelect7.UseVisualStyleBackColor = True
        Me.rdImageSelect7.Value = -9999
        '
        'rdImageSelect4
        '
        Me.rdImageSelect4.AutoSize = True
        Me.rdImageSelect4.DataIdent = ""
        Me.rdImageSelect4.DataType = FZ_CustomControl.DATATYPE.None
        Me.rdImageSelect4.Location = New System.Drawing.Point(192, 136)
        Me.rdImageSelect4.Name = "rdImageSelect4"
        Me.rdImageSelect4.RefreshWindow = Nothing
        Me.rdImageSelect4.Size = New System.Drawing.Size(32, 18)
        Me.rdImageSelect4.TabIndex = 31
        Me.rdImageSelect4.Text = "4"
        Me.rdImageSelect4.TextIdent = ""
        Me.rdImageSelect4.TransparentBackground = True
        Me.rdImageSelect4.UnitNo = -1
        Me.rdImageSelect4.UseVisualStyleBackColor = True
        Me.rdImageSelect4.Value = -9999
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.Location = New System.Drawing.Point(407, 246)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(115, 81)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 30
        Me.PictureBox8.TabStop = False
        Me.PictureBox8.Tag = "8"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Location = New System.Drawing.Point(227, 246)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(115, 81)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 29
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Tag = "7"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Location = New System.Drawing.Point(47, 246)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(115, 81)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 28
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Tag = "6"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Location = New System.Drawing.Point(407, 136)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(115, 81)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 27
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Tag = "5"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(227, 136)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(115, 81)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 26
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Tag = "4"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(47, 136)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(115, 81)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 25
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Tag = "3"
        '
        'rdImageSelect6
        '
        Me.rdImageSelect6.AutoSize = True
        Me.rdImageSelect6.DataIdent = ""
        Me.rdImageSelect6.DataType = FZ_CustomControl.DATATYPE.None
        Me.rdImageSelect6.Location = New System.Drawing.Point(12, 246)
        Me.rdImageSelect6.Name = "rdImageSelect6"
        Me.rdImageSelect6.RefreshWindow = Nothing
        Me.rdImageSelect6.Size = New System.Drawing.Size(32, 18)
        Me.rdImageSelect6.TabIndex = 24
        Me.rdImageSelect6.Text = "6"
        Me.rdImageSelect6.TextIdent = ""
        Me.rdImageSelect6.TransparentBackground = True
        Me.rdImageSelect6.UnitNo = -1
        Me.rdImageSelect6.UseVisualStyleBackColor = True
        Me.rdImageSelect6.Value = -9999
        '
        'rdImageSelect3
        '
        Me.rdImageSelect3.AutoSize = True
        Me.rdImageSelect3.DataIdent = ""
        Me.rdImageSelect3.DataType = FZ_CustomControl.DATATYPE.None
        Me.rdImageSelect3.Location = New System.Drawing.Point(12, 136)
        Me.rdImageSelect3.Name = "rdImageSelect3"
        Me.rdImageSelect3.RefreshWindow = Nothing
        Me.rdImageSelect3.Size = New System.Drawing.Size(32, 18)
        Me.rdImageSelect3.TabIndex = 23
        Me.rdImageSelect3.Text = "3"
        Me.rdImageSelect3.TextIdent = ""
        Me.rdImageSelect3.TransparentBackground = True
        Me.rdImageSelect3.UnitNo = -1
        Me.rdImageSelect3.UseVisualStyleBackColor = True
        Me.rdImageSelect3.Value = -9999
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(407, 26)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(115, 81)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 22
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Tag = "2"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(227, 26)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(115, 81)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = "1"
        '
        'rdImageSelect2
        '
        Me.rdImageSelect2.AutoSize = True
        Me.rdImageSelect2.DataIdent = ""
        Me.rdImageSelect2.DataType = FZ_CustomControl.DATATYPE.None
        Me.rdImageSelect2.Location = New System.Drawing.Point(372, 26)
        Me.rdImageSelect2.Name = "rdImageSelect2"
        Me.rdImageSelect2.RefreshWindow = Nothing
        Me.rdImageSelect2.Size = New System.Drawing.Size(32, 18)
        Me.rdImageSelect2.TabIndex = 20
        Me.rdImageSelect2.Text = "2"
        Me.rdImageSelect2.TextIdent = ""
        Me.rdImageSelect2.TransparentBackground = True
        Me.rdImageSelect2.UnitNo = -1
        Me.rdImageSelect2.UseVisualStyleBackColor = True
        Me.rdImageSelect2.Value = -9999
        '
        'rdImageSelect1
        '
        Me.rdImageSelect1.AutoSize = True
        Me.rdImageSelect1.DataIdent = ""
        Me.rdImageSelect1.DataType = FZ_CustomControl.DATATYPE.None
        Me.rdImageSelect1.Location = New System.Drawing.Point(192, 26)
        Me.rdImageSelect1.Name = "rdImageSelect1"
        Me.rdImageSelect1.RefreshWindow = Nothing
        Me.rdImageSelect1.Size = New System.Drawing.Size(32, 18)
        Me.rdImageSelect1.TabIndex = 18
        Me.rdImageSelect1.Text = "1"
        Me.rdImageSelect1.TextIdent = ""
        Me.rdImageSelect1.TransparentBackground = True
        Me.rdImageSelect1.UnitNo = -1
        Me.rdImageSelect1.UseVisualStyleBackColor = True
        Me.rdImageSelect1.Value = -9999
        '
        'PictureWindow_setting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(567, 587)
        Me.Controls.Add(Me.grpImageSelect)
        Me.Controls.Add(Me.grpFileSelect)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "PictureWindow_setting"
        Me.Text = "PictureWindow_Setting"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.grpFileSelect, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.grpImageSelect, 0)
        Me.grpFileSelect.ResumeLayout(False)
        CType(Me.PictureBox0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpImageSelect.ResumeLayout(False)
        Me.grpImageSelect.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpFileSelect As FZ_CustomControl.GroupPanel
    Friend WithEvents lblFileName As FZ_CustomControl.LabelEx
    Friend WithEvents PictureBox0 As System.Windows.Forms.PictureBox
    Friend WithEvents rdImageSelect0 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpImageSelect As FZ_CustomControl.GroupPanel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents rdImageSelect2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdImageSelect1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents rdImageSelect6 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdImageSelect3 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdImageSelect8 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdImageSelect5 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdImageSelect7 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdImageSelect4 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents btnImgUpdate As FZ_CustomControl.ImageButton
    Friend WithEvents btnImgDelete As FZ_CustomControl.ImageButton
    Friend WithEvents dlgFilePath As FZ_CustomControl.FileDialog
End Class
