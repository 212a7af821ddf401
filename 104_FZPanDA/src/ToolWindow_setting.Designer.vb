<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolWindow_setting
    Inherits FZ_PanDA_MDIBase_Setting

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
        Me.btnAdd = New FZ_CustomControl.ImageButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.lblButtonSize = New FZ_CustomControl.LabelEx()
        Me.lblButtonNum = New FZ_CustomControl.LabelEx()
        Me.Label4 = New FZ_CustomControl.LabelEx()
        Me.numSizeW = New FZ_CustomControl.NumericBox()
        Me.numSizeH = New FZ_CustomControl.NumericBox()
        Me.btnFit = New FZ_CustomControl.ImageButton()
        Me.numButtonCount = New FZ_CustomControl.ValueSetControl()
        Me.pnlGuideArea = New System.Windows.Forms.Panel()
        Me.pnlGuide = New System.Windows.Forms.Panel()
        Me.MenuFunctionSelection = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDeleteButton = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.pnlGuideArea.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(314, 124)
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(228, 124)
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = False
        '
        'btnAdd
        '
        Me.btnAdd.BorderColor = System.Drawing.Color.Empty
        Me.btnAdd.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnAdd.DataIdent = ""
        Me.btnAdd.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnAdd.DropDownMenu = Nothing
        Me.btnAdd.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAdd.Icon = Nothing
        Me.btnAdd.IconDisabled = Nothing
        Me.btnAdd.ImageDisabled = Nothing
        Me.btnAdd.ImageEnabledOFF = Nothing
        Me.btnAdd.ImageEnabledON = Nothing
        Me.btnAdd.Location = New System.Drawing.Point(271, 5)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.RefreshWindow = Nothing
        Me.btnAdd.Size = New System.Drawing.Size(123, 32)
        Me.btnAdd.StopChangeEvent = True
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.Text = "ボタン追加"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAdd.TextIdent = ""
        Me.btnAdd.TransparentBackground = True
        Me.btnAdd.UnitNo = -1
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFunctionSelection, Me.MenuDeleteButton})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(176, 70)
        '
        'lblButtonSize
        '
        Me.lblButtonSize.BackColor = System.Drawing.SystemColors.Control
        Me.lblButtonSize.DataIdent = ""
        Me.lblButtonSize.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblButtonSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblButtonSize.Location = New System.Drawing.Point(5, 14)
        Me.lblButtonSize.Name = "lblButtonSize"
        Me.lblButtonSize.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblButtonSize.RefreshWindow = Nothing
        Me.lblButtonSize.Size = New System.Drawing.Size(101, 18)
        Me.lblButtonSize.StopChangeEvent = True
        Me.lblButtonSize.TabIndex = 2
        Me.lblButtonSize.Text = "ボタンサイズ: "
        Me.lblButtonSize.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblButtonSize.TextIdent = ""
        Me.lblButtonSize.TransparentBackground = True
        Me.lblButtonSize.UnitNo = -1
        '
        'lblButtonNum
        '
        Me.lblButtonNum.BackColor = System.Drawing.SystemColors.Control
        Me.lblButtonNum.DataIdent = ""
        Me.lblButtonNum.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblButtonNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblButtonNum.Location = New System.Drawing.Point(5, 48)
        Me.lblButtonNum.Name = "lblButtonNum"
        Me.lblButtonNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblButtonNum.RefreshWindow = Nothing
        Me.lblButtonNum.Size = New System.Drawing.Size(102, 18)
        Me.lblButtonNum.StopChangeEvent = True
        Me.lblButtonNum.TabIndex = 7
        Me.lblButtonNum.Text = "ボタン数/列 :"
        Me.lblButtonNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblButtonNum.TextIdent = ""
        Me.lblButtonNum.TransparentBackground = True
        Me.lblButtonNum.UnitNo = -1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.DataIdent = ""
        Me.Label4.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Label4.Location = New System.Drawing.Point(181, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Label4.RefreshWindow = Nothing
        Me.Label4.Size = New System.Drawing.Size(11, 12)
        Me.Label4.StopChangeEvent = True
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "x"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.TextIdent = ""
        Me.Label4.TransparentBackground = True
        Me.Label4.UnitNo = -1
        '
        'numSizeW
        '
        Me.numSizeW.BackColor = System.Drawing.Color.White
        Me.numSizeW.DataIdent = ""
        Me.numSizeW.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.numSizeW.DecimalDigits = 0
        Me.numSizeW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numSizeW.ForeColor = System.Drawing.Color.Black
        Me.numSizeW.Location = New System.Drawing.Point(111, 11)
        Me.numSizeW.MaxValue = 999.0R
        Me.numSizeW.Measurement = 64.0R
        Me.numSizeW.MinValue = 16.0R
        Me.numSizeW.Name = "numSizeW"
        Me.numSizeW.RefreshWindow = Nothing
        Me.numSizeW.Size = New System.Drawing.Size(66, 20)
        Me.numSizeW.StopChangeEvent = True
        Me.numSizeW.TabIndex = 9
        Me.numSizeW.TextIdent = ""
        Me.numSizeW.TransparentBackground = False
        Me.numSizeW.UnitNo = -1
        Me.numSizeW.Value = 64.0R
        '
        'numSizeH
        '
        Me.numSizeH.BackColor = System.Drawing.Color.White
        Me.numSizeH.DataIdent = ""
        Me.numSizeH.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.numSizeH.DecimalDigits = 0
        Me.numSizeH.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numSizeH.ForeColor = System.Drawing.Color.Black
        Me.numSizeH.Location = New System.Drawing.Point(198, 11)
        Me.numSizeH.MaxValue = 999.0R
        Me.numSizeH.Measurement = 64.0R
        Me.numSizeH.MinValue = 16.0R
        Me.numSizeH.Name = "numSizeH"
        Me.numSizeH.RefreshWindow = Nothing
        Me.numSizeH.Size = New System.Drawing.Size(66, 20)
        Me.numSizeH.StopChangeEvent = True
        Me.numSizeH.TabIndex = 10
        Me.numSizeH.TextIdent = ""
        Me.numSizeH.TransparentBackground = False
        Me.numSizeH.UnitNo = -1
        Me.numSizeH.Value = 64.0R
        '
        'btnFit
        '
        Me.btnFit.BorderColor = System.Drawing.Color.Empty
        Me.btnFit.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnFit.DataIdent = ""
        Me.btnFit.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnFit.DropDownMenu = Nothing
        Me.btnFit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnFit.Icon = Nothing
        Me.btnFit.IconDisabled = Nothing
        Me.btnFit.ImageDisabled = Nothing
        Me.btnFit.ImageEnabledOFF = Nothing
        Me.btnFit.ImageEnabledON = Nothing
        Me.btnFit.Location = New System.Drawing.Point(271, 40)
        Me.btnFit.Name = "btnFit"
        Me.btnFit.RefreshWindow = Nothing
        Me.btnFit.Size = New System.Drawing.Size(123, 32)
        Me.btnFit.StopChangeEvent = True
        Me.btnFit.TabIndex = 16
        Me.btnFit.Text = "サイズの最適化"
        Me.btnFit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFit.TextIdent = ""
        Me.btnFit.TransparentBackground = True
        Me.btnFit.UnitNo = -1
        '
        'numButtonCount
        '
        Me.numButtonCount.AdjustMode = FZ_CustomControl.ARRAYSTYLE.ROW
        Me.numButtonCount.BackColor = System.Drawing.SystemColors.Control
        Me.numButtonCount.DataIdent = ""
        Me.numButtonCount.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.numButtonCount.DecimalDigits = 0
        Me.numButtonCount.Interval = 100
        Me.numButtonCount.Location = New System.Drawing.Point(111, 44)
        Me.numButtonCount.MaxValue = 32.0R
        Me.numButtonCount.MinValue = 1.0R
        Me.numButtonCount.Name = "numButtonCount"
        Me.numButtonCount.PushChange = 1.0R
        Me.numButtonCount.PushMargin = 500
        Me.numButtonCount.RefreshWindow = Nothing
        Me.numButtonCount.Size = New System.Drawing.Size(121, 25)
        Me.numButtonCount.StopChangeEvent = True
        Me.numButtonCount.TabIndex = 17
        Me.numButtonCount.Text = "ValueSetControl1"
        Me.numButtonCount.TextIdent = ""
        Me.numButtonCount.TransparentBackground = True
        Me.numButtonCount.UnitNo = -1
        Me.numButtonCount.Value = 32.0R
        '
        'pnlGuideArea
        '
        Me.pnlGuideArea.AutoScroll = True
        Me.pnlGuideArea.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlGuideArea.Controls.Add(Me.pnlGuide)
        Me.pnlGuideArea.Location = New System.Drawing.Point(12, 78)
        Me.pnlGuideArea.Name = "pnlGuideArea"
        Me.pnlGuideArea.Size = New System.Drawing.Size(360, 40)
        Me.pnlGuideArea.TabIndex = 18
        '
        'pnlGuide
        '
        Me.pnlGuide.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlGuide.Location = New System.Drawing.Point(0, 0)
        Me.pnlGuide.Name = "pnlGuide"
        Me.pnlGuide.Size = New System.Drawing.Size(360, 40)
        Me.pnlGuide.TabIndex = 19
        '
        'MenuFunctionSelection
        '
        Me.MenuFunctionSelection.Name = "MenuFunctionSelection"
        Me.MenuFunctionSelection.Size = New System.Drawing.Size(175, 22)
        Me.MenuFunctionSelection.Text = "#FunctionSelection"
        '
        'MenuDeleteButton
        '
        Me.MenuDeleteButton.Name = "MenuDeleteButton"
        Me.MenuDeleteButton.Size = New System.Drawing.Size(175, 22)
        Me.MenuDeleteButton.Text = "#DeleteButton"
        '
        'ToolWindow_setting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(401, 176)
        Me.Controls.Add(Me.pnlGuideArea)
        Me.Controls.Add(Me.numButtonCount)
        Me.Controls.Add(Me.btnFit)
        Me.Controls.Add(Me.numSizeH)
        Me.Controls.Add(Me.numSizeW)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblButtonNum)
        Me.Controls.Add(Me.lblButtonSize)
        Me.Controls.Add(Me.btnAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "ToolWindow_setting"
        Me.Text = "ToolForm_setting"
        Me.Controls.SetChildIndex(Me.btnAdd, 0)
        Me.Controls.SetChildIndex(Me.lblButtonSize, 0)
        Me.Controls.SetChildIndex(Me.lblButtonNum, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.numSizeW, 0)
        Me.Controls.SetChildIndex(Me.numSizeH, 0)
        Me.Controls.SetChildIndex(Me.btnFit, 0)
        Me.Controls.SetChildIndex(Me.numButtonCount, 0)
        Me.Controls.SetChildIndex(Me.pnlGuideArea, 0)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.pnlGuideArea.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAdd As FZ_CustomControl.ImageButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents lblButtonSize As FZ_CustomControl.LabelEx
    Friend WithEvents lblButtonNum As FZ_CustomControl.LabelEx
    Friend WithEvents Label4 As FZ_CustomControl.LabelEx
    Friend WithEvents numSizeW As FZ_CustomControl.NumericBox
    Friend WithEvents numSizeH As FZ_CustomControl.NumericBox
    Friend WithEvents btnFit As FZ_CustomControl.ImageButton
    Friend WithEvents numButtonCount As FZ_CustomControl.ValueSetControl
    Friend WithEvents pnlGuideArea As System.Windows.Forms.Panel
    Friend WithEvents pnlGuide As System.Windows.Forms.Panel
    Friend WithEvents MenuFunctionSelection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDeleteButton As System.Windows.Forms.ToolStripMenuItem
End Class
