<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FolderExplorerEx
    Inherits System.Windows.Forms.TreeView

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FolderExplorerEx))
        Me.imageCheckBox = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageIconList = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'imageCheckBox
        '
        Me.imageCheckBox.ImageStream = CType(resources.GetObject("imageCheckBox.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageCheckBox.TransparentColor = System.Drawing.Color.Transparent
        Me.imageCheckBox.Images.SetKeyName(0, "Checked")
        Me.imageCheckBox.Images.SetKeyName(1, "Unchecked")
        Me.imageCheckBox.Images.SetKeyName(2, "IndeterminateChecked")
        Me.imageCheckBox.Images.SetKeyName(3, "IndeterminateUnChecked")
        '
        'ImageIconList
        '
        Me.ImageIconList.ImageStream = CType(resources.GetObject("ImageIconList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageIconList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageIconList.Images.SetKeyName(0, "FolderOpen")
        Me.ImageIconList.Images.SetKeyName(1, "FolderClose")
        Me.ImageIconList.Images.SetKeyName(2, "ImageFolderOpen")
        Me.ImageIconList.Images.SetKeyName(3, "ImageFolderClose")
        Me.ImageIconList.Images.SetKeyName(4, "LinkOpen.png")
        Me.ImageIconList.Images.SetKeyName(5, "LinkClose.png")
        '
        'FolderExplorerEx
        '
        Me.CausesValidation = True
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.ImageIndex = 0
        Me.ImageList = Me.ImageIconList
        Me.LineColor = System.Drawing.Color.Black
        Me.SelectedImageIndex = 0
        Me.StateImageList = Me.imageCheckBox
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageIconList As System.Windows.Forms.ImageList
    Friend WithEvents imageCheckBox As System.Windows.Forms.ImageList

End Class
