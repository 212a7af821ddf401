''' <summary>
''' Provides a tool window for tuning the optimization parameters of one unit. It shows input and
''' output parameter grids built from the unit's definitions, a virtual grid of batch re-measurement
''' counts, and OK, Cancel, test-measurement and batch-measurement buttons. On the first focus gain
''' of a session it snapshots the model's optimization parameters, and m_isLockBackupData links that
''' snapshot to Cancel, which restores it, and to OK, which drops it. Batch measurement runs an
''' OptimizationProcessManager behind a progress dialog and reports the result, then reloads the
''' result list on success. Entering a result row applies that row's parameters to the model and
''' raises an event, and the parent form's position is saved on focus loss and restored when
''' visibility changes.
''' </summary>
Public Class ParameterRegulationWindow
    Inherits ProcItemDialog.ToolWindow

    ''' <summary>
    ''' モデル
    ''' </summary>
    Private m_model As OptimizationPageModel = Nothing

    ''' <summary>
    ''' 入力パラメータテーブル
    ''' </summary>
    Private m_dataTableIn As VariableManager.ParamDataTable = Nothing

    ''' <summary>
    ''' 出力パラメータテーブル
    ''' </summary>
    Private m_dataTableOut As VariableManager.ParamDataTable = Nothing

    ''' <summary>
    ''' 選択された行情報
    ''' </summary>
    Private m_selectedRow As VariableManager.ParamDataRow = Nothing

    ''' <summary>
    ''' ファイル名
    ''' </summary>
    Private m_fullFileName As String = ""

    ''' <summary>
    ''' 最適化項目とバッチ計測パラメータテーブルデータ保持フラグ
    ''' </summary>
    Private m_isLockBackupData As Boolean = False

    ''' <summary>
    ''' [バックアップ]感度モード優先度を有効とするかどうかのフラグ
    ''' </summary>
    Private m_backupSensitivityModeEnabled As Integer = 0                                       'データ格納場所：プロセスパラメータ（l)

    ''' <summary>
    ''' [バックアップ]しきい値（生パラメータ）
    ''' </summary>
    ''' <remarks>[整合検査]</remarks>
    Private m_backupDifference As Integer = 0                                                   'データ格納場所：プロセスパラメータ（l)

    ''' <summary>
    ''' [バックアップ]抽出領域の下限
    ''' </summary>
    ''' <remarks>[整合検査]</remarks>
    Private m_backupExtractionAreaLower As Double = 0.0                                         'データ格納場所：プロセスパラメータ（ar)

    ''' <summary>
    ''' [バックアップ]抽出領域の上限
    ''' </summary>
    ''' <remarks>[整合検査]</remarks>
    Private m_backupExtractionAreaUpper As Double = 0.0                                         'データ格納場所：プロセスパラメータ（ar)

    ''' <summary>
    ''' [バックアップ]欠点輝度(x)
    ''' </summary>
    Private m_backupFilterDefectBrightness As Integer = 0                                       'データ格納場所：プロセスパラメータ（x)

    ''' <summary> 
    ''' [バックアップ]正規化機能を利用するかを表すフラグ
    ''' </summary>
    ''' <remarks>true:正規化機能を使う</remarks>
    Private m_backupFilterNormalizationEnabled As Integer = 0                                    'データ格納場所：プロセスパラメータ（y)

    ''' <summary>
    ''' [バックアップ]境界検査機能を利用するかを表すフラグ
    ''' </summary>
    ''' <remarks>true:境界検査機能を使う</remarks>
    Private m_backupFilterBoundaryInspectionEnabled As Integer = 0                              'データ格納場所：プロセスパラメータ（y)

    ''' <summary>
    ''' [バックアップ]境界検査レベル(整数2桁の下1桁)
    ''' </summary>
    Private m_backupFilterBoundaryInspectionLevel As Integer = 0                                'データ格納場所：プロセスパラメータ（y)

    ''' <summary>
    ''' [バックアップ]穴埋め処理のON/OFF
    ''' </summary>
    Private m_backupFillingUpHolesEnabled As Integer = 0                                        'プロセスパラメータ (fillingUpHolesEnabled)

    ''' <summary>
    ''' [バックアップ]近傍。生パラメータを実際の値に変換した後パラメータのラベル
    ''' </summary>
    Private m_backupNeighborhoodMode As Integer = 0

    ''' <summary>
    ''' [バックアップ]パラメータ候補ラベル番号
    ''' </summary>
    ''' <remarks>整合計測パラメータ</remarks>
    Private m_backupParamLabelNo As Integer = 0                                                 'プロセスパラメータ（p)

    ''' <summary>
    ''' 最適化項目インスタンス
    ''' </summary>
    Private m_optimization As OptimizationPage = Nothing

    ''' <summary>
    ''' 最適化項目表示画面の閉じるボタンが押されたことを知らせるイベントハンドラデリゲート
    ''' </summary>
    Public Delegate Sub CloseButtonClickedEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Raised by both OK and Cancel once the backup flag has been handled. On Cancel the model has
    ''' already been restored, so handlers see the final parameter state.
    ''' </summary>
    Public Event CloseButtonClicked As CloseButtonClickedEventHandler

    ''' <summary>
    ''' テスト計測ボタンが押されたことを知らせるイベントハンドラデリゲート
    ''' </summary>
    Public Delegate Sub TestMeasureButtonClickedEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Handlers run synchronously before the click handler calls ValueUpdatedProc. The output grid
    ''' therefore repaints only after the owner's test measurement has finished.
    ''' </summary>
    Public Event TestMeasureButtonClicked As TestMeasureButtonClickedEventHandler

    ''' <summary>
    ''' 最適化パラメータに反映するパラメータインデックスが変更されたことを知らせるイベントハンドラデリゲート
    ''' </summary>
    Public Delegate Sub OptimizationParameterIndexChangedEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Raised after SetOptimizationParameter has written the chosen result row into the model, so
    ''' handlers already find that row's parameters there.
    ''' </summary>
    Public Event OptimizationParameterIndexChanged As OptimizationParameterIndexChangedEventHandler

    ''' <summary>
    ''' ファイル名
    ''' </summary>
    Public Property FullFileName() As String
        Get
            Return m_fullFileName
        End Get
        Set(ByVal value As String)
            m_fullFileName = value
        End Set
    End Property

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal model As OptimizationPageModel, ByVal optimization As OptimizationPage)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.m_model = model
        ' Held so that batch measurement and reloading can notify the owning page through OnUpdate
        ' with the ToolWindow or ImageFileList update types.
        m_optimization = optimization

        'メッセージに翻訳結果をセット
        SetMessageText()

        'コントロールの初期化
        InitControl()

    End Sub

    ''' <summary>
    ''' フォーカスを取得した時の処理
    ''' </summary>
    Public Overrides Sub GotFocusProc()

        MyBase.GotFocusProc()

        ' The flag is False on the first focus gain and again after OK or Cancel. The snapshot
        ' taken here is the state that Cancel returns to, and later focus gains in the same
        ' session keep it instead of overwriting it with edited values.
        If m_isLockBackupData = False Then
            BackupOptimizationParameter()   '最適化項目のバックアップ（バックアップの実施は一度だけ）
            m_isLockBackupData = True
        End If

        ' Runs on every focus gain. It rereads the batch parameter file and resets the result
        ' grid, so switching back to the window shows what is currently stored.
        LoadBatchMeasurementParameter() 'バッチ計測パラメータのロードと表示更新

        ' Refreshes the output grid after the reload.
        ValueUpdatedProc()

    End Sub

    ''' <summary>
    ''' フォーカスを失った時の処理
    ''' </summary>
    Public Overrides Sub LostFocusProc()

        ' The saved position is read back by OnVisibleChanged, so the window reappears where the
        ' user left it. This depends on ParentForm being set when focus is lost.
        MyBase.LostFocusProc()

        'ウィンドウの位置を記録しておく
        m_model.ParameterRegulationWindowPreviousLocation = Me.ParentForm.Location

    End Sub

    ''' <summary>
    ''' パラメータ値更新時の処理
    ''' </summary>
    Public Overrides Sub ValueUpdatedProc()
        MyBase.ValueUpdatedProc()

        Dim l As Integer = 0
        Dim ar As Double = 0.0
        Dim x As Double = 0.0
        Dim y As Double = 0.0

        l = Common.GetIntValue(m_model.UnitNo, "parameterRegulation.l")
        ar = Common.GetDoubleValue(m_model.UnitNo, "parameterRegulation.ar")
        x = Common.GetDoubleValue(m_model.UnitNo, "parameterRegulation.x")
        y = Common.GetDoubleValue(m_model.UnitNo, "parameterRegulation.y")

        ' Repaints the output grid so that cells bound through m_dataTableOut show model changes,
        ' for example after a test measurement.
        Me.dgvParameterRegulationOutput.Refresh()

    End Sub

    ''' <summary>
    ''' コントロールの初期化
    ''' </summary>
    Private Sub InitControl()

        ' The definitions and the UI XML are both keyed by unit number. The two tables differ only
        ' in their XML node under "tab2" and in the assignment name passed as the last argument.
        Dim defs As VariableManager.ParamDefinitionCollection =
        VariableManager.ParamDefinition.GetUnitParamDefinitions(m_model.UnitNo)
        Dim info As VariableManager.XmlNodeInfo =
        ProcItemDialog.ProcItemUiFactory.CreateProcItemUiInfo(m_model.UnitNo)

        '入力パラメータのグリッドビュー作成
        m_dataTableIn = VariableManager.ParamDataTable.CreateParamDataTable(m_model.UnitNo, info.Child("tab2").Child("parameterRegulationInput"), defs, "inputAssignment")
        ' Binding this table makes the grid's CellEnter event pass ParamDataRow objects to the
        ' handler below. The same holds for the output grid.
        dgvParameterRegulationInput.DataTable = m_dataTableIn

        '出力パラメータのグリッドビュー作成
        m_dataTableOut = VariableManager.ParamDataTable.CreateParamDataTable(m_model.UnitNo, info.Child("tab2").Child("parameterRegulationOutput"), defs, "outputAssignment")
        dgvParameterRegulationOutput.DataTable = m_dataTableOut

    End Sub

    ''' <summary>
    ''' 表示するメッセージテキストを設定する
    ''' </summary>
    Private Sub SetMessageText()

        ' All captions come from Common.GetText by key, so the wording is changed in the text
        ' resources and not in this code.
        btnOk.Text = Common.GetText("OK")
        btnCancel.Text = Common.GetText("Cancel")
        btnMeasurement.Text = Common.GetText("Measurement")
        lblParameterRegulationInput.Text = Common.GetText("ParameterRegulationInput")
        lblParameterRegulationOutput.Text = Common.GetText("ParameterRegulationOutput")
        lblConfirmBatchMeasurementResult.Text = Common.GetText("ConfirmBatchMeasurementResult")
        btnExecuteBatchMeasurement.Text = Common.GetText("ExecuteBatchMeasurement")

        ' Headers are found through the designer columns' Index values, the same values
        ' CellValueNeeded switches on, so a header and its count stay matched if the columns are
        ' reordered.
        dgvConfirmBatchMeasurementResultList.Columns(colCorrectCount.Index).HeaderText = Common.GetText("JudgeCorrect")
        dgvConfirmBatchMeasurementResultList.Columns(colMissCount.Index).HeaderText = Common.GetText("JudgeMiss")
        dgvConfirmBatchMeasurementResultList.Columns(colErrorCount.Index).HeaderText = Common.GetText("JudgeError")
        dgvConfirmBatchMeasurementResultList.Columns(colOverCount.Index).HeaderText = Common.GetText("JudgeOver")

    End Sub

    ''' <summary>
    ''' 最適化項目のバックアップ
    ''' </summary>
    Public Sub BackupOptimizationParameter()

        'プロセスパラメータ
        m_backupSensitivityModeEnabled = m_model.SensitivityModeEnabled
        ' Every optimization property gets its own backup field. Adding a property means adding a
        ' field, a line here and the matching line in RestoreOptimizationParameter, or Cancel will
        ' not undo it.
        m_backupDifference = m_model.Difference
        m_backupExtractionAreaLower = m_model.ExtractionAreaLower
        m_backupExtractionAreaUpper = m_model.ExtractionAreaUpper
        m_backupFilterDefectBrightness = m_model.FilterDefectBrightness
        m_backupFilterNormalizationEnabled = m_model.FilterNormalizationEnabled
        m_backupFilterBoundaryInspectionEnabled = m_model.FilterBoundaryInspectionEnabled
        m_backupFilterBoundaryInspectionLevel = m_model.FilterBoundaryInspectionLevel
        m_backupFillingUpHolesEnabled = m_model.FillingUpHolesEnabled
        m_backupNeighborhoodMode = m_model.NeighborhoodMode

        'LocalParameterパラメータ
        m_backupParamLabelNo = m_model.ParamLabelNo

    End Sub

    ''' <summary>
    ''' 最適化項目のリストア
    ''' </summary>
    Public Sub RestoreOptimizationParameter()

        'プロセスパラメータ
        m_model.SensitivityModeEnabled = m_backupSensitivityModeEnabled
        ' Writes the snapshot back property by property. Cancel calls this only while the flag is
        ' set, and the flag is set only after BackupOptimizationParameter has run, so the initial
        ' zeros of the fields never reach the model from that path.
        m_model.Difference = m_backupDifference
        m_model.ExtractionAreaLower = m_backupExtractionAreaLower
        m_model.ExtractionAreaUpper = m_backupExtractionAreaUpper
        m_model.FilterDefectBrightness = m_backupFilterDefectBrightness
        m_model.FilterNormalizationEnabled = m_backupFilterNormalizationEnabled
        m_model.FilterBoundaryInspectionEnabled = m_backupFilterBoundaryInspectionEnabled
        m_model.FilterBoundaryInspectionLevel = m_backupFilterBoundaryInspectionLevel
        m_model.FillingUpHolesEnabled = m_backupFillingUpHolesEnabled
        m_model.NeighborhoodMode = m_backupNeighborhoodMode

        'LocalParameterパラメータ
        m_model.ParamLabelNo = m_backupParamLabelNo

    End Sub

    ''' <summary>
    ''' フォームの内容を更新する
    ''' </summary>
    Private Sub OnUpdate()

        ' m_selectedRow is shared by both parameter grids, so the description box follows
        ' whichever grid had the latest cell entry. It stays empty until a row has been entered.
        If m_selectedRow IsNot Nothing Then
            txtDescription.Text = m_selectedRow.Description
        Else
            txtDescription.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' 入力グリッドでセルを選択したときの処理
    ''' </summary>
    Private Sub dgvParameterRegulationInput_CellEnter(ByVal sender As Object, ByVal row As VariableManager.ParamDataRow) Handles dgvParameterRegulationInput.CellEnter

        '選択行情報の取得
        Me.m_selectedRow = row
        '表示内容の更新
        OnUpdate()

    End Sub

    ''' <summary>
    ''' 出力グリッドでセルを選択したときの処理
    ''' </summary>
    Private Sub dgvParameterRegulationOutput_CellEnter(ByVal sender As Object, ByVal row As VariableManager.ParamDataRow) Handles dgvParameterRegulationOutput.CellEnter

        '選択行情報の取得
        Me.m_selectedRow = row
        '表示内容の更新
        OnUpdate()

    End Sub

    ''' <summary>
    ''' ウィンドウのリサイズ処理
    ''' </summary>
    ''' <remarks>サイズが小さすぎると表示がおかしくなるので、サイズの下限を制御する</remarks>
    Private Sub SplitContainer1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitContainer1.Resize

        ' Enforces a minimum height of 300. Setting Height inside its own Resize handler raises
        ' Resize again, and that second call passes the check.
        If SplitContainer1.Height < 300 Then
            SplitContainer1.Height = 300
        End If
        ' Places the splitter 45 pixels above the bottom so the lower pane stays a small fixed
        ' band. At the 300 minimum the splitter sits at 255.
        SplitContainer1.SplitterDistance = SplitContainer1.Height - 45
        ' Keeps the measurement button 90 pixels in from the right edge and 3 from the top of its
        ' panel, so it follows width changes.
        Me.btnMeasurement.Location = New Point(Me.pnlMeasurement.Width - (90), 3)

    End Sub

    ''' <summary>
    ''' OKボタン押下処理
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click

        ' OK keeps the edited model values and only releases the lock. The next GotFocusProc then
        ' snapshots the accepted values as the new baseline.
        m_isLockBackupData = False

        'イベントハンドラ実行
        RaiseEvent CloseButtonClicked(Me, New EventArgs)

    End Sub

    ''' <summary>
    ''' Cancelボタン押下時処理
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Restores only when a snapshot exists. If the window never gained focus, the backup
        ' fields still hold their initial zeros, and restoring them would overwrite the model.
        If m_isLockBackupData = True Then
            RestoreOptimizationParameter()                  '最適化パラメータのリストア
            m_isLockBackupData = False
        End If

        'イベントハンドラ実行
        RaiseEvent CloseButtonClicked(Me, New EventArgs)

    End Sub

    ''' <summary>
    ''' テスト計測ボタン押下時処理
    ''' </summary>
    Private Sub btnMeasurement_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMeasurement.Click

        'イベントハンドラ実行
        RaiseEvent TestMeasureButtonClicked(Me, New EventArgs)

        ' Runs after all TestMeasureButtonClicked handlers have returned, so the output grid shows
        ' the measured values.
        ValueUpdatedProc()

    End Sub

    ''' <summary>
    ''' 一括再計測ボタン押下時処理
    ''' </summary>
    Private Sub btnExecuteBatchMeasurement_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExecuteBatchMeasurement.Click

        Dim resultMessage As String = Common.GetText("DialogLabelBatchMeasurement")
        ' The confirmation offers OK and Cancel. Only a Cancel result stops the batch run; any
        ' other result continues.
        Dim result As DialogResult = VariableManager.MessageDialog.ShowMessageDialog(Me.ParentForm, resultMessage, btnExecuteBatchMeasurement.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.None)

        'OKボタン以外が押された場合、処理を中止する
        If result = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        'バッチ計測実行前の画像一覧情報を取得しておく
        m_model.SaveImageFileList()

        ' The progress dialog is disposed at End Using, after the result message and the reload or
        ' save below.
        Using progressDialog As ProgressBarDialog = New ProgressBarDialog
            Dim processResult As AbstractProcessManager.ProcessResult  'プロセスマネージャ実行結果取得用
            ' Brings the parent form to the front first, so the progress dialog, centred on its
            ' parent, appears above it.
            Me.ParentForm.Activate()                                                                                                        '一括実行を最前面表示

            'ダイアログの設定
            progressDialog.Text = btnExecuteBatchMeasurement.Text                                                                               'ダイアログのタイトル
            progressDialog.StartPosition = FormStartPosition.CenterParent                                                                   '親画面に対する表示位置

            'プロセスマネージャ
            Dim mng As OptimizationProcessManager = New OptimizationProcessManager(m_model.UnitNo, 1)

            'ダイアログに表示するメッセージ/実行結果表示用
            Dim title As String = ""
            ' If processResult matches none of OK, Cancel or ERR, these stay empty and zero when
            ' the result dialog is shown.
            Dim resultText As String = ""
            ' Holds a MessageBoxIcon value as an Integer and is passed to ShowMessageDialog as the
            ' icon.
            Dim icon As Integer = 0

            'プロセスマネージャの実行
            processResult = mng.ExecuteProcess(progressDialog)

            ' Maps each outcome to a title, message key and icon. Cancel shares the confirm title
            ' and Information icon with success but uses its own message key.
            If processResult = AbstractProcessManager.ProcessResult.OK Then
                'プロセスマネージャが正常終了した場合
                title = Common.GetText("DialogTitleConfirm")
                resultText = Common.GetText("BatchMeasurementSuccess001")
                icon = MessageBoxIcon.Information
            ElseIf processResult = AbstractProcessManager.ProcessResult.Cancel Then
                'プロセスマネージャがキャンセルされた場合
                title = Common.GetText("DialogTitleConfirm")
                resultText = Common.GetText("BatchMeasurementSuccess002")
                icon = MessageBoxIcon.Information
            ElseIf processResult = AbstractProcessManager.ProcessResult.ERR Then
                'プロセスマネージャがエラー終了した場合
                title = Common.GetText("DialogTitleError")
                ' The error code is negated and formatted as three digits to build the message
                ' key. For example, ErrorCode -5 becomes 5, then "005", giving
                ' "BatchMeasurementError005".
                resultText = Common.GetText("BatchMeasurementError" & (mng.ErrorCode * -1).ToString("000"))
                icon = MessageBoxIcon.Error
            End If

            'ダイアログを表示(プロセスマネージャ実行結果の表示)
            VariableManager.MessageDialog.ShowMessageDialog(Me.ParentForm, resultText, title, MessageBoxButtons.OK, icon)

            ' 一括計測ダイアログの表示結果がOK（＝再計測結果を反映する）の場合、バッチ計測パラメータの表示を更新する
            If processResult = AbstractProcessManager.ProcessResult.OK Then
                ' On success the file and result grid are reloaded, which already sends an
                ' ImageFileList update. The following call then sends a ToolWindow update, so the
                ' page gets both.
                LoadBatchMeasurementParameter()
                m_optimization.OnUpdate(OptimizationPage.UpdateType.ToolWindow)
            Else
                ' On cancel or error the model's batch parameters are saved through the model
                ' instead of being reloaded from file.
                m_model.SaveBatchMeasurementParameter()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' バッチ計測パラメータのロードと、表示更新
    ''' </summary>
    Public Sub LoadBatchMeasurementParameter()

        'バッチ計測パラメータのファイル読み込み & 画像一覧表のロード
        m_model.LoadBatchMeasurementParameter()
        'バッチ計測パラメータ結果表示欄のクリア
        Me.dgvConfirmBatchMeasurementResultList.RowCount = 1
        ' The grid is virtual: Refresh makes it ask CellValueNeeded for the values of the single
        ' row it now holds.
        Me.dgvConfirmBatchMeasurementResultList.Refresh()
        ' Tells the owning page its image list changed, because the model reloaded it along with
        ' the batch parameters.
        m_optimization.OnUpdate(OptimizationPage.UpdateType.ImageFileList)

    End Sub

    ''' <summary>
    ''' セル選択時処理
    ''' </summary>
    Private Sub dgvConfirmBatchMeasurementResultList_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvConfirmBatchMeasurementResultList.CellEnter

        ' A result row is applied only while a snapshot exists, so Cancel can still undo it.
        ' Before the first focus gain, or after OK or Cancel, entering a cell does nothing.
        If Me.m_isLockBackupData = False Then
            Exit Sub
        End If

        ' sender is the result grid itself and is converted implicitly to DataGridView to read its
        ' column count.
        Dim grid As DataGridView = sender


        'DataGrid関連Null検査
        If e.ColumnIndex < 0 Or grid.Columns.Count <= e.ColumnIndex Then
            ' Rejects column indexes outside the grid. The row index is not checked here, so
            ' SetOptimizationParameter receives e.RowIndex exactly as the event supplies it.
            Exit Sub
        End If

        'バッチ計測パラメータから、最適化パラメータを復元する
        m_model.SetOptimizationParameter(e.RowIndex)

        'イベントハンドラ実行
        RaiseEvent OptimizationParameterIndexChanged(Me, New EventArgs)

    End Sub

    ''' <summary>
    ''' セル値取得時の処理
    ''' </summary>
    Private Sub dgvConfirmBatchMeasurementResultList_CellValueNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValueEventArgs) Handles dgvConfirmBatchMeasurementResultList.CellValueNeeded

        ' The grid is taken from sender so that the column bounds check below uses the grid that
        ' raised the event.
        Dim grid As DataGridView = sender

        '(必要に応じて)再計測結果のカウント
        m_model.SetBatchMeasurementParameter()          '(バッチ計測パラメータの作成)

        'DataGrid関連Null検査(使用中のIndex参照を全てそれぞれright側に比較)
        If e.ColumnIndex < 0 Or grid.Columns.Count <= e.ColumnIndex Then
            ' Leaves the cell empty for column indexes outside the grid.
            Exit Sub
        End If
        ' Rows beyond the model's list stay empty. This covers the single row set by
        ' LoadBatchMeasurementParameter when the model holds no batch parameters.
        If e.RowIndex < 0 Or m_model.BatchMeasurementParameter.Count <= e.RowIndex Then
            Exit Sub
        End If

        ' Each count column reads the row's JudgeResultFlag list: flag 1 counts as a miss, 2 as
        ' over, and 3 as an error. The correct count is the total number of OK and NG images minus
        ' all nonzero flags.
        Select Case e.ColumnIndex

            Case colCorrectCount.Index
                Dim allImageCounts As Integer
                Dim flagCounts As Integer
                ' Example: 40 OK and 10 NG images with flags containing three 1s, one 2 and one 3
                ' gives 50 - 5 = 45 correct. A nonzero flag outside 1 to 3 also lowers the correct
                ' count but appears in no other column.
                allImageCounts = (m_model.ImageFileCount(ImageFile.ImageTypeValue.OK) + m_model.ImageFileCount(ImageFile.ImageTypeValue.NG))
                flagCounts = m_model.BatchMeasurementParameter(e.RowIndex).JudgeResultFlag.
                                            FindAll(Function(i) CInt(i) <> 0).Count
                e.Value = allImageCounts - flagCounts

            Case colMissCount.Index
                e.Value = m_model.BatchMeasurementParameter(e.RowIndex).JudgeResultFlag.
                                            FindAll(Function(i) CInt(i) = 1).Count

            Case colOverCount.Index
                e.Value = m_model.BatchMeasurementParameter(e.RowIndex).JudgeResultFlag.
                                            FindAll(Function(i) CInt(i) = 2).Count

            Case colErrorCount.Index
                e.Value = m_model.BatchMeasurementParameter(e.RowIndex).JudgeResultFlag.
                                            FindAll(Function(i) CInt(i) = 3).Count

        End Select

    End Sub

    ''' <summary>
    ''' 表示状態更新時（Visibleプロパティへの代入があった時）に呼び出される対象
    ''' </summary>
    ''' <param name="e"></param>
    Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        ' The base call runs first so that VisibleChanged handlers fire, and then the parent form
        ' moves to the position saved in LostFocusProc. This happens on both show and hide, and
        ' before any focus loss it uses whatever location the model already holds.
        MyBase.OnVisibleChanged(e)
        ' ウィンドの非表示・表示に連動してこのウィンドウの位置を復元する
        Me.ParentForm.Location = m_model.ParameterRegulationWindowPreviousLocation
    End Sub
End Class
