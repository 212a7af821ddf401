<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ErrorSettingForm
    Inherits FZ_SysSetFormBase

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.lstErrorSetting = New System.Windows.Forms.ListView
        Me.colErrNo = New System.Windows.Forms.ColumnHeader
        Me.colErrKind = New System.Windows.Forms.ColumnHeader
        Me.colErrOut = New System.Windows.Forms.ColumnHeader
        Me.colDisplayType = New System.Windows.Forms.ColumnHeader
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel
        Me.cmbErrDisplayType = New FZ_CustomControl.ComboBoxEx
        Me.lblErrDisplayType = New FZ_CustomControl.LabelEx
        Me.rdoOn = New FZ_CustomControl.RadioButtonEx
        Me.rdoOff = New FZ_CustomControl.RadioButtonEx
        Me.lblErrOutput = New FZ_CustomControl.LabelEx
        Me.LabelEx3 = New FZ_CustomControl.LabelEx
        Me.lblErrKind = New FZ_CustomControl.LabelEx
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.StopChangeEvent = False
        '
        'lstErrorSetting
        '
        Me.lstErrorSetting.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colErrNo, Me.colErrKind, Me.colErrOut, Me.colDisplayType})
        Me.lstErrorSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lstErrorSetting.FullRowSelect = True
        Me.lstErrorSetting.HideSelection = False
        Me.lstErrorSetting.Location = New System.Drawing.Point(12, 12)
        Me.lstErrorSetting.Name = "lstErrorSetting"
        Me.lstErrorSetting.Size = New System.Drawing.Size(637, 307)
        Me.lstErrorSetting.TabIndex = 14
        Me.lstErrorSetting.UseCompatibleStateImageBehavior = False
        Me.lstErrorSetting.View = System.Windows.Forms.View.Details
        '
        'colErrNo
        '
        Me.colErrNo.Text = "エラーNo."
        Me.colErrNo.Width = 77
        '
        'colErrKind
        '
        Me.colErrKind.Text = "エラー種別"
        Me.colErrKind.Width = 240
        '
        'colErrOut
        '
        Me.colErrOut.Text = "エラー出力"
        Me.colErrOut.Width = 82
        '
        'colDisplayType
        '
        Me.colDisplayType.Text = "画面表示方法"
        Me.colDisplayType.Width = 196
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.Controls.Add(Me.cmbErrDisplayType)
        Me.GroupPanel1.Controls.Add(Me.lblErrDisplayType)
        Me.GroupPanel1.Controls.Add(Me.rdoOn)
        Me.GroupPanel1.Controls.Add(Me.rdoOff)
        Me.GroupPanel1.Controls.Add(Me.lblErrOutput)
        Me.GroupPanel1.Controls.Add(Me.LabelEx3)
        Me.GroupPanel1.Controls.Add(Me.lblErrKind)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(12, 325)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(637, 119)
        Me.GroupPanel1.TabIndex = 15
        Me.GroupPanel1.TextIdent = ""
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel1.TitleText = "エラー動作設定"
        Me.GroupPanel1.TransparentBackground = False
        '
        'cmbErrDisplayType
        '
        Me.cmbErrDisplayType.DataIdent = ""
        Me.cmbErrDisplayType.DataType = FZ_CustomControl.DATATYPE.DATANONE
        Me.cmbErrDisplayType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbErrDisplayType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbErrDisplayType.Location = New System.Drawing.Point(152, 84)
        Me.cmbErrDisplayType.Name = "cmbErrDisplayType"
        Me.cmbErrDisplayType.RefreshWindow = Nothing
        Me.cmbErrDisplayType.Size = New System.Drawing.Size(244, 21)
        Me.cmbErrDisplayType.TabIndex = 9
        Me.cmbErrDisplayType.UnitNo = -1
        '
        'lblErrDisplayType
        '
        Me.lblErrDisplayType.BackColor = System.Drawing.SystemColors.Control
        Me.lblErrDisplayType.DataIdent = ""
        Me.lblErrDisplayType.DataType = FZ_CustomControl.DATATYPE.DATANONE
        Me.lblErrDisplayType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblErrDisplayType.Location = New System.Drawing.Point(12, 87)
        Me.lblErrDisplayType.Name = "lblErrDisplayType"
        Me.lblErrDisplayType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblErrDisplayType.RefreshWindow = Nothing
        Me.lblErrDisplayType.Size = New System.Drawing.Size(134, 24)
        Me.lblErrDisplayType.StopChangeEvent = True
        Me.lblErrDisplayType.TabIndex = 8
        Me.lblErrDisplayType.Text = "画面表示方法 :"
        Me.lblErrDisplayType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblErrDisplayType.TextIdent = ""
        Me.lblErrDisplayType.TransparentBackground = True
        Me.lblErrDisplayType.UnitNo = -1
        '
        'rdoOn
        '
        Me.rdoOn.DataIdent = ""
        Me.rdoOn.DataType = FZ_CustomControl.DATATYPE.DATANONE
        Me.rdoOn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoOn.Location = New System.Drawing.Point(152, 55)
        Me.rdoOn.Name = "rdoOn"
        Me.rdoOn.RefreshWindow = Nothing
        Me.rdoOn.Size = New System.Drawing.Size(105, 18)
        Me.rdoOn.TabIndex = 7
        Me.rdoOn.Text = "あり"
        Me.rdoOn.TextIdent = ""
        Me.rdoOn.TransparentBackground = True
        Me.rdoOn.UnitNo = -1
        Me.rdoOn.Value = 1
        '
        'rdoOff
        '
        Me.rdoOff.DataIdent = ""
        Me.rdoOff.DataType = FZ_CustomControl.DATATYPE.DATANONE
        Me.rdoOff.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoOff.Location = New System.Drawing.Point(263, 55)
        Me.rdoOff.Name = "rdoOff"
        Me.rdoOff.RefreshWindow = Nothing
        Me.rdoOff.Size = New System.Drawing.Size(105, 18)
        Me.rdoOff.TabIndex = 6
        Me.rdoOff.Text = "なし"
        Me.rdoOff.TextIdent = ""
        Me.rdoOff.TransparentBackground = True
        Me.rdoOff.UnitNo = -1
        Me.rdoOff.Value = 0
        '
        'lblErrOutput
        '
        Me.lblErrOutput.BackColor = System.Drawing.SystemColors.Control
        Me.lblErrOutput.DataIdent = ""
        Me.lblErrOutput.DataType = FZ_CustomControl.DATATYPE.DATANONE
        Me.lblErrOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblErrOutput.Location = New System.Drawing.Point(12, 55)
        Me.lblErrOutput.Name = "lblErrOutput"
        Me.lblErrOutput.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblErrOutput.RefreshWindow = Nothing
        Me.lblErrOutput.Size = New System.Drawing.Size(134, 24)
        Me.lblErrOutput.StopChangeEvent = True
        Me.lblErrOutput.TabIndex = 4
        Me.lblErrOutput.Text = "エラー出力 :"
        Me.lblErrOutput.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblErrOutput.TextIdent = ""
        Me.lblErrOutput.TransparentBackground = True
        Me.lblErrOutput.UnitNo = -1
        '
        'LabelEx3
        '
        Me.LabelEx3.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = FZ_CustomControl.DATATYPE.DATANONE
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx3.Location = New System.Drawing.Point(152, 28)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.RefreshWindow = Nothing
        Me.LabelEx3.Size = New System.Drawing.Size(454, 24)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 3
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx3.TextIdent = ""
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
        '
        'lblErrKind
        '
        Me.lblErrKind.BackColor = System.Drawing.SystemColors.Control
        Me.lblErrKind.DataIdent = ""
        Me.lblErrKind.DataType = FZ_CustomControl.DATATYPE.DATANONE
        Me.lblErrKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblErrKind.Location = New System.Drawing.Point(12, 27)
        Me.lblErrKind.Name = "lblErrKind"
        Me.lblErrKind.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblErrKind.RefreshWindow = Nothing
        Me.lblErrKind.Size = New System.Drawing.Size(134, 24)
        Me.lblErrKind.StopChangeEvent = True
        Me.lblErrKind.TabIndex = 2
        Me.lblErrKind.Text = "エラー種別 :"
        Me.lblErrKind.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblErrKind.TextIdent = ""
        Me.lblErrKind.TransparentBackground = True
        Me.lblErrKind.UnitNo = -1
        '
        'ErrorSettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.Controls.Add(Me.lstErrorSetting)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Name = "ErrorSettingForm"
        Me.Text = "ErrorSettingForm"
        Me.Controls.SetChildIndex(Me.GroupPanel1, 0)
        Me.Controls.SetChildIndex(Me.lstErrorSetting, 0)
        Me.Controls.SetChildIndex(Me.btnUpdate, 0)
        Me.GroupPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstErrorSetting As System.Windows.Forms.ListView
    Friend WithEvents colErrNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colErrKind As System.Windows.Forms.ColumnHeader
    Friend WithEvents colErrOut As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDisplayType As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents LabelEx3 As FZ_CustomControl.LabelEx
    Friend WithEvents lblErrKind As FZ_CustomControl.LabelEx
    Friend WithEvents cmbErrDisplayType As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblErrDisplayType As FZ_CustomControl.LabelEx
    Friend WithEvents rdoOn As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoOff As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblErrOutput As FZ_CustomControl.LabelEx
End Class
