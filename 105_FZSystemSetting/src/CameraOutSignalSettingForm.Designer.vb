<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CameraOutSignalSettingForm
    Inherits FZ_SysSetFormBase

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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmbOutputSignal = New FZ_CustomControl.ComboBoxEx()
        Me.lblOutputSignal = New FZ_CustomControl.LabelEx()
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel()
        Me.chkAlsoOutputsNotConnected = New FZ_CustomControl.CheckBoxEx()
        Me.GroupPanel2 = New FZ_CustomControl.GroupPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdoPulseMinus = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPulsePlus = New FZ_CustomControl.RadioButtonEx()
        Me.lblSHTOUTPulseWidth = New FZ_CustomControl.LabelEx()
        Me.sldSHTOUTPalse = New FZ_CustomControl.SliderSet()
        Me.lblSHTOUTDelay = New FZ_CustomControl.LabelEx()
        Me.sldSHTOUTDelay = New FZ_CustomControl.SliderSet()
        Me.lblSHTOUTPulsePolarity = New FZ_CustomControl.LabelEx()
        Me.GroupPanel3 = New FZ_CustomControl.GroupPanel()
        Me.lblWarning = New FZ_CustomControl.LabelEx()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.Location = New System.Drawing.Point(478, 584)
        Me.btnUpdate.StopChangeEvent = False
        '
        'cmbOutputSignal
        '
        Me.cmbOutputSignal.DataIdent = ""
        Me.cmbOutputSignal.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.cmbOutputSignal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputSignal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOutputSignal.Location = New System.Drawing.Point(280, 38)
        Me.cmbOutputSignal.Name = "cmbOutputSignal"
        Me.cmbOutputSignal.RefreshWindow = Nothing
        Me.cmbOutputSignal.Size = New System.Drawing.Size(100, 21)
        Me.cmbOutputSignal.TabIndex = 26
        Me.cmbOutputSignal.UnitNo = -1
        '
        'lblOutputSignal
        '
        Me.lblOutputSignal.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutputSignal.DataIdent = ""
        Me.lblOutputSignal.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblOutputSignal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutputSignal.Location = New System.Drawing.Point(23, 38)
        Me.lblOutputSignal.Name = "lblOutputSignal"
        Me.lblOutputSignal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutputSignal.RefreshWindow = Nothing
        Me.lblOutputSignal.Size = New System.Drawing.Size(250, 23)
        Me.lblOutputSignal.StopChangeEvent = True
        Me.lblOutputSignal.TabIndex = 25
        Me.lblOutputSignal.Text = "出力信号選択："
        Me.lblOutputSignal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutputSignal.TextIdent = ""
        Me.lblOutputSignal.TransparentBackground = True
        Me.lblOutputSignal.UnitNo = -1
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.Controls.Add(Me.lblOutputSignal)
        Me.GroupPanel1.Controls.Add(Me.cmbOutputSignal)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(12, 12)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(436, 80)
        Me.GroupPanel1.TabIndex = 27
        Me.GroupPanel1.TextIdent = ""
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel1.TitleText = "共通設定"
        Me.GroupPanel1.TransparentBackground = False
        '
        'chkAlsoOutputsNotConnected
        '
        Me.chkAlsoOutputsNotConnected.DataIdent = ""
        Me.chkAlsoOutputsNotConnected.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.chkAlsoOutputsNotConnected.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkAlsoOutputsNotConnected.Location = New System.Drawing.Point(23, 38)
        Me.chkAlsoOutputsNotConnected.Name = "chkAlsoOutputsNotConnected"
        Me.chkAlsoOutputsNotConnected.RefreshWindow = Nothing
        Me.chkAlsoOutputsNotConnected.Size = New System.Drawing.Size(345, 19)
        Me.chkAlsoOutputsNotConnected.TabIndex = 29
        Me.chkAlsoOutputsNotConnected.Text = "カメラ未接続でも出力する"
        Me.chkAlsoOutputsNotConnected.TextIdent = ""
        Me.chkAlsoOutputsNotConnected.UnitNo = -1
        Me.chkAlsoOutputsNotConnected.ValueOff = 0
        Me.chkAlsoOutputsNotConnected.ValueOn = 1
        '
        'GroupPanel2
        '
        Me.GroupPanel2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.Controls.Add(Me.Panel1)
        Me.GroupPanel2.Controls.Add(Me.lblSHTOUTPulseWidth)
        Me.GroupPanel2.Controls.Add(Me.sldSHTOUTPalse)
        Me.GroupPanel2.Controls.Add(Me.lblSHTOUTDelay)
        Me.GroupPanel2.Controls.Add(Me.sldSHTOUTDelay)
        Me.GroupPanel2.Controls.Add(Me.lblSHTOUTPulsePolarity)
        Me.GroupPanel2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel2.FrameWidth = 2
        Me.GroupPanel2.Location = New System.Drawing.Point(12, 184)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(637, 183)
        Me.GroupPanel2.TabIndex = 28
        Me.GroupPanel2.TextIdent = ""
        Me.GroupPanel2.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel2.TitleText = "ライン別設定"
        Me.GroupPanel2.TransparentBackground = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rdoPulseMinus)
        Me.Panel1.Controls.Add(Me.rdoPulsePlus)
        Me.Panel1.Location = New System.Drawing.Point(335, 125)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(288, 28)
        Me.Panel1.TabIndex = 40
        '
        'rdoPulseMinus
        '
        Me.rdoPulseMinus.DataIdent = "pulsePolarity0"
        Me.rdoPulseMinus.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.rdoPulseMinus.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoPulseMinus.Location = New System.Drawing.Point(142, 0)
        Me.rdoPulseMinus.Name = "rdoPulseMinus"
        Me.rdoPulseMinus.RefreshWindow = Nothing
        Me.rdoPulseMinus.Size = New System.Drawing.Size(93, 22)
        Me.rdoPulseMinus.TabIndex = 31
        Me.rdoPulseMinus.Text = "負極性"
        Me.rdoPulseMinus.TextIdent = ""
        Me.rdoPulseMinus.TransparentBackground = True
        Me.rdoPulseMinus.UnitNo = -1
        Me.rdoPulseMinus.Value = 0
        '
        'rdoPulsePlus
        '
        Me.rdoPulsePlus.DataIdent = "pulsePolarity0"
        Me.rdoPulsePlus.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.rdoPulsePlus.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoPulsePlus.Location = New System.Drawing.Point(26, 0)
        Me.rdoPulsePlus.Name = "rdoPulsePlus"
        Me.rdoPulsePlus.RefreshWindow = Nothing
        Me.rdoPulsePlus.Size = New System.Drawing.Size(90, 22)
        Me.rdoPulsePlus.TabIndex = 30
        Me.rdoPulsePlus.Text = "正極性"
        Me.rdoPulsePlus.TextIdent = ""
        Me.rdoPulsePlus.TransparentBackground = True
        Me.rdoPulsePlus.UnitNo = -1
        Me.rdoPulsePlus.Value = 1
        '
        'lblSHTOUTPulseWidth
        '
        Me.lblSHTOUTPulseWidth.BackColor = System.Drawing.SystemColors.Control
        Me.lblSHTOUTPulseWidth.DataIdent = ""
        Me.lblSHTOUTPulseWidth.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblSHTOUTPulseWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSHTOUTPulseWidth.Location = New System.Drawing.Point(23, 82)
        Me.lblSHTOUTPulseWidth.Name = "lblSHTOUTPulseWidth"
        Me.lblSHTOUTPulseWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSHTOUTPulseWidth.RefreshWindow = Nothing
        Me.lblSHTOUTPulseWidth.Size = New System.Drawing.Size(319, 23)
        Me.lblSHTOUTPulseWidth.StopChangeEvent = True
        Me.lblSHTOUTPulseWidth.TabIndex = 36
        Me.lblSHTOUTPulseWidth.Text = "SHTOUT信号パルス幅[μs]："
        Me.lblSHTOUTPulseWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSHTOUTPulseWidth.TextIdent = ""
        Me.lblSHTOUTPulseWidth.TransparentBackground = True
        Me.lblSHTOUTPulseWidth.UnitNo = -1
        '
        'sldSHTOUTPalse
        '
        Me.sldSHTOUTPalse.BackColor = System.Drawing.SystemColors.Control
        Me.sldSHTOUTPalse.DataIdent = ""
        Me.sldSHTOUTPalse.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.sldSHTOUTPalse.DecimalDigits = 0
        Me.sldSHTOUTPalse.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldSHTOUTPalse.Interval = 10
        Me.sldSHTOUTPalse.LargeChange = 10.0R
        Me.sldSHTOUTPalse.Location = New System.Drawing.Point(233, 77)
        Me.sldSHTOUTPalse.MaxValue = 10000.0R
        Me.sldSHTOUTPalse.Measurement = 0.0R
        Me.sldSHTOUTPalse.MinValue = 40.0R
        Me.sldSHTOUTPalse.Name = "sldSHTOUTPalse"
        Me.sldSHTOUTPalse.PushMargin = 500
        Me.sldSHTOUTPalse.RefreshWindow = Nothing
        Me.sldSHTOUTPalse.Size = New System.Drawing.Size(386, 45)
        Me.sldSHTOUTPalse.SliderStyle = FZ_CustomControl.ARRAYSTYLE.LEFTHORIZONTAL
        Me.sldSHTOUTPalse.SmallChange = 10.0R
        Me.sldSHTOUTPalse.StopChangeEvent = True
        Me.sldSHTOUTPalse.TabIndex = 39
        Me.sldSHTOUTPalse.TabStop = False
        Me.sldSHTOUTPalse.TextIdent = ""
        Me.sldSHTOUTPalse.TickFrequency = 1000.0R
        Me.sldSHTOUTPalse.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldSHTOUTPalse.Title = ""
        Me.sldSHTOUTPalse.TrackBarOnly = False
        Me.sldSHTOUTPalse.TransparentBackground = True
        Me.sldSHTOUTPalse.UnitNo = -1
        '
        'lblSHTOUTDelay
        '
        Me.lblSHTOUTDelay.BackColor = System.Drawing.SystemColors.Control
        Me.lblSHTOUTDelay.DataIdent = ""
        Me.lblSHTOUTDelay.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblSHTOUTDelay.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSHTOUTDelay.Location = New System.Drawing.Point(23, 34)
        Me.lblSHTOUTDelay.Name = "lblSHTOUTDelay"
        Me.lblSHTOUTDelay.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSHTOUTDelay.RefreshWindow = Nothing
        Me.lblSHTOUTDelay.Size = New System.Drawing.Size(319, 23)
        Me.lblSHTOUTDelay.StopChangeEvent = True
        Me.lblSHTOUTDelay.TabIndex = 35
        Me.lblSHTOUTDelay.Text = "SHTOUT信号ディレイ[μs]："
        Me.lblSHTOUTDelay.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSHTOUTDelay.TextIdent = ""
        Me.lblSHTOUTDelay.TransparentBackground = True
        Me.lblSHTOUTDelay.UnitNo = -1
        '
        'sldSHTOUTDelay
        '
        Me.sldSHTOUTDelay.BackColor = System.Drawing.SystemColors.Control
        Me.sldSHTOUTDelay.DataIdent = ""
        Me.sldSHTOUTDelay.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.sldSHTOUTDelay.DecimalDigits = 0
        Me.sldSHTOUTDelay.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldSHTOUTDelay.Interval = 10
        Me.sldSHTOUTDelay.LargeChange = 10.0R
        Me.sldSHTOUTDelay.Location = New System.Drawing.Point(233, 29)
        Me.sldSHTOUTDelay.MaxValue = 1000.0R
        Me.sldSHTOUTDelay.Measurement = 0.0R
        Me.sldSHTOUTDelay.MinValue = 0.0R
        Me.sldSHTOUTDelay.Name = "sldSHTOUTDelay"
        Me.sldSHTOUTDelay.PushMargin = 500
        Me.sldSHTOUTDelay.RefreshWindow = Nothing
        Me.sldSHTOUTDelay.Size = New System.Drawing.Size(386, 45)
        Me.sldSHTOUTDelay.SliderStyle = FZ_CustomControl.ARRAYSTYLE.LEFTHORIZONTAL
        Me.sldSHTOUTDelay.SmallChange = 10.0R
        Me.sldSHTOUTDelay.StopChangeEvent = True
        Me.sldSHTOUTDelay.TabIndex = 38
        Me.sldSHTOUTDelay.TabStop = False
        Me.sldSHTOUTDelay.TextIdent = ""
        Me.sldSHTOUTDelay.TickFrequency = 100.0R
        Me.sldSHTOUTDelay.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldSHTOUTDelay.Title = ""
        Me.sldSHTOUTDelay.TrackBarOnly = False
        Me.sldSHTOUTDelay.TransparentBackground = True
        Me.sldSHTOUTDelay.UnitNo = -1
        '
        'lblSHTOUTPulsePolarity
        '
        Me.lblSHTOUTPulsePolarity.BackColor = System.Drawing.SystemColors.Control
        Me.lblSHTOUTPulsePolarity.DataIdent = ""
        Me.lblSHTOUTPulsePolarity.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblSHTOUTPulsePolarity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSHTOUTPulsePolarity.Location = New System.Drawing.Point(23, 130)
        Me.lblSHTOUTPulsePolarity.Name = "lblSHTOUTPulsePolarity"
        Me.lblSHTOUTPulsePolarity.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSHTOUTPulsePolarity.RefreshWindow = Nothing
        Me.lblSHTOUTPulsePolarity.Size = New System.Drawing.Size(319, 23)
        Me.lblSHTOUTPulsePolarity.StopChangeEvent = True
        Me.lblSHTOUTPulsePolarity.TabIndex = 37
        Me.lblSHTOUTPulsePolarity.Text = "SHTOUT信号パルス極性："
        Me.lblSHTOUTPulsePolarity.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSHTOUTPulsePolarity.TextIdent = ""
        Me.lblSHTOUTPulsePolarity.TransparentBackground = True
        Me.lblSHTOUTPulsePolarity.UnitNo = -1
        '
        'GroupPanel3
        '
        Me.GroupPanel3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.Controls.Add(Me.chkAlsoOutputsNotConnected)
        Me.GroupPanel3.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel3.FrameWidth = 2
        Me.GroupPanel3.Location = New System.Drawing.Point(12, 98)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(436, 80)
        Me.GroupPanel3.TabIndex = 29
        Me.GroupPanel3.TextIdent = ""
        Me.GroupPanel3.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel3.TitleText = "STGOUT設定"
        Me.GroupPanel3.TransparentBackground = False
        '
        'lblWarning
        '
        Me.lblWarning.BackColor = System.Drawing.SystemColors.Control
        Me.lblWarning.DataIdent = ""
        Me.lblWarning.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblWarning.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWarning.Location = New System.Drawing.Point(12, 386)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWarning.RefreshWindow = Nothing
        Me.lblWarning.Size = New System.Drawing.Size(592, 94)
        Me.lblWarning.StopChangeEvent = True
        Me.lblWarning.TabIndex = 30
        Me.lblWarning.Text = "Warning"
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWarning.TextIdent = ""
        Me.lblWarning.TransparentBackground = True
        Me.lblWarning.UnitNo = -1
        '
        'CameraOutSignalSettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(653, 628)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.GroupPanel3)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Name = "CameraOutSignalSettingForm"
        Me.Text = "CameraOutSignalSettingForm"
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Controls.SetChildIndex(Me.GroupPanel1, 0)
        Me.Controls.SetChildIndex(Me.GroupPanel2, 0)
        Me.Controls.SetChildIndex(Me.GroupPanel3, 0)
        Me.Controls.SetChildIndex(Me.lblWarning, 0)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbOutputSignal As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblOutputSignal As FZ_CustomControl.LabelEx
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents GroupPanel2 As FZ_CustomControl.GroupPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdoPulseMinus As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPulsePlus As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblSHTOUTPulseWidth As FZ_CustomControl.LabelEx
    Friend WithEvents sldSHTOUTPalse As FZ_CustomControl.SliderSet
    Friend WithEvents lblSHTOUTDelay As FZ_CustomControl.LabelEx
    Friend WithEvents sldSHTOUTDelay As FZ_CustomControl.SliderSet
    Friend WithEvents lblSHTOUTPulsePolarity As FZ_CustomControl.LabelEx
    Friend WithEvents chkAlsoOutputsNotConnected As FZ_CustomControl.CheckBoxEx
    Friend WithEvents GroupPanel3 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblWarning As FZ_CustomControl.LabelEx
End Class
