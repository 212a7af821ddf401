<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EtherCAT
    Inherits FZ_SysSetFormBase

    'Form は Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EtherCAT))
        Me.tabEtherCat = New System.Windows.Forms.TabControl
        Me.tabSetting = New System.Windows.Forms.TabPage
        Me.cmbErrorPolarity = New System.Windows.Forms.ComboBox
        Me.lblErrorPolarity = New FZ_CustomControl.LabelEx
        Me.cmbJudgePolarity = New System.Windows.Forms.ComboBox
        Me.lblJudgePolarity = New FZ_CustomControl.LabelEx
        Me.panelDataSize = New System.Windows.Forms.Panel
        Me.cmbUserArea7 = New System.Windows.Forms.ComboBox
        Me.cmbUserArea6 = New System.Windows.Forms.ComboBox
        Me.cmbUserArea5 = New System.Windows.Forms.ComboBox
        Me.cmbUserArea4 = New System.Windows.Forms.ComboBox
        Me.cmbUserArea3 = New System.Windows.Forms.ComboBox
        Me.cmbUserArea2 = New System.Windows.Forms.ComboBox
        Me.cmbUserArea1 = New System.Windows.Forms.ComboBox
        Me.cmbUserArea0 = New System.Windows.Forms.ComboBox
        Me.lblUserDataArea = New FZ_CustomControl.LabelEx
        Me.lblDataArea = New FZ_CustomControl.LabelEx
        Me.lblOutputDataCount7 = New FZ_CustomControl.LabelEx
        Me.lblOutputDataCount6 = New FZ_CustomControl.LabelEx
        Me.lblOutputDataCount5 = New FZ_CustomControl.LabelEx
        Me.lblOutputDataCount4 = New FZ_CustomControl.LabelEx
        Me.lblOutputDataCount3 = New FZ_CustomControl.LabelEx
        Me.lblOutputDataCount2 = New FZ_CustomControl.LabelEx
        Me.lblOutputDataCount1 = New FZ_CustomControl.LabelEx
        Me.cmbOutputDataCount7 = New System.Windows.Forms.ComboBox
        Me.cmbOutputDataCount6 = New System.Windows.Forms.ComboBox
        Me.cmbOutputDataCount5 = New System.Windows.Forms.ComboBox
        Me.cmbOutputDataCount4 = New System.Windows.Forms.ComboBox
        Me.cmbOutputDataCount3 = New System.Windows.Forms.ComboBox
        Me.cmbOutputDataCount2 = New System.Windows.Forms.ComboBox
        Me.cmbOutputDataCount1 = New System.Windows.Forms.ComboBox
        Me.cmbOutputDataCount0 = New System.Windows.Forms.ComboBox
        Me.lblOutputDataCount0 = New FZ_CustomControl.LabelEx
        Me.numPeriod = New FZ_CustomControl.NumericBox
        Me.cmbControl = New System.Windows.Forms.ComboBox
        Me.lblPeriod = New FZ_CustomControl.LabelEx
        Me.lblControl = New FZ_CustomControl.LabelEx
        Me.numTimeout = New FZ_CustomControl.NumericBox
        Me.numOutputTime = New FZ_CustomControl.NumericBox
        Me.lblTimeout = New FZ_CustomControl.LabelEx
        Me.lblOutputTime = New FZ_CustomControl.LabelEx
        Me.TabSwitchBtn = New FZ_CustomControl.TabSwitchButtons
        Me.tabEtherCat.SuspendLayout()
        Me.tabSetting.SuspendLayout()
        Me.panelDataSize.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.StopChangeEvent = False
        '
        'tabEtherCat
        '
        Me.tabEtherCat.Controls.Add(Me.tabSetting)
        Me.tabEtherCat.Location = New System.Drawing.Point(-2, 16)
        Me.tabEtherCat.Name = "tabEtherCat"
        Me.tabEtherCat.SelectedIndex = 0
        Me.tabEtherCat.Size = New System.Drawing.Size(765, 560)
        Me.tabEtherCat.TabIndex = 0
        '
        'tabSetting
        '
        Me.tabSetting.Controls.Add(Me.cmbErrorPolarity)
        Me.tabSetting.Controls.Add(Me.lblErrorPolarity)
        Me.tabSetting.Controls.Add(Me.cmbJudgePolarity)
        Me.tabSetting.Controls.Add(Me.lblJudgePolarity)
        Me.tabSetting.Controls.Add(Me.panelDataSize)
        Me.tabSetting.Controls.Add(Me.numPeriod)
        Me.tabSetting.Controls.Add(Me.cmbControl)
        Me.tabSetting.Controls.Add(Me.lblPeriod)
        Me.tabSetting.Controls.Add(Me.lblControl)
        Me.tabSetting.Controls.Add(Me.numTimeout)
        Me.tabSetting.Controls.Add(Me.numOutputTime)
        Me.tabSetting.Controls.Add(Me.lblTimeout)
        Me.tabSetting.Controls.Add(Me.lblOutputTime)
        Me.tabSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabSetting.Name = "tabSetting"
        Me.tabSetting.Size = New System.Drawing.Size(757, 533)
        Me.tabSetting.TabIndex = 0
        Me.tabSetting.Text = "Setting"
        '
        'cmbErrorPolarity
        '
        Me.cmbErrorPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbErrorPolarity.Location = New System.Drawing.Point(324, 51)
        Me.cmbErrorPolarity.Name = "cmbErrorPolarity"
        Me.cmbErrorPolarity.Size = New System.Drawing.Size(170, 21)
        Me.cmbErrorPolarity.TabIndex = 27
        '
        'lblErrorPolarity
        '
        Me.lblErrorPolarity.BackColor = System.Drawing.SystemColors.Control
        Me.lblErrorPolarity.DataIdent = ""
        Me.lblErrorPolarity.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblErrorPolarity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblErrorPolarity.Location = New System.Drawing.Point(66, 53)
        Me.lblErrorPolarity.Name = "lblErrorPolarity"
        Me.lblErrorPolarity.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblErrorPolarity.RefreshWindow = Nothing
        Me.lblErrorPolarity.Size = New System.Drawing.Size(240, 21)
        Me.lblErrorPolarity.StopChangeEvent = True
        Me.lblErrorPolarity.TabIndex = 26
        Me.lblErrorPolarity.TabStop = False
        Me.lblErrorPolarity.Text = "ErrorPolarity"
        Me.lblErrorPolarity.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblErrorPolarity.TextIdent = ""
        Me.lblErrorPolarity.TransparentBackground = True
        Me.lblErrorPolarity.UnitNo = -1
        '
        'cmbJudgePolarity
        '
        Me.cmbJudgePolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJudgePolarity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbJudgePolarity.Location = New System.Drawing.Point(324, 17)
        Me.cmbJudgePolarity.Name = "cmbJudgePolarity"
        Me.cmbJudgePolarity.Size = New System.Drawing.Size(170, 21)
        Me.cmbJudgePolarity.TabIndex = 25
        '
        'lblJudgePolarity
        '
        Me.lblJudgePolarity.BackColor = System.Drawing.SystemColors.Control
        Me.lblJudgePolarity.DataIdent = ""
        Me.lblJudgePolarity.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblJudgePolarity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgePolarity.Location = New System.Drawing.Point(66, 19)
        Me.lblJudgePolarity.Name = "lblJudgePolarity"
        Me.lblJudgePolarity.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgePolarity.RefreshWindow = Nothing
        Me.lblJudgePolarity.Size = New System.Drawing.Size(240, 21)
        Me.lblJudgePolarity.StopChangeEvent = True
        Me.lblJudgePolarity.TabIndex = 24
        Me.lblJudgePolarity.TabStop = False
        Me.lblJudgePolarity.Text = "Polarity"
        Me.lblJudgePolarity.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgePolarity.TextIdent = ""
        Me.lblJudgePolarity.TransparentBackground = True
        Me.lblJudgePolarity.UnitNo = -1
        '
        'panelDataSize
        '
        Me.panelDataSize.Controls.Add(Me.cmbUserArea7)
        Me.panelDataSize.Controls.Add(Me.cmbUserArea6)
        Me.panelDataSize.Controls.Add(Me.cmbUserArea5)
        Me.panelDataSize.Controls.Add(Me.cmbUserArea4)
        Me.panelDataSize.Controls.Add(Me.cmbUserArea3)
        Me.panelDataSize.Controls.Add(Me.cmbUserArea2)
        Me.panelDataSize.Controls.Add(Me.cmbUserArea1)
        Me.panelDataSize.Controls.Add(Me.cmbUserArea0)
        Me.panelDataSize.Controls.Add(Me.lblUserDataArea)
        Me.panelDataSize.Controls.Add(Me.lblDataArea)
        Me.panelDataSize.Controls.Add(Me.lblOutputDataCount7)
        Me.panelDataSize.Controls.Add(Me.lblOutputDataCount6)
        Me.panelDataSize.Controls.Add(Me.lblOutputDataCount5)
        Me.panelDataSize.Controls.Add(Me.lblOutputDataCount4)
        Me.panelDataSize.Controls.Add(Me.lblOutputDataCount3)
        Me.panelDataSize.Controls.Add(Me.lblOutputDataCount2)
        Me.panelDataSize.Controls.Add(Me.lblOutputDataCount1)
        Me.panelDataSize.Controls.Add(Me.cmbOutputDataCount7)
        Me.panelDataSize.Controls.Add(Me.cmbOutputDataCount6)
        Me.panelDataSize.Controls.Add(Me.cmbOutputDataCount5)
        Me.panelDataSize.Controls.Add(Me.cmbOutputDataCount4)
        Me.panelDataSize.Controls.Add(Me.cmbOutputDataCount3)
        Me.panelDataSize.Controls.Add(Me.cmbOutputDataCount2)
        Me.panelDataSize.Controls.Add(Me.cmbOutputDataCount1)
        Me.panelDataSize.Controls.Add(Me.cmbOutputDataCount0)
        Me.panelDataSize.Controls.Add(Me.lblOutputDataCount0)
        Me.panelDataSize.Location = New System.Drawing.Point(48, 220)
        Me.panelDataSize.Name = "panelDataSize"
        Me.panelDataSize.Size = New System.Drawing.Size(695, 310)
        Me.panelDataSize.TabIndex = 23
        '
        'cmbUserArea7
        '
        Me.cmbUserArea7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUserArea7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUserArea7.Location = New System.Drawing.Point(460, 279)
        Me.cmbUserArea7.Name = "cmbUserArea7"
        Me.cmbUserArea7.Size = New System.Drawing.Size(110, 21)
        Me.cmbUserArea7.TabIndex = 31
        '
        'cmbUserArea6
        '
        Me.cmbUserArea6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUserArea6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUserArea6.Location = New System.Drawing.Point(460, 244)
        Me.cmbUserArea6.Name = "cmbUserArea6"
        Me.cmbUserArea6.Size = New System.Drawing.Size(110, 21)
        Me.cmbUserArea6.TabIndex = 30
        '
        'cmbUserArea5
        '
        Me.cmbUserArea5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUserArea5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUserArea5.Location = New System.Drawing.Point(460, 209)
        Me.cmbUserArea5.Name = "cmbUserArea5"
        Me.cmbUserArea5.Size = New System.Drawing.Size(110, 21)
        Me.cmbUserArea5.TabIndex = 29
        '
        'cmbUserArea4
        '
        Me.cmbUserArea4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUserArea4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUserArea4.Location = New System.Drawing.Point(460, 174)
        Me.cmbUserArea4.Name = "cmbUserArea4"
        Me.cmbUserArea4.Size = New System.Drawing.Size(110, 21)
        Me.cmbUserArea4.TabIndex = 28
        '
        'cmbUserArea3
        '
        Me.cmbUserArea3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUserArea3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUserArea3.Location = New System.Drawing.Point(460, 139)
        Me.cmbUserArea3.Name = "cmbUserArea3"
        Me.cmbUserArea3.Size = New System.Drawing.Size(110, 21)
        Me.cmbUserArea3.TabIndex = 27
        '
        'cmbUserArea2
        '
        Me.cmbUserArea2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUserArea2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUserArea2.Location = New System.Drawing.Point(460, 104)
        Me.cmbUserArea2.Name = "cmbUserArea2"
        Me.cmbUserArea2.Size = New System.Drawing.Size(110, 21)
        Me.cmbUserArea2.TabIndex = 26
        '
        'cmbUserArea1
        '
        Me.cmbUserArea1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUserArea1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUserArea1.Location = New System.Drawing.Point(460, 69)
        Me.cmbUserArea1.Name = "cmbUserArea1"
        Me.cmbUserArea1.Size = New System.Drawing.Size(110, 21)
        Me.cmbUserArea1.TabIndex = 25
        '
        'cmbUserArea0
        '
        Me.cmbUserArea0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUserArea0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUserArea0.Location = New System.Drawing.Point(460, 34)
        Me.cmbUserArea0.Name = "cmbUserArea0"
        Me.cmbUserArea0.Size = New System.Drawing.Size(110, 21)
        Me.cmbUserArea0.TabIndex = 24
        '
        'lblUserDataArea
        '
        Me.lblUserDataArea.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserDataArea.DataIdent = ""
        Me.lblUserDataArea.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblUserDataArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblUserDataArea.Location = New System.Drawing.Point(460, 9)
        Me.lblUserDataArea.Name = "lblUserDataArea"
        Me.lblUserDataArea.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUserDataArea.RefreshWindow = Nothing
        Me.lblUserDataArea.Size = New System.Drawing.Size(125, 21)
        Me.lblUserDataArea.StopChangeEvent = True
        Me.lblUserDataArea.TabIndex = 24
        Me.lblUserDataArea.TabStop = False
        Me.lblUserDataArea.Text = "User Area"
        Me.lblUserDataArea.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUserDataArea.TextIdent = ""
        Me.lblUserDataArea.TransparentBackground = True
        Me.lblUserDataArea.UnitNo = -1
        '
        'lblDataArea
        '
        Me.lblDataArea.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataArea.DataIdent = ""
        Me.lblDataArea.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblDataArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataArea.Location = New System.Drawing.Point(105, 9)
        Me.lblDataArea.Name = "lblDataArea"
        Me.lblDataArea.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataArea.RefreshWindow = Nothing
        Me.lblDataArea.Size = New System.Drawing.Size(175, 21)
        Me.lblDataArea.StopChangeEvent = True
        Me.lblDataArea.TabIndex = 23
        Me.lblDataArea.TabStop = False
        Me.lblDataArea.Text = "Output Data Count"
        Me.lblDataArea.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataArea.TextIdent = ""
        Me.lblDataArea.TransparentBackground = True
        Me.lblDataArea.UnitNo = -1
        '
        'lblOutputDataCount7
        '
        Me.lblOutputDataCount7.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutputDataCount7.DataIdent = ""
        Me.lblOutputDataCount7.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblOutputDataCount7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutputDataCount7.Location = New System.Drawing.Point(18, 281)
        Me.lblOutputDataCount7.Name = "lblOutputDataCount7"
        Me.lblOutputDataCount7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutputDataCount7.RefreshWindow = Nothing
        Me.lblOutputDataCount7.Size = New System.Drawing.Size(81, 21)
        Me.lblOutputDataCount7.StopChangeEvent = True
        Me.lblOutputDataCount7.TabIndex = 22
        Me.lblOutputDataCount7.TabStop = False
        Me.lblOutputDataCount7.Text = "Line 7"
        Me.lblOutputDataCount7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutputDataCount7.TextIdent = ""
        Me.lblOutputDataCount7.TransparentBackground = True
        Me.lblOutputDataCount7.UnitNo = -1
        '
        'lblOutputDataCount6
        '
        Me.lblOutputDataCount6.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutputDataCount6.DataIdent = ""
        Me.lblOutputDataCount6.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblOutputDataCount6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutputDataCount6.Location = New System.Drawing.Point(18, 246)
        Me.lblOutputDataCount6.Name = "lblOutputDataCount6"
        Me.lblOutputDataCount6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutputDataCount6.RefreshWindow = Nothing
        Me.lblOutputDataCount6.Size = New System.Drawing.Size(81, 21)
        Me.lblOutputDataCount6.StopChangeEvent = True
        Me.lblOutputDataCount6.TabIndex = 21
        Me.lblOutputDataCount6.TabStop = False
        Me.lblOutputDataCount6.Text = "Line 6"
        Me.lblOutputDataCount6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutputDataCount6.TextIdent = ""
        Me.lblOutputDataCount6.TransparentBackground = True
        Me.lblOutputDataCount6.UnitNo = -1
        '
        'lblOutputDataCount5
        '
        Me.lblOutputDataCount5.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutputDataCount5.DataIdent = ""
        Me.lblOutputDataCount5.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblOutputDataCount5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutputDataCount5.Location = New System.Drawing.Point(18, 211)
        Me.lblOutputDataCount5.Name = "lblOutputDataCount5"
        Me.lblOutputDataCount5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutputDataCount5.RefreshWindow = Nothing
        Me.lblOutputDataCount5.Size = New System.Drawing.Size(81, 21)
        Me.lblOutputDataCount5.StopChangeEvent = True
        Me.lblOutputDataCount5.TabIndex = 20
        Me.lblOutputDataCount5.TabStop = False
        Me.lblOutputDataCount5.Text = "Line 5"
        Me.lblOutputDataCount5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutputDataCount5.TextIdent = ""
        Me.lblOutputDataCount5.TransparentBackground = True
        Me.lblOutputDataCount5.UnitNo = -1
        '
        'lblOutputDataCount4
        '
        Me.lblOutputDataCount4.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutputDataCount4.DataIdent = ""
        Me.lblOutputDataCount4.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblOutputDataCount4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutputDataCount4.Location = New System.Drawing.Point(18, 176)
        Me.lblOutputDataCount4.Name = "lblOutputDataCount4"
        Me.lblOutputDataCount4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutputDataCount4.RefreshWindow = Nothing
        Me.lblOutputDataCount4.Size = New System.Drawing.Size(81, 21)
        Me.lblOutputDataCount4.StopChangeEvent = True
        Me.lblOutputDataCount4.TabIndex = 19
        Me.lblOutputDataCount4.TabStop = False
        Me.lblOutputDataCount4.Text = "Line 4"
        Me.lblOutputDataCount4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutputDataCount4.TextIdent = ""
        Me.lblOutputDataCount4.TransparentBackground = True
        Me.lblOutputDataCount4.UnitNo = -1
        '
        'lblOutputDataCount3
        '
        Me.lblOutputDataCount3.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutputDataCount3.DataIdent = ""
        Me.lblOutputDataCount3.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblOutputDataCount3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutputDataCount3.Location = New System.Drawing.Point(18, 141)
        Me.lblOutputDataCount3.Name = "lblOutputDataCount3"
        Me.lblOutputDataCount3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutputDataCount3.RefreshWindow = Nothing
        Me.lblOutputDataCount3.Size = New System.Drawing.Size(81, 21)
        Me.lblOutputDataCount3.StopChangeEvent = True
        Me.lblOutputDataCount3.TabIndex = 18
        Me.lblOutputDataCount3.TabStop = False
        Me.lblOutputDataCount3.Text = "Line 3"
        Me.lblOutputDataCount3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutputDataCount3.TextIdent = ""
        Me.lblOutputDataCount3.TransparentBackground = True
        Me.lblOutputDataCount3.UnitNo = -1
        '
        'lblOutputDataCount2
        '
        Me.lblOutputDataCount2.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutputDataCount2.DataIdent = ""
        Me.lblOutputDataCount2.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblOutputDataCount2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutputDataCount2.Location = New System.Drawing.Point(18, 106)
        Me.lblOutputDataCount2.Name = "lblOutputDataCount2"
        Me.lblOutputDataCount2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutputDataCount2.RefreshWindow = Nothing
        Me.lblOutputDataCount2.Size = New System.Drawing.Size(81, 21)
        Me.lblOutputDataCount2.StopChangeEvent = True
        Me.lblOutputDataCount2.TabIndex = 17
        Me.lblOutputDataCount2.TabStop = False
        Me.lblOutputDataCount2.Text = "Line 2"
        Me.lblOutputDataCount2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutputDataCount2.TextIdent = ""
        Me.lblOutputDataCount2.TransparentBackground = True
        Me.lblOutputDataCount2.UnitNo = -1
        '
        'lblOutputDataCount1
        '
        Me.lblOutputDataCount1.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutputDataCount1.DataIdent = ""
        Me.lblOutputDataCount1.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblOutputDataCount1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutputDataCount1.Location = New System.Drawing.Point(18, 71)
        Me.lblOutputDataCount1.Name = "lblOutputDataCount1"
        Me.lblOutputDataCount1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutputDataCount1.RefreshWindow = Nothing
        Me.lblOutputDataCount1.Size = New System.Drawing.Size(81, 21)
        Me.lblOutputDataCount1.StopChangeEvent = True
        Me.lblOutputDataCount1.TabIndex = 16
        Me.lblOutputDataCount1.TabStop = False
        Me.lblOutputDataCount1.Text = "Line 1"
        Me.lblOutputDataCount1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutputDataCount1.TextIdent = ""
        Me.lblOutputDataCount1.TransparentBackground = True
        Me.lblOutputDataCount1.UnitNo = -1
        '
        'cmbOutputDataCount7
        '
        Me.cmbOutputDataCount7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputDataCount7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOutputDataCount7.Items.AddRange(New Object() {"8", "16", "32", "64"})
        Me.cmbOutputDataCount7.Location = New System.Drawing.Point(105, 279)
        Me.cmbOutputDataCount7.Name = "cmbOutputDataCount7"
        Me.cmbOutputDataCount7.Size = New System.Drawing.Size(341, 21)
        Me.cmbOutputDataCount7.TabIndex = 15
        '
        'cmbOutputDataCount6
        '
        Me.cmbOutputDataCount6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputDataCount6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOutputDataCount6.Items.AddRange(New Object() {"8", "16", "32", "64"})
        Me.cmbOutputDataCount6.Location = New System.Drawing.Point(105, 244)
        Me.cmbOutputDataCount6.Name = "cmbOutputDataCount6"
        Me.cmbOutputDataCount6.Size = New System.Drawing.Size(341, 21)
        Me.cmbOutputDataCount6.TabIndex = 14
        '
        'cmbOutputDataCount5
        '
        Me.cmbOutputDataCount5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputDataCount5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOutputDataCount5.Items.AddRange(New Object() {"8", "16", "32", "64"})
        Me.cmbOutputDataCount5.Location = New System.Drawing.Point(105, 209)
        Me.cmbOutputDataCount5.Name = "cmbOutputDataCount5"
        Me.cmbOutputDataCount5.Size = New System.Drawing.Size(341, 21)
        Me.cmbOutputDataCount5.TabIndex = 13
        '
        'cmbOutputDataCount4
        '
        Me.cmbOutputDataCount4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputDataCount4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOutputDataCount4.Items.AddRange(New Object() {"8", "16", "32", "64"})
        Me.cmbOutputDataCount4.Location = New System.Drawing.Point(105, 174)
        Me.cmbOutputDataCount4.Name = "cmbOutputDataCount4"
        Me.cmbOutputDataCount4.Size = New System.Drawing.Size(341, 21)
        Me.cmbOutputDataCount4.TabIndex = 12
        '
        'cmbOutputDataCount3
        '
        Me.cmbOutputDataCount3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputDataCount3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOutputDataCount3.Items.AddRange(New Object() {"8", "16", "32", "64"})
        Me.cmbOutputDataCount3.Location = New System.Drawing.Point(105, 139)
        Me.cmbOutputDataCount3.Name = "cmbOutputDataCount3"
        Me.cmbOutputDataCount3.Size = New System.Drawing.Size(341, 21)
        Me.cmbOutputDataCount3.TabIndex = 11
        '
        'cmbOutputDataCount2
        '
        Me.cmbOutputDataCount2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputDataCount2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOutputDataCount2.Items.AddRange(New Object() {"8", "16", "32", "64"})
        Me.cmbOutputDataCount2.Location = New System.Drawing.Point(105, 104)
        Me.cmbOutputDataCount2.Name = "cmbOutputDataCount2"
        Me.cmbOutputDataCount2.Size = New System.Drawing.Size(341, 21)
        Me.cmbOutputDataCount2.TabIndex = 10
        '
        'cmbOutputDataCount1
        '
        Me.cmbOutputDataCount1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputDataCount1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOutputDataCount1.Items.AddRange(New Object() {"8", "16", "32", "64"})
        Me.cmbOutputDataCount1.Location = New System.Drawing.Point(105, 69)
        Me.cmbOutputDataCount1.Name = "cmbOutputDataCount1"
        Me.cmbOutputDataCount1.Size = New System.Drawing.Size(341, 21)
        Me.cmbOutputDataCount1.TabIndex = 9
        '
        'cmbOutputDataCount0
        '
        Me.cmbOutputDataCount0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputDataCount0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOutputDataCount0.Items.AddRange(New Object() {"8", "16", "32", "64"})
        Me.cmbOutputDataCount0.Location = New System.Drawing.Point(105, 34)
        Me.cmbOutputDataCount0.Name = "cmbOutputDataCount0"
        Me.cmbOutputDataCount0.Size = New System.Drawing.Size(341, 21)
        Me.cmbOutputDataCount0.TabIndex = 8
        '
        'lblOutputDataCount0
        '
        Me.lblOutputDataCount0.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutputDataCount0.DataIdent = ""
        Me.lblOutputDataCount0.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblOutputDataCount0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutputDataCount0.Location = New System.Drawing.Point(18, 36)
        Me.lblOutputDataCount0.Name = "lblOutputDataCount0"
        Me.lblOutputDataCount0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutputDataCount0.RefreshWindow = Nothing
        Me.lblOutputDataCount0.Size = New System.Drawing.Size(81, 21)
        Me.lblOutputDataCount0.StopChangeEvent = True
        Me.lblOutputDataCount0.TabIndex = 7
        Me.lblOutputDataCount0.TabStop = False
        Me.lblOutputDataCount0.Text = "Line 0"
        Me.lblOutputDataCount0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutputDataCount0.TextIdent = ""
        Me.lblOutputDataCount0.TransparentBackground = True
        Me.lblOutputDataCount0.UnitNo = -1
        '
        'numPeriod
        '
        Me.numPeriod.BackColor = System.Drawing.SystemColors.Window
        Me.numPeriod.DataIdent = ""
        Me.numPeriod.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.numPeriod.DecimalDigits = 1
        Me.numPeriod.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPeriod.ForeColor = System.Drawing.Color.Black
        Me.numPeriod.Location = New System.Drawing.Point(346, 121)
        Me.numPeriod.MaxValue = 5000
        Me.numPeriod.Measurement = 10
        Me.numPeriod.MinValue = 2
        Me.numPeriod.Name = "numPeriod"
        Me.numPeriod.RefreshWindow = Nothing
        Me.numPeriod.Size = New System.Drawing.Size(148, 20)
        Me.numPeriod.StopChangeEvent = True
        Me.numPeriod.TabIndex = 3
        Me.numPeriod.TextIdent = ""
        Me.numPeriod.TransparentBackground = False
        Me.numPeriod.UnitNo = -1
        Me.numPeriod.Value = 10
        '
        'cmbControl
        '
        Me.cmbControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbControl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbControl.Location = New System.Drawing.Point(324, 85)
        Me.cmbControl.Name = "cmbControl"
        Me.cmbControl.Size = New System.Drawing.Size(170, 21)
        Me.cmbControl.TabIndex = 2
        '
        'lblPeriod
        '
        Me.lblPeriod.BackColor = System.Drawing.SystemColors.Control
        Me.lblPeriod.DataIdent = ""
        Me.lblPeriod.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblPeriod.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPeriod.Location = New System.Drawing.Point(66, 123)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPeriod.RefreshWindow = Nothing
        Me.lblPeriod.Size = New System.Drawing.Size(240, 21)
        Me.lblPeriod.StopChangeEvent = True
        Me.lblPeriod.TabIndex = 2
        Me.lblPeriod.TabStop = False
        Me.lblPeriod.Text = "Period"
        Me.lblPeriod.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPeriod.TextIdent = ""
        Me.lblPeriod.TransparentBackground = True
        Me.lblPeriod.UnitNo = -1
        '
        'lblControl
        '
        Me.lblControl.BackColor = System.Drawing.SystemColors.Control
        Me.lblControl.DataIdent = ""
        Me.lblControl.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblControl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblControl.Location = New System.Drawing.Point(66, 87)
        Me.lblControl.Name = "lblControl"
        Me.lblControl.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblControl.RefreshWindow = Nothing
        Me.lblControl.Size = New System.Drawing.Size(240, 21)
        Me.lblControl.StopChangeEvent = True
        Me.lblControl.TabIndex = 1
        Me.lblControl.TabStop = False
        Me.lblControl.Text = "Control"
        Me.lblControl.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblControl.TextIdent = ""
        Me.lblControl.TransparentBackground = True
        Me.lblControl.UnitNo = -1
        '
        'numTimeout
        '
        Me.numTimeout.BackColor = System.Drawing.SystemColors.Window
        Me.numTimeout.DataIdent = ""
        Me.numTimeout.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.numTimeout.DecimalDigits = 1
        Me.numTimeout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numTimeout.ForeColor = System.Drawing.Color.Black
        Me.numTimeout.Location = New System.Drawing.Point(346, 193)
        Me.numTimeout.MaxValue = 120
        Me.numTimeout.Measurement = 10
        Me.numTimeout.MinValue = 0.5
        Me.numTimeout.Name = "numTimeout"
        Me.numTimeout.RefreshWindow = Nothing
        Me.numTimeout.Size = New System.Drawing.Size(148, 20)
        Me.numTimeout.StopChangeEvent = True
        Me.numTimeout.TabIndex = 6
        Me.numTimeout.TextIdent = ""
        Me.numTimeout.TransparentBackground = False
        Me.numTimeout.UnitNo = -1
        Me.numTimeout.Value = 10
        '
        'numOutputTime
        '
        Me.numOutputTime.BackColor = System.Drawing.SystemColors.Window
        Me.numOutputTime.DataIdent = ""
        Me.numOutputTime.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.numOutputTime.DecimalDigits = 1
        Me.numOutputTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numOutputTime.ForeColor = System.Drawing.Color.Black
        Me.numOutputTime.Location = New System.Drawing.Point(346, 157)
        Me.numOutputTime.MaxValue = 1000
        Me.numOutputTime.Measurement = 5
        Me.numOutputTime.MinValue = 1
        Me.numOutputTime.Name = "numOutputTime"
        Me.numOutputTime.RefreshWindow = Nothing
        Me.numOutputTime.Size = New System.Drawing.Size(148, 20)
        Me.numOutputTime.StopChangeEvent = True
        Me.numOutputTime.TabIndex = 5
        Me.numOutputTime.TextIdent = ""
        Me.numOutputTime.TransparentBackground = False
        Me.numOutputTime.UnitNo = -1
        Me.numOutputTime.Value = 5
        '
        'lblTimeout
        '
        Me.lblTimeout.BackColor = System.Drawing.SystemColors.Control
        Me.lblTimeout.DataIdent = ""
        Me.lblTimeout.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblTimeout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTimeout.Location = New System.Drawing.Point(66, 195)
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTimeout.RefreshWindow = Nothing
        Me.lblTimeout.Size = New System.Drawing.Size(240, 21)
        Me.lblTimeout.StopChangeEvent = True
        Me.lblTimeout.TabIndex = 5
        Me.lblTimeout.TabStop = False
        Me.lblTimeout.Text = "Timeout"
        Me.lblTimeout.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTimeout.TextIdent = ""
        Me.lblTimeout.TransparentBackground = True
        Me.lblTimeout.UnitNo = -1
        '
        'lblOutputTime
        '
        Me.lblOutputTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutputTime.DataIdent = ""
        Me.lblOutputTime.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblOutputTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutputTime.Location = New System.Drawing.Point(66, 159)
        Me.lblOutputTime.Name = "lblOutputTime"
        Me.lblOutputTime.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutputTime.RefreshWindow = Nothing
        Me.lblOutputTime.Size = New System.Drawing.Size(250, 21)
        Me.lblOutputTime.StopChangeEvent = True
        Me.lblOutputTime.TabIndex = 4
        Me.lblOutputTime.TabStop = False
        Me.lblOutputTime.Text = "OutputTime"
        Me.lblOutputTime.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutputTime.TextIdent = ""
        Me.lblOutputTime.TransparentBackground = True
        Me.lblOutputTime.UnitNo = -1
        '
        'TabSwitchBtn
        '
        Me.TabSwitchBtn.ButtonImageDisabled = CType(resources.GetObject("TabSwitchBtn.ButtonImageDisabled"), System.Drawing.Image)
        Me.TabSwitchBtn.ButtonImageOFF = CType(resources.GetObject("TabSwitchBtn.ButtonImageOFF"), System.Drawing.Image)
        Me.TabSwitchBtn.ButtonImageON = CType(resources.GetObject("TabSwitchBtn.ButtonImageON"), System.Drawing.Image)
        Me.TabSwitchBtn.Location = New System.Drawing.Point(0, -1)
        Me.TabSwitchBtn.Name = "TabSwitchBtn"
        Me.TabSwitchBtn.Size = New System.Drawing.Size(678, 39)
        Me.TabSwitchBtn.TabControl = Nothing
        Me.TabSwitchBtn.TabIndex = 17
        '
        'EtherCAT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(757, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabSwitchBtn)
        Me.Controls.Add(Me.tabEtherCat)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EtherCAT"
        Me.Text = "EtherCAT"
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Controls.SetChildIndex(Me.tabEtherCat, 0)
        Me.Controls.SetChildIndex(Me.TabSwitchBtn, 0)
        Me.tabEtherCat.ResumeLayout(False)
        Me.tabSetting.ResumeLayout(False)
        Me.panelDataSize.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabEtherCat As System.Windows.Forms.TabControl
    Friend WithEvents tabSetting As System.Windows.Forms.TabPage
    Friend WithEvents lblTimeout As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutputTime As FZ_CustomControl.LabelEx
    Friend WithEvents lblPeriod As FZ_CustomControl.LabelEx
    Friend WithEvents lblControl As FZ_CustomControl.LabelEx
    Friend WithEvents numTimeout As FZ_CustomControl.NumericBox
    Friend WithEvents numOutputTime As FZ_CustomControl.NumericBox
    Friend WithEvents numPeriod As FZ_CustomControl.NumericBox
    Friend WithEvents cmbControl As System.Windows.Forms.ComboBox
    Friend WithEvents TabSwitchBtn As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents cmbOutputDataCount0 As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputDataCount0 As FZ_CustomControl.LabelEx
    Friend WithEvents cmbOutputDataCount5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputDataCount4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputDataCount3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputDataCount2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputDataCount1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputDataCount7 As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutputDataCount6 As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutputDataCount5 As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutputDataCount4 As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutputDataCount3 As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutputDataCount2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutputDataCount1 As FZ_CustomControl.LabelEx
    Friend WithEvents cmbOutputDataCount7 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputDataCount6 As System.Windows.Forms.ComboBox
    Friend WithEvents panelDataSize As System.Windows.Forms.Panel
    Friend WithEvents cmbUserArea7 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbUserArea6 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbUserArea5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbUserArea4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbUserArea3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbUserArea2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbUserArea1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbUserArea0 As System.Windows.Forms.ComboBox
    Friend WithEvents lblUserDataArea As FZ_CustomControl.LabelEx
    Friend WithEvents lblDataArea As FZ_CustomControl.LabelEx
    Friend WithEvents cmbJudgePolarity As System.Windows.Forms.ComboBox
    Friend WithEvents lblJudgePolarity As FZ_CustomControl.LabelEx
    Friend WithEvents lblErrorPolarity As FZ_CustomControl.LabelEx
    Friend WithEvents cmbErrorPolarity As System.Windows.Forms.ComboBox
End Class
