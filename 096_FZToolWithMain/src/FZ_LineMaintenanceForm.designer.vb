Partial Class FZ_LineMaintenanceForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FZ_LineMaintenanceForm))
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupPanel9 = New FZ_CustomControl.GroupPanel
        Me.LabelEx24 = New FZ_CustomControl.LabelEx
        Me.LabelEx25 = New FZ_CustomControl.LabelEx
        Me.ValueSetControl2 = New FZ_CustomControl.ValueSetControl
        Me.GroupPanel10 = New FZ_CustomControl.GroupPanel
        Me.ImageButton18 = New FZ_CustomControl.ImageButton
        Me.ImageButton19 = New FZ_CustomControl.ImageButton
        Me.ImageButton20 = New FZ_CustomControl.ImageButton
        Me.ImageButton21 = New FZ_CustomControl.ImageButton
        Me.ImageButton22 = New FZ_CustomControl.ImageButton
        Me.ImageButton23 = New FZ_CustomControl.ImageButton
        Me.ImageButton24 = New FZ_CustomControl.ImageButton
        Me.ImageButton25 = New FZ_CustomControl.ImageButton
        Me.ImageButton26 = New FZ_CustomControl.ImageButton
        Me.ImageButton27 = New FZ_CustomControl.ImageButton
        Me.LabelEx26 = New FZ_CustomControl.LabelEx
        Me.ImageButton28 = New FZ_CustomControl.ImageButton
        Me.ImageButton29 = New FZ_CustomControl.ImageButton
        Me.ImageButton30 = New FZ_CustomControl.ImageButton
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupPanel11 = New FZ_CustomControl.GroupPanel
        Me.ImagePanel5 = New FZ_CustomControl.ImagePanel
        Me.LabelEx27 = New FZ_CustomControl.LabelEx
        Me.LabelEx28 = New FZ_CustomControl.LabelEx
        Me.LabelEx29 = New FZ_CustomControl.LabelEx
        Me.LabelEx30 = New FZ_CustomControl.LabelEx
        Me.LabelEx31 = New FZ_CustomControl.LabelEx
        Me.LabelEx32 = New FZ_CustomControl.LabelEx
        Me.LabelEx33 = New FZ_CustomControl.LabelEx
        Me.LabelEx34 = New FZ_CustomControl.LabelEx
        Me.ImagePanel6 = New FZ_CustomControl.ImagePanel
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.GroupPanel12 = New FZ_CustomControl.GroupPanel
        Me.ImagePanel7 = New FZ_CustomControl.ImagePanel
        Me.LabelEx35 = New FZ_CustomControl.LabelEx
        Me.LabelEx36 = New FZ_CustomControl.LabelEx
        Me.LabelEx37 = New FZ_CustomControl.LabelEx
        Me.LabelEx38 = New FZ_CustomControl.LabelEx
        Me.LabelEx39 = New FZ_CustomControl.LabelEx
        Me.LabelEx40 = New FZ_CustomControl.LabelEx
        Me.LabelEx41 = New FZ_CustomControl.LabelEx
        Me.LabelEx42 = New FZ_CustomControl.LabelEx
        Me.ImagePanel8 = New FZ_CustomControl.ImagePanel
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.GroupPanel13 = New FZ_CustomControl.GroupPanel
        Me.LabelEx43 = New FZ_CustomControl.LabelEx
        Me.ImageButton31 = New FZ_CustomControl.ImageButton
        Me.GroupPanel14 = New FZ_CustomControl.GroupPanel
        Me.LabelEx44 = New FZ_CustomControl.LabelEx
        Me.ImageButton32 = New FZ_CustomControl.ImageButton
        Me.GroupPanel15 = New FZ_CustomControl.GroupPanel
        Me.ImageButton33 = New FZ_CustomControl.ImageButton
        Me.FileDialog3 = New FZ_CustomControl.FileDialog
        Me.LabelEx45 = New FZ_CustomControl.LabelEx
        Me.GroupPanel16 = New FZ_CustomControl.GroupPanel
        Me.ImageButton34 = New FZ_CustomControl.ImageButton
        Me.FileDialog4 = New FZ_CustomControl.FileDialog
        Me.LabelEx46 = New FZ_CustomControl.LabelEx
        Me.ImageButton1 = New FZ_CustomControl.ImageButton
        Me.ImageButton2 = New FZ_CustomControl.ImageButton
        Me.ImageButton3 = New FZ_CustomControl.ImageButton
        Me.ImageButton4 = New FZ_CustomControl.ImageButton
        Me.SoftKeyboard21 = New FZ_CustomControl.SoftKeyboard2
        Me.LabelEx2 = New FZ_CustomControl.LabelEx
        Me.grpLineMaintenance = New FZ_CustomControl.GroupPanel
        Me.btnExcute = New FZ_CustomControl.ImageButton
        Me.btnReturn = New FZ_CustomControl.ImageButton
        Me.grpExplain = New FZ_CustomControl.GroupPanel
        Me.lblExplain = New FZ_CustomControl.LabelEx
        Me.grpAfterEdit = New FZ_CustomControl.GroupPanel
        Me.btnUndo = New FZ_CustomControl.ImageButton
        Me.btnClear = New FZ_CustomControl.ImageButton
        Me.btnPaste = New FZ_CustomControl.ImageButton
        Me.tvAfterEdit = New System.Windows.Forms.TreeView
        Me.chkDoMode = New System.Windows.Forms.CheckBox
        Me.grpBeforEdit = New FZ_CustomControl.GroupPanel
        Me.btnCopy = New FZ_CustomControl.ImageButton
        Me.tvBeforeEdit = New System.Windows.Forms.TreeView
        Me.lblTemplateName = New FZ_CustomControl.LabelEx
        Me.btnClose = New FZ_CustomControl.ImageButton
        Me.tmComfirmDlg = New System.Windows.Forms.Timer
        Me.TabPage5.SuspendLayout()
        Me.GroupPanel9.SuspendLayout()
        Me.GroupPanel10.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupPanel11.SuspendLayout()
        Me.ImagePanel5.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupPanel12.SuspendLayout()
        Me.ImagePanel7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupPanel13.SuspendLayout()
        Me.GroupPanel14.SuspendLayout()
        Me.GroupPanel15.SuspendLayout()
        Me.GroupPanel16.SuspendLayout()
        Me.grpLineMaintenance.SuspendLayout()
        Me.grpExplain.SuspendLayout()
        Me.grpAfterEdit.SuspendLayout()
        Me.grpBeforEdit.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupPanel9)
        Me.TabPage5.Controls.Add(Me.GroupPanel10)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1028, 642)
        Me.TabPage5.Text = "アカウント一覧"
        '
        'GroupPanel9
        '
        Me.GroupPanel9.Controls.Add(Me.LabelEx24)
        Me.GroupPanel9.Controls.Add(Me.LabelEx25)
        Me.GroupPanel9.Controls.Add(Me.ValueSetControl2)
        Me.GroupPanel9.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel9.FrameWidth = 2
        Me.GroupPanel9.Location = New System.Drawing.Point(640, 15)
        Me.GroupPanel9.Name = "GroupPanel9"
        Me.GroupPanel9.Size = New System.Drawing.Size(377, 72)
        Me.GroupPanel9.TextIdent = "NonOperationLogout"
        Me.GroupPanel9.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel9.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel9.TitleText = "無操作時ログアウト"
        Me.GroupPanel9.TransparentBackground = False
        '
        'LabelEx24
        '
        Me.LabelEx24.DataIdent = ""
        Me.LabelEx24.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx24.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx24.Location = New System.Drawing.Point(262, 34)
        Me.LabelEx24.Name = "LabelEx24"
        Me.LabelEx24.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx24.RefreshWindow = Nothing
        Me.LabelEx24.Size = New System.Drawing.Size(48, 20)
        Me.LabelEx24.StopChangeEvent = True
        Me.LabelEx24.TabIndex = 2
        Me.LabelEx24.Text = "分"
        Me.LabelEx24.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx24.TextIdent = "Minutes"
        Me.LabelEx24.TransparentBackground = True
        Me.LabelEx24.UnitNo = -1
        '
        'LabelEx25
        '
        Me.LabelEx25.DataIdent = ""
        Me.LabelEx25.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx25.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx25.Location = New System.Drawing.Point(13, 34)
        Me.LabelEx25.Name = "LabelEx25"
        Me.LabelEx25.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx25.RefreshWindow = Nothing
        Me.LabelEx25.Size = New System.Drawing.Size(105, 20)
        Me.LabelEx25.StopChangeEvent = True
        Me.LabelEx25.TabIndex = 1
        Me.LabelEx25.Text = "無操作時間 :"
        Me.LabelEx25.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx25.TextIdent = "NonOperationTime"
        Me.LabelEx25.TransparentBackground = True
        Me.LabelEx25.UnitNo = -1
        '
        'ValueSetControl2
        '
        Me.ValueSetControl2.AdjustMode = FZ_CustomControl.ARRAYSTYLE.AUTO_ADJUST
        Me.ValueSetControl2.DataIdent = ""
        Me.ValueSetControl2.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ValueSetControl2.DecimalDigits = 0
        Me.ValueSetControl2.Interval = 10
        Me.ValueSetControl2.Location = New System.Drawing.Point(124, 29)
        Me.ValueSetControl2.MaxValue = 999
        Me.ValueSetControl2.MinValue = 1
        Me.ValueSetControl2.Name = "ValueSetControl2"
        Me.ValueSetControl2.PushChange = 1
        Me.ValueSetControl2.PushMargin = 200
        Me.ValueSetControl2.RefreshWindow = Nothing
        Me.ValueSetControl2.Size = New System.Drawing.Size(132, 25)
        Me.ValueSetControl2.StopChangeEvent = True
        Me.ValueSetControl2.TabIndex = 0
        Me.ValueSetControl2.Text = "ValueSetControl1"
        Me.ValueSetControl2.TextIdent = ""
        Me.ValueSetControl2.TransparentBackground = True
        Me.ValueSetControl2.UnitNo = -1
        Me.ValueSetControl2.Value = 10
        '
        'GroupPanel10
        '
        Me.GroupPanel10.Controls.Add(Me.ImageButton18)
        Me.GroupPanel10.Controls.Add(Me.ImageButton19)
        Me.GroupPanel10.Controls.Add(Me.ImageButton20)
        Me.GroupPanel10.Controls.Add(Me.ImageButton21)
        Me.GroupPanel10.Controls.Add(Me.ImageButton22)
        Me.GroupPanel10.Controls.Add(Me.ImageButton23)
        Me.GroupPanel10.Controls.Add(Me.ImageButton24)
        Me.GroupPanel10.Controls.Add(Me.ImageButton25)
        Me.GroupPanel10.Controls.Add(Me.ImageButton26)
        Me.GroupPanel10.Controls.Add(Me.ImageButton27)
        Me.GroupPanel10.Controls.Add(Me.LabelEx26)
        Me.GroupPanel10.Controls.Add(Me.ImageButton28)
        Me.GroupPanel10.Controls.Add(Me.ImageButton29)
        Me.GroupPanel10.Controls.Add(Me.ImageButton30)
        Me.GroupPanel10.Controls.Add(Me.ListView2)
        Me.GroupPanel10.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel10.FrameWidth = 2
        Me.GroupPanel10.Location = New System.Drawing.Point(11, 15)
        Me.GroupPanel10.Name = "GroupPanel10"
        Me.GroupPanel10.Size = New System.Drawing.Size(623, 613)
        Me.GroupPanel10.TextIdent = "UserAccount"
        Me.GroupPanel10.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel10.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel10.TitleText = "ユーザーアカウント"
        Me.GroupPanel10.TransparentBackground = False
        '
        'ImageButton18
        '
        Me.ImageButton18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImageButton18.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton18.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton18.DataIdent = ""
        Me.ImageButton18.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton18.DropDownMenu = Nothing
        Me.ImageButton18.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton18.Icon = Nothing
        Me.ImageButton18.IconDisabled = Nothing
        Me.ImageButton18.ImageDisabled = Nothing
        Me.ImageButton18.ImageEnabledOFF = Nothing
        Me.ImageButton18.ImageEnabledON = Nothing
        Me.ImageButton18.Location = New System.Drawing.Point(388, 571)
        Me.ImageButton18.Name = "ImageButton18"
        Me.ImageButton18.RefreshWindow = Nothing
        Me.ImageButton18.Size = New System.Drawing.Size(110, 30)
        Me.ImageButton18.StopChangeEvent = True
        Me.ImageButton18.TabIndex = 27
        Me.ImageButton18.Text = "パスワード変更"
        Me.ImageButton18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton18.TextIdent = "ChangePassword"
        Me.ImageButton18.TransparentBackground = True
        Me.ImageButton18.UnitNo = -1
        '
        'ImageButton19
        '
        Me.ImageButton19.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton19.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton19.DataIdent = ""
        Me.ImageButton19.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton19.DropDownMenu = Nothing
        Me.ImageButton19.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton19.ForeColor = System.Drawing.Color.White
        Me.ImageButton19.Icon = Nothing
        Me.ImageButton19.IconDisabled = Nothing
        Me.ImageButton19.ImageDisabled = CType(resources.GetObject("ImageButton19.ImageDisabled"), System.Drawing.Image)
        Me.ImageButton19.ImageEnabledOFF = CType(resources.GetObject("ImageButton19.ImageEnabledOFF"), System.Drawing.Image)
        Me.ImageButton19.ImageEnabledON = CType(resources.GetObject("ImageButton19.ImageEnabledON"), System.Drawing.Image)
        Me.ImageButton19.Location = New System.Drawing.Point(115, 24)
        Me.ImageButton19.Name = "ImageButton19"
        Me.ImageButton19.RefreshWindow = Nothing
        Me.ImageButton19.Size = New System.Drawing.Size(49, 30)
        Me.ImageButton19.StopChangeEvent = True
        Me.ImageButton19.TabIndex = 26
        Me.ImageButton19.Text = "すべて"
        Me.ImageButton19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton19.TextIdent = "AllGroup"
        Me.ImageButton19.TransparentBackground = False
        Me.ImageButton19.UnitNo = -1
        '
        'ImageButton20
        '
        Me.ImageButton20.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton20.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton20.DataIdent = ""
        Me.ImageButton20.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton20.DropDownMenu = Nothing
        Me.ImageButton20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton20.ForeColor = System.Drawing.Color.White
        Me.ImageButton20.Icon = Nothing
        Me.ImageButton20.IconDisabled = Nothing
        Me.ImageButton20.ImageDisabled = CType(resources.GetObject("ImageButton20.ImageDisabled"), System.Drawing.Image)
        Me.ImageButton20.ImageEnabledOFF = CType(resources.GetObject("ImageButton20.ImageEnabledOFF"), System.Drawing.Image)
        Me.ImageButton20.ImageEnabledON = CType(resources.GetObject("ImageButton20.ImageEnabledON"), System.Drawing.Image)
        Me.ImageButton20.Location = New System.Drawing.Point(504, 24)
        Me.ImageButton20.Name = "ImageButton20"
        Me.ImageButton20.RefreshWindow = Nothing
        Me.ImageButton20.Size = New System.Drawing.Size(40, 30)
        Me.ImageButton20.StopChangeEvent = True
        Me.ImageButton20.TabIndex = 25
        Me.ImageButton20.Tag = "7"
        Me.ImageButton20.Text = "UG7"
        Me.ImageButton20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton20.TextIdent = ""
        Me.ImageButton20.TransparentBackground = False
        Me.ImageButton20.UnitNo = -1
        '
        'ImageButton21
        '
        Me.ImageButton21.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton21.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton21.DataIdent = ""
        Me.ImageButton21.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton21.DropDownMenu = Nothing
        Me.ImageButton21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton21.ForeColor = System.Drawing.Color.White
        Me.ImageButton21.Icon = Nothing
        Me.ImageButton21.IconDisabled = Nothing
        Me.ImageButton21.ImageDisabled = CType(resources.GetObject("ImageButton21.ImageDisabled"), System.Drawing.Image)
        Me.ImageButton21.ImageEnabledOFF = CType(resources.GetObject("ImageButton21.ImageEnabledOFF"), System.Drawing.Image)
        Me.ImageButton21.ImageEnabledON = CType(resources.GetObject("ImageButton21.ImageEnabledON"), System.Drawing.Image)
        Me.ImageButton21.Location = New System.Drawing.Point(458, 24)
        Me.ImageButton21.Name = "ImageButton21"
        Me.ImageButton21.RefreshWindow = Nothing
        Me.ImageButton21.Size = New System.Drawing.Size(40, 30)
        Me.ImageButton21.StopChangeEvent = True
        Me.ImageButton21.TabIndex = 24
        Me.ImageButton21.Tag = "6"
        Me.ImageButton21.Text = "UG6"
        Me.ImageButton21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton21.TextIdent = ""
        Me.ImageButton21.TransparentBackground = False
        Me.ImageButton21.UnitNo = -1
        '
        'ImageButton22
        '
        Me.ImageButton22.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton22.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton22.DataIdent = ""
        Me.ImageButton22.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton22.DropDownMenu = Nothing
        Me.ImageButton22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton22.ForeColor = System.Drawing.Color.White
        Me.ImageButton22.Icon = Nothing
        Me.ImageButton22.IconDisabled = Nothing
        Me.ImageButton22.ImageDisabled = CType(resources.GetObject("ImageButton22.ImageDisabled"), System.Drawing.Image)
        Me.ImageButton22.ImageEnabledOFF = CType(resources.GetObject("ImageButton22.ImageEnabledOFF"), System.Drawing.Image)
        Me.ImageButton22.ImageEnabledON = CType(resources.GetObject("ImageButton22.ImageEnabledON"), System.Drawing.Image)
        Me.ImageButton22.Location = New System.Drawing.Point(412, 24)
        Me.ImageButton22.Name = "ImageButton22"
        Me.ImageButton22.RefreshWindow = Nothing
        Me.ImageButton22.Size = New System.Drawing.Size(40, 30)
        Me.ImageButton22.StopChangeEvent = True
        Me.ImageButton22.TabIndex = 23
        Me.ImageButton22.Tag = "5"
        Me.ImageButton22.Text = "UG5"
        Me.ImageButton22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton22.TextIdent = ""
        Me.ImageButton22.TransparentBackground = False
        Me.ImageButton22.UnitNo = -1
        '
        'ImageButton23
        '
        Me.ImageButton23.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton23.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton23.DataIdent = ""
        Me.ImageButton23.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton23.DropDownMenu = Nothing
        Me.ImageButton23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton23.ForeColor = System.Drawing.Color.White
        Me.ImageButton23.Icon = Nothing
        Me.ImageButton23.IconDisabled = Nothing
        Me.ImageButton23.ImageDisabled = CType(resources.GetObject("ImageButton23.ImageDisabled"), System.Drawing.Image)
        Me.ImageButton23.ImageEnabledOFF = CType(resources.GetObject("ImageButton23.ImageEnabledOFF"), System.Drawing.Image)
        Me.ImageButton23.ImageEnabledON = CType(resources.GetObject("ImageButton23.ImageEnabledON"), System.Drawing.Image)
        Me.ImageButton23.Location = New System.Drawing.Point(366, 24)
        Me.ImageButton23.Name = "ImageButton23"
        Me.ImageButton23.RefreshWindow = Nothing
        Me.ImageButton23.Size = New System.Drawing.Size(40, 30)
        Me.ImageButton23.StopChangeEvent = True
        Me.ImageButton23.TabIndex = 22
        Me.ImageButton23.Tag = "4"
        Me.ImageButton23.Text = "UG4"
        Me.ImageButton23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton23.TextIdent = ""
        Me.ImageButton23.TransparentBackground = False
        Me.ImageButton23.UnitNo = -1
        '
        'ImageButton24
        '
        Me.ImageButton24.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton24.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton24.DataIdent = ""
        Me.ImageButton24.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton24.DropDownMenu = Nothing
        Me.ImageButton24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton24.ForeColor = System.Drawing.Color.White
        Me.ImageButton24.Icon = Nothing
        Me.ImageButton24.IconDisabled = Nothing
        Me.ImageButton24.ImageDisabled = CType(resources.GetObject("ImageButton24.ImageDisabled"), System.Drawing.Image)
        Me.ImageButton24.ImageEnabledOFF = CType(resources.GetObject("ImageButton24.ImageEnabledOFF"), System.Drawing.Image)
        Me.ImageButton24.ImageEnabledON = CType(resources.GetObject("ImageButton24.ImageEnabledON"), System.Drawing.Image)
        Me.ImageButton24.Location = New System.Drawing.Point(320, 24)
        Me.ImageButton24.Name = "ImageButton24"
        Me.ImageButton24.RefreshWindow = Nothing
        Me.ImageButton24.Size = New System.Drawing.Size(40, 30)
        Me.ImageButton24.StopChangeEvent = True
        Me.ImageButton24.TabIndex = 21
        Me.ImageButton24.Tag = "3"
        Me.ImageButton24.Text = "UG3"
        Me.ImageButton24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton24.TextIdent = ""
        Me.ImageButton24.TransparentBackground = False
        Me.ImageButton24.UnitNo = -1
        '
        'ImageButton25
        '
        Me.ImageButton25.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton25.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton25.DataIdent = ""
        Me.ImageButton25.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton25.DropDownMenu = Nothing
        Me.ImageButton25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton25.ForeColor = System.Drawing.Color.White
        Me.ImageButton25.Icon = Nothing
        Me.ImageButton25.IconDisabled = Nothing
        Me.ImageButton25.ImageDisabled = CType(resources.GetObject("ImageButton25.ImageDisabled"), System.Drawing.Image)
        Me.ImageButton25.ImageEnabledOFF = CType(resources.GetObject("ImageButton25.ImageEnabledOFF"), System.Drawing.Image)
        Me.ImageButton25.ImageEnabledON = CType(resources.GetObject("ImageButton25.ImageEnabledON"), System.Drawing.Image)
        Me.ImageButton25.Location = New System.Drawing.Point(274, 24)
        Me.ImageButton25.Name = "ImageButton25"
        Me.ImageButton25.RefreshWindow = Nothing
        Me.ImageButton25.Size = New System.Drawing.Size(40, 30)
        Me.ImageButton25.StopChangeEvent = True
        Me.ImageButton25.TabIndex = 20
        Me.ImageButton25.Tag = "2"
        Me.ImageButton25.Text = "UG2"
        Me.ImageButton25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton25.TextIdent = ""
        Me.ImageButton25.TransparentBackground = False
        Me.ImageButton25.UnitNo = -1
        '
        'ImageButton26
        '
        Me.ImageButton26.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton26.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton26.DataIdent = ""
        Me.ImageButton26.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton26.DropDownMenu = Nothing
        Me.ImageButton26.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton26.ForeColor = System.Drawing.Color.White
        Me.ImageButton26.Icon = Nothing
        Me.ImageButton26.IconDisabled = Nothing
        Me.ImageButton26.ImageDisabled = CType(resources.GetObject("ImageButton26.ImageDisabled"), System.Drawing.Image)
        Me.ImageButton26.ImageEnabledOFF = CType(resources.GetObject("ImageButton26.ImageEnabledOFF"), System.Drawing.Image)
        Me.ImageButton26.ImageEnabledON = CType(resources.GetObject("ImageButton26.ImageEnabledON"), System.Drawing.Image)
        Me.ImageButton26.Location = New System.Drawing.Point(228, 24)
        Me.ImageButton26.Name = "ImageButton26"
        Me.ImageButton26.RefreshWindow = Nothing
        Me.ImageButton26.Size = New System.Drawing.Size(40, 30)
        Me.ImageButton26.StopChangeEvent = True
        Me.ImageButton26.TabIndex = 19
        Me.ImageButton26.Tag = "1"
        Me.ImageButton26.Text = "UG1"
        Me.ImageButton26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton26.TextIdent = ""
        Me.ImageButton26.TransparentBackground = False
        Me.ImageButton26.UnitNo = -1
        '
        'ImageButton27
        '
        Me.ImageButton27.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton27.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton27.DataIdent = ""
        Me.ImageButton27.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton27.DropDownMenu = Nothing
        Me.ImageButton27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton27.ForeColor = System.Drawing.Color.White
        Me.ImageButton27.Icon = Nothing
        Me.ImageButton27.IconDisabled = Nothing
        Me.ImageButton27.ImageDisabled = CType(resources.GetObject("ImageButton27.ImageDisabled"), System.Drawing.Image)
        Me.ImageButton27.ImageEnabledOFF = CType(resources.GetObject("ImageButton27.ImageEnabledOFF"), System.Drawing.Image)
        Me.ImageButton27.ImageEnabledON = CType(resources.GetObject("ImageButton27.ImageEnabledON"), System.Drawing.Image)
        Me.ImageButton27.Location = New System.Drawing.Point(182, 24)
        Me.ImageButton27.Name = "ImageButton27"
        Me.ImageButton27.RefreshWindow = Nothing
        Me.ImageButton27.Size = New System.Drawing.Size(40, 30)
        Me.ImageButton27.StopChangeEvent = True
        Me.ImageButton27.TabIndex = 18
        Me.ImageButton27.Tag = "0"
        Me.ImageButton27.Text = "UG0"
        Me.ImageButton27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton27.TextIdent = ""
        Me.ImageButton27.TransparentBackground = False
        Me.ImageButton27.UnitNo = -1
        '
        'LabelEx26
        '
        Me.LabelEx26.DataIdent = ""
        Me.LabelEx26.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx26.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx26.Location = New System.Drawing.Point(7, 33)
        Me.LabelEx26.Name = "LabelEx26"
        Me.LabelEx26.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx26.RefreshWindow = Nothing
        Me.LabelEx26.Size = New System.Drawing.Size(102, 19)
        Me.LabelEx26.StopChangeEvent = True
        Me.LabelEx26.TabIndex = 6
        Me.LabelEx26.Text = "表示グループ："
        Me.LabelEx26.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx26.TextIdent = "GroupFilter"
        Me.LabelEx26.TransparentBackground = True
        Me.LabelEx26.UnitNo = -1
        '
        'ImageButton28
        '
        Me.ImageButton28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImageButton28.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton28.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton28.DataIdent = ""
        Me.ImageButton28.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton28.DropDownMenu = Nothing
        Me.ImageButton28.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton28.Icon = Nothing
        Me.ImageButton28.IconDisabled = Nothing
        Me.ImageButton28.ImageDisabled = Nothing
        Me.ImageButton28.ImageEnabledOFF = Nothing
        Me.ImageButton28.ImageEnabledON = Nothing
        Me.ImageButton28.Location = New System.Drawing.Point(504, 571)
        Me.ImageButton28.Name = "ImageButton28"
        Me.ImageButton28.RefreshWindow = Nothing
        Me.ImageButton28.Size = New System.Drawing.Size(100, 30)
        Me.ImageButton28.StopChangeEvent = True
        Me.ImageButton28.TabIndex = 3
        Me.ImageButton28.Text = "ユーザー削除"
        Me.ImageButton28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton28.TextIdent = "DeleteUser"
        Me.ImageButton28.TransparentBackground = True
        Me.ImageButton28.UnitNo = -1
        '
        'ImageButton29
        '
        Me.ImageButton29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImageButton29.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton29.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton29.DataIdent = ""
        Me.ImageButton29.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton29.DropDownMenu = Nothing
        Me.ImageButton29.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton29.Icon = Nothing
        Me.ImageButton29.IconDisabled = Nothing
        Me.ImageButton29.ImageDisabled = Nothing
        Me.ImageButton29.ImageEnabledOFF = Nothing
        Me.ImageButton29.ImageEnabledON = Nothing
        Me.ImageButton29.Location = New System.Drawing.Point(282, 571)
        Me.ImageButton29.Name = "ImageButton29"
        Me.ImageButton29.RefreshWindow = Nothing
        Me.ImageButton29.Size = New System.Drawing.Size(100, 30)
        Me.ImageButton29.StopChangeEvent = True
        Me.ImageButton29.TabIndex = 2
        Me.ImageButton29.Text = "グループ変更"
        Me.ImageButton29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton29.TextIdent = "ChangeGroup"
        Me.ImageButton29.TransparentBackground = True
        Me.ImageButton29.UnitNo = -1
        '
        'ImageButton30
        '
        Me.ImageButton30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImageButton30.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton30.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton30.DataIdent = ""
        Me.ImageButton30.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton30.DropDownMenu = Nothing
        Me.ImageButton30.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton30.Icon = Nothing
        Me.ImageButton30.IconDisabled = Nothing
        Me.ImageButton30.ImageDisabled = Nothing
        Me.ImageButton30.ImageEnabledOFF = Nothing
        Me.ImageButton30.ImageEnabledON = Nothing
        Me.ImageButton30.Location = New System.Drawing.Point(176, 571)
        Me.ImageButton30.Name = "ImageButton30"
        Me.ImageButton30.RefreshWindow = Nothing
        Me.ImageButton30.Size = New System.Drawing.Size(100, 30)
        Me.ImageButton30.StopChangeEvent = True
        Me.ImageButton30.TabIndex = 1
        Me.ImageButton30.Text = "ユーザー追加"
        Me.ImageButton30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton30.TextIdent = "AddUser"
        Me.ImageButton30.TransparentBackground = True
        Me.ImageButton30.UnitNo = -1
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListView2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ListView2.FullRowSelect = True
        Me.ListView2.Location = New System.Drawing.Point(20, 65)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(584, 500)
        Me.ListView2.TabIndex = 0
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupPanel11)
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1028, 642)
        Me.TabPage6.Text = "レイアウト制限"
        '
        'GroupPanel11
        '
        Me.GroupPanel11.Controls.Add(Me.ImagePanel5)
        Me.GroupPanel11.Controls.Add(Me.ImagePanel6)
        Me.GroupPanel11.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel11.FrameWidth = 2
        Me.GroupPanel11.Location = New System.Drawing.Point(11, 15)
        Me.GroupPanel11.Name = "GroupPanel11"
        Me.GroupPanel11.Size = New System.Drawing.Size(820, 613)
        Me.GroupPanel11.TextIdent = "LayoutLimitation"
        Me.GroupPanel11.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel11.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel11.TitleText = "レイアウト制限"
        Me.GroupPanel11.TransparentBackground = False
        '
        'ImagePanel5
        '
        Me.ImagePanel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImagePanel5.BorderColor = System.Drawing.Color.Empty
        Me.ImagePanel5.Controls.Add(Me.LabelEx27)
        Me.ImagePanel5.Controls.Add(Me.LabelEx28)
        Me.ImagePanel5.Controls.Add(Me.LabelEx29)
        Me.ImagePanel5.Controls.Add(Me.LabelEx30)
        Me.ImagePanel5.Controls.Add(Me.LabelEx31)
        Me.ImagePanel5.Controls.Add(Me.LabelEx32)
        Me.ImagePanel5.Controls.Add(Me.LabelEx33)
        Me.ImagePanel5.Controls.Add(Me.LabelEx34)
        Me.ImagePanel5.ImageDrawMode = FZ_CustomControl.DrawMode.BILINEAR
        Me.ImagePanel5.Location = New System.Drawing.Point(3, 21)
        Me.ImagePanel5.Name = "ImagePanel5"
        Me.ImagePanel5.PanelImage = Nothing
        Me.ImagePanel5.Size = New System.Drawing.Size(814, 22)
        Me.ImagePanel5.TransparentBackground = True
        '
        'LabelEx27
        '
        Me.LabelEx27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelEx27.DataIdent = ""
        Me.LabelEx27.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx27.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx27.Location = New System.Drawing.Point(758, 3)
        Me.LabelEx27.Name = "LabelEx27"
        Me.LabelEx27.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx27.RefreshWindow = Nothing
        Me.LabelEx27.Size = New System.Drawing.Size(31, 21)
        Me.LabelEx27.StopChangeEvent = True
        Me.LabelEx27.TabIndex = 200
        Me.LabelEx27.Text = "UG7"
        Me.LabelEx27.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx27.TextIdent = ""
        Me.LabelEx27.TransparentBackground = True
        Me.LabelEx27.UnitNo = -1
        '
        'LabelEx28
        '
        Me.LabelEx28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelEx28.DataIdent = ""
        Me.LabelEx28.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx28.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx28.Location = New System.Drawing.Point(593, 3)
        Me.LabelEx28.Name = "LabelEx28"
        Me.LabelEx28.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx28.RefreshWindow = Nothing
        Me.LabelEx28.Size = New System.Drawing.Size(31, 21)
        Me.LabelEx28.StopChangeEvent = True
        Me.LabelEx28.TabIndex = 197
        Me.LabelEx28.Text = "UG4"
        Me.LabelEx28.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx28.TextIdent = ""
        Me.LabelEx28.TransparentBackground = True
        Me.LabelEx28.UnitNo = -1
        '
        'LabelEx29
        '
        Me.LabelEx29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelEx29.DataIdent = ""
        Me.LabelEx29.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx29.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx29.Location = New System.Drawing.Point(483, 3)
        Me.LabelEx29.Name = "LabelEx29"
        Me.LabelEx29.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx29.RefreshWindow = Nothing
        Me.LabelEx29.Size = New System.Drawing.Size(31, 21)
        Me.LabelEx29.StopChangeEvent = True
        Me.LabelEx29.TabIndex = 195
        Me.LabelEx29.Text = "UG2"
        Me.LabelEx29.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx29.TextIdent = ""
        Me.LabelEx29.TransparentBackground = True
        Me.LabelEx29.UnitNo = -1
        '
        'LabelEx30
        '
        Me.LabelEx30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelEx30.DataIdent = ""
        Me.LabelEx30.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx30.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx30.Location = New System.Drawing.Point(703, 3)
        Me.LabelEx30.Name = "LabelEx30"
        Me.LabelEx30.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx30.RefreshWindow = Nothing
        Me.LabelEx30.Size = New System.Drawing.Size(31, 21)
        Me.LabelEx30.StopChangeEvent = True
        Me.LabelEx30.TabIndex = 199
        Me.LabelEx30.Text = "UG6"
        Me.LabelEx30.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx30.TextIdent = ""
        Me.LabelEx30.TransparentBackground = True
        Me.LabelEx30.UnitNo = -1
        '
        'LabelEx31
        '
        Me.LabelEx31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelEx31.DataIdent = ""
        Me.LabelEx31.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx31.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx31.Location = New System.Drawing.Point(428, 3)
        Me.LabelEx31.Name = "LabelEx31"
        Me.LabelEx31.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx31.RefreshWindow = Nothing
        Me.LabelEx31.Size = New System.Drawing.Size(31, 21)
        Me.LabelEx31.StopChangeEvent = True
        Me.LabelEx31.TabIndex = 194
        Me.LabelEx31.Text = "UG1"
        Me.LabelEx31.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx31.TextIdent = ""
        Me.LabelEx31.TransparentBackground = True
        Me.LabelEx31.UnitNo = -1
        '
        'LabelEx32
        '
        Me.LabelEx32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelEx32.DataIdent = ""
        Me.LabelEx32.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx32.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx32.Location = New System.Drawing.Point(538, 3)
        Me.LabelEx32.Name = "LabelEx32"
        Me.LabelEx32.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx32.RefreshWindow = Nothing
        Me.LabelEx32.Size = New System.Drawing.Size(31, 21)
        Me.LabelEx32.StopChangeEvent = True
        Me.LabelEx32.TabIndex = 196
        Me.LabelEx32.Text = "UG3"
        Me.LabelEx32.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx32.TextIdent = ""
        Me.LabelEx32.TransparentBackground = True
        Me.LabelEx32.UnitNo = -1
        '
        'LabelEx33
        '
        Me.LabelEx33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelEx33.DataIdent = ""
        Me.LabelEx33.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx33.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx33.Location = New System.Drawing.Point(373, 3)
        Me.LabelEx33.Name = "LabelEx33"
        Me.LabelEx33.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx33.RefreshWindow = Nothing
        Me.LabelEx33.Size = New System.Drawing.Size(31, 21)
        Me.LabelEx33.StopChangeEvent = True
        Me.LabelEx33.TabIndex = 193
        Me.LabelEx33.Text = "UG0"
        Me.LabelEx33.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx33.TextIdent = ""
        Me.LabelEx33.TransparentBackground = True
        Me.LabelEx33.UnitNo = -1
        '
        'LabelEx34
        '
        Me.LabelEx34.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelEx34.DataIdent = ""
        Me.LabelEx34.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx34.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx34.Location = New System.Drawing.Point(648, 3)
        Me.LabelEx34.Name = "LabelEx34"
        Me.LabelEx34.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx34.RefreshWindow = Nothing
        Me.LabelEx34.Size = New System.Drawing.Size(31, 21)
        Me.LabelEx34.StopChangeEvent = True
        Me.LabelEx34.TabIndex = 198
        Me.LabelEx34.Text = "UG5"
        Me.LabelEx34.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx34.TextIdent = ""
        Me.LabelEx34.TransparentBackground = True
        Me.LabelEx34.UnitNo = -1
        '
        'ImagePanel6
        '
        Me.ImagePanel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ImagePanel6.AutoScrollMargin = New System.Drawing.Size(0, 20)
        Me.ImagePanel6.BorderColor = System.Drawing.Color.Empty
        Me.ImagePanel6.ImageDrawMode = FZ_CustomControl.DrawMode.BILINEAR
        Me.ImagePanel6.Location = New System.Drawing.Point(3, 42)
        Me.ImagePanel6.Name = "ImagePanel6"
        Me.ImagePanel6.PanelImage = Nothing
        Me.ImagePanel6.Size = New System.Drawing.Size(814, 568)
        Me.ImagePanel6.TransparentBackground = True
        '
        'TabPage7
        '
        Me.TabPage7.AutoScroll = True
        Me.TabPage7.Controls.Add(Me.GroupPanel12)
        Me.TabPage7.Location = New System.Drawing.Point(4, 23)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(1028, 642)
        Me.TabPage7.Text = "操作制限"
        '
        'GroupPanel12
        '
        Me.GroupPanel12.Controls.Add(Me.ImagePanel7)
        Me.GroupPanel12.Controls.Add(Me.ImagePanel8)
        Me.GroupPanel12.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel12.FrameWidth = 2
        Me.GroupPanel12.Location = New System.Drawing.Point(11, 15)
        Me.GroupPanel12.Name = "GroupPanel12"
        Me.GroupPanel12.Size = New System.Drawing.Size(820, 613)
        Me.GroupPanel12.TextIdent = "OperationLimitation"
        Me.GroupPanel12.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel12.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel12.TitleText = "操作制限"
        Me.GroupPanel12.TransparentBackground = False
        '
        'ImagePanel7
        '
        Me.ImagePanel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImagePanel7.BorderColor = System.Drawing.Color.Empty
        Me.ImagePanel7.Controls.Add(Me.LabelEx35)
        Me.ImagePanel7.Controls.Add(Me.LabelEx36)
        Me.ImagePanel7.Controls.Add(Me.LabelEx37)
        Me.ImagePanel7.Controls.Add(Me.LabelEx38)
        Me.ImagePanel7.Controls.Add(Me.LabelEx39)
        Me.ImagePanel7.Controls.Add(Me.LabelEx40)
        Me.ImagePanel7.Controls.Add(Me.LabelEx41)
        Me.ImagePanel7.Controls.Add(Me.LabelEx42)
        Me.ImagePanel7.ImageDrawMode = FZ_CustomControl.DrawMode.BILINEAR
        Me.ImagePanel7.Location = New System.Drawing.Point(3, 21)
        Me.ImagePanel7.Name = "ImagePanel7"
        Me.ImagePanel7.PanelImage = Nothing
        Me.ImagePanel7.Size = New System.Drawing.Size(814, 22)
        Me.ImagePanel7.TransparentBackground = True
        '
        'LabelEx35
        '
        Me.LabelEx35.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelEx35.DataIdent = ""
        Me.LabelEx35.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx35.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx35.Location = New System.Drawing.Point(758, 3)
        Me.LabelEx35.Name = "LabelEx35"
        Me.LabelEx35.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx35.RefreshWindow = Nothing
        Me.LabelEx35.Size = New System.Drawing.Size(31, 21)
        Me.LabelEx35.StopChangeEvent = True
        Me.LabelEx35.TabIndex = 200
        Me.LabelEx35.Text = "UG7"
        Me.LabelEx35.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx35.TextIdent = ""
        Me.LabelEx35.TransparentBackground = True
        Me.LabelEx35.UnitNo = -1
        '
        'LabelEx36
        '
        Me.LabelEx36.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelEx36.DataIdent = ""
        Me.LabelEx36.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx36.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx36.Location = New System.Drawing.Point(593, 3)
        Me.LabelEx36.Name = "LabelEx36"
        Me.LabelEx36.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx36.RefreshWindow = Nothing
        Me.LabelEx36.Size = New System.Drawing.Size(31, 21)
        Me.LabelEx36.StopChangeEvent = True
        Me.LabelEx36.TabIndex = 197
        Me.LabelEx36.Text = "UG4"
        Me.LabelEx36.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx36.TextIdent = ""
        Me.LabelEx36.TransparentBackground = True
        Me.LabelEx36.UnitNo = -1
        '
        'LabelEx37
        '
        Me.LabelEx37.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelEx37.DataIdent = ""
        Me.LabelEx37.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx37.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx37.Location = New System.Drawing.Point(483, 3)
        Me.LabelEx37.Name = "LabelEx37"
        Me.LabelEx37.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx37.RefreshWindow = Nothing
        Me.LabelEx37.Size = New System.Drawing.Size(31, 21)
        Me.LabelEx37.StopChangeEvent = True
        Me.LabelEx37.TabIndex = 195
        Me.LabelEx37.Text = "UG2"
        Me.LabelEx37.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx37.TextIdent = ""
        Me.LabelEx37.TransparentBackground = True
        Me.LabelEx37.UnitNo = -1
        '
        'LabelEx38
        '
        Me.LabelEx38.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelEx38.DataIdent = ""
        Me.LabelEx38.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx38.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx38.Location = New System.Drawing.Point(703, 3)
        Me.LabelEx38.Name = "LabelEx38"
        Me.LabelEx38.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx38.RefreshWindow = Nothing
        Me.LabelEx38.Size = New System.Drawing.Size(31, 21)
        Me.LabelEx38.StopChangeEvent = True
        Me.LabelEx38.TabIndex = 199
        Me.LabelEx38.Text = "UG6"
        Me.LabelEx38.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx38.TextIdent = ""
        Me.LabelEx38.TransparentBackground = True
        Me.LabelEx38.UnitNo = -1
        '
        'LabelEx39
        '
        Me.LabelEx39.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelEx39.DataIdent = ""
        Me.LabelEx39.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx39.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx39.Location = New System.Drawing.Point(428, 3)
        Me.LabelEx39.Name = "LabelEx39"
        Me.LabelEx39.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx39.RefreshWindow = Nothing
        Me.LabelEx39.Size = New System.Drawing.Size(31, 21)
        Me.LabelEx39.StopChangeEvent = True
        Me.LabelEx39.TabIndex = 194
        Me.LabelEx39.Text = "UG1"
        Me.LabelEx39.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx39.TextIdent = ""
        Me.LabelEx39.TransparentBackground = True
        Me.LabelEx39.UnitNo = -1
        '
        'LabelEx40
        '
        Me.LabelEx40.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelEx40.DataIdent = ""
        Me.LabelEx40.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx40.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx40.Location = New System.Drawing.Point(538, 3)
        Me.LabelEx40.Name = "LabelEx40"
        Me.LabelEx40.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx40.RefreshWindow = Nothing
        Me.LabelEx40.Size = New System.Drawing.Size(31, 21)
        Me.LabelEx40.StopChangeEvent = True
        Me.LabelEx40.TabIndex = 196
        Me.LabelEx40.Text = "UG3"
        Me.LabelEx40.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx40.TextIdent = ""
        Me.LabelEx40.TransparentBackground = True
        Me.LabelEx40.UnitNo = -1
        '
        'LabelEx41
        '
        Me.LabelEx41.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelEx41.DataIdent = ""
        Me.LabelEx41.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx41.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx41.Location = New System.Drawing.Point(373, 3)
        Me.LabelEx41.Name = "LabelEx41"
        Me.LabelEx41.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx41.RefreshWindow = Nothing
        Me.LabelEx41.Size = New System.Drawing.Size(31, 21)
        Me.LabelEx41.StopChangeEvent = True
        Me.LabelEx41.TabIndex = 193
        Me.LabelEx41.Text = "UG0"
        Me.LabelEx41.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx41.TextIdent = ""
        Me.LabelEx41.TransparentBackground = True
        Me.LabelEx41.UnitNo = -1
        '
        'LabelEx42
        '
        Me.LabelEx42.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelEx42.DataIdent = ""
        Me.LabelEx42.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx42.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx42.Location = New System.Drawing.Point(648, 3)
        Me.LabelEx42.Name = "LabelEx42"
        Me.LabelEx42.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx42.RefreshWindow = Nothing
        Me.LabelEx42.Size = New System.Drawing.Size(31, 21)
        Me.LabelEx42.StopChangeEvent = True
        Me.LabelEx42.TabIndex = 198
        Me.LabelEx42.Text = "UG5"
        Me.LabelEx42.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx42.TextIdent = ""
        Me.LabelEx42.TransparentBackground = True
        Me.LabelEx42.UnitNo = -1
        '
        'ImagePanel8
        '
        Me.ImagePanel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ImagePanel8.AutoScrollMargin = New System.Drawing.Size(0, 20)
        Me.ImagePanel8.BorderColor = System.Drawing.Color.Empty
        Me.ImagePanel8.ImageDrawMode = FZ_CustomControl.DrawMode.BILINEAR
        Me.ImagePanel8.Location = New System.Drawing.Point(3, 42)
        Me.ImagePanel8.Name = "ImagePanel8"
        Me.ImagePanel8.PanelImage = Nothing
        Me.ImagePanel8.Size = New System.Drawing.Size(814, 568)
        Me.ImagePanel8.TransparentBackground = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.GroupPanel13)
        Me.TabPage8.Controls.Add(Me.GroupPanel14)
        Me.TabPage8.Controls.Add(Me.GroupPanel15)
        Me.TabPage8.Controls.Add(Me.GroupPanel16)
        Me.TabPage8.Location = New System.Drawing.Point(4, 23)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(1028, 642)
        Me.TabPage8.Text = "設定データ"
        '
        'GroupPanel13
        '
        Me.GroupPanel13.Controls.Add(Me.LabelEx43)
        Me.GroupPanel13.Controls.Add(Me.ImageButton31)
        Me.GroupPanel13.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel13.FrameWidth = 2
        Me.GroupPanel13.Location = New System.Drawing.Point(11, 383)
        Me.GroupPanel13.Name = "GroupPanel13"
        Me.GroupPanel13.Size = New System.Drawing.Size(623, 86)
        Me.GroupPanel13.TextIdent = "SecurityConvert"
        Me.GroupPanel13.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel13.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel13.TitleText = "旧セキュリティ設定の移行"
        Me.GroupPanel13.TransparentBackground = False
        '
        'LabelEx43
        '
        Me.LabelEx43.DataIdent = ""
        Me.LabelEx43.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx43.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx43.ForeColor = System.Drawing.Color.Red
        Me.LabelEx43.Location = New System.Drawing.Point(23, 37)
        Me.LabelEx43.Name = "LabelEx43"
        Me.LabelEx43.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx43.RefreshWindow = Nothing
        Me.LabelEx43.Size = New System.Drawing.Size(468, 19)
        Me.LabelEx43.StopChangeEvent = True
        Me.LabelEx43.TabIndex = 30
        Me.LabelEx43.Text = "現在のセキュリティ設定に上書きされます。ご注意ください。"
        Me.LabelEx43.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx43.TextIdent = "ConvertWarningMessage"
        Me.LabelEx43.TransparentBackground = True
        Me.LabelEx43.UnitNo = -1
        '
        'ImageButton31
        '
        Me.ImageButton31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImageButton31.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton31.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton31.DataIdent = ""
        Me.ImageButton31.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton31.DropDownMenu = Nothing
        Me.ImageButton31.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton31.Icon = Nothing
        Me.ImageButton31.IconDisabled = Nothing
        Me.ImageButton31.ImageDisabled = CType(resources.GetObject("ImageButton31.ImageDisabled"), System.Drawing.Image)
        Me.ImageButton31.ImageEnabledOFF = CType(resources.GetObject("ImageButton31.ImageEnabledOFF"), System.Drawing.Image)
        Me.ImageButton31.ImageEnabledON = CType(resources.GetObject("ImageButton31.ImageEnabledON"), System.Drawing.Image)
        Me.ImageButton31.Location = New System.Drawing.Point(513, 26)
        Me.ImageButton31.Name = "ImageButton31"
        Me.ImageButton31.RefreshWindow = Nothing
        Me.ImageButton31.Size = New System.Drawing.Size(93, 43)
        Me.ImageButton31.StopChangeEvent = True
        Me.ImageButton31.TabIndex = 29
        Me.ImageButton31.Text = "実行"
        Me.ImageButton31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton31.TextIdent = "ConvertExecute"
        Me.ImageButton31.TransparentBackground = False
        Me.ImageButton31.UnitNo = -1
        '
        'GroupPanel14
        '
        Me.GroupPanel14.Controls.Add(Me.LabelEx44)
        Me.GroupPanel14.Controls.Add(Me.ImageButton32)
        Me.GroupPanel14.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel14.FrameWidth = 2
        Me.GroupPanel14.Location = New System.Drawing.Point(11, 291)
        Me.GroupPanel14.Name = "GroupPanel14"
        Me.GroupPanel14.Size = New System.Drawing.Size(623, 86)
        Me.GroupPanel14.TextIdent = "DeleteSettingData"
        Me.GroupPanel14.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel14.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel14.TitleText = "設定ファイルの削除"
        Me.GroupPanel14.TransparentBackground = False
        '
        'LabelEx44
        '
        Me.LabelEx44.DataIdent = ""
        Me.LabelEx44.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx44.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx44.ForeColor = System.Drawing.Color.Red
        Me.LabelEx44.Location = New System.Drawing.Point(23, 37)
        Me.LabelEx44.Name = "LabelEx44"
        Me.LabelEx44.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx44.RefreshWindow = Nothing
        Me.LabelEx44.Size = New System.Drawing.Size(468, 19)
        Me.LabelEx44.StopChangeEvent = True
        Me.LabelEx44.TabIndex = 30
        Me.LabelEx44.Text = "現在のセキュリティ設定が全て削除されます。ご注意ください。"
        Me.LabelEx44.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx44.TextIdent = "DeleteWarningMessage"
        Me.LabelEx44.TransparentBackground = True
        Me.LabelEx44.UnitNo = -1
        '
        'ImageButton32
        '
        Me.ImageButton32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImageButton32.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton32.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton32.DataIdent = ""
        Me.ImageButton32.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton32.DropDownMenu = Nothing
        Me.ImageButton32.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton32.Icon = Nothing
        Me.ImageButton32.IconDisabled = Nothing
        Me.ImageButton32.ImageDisabled = CType(resources.GetObject("ImageButton32.ImageDisabled"), System.Drawing.Image)
        Me.ImageButton32.ImageEnabledOFF = CType(resources.GetObject("ImageButton32.ImageEnabledOFF"), System.Drawing.Image)
        Me.ImageButton32.ImageEnabledON = CType(resources.GetObject("ImageButton32.ImageEnabledON"), System.Drawing.Image)
        Me.ImageButton32.Location = New System.Drawing.Point(513, 26)
        Me.ImageButton32.Name = "ImageButton32"
        Me.ImageButton32.RefreshWindow = Nothing
        Me.ImageButton32.Size = New System.Drawing.Size(93, 43)
        Me.ImageButton32.StopChangeEvent = True
        Me.ImageButton32.TabIndex = 29
        Me.ImageButton32.Text = "削除"
        Me.ImageButton32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton32.TextIdent = "Delete"
        Me.ImageButton32.TransparentBackground = False
        Me.ImageButton32.UnitNo = -1
        '
        'GroupPanel15
        '
        Me.GroupPanel15.Controls.Add(Me.ImageButton33)
        Me.GroupPanel15.Controls.Add(Me.FileDialog3)
        Me.GroupPanel15.Controls.Add(Me.LabelEx45)
        Me.GroupPanel15.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel15.FrameWidth = 2
        Me.GroupPanel15.Location = New System.Drawing.Point(11, 153)
        Me.GroupPanel15.Name = "GroupPanel15"
        Me.GroupPanel15.Size = New System.Drawing.Size(623, 132)
        Me.GroupPanel15.TextIdent = "LoadFromFile"
        Me.GroupPanel15.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel15.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel15.TitleText = "ファイルから読込"
        Me.GroupPanel15.TransparentBackground = False
        '
        'ImageButton33
        '
        Me.ImageButton33.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImageButton33.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton33.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton33.DataIdent = ""
        Me.ImageButton33.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton33.DropDownMenu = Nothing
        Me.ImageButton33.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton33.Icon = Nothing
        Me.ImageButton33.IconDisabled = Nothing
        Me.ImageButton33.ImageDisabled = CType(resources.GetObject("ImageButton33.ImageDisabled"), System.Drawing.Image)
        Me.ImageButton33.ImageEnabledOFF = CType(resources.GetObject("ImageButton33.ImageEnabledOFF"), System.Drawing.Image)
        Me.ImageButton33.ImageEnabledON = CType(resources.GetObject("ImageButton33.ImageEnabledON"), System.Drawing.Image)
        Me.ImageButton33.Location = New System.Drawing.Point(513, 72)
        Me.ImageButton33.Name = "ImageButton33"
        Me.ImageButton33.RefreshWindow = Nothing
        Me.ImageButton33.Size = New System.Drawing.Size(93, 43)
        Me.ImageButton33.StopChangeEvent = True
        Me.ImageButton33.TabIndex = 29
        Me.ImageButton33.Text = "読込"
        Me.ImageButton33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton33.TextIdent = "Load"
        Me.ImageButton33.TransparentBackground = False
        Me.ImageButton33.UnitNo = -1
        '
        'FileDialog3
        '
        Me.FileDialog3.DataIdent = ""
        Me.FileDialog3.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.FileDialog3.ExSupportFolder = New String() {"RAMDisk"}
        Me.FileDialog3.FileName = "?"
        Me.FileDialog3.Filter = "セキュリティ設定ファイル|*.dat|全てのファイル|*.*"
        Me.FileDialog3.FilterIndex = 0
        Me.FileDialog3.IsImage = True
        Me.FileDialog3.IsLocalPC = True
        Me.FileDialog3.IsMem = True
        Me.FileDialog3.IsUSBMemory = True
        Me.FileDialog3.Location = New System.Drawing.Point(130, 39)
        Me.FileDialog3.ModeOpen = False
        Me.FileDialog3.Name = "FileDialog3"
        Me.FileDialog3.PreviewEnabled = False
        Me.FileDialog3.RefreshWindow = Nothing
        Me.FileDialog3.RootFolder = "\"
        Me.FileDialog3.Size = New System.Drawing.Size(460, 20)
        Me.FileDialog3.StopChangeEvent = True
        Me.FileDialog3.TabIndex = 1
        Me.FileDialog3.TextIdent = ""
        Me.FileDialog3.TextIdentFilter = ""
        Me.FileDialog3.TransparentBackground = True
        Me.FileDialog3.UnitNo = -1
        '
        'LabelEx45
        '
        Me.LabelEx45.DataIdent = ""
        Me.LabelEx45.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx45.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx45.Location = New System.Drawing.Point(19, 41)
        Me.LabelEx45.Name = "LabelEx45"
        Me.LabelEx45.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx45.RefreshWindow = Nothing
        Me.LabelEx45.Size = New System.Drawing.Size(93, 18)
        Me.LabelEx45.StopChangeEvent = True
        Me.LabelEx45.TabIndex = 0
        Me.LabelEx45.Text = "ファイル名 :"
        Me.LabelEx45.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx45.TextIdent = "LoadFileName"
        Me.LabelEx45.TransparentBackground = True
        Me.LabelEx45.UnitNo = -1
        '
        'GroupPanel16
        '
        Me.GroupPanel16.Controls.Add(Me.ImageButton34)
        Me.GroupPanel16.Controls.Add(Me.FileDialog4)
        Me.GroupPanel16.Controls.Add(Me.LabelEx46)
        Me.GroupPanel16.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel16.FrameWidth = 2
        Me.GroupPanel16.Location = New System.Drawing.Point(11, 15)
        Me.GroupPanel16.Name = "GroupPanel16"
        Me.GroupPanel16.Size = New System.Drawing.Size(623, 132)
        Me.GroupPanel16.TextIdent = "SaveToFile"
        Me.GroupPanel16.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel16.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel16.TitleText = "名前を付けて保存"
        Me.GroupPanel16.TransparentBackground = False
        '
        'ImageButton34
        '
        Me.ImageButton34.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImageButton34.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton34.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton34.DataIdent = ""
        Me.ImageButton34.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton34.DropDownMenu = Nothing
        Me.ImageButton34.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton34.Icon = Nothing
        Me.ImageButton34.IconDisabled = Nothing
        Me.ImageButton34.ImageDisabled = CType(resources.GetObject("ImageButton34.ImageDisabled"), System.Drawing.Image)
        Me.ImageButton34.ImageEnabledOFF = CType(resources.GetObject("ImageButton34.ImageEnabledOFF"), System.Drawing.Image)
        Me.ImageButton34.ImageEnabledON = CType(resources.GetObject("ImageButton34.ImageEnabledON"), System.Drawing.Image)
        Me.ImageButton34.Location = New System.Drawing.Point(513, 72)
        Me.ImageButton34.Name = "ImageButton34"
        Me.ImageButton34.RefreshWindow = Nothing
        Me.ImageButton34.Size = New System.Drawing.Size(93, 43)
        Me.ImageButton34.StopChangeEvent = True
        Me.ImageButton34.TabIndex = 29
        Me.ImageButton34.Text = "保存"
        Me.ImageButton34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton34.TextIdent = "Save"
        Me.ImageButton34.TransparentBackground = False
        Me.ImageButton34.UnitNo = -1
        '
        'FileDialog4
        '
        Me.FileDialog4.DataIdent = ""
        Me.FileDialog4.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.FileDialog4.ExSupportFolder = New String() {"RAMDisk"}
        Me.FileDialog4.FileName = "?"
        Me.FileDialog4.Filter = "セキュリティ設定ファイル|*.dat|全てのファイル|*.*"
        Me.FileDialog4.FilterIndex = 0
        Me.FileDialog4.IsImage = True
        Me.FileDialog4.IsLocalPC = True
        Me.FileDialog4.IsMem = True
        Me.FileDialog4.IsUSBMemory = True
        Me.FileDialog4.Location = New System.Drawing.Point(130, 39)
        Me.FileDialog4.ModeOpen = False
        Me.FileDialog4.Name = "FileDialog4"
        Me.FileDialog4.PreviewEnabled = False
        Me.FileDialog4.RefreshWindow = Nothing
        Me.FileDialog4.RootFolder = "\"
        Me.FileDialog4.Size = New System.Drawing.Size(460, 20)
        Me.FileDialog4.StopChangeEvent = True
        Me.FileDialog4.TabIndex = 1
        Me.FileDialog4.TextIdent = ""
        Me.FileDialog4.TextIdentFilter = ""
        Me.FileDialog4.TransparentBackground = True
        Me.FileDialog4.UnitNo = -1
        '
        'LabelEx46
        '
        Me.LabelEx46.DataIdent = ""
        Me.LabelEx46.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx46.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx46.Location = New System.Drawing.Point(19, 41)
        Me.LabelEx46.Name = "LabelEx46"
        Me.LabelEx46.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx46.RefreshWindow = Nothing
        Me.LabelEx46.Size = New System.Drawing.Size(93, 18)
        Me.LabelEx46.StopChangeEvent = True
        Me.LabelEx46.TabIndex = 0
        Me.LabelEx46.Text = "ファイル名 :"
        Me.LabelEx46.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx46.TextIdent = "SaveFileName"
        Me.LabelEx46.TransparentBackground = True
        Me.LabelEx46.UnitNo = -1
        '
        'ImageButton1
        '
        Me.ImageButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImageButton1.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton1.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton1.DataIdent = ""
        Me.ImageButton1.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton1.DropDownMenu = Nothing
        Me.ImageButton1.Icon = Nothing
        Me.ImageButton1.IconDisabled = Nothing
        Me.ImageButton1.ImageDisabled = CType(resources.GetObject("ImageButton1.ImageDisabled"), System.Drawing.Image)
        Me.ImageButton1.ImageEnabledOFF = CType(resources.GetObject("ImageButton1.ImageEnabledOFF"), System.Drawing.Image)
        Me.ImageButton1.ImageEnabledON = CType(resources.GetObject("ImageButton1.ImageEnabledON"), System.Drawing.Image)
        Me.ImageButton1.Location = New System.Drawing.Point(18, 68)
        Me.ImageButton1.Name = "ImageButton1"
        Me.ImageButton1.RefreshWindow = Nothing
        Me.ImageButton1.Size = New System.Drawing.Size(80, 40)
        Me.ImageButton1.StopChangeEvent = True
        Me.ImageButton1.TabIndex = 23
        Me.ImageButton1.Text = "初期化"
        Me.ImageButton1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton1.TextIdent = ""
        Me.ImageButton1.TransparentBackground = False
        Me.ImageButton1.UnitNo = -1
        '
        'ImageButton2
        '
        Me.ImageButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImageButton2.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton2.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton2.DataIdent = ""
        Me.ImageButton2.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton2.DropDownMenu = Nothing
        Me.ImageButton2.Icon = Nothing
        Me.ImageButton2.IconDisabled = Nothing
        Me.ImageButton2.ImageDisabled = CType(resources.GetObject("ImageButton2.ImageDisabled"), System.Drawing.Image)
        Me.ImageButton2.ImageEnabledOFF = CType(resources.GetObject("ImageButton2.ImageEnabledOFF"), System.Drawing.Image)
        Me.ImageButton2.ImageEnabledON = CType(resources.GetObject("ImageButton2.ImageEnabledON"), System.Drawing.Image)
        Me.ImageButton2.Location = New System.Drawing.Point(276, 68)
        Me.ImageButton2.Name = "ImageButton2"
        Me.ImageButton2.RefreshWindow = Nothing
        Me.ImageButton2.Size = New System.Drawing.Size(80, 40)
        Me.ImageButton2.StopChangeEvent = True
        Me.ImageButton2.TabIndex = 23
        Me.ImageButton2.Text = "削除"
        Me.ImageButton2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton2.TextIdent = ""
        Me.ImageButton2.TransparentBackground = False
        Me.ImageButton2.UnitNo = -1
        '
        'ImageButton3
        '
        Me.ImageButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImageButton3.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton3.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton3.DataIdent = ""
        Me.ImageButton3.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton3.DropDownMenu = Nothing
        Me.ImageButton3.Icon = Nothing
        Me.ImageButton3.IconDisabled = Nothing
        Me.ImageButton3.ImageDisabled = CType(resources.GetObject("ImageButton3.ImageDisabled"), System.Drawing.Image)
        Me.ImageButton3.ImageEnabledOFF = CType(resources.GetObject("ImageButton3.ImageEnabledOFF"), System.Drawing.Image)
        Me.ImageButton3.ImageEnabledON = CType(resources.GetObject("ImageButton3.ImageEnabledON"), System.Drawing.Image)
        Me.ImageButton3.Location = New System.Drawing.Point(190, 68)
        Me.ImageButton3.Name = "ImageButton3"
        Me.ImageButton3.RefreshWindow = Nothing
        Me.ImageButton3.Size = New System.Drawing.Size(80, 40)
        Me.ImageButton3.StopChangeEvent = True
        Me.ImageButton3.TabIndex = 22
        Me.ImageButton3.Text = "更新"
        Me.ImageButton3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton3.TextIdent = ""
        Me.ImageButton3.TransparentBackground = False
        Me.ImageButton3.UnitNo = -1
        '
        'ImageButton4
        '
        Me.ImageButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImageButton4.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton4.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.ImageButton4.DataIdent = ""
        Me.ImageButton4.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.ImageButton4.DropDownMenu = Nothing
        Me.ImageButton4.Icon = Nothing
        Me.ImageButton4.IconDisabled = Nothing
        Me.ImageButton4.ImageDisabled = CType(resources.GetObject("ImageButton4.ImageDisabled"), System.Drawing.Image)
        Me.ImageButton4.ImageEnabledOFF = CType(resources.GetObject("ImageButton4.ImageEnabledOFF"), System.Drawing.Image)
        Me.ImageButton4.ImageEnabledON = CType(resources.GetObject("ImageButton4.ImageEnabledON"), System.Drawing.Image)
        Me.ImageButton4.Location = New System.Drawing.Point(104, 68)
        Me.ImageButton4.Name = "ImageButton4"
        Me.ImageButton4.RefreshWindow = Nothing
        Me.ImageButton4.Size = New System.Drawing.Size(80, 40)
        Me.ImageButton4.StopChangeEvent = True
        Me.ImageButton4.TabIndex = 21
        Me.ImageButton4.Text = "新規"
        Me.ImageButton4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton4.TextIdent = ""
        Me.ImageButton4.TransparentBackground = False
        Me.ImageButton4.UnitNo = -1
        '
        'SoftKeyboard21
        '
        Me.SoftKeyboard21.Caption = " "
        Me.SoftKeyboard21.DataIdent = ""
        Me.SoftKeyboard21.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.SoftKeyboard21.ForFileName = False
        Me.SoftKeyboard21.JapaneseEnabled = True
        Me.SoftKeyboard21.Location = New System.Drawing.Point(13, 42)
        Me.SoftKeyboard21.MaxLength = 32
        Me.SoftKeyboard21.MinLength = 0
        Me.SoftKeyboard21.MultiLine = False
        Me.SoftKeyboard21.Name = "SoftKeyboard21"
        Me.SoftKeyboard21.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.SoftKeyboard21.ReadOnly = False
        Me.SoftKeyboard21.RefreshWindow = Nothing
        Me.SoftKeyboard21.Size = New System.Drawing.Size(343, 20)
        Me.SoftKeyboard21.StopChangeEvent = True
        Me.SoftKeyboard21.TabIndex = 19
        Me.SoftKeyboard21.TabStop = False
        Me.SoftKeyboard21.Text = "SoftKeyboard2"
        Me.SoftKeyboard21.TextIdent = ""
        Me.SoftKeyboard21.TextIdentCaption = ""
        Me.SoftKeyboard21.TextString = "1234"
        Me.SoftKeyboard21.TransparentBackground = False
        Me.SoftKeyboard21.UnitNo = -1
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx2.Location = New System.Drawing.Point(13, 17)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(100, 22)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 11
        Me.LabelEx2.Text = "テンプレート名"
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = ""
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'grpLineMaintenance
        '
        Me.grpLineMaintenance.Controls.Add(Me.btnExcute)
        Me.grpLineMaintenance.Controls.Add(Me.btnReturn)
        Me.grpLineMaintenance.Controls.Add(Me.grpExplain)
        Me.grpLineMaintenance.Controls.Add(Me.grpAfterEdit)
        Me.grpLineMaintenance.Controls.Add(Me.chkDoMode)
        Me.grpLineMaintenance.Controls.Add(Me.grpBeforEdit)
        Me.grpLineMaintenance.Controls.Add(Me.lblTemplateName)
        Me.grpLineMaintenance.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLineMaintenance.FrameWidth = 2
        Me.grpLineMaintenance.Location = New System.Drawing.Point(20, 18)
        Me.grpLineMaintenance.Name = "grpLineMaintenance"
        Me.grpLineMaintenance.Size = New System.Drawing.Size(984, 586)
        Me.grpLineMaintenance.TextIdent = "grpLineMaintenance"
        Me.grpLineMaintenance.TitleColor = System.Drawing.Color.Black
        Me.grpLineMaintenance.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpLineMaintenance.TitleText = "ラインメンテナンス"
        Me.grpLineMaintenance.TransparentBackground = False
        '
        'btnExcute
        '
        Me.btnExcute.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExcute.BorderColor = System.Drawing.Color.Empty
        Me.btnExcute.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.btnExcute.DataIdent = ""
        Me.btnExcute.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.btnExcute.DropDownMenu = Nothing
        Me.btnExcute.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnExcute.Icon = Nothing
        Me.btnExcute.IconDisabled = Nothing
        Me.btnExcute.ImageDisabled = CType(resources.GetObject("btnExcute.ImageDisabled"), System.Drawing.Image)
        Me.btnExcute.ImageEnabledOFF = CType(resources.GetObject("btnExcute.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnExcute.ImageEnabledON = CType(resources.GetObject("btnExcute.ImageEnabledON"), System.Drawing.Image)
        Me.btnExcute.Location = New System.Drawing.Point(887, 529)
        Me.btnExcute.Name = "btnExcute"
        Me.btnExcute.RefreshWindow = Nothing
        Me.btnExcute.Size = New System.Drawing.Size(80, 40)
        Me.btnExcute.StopChangeEvent = True
        Me.btnExcute.TabIndex = 22
        Me.btnExcute.Text = "反映"
        Me.btnExcute.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExcute.TextIdent = "btnOK"
        Me.btnExcute.TransparentBackground = False
        Me.btnExcute.UnitNo = -1
        '
        'btnReturn
        '
        Me.btnReturn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReturn.BorderColor = System.Drawing.Color.Empty
        Me.btnReturn.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.btnReturn.DataIdent = ""
        Me.btnReturn.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.btnReturn.DropDownMenu = Nothing
        Me.btnReturn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnReturn.Icon = Nothing
        Me.btnReturn.IconDisabled = Nothing
        Me.btnReturn.ImageDisabled = CType(resources.GetObject("btnReturn.ImageDisabled"), System.Drawing.Image)
        Me.btnReturn.ImageEnabledOFF = CType(resources.GetObject("btnReturn.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnReturn.ImageEnabledON = CType(resources.GetObject("btnReturn.ImageEnabledON"), System.Drawing.Image)
        Me.btnReturn.Location = New System.Drawing.Point(801, 529)
        Me.btnReturn.Name = "btnReturn"
        Me.btnReturn.RefreshWindow = Nothing
        Me.btnReturn.Size = New System.Drawing.Size(80, 40)
        Me.btnReturn.StopChangeEvent = True
        Me.btnReturn.TabIndex = 21
        Me.btnReturn.Text = "元に戻す"
        Me.btnReturn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReturn.TextIdent = "btnReturn"
        Me.btnReturn.TransparentBackground = False
        Me.btnReturn.UnitNo = -1
        '
        'grpExplain
        '
        Me.grpExplain.Controls.Add(Me.lblExplain)
        Me.grpExplain.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpExplain.FrameWidth = 2
        Me.grpExplain.Location = New System.Drawing.Point(659, 21)
        Me.grpExplain.Name = "grpExplain"
        Me.grpExplain.Size = New System.Drawing.Size(308, 500)
        Me.grpExplain.TextIdent = "grpExplain"
        Me.grpExplain.TitleColor = System.Drawing.Color.Black
        Me.grpExplain.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpExplain.TitleText = "説明"
        Me.grpExplain.TransparentBackground = False
        '
        'lblExplain
        '
        Me.lblExplain.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExplain.DataIdent = ""
        Me.lblExplain.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.lblExplain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblExplain.Location = New System.Drawing.Point(10, 40)
        Me.lblExplain.Name = "lblExplain"
        Me.lblExplain.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblExplain.RefreshWindow = Nothing
        Me.lblExplain.Size = New System.Drawing.Size(295, 413)
        Me.lblExplain.StopChangeEvent = True
        Me.lblExplain.TabIndex = 17
        Me.lblExplain.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblExplain.TextIdent = ""
        Me.lblExplain.TransparentBackground = True
        Me.lblExplain.UnitNo = -1
        '
        'grpAfterEdit
        '
        Me.grpAfterEdit.Controls.Add(Me.btnUndo)
        Me.grpAfterEdit.Controls.Add(Me.btnClear)
        Me.grpAfterEdit.Controls.Add(Me.btnPaste)
        Me.grpAfterEdit.Controls.Add(Me.tvAfterEdit)
        Me.grpAfterEdit.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAfterEdit.FrameWidth = 2
        Me.grpAfterEdit.Location = New System.Drawing.Point(359, 21)
        Me.grpAfterEdit.Name = "grpAfterEdit"
        Me.grpAfterEdit.Size = New System.Drawing.Size(285, 500)
        Me.grpAfterEdit.TextIdent = "grpAfterEdit"
        Me.grpAfterEdit.TitleColor = System.Drawing.Color.Black
        Me.grpAfterEdit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAfterEdit.TitleText = "編集後"
        Me.grpAfterEdit.TransparentBackground = False
        '
        'btnUndo
        '
        Me.btnUndo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUndo.BorderColor = System.Drawing.Color.Empty
        Me.btnUndo.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.btnUndo.DataIdent = ""
        Me.btnUndo.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.btnUndo.DropDownMenu = Nothing
        Me.btnUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnUndo.Icon = CType(resources.GetObject("btnUndo.Icon"), System.Drawing.Image)
        Me.btnUndo.IconDisabled = CType(resources.GetObject("btnUndo.IconDisabled"), System.Drawing.Image)
        Me.btnUndo.ImageDisabled = CType(resources.GetObject("btnUndo.ImageDisabled"), System.Drawing.Image)
        Me.btnUndo.ImageEnabledOFF = CType(resources.GetObject("btnUndo.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnUndo.ImageEnabledON = CType(resources.GetObject("btnUndo.ImageEnabledON"), System.Drawing.Image)
        Me.btnUndo.Location = New System.Drawing.Point(182, 443)
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.RefreshWindow = Nothing
        Me.btnUndo.Size = New System.Drawing.Size(80, 40)
        Me.btnUndo.StopChangeEvent = True
        Me.btnUndo.TabIndex = 27
        Me.btnUndo.Text = "取り消し"
        Me.btnUndo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnUndo.TextIdent = "btnUndo"
        Me.btnUndo.TransparentBackground = False
        Me.btnUndo.UnitNo = -1
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear.BorderColor = System.Drawing.Color.Empty
        Me.btnClear.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.btnClear.DataIdent = ""
        Me.btnClear.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.btnClear.DropDownMenu = Nothing
        Me.btnClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnClear.Icon = CType(resources.GetObject("btnClear.Icon"), System.Drawing.Image)
        Me.btnClear.IconDisabled = CType(resources.GetObject("btnClear.IconDisabled"), System.Drawing.Image)
        Me.btnClear.ImageDisabled = CType(resources.GetObject("btnClear.ImageDisabled"), System.Drawing.Image)
        Me.btnClear.ImageEnabledOFF = CType(resources.GetObject("btnClear.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnClear.ImageEnabledON = CType(resources.GetObject("btnClear.ImageEnabledON"), System.Drawing.Image)
        Me.btnClear.Location = New System.Drawing.Point(96, 443)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.RefreshWindow = Nothing
        Me.btnClear.Size = New System.Drawing.Size(80, 40)
        Me.btnClear.StopChangeEvent = True
        Me.btnClear.TabIndex = 26
        Me.btnClear.Text = "クリア"
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClear.TextIdent = "btnClear"
        Me.btnClear.TransparentBackground = False
        Me.btnClear.UnitNo = -1
        '
        'btnPaste
        '
        Me.btnPaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPaste.BorderColor = System.Drawing.Color.Empty
        Me.btnPaste.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.btnPaste.DataIdent = ""
        Me.btnPaste.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.btnPaste.DropDownMenu = Nothing
        Me.btnPaste.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnPaste.Icon = CType(resources.GetObject("btnPaste.Icon"), System.Drawing.Image)
        Me.btnPaste.IconDisabled = CType(resources.GetObject("btnPaste.IconDisabled"), System.Drawing.Image)
        Me.btnPaste.ImageDisabled = CType(resources.GetObject("btnPaste.ImageDisabled"), System.Drawing.Image)
        Me.btnPaste.ImageEnabledOFF = CType(resources.GetObject("btnPaste.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnPaste.ImageEnabledON = CType(resources.GetObject("btnPaste.ImageEnabledON"), System.Drawing.Image)
        Me.btnPaste.Location = New System.Drawing.Point(11, 443)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.RefreshWindow = Nothing
        Me.btnPaste.Size = New System.Drawing.Size(80, 40)
        Me.btnPaste.StopChangeEvent = True
        Me.btnPaste.TabIndex = 25
        Me.btnPaste.Text = "ベースト"
        Me.btnPaste.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPaste.TextIdent = "btnPaste"
        Me.btnPaste.TransparentBackground = False
        Me.btnPaste.UnitNo = -1
        '
        'tvAfterEdit
        '
        Me.tvAfterEdit.CheckBoxes = True
        Me.tvAfterEdit.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tvAfterEdit.Location = New System.Drawing.Point(11, 25)
        Me.tvAfterEdit.Name = "tvAfterEdit"
        Me.tvAfterEdit.Size = New System.Drawing.Size(262, 412)
        Me.tvAfterEdit.TabIndex = 24
        '
        'chkDoMode
        '
        Me.chkDoMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkDoMode.Location = New System.Drawing.Point(20, 548)
        Me.chkDoMode.Name = "chkDoMode"
        Me.chkDoMode.Size = New System.Drawing.Size(320, 21)
        Me.chkDoMode.TabIndex = 15
        Me.chkDoMode.Text = "操作を即時反映する"
        '
        'grpBeforEdit
        '
        Me.grpBeforEdit.Controls.Add(Me.btnCopy)
        Me.grpBeforEdit.Controls.Add(Me.tvBeforeEdit)
        Me.grpBeforEdit.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpBeforEdit.FrameWidth = 2
        Me.grpBeforEdit.Location = New System.Drawing.Point(16, 21)
        Me.grpBeforEdit.Name = "grpBeforEdit"
        Me.grpBeforEdit.Size = New System.Drawing.Size(285, 500)
        Me.grpBeforEdit.TextIdent = "grpBeforEdit"
        Me.grpBeforEdit.TitleColor = System.Drawing.Color.Black
        Me.grpBeforEdit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpBeforEdit.TitleText = "編集前"
        Me.grpBeforEdit.TransparentBackground = False
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopy.BorderColor = System.Drawing.Color.Empty
        Me.btnCopy.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.btnCopy.DataIdent = ""
        Me.btnCopy.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.btnCopy.DropDownMenu = Nothing
        Me.btnCopy.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCopy.Icon = CType(resources.GetObject("btnCopy.Icon"), System.Drawing.Image)
        Me.btnCopy.IconDisabled = CType(resources.GetObject("btnCopy.IconDisabled"), System.Drawing.Image)
        Me.btnCopy.ImageDisabled = CType(resources.GetObject("btnCopy.ImageDisabled"), System.Drawing.Image)
        Me.btnCopy.ImageEnabledOFF = CType(resources.GetObject("btnCopy.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCopy.ImageEnabledON = CType(resources.GetObject("btnCopy.ImageEnabledON"), System.Drawing.Image)
        Me.btnCopy.Location = New System.Drawing.Point(11, 443)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.RefreshWindow = Nothing
        Me.btnCopy.Size = New System.Drawing.Size(80, 40)
        Me.btnCopy.StopChangeEvent = True
        Me.btnCopy.TabIndex = 25
        Me.btnCopy.Text = "コピー"
        Me.btnCopy.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCopy.TextIdent = "btnCopy"
        Me.btnCopy.TransparentBackground = False
        Me.btnCopy.UnitNo = -1
        '
        'tvBeforeEdit
        '
        Me.tvBeforeEdit.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tvBeforeEdit.Location = New System.Drawing.Point(11, 25)
        Me.tvBeforeEdit.Name = "tvBeforeEdit"
        Me.tvBeforeEdit.Size = New System.Drawing.Size(262, 412)
        Me.tvBeforeEdit.TabIndex = 24
        '
        'lblTemplateName
        '
        Me.lblTemplateName.DataIdent = ""
        Me.lblTemplateName.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.lblTemplateName.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Regular)
        Me.lblTemplateName.Location = New System.Drawing.Point(294, 209)
        Me.lblTemplateName.Name = "lblTemplateName"
        Me.lblTemplateName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTemplateName.RefreshWindow = Nothing
        Me.lblTemplateName.Size = New System.Drawing.Size(70, 50)
        Me.lblTemplateName.StopChangeEvent = True
        Me.lblTemplateName.TabIndex = 16
        Me.lblTemplateName.Text = ">>"
        Me.lblTemplateName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTemplateName.TextIdent = ""
        Me.lblTemplateName.TransparentBackground = True
        Me.lblTemplateName.UnitNo = -1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BorderColor = System.Drawing.Color.Empty
        Me.btnClose.ButtonStyle = FZ_CustomControl.ButtonStyle.TYPE1
        Me.btnClose.DataIdent = ""
        Me.btnClose.DataType = FZ_CustomControl.DATATYPE.INT32
        Me.btnClose.DropDownMenu = Nothing
        Me.btnClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnClose.Icon = Nothing
        Me.btnClose.IconDisabled = Nothing
        Me.btnClose.ImageDisabled = CType(resources.GetObject("btnClose.ImageDisabled"), System.Drawing.Image)
        Me.btnClose.ImageEnabledOFF = CType(resources.GetObject("btnClose.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnClose.ImageEnabledON = CType(resources.GetObject("btnClose.ImageEnabledON"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(914, 681)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RefreshWindow = Nothing
        Me.btnClose.Size = New System.Drawing.Size(80, 40)
        Me.btnClose.StopChangeEvent = True
        Me.btnClose.TabIndex = 12
        Me.btnClose.Text = "閉じる"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.TextIdent = "btnClose"
        Me.btnClose.TransparentBackground = False
        Me.btnClose.UnitNo = -1
        '
        'tmComfirmDlg
        '
        Me.tmComfirmDlg.Interval = 10
        '
        'FZ_LineMaintenanceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.grpLineMaintenance)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FZ_LineMaintenanceForm"
        Me.Text = "ラインメンテナンス"
        Me.TabPage5.ResumeLayout(False)
        Me.GroupPanel9.ResumeLayout(False)
        Me.GroupPanel10.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupPanel11.ResumeLayout(False)
        Me.ImagePanel5.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.GroupPanel12.ResumeLayout(False)
        Me.ImagePanel7.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.GroupPanel13.ResumeLayout(False)
        Me.GroupPanel14.ResumeLayout(False)
        Me.GroupPanel15.ResumeLayout(False)
        Me.GroupPanel16.ResumeLayout(False)
        Me.grpLineMaintenance.ResumeLayout(False)
        Me.grpExplain.ResumeLayout(False)
        Me.grpAfterEdit.ResumeLayout(False)
        Me.grpBeforEdit.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
