Imports System
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports FZ_CustomControl
Imports FZ_PanDAForm
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CameraSettingAnalogDetailForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'Form はコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CameraSettingAnalogDetailForm))
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.lblShutterTriggerDelay = New FZ_CustomControl.LabelEx
        Me.numShutterTriggerDelay = New FZ_CustomControl.NumericBox
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.VALUE
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(409, 75)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 25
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.VALUE
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(311, 75)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 24
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'lblShutterTriggerDelay
        '
        Me.lblShutterTriggerDelay.BackColor = System.Drawing.SystemColors.Control
        Me.lblShutterTriggerDelay.DataIdent = ""
        Me.lblShutterTriggerDelay.DataType = FZ_CustomControl.DATATYPE.VALUE
        Me.lblShutterTriggerDelay.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShutterTriggerDelay.Location = New System.Drawing.Point(17, 25)
        Me.lblShutterTriggerDelay.Name = "lblShutterTriggerDelay"
        Me.lblShutterTriggerDelay.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShutterTriggerDelay.RefreshWindow = Nothing
        Me.lblShutterTriggerDelay.Size = New System.Drawing.Size(200, 20)
        Me.lblShutterTriggerDelay.StopChangeEvent = True
        Me.lblShutterTriggerDelay.TabIndex = 35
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
        Me.numShutterTriggerDelay.DataType = FZ_CustomControl.DATATYPE.VALUE
        Me.numShutterTriggerDelay.DecimalDigits = 0
        Me.numShutterTriggerDelay.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numShutterTriggerDelay.Location = New System.Drawing.Point(308, 25)
        Me.numShutterTriggerDelay.MaxValue = 15
        Me.numShutterTriggerDelay.Measurement = 0
        Me.numShutterTriggerDelay.MinValue = 0
        Me.numShutterTriggerDelay.Name = "numShutterTriggerDelay"
        Me.numShutterTriggerDelay.RefreshWindow = Nothing
        Me.numShutterTriggerDelay.Size = New System.Drawing.Size(181, 20)
        Me.numShutterTriggerDelay.StopChangeEvent = True
        Me.numShutterTriggerDelay.TabIndex = 36
        Me.numShutterTriggerDelay.TextIdent = ""
        Me.numShutterTriggerDelay.TransparentBackground = False
        Me.numShutterTriggerDelay.UnitNo = -1
        Me.numShutterTriggerDelay.Value = 0
        '
        'CameraSettingAnalogDetailForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(511, 134)
        Me.ControlBox = False
        Me.Controls.Add(Me.numShutterTriggerDelay)
        Me.Controls.Add(Me.lblShutterTriggerDelay)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CameraSettingAnalogDetailForm"
        Me.Text = "CameraSettingAnalogDetailForm"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents lblShutterTriggerDelay As FZ_CustomControl.LabelEx
    Friend WithEvents numShutterTriggerDelay As FZ_CustomControl.NumericBox
End Class
