''' <summary>
''' Modal progress dialog that runs a caller's callback once per item, driven by Timer1 so the
''' window can paint between items. A constructor sets the Boolean or Integer callback mode, the
''' item count and one of four text sets. Load then loads the texts, sizes the progress bar and
''' starts the timer. Each tick stops the timer, calls the callback with a zero-based index, updates
''' the bar, and restarts the timer only while DialogResult is still None. Callers read the outcome
''' from DialogResult and ExitCode, and a single-item run shrinks the form and hides the bar and
''' Cancel button.
''' </summary>
Public Class SaveProgressForm

#Region "Delegate"
    Public Delegate Function CallProcess(ByVal Count As Integer) As Boolean
    Public Delegate Function CallProcessInt(ByVal Count As Integer) As Integer
    Public Delegate Sub ErrorProcess(ByVal Count As Integer)
#End Region

#Region "変数"

    ''' <summary>
    ''' Stays 0 on success or user Cancel; failure paths set it to -1, and callers read it after the
    ''' dialog closes.
    ''' </summary>
    Private m_ExitCode As Integer = 0
    ''' <summary>
    ''' 0 uses CallProc (Boolean) and 1 uses CallProcI (Integer); only the second constructor sets
    ''' 1.
    ''' </summary>
    Private CallProcMode As Integer = 0
    Private CallProc As CallProcess
    Private CallProcI As CallProcessInt
    ''' <summary>
    ''' Optional; it is called with the item index when a callback throws.
    ''' </summary>
    Private ErrorProc As ErrorProcess
    Private LoopMax As Integer = 0
    ''' <summary>
    ''' A 1-based item counter set to 1 in Load; the callback receives LoopCount - 1.
    ''' </summary>
    Private LoopCount As Integer = 0
    ''' <summary>
    ''' Counts items whose Integer callback returned -3. A nonzero count turns the final OK close
    ''' into an ExitCode of -1 with a message.
    ''' </summary>
    Private ErrorCount As Integer = 0
    ''' <summary>
    ''' Selects the text set in SetupMenuLabel: 0 Save, 1 SaveData, 2 Load, 3 Ethernet keys.
    ''' </summary>
    Private m_msgNo As Integer = 0

    ' テキスト定義
    Private m_strTitle As String
    Private m_strMsg1 As String
    Private m_strMsg2 As String
    Private m_strPrgTitle As String
    Private m_strErrMsg1 As String
    Private m_strErrMsg2 As String
    Private m_strErrMsg3 As String

#End Region

#Region "プロパティ"
    Public Property ExitCode() As Integer
        Get
            Return m_ExitCode
        End Get
        Set(ByVal value As Integer)
            m_ExitCode = value
        End Set
    End Property
#End Region

#Region "コンストラクタ"

    Public Sub New _
    (ByVal CProc As CallProcess, ByVal EProc As ErrorProcess, _
     ByVal Max As Integer, Optional ByVal MsgNo As Integer = 0)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        CallProc = CProc
        ErrorProc = EProc
        LoopMax = Max
        ' A MsgNo outside 0 to 3 falls back to text set 0.
        If MsgNo >= 0 And MsgNo <= 3 Then
            m_msgNo = MsgNo
        Else
            m_msgNo = 0
        End If

        ' 処理データ１つの場合
        If LoopMax = 1 Then
            Me.Height = 100
            prgSaveProgress.Visible = False
            btnCancel.Visible = False
        End If

    End Sub


    Public Sub New _
    (ByVal CProc As CallProcessInt, ByVal EProc As ErrorProcess, _
     ByVal Max As Integer, Optional ByVal MsgNo As Integer = 0)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        CallProcMode = 1
        ' Mode 1 makes Timer1_Tick call CallProcI and branch on its integer code.
        CallProcI = CProc
        ErrorProc = EProc
        LoopMax = Max
        If MsgNo >= 0 And MsgNo <= 3 Then
            m_msgNo = MsgNo
        Else
            m_msgNo = 0
        End If

        ' 処理データ１つの場合
        If LoopMax = 1 Then
            Me.Height = 100
            prgSaveProgress.Visible = False
            btnCancel.Visible = False
        End If

    End Sub

#End Region

