<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageWindowLayoutSetting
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.GroupPanel2 = New FZ_CustomControl.GroupPanel
        Me.numGridSize = New FZ_CustomControl.ValueSetControl
        Me.lblGridSize = New FZ_CustomControl.LabelEx
        Me.chkSnapToGrid = New FZ_CustomControl.CheckBoxEx
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel
        Me.numVertical = New FZ_CustomControl.ValueSetControl
        Me.lblSizeHeight = New FZ_CustomControl.LabelEx
        Me.numHorizontal = New FZ_CustomControl.ValueSetControl
        Me.lblSizeWidth = New FZ_CustomControl.LabelEx
        Me.chkFixedSize = New FZ_CustomControl.CheckBoxEx
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Command
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.INT16_RANGE0_T
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(291, 282)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "設定終了"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = True
        Me.btnCancel.UnitNo = -1
        '
        'GroupPanel2
        '
        Me.GroupPanel2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.Controls.Add(Me.numGridSize)
        Me.GroupPanel2.Controls.Add(Me.lblGridSize)
        Me.GroupPanel2.Controls.Add(Me.chkSnapToGrid)
        Me.GroupPanel2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel2.FrameWidth = 2
        Me.GroupPanel2.Location = New System.Drawing.Point(15, 13)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(356, 102)
        Me.GroupPanel2.TabIndex = 8
        Me.GroupPanel2.TextIdent = ""
        Me.GroupPanel2.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel2.TitleText = "位置合わせ"
        Me.GroupPanel2.TransparentBackground = False
        '
        'numGridSize
        '
        Me.numGridSize.AdjustMode = FZ_CustomControl.ARRAYSTYLE.MULTIPLE
        Me.numGridSize.BackColor = System.Drawing.SystemColors.Control
        Me.numGridSize.DataIdent = ""
        Me.numGridSize.DataType = FZ_CustomControl.DATATYPE.INT16_RANGE0_T
        Me.numGridSize.DecimalDigits = 0
        Me.numGridSize.Interval = 100
        Me.numGridSize.Location = New System.Drawing.Point(156, 57)
        Me.numGridSize.MaxValue = 200
        Me.numGridSize.MinValue = 2
        Me.numGridSize.Name = "numGridSize"
        Me.numGridSize.PushChange = 1
        Me.numGridSize.PushMargin = 500
        Me.numGridSize.RefreshWindow = Nothing
        Me.numGridSize.Size = New System.Drawing.Size(129, 25)
        Me.numGridSize.StopChangeEvent = True
        Me.numGridSize.TabIndex = 12
        Me.numGridSize.TextIdent = ""
        Me.numGridSize.TransparentBackground = True
        Me.numGridSize.UnitNo = -1
        Me.numGridSize.Value = 8.0!
        '
        'lblGridSize
        '
        Me.lblGridSize.BackColor = System.Drawing.SystemColors.Control
        Me.lblGridSize.DataIdent = ""
        Me.lblGridSize.DataType = FZ_CustomControl.DATATYPE.INT16_RANGE0_T
        Me.lblGridSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblGridSize.Location = New System.Drawing.Point(44, 62)
        Me.lblGridSize.Name = "lblGridSize"
        Me.lblGridSize.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblGridSize.RefreshWindow = Nothing
        Me.lblGridSize.Size = New System.Drawing.Size(106, 20)
        Me.lblGridSize.StopChangeEvent = True
        Me.lblGridSize.TabIndex = 10
        Me.lblGridSize.Text = "グリッド間隔 :"
        Me.lblGridSize.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblGridSize.TextIdent = ""
        Me.lblGridSize.TransparentBackground = True
        Me.lblGridSize.UnitNo = -1
        '
        'chkSnapToGrid
        '
        Me.chkSnapToGrid.AutoSize = True
        Me.chkSnapToGrid.DataIdent = ""
        Me.chkSnapToGrid.DataType = FZ_CustomControl.DATATYPE.INT16_RANGE0_T
        Me.chkSnapToGrid.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkSnapToGrid.Location = New System.Drawing.Point(26, 36)
        Me.chkSnapToGrid.Name = "chkSnapToGrid"
        Me.chkSnapToGrid.RefreshWindow = Nothing
        Me.chkSnapToGrid.Size = New System.Drawing.Size(166, 18)
        Me.chkSnapToGrid.TabIndex = 4
        Me.chkSnapToGrid.Text = "グリッド線に合わせる"
        Me.chkSnapToGrid.TextIdent = ""
        Me.chkSnapToGrid.UnitNo = -1
        Me.chkSnapToGrid.UseVisualStyleBackColor = True
        Me.chkSnapToGrid.ValueOff = 0
        Me.chkSnapToGrid.ValueOn = 1
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.Controls.Add(Me.numVertical)
        Me.GroupPanel1.Controls.Add(Me.lblSizeHeight)
        Me.GroupPanel1.Controls.Add(Me.numHorizontal)
        Me.GroupPanel1.Controls.Add(Me.lblSizeWidth)
        Me.GroupPanel1.Controls.Add(Me.chkFixedSize)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(15, 121)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(356, 147)
        Me.GroupPanel1.TabIndex = 11
        Me.GroupPanel1.TextIdent = ""
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel1.TitleText = "サイズ変更"
        Me.GroupPanel1.TransparentBackground = False
        '
        'numVertical
        '
        Me.numVertical.AdjustMode = FZ_CustomControl.ARRAYSTYLE.MULTIPLE
        Me.numVertical.BackColor = System.Drawing.SystemColors.Control
        Me.numVertical.DataIdent = ""
        Me.numVertical.DataType = FZ_CustomControl.DATATYPE.INT16_RANGE0_T
        Me.numVertical.DecimalDigits = 0
        Me.numVertical.Interval = 100
        Me.numVertical.Location = New System.Drawing.Point(156, 92)
        Me.numVertical.MaxValue = 9999
        Me.numVertical.MinValue = 1
        Me.numVertical.Name = "numVertical"
        Me.numVertical.PushChange = 1
        Me.numVertical.PushMargin = 500
        Me.numVertical.RefreshWindow = Nothing
        Me.numVertical.Size = New System.Drawing.Size(129, 25)
        Me.numVertical.StopChangeEvent = True
        Me.numVertical.TabIndex = 16
        Me.numVertical.TextIdent = ""
        Me.numVertical.TransparentBackground = True
        Me.numVertical.UnitNo = -1
        Me.numVertical.Value = 3.0!
        '
        'lblSizeHeight
        '
        Me.lblSizeHeight.BackColor = System.Drawing.SystemColors.Control
        Me.lblSizeHeight.DataIdent = ""
        Me.lblSizeHeight.DataType = FZ_CustomControl.DATATYPE.INT16_RANGE0_T
        Me.lblSizeHeight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSizeHeight.Location = New System.Drawing.Point(58, 97)
        Me.lblSizeHeight.Name = "lblSizeHeight"
        Me.lblSizeHeight.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSizeHeight.RefreshWindow = Nothing
        Me.lblSizeHeight.Size = New System.Drawing.Size(92, 20)
        Me.lblSizeHeight.StopChangeEvent = True
        Me.lblSizeHeight.TabIndex = 15
        Me.lblSizeHeight.Text = "縦 :"
        Me.lblSizeHeight.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSizeHeight.TextIdent = ""
        Me.lblSizeHeight.TransparentBackground = True
        Me.lblSizeHeight.UnitNo = -1
        '
        'numHorizontal
        '
        Me.numHorizontal.AdjustMode = FZ_CustomControl.ARRAYSTYLE.MULTIPLE
        Me.numHorizontal.BackColor = System.Drawing.SystemColors.Control
        Me.numHorizontal.DataIdent = ""
        Me.numHorizontal.DataType = FZ_CustomControl.DATATYPE.INT16_RANGE0_T
        Me.numHorizontal.DecimalDigits = 0
        Me.numHorizontal.Interval = 100
        Me.numHorizontal.Location = New System.Drawing.Point(156, 61)
        Me.numHorizontal.MaxValue = 9999
        Me.numHorizontal.MinValue = 1
        Me.numHorizontal.Name = "numHorizontal"
        Me.numHorizontal.PushChange = 1
        Me.numHorizontal.PushMargin = 500
        Me.numHorizontal.RefreshWindow = Nothing
        Me.numHorizontal.Size = New System.Drawing.Size(129, 25)
        Me.numHorizontal.StopChangeEvent = True
        Me.numHorizontal.TabIndex = 14
        Me.numHorizontal.TextIdent = ""
        Me.numHorizontal.TransparentBackground = True
        Me.numHorizontal.UnitNo = -1
        Me.numHorizontal.Value = 4.0!
        '
        'lblSizeWidth
        '
        Me.lblSizeWidth.BackColor = System.Drawing.SystemColors.Control
        Me.lblSizeWidth.DataIdent = ""
        Me.lblSizeWidth.DataType = FZ_CustomControl.DATATYPE.INT16_RANGE0_T
        Me.lblSizeWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSizeWidth.Location = New System.Drawing.Point(58, 66)
        Me.lblSizeWidth.Name = "lblSizeWidth"
        Me.lblSizeWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSizeWidth.RefreshWindow = Nothing
        Me.lblSizeWidth.Size = New System.Drawing.Size(92, 20)
        Me.lblSizeWidth.StopChangeEvent = True
        Me.lblSizeWidth.TabIndex = 13
        Me.lblSizeWidth.Text = "横 :"
        Me.lblSizeWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSizeWidth.TextIdent = ""
        Me.lblSizeWidth.TransparentBackground = True
        Me.lblSizeWidth.UnitNo = -1
        '
        'chkFixedSize
        '
        Me.chkFixedSize.AutoSize = True
        Me.chkFixedSize.DataIdent = ""
        Me.chkFixedSize.DataType = FZ_CustomControl.DATATYPE.INT16_RANGE0_T
        Me.chkFixedSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkFixedSize.Location = New System.Drawing.Point(26, 36)
        Me.chkFixedSize.Name = "chkFixedSize"
        Me.chkFixedSize.RefreshWindow = Nothing
        Me.chkFixedSize.Size = New System.Drawing.Size(138, 18)
        Me.chkFixedSize.TabIndex = 4
        Me.chkFixedSize.Text = "縦横比を固定する"
        Me.chkFixedSize.TextIdent = ""
        Me.chkFixedSize.UnitNo = -1
        Me.chkFixedSize.UseVisualStyleBackColor = True
        Me.chkFixedSize.ValueOff = 0
        Me.chkFixedSize.ValueOn = 1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Command
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.INT16_RANGE0_T
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(196, 282)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 12
        Me.btnOK.Text = "設定終了"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = True
        Me.btnOK.UnitNo = -1
        '
        'ImageWindowLayoutSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(383, 334)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ImageWindowLayoutSetting"
        Me.Text = "ImageWindowLayoutSetting"
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents GroupPanel2 As FZ_CustomControl.GroupPanel
    Friend WithEvents chkSnapToGrid As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblGridSize As FZ_CustomControl.LabelEx
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents chkFixedSize As FZ_CustomControl.CheckBoxEx
    Friend WithEvents numGridSize As FZ_CustomControl.ValueSetControl
    Friend WithEvents numVertical As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblSizeHeight As FZ_CustomControl.LabelEx
    Friend WithEvents numHorizontal As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblSizeWidth As FZ_CustomControl.LabelEx
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
End Class
