<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MeasureSettingForm
    Inherits FZ_SysSetFormBase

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
        Me.grpMeasure = New FZ_CustomControl.GroupPanel
        Me.rbtErrorOFF = New System.Windows.Forms.RadioButton
        Me.rbtErrorON = New System.Windows.Forms.RadioButton
        Me.grpSceneGroupSave = New FZ_CustomControl.GroupPanel
        Me.chkSceneGroupSave = New System.Windows.Forms.CheckBox
        Me.gplSceneChangeTime = New FZ_CustomControl.GroupPanel
        Me.lblAddTime = New FZ_CustomControl.LabelEx
        Me.VscAddTime = New FZ_CustomControl.ValueSetControl
        Me.grpMeasure.SuspendLayout()
        Me.grpSceneGroupSave.SuspendLayout()
        Me.gplSceneChangeTime.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpMeasure
        '
        Me.grpMeasure.BackColor = System.Drawing.SystemColors.Control
        Me.grpMeasure.Controls.Add(Me.rbtErrorOFF)
        Me.grpMeasure.Controls.Add(Me.rbtErrorON)
        Me.grpMeasure.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasure.FrameWidth = 2
        Me.grpMeasure.Location = New System.Drawing.Point(20, 13)
        Me.grpMeasure.Name = "grpMeasure"
        Me.grpMeasure.Size = New System.Drawing.Size(400, 90)
        Me.grpMeasure.TabIndex = 3
        Me.grpMeasure.TextIdent = ""
        Me.grpMeasure.TitleColor = System.Drawing.Color.Black
        Me.grpMeasure.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMeasure.TitleText = "Measure input"
        Me.grpMeasure.TransparentBackground = False
        '
        'rbtErrorOFF
        '
        Me.rbtErrorOFF.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtErrorOFF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbtErrorOFF.Location = New System.Drawing.Point(20, 54)
        Me.rbtErrorOFF.Name = "rbtErrorOFF"
        Me.rbtErrorOFF.Size = New System.Drawing.Size(360, 20)
        Me.rbtErrorOFF.TabIndex = 1
        Me.rbtErrorOFF.Text = "Measure – error off"
        '
        'rbtErrorON
        '
        Me.rbtErrorON.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtErrorON.Checked = True
        Me.rbtErrorON.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbtErrorON.Location = New System.Drawing.Point(20, 29)
        Me.rbtErrorON.Name = "rbtErrorON"
        Me.rbtErrorON.Size = New System.Drawing.Size(360, 20)
        Me.rbtErrorON.TabIndex = 0
        Me.rbtErrorON.TabStop = True
        Me.rbtErrorON.Text = "Measure – error on"
        '
        'grpSceneGroupSave
        '
        Me.grpSceneGroupSave.BackColor = System.Drawing.SystemColors.Control
        Me.grpSceneGroupSave.Controls.Add(Me.chkSceneGroupSave)
        Me.grpSceneGroupSave.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSceneGroupSave.FrameWidth = 2
        Me.grpSceneGroupSave.Location = New System.Drawing.Point(20, 119)
        Me.grpSceneGroupSave.Name = "grpSceneGroupSave"
        Me.grpSceneGroupSave.Size = New System.Drawing.Size(400, 70)
        Me.grpSceneGroupSave.TabIndex = 2
        Me.grpSceneGroupSave.TextIdent = ""
        Me.grpSceneGroupSave.TitleColor = System.Drawing.Color.Black
        Me.grpSceneGroupSave.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpSceneGroupSave.TitleText = "SceneGroup Save"
        Me.grpSceneGroupSave.TransparentBackground = False
        '
        'chkSceneGroupSave
        '
        Me.chkSceneGroupSave.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkSceneGroupSave.Location = New System.Drawing.Point(20, 29)
        Me.chkSceneGroupSave.Name = "chkSceneGroupSave"
        Me.chkSceneGroupSave.Size = New System.Drawing.Size(297, 20)
        Me.chkSceneGroupSave.TabIndex = 1
        Me.chkSceneGroupSave.Text = "SceneGroupSave"
        '
        'gplSceneChangeTime
        '
        Me.gplSceneChangeTime.BackColor = System.Drawing.SystemColors.Control
        Me.gplSceneChangeTime.Controls.Add(Me.lblAddTime)
        Me.gplSceneChangeTime.Controls.Add(Me.VscAddTime)
        Me.gplSceneChangeTime.FrameColor = System.Drawing.Color.RoyalBlue
        Me.gplSceneChangeTime.FrameWidth = 2
        Me.gplSceneChangeTime.Location = New System.Drawing.Point(20, 205)
        Me.gplSceneChangeTime.Name = "gplSceneChangeTime"
        Me.gplSceneChangeTime.Size = New System.Drawing.Size(400, 70)
        Me.gplSceneChangeTime.TabIndex = 1
        Me.gplSceneChangeTime.TextIdent = ""
        Me.gplSceneChangeTime.TitleColor = System.Drawing.Color.Black
        Me.gplSceneChangeTime.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.gplSceneChangeTime.TitleText = "SceneChange Time"
        Me.gplSceneChangeTime.TransparentBackground = False
        '
        'lblAddTime
        '
        Me.lblAddTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblAddTime.DataIdent = ""
        Me.lblAddTime.DataType = FZ_CustomControl.DATATYPE.StringType
        Me.lblAddTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAddTime.Location = New System.Drawing.Point(20, 32)
        Me.lblAddTime.Name = "lblAddTime"
        Me.lblAddTime.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAddTime.RefreshWindow = Nothing
        Me.lblAddTime.Size = New System.Drawing.Size(141, 25)
        Me.lblAddTime.StopChangeEvent = True
        Me.lblAddTime.TabIndex = 1
        Me.lblAddTime.Text = "Add time (msec) : "
        Me.lblAddTime.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAddTime.TextIdent = ""
        Me.lblAddTime.TransparentBackground = True
        Me.lblAddTime.UnitNo = -1
        '
        'VscAddTime
        '
        Me.VscAddTime.AdjustMode = FZ_CustomControl.ARRAYSTYLE.AllLeft
        Me.VscAddTime.DataIdent = ""
        Me.VscAddTime.DataType = FZ_CustomControl.DATATYPE.StringType
        Me.VscAddTime.DecimalDigits = 0
        Me.VscAddTime.Interval = 1
        Me.VscAddTime.Location = New System.Drawing.Point(167, 27)
        Me.VscAddTime.MaxValue = 1000
        Me.VscAddTime.MinValue = 0
        Me.VscAddTime.Name = "VscAddTime"
        Me.VscAddTime.PushChange = 5
        Me.VscAddTime.PushMargin = 200
        Me.VscAddTime.RefreshWindow = Nothing
        Me.VscAddTime.Size = New System.Drawing.Size(200, 25)
        Me.VscAddTime.StopChangeEvent = True
        Me.VscAddTime.TabIndex = 0
        Me.VscAddTime.Text = "ValueSetControl1"
        Me.VscAddTime.TextIdent = ""
        Me.VscAddTime.TransparentBackground = False
        Me.VscAddTime.UnitNo = -1
        Me.VscAddTime.Value = 0
        '
        'MeasureSettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.gplSceneChangeTime)
        Me.Controls.Add(Me.grpSceneGroupSave)
        Me.Controls.Add(Me.grpMeasure)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MeasureSettingForm"
        Me.Text = "Measure setting"
        Me.Controls.SetChildIndex(Me.grpMeasure, 0)
        Me.Controls.SetChildIndex(Me.grpSceneGroupSave, 0)
        Me.Controls.SetChildIndex(Me.gplSceneChangeTime, 0)
        Me.grpMeasure.ResumeLayout(False)
        Me.grpSceneGroupSave.ResumeLayout(False)
        Me.gplSceneChangeTime.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpMeasure As FZ_CustomControl.GroupPanel
    Friend WithEvents rbtErrorOFF As System.Windows.Forms.RadioButton
    Friend WithEvents rbtErrorON As System.Windows.Forms.RadioButton
    Friend WithEvents grpSceneGroupSave As FZ_CustomControl.GroupPanel
    Friend WithEvents chkSceneGroupSave As System.Windows.Forms.CheckBox
    Friend WithEvents gplSceneChangeTime As FZ_CustomControl.GroupPanel
    Friend WithEvents lblAddTime As FZ_CustomControl.LabelEx
    Friend WithEvents VscAddTime As FZ_CustomControl.ValueSetControl
End Class
