<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateTimeSettingForm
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
        Me.components = New System.ComponentModel.Container
        Me.cldrDate = New System.Windows.Forms.MonthCalendar
        Me.dtpTime = New System.Windows.Forms.DateTimePicker
        Me.lblDate = New FZ_CustomControl.LabelEx
        Me.lblTime = New FZ_CustomControl.LabelEx
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MonthCalendar2 = New System.Windows.Forms.MonthCalendar
        Me.grpControllerDateTime = New FZ_CustomControl.GroupPanel
        Me.btnDateTimeSetting = New FZ_CustomControl.ImageButton
        Me.lblSpecifiedTime = New FZ_CustomControl.LabelEx
        Me.lblSpecifiedDate = New FZ_CustomControl.LabelEx
        Me.dtpSpecifiedTime = New System.Windows.Forms.DateTimePicker
        Me.dtpSpecifiedDate = New System.Windows.Forms.DateTimePicker
        Me.rdoSetSpecified = New FZ_CustomControl.RadioButtonEx
        Me.rdoSetCurrent = New FZ_CustomControl.RadioButtonEx
        Me.lblControllerDateTimeValue = New FZ_CustomControl.LabelEx
        Me.lblControllerDateTime = New FZ_CustomControl.LabelEx
        Me.grpControllerDateTime.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.StopChangeEvent = False
        '
        'cldrDate
        '
        Me.cldrDate.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.cldrDate.Location = New System.Drawing.Point(9, 32)
        Me.cldrDate.MaxSelectionCount = 1
        Me.cldrDate.Name = "cldrDate"
        Me.cldrDate.TabIndex = 5
        Me.cldrDate.TodayDate = New Date(2007, 1, 1, 0, 0, 0, 0)
        '
        'dtpTime
        '
        Me.dtpTime.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.dtpTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpTime.Location = New System.Drawing.Point(293, 31)
        Me.dtpTime.Name = "dtpTime"
        Me.dtpTime.ShowUpDown = True
        Me.dtpTime.Size = New System.Drawing.Size(179, 26)
        Me.dtpTime.TabIndex = 6
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.SystemColors.Control
        Me.lblDate.DataIdent = ""
        Me.lblDate.DataType = FZ_CustomControl.DATATYPE.NOMAL
        Me.lblDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDate.Location = New System.Drawing.Point(9, 9)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDate.RefreshWindow = Nothing
        Me.lblDate.Size = New System.Drawing.Size(107, 16)
        Me.lblDate.StopChangeEvent = True
        Me.lblDate.TabIndex = 7
        Me.lblDate.Text = "Current date ："
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDate.TextIdent = ""
        Me.lblDate.TransparentBackground = True
        Me.lblDate.UnitNo = -1
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblTime.DataIdent = ""
        Me.lblTime.DataType = FZ_CustomControl.DATATYPE.NOMAL
        Me.lblTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTime.Location = New System.Drawing.Point(293, 9)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTime.RefreshWindow = Nothing
        Me.lblTime.Size = New System.Drawing.Size(105, 16)
        Me.lblTime.StopChangeEvent = True
        Me.lblTime.TabIndex = 8
        Me.lblTime.Text = "Current time ："
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTime.TextIdent = ""
        Me.lblTime.TransparentBackground = True
        Me.lblTime.UnitNo = -1
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'MonthCalendar2
        '
        Me.MonthCalendar2.Location = New System.Drawing.Point(0, 0)
        Me.MonthCalendar2.Name = "MonthCalendar2"
        Me.MonthCalendar2.TabIndex = 0
        '
        'grpControllerDateTime
        '
        Me.grpControllerDateTime.BackColor = System.Drawing.SystemColors.Control
        Me.grpControllerDateTime.Controls.Add(Me.btnDateTimeSetting)
        Me.grpControllerDateTime.Controls.Add(Me.lblSpecifiedTime)
        Me.grpControllerDateTime.Controls.Add(Me.lblSpecifiedDate)
        Me.grpControllerDateTime.Controls.Add(Me.dtpSpecifiedTime)
        Me.grpControllerDateTime.Controls.Add(Me.dtpSpecifiedDate)
        Me.grpControllerDateTime.Controls.Add(Me.rdoSetSpecified)
        Me.grpControllerDateTime.Controls.Add(Me.rdoSetCurrent)
        Me.grpControllerDateTime.Controls.Add(Me.lblControllerDateTimeValue)
        Me.grpControllerDateTime.Controls.Add(Me.lblControllerDateTime)
        Me.grpControllerDateTime.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpControllerDateTime.FrameWidth = 2
        Me.grpControllerDateTime.Location = New System.Drawing.Point(12, 206)
        Me.grpControllerDateTime.Name = "grpControllerDateTime"
        Me.grpControllerDateTime.Size = New System.Drawing.Size(476, 258)
        Me.grpControllerDateTime.TabIndex = 14
        Me.grpControllerDateTime.TextIdent = ""
        Me.grpControllerDateTime.TitleColor = System.Drawing.Color.Black
        Me.grpControllerDateTime.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpControllerDateTime.TitleText = "Controller date and time setting"
        Me.grpControllerDateTime.TransparentBackground = False
        '
        'btnDateTimeSetting
        '
        Me.btnDateTimeSetting.BorderColor = System.Drawing.Color.Empty
        Me.btnDateTimeSetting.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnDateTimeSetting.DataIdent = ""
        Me.btnDateTimeSetting.DataType = FZ_CustomControl.DATATYPE.NOMAL
        Me.btnDateTimeSetting.DropDownMenu = Nothing
        Me.btnDateTimeSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDateTimeSetting.Icon = Nothing
        Me.btnDateTimeSetting.IconDisabled = Nothing
        Me.btnDateTimeSetting.ImageDisabled = Nothing
        Me.btnDateTimeSetting.ImageEnabledOFF = Nothing
        Me.btnDateTimeSetting.ImageEnabledON = Nothing
        Me.btnDateTimeSetting.Location = New System.Drawing.Point(281, 202)
        Me.btnDateTimeSetting.Name = "btnDateTimeSetting"
        Me.btnDateTimeSetting.RefreshWindow = Nothing
        Me.btnDateTimeSetting.Size = New System.Drawing.Size(179, 40)
        Me.btnDateTimeSetting.StopChangeEvent = True
        Me.btnDateTimeSetting.TabIndex = 8
        Me.btnDateTimeSetting.Text = "Date and time setting"
        Me.btnDateTimeSetting.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDateTimeSetting.TextIdent = ""
        Me.btnDateTimeSetting.TransparentBackground = True
        Me.btnDateTimeSetting.UnitNo = -1
        '
        'lblSpecifiedTime
        '
        Me.lblSpecifiedTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpecifiedTime.DataIdent = ""
        Me.lblSpecifiedTime.DataType = FZ_CustomControl.DATATYPE.NOMAL
        Me.lblSpecifiedTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSpecifiedTime.Location = New System.Drawing.Point(222, 137)
        Me.lblSpecifiedTime.Name = "lblSpecifiedTime"
        Me.lblSpecifiedTime.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSpecifiedTime.RefreshWindow = Nothing
        Me.lblSpecifiedTime.Size = New System.Drawing.Size(179, 16)
        Me.lblSpecifiedTime.StopChangeEvent = True
        Me.lblSpecifiedTime.TabIndex = 7
        Me.lblSpecifiedTime.Text = "Time :"
        Me.lblSpecifiedTime.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSpecifiedTime.TextIdent = ""
        Me.lblSpecifiedTime.TransparentBackground = True
        Me.lblSpecifiedTime.UnitNo = -1
        '
        'lblSpecifiedDate
        '
        Me.lblSpecifiedDate.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpecifiedDate.DataIdent = ""
        Me.lblSpecifiedDate.DataType = FZ_CustomControl.DATATYPE.NOMAL
        Me.lblSpecifiedDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSpecifiedDate.Location = New System.Drawing.Point(37, 137)
        Me.lblSpecifiedDate.Name = "lblSpecifiedDate"
        Me.lblSpecifiedDate.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSpecifiedDate.RefreshWindow = Nothing
        Me.lblSpecifiedDate.Size = New System.Drawing.Size(179, 16)
        Me.lblSpecifiedDate.StopChangeEvent = True
        Me.lblSpecifiedDate.TabIndex = 6
        Me.lblSpecifiedDate.Text = "Date :"
        Me.lblSpecifiedDate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSpecifiedDate.TextIdent = ""
        Me.lblSpecifiedDate.TransparentBackground = True
        Me.lblSpecifiedDate.UnitNo = -1
        '
        'dtpSpecifiedTime
        '
        Me.dtpSpecifiedTime.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.dtpSpecifiedTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpSpecifiedTime.Location = New System.Drawing.Point(222, 159)
        Me.dtpSpecifiedTime.Name = "dtpSpecifiedTime"
        Me.dtpSpecifiedTime.ShowUpDown = True
        Me.dtpSpecifiedTime.Size = New System.Drawing.Size(179, 26)
        Me.dtpSpecifiedTime.TabIndex = 5
        '
        'dtpSpecifiedDate
        '
        Me.dtpSpecifiedDate.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.dtpSpecifiedDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSpecifiedDate.Location = New System.Drawing.Point(37, 159)
        Me.dtpSpecifiedDate.Name = "dtpSpecifiedDate"
        Me.dtpSpecifiedDate.Size = New System.Drawing.Size(179, 26)
        Me.dtpSpecifiedDate.TabIndex = 4
        '
        'rdoSetSpecified
        '
        Me.rdoSetSpecified.AutoSize = True
        Me.rdoSetSpecified.DataIdent = ""
        Me.rdoSetSpecified.DataType = FZ_CustomControl.DATATYPE.NOMAL
        Me.rdoSetSpecified.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoSetSpecified.Location = New System.Drawing.Point(20, 102)
        Me.rdoSetSpecified.Name = "rdoSetSpecified"
        Me.rdoSetSpecified.RefreshWindow = Nothing
        Me.rdoSetSpecified.Size = New System.Drawing.Size(242, 17)
        Me.rdoSetSpecified.TabIndex = 3
        Me.rdoSetSpecified.TabStop = True
        Me.rdoSetSpecified.Text = "Set the specified date and time"
        Me.rdoSetSpecified.TextIdent = ""
        Me.rdoSetSpecified.TransparentBackground = True
        Me.rdoSetSpecified.UnitNo = -1
        Me.rdoSetSpecified.UseVisualStyleBackColor = True
        Me.rdoSetSpecified.Value = -9999
        '
        'rdoSetCurrent
        '
        Me.rdoSetCurrent.AutoSize = True
        Me.rdoSetCurrent.DataIdent = ""
        Me.rdoSetCurrent.DataType = FZ_CustomControl.DATATYPE.NOMAL
        Me.rdoSetCurrent.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoSetCurrent.Location = New System.Drawing.Point(20, 65)
        Me.rdoSetCurrent.Name = "rdoSetCurrent"
        Me.rdoSetCurrent.RefreshWindow = Nothing
        Me.rdoSetCurrent.Size = New System.Drawing.Size(228, 17)
        Me.rdoSetCurrent.TabIndex = 2
        Me.rdoSetCurrent.TabStop = True
        Me.rdoSetCurrent.Text = "Set the current date and time"
        Me.rdoSetCurrent.TextIdent = ""
        Me.rdoSetCurrent.TransparentBackground = True
        Me.rdoSetCurrent.UnitNo = -1
        Me.rdoSetCurrent.UseVisualStyleBackColor = True
        Me.rdoSetCurrent.Value = -9999
        '
        'lblControllerDateTimeValue
        '
        Me.lblControllerDateTimeValue.BackColor = System.Drawing.SystemColors.Control
        Me.lblControllerDateTimeValue.DataIdent = ""
        Me.lblControllerDateTimeValue.DataType = FZ_CustomControl.DATATYPE.NOMAL
        Me.lblControllerDateTimeValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblControllerDateTimeValue.Location = New System.Drawing.Point(268, 32)
        Me.lblControllerDateTimeValue.Name = "lblControllerDateTimeValue"
        Me.lblControllerDateTimeValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblControllerDateTimeValue.RefreshWindow = Nothing
        Me.lblControllerDateTimeValue.Size = New System.Drawing.Size(192, 20)
        Me.lblControllerDateTimeValue.StopChangeEvent = True
        Me.lblControllerDateTimeValue.TabIndex = 1
        Me.lblControllerDateTimeValue.Text = "yyyy年m月d日 hh:mi:ss"
        Me.lblControllerDateTimeValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblControllerDateTimeValue.TextIdent = ""
        Me.lblControllerDateTimeValue.TransparentBackground = True
        Me.lblControllerDateTimeValue.UnitNo = -1
        '
        'lblControllerDateTime
        '
        Me.lblControllerDateTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblControllerDateTime.DataIdent = ""
        Me.lblControllerDateTime.DataType = FZ_CustomControl.DATATYPE.NOMAL
        Me.lblControllerDateTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblControllerDateTime.Location = New System.Drawing.Point(20, 32)
        Me.lblControllerDateTime.Name = "lblControllerDateTime"
        Me.lblControllerDateTime.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblControllerDateTime.RefreshWindow = Nothing
        Me.lblControllerDateTime.Size = New System.Drawing.Size(242, 20)
        Me.lblControllerDateTime.StopChangeEvent = True
        Me.lblControllerDateTime.TabIndex = 0
        Me.lblControllerDateTime.Text = "Date and time of the controller :"
        Me.lblControllerDateTime.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblControllerDateTime.TextIdent = ""
        Me.lblControllerDateTime.TransparentBackground = True
        Me.lblControllerDateTime.UnitNo = -1
        '
        'DateTimeSettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpControllerDateTime)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.dtpTime)
        Me.Controls.Add(Me.cldrDate)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DateTimeSettingForm"
        Me.Text = "DateTimeSettingForm"
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Controls.SetChildIndex(Me.cldrDate, 0)
        Me.Controls.SetChildIndex(Me.dtpTime, 0)
        Me.Controls.SetChildIndex(Me.lblDate, 0)
        Me.Controls.SetChildIndex(Me.lblTime, 0)
        Me.Controls.SetChildIndex(Me.grpControllerDateTime, 0)
        Me.grpControllerDateTime.ResumeLayout(False)
        Me.grpControllerDateTime.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cldrDate As System.Windows.Forms.MonthCalendar
    Friend WithEvents dtpTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDate As FZ_CustomControl.LabelEx
    Friend WithEvents lblTime As FZ_CustomControl.LabelEx
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MonthCalendar2 As System.Windows.Forms.MonthCalendar
    Friend WithEvents grpControllerDateTime As FZ_CustomControl.GroupPanel
    Friend WithEvents lblControllerDateTime As FZ_CustomControl.LabelEx
    Friend WithEvents rdoSetSpecified As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoSetCurrent As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblControllerDateTimeValue As FZ_CustomControl.LabelEx
    Friend WithEvents dtpSpecifiedTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSpecifiedDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblSpecifiedTime As FZ_CustomControl.LabelEx
    Friend WithEvents lblSpecifiedDate As FZ_CustomControl.LabelEx
    Friend WithEvents btnDateTimeSetting As FZ_CustomControl.ImageButton
End Class
