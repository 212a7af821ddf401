''' <summary>
''' Polls per-unit values through Common.GetIntValue and turns two background jobs, learning-data
''' creation and setting optimization, into a display state, a localized status text, a percent and
''' a remaining-time estimate. Each states class derives its state from the unit's result code,
''' cancel flag and progress counters. ProcessStateText, ProgressRate and RemainingTime read that
''' state again on every access and never cache it. OptimizationProcessManager starts the
''' optimization job by writing mode and start flags to the unit, then polls on a background worker.
''' Before each progress report it calls CalculateRemainTime, so the states object keeps a start and
''' an end sample for RemainingTime.
''' </summary>
Public Class LearningProcessStates : Implements IProcessStates
	Private m_unitNo As Integer = - 1
	''' <summary>
	''' Progress values from 0 up to but excluding 100 count as running, exactly 100 counts as
	''' complete, and RemainingTime projects toward 100.
	''' </summary>
	Private m_minimum As Integer = 0
	Private m_maximum As Integer = 100
	''' <summary>
	''' Start and end samples of progress and time for RemainingTime; -1 marks a progress sample not
	''' yet taken.
	''' </summary>
	Private m_progressStart As Double = - 1
	Private m_dtStart As Date = Nothing
	Private m_progressEnd As Double = - 1
	Private m_dtEnd As Date = Nothing
	
	''' <summary>
	''' Latches True once a read sees image logging at 0 or more and is never cleared, so later
	''' phases show only after that has happened in this object's lifetime.
	''' </summary>
	Private m_isExecute As Boolean = False
	
	' 経過時間計算開始時の状態
	Private m_stateStart As IProcessStates.ProcessStateValue
	
	Public Sub New(ByVal unitNo As Integer)
		m_unitNo = unitNo
	End Sub
	
	Public ReadOnly Property ProcessState() As IProcessStates.ProcessStateValue Implements IProcessStates.ProcessState
		Get
			Dim value As Double = 0
			'計算が中止になった状態か？
			value = Common.GetIntValue(m_unitNo, "learningData.create.result")
			If value = 2 Then
				' 2: 計算中止
				Return IProcessStates.ProcessStateValue.CANCELED_PROCESS
			End If
			'中止中の状態か？
			value = Common.GetIntValue(m_unitNo, "learningData.create.cancel")
			If value = 1 Then
				Return IProcessStates.ProcessStateValue.CANCELING_PROCESS
			End If
			
			'(1)～(2)では「画像収集」を実行する
			value = Common.GetIntValue(m_unitNo, "learningData.create.progress.imageLogging")
			' Values 0 to 99 mean image logging is under way; setting m_isExecute here gives
			' reading ProcessState a side effect.
			If value >= m_minimum And value < m_maximum Then
				m_isExecute = True
				Return IProcessStates.ProcessStateValue.PREPARE_DATA
			End If
			' At 100 or more, logging is done, so the flag is latched and the checks fall through
			' to the next phase.
			If value >= 100 Then
				m_isExecute = True
			End If
			
			'(2)では「閾値の下限値」、(3)では「ローカル連続」を学習データに追加するため、
			'同じメソッドを使用している
			value = Common.GetIntValue(m_unitNo, "learningData.create.progress.learning")
			' For example, imageLogging 100 and learning 45 give EXECUTE_PROCESS, while
			' imageLogging below 0 and learning 45 give PREPARE_DATA unless an earlier read
			' already latched m_isExecute.
			If value >= m_minimum And value < m_maximum Then
				If Not m_isExecute Then Return IProcessStates.ProcessStateValue.PREPARE_DATA '画像収集を実行していないなら(1)を実行するように表示する
				Return IProcessStates.ProcessStateValue.EXECUTE_PROCESS
			End If
			value = Common.GetIntValue(m_unitNo, "learningData.create.progress.dataSaving")
			If value >= m_minimum And value < m_maximum Then
				If Not m_isExecute Then Return IProcessStates.ProcessStateValue.PREPARE_DATA '画像収集を実行していないなら(1)を実行するように表示する
				Return IProcessStates.ProcessStateValue.SAVE_RESULT
			End If
			' Only dataSaving at exactly 100 counts as finished; learning at 100 with dataSaving
			' below 0 falls through to NOTEXECUTE_PROCESS.
			If value = m_maximum Then
				Return IProcessStates.ProcessStateValue.FINISH_PROCESS
			End If
			
			Return IProcessStates.ProcessStateValue.NOTEXECUTE_PROCESS
		End Get
	End Property
	
	Public ReadOnly Property ProcessStateText() As String Implements IProcessStates.ProcessStateText
		Get
			' Each branch rereads ProcessState, so counters can change between comparisons; a
			' state with no branch, such as NOTEXECUTE_PROCESS, keeps the #ERROR text.
			Dim value As String = "#ERROR"
			If Me.ProcessState = IProcessStates.ProcessStateValue.PREPARE_DATA Then
				value = Common.GetText("LearningPrepareData")
			ElseIf Me.ProcessState = IProcessStates.ProcessStateValue.EXECUTE_PROCESS Then
				value = Common.GetText("LearningExecuteProcess")
			ElseIf Me.ProcessState = IProcessStates.ProcessStateValue.SAVE_RESULT Then
				value = Common.GetText("LearningSaveResult")
			ElseIf Me.ProcessState = IProcessStates.ProcessStateValue.FINISH_PROCESS Then
				value = Common.GetText("LearningSaveResult")
			ElseIf Me.ProcessState = IProcessStates.ProcessStateValue.CANCELING_PROCESS Then
				value = Common.GetText("LearningCanceling")
			ElseIf Me.ProcessState = IProcessStates.ProcessStateValue.CANCELED_PROCESS Then
				value = Common.GetText("LearningCanceled")
			End If
			Return value
		End Get
	End Property
	
	Public ReadOnly Property ProgressRate() As Integer Implements IProcessStates.ProgressRate
		Get
			' -1 is returned for every state other than PREPARE_DATA and EXECUTE_PROCESS.
			Dim value As Double = - 1
			If Me.ProcessState = IProcessStates.ProcessStateValue.PREPARE_DATA Then
				'(1)～(2)
				value = Common.GetIntValue(m_unitNo, "learningData.create.progress.imageLogging")
			ElseIf Me.ProcessState = IProcessStates.ProcessStateValue.EXECUTE_PROCESS Then
				'(2)～(3)
				'全体の60%を占める計算
				'  「閾値の下限値」20%
				'  「ローカル連続」40%=20%+20%
				'  「白ポチ」15%
				'  「黒ポチ」15%
				value = Common.GetIntValue(m_unitNo, "learningData.create.progress.learning")
			End If
			
			Return CType(System.Math.Round(value, 0, MidpointRounding.AwayFromZero), Integer) ' 0.5が0.000000001 のため対策
		End Get
	End Property
	
	Public ReadOnly Property RemainingTime() As String Implements IProcessStates.RemainingTime
		Get
			' Shows the calculating text until both samples exist and differ; equal rates would
			' make the divisor zero, equal times give no rate, and an end sample at 100 leaves
			' nothing to estimate.
			If m_progressStart = - 1 Or m_progressEnd = - 1 Or (m_progressStart = m_progressEnd Or m_maximum = m_progressEnd Or m_dtStart = m_dtEnd) Then
				' 計算中
				Return Common.GetText("RemainingTime") & " : " & Common.GetText("Calculating")
			End If
			' Remaining time scales elapsed time by remaining progress over progress made: start
			' 20, end 40 after 30 s gives 30 s × (100 − 40) / (40 − 20) = 90 s, shown in minutes
			' as 1.
			Dim vDt As TimeSpan = m_dtEnd - m_dtStart
			' 残り時間
			Dim remainTime As New TimeSpan(CType(vDt.Ticks * ((m_maximum - m_progressEnd) / (m_progressEnd - m_progressStart)), Long))
			
			' 表示単位
			'  日、時間、分、（5秒区切り）秒、1分未満は"もうすぐ"と表示
			If (remainTime.Days <> 0) Then
				' Only the largest nonzero component is shown, with the looked-up text used as the
				' format pattern, so 1 h 59 min shows as 1 hour.
				Return String.Format(Common.GetText("RemainingTime") & " : " & Common.GetText("Days"), remainTime.Days)
			ElseIf (remainTime.Hours <> 0) Then
				Return String.Format(Common.GetText("RemainingTime") & " : " & Common.GetText("Hours"), remainTime.Hours)
			ElseIf (remainTime.Minutes <> 0) Then
				Return String.Format(Common.GetText("RemainingTime") & " : " & Common.GetText("Minutes"), remainTime.Minutes)
			ElseIf (remainTime.Seconds <> 0) Then
				' Seconds round up to the next multiple of 5: 12 s shows 15, and an exact 15 s
				' shows 20.
				Return String.Format(Common.GetText("RemainingTime") & " : " & Common.GetText("Seconds"), (remainTime.Seconds - (remainTime.Seconds Mod 5)) + 5)
			Else
				Return Common.GetText("RemainingTime") & " : " & Common.GetText("OverSoon")
			End If
		End Get
	End Property
	
	Public ReadOnly Property Result() As Integer Implements IProcessStates.Result
		Get
			'1. 0:実行中
			'2. 1:処理正常終了
			'3. 2:中止ボタン押下による処理中止
			'4. 3:エラー発生による処理中止
			Return Common.GetIntValue(m_unitNo, "learningData.create.result")
		End Get
	End Property
	
	''' <summary>
	''' The first call that gets a usable rate fixes the start sample. Every later call in the
	''' same state moves only the end sample, so the estimate uses the average rate since that
	''' start; a change of state takes a new start sample. A rate of
	''' -1 is stored as -1, so a sample taken while no progress is readable is not kept as the
	''' start.
	''' </summary>
	Public Sub CalculateRemainTime() Implements IProcessStates.CalculateRemainTime
		' Reading the state once keeps the comparison and the stored m_stateStart in agreement,
		' even if counters move during the call.
		Dim state As IProcessStates.ProcessStateValue = Me.ProcessState
		If m_progressStart = - 1 Or state <> m_stateStart Then
			' 経過時間計算開始
			m_stateStart = state
			m_progressStart = Me.ProgressRate
			m_dtStart = Date.Now
			' Clearing the end sample keeps RemainingTime on its calculating text until the next
			' call in the same state.
			m_progressEnd = - 1
		Else
			' 経過時間計算終了
			m_progressEnd = Me.ProgressRate
			m_dtEnd = Date.Now
		End If
	End Sub
	
End Class

' 学習データ作成処理と同様
Partial Public Class OptimizationProcessManager : Inherits AbstractProcessManager
	Private m_unitNo As Integer = - 1
	Private m_mode As Integer = 0 '0:パラメータ調整, 1:一括測定
	
	Public Sub New(ByVal unitNo As Integer, ByVal mode As Integer)
		MyBase.New()
		m_unitNo = unitNo
		m_mode = mode
	End Sub
	
	''' <summary>
	''' Each call builds a fresh states object for the same unit and mode, so its timing samples
	''' start empty.
	''' </summary>
	Public Overrides Function CreateProcessStatus() As IProcessStates
		Return New OptimizationProcessStates(m_unitNo, m_mode)
	End Function
	
	Public Overrides Sub ExecuteCancel()
		' Only raises the unit's cancel flag; the states object then reports CANCELING_PROCESS
		' until the result reads 2.
		FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "settingOptimization.process.cancel", 1)
	End Sub
	
	Public Overrides Sub bgwProcess_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
		Dim bgw As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
		 '0:パラメータ調整, 1:一括測定
           If m_mode = 0 Then
               ' Mode 0 writes 0, and any other mode value writes 1.
               FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "SettingOptimization.BatchMeasureMode", 0)
           Else
               FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "SettingOptimization.BatchMeasureMode", 1)
           End If

		' Written after the mode, so the mode value is already set when the start flag is raised.
		FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "settingOptimization.process.start", 1)
		' Polls every 100 ms with no timeout, so the loop ends only on finish, cancel, or a
		' negative ErrorCode.
		While (Me.processState <> IProcessStates.ProcessStateValue.FINISH_PROCESS)
			If Me.IsCanceled Then
				' Setting e.Cancel marks the worker's completion as cancelled; the error exit
				' leaves it False.
				e.Cancel = True
				Exit While
			End If
			If Me.ErrorCode < 0 Then
				'エラー
				Exit While
			End If
			' Sampling before each report keeps the remaining-time estimate in step with the rate
			' being reported.
			Me.CalculateRemainTime()
			bgw.ReportProgress(Me.ProgressRate, Nothing)
			System.Threading.Thread.Sleep(100)
		End While
	End Sub
	
	Public Function IsCanceled() As Boolean
		' A canceling state does not count here, so the loop keeps polling until the result reads
		' 2.
		Return (Me.processState = IProcessStates.ProcessStateValue.CANCELED_PROCESS)
	End Function
End Class


Public Class OptimizationProcessStates : Implements IProcessStates
	Private m_unitNo As Integer = - 1
	Private m_minimum As Integer = 0
	Private m_maximum As Integer = 100
	Private m_progressStart As Double = - 1
	Private m_dtStart As Date = Nothing
	Private m_progressEnd As Double = - 1
	Private m_dtEnd As Date = Nothing
	
	''' <summary>
	''' Only the value 1 changes the text shown while executing.
	''' </summary>
	Private m_mode = 0 '0:パラメータ調整, 1:一括測定
	
	Public Sub New(ByVal unitNo As Integer, ByVal mode As Integer)
		m_unitNo = unitNo
		m_mode = mode
	End Sub
	
	Public ReadOnly Property ProcessState() As IProcessStates.ProcessStateValue Implements IProcessStates.ProcessState
		Get
			Dim value As Double = 0
			'計算が中止になった状態か？
			value = Common.GetIntValue(m_unitNo, "settingOptimization.process.result")
			If value = 2 Then
				' 2: 計算中止
				Return IProcessStates.ProcessStateValue.CANCELED_PROCESS
			End If
			
			'中止中の状態か？
			value = Common.GetIntValue(m_unitNo, "settingOptimization.process.cancel")
			If value = 1 Then
				Return IProcessStates.ProcessStateValue.CANCELING_PROCESS
			End If
			
			' Unlike the learning states, a single progress counter decides the phase: 0 to 99 is
			' executing, exactly 100 is finished, and anything else is not executing.
			value = Common.GetIntValue(m_unitNo, "settingOptimization.process.progress")
			If value >= m_minimum And value < m_maximum Then
				Return IProcessStates.ProcessStateValue.EXECUTE_PROCESS
			End If
			If value = m_maximum Then
				Return IProcessStates.ProcessStateValue.FINISH_PROCESS
			End If
			
			Return IProcessStates.ProcessStateValue.NOTEXECUTE_PROCESS
		End Get
	End Property
	
	Public ReadOnly Property ProcessStateText() As String Implements IProcessStates.ProcessStateText
		Get
			Dim value As String = "#ERROR"
			If Me.ProcessState = IProcessStates.ProcessStateValue.PREPARE_DATA Then
				value = Common.GetText("OptimizationPrepareData")
			ElseIf Me.ProcessState = IProcessStates.ProcessStateValue.EXECUTE_PROCESS Then
				If m_mode <> 1 Then
					value = Common.GetText("OptimizationExecuteProcess")
				Else
					value = Common.GetText("BatchMeasurementExecuteProcess")
				End If
			ElseIf Me.ProcessState = IProcessStates.ProcessStateValue.SAVE_RESULT Then
				value = Common.GetText("OptimizationSaveResult")
			ElseIf Me.ProcessState = IProcessStates.ProcessStateValue.FINISH_PROCESS Then
				value = Common.GetText("OptimizationSaveResult")
			ElseIf Me.ProcessState = IProcessStates.ProcessStateValue.CANCELING_PROCESS Then
				value = Common.GetText("OptimizationCanceling")
			ElseIf Me.ProcessState = IProcessStates.ProcessStateValue.CANCELED_PROCESS Then
				value = Common.GetText("OptimizationCanceled")
			End If
			Return value
		End Get
	End Property
	
	' 0.5が0.000000001のため対策
	Public ReadOnly Property ProgressRate() As Integer Implements IProcessStates.ProgressRate
		Get
			Dim value As Double = - 1
			' Every state but EXECUTE_PROCESS, FINISH_PROCESS included, yields -1.
			If Me.ProcessState = IProcessStates.ProcessStateValue.EXECUTE_PROCESS Then
				value = Common.GetIntValue(m_unitNo, "settingOptimization.process.progress")
			End If
			
			Return CType(System.Math.Round(value, 0, MidpointRounding.AwayFromZero), Integer)
		End Get
	End Property
	
	Public ReadOnly Property RemainingTime() As String Implements IProcessStates.RemainingTime
		Get
			' Uses the same guards, formula and display units as the learning estimate.
			If m_progressStart = - 1 Or m_progressEnd = - 1 Or (m_progressStart = m_progressEnd Or m_maximum = m_progressEnd Or m_dtStart = m_dtEnd) Then
				Return Common.GetText("RemainingTime") & " : " & Common.GetText("Calculating") ' 計算中
			End If
			Dim vDt As TimeSpan = m_dtEnd - m_dtStart
			Dim remainTime As New TimeSpan(CType(vDt.Ticks * ((m_maximum - m_progressEnd) / (m_progressEnd - m_progressStart)), Long)) ' 残り時間
			
			' 表示単位
			'  日、時間、分、（5秒区切り）秒、1分未満は"もうすぐ"と表示
			If remainTime.Days <> 0 Then
				Return String.Format(Common.GetText("RemainingTime") & " : " & Common.GetText("Days"), remainTime.Days)
			ElseIf remainTime.Hours <> 0 Then
				Return String.Format(Common.GetText("RemainingTime") & " : " & Common.GetText("Hours"), remainTime.Hours)
			ElseIf remainTime.Minutes <> 0 Then
				Return String.Format(Common.GetText("RemainingTime") & " : " & Common.GetText("Minutes"), remainTime.Minutes)
			ElseIf remainTime.Seconds <> 0 Then
				Return String.Format(Common.GetText("RemainingTime") & " : " & Common.GetText("Seconds"), remainTime.Seconds - (remainTime.Seconds Mod 5) + 5)
			Else
				Return Common.GetText("RemainingTime") & " : " & Common.GetText("OverSoon")
			End If
		End Get
	End Property
	
	Public ReadOnly Property Result() As Integer Implements IProcessStates.Result
		Get
			'1. 0:実行中
			'2. 1:処理正常終了
			'3. 2:中止ボタン押下による処理中止
			'4. 3:エラー発生による処理中止
			Return Common.GetIntValue(m_unitNo, "settingOptimization.process.result")
		End Get
	End Property
	
	''' <summary>
	''' Unlike the learning version, the start sample is fixed by the first call that yields a rate
	''' other than -1 and is never retaken on a state change; each later call only moves the end
	''' sample, which is never cleared.
	''' </summary>
	Public Sub CalculateRemainTime() Implements IProcessStates.CalculateRemainTime
		' 経過時間計算
		If m_progressStart = - 1 Then
			' 経過時間計算開始
			m_progressStart = Me.ProgressRate
			m_dtStart = Date.Now
		Else
			' 経過時間計算終了
			m_progressEnd = Me.ProgressRate
			m_dtEnd = Date.Now
		End If
	End Sub
	
End Class
