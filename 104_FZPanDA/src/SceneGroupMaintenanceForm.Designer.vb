<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SceneGroupMaintenanceForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SceneGroupMaintenanceForm))
        Me.btnClose = New FZ_CustomControl.ImageButton
        Me.btnClear = New FZ_CustomControl.ImageButton
        Me.btnPaste = New FZ_CustomControl.ImageButton
        Me.btnCopy = New FZ_CustomControl.ImageButton
        Me.lstSceneGroup = New FZ_CustomControl.SceneGroupListBox
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BorderColor = System.Drawing.Color.Empty
        Me.btnClose.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnClose.DataIdent = ""
        Me.btnClose.DataType = FZ_CustomControl.DATATYPE.INT
        Me.btnClose.DropDownMenu = Nothing
        Me.btnClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnClose.Icon = Nothing
        Me.btnClose.IconDisabled = Nothing
        Me.btnClose.ImageDisabled = CType(resources.GetObject("btnClose.ImageDisabled"), System.Drawing.Image)
        Me.btnClose.ImageEnabledOFF = CType(resources.GetObject("btnClose.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnClose.ImageEnabledON = CType(resources.GetObject("btnClose.ImageEnabledON"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(300, 369)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RefreshWindow = Nothing
        Me.btnClose.Size = New System.Drawing.Size(80, 40)
        Me.btnClose.StopChangeEvent = True
        Me.btnClose.TabIndex = 12
        Me.btnClose.Text = "Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.TextIdent = ""
        Me.btnClose.TransparentBackground = False
        Me.btnClose.UnitNo = -1
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear.BorderColor = System.Drawing.Color.Empty
        Me.btnClear.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnClear.DataIdent = ""
        Me.btnClear.DataType = FZ_CustomControl.DATATYPE.INT
        Me.btnClear.DropDownMenu = Nothing
        Me.btnClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnClear.Icon = CType(resources.GetObject("btnClear.Icon"), System.Drawing.Image)
        Me.btnClear.IconDisabled = CType(resources.GetObject("btnClear.IconDisabled"), System.Drawing.Image)
        Me.btnClear.ImageDisabled = CType(resources.GetObject("btnClear.ImageDisabled"), System.Drawing.Image)
        Me.btnClear.ImageEnabledOFF = CType(resources.GetObject("btnClear.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnClear.ImageEnabledON = CType(resources.GetObject("btnClear.ImageEnabledON"), System.Drawing.Image)
        Me.btnClear.Location = New System.Drawing.Point(300, 20)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.RefreshWindow = Nothing
        Me.btnClear.Size = New System.Drawing.Size(80, 40)
        Me.btnClear.StopChangeEvent = True
        Me.btnClear.TabIndex = 15
        Me.btnClear.Text = "Clear"
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClear.TextIdent = ""
        Me.btnClear.TransparentBackground = False
        Me.btnClear.UnitNo = -1
        '
        'btnPaste
        '
        Me.btnPaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPaste.BorderColor = System.Drawing.Color.Empty
        Me.btnPaste.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnPaste.DataIdent = ""
        Me.btnPaste.DataType = FZ_CustomControl.DATATYPE.INT
        Me.btnPaste.DropDownMenu = Nothing
        Me.btnPaste.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnPaste.Icon = CType(resources.GetObject("btnPaste.Icon"), System.Drawing.Image)
        Me.btnPaste.IconDisabled = CType(resources.GetObject("btnPaste.IconDisabled"), System.Drawing.Image)
        Me.btnPaste.ImageDisabled = CType(resources.GetObject("btnPaste.ImageDisabled"), System.Drawing.Image)
        Me.btnPaste.ImageEnabledOFF = CType(resources.GetObject("btnPaste.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnPaste.ImageEnabledON = CType(resources.GetObject("btnPaste.ImageEnabledON"), System.Drawing.Image)
        Me.btnPaste.Location = New System.Drawing.Point(210, 20)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.RefreshWindow = Nothing
        Me.btnPaste.Size = New System.Drawing.Size(80, 40)
        Me.btnPaste.StopChangeEvent = True
        Me.btnPaste.TabIndex = 14
        Me.btnPaste.Text = "Paste"
        Me.btnPaste.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPaste.TextIdent = ""
        Me.btnPaste.TransparentBackground = False
        Me.btnPaste.UnitNo = -1
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopy.BorderColor = System.Drawing.Color.Empty
        Me.btnCopy.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnCopy.DataIdent = ""
        Me.btnCopy.DataType = FZ_CustomControl.DATATYPE.INT
        Me.btnCopy.DropDownMenu = Nothing
        Me.btnCopy.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCopy.Icon = CType(resources.GetObject("btnCopy.Icon"), System.Drawing.Image)
        Me.btnCopy.IconDisabled = CType(resources.GetObject("btnCopy.IconDisabled"), System.Drawing.Image)
        Me.btnCopy.ImageDisabled = CType(resources.GetObject("btnCopy.ImageDisabled"), System.Drawing.Image)
        Me.btnCopy.ImageEnabledOFF = CType(resources.GetObject("btnCopy.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCopy.ImageEnabledON = CType(resources.GetObject("btnCopy.ImageEnabledON"), System.Drawing.Image)
        Me.btnCopy.Location = New System.Drawing.Point(120, 20)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.RefreshWindow = Nothing
        Me.btnCopy.Size = New System.Drawing.Size(80, 40)
        Me.btnCopy.StopChangeEvent = True
        Me.btnCopy.TabIndex = 13
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCopy.TextIdent = ""
        Me.btnCopy.TransparentBackground = False
        Me.btnCopy.UnitNo = -1
        '
        'lstSceneGroup
        '
        Me.lstSceneGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstSceneGroup.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lstSceneGroup.Location = New System.Drawing.Point(20, 80)
        Me.lstSceneGroup.Name = "lstSceneGroup"
        Me.lstSceneGroup.Size = New System.Drawing.Size(360, 249)
        Me.lstSceneGroup.TabIndex = 16
        '
        'SceneGroupMaintenanceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(398, 429)
        Me.ControlBox = False
        Me.Controls.Add(Me.lstSceneGroup)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnPaste)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SceneGroupMaintenanceForm"
        Me.Text = "Scene group maintenance"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As FZ_CustomControl.ImageButton
    Friend WithEvents btnClear As FZ_CustomControl.ImageButton
    Friend WithEvents btnPaste As FZ_CustomControl.ImageButton
    Friend WithEvents btnCopy As FZ_CustomControl.ImageButton
    Friend WithEvents lstSceneGroup As FZ_CustomControl.SceneGroupListBox
End Class
