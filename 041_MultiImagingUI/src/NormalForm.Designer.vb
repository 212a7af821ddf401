<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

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
        Me.grpMode = New FZ_CustomControl.GroupPanel
        Me.rbNonMultiInputMode = New FZ_CustomControl.RadioButtonEx
        Me.rbMultiInputMode = New FZ_CustomControl.RadioButtonEx
        Me.grpTimeout = New FZ_CustomControl.GroupPanel
        Me.lblTimeoutTimeUnit = New FZ_CustomControl.LabelEx
        Me.lblTimeoutTime = New FZ_CustomControl.LabelEx
        Me.numTimeoutTime = New FZ_CustomControl.NumericBox
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.grpMode.SuspendLayout()
        Me.grpTimeout.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpMode
        '
        Me.grpMode.Controls.Add(Me.rbNonMultiInputMode)
        Me.grpMode.Controls.Add(Me.rbMultiInputMode)
        Me.grpMode.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMode.FrameWidth = 2
        Me.grpMode.Location = New System.Drawing.Point(18, 16)
        Me.grpMode.Name = "grpMode"
        Me.grpMode.Size = New System.Drawing.Size(360, 82)
        Me.grpMode.TextIdent = ""
        Me.grpMode.TitleColor = System.Drawing.Color.Black
        Me.grpMode.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpMode.TitleText = "モード"
        Me.grpMode.TransparentBackground = False
        '
        'rbNonMultiInputMode
        '
        Me.rbNonMultiInputMode.DataIdent = "MultiInput"
        Me.rbNonMultiInputMode.DataType = FZ_CustomControl.DATATYPE.N
        Me.rbNonMultiInputMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rbNonMultiInputMode.Location = New System.Drawing.Point(32, 51)
        Me.rbNonMultiInputMode.Name = "rbNonMultiInputMode"
        Me.rbNonMultiInputMode.RefreshWindow = Nothing
        Me.rbNonMultiInputMode.Size = New System.Drawing.Size(193, 18)
        Me.rbNonMultiInputMode.TabIndex = 1
        Me.rbNonMultiInputMode.Text = "非マルチインプットモード"
        Me.rbNonMultiInputMode.TextIdent = ""
        Me.rbNonMultiInputMode.TransparentBackground = True
        Me.rbNonMultiInputMode.UnitNo = -1
        Me.rbNonMultiInputMode.Value = 0
        '
        'rbMultiInputMode
        '
        Me.rbMultiInputMode.DataIdent = "MultiInput"
        Me.rbMultiInputMode.DataType = FZ_CustomControl.DATATYPE.N
        Me.rbMultiInputMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rbMultiInputMode.Location = New System.Drawing.Point(32, 27)
        Me.rbMultiInputMode.Name = "rbMultiInputMode"
        Me.rbMultiInputMode.RefreshWindow = Nothing
        Me.rbMultiInputMode.Size = New System.Drawing.Size(178, 18)
        Me.rbMultiInputMode.TabIndex = 0
        Me.rbMultiInputMode.Text = "マルチインプットモード"
        Me.rbMultiInputMode.TextIdent = ""
        Me.rbMultiInputMode.TransparentBackground = True
        Me.rbMultiInputMode.UnitNo = -1
        Me.rbMultiInputMode.Value = 1
        '
        'grpTimeout
        '
        Me.grpTimeout.Controls.Add(Me.lblTimeoutTimeUnit)
        Me.grpTimeout.Controls.Add(Me.lblTimeoutTime)
        Me.grpTimeout.Controls.Add(Me.numTimeoutTime)
        Me.grpTimeout.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTimeout.FrameWidth = 2
        Me.grpTimeout.Location = New System.Drawing.Point(18, 104)
        Me.grpTimeout.Name = "grpTimeout"
        Me.grpTimeout.Size = New System.Drawing.Size(360, 65)
        Me.grpTimeout.TextIdent = "grpTimeout"
        Me.grpTimeout.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpTimeout.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpTimeout.TitleText = "タイムアウト"
        Me.grpTimeout.TransparentBackground = False
        '
        'lblTimeoutTimeUnit
        '
        Me.lblTimeoutTimeUnit.DataIdent = ""
        Me.lblTimeoutTimeUnit.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.lblTimeoutTimeUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTimeoutTimeUnit.Location = New System.Drawing.Point(310, 32)
        Me.lblTimeoutTimeUnit.Name = "lblTimeoutTimeUnit"
        Me.lblTimeoutTimeUnit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTimeoutTimeUnit.RefreshWindow = Nothing
        Me.lblTimeoutTimeUnit.Size = New System.Drawing.Size(25, 16)
        Me.lblTimeoutTimeUnit.StopChangeEvent = True
        Me.lblTimeoutTimeUnit.TabIndex = 0
        Me.lblTimeoutTimeUnit.Text = "s"
        Me.lblTimeoutTimeUnit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTimeoutTimeUnit.TextIdent = "lblTimeoutTimeUnit"
        Me.lblTimeoutTimeUnit.TransparentBackground = True
        Me.lblTimeoutTimeUnit.UnitNo = -1
        '
        'lblTimeoutTime
        '
        Me.lblTimeoutTime.DataIdent = ""
        Me.lblTimeoutTime.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.lblTimeoutTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTimeoutTime.Location = New System.Drawing.Point(32, 32)
        Me.lblTimeoutTime.Name = "lblTimeoutTime"
        Me.lblTimeoutTime.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTimeoutTime.RefreshWindow = Nothing
        Me.lblTimeoutTime.Size = New System.Drawing.Size(162, 16)
        Me.lblTimeoutTime.StopChangeEvent = True
        Me.lblTimeoutTime.TabIndex = 1
        Me.lblTimeoutTime.Text = "設定時間 :"
        Me.lblTimeoutTime.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTimeoutTime.TextIdent = "lblTimeoutTime"
        Me.lblTimeoutTime.TransparentBackground = True
        Me.lblTimeoutTime.UnitNo = -1
        '
        'numTimeoutTime
        '
        Me.numTimeoutTime.BackColor = System.Drawing.SystemColors.Window
        Me.numTimeoutTime.DataIdent = ""
        Me.numTimeoutTime.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.numTimeoutTime.DecimalDigits = 0
        Me.numTimeoutTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numTimeoutTime.Location = New System.Drawing.Point(207, 28)
        Me.numTimeoutTime.MaxValue = 60
        Me.numTimeoutTime.Measurement = 10
        Me.numTimeoutTime.MinValue = 1
        Me.numTimeoutTime.Name = "numTimeoutTime"
        Me.numTimeoutTime.RefreshWindow = Nothing
        Me.numTimeoutTime.Size = New System.Drawing.Size(100, 20)
        Me.numTimeoutTime.StopChangeEvent = True
        Me.numTimeoutTime.TabIndex = 2
        Me.numTimeoutTime.TextIdent = ""
        Me.numTimeoutTime.TransparentBackground = False
        Me.numTimeoutTime.UnitNo = -1
        Me.numTimeoutTime.Value = 10
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(298, 188)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(212, 188)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(398, 247)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grpTimeout)
        Me.Controls.Add(Me.grpMode)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Name = "NormalForm"
        Me.grpMode.ResumeLayout(False)
        Me.grpTimeout.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpMode As FZ_CustomControl.GroupPanel
    Friend WithEvents rbNonMultiInputMode As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rbMultiInputMode As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpTimeout As FZ_CustomControl.GroupPanel
    Friend WithEvents lblTimeoutTimeUnit As FZ_CustomControl.LabelEx
    Friend WithEvents lblTimeoutTime As FZ_CustomControl.LabelEx
    Friend WithEvents numTimeoutTime As FZ_CustomControl.NumericBox
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
End Class
