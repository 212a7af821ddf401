' Implements the settings dialog for a conditional ("If") processing item. It builds two
' comparisons, each of the form expression A, operator, expression B, and joins them with an
' And/Or choice. LoadSetting must run first. It fills the combo boxes, sets captions from a text
' resource and calls DataLoad to put the stored unit values into the controls. From then on, every
' change handler writes its control's value straight back with SetUnitData under the same key.
' Whether the second comparison can be edited depends on two things: the specify-condition check
' box and the And/Or index, through ChangeEnableConditionControl.
Imports FZ_FormBase.FZ_FormBase
Imports System.Math
Imports FZ_CustomControl

Public Class SettingForm
    Inherits ProcItemDialog.ProcItemSettingForm

    ''' <summary>
    ''' Unit number that every GetUnitData and SetUnitData call uses. It is assigned only in
    ''' LoadSetting, so the change handlers rely on LoadSetting having run before the user edits
    ''' anything.
    ''' </summary>
    Private unitNo As Integer

    Public Overrides Sub LoadSetting(ByVal unitNo As Integer)
        Dim specifyCondition As Boolean
        Dim cmbs() As ComboBox
        Dim dblVal As Double
        Dim logicalOperation1 As Integer
        ' Handle to the "If" text resource. Each GetText call below reads captions and the And/Or
        ' list through it.
        Dim fzFormFile As IntPtr = OpenTextData("If", 0)
        Me.unitNo = unitNo

        'If
        cmbs = New ComboBox() {cmbCondition0, cmbCondition1}
        ' Both comparison combos get the same six operators in the same order. The stored
        ' conditionType value is the index into this list, so reordering these lines changes the
        ' meaning of saved settings.
        For Each cmb As ComboBox In cmbs
            With cmb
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

        'And/Or
        Dim items() As String = GetText(fzFormFile, "cmbLogicalOperation1").Split(";"c)
        ' The And/Or choices come from one resource string split on ';', so the number of items
        ' depends on that text. DataLoad range-checks the stored index against this count.
        Dim val As String
        With cmbLogicalOperation1
            .Items.Clear()
            .BeginUpdate()
            For Each val In items
                .Items.Add(val)
            Next
            .EndUpdate()
        End With

        'ボタン、チェックボックス
        btnOK.Text = GetText(fzFormFile, "OK")
        btnCancel.Text = GetText(fzFormFile, "Cancel")
        chkSpecifyCondition.Text = GetText(fzFormFile, "chkSpecifyCondition")

        '式Box
        CalcBoxA0.Caption = GetText(fzFormFile, "ExpressionA0")
        CalcBoxB0.Caption = GetText(fzFormFile, "ExpressionB0")
        CalcBoxA1.Caption = GetText(fzFormFile, "ExpressionA1")
        CalcBoxB1.Caption = GetText(fzFormFile, "ExpressionB1")

        ' A stored value of 0 means no condition is specified. Any other value, such as 1.0,
        ' enables the condition controls.
        GetUnitData(unitNo, "specifyCondition", dblVal)
        specifyCondition = dblVal <> 0

        CalcBoxA0.Enabled = specifyCondition
        cmbCondition0.Enabled = specifyCondition
        CalcBoxB0.Enabled = specifyCondition
        cmbLogicalOperation1.Enabled = specifyCondition
        CalcBoxA1.Enabled = specifyCondition
        cmbCondition1.Enabled = specifyCondition
        CalcBoxB1.Enabled = specifyCondition

        GetUnitData(unitNo, "logicalOperation1", dblVal)
        logicalOperation1 = CInt(dblVal)
        ' At this point chkSpecifyCondition has not yet been set from unit data, so the result may
        ' differ from the final state. DataLoad makes the same call again after the check box is
        ' loaded.
        ChangeEnableConditionControl(CalcBoxA1, cmbCondition1, CalcBoxB1, logicalOperation1)

        'コンボをドロップダウンリスト化
        cmbCondition0.DropDownStyle = ComboBoxStyle.DropDownList
        cmbCondition1.DropDownStyle = ComboBoxStyle.DropDownList
        cmbLogicalOperation1.DropDownStyle = ComboBoxStyle.DropDownList

        DataLoad()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        EndEditOk()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        EndEditCancel()
    End Sub

    '-----------------------------------------------------------------------
    ' 機能：データの読込みを行う
    '
    ' 引数：なし
    '
    ' 戻値：なし
    '-----------------------------------------------------------------------
    Private Sub DataLoad()
        Dim val As Double
        Dim intVal As Integer = 0

        '条件指定
        GetUnitData(unitNo, "specifyCondition", val)
        ' Assigning Checked raises CheckedChanged when the value actually changes. That handler
        ' updates the enable state and writes specifyCondition back.
        chkSpecifyCondition.Checked = (val <> 0)
        '式指定
        GetUnitData(unitNo, "expressionA0", CalcBoxA0.CalculateStr)
        GetUnitData(unitNo, "expressionB0", CalcBoxB0.CalculateStr)

        GetUnitData(unitNo, "conditionType0", val)
        intVal = CInt(val)
        ' Keeps a stored index inside the list range. For example, with six operators a stored 7
        ' fails 5 < 7 and is reset to 0 ("="); a stored -1 is also reset. The value is then read
        ' again so the combo and unit data agree. CInt rounds, so a stored 4.6 becomes 5.
        If intVal < 0 Or cmbCondition0.Items.Count - 1 < intVal Then
            SetUnitData(unitNo, "conditionType0", 0.0)
        End If
        GetUnitData(unitNo, "conditionType0", val)
        ' Setting SelectedIndex raises cmbCondition0_SelectedIndexChanged, which writes the same
        ' index back.
        cmbCondition0.SelectedIndex = CInt(val)

        GetUnitData(unitNo, "logicalOperation1", val)
        intVal = CInt(val)
        If intVal < 0 Or cmbLogicalOperation1.Items.Count - 1 < intVal Then
            SetUnitData(unitNo, "logicalOperation1", 0.0)
        End If
        GetUnitData(unitNo, "logicalOperation1", val)
        ' Assigning this index raises the And/Or handler, which refreshes the second condition's
        ' enable state and stores the index.
        cmbLogicalOperation1.SelectedIndex = CInt(val)

        GetUnitData(unitNo, "expressionA1", CalcBoxA1.CalculateStr)
        GetUnitData(unitNo, "expressionB1", CalcBoxB1.CalculateStr)

        GetUnitData(unitNo, "conditionType1", val)
        intVal = CInt(val)
        If intVal < 0 Or cmbCondition1.Items.Count - 1 < intVal Then
            SetUnitData(unitNo, "conditionType1", 0.0)
        End If
        GetUnitData(unitNo, "conditionType1", val)
        cmbCondition1.SelectedIndex = CInt(val)

        'And/Orの選択インデックスをGetします。
        ChangeEnableConditionControl(CalcBoxA1, cmbCondition1, CalcBoxB1, cmbLogicalOperation1.SelectedIndex)
    End Sub

    '-----------------------------------------------------------------------
    ' 機能：And/Orによる条件部の描画、無効設定
    '
    ' 引数：calcA        - CalculationBoxA
    '       cmbCondition - 条件コンボボックス
    '       calcB        - CalculationBoxB
    '       intlogicalOperationSelectIndex - And/Orで選択されてるインデックス
    '
    ' 戻値：なし
    '-----------------------------------------------------------------------
    Private Sub ChangeEnableConditionControl(ByVal calcA As CalculationBox, ByVal cmbCondition As ComboBox, ByVal calcB As CalculationBox, ByVal intlogicalOperationSelectIndex As Integer)
        Dim enb As Boolean

        ' The second comparison is editable only when conditions are specified and the And/Or
        ' index is above 0. With the box checked, index 1 enables it, while index 0 or -1 (no
        ' selection) disables it.
        enb = chkSpecifyCondition.Checked And intlogicalOperationSelectIndex > 0

        Dim ctrls() As Control = {calcA, cmbCondition, calcB}
        ' Each control is cast to Control so that the Control version of Enabled is read and set,
        ' whatever CalculationBox declares under that name. The property is assigned only when the
        ' value differs.
        If CType(calcA, Control).Enabled <> enb Then CType(calcA, Control).Enabled = enb
        If cmbCondition.Enabled <> enb Then cmbCondition.Enabled = enb
        If CType(calcB, Control).Enabled <> enb Then CType(calcB, Control).Enabled = enb
    End Sub

    '-----------------------------------------------------------------------
    ' 機能：条件指定チェックされた時の処理
    '
    ' 引数：
    '
    ' 戻値：
    '-----------------------------------------------------------------------
    Private Sub chkSpecifyCondition_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSpecifyCondition.CheckedChanged
        Dim enb As Boolean

        enb = chkSpecifyCondition.Checked
        ' These four controls follow the check box alone. The second comparison also depends on
        ' And/Or, so it goes through the helper.
        CalcBoxA0.Enabled = enb
        cmbCondition0.Enabled = enb
        CalcBoxB0.Enabled = enb
        cmbLogicalOperation1.Enabled = enb

        ChangeEnableConditionControl(CalcBoxA1, cmbCondition1, CalcBoxB1, cmbLogicalOperation1.SelectedIndex)

        ' Persisted as 1.0 or 0.0, matching the nonzero test used when loading.
        If chkSpecifyCondition.Checked Then
            SetUnitData(unitNo, "specifyCondition", 1.0)
        Else
            SetUnitData(unitNo, "specifyCondition", 0.0)
        End If
    End Sub

    '-----------------------------------------------------------------------
    ' 機能：And/Or選択された時の処理
    '
    ' 引数：
    '
    ' 戻値：
    '-----------------------------------------------------------------------
    Private Sub cmbLogicalOperation1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLogicalOperation1.SelectedIndexChanged
        ChangeEnableConditionControl(CalcBoxA1, cmbCondition1, CalcBoxB1, cmbLogicalOperation1.SelectedIndex)
        ' The index is stored as a Double. Any value outside the list range is reset to 0 on the
        ' next DataLoad.
        SetUnitData(unitNo, "logicalOperation1", CDbl(cmbLogicalOperation1.SelectedIndex))
    End Sub

    '-----------------------------------------------------------------------
    ' 機能：式A0が変更されました
    '
    ' 引数：
    '
    ' 戻値：
    '-----------------------------------------------------------------------
    Private Sub CalcBoxA0_CalculateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalcBoxA0.CalculateChanged
        ' Each expression box saves its text as soon as it changes, so Cancel does not undo these
        ' writes through this class.
        SetUnitData(unitNo, "expressionA0", CalcBoxA0.CalculateStr)
    End Sub

    '-----------------------------------------------------------------------
    ' 機能：式B0が変更されました
    '
    ' 引数：
    '
    ' 戻値：
    '-----------------------------------------------------------------------
    Private Sub CalcBoxB0_CalculateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalcBoxB0.CalculateChanged
        SetUnitData(unitNo, "expressionB0", CalcBoxB0.CalculateStr)
    End Sub

    '-----------------------------------------------------------------------
    ' 機能：式A1が変更されました
    '
    ' 引数：
    '
    ' 戻値：
    '-----------------------------------------------------------------------
    Private Sub CalcBoxA1_CalculateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalcBoxA1.CalculateChanged
        SetUnitData(unitNo, "expressionA1", CalcBoxA1.CalculateStr)
    End Sub

    '-----------------------------------------------------------------------
    ' 機能：式B1が変更されました
    '
    ' 引数：
    '
    ' 戻値：
    '-----------------------------------------------------------------------
    Private Sub CalcBoxB1_CalculateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalcBoxB1.CalculateChanged
        SetUnitData(unitNo, "expressionB1", CalcBoxB1.CalculateStr)
    End Sub

    '-----------------------------------------------------------------------
    ' 機能：条件1が変更されました
    '
    ' 引数：
    '
    ' 戻値：
    '-----------------------------------------------------------------------
    Private Sub cmbCondition0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCondition0.SelectedIndexChanged
        ' The stored value is the position in the operator list built in LoadSetting; for example,
        ' 2 means "<".
        SetUnitData(unitNo, "conditionType0", CDbl(cmbCondition0.SelectedIndex))
    End Sub

    '-----------------------------------------------------------------------
    ' 機能：条件2が変更されました
    '
    ' 引数：
    '
    ' 戻値：
    '-----------------------------------------------------------------------
    Private Sub cmbCondition1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCondition1.SelectedIndexChanged
        SetUnitData(unitNo, "conditionType1", CDbl(cmbCondition1.SelectedIndex))
    End Sub

    ''' <summary>
    ''' サイズボックスを描画するための定数
    ''' </summary>
    ''' <remarks></remarks>
    Const SIZEGRIP_SIZE As Integer = 16

    ''' <summary>
    ''' サイズボックスを描画するオブジェクト
    ''' </summary>
    ''' <remarks></remarks>
    Private _sizeGripRenderer As System.Windows.Forms.VisualStyles.VisualStyleRenderer = Nothing

    ''' <summary>
    ''' フォームの描画
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SettingForm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        'クライアント領域の右下隅に四角を作成
        Dim clientSize As Size = Me.ClientSize
        ' Square in the client area's bottom-right corner. For a 400 by 300 client area, it starts
        ' at (384, 284) and is 16 by 16.
        Dim r As New Rectangle(clientSize.Width - SIZEGRIP_SIZE, clientSize.Height - SIZEGRIP_SIZE, SIZEGRIP_SIZE, SIZEGRIP_SIZE)

        'VisualStyleRendererを使用するか調べる
        If Application.RenderWithVisualStyles AndAlso System.Windows.Forms.VisualStyles.VisualStyleRenderer.IsElementDefined(System.Windows.Forms.VisualStyles.VisualStyleElement.Status.Gripper.Normal) Then
            If _sizeGripRenderer Is Nothing Then
                _sizeGripRenderer = New System.Windows.Forms.VisualStyles.VisualStyleRenderer(System.Windows.Forms.VisualStyles.VisualStyleElement.Status.Gripper.Normal)
            End If
            _sizeGripRenderer.DrawBackground(e.Graphics, r)
        Else
            ' サイズグリップを描画する
            ControlPaint.DrawSizeGrip(e.Graphics, Me.BackColor, r)
        End If
    End Sub

    ''' <summary>
    ''' フォームのリサイズ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SettingForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Invalidating the whole form makes the grip repaint at the new corner after each resize.
        Me.Invalidate()
    End Sub

End Class
