<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContinueMeasureForm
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
        Me.Button1 = New FZ_CustomControl.ImageButton
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BorderColor = System.Drawing.Color.Empty
        Me.Button1.ButtonStyle = FZ_CustomControl.ButtonStyle.TwoStateButton
        Me.Button1.DataIdent = ""
        Me.Button1.DataType = FZ_CustomControl.DATATYPE.MRU
        Me.Button1.DropDownMenu = Nothing
        Me.Button1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Button1.Icon = Nothing
        Me.Button1.IconDisabled = Nothing
        Me.Button1.ImageDisabled = Nothing
        Me.Button1.ImageEnabledOFF = Nothing
        Me.Button1.ImageEnabledON = Nothing
        Me.Button1.Location = New System.Drawing.Point(31, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.RefreshWindow = Nothing
        Me.Button1.Size = New System.Drawing.Size(160, 78)
        Me.Button1.StopChangeEvent = True
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "連続計測を停止する"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.TextIdent = ""
        Me.Button1.TransparentBackground = True
        Me.Button1.UnitNo = -1
        '
        'ContinueMeasureForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(223, 125)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "ContinueMeasureForm"
        Me.Text = "RunningMeasureForm"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As FZ_CustomControl.ImageButton
End Class
