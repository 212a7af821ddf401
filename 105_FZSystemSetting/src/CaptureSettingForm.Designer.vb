<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CaptureSettingForm
    Inherits FZ_SysSetFormBase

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
        Me.lblSaveFolder = New FZ_CustomControl.LabelEx
        Me.fldCapturePath = New FZ_CustomControl.FolderBrowser
        Me.SuspendLayout()
        '
        'lblSaveFolder
        '
        Me.lblSaveFolder.BackColor = System.Drawing.SystemColors.Control
        Me.lblSaveFolder.DataIdent = ""
        Me.lblSaveFolder.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        'fldCapturePath
        '
        Me.fldCapturePath.ConnectionSelectEnable = False
        Me.fldCapturePath.DataIdent = ""
        Me.fldCapturePath.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
        Me.fldCapturePath.ExSupportFolder = New String() {"RAMDisk"}
        Me.fldCapturePath.FolderName = "\RAMDisk"
        Me.fldCapturePath.IsImageFolder = False
        Me.fldCapturePath.IsLocalPC = False
        Me.fldCapturePath.IsMemFolder = False
        Me.fldCapturePath.IsUSBMemory = True
        Me.fldCapturePath.Location = New System.Drawing.Point(22, 39)
        Me.fldCapturePath.Name = "fldCapturePath"
        Me.fldCapturePath.RefreshWindow = Nothing
        Me.fldCapturePath.RootFolder = "\"
        Me.fldCapturePath.PathTypesToDisplay = CType(1, Short)
        Me.fldCapturePath.Size = New System.Drawing.Size(348, 20)
        Me.fldCapturePath.StopChangeEvent = True
        Me.fldCapturePath.TabIndex = 5
        Me.fldCapturePath.TextIdent = ""
        Me.fldCapturePath.TransparentBackground = False
        Me.fldCapturePath.UnitNo = -1
        Me.fldCapturePath.VisibleNewFolder = True
        '
        'CaptureSettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.fldCapturePath)
        Me.Controls.Add(Me.lblSaveFolder)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CaptureSettingForm"
        Me.Text = "CaptureSettingForm"
        Me.Controls.SetChildIndex(Me.lblSaveFolder, 0)
        Me.Controls.SetChildIndex(Me.fldCapturePath, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblSaveFolder As FZ_CustomControl.LabelEx
    Friend WithEvents fldCapturePath As FZ_CustomControl.FolderBrowser
End Class
