<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CameraSettingDetailForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CameraSettingDetailForm))
        Me.lblCameraSpeed = New FZ_CustomControl.LabelEx
        Me.lblShutterFunction = New FZ_CustomControl.LabelEx
        Me.lblSynchronization = New FZ_CustomControl.LabelEx
        Me.lblStrobeDisableStart = New FZ_CustomControl.LabelEx
        Me.lblStrobeDisableEnd = New FZ_CustomControl.LabelEx
        Me.lblClampPulseTiming = New FZ_CustomControl.LabelEx
        Me.lblClampPulseWidth = New FZ_CustomControl.LabelEx
        Me.lblShutterTriggerWidth = New FZ_CustomControl.LabelEx
        Me.lblShutterTriggerPolarity = New FZ_CustomControl.LabelEx
        Me.lblInputImageYTiming = New FZ_CustomControl.LabelEx
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.cmbCameraSpeed = New System.Windows.Forms.ComboBox
        Me.cmbShutterFunction = New System.Windows.Forms.ComboBox
        Me.cmbSynchronization = New System.Windows.Forms.ComboBox
        Me.numStrobeDisableStart = New FZ_CustomControl.NumericBox
        Me.numStrobeDisableEnd = New FZ_CustomControl.NumericBox
        Me.numClampPulseTiming = New FZ_CustomControl.NumericBox
        Me.numClampPulseWidth = New FZ_CustomControl.NumericBox
        Me.cmbShutterTriggerPolarity = New System.Windows.Forms.ComboBox
        Me.numShutterTriggerWidth = New FZ_CustomControl.NumericBox
        Me.numInputImageYTiming = New FZ_CustomControl.NumericBox
        Me.lblShutterTriggerDelay = New FZ_CustomControl.LabelEx
        Me.numShutterTriggerDelay = New FZ_CustomControl.NumericBox
        Me.lblExternalVD = New FZ_CustomControl.LabelEx
        Me.cmbExternalVD = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'lblCameraSpeed
        '
        Me.lblCameraSpeed.BackColor = System.Drawing.SystemColors.Control
        Me.lblCameraSpeed.DataIdent = ""
        Me.lblCameraSpeed.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCameraSpeed.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCameraSpeed.Location = New System.Drawing.Point(20, 18)
        Me.lblCameraSpeed.Name = "lblCameraSpeed"
        Me.lblCameraSpeed.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraSpeed.RefreshWindow = Nothing
        Me.lblCameraSpeed.Size = New System.Drawing.Size(254, 25)
        Me.lblCameraSpeed.StopChangeEvent = True
        Me.lblCameraSpeed.TabIndex = 0
        Me.lblCameraSpeed.Text = "CameraSpeed"
        Me.lblCameraSpeed.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraSpeed.TextIdent = ""
        Me.lblCameraSpeed.TransparentBackground = True
        Me.lblCameraSpeed.UnitNo = -1
        '
        'lblShutterFunction
        '
        Me.lblShutterFunction.BackColor = System.Drawing.SystemColors.Control
        Me.lblShutterFunction.DataIdent = ""
        Me.lblShutterFunction.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblShutterFunction.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShutterFunction.Location = New System.Drawing.Point(20, 49)
        Me.lblShutterFunction.Name = "lblShutterFunction"
        Me.lblShutterFunction.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShutterFunction.RefreshWindow = Nothing
        Me.lblShutterFunction.Size = New System.Drawing.Size(254, 25)
        Me.lblShutterFunction.StopChangeEvent = True
        Me.lblShutterFunction.TabIndex = 1
        Me.lblShutterFunction.Text = "ShutterFunction"
        Me.lblShutterFunction.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShutterFunction.TextIdent = ""
        Me.lblShutterFunction.TransparentBackground = True
        Me.lblShutterFunction.UnitNo = -1
        '
        'lblSynchronization
        '
        Me.lblSynchronization.BackColor = System.Drawing.SystemColors.Control
        Me.lblSynchronization.DataIdent = ""
        Me.lblSynchronization.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblSynchronization.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSynchronization.Location = New System.Drawing.Point(20, 80)
        Me.lblSynchronization.Name = "lblSynchronization"
        Me.lblSynchronization.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSynchronization.RefreshWindow = Nothing
        Me.lblSynchronization.Size = New System.Drawing.Size(254, 25)
        Me.lblSynchronization.StopChangeEvent = True
        Me.lblSynchronization.TabIndex = 2
        Me.lblSynchronization.Text = "Synchronization"
        Me.lblSynchronization.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSynchronization.TextIdent = ""
        Me.lblSynchronization.TransparentBackground = True
        Me.lblSynchronization.UnitNo = -1
        '
        'lblStrobeDisableStart
        '
        Me.lblStrobeDisableStart.BackColor = System.Drawing.SystemColors.Control
        Me.lblStrobeDisableStart.DataIdent = ""
        Me.lblStrobeDisableStart.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblStrobeDisableStart.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStrobeDisableStart.Location = New System.Drawing.Point(20, 111)
        Me.lblStrobeDisableStart.Name = "lblStrobeDisableStart"
        Me.lblStrobeDisableStart.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStrobeDisableStart.RefreshWindow = Nothing
        Me.lblStrobeDisableStart.Size = New System.Drawing.Size(254, 25)
        Me.lblStrobeDisableStart.StopChangeEvent = True
        Me.lblStrobeDisableStart.TabIndex = 3
        Me.lblStrobeDisableStart.Text = "StrobeDisableStart"
        Me.lblStrobeDisableStart.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStrobeDisableStart.TextIdent = ""
        Me.lblStrobeDisableStart.TransparentBackground = True
        Me.lblStrobeDisableStart.UnitNo = -1
        '
        'lblStrobeDisableEnd
        '
        Me.lblStrobeDisableEnd.BackColor = System.Drawing.SystemColors.Control
        Me.lblStrobeDisableEnd.DataIdent = ""
        Me.lblStrobeDisableEnd.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblStrobeDisableEnd.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStrobeDisableEnd.Location = New System.Drawing.Point(20, 142)
        Me.lblStrobeDisableEnd.Name = "lblStrobeDisableEnd"
        Me.lblStrobeDisableEnd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStrobeDisableEnd.RefreshWindow = Nothing
        Me.lblStrobeDisableEnd.Size = New System.Drawing.Size(254, 25)
        Me.lblStrobeDisableEnd.StopChangeEvent = True
        Me.lblStrobeDisableEnd.TabIndex = 4
        Me.lblStrobeDisableEnd.Text = "StrobeDisableEnd"
        Me.lblStrobeDisableEnd.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStrobeDisableEnd.TextIdent = ""
        Me.lblStrobeDisableEnd.TransparentBackground = True
        Me.lblStrobeDisableEnd.UnitNo = -1
        '
        'lblClampPulseTiming
        '
        Me.lblClampPulseTiming.BackColor = System.Drawing.SystemColors.Control
        Me.lblClampPulseTiming.DataIdent = ""
        Me.lblClampPulseTiming.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblClampPulseTiming.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblClampPulseTiming.Location = New System.Drawing.Point(20, 173)
        Me.lblClampPulseTiming.Name = "lblClampPulseTiming"
        Me.lblClampPulseTiming.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblClampPulseTiming.RefreshWindow = Nothing
        Me.lblClampPulseTiming.Size = New System.Drawing.Size(254, 25)
        Me.lblClampPulseTiming.StopChangeEvent = True
        Me.lblClampPulseTiming.TabIndex = 5
        Me.lblClampPulseTiming.Text = "ClampPulseTiming"
        Me.lblClampPulseTiming.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblClampPulseTiming.TextIdent = ""
        Me.lblClampPulseTiming.TransparentBackground = True
        Me.lblClampPulseTiming.UnitNo = -1
        '
        'lblClampPulseWidth
        '
        Me.lblClampPulseWidth.BackColor = System.Drawing.SystemColors.Control
        Me.lblClampPulseWidth.DataIdent = ""
        Me.lblClampPulseWidth.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblClampPulseWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblClampPulseWidth.Location = New System.Drawing.Point(20, 204)
        Me.lblClampPulseWidth.Name = "lblClampPulseWidth"
        Me.lblClampPulseWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblClampPulseWidth.RefreshWindow = Nothing
        Me.lblClampPulseWidth.Size = New System.Drawing.Size(254, 25)
        Me.lblClampPulseWidth.StopChangeEvent = True
        Me.lblClampPulseWidth.TabIndex = 6
        Me.lblClampPulseWidth.Text = "ClampPulseWidth"
        Me.lblClampPulseWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblClampPulseWidth.TextIdent = ""
        Me.lblClampPulseWidth.TransparentBackground = True
        Me.lblClampPulseWidth.UnitNo = -1
        '
        'lblShutterTriggerWidth
        '
        Me.lblShutterTriggerWidth.BackColor = System.Drawing.SystemColors.Control
        Me.lblShutterTriggerWidth.DataIdent = ""
        Me.lblShutterTriggerWidth.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblShutterTriggerWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShutterTriggerWidth.Location = New System.Drawing.Point(20, 235)
        Me.lblShutterTriggerWidth.Name = "lblShutterTriggerWidth"
        Me.lblShutterTriggerWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShutterTriggerWidth.RefreshWindow = Nothing
        Me.lblShutterTriggerWidth.Size = New System.Drawing.Size(254, 25)
        Me.lblShutterTriggerWidth.StopChangeEvent = True
        Me.lblShutterTriggerWidth.TabIndex = 7
        Me.lblShutterTriggerWidth.Text = "ShutterTriggerWidth"
        Me.lblShutterTriggerWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShutterTriggerWidth.TextIdent = ""
        Me.lblShutterTriggerWidth.TransparentBackground = True
        Me.lblShutterTriggerWidth.UnitNo = -1
        '
        'lblShutterTriggerPolarity
        '
        Me.lblShutterTriggerPolarity.BackColor = System.Drawing.SystemColors.Control
        Me.lblShutterTriggerPolarity.DataIdent = ""
        Me.lblShutterTriggerPolarity.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblShutterTriggerPolarity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShutterTriggerPolarity.Location = New System.Drawing.Point(20, 266)
        Me.lblShutterTriggerPolarity.Name = "lblShutterTriggerPolarity"
        Me.lblShutterTriggerPolarity.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShutterTriggerPolarity.RefreshWindow = Nothing
        Me.lblShutterTriggerPolarity.Size = New System.Drawing.Size(254, 25)
        Me.lblShutterTriggerPolarity.StopChangeEvent = True
        Me.lblShutterTriggerPolarity.TabIndex = 8
        Me.lblShutterTriggerPolarity.Text = "ShutterTriggerPolarity"
        Me.lblShutterTriggerPolarity.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShutterTriggerPolarity.TextIdent = ""
        Me.lblShutterTriggerPolarity.TransparentBackground = True
        Me.lblShutterTriggerPolarity.UnitNo = -1
        '
        'lblInputImageYTiming
        '
        Me.lblInputImageYTiming.BackColor = System.Drawing.SystemColors.Control
        Me.lblInputImageYTiming.DataIdent = ""
        Me.lblInputImageYTiming.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblInputImageYTiming.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblInputImageYTiming.Location = New System.Drawing.Point(20, 365)
        Me.lblInputImageYTiming.Name = "lblInputImageYTiming"
        Me.lblInputImageYTiming.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblInputImageYTiming.RefreshWindow = Nothing
        Me.lblInputImageYTiming.Size = New System.Drawing.Size(254, 25)
        Me.lblInputImageYTiming.StopChangeEvent = True
        Me.lblInputImageYTiming.TabIndex = 10
        Me.lblInputImageYTiming.Text = "InputImageYTiming"
        Me.lblInputImageYTiming.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInputImageYTiming.TextIdent = ""
        Me.lblInputImageYTiming.TransparentBackground = True
        Me.lblInputImageYTiming.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = CType(0, FZ_CustomControl.ButtonStyle)
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(412, 401)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 22
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = CType(0, FZ_CustomControl.ButtonStyle)
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(314, 401)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 21
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'cmbCameraSpeed
        '
        Me.cmbCameraSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCameraSpeed.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbCameraSpeed.Location = New System.Drawing.Point(270, 18)
        Me.cmbCameraSpeed.Name = "cmbCameraSpeed"
        Me.cmbCameraSpeed.Size = New System.Drawing.Size(222, 21)
        Me.cmbCameraSpeed.TabIndex = 23
        '
        'cmbShutterFunction
        '
        Me.cmbShutterFunction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShutterFunction.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbShutterFunction.Location = New System.Drawing.Point(270, 49)
        Me.cmbShutterFunction.Name = "cmbShutterFunction"
        Me.cmbShutterFunction.Size = New System.Drawing.Size(222, 21)
        Me.cmbShutterFunction.TabIndex = 24
        '
        'cmbSynchronization
        '
        Me.cmbSynchronization.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSynchronization.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbSynchronization.Location = New System.Drawing.Point(270, 80)
        Me.cmbSynchronization.Name = "cmbSynchronization"
        Me.cmbSynchronization.Size = New System.Drawing.Size(222, 21)
        Me.cmbSynchronization.TabIndex = 25
        '
        'numStrobeDisableStart
        '
        Me.numStrobeDisableStart.BackColor = System.Drawing.SystemColors.Window
        Me.numStrobeDisableStart.DataIdent = ""
        Me.numStrobeDisableStart.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.numStrobeDisableStart.DecimalDigits = 0
        Me.numStrobeDisableStart.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numStrobeDisableStart.Location = New System.Drawing.Point(270, 111)
        Me.numStrobeDisableStart.MaxValue = 128
        Me.numStrobeDisableStart.Measurement = 0
        Me.numStrobeDisableStart.MinValue = -128
        Me.numStrobeDisableStart.Name = "numStrobeDisableStart"
        Me.numStrobeDisableStart.RefreshWindow = Nothing
        Me.numStrobeDisableStart.Size = New System.Drawing.Size(222, 20)
        Me.numStrobeDisableStart.StopChangeEvent = True
        Me.numStrobeDisableStart.TabIndex = 26
        Me.numStrobeDisableStart.TextIdent = ""
        Me.numStrobeDisableStart.TransparentBackground = False
        Me.numStrobeDisableStart.UnitNo = -1
        Me.numStrobeDisableStart.Value = 0
        '
        'numStrobeDisableEnd
        '
        Me.numStrobeDisableEnd.BackColor = System.Drawing.SystemColors.Window
        Me.numStrobeDisableEnd.DataIdent = ""
        Me.numStrobeDisableEnd.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.numStrobeDisableEnd.DecimalDigits = 0
        Me.numStrobeDisableEnd.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numStrobeDisableEnd.Location = New System.Drawing.Point(270, 142)
        Me.numStrobeDisableEnd.MaxValue = 128
        Me.numStrobeDisableEnd.Measurement = 0
        Me.numStrobeDisableEnd.MinValue = -128
        Me.numStrobeDisableEnd.Name = "numStrobeDisableEnd"
        Me.numStrobeDisableEnd.RefreshWindow = Nothing
        Me.numStrobeDisableEnd.Size = New System.Drawing.Size(222, 20)
        Me.numStrobeDisableEnd.StopChangeEvent = True
        Me.numStrobeDisableEnd.TabIndex = 27
        Me.numStrobeDisableEnd.TextIdent = ""
        Me.numStrobeDisableEnd.TransparentBackground = False
        Me.numStrobeDisableEnd.UnitNo = -1
        Me.numStrobeDisableEnd.Value = 0
        '
        'numClampPulseTiming
        '
        Me.numClampPulseTiming.BackColor = System.Drawing.SystemColors.Window
        Me.numClampPulseTiming.DataIdent = ""
        Me.numClampPulseTiming.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.numClampPulseTiming.DecimalDigits = 0
        Me.numClampPulseTiming.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numClampPulseTiming.Location = New System.Drawing.Point(270, 173)
        Me.numClampPulseTiming.MaxValue = 255
        Me.numClampPulseTiming.Measurement = 90
        Me.numClampPulseTiming.MinValue = 2
        Me.numClampPulseTiming.Name = "numClampPulseTiming"
        Me.numClampPulseTiming.RefreshWindow = Nothing
        Me.numClampPulseTiming.Size = New System.Drawing.Size(222, 20)
        Me.numClampPulseTiming.StopChangeEvent = True
        Me.numClampPulseTiming.TabIndex = 28
        Me.numClampPulseTiming.TextIdent = ""
        Me.numClampPulseTiming.TransparentBackground = False
        Me.numClampPulseTiming.UnitNo = -1
        Me.numClampPulseTiming.Value = 90
        '
        'numClampPulseWidth
        '
        Me.numClampPulseWidth.BackColor = System.Drawing.SystemColors.Window
        Me.numClampPulseWidth.DataIdent = ""
        Me.numClampPulseWidth.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.numClampPulseWidth.DecimalDigits = 0
        Me.numClampPulseWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numClampPulseWidth.Location = New System.Drawing.Point(270, 204)
        Me.numClampPulseWidth.MaxValue = 63
        Me.numClampPulseWidth.Measurement = 25
        Me.numClampPulseWidth.MinValue = 16
        Me.numClampPulseWidth.Name = "numClampPulseWidth"
        Me.numClampPulseWidth.RefreshWindow = Nothing
        Me.numClampPulseWidth.Size = New System.Drawing.Size(222, 20)
        Me.numClampPulseWidth.StopChangeEvent = True
        Me.numClampPulseWidth.TabIndex = 29
        Me.numClampPulseWidth.TextIdent = ""
        Me.numClampPulseWidth.TransparentBackground = False
        Me.numClampPulseWidth.UnitNo = -1
        Me.numClampPulseWidth.Value = 25
        '
        'cmbShutterTriggerPolarity
        '
        Me.cmbShutterTriggerPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShutterTriggerPolarity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbShutterTriggerPolarity.Location = New System.Drawing.Point(270, 266)
        Me.cmbShutterTriggerPolarity.Name = "cmbShutterTriggerPolarity"
        Me.cmbShutterTriggerPolarity.Size = New System.Drawing.Size(222, 21)
        Me.cmbShutterTriggerPolarity.TabIndex = 30
        '
        'numShutterTriggerWidth
        '
        Me.numShutterTriggerWidth.BackColor = System.Drawing.SystemColors.Window
        Me.numShutterTriggerWidth.DataIdent = ""
        Me.numShutterTriggerWidth.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.numShutterTriggerWidth.DecimalDigits = 0
        Me.numShutterTriggerWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numShutterTriggerWidth.Location = New System.Drawing.Point(270, 235)
        Me.numShutterTriggerWidth.MaxValue = 511
        Me.numShutterTriggerWidth.Measurement = 3
        Me.numShutterTriggerWidth.MinValue = 1
        Me.numShutterTriggerWidth.Name = "numShutterTriggerWidth"
        Me.numShutterTriggerWidth.RefreshWindow = Nothing
        Me.numShutterTriggerWidth.Size = New System.Drawing.Size(222, 20)
        Me.numShutterTriggerWidth.StopChangeEvent = True
        Me.numShutterTriggerWidth.TabIndex = 31
        Me.numShutterTriggerWidth.TextIdent = ""
        Me.numShutterTriggerWidth.TransparentBackground = False
        Me.numShutterTriggerWidth.UnitNo = -1
        Me.numShutterTriggerWidth.Value = 3
        '
        'numInputImageYTiming
        '
        Me.numInputImageYTiming.BackColor = System.Drawing.SystemColors.Window
        Me.numInputImageYTiming.DataIdent = ""
        Me.numInputImageYTiming.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.numInputImageYTiming.DecimalDigits = 0
        Me.numInputImageYTiming.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numInputImageYTiming.Location = New System.Drawing.Point(270, 365)
        Me.numInputImageYTiming.MaxValue = 31
        Me.numInputImageYTiming.Measurement = 23
        Me.numInputImageYTiming.MinValue = 0
        Me.numInputImageYTiming.Name = "numInputImageYTiming"
        Me.numInputImageYTiming.RefreshWindow = Nothing
        Me.numInputImageYTiming.Size = New System.Drawing.Size(222, 20)
        Me.numInputImageYTiming.StopChangeEvent = True
        Me.numInputImageYTiming.TabIndex = 33
        Me.numInputImageYTiming.TextIdent = ""
        Me.numInputImageYTiming.TransparentBackground = False
        Me.numInputImageYTiming.UnitNo = -1
        Me.numInputImageYTiming.Value = 23
        '
        'lblShutterTriggerDelay
        '
        Me.lblShutterTriggerDelay.BackColor = System.Drawing.SystemColors.Control
        Me.lblShutterTriggerDelay.DataIdent = ""
        Me.lblShutterTriggerDelay.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblShutterTriggerDelay.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShutterTriggerDelay.Location = New System.Drawing.Point(20, 298)
        Me.lblShutterTriggerDelay.Name = "lblShutterTriggerDelay"
        Me.lblShutterTriggerDelay.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShutterTriggerDelay.RefreshWindow = Nothing
        Me.lblShutterTriggerDelay.Size = New System.Drawing.Size(200, 20)
        Me.lblShutterTriggerDelay.StopChangeEvent = True
        Me.lblShutterTriggerDelay.TabIndex = 34
        Me.lblShutterTriggerDelay.Text = "ShutterTriggerDelay"
        Me.lblShutterTriggerDelay.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShutterTriggerDelay.TextIdent = ""
        Me.lblShutterTriggerDelay.TransparentBackground = True
        Me.lblShutterTriggerDelay.UnitNo = -1
        '
        'numShutterTriggerDelay
        '
        Me.numShutterTriggerDelay.BackColor = System.Drawing.SystemColors.Window
        Me.numShutterTriggerDelay.DataIdent = ""
        Me.numShutterTriggerDelay.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.numShutterTriggerDelay.DecimalDigits = 0
        Me.numShutterTriggerDelay.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numShutterTriggerDelay.Location = New System.Drawing.Point(270, 298)
        Me.numShutterTriggerDelay.MaxValue = 15
        Me.numShutterTriggerDelay.Measurement = 0
        Me.numShutterTriggerDelay.MinValue = 0
        Me.numShutterTriggerDelay.Name = "numShutterTriggerDelay"
        Me.numShutterTriggerDelay.RefreshWindow = Nothing
        Me.numShutterTriggerDelay.Size = New System.Drawing.Size(222, 20)
        Me.numShutterTriggerDelay.StopChangeEvent = True
        Me.numShutterTriggerDelay.TabIndex = 35
        Me.numShutterTriggerDelay.TextIdent = ""
        Me.numShutterTriggerDelay.TransparentBackground = False
        Me.numShutterTriggerDelay.UnitNo = -1
        Me.numShutterTriggerDelay.Value = 0
        '
        'lblExternalVD
        '
        Me.lblExternalVD.BackColor = System.Drawing.SystemColors.Control
        Me.lblExternalVD.DataIdent = ""
        Me.lblExternalVD.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblExternalVD.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblExternalVD.Location = New System.Drawing.Point(20, 330)
        Me.lblExternalVD.Name = "lblExternalVD"
        Me.lblExternalVD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblExternalVD.RefreshWindow = Nothing
        Me.lblExternalVD.Size = New System.Drawing.Size(200, 20)
        Me.lblExternalVD.StopChangeEvent = True
        Me.lblExternalVD.TabIndex = 36
        Me.lblExternalVD.Text = "ExternalVD"
        Me.lblExternalVD.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblExternalVD.TextIdent = ""
        Me.lblExternalVD.TransparentBackground = True
        Me.lblExternalVD.UnitNo = -1
        '
        'cmbExternalVD
        '
        Me.cmbExternalVD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExternalVD.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbExternalVD.Location = New System.Drawing.Point(270, 330)
        Me.cmbExternalVD.Name = "cmbExternalVD"
        Me.cmbExternalVD.Size = New System.Drawing.Size(222, 21)
        Me.cmbExternalVD.TabIndex = 37
        '
        'CameraSettingDetailForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(511, 453)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmbExternalVD)
        Me.Controls.Add(Me.lblExternalVD)
        Me.Controls.Add(Me.numShutterTriggerDelay)
        Me.Controls.Add(Me.lblShutterTriggerDelay)
        Me.Controls.Add(Me.numInputImageYTiming)
        Me.Controls.Add(Me.numShutterTriggerWidth)
        Me.Controls.Add(Me.cmbShutterTriggerPolarity)
        Me.Controls.Add(Me.numClampPulseWidth)
        Me.Controls.Add(Me.numClampPulseTiming)
        Me.Controls.Add(Me.numStrobeDisableEnd)
        Me.Controls.Add(Me.numStrobeDisableStart)
        Me.Controls.Add(Me.cmbSynchronization)
        Me.Controls.Add(Me.cmbShutterFunction)
        Me.Controls.Add(Me.cmbCameraSpeed)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblInputImageYTiming)
        Me.Controls.Add(Me.lblShutterTriggerPolarity)
        Me.Controls.Add(Me.lblShutterTriggerWidth)
        Me.Controls.Add(Me.lblClampPulseWidth)
        Me.Controls.Add(Me.lblClampPulseTiming)
        Me.Controls.Add(Me.lblStrobeDisableEnd)
        Me.Controls.Add(Me.lblStrobeDisableStart)
        Me.Controls.Add(Me.lblSynchronization)
        Me.Controls.Add(Me.lblShutterFunction)
        Me.Controls.Add(Me.lblCameraSpeed)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CameraSettingDetailForm"
        Me.Text = "CameraSettingDetailForm"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblCameraSpeed As FZ_CustomControl.LabelEx
    Friend WithEvents lblShutterFunction As FZ_CustomControl.LabelEx
    Friend WithEvents lblSynchronization As FZ_CustomControl.LabelEx
    Friend WithEvents lblStrobeDisableStart As FZ_CustomControl.LabelEx
    Friend WithEvents lblStrobeDisableEnd As FZ_CustomControl.LabelEx
    Friend WithEvents lblClampPulseTiming As FZ_CustomControl.LabelEx
    Friend WithEvents lblClampPulseWidth As FZ_CustomControl.LabelEx
    Friend WithEvents lblShutterTriggerWidth As FZ_CustomControl.LabelEx
    Friend WithEvents lblShutterTriggerPolarity As FZ_CustomControl.LabelEx
    Friend WithEvents lblInputImageYTiming As FZ_CustomControl.LabelEx
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents cmbCameraSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents cmbShutterFunction As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSynchronization As System.Windows.Forms.ComboBox
    Friend WithEvents numStrobeDisableStart As FZ_CustomControl.NumericBox
    Friend WithEvents numStrobeDisableEnd As FZ_CustomControl.NumericBox
    Friend WithEvents numClampPulseTiming As FZ_CustomControl.NumericBox
    Friend WithEvents numClampPulseWidth As FZ_CustomControl.NumericBox
    Friend WithEvents cmbShutterTriggerPolarity As System.Windows.Forms.ComboBox
    Friend WithEvents numShutterTriggerWidth As FZ_CustomControl.NumericBox
    Friend WithEvents numInputImageYTiming As FZ_CustomControl.NumericBox
    Friend WithEvents lblShutterTriggerDelay As FZ_CustomControl.LabelEx
    Friend WithEvents numShutterTriggerDelay As FZ_CustomControl.NumericBox
    Friend WithEvents lblExternalVD As FZ_CustomControl.LabelEx
    Friend WithEvents cmbExternalVD As System.Windows.Forms.ComboBox
End Class
