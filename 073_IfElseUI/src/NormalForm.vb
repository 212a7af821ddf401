' Edits a condition of up to two comparisons, each being two expressions and a comparison
' operator, with the two joined by a logical operator, all kept in UnitDataN and UnitDataS. On
' load, InitControl fills the lists and captions, then DataLoad copies the stored values into the
' controls. OK writes them back through DataSave before closing, while Cancel closes without
' writing. The second comparison is enabled only when the checkbox is checked and the logical
' operator index is above zero, and ChangeEnableConditionControl recomputes this whenever either
' one changes.
Imports FZ_CustomControl

Public Class NormalForm

    ''' <summary>
    ''' InitControl must run before DataLoad, because DataLoad checks stored indices against
    ''' Items.Count, and empty lists would reset every stored index to 0.
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'コントロール初期化
        Call InitControl()
        'データロード
        Call DataLoad()

        '選択変更
        cmbCondition0.DropDownStyle = ComboBoxStyle.DropDownList
        cmbCondition1.DropDownStyle = ComboBoxStyle.DropDownList
        cmbLogicalOperation1.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'データ保存
        Call DataSave()

        ' DataSave has already run, so a caller that sees OK finds the edited values in the unit
        ' data.
        Me.DialogResult = DialogResult.OK
        Me.Close()
        Exit Sub
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
        Exit Sub
    End Sub

    ''' <summary>
    ''' The first comparison simply follows the checkbox, but the second goes through
    ''' ChangeEnableConditionControl, so it stays off while the logical operator index is 0 even
    ''' when the box is checked.
    ''' </summary>
    Private Sub chkSpecifyCondition_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSpecifyCondition.CheckStateChanged
        Dim enaSpecifyCondition As Boolean = chkSpecifyCondition.Checked

        CalcBoxA0.Enabled = enaSpecifyCondition
        cmbCondition0.Enabled = enaSpecifyCondition
        CalcBoxB0.Enabled = enaSpecifyCondition

        cmbLogicalOperation1.Enabled = enaSpecifyCondition

        CalcBoxA1.Enabled = enaSpecifyCondition
        cmbCondition1.Enabled = enaSpecifyCondition
        CalcBoxB1.Enabled = enaSpecifyCondition

        Call ChangeEnableConditionControl(CalcBoxA1, cmbCondition1, CalcBoxB1, cmbLogicalOperation1.SelectedIndex)
    End Sub

    Private Sub cmbLogicalOperation1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLogicalOperation1.SelectedIndexChanged
        Call ChangeEnableConditionControl(CalcBoxA1, cmbCondition1, CalcBoxB1, cmbLogicalOperation1.SelectedIndex)
    End Sub

    Private Sub InitControl()
        '選択項目の初期化
        Dim cmbCondition() As ComboBoxEx = {cmbCondition0, cmbCondition1}
        ' The order of items fixes the stored conditionType number: 0 is "=", 1 "<=", 2 "<", 3
        ' ">=", 4 ">" and 5 "≠".
        For Each c As ComboBoxEx In cmbCondition
            With c
                .Items.Clear()
                .BeginUpdate()
                .Items.Add("=")
                .Items.Add("<=")
                .Items.Add("<")
                .Items.Add(">=")
                .Items.Add(">")
                .Items.Add("≠")
                .EndUpdate()
            End With
        Next

        ' The text is split on semicolons, one item per piece, so "a;b;c" gives indices 0 to 2,
        ' and index 0 is the choice that leaves the second comparison disabled.
        Dim ary() As String = GetText("cmbLogicalOperation1").Split(";"c)
        With cmbLogicalOperation1
            .Items.Clear()
            .BeginUpdate()
            For Each str As String In ary
                .Items.Add(str)
            Next
            .EndUpdate()
        End With

        'テキストのセット
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        chkSpecifyCondition.Text = GetText("chkSpecifyCondition")

        CalcBoxA0.Caption = GetText("ExpressionA0")
        CalcBoxB0.Caption = GetText("ExpressionB0")
        CalcBoxA1.Caption = GetText("ExpressionA1")
        CalcBoxB1.Caption = GetText("ExpressionB1")

        'コントロールの使用可/不可設定
        Dim enaSpecifyCondition As Boolean = (UnitDataN("specifyCondition") <> 0)

        CalcBoxA0.Enabled = enaSpecifyCondition
        cmbCondition0.Enabled = enaSpecifyCondition
        CalcBoxB0.Enabled = enaSpecifyCondition

        cmbLogicalOperation1.Enabled = enaSpecifyCondition

        CalcBoxA1.Enabled = enaSpecifyCondition
        cmbCondition1.Enabled = enaSpecifyCondition
        CalcBoxB1.Enabled = enaSpecifyCondition

        ' The stored value is used here rather than SelectedIndex, since DataLoad has not yet
        ' selected anything in the combo.
        Dim intlogicalOperationSelectIndex As Integer = CInt(UnitDataN("logicalOperation1"))

        Call ChangeEnableConditionControl(CalcBoxA1, cmbCondition1, CalcBoxB1, intlogicalOperationSelectIndex)
    End Sub

    Private Sub DataLoad()
        Dim intSelectIndex As Integer = 0

        ' Setting Checked can raise CheckStateChanged before the combos have a selection, so the
        ' enable state is settled again at the end of DataLoad.
        chkSpecifyCondition.Checked = (UnitDataN("specifyCondition") <> 0)

        CalcBoxA0.CalculateStr = UnitDataS("expressionA0")
        CalcBoxB0.CalculateStr = UnitDataS("expressionB0")

        intSelectIndex = CInt(UnitDataN("conditionType0"))
        ' With six items, a stored 6 fails 5 < 6 and is reset to 0. The corrected value is written
        ' back into the unit data itself, not only shown in the combo.
        If intSelectIndex < 0 Or cmbCondition0.Items.Count - 1 < intSelectIndex Then
            UnitDataN("conditionType0") = 0
        End If
        cmbCondition0.SelectedIndex = CInt(UnitDataN("conditionType0"))

        intSelectIndex = CInt(UnitDataN("logicalOperation1"))
        If intSelectIndex < 0 Or cmbLogicalOperation1.Items.Count - 1 < intSelectIndex Then
            UnitDataN("logicalOperation1") = 0
        End If
        cmbLogicalOperation1.SelectedIndex = CInt(UnitDataN("logicalOperation1"))

        CalcBoxA1.CalculateStr = UnitDataS("expressionA1")
        CalcBoxB1.CalculateStr = UnitDataS("expressionB1")

        intSelectIndex = CInt(UnitDataN("conditionType1"))
        If intSelectIndex < 0 Or cmbCondition1.Items.Count - 1 < intSelectIndex Then
            UnitDataN("conditionType1") = 0
        End If
        cmbCondition1.SelectedIndex = CInt(UnitDataN("conditionType1"))

        ' This is run after every selection is in place, so the second row reflects the final
        ' checkbox and operator state.
        Call ChangeEnableConditionControl(CalcBoxA1, cmbCondition1, CalcBoxB1, cmbLogicalOperation1.SelectedIndex)
    End Sub

    Private Sub DataSave()
        UnitDataS("expressionA0") = CalcBoxA0.CalculateStr
        UnitDataS("expressionB0") = CalcBoxB0.CalculateStr
        ' The combo index is stored directly, so the numbering set in InitControl is the saved
        ' format.
        UnitDataN("conditionType0") = cmbCondition0.SelectedIndex

        UnitDataN("logicalOperation1") = cmbLogicalOperation1.SelectedIndex

        UnitDataS("expressionA1") = CalcBoxA1.CalculateStr
        UnitDataS("expressionB1") = CalcBoxB1.CalculateStr
        UnitDataN("conditionType1") = cmbCondition1.SelectedIndex
    End Sub

    Private Sub ChangeEnableConditionControl(ByVal calcA As CalculationBox, ByVal cmbCondition As ComboBoxEx, ByVal calcB As CalculationBox, ByVal intlogicalOperationSelectIndex As Integer)
        ' An index of -1, meaning no selection, disables the row just as 0 does.
        Dim enable As Boolean = chkSpecifyCondition.Checked And intlogicalOperationSelectIndex > 0

        Dim Ctrls() As Control = {calcA, cmbCondition, calcB}

        For Each c As Control In Ctrls
            ' The control is written only when its state differs, so controls already in the right
            ' state are left untouched.
            If c.Enabled <> enable Then
                c.Enabled = enable
            End If
        Next

    End Sub

End Class
