<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileLoadForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileLoadForm))
        Me.dlgFileDialog = New FZ_CustomControl.FileDialog
        Me.pnlFileLode = New FZ_CustomControl.GroupPanel
        Me.lblFile = New FZ_CustomControl.LabelEx
        Me.btnHelp = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.pnlFileLode.SuspendLayout()
        Me.SuspendLayout()
        '
        'dlgFileDialog
        '
        Me.dlgFileDialog.DataIdent = ""
        Me.dlgFileDialog.DataType = FZ_CustomControl.DATATYPE.TYP_U8
        Me.dlgFileDialog.ExSupportFolder = New String() {"RAMDisk"}
        Me.dlgFileDialog.FileName = ""
        Me.dlgFileDialog.Filter = "全てのファイル|*.*"
        Me.dlgFileDialog.FilterIndex = 0
        Me.dlgFileDialog.IsImage = False
        Me.dlgFileDialog.IsLocalPC = False
        Me.dlgFileDialog.IsMem = False
        Me.dlgFileDialog.IsUSBMemory = True
        Me.dlgFileDialog.Location = New System.Drawing.Point(147, 40)
        Me.dlgFileDialog.ModeOpen = True
        Me.dlgFileDialog.Name = "dlgFileDialog"
        Me.dlgFileDialog.RefreshWindow = Nothing
        Me.dlgFileDialog.RootFolder = "\"
        Me.dlgFileDialog.Size = New System.Drawing.Size(290, 20)
        Me.dlgFileDialog.StopChangeEvent = True
        Me.dlgFileDialog.TabIndex = 0
        Me.dlgFileDialog.TextIdent = ""
        Me.dlgFileDialog.TextIdentFilter = ""
        Me.dlgFileDialog.TransparentBackground = False
        Me.dlgFileDialog.UnitNo = -1
        '
        'pnlFileLode
        '
        Me.pnlFileLode.Controls.Add(Me.lblFile)
        Me.pnlFileLode.Controls.Add(Me.dlgFileDialog)
        Me.pnlFileLode.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlFileLode.FrameWidth = 2
        Me.pnlFileLode.Location = New System.Drawing.Point(12, 15)
        Me.pnlFileLode.Name = "pnlFileLode"
        Me.pnlFileLode.Size = New System.Drawing.Size(450, 91)
        Me.pnlFileLode.TextIdent = ""
        Me.pnlFileLode.TitleColor = System.Drawing.Color.Black
        Me.pnlFileLode.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlFileLode.TitleText = "FileLoad"
        Me.pnlFileLode.TransparentBackground = False
        '
        'lblFile
        '
        Me.lblFile.DataIdent = ""
        Me.lblFile.DataType = FZ_CustomControl.DATATYPE.TYP_U8
        Me.lblFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblFile.Location = New System.Drawing.Point(13, 40)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.RefreshWindow = Nothing
        Me.lblFile.Size = New System.Drawing.Size(126, 20)
        Me.lblFile.StopChangeEvent = True
        Me.lblFile.TabIndex = 2
        Me.lblFile.Text = "File"
        Me.lblFile.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFile.TextIdent = ""
        Me.lblFile.TransparentBackground = True
        Me.lblFile.UnitNo = -1
        '
        'btnHelp
        '
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.AutoSize
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.TYP_U8
        Me.btnHelp.DropDownMenu = Nothing
        Me.btnHelp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnHelp.Icon = Nothing
        Me.btnHelp.IconDisabled = Nothing
        Me.btnHelp.ImageDisabled = Nothing
        Me.btnHelp.ImageEnabledOFF = Nothing
        Me.btnHelp.ImageEnabledON = Nothing
        Me.btnHelp.Location = New System.Drawing.Point(12, 120)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.RefreshWindow = Nothing
        Me.btnHelp.Size = New System.Drawing.Size(80, 40)
        Me.btnHelp.StopChangeEvent = True
        Me.btnHelp.TabIndex = 2
        Me.btnHelp.Text = "Help"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHelp.TextIdent = ""
        Me.btnHelp.TransparentBackground = False
        Me.btnHelp.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.AutoSize
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.TYP_U8
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(276, 120)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.AutoSize
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.TYP_U8
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(382, 120)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'FileLoadForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(476, 174)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.pnlFileLode)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FileLoadForm"
        Me.Text = "FileLoadForm"
        Me.pnlFileLode.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dlgFileDialog As FZ_CustomControl.FileDialog
    Friend WithEvents pnlFileLode As FZ_CustomControl.GroupPanel
    Friend WithEvents btnHelp As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents lblFile As FZ_CustomControl.LabelEx
End Class
