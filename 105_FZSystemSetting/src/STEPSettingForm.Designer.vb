<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class STEPSettingForm
    Inherits FZ_SysSetFormBase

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
        Me.lblFilter = New FZ_CustomControl.LabelEx
        Me.cmbDigitalFilter = New FZ_CustomControl.ComboBoxEx
        Me.SuspendLayout()
        '
        'lblFilter
        '
        Me.lblFilter.BackColor = System.Drawing.SystemColors.Control
        Me.lblFilter.DataIdent = ""
        Me.lblFilter.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblFilter.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFilter.Location = New System.Drawing.Point(50, 50)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFilter.RefreshWindow = Nothing
        Me.lblFilter.Size = New System.Drawing.Size(239, 23)
        Me.lblFilter.StopChangeEvent = True
        Me.lblFilter.TabIndex = 23
        Me.lblFilter.Text = "STEP信号フィルタ幅 [μs]："
        Me.lblFilter.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFilter.TextIdent = ""
        Me.lblFilter.TransparentBackground = True
        Me.lblFilter.UnitNo = -1
        '
        'cmbDigitalFilter
        '
        Me.cmbDigitalFilter.DataIdent = ""
        Me.cmbDigitalFilter.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.cmbDigitalFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalFilter.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbDigitalFilter.Items.AddRange(New Object() {"80", "176", "288", "384", "480"})
        Me.cmbDigitalFilter.Location = New System.Drawing.Point(276, 46)
        Me.cmbDigitalFilter.Name = "cmbDigitalFilter"
        Me.cmbDigitalFilter.RefreshWindow = Nothing
        Me.cmbDigitalFilter.Size = New System.Drawing.Size(100, 21)
        Me.cmbDigitalFilter.TabIndex = 24
        Me.cmbDigitalFilter.UnitNo = -1
        '
        'STEPSettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmbDigitalFilter)
        Me.Controls.Add(Me.lblFilter)
        Me.Name = "STEPSettingForm"
        Me.Text = "STEPSettingForm"
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Controls.SetChildIndex(Me.lblFilter, 0)
        Me.Controls.SetChildIndex(Me.cmbDigitalFilter, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblFilter As FZ_CustomControl.LabelEx
    Friend WithEvents cmbDigitalFilter As FZ_CustomControl.ComboBoxEx
End Class
