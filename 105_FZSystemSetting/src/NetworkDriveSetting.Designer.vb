<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NetworkDriveSetting
    Inherits FZ_SystemSetting.FZ_SysSetFormBase

    'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NetworkDriveSetting))
        Me.listFolder = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.btnEditFolder = New FZ_CustomControl.ImageButton
        Me.btnReConnect = New FZ_CustomControl.ImageButton
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.StopChangeEvent = False
        '
        'listFolder
        '
        Me.listFolder.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.listFolder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.listFolder.FullRowSelect = True
        Me.listFolder.HideSelection = False
        Me.listFolder.Location = New System.Drawing.Point(19, 21)
        Me.listFolder.Name = "listFolder"
        Me.listFolder.Size = New System.Drawing.Size(536, 271)
        Me.listFolder.TabIndex = 23
        Me.listFolder.UseCompatibleStateImageBehavior = False
        Me.listFolder.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Share Name"
        Me.ColumnHeader1.Width = 105
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Share Folder"
        Me.ColumnHeader2.Width = 249
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "User Name"
        Me.ColumnHeader3.Width = 177
        '
        'btnEditFolder
        '
        Me.btnEditFolder.BorderColor = System.Drawing.Color.Empty
        Me.btnEditFolder.ButtonStyle = FZ_CustomControl.ButtonStyle.quickoff
        Me.btnEditFolder.DataIdent = ""
        Me.btnEditFolder.DataType = FZ_CustomControl.DATATYPE.SIGN
        Me.btnEditFolder.DropDownMenu = Nothing
        Me.btnEditFolder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnEditFolder.Icon = Nothing
        Me.btnEditFolder.IconDisabled = Nothing
        Me.btnEditFolder.ImageDisabled = CType(resources.GetObject("btnEditFolder.ImageDisabled"), System.Drawing.Image)
        Me.btnEditFolder.ImageEnabledOFF = CType(resources.GetObject("btnEditFolder.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnEditFolder.ImageEnabledON = CType(resources.GetObject("btnEditFolder.ImageEnabledON"), System.Drawing.Image)
        Me.btnEditFolder.Location = New System.Drawing.Point(475, 298)
        Me.btnEditFolder.Name = "btnEditFolder"
        Me.btnEditFolder.RefreshWindow = Nothing
        Me.btnEditFolder.Size = New System.Drawing.Size(80, 40)
        Me.btnEditFolder.StopChangeEvent = True
        Me.btnEditFolder.TabIndex = 26
        Me.btnEditFolder.Text = "Edit"
        Me.btnEditFolder.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEditFolder.TextIdent = ""
        Me.btnEditFolder.TransparentBackground = False
        Me.btnEditFolder.UnitNo = -1
        '
        'btnReConnect
        '
        Me.btnReConnect.BorderColor = System.Drawing.Color.Empty
        Me.btnReConnect.ButtonStyle = FZ_CustomControl.ButtonStyle.quickoff
        Me.btnReConnect.DataIdent = ""
        Me.btnReConnect.DataType = FZ_CustomControl.DATATYPE.SIGN
        Me.btnReConnect.DropDownMenu = Nothing
        Me.btnReConnect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnReConnect.Icon = Nothing
        Me.btnReConnect.IconDisabled = Nothing
        Me.btnReConnect.ImageDisabled = CType(resources.GetObject("btnReConnect.ImageDisabled"), System.Drawing.Image)
        Me.btnReConnect.ImageEnabledOFF = CType(resources.GetObject("btnReConnect.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnReConnect.ImageEnabledON = CType(resources.GetObject("btnReConnect.ImageEnabledON"), System.Drawing.Image)
        Me.btnReConnect.Location = New System.Drawing.Point(19, 298)
        Me.btnReConnect.Name = "btnReConnect"
        Me.btnReConnect.RefreshWindow = Nothing
        Me.btnReConnect.Size = New System.Drawing.Size(150, 40)
        Me.btnReConnect.StopChangeEvent = True
        Me.btnReConnect.TabIndex = 27
        Me.btnReConnect.Text = "Re-Connect"
        Me.btnReConnect.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReConnect.TextIdent = ""
        Me.btnReConnect.TransparentBackground = False
        Me.btnReConnect.UnitNo = -1
        '
        'NetworkDriveSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnReConnect)
        Me.Controls.Add(Me.btnEditFolder)
        Me.Controls.Add(Me.listFolder)
        Me.Name = "NetworkDriveSetting"
        Me.Text = "NetworkDriveSetting"
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Controls.SetChildIndex(Me.listFolder, 0)
        Me.Controls.SetChildIndex(Me.btnEditFolder, 0)
        Me.Controls.SetChildIndex(Me.btnReConnect, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents listFolder As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnEditFolder As FZ_CustomControl.ImageButton
    Friend WithEvents btnReConnect As FZ_CustomControl.ImageButton
End Class
