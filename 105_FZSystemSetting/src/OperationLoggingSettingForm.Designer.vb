<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OperationLoggingSettingForm
    Inherits FZ_SysSetFormBase

    'オーバーライドされたフォームが、コンポーネントの一覧をクリーンアップするために dispose を上書きします。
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
        Me.pnlOperationLogging = New FZ_CustomControl.GroupPanel()
        Me.pnlOperationSaveIn = New FZ_CustomControl.GroupPanel()
        Me.flbFolderName = New FZ_CustomControl.FolderBrowser()
        Me.lblFolderName = New FZ_CustomControl.LabelEx()
        Me.chkStartedBoot = New FZ_CustomControl.CheckBoxEx()
        Me.pnlOperationLogging.SuspendLayout()
        Me.pnlOperationSaveIn.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlOperationLogging
        '
        Me.pnlOperationLogging.BackColor = System.Drawing.SystemColors.Control
        Me.pnlOperationLogging.Controls.Add(Me.pnlOperationSaveIn)
        Me.pnlOperationLogging.Controls.Add(Me.chkStartedBoot)
        Me.pnlOperationLogging.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlOperationLogging.FrameWidth = 2
        Me.pnlOperationLogging.Location = New System.Drawing.Point(20, 8)
        Me.pnlOperationLogging.Name = "pnlOperationLogging"
        Me.pnlOperationLogging.Size = New System.Drawing.Size(480, 150)
        Me.pnlOperationLogging.TabIndex = 9
        Me.pnlOperationLogging.TextIdent = "OperationLoggingSetting"
        Me.pnlOperationLogging.TitleColor = System.Drawing.Color.Black
        Me.pnlOperationLogging.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlOperationLogging.TitleText = "OperationLogging"
        Me.pnlOperationLogging.TransparentBackground = False
        '
        'pnlOperationSaveIn
        '
        Me.pnlOperationSaveIn.BackColor = System.Drawing.SystemColors.Control
        Me.pnlOperationSaveIn.Controls.Add(Me.flbFolderName)
        Me.pnlOperationSaveIn.Controls.Add(Me.lblFolderName)
        Me.pnlOperationSaveIn.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlOperationSaveIn.FrameWidth = 2
        Me.pnlOperationSaveIn.Location = New System.Drawing.Point(6, 70)
        Me.pnlOperationSaveIn.Name = "pnlOperationSaveIn"
        Me.pnlOperationSaveIn.Size = New System.Drawing.Size(468, 67)
        Me.pnlOperationSaveIn.TabIndex = 3
        Me.pnlOperationSaveIn.TextIdent = "OperationLoggingSettingSaveDestination"
        Me.pnlOperationSaveIn.TitleColor = System.Drawing.Color.Black
        Me.pnlOperationSaveIn.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlOperationSaveIn.TitleText = "Save in"
        Me.pnlOperationSaveIn.TransparentBackground = False
        '
        'flbFolderName
        '
        Me.flbFolderName.ConnectionSelectEnable = False
        Me.flbFolderName.DataIdent = ""
        Me.flbFolderName.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.flbFolderName.ExSupportFolder = New String() {"RAMDisk"}
        Me.flbFolderName.FolderName = ""
        Me.flbFolderName.IsImageFolder = True
        Me.flbFolderName.IsLocalPC = True
        Me.flbFolderName.IsMemFolder = True
        Me.flbFolderName.IsUSBMemory = True
        Me.flbFolderName.Location = New System.Drawing.Point(118, 27)
        Me.flbFolderName.Name = "flbFolderName"
        Me.flbFolderName.PathTypesToDisplay = FZ_CustomControl.FolderBrowser.WindowsPathTypes.FileSystem
        Me.flbFolderName.RefreshWindow = Nothing
        Me.flbFolderName.RootFolder = ".\"
        Me.flbFolderName.Size = New System.Drawing.Size(340, 20)
        Me.flbFolderName.StopChangeEvent = True
        Me.flbFolderName.TabIndex = 14
        Me.flbFolderName.TextIdent = ""
        Me.flbFolderName.TransparentBackground = True
        Me.flbFolderName.UnitNo = -1
        Me.flbFolderName.VisibleNewFolder = True
        '
        'lblFolderName
        '
        Me.lblFolderName.BackColor = System.Drawing.SystemColors.Control
        Me.lblFolderName.DataIdent = ""
        Me.lblFolderName.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblFolderName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFolderName.Location = New System.Drawing.Point(8, 29)
        Me.lblFolderName.Name = "lblFolderName"
        Me.lblFolderName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFolderName.RefreshWindow = Nothing
        Me.lblFolderName.Size = New System.Drawing.Size(103, 20)
        Me.lblFolderName.StopChangeEvent = True
        Me.lblFolderName.TabIndex = 8
        Me.lblFolderName.Text = "Folder name"
        Me.lblFolderName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFolderName.TextIdent = "OperationLoggingSettingSaveFolder"
        Me.lblFolderName.TransparentBackground = True
        Me.lblFolderName.UnitNo = -1
        '
        'chkStartedBoot
        '
        Me.chkStartedBoot.AutoSize = True
        Me.chkStartedBoot.DataIdent = ""
        Me.chkStartedBoot.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.chkStartedBoot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkStartedBoot.Location = New System.Drawing.Point(14, 33)
        Me.chkStartedBoot.Name = "chkStartedBoot"
        Me.chkStartedBoot.RefreshWindow = Nothing
        Me.chkStartedBoot.Size = New System.Drawing.Size(166, 18)
        Me.chkStartedBoot.TabIndex = 5
        Me.chkStartedBoot.Text = "Started at boot time"
        Me.chkStartedBoot.TextIdent = "OperationLoggingSettingStartedBoot"
        Me.chkStartedBoot.UnitNo = -1
        Me.chkStartedBoot.UseVisualStyleBackColor = True
        Me.chkStartedBoot.ValueOff = 0
        Me.chkStartedBoot.ValueOn = 1
        '
        'OperationLoggingSettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlOperationLogging)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OperationLoggingSettingForm"
        Me.Text = "OperationLoggingSettingForm"
        Me.Controls.SetChildIndex(Me.pnlOperationLogging, 0)
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.pnlOperationLogging.ResumeLayout(False)
        Me.pnlOperationLogging.PerformLayout()
        Me.pnlOperationSaveIn.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlOperationLogging As FZ_CustomControl.GroupPanel
    Friend WithEvents pnlOperationSaveIn As FZ_CustomControl.GroupPanel
    Friend WithEvents lblFolderName As FZ_CustomControl.LabelEx
    Friend WithEvents chkStartedBoot As FZ_CustomControl.CheckBoxEx
    Friend WithEvents flbFolderName As FZ_CustomControl.FolderBrowser
End Class
