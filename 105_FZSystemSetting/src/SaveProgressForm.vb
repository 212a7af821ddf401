''' <summary>
''' Runs a caller-supplied step callback once per timer tick while showing a progress bar, then
''' closes with a dialog result and exit code that describe the outcome. One constructor takes a
''' Boolean callback and the other an Integer status callback, and CallProcMode records which one
''' Timer1_Tick invokes. Load opens the text data, fills captions through SetupMenuLabel and starts
''' Timer1. Each tick stops the timer, runs step LoopCount - 1, advances the bar and restarts the
''' timer, so steps never overlap. Errors show a message, set ExitCode to -1 and close with Cancel,
''' and running out of steps closes with OK.
''' </summary>
Public Class SaveProgressForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' Step callback for mode 0; returning False aborts the run with a message built from the first
    ''' and second error texts.
    ''' </summary>
    Public Delegate Function CallProcess(ByVal Count As Integer) As Boolean
    ''' <summary>
    ''' Step callback for mode 1; Timer1_Tick treats 0 as success, -1 and -2 as errors with
    ''' different second message lines, and 1 as a silent stop. Any other value neither advances the
    ''' bar nor stops the run.
    ''' </summary>
    Public Delegate Function CallProcessInt(ByVal Count As Integer) As Integer
    ''' <summary>
    ''' Called with the zero-based step index when a step callback throws.
    ''' </summary>
    Public Delegate Sub ErrorProcess(ByVal Count As Integer)

    Private CallProc As CallProcess
    Private CallProcI As CallProcessInt
    Private ErrorProc As ErrorProcess

    ''' <summary>
    ''' Stays 0 unless an error path sets it to -1; a status-1 stop or a Cancel click leaves it
    ''' unchanged.
    ''' </summary>
    Private m_ExitCode As Integer = 0
    Private CallProcMode As Integer = 0

    Public Property ExitCode As Integer
        Get
            Return m_ExitCode
        End Get
        Set(ByVal value As Integer)
            m_ExitCode = value
        End Set
    End Property
    ''' <summary>
    ''' LoopMax is the step count; LoopCount is the one-based step about to run, and the callback
    ''' receives LoopCount - 1.
    ''' </summary>
    Private LoopMax As Integer = 0
    Private LoopCount As Integer = 0
    Private m_msgNo As Integer = 0

    Private m_strTitle As String
    Private m_strMsg1 As String
    Private m_strMsg2 As String
    Private m_strPrgTitle As String
    Private m_strErrMsg1 As String
    Private m_strErrMsg2 As String
    Private m_strErrMsg3 As String

    Public Sub New(ByVal CProc As CallProcess, ByVal EProc As ErrorProcess, ByVal Max As Integer, Optional ByVal MsgNo As Integer = 0)
        ' この呼び出しは Windows フォーム デザイナで必要です。
        Me.InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        CallProc = CProc
        ErrorProc = EProc
        LoopMax = Max
        ' Message set numbers outside 0 to 3 fall back to set 0, so SetupMenuLabel always matches
        ' one case.
        If (MsgNo >= 0 And MsgNo <= 3) Then
            m_msgNo = MsgNo
        Else
            m_msgNo = 0
        End If

        ' A single-step run gets a compact form with no progress bar and no Cancel button.
        If LoopMax = 1 Then
            Me.Height = 100
            prgSaveProgress.Visible = False
            btnCancel.Visible = False
        End If

    End Sub

    Public Sub New(ByVal CProc As CallProcessInt, ByVal EProc As ErrorProcess, ByVal Max As Integer, Optional ByVal MsgNo As Integer = 0)
        ' この呼び出しは Windows フォーム デザイナで必要です。
        Me.InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        CallProcMode = 1
        ' Mode 1 makes IsCallProc and Timer1_Tick use CallProcI instead of CallProc.
        CallProcI = CProc
        ErrorProc = EProc
        LoopMax = Max
        If (MsgNo >= 0 And MsgNo <= 3) Then
            m_msgNo = MsgNo
        Else
            m_msgNo = 0
        End If

        If LoopMax = 1 Then
            Me.Height = 100
            prgSaveProgress.Visible = False
            btnCancel.Visible = False
        End If

    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
        Handles Me.FormClosed
        ' Releases the text data opened in the Load handler.
        Me.CloseTextData()
    End Sub

    Private Sub SaveProgressForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Me.Load

        Try
            'フォームを開く前に必ず行う
            Me.OpenTextData("LORLANIA-SystemSetting")
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle

            SetupMenuLabel()

            prgSaveProgress.Minimum = 0
            ' The maximum equals the step count, so after step k succeeds the Value is k. For
            ' LoopMax = 3 the ticks run indices 0, 1 and 2, and the fourth tick closes with OK.
            prgSaveProgress.Maximum = LoopMax

            LoopCount = 1
            Timer1.Enabled = True

        Catch ex As OutOfMemoryException
            ' Only out-of-memory is handled here: it is reported and the form closes, and any
            ' failure while doing so is ignored.
            Try
                '例外が発生した時の処理
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch ex2 As Exception
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' True when the delegate matching the constructor used is set. A Nothing callback makes the
    ''' first tick close the form with OK without running any step.
    ''' </summary>
    Private Function IsCallProc() As Boolean
        If CallProcMode = 0 And Not (CallProc Is Nothing) Then
            Return True
        End If

        If CallProcMode = 1 And Not (CallProcI Is Nothing) Then
            Return True
        End If

        Return False
    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping the timer first keeps another tick from starting while a step callback is still
        ' running.
        Timer1.Enabled = False

        ' Normal exit, reached on the tick after the last step has run.
        If LoopCount > LoopMax Or IsCallProc() = False Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
            Exit Sub
        End If

        Try
            If (CallProcMode = 0) Then
                If CallProc(LoopCount - 1) = True Then
                    prgSaveProgress.Value = LoopCount
                Else
                    SharedClass.ShowMsg(m_strTitle, m_strErrMsg1 & vbNewLine & m_strErrMsg2, _
                                        ConfirmForm.BUTTON_TYPE.OK, False)
                    m_ExitCode = -1
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Me.Close()
                    Exit Sub
                End If
            Else
                Select Case CallProcI(LoopCount - 1)
                    Case 0
                        prgSaveProgress.Value = LoopCount
                    Case -1
                        SharedClass.ShowMsg(m_strTitle, m_strErrMsg1 & vbNewLine & m_strErrMsg2, _
                            ConfirmForm.BUTTON_TYPE.OK, False)
                        m_ExitCode = -1
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                        Me.Close()
                        Exit Sub
                    ' Quiet stop: no message is shown and ExitCode is left unchanged, although
                    ' DialogResult is Cancel.
                    Case 1
                        Timer1.Enabled = False
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                        Me.Close()
                        Exit Sub
                    ' Same as -1, except that the second line comes from the third error text.
                    Case -2
                        SharedClass.ShowMsg(m_strTitle, _
                            m_strErrMsg1 & vbNewLine & m_strErrMsg3, _
                            ConfirmForm.BUTTON_TYPE.OK, False)
                        m_ExitCode = -1
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                        Me.Close()
                        Exit Sub
                End Select
            End If

        Catch ex As Exception
            ' LoopCount is at least 1 here, so the index passed is the failed step. The run
            ' continues, so the form can still close with OK while ExitCode is -1.
            If LoopCount > 0 And Not (ErrorProc Is Nothing) Then
                ErrorProc(LoopCount - 1)
            End If
            m_ExitCode = -1

        End Try

        LoopCount = LoopCount + 1
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Disabling the timer before closing keeps any further step from running.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Timer1.Enabled = False
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads every caption from the text data, so it must run after OpenTextData in Load.
    ''' </summary>
    Friend Sub SetupMenuLabel()
        Select Case m_msgNo
            Case 0
                m_strTitle = GetText("SaveTitle")
                m_strMsg1 = GetText("SaveProgressExplain1")
                m_strMsg2 = GetText("SaveProgressExplain2")
                m_strErrMsg1 = GetText("SaveErrorAccess4")
                m_strErrMsg2 = GetText("SaveErrorAccess5")
                m_strErrMsg3 = GetText("SaveErrorAccess8")
                m_strPrgTitle = GetText("SaveProgressTitle")
            Case 1
                m_strTitle = GetText("SaveDataTitle")
                m_strMsg1 = GetText("SaveDataExplain1")
                m_strMsg2 = GetText("SaveDataExplain2")
                ' The data-save set joins two entries per error text, then turns semicolons into
                ' line breaks.
                m_strErrMsg1 = GetText("SaveDataErrorAccess4") & _
                                GetText("SaveDataErrorAccess5")
                m_strErrMsg2 = GetText("SaveDataErrorAccess6") & _
                                GetText("SaveDataErrorAccess7")
                m_strPrgTitle = GetText("SaveDataProgressTitle")
                m_strErrMsg1 = m_strErrMsg1.Replace(";", vbNewLine)
                m_strErrMsg2 = m_strErrMsg2.Replace(";", vbNewLine)
            Case 2
                m_strTitle = GetText("LoadTitle")
                m_strMsg1 = GetText("LoadProgressExplain")
                m_strMsg2 = GetText("LoadProgressExplain")
                m_strErrMsg1 = GetText("LoadErrorRead1")
                m_strErrMsg2 = GetText("LoadErrorRead2")
                m_strErrMsg3 = String.Empty
                m_strPrgTitle = GetText("LoadProgressTitle")
            Case 3
                m_strTitle = GetText("EthernetTitle")
                m_strMsg1 = GetText("EthernetProgressExplain")
                m_strMsg2 = GetText("EthernetProgressExplain")
                m_strErrMsg1 = GetText("EthernetError1")
                m_strErrMsg2 = GetText("EthernetError1")
                m_strErrMsg3 = String.Empty
                m_strPrgTitle = GetText("EthernetTitle")
        End Select

        Me.Text = m_strPrgTitle

        ' The single-step layout uses the first explanation, and the multi-step layout uses the
        ' second.
        If LoopMax = 1 Then
            Me.lblMessage.Text = m_strMsg1
        Else
            Me.lblMessage.Text = m_strMsg2
        End If
        Me.btnCancel.Text = GetText("MenuCancel")

    End Sub
End Class
