<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformationWindow_Setting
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
        Me.lstDisVisible = New System.Windows.Forms.ListBox
        Me.lstVisible = New System.Windows.Forms.ListBox
        Me.btnDelete = New FZ_CustomControl.ImageButton
        Me.btnAdd = New FZ_CustomControl.ImageButton
        Me.lblDisVisible = New System.Windows.Forms.Label
        Me.lblVisible = New System.Windows.Forms.Label
        Me.grpVisible = New FZ_CustomControl.GroupPanel
        Me.grpLayout = New FZ_CustomControl.GroupPanel
        Me.pnlInformation = New FZ_PanDA.InformationWindow_Setting.LayoutPanel
        Me.PanelTimeWindow = New System.Windows.Forms.Panel
        Me.lblPLCError = New System.Windows.Forms.Label
        Me.lblLogError = New System.Windows.Forms.Label
        Me.lblLayoutNo = New System.Windows.Forms.Label
        Me.labelSceneGroupTitle = New System.Windows.Forms.Label
        Me.labelSceneTitle = New System.Windows.Forms.Label
        Me.grpSize = New FZ_CustomControl.GroupPanel
        Me.lblSelName = New System.Windows.Forms.Label
        Me.lblSlider = New System.Windows.Forms.Label
        Me.sliderSize = New System.Windows.Forms.TrackBar
        Me.btnDefault = New FZ_CustomControl.ImageButton
        Me.grpAlignment = New FZ_CustomControl.GroupPanel
        Me.numGridSize = New FZ_CustomControl.ValueSetControl
        Me.lblGridSize = New FZ_CustomControl.LabelEx
        Me.chkSnapToGrid = New FZ_CustomControl.CheckBoxEx
        Me.grpVisible.SuspendLayout()
        Me.grpLayout.SuspendLayout()
        Me.pnlInformation.SuspendLayout()
        Me.grpSize.SuspendLayout()
        CType(Me.sliderSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAlignment.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(560, 453)
        Me.btnCancel.Size = New System.Drawing.Size(93, 43)
        Me.btnCancel.StopChangeEvent = False
        Me.btnCancel.TabIndex = 5
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(460, 453)
        Me.btnOK.Size = New System.Drawing.Size(93, 43)
        Me.btnOK.StopChangeEvent = False
        Me.btnOK.TabIndex = 4
        '
        'lstDisVisible
        '
        Me.lstDisVisible.FormattingEnabled = True
        Me.lstDisVisible.Location = New System.Drawing.Point(14, 41)
        Me.lstDisVisible.Name = "lstDisVisible"
        Me.lstDisVisible.Size = New System.Drawing.Size(224, 134)
        Me.lstDisVisible.TabIndex = 2
        '
        'lstVisible
        '
        Me.lstVisible.FormattingEnabled = True
        Me.lstVisible.Location = New System.Drawing.Point(387, 41)
        Me.lstVisible.Name = "lstVisible"
        Me.lstVisible.Size = New System.Drawing.Size(224, 134)
        Me.lstVisible.TabIndex = 5
        '
        'btnDelete
        '
        Me.btnDelete.BorderColor = System.Drawing.Color.Empty
        Me.btnDelete.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnDelete.DataIdent = ""
        Me.btnDelete.DataType = FZ_CustomControl.DATATYPE.BOOL
        Me.btnDelete.DropDownMenu = Nothing
        Me.btnDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDelete.Icon = Nothing
        Me.btnDelete.IconDisabled = Nothing
        Me.btnDelete.ImageDisabled = Nothing
        Me.btnDelete.ImageEnabledOFF = Nothing
        Me.btnDelete.ImageEnabledON = Nothing
        Me.btnDelete.Location = New System.Drawing.Point(290, 117)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.RefreshWindow = Nothing
        Me.btnDelete.Size = New System.Drawing.Size(50, 29)
        Me.btnDelete.StopChangeEvent = True
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "<<"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDelete.TextIdent = ""
        Me.btnDelete.TransparentBackground = True
        Me.btnDelete.UnitNo = -1
        '
        'btnAdd
        '
        Me.btnAdd.BorderColor = System.Drawing.Color.Empty
        Me.btnAdd.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnAdd.DataIdent = ""
        Me.btnAdd.DataType = FZ_CustomControl.DATATYPE.BOOL
        Me.btnAdd.DropDownMenu = Nothing
        Me.btnAdd.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAdd.Icon = Nothing
        Me.btnAdd.IconDisabled = Nothing
        Me.btnAdd.ImageDisabled = Nothing
        Me.btnAdd.ImageEnabledOFF = Nothing
        Me.btnAdd.ImageEnabledON = Nothing
        Me.btnAdd.Location = New System.Drawing.Point(290, 81)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.RefreshWindow = Nothing
        Me.btnAdd.Size = New System.Drawing.Size(50, 29)
        Me.btnAdd.StopChangeEvent = True
        Me.btnAdd.TabIndex = 3
        Me.btnAdd.Text = ">>"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAdd.TextIdent = ""
        Me.btnAdd.TransparentBackground = True
        Me.btnAdd.UnitNo = -1
        '
        'lblDisVisible
        '
        Me.lblDisVisible.AutoSize = True
        Me.lblDisVisible.Location = New System.Drawing.Point(12, 21)
        Me.lblDisVisible.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.lblDisVisible.Name = "lblDisVisible"
        Me.lblDisVisible.Size = New System.Drawing.Size(84, 14)
        Me.lblDisVisible.TabIndex = 0
        Me.lblDisVisible.Text = "Not Visible"
        '
        'lblVisible
        '
        Me.lblVisible.AutoSize = True
        Me.lblVisible.Location = New System.Drawing.Point(385, 21)
        Me.lblVisible.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.lblVisible.Name = "lblVisible"
        Me.lblVisible.Size = New System.Drawing.Size(56, 14)
        Me.lblVisible.TabIndex = 1
        Me.lblVisible.Text = "Visible"
        '
        'grpVisible
        '
        Me.grpVisible.BackColor = System.Drawing.SystemColors.Control
        Me.grpVisible.Controls.Add(Me.lstVisible)
        Me.grpVisible.Controls.Add(Me.lblVisible)
        Me.grpVisible.Controls.Add(Me.lstDisVisible)
        Me.grpVisible.Controls.Add(Me.lblDisVisible)
        Me.grpVisible.Controls.Add(Me.btnDelete)
        Me.grpVisible.Controls.Add(Me.btnAdd)
        Me.grpVisible.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpVisible.FrameWidth = 2
        Me.grpVisible.Location = New System.Drawing.Point(14, 13)
        Me.grpVisible.Name = "grpVisible"
        Me.grpVisible.Size = New System.Drawing.Size(633, 202)
        Me.grpVisible.TabIndex = 0
        Me.grpVisible.TextIdent = ""
        Me.grpVisible.TitleColor = System.Drawing.Color.Black
        Me.grpVisible.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpVisible.TitleText = "Visible"
        Me.grpVisible.TransparentBackground = False
        '
        'grpLayout
        '
        Me.grpLayout.BackColor = System.Drawing.SystemColors.Control
        Me.grpLayout.Controls.Add(Me.pnlInformation)
        Me.grpLayout.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLayout.FrameWidth = 2
        Me.grpLayout.Location = New System.Drawing.Point(14, 221)
        Me.grpLayout.Name = "grpLayout"
        Me.grpLayout.Size = New System.Drawing.Size(477, 109)
        Me.grpLayout.TabIndex = 1
        Me.grpLayout.TextIdent = ""
        Me.grpLayout.TitleColor = System.Drawing.Color.Black
        Me.grpLayout.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpLayout.TitleText = "Layout"
        Me.grpLayout.TransparentBackground = False
        '
        'pnlInformation
        '
        Me.pnlInformation.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlInformation.Controls.Add(Me.PanelTimeWindow)
        Me.pnlInformation.Controls.Add(Me.lblPLCError)
        Me.pnlInformation.Controls.Add(Me.lblLogError)
        Me.pnlInformation.Controls.Add(Me.lblLayoutNo)
        Me.pnlInformation.Controls.Add(Me.labelSceneGroupTitle)
        Me.pnlInformation.Controls.Add(Me.labelSceneTitle)
        Me.pnlInformation.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.pnlInformation.Location = New System.Drawing.Point(14, 20)
        Me.pnlInformation.Name = "pnlInformation"
        Me.pnlInformation.Size = New System.Drawing.Size(447, 76)
        Me.pnlInformation.TabIndex = 0
        '
        'PanelTimeWindow
        '
        Me.PanelTimeWindow.Location = New System.Drawing.Point(5, 31)
        Me.PanelTimeWindow.Name = "PanelTimeWindow"
        Me.PanelTimeWindow.Size = New System.Drawing.Size(120, 42)
        Me.PanelTimeWindow.TabIndex = 6
        Me.PanelTimeWindow.Visible = False
        '
        'lblPLCError
        '
        Me.lblPLCError.AutoSize = True
        Me.lblPLCError.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblPLCError.ForeColor = System.Drawing.Color.Red
        Me.lblPLCError.Location = New System.Drawing.Point(260, 46)
        Me.lblPLCError.Name = "lblPLCError"
        Me.lblPLCError.Size = New System.Drawing.Size(160, 26)
        Me.lblPLCError.TabIndex = 5
        Me.lblPLCError.Tag = "5"
        Me.lblPLCError.Text = "PLC Link error"
        Me.lblPLCError.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblPLCError.Visible = False
        '
        'lblLogError
        '
        Me.lblLogError.AutoSize = True
        Me.lblLogError.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblLogError.ForeColor = System.Drawing.Color.Red
        Me.lblLogError.Location = New System.Drawing.Point(272, 14)
        Me.lblLogError.Name = "lblLogError"
        Me.lblLogError.Size = New System.Drawing.Size(150, 26)
        Me.lblLogError.TabIndex = 4
        Me.lblLogError.Tag = "4"
        Me.lblLogError.Text = "Logging error"
        Me.lblLogError.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblLogError.Visible = False
        '
        'lblLayoutNo
        '
        Me.lblLayoutNo.AutoSize = True
        Me.lblLayoutNo.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLayoutNo.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblLayoutNo.Location = New System.Drawing.Point(14, 5)
        Me.lblLayoutNo.Name = "lblLayoutNo"
        Me.lblLayoutNo.Size = New System.Drawing.Size(94, 19)
        Me.lblLayoutNo.TabIndex = 0
        Me.lblLayoutNo.Tag = "1"
        Me.lblLayoutNo.Text = "レイアウト0"
        '
        'labelSceneGroupTitle
        '
        Me.labelSceneGroupTitle.AutoSize = True
        Me.labelSceneGroupTitle.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.labelSceneGroupTitle.Location = New System.Drawing.Point(154, 10)
        Me.labelSceneGroupTitle.Name = "labelSceneGroupTitle"
        Me.labelSceneGroupTitle.Size = New System.Drawing.Size(97, 12)
        Me.labelSceneGroupTitle.TabIndex = 2
        Me.labelSceneGroupTitle.Tag = "2"
        Me.labelSceneGroupTitle.Text = "0.SceneGroupTitle"
        '
        'labelSceneTitle
        '
        Me.labelSceneTitle.AutoSize = True
        Me.labelSceneTitle.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.labelSceneTitle.Location = New System.Drawing.Point(154, 29)
        Me.labelSceneTitle.Name = "labelSceneTitle"
        Me.labelSceneTitle.Size = New System.Drawing.Size(67, 12)
        Me.labelSceneTitle.TabIndex = 3
        Me.labelSceneTitle.Tag = "3"
        Me.labelSceneTitle.Text = "0.SceneTitle"
        '
        'grpSize
        '
        Me.grpSize.BackColor = System.Drawing.SystemColors.Control
        Me.grpSize.Controls.Add(Me.lblSelName)
        Me.grpSize.Controls.Add(Me.lblSlider)
        Me.grpSize.Controls.Add(Me.sliderSize)
        Me.grpSize.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSize.FrameWidth = 2
        Me.grpSize.Location = New System.Drawing.Point(14, 337)
        Me.grpSize.Name = "grpSize"
        Me.grpSize.Size = New System.Drawing.Size(308, 104)
        Me.grpSize.TabIndex = 2
        Me.grpSize.TextIdent = ""
        Me.grpSize.TitleColor = System.Drawing.Color.Black
        Me.grpSize.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpSize.TitleText = "Size"
        Me.grpSize.TransparentBackground = False
        '
        'lblSelName
        '
        Me.lblSelName.AutoSize = True
        Me.lblSelName.Location = New System.Drawing.Point(12, 21)
        Me.lblSelName.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.lblSelName.Name = "lblSelName"
        Me.lblSelName.Size = New System.Drawing.Size(49, 14)
        Me.lblSelName.TabIndex = 0
        Me.lblSelName.Text = "------"
        '
        'lblSlider
        '
        Me.lblSlider.Location = New System.Drawing.Point(216, 21)
        Me.lblSlider.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.lblSlider.Name = "lblSlider"
        Me.lblSlider.Size = New System.Drawing.Size(84, 17)
        Me.lblSlider.TabIndex = 1
        Me.lblSlider.Text = "00000"
        Me.lblSlider.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sliderSize
        '
        Me.sliderSize.LargeChange = 1
        Me.sliderSize.Location = New System.Drawing.Point(7, 46)
        Me.sliderSize.Name = "sliderSize"
        Me.sliderSize.Size = New System.Drawing.Size(294, 45)
        Me.sliderSize.TabIndex = 2
        '
        'btnDefault
        '
        Me.btnDefault.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDefault.BorderColor = System.Drawing.Color.Empty
        Me.btnDefault.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnDefault.DataIdent = ""
        Me.btnDefault.DataType = FZ_CustomControl.DATATYPE.BOOL
        Me.btnDefault.DropDownMenu = Nothing
        Me.btnDefault.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDefault.Icon = Nothing
        Me.btnDefault.IconDisabled = Nothing
        Me.btnDefault.ImageDisabled = Nothing
        Me.btnDefault.ImageEnabledOFF = Nothing
        Me.btnDefault.ImageEnabledON = Nothing
        Me.btnDefault.Location = New System.Drawing.Point(345, 453)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.RefreshWindow = Nothing
        Me.btnDefault.Size = New System.Drawing.Size(107, 43)
        Me.btnDefault.StopChangeEvent = True
        Me.btnDefault.TabIndex = 3
        Me.btnDefault.Text = "Load default"
        Me.btnDefault.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDefault.TextIdent = ""
        Me.btnDefault.TransparentBackground = True
        Me.btnDefault.UnitNo = -1
        '
        'grpAlignment
        '
        Me.grpAlignment.BackColor = System.Drawing.SystemColors.Control
        Me.grpAlignment.Controls.Add(Me.numGridSize)
        Me.grpAlignment.Controls.Add(Me.lblGridSize)
        Me.grpAlignment.Controls.Add(Me.chkSnapToGrid)
        Me.grpAlignment.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAlignment.FrameWidth = 2
        Me.grpAlignment.Location = New System.Drawing.Point(328, 337)
        Me.grpAlignment.Name = "grpAlignment"
        Me.grpAlignment.Size = New System.Drawing.Size(319, 104)
        Me.grpAlignment.TabIndex = 9
        Me.grpAlignment.TextIdent = ""
        Me.grpAlignment.TitleColor = System.Drawing.Color.Black
        Me.grpAlignment.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpAlignment.TitleText = "位置合わせ"
        Me.grpAlignment.TransparentBackground = False
        '
        'numGridSize
        '
        Me.numGridSize.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NUMROL1
        Me.numGridSize.BackColor = System.Drawing.SystemColors.Control
        Me.numGridSize.DataIdent = ""
        Me.numGridSize.DataType = FZ_CustomControl.DATATYPE.BOOL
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
        Me.numGridSize.Value = 8
        '
        'lblGridSize
        '
        Me.lblGridSize.BackColor = System.Drawing.SystemColors.Control
        Me.lblGridSize.DataIdent = ""
        Me.lblGridSize.DataType = FZ_CustomControl.DATATYPE.BOOL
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
        Me.chkSnapToGrid.DataType = FZ_CustomControl.DATATYPE.BOOL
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
        'InformationWindow_Setting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(661, 506)
        Me.Controls.Add(Me.grpAlignment)
        Me.Controls.Add(Me.btnDefault)
        Me.Controls.Add(Me.grpSize)
        Me.Controls.Add(Me.grpLayout)
        Me.Controls.Add(Me.grpVisible)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "InformationWindow_Setting"
        Me.Text = "InformationWindow_Setting"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.grpVisible, 0)
        Me.Controls.SetChildIndex(Me.grpLayout, 0)
        Me.Controls.SetChildIndex(Me.grpSize, 0)
        Me.Controls.SetChildIndex(Me.btnDefault, 0)
        Me.Controls.SetChildIndex(Me.grpAlignment, 0)
        Me.grpVisible.ResumeLayout(False)
        Me.grpVisible.PerformLayout()
        Me.grpLayout.ResumeLayout(False)
        Me.pnlInformation.ResumeLayout(False)
        Me.pnlInformation.PerformLayout()
        Me.grpSize.ResumeLayout(False)
        Me.grpSize.PerformLayout()
        CType(Me.sliderSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAlignment.ResumeLayout(False)
        Me.grpAlignment.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstDisVisible As System.Windows.Forms.ListBox
    Friend WithEvents lstVisible As System.Windows.Forms.ListBox
    Friend WithEvents btnDelete As FZ_CustomControl.ImageButton
    Friend WithEvents btnAdd As FZ_CustomControl.ImageButton
    Friend WithEvents lblDisVisible As System.Windows.Forms.Label
    Friend WithEvents lblVisible As System.Windows.Forms.Label
    Friend WithEvents grpVisible As FZ_CustomControl.GroupPanel
    Friend WithEvents grpLayout As FZ_CustomControl.GroupPanel
    Friend WithEvents pnlInformation As FZ_PanDA.InformationWindow_Setting.LayoutPanel
    Friend WithEvents grpSize As FZ_CustomControl.GroupPanel
    Friend WithEvents lblSlider As System.Windows.Forms.Label
    Friend WithEvents sliderSize As System.Windows.Forms.TrackBar
    Friend WithEvents lblPLCError As System.Windows.Forms.Label
    Friend WithEvents lblLogError As System.Windows.Forms.Label
    Friend WithEvents lblLayoutNo As System.Windows.Forms.Label
    Friend WithEvents labelSceneGroupTitle As System.Windows.Forms.Label
    Friend WithEvents labelSceneTitle As System.Windows.Forms.Label
    Friend WithEvents btnDefault As FZ_CustomControl.ImageButton
    Friend WithEvents lblSelName As System.Windows.Forms.Label
    Friend WithEvents PanelTimeWindow As System.Windows.Forms.Panel
    Friend WithEvents grpAlignment As FZ_CustomControl.GroupPanel
    Friend WithEvents numGridSize As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblGridSize As FZ_CustomControl.LabelEx
    Friend WithEvents chkSnapToGrid As FZ_CustomControl.CheckBoxEx
End Class
