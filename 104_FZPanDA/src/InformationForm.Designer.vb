<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformationForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InformationForm))
        Me.lblTypeLocalTitle = New FZ_CustomControl.LabelEx
        Me.lblVersionLocalTitle = New FZ_CustomControl.LabelEx
        Me.btnClose = New FZ_CustomControl.ImageButton
        Me.lblTypeLocal = New FZ_CustomControl.LabelEx
        Me.lblVersionLocal = New FZ_CustomControl.LabelEx
        Me.btnDriveInfo = New FZ_CustomControl.ImageButton
        Me.lblOSVersionLocalTitle = New FZ_CustomControl.LabelEx
        Me.lblOSVersionLocal = New FZ_CustomControl.LabelEx
        Me.btnRunVersionup = New FZ_CustomControl.ImageButton
        Me.btnCheckMem = New FZ_CustomControl.ImageButton
        Me.pnlLocal = New System.Windows.Forms.Panel
        Me.pnlRemote = New System.Windows.Forms.Panel
        Me.lblTypeRemoteTitle = New FZ_CustomControl.LabelEx
        Me.lblVersionRemoteTitle = New FZ_CustomControl.LabelEx
        Me.lblTypeRemote = New FZ_CustomControl.LabelEx
        Me.lblVersionRemote = New FZ_CustomControl.LabelEx
        Me.pnlRemoteInfo = New FZ_CustomControl.GroupPanel
        Me.pnlLocalInfo = New FZ_CustomControl.GroupPanel
        Me.lblHardwareVersionLocal = New FZ_CustomControl.LabelEx
        Me.lblHardwareVersionLocalTitle = New FZ_CustomControl.LabelEx
        Me.pnlLocal.SuspendLayout()
        Me.pnlRemote.SuspendLayout()
        Me.pnlRemoteInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTypeLocalTitle
        '
        Me.lblTypeLocalTitle.BackColor = System.Drawing.SystemColors.Control
        Me.lblTypeLocalTitle.DataIdent = ""
        Me.lblTypeLocalTitle.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblTypeLocalTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTypeLocalTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTypeLocalTitle.Name = "lblTypeLocalTitle"
        Me.lblTypeLocalTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTypeLocalTitle.RefreshWindow = Nothing
        Me.lblTypeLocalTitle.Size = New System.Drawing.Size(169, 20)
        Me.lblTypeLocalTitle.StopChangeEvent = True
        Me.lblTypeLocalTitle.TabIndex = 0
        Me.lblTypeLocalTitle.Text = "TypeText"
        Me.lblTypeLocalTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTypeLocalTitle.TextIdent = ""
        Me.lblTypeLocalTitle.TransparentBackground = True
        Me.lblTypeLocalTitle.UnitNo = -1
        '
        'lblVersionLocalTitle
        '
        Me.lblVersionLocalTitle.BackColor = System.Drawing.SystemColors.Control
        Me.lblVersionLocalTitle.DataIdent = ""
        Me.lblVersionLocalTitle.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblVersionLocalTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblVersionLocalTitle.Location = New System.Drawing.Point(0, 36)
        Me.lblVersionLocalTitle.Name = "lblVersionLocalTitle"
        Me.lblVersionLocalTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVersionLocalTitle.RefreshWindow = Nothing
        Me.lblVersionLocalTitle.Size = New System.Drawing.Size(169, 20)
        Me.lblVersionLocalTitle.StopChangeEvent = True
        Me.lblVersionLocalTitle.TabIndex = 2
        Me.lblVersionLocalTitle.Text = "App Version"
        Me.lblVersionLocalTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVersionLocalTitle.TextIdent = ""
        Me.lblVersionLocalTitle.TransparentBackground = True
        Me.lblVersionLocalTitle.UnitNo = -1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BorderColor = System.Drawing.Color.Empty
        Me.btnClose.ButtonStyle = FZ_CustomControl.ButtonStyle.Gradient
        Me.btnClose.DataIdent = ""
        Me.btnClose.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnClose.DropDownMenu = Nothing
        Me.btnClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnClose.Icon = Nothing
        Me.btnClose.IconDisabled = Nothing
        Me.btnClose.ImageDisabled = CType(resources.GetObject("btnClose.ImageDisabled"), System.Drawing.Image)
        Me.btnClose.ImageEnabledOFF = CType(resources.GetObject("btnClose.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnClose.ImageEnabledON = CType(resources.GetObject("btnClose.ImageEnabledON"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(419, 346)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RefreshWindow = Nothing
        Me.btnClose.Size = New System.Drawing.Size(80, 40)
        Me.btnClose.StopChangeEvent = True
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.TextIdent = ""
        Me.btnClose.TransparentBackground = False
        Me.btnClose.UnitNo = -1
        '
        'lblTypeLocal
        '
        Me.lblTypeLocal.BackColor = System.Drawing.SystemColors.Control
        Me.lblTypeLocal.DataIdent = ""
        Me.lblTypeLocal.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblTypeLocal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTypeLocal.Location = New System.Drawing.Point(175, 0)
        Me.lblTypeLocal.Name = "lblTypeLocal"
        Me.lblTypeLocal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTypeLocal.RefreshWindow = Nothing
        Me.lblTypeLocal.Size = New System.Drawing.Size(292, 20)
        Me.lblTypeLocal.StopChangeEvent = True
        Me.lblTypeLocal.TabIndex = 1
        Me.lblTypeLocal.Text = "Type"
        Me.lblTypeLocal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTypeLocal.TextIdent = ""
        Me.lblTypeLocal.TransparentBackground = True
        Me.lblTypeLocal.UnitNo = -1
        '
        'lblVersionLocal
        '
        Me.lblVersionLocal.BackColor = System.Drawing.SystemColors.Control
        Me.lblVersionLocal.DataIdent = ""
        Me.lblVersionLocal.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblVersionLocal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblVersionLocal.Location = New System.Drawing.Point(175, 36)
        Me.lblVersionLocal.Name = "lblVersionLocal"
        Me.lblVersionLocal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVersionLocal.RefreshWindow = Nothing
        Me.lblVersionLocal.Size = New System.Drawing.Size(292, 20)
        Me.lblVersionLocal.StopChangeEvent = True
        Me.lblVersionLocal.TabIndex = 3
        Me.lblVersionLocal.Text = "App Version"
        Me.lblVersionLocal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVersionLocal.TextIdent = ""
        Me.lblVersionLocal.TransparentBackground = True
        Me.lblVersionLocal.UnitNo = -1
        '
        'btnDriveInfo
        '
        Me.btnDriveInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDriveInfo.BorderColor = System.Drawing.Color.Empty
        Me.btnDriveInfo.ButtonStyle = FZ_CustomControl.ButtonStyle.Gradient
        Me.btnDriveInfo.DataIdent = ""
        Me.btnDriveInfo.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnDriveInfo.DropDownMenu = Nothing
        Me.btnDriveInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDriveInfo.Icon = Nothing
        Me.btnDriveInfo.IconDisabled = Nothing
        Me.btnDriveInfo.ImageDisabled = CType(resources.GetObject("btnDriveInfo.ImageDisabled"), System.Drawing.Image)
        Me.btnDriveInfo.ImageEnabledOFF = CType(resources.GetObject("btnDriveInfo.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDriveInfo.ImageEnabledON = CType(resources.GetObject("btnDriveInfo.ImageEnabledON"), System.Drawing.Image)
        Me.btnDriveInfo.Location = New System.Drawing.Point(15, 300)
        Me.btnDriveInfo.Name = "btnDriveInfo"
        Me.btnDriveInfo.RefreshWindow = Nothing
        Me.btnDriveInfo.Size = New System.Drawing.Size(107, 40)
        Me.btnDriveInfo.StopChangeEvent = True
        Me.btnDriveInfo.TabIndex = 2
        Me.btnDriveInfo.Text = "Drive Info"
        Me.btnDriveInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDriveInfo.TextIdent = ""
        Me.btnDriveInfo.TransparentBackground = False
        Me.btnDriveInfo.UnitNo = -1
        '
        'lblOSVersionLocalTitle
        '
        Me.lblOSVersionLocalTitle.BackColor = System.Drawing.SystemColors.Control
        Me.lblOSVersionLocalTitle.DataIdent = ""
        Me.lblOSVersionLocalTitle.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblOSVersionLocalTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOSVersionLocalTitle.Location = New System.Drawing.Point(0, 72)
        Me.lblOSVersionLocalTitle.Name = "lblOSVersionLocalTitle"
        Me.lblOSVersionLocalTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOSVersionLocalTitle.RefreshWindow = Nothing
        Me.lblOSVersionLocalTitle.Size = New System.Drawing.Size(169, 20)
        Me.lblOSVersionLocalTitle.StopChangeEvent = True
        Me.lblOSVersionLocalTitle.TabIndex = 4
        Me.lblOSVersionLocalTitle.Text = "OS Version"
        Me.lblOSVersionLocalTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOSVersionLocalTitle.TextIdent = ""
        Me.lblOSVersionLocalTitle.TransparentBackground = True
        Me.lblOSVersionLocalTitle.UnitNo = -1
        '
        'lblOSVersionLocal
        '
        Me.lblOSVersionLocal.BackColor = System.Drawing.SystemColors.Control
        Me.lblOSVersionLocal.DataIdent = ""
        Me.lblOSVersionLocal.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblOSVersionLocal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOSVersionLocal.Location = New System.Drawing.Point(175, 72)
        Me.lblOSVersionLocal.Name = "lblOSVersionLocal"
        Me.lblOSVersionLocal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOSVersionLocal.RefreshWindow = Nothing
        Me.lblOSVersionLocal.Size = New System.Drawing.Size(292, 20)
        Me.lblOSVersionLocal.StopChangeEvent = True
        Me.lblOSVersionLocal.TabIndex = 5
        Me.lblOSVersionLocal.Text = "OS Version"
        Me.lblOSVersionLocal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOSVersionLocal.TextIdent = ""
        Me.lblOSVersionLocal.TransparentBackground = True
        Me.lblOSVersionLocal.UnitNo = -1
        '
        'btnRunVersionup
        '
        Me.btnRunVersionup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRunVersionup.BorderColor = System.Drawing.Color.Empty
        Me.btnRunVersionup.ButtonStyle = FZ_CustomControl.ButtonStyle.Gradient
        Me.btnRunVersionup.DataIdent = ""
        Me.btnRunVersionup.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnRunVersionup.DropDownMenu = Nothing
        Me.btnRunVersionup.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnRunVersionup.Icon = Nothing
        Me.btnRunVersionup.IconDisabled = Nothing
        Me.btnRunVersionup.ImageDisabled = CType(resources.GetObject("btnRunVersionup.ImageDisabled"), System.Drawing.Image)
        Me.btnRunVersionup.ImageEnabledOFF = CType(resources.GetObject("btnRunVersionup.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnRunVersionup.ImageEnabledON = CType(resources.GetObject("btnRunVersionup.ImageEnabledON"), System.Drawing.Image)
        Me.btnRunVersionup.Location = New System.Drawing.Point(15, 346)
        Me.btnRunVersionup.Name = "btnRunVersionup"
        Me.btnRunVersionup.RefreshWindow = Nothing
        Me.btnRunVersionup.Size = New System.Drawing.Size(220, 40)
        Me.btnRunVersionup.StopChangeEvent = True
        Me.btnRunVersionup.TabIndex = 4
        Me.btnRunVersionup.Text = "Firmware upgrade"
        Me.btnRunVersionup.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRunVersionup.TextIdent = ""
        Me.btnRunVersionup.TransparentBackground = False
        Me.btnRunVersionup.UnitNo = -1
        '
        'btnCheckMem
        '
        Me.btnCheckMem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCheckMem.BorderColor = System.Drawing.Color.Empty
        Me.btnCheckMem.ButtonStyle = FZ_CustomControl.ButtonStyle.Gradient
        Me.btnCheckMem.DataIdent = ""
        Me.btnCheckMem.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnCheckMem.DropDownMenu = Nothing
        Me.btnCheckMem.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCheckMem.Icon = Nothing
        Me.btnCheckMem.IconDisabled = Nothing
        Me.btnCheckMem.ImageDisabled = CType(resources.GetObject("btnCheckMem.ImageDisabled"), System.Drawing.Image)
        Me.btnCheckMem.ImageEnabledOFF = CType(resources.GetObject("btnCheckMem.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCheckMem.ImageEnabledON = CType(resources.GetObject("btnCheckMem.ImageEnabledON"), System.Drawing.Image)
        Me.btnCheckMem.Location = New System.Drawing.Point(128, 300)
        Me.btnCheckMem.Name = "btnCheckMem"
        Me.btnCheckMem.RefreshWindow = Nothing
        Me.btnCheckMem.Size = New System.Drawing.Size(107, 40)
        Me.btnCheckMem.StopChangeEvent = True
        Me.btnCheckMem.TabIndex = 3
        Me.btnCheckMem.Text = "Check memory"
        Me.btnCheckMem.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCheckMem.TextIdent = ""
        Me.btnCheckMem.TransparentBackground = False
        Me.btnCheckMem.UnitNo = -1
        '
        'pnlLocal
        '
        Me.pnlLocal.Controls.Add(Me.lblHardwareVersionLocal)
        Me.pnlLocal.Controls.Add(Me.lblHardwareVersionLocalTitle)
        Me.pnlLocal.Controls.Add(Me.lblTypeLocalTitle)
        Me.pnlLocal.Controls.Add(Me.lblVersionLocalTitle)
        Me.pnlLocal.Controls.Add(Me.lblTypeLocal)
        Me.pnlLocal.Controls.Add(Me.lblOSVersionLocal)
        Me.pnlLocal.Controls.Add(Me.lblVersionLocal)
        Me.pnlLocal.Controls.Add(Me.lblOSVersionLocalTitle)
        Me.pnlLocal.Location = New System.Drawing.Point(15, 21)
        Me.pnlLocal.Name = "pnlLocal"
        Me.pnlLocal.Size = New System.Drawing.Size(470, 131)
        Me.pnlLocal.TabIndex = 10
        '
        'pnlRemote
        '
        Me.pnlRemote.Controls.Add(Me.lblTypeRemoteTitle)
        Me.pnlRemote.Controls.Add(Me.lblVersionRemoteTitle)
        Me.pnlRemote.Controls.Add(Me.lblTypeRemote)
        Me.pnlRemote.Controls.Add(Me.lblVersionRemote)
        Me.pnlRemote.Location = New System.Drawing.Point(10, 30)
        Me.pnlRemote.Name = "pnlRemote"
        Me.pnlRemote.Size = New System.Drawing.Size(470, 59)
        Me.pnlRemote.TabIndex = 11
        '
        'lblTypeRemoteTitle
        '
        Me.lblTypeRemoteTitle.BackColor = System.Drawing.SystemColors.Control
        Me.lblTypeRemoteTitle.DataIdent = ""
        Me.lblTypeRemoteTitle.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblTypeRemoteTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTypeRemoteTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTypeRemoteTitle.Name = "lblTypeRemoteTitle"
        Me.lblTypeRemoteTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTypeRemoteTitle.RefreshWindow = Nothing
        Me.lblTypeRemoteTitle.Size = New System.Drawing.Size(169, 20)
        Me.lblTypeRemoteTitle.StopChangeEvent = True
        Me.lblTypeRemoteTitle.TabIndex = 0
        Me.lblTypeRemoteTitle.Text = "TypeText"
        Me.lblTypeRemoteTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTypeRemoteTitle.TextIdent = ""
        Me.lblTypeRemoteTitle.TransparentBackground = True
        Me.lblTypeRemoteTitle.UnitNo = -1
        '
        'lblVersionRemoteTitle
        '
        Me.lblVersionRemoteTitle.BackColor = System.Drawing.SystemColors.Control
        Me.lblVersionRemoteTitle.DataIdent = ""
        Me.lblVersionRemoteTitle.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblVersionRemoteTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblVersionRemoteTitle.Location = New System.Drawing.Point(0, 36)
        Me.lblVersionRemoteTitle.Name = "lblVersionRemoteTitle"
        Me.lblVersionRemoteTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVersionRemoteTitle.RefreshWindow = Nothing
        Me.lblVersionRemoteTitle.Size = New System.Drawing.Size(169, 20)
        Me.lblVersionRemoteTitle.StopChangeEvent = True
        Me.lblVersionRemoteTitle.TabIndex = 2
        Me.lblVersionRemoteTitle.Text = "App Version"
        Me.lblVersionRemoteTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVersionRemoteTitle.TextIdent = ""
        Me.lblVersionRemoteTitle.TransparentBackground = True
        Me.lblVersionRemoteTitle.UnitNo = -1
        '
        'lblTypeRemote
        '
        Me.lblTypeRemote.BackColor = System.Drawing.SystemColors.Control
        Me.lblTypeRemote.DataIdent = ""
        Me.lblTypeRemote.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblTypeRemote.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTypeRemote.Location = New System.Drawing.Point(175, 0)
        Me.lblTypeRemote.Name = "lblTypeRemote"
        Me.lblTypeRemote.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTypeRemote.RefreshWindow = Nothing
        Me.lblTypeRemote.Size = New System.Drawing.Size(292, 20)
        Me.lblTypeRemote.StopChangeEvent = True
        Me.lblTypeRemote.TabIndex = 1
        Me.lblTypeRemote.Text = "Type"
        Me.lblTypeRemote.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTypeRemote.TextIdent = ""
        Me.lblTypeRemote.TransparentBackground = True
        Me.lblTypeRemote.UnitNo = -1
        '
        'lblVersionRemote
        '
        Me.lblVersionRemote.BackColor = System.Drawing.SystemColors.Control
        Me.lblVersionRemote.DataIdent = ""
        Me.lblVersionRemote.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblVersionRemote.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblVersionRemote.Location = New System.Drawing.Point(175, 36)
        Me.lblVersionRemote.Name = "lblVersionRemote"
        Me.lblVersionRemote.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVersionRemote.RefreshWindow = Nothing
        Me.lblVersionRemote.Size = New System.Drawing.Size(292, 20)
        Me.lblVersionRemote.StopChangeEvent = True
        Me.lblVersionRemote.TabIndex = 3
        Me.lblVersionRemote.Text = "App Version"
        Me.lblVersionRemote.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVersionRemote.TextIdent = ""
        Me.lblVersionRemote.TransparentBackground = True
        Me.lblVersionRemote.UnitNo = -1
        '
        'pnlRemoteInfo
        '
        Me.pnlRemoteInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlRemoteInfo.BackColor = System.Drawing.SystemColors.Control
        Me.pnlRemoteInfo.Controls.Add(Me.pnlRemote)
        Me.pnlRemoteInfo.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlRemoteInfo.FrameWidth = 2
        Me.pnlRemoteInfo.Location = New System.Drawing.Point(15, 187)
        Me.pnlRemoteInfo.Name = "pnlRemoteInfo"
        Me.pnlRemoteInfo.Size = New System.Drawing.Size(485, 94)
        Me.pnlRemoteInfo.TabIndex = 1
        Me.pnlRemoteInfo.TextIdent = ""
        Me.pnlRemoteInfo.TitleColor = System.Drawing.Color.Black
        Me.pnlRemoteInfo.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlRemoteInfo.TitleText = "Remote"
        Me.pnlRemoteInfo.TransparentBackground = False
        '
        'pnlLocalInfo
        '
        Me.pnlLocalInfo.BackColor = System.Drawing.SystemColors.Control
        Me.pnlLocalInfo.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlLocalInfo.FrameWidth = 2
        Me.pnlLocalInfo.Location = New System.Drawing.Point(15, 15)
        Me.pnlLocalInfo.Name = "pnlLocalInfo"
        Me.pnlLocalInfo.Size = New System.Drawing.Size(485, 166)
        Me.pnlLocalInfo.TabIndex = 0
        Me.pnlLocalInfo.TextIdent = ""
        Me.pnlLocalInfo.TitleColor = System.Drawing.Color.Black
        Me.pnlLocalInfo.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlLocalInfo.TitleText = "Local"
        Me.pnlLocalInfo.TransparentBackground = False
        '
        'lblHardwareVersionLocal
        '
        Me.lblHardwareVersionLocal.BackColor = System.Drawing.SystemColors.Control
        Me.lblHardwareVersionLocal.DataIdent = ""
        Me.lblHardwareVersionLocal.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblHardwareVersionLocal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblHardwareVersionLocal.Location = New System.Drawing.Point(175, 108)
        Me.lblHardwareVersionLocal.Name = "lblHardwareVersionLocal"
        Me.lblHardwareVersionLocal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblHardwareVersionLocal.RefreshWindow = Nothing
        Me.lblHardwareVersionLocal.Size = New System.Drawing.Size(292, 20)
        Me.lblHardwareVersionLocal.StopChangeEvent = True
        Me.lblHardwareVersionLocal.TabIndex = 7
        Me.lblHardwareVersionLocal.Text = "Hardware Version"
        Me.lblHardwareVersionLocal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblHardwareVersionLocal.TextIdent = ""
        Me.lblHardwareVersionLocal.TransparentBackground = True
        Me.lblHardwareVersionLocal.UnitNo = -1
        '
        'lblHardwareVersionLocalTitle
        '
        Me.lblHardwareVersionLocalTitle.BackColor = System.Drawing.SystemColors.Control
        Me.lblHardwareVersionLocalTitle.DataIdent = ""
        Me.lblHardwareVersionLocalTitle.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblHardwareVersionLocalTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblHardwareVersionLocalTitle.Location = New System.Drawing.Point(0, 108)
        Me.lblHardwareVersionLocalTitle.Name = "lblHardwareVersionLocalTitle"
        Me.lblHardwareVersionLocalTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblHardwareVersionLocalTitle.RefreshWindow = Nothing
        Me.lblHardwareVersionLocalTitle.Size = New System.Drawing.Size(169, 20)
        Me.lblHardwareVersionLocalTitle.StopChangeEvent = True
        Me.lblHardwareVersionLocalTitle.TabIndex = 6
        Me.lblHardwareVersionLocalTitle.Text = "Hardware Version"
        Me.lblHardwareVersionLocalTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblHardwareVersionLocalTitle.TextIdent = ""
        Me.lblHardwareVersionLocalTitle.TransparentBackground = True
        Me.lblHardwareVersionLocalTitle.UnitNo = -1
        '
        'InformationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(514, 402)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlRemoteInfo)
        Me.Controls.Add(Me.pnlLocal)
        Me.Controls.Add(Me.btnCheckMem)
        Me.Controls.Add(Me.btnRunVersionup)
        Me.Controls.Add(Me.btnDriveInfo)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.pnlLocalInfo)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InformationForm"
        Me.Text = "InformationForm"
        Me.pnlLocal.ResumeLayout(False)
        Me.pnlRemote.ResumeLayout(False)
        Me.pnlRemoteInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTypeLocalTitle As FZ_CustomControl.LabelEx
    Friend WithEvents lblVersionLocalTitle As FZ_CustomControl.LabelEx
    Friend WithEvents btnClose As FZ_CustomControl.ImageButton
    Friend WithEvents lblTypeLocal As FZ_CustomControl.LabelEx
    Friend WithEvents lblVersionLocal As FZ_CustomControl.LabelEx
    Friend WithEvents btnDriveInfo As FZ_CustomControl.ImageButton
    Friend WithEvents lblOSVersionLocalTitle As FZ_CustomControl.LabelEx
    Friend WithEvents lblOSVersionLocal As FZ_CustomControl.LabelEx
    Friend WithEvents btnRunVersionup As FZ_CustomControl.ImageButton
    Friend WithEvents btnCheckMem As FZ_CustomControl.ImageButton
    Friend WithEvents pnlLocal As System.Windows.Forms.Panel
    Friend WithEvents pnlRemote As System.Windows.Forms.Panel
    Friend WithEvents lblTypeRemoteTitle As FZ_CustomControl.LabelEx
    Friend WithEvents lblVersionRemoteTitle As FZ_CustomControl.LabelEx
    Friend WithEvents lblTypeRemote As FZ_CustomControl.LabelEx
    Friend WithEvents lblVersionRemote As FZ_CustomControl.LabelEx
    Friend WithEvents pnlRemoteInfo As FZ_CustomControl.GroupPanel
    Friend WithEvents pnlLocalInfo As FZ_CustomControl.GroupPanel
    Friend WithEvents lblHardwareVersionLocal As FZ_CustomControl.LabelEx
    Friend WithEvents lblHardwareVersionLocalTitle As FZ_CustomControl.LabelEx
End Class
