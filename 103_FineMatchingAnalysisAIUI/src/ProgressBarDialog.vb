' Shows the state, percentage, bar and remaining time of a long-running process and lets the user
' ask to stop it. The caller sets the bar's range through Maximum and Minimum, then passes each
' new state to UpdateStatus; a negative rate hides the percentage, bar and remaining-time
' controls. Closing the window through the system close command first asks for confirmation. Only
' on Yes does it raise ProcessCancel and let the form close.
Imports TDM_Editor

Public Class ProgressBarDialog
    Inherits ProcItemForm.ProcItemForm

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

#Region "パラメータ定義"

    ''' <summary>
    ''' Bit values, so several update kinds can be combined with Or.
    ''' </summary>
    <Flags()> _
    Public Enum UpDateType
        State = &H1
        Progress = &H2
        RemainingTime = &H4
    End Enum

#End Region

#Region "イベント定義"

    ''' <summary>
    ''' 処理キャンセルイベントハンドラー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Delegate Sub ProcessCancelEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' 処理キャンセル
    ''' </summary>
    ''' <remarks></remarks>
    Public Event ProcessCancel As ProcessCancelEventHandler

#End Region

#Region "パブリックプロパティ"

    ''' <summary>
    ''' Passes straight through to the progress bar; UpdateStatus clamps each rate into this range.
    ''' </summary>
    Public Property Maximum() As Integer
        Get
            Return pgbProcess.Maximum
        End Get
        Set(ByVal value As Integer)
            pgbProcess.Maximum = value
        End Set
    End Property

    Public Property Minimum() As Integer
        Get
            Return pgbProcess.Minimum
        End Get
        Set(ByVal value As Integer)
            pgbProcess.Minimum = value
        End Set
    End Property

#End Region

#Region "パブリックメソッド"

#Region "オーバーライド"

    ''' <summary>
    ''' ウインドウプロシージャ
    ''' </summary>
    ''' <param name="m"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case &H112 ' WM_SYSCOMMAND
                ' Windows reserves the low four bits of the system command code, so they are
                ' masked off before comparing with the close command.
                If (m.WParam.ToInt64() And &HFFF0) = &HF060 Then ' SC_CLOSE
                    Dim title As String = Common.GetText("DialogTitleConfirm")
                    Dim message As String = Common.GetText("ProcessCancelDialogMessage")

                    Dim result As DialogResult = MessageDialog.ShowMessageDialog(Me, message, title, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

                    If result <> Windows.Forms.DialogResult.Yes Then
                        ' Returning without calling the base procedure swallows the close request,
                        ' so the window stays open.
                        Return
                    End If

                    ' Subscribers hear of the cancel before the base procedure below goes on to
                    ' close the form.
                    RaiseEvent ProcessCancel(Me, New EventArgs())

                End If
        End Select

        MyBase.WndProc(m)
    End Sub

#End Region

    ''' <summary>
    ''' 処理状態を送信する
    ''' </summary>
    ''' <param name="progressStates"></param>
    ''' <remarks></remarks>
    Public Sub UpdateStatus(ByVal progressStates As IProcessStates)
        ' 処理状態メッセージを表示する
        lblState.Text = progressStates.ProcessStateText

        ' 進捗率を表示する
        lblProgress.Visible = progressStates.ProgressRate >= 0
        If lblProgress.Visible = True Then
            ' The "Progress" text is used as a format string with the rate as its only argument.
            lblProgress.Text = String.Format(Common.GetText("Progress"), progressStates.ProgressRate)
        End If

        ' プログレスバーに進捗率を反映する
        Dim value As Integer = progressStates.ProgressRate
        ' ProgressBar.Value rejects values outside Minimum to Maximum, so the rate is clamped
        ' first; e.g. with a range of 0 to 100, a rate of 120 is set as 100.
        If pgbProcess.Maximum < value Then
            value = pgbProcess.Maximum
        End If
        If pgbProcess.Minimum > value Then
            value = pgbProcess.Minimum
        End If

        pgbProcess.Visible = progressStates.ProgressRate >= 0
        If pgbProcess.Visible = True Then
            pgbProcess.Value = value
        End If
        ' Forces an immediate repaint so the new value shows without waiting for the next paint
        ' message.
        pgbProcess.Refresh()

        ' 残り時間を表示する
        lblRemainingTime.Visible = progressStates.ProgressRate >= 0
        If lblRemainingTime.Visible = True Then
            lblRemainingTime.Text = progressStates.RemainingTime
        End If
    End Sub

#End Region

End Class
