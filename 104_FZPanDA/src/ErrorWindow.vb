' Keeps a log of errors that stopped measurement in a list box, newest first, and opens a settings
' dialog for that list. ErrorProc turns an error kind into localized text using the text data
' opened at Load and closed at FormClosed. Clicking the settings label pauses measurement, shows
' ErrorWindow_setting beside the label with the list box passed in, and restarts measurement after
' the dialog closes.
Imports FZ_CustomControl

Public Class ErrorWindow
    Inherits FZ_PanDA_MDIBase

    Private Sub ErrorWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.OpenTextData("FZ-PanDA")
    End Sub
    ''' <summary>
    ''' エラー表示メッセージの処理
    ''' </summary>
    ''' <param name="errorKind"></param>
    ''' <remarks>表示メッセージをリストボックスに表示する</remarks>
    Public Overrides Sub ErrorProc(ByVal errorKind As FZ_PanDAForm.ErrorProc.ErrorKind)
        Dim buf As String = ""
        Dim lo_dttime As DateTime

        ' Each kind maps to one or more text keys joined without separators. Kinds without their
        ' own message, including both communication errors, fall back to the generic system-error
        ' text.
        Select Case errorKind
            Case FZ_PanDAForm.ErrorProc.ErrorKind.SAMPLEVIEW_ERROR           '検査停止(20)
                buf = GetText("OperationViewSampleError")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.SAMPLEVIEW_ERRORPLC        '検査停止(31)
                buf = GetText("OperationViewSampleErrorPLC")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.CAMERA_NOCONNECT           '検査停止(10)
                buf = GetText("ErrorCameraConnect1") + GetText("ErrorCameraConnect2") + GetText("ErrorCameraConnect3")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.PARALLEL_ERROR             '検査停止(30)
                buf = GetText("ErrorParallel")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.FAN_ERROR                  '検査停止(1)
                buf = GetText("ErrorFan")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.TIMEOVER_ERROR             '検査停止(3)
                buf = GetText("ErrorTime1") + GetText("ErrorTime2")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.CAMERA_DISCONNECT          '検査停止(11)
                buf = GetText("ErrorCameraChange1") + GetText("ErrorCameraChange2")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.DATALOAD_ERROR             '検査停止(40)
                buf = GetText("ErrorDataLoad1") + GetText("ErrorDataLoad2") + GetText("ErrorDataLoad3")
                ' Semicolons are stripped from some messages, here after all three parts are
                ' joined; the list line itself uses "; " to separate the timestamp from the
                ' message.
                buf = buf.Replace(";", "")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.DATASYNC_ERROR             '検査停止(41)
                buf = GetText("ErrorDataSync1") + GetText("ErrorDataSync2") + GetText("ErrorDataSync3")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.MULTI_CAMERA_NOCONNECT     '検査停止(12)
                ' Uses the same three texts as the single-camera connection error.
                buf = GetText("ErrorCameraConnect1") + GetText("ErrorCameraConnect2") + GetText("ErrorCameraConnect3")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.PARALLEL_CURRENT_ERROR     '検査停止(32)
                buf = GetText("ErrorParallelCurrent1") + GetText("ErrorParallelCurrent2") + GetText("ErrorParallelCurrent3")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.LIGHTBAR_ERROR             '検査停止(13)
                buf = GetText("ErrorLight")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.GID_ERROR                  '検査停止(42)
                buf = GetText("SwitchGroupError5")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.SWITCHACQGROUP_ERROR       '検査停止(43)
                buf = GetText("SwitchGroupError3").Replace(";", "")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.USB_ERROR                  '検査停止(2)
                buf = GetText("ErrorUsb").Replace(";", "")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.USBNOUSE_ERROR             '検査停止(45)
                buf = GetText("ErrorFailedExec8")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.NOFILE_ERROR               '検査停止(44)
                buf = GetText("ErrorFailedExec7")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.OVERLAY_ECEED_ERROR        '検査停止(4)
                buf = GetText("ErrorUwfOverlayExhausted").Replace(";", "")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.COMMUNICATION_ERROR        'FQの通信エラー
                buf = GetText("ErrorSystem")
            Case FZ_PanDAForm.ErrorProc.ErrorKind.METER_NOCONNECT            'メーター(板厚計)の通信エラー
                buf = GetText("ErrorSystem")
            Case Else
                buf = GetText("ErrorSystem")
        End Select


        lo_dttime = Date.Now
        ' Inserting at index 0 keeps the newest entry on top. The timestamp uses a fixed 24-hour
        ' pattern with a four-digit year.
        lbxError.Items.Insert(0, lo_dttime.ToString("yyyy/MM/dd HH:mm:ss") + "; " + buf)

        ' Caps the log at 100 lines by dropping from the bottom: with 101 items, index 100, the
        ' oldest, is removed, leaving indices 0 to 99.
        While lbxError.Items.Count > 100
            lbxError.Items.RemoveAt(100)
        End While

    End Sub
    Private Sub LabelSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelSetting.Click

        ' A nonzero result means measurement could not be paused; the dialog is then not shown,
        ' and MeasureStart is not called.
        If FZ_PanDAForm.FZ_PanDAForm.MeasureStop(0) <> 0 Then
            MessageDialog.Show(GetText("RemoteEdit"))
            Return
        End If

        Using frm As New ErrorWindow_setting(lbxError)
            frm.StartPosition = FormStartPosition.Manual
            ' The dialog starts at the point computed from the label, is moved 25 pixels right and
            ' 30 down, then is clamped inside the screen showing this window. On a screen whose
            ' right edge is 1920, a 300-wide dialog with a Left of 1800 becomes 1620.
            frm.Location = LabelSetting.PointToScreen(LabelSetting.Location)
            frm.Left += 25
            frm.Top += 30
            frm.Left = Math.Max(Screen.GetBounds(Me).Left, frm.Left)
            frm.Left = Math.Min(Screen.GetBounds(Me).Right - frm.Width, frm.Left)
            frm.Top = Math.Max(Screen.GetBounds(Me).Top, frm.Top)
            frm.Top = Math.Min(Screen.GetBounds(Me).Bottom - frm.Height, frm.Top)
            frm.ShowDialog()
        End Using

        ' Measurement resumes only after the modal dialog has closed, whatever the user chose in
        ' it.
        FZ_PanDAForm.FZ_PanDAForm.MeasureStart()
    End Sub

    Private Sub ErrorWindow_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Pairs with the OpenTextData in Load, ending the period in which ErrorProc can look up
        ' its texts.
        Me.CloseTextData()
    End Sub
End Class
