<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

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

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenu1 = New System.Windows.Forms.TabPage
        Me.grpCommandMode = New FZ_CustomControl.GroupPanel
        Me.RadioButtonEx4 = New FZ_CustomControl.RadioButtonEx
        Me.RadioButtonEx3 = New FZ_CustomControl.RadioButtonEx
        Me.grpTimeout = New FZ_CustomControl.GroupPanel
        Me.rdioOK = New FZ_CustomControl.RadioButtonEx
        Me.rdioNG = New FZ_CustomControl.RadioButtonEx
        Me.lblTimeoutJudge = New FZ_CustomControl.LabelEx
        Me.lblTimeUnit = New FZ_CustomControl.LabelEx
        Me.chkTimeout = New FZ_CustomControl.CheckBoxEx
        Me.lblTimeoutTime = New FZ_CustomControl.LabelEx
        Me.numTimeoutTime = New FZ_CustomControl.NumericBox
        Me.btnHelp = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.tabMenu2 = New System.Windows.Forms.TabPage
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel
        Me.RadioButtonEx1 = New FZ_CustomControl.RadioButtonEx
        Me.RadioButtonEx2 = New FZ_CustomControl.RadioButtonEx
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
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
        Me.tcNormal.Location = New System.Drawing.Point(0, 15)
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
        Me.tabMenu1.Location = New System.Drawing.Point(4, 22)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 702)
        Me.tabMenu1.Text = "設定"
        '
        'grpCommandMode
        '
        Me.grpCommandMode.Controls.Add(Me.RadioButtonEx4)
        Me.grpCommandMode.Controls.Add(Me.RadioButtonEx3)
        Me.grpCommandMode.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCommandMode.FrameWidth = 2
        Me.grpCommandMode.Location = New System.Drawing.Point(13, 15)
        Me.grpCommandMode.Name = "grpCommandMode"
        Me.grpCommandMode.Size = New System.Drawing.Size(341, 81)
        Me.grpCommandMode.TextIdent = "grpCommandMode"
        Me.grpCommandMode.TitleColor = System.Drawing.Color.Black
        Me.grpCommandMode.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCommandMode.TitleText = "通信方式"
        Me.grpCommandMode.TransparentBackground = False
        '
        'RadioButtonEx4
        '
        Me.RadioButtonEx4.DataIdent = "comType"
        Me.RadioButtonEx4.DataType = FZ_CustomControl.DATATYPE.COMMON
        Me.RadioButtonEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonEx4.Location = New System.Drawing.Point(155, 37)
        Me.RadioButtonEx4.Name = "RadioButtonEx4"
        Me.RadioButtonEx4.RefreshWindow = Nothing
        Me.RadioButtonEx4.Size = New System.Drawing.Size(110, 21)
        Me.RadioButtonEx4.TabIndex = 7
        Me.RadioButtonEx4.TabStop = False
        Me.RadioButtonEx4.Text = "EtherCAT"
        Me.RadioButtonEx4.TextIdent = "comType_EtherCAT"
        Me.RadioButtonEx4.TransparentBackground = False
        Me.RadioButtonEx4.UnitNo = -1
        Me.RadioButtonEx4.Value = 1
        '
        'RadioButtonEx3
        '
        Me.RadioButtonEx3.Checked = True
        Me.RadioButtonEx3.DataIdent = "comType"
        Me.RadioButtonEx3.DataType = FZ_CustomControl.DATATYPE.COMMON
        Me.RadioButtonEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonEx3.Location = New System.Drawing.Point(14, 37)
        Me.RadioButtonEx3.Name = "RadioButtonEx3"
        Me.RadioButtonEx3.RefreshWindow = Nothing
        Me.RadioButtonEx3.Size = New System.Drawing.Size(104, 21)
        Me.RadioButtonEx3.TabIndex = 6
        Me.RadioButtonEx3.Text = "EtherNet/IP"
        Me.RadioButtonEx3.TextIdent = "comType_EthernetIP"
        Me.RadioButtonEx3.TransparentBackground = True
        Me.RadioButtonEx3.UnitNo = -1
        Me.RadioButtonEx3.Value = CType(0, Short)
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
        Me.grpTimeout.Location = New System.Drawing.Point(13, 108)
        Me.grpTimeout.Name = "grpTimeout"
        Me.grpTimeout.Size = New System.Drawing.Size(341, 155)
        Me.grpTimeout.TextIdent = "grpTimeout"
        Me.grpTimeout.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpTimeout.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpTimeout.TitleText = "タイムアウト"
        Me.grpTimeout.TransparentBackground = False
        '
        'rdioOK
        '
        Me.rdioOK.DataIdent = "timeoutJudge"
        Me.rdioOK.DataType = FZ_CustomControl.DATATYPE.COMMON
        Me.rdioOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdioOK.Location = New System.Drawing.Point(160, 118)
        Me.rdioOK.Name = "rdioOK"
        Me.rdioOK.RefreshWindow = Nothing
        Me.rdioOK.Size = New System.Drawing.Size(53, 21)
        Me.rdioOK.TabIndex = 7
        Me.rdioOK.TabStop = False
        Me.rdioOK.Text = "OK"
        Me.rdioOK.TextIdent = "rdioOK"
        Me.rdioOK.TransparentBackground = True
        Me.rdioOK.UnitNo = -1
        Me.rdioOK.Value = CType(1, Short)
        '
        'rdioNG
        '
        Me.rdioNG.Checked = True
        Me.rdioNG.DataIdent = "timeoutJudge"
        Me.rdioNG.DataType = FZ_CustomControl.DATATYPE.COMMON
        Me.rdioNG.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdioNG.Location = New System.Drawing.Point(30, 118)
        Me.rdioNG.Name = "rdioNG"
        Me.rdioNG.RefreshWindow = Nothing
        Me.rdioNG.Size = New System.Drawing.Size(53, 21)
        Me.rdioNG.TabIndex = 6
        Me.rdioNG.Text = "NG"
        Me.rdioNG.TextIdent = "rdioNG"
        Me.rdioNG.TransparentBackground = True
        Me.rdioNG.UnitNo = -1
        Me.rdioNG.Value = CType(0, Short)
        '
        'lblTimeoutJudge
        '
        Me.lblTimeoutJudge.DataIdent = ""
        Me.lblTimeoutJudge.DataType = FZ_CustomControl.DATATYPE.NONE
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
        Me.lblTimeUnit.DataType = FZ_CustomControl.DATATYPE.NONE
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
        Me.chkTimeout.DataType = FZ_CustomControl.DATATYPE.COMMON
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
        Me.lblTimeoutTime.DataType = FZ_CustomControl.DATATYPE.NONE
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
        Me.numTimeoutTime.DataType = FZ_CustomControl.DATATYPE.COMMON
        Me.numTimeoutTime.DecimalDigits = 0
        Me.numTimeoutTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numTimeoutTime.Location = New System.Drawing.Point(204, 55)
        Me.numTimeoutTime.MaxValue = 120000.0R
        Me.numTimeoutTime.Measurement = 5000.0R
        Me.numTimeoutTime.MinValue = 0.0R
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
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.Dialog
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.NONE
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
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Dialog
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.NONE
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Dialog
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.NONE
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
        Me.tabMenu2.Location = New System.Drawing.Point(4, 22)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 702)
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
        Me.RadioButtonEx1.DataType = FZ_CustomControl.DATATYPE.COMMON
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
        Me.RadioButtonEx1.Value = CType(1, Short)
        '
        'RadioButtonEx2
        '
        Me.RadioButtonEx2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButtonEx2.Checked = True
        Me.RadioButtonEx2.DataIdent = "overallJudge"
        Me.RadioButtonEx2.DataType = FZ_CustomControl.DATATYPE.COMMON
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
        Me.RadioButtonEx2.Value = CType(0, Short)
        '
        'rdoUndo
        '
        Me.rdoUndo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoUndo.Checked = True
        Me.rdoUndo.DataIdent = "overallJudge"
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.COMMON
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
        Me.rdoUndo.Value = CType(1, Short)
        '
        'rdoDo
        '
        Me.rdoDo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.COMMON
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
        Me.rdoDo.Value = CType(0, Short)
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcNormal)
        Me.Controls.Add(Me.tsbNormal)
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
    Friend WithEvents lblTimeUnit As FZ_CustomControl.LabelEx
    Friend WithEvents lblTimeoutJudge As FZ_CustomControl.LabelEx
    Friend WithEvents rdioOK As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdioNG As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadioButtonEx4 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadioButtonEx3 As FZ_CustomControl.RadioButtonEx

End Class
