<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Form は Dispose をオーバーライドしてコンポーネントリストをクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabMenu1 = New System.Windows.Forms.TabPage()
        Me.grpCommandMode = New FZ_CustomControl.GroupPanel()
        Me.lblMessage = New FZ_CustomControl.LabelEx()
        Me.lblFlgOutputNo = New FZ_CustomControl.LabelEx()
        Me.cmbFlgOutputNo = New FZ_CustomControl.ComboBoxEx()
        Me.chkFlgOutput = New FZ_CustomControl.CheckBoxEx()
        Me.cmbReadyOutputNo = New FZ_CustomControl.ComboBoxEx()
        Me.lblReadyOutputNo = New FZ_CustomControl.LabelEx()
        Me.chkReadyOutput = New FZ_CustomControl.CheckBoxEx()
        Me.grpTimeout = New FZ_CustomControl.GroupPanel()
        Me.rdioOK = New FZ_CustomControl.RadioButtonEx()
        Me.rdioNG = New FZ_CustomControl.RadioButtonEx()
        Me.lblTimeoutJudge = New FZ_CustomControl.LabelEx()
        Me.lblTimeUnit = New FZ_CustomControl.LabelEx()
        Me.chkTimeout = New FZ_CustomControl.CheckBoxEx()
        Me.lblTimeoutTime = New FZ_CustomControl.LabelEx()
        Me.numTimeoutTime = New FZ_CustomControl.NumericBox()
        Me.btnHelp = New FZ_CustomControl.ImageButton()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.tabMenu2 = New System.Windows.Forms.TabPage()
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel()
        Me.RadioButtonEx1 = New FZ_CustomControl.RadioButtonEx()
        Me.RadioButtonEx2 = New FZ_CustomControl.RadioButtonEx()
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx()
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx()
        Me.tcNormal.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpCommandMode.SuspendLayout()
        Me.grpTimeout.SuspendLayout()
        Me.tabMenu2.SuspendLayout()
        Me.grpTotalJudge.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 120
        Me.tsbNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenu1)
        Me.tcNormal.Controls.Add(Me.tabMenu2)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.grpCommandMode)
        Me.tabMenu1.Controls.Add(Me.grpTimeout)
        Me.tabMenu1.Controls.Add(Me.btnHelp)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.Text = "設定"
        '
        'grpCommandMode
        '
        Me.grpCommandMode.Controls.Add(Me.lblMessage)
        Me.grpCommandMode.Controls.Add(Me.lblFlgOutputNo)
        Me.grpCommandMode.Controls.Add(Me.cmbFlgOutputNo)
        Me.grpCommandMode.Controls.Add(Me.chkFlgOutput)
        Me.grpCommandMode.Controls.Add(Me.cmbReadyOutputNo)
        Me.grpCommandMode.Controls.Add(Me.lblReadyOutputNo)
        Me.grpCommandMode.Controls.Add(Me.chkReadyOutput)
        Me.grpCommandMode.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCommandMode.FrameWidth = 2
        Me.grpCommandMode.Location = New System.Drawing.Point(13, 184)
        Me.grpCommandMode.Name = "grpCommandMode"
        Me.grpCommandMode.Size = New System.Drawing.Size(341, 185)
        Me.grpCommandMode.TextIdent = "grpCommandMode"
        Me.grpCommandMode.TitleColor = System.Drawing.Color.Black
        Me.grpCommandMode.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCommandMode.TitleText = "通信方式"
        Me.grpCommandMode.TransparentBackground = False
        '
        'lblMessage
        '
        Me.lblMessage.DataIdent = ""
        Me.lblMessage.DataType = FZ_CustomControl.DATATYPE.DT0
        Me.lblMessage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMessage.ForeColor = System.Drawing.Color.Red
        Me.lblMessage.Location = New System.Drawing.Point(31, 155)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMessage.RefreshWindow = Nothing
        Me.lblMessage.Size = New System.Drawing.Size(258, 18)
        Me.lblMessage.StopChangeEvent = True
        Me.lblMessage.TabIndex = 6
        Me.lblMessage.Text = "同じ信号が割り付けられています"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMessage.TextIdent = "lblMessage"
        Me.lblMessage.TransparentBackground = True
        Me.lblMessage.UnitNo = -1
        Me.lblMessage.Visible = False
        '
        'lblFlgOutputNo
        '
        Me.lblFlgOutputNo.DataIdent = ""
        Me.lblFlgOutputNo.DataType = FZ_CustomControl.DATATYPE.DT0
        Me.lblFlgOutputNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblFlgOutputNo.Location = New System.Drawing.Point(29, 125)
        Me.lblFlgOutputNo.Name = "lblFlgOutputNo"
        Me.lblFlgOutputNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFlgOutputNo.RefreshWindow = Nothing
        Me.lblFlgOutputNo.Size = New System.Drawing.Size(130, 18)
        Me.lblFlgOutputNo.StopChangeEvent = True
        Me.lblFlgOutputNo.TabIndex = 5
        Me.lblFlgOutputNo.Text = "割付信号 :"
        Me.lblFlgOutputNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFlgOutputNo.TextIdent = "lblFlgOutputNo"
        Me.lblFlgOutputNo.TransparentBackground = True
        Me.lblFlgOutputNo.UnitNo = -1
        '
        'cmbFlgOutputNo
        '
        Me.cmbFlgOutputNo.DataIdent = "flgOutputNo"
        Me.cmbFlgOutputNo.DataType = FZ_CustomControl.DATATYPE.DT1
        Me.cmbFlgOutputNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbFlgOutputNo.Location = New System.Drawing.Point(181, 121)
        Me.cmbFlgOutputNo.Name = "cmbFlgOutputNo"
        Me.cmbFlgOutputNo.RefreshWindow = Nothing
        Me.cmbFlgOutputNo.Size = New System.Drawing.Size(143, 20)
        Me.cmbFlgOutputNo.TabIndex = 4
        Me.cmbFlgOutputNo.UnitNo = -1
        '
        'chkFlgOutput
        '
        Me.chkFlgOutput.Checked = True
        Me.chkFlgOutput.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFlgOutput.DataIdent = "flgOutput"
        Me.chkFlgOutput.DataType = FZ_CustomControl.DATATYPE.DT1
        Me.chkFlgOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkFlgOutput.Location = New System.Drawing.Point(9, 96)
        Me.chkFlgOutput.Name = "chkFlgOutput"
        Me.chkFlgOutput.RefreshWindow = Nothing
        Me.chkFlgOutput.Size = New System.Drawing.Size(279, 22)
        Me.chkFlgOutput.TabIndex = 3
        Me.chkFlgOutput.Text = "フロー中コマンド実行完了信号"
        Me.chkFlgOutput.TextIdent = "chkFlgOutput"
        Me.chkFlgOutput.UnitNo = -1
        Me.chkFlgOutput.ValueOff = 0
        Me.chkFlgOutput.ValueOn = 1
        '
        'cmbReadyOutputNo
        '
        Me.cmbReadyOutputNo.DataIdent = "readyOutputNo"
        Me.cmbReadyOutputNo.DataType = FZ_CustomControl.DATATYPE.DT1
        Me.cmbReadyOutputNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbReadyOutputNo.Location = New System.Drawing.Point(181, 55)
        Me.cmbReadyOutputNo.Name = "cmbReadyOutputNo"
        Me.cmbReadyOutputNo.RefreshWindow = Nothing
        Me.cmbReadyOutputNo.Size = New System.Drawing.Size(143, 20)
        Me.cmbReadyOutputNo.TabIndex = 2
        Me.cmbReadyOutputNo.UnitNo = -1
        '
        'lblReadyOutputNo
        '
        Me.lblReadyOutputNo.DataIdent = ""
        Me.lblReadyOutputNo.DataType = FZ_CustomControl.DATATYPE.DT0
        Me.lblReadyOutputNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblReadyOutputNo.Location = New System.Drawing.Point(29, 59)
        Me.lblReadyOutputNo.Name = "lblReadyOutputNo"
        Me.lblReadyOutputNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblReadyOutputNo.RefreshWindow = Nothing
        Me.lblReadyOutputNo.Size = New System.Drawing.Size(130, 18)
        Me.lblReadyOutputNo.StopChangeEvent = True
        Me.lblReadyOutputNo.TabIndex = 1
        Me.lblReadyOutputNo.Text = "割付信号 :"
        Me.lblReadyOutputNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblReadyOutputNo.TextIdent = "lblReadyOutputNo"
        Me.lblReadyOutputNo.TransparentBackground = True
        Me.lblReadyOutputNo.UnitNo = -1
        '
        'chkReadyOutput
        '
        Me.chkReadyOutput.Checked = True
        Me.chkReadyOutput.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReadyOutput.DataIdent = "readyOutput"
        Me.chkReadyOutput.DataType = FZ_CustomControl.DATATYPE.DT1
        Me.chkReadyOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkReadyOutput.Location = New System.Drawing.Point(9, 30)
        Me.chkReadyOutput.Name = "chkReadyOutput"
        Me.chkReadyOutput.RefreshWindow = Nothing
        Me.chkReadyOutput.Size = New System.Drawing.Size(279, 22)
        Me.chkReadyOutput.TabIndex = 0
        Me.chkReadyOutput.Text = "フロー中コマンド実行可能信号"
        Me.chkReadyOutput.TextIdent = "chkReadyOutput"
        Me.chkReadyOutput.UnitNo = -1
        Me.chkReadyOutput.ValueOff = 0
        Me.chkReadyOutput.ValueOn = 1
        '
        'grpTimeout
        '
        Me.grpTimeout.Controls.Add(Me.rdioOK)
        Me.grpTimeout.Controls.Add(Me.rdioNG)
        Me.grpTimeout.Controls.Add(Me.lblTimeoutJudge)
        Me.grpTimeout.Controls.Add(Me.lblTimeUnit)
        Me.grpTimeout.Controls.Add(Me.chkTimeout)
        Me.grpTimeout.Controls.Add(Me.lblTimeoutTime)
        Me.grpTimeout.Controls.Add(Me.numTimeoutTime)
        Me.grpTimeout.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTimeout.FrameWidth = 2
        Me.grpTimeout.Location = New System.Drawing.Point(13, 15)
        Me.grpTimeout.Name = "grpTimeout"
        Me.grpTimeout.Size = New System.Drawing.Size(341, 154)
        Me.grpTimeout.TextIdent = "grpTimeout"
        Me.grpTimeout.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpTimeout.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpTimeout.TitleText = "タイムアウト"
        Me.grpTimeout.TransparentBackground = False
        '
        'rdioOK
        '
        Me.rdioOK.DataIdent = "timeoutJudge"
        Me.rdioOK.DataType = FZ_CustomControl.DATATYPE.DT1
        Me.rdioOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdioOK.Location = New System.Drawing.Point(163, 120)
        Me.rdioOK.Name = "rdioOK"
        Me.rdioOK.RefreshWindow = Nothing
        Me.rdioOK.Size = New System.Drawing.Size(53, 21)
        Me.rdioOK.TabIndex = 7
        Me.rdioOK.TabStop = False
        Me.rdioOK.Text = "OK"
        Me.rdioOK.TextIdent = "rdioOK"
        Me.rdioOK.TransparentBackground = True
        Me.rdioOK.UnitNo = -1
        Me.rdioOK.Value = 1
        '
        'rdioNG
        '
        Me.rdioNG.Checked = True
        Me.rdioNG.DataIdent = "timeoutJudge"
        Me.rdioNG.DataType = FZ_CustomControl.DATATYPE.DT1
        Me.rdioNG.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdioNG.Location = New System.Drawing.Point(37, 120)
        Me.rdioNG.Name = "rdioNG"
        Me.rdioNG.RefreshWindow = Nothing
        Me.rdioNG.Size = New System.Drawing.Size(53, 21)
        Me.rdioNG.TabIndex = 6
        Me.rdioNG.Text = "NG"
        Me.rdioNG.TextIdent = "rdioNG"
        Me.rdioNG.TransparentBackground = True
        Me.rdioNG.UnitNo = -1
        Me.rdioNG.Value = 0
        '
        'lblTimeoutJudge
        '
        Me.lblTimeoutJudge.DataIdent = ""
        Me.lblTimeoutJudge.DataType = FZ_CustomControl.DATATYPE.DT0
        Me.lblTimeoutJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTimeoutJudge.Location = New System.Drawing.Point(10, 91)
        Me.lblTimeoutJudge.Name = "lblTimeoutJudge"
        Me.lblTimeoutJudge.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTimeoutJudge.RefreshWindow = Nothing
        Me.lblTimeoutJudge.Size = New System.Drawing.Size(279, 18)
        Me.lblTimeoutJudge.StopChangeEvent = True
        Me.lblTimeoutJudge.TabIndex = 5
        Me.lblTimeoutJudge.Text = "タイムアウト時のユニット判定 :"
        Me.lblTimeoutJudge.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTimeoutJudge.TextIdent = "lblTimeoutJudge"
        Me.lblTimeoutJudge.TransparentBackground = True
        Me.lblTimeoutJudge.UnitNo = -1
        '
        'lblTimeUnit
        '
        Me.lblTimeUnit.DataIdent = ""
        Me.lblTimeUnit.DataType = FZ_CustomControl.DATATYPE.DT0
        Me.lblTimeUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTimeUnit.Location = New System.Drawing.Point(307, 59)
        Me.lblTimeUnit.Name = "lblTimeUnit"
        Me.lblTimeUnit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTimeUnit.RefreshWindow = Nothing
        Me.lblTimeUnit.Size = New System.Drawing.Size(25, 16)
        Me.lblTimeUnit.StopChangeEvent = True
        Me.lblTimeUnit.TabIndex = 0
        Me.lblTimeUnit.Text = "ms"
        Me.lblTimeUnit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTimeUnit.TextIdent = "lblTimeUnit"
        Me.lblTimeUnit.TransparentBackground = True
        Me.lblTimeUnit.UnitNo = -1
        '
        'chkTimeout
        '
        Me.chkTimeout.Checked = True
        Me.chkTimeout.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTimeout.DataIdent = "timeout"
        Me.chkTimeout.DataType = FZ_CustomControl.DATATYPE.DT1
        Me.chkTimeout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkTimeout.Location = New System.Drawing.Point(9, 30)
        Me.chkTimeout.Name = "chkTimeout"
        Me.chkTimeout.RefreshWindow = Nothing
        Me.chkTimeout.Size = New System.Drawing.Size(279, 22)
        Me.chkTimeout.TabIndex = 4
        Me.chkTimeout.Text = "タイムアウトを使用する"
        Me.chkTimeout.TextIdent = "chkTimeout"
        Me.chkTimeout.UnitNo = -1
        Me.chkTimeout.ValueOff = 0
        Me.chkTimeout.ValueOn = 1
        '
        'lblTimeoutTime
        '
        Me.lblTimeoutTime.DataIdent = ""
        Me.lblTimeoutTime.DataType = FZ_CustomControl.DATATYPE.DT0
        Me.lblTimeoutTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTimeoutTime.Location = New System.Drawing.Point(29, 59)
        Me.lblTimeoutTime.Name = "lblTimeoutTime"
        Me.lblTimeoutTime.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTimeoutTime.RefreshWindow = Nothing
        Me.lblTimeoutTime.Size = New System.Drawing.Size(162, 16)
        Me.lblTimeoutTime.StopChangeEvent = True
        Me.lblTimeoutTime.TabIndex = 1
        Me.lblTimeoutTime.Text = "設定時間 :"
        Me.lblTimeoutTime.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTimeoutTime.TextIdent = "lblTimeoutTime"
        Me.lblTimeoutTime.TransparentBackground = True
        Me.lblTimeoutTime.UnitNo = -1
        '
        'numTimeoutTime
        '
        Me.numTimeoutTime.BackColor = System.Drawing.SystemColors.Window
        Me.numTimeoutTime.DataIdent = "timeoutTime"
        Me.numTimeoutTime.DataType = FZ_CustomControl.DATATYPE.DT1
        Me.numTimeoutTime.DecimalDigits = 0
        Me.numTimeoutTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numTimeoutTime.Location = New System.Drawing.Point(204, 55)
        Me.numTimeoutTime.MaxValue = 120000
        Me.numTimeoutTime.Measurement = 5000
        Me.numTimeoutTime.MinValue = 0
        Me.numTimeoutTime.Name = "numTimeoutTime"
        Me.numTimeoutTime.RefreshWindow = Nothing
        Me.numTimeoutTime.Size = New System.Drawing.Size(100, 20)
        Me.numTimeoutTime.StopChangeEvent = True
        Me.numTimeoutTime.TabIndex = 2
        Me.numTimeoutTime.TextIdent = ""
        Me.numTimeoutTime.TransparentBackground = False
        Me.numTimeoutTime.UnitNo = -1
        Me.numTimeoutTime.Value = 5000.0R
        '
        'btnHelp
        '
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.DT0
        Me.btnHelp.DropDownMenu = Nothing
        Me.btnHelp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnHelp.Icon = Nothing
        Me.btnHelp.IconDisabled = Nothing
        Me.btnHelp.ImageDisabled = Nothing
        Me.btnHelp.ImageEnabledOFF = Nothing
        Me.btnHelp.ImageEnabledON = Nothing
        Me.btnHelp.Location = New System.Drawing.Point(3, 659)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.RefreshWindow = Nothing
        Me.btnHelp.Size = New System.Drawing.Size(80, 40)
        Me.btnHelp.StopChangeEvent = True
        Me.btnHelp.TabIndex = 4
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHelp.TextIdent = "Help"
        Me.btnHelp.TransparentBackground = False
        Me.btnHelp.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DT0
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(287, 659)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DT0
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(201, 659)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'tabMenu2
        '
        Me.tabMenu2.Controls.Add(Me.grpTotalJudge)
        Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu2.Text = "出力パラメータ"
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Controls.Add(Me.RadioButtonEx1)
        Me.grpTotalJudge.Controls.Add(Me.RadioButtonEx2)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 15)
        Me.grpTotalJudge.Name = "grpTotalJudge"
        Me.grpTotalJudge.Size = New System.Drawing.Size(341, 74)
        Me.grpTotalJudge.TextIdent = "Reflect"
        Me.grpTotalJudge.TitleColor = System.Drawing.Color.Black
        Me.grpTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpTotalJudge.TitleText = "総合判定反映"
        Me.grpTotalJudge.TransparentBackground = False
        '
        'RadioButtonEx1
        '
        Me.RadioButtonEx1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButtonEx1.Checked = True
        Me.RadioButtonEx1.DataIdent = "overallJudge"
        Me.RadioButtonEx1.DataType = FZ_CustomControl.DATATYPE.DT1
        Me.RadioButtonEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonEx1.Location = New System.Drawing.Point(199, 34)
        Me.RadioButtonEx1.Name = "RadioButtonEx1"
        Me.RadioButtonEx1.RefreshWindow = Nothing
        Me.RadioButtonEx1.Size = New System.Drawing.Size(70, 22)
        Me.RadioButtonEx1.TabIndex = 6
        Me.RadioButtonEx1.TabStop = False
        Me.RadioButtonEx1.Text = "しない"
        Me.RadioButtonEx1.TextIdent = "DoNot"
        Me.RadioButtonEx1.TransparentBackground = True
        Me.RadioButtonEx1.UnitNo = -1
        Me.RadioButtonEx1.Value = 1
        '
        'RadioButtonEx2
        '
        Me.RadioButtonEx2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButtonEx2.Checked = True
        Me.RadioButtonEx2.DataIdent = "overallJudge"
        Me.RadioButtonEx2.DataType = FZ_CustomControl.DATATYPE.DT1
        Me.RadioButtonEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonEx2.Location = New System.Drawing.Point(15, 34)
        Me.RadioButtonEx2.Name = "RadioButtonEx2"
        Me.RadioButtonEx2.RefreshWindow = Nothing
        Me.RadioButtonEx2.Size = New System.Drawing.Size(52, 22)
        Me.RadioButtonEx2.TabIndex = 5
        Me.RadioButtonEx2.TabStop = False
        Me.RadioButtonEx2.Text = "する"
        Me.RadioButtonEx2.TextIdent = "Do"
        Me.RadioButtonEx2.TransparentBackground = True
        Me.RadioButtonEx2.UnitNo = -1
        Me.RadioButtonEx2.Value = 0
        '
        'rdoUndo
        '
        Me.rdoUndo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoUndo.Checked = True
        Me.rdoUndo.DataIdent = "overallJudge"
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.DT1
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(70, 22)
        Me.rdoUndo.TabIndex = 6
        Me.rdoUndo.TabStop = False
        Me.rdoUndo.Text = "しない"
        Me.rdoUndo.TextIdent = ""
        Me.rdoUndo.TransparentBackground = True
        Me.rdoUndo.UnitNo = -1
        Me.rdoUndo.Value = 1
        '
        'rdoDo
        '
        Me.rdoDo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.DT1
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(52, 22)
        Me.rdoDo.TabIndex = 5
        Me.rdoDo.TabStop = False
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = ""
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.Value = 0
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcNormal)
        Me.Controls.Add(Me.tsbNormal)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Name = "NormalForm"
        Me.tcNormal.ResumeLayout(False)
        Me.tabMenu1.ResumeLayout(False)
        Me.grpCommandMode.ResumeLayout(False)
        Me.grpTimeout.ResumeLayout(False)
        Me.tabMenu2.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnHelp As FZ_CustomControl.ImageButton
    Friend WithEvents grpTimeout As FZ_CustomControl.GroupPanel
    Friend WithEvents lblTimeoutTime As FZ_CustomControl.LabelEx
    Friend WithEvents numTimeoutTime As FZ_CustomControl.NumericBox
    Friend WithEvents tabMenu2 As System.Windows.Forms.TabPage
    Friend WithEvents grpTotalJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents RadioButtonEx1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadioButtonEx2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoUndo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents chkTimeout As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpCommandMode As FZ_CustomControl.GroupPanel
    Friend WithEvents chkReadyOutput As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblReadyOutputNo As FZ_CustomControl.LabelEx
    Friend WithEvents cmbReadyOutputNo As FZ_CustomControl.ComboBoxEx
    Friend WithEvents chkFlgOutput As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cmbFlgOutputNo As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblFlgOutputNo As FZ_CustomControl.LabelEx
    Friend WithEvents lblTimeUnit As FZ_CustomControl.LabelEx
    Friend WithEvents lblTimeoutJudge As FZ_CustomControl.LabelEx
    Friend WithEvents rdioOK As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdioNG As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblMessage As FZ_CustomControl.LabelEx
End Class
