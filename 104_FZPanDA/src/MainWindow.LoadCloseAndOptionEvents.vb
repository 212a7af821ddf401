' Partial main form of the program: it starts up, closes, and reacts to option events. Which
' branch runs depends on IsRemoteOperation(), where 0 is a local session and 1 is a remote one.
' OnLoad picks the start layout from system data, builds the measure, scene, option and error
' handlers, and sets loadComplete. OptionEventProc later relies on that flag. The global key
' LayoutNoLocal_IoCommand links the two modes: a local session writes its layout number there, and
' a remote session reads it on load. A background thread polls showOutOfMemoryWarning, which event
' 765 sets.
Option Explicit On

Imports System.Threading
Partial Public Class MainWindow
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ' MODIFIED (2016/03/02)

    Public ReadOnly Property MdiChildren() As System.Windows.Forms.Control.ControlCollection
        Get
            ' Returns a clone of the layout panel's controls rather than the live collection, so
            ' the loops over it here are not disturbed when children are added or removed during
            ' the loop.
            Return CType(CType(pnlLayout.Controls, ICloneable).Clone(), System.Windows.Forms.Control.ControlCollection)
        End Get
    End Property

    Public ReadOnly Property LayoutPanels() As System.Windows.Forms.Control.ControlCollection
        Get
            'レイアウトパネルのコレクション返す
            Return CType(CType(pnlLayout.Controls, ICloneable).Clone(), System.Windows.Forms.Control.ControlCollection)
        End Get
    End Property

    ''' <summary>
    ''' Shared by every MainWindow instance, not held per form.
    ''' </summary>
    Private Shared errorKindQueue As New Queue(Of ErrorInfo)
    Private Shared m_LocalCoreRAPath As String = String.Empty

    '20161031：改修：パンダフォルダ

    Private WithEvents _measureInit As FZ_PanDAForm.MeasureInit
    ''' <summary>
    ''' WithEvents lets the Handles clauses bind to these handlers. For _OptionEvent,
    ''' OptionEventProc only receives events once OnLoad has created the object.
    ''' </summary>
    Private WithEvents _measureDisp As FZ_PanDAForm.MeasureDisp
    Private WithEvents _errorProc As FZ_PanDAForm.ErrorProc
    Private WithEvents _SceneChangeProc As FZ_PanDAForm.SceneChange
    Private WithEvents _OptionEvent As FZ_PanDAForm.OptionEvent

    'NO.8:新規No.8

    '[NO.42]


    Public Property GridSize() As Integer
        Get
            ' Read from the PanDA section of system data. The default is 8 when no value is
            ' stored.
            Return GetSystemDataInt("PanDA", "MainWnd_GridSize", 8)
        End Get
        Set(ByVal value As Integer)
            ' Stored as text, so a setting of 16 is written as "16".
            SetSystemData("PanDA", "MainWnd_GridSize", CStr(value))
        End Set
    End Property

    Public Property SnapToGrid() As Boolean
        Get
            ' CStr stores the flag as "True" or "False", and GetSystemDataBool reads it back with
            ' False as the default.
            Return GetSystemDataBool("PanDA", "MainWnd_SnapToGrid", False)
        End Get
        Set(ByVal value As Boolean)
            SetSystemData("PanDA", "MainWnd_SnapToGrid", CStr(value))
        End Set
    End Property

    Public Property Maximize() As Boolean
        Get
            Return maxim
        End Get
        Set(ByVal value As Boolean)
            ' Clearing the flag puts the normal sizable border back. Setting it to True changes no
            ' border here.
            maxim = value
            If Not maxim Then
                SetFormBorderStyle(System.Windows.Forms.FormBorderStyle.Sizable)
            End If
        End Set
    End Property

    Public Property Locked() As Boolean
        Get
            Return lock
        End Get
        Set(ByVal value As Boolean)
            lock = value
        End Set
    End Property

    Public Property NoTitleBar() As Boolean
        Get
            Return _noTitleBar
        End Get
        Set(ByVal value As Boolean)
            ' While maximized, the flag goes through SetFullScreen so the full-screen state is
            ' rebuilt. Otherwise only the stored field changes.
            If maxim Then
                SetFullScreen(maxim, value)
            Else
                _noTitleBar = value
            End If
        End Set
    End Property

    Public Property DisableMacro() As Boolean
        Get
            Return _disableMacro
        End Get
        Set(ByVal value As Boolean)
            _disableMacro = value
        End Set
    End Property

    Public ReadOnly Property GetLayoutNo() As Integer
        Get
            Return LayoutNo
        End Get
    End Property

    Private Sub MainWindow_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing is never cancelled at this stage. The checks that can stop the close are in
        ' MainWindow_FormClosing.
        e.Cancel = False
    End Sub

    Private Sub MainWindow_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed

        'リモートの時はセッション終了
        If IsRemoteOperation() = 1 Then
            ' While errors are masked, event 257 is not raised, so the end of the remote session
            ' goes out without a wait message.
            If ErrorMask = False Then
                RaiseOptionEvent(257, 0)
            End If
            ' Clears the remote layout key so no stale layout number is left behind after the
            ' session.
            SetGlobalData("LayoutNoRemote_IoCommand", "")
        End If
        '20161020：メモリリーク修正
        CloseTextData()
    End Sub

    Private Sub MainWindow_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' An open layout editor blocks closing. Each ";" in the message text becomes a line break.
        If EditorExists() = True Then
            FZ_CustomControl.MessageDialog.Show(GetText("MessageErrorLayoutEditModeClosing").Replace(";", vbCrLf), GetText("ErrorTitle"))
            e.Cancel = True
            Exit Sub
        End If

        '計測器を解放する
        If IsRemoteOperation() = 0 Then

            ' Only local sessions stop measurement on close. A nonzero result keeps the form open
            ' and shows a message.
            If MeasureStop(0) <> 0 Then
                FZ_CustomControl.MessageDialog.Show(GetText("RemoteEdit"))
                e.Cancel = True
            End If
        End If
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        Dim errorthread As Thread
        Dim MemoryThread As Thread
        Try

            ' #736【Panda】【SystemExpress】【強制終了】エラーが発生していないのにメッセージ表示される
            errorthread = New Thread(AddressOf ThreadErrorProc)
            ' Background threads do not keep the process alive once the form has closed.
            errorthread.IsBackground = True
            errorthread.Start()

            'MODIFIED (2016/06/08)
            MemoryThread = New Thread(AddressOf DisplayOutOfMemoryWarning)
            'MODIFIED END
            MemoryThread.IsBackground = True
            ' Runs DisplayOutOfMemoryWarning, which loops for the whole life of the process.
            MemoryThread.Start()

            'カスタムダイアログ起動用にプロセス名を設定する
            MenuUserDialogToolToolStripMenuItem.Name = "MenuCustomDialog.exe"

            ' Keeps Windows from swapping a slow-to-respond window for a ghost window during long
            ' operations.
            DisableProcessWindowsGhosting()

            Dim strWork As String
            If IsRemoteOperation() = 0 Then
                ' Local sessions run the base OnLoad first. Remote sessions run it only near the
                ' end, after the layout is set up.
                MyBase.OnLoad(e)
                SetGlobalData("ImageWindowSubNoMax_IoCommand", "100")
                SetGlobalData("ImageWindowOrigin_IoCommand", "0,0")
            End If

            Call SetMessageText()
            ' Load and save dialogs both start in the same default folder.
            fileLoadPath = GetDefaultPath()
            fileSavePath = GetDefaultPath()
            Call MakeToolMenu(ExToolToolStripMenuItem)

            strWork = ""
            If IsRemoteOperation() = 0 Then

                '        504:新規No.8
                If GetOperatingMode() = OperatingMode.NonStopStorage2 And GetCoreRANo() = 1 Then
                    LayoutNo = GetSystemDataInt("PanDA", "initialNonStopLayoutNo", 0)
                Else

                LayoutNo = GetSystemDataInt("PanDA", "initialLayoutNo", 0)
                End If

                '20161020;標準機能[非ストップ再生]
            Else

                '        504:新規No.8
                If GetOperatingMode() = OperatingMode.NonStopStorage2 And GetCoreRANo() = 1 Then
                    LayoutNo = GetSystemDataInt("PanDA", "initialNonStopLayoutNo", 0)
                Else
                    LayoutNo = GetSystemDataInt("PanDA", "initialRemoteLayoutNo", 0)
                End If
                '20161020;標準機能[非ストップ再生]

                'リモート開始イベントを発行
                RaiseOptionEvent(256, 1)

                Dim indata As String = ""
                ' Integer.Parse throws when LayoutNoLocal_IoCommand is empty or not a number. The
                ' outer Catch then shows the error and ends OnLoad, skipping all layout setup.
                GetGlobalData("LayoutNoLocal_IoCommand", indata)
                ' out is the layout the local session last published, and inl is the remote start
                ' layout. When both are type -3, RaiseOptionEvent(256, 0) is skipped.
                Dim out As LayoutSetting = New LayoutSetting(Integer.Parse(indata))
                Dim inl As LayoutSetting = New LayoutSetting(LayoutNo)
                If Not out.GetLayoutDataInt("Layout_Type", 0) = -3 And Not inl.GetLayoutDataInt("Layout_Type", 0) = -3 Then
                    RaiseOptionEvent(256, 0)
                End If
                RunOut(String.Empty, inl.GetLayoutDataInt("Layout_runout", 0))

                ' 2 is the default and means "leave the output setting as it is". For any other
                ' stored value, SetMeasureOut applies it.
                Dim _output As Integer = inl.GetLayoutDataInt("Layout_output", 2)
                If Not _output = 2 Then
                    SetMeasureOut(_output)
                End If
            End If
            ' When the layout change is refused, the application exits before any handler or
            ' layout is created.
            If PowerCheckLayoutChange(-1, LayoutNo) = True Then
                _measureInit = New FZ_PanDAForm.MeasureInit
                _measureDisp = New FZ_PanDAForm.MeasureDisp
                _SceneChangeProc = New FZ_PanDAForm.SceneChange
                _OptionEvent = New FZ_PanDAForm.OptionEvent

                ' Each handler gets the form as its owner. Event 513 with parameter 0 assigns
                ' these again later.
                _measureInit.userForm = CType(Me, Form)
                _measureDisp.userForm = CType(Me, Form)
                _SceneChangeProc.userForm = CType(Me, Form)
                _OptionEvent.userForm = CType(Me, Form)

                SetFixedWindow(True)

                ' Layout slots 0 to 8 get default form settings when empty, so ChangeLayout always
                ' finds a layout to show.
                For ltc As Integer = 0 To 8
                    If (isNullLayout(ltc) = True) Then
                        MakeDefaultFormSettings(ltc)
                    End If
                Next ltc

                ' Layout properties are reloaded before the switch, so ChangeLayout uses current
                ' values.
                ReloadLayoutProperty()
                ChangeLayout(LayoutNo, False, False, Nothing)

                If (1 = IsRemoteOperation()) Then
                    Me.Text &= " " & GetRemoteOperationInfo(RemoteOperationInfoKind.RemoteOperationPortName)
                ElseIf (1 < GetCoreRACount()) Then
                    Me.Text &= " (Line" & (GetCoreRANo()).ToString & ")" 'フォームのタイトルコントロールの文字を設定する
                End If

                ' The error handler is created only after the layout exists, so it never starts
                ' before the form is shown.
                _errorProc = New FZ_PanDAForm.ErrorProc
                _errorProc.userForm = CType(Me, Form) ' Main Window init

                If (IsRemoteOperation() = 0) Then

                    ' 計測開始
                    'MODIFIED (2015/03/06) (SUS BDを4台つないだとき、起動時のレイアウトに通常のSYSがあると、Airが切り替わらない。)
                    MeasureStart()
                    'MODIFIED END
                Else
                    ' In a remote session, measurement is not restarted. Each visible child only
                    ' runs its own measure init.
                    For Each frechild As FZ_PanDA_MDIBase In MdiChildren
                        If frechild.Visible <> True Then
                            Continue For
                        End If
                        frechild.MeasureInitProc()
                    Next
                End If
            Else
                ' Refused layout change: OnLoad ends here, and loadComplete stays False.
                Application.Exit()
                Exit Sub
            End If

            MenuEnableswitch(LayoutNo)

            'チャイルドでない場合
            If IsChild() Then
                'チャイルドはアプリケーション終了を無効
                AplCloseToolStripMenuItem.Enabled = False
            End If

            '[NO.42]非ストップ画像再生でスタート
            If IsRemoteOperation() = 0 And (GetOperatingMode() = OperatingMode.NonStopStorage2 And GetCoreRANo() = 1) Then
                Dim t As New Threading.Thread(AddressOf ThreadNonestopStartingSetCurrentCoreRAProc)
                t.IsBackground = True
                t.Start()
            End If

            '20161020;標準機能[非ストップ再生]
            If IsRemoteOperation() <> 0 Then
                MyBase.OnLoad(e)
            End If

            If IsRemoteOperation() = 0 Then
                ' Publishes the local layout number. A later remote session reads it back in the
                ' remote branch above.
                SetGlobalData("LayoutNoLocal_IoCommand", LayoutNo.ToString)

            End If

            ' From here on, OptionEventProc handles window realignment and writes the layout
            ' number for event 256/1.
            loadComplete = True

            If IsRemoteOperation() = 0 Then
                If GetOperatingMode() = OperatingMode.LineSupervisory Then
                    ' -1 is the default and means no start line is set. Any value of 0 or more
                    ' makes that line the foreground line.
                    Dim num As Integer = GetSystemDataInt("Configuration", "initialForegroundLine", -1)

                    If num >= 0 Then
                        SetCurrentCoreRA(num)
                    End If
                End If
            End If


        Catch ex As OutOfMemoryException
            ' Out of memory is reported and then ends the application, and any failure while
            ' reporting is ignored. Every other exception is shown, leaving the form open with
            ' setup possibly incomplete.
            Try
                ' The True argument is passed to the shared out-of-memory handler before the
                ' application exits.
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Application.Exit()
            Catch ex_e As Exception
            End Try
        Catch ex As Exception
            ' The message dialog shows only the text of the exception.
            FZ_CustomControl.MessageDialog.Show(ex.Message)
        End Try
    End Sub

    Friend Sub ExecLanguageSetting()
        Dim dlg As New LanguageSettingForm
        Dim dlgResult As DialogResult
        Dim stat As Integer

        ' Nothing happens unless the dialog returns OK. FlagLanguageChange 0 means no change,
        ' nonzero means save the settings to flash, and 2 also means reset and close.
        dlgResult = dlg.ShowDialog()

        stat = 0

        If dlgResult = Windows.Forms.DialogResult.OK Then
            If dlg.FlagLanguageChange <> 0 Then
                ' The save runs inside a progress dialog for a single step.
                Using progressForm As New SaveProgressForm(AddressOf SaveLoad.SaveSettingToFlash, Nothing, 1, 1)
                    FJ_ShowDialog(progressForm)
                    progressForm.Dispose()
                End Using
            End If
            If dlg.FlagLanguageChange = 2 And stat = 0 Then
                ' The system is reset before the window closes, so the new language is used on the
                ' next start.
                SystemReset()
                Me.Close()
            End If
        End If
        dlg.Dispose()
    End Sub


    'レイアウト上に表示されている画像がないことを確認
    Public Function IsEmptyScene() As Boolean
        ' Every output of GetImageWindow except status goes into this one variable and is ignored.
        ' Only status is checked.
        Dim imageImageAddress As Integer = 0
        Dim status As Integer = 0
        ' True until some window reports status 1. The first window found ends the search.
        Dim ret As Boolean = True

        If IsRemoteOperation() = 0 Then
            ' Local sessions check all 32 image windows, 0 to 31.
            For ImageWindowNo As Integer = 0 To 31
                Call GetImageWindow(ImageWindowNo, imageImageAddress, _
                                    imageImageAddress, imageImageAddress, imageImageAddress, _
                                    imageImageAddress, imageImageAddress, imageImageAddress, imageImageAddress, imageImageAddress, _
                                    imageImageAddress, status)
                If status = 1 Then
                    ' Exist
                    ret = False
                    Exit For
                End If
            Next ImageWindowNo
        Else
            Dim layoutset As New LayoutSetting(LayoutNo)
            ' Remote sessions check windows 0 to 23 for an ordinary layout and 24 to 31 for a type
            ' -3 layout.
            If layoutset.GetLayoutDataInt("Layout_Type", 0) <> -3 Then
                For ImageWindowNo As Integer = 0 To 23
                    Call GetImageWindow(ImageWindowNo, imageImageAddress, _
                                        imageImageAddress, imageImageAddress, imageImageAddress, _
                                        imageImageAddress, imageImageAddress, imageImageAddress, imageImageAddress, imageImageAddress, _
                                        imageImageAddress, status)
                    If status = 1 Then
                        ' Exist
                        ret = False
                        Exit For
                    End If
                Next ImageWindowNo
            Else
                For ImageWindowNo As Integer = 24 To 31
                    Call GetImageWindow(ImageWindowNo, imageImageAddress, _
                                        imageImageAddress, imageImageAddress, imageImageAddress, _
                                        imageImageAddress, imageImageAddress, imageImageAddress, imageImageAddress, imageImageAddress, _
                                        imageImageAddress, status)
                    If status = 1 Then
                        ' Exist
                        ret = False
                        Exit For
                    End If
                Next ImageWindowNo
            End If

        End If
        Return ret
    End Function


    ''' <summary>
    ''' Every visible child receives the event before the form's own handling below. So when the
    ''' layout changes, the children that get it are the ones from the old layout.
    ''' </summary>
    Private Sub OptionEventProc(ByVal eventNo As Integer, ByVal parameter As Integer) Handles _OptionEvent.OptionEvent
        Dim alignBounds As Drawing.Rectangle

        'コマンド転送用
        For Each frechild As FZ_PanDA_MDIBase In MdiChildren
            If frechild.Visible <> True Then
                Continue For
            End If
            'レイアウト再読込以外
            frechild.OptionEventProc(eventNo, parameter)
        Next

        Select Case eventNo
            ' Layout reload: -1 refreshes the current layout. A number from 0 to LayoutMax-1
            ' switches to it, so 3 moves to layout 3 when LayoutMax is more than 3. Any other
            ' value does nothing.
            Case 0, _
                    255, _
                    511, _
                    767
                'レイアウト再読込
                If parameter = -1 Then
                    RefreshLayout(LayoutNo, True)
                    '正常範囲の場合
                ElseIf (parameter >= 0) And (parameter < LayoutMax) Then
                    'パラメータ番号のレイアウトに変更
                    LayoutNo = parameter
                    ' The menu state follows the new layout number. Runout is applied only while
                    ' errors are not masked.
                    Call ChangeLayout(LayoutNo, False)
                    Call MenuEnableswitch(LayoutNo)
                    If (ErrorMask = False) Then
                        RunOut(String.Empty, FZ_SharedClass.LayoutProperty(LayoutNo).Runout)
                    End If
                End If
            Case 256
                Select Case parameter
                    ' 0 hides the window and starts TimerLockApp. When the window is already
                    ' hidden, the timer is not started again.
                    Case 0
                        'ウィンドウ非表示
                        If (Me.Visible = False) Then
                            Exit Sub
                        End If
                        Me.Hide()
                        TimerLockApp.Enabled = True
                    Case 1
                        ' Before load completes, LayoutNo may not hold the start layout yet, so it
                        ' is not published.
                        If (loadComplete) Then
                            SetGlobalData("LayoutNoLocal_IoCommand", LayoutNo.ToString)
                        End If
                End Select
            Case 512
                ' The flag is set before Close, so the closing code sees it.
                showRemoteDisconnectMessage = True
                Me.Close()
            Case 257
                ' The message is the "RemoteOperation" text followed by the line text from
                ' GetRemoteWaitMessageLineNo.
                Dim id As String = GetRemoteWaitMessageLineNo(" Line ")
                Dim message As String = Me.GetText("RemoteOperation") & id
                '[42]
                CloseConnectMessage = True
                Me.CloseWindow(message)
            Case 1
                '情報ウィンドウ
                For Each frechild As FZ_PanDA_MDIBase In MdiChildren
                    If TypeOf frechild Is InformationWindow Then
                        Dim pnl As Panel = CType(frechild, InformationWindow).pnlAccountInfo
                        Dim loginText As String = ""
                        ' A status of -1 from GetUserLoginInfo shows the logout image. Any other
                        ' status shows the login image.
                        Dim loginStatus As Integer = GetUserLoginInfo(loginText)

                        'ログイン テキストが取得できていれば
                        'ログイン
                        If loginStatus <> -1 Then
                            pnl.BackgroundImage = My.Resources.Login
                        Else
                            'ログアウト
                            pnl.BackgroundImage = My.Resources.Logout
                        End If
                    End If
                Next
            Case 508
                'ウィンドウ再配置イベントの時
                If loadComplete = False Then
                    Exit Sub
                End If
                If Me.WindowState = FormWindowState.Minimized Then
                    Exit Sub
                End If

                ' GetAlignmentData fills alignBounds. A result of -1 means there is no arrangement
                ' to apply.
                Dim ret As Integer = GetAlignmentData(alignBounds)

                '上下段
                If ret <> -1 Then
                    'レイアウトパネルの再表示
                    Call AlignmentLayout(True)
                    'フォームのサイズ、向きを変更
                    Me.Bounds = alignBounds
                    ' Layout mode is turned on before the bounds change and off after it, so the
                    ' panels are laid out again for the new size.
                    Call AlignmentLayout(False)
                    'フォーカスをもらう
                    Me.Activate()
                End If
            Case 2
                ' No FPS dialog while errors are masked or when the current layout is type -3.
                If ErrorMask = True Then
                    Exit Sub
                End If

                'パネルのタイプにより
                Dim loset As LayoutSetting = New LayoutSetting(LayoutNo)
                Select Case loset.GetLayoutDataInt("Layout_Type", 0)
                    Case -3
                        Exit Sub
                End Select
                ShowFPSDialog(parameter)
            Case 509

                ' Passed on as event 509 only outside panel and color adjustment modes, and only
                ' when GetCoreRANo() is above 0.
                If GetOperatingMode() <> OperatingMode.PanelAdjustment AndAlso _
                GetOperatingMode() <> OperatingMode.ColorAdjustment Then

                    If 0 < GetCoreRANo() Then
                        '冷却済み
                        RaiseOptionEvent2(0, 509, 0)
                    End If
                End If

            Case 765

                ' DisplayOutOfMemoryWarning picks this flag up within about 500 ms and clears it.
                showOutOfMemoryWarning = True

            Case 513
                Select Case parameter
                    Case 1
                    Case 0

                        ' Parameter 0 makes this form the owner of all five handlers again.
                        ' Parameter 1 does nothing.
                        _measureInit.userForm = CType(Me, Form)
                        _measureDisp.userForm = CType(Me, Form)
                        _SceneChangeProc.userForm = CType(Me, Form)
                        _OptionEvent.userForm = CType(Me, Form)
                        _errorProc.userForm = CType(Me, Form) ' Main Window init

                End Select
        End Select
    End Sub

    Private Sub DisplayOutOfMemoryWarning()
        Dim title As String = " "
        Dim outmess As String
        Dim txtFaId As IntPtr
        ' The message text is read once, before the loop. Its three parts are joined with ";" and
        ' then split into lines.
        txtFaId = OpenTextData("FZ-PanDASupport", 0)
        outmess = String.Format("{0};{1};{2}", GetText(txtFaId, "MemoryRemainErr"), GetText(txtFaId, "MemoryRemainErr2"), GetText(txtFaId, "MemoryRemainErr3")).Replace(";", vbCrLf)
        CloseTextData(txtFaId)

        ' Polls every 500 ms and never returns. The thread stops only because it is a background
        ' thread.
        Do While True
            If showOutOfMemoryWarning = True Then
                '#802【Panda】メモリーリーク存在により、不定的にユーザーへメモリーエラーメッセージを表示することがある
                MessageDialog_cyclicTopMost.Show(outmess, title, True)
                ' Cleared after the dialog call, so an event 765 that arrives while the dialog is
                ' showing is lost.
                showOutOfMemoryWarning = False
            End If
            System.Threading.Thread.Sleep(500)
        Loop
    End Sub

    Private Sub AlignmentLayout(ByVal layoutMode As Boolean)
        ' True means layout mode with a resizable window. False fixes the window size again and
        ' leaves layout mode.
        FixedWindowSize(Not layoutMode)
        SetLayoutMode(layoutMode, False)
    End Sub

    Public Sub LoadStorageSetting()
        '見出し
        '設定値名称
        Dim Title As String = IO.Path.Combine(GetFzPath(FzPathKind.FZ_PATH_System), "FZ-Configuration.ini")
        ' Reads the SceneGroup section of FZ-Configuration.ini in the system folder. dataPath1 is
        ' tried first, then dataPath0, then the USB defaults.
        If 0 <> IsExistFile(Title) Then
            Dim ProfileNameArray As New ArrayList
            Dim ProfileDataArray As New ArrayList
            '呼び出し
            '戻り値
            Dim ret As Integer
            Call GetProfileData(Title, "SceneGroup", ProfileNameArray, ProfileDataArray, ret)
            '設定
            Dim datastr As String
            Dim datastr1 As String
            Dim datastrsplit() As String
            Dim datastrsplit1() As String

            Try
                ' A missing key gives IndexOf -1, and the ArrayList indexer throws. A non-numeric
                ' first field makes Integer.Parse throw. Either way, dataPath0 is tried next.
                datastr = ProfileDataArray(ProfileNameArray.IndexOf("dataPath1"))
                datastrsplit = datastr.Split(",")
                borderScgNo = Integer.Parse(datastrsplit(0))
                ' Everything after the first comma is the target, so "5,\USBDisk\data" gives
                ' border 5 and "\USBDisk\data".
                redirectDestination = datastr.Substring(datastr.IndexOf(",") + 1)
                scgDataSaveType = 2
                Exit Sub
            Catch ex As Exception
            End Try
            Try
                datastr1 = ProfileDataArray(ProfileNameArray.IndexOf("dataPath0"))
                datastrsplit1 = datastr1.Split(",")
                datastr = datastr1.Substring(datastr1.IndexOf(",") + 1)
                ' A dataPath0 path equal to the system folder means save type 0. Any other path
                ' means type 1, redirected to that path.
                If datastr = GetFzPath(FzPathKind.FZ_PATH_System) Then
                    scgDataSaveType = 0
                Else
                    scgDataSaveType = 1
                    redirectDestination = datastr1.Substring(datastr1.IndexOf(",") + 1)
                End If
                Exit Sub
            Catch ex2 As Exception
            End Try
        End If
        ' Used when the ini file is missing or neither key can be read. USB status 0 sends data to
        ' "\USBDisk" with save type 2. Otherwise save type is 0 with "?" as the target, and border
        ' 1 in both cases.
        If GetSystemInfo(SystemInfoKind.USB_Status) = 0 Then
            scgDataSaveType = 2
            borderScgNo = 1
            redirectDestination = "\USBDisk"
        Else
            scgDataSaveType = 0
            borderScgNo = 1
            redirectDestination = "?"
        End If
    End Sub


End Class
