<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DriveInfoForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DriveInfoForm))
        Me.pnlDriveCapacity = New System.Windows.Forms.Panel()
        Me.lblDriveCapacityHeader = New FZ_CustomControl.LabelEx()
        Me.btnClose = New FZ_CustomControl.ImageButton()
        Me.SuspendLayout()
        '
        'pnlDriveCapacity
        '
        Me.pnlDriveCapacity.AutoScroll = True
        Me.pnlDriveCapacity.Location = New System.Drawing.Point(20, 47)
        Me.pnlDriveCapacity.Name = "pnlDriveCapacity"
        Me.pnlDriveCapacity.Size = New System.Drawing.Size(200, 24)
        Me.pnlDriveCapacity.TabIndex = 10
        '
        'lblDriveCapacityHeader
        '
        Me.lblDriveCapacityHeader.BackColor = System.Drawing.SystemColors.Control
        Me.lblDriveCapacityHeader.DataIdent = ""
        Me.lblDriveCapacityHeader.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblDriveCapacityHeader.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDriveCapacityHeader.Location = New System.Drawing.Point(20, 21)
        Me.lblDriveCapacityHeader.Name = "lblDriveCapacityHeader"
        Me.lblDriveCapacityHeader.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDriveCapacityHeader.RefreshWindow = Nothing
        Me.lblDriveCapacityHeader.Size = New System.Drawing.Size(242, 20)
        Me.lblDriveCapacityHeader.StopChangeEvent = True
        Me.lblDriveCapacityHeader.TabIndex = 11
        Me.lblDriveCapacityHeader.Text = "lblDriveCapacityHeader"
        Me.lblDriveCapacityHeader.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDriveCapacityHeader.TextIdent = ""
        Me.lblDriveCapacityHeader.TransparentBackground = True
        Me.lblDriveCapacityHeader.UnitNo = -1
        Me.lblDriveCapacityHeader.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BorderColor = System.Drawing.Color.Empty
        Me.btnClose.ButtonStyle = FZ_CustomControl.ButtonStyle.BUTTON_TOGGLE
        Me.btnClose.DataIdent = ""
        Me.btnClose.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnClose.DropDownMenu = Nothing
        Me.btnClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnClose.Icon = Nothing
        Me.btnClose.IconDisabled = Nothing
        Me.btnClose.ImageDisabled = CType(resources.GetObject("btnClose.ImageDisabled"), System.Drawing.Image)
        Me.btnClose.ImageEnabledOFF = CType(resources.GetObject("btnClose.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnClose.ImageEnabledON = CType(resources.GetObject("btnClose.ImageEnabledON"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(360, 21)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RefreshWindow = Nothing
        Me.btnClose.Size = New System.Drawing.Size(80, 40)
        Me.btnClose.StopChangeEvent = True
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.TextIdent = ""
        Me.btnClose.TransparentBackground = False
        Me.btnClose.UnitNo = -1
        '
        'DriveInfoForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(454, 74)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblDriveCapacityHeader)
        Me.Controls.Add(Me.pnlDriveCapacity)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CheckMemoryForm"
        Me.Text = "CheckMemoryForm"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As FZ_CustomControl.ImageButton
    Friend WithEvents pnlDriveCapacity As System.Windows.Forms.Panel
    Friend WithEvents lblDriveCapacityHeader As FZ_CustomControl.LabelEx
End Class
