' Lists optimization results in one grid and shows the chosen candidate's settings in a second
' grid, writing that candidate's values into the shared OptimizationPageModel. The first time the
' window gets focus, it saves the model's twelve detection and judgement settings. Cancel puts
' those saved settings back, and OK keeps the applied ones; both then raise CloseButtonClicked.
' The m_isLockBackupData flag links these steps: it is set after the save and cleared on close,
' and while it is False the value-update and result-list cell-enter handlers do nothing. The
' result list stays empty until the caller runs LoadOptimizationParameter, which sets its row
' count from the model.
Imports System.Windows.Forms
Imports FineMatchingAnalysisAI_UI.Common

Public Class ConfirmOptimizationResultWindow
    Inherits ProcItemDialog.ToolWindow

    ''' <summary>モデル</summary>
    Private m_model As OptimizationPageModel = Nothing
    ''' <summary>パラメータデータテーブル</summary>
    Private m_dataTable As VariableManager.ParamDataTable = Nothing
    ''' <summary>選択行データ</summary>
    Private m_selectedRow As VariableManager.ParamDataRow = Nothing
    ''' <summary>バックアップデータ表示用ロック</summary>
    Private m_isLockBackupData As Boolean = _
            False
    ''' <summary>
    ''' Saved copy of the model settings, filled by BackupOptimizationParameter and written back by
    ''' RestoreOptimizationParameter. The field types match the model properties: Integer for
    ''' sensitivity mode and difference, Double for the range bounds.
    ''' </summary>
    Private m_backupSensitivityModeEnabled As Integer = _
            0
    Private m_backupDifference As Integer = _
            0
    Private m_backupExtractionAreaLower As Double = _
            0
    Private m_backupExtractionAreaUpper As Double = _
            0
    Private m_backupJudgeCountLower As Double = _
            0
    Private m_backupJudgeCountUpper As Double = _
            0
    Private m_backupJudgeAreaLower As Double = _
            0
    Private m_backupJudgeAreaUpper As Double = _
            0
    Private m_backupJudgePositionXLower As Double = _
            0
    Private m_backupJudgePositionXUpper As Double = _
            0
    Private m_backupJudgePositionYLower As Double = _
            0
    Private m_backupJudgePositionYUpper As Double = _
            0
    ''' <summary>
    ''' モード。0のとき閾値最適化、1のとき感度最適化に対応する
    ''' </summary>
    Private m_mode As Integer = _
            0

    ''' <summary>
    ''' Raised after the user enters a valid result row and its values have already been written to
    ''' the model.
    ''' </summary>
    Public Event OptimizationParameterIndexChanged(ByVal sender As Object, _
                                                   ByVal e As System.EventArgs)

    ''' <summary>
    ''' Raised by both OK and Cancel after the lock flag is cleared, with plain EventArgs, so
    ''' listeners cannot tell which button was pressed.
    ''' </summary>
    Public Event CloseButtonClicked(ByVal sender As Object, _
                                    ByVal e As System.EventArgs)

    ''' <summary>
    ''' The model must be non-null with a usable UnitNo, because InitControl builds the parameter
    ''' table from it right away.
    ''' </summary>
    Public Sub New(ByVal model As OptimizationPageModel, ByVal mode As Integer)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        m_model = model
        m_mode = mode
        SetMessageText()
        InitControl()
    End Sub

    ''' <summary>Focusを受け取った時の処理</summary>
    Public Overrides Sub GotFocusProc()
        ' The save runs only while the lock is False, that is, once per open-close cycle. Later
        ' focus changes then cannot overwrite the saved values with candidate values that were
        ' already applied.
        MyBase.GotFocusProc()
        'ウインドウが表示される直前に一度だけ実行させる処理
        If (m_isLockBackupData = False) Then
            BackupOptimizationParameter()
            m_isLockBackupData = True
        End If
        ' Applies the currently selected result row to the model each time focus returns.
        ValueUpdatedProc()
    End Sub

    ''' <summary>Focusを失った時の処理</summary>
    Public Overrides Sub LostFocusProc()
        MyBase.LostFocusProc()
        ' Remembers where the parent form is, so OnVisibleChanged can put it back there.
        ' ParentForm must not be Nothing.
        m_model.ConfirmOptimizationResultWindowPreviousLocation = _
                ParentForm.Location
    End Sub

    ''' <summary>値更新時の処理</summary>
    Public Overrides Sub ValueUpdatedProc()
        'ウインドウが表示中のみの処理なのでロック
        If (m_isLockBackupData = False) Then Exit Sub
        ' With no current cell, for example when the result list is empty, the parameter grid is
        ' hidden and the model is left unchanged.
        If (dgvOptimazeResultList.CurrentCell Is Nothing) = True Then
            dgvOptimizationParameter.Visible = False
            Exit Sub
        Else
            dgvOptimizationParameter.Visible = True
        End If
        ' Does the same as the result-list CellEnter handler but raises no event. Only
        ' compensation level, difference threshold and minimum area come from the candidate; every
        ' other bound is forced to a fixed range.
        m_model.SetOptimizationParameter(dgvOptimazeResultList.CurrentCell.RowIndex)
        m_model.SensitivityModeEnabled = CInt(m_model.OptimizationParameter(dgvOptimazeResultList.CurrentCell.RowIndex).OptZCompLevel)
        m_model.Difference = CInt(m_model.OptimizationParameter(dgvOptimazeResultList.CurrentCell.RowIndex).OptDiffThresh)
        m_model.ExtractionAreaLower = CDbl(m_model.OptimizationParameter(dgvOptimazeResultList.CurrentCell.RowIndex).OptMinArea)
        ' Fixed ranges: extraction area upper 999999999.9999, judge count 0 to 0, judge area 0 to
        ' 999999999.9999, X and Y positions -99999.9999 to 99999.9999.
        m_model.ExtractionAreaUpper = 999999999.9999
        m_model.JudgeCountLower = 0
        m_model.JudgeCountUpper = 0
        m_model.JudgeAreaLower = 0
        m_model.JudgeAreaUpper = 999999999.9999
        m_model.JudgePositionXLower = -99999.9999
        m_model.JudgePositionXUpper = 99999.9999
        m_model.JudgePositionYLower = -99999.9999
        m_model.JudgePositionYUpper = 99999.9999
        ' Repaints the parameter grid after the model values change.
        dgvOptimizationParameter.Refresh()
    End Sub

    ''' <summary>コントロールの初期化</summary>
    Private Sub InitControl()

        Dim paramDefinitions As VariableManager.ParamDefinitionCollection
        ' The table is built from the unit's parameter definitions and the "optimizationParameter"
        ' node under "tab2". Those Child lookups expect both nodes to exist.
        paramDefinitions = VariableManager.ParamDefinition.GetUnitParamDefinitions(m_model.UnitNo)

        Dim xmlNodeInfo As VariableManager.XmlNodeInfo
        xmlNodeInfo = ProcItemDialog.ProcItemUiFactory.CreateProcItemUiInfo(m_model.UnitNo)

        'テーブルの作成
        m_dataTable = VariableManager.ParamDataTable.CreateParamDataTable(m_model.UnitNo, _
                                                xmlNodeInfo.Child("tab2").Child("optimizationParameter"), _
                                                paramDefinitions, "inputAssignment")

        'テーブルをグリッドに適用
        Me.dgvOptimizationParameter.DataTable = m_dataTable

    End Sub

    ''' <summary>言語情報読み込み</summary>
    Private Sub SetMessageText()
        ' Button captions and result-column headers come from GetText keys, so they follow the UI
        ' language.
        btnOk.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        dgvOptimazeResultList.Columns(colCorrectCount.Index).HeaderText = GetText("JudgeCorrect")
        dgvOptimazeResultList.Columns(colMissCount.Index).HeaderText = GetText("JudgeMiss")
        dgvOptimazeResultList.Columns(colErrorCount.Index).HeaderText = GetText("JudgeError")
        dgvOptimazeResultList.Columns(colOverCount.Index).HeaderText = GetText("JudgeOver")
    End Sub

    ''' <summary>
    ''' 最適化パラメータの永続化データからの読込・DataGridViewへの描画を行う
    ''' 処理を実施するタイミングについては本クラスのボタン実装の前後を考慮し本クラスの外部でコントロールする
    ''' </summary>
    Public Sub LoadOptimizationParameter(ByVal mode As Integer)
        'モデルクラス内永続化データ読込み処理を実行する
        m_model.LoadOptimizationParameter()

        'DataGridView描画更新を実施する
        dgvOptimazeResultList.RowCount = m_model.OptimizationParameterCount
        ' Cells are filled on request by CellValueNeeded, which reads the list that was just
        ' loaded.
        dgvOptimazeResultList.Refresh()
    End Sub

    ''' <summary>バックアップデータの受付処理</summary>
    Public Sub BackupOptimizationParameter()
        ' Copies the twelve model settings in the same order RestoreOptimizationParameter writes
        ' them back.
        m_backupSensitivityModeEnabled = m_model.SensitivityModeEnabled
        m_backupDifference = m_model.Difference
        m_backupExtractionAreaLower = m_model.ExtractionAreaLower
        m_backupExtractionAreaUpper = m_model.ExtractionAreaUpper
        m_backupJudgeCountLower = m_model.JudgeCountLower
        m_backupJudgeCountUpper = m_model.JudgeCountUpper
        m_backupJudgeAreaLower = m_model.JudgeAreaLower
        m_backupJudgeAreaUpper = m_model.JudgeAreaUpper
        m_backupJudgePositionXLower = m_model.JudgePositionXLower
        m_backupJudgePositionXUpper = m_model.JudgePositionXUpper
        m_backupJudgePositionYLower = m_model.JudgePositionYLower
        m_backupJudgePositionYUpper = m_model.JudgePositionYUpper
    End Sub

    ''' <summary>バックアップデータの復元処理</summary>
    Public Sub RestoreOptimizationParameter()
        ' Only these twelve values are put back. The candidate index set through
        ' SetOptimizationParameter and the result-list selection are not touched.
        m_model.SensitivityModeEnabled = m_backupSensitivityModeEnabled
        m_model.Difference = m_backupDifference
        m_model.ExtractionAreaLower = m_backupExtractionAreaLower
        m_model.ExtractionAreaUpper = m_backupExtractionAreaUpper
        m_model.JudgeCountLower = m_backupJudgeCountLower
        m_model.JudgeCountUpper = m_backupJudgeCountUpper
        m_model.JudgeAreaLower = m_backupJudgeAreaLower
        m_model.JudgeAreaUpper = m_backupJudgeAreaUpper
        m_model.JudgePositionXLower = m_backupJudgePositionXLower
        m_model.JudgePositionXUpper = m_backupJudgePositionXUpper
        m_model.JudgePositionYLower = m_backupJudgePositionYLower
        m_model.JudgePositionYUpper = m_backupJudgePositionYUpper


    End Sub

    ''' <summary>更新処理</summary>
    Private Sub OnUpdate()
        ' Shows the description of the parameter row last entered, or clears the box when no row
        ' is held.
        If (m_selectedRow Is Nothing) = False Then
            txtDescription.Text = m_selectedRow.Description
        Else
            txtDescription.Text = ""
        End If
    End Sub

    ''' <summary>セルの選択イベント</summary>
    Private Sub dgvOptimazeResultList_CellEnter(ByVal sender As System.Object, _
                                                ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
            Handles dgvOptimazeResultList.CellEnter

        'ウインドウが表示中のみの処理なのでロック
        If (m_isLockBackupData = False) Then Exit Sub

        ' This local shares its name with the grid field and hides it. Because the handler is
        ' bound only to that grid, both refer to the same control.
        Dim dgvOptimazeResultList As DataGridView = sender

        ' Or evaluates both sides, but each comparison is harmless on its own. Header cells (index
        ' -1) are skipped.
        If e.ColumnIndex < 0 Or dgvOptimazeResultList.Columns.Count <= e.ColumnIndex Then
            Return
        End If

        ' The row is checked against the model list, not the grid, so rows beyond
        ' OptimizationParameter.Count are ignored.
        If e.RowIndex < 0 Or m_model.OptimizationParameter.Count <= e.RowIndex Then
            Return
        End If

        ' CellEnter fires for every column. Moving sideways within the same row applies the same
        ' values again and raises the event again.
        m_model.SetOptimizationParameter(e.RowIndex)
        m_model.SensitivityModeEnabled = CInt(m_model.OptimizationParameter(e.RowIndex).OptZCompLevel)
        m_model.Difference = CInt(m_model.OptimizationParameter(e.RowIndex).OptDiffThresh)
        m_model.ExtractionAreaLower = CDbl(m_model.OptimizationParameter(e.RowIndex).OptMinArea)
        m_model.ExtractionAreaUpper = 999999999.9999
        m_model.JudgeCountLower = 0
        m_model.JudgeCountUpper = 0
        m_model.JudgeAreaLower = 0
        m_model.JudgeAreaUpper = 999999999.9999
        m_model.JudgePositionXLower = -99999.9999
        m_model.JudgePositionXUpper = 99999.9999
        m_model.JudgePositionYLower = -99999.9999
        m_model.JudgePositionYUpper = 99999.9999
        dgvOptimizationParameter.Refresh()
        ' Listeners see the model already updated for the new row.
        RaiseEvent OptimizationParameterIndexChanged(Me, New EventArgs)

    End Sub

    ''' <summary>値要求要求イベント</summary>
    Private Sub dgvOptimazeResultList_CellValueNeeded(ByVal sender As System.Object, _
                                                      ByVal e As System.Windows.Forms.DataGridViewCellValueEventArgs) _
            Handles dgvOptimazeResultList.CellValueNeeded

        Dim dgvOptimazeResultList As DataGridView = sender

        If e.ColumnIndex < 0 Or dgvOptimazeResultList.Columns.Count <= e.ColumnIndex Then
            Return
        End If

        If e.RowIndex < 0 Or m_model.OptimizationParameter.Count <= e.RowIndex Then
            Return
        End If

        ' Each JudgeResultFlag string is converted with CInt; a non-numeric flag throws. Flags 1,
        ' 2 and 3 feed the miss, over and error columns. "Correct" is the number of OK plus NG
        ' images minus every non-zero flag.
        Dim totalCount As Integer
        Dim totalError As Integer

        Select Case e.ColumnIndex

            ' Example: 50 OK and 50 NG images, with flags holding three 1s, one 2 and two 3s.
            ' Correct = 100 - 6 = 94, miss 3, over 1, error 2. A flag outside 0 to 3 lowers the
            ' correct count but appears in no other column.
            Case colCorrectCount.Index

                totalCount = m_model.ImageFileCount(FineMatchingAnalysisAI_UI.ImageFile.ImageTypeValue.OK) + _
                             m_model.ImageFileCount(FineMatchingAnalysisAI_UI.ImageFile.ImageTypeValue.NG)
                totalError = m_model.OptimizationParameter(e.RowIndex).JudgeResultFlag.FindAll(Function(flag As String) CInt(flag) <> 0).Count

                '正解数の算出
                e.Value = totalCount - _
                          totalError


            Case colMissCount.Index
                e.Value = m_model.OptimizationParameter(e.RowIndex).JudgeResultFlag.FindAll(Function(flag As String) CInt(flag) = 1).Count


            Case colOverCount.Index
                e.Value = m_model.OptimizationParameter(e.RowIndex).JudgeResultFlag.FindAll(Function(flag As String) CInt(flag) = 2).Count

            Case colErrorCount.Index
                e.Value = m_model.OptimizationParameter(e.RowIndex).JudgeResultFlag.FindAll(Function(flag As String) CInt(flag) = 3).Count


        End Select

    End Sub

    ''' <summary>DataGridの行選択イベント</summary>
    ''' <remarks>選択行の値を更新する</remarks>
    Private Sub dgvdgvOptimizationParameter_CellEnter(ByVal sender As Object, ByVal row As VariableManager.ParamDataRow) Handles dgvOptimizationParameter.CellEnter
        'データ更新
        m_selectedRow = row
        ' The row raised by the parameter grid is kept so OnUpdate can show its description.
        OnUpdate()
    End Sub

    ''' <summary>DataGridのサイズ変更イベント</summary>
    ''' <remarks>列幅をグリッドの幅に合わせる</remarks>
    Private Sub dgvOptimizationParameter_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvOptimizationParameter.Resize
        '列幅をグリッドの幅に合わせる
        dgvOptimizationParameter.NameColumnWidth = dgvOptimizationParameter.Width * 5 / 9
        ' Splits the width 5:4 between the name and value columns, keeping 30 pixels free. At
        ' width 900: name 500, value 400 - 30 = 370.
        dgvOptimizationParameter.ValueColumnWidth = CInt(dgvOptimizationParameter.Width * 4 / 9) - 30
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles btnOk.Click
        ' No restore happens here, so the applied candidate stays in the model. Clearing the lock
        ' makes the next focus take a fresh save.
        m_isLockBackupData = False
        RaiseEvent CloseButtonClicked(Me, New EventArgs)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles btnCancel.Click
        ' Restores only when a save was actually taken, so a Cancel before any focus leaves the
        ' model unchanged.
        If (m_isLockBackupData = True) Then
            RestoreOptimizationParameter()
            m_isLockBackupData = False
        End If
        RaiseEvent CloseButtonClicked(Me, New System.EventArgs)
    End Sub

    Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
        MyBase.OnVisibleChanged(e)
        ' Runs on both show and hide, putting the parent form at the location saved in
        ' LostFocusProc. ParentForm must exist by then.
        ParentForm.Location = m_model.ConfirmOptimizationResultWindowPreviousLocation
    End Sub

End Class
