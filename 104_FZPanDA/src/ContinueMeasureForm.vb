' Shows a small window with a stop button while measurements repeat on a background thread, and
' closes it when the run ends. Loading the window starts the thread, which calls the _contmeas
' delegate on each pass. When MonitorJudge is nonzero and the total judgement differs from it, the
' thread shows a JudgeMonitorForm on the UI thread and may move the measured file to another
' folder. The run ends when the delegate returns nonzero, the stop button clears continuemeas, the
' dialog says not to continue, or a move fails. The Done event then closes the window on the UI
' thread, so _owner and _contmeas must be set before the window loads.
Imports FZ_CustomControl

Public Class ContinueMeasureForm
    Inherits FZ_PanDAForm.FZ_PanDAForm
    Public Delegate Function ContinueMeasure() As Integer
    Public Delegate Function FJ_ShowDialogDelegate(ByVal frm As Form) As DialogResult

    Public _owner As MeasureWindow
    ''' <summary>
    ''' Cleared by the stop button or by Done. The measuring loop reads it only after finishing a
    ''' pass, so a stop takes effect once the current measurement and any dialog have returned.
    ''' </summary>
    Private continuemeas As Boolean = True
    ''' <summary>
    ''' Zero turns judgement monitoring off; otherwise the dialog appears for every pass whose total
    ''' judgement is not equal to this value.
    ''' </summary>
    Public MonitorJudge As Integer = 0
    Public _contmeas As ContinueMeasure
    Public isLoggingImage As Boolean = False
    ''' <summary>
    ''' Counts moves whose source still existed after removal; Done shows one warning if it is above
    ''' zero.
    ''' </summary>
    Private errorCount As Integer = 0

    Private Sub RunningMeasureForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tracks whether the text data is open, so the out-of-memory handler closes it only when
        ' needed.
        Dim isOpen As Boolean = False
        Try

            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Me.OpenTextData("FZ-PanDA")
            isOpen = True
            Button1.Text = GetText("StopContMesure")
            Me.CloseTextData()
            isOpen = False
            ' Subscribing before the thread starts ensures the Done raised at the end of the run
            ' is not missed.
            AddHandler Done, AddressOf ContinuousMeasure_Done
            RunningMeasure()
        Catch ex As OutOfMemoryException
            Try
                If isOpen Then
                    Me.CloseTextData()
                    isOpen = False
                End If
                SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' 停止ボタンを押した時の処理
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">イベントの引数</param>
    ''' <remarks>連続計測を中止する</remarks>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        continuemeas = False
    End Sub
    Private Sub ContinuousMeasure_Done()
        ' Raised on the measuring thread: the window is closed on its own thread.
        If Me.InvokeRequired Then
            Me.BeginInvoke(New MethodInvoker(AddressOf ContinuousMeasure_Done))
            Exit Sub
        End If
        continuemeas = False
        Me.Close()
        ' errorCount changes only on the measuring thread, which has left its loop before raising
        ' Done, so the count is final here.
        If errorCount > 0 Then
            Me.OpenTextData("FZ-PanDA")
            MessageDialog.Show(_owner, GetText("ErrorIncompleteDeletion"), GetText("JudgeMonitorBtn1"), False)
            Me.CloseTextData()
        End If
    End Sub
    Private Sub RunningMeasure()
        ' When no move destination is known yet, the folder of the current file becomes the
        ' default; a path that GetDirectoryName rejects leaves it empty.
        If _owner.MoveFolder = "" Then
            Try
                _owner.MoveFolder = IO.Path.GetDirectoryName(_owner.LabelFileName.Text)
            Catch
            End Try
        End If

        Dim Thread1 As New Threading.Thread(AddressOf ContinuousMeasure)
        Thread1.IsBackground = True
        Thread1.Start()
    End Sub
    ''' <summary>
    ''' Creates toDir, then copies each entry listed in fromDir into it. Returns 0 on full success,
    ''' and -1 if any copy failed or anything threw; a failed copy does not stop the remaining ones.
    ''' </summary>
    Private Function _CopyDirectory(ByVal fromDir As String, ByVal toDir As String) As Integer
        Dim result As Integer = 0
        Try
            Dim files() As String = Nothing
            FZ_FormBase.FZ_FormBase.CreateDirectory(toDir)
            FZ_FormBase.FZ_FormBase.GetFileList(IO.Path.Combine(fromDir, "*.*"), 1, files)
            For Each item As String In files
                ' Only the text before the first backslash of each listed entry is used as the
                ' name to copy.
                Dim file As String = item.Split("\")(0)
                If FZ_FormBase.FZ_FormBase.CopyFile(IO.Path.Combine(fromDir, file), IO.Path.Combine(toDir, file)) <> 0 Then
                    result = -1
                End If
            Next
        Catch
            Return -1
        End Try
        Return result
    End Function
    Public Event Done()
    Public Sub ContinuousMeasure()
        Dim folder As String
        Dim execode As Integer

        Do
            ' Read before measuring, so the dialog and the move act on the file name the label
            ' held when this pass began.
            folder = _owner.LabelFileName.Text
            execode = _contmeas.Invoke()
            ' An Integer used as a condition is true when nonzero, so a MonitorJudge of 0 skips
            ' all judgement checks.
            If MonitorJudge Then
                Dim judge As Integer = FZ_FormBase.FZ_FormBase.GetTotalJudge
                If judge <> MonitorJudge Then
                    ' With no file name there is nothing to show or move, so the run ends.
                    If String.IsNullOrEmpty(folder) Then Exit Do
                    Using frm As New JudgeMonitorForm(IIf(isLoggingImage, "!", "") + folder, judge)
                        frm.MovePath = _owner.MoveFolder
                        frm.Owner = Me
                        ' Invoke runs the modal dialog on the UI thread and blocks this thread
                        ' until the user closes it.
                        Me.Invoke(New FJ_ShowDialogDelegate(AddressOf MainWindow.FJ_ShowDialog), frm)
                        If frm.MoveImage Then
                            Try
                                _owner.MoveFolder = frm.MovePath
                                ' Paths with these extensions, compared in lower case, are moved
                                ' as directories and all others as single files; for example
                                ' C:\data\a.JFZ lowers to .jfz and takes the directory branch.
                                Dim patent() As String = {".bfz", ".jfz", ".pfz"}
                                If patent.Contains(IO.Path.GetExtension(folder).ToLower) Then
                                    If 0 <> _CopyDirectory(folder, frm.MoveFileName) Then Throw New Exception
                                    If 0 <> FZ_FormBase.FZ_FormBase.RemoveFile(folder) Then Throw New Exception
                                    ' A source that still exists after RemoveFile reported success
                                    ' is only counted, not treated as a failure, so the run
                                    ' continues.
                                    If FZ_FormBase.FZ_FormBase.IsExistDirectory(folder) Then
                                        errorCount += 1
                                    End If
                                Else
                                    If 0 <> FZ_FormBase.FZ_FormBase.CopyFile(folder, frm.MoveFileName) Then Throw New Exception
                                    If 0 <> FZ_FormBase.FZ_FormBase.RemoveFile(folder) Then Throw New Exception
                                    If FZ_FormBase.FZ_FormBase.IsExistFile(folder) Then
                                        errorCount += 1
                                    End If
                                End If
                            Catch
                                ' Any failed copy or removal ends the run after this message.
                                Me.OpenTextData("FZ-PanDA")
                                ' Like the judgement dialog, the message is shown on the UI thread.
                                Me.Invoke(New MethodInvoker(Sub() MessageDialog.Show(GetText("ErrorFailedExec3"), GetText("JudgeMonitorBtn1"))))
                                Me.CloseTextData()
                                Exit Do
                            End Try
                        End If

                        If Not frm.ProcContinue Then Exit Do
                    End Using
                End If
            End If

        Loop While execode = 0 AndAlso continuemeas

        ' Raised on the measuring thread however the loop ends, including the early exits.
        RaiseEvent Done()

    End Sub

End Class
