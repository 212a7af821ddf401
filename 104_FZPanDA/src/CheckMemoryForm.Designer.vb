<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckMemoryForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CheckMemoryForm))
        Me.btnClose = New FZ_CustomControl.ImageButton()
        Me.lblAppMem = New FZ_CustomControl.LabelEx()
        Me.lblDataMem = New FZ_CustomControl.LabelEx()
        Me.lblValAppMem = New FZ_CustomControl.LabelEx()
        Me.lblValDataMem = New FZ_CustomControl.LabelEx()
        Me.LabelEx1 = New FZ_CustomControl.LabelEx()
        Me.LabelEx2 = New FZ_CustomControl.LabelEx()
        Me.pnlDriveCapacity = New System.Windows.Forms.Panel()
        Me.lblDriveCapacityHeader = New FZ_CustomControl.LabelEx()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BorderColor = System.Drawing.Color.Empty
        Me.btnClose.ButtonStyle = FZ_CustomControl.ButtonStyle.Image
        Me.btnClose.DataIdent = ""
        Me.btnClose.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnClose.DropDownMenu = Nothing
        Me.btnClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnClose.Icon = Nothing
        Me.btnClose.IconDisabled = Nothing
        Me.btnClose.ImageDisabled = CType(resources.GetObject("btnClose.ImageDisabled"), System.Drawing.Image)
        Me.btnClose.ImageEnabledOFF = CType(resources.GetObject("btnClose.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnClose.ImageEnabledON = CType(resources.GetObject("btnClose.ImageEnabledON"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(360, 94)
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
        'lblAppMem
        '
        Me.lblAppMem.DataIdent = ""
        Me.lblAppMem.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblAppMem.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAppMem.Location = New System.Drawing.Point(20, 24)
        Me.lblAppMem.Name = "lblAppMem"
        Me.lblAppMem.RefreshWindow = Nothing
        Me.lblAppMem.Size = New System.Drawing.Size(242, 20)
        Me.lblAppMem.StopChangeEvent = True
        Me.lblAppMem.TabIndex = 4
        Me.lblAppMem.Text = "Application Memory:"
        Me.lblAppMem.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAppMem.TextIdent = ""
        Me.lblAppMem.TransparentBackground = True
        Me.lblAppMem.UnitNo = -1
        '
        'lblDataMem
        '
        Me.lblDataMem.DataIdent = ""
        Me.lblDataMem.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblDataMem.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDataMem.Location = New System.Drawing.Point(20, 50)
        Me.lblDataMem.Name = "lblDataMem"
        Me.lblDataMem.RefreshWindow = Nothing
        Me.lblDataMem.Size = New System.Drawing.Size(242, 20)
        Me.lblDataMem.StopChangeEvent = True
        Me.lblDataMem.TabIndex = 5
        Me.lblDataMem.Text = "Data Memory:"
        Me.lblDataMem.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataMem.TextIdent = ""
        Me.lblDataMem.TransparentBackground = True
        Me.lblDataMem.UnitNo = -1
        '
        'lblValAppMem
        '
        Me.lblValAppMem.DataIdent = ""
        Me.lblValAppMem.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblValAppMem.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblValAppMem.Location = New System.Drawing.Point(268, 24)
        Me.lblValAppMem.Name = "lblValAppMem"
        Me.lblValAppMem.RefreshWindow = Nothing
        Me.lblValAppMem.Size = New System.Drawing.Size(113, 20)
        Me.lblValAppMem.StopChangeEvent = True
        Me.lblValAppMem.TabIndex = 6
        Me.lblValAppMem.Text = "LabelEx3"
        Me.lblValAppMem.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblValAppMem.TextIdent = ""
        Me.lblValAppMem.TransparentBackground = True
        Me.lblValAppMem.UnitNo = -1
        '
        'lblValDataMem
        '
        Me.lblValDataMem.DataIdent = ""
        Me.lblValDataMem.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblValDataMem.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblValDataMem.Location = New System.Drawing.Point(268, 50)
        Me.lblValDataMem.Name = "lblValDataMem"
        Me.lblValDataMem.RefreshWindow = Nothing
        Me.lblValDataMem.Size = New System.Drawing.Size(113, 20)
        Me.lblValDataMem.StopChangeEvent = True
        Me.lblValDataMem.TabIndex = 7
        Me.lblValDataMem.Text = "LabelEx4"
        Me.lblValDataMem.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblValDataMem.TextIdent = ""
        Me.lblValDataMem.TransparentBackground = True
        Me.lblValDataMem.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx1.Location = New System.Drawing.Point(387, 24)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(42, 20)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 8
        Me.LabelEx1.Text = "byte"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = ""
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx2.Location = New System.Drawing.Point(387, 50)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(42, 20)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 9
        Me.LabelEx2.Text = "byte"
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = ""
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'pnlDriveCapacity
        '
        Me.pnlDriveCapacity.AutoScroll = True
        Me.pnlDriveCapacity.Location = New System.Drawing.Point(20, 120)
        Me.pnlDriveCapacity.Name = "pnlDriveCapacity"
        Me.pnlDriveCapacity.Size = New System.Drawing.Size(200, 24)
        Me.pnlDriveCapacity.TabIndex = 10
        '
        'lblDriveCapacityHeader
        '
        Me.lblDriveCapacityHeader.BackColor = System.Drawing.SystemColors.Control
        Me.lblDriveCapacityHeader.DataIdent = ""
        Me.lblDriveCapacityHeader.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblDriveCapacityHeader.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDriveCapacityHeader.Location = New System.Drawing.Point(20, 94)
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
        'CheckMemoryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(454, 147)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblDriveCapacityHeader)
        Me.Controls.Add(Me.pnlDriveCapacity)
        Me.Controls.Add(Me.LabelEx2)
        Me.Controls.Add(Me.LabelEx1)
        Me.Controls.Add(Me.lblValDataMem)
        Me.Controls.Add(Me.lblValAppMem)
        Me.Controls.Add(Me.lblDataMem)
        Me.Controls.Add(Me.lblAppMem)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CheckMemoryForm"
        Me.Text = "CheckMemoryForm"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnClose As FZ_CustomControl.ImageButton
    Friend WithEvents lblAppMem As FZ_CustomControl.LabelEx
    Friend WithEvents lblDataMem As FZ_CustomControl.LabelEx
    Friend WithEvents lblValAppMem As FZ_CustomControl.LabelEx
    Friend WithEvents lblValDataMem As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Friend WithEvents pnlDriveCapacity As System.Windows.Forms.Panel
    Friend WithEvents lblDriveCapacityHeader As FZ_CustomControl.LabelEx
End Class
