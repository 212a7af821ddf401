<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LayoutManager
    Inherits FZ_PanDAForm.FZ_PanDAForm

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
        Me.lstMDIWindow = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnAdd = New FZ_CustomControl.ImageButton
        Me.btnDelete = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.lstTemp = New System.Windows.Forms.ListBox
        Me.chkMenuEnabled = New System.Windows.Forms.CheckBox
        Me.btnResetLayout = New FZ_CustomControl.ImageButton
        Me.SuspendLayout()
        '
        'lstMDIWindow
        '
        Me.lstMDIWindow.FormattingEnabled = True
        Me.lstMDIWindow.ItemHeight = 12
        Me.lstMDIWindow.Items.AddRange(New Object() {"FZ_PanDA.JudgeWindow", "FZ_PanDA.InfomaitonWindow", "FZ_PanDA.ImageContainerWindow", "FZ_PanDA.MeasureWindow", "FZ_PanDA.FlowWindow", "FZ_PanDA.TextWindow", "FZ_PanDA.ToolWindow"})
        Me.lstMDIWindow.Location = New System.Drawing.Point(16, 118)
        Me.lstMDIWindow.Name = "lstMDIWindow"
        Me.lstMDIWindow.Size = New System.Drawing.Size(261, 148)
        Me.lstMDIWindow.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "MDI ウィンドウ"
        '
        'btnAdd
        '
        Me.btnAdd.BorderColor = System.Drawing.Color.Empty
        Me.btnAdd.ButtonStyle = FZ_CustomControl.ButtonStyle.Switching
        Me.btnAdd.DataIdent = ""
        Me.btnAdd.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnAdd.DropDownMenu = Nothing
        Me.btnAdd.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAdd.Icon = Nothing
        Me.btnAdd.IconDisabled = Nothing
        Me.btnAdd.ImageDisabled = Nothing
        Me.btnAdd.ImageEnabledOFF = Nothing
        Me.btnAdd.ImageEnabledON = Nothing
        Me.btnAdd.Location = New System.Drawing.Point(283, 118)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.RefreshWindow = Nothing
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.StopChangeEvent = True
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "追加"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAdd.TextIdent = ""
        Me.btnAdd.TransparentBackground = True
        Me.btnAdd.UnitNo = -1
        '
        'btnDelete
        '
        Me.btnDelete.BorderColor = System.Drawing.Color.Empty
        Me.btnDelete.ButtonStyle = FZ_CustomControl.ButtonStyle.Switching
        Me.btnDelete.DataIdent = ""
        Me.btnDelete.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnDelete.DropDownMenu = Nothing
        Me.btnDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDelete.Icon = Nothing
        Me.btnDelete.IconDisabled = Nothing
        Me.btnDelete.ImageDisabled = Nothing
        Me.btnDelete.ImageEnabledOFF = Nothing
        Me.btnDelete.ImageEnabledON = Nothing
        Me.btnDelete.Location = New System.Drawing.Point(283, 147)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.RefreshWindow = Nothing
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.StopChangeEvent = True
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "削除"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDelete.TextIdent = ""
        Me.btnDelete.TransparentBackground = True
        Me.btnDelete.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Switching
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(200, 283)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = True
        Me.btnOK.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Switching
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(281, 283)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = True
        Me.btnCancel.UnitNo = -1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "レイアウトタイトル"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(14, 33)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(263, 19)
        Me.TextBox1.TabIndex = 7
        Me.TextBox1.Text = "レイアウト0"
        '
        'lstTemp
        '
        Me.lstTemp.FormattingEnabled = True
        Me.lstTemp.ItemHeight = 12
        Me.lstTemp.Items.AddRange(New Object() {"FZ_PanDA.JudgeWindow", "FZ_PanDA.InfomaitonWindow", "FZ_PanDA.ImageContainerWindow", "FZ_PanDA.MeasureWindow", "FZ_PanDA.FlowWindow", "FZ_PanDA.TextWindow", "FZ_PanDA.ToolWindow"})
        Me.lstTemp.Location = New System.Drawing.Point(283, 238)
        Me.lstTemp.Name = "lstTemp"
        Me.lstTemp.Size = New System.Drawing.Size(35, 28)
        Me.lstTemp.TabIndex = 8
        Me.lstTemp.Visible = False
        '
        'chkMenuEnabled
        '
        Me.chkMenuEnabled.AutoSize = True
        Me.chkMenuEnabled.Location = New System.Drawing.Point(16, 69)
        Me.chkMenuEnabled.Name = "chkMenuEnabled"
        Me.chkMenuEnabled.Size = New System.Drawing.Size(135, 16)
        Me.chkMenuEnabled.TabIndex = 9
        Me.chkMenuEnabled.Text = "上部メニューを表示する"
        Me.chkMenuEnabled.UseVisualStyleBackColor = True
        '
        'btnResetLayout
        '
        Me.btnResetLayout.BorderColor = System.Drawing.Color.Empty
        Me.btnResetLayout.ButtonStyle = FZ_CustomControl.ButtonStyle.Switching
        Me.btnResetLayout.DataIdent = ""
        Me.btnResetLayout.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnResetLayout.DropDownMenu = Nothing
        Me.btnResetLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnResetLayout.Icon = Nothing
        Me.btnResetLayout.IconDisabled = Nothing
        Me.btnResetLayout.ImageDisabled = Nothing
        Me.btnResetLayout.ImageEnabledOFF = Nothing
        Me.btnResetLayout.ImageEnabledON = Nothing
        Me.btnResetLayout.Location = New System.Drawing.Point(16, 283)
        Me.btnResetLayout.Name = "btnResetLayout"
        Me.btnResetLayout.RefreshWindow = Nothing
        Me.btnResetLayout.Size = New System.Drawing.Size(117, 23)
        Me.btnResetLayout.StopChangeEvent = True
        Me.btnResetLayout.TabIndex = 10
        Me.btnResetLayout.Text = "デフォルトに戻す"
        Me.btnResetLayout.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnResetLayout.TextIdent = ""
        Me.btnResetLayout.TransparentBackground = True
        Me.btnResetLayout.UnitNo = -1
        '
        'LayoutManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(368, 318)
        Me.Controls.Add(Me.btnResetLayout)
        Me.Controls.Add(Me.chkMenuEnabled)
        Me.Controls.Add(Me.lstTemp)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstMDIWindow)
        Me.Name = "LayoutManager"
        Me.Text = "WindowManager"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstMDIWindow As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As FZ_CustomControl.ImageButton
    Friend WithEvents btnDelete As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lstTemp As System.Windows.Forms.ListBox
    Friend WithEvents chkMenuEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents btnResetLayout As FZ_CustomControl.ImageButton
End Class
