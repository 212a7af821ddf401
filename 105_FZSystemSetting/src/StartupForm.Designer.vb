<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StartupForm
    Inherits FZ_SystemSetting.FZ_SysSetFormBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StartupForm))
        Me.TabSwitchBtn = New FZ_CustomControl.TabSwitchButtons
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.lblWarning = New System.Windows.Forms.Label
        Me.GroupPanel2 = New FZ_CustomControl.GroupPanel
        Me.pnlLineCam = New System.Windows.Forms.Panel
        Me.lblCamera = New FZ_CustomControl.LabelEx
        Me.lblLineCam = New FZ_CustomControl.LabelEx
        Me.lblLineCount = New FZ_CustomControl.LabelEx
        Me.cmbLineCount = New FZ_CustomControl.ComboBoxEx
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel
        Me.LabelEx8 = New FZ_CustomControl.LabelEx
        Me.rdoParallelExecuteOFF = New System.Windows.Forms.RadioButton
        Me.rdoParallelExecuteON = New System.Windows.Forms.RadioButton
        Me.ComboBoxEx1 = New FZ_CustomControl.ComboBoxEx
        Me.cmbOperationMode = New FZ_CustomControl.ComboBoxEx
        Me.LabelEx4 = New FZ_CustomControl.LabelEx
        Me.LabelEx5 = New FZ_CustomControl.LabelEx
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.pnlCommunicationModule = New FZ_CustomControl.GroupPanel
        Me.cmbModuleRemote = New FZ_CustomControl.ComboBoxEx
        Me.LabelEx7 = New FZ_CustomControl.LabelEx
        Me.cmbModuleFieldbus = New FZ_CustomControl.ComboBoxEx
        Me.LabelEx6 = New FZ_CustomControl.LabelEx
        Me.cmbModuleParallel = New FZ_CustomControl.ComboBoxEx
        Me.cmbModuleEther = New FZ_CustomControl.ComboBoxEx
        Me.cmbModuleSerial = New FZ_CustomControl.ComboBoxEx
        Me.LabelEx3 = New FZ_CustomControl.LabelEx
        Me.LabelEx2 = New FZ_CustomControl.LabelEx
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.pnlSplashImage = New FZ_CustomControl.GroupPanel
        Me.lblSplashImg_State = New FZ_CustomControl.LabelEx
        Me.btnSplashImageClear = New FZ_CustomControl.ImageButton
        Me.btnSplashImageSet = New FZ_CustomControl.ImageButton
        Me.pnlMeasureBar = New FZ_CustomControl.GroupPanel
        Me.rdoMeasureBarClose = New System.Windows.Forms.RadioButton
        Me.rdoMeasureBarOpen = New System.Windows.Forms.RadioButton
        Me.pnlLayout = New FZ_CustomControl.GroupPanel
        Me.cmbLayout_NonStop = New FZ_CustomControl.ComboBoxEx
        Me.lblLayout_NotStop = New FZ_CustomControl.LabelEx
        Me.cmbLayout_Remote = New FZ_CustomControl.ComboBoxEx
        Me.lblLayout_Remote = New FZ_CustomControl.LabelEx
        Me.cmbLayout = New FZ_CustomControl.ComboBoxEx
        Me.lblLayout = New FZ_CustomControl.LabelEx
        Me.pnlMeasurePriority = New FZ_CustomControl.GroupPanel
        Me.rdoMeasurePriority1 = New System.Windows.Forms.RadioButton
        Me.rdoMeasurePriority0 = New System.Windows.Forms.RadioButton
        Me.pnlMemoryManage = New FZ_CustomControl.GroupPanel
        Me.rdoMemoryRelocationOFF = New System.Windows.Forms.RadioButton
        Me.rdoMemoryRelocationON = New System.Windows.Forms.RadioButton
        Me.pnlScene = New FZ_CustomControl.GroupPanel
        Me.chkSelectScene = New System.Windows.Forms.CheckBox
        Me.cmbScene = New FZ_CustomControl.ComboBoxEx
        Me.cmbSceneGroup = New FZ_CustomControl.SceneGroupComboBox
        Me.lblScene = New FZ_CustomControl.LabelEx
        Me.lblSceneGroup = New FZ_CustomControl.LabelEx
        Me.pnlMeasureInit = New FZ_CustomControl.GroupPanel
        Me.rdoMeasureDrawingPriority = New System.Windows.Forms.RadioButton
        Me.rdoMeasureTriggerPriority = New System.Windows.Forms.RadioButton
        Me.pnlOperationPriority = New FZ_CustomControl.GroupPanel
        Me.rdoMenuOperationPriority = New System.Windows.Forms.RadioButton
        Me.rdoMeasureResultPriority = New System.Windows.Forms.RadioButton
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.pnlLanguage = New FZ_CustomControl.GroupPanel
        Me.cmbLanguage = New System.Windows.Forms.ComboBox
        Me.lblLanguage = New FZ_CustomControl.LabelEx
        Me.lblExplain = New FZ_CustomControl.LabelEx
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.pnlLineCam.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pnlCommunicationModule.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pnlSplashImage.SuspendLayout()
        Me.pnlMeasureBar.SuspendLayout()
        Me.pnlLayout.SuspendLayout()
        Me.pnlMeasurePriority.SuspendLayout()
        Me.pnlMemoryManage.SuspendLayout()
        Me.pnlScene.SuspendLayout()
        Me.pnlMeasureInit.SuspendLayout()
        Me.pnlOperationPriority.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.pnlLanguage.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.Location = New System.Drawing.Point(481, 584)
        Me.btnUpdate.StopChangeEvent = False
        '
        'TabSwitchBtn
        '
        Me.TabSwitchBtn.ButtonImageDisabled = CType(resources.GetObject("TabSwitchBtn.ButtonImageDisabled"), System.Drawing.Image)
        Me.TabSwitchBtn.ButtonImageOFF = CType(resources.GetObject("TabSwitchBtn.ButtonImageOFF"), System.Drawing.Image)
        Me.TabSwitchBtn.ButtonImageON = CType(resources.GetObject("TabSwitchBtn.ButtonImageON"), System.Drawing.Image)
        Me.TabSwitchBtn.Location = New System.Drawing.Point(0, -1)
        Me.TabSwitchBtn.Name = "TabSwitchBtn"
        Me.TabSwitchBtn.Size = New System.Drawing.Size(663, 39)
        Me.TabSwitchBtn.TabControl = Nothing
        Me.TabSwitchBtn.TabIndex = 14
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lblWarning)
        Me.TabPage3.Controls.Add(Me.GroupPanel2)
        Me.TabPage3.Controls.Add(Me.GroupPanel1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(655, 533)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "動作モード"
        '
        'lblWarning
        '
        Me.lblWarning.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblWarning.Location = New System.Drawing.Point(27, 122)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(607, 56)
        Me.lblWarning.TabIndex = 9
        Me.lblWarning.Text = "Ver.5.50よりモード名称を変更しました。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　高速ロギング→標準" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　高速（トリガ間隔優先"& _
            "）→倍速マルチインプット"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.Controls.Add(Me.pnlLineCam)
        Me.GroupPanel2.Controls.Add(Me.lblLineCam)
        Me.GroupPanel2.Controls.Add(Me.lblLineCount)
        Me.GroupPanel2.Controls.Add(Me.cmbLineCount)
        Me.GroupPanel2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel2.FrameWidth = 2
        Me.GroupPanel2.Location = New System.Drawing.Point(13, 181)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(458, 337)
        Me.GroupPanel2.TabIndex = 8
        Me.GroupPanel2.TextIdent = "MultiLineSetting"
        Me.GroupPanel2.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel2.TitleText = "複数ラインランダム 設定"
        Me.GroupPanel2.TransparentBackground = False
        Me.GroupPanel2.Visible = False
        '
        'pnlLineCam
        '
        Me.pnlLineCam.Controls.Add(Me.lblCamera)
        Me.pnlLineCam.Location = New System.Drawing.Point(167, 86)
        Me.pnlLineCam.Name = "pnlLineCam"
        Me.pnlLineCam.Size = New System.Drawing.Size(280, 246)
        Me.pnlLineCam.TabIndex = 27
        '
        'lblCamera
        '
        Me.lblCamera.BackColor = System.Drawing.SystemColors.Control
        Me.lblCamera.DataIdent = ""
        Me.lblCamera.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lblCamera.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCamera.Location = New System.Drawing.Point(0, 0)
        Me.lblCamera.Name = "lblCamera"
        Me.lblCamera.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamera.RefreshWindow = Nothing
        Me.lblCamera.Size = New System.Drawing.Size(50, 20)
        Me.lblCamera.StopChangeEvent = True
        Me.lblCamera.TabIndex = 28
        Me.lblCamera.Text = "カメラ"
        Me.lblCamera.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCamera.TextIdent = "Camera"
        Me.lblCamera.TransparentBackground = True
        Me.lblCamera.UnitNo = -1
        '
        'lblLineCam
        '
        Me.lblLineCam.BackColor = System.Drawing.SystemColors.Control
        Me.lblLineCam.DataIdent = ""
        Me.lblLineCam.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lblLineCam.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLineCam.Location = New System.Drawing.Point(14, 86)
        Me.lblLineCam.Name = "lblLineCam"
        Me.lblLineCam.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLineCam.RefreshWindow = Nothing
        Me.lblLineCam.Size = New System.Drawing.Size(139, 20)
        Me.lblLineCam.StopChangeEvent = True
        Me.lblLineCam.TabIndex = 26
        Me.lblLineCam.Text = "カメラ-ライン割付"
        Me.lblLineCam.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLineCam.TextIdent = "CameraLineAlloc"
        Me.lblLineCam.TransparentBackground = True
        Me.lblLineCam.UnitNo = -1
        '
        'lblLineCount
        '
        Me.lblLineCount.BackColor = System.Drawing.SystemColors.Control
        Me.lblLineCount.DataIdent = ""
        Me.lblLineCount.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lblLineCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLineCount.Location = New System.Drawing.Point(14, 41)
        Me.lblLineCount.Name = "lblLineCount"
        Me.lblLineCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLineCount.RefreshWindow = Nothing
        Me.lblLineCount.Size = New System.Drawing.Size(110, 20)
        Me.lblLineCount.StopChangeEvent = True
        Me.lblLineCount.TabIndex = 7
        Me.lblLineCount.Text = "ライン数"
        Me.lblLineCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLineCount.TextIdent = "LineCount"
        Me.lblLineCount.TransparentBackground = True
        Me.lblLineCount.UnitNo = -1
        '
        'cmbLineCount
        '
        Me.cmbLineCount.DataIdent = ""
        Me.cmbLineCount.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.cmbLineCount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLineCount.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbLineCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbLineCount.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8"})
        Me.cmbLineCount.Location = New System.Drawing.Point(167, 40)
        Me.cmbLineCount.Name = "cmbLineCount"
        Me.cmbLineCount.RefreshWindow = Nothing
        Me.cmbLineCount.Size = New System.Drawing.Size(125, 21)
        Me.cmbLineCount.TabIndex = 7
        Me.cmbLineCount.UnitNo = -1
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.Controls.Add(Me.LabelEx8)
        Me.GroupPanel1.Controls.Add(Me.rdoParallelExecuteOFF)
        Me.GroupPanel1.Controls.Add(Me.rdoParallelExecuteON)
        Me.GroupPanel1.Controls.Add(Me.ComboBoxEx1)
        Me.GroupPanel1.Controls.Add(Me.cmbOperationMode)
        Me.GroupPanel1.Controls.Add(Me.LabelEx4)
        Me.GroupPanel1.Controls.Add(Me.LabelEx5)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(13, 20)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(458, 99)
        Me.GroupPanel1.TabIndex = 0
        Me.GroupPanel1.TextIdent = "OpModeTitle"
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel1.TitleText = "動作モード設定"
        Me.GroupPanel1.TransparentBackground = False
        '
        'LabelEx8
        '
        Me.LabelEx8.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx8.DataIdent = ""
        Me.LabelEx8.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.LabelEx8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx8.Location = New System.Drawing.Point(14, 67)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx8.RefreshWindow = Nothing
        Me.LabelEx8.Size = New System.Drawing.Size(150, 20)
        Me.LabelEx8.StopChangeEvent = True
        Me.LabelEx8.TabIndex = 6
        Me.LabelEx8.Text = "並列処理"
        Me.LabelEx8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx8.TextIdent = "ParaModeTitle"
        Me.LabelEx8.TransparentBackground = True
        Me.LabelEx8.UnitNo = -1
        '
        'rdoParallelExecuteOFF
        '
        Me.rdoParallelExecuteOFF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoParallelExecuteOFF.Location = New System.Drawing.Point(279, 65)
        Me.rdoParallelExecuteOFF.Name = "rdoParallelExecuteOFF"
        Me.rdoParallelExecuteOFF.Size = New System.Drawing.Size(98, 21)
        Me.rdoParallelExecuteOFF.TabIndex = 5
        Me.rdoParallelExecuteOFF.Text = "OFF"
        '
        'rdoParallelExecuteON
        '
        Me.rdoParallelExecuteON.Checked = True
        Me.rdoParallelExecuteON.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoParallelExecuteON.Location = New System.Drawing.Point(167, 65)
        Me.rdoParallelExecuteON.Name = "rdoParallelExecuteON"
        Me.rdoParallelExecuteON.Size = New System.Drawing.Size(106, 21)
        Me.rdoParallelExecuteON.TabIndex = 4
        Me.rdoParallelExecuteON.TabStop = True
        Me.rdoParallelExecuteON.Text = "ON"
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.DataIdent = ""
        Me.ComboBoxEx1.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.ComboBoxEx1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ComboBoxEx1.Items.AddRange(New Object() {"通常表示", "並べて表示"})
        Me.ComboBoxEx1.Location = New System.Drawing.Point(167, 148)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.RefreshWindow = Nothing
        Me.ComboBoxEx1.Size = New System.Drawing.Size(280, 21)
        Me.ComboBoxEx1.TabIndex = 1
        Me.ComboBoxEx1.UnitNo = -1
        Me.ComboBoxEx1.Visible = False
        '
        'cmbOperationMode
        '
        Me.cmbOperationMode.DataIdent = ""
        Me.cmbOperationMode.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.cmbOperationMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOperationMode.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbOperationMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOperationMode.Location = New System.Drawing.Point(167, 28)
        Me.cmbOperationMode.Name = "cmbOperationMode"
        Me.cmbOperationMode.RefreshWindow = Nothing
        Me.cmbOperationMode.Size = New System.Drawing.Size(280, 21)
        Me.cmbOperationMode.TabIndex = 0
        Me.cmbOperationMode.UnitNo = -1
        '
        'LabelEx4
        '
        Me.LabelEx4.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx4.Location = New System.Drawing.Point(14, 148)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.RefreshWindow = Nothing
        Me.LabelEx4.Size = New System.Drawing.Size(150, 20)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 1
        Me.LabelEx4.Text = "メイン画面"
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx4.TextIdent = ""
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        Me.LabelEx4.Visible = False
        '
        'LabelEx5
        '
        Me.LabelEx5.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx5.DataIdent = ""
        Me.LabelEx5.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.LabelEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx5.Location = New System.Drawing.Point(14, 29)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx5.RefreshWindow = Nothing
        Me.LabelEx5.Size = New System.Drawing.Size(150, 20)
        Me.LabelEx5.StopChangeEvent = True
        Me.LabelEx5.TabIndex = 0
        Me.LabelEx5.Text = "動作モード"
        Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx5.TextIdent = "OpMode"
        Me.LabelEx5.TransparentBackground = True
        Me.LabelEx5.UnitNo = -1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.pnlCommunicationModule)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(655, 533)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "通信モジュール"
        '
        'pnlCommunicationModule
        '
        Me.pnlCommunicationModule.Controls.Add(Me.cmbModuleRemote)
        Me.pnlCommunicationModule.Controls.Add(Me.LabelEx7)
        Me.pnlCommunicationModule.Controls.Add(Me.cmbModuleFieldbus)
        Me.pnlCommunicationModule.Controls.Add(Me.LabelEx6)
        Me.pnlCommunicationModule.Controls.Add(Me.cmbModuleParallel)
        Me.pnlCommunicationModule.Controls.Add(Me.cmbModuleEther)
        Me.pnlCommunicationModule.Controls.Add(Me.cmbModuleSerial)
        Me.pnlCommunicationModule.Controls.Add(Me.LabelEx3)
        Me.pnlCommunicationModule.Controls.Add(Me.LabelEx2)
        Me.pnlCommunicationModule.Controls.Add(Me.LabelEx1)
        Me.pnlCommunicationModule.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlCommunicationModule.FrameWidth = 2
        Me.pnlCommunicationModule.Location = New System.Drawing.Point(13, 20)
        Me.pnlCommunicationModule.Name = "pnlCommunicationModule"
        Me.pnlCommunicationModule.Size = New System.Drawing.Size(458, 168)
        Me.pnlCommunicationModule.TabIndex = 0
        Me.pnlCommunicationModule.TextIdent = "StartupCommModuleTitle"
        Me.pnlCommunicationModule.TitleColor = System.Drawing.Color.Black
        Me.pnlCommunicationModule.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlCommunicationModule.TitleText = "Communication Module"
        Me.pnlCommunicationModule.TransparentBackground = False
        '
        'cmbModuleRemote
        '
        Me.cmbModuleRemote.DataIdent = ""
        Me.cmbModuleRemote.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.cmbModuleRemote.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModuleRemote.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbModuleRemote.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbModuleRemote.Location = New System.Drawing.Point(186, 133)
        Me.cmbModuleRemote.Name = "cmbModuleRemote"
        Me.cmbModuleRemote.RefreshWindow = Nothing
        Me.cmbModuleRemote.Size = New System.Drawing.Size(261, 21)
        Me.cmbModuleRemote.TabIndex = 4
        Me.cmbModuleRemote.TabStop = False
        Me.cmbModuleRemote.UnitNo = -1
        '
        'LabelEx7
        '
        Me.LabelEx7.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx7.DataIdent = ""
        Me.LabelEx7.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.LabelEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx7.Location = New System.Drawing.Point(14, 133)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx7.RefreshWindow = Nothing
        Me.LabelEx7.Size = New System.Drawing.Size(166, 20)
        Me.LabelEx7.StopChangeEvent = True
        Me.LabelEx7.TabIndex = 12
        Me.LabelEx7.Text = "Remote"
        Me.LabelEx7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx7.TextIdent = "StartupCommModuleRemoteTitle"
        Me.LabelEx7.TransparentBackground = True
        Me.LabelEx7.UnitNo = -1
        '
        'cmbModuleFieldbus
        '
        Me.cmbModuleFieldbus.DataIdent = ""
        Me.cmbModuleFieldbus.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.cmbModuleFieldbus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModuleFieldbus.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbModuleFieldbus.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbModuleFieldbus.Location = New System.Drawing.Point(186, 107)
        Me.cmbModuleFieldbus.Name = "cmbModuleFieldbus"
        Me.cmbModuleFieldbus.RefreshWindow = Nothing
        Me.cmbModuleFieldbus.Size = New System.Drawing.Size(261, 21)
        Me.cmbModuleFieldbus.TabIndex = 3
        Me.cmbModuleFieldbus.TabStop = False
        Me.cmbModuleFieldbus.UnitNo = -1
        '
        'LabelEx6
        '
        Me.LabelEx6.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx6.DataIdent = ""
        Me.LabelEx6.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.LabelEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx6.Location = New System.Drawing.Point(14, 107)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx6.RefreshWindow = Nothing
        Me.LabelEx6.Size = New System.Drawing.Size(166, 20)
        Me.LabelEx6.StopChangeEvent = True
        Me.LabelEx6.TabIndex = 10
        Me.LabelEx6.Text = "Fieldbus"
        Me.LabelEx6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx6.TextIdent = "StartupCommModuleFieldbusTitle"
        Me.LabelEx6.TransparentBackground = True
        Me.LabelEx6.UnitNo = -1
        '
        'cmbModuleParallel
        '
        Me.cmbModuleParallel.DataIdent = ""
        Me.cmbModuleParallel.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.cmbModuleParallel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModuleParallel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbModuleParallel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbModuleParallel.Location = New System.Drawing.Point(186, 81)
        Me.cmbModuleParallel.Name = "cmbModuleParallel"
        Me.cmbModuleParallel.RefreshWindow = Nothing
        Me.cmbModuleParallel.Size = New System.Drawing.Size(261, 21)
        Me.cmbModuleParallel.TabIndex = 2
        Me.cmbModuleParallel.TabStop = False
        Me.cmbModuleParallel.UnitNo = -1
        '
        'cmbModuleEther
        '
        Me.cmbModuleEther.DataIdent = ""
        Me.cmbModuleEther.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.cmbModuleEther.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModuleEther.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbModuleEther.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbModuleEther.Location = New System.Drawing.Point(186, 29)
        Me.cmbModuleEther.Name = "cmbModuleEther"
        Me.cmbModuleEther.RefreshWindow = Nothing
        Me.cmbModuleEther.Size = New System.Drawing.Size(261, 21)
        Me.cmbModuleEther.TabIndex = 0
        Me.cmbModuleEther.TabStop = False
        Me.cmbModuleEther.UnitNo = -1
        '
        'cmbModuleSerial
        '
        Me.cmbModuleSerial.DataIdent = ""
        Me.cmbModuleSerial.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.cmbModuleSerial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModuleSerial.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbModuleSerial.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbModuleSerial.Location = New System.Drawing.Point(186, 55)
        Me.cmbModuleSerial.Name = "cmbModuleSerial"
        Me.cmbModuleSerial.RefreshWindow = Nothing
        Me.cmbModuleSerial.Size = New System.Drawing.Size(261, 21)
        Me.cmbModuleSerial.TabIndex = 1
        Me.cmbModuleSerial.TabStop = False
        Me.cmbModuleSerial.UnitNo = -1
        '
        'LabelEx3
        '
        Me.LabelEx3.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx3.Location = New System.Drawing.Point(14, 81)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.RefreshWindow = Nothing
        Me.LabelEx3.Size = New System.Drawing.Size(166, 20)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 7
        Me.LabelEx3.Text = "Parallel"
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx3.TextIdent = "StartupCommModuleParallelTitle"
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
        '
        'LabelEx2
        '
        Me.LabelEx2.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx2.Location = New System.Drawing.Point(14, 29)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(166, 20)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 6
        Me.LabelEx2.Text = "EtherNet "
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = "StartupCommModuleEtherTitle"
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx1.Location = New System.Drawing.Point(14, 55)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(166, 20)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 5
        Me.LabelEx1.Text = "Serial(RS-232C/422)"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = "StartupCommModuleSerialTitle"
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.pnlSplashImage)
        Me.TabPage1.Controls.Add(Me.pnlMeasureBar)
        Me.TabPage1.Controls.Add(Me.pnlLayout)
        Me.TabPage1.Controls.Add(Me.pnlMeasurePriority)
        Me.TabPage1.Controls.Add(Me.pnlMemoryManage)
        Me.TabPage1.Controls.Add(Me.pnlScene)
        Me.TabPage1.Controls.Add(Me.pnlMeasureInit)
        Me.TabPage1.Controls.Add(Me.pnlOperationPriority)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(655, 533)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "一般"
        '
        'pnlSplashImage
        '
        Me.pnlSplashImage.Controls.Add(Me.lblSplashImg_State)
        Me.pnlSplashImage.Controls.Add(Me.btnSplashImageClear)
        Me.pnlSplashImage.Controls.Add(Me.btnSplashImageSet)
        Me.pnlSplashImage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlSplashImage.FrameWidth = 2
        Me.pnlSplashImage.Location = New System.Drawing.Point(13, 8)
        Me.pnlSplashImage.Name = "pnlSplashImage"
        Me.pnlSplashImage.Size = New System.Drawing.Size(458, 70)
        Me.pnlSplashImage.TabIndex = 9
        Me.pnlSplashImage.TextIdent = ""
        Me.pnlSplashImage.TitleColor = System.Drawing.Color.Black
        Me.pnlSplashImage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlSplashImage.TitleText = "Splash Image"
        Me.pnlSplashImage.TransparentBackground = False
        '
        'lblSplashImg_State
        '
        Me.lblSplashImg_State.BackColor = System.Drawing.SystemColors.Control
        Me.lblSplashImg_State.DataIdent = ""
        Me.lblSplashImg_State.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lblSplashImg_State.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSplashImg_State.Location = New System.Drawing.Point(16, 32)
        Me.lblSplashImg_State.Name = "lblSplashImg_State"
        Me.lblSplashImg_State.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSplashImg_State.RefreshWindow = Nothing
        Me.lblSplashImg_State.Size = New System.Drawing.Size(96, 20)
        Me.lblSplashImg_State.StopChangeEvent = True
        Me.lblSplashImg_State.TabIndex = 27
        Me.lblSplashImg_State.Text = "Not set"
        Me.lblSplashImg_State.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSplashImg_State.TextIdent = ""
        Me.lblSplashImg_State.TransparentBackground = True
        Me.lblSplashImg_State.UnitNo = -1
        '
        'btnSplashImageClear
        '
        Me.btnSplashImageClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSplashImageClear.BorderColor = System.Drawing.Color.Empty
        Me.btnSplashImageClear.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnSplashImageClear.DataIdent = ""
        Me.btnSplashImageClear.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.btnSplashImageClear.DropDownMenu = Nothing
        Me.btnSplashImageClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSplashImageClear.Icon = Nothing
        Me.btnSplashImageClear.IconDisabled = Nothing
        Me.btnSplashImageClear.ImageDisabled = CType(resources.GetObject("btnSplashImageClear.ImageDisabled"), System.Drawing.Image)
        Me.btnSplashImageClear.ImageEnabledOFF = CType(resources.GetObject("btnSplashImageClear.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnSplashImageClear.ImageEnabledON = CType(resources.GetObject("btnSplashImageClear.ImageEnabledON"), System.Drawing.Image)
        Me.btnSplashImageClear.Location = New System.Drawing.Point(216, 24)
        Me.btnSplashImageClear.Name = "btnSplashImageClear"
        Me.btnSplashImageClear.RefreshWindow = Nothing
        Me.btnSplashImageClear.Size = New System.Drawing.Size(80, 33)
        Me.btnSplashImageClear.StopChangeEvent = True
        Me.btnSplashImageClear.TabIndex = 26
        Me.btnSplashImageClear.Text = "Clear"
        Me.btnSplashImageClear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSplashImageClear.TextIdent = ""
        Me.btnSplashImageClear.TransparentBackground = False
        Me.btnSplashImageClear.UnitNo = -1
        '
        'btnSplashImageSet
        '
        Me.btnSplashImageSet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSplashImageSet.BorderColor = System.Drawing.Color.Empty
        Me.btnSplashImageSet.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnSplashImageSet.DataIdent = ""
        Me.btnSplashImageSet.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.btnSplashImageSet.DropDownMenu = Nothing
        Me.btnSplashImageSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSplashImageSet.Icon = Nothing
        Me.btnSplashImageSet.IconDisabled = Nothing
        Me.btnSplashImageSet.ImageDisabled = CType(resources.GetObject("btnSplashImageSet.ImageDisabled"), System.Drawing.Image)
        Me.btnSplashImageSet.ImageEnabledOFF = CType(resources.GetObject("btnSplashImageSet.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnSplashImageSet.ImageEnabledON = CType(resources.GetObject("btnSplashImageSet.ImageEnabledON"), System.Drawing.Image)
        Me.btnSplashImageSet.Location = New System.Drawing.Point(120, 24)
        Me.btnSplashImageSet.Name = "btnSplashImageSet"
        Me.btnSplashImageSet.RefreshWindow = Nothing
        Me.btnSplashImageSet.Size = New System.Drawing.Size(80, 33)
        Me.btnSplashImageSet.StopChangeEvent = True
        Me.btnSplashImageSet.TabIndex = 25
        Me.btnSplashImageSet.Text = "Set"
        Me.btnSplashImageSet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSplashImageSet.TextIdent = ""
        Me.btnSplashImageSet.TransparentBackground = False
        Me.btnSplashImageSet.UnitNo = -1
        '
        'pnlMeasureBar
        '
        Me.pnlMeasureBar.Controls.Add(Me.rdoMeasureBarClose)
        Me.pnlMeasureBar.Controls.Add(Me.rdoMeasureBarOpen)
        Me.pnlMeasureBar.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlMeasureBar.FrameWidth = 2
        Me.pnlMeasureBar.Location = New System.Drawing.Point(13, 300)
        Me.pnlMeasureBar.Name = "pnlMeasureBar"
        Me.pnlMeasureBar.Size = New System.Drawing.Size(458, 70)
        Me.pnlMeasureBar.TabIndex = 10
        Me.pnlMeasureBar.TextIdent = ""
        Me.pnlMeasureBar.TitleColor = System.Drawing.Color.Black
        Me.pnlMeasureBar.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlMeasureBar.TitleText = "Measure Manager State"
        Me.pnlMeasureBar.TransparentBackground = False
        '
        'rdoMeasureBarClose
        '
        Me.rdoMeasureBarClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMeasureBarClose.Location = New System.Drawing.Point(20, 42)
        Me.rdoMeasureBarClose.Name = "rdoMeasureBarClose"
        Me.rdoMeasureBarClose.Size = New System.Drawing.Size(250, 21)
        Me.rdoMeasureBarClose.TabIndex = 5
        Me.rdoMeasureBarClose.Text = "Close"
        '
        'rdoMeasureBarOpen
        '
        Me.rdoMeasureBarOpen.Checked = True
        Me.rdoMeasureBarOpen.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMeasureBarOpen.Location = New System.Drawing.Point(20, 21)
        Me.rdoMeasureBarOpen.Name = "rdoMeasureBarOpen"
        Me.rdoMeasureBarOpen.Size = New System.Drawing.Size(250, 21)
        Me.rdoMeasureBarOpen.TabIndex = 4
        Me.rdoMeasureBarOpen.TabStop = True
        Me.rdoMeasureBarOpen.Text = "Open"
        '
        'pnlLayout
        '
        Me.pnlLayout.Controls.Add(Me.cmbLayout_NonStop)
        Me.pnlLayout.Controls.Add(Me.lblLayout_NotStop)
        Me.pnlLayout.Controls.Add(Me.cmbLayout_Remote)
        Me.pnlLayout.Controls.Add(Me.lblLayout_Remote)
        Me.pnlLayout.Controls.Add(Me.cmbLayout)
        Me.pnlLayout.Controls.Add(Me.lblLayout)
        Me.pnlLayout.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlLayout.FrameWidth = 2
        Me.pnlLayout.Location = New System.Drawing.Point(13, 190)
        Me.pnlLayout.Name = "pnlLayout"
        Me.pnlLayout.Size = New System.Drawing.Size(458, 105)
        Me.pnlLayout.TabIndex = 9
        Me.pnlLayout.TextIdent = ""
        Me.pnlLayout.TitleColor = System.Drawing.Color.Black
        Me.pnlLayout.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlLayout.TitleText = "Layout"
        Me.pnlLayout.TransparentBackground = False
        '
        'cmbLayout_NonStop
        '
        Me.cmbLayout_NonStop.DataIdent = ""
        Me.cmbLayout_NonStop.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.cmbLayout_NonStop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLayout_NonStop.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbLayout_NonStop.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbLayout_NonStop.Location = New System.Drawing.Point(270, 72)
        Me.cmbLayout_NonStop.Name = "cmbLayout_NonStop"
        Me.cmbLayout_NonStop.RefreshWindow = Nothing
        Me.cmbLayout_NonStop.Size = New System.Drawing.Size(177, 21)
        Me.cmbLayout_NonStop.TabIndex = 8
        Me.cmbLayout_NonStop.UnitNo = -1
        '
        'lblLayout_NotStop
        '
        Me.lblLayout_NotStop.BackColor = System.Drawing.SystemColors.Control
        Me.lblLayout_NotStop.DataIdent = ""
        Me.lblLayout_NotStop.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lblLayout_NotStop.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLayout_NotStop.Location = New System.Drawing.Point(20, 75)
        Me.lblLayout_NotStop.Name = "lblLayout_NotStop"
        Me.lblLayout_NotStop.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLayout_NotStop.RefreshWindow = Nothing
        Me.lblLayout_NotStop.Size = New System.Drawing.Size(244, 20)
        Me.lblLayout_NotStop.StopChangeEvent = True
        Me.lblLayout_NotStop.TabIndex = 9
        Me.lblLayout_NotStop.Text = "Layout :"
        Me.lblLayout_NotStop.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLayout_NotStop.TextIdent = ""
        Me.lblLayout_NotStop.TransparentBackground = True
        Me.lblLayout_NotStop.UnitNo = -1
        '
        'cmbLayout_Remote
        '
        Me.cmbLayout_Remote.DataIdent = ""
        Me.cmbLayout_Remote.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.cmbLayout_Remote.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLayout_Remote.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbLayout_Remote.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbLayout_Remote.Location = New System.Drawing.Point(270, 47)
        Me.cmbLayout_Remote.Name = "cmbLayout_Remote"
        Me.cmbLayout_Remote.RefreshWindow = Nothing
        Me.cmbLayout_Remote.Size = New System.Drawing.Size(177, 21)
        Me.cmbLayout_Remote.TabIndex = 6
        Me.cmbLayout_Remote.UnitNo = -1
        '
        'lblLayout_Remote
        '
        Me.lblLayout_Remote.BackColor = System.Drawing.SystemColors.Control
        Me.lblLayout_Remote.DataIdent = ""
        Me.lblLayout_Remote.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lblLayout_Remote.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLayout_Remote.Location = New System.Drawing.Point(20, 50)
        Me.lblLayout_Remote.Name = "lblLayout_Remote"
        Me.lblLayout_Remote.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLayout_Remote.RefreshWindow = Nothing
        Me.lblLayout_Remote.Size = New System.Drawing.Size(244, 20)
        Me.lblLayout_Remote.StopChangeEvent = True
        Me.lblLayout_Remote.TabIndex = 7
        Me.lblLayout_Remote.Text = "Layout :"
        Me.lblLayout_Remote.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLayout_Remote.TextIdent = ""
        Me.lblLayout_Remote.TransparentBackground = True
        Me.lblLayout_Remote.UnitNo = -1
        '
        'cmbLayout
        '
        Me.cmbLayout.DataIdent = ""
        Me.cmbLayout.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.cmbLayout.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLayout.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbLayout.Location = New System.Drawing.Point(270, 22)
        Me.cmbLayout.Name = "cmbLayout"
        Me.cmbLayout.RefreshWindow = Nothing
        Me.cmbLayout.Size = New System.Drawing.Size(177, 21)
        Me.cmbLayout.TabIndex = 3
        Me.cmbLayout.UnitNo = -1
        '
        'lblLayout
        '
        Me.lblLayout.BackColor = System.Drawing.SystemColors.Control
        Me.lblLayout.DataIdent = ""
        Me.lblLayout.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lblLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLayout.Location = New System.Drawing.Point(20, 25)
        Me.lblLayout.Name = "lblLayout"
        Me.lblLayout.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLayout.RefreshWindow = Nothing
        Me.lblLayout.Size = New System.Drawing.Size(244, 20)
        Me.lblLayout.StopChangeEvent = True
        Me.lblLayout.TabIndex = 5
        Me.lblLayout.Text = "Layout :"
        Me.lblLayout.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLayout.TextIdent = ""
        Me.lblLayout.TransparentBackground = True
        Me.lblLayout.UnitNo = -1
        '
        'pnlMeasurePriority
        '
        Me.pnlMeasurePriority.Controls.Add(Me.rdoMeasurePriority1)
        Me.pnlMeasurePriority.Controls.Add(Me.rdoMeasurePriority0)
        Me.pnlMeasurePriority.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlMeasurePriority.FrameWidth = 2
        Me.pnlMeasurePriority.Location = New System.Drawing.Point(13, 525)
        Me.pnlMeasurePriority.Name = "pnlMeasurePriority"
        Me.pnlMeasurePriority.Size = New System.Drawing.Size(458, 70)
        Me.pnlMeasurePriority.TabIndex = 8
        Me.pnlMeasurePriority.TextIdent = ""
        Me.pnlMeasurePriority.TitleColor = System.Drawing.Color.Black
        Me.pnlMeasurePriority.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlMeasurePriority.TitleText = "Measure Proc Priority"
        Me.pnlMeasurePriority.TransparentBackground = False
        '
        'rdoMeasurePriority1
        '
        Me.rdoMeasurePriority1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMeasurePriority1.Location = New System.Drawing.Point(20, 42)
        Me.rdoMeasurePriority1.Name = "rdoMeasurePriority1"
        Me.rdoMeasurePriority1.Size = New System.Drawing.Size(427, 21)
        Me.rdoMeasurePriority1.TabIndex = 7
        Me.rdoMeasurePriority1.Text = "Down measure proc priority"
        '
        'rdoMeasurePriority0
        '
        Me.rdoMeasurePriority0.Checked = True
        Me.rdoMeasurePriority0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMeasurePriority0.Location = New System.Drawing.Point(20, 21)
        Me.rdoMeasurePriority0.Name = "rdoMeasurePriority0"
        Me.rdoMeasurePriority0.Size = New System.Drawing.Size(427, 21)
        Me.rdoMeasurePriority0.TabIndex = 6
        Me.rdoMeasurePriority0.TabStop = True
        Me.rdoMeasurePriority0.Text = "Measure proc priority is highest"
        '
        'pnlMemoryManage
        '
        Me.pnlMemoryManage.Controls.Add(Me.rdoMemoryRelocationOFF)
        Me.pnlMemoryManage.Controls.Add(Me.rdoMemoryRelocationON)
        Me.pnlMemoryManage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlMemoryManage.FrameWidth = 2
        Me.pnlMemoryManage.Location = New System.Drawing.Point(13, 600)
        Me.pnlMemoryManage.Name = "pnlMemoryManage"
        Me.pnlMemoryManage.Size = New System.Drawing.Size(458, 70)
        Me.pnlMemoryManage.TabIndex = 8
        Me.pnlMemoryManage.TextIdent = ""
        Me.pnlMemoryManage.TitleColor = System.Drawing.Color.Black
        Me.pnlMemoryManage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlMemoryManage.TitleText = "Memory management"
        Me.pnlMemoryManage.TransparentBackground = False
        '
        'rdoMemoryRelocationOFF
        '
        Me.rdoMemoryRelocationOFF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMemoryRelocationOFF.Location = New System.Drawing.Point(20, 42)
        Me.rdoMemoryRelocationOFF.Name = "rdoMemoryRelocationOFF"
        Me.rdoMemoryRelocationOFF.Size = New System.Drawing.Size(427, 21)
        Me.rdoMemoryRelocationOFF.TabIndex = 7
        Me.rdoMemoryRelocationOFF.Text = "Relocation OFF"
        '
        'rdoMemoryRelocationON
        '
        Me.rdoMemoryRelocationON.Checked = True
        Me.rdoMemoryRelocationON.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMemoryRelocationON.Location = New System.Drawing.Point(20, 21)
        Me.rdoMemoryRelocationON.Name = "rdoMemoryRelocationON"
        Me.rdoMemoryRelocationON.Size = New System.Drawing.Size(427, 21)
        Me.rdoMemoryRelocationON.TabIndex = 6
        Me.rdoMemoryRelocationON.TabStop = True
        Me.rdoMemoryRelocationON.Text = "Relocation ON"
        '
        'pnlScene
        '
        Me.pnlScene.Controls.Add(Me.chkSelectScene)
        Me.pnlScene.Controls.Add(Me.cmbScene)
        Me.pnlScene.Controls.Add(Me.cmbSceneGroup)
        Me.pnlScene.Controls.Add(Me.lblScene)
        Me.pnlScene.Controls.Add(Me.lblSceneGroup)
        Me.pnlScene.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlScene.FrameWidth = 2
        Me.pnlScene.Location = New System.Drawing.Point(13, 80)
        Me.pnlScene.Name = "pnlScene"
        Me.pnlScene.Size = New System.Drawing.Size(458, 105)
        Me.pnlScene.TabIndex = 0
        Me.pnlScene.TextIdent = ""
        Me.pnlScene.TitleColor = System.Drawing.Color.Black
        Me.pnlScene.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlScene.TitleText = "Scene"
        Me.pnlScene.TransparentBackground = False
        '
        'chkSelectScene
        '
        Me.chkSelectScene.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkSelectScene.Location = New System.Drawing.Point(14, 24)
        Me.chkSelectScene.Name = "chkSelectScene"
        Me.chkSelectScene.Size = New System.Drawing.Size(374, 20)
        Me.chkSelectScene.TabIndex = 0
        Me.chkSelectScene.Text = "CheckBox1"
        '
        'cmbScene
        '
        Me.cmbScene.DataIdent = ""
        Me.cmbScene.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.cmbScene.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbScene.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbScene.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbScene.Location = New System.Drawing.Point(176, 74)
        Me.cmbScene.Name = "cmbScene"
        Me.cmbScene.RefreshWindow = Nothing
        Me.cmbScene.Size = New System.Drawing.Size(271, 21)
        Me.cmbScene.TabIndex = 2
        Me.cmbScene.UnitNo = -1
        '
        'cmbSceneGroup
        '
        Me.cmbSceneGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSceneGroup.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbSceneGroup.Location = New System.Drawing.Point(176, 48)
        Me.cmbSceneGroup.Name = "cmbSceneGroup"
        Me.cmbSceneGroup.SceneGroupNo = -1
        Me.cmbSceneGroup.Size = New System.Drawing.Size(271, 21)
        Me.cmbSceneGroup.TabIndex = 1
        '
        'lblScene
        '
        Me.lblScene.BackColor = System.Drawing.SystemColors.Control
        Me.lblScene.DataIdent = ""
        Me.lblScene.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lblScene.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScene.Location = New System.Drawing.Point(20, 74)
        Me.lblScene.Name = "lblScene"
        Me.lblScene.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScene.RefreshWindow = Nothing
        Me.lblScene.Size = New System.Drawing.Size(150, 20)
        Me.lblScene.StopChangeEvent = True
        Me.lblScene.TabIndex = 1
        Me.lblScene.Text = "Scene"
        Me.lblScene.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScene.TextIdent = ""
        Me.lblScene.TransparentBackground = True
        Me.lblScene.UnitNo = -1
        '
        'lblSceneGroup
        '
        Me.lblSceneGroup.BackColor = System.Drawing.SystemColors.Control
        Me.lblSceneGroup.DataIdent = ""
        Me.lblSceneGroup.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lblSceneGroup.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSceneGroup.Location = New System.Drawing.Point(20, 52)
        Me.lblSceneGroup.Name = "lblSceneGroup"
        Me.lblSceneGroup.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSceneGroup.RefreshWindow = Nothing
        Me.lblSceneGroup.Size = New System.Drawing.Size(150, 20)
        Me.lblSceneGroup.StopChangeEvent = True
        Me.lblSceneGroup.TabIndex = 0
        Me.lblSceneGroup.Text = "Scene Group"
        Me.lblSceneGroup.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSceneGroup.TextIdent = ""
        Me.lblSceneGroup.TransparentBackground = True
        Me.lblSceneGroup.UnitNo = -1
        '
        'pnlMeasureInit
        '
        Me.pnlMeasureInit.Controls.Add(Me.rdoMeasureDrawingPriority)
        Me.pnlMeasureInit.Controls.Add(Me.rdoMeasureTriggerPriority)
        Me.pnlMeasureInit.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlMeasureInit.FrameWidth = 2
        Me.pnlMeasureInit.Location = New System.Drawing.Point(13, 450)
        Me.pnlMeasureInit.Name = "pnlMeasureInit"
        Me.pnlMeasureInit.Size = New System.Drawing.Size(458, 70)
        Me.pnlMeasureInit.TabIndex = 2
        Me.pnlMeasureInit.TextIdent = ""
        Me.pnlMeasureInit.TitleColor = System.Drawing.Color.Black
        Me.pnlMeasureInit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlMeasureInit.TitleText = "Measure Init Priority"
        Me.pnlMeasureInit.TransparentBackground = False
        '
        'rdoMeasureDrawingPriority
        '
        Me.rdoMeasureDrawingPriority.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMeasureDrawingPriority.Location = New System.Drawing.Point(20, 42)
        Me.rdoMeasureDrawingPriority.Name = "rdoMeasureDrawingPriority"
        Me.rdoMeasureDrawingPriority.Size = New System.Drawing.Size(427, 21)
        Me.rdoMeasureDrawingPriority.TabIndex = 7
        Me.rdoMeasureDrawingPriority.Text = "Processing of re-drawing on screen priority"
        '
        'rdoMeasureTriggerPriority
        '
        Me.rdoMeasureTriggerPriority.Checked = True
        Me.rdoMeasureTriggerPriority.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMeasureTriggerPriority.Location = New System.Drawing.Point(20, 21)
        Me.rdoMeasureTriggerPriority.Name = "rdoMeasureTriggerPriority"
        Me.rdoMeasureTriggerPriority.Size = New System.Drawing.Size(427, 21)
        Me.rdoMeasureTriggerPriority.TabIndex = 6
        Me.rdoMeasureTriggerPriority.TabStop = True
        Me.rdoMeasureTriggerPriority.Text = "Measure trigger priority"
        '
        'pnlOperationPriority
        '
        Me.pnlOperationPriority.Controls.Add(Me.rdoMenuOperationPriority)
        Me.pnlOperationPriority.Controls.Add(Me.rdoMeasureResultPriority)
        Me.pnlOperationPriority.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlOperationPriority.FrameWidth = 2
        Me.pnlOperationPriority.Location = New System.Drawing.Point(13, 375)
        Me.pnlOperationPriority.Name = "pnlOperationPriority"
        Me.pnlOperationPriority.Size = New System.Drawing.Size(458, 70)
        Me.pnlOperationPriority.TabIndex = 4
        Me.pnlOperationPriority.TextIdent = ""
        Me.pnlOperationPriority.TitleColor = System.Drawing.Color.Black
        Me.pnlOperationPriority.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlOperationPriority.TitleText = "Operation Priority"
        Me.pnlOperationPriority.TransparentBackground = False
        '
        'rdoMenuOperationPriority
        '
        Me.rdoMenuOperationPriority.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMenuOperationPriority.Location = New System.Drawing.Point(20, 42)
        Me.rdoMenuOperationPriority.Name = "rdoMenuOperationPriority"
        Me.rdoMenuOperationPriority.Size = New System.Drawing.Size(250, 21)
        Me.rdoMenuOperationPriority.TabIndex = 5
        Me.rdoMenuOperationPriority.Text = "Menu operation priority"
        '
        'rdoMeasureResultPriority
        '
        Me.rdoMeasureResultPriority.Checked = True
        Me.rdoMeasureResultPriority.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMeasureResultPriority.Location = New System.Drawing.Point(20, 21)
        Me.rdoMeasureResultPriority.Name = "rdoMeasureResultPriority"
        Me.rdoMeasureResultPriority.Size = New System.Drawing.Size(250, 21)
        Me.rdoMeasureResultPriority.TabIndex = 4
        Me.rdoMeasureResultPriority.TabStop = True
        Me.rdoMeasureResultPriority.Text = "Measure result priority"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.pnlLanguage)
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(655, 533)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Language Setting"
        '
        'pnlLanguage
        '
        Me.pnlLanguage.Controls.Add(Me.cmbLanguage)
        Me.pnlLanguage.Controls.Add(Me.lblLanguage)
        Me.pnlLanguage.Controls.Add(Me.lblExplain)
        Me.pnlLanguage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlLanguage.FrameWidth = 2
        Me.pnlLanguage.Location = New System.Drawing.Point(13, 20)
        Me.pnlLanguage.Name = "pnlLanguage"
        Me.pnlLanguage.Size = New System.Drawing.Size(458, 130)
        Me.pnlLanguage.TabIndex = 12
        Me.pnlLanguage.TextIdent = "LanguageTitle"
        Me.pnlLanguage.TitleColor = System.Drawing.Color.Black
        Me.pnlLanguage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlLanguage.TitleText = "Language"
        Me.pnlLanguage.TransparentBackground = False
        '
        'cmbLanguage
        '
        Me.cmbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLanguage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbLanguage.Location = New System.Drawing.Point(151, 73)
        Me.cmbLanguage.Name = "cmbLanguage"
        Me.cmbLanguage.Size = New System.Drawing.Size(200, 21)
        Me.cmbLanguage.TabIndex = 0
        '
        'lblLanguage
        '
        Me.lblLanguage.BackColor = System.Drawing.SystemColors.Control
        Me.lblLanguage.DataIdent = ""
        Me.lblLanguage.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lblLanguage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLanguage.Location = New System.Drawing.Point(71, 73)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLanguage.RefreshWindow = Nothing
        Me.lblLanguage.Size = New System.Drawing.Size(100, 22)
        Me.lblLanguage.StopChangeEvent = True
        Me.lblLanguage.TabIndex = 13
        Me.lblLanguage.Text = "Language:"
        Me.lblLanguage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLanguage.TextIdent = ""
        Me.lblLanguage.TransparentBackground = True
        Me.lblLanguage.UnitNo = -1
        '
        'lblExplain
        '
        Me.lblExplain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExplain.BackColor = System.Drawing.SystemColors.Control
        Me.lblExplain.DataIdent = ""
        Me.lblExplain.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STRING
        Me.lblExplain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblExplain.Location = New System.Drawing.Point(51, 33)
        Me.lblExplain.Name = "lblExplain"
        Me.lblExplain.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblExplain.RefreshWindow = Nothing
        Me.lblExplain.Size = New System.Drawing.Size(340, 22)
        Me.lblExplain.StopChangeEvent = True
        Me.lblExplain.TabIndex = 12
        Me.lblExplain.Text = "Please select language of system"
        Me.lblExplain.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblExplain.TextIdent = ""
        Me.lblExplain.TransparentBackground = True
        Me.lblExplain.UnitNo = -1
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.TabControl1.Location = New System.Drawing.Point(-2, 16)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(663, 560)
        Me.TabControl1.TabIndex = 10
        '
        'StartupForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(655, 628)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabSwitchBtn)
        Me.Controls.Add(Me.TabControl1)
        Me.MaximizeBox = False
        Me.Name = "StartupForm"
        Me.Text = "StartupForm"
        Me.Controls.SetChildIndex(Me.TabControl1, 0)
        Me.Controls.SetChildIndex(Me.TabSwitchBtn, 0)
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.pnlLineCam.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.pnlCommunicationModule.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.pnlSplashImage.ResumeLayout(False)
        Me.pnlMeasureBar.ResumeLayout(False)
        Me.pnlLayout.ResumeLayout(False)
        Me.pnlMeasurePriority.ResumeLayout(False)
        Me.pnlMemoryManage.ResumeLayout(False)
        Me.pnlScene.ResumeLayout(False)
        Me.pnlMeasureInit.ResumeLayout(False)
        Me.pnlOperationPriority.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.pnlLanguage.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabSwitchBtn As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents GroupPanel2 As FZ_CustomControl.GroupPanel
    Friend WithEvents pnlLineCam As System.Windows.Forms.Panel
    Friend WithEvents lblCamera As FZ_CustomControl.LabelEx
    Friend WithEvents lblLineCam As FZ_CustomControl.LabelEx
    Friend WithEvents lblLineCount As FZ_CustomControl.LabelEx
    Friend WithEvents cmbLineCount As FZ_CustomControl.ComboBoxEx
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents LabelEx8 As FZ_CustomControl.LabelEx
    Friend WithEvents rdoParallelExecuteOFF As System.Windows.Forms.RadioButton
    Friend WithEvents rdoParallelExecuteON As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBoxEx1 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbOperationMode As FZ_CustomControl.ComboBoxEx
    Friend WithEvents LabelEx4 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx5 As FZ_CustomControl.LabelEx
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents pnlCommunicationModule As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbModuleRemote As FZ_CustomControl.ComboBoxEx
    Friend WithEvents LabelEx7 As FZ_CustomControl.LabelEx
    Friend WithEvents cmbModuleFieldbus As FZ_CustomControl.ComboBoxEx
    Friend WithEvents LabelEx6 As FZ_CustomControl.LabelEx
    Friend WithEvents cmbModuleParallel As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbModuleEther As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbModuleSerial As FZ_CustomControl.ComboBoxEx
    Friend WithEvents LabelEx3 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents pnlMeasureBar As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoMeasureBarClose As System.Windows.Forms.RadioButton
    Friend WithEvents rdoMeasureBarOpen As System.Windows.Forms.RadioButton
    Friend WithEvents pnlLayout As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbLayout_NonStop As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblLayout_NotStop As FZ_CustomControl.LabelEx
    Friend WithEvents cmbLayout_Remote As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblLayout_Remote As FZ_CustomControl.LabelEx
    Friend WithEvents cmbLayout As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblLayout As FZ_CustomControl.LabelEx
    Friend WithEvents pnlMeasurePriority As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoMeasurePriority1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoMeasurePriority0 As System.Windows.Forms.RadioButton
    Friend WithEvents pnlMemoryManage As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoMemoryRelocationOFF As System.Windows.Forms.RadioButton
    Friend WithEvents rdoMemoryRelocationON As System.Windows.Forms.RadioButton
    Friend WithEvents pnlScene As FZ_CustomControl.GroupPanel
    Friend WithEvents chkSelectScene As System.Windows.Forms.CheckBox
    Friend WithEvents cmbScene As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbSceneGroup As FZ_CustomControl.SceneGroupComboBox
    Friend WithEvents lblScene As FZ_CustomControl.LabelEx
    Friend WithEvents lblSceneGroup As FZ_CustomControl.LabelEx
    Friend WithEvents pnlMeasureInit As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoMeasureDrawingPriority As System.Windows.Forms.RadioButton
    Friend WithEvents rdoMeasureTriggerPriority As System.Windows.Forms.RadioButton
    Friend WithEvents pnlOperationPriority As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoMenuOperationPriority As System.Windows.Forms.RadioButton
    Friend WithEvents rdoMeasureResultPriority As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents pnlLanguage As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents lblLanguage As FZ_CustomControl.LabelEx
    Friend WithEvents lblExplain As FZ_CustomControl.LabelEx
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents pnlSplashImage As FZ_CustomControl.GroupPanel
    Friend WithEvents btnSplashImageSet As FZ_CustomControl.ImageButton
    Friend WithEvents btnSplashImageClear As FZ_CustomControl.ImageButton
    Friend WithEvents lblSplashImg_State As FZ_CustomControl.LabelEx

End Class
