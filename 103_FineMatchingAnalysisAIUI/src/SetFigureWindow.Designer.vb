<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetFigureWindow
    Inherits ProcItemDialog.ToolWindow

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.figMain = New ProcItemDialog.FigureSetControl()
        Me.SuspendLayout()
        '
        'figMain
        '
        Me.figMain.ApplyButtonVisible = False
        Me.figMain.BackColor = System.Drawing.SystemColors.Control
        Me.figMain.CautionMessage = "Please register the figure."
        Me.figMain.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figMain.CircleMode = 0
        Me.figMain.DataIdent = ""
        Me.figMain.DataIdentNum_Figure = -1
        Me.figMain.DataType = FZ_CustomControl.DATATYPE.Figure
        Me.figMain.DeleteDisable = False
        Me.figMain.FigureKind = 0
        Me.figMain.FigureMax = 100
        Me.figMain.ImageWindow = Nothing
        Me.figMain.IsExpand = False
        Me.figMain.LineArrowMode = False
        Me.figMain.Location = New System.Drawing.Point(0, 0)
        Me.figMain.Margin = New System.Windows.Forms.Padding(3, 1, 3, 2)
        Me.figMain.Name = "figMain"
        Me.figMain.NotOnlyFigureEnabled = False
        Me.figMain.OrNotEnabled = True
        Me.figMain.RefreshWindow = Nothing
        Me.figMain.SelectedIndex = -1
        Me.figMain.Size = New System.Drawing.Size(248, 147)
        Me.figMain.StopChangeEvent = True
        Me.figMain.TabIndex = 1
        Me.figMain.TextIdent = ""
        Me.figMain.TransparentBackground = True
        Me.figMain.UnitNo = -1
        '
        'SetFigureWindow
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.figMain)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "SetFigureWindow"
        Me.Size = New System.Drawing.Size(251, 151)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents figMain As ProcItemDialog.FigureSetControl
End Class
