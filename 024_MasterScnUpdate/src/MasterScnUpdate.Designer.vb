<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MasterScnUpdate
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.pnlSetDataDir = New FZ_CustomControl.GroupPanel()
        Me.dlgLoadingFolder = New FZ_CustomControl.FolderBrowser()
        Me.lblDataPath = New FZ_CustomControl.LabelEx()
        Me.pnlSetDataDir.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.BS_PUSH
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.OTHER
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(313, 135)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = True
        Me.btnOK.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.BS_PUSH
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.OTHER
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(431, 135)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = True
        Me.btnCancel.UnitNo = -1
        '
        'pnlSetDataDir
        '
        Me.pnlSetDataDir.Controls.Add(Me.dlgLoadingFolder)
        Me.pnlSetDataDir.Controls.Add(Me.lblDataPath)
        Me.pnlSetDataDir.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlSetDataDir.FrameWidth = 2
        Me.pnlSetDataDir.Location = New System.Drawing.Point(15, 22)
        Me.pnlSetDataDir.Name = "pnlSetDataDir"
        Me.pnlSetDataDir.Size = New System.Drawing.Size(496, 95)
        Me.pnlSetDataDir.TextIdent = ""
        Me.pnlSetDataDir.TitleColor = System.Drawing.Color.Black
        Me.pnlSetDataDir.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlSetDataDir.TitleText = "DataDir"
        Me.pnlSetDataDir.TransparentBackground = False
        '
        'dlgLoadingFolder
        '
        Me.dlgLoadingFolder.ConnectionSelectEnable = False
        Me.dlgLoadingFolder.DataIdent = ""
        Me.dlgLoadingFolder.DataType = FZ_CustomControl.DATATYPE.OTHER
        Me.dlgLoadingFolder.ExSupportFolder = New String() {"RAMDisk"}
        Me.dlgLoadingFolder.FolderName = ""
        Me.dlgLoadingFolder.IsImageFolder = True
        Me.dlgLoadingFolder.IsLocalPC = True
        Me.dlgLoadingFolder.IsMemFolder = True
        Me.dlgLoadingFolder.IsUSBMemory = True
        Me.dlgLoadingFolder.Location = New System.Drawing.Point(171, 44)
        Me.dlgLoadingFolder.Name = "dlgLoadingFolder"
        Me.dlgLoadingFolder.RefreshWindow = Nothing
        Me.dlgLoadingFolder.RootFolder = "\"
        Me.dlgLoadingFolder.Size = New System.Drawing.Size(300, 20)
        Me.dlgLoadingFolder.StopChangeEvent = True
        Me.dlgLoadingFolder.TabIndex = 13
        Me.dlgLoadingFolder.TextIdent = ""
        Me.dlgLoadingFolder.TransparentBackground = True
        Me.dlgLoadingFolder.UnitNo = -1
        Me.dlgLoadingFolder.VisibleNewFolder = True
        '
        'lblDataPath
        '
        Me.lblDataPath.DataIdent = ""
        Me.lblDataPath.DataType = FZ_CustomControl.DATATYPE.OTHER
        Me.lblDataPath.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDataPath.Location = New System.Drawing.Point(20, 44)
        Me.lblDataPath.Name = "lblDataPath"
        Me.lblDataPath.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataPath.RefreshWindow = Nothing
        Me.lblDataPath.Size = New System.Drawing.Size(145, 20)
        Me.lblDataPath.StopChangeEvent = True
        Me.lblDataPath.TabIndex = 1
        Me.lblDataPath.Text = "DataPath"
        Me.lblDataPath.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataPath.TextIdent = ""
        Me.lblDataPath.TransparentBackground = True
        Me.lblDataPath.UnitNo = -1
        '
        'MasterScnUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(546, 188)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlSetDataDir)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MasterScnUpdate"
        Me.Text = "マスタシーン更新"
        Me.pnlSetDataDir.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents pnlSetDataDir As FZ_CustomControl.GroupPanel
    Friend WithEvents lblDataPath As FZ_CustomControl.LabelEx
    Friend WithEvents dlgLoadingFolder As FZ_CustomControl.FolderBrowser


End Class