#Region "イベント"
    ''' <summary>
    ''' Releases the text data that SetupMenuLabel opened during Load.
    ''' </summary>
    Private Sub SaveProgressForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' データクローズ
        Me.CloseTextData()
    End Sub


    Private Sub SaveProgressForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try

            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle

            ' メニューに使用するラベルを生成
            SetupMenuLabel()

            prgSaveProgress.Minimum = 0
            ' Maximum equals the item count, so the bar reaches its end when the last item
            ' succeeds with Value = LoopCount = LoopMax.
            prgSaveProgress.Maximum = LoopMax
            LoopCount = 1
            ErrorCount = 0

            ' タイマー開始
            Timer1.Enabled = True

        Catch ex As System.OutOfMemoryException

            ' On out-of-memory, the form reports it and closes with Cancel and an ExitCode of -1;
            ' any error inside this recovery is swallowed.
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                m_ExitCode = -1
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Me.Close()
            Catch exInner As Exception
            End Try

        End Try

    End Sub


    Private Function IsCallProc() As Boolean


        ' Returns True only when the delegate for the current mode is set. With a missing
        ' callback, the first tick closes the form with OK.
        If CallProcMode = 0 And CallProc Is Nothing = False Then
            Return True
        End If
        If CallProcMode = 1 And CallProcI Is Nothing = False Then
            Return True
        End If

        Return False

    End Function

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim msgStr01 As String
        Dim msgStr02 As String

        ' タイマー停止
        Timer1.Enabled = False

        ' Finish check, for example with LoopMax = 3: ticks with LoopCount 1, 2 and 3 call the
        ' callback with 0, 1 and 2, and the fourth tick sees 4 > 3 and closes.
        If LoopCount > LoopMax Or Not (IsCallProc()) Then

            ' エラーがない場合
            If ErrorCount = 0 Then
                ' Closes with OK and leaves ExitCode as it is; it can still be -1 if a callback
                ' threw earlier.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
                Exit Sub
            Else
                msgStr01 = m_strTitle                ' バックアップ保存
                ' Items that returned -3 still end with OK, but ExitCode becomes -1 after the
                ' message.
                msgStr02 = Me.GetText("ErrorIncompleteDeletion")        ' エラーメッセージ内容
                FZ_SharedClass.ShowMsg(msgStr01, msgStr02, ConfirmForm.BUTTON_TYPE.OK, False)
                m_ExitCode = -1
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
                Exit Sub
            End If

        Else
            'ExitCode 0     コール元に対して、正常終了を返す。
            '         1     コール元に対して、中断を返す。
            '         -1    コール元に対して、異常を返す。
            '         -2    コール元に対して、Read Onlyを返す。
            '         -3    コール元に対して、データコール、操作での無素データのエラーメッセージを返す。

            Try
                If CallProcMode = 0 Then
                    ' In Boolean mode, False shows the error text, sets ExitCode to -1 and closes
                    ' with Cancel.
                    If CallProc.Invoke(LoopCount - 1) = True Then
                        ' 正常終了
                        prgSaveProgress.Value = LoopCount
                    Else
                        msgStr01 = m_strTitle                ' バックアップ保存
                        msgStr02 = m_strErrMsg1 & vbCrLf & m_strErrMsg2
                        FZ_SharedClass.ShowMsg(msgStr01, msgStr02, ConfirmForm.BUTTON_TYPE.OK, False)
                        m_ExitCode = -1
                        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                        Me.Close()
                        Exit Sub
                    End If
                Else
                    ' Integer codes work as follows: 0 advances; -1 and -2 show an error and
                    ' cancel with an ExitCode of -1; 1 cancels with ExitCode untouched; -3 counts
                    ' an error and continues. Any other value neither moves the bar nor stops the
                    ' loop.
                    Select Case CallProcI.Invoke(LoopCount - 1)
                        Case 0
                            ' 正常終了
                            prgSaveProgress.Value = LoopCount
                        Case -1
                            ' 操作エラー
                            msgStr01 = m_strTitle                ' バックアップ保存
                            msgStr02 = m_strErrMsg1 & vbCrLf & m_strErrMsg2
                            FZ_SharedClass.ShowMsg(msgStr01, msgStr02, ConfirmForm.BUTTON_TYPE.OK, False)
                            m_ExitCode = -1
                            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                            Me.Close()
                            Exit Sub
                        Case 1
                            ' キャンセル要求
                            ' Timerは停止しているはずだが、処理中に入力イベントが入っている可能性があるので停止
                            Timer1.Enabled = False
                            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                            Me.Close()
                            Exit Sub
                        Case -2
                            ' ReadOnly時
                            msgStr01 = m_strTitle                ' バックアップ保存
                            msgStr02 = m_strErrMsg1 & vbCrLf & m_strErrMsg3
                            FZ_SharedClass.ShowMsg(msgStr01, msgStr02, ConfirmForm.BUTTON_TYPE.OK, False)
                            m_ExitCode = -1
                            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                            Me.Close()
                            Exit Sub
                        Case -3
                            ' 操作エラー（データが空のとき）
                            prgSaveProgress.Value = LoopCount
                            ErrorCount = ErrorCount + 1
                    End Select
                End If
            Catch ex As Exception
                ' An exception does not close the form. ErrorProc gets the failed index, ExitCode
                ' becomes -1, and the next tick moves on to the following item.
                If LoopCount > 0 And ErrorProc Is Nothing = False Then
                    ErrorProc.Invoke(LoopCount - 1)
                End If
                m_ExitCode = -1
            End Try

        End If

        LoopCount = LoopCount + 1
        ' A Cancel click handled while the callback ran leaves DialogResult set, so the timer
        ' stays off and the form closes.
        If Me.DialogResult = System.Windows.Forms.DialogResult.None Then
            Timer1.Enabled = True
        End If

    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' タイマー停止
        Timer1.Enabled = False
        ' Cancel leaves ExitCode as it is, so an earlier -1 from a thrown callback is kept.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "関数"
    ''' <summary>
    ''' Runs from Load, after the constructor has set m_msgNo and LoopMax, and opens the text data
    ''' that FormClosed later closes.
    ''' </summary>
    Friend Sub SetupMenuLabel()
        ' データオープン
        Me.OpenTextData("FZ-PanDA")

        Select Case m_msgNo
            Case 0
                m_strTitle = Me.GetText("SaveTitle")                ' バックアップ保存
                m_strMsg1 = Me.GetText("SaveProgressExplain1")      ' 保存中メッセージ内容
                m_strMsg2 = Me.GetText("SaveProgressExplain2")      ' 保存中メッセージ内容(複数データ)
                m_strErrMsg1 = Me.GetText("SaveErrorAccess4")       ' エラーメッセージ内容
                m_strErrMsg2 = Me.GetText("SaveErrorAccess5")       ' エラーメッセージ内容
                m_strErrMsg3 = Me.GetText("SaveErrorAccess8")       ' エラーメッセージ内容
                m_strPrgTitle = Me.GetText("SaveProgressTitle")     ' 進行状況画面タイトル
            Case 1
                m_strTitle = Me.GetText("SaveDataTitle")                    ' データ保存
                m_strMsg1 = Me.GetText("SaveDataExplain1")    ' 保存中メッセージ内容
                m_strMsg2 = Me.GetText("SaveDataExplain2")    ' 保存中メッセージ内容(複数データ)
                ' This set builds each error text from two entries and turns each ';' into a line
                ' break.
                m_strErrMsg1 = Me.GetText("SaveDataErrorAccess4") & _
                               Me.GetText("SaveDataErrorAccess5")     ' エラーメッセージ内容
                m_strErrMsg2 = Me.GetText("SaveDataErrorAccess6") & _
                               Me.GetText("SaveDataErrorAccess7")     ' エラーメッセージ内容
                m_strPrgTitle = Me.GetText("SaveDataProgressTitle")         ' 進行状況画面タイトル

                m_strErrMsg1 = m_strErrMsg1.Replace(";", vbCrLf)
                m_strErrMsg2 = m_strErrMsg2.Replace(";", vbCrLf)

            Case 2
                m_strTitle = Me.GetText("LoadTitle")                ' ロード
                m_strMsg1 = Me.GetText("LoadProgressExplain")       ' ロード中メッセージ内容
                m_strMsg2 = Me.GetText("LoadProgressExplain")       ' ロード中メッセージ内容(padd)
                m_strErrMsg1 = Me.GetText("LoadErrorRead1")         ' エラーメッセージ内容
                m_strErrMsg2 = Me.GetText("LoadErrorRead2")         ' エラーメッセージ内容
                m_strErrMsg3 = String.Empty                         ' エラーメッセージ内容
                m_strPrgTitle = Me.GetText("LoadProgressTitle")     ' 進行状況画面タイトル
            Case 3
                ' タイトル：転送
                m_strTitle = Me.GetText("EthernetTitle")                 ' Send
                m_strMsg1 = Me.GetText("EthernetProgressExplain")   ' sending Data ...(padd)
                m_strMsg2 = Me.GetText("EthernetProgressExplain")   ' sending Data ...(padd)
                m_strErrMsg1 = Me.GetText("EthernetError1")         ' Failed to send data.
                m_strErrMsg2 = Me.GetText("EthernetError1")         ' Failed to send data.
                m_strErrMsg3 = String.Empty
                m_strPrgTitle = Me.GetText("EthernetTitle")     ' Sending...
        End Select

        Me.Text = m_strPrgTitle

        ' データ処理件数
        If LoopMax = 1 Then
            lblMessage.Text = m_strMsg1
        Else
            lblMessage.Text = m_strMsg2
        End If

        btnCancel.Text = Me.GetText("MenuCancel")            ' キャンセルボタン

    End Sub


#End Region

End Class
