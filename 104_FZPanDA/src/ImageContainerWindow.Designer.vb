<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageContainerWindow
    Inherits FZ_PanDA.FZ_PanDA_MDIBase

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImageContainerWindow))
        Me.btnSettingList = New FZ_CustomControl.ImageButton()
        Me.pnlSetImageWindow = New System.Windows.Forms.Panel()
        Me.ImageListImageMode = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlWheelZoomEnable = New System.Windows.Forms.Panel()
        Me.autoScrollTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'btnSettingList
        '
        Me.btnSettingList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSettingList.BorderColor = System.Drawing.Color.Empty
        Me.btnSettingList.ButtonStyle = FZ_CustomControl.ButtonStyle.DropDown
        Me.btnSettingList.DataIdent = ""
        Me.btnSettingList.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnSettingList.DropDownMenu = Nothing
        Me.btnSettingList.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSettingList.Icon = Nothing
        Me.btnSettingList.IconDisabled = Nothing
        Me.btnSettingList.ImageDisabled = Nothing
        Me.btnSettingList.ImageEnabledOFF = Nothing
        Me.btnSettingList.ImageEnabledON = Nothing
        Me.btnSettingList.Location = New System.Drawing.Point(12, 409)
        Me.btnSettingList.Name = "btnSettingList"
        Me.btnSettingList.RefreshWindow = Nothing
        Me.btnSettingList.Size = New System.Drawing.Size(30, 33)
        Me.btnSettingList.StopChangeEvent = True
        Me.btnSettingList.TabIndex = 3
        Me.btnSettingList.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSettingList.TextIdent = ""
        Me.btnSettingList.TransparentBackground = True
        Me.btnSettingList.UnitNo = -1
        Me.btnSettingList.Visible = False
        '
        'pnlSetImageWindow
        '
        Me.pnlSetImageWindow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSetImageWindow.BackColor = System.Drawing.Color.Teal
        Me.pnlSetImageWindow.Location = New System.Drawing.Point(695, 0)
        Me.pnlSetImageWindow.Name = "pnlSetImageWindow"
        Me.pnlSetImageWindow.Size = New System.Drawing.Size(24, 24)
        Me.pnlSetImageWindow.TabIndex = 5
        '
        'ImageListImageMode
        '
        Me.ImageListImageMode.ImageStream = CType(resources.GetObject("ImageListImageMode.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListImageMode.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListImageMode.Images.SetKeyName(0, "ThroughIcon.png")
        Me.ImageListImageMode.Images.SetKeyName(1, "LastNGIcon.png")
        Me.ImageListImageMode.Images.SetKeyName(2, "delete.png")
        '
        'pnlWheelZoomEnable
        '
        Me.pnlWheelZoomEnable.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWheelZoomEnable.Location = New System.Drawing.Point(671, 0)
        Me.pnlWheelZoomEnable.Name = "pnlWheelZoomEnable"
        Me.pnlWheelZoomEnable.Size = New System.Drawing.Size(24, 24)
        Me.pnlWheelZoomEnable.TabIndex = 6
        '
        'autoScrollTimer
        '
        '
        'ImageContainerWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(719, 454)
        Me.Controls.Add(Me.pnlWheelZoomEnable)
        Me.Controls.Add(Me.pnlSetImageWindow)
        Me.Controls.Add(Me.btnSettingList)
        Me.Name = "ImageContainerWindow"
        Me.Text = "ImageForm"
        Me.Controls.SetChildIndex(Me.btnSettingList, 0)
        Me.Controls.SetChildIndex(Me.pnlSetImageWindow, 0)
        Me.Controls.SetChildIndex(Me.pnlWheelZoomEnable, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSettingList As FZ_CustomControl.ImageButton
    Friend WithEvents pnlSetImageWindow As System.Windows.Forms.Panel
    Private WithEvents ImageListImageMode As System.Windows.Forms.ImageList
    Friend WithEvents pnlWheelZoomEnable As System.Windows.Forms.Panel
    Friend WithEvents autoScrollTimer As System.Windows.Forms.Timer
End Class
