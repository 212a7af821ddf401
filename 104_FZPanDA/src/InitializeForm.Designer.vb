<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InitializeForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InitializeForm))
        Me.lblExplain = New FZ_CustomControl.LabelEx
        Me.btnExecute = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.SuspendLayout()
        '
        'lblExplain
        '
        Me.lblExplain.BackColor = System.Drawing.SystemColors.Control
        Me.lblExplain.DataIdent = ""
        Me.lblExplain.DataType = FZ_CustomControl.DATATYPE.Unkown
        Me.lblExplain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblExplain.Location = New System.Drawing.Point(9, 20)
        Me.lblExplain.Name = "lblExplain"
        Me.lblExplain.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblExplain.RefreshWindow = Nothing
        Me.lblExplain.Size = New System.Drawing.Size(346, 52)
        Me.lblExplain.StopChangeEvent = True
        Me.lblExplain.TabIndex = 0
        Me.lblExplain.Text = "Explain"
        Me.lblExplain.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblExplain.TextIdent = ""
        Me.lblExplain.TransparentBackground = True
        Me.lblExplain.UnitNo = -1
        '
        'btnExecute
        '
        Me.btnExecute.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExecute.BorderColor = System.Drawing.Color.Empty
        Me.btnExecute.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnExecute.DataIdent = ""
        Me.btnExecute.DataType = FZ_CustomControl.DATATYPE.Unkown
        Me.btnExecute.DropDownMenu = Nothing
        Me.btnExecute.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnExecute.Icon = Nothing
        Me.btnExecute.IconDisabled = Nothing
        Me.btnExecute.ImageDisabled = CType(resources.GetObject("btnExecute.ImageDisabled"), System.Drawing.Image)
        Me.btnExecute.ImageEnabledOFF = CType(resources.GetObject("btnExecute.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnExecute.ImageEnabledON = CType(resources.GetObject("btnExecute.ImageEnabledON"), System.Drawing.Image)
        Me.btnExecute.Location = New System.Drawing.Point(91, 69)
        Me.btnExecute.Name = "btnExecute"
        Me.btnExecute.RefreshWindow = Nothing
        Me.btnExecute.Size = New System.Drawing.Size(80, 40)
        Me.btnExecute.StopChangeEvent = True
        Me.btnExecute.TabIndex = 1
        Me.btnExecute.Text = "Execute"
        Me.btnExecute.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExecute.TextIdent = ""
        Me.btnExecute.TransparentBackground = False
        Me.btnExecute.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.Unkown
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(191, 69)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'InitializeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(360, 119)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnExecute)
        Me.Controls.Add(Me.lblExplain)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InitializeForm"
        Me.Text = "InitializeForm"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblExplain As FZ_CustomControl.LabelEx
    Friend WithEvents btnExecute As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
End Class
