<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Form は Dispose をオーバーライドして、コンポーネントのリストをクリーンアップします。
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
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.cmbCondition0 = New FZ_CustomControl.ComboBoxEx
        Me.CalcBoxB0 = New FZ_CustomControl.CalculationBox
        Me.CalcBoxA0 = New FZ_CustomControl.CalculationBox
        Me.grpCondition = New FZ_CustomControl.GroupPanel
        Me.cmbCondition1 = New FZ_CustomControl.ComboBoxEx
        Me.CalcBoxA1 = New FZ_CustomControl.CalculationBox
        Me.CalcBoxB1 = New FZ_CustomControl.CalculationBox
        Me.cmbLogicalOperation1 = New FZ_CustomControl.ComboBoxEx
        Me.chkSpecifyCondition = New FZ_CustomControl.CheckBoxEx
        Me.grpCondition.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.NormalImage
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.STR
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(645, 136)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = CType(-1, Short)
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.NormalImage
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.STR
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(559, 136)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = CType(-1, Short)
        '
        'cmbCondition0
        '
        Me.cmbCondition0.DataIdent = "conditionType0"
        Me.cmbCondition0.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.cmbCondition0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbCondition0.Location = New System.Drawing.Point(370, 22)
        Me.cmbCondition0.Name = "cmbCondition0"
        Me.cmbCondition0.RefreshWindow = Nothing
        Me.cmbCondition0.Size = New System.Drawing.Size(45, 20)
        Me.cmbCondition0.TabIndex = 1
        Me.cmbCondition0.UnitNo = CType(-1, Short)
        '
        'CalcBoxB0
        '
        Me.CalcBoxB0.CalculateStr = ""
        Me.CalcBoxB0.DataIdent = "expressionB0"
        Me.CalcBoxB0.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.CalcBoxB0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.CalcBoxB0.Location = New System.Drawing.Point(421, 22)
        Me.CalcBoxB0.MaxLength = 256
        Me.CalcBoxB0.Name = "CalcBoxB0"
        Me.CalcBoxB0.RefreshWindow = Nothing
        Me.CalcBoxB0.Size = New System.Drawing.Size(270, 20)
        Me.CalcBoxB0.StopChangeEvent = True
        Me.CalcBoxB0.TabIndex = 2
        Me.CalcBoxB0.TextIdent = ""
        Me.CalcBoxB0.TransparentBackground = True
        Me.CalcBoxB0.UnitNo = CType(-1, Short)
        '
        'CalcBoxA0
        '
        Me.CalcBoxA0.CalculateStr = ""
        Me.CalcBoxA0.DataIdent = "expressionA0"
        Me.CalcBoxA0.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.CalcBoxA0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.CalcBoxA0.Location = New System.Drawing.Point(94, 22)
        Me.CalcBoxA0.MaxLength = 256
        Me.CalcBoxA0.Name = "CalcBoxA0"
        Me.CalcBoxA0.RefreshWindow = Nothing
        Me.CalcBoxA0.Size = New System.Drawing.Size(270, 20)
        Me.CalcBoxA0.StopChangeEvent = True
        Me.CalcBoxA0.TabIndex = 0
        Me.CalcBoxA0.TextIdent = ""
        Me.CalcBoxA0.TransparentBackground = True
        Me.CalcBoxA0.UnitNo = CType(-1, Short)
        '
        'grpCondition
        '
        Me.grpCondition.Controls.Add(Me.cmbCondition1)
        Me.grpCondition.Controls.Add(Me.CalcBoxA1)
        Me.grpCondition.Controls.Add(Me.CalcBoxB1)
        Me.grpCondition.Controls.Add(Me.cmbLogicalOperation1)
        Me.grpCondition.Controls.Add(Me.cmbCondition0)
        Me.grpCondition.Controls.Add(Me.CalcBoxA0)
        Me.grpCondition.Controls.Add(Me.CalcBoxB0)
        Me.grpCondition.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCondition.FrameWidth = 2
        Me.grpCondition.Location = New System.Drawing.Point(18, 26)
        Me.grpCondition.Name = "grpCondition"
        Me.grpCondition.Size = New System.Drawing.Size(707, 91)
        Me.grpCondition.TextIdent = ""
        Me.grpCondition.TitleColor = System.Drawing.Color.Black
        Me.grpCondition.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCondition.TitleText = ""
        Me.grpCondition.TransparentBackground = False
        '
        'cmbCondition1
        '
        Me.cmbCondition1.DataIdent = "conditionType1"
        Me.cmbCondition1.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.cmbCondition1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbCondition1.Location = New System.Drawing.Point(370, 48)
        Me.cmbCondition1.Name = "cmbCondition1"
        Me.cmbCondition1.RefreshWindow = Nothing
        Me.cmbCondition1.Size = New System.Drawing.Size(45, 20)
        Me.cmbCondition1.TabIndex = 5
        Me.cmbCondition1.UnitNo = CType(-1, Short)
        '
        'CalcBoxA1
        '
        Me.CalcBoxA1.CalculateStr = ""
        Me.CalcBoxA1.DataIdent = "expressionA1"
        Me.CalcBoxA1.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.CalcBoxA1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.CalcBoxA1.Location = New System.Drawing.Point(94, 48)
        Me.CalcBoxA1.MaxLength = 256
        Me.CalcBoxA1.Name = "CalcBoxA1"
        Me.CalcBoxA1.RefreshWindow = Nothing
        Me.CalcBoxA1.Size = New System.Drawing.Size(270, 20)
        Me.CalcBoxA1.StopChangeEvent = True
        Me.CalcBoxA1.TabIndex = 4
        Me.CalcBoxA1.TextIdent = ""
        Me.CalcBoxA1.TransparentBackground = True
        Me.CalcBoxA1.UnitNo = CType(-1, Short)
        '
        'CalcBoxB1
        '
        Me.CalcBoxB1.CalculateStr = ""
        Me.CalcBoxB1.DataIdent = "expressionB1"
        Me.CalcBoxB1.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.CalcBoxB1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.CalcBoxB1.Location = New System.Drawing.Point(421, 48)
        Me.CalcBoxB1.MaxLength = 256
        Me.CalcBoxB1.Name = "CalcBoxB1"
        Me.CalcBoxB1.RefreshWindow = Nothing
        Me.CalcBoxB1.Size = New System.Drawing.Size(270, 20)
        Me.CalcBoxB1.StopChangeEvent = True
        Me.CalcBoxB1.TabIndex = 6
        Me.CalcBoxB1.TextIdent = ""
        Me.CalcBoxB1.TransparentBackground = True
        Me.CalcBoxB1.UnitNo = CType(-1, Short)
        '
        'cmbLogicalOperation1
        '
        Me.cmbLogicalOperation1.DataIdent = "logicalOperation1"
        Me.cmbLogicalOperation1.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.cmbLogicalOperation1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbLogicalOperation1.Location = New System.Drawing.Point(29, 48)
        Me.cmbLogicalOperation1.Name = "cmbLogicalOperation1"
        Me.cmbLogicalOperation1.RefreshWindow = Nothing
        Me.cmbLogicalOperation1.Size = New System.Drawing.Size(55, 20)
        Me.cmbLogicalOperation1.TabIndex = 3
        Me.cmbLogicalOperation1.UnitNo = CType(-1, Short)
        '
        'chkSpecifyCondition
        '
        Me.chkSpecifyCondition.Checked = True
        Me.chkSpecifyCondition.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSpecifyCondition.DataIdent = "specifyCondition"
        Me.chkSpecifyCondition.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.chkSpecifyCondition.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkSpecifyCondition.Location = New System.Drawing.Point(24, 16)
        Me.chkSpecifyCondition.Name = "chkSpecifyCondition"
        Me.chkSpecifyCondition.RefreshWindow = Nothing
        Me.chkSpecifyCondition.Size = New System.Drawing.Size(200, 22)
        Me.chkSpecifyCondition.TabIndex = 0
        Me.chkSpecifyCondition.Text = "条件を指定"
        Me.chkSpecifyCondition.TextIdent = "chkSpecifyCondition"
        Me.chkSpecifyCondition.UnitNo = CType(-1, Short)
        Me.chkSpecifyCondition.ValueOff = 0
        Me.chkSpecifyCondition.ValueOn = 1
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(743, 195)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkSpecifyCondition)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grpCondition)
        Me.Name = "NormalForm"
        Me.grpCondition.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents cmbCondition0 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents CalcBoxB0 As FZ_CustomControl.CalculationBox
    Friend WithEvents CalcBoxA0 As FZ_CustomControl.CalculationBox
    Friend WithEvents grpCondition As FZ_CustomControl.GroupPanel
    Friend WithEvents chkSpecifyCondition As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cmbLogicalOperation1 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbCondition1 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents CalcBoxA1 As FZ_CustomControl.CalculationBox
    Friend WithEvents CalcBoxB1 As FZ_CustomControl.CalculationBox
End Class
