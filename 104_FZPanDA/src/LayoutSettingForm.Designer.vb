<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LayoutSettingForm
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
        Me.btnEnd = New FZ_CustomControl.ImageButton()
        Me.GroupPanel2 = New FZ_CustomControl.GroupPanel()
        Me.numGridSize = New FZ_CustomControl.ValueSetControl()
        Me.lblGridSize = New FZ_CustomControl.LabelEx()
        Me.chkSnapToGrid = New FZ_CustomControl.CheckBoxEx()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.GroupPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnEnd
        '
        Me.btnEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnd.BorderColor = System.Drawing.Color.Empty
        Me.btnEnd.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
        Me.btnEnd.DataIdent = ""
        Me.btnEnd.DataType = FZ_CustomControl.DATATYPE.STRING_
        Me.btnEnd.DropDownMenu = Nothing
        Me.btnEnd.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnEnd.Icon = Nothing
        Me.btnEnd.IconDisabled = Nothing
        Me.btnEnd.ImageDisabled = Nothing
        Me.btnEnd.ImageEnabledOFF = Nothing
        Me.btnEnd.ImageEnabledON = Nothing
        Me.btnEnd.Location = New System.Drawing.Point(387, 123)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.RefreshWindow = Nothing
        Me.btnEnd.Size = New System.Drawing.Size(80, 40)
        Me.btnEnd.StopChangeEvent = True
        Me.btnEnd.TabIndex = 1
        Me.btnEnd.Text = "OK"
        Me.btnEnd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEnd.TextIdent = ""
        Me.btnEnd.TransparentBackground = True
        Me.btnEnd.UnitNo = -1
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.Controls.Add(Me.numGridSize)
        Me.GroupPanel2.Controls.Add(Me.lblGridSize)
        Me.GroupPanel2.Controls.Add(Me.chkSnapToGrid)
        Me.GroupPanel2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel2.FrameWidth = 2
        Me.GroupPanel2.Location = New System.Drawing.Point(15, 12)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(452, 102)
        Me.GroupPanel2.TabIndex = 8
        Me.GroupPanel2.TextIdent = ""
        Me.GroupPanel2.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel2.TitleText = "位置合わせ"
        Me.GroupPanel2.TransparentBackground = False
        '
        'numGridSize
        '
        Me.numGridSize.AdjustMode = FZ_CustomControl.ARRAYSTYLE.UP_TO_DOWN
        Me.numGridSize.BackColor = System.Drawing.SystemColors.Control
        Me.numGridSize.DataIdent = ""
        Me.numGridSize.DataType = FZ_CustomControl.DATATYPE.STRING_
        Me.numGridSize.DecimalDigits = 0
        Me.numGridSize.Interval = 100
        Me.numGridSize.Location = New System.Drawing.Point(156, 57)
        Me.numGridSize.MaxValue = 200.0R
        Me.numGridSize.MinValue = 2.0R
        Me.numGridSize.Name = "numGridSize"
        Me.numGridSize.PushChange = 1.0R
        Me.numGridSize.PushMargin = 500
        Me.numGridSize.RefreshWindow = Nothing
        Me.numGridSize.Size = New System.Drawing.Size(132, 25)
        Me.numGridSize.StopChangeEvent = True
        Me.numGridSize.TabIndex = 11
        Me.numGridSize.TextIdent = ""
        Me.numGridSize.TransparentBackground = True
        Me.numGridSize.UnitNo = -1
        Me.numGridSize.Value = 8.0R
        '
        'lblGridSize
        '
        Me.lblGridSize.BackColor = System.Drawing.SystemColors.Control
        Me.lblGridSize.DataIdent = ""
        Me.lblGridSize.DataType = FZ_CustomControl.DATATYPE.STRING_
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
        Me.chkSnapToGrid.DataType = FZ_CustomControl.DATATYPE.STRING_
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
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.STRING_
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(291, 123)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = True
        Me.btnCancel.UnitNo = -1
        Me.btnCancel.Visible = False
        '
        'LayoutSettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(479, 177)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.btnEnd)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MaximizeBox = False
        Me.Name = "LayoutSettingForm"
        Me.Text = "LayoutSettingForm"
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnEnd As FZ_CustomControl.ImageButton
    Friend WithEvents GroupPanel2 As FZ_CustomControl.GroupPanel
    Friend WithEvents chkSnapToGrid As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblGridSize As FZ_CustomControl.LabelEx
    Friend WithEvents numGridSize As FZ_CustomControl.ValueSetControl
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
End Class
