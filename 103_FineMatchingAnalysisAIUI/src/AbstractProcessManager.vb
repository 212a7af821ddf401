' Runs a long operation on a BackgroundWorker while a modal ProgressBarDialog shows its progress,
' then turns the dialog outcome and the status object's result code into a ProcessResult. A
' subclass supplies the status object, the worker body and the cancel action. ExecuteProcess
' creates the shared status object before the worker starts, progress reports refresh the dialog,
' completion closes it, and a cancel request from the dialog goes to ExecuteCancel.
' LearningProcessManager polls the status of learning-data creation for one unit.
Imports System.ComponentModel

Public MustInherit Class AbstractProcessManager

    Public Enum ProcessResult
        None ' まだ実行していない
        OK
        Cancel
        ERR ' コマンドエラー発生時
    End Enum

    WithEvents m_form As ProgressBarDialog
    WithEvents m_bgwProcess As New BackgroundWorker
    ''' <summary>
    ''' Created anew by each ExecuteProcess call and read by both the worker body, through the
    ''' protected properties, and the UI-side handlers.
    ''' </summary>
    Private m_processStates As IProcessStates = Nothing

    Public Sub New()
        m_bgwProcess.WorkerReportsProgress = True
        m_bgwProcess.WorkerSupportsCancellation = True
    End Sub

    MustOverride Function CreateProcessStatus() As IProcessStates
    MustOverride Sub ExecuteCancel()

    ' 継承しているクラス以外からはアクセス出来ないProperty
    Protected ReadOnly Property processState() As IProcessStates.ProcessStateValue
        Get
            Return m_processStates.ProcessState
        End Get
    End Property
    ' 同じく
    Protected ReadOnly Property ProgressRate() As Integer
        Get
            Return m_processStates.ProgressRate
        End Get
    End Property

    Public ReadOnly Property ErrorCode As Integer
        Get
            Return m_processStates.Result
        End Get
    End Property

    Protected Sub CalculateRemainTime()
        m_processStates.CalculateRemainTime()
    End Sub

    Public Function ExecuteProcess(ByVal form As ProgressBarDialog) As ProcessResult
        m_form = form
        ' The status object must exist before RunWorkerAsync, since DoWork reads it at once
        ' through processState and ErrorCode.
        m_processStates = CreateProcessStatus()
        m_bgwProcess.RunWorkerAsync()
        ' ShowDialog blocks here until bgwProcess_RunWorkerCompleted sets DialogResult and closes
        ' the form.
        Dim result As DialogResult = m_form.ShowDialog()
        If (result = DialogResult.Cancel) Then
            Return ProcessResult.Cancel
        End If
        If (result = DialogResult.Abort) Then
            Return ProcessResult.ERR
        End If
        ' QDKJタイムアウトはDialogResultOKになる。エラーコードを見る。
        If (m_processStates.Result >= 0) Then
            Return ProcessResult.OK
        Else
            Return ProcessResult.ERR
        End If
    End Function

    Private Sub NotifyForm()
        m_form.UpdateStatus(m_processStates)
    End Sub
    Private Sub bgwProcess_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs) Handles m_bgwProcess.ProgressChanged
        NotifyForm()
    End Sub
    Private Sub bgwProcess_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles m_bgwProcess.RunWorkerCompleted
        ' An exception thrown in DoWork maps to Abort and so to ERR, and e.Cancel set by DoWork
        ' maps to Cancel; a loop that simply exits, including on a negative error code, ends as OK
        ' and is judged afterwards by Result.
        If e.Error IsNot Nothing Then
            m_form.DialogResult = DialogResult.Abort
        ElseIf e.Cancelled Then
            m_form.DialogResult = DialogResult.Cancel
        Else
            m_form.DialogResult = DialogResult.OK
        End If
        m_form.Close()
    End Sub
    Public Sub ProgressBarDialog_ProcessCancel() Handles m_form.ProcessCancel
        ExecuteCancel()
    End Sub

    MustOverride Sub bgwProcess_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles m_bgwProcess.DoWork
End Class

Public Class LearningProcessManager
    Inherits AbstractProcessManager
    Private m_unitNo As Integer = -1

    Sub New(ByVal unitNo As Integer)
        m_unitNo = unitNo
    End Sub
    Public Overrides Function CreateProcessStatus() As IProcessStates
        Return New LearningProcessStates(m_unitNo)
    End Function

    Public Overrides Sub ExecuteCancel()
        ' Only writes a cancel request for the unit; the polling loop stops once the status
        ' reports CANCELED_PROCESS.
        FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "learningData.create.cancel", 1)
    End Sub

    Public Overloads Overrides Sub bgwProcess_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs)
        Dim worker As BackgroundWorker = DirectCast(sender, BackgroundWorker)

        FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "learningData.create.start", 1)
        Do While (processState <> IProcessStates.ProcessStateValue.FINISH_PROCESS)
            If (IsCanceled()) Then
                e.Cancel = True
                Exit Do
            End If
            ' Example: if the status reports -3, the loop exits without setting e.Cancel, the
            ' dialog closes with OK, and ExecuteProcess returns ERR because Result is below 0.
            If (ErrorCode < 0) Then
                Exit Do
            End If
            CalculateRemainTime()
            ' ProgressChanged is raised on the thread that called RunWorkerAsync, so NotifyForm
            ' updates the dialog there rather than on the worker thread.
            worker.ReportProgress(ProgressRate, Nothing)
            System.Threading.Thread.Sleep(100)

        Loop
    End Sub

    Function IsCanceled() As Boolean
        Return processState = IProcessStates.ProcessStateValue.CANCELED_PROCESS
    End Function

End Class
