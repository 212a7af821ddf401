' Application entry point. Main first registers default PanDA system settings. If remote operation
' is active and the local layout data has not arrived, it shows a localized error and returns 0.
' On core number 0, when the startup language flag is still 0, it runs the language dialog. A
' failed save there clears the shared startupNormal flag, and Main checks that flag right after
' the dialog and exits. Otherwise it prepares the screen keyboard on a delayed background thread,
' runs MainWindow as the message loop, and returns the window's exit code.
Imports System.Threading
Imports FZ_PanDAForm
Imports FZ_FormBase

Public Class FZ_Application
    ''' <summary>
    ''' Only ExecLanguageSetting clears this flag, when saving the language change fails. Main reads
    ''' it straight after the language step and returns 0 instead of opening the main window.
    ''' </summary>
    Shared startupNormal As Boolean = True

    ''' <summary>
    ''' STAThread is needed for Windows Forms dialogs. The returned value is the process exit code:
    ''' 0 on every early exit, otherwise MainWindow.ExitCode.
    ''' </summary>
    <STAThread()> _
    Public Shared Function Main(ByVal CmdArgs() As String) As Integer
        Dim ExitCode As Integer

        'デフォルトデータ設定
        InitializeSetting()

        'ローカルからの読込が完了していない場合には何もせず終了
        If IsCompleteLocalLoad() = False Then
            ' Opens the "FZ-PanDA" text data and reads the message for key "RemoteLackData". Each
            ' semicolon is replaced with a newline, so one stored string shows as several lines.
            ' The text handle is closed before the dialog is shown.
            Dim msg As String
            Dim title As String
            Dim p As IntPtr
            p = FZ_FormBase.FZ_FormBase.OpenTextData("FZ-PanDA", 0)
            msg = FZ_FormBase.FZ_FormBase.GetText(p, "RemoteLackData").Replace(";", vbNewLine)
            title = FZ_FormBase.FZ_FormBase.GetText(p, "ErrorTitle")
            FZ_FormBase.FZ_FormBase.CloseTextData(p)
            MessageDialog.ShowCenterScreen(msg, title)
            System.Windows.Forms.Application.Exit()
            Return 0
        End If


        '起動時の言語設定が済んでいない場合には言語設定を行う
        If FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo() = 0 AndAlso FZ_SharedClass.GetSystemDataInt("PanDA", "StartupLanguageSet", 0) = 0 Then
            ' Reached only on core number 0 when StartupLanguageSet reads as 0 (also 0 when
            ' absent). Measure/fanControl is set to "0" before the language dialog opens.
            FZ_FormBase.FZ_FormBase.SetSystemData("Measure", "fanControl", "0")
            ExecLanguageSetting()
        End If


        ' startupNormal is false here only after ExecLanguageSetting failed to save, so the main
        ' window is never created in that case.
        If startupNormal = False Then
            System.Windows.Forms.Application.Exit()
            Return 0
        End If

        'スクリーンキーボードを初期化
        If FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo() = 0 Then
            '初期化のため、スレッド生成
            Dim t As New Thread(AddressOf ThreadMethod)
            ' As a background thread it does not keep the process alive after MainWindow closes.
            ' Its 7-second wait runs off the UI thread, so the main window opens without waiting
            ' for keyboard preparation.
            t.IsBackground = True
            t.Start()
        End If

        ' Application.Run blocks until MainWindow closes. The keyboard is closed after that, and
        ' showRemoteDisconnectMessage and ExitCode are read before Using disposes the window.
        Using x As New MainWindow()
            System.Windows.Forms.Application.Run(x)
            FZ_CustomControl.ScreenKeyboard.Close()
            ' Uses the same text lookup pattern as the startup error, with keys "RemoteLockRemote"
            ' and "RemoteOperation", and passes True as the dialog's third argument.
            If x.showRemoteDisconnectMessage Then
                Dim msg As String
                Dim title As String
                Dim p As IntPtr
                p = FZ_FormBase.FZ_FormBase.OpenTextData("FZ-PanDA", 0)
                msg = FZ_FormBase.FZ_FormBase.GetText(p, "RemoteLockRemote").Replace(";", vbNewLine)
                title = FZ_FormBase.FZ_FormBase.GetText(p, "RemoteOperation")
                FZ_FormBase.FZ_FormBase.CloseTextData(p)
                MessageDialog.ShowCenterScreen(msg, title, True)
            End If
            ExitCode = x.ExitCode
        End Using

        Return ExitCode
    End Function

    ''' <summary>
    ''' Waits 7000 ms and then prepares the screen keyboard. Every exception is swallowed, so a
    ''' failed preparation leaves the keyboard unprepared but never stops the application.
    ''' </summary>
    Private Shared Sub ThreadMethod()
        Try
            Thread.Sleep(7000)
            FZ_CustomControl.ScreenKeyboard.Prepare()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Does nothing if the dialog is not closed with OK. The dialog's FlagLanguageChange value then
    ''' decides what follows: 0 saves nothing, while any nonzero value saves the settings through a
    ''' progress dialog.
    ''' </summary>
    Public Shared Sub ExecLanguageSetting()
        Dim changeLanguagefag As Integer = 0
        Using dlg As New LanguageSettingForm
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            changeLanguagefag = dlg.FlagLanguageChange
        End Using

        ' Example: flag 1 saves and returns, so startup continues. Flag 2 saves and then resets
        ' the system. With flag 0 the method returns here and startupNormal stays true.
        If changeLanguagefag = 0 Then Exit Sub
        Using f As New SaveProgressForm(AddressOf SaveLoad.SaveSettingToFlash, Nothing, 1, 1)
            MainWindow.FJ_ShowDialog(f)
            ' A nonzero ExitCode from the save dialog marks the save as failed. Clearing
            ' startupNormal makes Main exit instead of opening MainWindow.
            If f.ExitCode <> 0 Then
                startupNormal = False
                Exit Sub
            End If
        End Using

        ' After SystemReset, End terminates the process immediately, so Main never continues past
        ' the language step when the flag is 2.
        If changeLanguagefag = 2 Then
            FZ_PanDAForm.FZ_PanDAForm.SystemReset()
            End
        End If
    End Sub

    ''' <summary>
    ''' Returns False only when IsRemoteOperation returns 1 and the global "LayoutNoLocal_IoCommand"
    ''' value is null or empty. In every other case it returns True. In the remote case, the option
    ''' event is raised before the value is read.
    ''' </summary>
    Public Shared Function IsCompleteLocalLoad() As Boolean
        'まずはローカルからの読込が完了しているかチェックを行う
        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then
            'まだ動作してしまう場合には呼び出し
            FZ_FormBase.FZ_FormBase.RaiseOptionEvent(&H100, 1)
            ' Starts as "" so that, if GetGlobalData leaves it unchanged, the IsNullOrEmpty test
            ' treats the data as missing and returns False.
            Dim command As String = ""
            FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoLocal_IoCommand", command)
            If String.IsNullOrEmpty(command) Then
                'レイアウト住所が入っていなければデフォルト画面設定が終わっていないものと思われるためリターン
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Registers string default values under the "PanDA" section for the image control window,
    ''' layouts, info window, screen keyboard and main window. Booleans and numbers are stored as
    ''' text such as "False" and "8".
    ''' </summary>
    Private Shared Sub InitializeSetting()
        'imagecontrol
        FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", "ImgContWnd_GridSize", "8")
        FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", "ImgContWnd_SnapToGrid", "False")
        FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", "ImgContWnd_FixedSize", "True")
        FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", "ImgContWnd_FixedSizeV", "3")
        FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", "ImgContWnd_FixedSizeH", "4")
        FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", "StartupLanguageSet", "0")
        'layout
        FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", "initialLayoutNo", "0")
        FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", "initialNonStopLayoutNo", "0")
        FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", "initialRemoteLayoutNo", "0")
        FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", "MeasureManagerState", "1")
        'infowindow
        FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", "InfoWnd_GridSize", "8")
        FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", "InfoWnd_SnapToGrid", "False")
        'screenkeyboard
        FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", "ScreenKeyboard", "1")
        'mainwindow
        FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", "MainWnd_GridSize", "8")
        FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", "MainWnd_SnapToGrid", "False")
        'layout
        Dim layoutlist As Integer() = New Integer() {0, 2, 3, 4, 5, 6, 7}
        Dim nonestoplayoutlist As Integer() = New Integer() {1}
        Dim remotelayoutlist As Integer() = New Integer() {8}
        Dim layoutno As Integer

        For Each layoutno In layoutlist
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("Layout{0}_runout", layoutno), "0")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("Layout{0}_output", layoutno), "2")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("Layout{0}_Title", layoutno), "")
            ' WindowSetting holds five backslash-separated fields. The normal and remote groups
            ' end with True, while the nonstop group's value differs only in ending with False.
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("Layout{0}_WindowSetting", layoutno), "0\0\1024\768\True")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("Layout{0}_ClientSetting", layoutno), "")

            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("LayoutSetting{0}_0", layoutno), "")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("LayoutSetting{0}_1", layoutno), "")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("LayoutSetting{0}_2", layoutno), "")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("LayoutSetting{0}_3", layoutno), "")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("LayoutSetting{0}_4", layoutno), "")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("LayoutSetting{0}_5", layoutno), "")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("LayoutSetting{0}_6", layoutno), "")
        Next

        For Each layoutno In nonestoplayoutlist
            ' The nonstop layout differs from normal ones in runout "1" instead of "0", output "1"
            ' instead of "2", and one fewer LayoutSetting slot.
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("Layout{0}_runout", layoutno), "1")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("Layout{0}_output", layoutno), "1")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("Layout{0}_Title", layoutno), "")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("Layout{0}_WindowSetting", layoutno), "0\0\1024\768\False")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("Layout{0}_ClientSetting", layoutno), "")

            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("LayoutSetting{0}_0", layoutno), "")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("LayoutSetting{0}_1", layoutno), "")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("LayoutSetting{0}_2", layoutno), "")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("LayoutSetting{0}_3", layoutno), "")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("LayoutSetting{0}_4", layoutno), "")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("LayoutSetting{0}_5", layoutno), "")
        Next

        For Each layoutno In remotelayoutlist
            ' The remote layout uses the same runout, output and window defaults as normal
            ' layouts, but has only four LayoutSetting slots.
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("Layout{0}_runout", layoutno), "0")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("Layout{0}_output", layoutno), "2")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("Layout{0}_Title", layoutno), "")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("Layout{0}_WindowSetting", layoutno), "0\0\1024\768\True")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("Layout{0}_ClientSetting", layoutno), "")

            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("LayoutSetting{0}_0", layoutno), "")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("LayoutSetting{0}_1", layoutno), "")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("LayoutSetting{0}_2", layoutno), "")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", String.Format("LayoutSetting{0}_3", layoutno), "")
        Next
    End Sub
End Class
