<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CameraSettingForm
    Inherits FZ_SysSetFormBase

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.listCamera = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.gplCameraSetting = New FZ_CustomControl.GroupPanel()
        Me.LblTimeValue = New FZ_CustomControl.LabelEx()
        Me.cmbSpeed = New FZ_CustomControl.ComboBoxEx()
        Me.lblSpeed = New FZ_CustomControl.LabelEx()
        Me.numCount = New FZ_CustomControl.NumericBox()
        Me.lblCountTitle = New FZ_CustomControl.LabelEx()
        Me.lblDelay = New FZ_CustomControl.LabelEx()
        Me.lblRangeNotice = New System.Windows.Forms.Label()
        Me.gplCameraSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.StopChangeEvent = False
        '
        'listCamera
        '
        Me.listCamera.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.listCamera.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.listCamera.FullRowSelect = True
        Me.listCamera.Location = New System.Drawing.Point(15, 12)
        Me.listCamera.Name = "listCamera"
        Me.listCamera.Size = New System.Drawing.Size(637, 300)
        Me.listCamera.TabIndex = 29
        Me.listCamera.UseCompatibleStateImageBehavior = False
        Me.listCamera.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "CameraNo."
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Delay"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 308
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Speed"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 100
        '
        'gplCameraSetting
        '
        Me.gplCameraSetting.BackColor = System.Drawing.SystemColors.Control
        Me.gplCameraSetting.Controls.Add(Me.LblTimeValue)
        Me.gplCameraSetting.Controls.Add(Me.cmbSpeed)
        Me.gplCameraSetting.Controls.Add(Me.lblSpeed)
        Me.gplCameraSetting.Controls.Add(Me.numCount)
        Me.gplCameraSetting.Controls.Add(Me.lblCountTitle)
        Me.gplCameraSetting.Controls.Add(Me.lblDelay)
        Me.gplCameraSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.gplCameraSetting.FrameWidth = 2
        Me.gplCameraSetting.Location = New System.Drawing.Point(15, 330)
        Me.gplCameraSetting.Name = "gplCameraSetting"
        Me.gplCameraSetting.Size = New System.Drawing.Size(637, 100)
        Me.gplCameraSetting.TabIndex = 30
        Me.gplCameraSetting.TextIdent = ""
        Me.gplCameraSetting.TitleColor = System.Drawing.Color.Black
        Me.gplCameraSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.gplCameraSetting.TitleText = ""
        Me.gplCameraSetting.TransparentBackground = False
        '
        'LblTimeValue
        '
        Me.LblTimeValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTimeValue.BackColor = System.Drawing.SystemColors.Control
        Me.LblTimeValue.DataIdent = ""
        Me.LblTimeValue.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.LblTimeValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LblTimeValue.Location = New System.Drawing.Point(540, 23)
        Me.LblTimeValue.Name = "LblTimeValue"
        Me.LblTimeValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LblTimeValue.RefreshWindow = Nothing
        Me.LblTimeValue.Size = New System.Drawing.Size(80, 23)
        Me.LblTimeValue.StopChangeEvent = True
        Me.LblTimeValue.TabIndex = 31
        Me.LblTimeValue.Text = "10.999 [ms]"
        Me.LblTimeValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LblTimeValue.TextIdent = ""
        Me.LblTimeValue.TransparentBackground = True
        Me.LblTimeValue.UnitNo = -1
        '
        'cmbSpeed
        '
        Me.cmbSpeed.DataIdent = ""
        Me.cmbSpeed.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.cmbSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeed.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbSpeed.FormattingEnabled = True
        Me.cmbSpeed.Location = New System.Drawing.Point(307, 52)
        Me.cmbSpeed.Name = "cmbSpeed"
        Me.cmbSpeed.RefreshWindow = Nothing
        Me.cmbSpeed.Size = New System.Drawing.Size(120, 21)
        Me.cmbSpeed.TabIndex = 30
        Me.cmbSpeed.UnitNo = -1
        '
        'lblSpeed
        '
        Me.lblSpeed.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpeed.DataIdent = ""
        Me.lblSpeed.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.lblSpeed.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSpeed.Location = New System.Drawing.Point(16, 52)
        Me.lblSpeed.Name = "lblSpeed"
        Me.lblSpeed.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSpeed.RefreshWindow = Nothing
        Me.lblSpeed.Size = New System.Drawing.Size(285, 23)
        Me.lblSpeed.StopChangeEvent = True
        Me.lblSpeed.TabIndex = 29
        Me.lblSpeed.Text = "Speed:"
        Me.lblSpeed.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSpeed.TextIdent = ""
        Me.lblSpeed.TransparentBackground = True
        Me.lblSpeed.UnitNo = -1
        '
        'numCount
        '
        Me.numCount.BackColor = System.Drawing.SystemColors.Window
        Me.numCount.DataIdent = ""
        Me.numCount.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.numCount.DecimalDigits = 0
        Me.numCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCount.ForeColor = System.Drawing.Color.Black
        Me.numCount.Location = New System.Drawing.Point(307, 20)
        Me.numCount.MaxValue = 511.0R
        Me.numCount.Measurement = 0R
        Me.numCount.MinValue = -4.0R
        Me.numCount.Name = "numCount"
        Me.numCount.RefreshWindow = Nothing
        Me.numCount.Size = New System.Drawing.Size(120, 20)
        Me.numCount.StopChangeEvent = True
        Me.numCount.TabIndex = 26
        Me.numCount.TextIdent = ""
        Me.numCount.TransparentBackground = False
        Me.numCount.UnitNo = -1
        Me.numCount.Value = 0.0R
        '
        'lblCountTitle
        '
        Me.lblCountTitle.BackColor = System.Drawing.SystemColors.Control
        Me.lblCountTitle.DataIdent = ""
        Me.lblCountTitle.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.lblCountTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCountTitle.Location = New System.Drawing.Point(431, 23)
        Me.lblCountTitle.Name = "lblCountTitle"
        Me.lblCountTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCountTitle.RefreshWindow = Nothing
        Me.lblCountTitle.Size = New System.Drawing.Size(78, 23)
        Me.lblCountTitle.StopChangeEvent = True
        Me.lblCountTitle.TabIndex = 28
        Me.lblCountTitle.Text = "カウント = "
        Me.lblCountTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCountTitle.TextIdent = ""
        Me.lblCountTitle.TransparentBackground = True
        Me.lblCountTitle.UnitNo = -1
        '
        'lblDelay
        '
        Me.lblDelay.BackColor = System.Drawing.SystemColors.Control
        Me.lblDelay.DataIdent = ""
        Me.lblDelay.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.lblDelay.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDelay.Location = New System.Drawing.Point(16, 23)
        Me.lblDelay.Name = "lblDelay"
        Me.lblDelay.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDelay.RefreshWindow = Nothing
        Me.lblDelay.Size = New System.Drawing.Size(285, 23)
        Me.lblDelay.StopChangeEvent = True
        Me.lblDelay.TabIndex = 27
        Me.lblDelay.Text = "STEP-Camera:"
        Me.lblDelay.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDelay.TextIdent = ""
        Me.lblDelay.TransparentBackground = True
        Me.lblDelay.UnitNo = -1
        '
        'lblRangeNotice
        '
        Me.lblRangeNotice.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRangeNotice.ForeColor = System.Drawing.Color.Red
        Me.lblRangeNotice.Location = New System.Drawing.Point(13, 443)
        Me.lblRangeNotice.Name = "lblRangeNotice"
        Me.lblRangeNotice.Size = New System.Drawing.Size(592, 94)
        Me.lblRangeNotice.TabIndex = 32
        Me.lblRangeNotice.Text = "FZセンサコントローラではSTEP-カメラ間ディレイは0以上に設定してください。"
        '
        'CameraSettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRangeNotice)
        Me.Controls.Add(Me.gplCameraSetting)
        Me.Controls.Add(Me.listCamera)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CameraSettingForm"
        Me.Text = "CameraSettingForm"
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Controls.SetChildIndex(Me.listCamera, 0)
        Me.Controls.SetChildIndex(Me.gplCameraSetting, 0)
        Me.Controls.SetChildIndex(Me.lblRangeNotice, 0)
        Me.gplCameraSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents listCamera As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents gplCameraSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents numCount As FZ_CustomControl.NumericBox
    Friend WithEvents lblCountTitle As FZ_CustomControl.LabelEx
    Friend WithEvents lblDelay As FZ_CustomControl.LabelEx
    Friend WithEvents cmbSpeed As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblSpeed As FZ_CustomControl.LabelEx
    Friend WithEvents LblTimeValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblRangeNotice As System.Windows.Forms.Label
End Class
