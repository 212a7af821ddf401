<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegisteredImageSettingForm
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

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblSaveFolder = New FZ_CustomControl.LabelEx()
        Me.fldRegisteredImageRootPath = New FZ_CustomControl.FolderBrowser()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.StopChangeEvent = False
        '
        'lblSaveFolder
        '
        Me.lblSaveFolder.BackColor = System.Drawing.SystemColors.Control
        Me.lblSaveFolder.DataIdent = ""
        Me.lblSaveFolder.DataType = FZ_CustomControl.DATATYPE.INT1
        Me.lblSaveFolder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSaveFolder.Location = New System.Drawing.Point(12, 13)
        Me.lblSaveFolder.Name = "lblSaveFolder"
        Me.lblSaveFolder.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSaveFolder.RefreshWindow = Nothing
        Me.lblSaveFolder.Size = New System.Drawing.Size(200, 20)
        Me.lblSaveFolder.StopChangeEvent = True
        Me.lblSaveFolder.TabIndex = 1
        Me.lblSaveFolder.Text = "SaveFolder"
        Me.lblSaveFolder.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSaveFolder.TextIdent = ""
        Me.lblSaveFolder.TransparentBackground = True
        Me.lblSaveFolder.UnitNo = -1
        '
        'fldRegisteredImageRootPath
        '
        Me.fldRegisteredImageRootPath.ConnectionSelectEnable = False
        Me.fldRegisteredImageRootPath.DataIdent = ""
        Me.fldRegisteredImageRootPath.DataType = FZ_CustomControl.DATATYPE.INT1
        Me.fldRegisteredImageRootPath.ExSupportFolder = New String() {"RAMDisk"}
        Me.fldRegisteredImageRootPath.FolderName = "\RAMDisk"
        Me.fldRegisteredImageRootPath.IsImageFolder = False
        Me.fldRegisteredImageRootPath.IsLocalPC = False
        Me.fldRegisteredImageRootPath.IsMemFolder = False
        Me.fldRegisteredImageRootPath.IsUSBMemory = True
        Me.fldRegisteredImageRootPath.Location = New System.Drawing.Point(22, 39)
        Me.fldRegisteredImageRootPath.Name = "fldRegisteredImageRootPath"
        Me.fldRegisteredImageRootPath.RefreshWindow = Nothing
        Me.fldRegisteredImageRootPath.RootFolder = "\"
        Me.fldRegisteredImageRootPath.Size = New System.Drawing.Size(348, 20)
        Me.fldRegisteredImageRootPath.StopChangeEvent = True
        Me.fldRegisteredImageRootPath.TabIndex = 5
        Me.fldRegisteredImageRootPath.TextIdent = ""
        Me.fldRegisteredImageRootPath.TransparentBackground = False
        Me.fldRegisteredImageRootPath.UnitNo = -1
        Me.fldRegisteredImageRootPath.VisibleNewFolder = True
        '
        'RegisteredImageSettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.fldRegisteredImageRootPath)
        Me.Controls.Add(Me.lblSaveFolder)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RegisteredImageSettingForm"
        Me.Text = "RegisteredImageSettingForm"
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Controls.SetChildIndex(Me.lblSaveFolder, 0)
        Me.Controls.SetChildIndex(Me.fldRegisteredImageRootPath, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblSaveFolder As FZ_CustomControl.LabelEx
    Friend WithEvents fldRegisteredImageRootPath As FZ_CustomControl.FolderBrowser
End Class
