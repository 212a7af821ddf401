<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetEncoderDataForm
    Inherits FZ_SysSetFormBase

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

        Me.chkE0IsUseEncoderTrigger = New FZ_CustomControl.CheckBoxEx()
        Me.pnlE0TriggerSetting = New FZ_CustomControl.GroupPanel()
        Me.cmbE0StartTiming = New FZ_CustomControl.ComboBoxEx()
        Me.lblE0StartTiming = New FZ_CustomControl.LabelEx()
        Me.pnlPhazeA = New System.Windows.Forms.Panel()
        Me.nbE0TriggerA5 = New FZ_CustomControl.NumericBox()
        Me.lblE0RatioA5 = New FZ_CustomControl.LabelEx()
        Me.chkE0TriggerA1 = New FZ_CustomControl.CheckBoxEx()
        Me.lblE0RatioA4 = New FZ_CustomControl.LabelEx()
        Me.nbE0TriggerA4 = New FZ_CustomControl.NumericBox()
        Me.lblE0RatioA3 = New FZ_CustomControl.LabelEx()
        Me.chkE0TriggerA2 = New FZ_CustomControl.CheckBoxEx()
        Me.lblE0RatioA2 = New FZ_CustomControl.LabelEx()
        Me.nbE0TriggerA3 = New FZ_CustomControl.NumericBox()
        Me.lblE0RatioA1 = New FZ_CustomControl.LabelEx()
        Me.chkE0TriggerA0 = New FZ_CustomControl.CheckBoxEx()
        Me.lblE0RatioA0 = New FZ_CustomControl.LabelEx()
        Me.nbE0TriggerA2 = New FZ_CustomControl.NumericBox()
        Me.chkE0TriggerA3 = New FZ_CustomControl.CheckBoxEx()
        Me.nbE0TriggerA1 = New FZ_CustomControl.NumericBox()
        Me.chkE0TriggerA4 = New FZ_CustomControl.CheckBoxEx()
        Me.nbE0TriggerA0 = New FZ_CustomControl.NumericBox()
        Me.chkE0TriggerA5 = New FZ_CustomControl.CheckBoxEx()
        Me.lblE0TriggerA = New FZ_CustomControl.LabelEx()
        Me.cmbE0ResetTiming = New FZ_CustomControl.ComboBoxEx()
        Me.lblE0ResetTiming = New FZ_CustomControl.LabelEx()
        Me.cmbE0TriggerPattern = New FZ_CustomControl.ComboBoxEx()
        Me.chkE0IsUseRevTrigger = New FZ_CustomControl.CheckBoxEx()
        Me.lblE0TriggerPattern = New FZ_CustomControl.LabelEx()
        Me.chkE0IsUseSignalB = New FZ_CustomControl.CheckBoxEx()
        Me.pnlPhazeZ = New System.Windows.Forms.Panel()
        Me.nbE0TriggerZ = New FZ_CustomControl.NumericBox()
        Me.lblE0TriggerZ = New FZ_CustomControl.LabelEx()
        Me.nbE0Resolution = New FZ_CustomControl.NumericBox()
        Me.lblE0Resolution = New FZ_CustomControl.LabelEx()
        Me.lblEncRatio = New FZ_CustomControl.LabelEx()
        Me.chkE0IsUseZ = New FZ_CustomControl.CheckBoxEx()
        Me.cmbEncoderInput = New FZ_CustomControl.ComboBoxEx()
        Me.lblEncoderInput = New FZ_CustomControl.LabelEx()
        Me.pnlE0TriggerSetting.SuspendLayout()
        Me.pnlPhazeA.SuspendLayout()
        Me.pnlPhazeZ.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.StopChangeEvent = False
        '
        'chkE0IsUseEncoderTrigger
        '
        Me.chkE0IsUseEncoderTrigger.DataIdent = ""
        Me.chkE0IsUseEncoderTrigger.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.chkE0IsUseEncoderTrigger.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkE0IsUseEncoderTrigger.Location = New System.Drawing.Point(28, 15)
        Me.chkE0IsUseEncoderTrigger.Name = "chkE0IsUseEncoderTrigger"
        Me.chkE0IsUseEncoderTrigger.RefreshWindow = Nothing
        Me.chkE0IsUseEncoderTrigger.Size = New System.Drawing.Size(219, 21)
        Me.chkE0IsUseEncoderTrigger.TabIndex = 40
        Me.chkE0IsUseEncoderTrigger.Text = "エンコーダトリガを使用する"
        Me.chkE0IsUseEncoderTrigger.TextIdent = ""
        Me.chkE0IsUseEncoderTrigger.UnitNo = -1
        Me.chkE0IsUseEncoderTrigger.ValueOff = 0
        Me.chkE0IsUseEncoderTrigger.ValueOn = 1
        '
        'pnlE0TriggerSetting
        '
        Me.pnlE0TriggerSetting.BackColor = System.Drawing.SystemColors.Control
        Me.pnlE0TriggerSetting.Controls.Add(Me.cmbE0StartTiming)
        Me.pnlE0TriggerSetting.Controls.Add(Me.lblE0StartTiming)
        Me.pnlE0TriggerSetting.Controls.Add(Me.pnlPhazeA)
        Me.pnlE0TriggerSetting.Controls.Add(Me.cmbE0ResetTiming)
        Me.pnlE0TriggerSetting.Controls.Add(Me.lblE0ResetTiming)
        Me.pnlE0TriggerSetting.Controls.Add(Me.cmbE0TriggerPattern)
        Me.pnlE0TriggerSetting.Controls.Add(Me.chkE0IsUseRevTrigger)
        Me.pnlE0TriggerSetting.Controls.Add(Me.lblE0TriggerPattern)
        Me.pnlE0TriggerSetting.Controls.Add(Me.chkE0IsUseSignalB)
        Me.pnlE0TriggerSetting.Controls.Add(Me.pnlPhazeZ)
        Me.pnlE0TriggerSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlE0TriggerSetting.FrameWidth = 2
        Me.pnlE0TriggerSetting.Location = New System.Drawing.Point(28, 159)
        Me.pnlE0TriggerSetting.Name = "pnlE0TriggerSetting"
        Me.pnlE0TriggerSetting.Size = New System.Drawing.Size(488, 401)
        Me.pnlE0TriggerSetting.TabIndex = 44
        Me.pnlE0TriggerSetting.TextIdent = ""
        Me.pnlE0TriggerSetting.TitleColor = System.Drawing.Color.Black
        Me.pnlE0TriggerSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlE0TriggerSetting.TitleText = "トリガ設定"
        Me.pnlE0TriggerSetting.TransparentBackground = False
        '
        'cmbE0StartTiming
        '
        Me.cmbE0StartTiming.DataIdent = ""
        Me.cmbE0StartTiming.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.cmbE0StartTiming.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbE0StartTiming.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbE0StartTiming.Items.AddRange(New Object() {"常に有効", "STEP入力後に有効"})
        Me.cmbE0StartTiming.Location = New System.Drawing.Point(205, 55)
        Me.cmbE0StartTiming.Name = "cmbE0StartTiming"
        Me.cmbE0StartTiming.RefreshWindow = Nothing
        Me.cmbE0StartTiming.Size = New System.Drawing.Size(229, 21)
        Me.cmbE0StartTiming.TabIndex = 52
        Me.cmbE0StartTiming.UnitNo = -1
        '
        'lblE0StartTiming
        '
        Me.lblE0StartTiming.BackColor = System.Drawing.SystemColors.Control
        Me.lblE0StartTiming.DataIdent = ""
        Me.lblE0StartTiming.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.lblE0StartTiming.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblE0StartTiming.Location = New System.Drawing.Point(18, 55)
        Me.lblE0StartTiming.Name = "lblE0StartTiming"
        Me.lblE0StartTiming.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE0StartTiming.RefreshWindow = Nothing
        Me.lblE0StartTiming.Size = New System.Drawing.Size(154, 23)
        Me.lblE0StartTiming.StopChangeEvent = True
        Me.lblE0StartTiming.TabIndex = 51
        Me.lblE0StartTiming.Text = "信号有効タイミング ："
        Me.lblE0StartTiming.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE0StartTiming.TextIdent = ""
        Me.lblE0StartTiming.TransparentBackground = True
        Me.lblE0StartTiming.UnitNo = -1
        '
        'pnlPhazeA
        '
        Me.pnlPhazeA.Controls.Add(Me.nbE0TriggerA5)
        Me.pnlPhazeA.Controls.Add(Me.lblE0RatioA5)
        Me.pnlPhazeA.Controls.Add(Me.chkE0TriggerA1)
        Me.pnlPhazeA.Controls.Add(Me.lblE0RatioA4)
        Me.pnlPhazeA.Controls.Add(Me.nbE0TriggerA4)
        Me.pnlPhazeA.Controls.Add(Me.lblE0RatioA3)
        Me.pnlPhazeA.Controls.Add(Me.chkE0TriggerA2)
        Me.pnlPhazeA.Controls.Add(Me.lblE0RatioA2)
        Me.pnlPhazeA.Controls.Add(Me.nbE0TriggerA3)
        Me.pnlPhazeA.Controls.Add(Me.lblE0RatioA1)
        Me.pnlPhazeA.Controls.Add(Me.chkE0TriggerA0)
        Me.pnlPhazeA.Controls.Add(Me.lblE0RatioA0)
        Me.pnlPhazeA.Controls.Add(Me.nbE0TriggerA2)
        Me.pnlPhazeA.Controls.Add(Me.chkE0TriggerA3)
        Me.pnlPhazeA.Controls.Add(Me.nbE0TriggerA1)
        Me.pnlPhazeA.Controls.Add(Me.chkE0TriggerA4)
        Me.pnlPhazeA.Controls.Add(Me.nbE0TriggerA0)
        Me.pnlPhazeA.Controls.Add(Me.chkE0TriggerA5)
        Me.pnlPhazeA.Controls.Add(Me.lblE0TriggerA)
        Me.pnlPhazeA.Location = New System.Drawing.Point(17, 123)
        Me.pnlPhazeA.Name = "pnlPhazeA"
        Me.pnlPhazeA.Size = New System.Drawing.Size(455, 180)
        Me.pnlPhazeA.TabIndex = 53
        '
        'nbE0TriggerA5
        '
        Me.nbE0TriggerA5.BackColor = System.Drawing.SystemColors.Window
        Me.nbE0TriggerA5.DataIdent = ""
        Me.nbE0TriggerA5.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.nbE0TriggerA5.DecimalDigits = 0
        Me.nbE0TriggerA5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.nbE0TriggerA5.ForeColor = System.Drawing.Color.Black
        Me.nbE0TriggerA5.Location = New System.Drawing.Point(188, 146)
        Me.nbE0TriggerA5.MaxValue = 65535.0R
        Me.nbE0TriggerA5.Measurement = 0.0R
        Me.nbE0TriggerA5.MinValue = 0.0R
        Me.nbE0TriggerA5.Name = "nbE0TriggerA5"
        Me.nbE0TriggerA5.RefreshWindow = Nothing
        Me.nbE0TriggerA5.Size = New System.Drawing.Size(130, 20)
        Me.nbE0TriggerA5.StopChangeEvent = True
        Me.nbE0TriggerA5.TabIndex = 9
        Me.nbE0TriggerA5.TextIdent = ""
        Me.nbE0TriggerA5.TransparentBackground = False
        Me.nbE0TriggerA5.UnitNo = -1
        Me.nbE0TriggerA5.Value = 0.0R
        '
        'lblE0RatioA5
        '
        Me.lblE0RatioA5.BackColor = System.Drawing.SystemColors.Control
        Me.lblE0RatioA5.DataIdent = ""
        Me.lblE0RatioA5.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.lblE0RatioA5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblE0RatioA5.Location = New System.Drawing.Point(324, 148)
        Me.lblE0RatioA5.Name = "lblE0RatioA5"
        Me.lblE0RatioA5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE0RatioA5.RefreshWindow = Nothing
        Me.lblE0RatioA5.Size = New System.Drawing.Size(128, 18)
        Me.lblE0RatioA5.StopChangeEvent = True
        Me.lblE0RatioA5.TabIndex = 47
        Me.lblE0RatioA5.Text = "(100.0000[度] )"
        Me.lblE0RatioA5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE0RatioA5.TextIdent = ""
        Me.lblE0RatioA5.TransparentBackground = True
        Me.lblE0RatioA5.UnitNo = -1
        '
        'chkE0TriggerA1
        '
        Me.chkE0TriggerA1.DataIdent = ""
        Me.chkE0TriggerA1.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.chkE0TriggerA1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkE0TriggerA1.Location = New System.Drawing.Point(130, 37)
        Me.chkE0TriggerA1.Name = "chkE0TriggerA1"
        Me.chkE0TriggerA1.RefreshWindow = Nothing
        Me.chkE0TriggerA1.Size = New System.Drawing.Size(56, 21)
        Me.chkE0TriggerA1.TabIndex = 8
        Me.chkE0TriggerA1.Text = "1 ："
        Me.chkE0TriggerA1.TextIdent = ""
        Me.chkE0TriggerA1.UnitNo = -1
        Me.chkE0TriggerA1.ValueOff = 0
        Me.chkE0TriggerA1.ValueOn = 1
        '
        'lblE0RatioA4
        '
        Me.lblE0RatioA4.BackColor = System.Drawing.SystemColors.Control
        Me.lblE0RatioA4.DataIdent = ""
        Me.lblE0RatioA4.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.lblE0RatioA4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblE0RatioA4.Location = New System.Drawing.Point(324, 121)
        Me.lblE0RatioA4.Name = "lblE0RatioA4"
        Me.lblE0RatioA4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE0RatioA4.RefreshWindow = Nothing
        Me.lblE0RatioA4.Size = New System.Drawing.Size(128, 18)
        Me.lblE0RatioA4.StopChangeEvent = True
        Me.lblE0RatioA4.TabIndex = 46
        Me.lblE0RatioA4.Text = "(100.0000[度] )"
        Me.lblE0RatioA4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE0RatioA4.TextIdent = ""
        Me.lblE0RatioA4.TransparentBackground = True
        Me.lblE0RatioA4.UnitNo = -1
        '
        'nbE0TriggerA4
        '
        Me.nbE0TriggerA4.BackColor = System.Drawing.SystemColors.Window
        Me.nbE0TriggerA4.DataIdent = ""
        Me.nbE0TriggerA4.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.nbE0TriggerA4.DecimalDigits = 0
        Me.nbE0TriggerA4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.nbE0TriggerA4.ForeColor = System.Drawing.Color.Black
        Me.nbE0TriggerA4.Location = New System.Drawing.Point(188, 119)
        Me.nbE0TriggerA4.MaxValue = 65535.0R
        Me.nbE0TriggerA4.Measurement = 0.0R
        Me.nbE0TriggerA4.MinValue = 0.0R
        Me.nbE0TriggerA4.Name = "nbE0TriggerA4"
        Me.nbE0TriggerA4.RefreshWindow = Nothing
        Me.nbE0TriggerA4.Size = New System.Drawing.Size(130, 20)
        Me.nbE0TriggerA4.StopChangeEvent = True
        Me.nbE0TriggerA4.TabIndex = 8
        Me.nbE0TriggerA4.TextIdent = ""
        Me.nbE0TriggerA4.TransparentBackground = False
        Me.nbE0TriggerA4.UnitNo = -1
        Me.nbE0TriggerA4.Value = 0.0R
        '
        'lblE0RatioA3
        '
        Me.lblE0RatioA3.BackColor = System.Drawing.SystemColors.Control
        Me.lblE0RatioA3.DataIdent = ""
        Me.lblE0RatioA3.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.lblE0RatioA3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblE0RatioA3.Location = New System.Drawing.Point(324, 93)
        Me.lblE0RatioA3.Name = "lblE0RatioA3"
        Me.lblE0RatioA3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE0RatioA3.RefreshWindow = Nothing
        Me.lblE0RatioA3.Size = New System.Drawing.Size(128, 18)
        Me.lblE0RatioA3.StopChangeEvent = True
        Me.lblE0RatioA3.TabIndex = 45
        Me.lblE0RatioA3.Text = "(100.0000[度] )"
        Me.lblE0RatioA3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE0RatioA3.TextIdent = ""
        Me.lblE0RatioA3.TransparentBackground = True
        Me.lblE0RatioA3.UnitNo = -1
        '
        'chkE0TriggerA2
        '
        Me.chkE0TriggerA2.DataIdent = ""
        Me.chkE0TriggerA2.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.chkE0TriggerA2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkE0TriggerA2.Location = New System.Drawing.Point(130, 64)
        Me.chkE0TriggerA2.Name = "chkE0TriggerA2"
        Me.chkE0TriggerA2.RefreshWindow = Nothing
        Me.chkE0TriggerA2.Size = New System.Drawing.Size(56, 21)
        Me.chkE0TriggerA2.TabIndex = 9
        Me.chkE0TriggerA2.Text = "2 ："
        Me.chkE0TriggerA2.TextIdent = ""
        Me.chkE0TriggerA2.UnitNo = -1
        Me.chkE0TriggerA2.ValueOff = 0
        Me.chkE0TriggerA2.ValueOn = 1
        '
        'lblE0RatioA2
        '
        Me.lblE0RatioA2.BackColor = System.Drawing.SystemColors.Control
        Me.lblE0RatioA2.DataIdent = ""
        Me.lblE0RatioA2.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.lblE0RatioA2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblE0RatioA2.Location = New System.Drawing.Point(324, 67)
        Me.lblE0RatioA2.Name = "lblE0RatioA2"
        Me.lblE0RatioA2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE0RatioA2.RefreshWindow = Nothing
        Me.lblE0RatioA2.Size = New System.Drawing.Size(128, 18)
        Me.lblE0RatioA2.StopChangeEvent = True
        Me.lblE0RatioA2.TabIndex = 44
        Me.lblE0RatioA2.Text = "(100.0000[度] )"
        Me.lblE0RatioA2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE0RatioA2.TextIdent = ""
        Me.lblE0RatioA2.TransparentBackground = True
        Me.lblE0RatioA2.UnitNo = -1
        '
        'nbE0TriggerA3
        '
        Me.nbE0TriggerA3.BackColor = System.Drawing.SystemColors.Window
        Me.nbE0TriggerA3.DataIdent = ""
        Me.nbE0TriggerA3.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.nbE0TriggerA3.DecimalDigits = 0
        Me.nbE0TriggerA3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.nbE0TriggerA3.ForeColor = System.Drawing.Color.Black
        Me.nbE0TriggerA3.Location = New System.Drawing.Point(188, 92)
        Me.nbE0TriggerA3.MaxValue = 65535.0R
        Me.nbE0TriggerA3.Measurement = 0.0R
        Me.nbE0TriggerA3.MinValue = 0.0R
        Me.nbE0TriggerA3.Name = "nbE0TriggerA3"
        Me.nbE0TriggerA3.RefreshWindow = Nothing
        Me.nbE0TriggerA3.Size = New System.Drawing.Size(130, 20)
        Me.nbE0TriggerA3.StopChangeEvent = True
        Me.nbE0TriggerA3.TabIndex = 7
        Me.nbE0TriggerA3.TextIdent = ""
        Me.nbE0TriggerA3.TransparentBackground = False
        Me.nbE0TriggerA3.UnitNo = -1
        Me.nbE0TriggerA3.Value = 0.0R
        '
        'lblE0RatioA1
        '
        Me.lblE0RatioA1.BackColor = System.Drawing.SystemColors.Control
        Me.lblE0RatioA1.DataIdent = ""
        Me.lblE0RatioA1.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.lblE0RatioA1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblE0RatioA1.Location = New System.Drawing.Point(324, 40)
        Me.lblE0RatioA1.Name = "lblE0RatioA1"
        Me.lblE0RatioA1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE0RatioA1.RefreshWindow = Nothing
        Me.lblE0RatioA1.Size = New System.Drawing.Size(128, 18)
        Me.lblE0RatioA1.StopChangeEvent = True
        Me.lblE0RatioA1.TabIndex = 43
        Me.lblE0RatioA1.Text = "(100.0000[度] )"
        Me.lblE0RatioA1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE0RatioA1.TextIdent = ""
        Me.lblE0RatioA1.TransparentBackground = True
        Me.lblE0RatioA1.UnitNo = -1
        '
        'chkE0TriggerA0
        '
        Me.chkE0TriggerA0.Checked = True
        Me.chkE0TriggerA0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkE0TriggerA0.DataIdent = ""
        Me.chkE0TriggerA0.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.chkE0TriggerA0.Enabled = False
        Me.chkE0TriggerA0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkE0TriggerA0.Location = New System.Drawing.Point(130, 10)
        Me.chkE0TriggerA0.Name = "chkE0TriggerA0"
        Me.chkE0TriggerA0.RefreshWindow = Nothing
        Me.chkE0TriggerA0.Size = New System.Drawing.Size(56, 21)
        Me.chkE0TriggerA0.TabIndex = 7
        Me.chkE0TriggerA0.Text = "0 ："
        Me.chkE0TriggerA0.TextIdent = ""
        Me.chkE0TriggerA0.UnitNo = -1
        Me.chkE0TriggerA0.ValueOff = 0
        Me.chkE0TriggerA0.ValueOn = 1
        '
        'lblE0RatioA0
        '
        Me.lblE0RatioA0.BackColor = System.Drawing.SystemColors.Control
        Me.lblE0RatioA0.DataIdent = ""
        Me.lblE0RatioA0.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.lblE0RatioA0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblE0RatioA0.Location = New System.Drawing.Point(324, 13)
        Me.lblE0RatioA0.Name = "lblE0RatioA0"
        Me.lblE0RatioA0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE0RatioA0.RefreshWindow = Nothing
        Me.lblE0RatioA0.Size = New System.Drawing.Size(128, 18)
        Me.lblE0RatioA0.StopChangeEvent = True
        Me.lblE0RatioA0.TabIndex = 42
        Me.lblE0RatioA0.Text = "(100.0000[度] )"
        Me.lblE0RatioA0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE0RatioA0.TextIdent = ""
        Me.lblE0RatioA0.TransparentBackground = True
        Me.lblE0RatioA0.UnitNo = -1
        '
        'nbE0TriggerA2
        '
        Me.nbE0TriggerA2.BackColor = System.Drawing.SystemColors.Window
        Me.nbE0TriggerA2.DataIdent = ""
        Me.nbE0TriggerA2.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.nbE0TriggerA2.DecimalDigits = 0
        Me.nbE0TriggerA2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.nbE0TriggerA2.ForeColor = System.Drawing.Color.Black
        Me.nbE0TriggerA2.Location = New System.Drawing.Point(188, 65)
        Me.nbE0TriggerA2.MaxValue = 65535.0R
        Me.nbE0TriggerA2.Measurement = 0.0R
        Me.nbE0TriggerA2.MinValue = 0.0R
        Me.nbE0TriggerA2.Name = "nbE0TriggerA2"
        Me.nbE0TriggerA2.RefreshWindow = Nothing
        Me.nbE0TriggerA2.Size = New System.Drawing.Size(130, 20)
        Me.nbE0TriggerA2.StopChangeEvent = True
        Me.nbE0TriggerA2.TabIndex = 6
        Me.nbE0TriggerA2.TextIdent = ""
        Me.nbE0TriggerA2.TransparentBackground = False
        Me.nbE0TriggerA2.UnitNo = -1
        Me.nbE0TriggerA2.Value = 0.0R
        '
        'chkE0TriggerA3
        '
        Me.chkE0TriggerA3.DataIdent = ""
        Me.chkE0TriggerA3.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.chkE0TriggerA3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkE0TriggerA3.Location = New System.Drawing.Point(130, 91)
        Me.chkE0TriggerA3.Name = "chkE0TriggerA3"
        Me.chkE0TriggerA3.RefreshWindow = Nothing
        Me.chkE0TriggerA3.Size = New System.Drawing.Size(56, 21)
        Me.chkE0TriggerA3.TabIndex = 10
        Me.chkE0TriggerA3.Text = "3 ："
        Me.chkE0TriggerA3.TextIdent = ""
        Me.chkE0TriggerA3.UnitNo = -1
        Me.chkE0TriggerA3.ValueOff = 0
        Me.chkE0TriggerA3.ValueOn = 1
        '
        'nbE0TriggerA1
        '
        Me.nbE0TriggerA1.BackColor = System.Drawing.SystemColors.Window
        Me.nbE0TriggerA1.DataIdent = ""
        Me.nbE0TriggerA1.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.nbE0TriggerA1.DecimalDigits = 0
        Me.nbE0TriggerA1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.nbE0TriggerA1.ForeColor = System.Drawing.Color.Black
        Me.nbE0TriggerA1.Location = New System.Drawing.Point(188, 38)
        Me.nbE0TriggerA1.MaxValue = 65535.0R
        Me.nbE0TriggerA1.Measurement = 0.0R
        Me.nbE0TriggerA1.MinValue = 0.0R
        Me.nbE0TriggerA1.Name = "nbE0TriggerA1"
        Me.nbE0TriggerA1.RefreshWindow = Nothing
        Me.nbE0TriggerA1.Size = New System.Drawing.Size(130, 20)
        Me.nbE0TriggerA1.StopChangeEvent = True
        Me.nbE0TriggerA1.TabIndex = 5
        Me.nbE0TriggerA1.TextIdent = ""
        Me.nbE0TriggerA1.TransparentBackground = False
        Me.nbE0TriggerA1.UnitNo = -1
        Me.nbE0TriggerA1.Value = 0.0R
        '
        'chkE0TriggerA4
        '
        Me.chkE0TriggerA4.DataIdent = ""
        Me.chkE0TriggerA4.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.chkE0TriggerA4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkE0TriggerA4.Location = New System.Drawing.Point(130, 118)
        Me.chkE0TriggerA4.Name = "chkE0TriggerA4"
        Me.chkE0TriggerA4.RefreshWindow = Nothing
        Me.chkE0TriggerA4.Size = New System.Drawing.Size(56, 21)
        Me.chkE0TriggerA4.TabIndex = 11
        Me.chkE0TriggerA4.Text = "4 ："
        Me.chkE0TriggerA4.TextIdent = ""
        Me.chkE0TriggerA4.UnitNo = -1
        Me.chkE0TriggerA4.ValueOff = 0
        Me.chkE0TriggerA4.ValueOn = 1
        '
        'nbE0TriggerA0
        '
        Me.nbE0TriggerA0.BackColor = System.Drawing.SystemColors.Window
        Me.nbE0TriggerA0.DataIdent = ""
        Me.nbE0TriggerA0.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.nbE0TriggerA0.DecimalDigits = 0
        Me.nbE0TriggerA0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.nbE0TriggerA0.ForeColor = System.Drawing.Color.Black
        Me.nbE0TriggerA0.Location = New System.Drawing.Point(188, 10)
        Me.nbE0TriggerA0.MaxValue = 65535.0R
        Me.nbE0TriggerA0.Measurement = 0.0R
        Me.nbE0TriggerA0.MinValue = 0.0R
        Me.nbE0TriggerA0.Name = "nbE0TriggerA0"
        Me.nbE0TriggerA0.RefreshWindow = Nothing
        Me.nbE0TriggerA0.Size = New System.Drawing.Size(130, 20)
        Me.nbE0TriggerA0.StopChangeEvent = True
        Me.nbE0TriggerA0.TabIndex = 4
        Me.nbE0TriggerA0.TextIdent = ""
        Me.nbE0TriggerA0.TransparentBackground = False
        Me.nbE0TriggerA0.UnitNo = -1
        Me.nbE0TriggerA0.Value = 0.0R
        '
        'chkE0TriggerA5
        '
        Me.chkE0TriggerA5.DataIdent = ""
        Me.chkE0TriggerA5.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.chkE0TriggerA5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkE0TriggerA5.Location = New System.Drawing.Point(130, 145)
        Me.chkE0TriggerA5.Name = "chkE0TriggerA5"
        Me.chkE0TriggerA5.RefreshWindow = Nothing
        Me.chkE0TriggerA5.Size = New System.Drawing.Size(56, 21)
        Me.chkE0TriggerA5.TabIndex = 12
        Me.chkE0TriggerA5.Text = "5 ："
        Me.chkE0TriggerA5.TextIdent = ""
        Me.chkE0TriggerA5.UnitNo = -1
        Me.chkE0TriggerA5.ValueOff = 0
        Me.chkE0TriggerA5.ValueOn = 1
        '
        'lblE0TriggerA
        '
        Me.lblE0TriggerA.BackColor = System.Drawing.SystemColors.Control
        Me.lblE0TriggerA.DataIdent = ""
        Me.lblE0TriggerA.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.lblE0TriggerA.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblE0TriggerA.Location = New System.Drawing.Point(0, 11)
        Me.lblE0TriggerA.Name = "lblE0TriggerA"
        Me.lblE0TriggerA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE0TriggerA.RefreshWindow = Nothing
        Me.lblE0TriggerA.Size = New System.Drawing.Size(119, 18)
        Me.lblE0TriggerA.StopChangeEvent = True
        Me.lblE0TriggerA.TabIndex = 7
        Me.lblE0TriggerA.Text = "A相トリガパルス ："
        Me.lblE0TriggerA.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE0TriggerA.TextIdent = ""
        Me.lblE0TriggerA.TransparentBackground = True
        Me.lblE0TriggerA.UnitNo = -1
        '
        'cmbE0ResetTiming
        '
        Me.cmbE0ResetTiming.DataIdent = ""
        Me.cmbE0ResetTiming.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.cmbE0ResetTiming.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbE0ResetTiming.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbE0ResetTiming.Items.AddRange(New Object() {"トリガ実行毎", "回転毎（Ｚパルス）"})
        Me.cmbE0ResetTiming.Location = New System.Drawing.Point(205, 84)
        Me.cmbE0ResetTiming.Name = "cmbE0ResetTiming"
        Me.cmbE0ResetTiming.RefreshWindow = Nothing
        Me.cmbE0ResetTiming.Size = New System.Drawing.Size(229, 21)
        Me.cmbE0ResetTiming.TabIndex = 49
        Me.cmbE0ResetTiming.UnitNo = -1
        '
        'lblE0ResetTiming
        '
        Me.lblE0ResetTiming.BackColor = System.Drawing.SystemColors.Control
        Me.lblE0ResetTiming.DataIdent = ""
        Me.lblE0ResetTiming.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.lblE0ResetTiming.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblE0ResetTiming.Location = New System.Drawing.Point(17, 84)
        Me.lblE0ResetTiming.Name = "lblE0ResetTiming"
        Me.lblE0ResetTiming.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE0ResetTiming.RefreshWindow = Nothing
        Me.lblE0ResetTiming.Size = New System.Drawing.Size(154, 23)
        Me.lblE0ResetTiming.StopChangeEvent = True
        Me.lblE0ResetTiming.TabIndex = 48
        Me.lblE0ResetTiming.Text = "リセットタイミング ："
        Me.lblE0ResetTiming.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE0ResetTiming.TextIdent = ""
        Me.lblE0ResetTiming.TransparentBackground = True
        Me.lblE0ResetTiming.UnitNo = -1
        '
        'cmbE0TriggerPattern
        '
        Me.cmbE0TriggerPattern.DataIdent = ""
        Me.cmbE0TriggerPattern.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.cmbE0TriggerPattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbE0TriggerPattern.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbE0TriggerPattern.Items.AddRange(New Object() {"Ａ相", "Ｚ相"})
        Me.cmbE0TriggerPattern.Location = New System.Drawing.Point(205, 26)
        Me.cmbE0TriggerPattern.Name = "cmbE0TriggerPattern"
        Me.cmbE0TriggerPattern.RefreshWindow = Nothing
        Me.cmbE0TriggerPattern.Size = New System.Drawing.Size(229, 21)
        Me.cmbE0TriggerPattern.TabIndex = 6
        Me.cmbE0TriggerPattern.UnitNo = -1
        '
        'chkE0IsUseRevTrigger
        '
        Me.chkE0IsUseRevTrigger.DataIdent = ""
        Me.chkE0IsUseRevTrigger.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.chkE0IsUseRevTrigger.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkE0IsUseRevTrigger.Location = New System.Drawing.Point(70, 336)
        Me.chkE0IsUseRevTrigger.Name = "chkE0IsUseRevTrigger"
        Me.chkE0IsUseRevTrigger.RefreshWindow = Nothing
        Me.chkE0IsUseRevTrigger.Size = New System.Drawing.Size(350, 21)
        Me.chkE0IsUseRevTrigger.TabIndex = 9
        Me.chkE0IsUseRevTrigger.Text = "逆回転時にトリガを発生する"
        Me.chkE0IsUseRevTrigger.TextIdent = ""
        Me.chkE0IsUseRevTrigger.UnitNo = -1
        Me.chkE0IsUseRevTrigger.ValueOff = 0
        Me.chkE0IsUseRevTrigger.ValueOn = 1
        '
        'lblE0TriggerPattern
        '
        Me.lblE0TriggerPattern.BackColor = System.Drawing.SystemColors.Control
        Me.lblE0TriggerPattern.DataIdent = ""
        Me.lblE0TriggerPattern.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.lblE0TriggerPattern.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblE0TriggerPattern.Location = New System.Drawing.Point(17, 26)
        Me.lblE0TriggerPattern.Name = "lblE0TriggerPattern"
        Me.lblE0TriggerPattern.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE0TriggerPattern.RefreshWindow = Nothing
        Me.lblE0TriggerPattern.Size = New System.Drawing.Size(154, 23)
        Me.lblE0TriggerPattern.StopChangeEvent = True
        Me.lblE0TriggerPattern.TabIndex = 7
        Me.lblE0TriggerPattern.Text = "トリガ信号："
        Me.lblE0TriggerPattern.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE0TriggerPattern.TextIdent = ""
        Me.lblE0TriggerPattern.TransparentBackground = True
        Me.lblE0TriggerPattern.UnitNo = -1
        '
        'chkE0IsUseSignalB
        '
        Me.chkE0IsUseSignalB.DataIdent = ""
        Me.chkE0IsUseSignalB.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.chkE0IsUseSignalB.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkE0IsUseSignalB.Location = New System.Drawing.Point(17, 309)
        Me.chkE0IsUseSignalB.Name = "chkE0IsUseSignalB"
        Me.chkE0IsUseSignalB.RefreshWindow = Nothing
        Me.chkE0IsUseSignalB.Size = New System.Drawing.Size(371, 21)
        Me.chkE0IsUseSignalB.TabIndex = 4
        Me.chkE0IsUseSignalB.Text = "回転方向検知（Ｂ相使用）"
        Me.chkE0IsUseSignalB.TextIdent = ""
        Me.chkE0IsUseSignalB.UnitNo = -1
        Me.chkE0IsUseSignalB.ValueOff = 0
        Me.chkE0IsUseSignalB.ValueOn = 1
        '
        'pnlPhazeZ
        '
        Me.pnlPhazeZ.Controls.Add(Me.nbE0TriggerZ)
        Me.pnlPhazeZ.Controls.Add(Me.lblE0TriggerZ)
        Me.pnlPhazeZ.Location = New System.Drawing.Point(17, 123)
        Me.pnlPhazeZ.Name = "pnlPhazeZ"
        Me.pnlPhazeZ.Size = New System.Drawing.Size(455, 180)
        Me.pnlPhazeZ.TabIndex = 54
        '
        'nbE0TriggerZ
        '
        Me.nbE0TriggerZ.BackColor = System.Drawing.SystemColors.Window
        Me.nbE0TriggerZ.DataIdent = ""
        Me.nbE0TriggerZ.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.nbE0TriggerZ.DecimalDigits = 0
        Me.nbE0TriggerZ.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.nbE0TriggerZ.ForeColor = System.Drawing.Color.Black
        Me.nbE0TriggerZ.Location = New System.Drawing.Point(177, 10)
        Me.nbE0TriggerZ.MaxValue = 1023.0R
        Me.nbE0TriggerZ.Measurement = 0.0R
        Me.nbE0TriggerZ.MinValue = 0.0R
        Me.nbE0TriggerZ.Name = "nbE0TriggerZ"
        Me.nbE0TriggerZ.RefreshWindow = Nothing
        Me.nbE0TriggerZ.Size = New System.Drawing.Size(130, 20)
        Me.nbE0TriggerZ.StopChangeEvent = True
        Me.nbE0TriggerZ.TabIndex = 10
        Me.nbE0TriggerZ.TextIdent = ""
        Me.nbE0TriggerZ.TransparentBackground = False
        Me.nbE0TriggerZ.UnitNo = -1
        Me.nbE0TriggerZ.Value = 0.0R
        '
        'lblE0TriggerZ
        '
        Me.lblE0TriggerZ.BackColor = System.Drawing.SystemColors.Control
        Me.lblE0TriggerZ.DataIdent = ""
        Me.lblE0TriggerZ.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.lblE0TriggerZ.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblE0TriggerZ.Location = New System.Drawing.Point(0, 10)
        Me.lblE0TriggerZ.Name = "lblE0TriggerZ"
        Me.lblE0TriggerZ.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE0TriggerZ.RefreshWindow = Nothing
        Me.lblE0TriggerZ.Size = New System.Drawing.Size(155, 18)
        Me.lblE0TriggerZ.StopChangeEvent = True
        Me.lblE0TriggerZ.TabIndex = 8
        Me.lblE0TriggerZ.Text = "Z相トリガパルス ："
        Me.lblE0TriggerZ.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE0TriggerZ.TextIdent = ""
        Me.lblE0TriggerZ.TransparentBackground = True
        Me.lblE0TriggerZ.UnitNo = -1
        '
        'nbE0Resolution
        '
        Me.nbE0Resolution.BackColor = System.Drawing.SystemColors.Window
        Me.nbE0Resolution.DataIdent = ""
        Me.nbE0Resolution.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.nbE0Resolution.DecimalDigits = 0
        Me.nbE0Resolution.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.nbE0Resolution.ForeColor = System.Drawing.Color.Black
        Me.nbE0Resolution.Location = New System.Drawing.Point(320, 79)
        Me.nbE0Resolution.MaxValue = 65535.0R
        Me.nbE0Resolution.Measurement = 360.0R
        Me.nbE0Resolution.MinValue = 0.0R
        Me.nbE0Resolution.Name = "nbE0Resolution"
        Me.nbE0Resolution.RefreshWindow = Nothing
        Me.nbE0Resolution.Size = New System.Drawing.Size(149, 20)
        Me.nbE0Resolution.StopChangeEvent = True
        Me.nbE0Resolution.TabIndex = 2
        Me.nbE0Resolution.TextIdent = ""
        Me.nbE0Resolution.TransparentBackground = False
        Me.nbE0Resolution.UnitNo = -1
        Me.nbE0Resolution.Value = 360.0R
        '
        'lblE0Resolution
        '
        Me.lblE0Resolution.BackColor = System.Drawing.SystemColors.Control
        Me.lblE0Resolution.DataIdent = ""
        Me.lblE0Resolution.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.lblE0Resolution.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblE0Resolution.Location = New System.Drawing.Point(45, 79)
        Me.lblE0Resolution.Name = "lblE0Resolution"
        Me.lblE0Resolution.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE0Resolution.RefreshWindow = Nothing
        Me.lblE0Resolution.Size = New System.Drawing.Size(243, 18)
        Me.lblE0Resolution.StopChangeEvent = True
        Me.lblE0Resolution.TabIndex = 0
        Me.lblE0Resolution.Text = "分解能 [パルス/回転] ："
        Me.lblE0Resolution.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE0Resolution.TextIdent = ""
        Me.lblE0Resolution.TransparentBackground = True
        Me.lblE0Resolution.UnitNo = -1
        '
        'lblEncRatio
        '
        Me.lblEncRatio.BackColor = System.Drawing.SystemColors.Control
        Me.lblEncRatio.DataIdent = ""
        Me.lblEncRatio.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.lblEncRatio.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblEncRatio.Location = New System.Drawing.Point(320, 104)
        Me.lblEncRatio.Name = "lblEncRatio"
        Me.lblEncRatio.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblEncRatio.RefreshWindow = Nothing
        Me.lblEncRatio.Size = New System.Drawing.Size(153, 18)
        Me.lblEncRatio.StopChangeEvent = True
        Me.lblEncRatio.TabIndex = 41
        Me.lblEncRatio.Text = "(2.8444[パルス/度] )"
        Me.lblEncRatio.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblEncRatio.TextIdent = ""
        Me.lblEncRatio.TransparentBackground = True
        Me.lblEncRatio.UnitNo = -1
        '
        'chkE0IsUseZ
        '
        Me.chkE0IsUseZ.DataIdent = ""
        Me.chkE0IsUseZ.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.chkE0IsUseZ.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkE0IsUseZ.Location = New System.Drawing.Point(45, 116)
        Me.chkE0IsUseZ.Name = "chkE0IsUseZ"
        Me.chkE0IsUseZ.RefreshWindow = Nothing
        Me.chkE0IsUseZ.Size = New System.Drawing.Size(269, 21)
        Me.chkE0IsUseZ.TabIndex = 43
        Me.chkE0IsUseZ.Text = "一回転をZ相入力で判別する"
        Me.chkE0IsUseZ.TextIdent = ""
        Me.chkE0IsUseZ.UnitNo = -1
        Me.chkE0IsUseZ.ValueOff = 0
        Me.chkE0IsUseZ.ValueOn = 1
        '
        'cmbEncoderInput
        '
        Me.cmbEncoderInput.DataIdent = ""
        Me.cmbEncoderInput.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.cmbEncoderInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEncoderInput.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbEncoderInput.Items.AddRange(New Object() {"Ａ相", "Ｚ相"})
        Me.cmbEncoderInput.Location = New System.Drawing.Point(240, 47)
        Me.cmbEncoderInput.Name = "cmbEncoderInput"
        Me.cmbEncoderInput.RefreshWindow = Nothing
        Me.cmbEncoderInput.Size = New System.Drawing.Size(229, 21)
        Me.cmbEncoderInput.TabIndex = 55
        Me.cmbEncoderInput.UnitNo = -1
        '
        'lblEncoderInput
        '
        Me.lblEncoderInput.BackColor = System.Drawing.SystemColors.Control
        Me.lblEncoderInput.DataIdent = ""
        Me.lblEncoderInput.DataType = FZ_CustomControl.DATATYPE.Undefined
        Me.lblEncoderInput.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblEncoderInput.Location = New System.Drawing.Point(46, 47)
        Me.lblEncoderInput.Name = "lblEncoderInput"
        Me.lblEncoderInput.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblEncoderInput.RefreshWindow = Nothing
        Me.lblEncoderInput.Size = New System.Drawing.Size(188, 18)
        Me.lblEncoderInput.StopChangeEvent = True
        Me.lblEncoderInput.TabIndex = 56
        Me.lblEncoderInput.Text = "エンコーダ入力選択："
        Me.lblEncoderInput.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblEncoderInput.TextIdent = ""
        Me.lblEncoderInput.TransparentBackground = True
        Me.lblEncoderInput.UnitNo = -1
        '
        'SetEncoderDataForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblEncoderInput)
        Me.Controls.Add(Me.cmbEncoderInput)
        Me.Controls.Add(Me.chkE0IsUseZ)
        Me.Controls.Add(Me.lblEncRatio)
        Me.Controls.Add(Me.chkE0IsUseEncoderTrigger)
        Me.Controls.Add(Me.pnlE0TriggerSetting)
        Me.Controls.Add(Me.nbE0Resolution)
        Me.Controls.Add(Me.lblE0Resolution)
        Me.Name = "SetEncoderDataForm"
        Me.Text = "SetEncoderDataForm"
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Controls.SetChildIndex(Me.lblE0Resolution, 0)
        Me.Controls.SetChildIndex(Me.nbE0Resolution, 0)
        Me.Controls.SetChildIndex(Me.pnlE0TriggerSetting, 0)
        Me.Controls.SetChildIndex(Me.chkE0IsUseEncoderTrigger, 0)
        Me.Controls.SetChildIndex(Me.lblEncRatio, 0)
        Me.Controls.SetChildIndex(Me.chkE0IsUseZ, 0)
        Me.Controls.SetChildIndex(Me.cmbEncoderInput, 0)
        Me.Controls.SetChildIndex(Me.lblEncoderInput, 0)
        Me.pnlE0TriggerSetting.ResumeLayout(False)
        Me.pnlPhazeA.ResumeLayout(False)
        Me.pnlPhazeZ.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkE0IsUseEncoderTrigger As FZ_CustomControl.CheckBoxEx
    Friend WithEvents pnlE0TriggerSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents nbE0TriggerZ As FZ_CustomControl.NumericBox
    Friend WithEvents lblE0TriggerZ As FZ_CustomControl.LabelEx
    Friend WithEvents chkE0IsUseRevTrigger As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblE0TriggerPattern As FZ_CustomControl.LabelEx
    Friend WithEvents cmbE0TriggerPattern As FZ_CustomControl.ComboBoxEx
    Friend WithEvents nbE0TriggerA5 As FZ_CustomControl.NumericBox
    Friend WithEvents chkE0IsUseSignalB As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblE0TriggerA As FZ_CustomControl.LabelEx
    Friend WithEvents chkE0TriggerA1 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents nbE0TriggerA4 As FZ_CustomControl.NumericBox
    Friend WithEvents chkE0TriggerA2 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents nbE0TriggerA3 As FZ_CustomControl.NumericBox
    Friend WithEvents chkE0TriggerA0 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents nbE0TriggerA2 As FZ_CustomControl.NumericBox
    Friend WithEvents chkE0TriggerA3 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents nbE0TriggerA1 As FZ_CustomControl.NumericBox
    Friend WithEvents chkE0TriggerA4 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents nbE0TriggerA0 As FZ_CustomControl.NumericBox
    Friend WithEvents chkE0TriggerA5 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents nbE0Resolution As FZ_CustomControl.NumericBox
    Friend WithEvents lblE0Resolution As FZ_CustomControl.LabelEx
    Friend WithEvents lblE0RatioA5 As FZ_CustomControl.LabelEx
    Friend WithEvents lblE0RatioA4 As FZ_CustomControl.LabelEx
    Friend WithEvents lblE0RatioA3 As FZ_CustomControl.LabelEx
    Friend WithEvents lblE0RatioA2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblE0RatioA1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblE0RatioA0 As FZ_CustomControl.LabelEx
    Friend WithEvents lblEncRatio As FZ_CustomControl.LabelEx
    Friend WithEvents lblE0ResetTiming As FZ_CustomControl.LabelEx
    Friend WithEvents pnlPhazeA As System.Windows.Forms.Panel
    Friend WithEvents cmbE0ResetTiming As FZ_CustomControl.ComboBoxEx
    Friend WithEvents pnlPhazeZ As System.Windows.Forms.Panel
    Friend WithEvents cmbE0StartTiming As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblE0StartTiming As FZ_CustomControl.LabelEx
    Friend WithEvents chkE0IsUseZ As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cmbEncoderInput As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblEncoderInput As FZ_CustomControl.LabelEx
End Class
