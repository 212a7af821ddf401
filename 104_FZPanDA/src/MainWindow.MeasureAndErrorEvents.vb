' Routes measurement, scene-change and error notifications from the main window to its visible MDI
' child forms, and turns error kinds into on-screen messages. ErrorProc drops quick repeats, looks
' up a per-kind display level through GetErrorState and forwards the error to the children. For
' levels 2 and 3 it also builds text in ShowMessageDlgCoreRAError and shows it in
' ChangeErrorDisplay. View-sample errors are not shown inline: they go on the shared
' errorKindQueue, which ThreadErrorProc polls and displays on its own loop. ErrorMask is set while
' TimerLockApp_Tick waits out a remote-operation lock, and it silences ErrorProc and the run-out
' output in MeasureInitProc.
Imports FZ_SharedClass
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm.FZ_PanDAForm
Imports FZ_PanDAForm.ErrorProc
Imports System.Threading
Imports FZ_CustomControl

Partial Public Class MainWindow
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''キュー件数チェック用のエラー種別
    ''キュー件数チェック用の発生時間

    'RAMディスクエラーメッセージ表示中フラグ

    ''エラーメッセージ出力キュー

    Private Sub SetMessageText()
        ' The main menu strip and the window context menu are both localized by the same recursive
        ' pass.
        SetMenuMessage(Me.MenuStripMain.Items)
        SetMenuMessage(Me.ContextMenuStripWindow.Items)
    End Sub

    ''' <summary>
    ''' Walks a menu tree depth first and replaces each caption of the form "#Key" with the text
    ''' GetText returns for "Key"; for example "#File" becomes GetText("File"). A bare "#" is left
    ''' as it is, because the length must exceed 1.
    ''' </summary>
    Private Sub SetMenuMessage(ByVal mainmenu As ToolStripItemCollection)
        For Each item As ToolStripItem In mainmenu
            Try
                ' Items that are not a ToolStripMenuItem, such as separators, make this cast
                ' throw; the catch then skips the item and the recursion below, so children of
                ' such items are never visited.
                Dim menu As ToolStripMenuItem = DirectCast(item, ToolStripMenuItem)
                If menu.Text.Length > 1 AndAlso menu.Text.Chars(0) = "#" Then
                    menu.Text = Me.GetText(menu.Text.Substring(1))
                End If
            Catch ex As Exception
                '握りつぶし
                Continue For
            End Try

            ' The recursion ends at items whose DropDownItems collection is empty.
            SetMenuMessage(DirectCast(item, ToolStripMenuItem).DropDownItems)
        Next
    End Sub

    ''' <summary>
    ''' Runs when a remote operation takes the lock. The window is hidden and a notice is shown
    ''' until LockMeasureStop succeeds; then the layout is restored and measurement resumes.
    ''' </summary>
    Private Sub TimerLockApp_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLockApp.Tick
        ' While the window is hidden, ErrorProc ignores errors and MeasureInitProc skips RunOut,
        ' until the mask is cleared further down.
        Me.ErrorMask = True

        'タイマーを止めておく
        Me.TimerLockApp.Enabled = False
        ' Reset on every tick, because it is read both inside the wait loop and when deciding the
        ' START-OFF event below.
        Me.CloseConnectMessage = False

        ' Loops until LockMeasureStop(0) returns 0. Every other return shows a return-error notice
        ' and tries again, so the handler does not return while the lock cannot be taken.
        While True
            Dim lineinfo As String = Me.GetRemoteWaitMessageLineNo(" Line ")
            If Not Me.CloseConnectMessage Then
                Me.Hide()
                MessageDialog.ShowCenterScreen(Me.GetText("RemoteLockLocal"), Me.GetText("RemoteOperation") & lineinfo, False)
            End If
            If FZ_PanDAForm.FZ_PanDAForm.LockMeasureStop(0) = 0 Then
                Exit While
            Else
                MessageDialog.ShowCenterScreen(Me.GetText("RemoteReturnError"), Me.GetText("RemoteOperation") & lineinfo, False)
            End If
        End While

        ' The current layout type is read first, because both the START-OFF decision and the
        ' scene-group recheck at the end depend on it.
        Dim currentSetting As New LayoutSetting(Me.LayoutNo)
        Dim currentType As LayoutType = CType(currentSetting.GetLayoutDataInt("Layout_Type", 0), LayoutType)

        'リモート操作用に取得したLayoutNo
        Dim Remoutputno As String = ""
        GetGlobalData("LayoutNoRemote_IoCommand", Remoutputno)

        'リモート操作用LayoutNoが設定されていればSTART-OFF設定を行う
        If Not String.IsNullOrEmpty(Remoutputno) Then
            ' The global value is expected to be integer text naming a layout number, and it is
            ' parsed only when it is not empty.
            Dim layoutsettingRemote As New LayoutSetting(Integer.Parse(Remoutputno))
            Dim layouttypeRemote As LayoutType = CType(layoutsettingRemote.GetLayoutDataInt("Layout_Type", 0), LayoutType)

            ' Option event &H200 is raised in two cases: the remote layout is not coexistence and
            ' no close-connect message was requested, or both the remote and the current layout
            ' are coexistence. For example, a remote coexistence layout with a non-coexistence
            ' current layout raises nothing.
            If (layouttypeRemote <> LayoutType.Coexistence AndAlso Not Me.CloseConnectMessage) _
                OrElse (layouttypeRemote = LayoutType.Coexistence AndAlso currentType = LayoutType.Coexistence) Then
                RaiseOptionEvent(&H200I, 0)
            End If
        End If

        'リモート操作前のウィンドウに
        Me.Show()

        'レイアウトリフレッシュ
        RefreshLayout(Me.LayoutNo, True)

        ' The mask is cleared before the lock is released, so errors that arrive once measurement
        ' is unlocked are handled normally.
        Me.ErrorMask = False

        'ロック解除
        UnlockMeasureStop()

        ' Children are re-initialised directly rather than through MeasureInitProc, so no run-out
        ' output or option event 509 is sent from here.
        For Each frm As FZ_PanDA_MDIBase In Me.MdiChildren
            If Not frm.Visible Then Continue For
            frm.MeasureInitProc()
        Next

        ' A pending invalid scene-group condition is rechecked after the remote session only
        ' outside coexistence layouts.
        If currentType <> LayoutType.Coexistence Then
            If Me.InvalidSceneGroupNoFlag Then
                LoadStorageSetting()

                ' The check needs three things: a save type other than 0, a redirect target other
                ' than "?", and a 0 result from IsExistDirectory. When all hold, the flag is
                ' cleared and the scene-group error is passed again to ChangeErrorDisplay, using
                ' the display level saved when the error was first dismissed.
                If Me.scgDataSaveType <> 0 AndAlso Me.redirectDestination <> "?" AndAlso IsExistDirectory(redirectDestination) = 0 Then
                    Me.InvalidSceneGroupNoFlag = False
                    ChangeErrorDisplay(ErrorKind.SceneGroupNo_InvalidEnvironment, "", Me.InvalidSceneGroupNo_errorDisplayStatus)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The empty-scene state is read once, so every visible child receives the same value.
    ''' </summary>
    Private Sub SceneChangeProc() Handles _SceneChangeProc.SceneChange
        ' 全ての子フォームに通知
        Dim emptyScene As Boolean = Me.IsEmptyScene
        For Each frm As FZ_PanDA_MDIBase In Me.MdiChildren
            If Not frm.Visible Then Continue For
            frm.SceneChangeProc(emptyScene)
        Next
    End Sub

    ''' <summary>
    ''' Forwards measurement initialisation to the visible children. It then outputs the layout's
    ''' run-out setting unless ErrorMask is set, and raises option event 509 when IsRemoteOperation
    ''' returns 0.
    ''' </summary>
    Private Sub MeasureInitProc() Handles _measureInit.MeasureInit
        ' 全ての子フォームに通知
        For Each frm As FZ_PanDA_MDIBase In Me.MdiChildren
            If Not frm.Visible Then Continue For
            frm.MeasureInitProc()
        Next

        If Not Me.ErrorMask Then
            RunOut("", LayoutProperty(Me.LayoutNo).Runout)
        End If

        If IsRemoteOperation() = 0 Then
            RaiseOptionEvent2(0, 509, 0)
        End If
    End Sub

    ''' <summary>
    ''' Hidden children are skipped, as in the other notification handlers.
    ''' </summary>
    Private Sub MeasureDispProc() Handles _measureDisp.MeasureDisp
        ' 全ての子フォームに通知
        For Each frm As FZ_PanDA_MDIBase In Me.MdiChildren
            If Not frm.Visible Then Continue For
            frm.MeasureDispProc()
        Next
    End Sub

    ''' <summary>
    ''' Entry point for raised errors. Repeats of the same kind within a second are dropped, and the
    ''' per-kind display level decides whether children are notified and whether a message is shown.
    ''' Layouts of type -3 get no message dialog.
    ''' </summary>
    Private Sub ErrorProc(ByVal kind As FZ_PanDAForm.ErrorProc.ErrorKind) Handles _errorProc.ErrorProc
        If Me.ErrorMask Then
            Exit Sub
        End If

        '直前のエラー発生状態が同じ場合、現在時間とのチェック後処理実行
        If (Me.preErrorProcErrorKind = kind And DateDiff(DateInterval.Second, Me.preErrorProcRaiseTime, Now) < 1) Then
            Exit Sub
        End If

        ' These hardware and system kinds are handled only in observe mode or when GetCoreRANo
        ' returns 0. Otherwise they return before the throttle state is updated.
        If kind = ErrorKind.SystemError _
            OrElse kind = ErrorKind.FanError _
            OrElse kind = ErrorKind.TimeOverError _
            OrElse kind = ErrorKind.UwfOverlayExhausted _
            OrElse kind = ErrorKind.CoreRAConnectionError Then

            If GetOperatingMode() <> OperatingMode.ObserveMode Then
                If GetCoreRANo() <> 0 Then
                    Exit Sub
                End If
            End If
        End If

        ' Recorded before any dialog opens, so a repeat raised within the next second is dropped
        ' by the check above, including one that arrives while a dialog is open.
        Me.preErrorProcErrorKind = kind
        Me.preErrorProcRaiseTime = Now

        ' Returns a level from "0" to "3"; see GetErrorState.
        Dim errorDisplayStatus As String = Me.GetErrorState(kind)

        Select Case errorDisplayStatus
            Case "0"         '表示しない
                Exit Sub

            Case "1"         'エラー表示
                ' Level "1" notifies the children and shows no message.
                For Each frm As FZ_PanDA_MDIBase In Me.MdiChildren
                    If Not frm.Visible Then
                        Continue For
                    End If
                    frm.ErrorProc(kind)
                Next

            ' Levels 2 and 3 notify the children and also show a message. Level 3 additionally
            ' calls ErrorOut after the message, either in ChangeErrorDisplay or in
            ' ThreadErrorProc.
            Case "2", "3"    'エラー表示　エラーメッセージ表示
                For Each frm As FZ_PanDA_MDIBase In Me.MdiChildren
                    If Not frm.Visible Then
                        Continue For
                    End If
                    frm.ErrorProc(kind)
                Next

                Dim currentSetting As New LayoutSetting(Me.LayoutNo)
                If currentSetting.GetLayoutDataInt("Layout_Type", 0) <> -3 Then
                    ShowMessageDlgCoreRAError(kind, errorDisplayStatus)
                End If
        End Select

        ' Stamped again after any dialog closes, so the one-second window counts from the end of a
        ' modal message rather than from the moment the error arrived.
        Me.preErrorProcErrorKind = kind
        Me.preErrorProcRaiseTime = Now
    End Sub

    ''' <summary>
    ''' Reads the "ErrorProc" system setting for the kind and returns its display level. The stored
    ''' value has the form "a,b" and its second field is used, so the default "1,2" gives "2".
    ''' </summary>
    Private Function GetErrorState(ByVal kind As FZ_PanDAForm.ErrorProc.ErrorKind) As String

        Const Category As String = "ErrorProc"

        ' For example, an ErrorKind whose value is 12 gives the key "ErrorKind00012".
        Dim keyName As String = "ErrorKind" & Integer.Parse(kind).ToString.PadLeft(5, "0")
        Dim retValue As String = ""
        Dim getValue As String = ""
        getValue = GetSystemDataStr(Category, keyName, "1,2")
        Try
            ' A value without a comma, or with the comma first such as ",2", gives "0".
            If (getValue.IndexOf(",") > 0) Then
                retValue = getValue.Split(",")(1)
            Else
                '表示設定なし
                retValue = "0"
            End If
            ' Exactly two fields are required, so "1,2,3" also gives "0".
            If (getValue.Split(",").Length <> 2) Then
                retValue = "0"
            End If

        Catch ex As Exception
            retValue = "0"
        End Try

        ' Level "1" is raised to "2" for every kind except ViewSampleError, ViewSampleErrorPLC and
        ' UwfOverlayExhausted, so only those three can stay at children-only display. For example,
        ' "0,1" stored for FanError returns "2".
        If retValue = "1" _
        AndAlso Not (kind = ErrorKind.ViewSampleError _
        Or kind = ErrorKind.ViewSampleErrorPLC _
        Or kind = ErrorKind.UwfOverlayExhausted) Then
            retValue = "2"
        End If

        ' Any other second field, for example "5" or "x", falls back to "0", so callers only ever
        ' see a level from "0" to "3".
        If Not (retValue = "0" _
        Or retValue = "1" _
        Or retValue = "2" _
        Or retValue = "3") Then
            retValue = "0"
        End If

        Return retValue

    End Function

    ''' <summary>
    ''' Background loop that drains the shared errorKindQueue and shows each entry as a cyclic
    ''' top-most message. It never returns, and it polls every 500 ms while the queue is empty.
    ''' </summary>
    Private Sub ThreadErrorProc()
        While True
            If MainWindow.errorKindQueue.Count > 0 Then
                Dim info As ErrorInfo = MainWindow.errorKindQueue.Dequeue

                '直前のエラー発生状態が同じ場合、現在時間とのチェック後処理実行
                If (Me.preErrorKind <> info.ErrorKind OrElse DateDiff(DateInterval.Second, Me.raiseTime, Now) > 1) Then

                    Select Case info.ErrorKind
                        Case ErrorKind.ViewSampleError,
                             ErrorKind.ViewSampleErrorPLC
                            ' View-sample messages are shown without stopping measurement.
                            MessageDialog_cyclicTopMost.Show(info.Message, info.Title, True)

                        Case ErrorKind.SystemError,
                             ErrorKind.FanError,
                             ErrorKind.CoreRAConnectionError,
                             ErrorKind.TimeOverError,
                             ErrorKind.UwfOverlayExhausted

                            ' For the system and hardware kinds, measurement is stopped before the
                            ' message and restarted after it. When MeasureStop returns non-zero
                            ' (the lock case), the message is shown without a restart.
                            If MeasureStop(0) = 0 Then
                                MessageDialog_cyclicTopMost.Show(info.Message, info.Title, True)
                                FZ_PanDAForm.FZ_PanDAForm.MeasureStart()
                            Else
                                'ロック中
                                MessageDialog_cyclicTopMost.Show(info.Message, info.Title, True)
                            End If
                    End Select

                    ' Level 3 entries call ErrorOut here, because ChangeErrorDisplay skips it for
                    ' the queued view-sample kinds.
                    If info.DisplayStatus = "3" Then
                        ErrorOut(String.Empty, -1)
                    End If

                    Me.preErrorKind = info.ErrorKind
                    Me.raiseTime = Now
                End If
            Else
                Thread.Sleep(500)
            End If
        End While
    End Sub

    ''' <summary>
    ''' Builds the message text for a kind from localized resources and passes it to
    ''' ChangeErrorDisplay. A ";" in some resources is turned into a line break, and kinds without
    ''' their own case use the system-error text.
    ''' </summary>
    Friend Sub ShowMessageDlgCoreRAError(ByVal kind As FZ_PanDAForm.ErrorProc.ErrorKind, ByVal errorDisplayStatus As String)
        Dim textError As String = ""

        Select Case kind
            Case ErrorKind.CoreRAConnectionError
                'USB切断エラー
                textError = Me.GetText("ErrorUsb").Replace(";", vbCrLf)
                ChangeErrorDisplay(kind, textError, errorDisplayStatus)
            Case ErrorKind.ViewSampleError
                textError = Me.GetText("OperationViewSampleError")
                ChangeErrorDisplay(kind, textError, errorDisplayStatus)
            Case ErrorKind.ViewSampleErrorPLC
                textError = Me.GetText("OperationViewSampleErrorPLC")
                ChangeErrorDisplay(kind, textError, errorDisplayStatus)
            Case ErrorKind.CameraConnectError
                'カメラ接続エラー
                textError = Me.GetText("ErrorCameraConnect1") & vbCrLf & Me.GetText("ErrorCameraConnect2") & vbCrLf & Me.GetText("ErrorCameraConnect3")
                ChangeErrorDisplay(kind, textError, errorDisplayStatus)
            Case ErrorKind.MainLightError
                'メインライト消灯
                textError = Me.GetText("ErrorLight")
                ChangeErrorDisplay(kind, textError, errorDisplayStatus)
            Case ErrorKind.ParallelCancel
                'パラレルモード中断
                textError = Me.GetText("ErrorParallel")
                ChangeErrorDisplay(kind, textError, errorDisplayStatus)
            Case ErrorKind.FanError
                'ファンエラー
                textError = Me.GetText("ErrorFan")
                ChangeErrorDisplay(kind, textError, errorDisplayStatus)
            Case ErrorKind.TimeOverError
                textError = Me.GetText("ErrorTime1") & vbCrLf & Me.GetText("ErrorTime2")
                ChangeErrorDisplay(kind, textError, errorDisplayStatus)
            Case ErrorKind.UwfOverlayExhausted
                textError = Me.GetText("ErrorUwfOverlayExhausted").Replace(";", vbCrLf)
                ChangeErrorDisplay(kind, textError, errorDisplayStatus)
            Case ErrorKind.CameraConnectError2
                'カメラ１，２を切り替えられない
                textError = Me.GetText("ErrorCameraChange1") & vbCrLf & Me.GetText("ErrorCameraChange2")
                ChangeErrorDisplay(kind, textError, errorDisplayStatus)
            Case ErrorKind.RAMDiskError
                textError = Me.GetText("ErrorDataSync1") & vbCrLf & Me.GetText("ErrorDataSync2") & vbCrLf & Me.GetText("ErrorDataSync3")
                ChangeErrorDisplay(kind, textError, errorDisplayStatus)
            Case ErrorKind.CameraConnectError_camPort
                textError = Me.GetText("ErrorCameraConnect1") & vbCrLf & Me.GetText("ErrorCameraConnect2") & vbCrLf & Me.GetText("ErrorCameraConnect3")
                ChangeErrorDisplay(kind, textError, errorDisplayStatus)
            Case ErrorKind.CameraCurrentError
                textError = Me.GetText("ErrorParallelCurrent1") & vbCrLf & Me.GetText("ErrorParallelCurrent2") & vbCrLf & Me.GetText("ErrorParallelCurrent3")
                ChangeErrorDisplay(kind, textError, errorDisplayStatus)
            Case ErrorKind.SystemError
                'システムエラー
                textError = Me.GetText("ErrorSystem")
                ChangeErrorDisplay(kind, textError, errorDisplayStatus)
            Case ErrorKind.SwitchGroup
                textError = Me.GetText("SwitchGroupError2").Replace(";", vbCrLf)
                ChangeErrorDisplay(kind, textError, errorDisplayStatus)
            Case ErrorKind.SceneGroupNo_InvalidEnvironment
                ' No text is needed, because this kind is shown in its own
                ' SceneGroupLoadErrorForm.
                textError = ""
                ChangeErrorDisplay(kind, textError, errorDisplayStatus)
            Case ErrorKind.SwitchGroup_Measuring
                textError = Me.GetText("SwitchGroupError3").Replace(";", vbCrLf)
                ChangeErrorDisplay(kind, textError, errorDisplayStatus)
            Case Else
                textError = Me.GetText("ErrorSystem")
                ChangeErrorDisplay(kind, textError, errorDisplayStatus)
        End Select

    End Sub

    ''' <summary>
    ''' Shows the message for levels "2" and "3" and stops and restarts measurement around it;
    ''' levels "0" and "1" return at once. Level "3" appends the error-clear text and ends with
    ''' ErrorOut for the kinds shown here.
    ''' </summary>
    Private Sub ChangeErrorDisplay(ByVal kind As FZ_PanDAForm.ErrorProc.ErrorKind, ByVal frmmessage As String, ByVal errorDisplayStatus As String)
        Dim keyName As String = "ErrorKind" & Integer.Parse(kind).ToString.PadLeft(5, "0")
        ' Static, so it persists across calls and is shared by nested calls made while a modal
        ' dialog is open.
        Static errormes As Boolean = False
        ' Only a call that finds no stop in progress may restart measurement at the end. An inner
        ' call that sees errormes already True leaves the restart to the outer call.
        Dim ownsMeasureStop As Boolean = Not errormes

        Dim dispText As String = ""
        Dim msgText As String = ""
        Dim msgTextErrorClear As String = ""

        If errorDisplayStatus = "3" Then
            ' Two line breaks separate the error-clear text from the message; the forms below
            ' receive it with the line breaks removed.
            msgTextErrorClear = vbCrLf & vbCrLf & Me.GetText("ErrorClear")
        End If

        Select Case errorDisplayStatus
            Case "0"        '表示しない
                'NOTE: 何もしない
                Exit Sub
            Case "1"        'エラー表示
                Exit Sub
            Case "2", "3"   'エラーメッセージ表示
                Dim Line As Integer
                ' The line number shown in messages is 0 in observe mode and the core RA number
                ' otherwise.
                If GetOperatingMode() = OperatingMode.ObserveMode Then
                    Line = 0
                Else
                    Line = GetCoreRANo()
                End If

                Select Case kind
                    Case ErrorKind.ViewSampleError,
                         ErrorKind.ViewSampleErrorPLC
                        'キュー件数チェック
                        If MainWindow.errorKindQueue.Count < 100 Then
                            MainWindow.errorKindQueue.Enqueue(New ErrorInfo With {.ErrorKind = kind,
                                                                                  .DisplayStatus = errorDisplayStatus,
                                                                                  .Message = frmmessage & msgTextErrorClear, .Title = Me.GetText("ErrorTitle"),
                                                                                  .Buttons = Windows.Forms.MessageBoxButtons.OK})
                        End If
                    Case ErrorKind.RAMDiskError
                        ' Only one RAM-disk message is open at a time. The call that set the flag
                        ' clears it at the end, while a call that returns here leaves it set.
                        If Me.FlgRAMDiskErrorMsg Then
                            Exit Sub
                        Else
                            Me.FlgRAMDiskErrorMsg = True
                        End If
                        MessageDialog.Show(Me, Me.GetText("Line") & Line.ToString & vbCrLf & frmmessage & msgTextErrorClear, Me.GetText("ErrorTitle"), Windows.Forms.MessageBoxButtons.OK, True)
                    Case ErrorKind.SceneGroupNo_InvalidEnvironment

                        ' Measurement is stopped only if no outer call has stopped it and
                        ' MeasureStop(0) returns 0. Otherwise errormes stays False and no restart
                        ' happens at the end.
                        If Not errormes AndAlso MeasureStop(0) = 0 Then
                            errormes = True
                        End If

                        Using frm As New SceneGroupLoadErrorForm
                            frm.textErrorClear = msgTextErrorClear.Replace(vbCrLf, "")
                            frm.Owner = Me

                            Dim result As DialogResult = frm.ShowDialog()
                            ' OK clears the invalid-scene-group flag and Abort starts
                            ' TimerCloseApp. Any other result keeps the flag and stores this
                            ' display level, so TimerLockApp_Tick can pass it back here after
                            ' remote operation.
                            If result = Windows.Forms.DialogResult.OK Then
                                Me.InvalidSceneGroupNoFlag = False
                            ElseIf result = Windows.Forms.DialogResult.Abort Then
                                Me.TimerCloseApp.Enabled = True
                            Else
                                Me.InvalidSceneGroupNoFlag = True
                                Me.InvalidSceneGroupNo_errorDisplayStatus = errorDisplayStatus
                            End If

                            frm.Dispose()
                        End Using
                    Case ErrorKind.ChangeScene

                        If Not errormes AndAlso MeasureStop(0) = 0 Then
                            errormes = True
                        End If

                        Dim result As DialogResult = MessageDialog.Show(Me, Me.GetText("ErrorFailedExec8"), Me.GetText("ErrorTitle"), Windows.Forms.MessageBoxButtons.OK, True)
                        If result = Windows.Forms.DialogResult.OK Then
                            Using frm As New SceneCreateForm
                                frm.textErrorClear = msgTextErrorClear.Replace(vbCrLf, "")
                                frm.Owner = Me
                                ' The scene-create form opens in its initial mode; confirming it
                                ' switches to the scene it returns.
                                frm.isInit = True

                                result = frm.ShowDialog()
                                If result = Windows.Forms.DialogResult.OK Then
                                    ChangeScene(frm.SceneNo)
                                End If
                                frm.Dispose()
                            End Using
                        End If

                    Case ErrorKind.SwitchGroupFailed

                        If Not errormes AndAlso MeasureStop(0) = 0 Then
                            errormes = True
                        End If

                        MessageDialog.Show(Me, Me.GetText("ErrorFailedExec7"), Me.GetText("ErrorTitle"), Windows.Forms.MessageBoxButtons.OK, True)

                    Case ErrorKind.CameraConnectError

                        If Not errormes AndAlso MeasureStop(0) = 0 Then
                            errormes = True
                        End If

                        Using frm As New CameraConnectErrorForm
                            frm.Text = GetText("ErrorTitle")
                            frm.ErrorMessage = Me.GetText("Line") & Line.ToString & vbCrLf & frmmessage & msgTextErrorClear
                            frm.Owner = Me
                            Dim ret As DialogResult = frm.ShowDialog()
                        End Using
                    Case Else
                        If Not errormes AndAlso MeasureStop(0) = 0 Then
                            errormes = True
                        End If

                        MessageDialog.Show(Me, Me.GetText("Line") & Line.ToString & vbCrLf & frmmessage & msgTextErrorClear, Me.GetText("ErrorTitle"), Windows.Forms.MessageBoxButtons.OK, True)

                End Select
        End Select

        ' The queued view-sample kinds get their ErrorOut in ThreadErrorProc instead.
        If Not (kind = ErrorKind.ViewSampleError _
                Or kind = ErrorKind.ViewSampleErrorPLC) Then
            If errorDisplayStatus = "3" Then
                ErrorOut(String.Empty, -1)
            End If
        End If

        If kind = ErrorKind.RAMDiskError Then
            Me.FlgRAMDiskErrorMsg = False
        End If

        ' Restarts measurement only when this call made the stop. For example, when a
        ' SwitchGroupFailed call stops measurement and a CameraConnectError call nests inside it,
        ' only the outer call restarts after its dialog closes.
        If errormes AndAlso ownsMeasureStop Then
            FZ_PanDAForm.FZ_PanDAForm.MeasureStart()
            errormes = False
        End If

    End Sub

    ''' <summary>
    ''' 初期状態レイアウトの判定
    ''' </summary>
    ''' <param name="_layoutno">レイアウトNO</param>
    ''' <returns>初期状態ならTrue</returns>
    Public Shared Function isNullLayout(ByVal _layoutno As Integer) As Boolean
        ' Reports whether a layout still looks unconfigured. A disabled layout returns False;
        ' otherwise an empty "LayoutSetting_0", or one with fewer than seven backslash-separated
        ' fields, returns True.
        Dim setting As New LayoutSetting(_layoutno)

        Dim state As LayoutState = CType(setting.GetLayoutDataInt("Layout_State", -2), LayoutState)
        If state = LayoutState.Disabled Then
            Return False
        End If

        Dim layoutSetting_0 As String = setting.GetLayoutDataStr("LayoutSetting_0", "")
        If layoutSetting_0 = "" Then
            Return True
        End If
        ' For example, "a\b\c" splits into three fields and so counts as initial.
        If layoutSetting_0.Split("\".ToCharArray).Length < 7 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Shows a form modally with no taskbar entry, no control box and no minimize or maximize
    ''' buttons, and returns its dialog result.
    ''' </summary>
    Public Shared Function FJ_ShowDialog(ByVal frm As Windows.Forms.Form) As DialogResult
        frm.ShowInTaskbar = False
        frm.MinimizeBox = False
        frm.MaximizeBox = False
        frm.ControlBox = False
        Return frm.ShowDialog
    End Function

End Class
