<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CameraSettingAnalogForm
    Inherits FZ_SysSetFormBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CameraSettingAnalogForm))
        Me.lblCameraType = New FZ_CustomControl.LabelEx
        Me.lblLightType = New FZ_CustomControl.LabelEx
        Me.lblCamera0 = New FZ_CustomControl.LabelEx
        Me.lblCamera1 = New FZ_CustomControl.LabelEx
        Me.lblCamera2 = New FZ_CustomControl.LabelEx
        Me.lblCamera3 = New FZ_CustomControl.LabelEx
        Me.cmbCameraType0 = New System.Windows.Forms.ComboBox
        Me.cmbCameraType1 = New System.Windows.Forms.ComboBox
        Me.cmbCameraType2 = New System.Windows.Forms.ComboBox
        Me.cmbCameraType3 = New System.Windows.Forms.ComboBox
        Me.cmbLightType0 = New System.Windows.Forms.ComboBox
        Me.cmbLightType1 = New System.Windows.Forms.ComboBox
        Me.cmbLightType2 = New System.Windows.Forms.ComboBox
        Me.cmbLightType3 = New System.Windows.Forms.ComboBox
        Me.btnSet0 = New FZ_CustomControl.ImageButton
        Me.btnSet1 = New FZ_CustomControl.ImageButton
        Me.btnSet2 = New FZ_CustomControl.ImageButton
        Me.btnSet3 = New FZ_CustomControl.ImageButton
        Me.SuspendLayout()
        '
        'lblCameraType
        '
        Me.lblCameraType.BackColor = System.Drawing.SystemColors.Control
        Me.lblCameraType.DataIdent = ""
        Me.lblCameraType.DataType = FZ_CustomControl.DATATYPE.CHAR
        Me.lblCameraType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCameraType.Location = New System.Drawing.Point(117, 13)
        Me.lblCameraType.Name = "lblCameraType"
        Me.lblCameraType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraType.RefreshWindow = Nothing
        Me.lblCameraType.Size = New System.Drawing.Size(92, 25)
        Me.lblCameraType.StopChangeEvent = True
        Me.lblCameraType.TabIndex = 0
        Me.lblCameraType.Text = "CameraType"
        Me.lblCameraType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraType.TextIdent = ""
        Me.lblCameraType.TransparentBackground = True
        Me.lblCameraType.UnitNo = -1
        '
        'lblLightType
        '
        Me.lblLightType.BackColor = System.Drawing.SystemColors.Control
        Me.lblLightType.DataIdent = ""
        Me.lblLightType.DataType = FZ_CustomControl.DATATYPE.CHAR
        Me.lblLightType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLightType.Location = New System.Drawing.Point(445, 13)
        Me.lblLightType.Name = "lblLightType"
        Me.lblLightType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLightType.RefreshWindow = Nothing
        Me.lblLightType.Size = New System.Drawing.Size(92, 25)
        Me.lblLightType.StopChangeEvent = True
        Me.lblLightType.TabIndex = 1
        Me.lblLightType.Text = "LightType"
        Me.lblLightType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLightType.TextIdent = ""
        Me.lblLightType.TransparentBackground = True
        Me.lblLightType.UnitNo = -1
        '
        'lblCamera0
        '
        Me.lblCamera0.BackColor = System.Drawing.SystemColors.Control
        Me.lblCamera0.DataIdent = ""
        Me.lblCamera0.DataType = FZ_CustomControl.DATATYPE.CHAR
        Me.lblCamera0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCamera0.Location = New System.Drawing.Point(18, 44)
        Me.lblCamera0.Name = "lblCamera0"
        Me.lblCamera0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamera0.RefreshWindow = Nothing
        Me.lblCamera0.Size = New System.Drawing.Size(92, 25)
        Me.lblCamera0.StopChangeEvent = True
        Me.lblCamera0.TabIndex = 20
        Me.lblCamera0.Text = "Camera0"
        Me.lblCamera0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamera0.TextIdent = ""
        Me.lblCamera0.TransparentBackground = True
        Me.lblCamera0.UnitNo = -1
        '
        'lblCamera1
        '
        Me.lblCamera1.BackColor = System.Drawing.SystemColors.Control
        Me.lblCamera1.DataIdent = ""
        Me.lblCamera1.DataType = FZ_CustomControl.DATATYPE.CHAR
        Me.lblCamera1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCamera1.Location = New System.Drawing.Point(18, 84)
        Me.lblCamera1.Name = "lblCamera1"
        Me.lblCamera1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamera1.RefreshWindow = Nothing
        Me.lblCamera1.Size = New System.Drawing.Size(92, 25)
        Me.lblCamera1.StopChangeEvent = True
        Me.lblCamera1.TabIndex = 21
        Me.lblCamera1.Text = "Camera1"
        Me.lblCamera1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamera1.TextIdent = ""
        Me.lblCamera1.TransparentBackground = True
        Me.lblCamera1.UnitNo = -1
        '
        'lblCamera2
        '
        Me.lblCamera2.BackColor = System.Drawing.SystemColors.Control
        Me.lblCamera2.DataIdent = ""
        Me.lblCamera2.DataType = FZ_CustomControl.DATATYPE.CHAR
        Me.lblCamera2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCamera2.Location = New System.Drawing.Point(18, 127)
        Me.lblCamera2.Name = "lblCamera2"
        Me.lblCamera2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamera2.RefreshWindow = Nothing
        Me.lblCamera2.Size = New System.Drawing.Size(92, 25)
        Me.lblCamera2.StopChangeEvent = True
        Me.lblCamera2.TabIndex = 22
        Me.lblCamera2.Text = "Camera2"
        Me.lblCamera2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamera2.TextIdent = ""
        Me.lblCamera2.TransparentBackground = True
        Me.lblCamera2.UnitNo = -1
        '
        'lblCamera3
        '
        Me.lblCamera3.BackColor = System.Drawing.SystemColors.Control
        Me.lblCamera3.DataIdent = ""
        Me.lblCamera3.DataType = FZ_CustomControl.DATATYPE.CHAR
        Me.lblCamera3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCamera3.Location = New System.Drawing.Point(18, 167)
        Me.lblCamera3.Name = "lblCamera3"
        Me.lblCamera3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamera3.RefreshWindow = Nothing
        Me.lblCamera3.Size = New System.Drawing.Size(92, 25)
        Me.lblCamera3.StopChangeEvent = True
        Me.lblCamera3.TabIndex = 23
        Me.lblCamera3.Text = "Camera3"
        Me.lblCamera3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamera3.TextIdent = ""
        Me.lblCamera3.TransparentBackground = True
        Me.lblCamera3.UnitNo = -1
        '
        'cmbCameraType0
        '
        Me.cmbCameraType0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCameraType0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbCameraType0.Location = New System.Drawing.Point(117, 44)
        Me.cmbCameraType0.Name = "cmbCameraType0"
        Me.cmbCameraType0.Size = New System.Drawing.Size(246, 21)
        Me.cmbCameraType0.TabIndex = 24
        '
        'cmbCameraType1
        '
        Me.cmbCameraType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCameraType1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbCameraType1.Location = New System.Drawing.Point(117, 84)
        Me.cmbCameraType1.Name = "cmbCameraType1"
        Me.cmbCameraType1.Size = New System.Drawing.Size(246, 21)
        Me.cmbCameraType1.TabIndex = 25
        '
        'cmbCameraType2
        '
        Me.cmbCameraType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCameraType2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbCameraType2.Location = New System.Drawing.Point(117, 127)
        Me.cmbCameraType2.Name = "cmbCameraType2"
        Me.cmbCameraType2.Size = New System.Drawing.Size(246, 21)
        Me.cmbCameraType2.TabIndex = 26
        '
        'cmbCameraType3
        '
        Me.cmbCameraType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCameraType3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbCameraType3.Location = New System.Drawing.Point(116, 167)
        Me.cmbCameraType3.Name = "cmbCameraType3"
        Me.cmbCameraType3.Size = New System.Drawing.Size(247, 21)
        Me.cmbCameraType3.TabIndex = 27
        '
        'cmbLightType0
        '
        Me.cmbLightType0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLightType0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbLightType0.Location = New System.Drawing.Point(445, 44)
        Me.cmbLightType0.Name = "cmbLightType0"
        Me.cmbLightType0.Size = New System.Drawing.Size(159, 21)
        Me.cmbLightType0.TabIndex = 28
        '
        'cmbLightType1
        '
        Me.cmbLightType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLightType1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbLightType1.Location = New System.Drawing.Point(445, 84)
        Me.cmbLightType1.Name = "cmbLightType1"
        Me.cmbLightType1.Size = New System.Drawing.Size(159, 21)
        Me.cmbLightType1.TabIndex = 29
        '
        'cmbLightType2
        '
        Me.cmbLightType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLightType2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbLightType2.Location = New System.Drawing.Point(445, 127)
        Me.cmbLightType2.Name = "cmbLightType2"
        Me.cmbLightType2.Size = New System.Drawing.Size(159, 21)
        Me.cmbLightType2.TabIndex = 30
        '
        'cmbLightType3
        '
        Me.cmbLightType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLightType3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbLightType3.Location = New System.Drawing.Point(445, 167)
        Me.cmbLightType3.Name = "cmbLightType3"
        Me.cmbLightType3.Size = New System.Drawing.Size(159, 21)
        Me.cmbLightType3.TabIndex = 31
        '
        'btnSet0
        '
        Me.btnSet0.BorderColor = System.Drawing.Color.Empty
        Me.btnSet0.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnSet0.DataIdent = ""
        Me.btnSet0.DataType = FZ_CustomControl.DATATYPE.CHAR
        Me.btnSet0.DropDownMenu = Nothing
        Me.btnSet0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSet0.Icon = Nothing
        Me.btnSet0.IconDisabled = Nothing
        Me.btnSet0.ImageDisabled = CType(resources.GetObject("btnSet0.ImageDisabled"), System.Drawing.Image)
        Me.btnSet0.ImageEnabledOFF = CType(resources.GetObject("btnSet0.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnSet0.ImageEnabledON = CType(resources.GetObject("btnSet0.ImageEnabledON"), System.Drawing.Image)
        Me.btnSet0.Location = New System.Drawing.Point(379, 44)
        Me.btnSet0.Name = "btnSet0"
        Me.btnSet0.RefreshWindow = Nothing
        Me.btnSet0.Size = New System.Drawing.Size(44, 23)
        Me.btnSet0.StopChangeEvent = True
        Me.btnSet0.TabIndex = 32
        Me.btnSet0.Text = "Set0"
        Me.btnSet0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSet0.TextIdent = ""
        Me.btnSet0.TransparentBackground = False
        Me.btnSet0.UnitNo = -1
        '
        'btnSet1
        '
        Me.btnSet1.BorderColor = System.Drawing.Color.Empty
        Me.btnSet1.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnSet1.DataIdent = ""
        Me.btnSet1.DataType = FZ_CustomControl.DATATYPE.CHAR
        Me.btnSet1.DropDownMenu = Nothing
        Me.btnSet1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSet1.Icon = Nothing
        Me.btnSet1.IconDisabled = Nothing
        Me.btnSet1.ImageDisabled = CType(resources.GetObject("btnSet1.ImageDisabled"), System.Drawing.Image)
        Me.btnSet1.ImageEnabledOFF = CType(resources.GetObject("btnSet1.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnSet1.ImageEnabledON = CType(resources.GetObject("btnSet1.ImageEnabledON"), System.Drawing.Image)
        Me.btnSet1.Location = New System.Drawing.Point(379, 84)
        Me.btnSet1.Name = "btnSet1"
        Me.btnSet1.RefreshWindow = Nothing
        Me.btnSet1.Size = New System.Drawing.Size(44, 23)
        Me.btnSet1.StopChangeEvent = True
        Me.btnSet1.TabIndex = 33
        Me.btnSet1.Text = "Set1"
        Me.btnSet1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSet1.TextIdent = ""
        Me.btnSet1.TransparentBackground = False
        Me.btnSet1.UnitNo = -1
        '
        'btnSet2
        '
        Me.btnSet2.BorderColor = System.Drawing.Color.Empty
        Me.btnSet2.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnSet2.DataIdent = ""
        Me.btnSet2.DataType = FZ_CustomControl.DATATYPE.CHAR
        Me.btnSet2.DropDownMenu = Nothing
        Me.btnSet2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSet2.Icon = Nothing
        Me.btnSet2.IconDisabled = Nothing
        Me.btnSet2.ImageDisabled = CType(resources.GetObject("btnSet2.ImageDisabled"), System.Drawing.Image)
        Me.btnSet2.ImageEnabledOFF = CType(resources.GetObject("btnSet2.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnSet2.ImageEnabledON = CType(resources.GetObject("btnSet2.ImageEnabledON"), System.Drawing.Image)
        Me.btnSet2.Location = New System.Drawing.Point(379, 127)
        Me.btnSet2.Name = "btnSet2"
        Me.btnSet2.RefreshWindow = Nothing
        Me.btnSet2.Size = New System.Drawing.Size(44, 23)
        Me.btnSet2.StopChangeEvent = True
        Me.btnSet2.TabIndex = 34
        Me.btnSet2.Text = "Set2"
        Me.btnSet2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSet2.TextIdent = ""
        Me.btnSet2.TransparentBackground = False
        Me.btnSet2.UnitNo = -1
        '
        'btnSet3
        '
        Me.btnSet3.BorderColor = System.Drawing.Color.Empty
        Me.btnSet3.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnSet3.DataIdent = ""
        Me.btnSet3.DataType = FZ_CustomControl.DATATYPE.CHAR
        Me.btnSet3.DropDownMenu = Nothing
        Me.btnSet3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSet3.Icon = Nothing
        Me.btnSet3.IconDisabled = Nothing
        Me.btnSet3.ImageDisabled = CType(resources.GetObject("btnSet3.ImageDisabled"), System.Drawing.Image)
        Me.btnSet3.ImageEnabledOFF = CType(resources.GetObject("btnSet3.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnSet3.ImageEnabledON = CType(resources.GetObject("btnSet3.ImageEnabledON"), System.Drawing.Image)
        Me.btnSet3.Location = New System.Drawing.Point(379, 167)
        Me.btnSet3.Name = "btnSet3"
        Me.btnSet3.RefreshWindow = Nothing
        Me.btnSet3.Size = New System.Drawing.Size(44, 23)
        Me.btnSet3.StopChangeEvent = True
        Me.btnSet3.TabIndex = 35
        Me.btnSet3.Text = "Set3"
        Me.btnSet3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSet3.TextIdent = ""
        Me.btnSet3.TransparentBackground = False
        Me.btnSet3.UnitNo = -1
        '
        'CameraSettingAnalogForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSet3)
        Me.Controls.Add(Me.btnSet2)
        Me.Controls.Add(Me.btnSet1)
        Me.Controls.Add(Me.btnSet0)
        Me.Controls.Add(Me.cmbLightType3)
        Me.Controls.Add(Me.cmbLightType2)
        Me.Controls.Add(Me.cmbLightType1)
        Me.Controls.Add(Me.cmbLightType0)
        Me.Controls.Add(Me.cmbCameraType3)
        Me.Controls.Add(Me.cmbCameraType2)
        Me.Controls.Add(Me.cmbCameraType1)
        Me.Controls.Add(Me.cmbCameraType0)
        Me.Controls.Add(Me.lblCamera3)
        Me.Controls.Add(Me.lblCamera2)
        Me.Controls.Add(Me.lblCamera1)
        Me.Controls.Add(Me.lblCamera0)
        Me.Controls.Add(Me.lblLightType)
        Me.Controls.Add(Me.lblCameraType)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CameraSettingAnalogForm"
        Me.Text = "CameraSettingAnalogForm"
        Me.Controls.SetChildIndex(Me.lblCameraType, 0)
        Me.Controls.SetChildIndex(Me.lblLightType, 0)
        Me.Controls.SetChildIndex(Me.lblCamera0, 0)
        Me.Controls.SetChildIndex(Me.lblCamera1, 0)
        Me.Controls.SetChildIndex(Me.lblCamera2, 0)
        Me.Controls.SetChildIndex(Me.lblCamera3, 0)
        Me.Controls.SetChildIndex(Me.cmbCameraType0, 0)
        Me.Controls.SetChildIndex(Me.cmbCameraType1, 0)
        Me.Controls.SetChildIndex(Me.cmbCameraType2, 0)
        Me.Controls.SetChildIndex(Me.cmbCameraType3, 0)
        Me.Controls.SetChildIndex(Me.cmbLightType0, 0)
        Me.Controls.SetChildIndex(Me.cmbLightType1, 0)
        Me.Controls.SetChildIndex(Me.cmbLightType2, 0)
        Me.Controls.SetChildIndex(Me.cmbLightType3, 0)
        Me.Controls.SetChildIndex(Me.btnSet0, 0)
        Me.Controls.SetChildIndex(Me.btnSet1, 0)
        Me.Controls.SetChildIndex(Me.btnSet2, 0)
        Me.Controls.SetChildIndex(Me.btnSet3, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblCameraType As FZ_CustomControl.LabelEx
    Friend WithEvents lblLightType As FZ_CustomControl.LabelEx
    Friend WithEvents lblCamera0 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCamera1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCamera2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCamera3 As FZ_CustomControl.LabelEx
    Friend WithEvents cmbCameraType0 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCameraType1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCameraType2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCameraType3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLightType0 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLightType1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLightType2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLightType3 As System.Windows.Forms.ComboBox
    Friend WithEvents btnSet0 As FZ_CustomControl.ImageButton
    Friend WithEvents btnSet1 As FZ_CustomControl.ImageButton
    Friend WithEvents btnSet2 As FZ_CustomControl.ImageButton
    Friend WithEvents btnSet3 As FZ_CustomControl.ImageButton
End Class
