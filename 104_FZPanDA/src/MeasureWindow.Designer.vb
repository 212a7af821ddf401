<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MeasureWindow
    Inherits FZ_PanDA.FZ_PanDA_MDIBase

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
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LabelFileName = New System.Windows.Forms.Label()
        Me.btnSelectImageFile = New FZ_CustomControl.ImageButton()
        Me.btnMeasureImageFile = New FZ_CustomControl.ImageButton()
        Me.chkRunningMeas = New System.Windows.Forms.CheckBox()
        Me.chkOutput = New System.Windows.Forms.CheckBox()
        Me.btnMeasurePrev = New FZ_CustomControl.ImageButton()
        Me.btnMeasureNext = New FZ_CustomControl.ImageButton()
        Me.chkAutoReMeasure = New System.Windows.Forms.CheckBox()
        Me.btnMeasure = New FZ_CustomControl.ImageButton()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cmbCheckJudge = New System.Windows.Forms.ComboBox()
        Me.chkCheckJudge = New System.Windows.Forms.CheckBox()
        Me.lblRemeasureFile = New FZ_CustomControl.LabelEx()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnTabFileMeasure = New FZ_CustomControl.ImageButton()
        Me.btnTabCameraMeasure = New FZ_CustomControl.ImageButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout
        Me.TabPage1.SuspendLayout
        Me.TabPage2.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.Panel2.SuspendLayout
        Me.SuspendLayout
        '
        'LabelFileName
        '
        Me.LabelFileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.LabelFileName.Location = New System.Drawing.Point(199, 73)
        Me.LabelFileName.Name = "LabelFileName"
        Me.LabelFileName.Size = New System.Drawing.Size(45, 16)
        Me.LabelFileName.TabIndex = 2
        Me.LabelFileName.Text = "None"
        Me.LabelFileName.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelFileName.Visible = false
        '
        'btnSelectImageFile
        '
        Me.btnSelectImageFile.BorderColor = System.Drawing.Color.Empty
        Me.btnSelectImageFile.ButtonStyle = FZ_CustomControl.ButtonStyle.ButtonG
        Me.btnSelectImageFile.DataIdent = ""
        Me.btnSelectImageFile.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnSelectImageFile.DropDownMenu = Nothing
        Me.btnSelectImageFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnSelectImageFile.Icon = Nothing
        Me.btnSelectImageFile.IconDisabled = Nothing
        Me.btnSelectImageFile.ImageDisabled = Nothing
        Me.btnSelectImageFile.ImageEnabledOFF = Nothing
        Me.btnSelectImageFile.ImageEnabledON = Nothing
        Me.btnSelectImageFile.Location = New System.Drawing.Point(6, 10)
        Me.btnSelectImageFile.Name = "btnSelectImageFile"
        Me.btnSelectImageFile.RefreshWindow = Nothing
        Me.btnSelectImageFile.Size = New System.Drawing.Size(102, 61)
        Me.btnSelectImageFile.StopChangeEvent = true
        Me.btnSelectImageFile.TabIndex = 3
        Me.btnSelectImageFile.Text = "Select image"
        Me.btnSelectImageFile.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectImageFile.TextIdent = ""
        Me.btnSelectImageFile.TransparentBackground = true
        Me.btnSelectImageFile.UnitNo = -1
        '
        'btnMeasureImageFile
        '
        Me.btnMeasureImageFile.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasureImageFile.ButtonStyle = FZ_CustomControl.ButtonStyle.ButtonG
        Me.btnMeasureImageFile.DataIdent = ""
        Me.btnMeasureImageFile.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnMeasureImageFile.DropDownMenu = Nothing
        Me.btnMeasureImageFile.Enabled = false
        Me.btnMeasureImageFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnMeasureImageFile.Icon = Nothing
        Me.btnMeasureImageFile.IconDisabled = Nothing
        Me.btnMeasureImageFile.ImageDisabled = Nothing
        Me.btnMeasureImageFile.ImageEnabledOFF = Nothing
        Me.btnMeasureImageFile.ImageEnabledON = Nothing
        Me.btnMeasureImageFile.Location = New System.Drawing.Point(114, 10)
        Me.btnMeasureImageFile.Name = "btnMeasureImageFile"
        Me.btnMeasureImageFile.RefreshWindow = Nothing
        Me.btnMeasureImageFile.Size = New System.Drawing.Size(126, 31)
        Me.btnMeasureImageFile.StopChangeEvent = true
        Me.btnMeasureImageFile.TabIndex = 4
        Me.btnMeasureImageFile.Text = "Re-meas."
        Me.btnMeasureImageFile.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasureImageFile.TextIdent = ""
        Me.btnMeasureImageFile.TransparentBackground = true
        Me.btnMeasureImageFile.UnitNo = -1
        '
        'chkRunningMeas
        '
        Me.chkRunningMeas.AutoSize = true
        Me.chkRunningMeas.BackColor = System.Drawing.Color.White
        Me.chkRunningMeas.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.chkRunningMeas.Location = New System.Drawing.Point(116, 155)
        Me.chkRunningMeas.Name = "chkRunningMeas"
        Me.chkRunningMeas.Size = New System.Drawing.Size(138, 18)
        Me.chkRunningMeas.TabIndex = 5
        Me.chkRunningMeas.Text = "Continuous meas."
        Me.chkRunningMeas.UseVisualStyleBackColor = false
        '
        'chkOutput
        '
        Me.chkOutput.AutoSize = true
        Me.chkOutput.BackColor = System.Drawing.Color.White
        Me.chkOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.chkOutput.Location = New System.Drawing.Point(2, 155)
        Me.chkOutput.Name = "chkOutput"
        Me.chkOutput.Size = New System.Drawing.Size(68, 18)
        Me.chkOutput.TabIndex = 6
        Me.chkOutput.Text = "Output"
        Me.chkOutput.UseVisualStyleBackColor = false
        '
        'btnMeasurePrev
        '
        Me.btnMeasurePrev.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasurePrev.ButtonStyle = FZ_CustomControl.ButtonStyle.ButtonG
        Me.btnMeasurePrev.DataIdent = ""
        Me.btnMeasurePrev.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnMeasurePrev.DropDownMenu = Nothing
        Me.btnMeasurePrev.Enabled = false
        Me.btnMeasurePrev.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnMeasurePrev.Icon = Nothing
        Me.btnMeasurePrev.IconDisabled = Nothing
        Me.btnMeasurePrev.ImageDisabled = Nothing
        Me.btnMeasurePrev.ImageEnabledOFF = Nothing
        Me.btnMeasurePrev.ImageEnabledON = Nothing
        Me.btnMeasurePrev.Location = New System.Drawing.Point(114, 48)
        Me.btnMeasurePrev.Name = "btnMeasurePrev"
        Me.btnMeasurePrev.RefreshWindow = Nothing
        Me.btnMeasurePrev.Size = New System.Drawing.Size(60, 23)
        Me.btnMeasurePrev.StopChangeEvent = true
        Me.btnMeasurePrev.TabIndex = 7
        Me.btnMeasurePrev.Text = "<<"
        Me.btnMeasurePrev.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasurePrev.TextIdent = ""
        Me.btnMeasurePrev.TransparentBackground = true
        Me.btnMeasurePrev.UnitNo = -1
        '
        'btnMeasureNext
        '
        Me.btnMeasureNext.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasureNext.ButtonStyle = FZ_CustomControl.ButtonStyle.ButtonG
        Me.btnMeasureNext.DataIdent = ""
        Me.btnMeasureNext.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnMeasureNext.DropDownMenu = Nothing
        Me.btnMeasureNext.Enabled = false
        Me.btnMeasureNext.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnMeasureNext.Icon = Nothing
        Me.btnMeasureNext.IconDisabled = Nothing
        Me.btnMeasureNext.ImageDisabled = Nothing
        Me.btnMeasureNext.ImageEnabledOFF = Nothing
        Me.btnMeasureNext.ImageEnabledON = Nothing
        Me.btnMeasureNext.Location = New System.Drawing.Point(180, 48)
        Me.btnMeasureNext.Name = "btnMeasureNext"
        Me.btnMeasureNext.RefreshWindow = Nothing
        Me.btnMeasureNext.Size = New System.Drawing.Size(60, 23)
        Me.btnMeasureNext.StopChangeEvent = true
        Me.btnMeasureNext.TabIndex = 8
        Me.btnMeasureNext.Text = ">>"
        Me.btnMeasureNext.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasureNext.TextIdent = ""
        Me.btnMeasureNext.TransparentBackground = true
        Me.btnMeasureNext.UnitNo = -1
        '
        'chkAutoReMeasure
        '
        Me.chkAutoReMeasure.AutoSize = true
        Me.chkAutoReMeasure.Checked = true
        Me.chkAutoReMeasure.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoReMeasure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.chkAutoReMeasure.Location = New System.Drawing.Point(2, 84)
        Me.chkAutoReMeasure.Name = "chkAutoReMeasure"
        Me.chkAutoReMeasure.Size = New System.Drawing.Size(117, 18)
        Me.chkAutoReMeasure.TabIndex = 9
        Me.chkAutoReMeasure.Text = "Auto Re-meas."
        Me.chkAutoReMeasure.UseVisualStyleBackColor = true
        '
        'btnMeasure
        '
        Me.btnMeasure.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasure.ButtonStyle = FZ_CustomControl.ButtonStyle.ButtonG
        Me.btnMeasure.DataIdent = ""
        Me.btnMeasure.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnMeasure.DropDownMenu = Nothing
        Me.btnMeasure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnMeasure.Icon = Nothing
        Me.btnMeasure.IconDisabled = Nothing
        Me.btnMeasure.ImageDisabled = Nothing
        Me.btnMeasure.ImageEnabledOFF = Nothing
        Me.btnMeasure.ImageEnabledON = Nothing
        Me.btnMeasure.Location = New System.Drawing.Point(114, 10)
        Me.btnMeasure.Name = "btnMeasure"
        Me.btnMeasure.RefreshWindow = Nothing
        Me.btnMeasure.Size = New System.Drawing.Size(126, 61)
        Me.btnMeasure.StopChangeEvent = true
        Me.btnMeasure.TabIndex = 10
        Me.btnMeasure.Text = "Measure"
        Me.btnMeasure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasure.TextIdent = ""
        Me.btnMeasure.TransparentBackground = true
        Me.btnMeasure.UnitNo = -1
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = true
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(63, 38)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(120, 88)
        Me.ListBox1.TabIndex = 11
        Me.ListBox1.Visible = false
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(255, 149)
        Me.TabControl1.TabIndex = 12
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.btnMeasure)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(247, 123)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "カメラ画像計測"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.cmbCheckJudge)
        Me.TabPage2.Controls.Add(Me.chkCheckJudge)
        Me.TabPage2.Controls.Add(Me.lblRemeasureFile)
        Me.TabPage2.Controls.Add(Me.btnMeasureImageFile)
        Me.TabPage2.Controls.Add(Me.chkAutoReMeasure)
        Me.TabPage2.Controls.Add(Me.btnMeasurePrev)
        Me.TabPage2.Controls.Add(Me.btnMeasureNext)
        Me.TabPage2.Controls.Add(Me.btnSelectImageFile)
        Me.TabPage2.Controls.Add(Me.LabelFileName)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(247, 123)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "画像ファイル計測"
        '
        'cmbCheckJudge
        '
        Me.cmbCheckJudge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCheckJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.cmbCheckJudge.FormattingEnabled = true
        Me.cmbCheckJudge.Items.AddRange(New Object() {"OK", "NG"})
        Me.cmbCheckJudge.Location = New System.Drawing.Point(189, 101)
        Me.cmbCheckJudge.Name = "cmbCheckJudge"
        Me.cmbCheckJudge.Size = New System.Drawing.Size(57, 21)
        Me.cmbCheckJudge.TabIndex = 12
        '
        'chkCheckJudge
        '
        Me.chkCheckJudge.AutoSize = true
        Me.chkCheckJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.chkCheckJudge.Location = New System.Drawing.Point(2, 104)
        Me.chkCheckJudge.Name = "chkCheckJudge"
        Me.chkCheckJudge.Size = New System.Drawing.Size(229, 18)
        Me.chkCheckJudge.TabIndex = 11
        Me.chkCheckJudge.Text = "The judgment result monitor. "
        Me.chkCheckJudge.UseVisualStyleBackColor = true
        '
        'lblRemeasureFile
        '
        Me.lblRemeasureFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblRemeasureFile.BackColor = System.Drawing.Color.White
        Me.lblRemeasureFile.DataIdent = ""
        Me.lblRemeasureFile.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblRemeasureFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblRemeasureFile.Location = New System.Drawing.Point(6, 72)
        Me.lblRemeasureFile.Name = "lblRemeasureFile"
        Me.lblRemeasureFile.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRemeasureFile.RefreshWindow = Nothing
        Me.lblRemeasureFile.Size = New System.Drawing.Size(233, 13)
        Me.lblRemeasureFile.StopChangeEvent = true
        Me.lblRemeasureFile.TabIndex = 10
        Me.lblRemeasureFile.Text = "None"
        Me.lblRemeasureFile.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblRemeasureFile.TextIdent = ""
        Me.lblRemeasureFile.TransparentBackground = true
        Me.lblRemeasureFile.UnitNo = -1
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.chkRunningMeas)
        Me.Panel1.Controls.Add(Me.chkOutput)
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Location = New System.Drawing.Point(5, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(256, 177)
        Me.Panel1.TabIndex = 11
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.btnTabFileMeasure)
        Me.Panel2.Controls.Add(Me.btnTabCameraMeasure)
        Me.Panel2.Location = New System.Drawing.Point(5, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(254, 25)
        Me.Panel2.TabIndex = 15
        '
        'btnTabFileMeasure
        '
        Me.btnTabFileMeasure.BorderColor = System.Drawing.Color.Empty
        Me.btnTabFileMeasure.ButtonStyle = FZ_CustomControl.ButtonStyle.ButtonG
        Me.btnTabFileMeasure.DataIdent = ""
        Me.btnTabFileMeasure.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnTabFileMeasure.DropDownMenu = Nothing
        Me.btnTabFileMeasure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnTabFileMeasure.Icon = Nothing
        Me.btnTabFileMeasure.IconDisabled = Nothing
        Me.btnTabFileMeasure.ImageDisabled = Nothing
        Me.btnTabFileMeasure.ImageEnabledOFF = Nothing
        Me.btnTabFileMeasure.ImageEnabledON = Nothing
        Me.btnTabFileMeasure.Location = New System.Drawing.Point(127, 0)
        Me.btnTabFileMeasure.Name = "btnTabFileMeasure"
        Me.btnTabFileMeasure.RefreshWindow = Nothing
        Me.btnTabFileMeasure.Size = New System.Drawing.Size(128, 25)
        Me.btnTabFileMeasure.StopChangeEvent = true
        Me.btnTabFileMeasure.TabIndex = 15
        Me.btnTabFileMeasure.Text = "画像ファイル計測"
        Me.btnTabFileMeasure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTabFileMeasure.TextIdent = ""
        Me.btnTabFileMeasure.TransparentBackground = true
        Me.btnTabFileMeasure.UnitNo = -1
        '
        'btnTabCameraMeasure
        '
        Me.btnTabCameraMeasure.BackColor = System.Drawing.Color.White
        Me.btnTabCameraMeasure.BorderColor = System.Drawing.Color.Empty
        Me.btnTabCameraMeasure.ButtonStyle = FZ_CustomControl.ButtonStyle.ButtonG
        Me.btnTabCameraMeasure.DataIdent = ""
        Me.btnTabCameraMeasure.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnTabCameraMeasure.DropDownMenu = Nothing
        Me.btnTabCameraMeasure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnTabCameraMeasure.Icon = Nothing
        Me.btnTabCameraMeasure.IconDisabled = Nothing
        Me.btnTabCameraMeasure.ImageDisabled = Nothing
        Me.btnTabCameraMeasure.ImageEnabledOFF = Nothing
        Me.btnTabCameraMeasure.ImageEnabledON = Nothing
        Me.btnTabCameraMeasure.Location = New System.Drawing.Point(0, 0)
        Me.btnTabCameraMeasure.Name = "btnTabCameraMeasure"
        Me.btnTabCameraMeasure.RefreshWindow = Nothing
        Me.btnTabCameraMeasure.Size = New System.Drawing.Size(127, 25)
        Me.btnTabCameraMeasure.StopChangeEvent = true
        Me.btnTabCameraMeasure.TabIndex = 14
        Me.btnTabCameraMeasure.Text = "カメラ計測"
        Me.btnTabCameraMeasure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTabCameraMeasure.TextIdent = ""
        Me.btnTabCameraMeasure.TransparentBackground = true
        Me.btnTabCameraMeasure.UnitNo = -1
        '
        'MeasureWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.ClientSize = New System.Drawing.Size(266, 187)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ListBox1)
        Me.Name = "MeasureWindow"
        Me.Text = "MenuForm"
        Me.Controls.SetChildIndex(Me.ListBox1, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.TabControl1.ResumeLayout(false)
        Me.TabPage1.ResumeLayout(false)
        Me.TabPage2.ResumeLayout(false)
        Me.TabPage2.PerformLayout
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.Panel2.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents LabelFileName As System.Windows.Forms.Label
    Friend WithEvents btnSelectImageFile As FZ_CustomControl.ImageButton
    Friend WithEvents btnMeasureImageFile As FZ_CustomControl.ImageButton
    Friend WithEvents chkRunningMeas As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutput As System.Windows.Forms.CheckBox
    Friend WithEvents btnMeasurePrev As FZ_CustomControl.ImageButton
    Friend WithEvents btnMeasureNext As FZ_CustomControl.ImageButton
    Friend WithEvents chkAutoReMeasure As System.Windows.Forms.CheckBox
    Friend WithEvents btnMeasure As FZ_CustomControl.ImageButton
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblRemeasureFile As FZ_CustomControl.LabelEx
    Friend WithEvents chkCheckJudge As System.Windows.Forms.CheckBox
    Friend WithEvents cmbCheckJudge As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnTabFileMeasure As FZ_CustomControl.ImageButton
    Friend WithEvents btnTabCameraMeasure As FZ_CustomControl.ImageButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
