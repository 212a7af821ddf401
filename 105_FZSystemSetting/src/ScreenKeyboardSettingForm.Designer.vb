<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScreenKeyboardSettingForm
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

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpOnScreenKeyboardDisplaySetting = New FZ_CustomControl.GroupPanel()
        Me.rdoHideOnScreenKeyboardAlways = New System.Windows.Forms.RadioButton()
        Me.rdoDisplayOnScreenKeyboardAlways = New System.Windows.Forms.RadioButton()
        Me.rdoKeyboardAutomaticRecognition = New System.Windows.Forms.RadioButton()
        Me.grpOnScreenKeyboardDisplaySetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.StopChangeEvent = False
        '
        'grpOnScreenKeyboardDisplaySetting
        '
        Me.grpOnScreenKeyboardDisplaySetting.BackColor = System.Drawing.SystemColors.Control
        Me.grpOnScreenKeyboardDisplaySetting.Controls.Add(Me.rdoHideOnScreenKeyboardAlways)
        Me.grpOnScreenKeyboardDisplaySetting.Controls.Add(Me.rdoDisplayOnScreenKeyboardAlways)
        Me.grpOnScreenKeyboardDisplaySetting.Controls.Add(Me.rdoKeyboardAutomaticRecognition)
        Me.grpOnScreenKeyboardDisplaySetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOnScreenKeyboardDisplaySetting.FrameWidth = 2
        Me.grpOnScreenKeyboardDisplaySetting.Location = New System.Drawing.Point(12, 12)
        Me.grpOnScreenKeyboardDisplaySetting.MinimumSize = New System.Drawing.Size(0, 12)
        Me.grpOnScreenKeyboardDisplaySetting.Name = "grpOnScreenKeyboardDisplaySetting"
        Me.grpOnScreenKeyboardDisplaySetting.Size = New System.Drawing.Size(450, 152)
        Me.grpOnScreenKeyboardDisplaySetting.TabIndex = 14
        Me.grpOnScreenKeyboardDisplaySetting.TextIdent = ""
        Me.grpOnScreenKeyboardDisplaySetting.TitleColor = System.Drawing.Color.Black
        Me.grpOnScreenKeyboardDisplaySetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpOnScreenKeyboardDisplaySetting.TitleText = "スクリーンキーボードの表示設定"
        Me.grpOnScreenKeyboardDisplaySetting.TransparentBackground = False
        '
        'rdoHideOnScreenKeyboardAlways
        '
        Me.rdoHideOnScreenKeyboardAlways.AutoSize = True
        Me.rdoHideOnScreenKeyboardAlways.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoHideOnScreenKeyboardAlways.Location = New System.Drawing.Point(24, 105)
        Me.rdoHideOnScreenKeyboardAlways.Name = "rdoHideOnScreenKeyboardAlways"
        Me.rdoHideOnScreenKeyboardAlways.Size = New System.Drawing.Size(137, 18)
        Me.rdoHideOnScreenKeyboardAlways.TabIndex = 4
        Me.rdoHideOnScreenKeyboardAlways.TabStop = True
        Me.rdoHideOnScreenKeyboardAlways.Text = "常に非表示にする"
        Me.rdoHideOnScreenKeyboardAlways.UseVisualStyleBackColor = True
        '
        'rdoDisplayOnScreenKeyboardAlways
        '
        Me.rdoDisplayOnScreenKeyboardAlways.AutoSize = True
        Me.rdoDisplayOnScreenKeyboardAlways.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDisplayOnScreenKeyboardAlways.Location = New System.Drawing.Point(24, 71)
        Me.rdoDisplayOnScreenKeyboardAlways.Name = "rdoDisplayOnScreenKeyboardAlways"
        Me.rdoDisplayOnScreenKeyboardAlways.Size = New System.Drawing.Size(109, 18)
        Me.rdoDisplayOnScreenKeyboardAlways.TabIndex = 3
        Me.rdoDisplayOnScreenKeyboardAlways.TabStop = True
        Me.rdoDisplayOnScreenKeyboardAlways.Text = "常に表示する"
        Me.rdoDisplayOnScreenKeyboardAlways.UseVisualStyleBackColor = True
        '
        'rdoKeyboardAutomaticRecognition
        '
        Me.rdoKeyboardAutomaticRecognition.AutoSize = True
        Me.rdoKeyboardAutomaticRecognition.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoKeyboardAutomaticRecognition.Location = New System.Drawing.Point(24, 37)
        Me.rdoKeyboardAutomaticRecognition.Name = "rdoKeyboardConnectionDuringHide"
        Me.rdoKeyboardAutomaticRecognition.Size = New System.Drawing.Size(165, 18)
        Me.rdoKeyboardAutomaticRecognition.TabIndex = 2
        Me.rdoKeyboardAutomaticRecognition.TabStop = True
        Me.rdoKeyboardAutomaticRecognition.Text = "キーボードを自動認識"
        Me.rdoKeyboardAutomaticRecognition.UseVisualStyleBackColor = True
        '
        'ScreenKeyboardSettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpOnScreenKeyboardDisplaySetting)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ScreenKeyboardSettingForm"
        Me.Text = "ScreenKeyboardSettingForm"
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.Controls.SetChildIndex(Me.grpOnScreenKeyboardDisplaySetting, 0)
        Me.grpOnScreenKeyboardDisplaySetting.ResumeLayout(False)
        Me.grpOnScreenKeyboardDisplaySetting.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpOnScreenKeyboardDisplaySetting As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoKeyboardAutomaticRecognition As System.Windows.Forms.RadioButton
    Friend WithEvents rdoHideOnScreenKeyboardAlways As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDisplayOnScreenKeyboardAlways As System.Windows.Forms.RadioButton
End Class
