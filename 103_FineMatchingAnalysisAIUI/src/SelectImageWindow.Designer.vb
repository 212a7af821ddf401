<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectImageWindow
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectImageWindow))
        Me.tvExplorer = New FineMatchingAnalysisAI_UI.FolderExplorerEx()
        Me.pnlBottom = New VariableManager.Control.DrawGipPanel()
        Me.SuspendLayout()
        '
        'tvExplorer
        '
        Me.tvExplorer.BackColor = System.Drawing.SystemColors.Window
        Me.tvExplorer.CheckedFolderPathList = CType(resources.GetObject("tvExplorer.CheckedFolderPathList"), System.Collections.Generic.List(Of String))
        Me.tvExplorer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvExplorer.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tvExplorer.ImageIndex = 0
        Me.tvExplorer.Location = New System.Drawing.Point(0, 0)
        Me.tvExplorer.Name = "tvExplorer"
        Me.tvExplorer.SelectedImageIndex = 0
        Me.tvExplorer.Size = New System.Drawing.Size(150, 380)
        Me.tvExplorer.TabIndex = 4
        '
        'pnlBottom
        '
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 380)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(150, 20)
        Me.pnlBottom.TabIndex = 23
        '
        'SelectImageWindow
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tvExplorer)
        Me.Controls.Add(Me.pnlBottom)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "SelectImageWindow"
        Me.Size = New System.Drawing.Size(150, 400)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tvExplorer As FolderExplorerEx
    Friend WithEvents pnlBottom As VariableManager.Control.DrawGipPanel
End Class
