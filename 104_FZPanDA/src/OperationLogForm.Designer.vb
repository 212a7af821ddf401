<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OperationLogForm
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
        Me.lblOperationLogMsg = New FZ_CustomControl.LabelEx
        Me.btnAction = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.SuspendLayout()
        '
        'lblOperationLogMsg
        '
        Me.lblOperationLogMsg.BackColor = System.Drawing.SystemColors.Control
        Me.lblOperationLogMsg.DataIdent = ""
        Me.lblOperationLogMsg.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblOperationLogMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOperationLogMsg.Location = New System.Drawing.Point(9, 20)
        Me.lblOperationLogMsg.Name = "lblOperationLogMsg"
        Me.lblOperationLogMsg.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOperationLogMsg.RefreshWindow = Nothing
        Me.lblOperationLogMsg.Size = New System.Drawing.Size(318, 22)
        Me.lblOperationLogMsg.StopChangeEvent = True
        Me.lblOperationLogMsg.TabIndex = 1
        Me.lblOperationLogMsg.Text = "Now, record of an operation log is stopped. "
        Me.lblOperationLogMsg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblOperationLogMsg.TextIdent = ""
        Me.lblOperationLogMsg.TransparentBackground = True
        Me.lblOperationLogMsg.UnitNo = -1
        '
        'btnAction
        '
        Me.btnAction.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAction.BorderColor = System.Drawing.Color.Empty
        Me.btnAction.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageButton
        Me.btnAction.DataIdent = ""
        Me.btnAction.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnAction.DropDownMenu = Nothing
        Me.btnAction.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAction.Icon = Nothing
        Me.btnAction.IconDisabled = Nothing
        Me.btnAction.ImageDisabled = Nothing
        Me.btnAction.ImageEnabledOFF = Nothing
        Me.btnAction.ImageEnabledON = Nothing
        Me.btnAction.Location = New System.Drawing.Point(84, 51)
        Me.btnAction.Name = "btnAction"
        Me.btnAction.RefreshWindow = Nothing
        Me.btnAction.Size = New System.Drawing.Size(80, 40)
        Me.btnAction.StopChangeEvent = True
        Me.btnAction.TabIndex = 2
        Me.btnAction.Text = "開始"
        Me.btnAction.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAction.TextIdent = ""
        Me.btnAction.TransparentBackground = True
        Me.btnAction.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageButton
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(184, 51)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Tag = ""
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "MenuCancel"
        Me.btnCancel.TransparentBackground = True
        Me.btnCancel.UnitNo = -1
        '
        'OperationLogForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(342, 102)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAction)
        Me.Controls.Add(Me.lblOperationLogMsg)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OperationLogForm"
        Me.Text = "OperationLogForm"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblOperationLogMsg As FZ_CustomControl.LabelEx
    Friend WithEvents btnAction As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
End Class
