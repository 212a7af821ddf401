' This part of the main window saves the window and MDI child layout to system data, switches
' layout-editing mode on and off, and handles the main menu commands. SetLayoutMode is the hub.
' Entering the mode stops measurement, unfixes the window and lets children move. Leaving it fixes
' the window and calls SaveSettingForm, which writes one entry per visible child plus window and
' client records keyed by LayoutNo. Most menu handlers follow one order: check access, stop or
' lock measurement (or show the RemoteEdit message and quit), show a modal form, then restart
' measurement. LayoutNo, layoutReturnNo, _layoutmode, maxim, lock and _noTitleBar are shared
' across these methods.
Imports System.Drawing.Drawing2D
Imports FZ_FormBaseXP
Imports FZ_CustomControl
Imports AppFrameLibXP.FZ_AppFrameCommon
Imports System.Net.Sockets
Imports System.Threading
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports System.IO

Partial Public Class MainWindow
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "Layout Setting"


    ''' <summary>
    ''' Writes the current layout under keys built from LayoutNo. Visible children are stored as
    ''' "LayoutSetting{LayoutNo}_{i}" with i counting from 0 in MdiChildren order, so hidden
    ''' children leave no gaps in the numbering.
    ''' </summary>
    Public Sub SaveSettingForm()
        Dim i As Integer = 0
        ' Paired with SetFixedWindow(True) at the end of the method, so the window is left fixed
        ' after every save.
        SetFixedWindow(False)

        Dim settingStr As String
        For Each frm As FZ_PanDA.FZ_PanDA_MDIBase In Me.MdiChildren
            Dim data() As String = frm.Tag.ToString.Split(",")
            If frm.Visible Then
                SetSystemData("PanDA", "LayoutSetting" + LayoutNo.ToString + "_" + i.ToString, MakeLayoutSettingData(frm))
                i = i + 1
            End If
        Next
        settingStr = ""
        ' Clears entries left over from an earlier, larger save. With 5 entries stored before and
        ' 3 visible children now, keys _3 and _4 are set to "" and the loop stops at the first key
        ' that is already empty (_5). It never goes past index 99.
        For ix As Integer = i To 99
            GetSystemData("PanDA", "LayoutSetting" + LayoutNo.ToString + "_" + ix.ToString, settingStr)
            If String.IsNullOrEmpty(settingStr) Then
                Exit For
            End If
            SetSystemData("PanDA", "LayoutSetting" + LayoutNo.ToString + "_" + ix.ToString, "")
        Next

        ' When maxim is set, the first four window fields and the client width and height are
        ' copied from the stored layout data rather than read from the form. Only the menu, maxim,
        ' ControlBox, lock and _noTitleBar flags are refreshed.
        If maxim Then
            Dim s As String = ""
            Dim StrList() As String = New String() {}
            Dim CliStrList() As String = New String() {}
            Dim Ly As New LayoutSetting(LayoutNo)
            Ly.GetLayoutData("Layout_WindowSetting", s)
            ' The stored records are backslash-separated. Fields 0 to 3 hold left, top, width and
            ' height, matching the order written below.
            StrList = s.Split("\".ToCharArray())

            s = Ly.GetLayoutDataStr("Layout_ClientSetting", "")
            If Not String.IsNullOrEmpty(s) Then
                CliStrList = s.Split("\".ToCharArray())
            End If
            ' If a stored record has fewer than four fields, the indexing throws and the Catch
            ' writes 0,0,1024,768 instead. An empty client record leaves CliStrList with no
            ' elements, so the catch also overwrites the window record that was already written.
            Try
                ' Window record has seven fields: left\top\width\height\menu
                ' visible\maxim\ControlBox.
                SetSystemData("PanDA", "Layout" + LayoutNo.ToString + "_WindowSetting", _
                       StrList(0) + "\" + _
                       StrList(1) + "\" + _
                       StrList(2) + "\" + _
                       StrList(3) + "\" + _
                       MenuStripMain.Visible.ToString + "\" + _
                       maxim.ToString + "\" + _
                       ControlBox.ToString())

                ' Client record has six fields, and the first two are always 0:
                ' 0\0\width\height\lock\_noTitleBar.
                SetSystemData("PanDA", "Layout" + LayoutNo.ToString + "_ClientSetting", _
                       "0\0\" + _
                       CliStrList(2) + "\" + _
                       CliStrList(3) + "\" + _
                       lock.ToString + "\" + _
                       _noTitleBar.ToString)
            Catch

                SetSystemData("PanDA", "Layout" + LayoutNo.ToString + "_WindowSetting", _
                       "0\0\" + _
                       "1024\" + _
                       "768\" + _
                       MenuStripMain.Visible.ToString + "\" + _
                       maxim.ToString + "\" + _
                       ControlBox.ToString())

                SetSystemData("PanDA", "Layout" + LayoutNo.ToString + "_ClientSetting", _
                       "0\0\" + _
                       "1024\" + _
                       "768\" + _
                       lock.ToString + "\" + _
                       _noTitleBar.ToString)
            End Try
        Else
            ' When maxim is not set, the form's live bounds are stored.
            SetSystemData("PanDA", "Layout" + LayoutNo.ToString + "_WindowSetting", _
                       Me.Left.ToString + "\" + _
                       Me.Top.ToString + "\" + _
                       Me.Width.ToString + "\" + _
                       Me.Height.ToString + "\" + _
                       MenuStripMain.Visible.ToString + "\" + _
                       maxim.ToString + "\" + _
                       ControlBox.ToString())


            ' The stored client size counts any visible scroll bar. For example, an 800x600 client
            ' area with a 17-pixel vertical bar showing is saved as 817x600.
            Dim w, h As Integer
            w = CInt(IIf(pnlDisplay.VerticalScroll.Visible, SystemInformation.VerticalScrollBarWidth, 0))
            h = CInt(IIf(pnlDisplay.HorizontalScroll.Visible, SystemInformation.HorizontalScrollBarHeight, 0))

            Dim sizeWk As Size = New Size(pnlDisplay.ClientSize.Width + w, pnlDisplay.ClientSize.Height + h)
            SetSystemData("PanDA", "Layout" + LayoutNo.ToString + "_ClientSetting", _
                   "0\0\" + _
                   sizeWk.Width.ToString + "\" + _
                   sizeWk.Height.ToString + "\" + _
                   lock.ToString + "\" + _
                   _noTitleBar.ToString)
        End If

        SetFixedWindow(True)
    End Sub

    ''' <summary>
    ''' Builds one child entry as
    ''' tag0\tag1\left\top\width\height\SettingData\ExData\canTransparent;transparent;#RRGGBB. Tag
    ''' must be non-Nothing and contain at least one comma, otherwise this throws. A colour of
    ''' R=255, G=0, B=128 is written as "#FF0080".
    ''' </summary>
    Public Shared Function MakeLayoutSettingData(ByVal frm As FZ_PanDA_MDIBase) As String
        Dim data() As String = frm.Tag.ToString.Split(",")

        Dim settingStr As String = ""
        settingStr = settingStr + data(0) + "\"
        settingStr = settingStr + data(1) + "\"
        settingStr = settingStr + frm.Left.ToString + "\"
        settingStr = settingStr + frm.Top.ToString + "\"
        settingStr = settingStr + frm.Width.ToString + "\"
        settingStr = settingStr + frm.Height.ToString + "\"
        settingStr = settingStr + frm.SettingData + "\"
        settingStr = settingStr + "ExData\"
        Dim cl As Color = frm.TransparentColor
        settingStr = settingStr + String.Format("{0};{1};{2}", _
                                                frm.CanTransparentSetting, _
                                                frm.Transparent, _
                                                String.Format("#{0:X2}{1:X2}{2:X2}", cl.R, cl.G, cl.B))

        Return settingStr
    End Function

    ''' <summary>
    ''' Opens the layout setting dialog. If LockMeasureStop returns nonzero, only the RemoteEdit
    ''' message is shown. Otherwise the lock is released at once, before the dialog opens.
    ''' </summary>
    Private Sub MenuLayoutSettingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLayoutSettingToolStripMenuItem.Click
        If LockMeasureStop(0) <> 0 Then
            MessageDialog.Show(GetText("RemoteEdit"))
            Return
        End If
        UnlockMeasureStop()

        Using layoutSetting As LayoutSettingForm = New LayoutSettingForm()
            layoutSetting._owner = Me
            layoutSetting.layoutno = LayoutNo
            layoutSetting.MinimizeBox = False
            layoutSetting.MaximizeBox = False
            layoutSetting.ShowInTaskbar = False
            layoutSetting.Text = MenuLayoutSettingToolStripMenuItem.Text
            Me.AddOwnedForm(layoutSetting)
            Dim ret As Windows.Forms.DialogResult = layoutSetting.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Pins the form size by setting the minimum and maximum to the current size. Passing False
    ''' resets both to 0,0, which removes the limits. Child instances (IsChild) are left untouched.
    ''' </summary>
    Public Sub FixedWindowSize(ByVal bFixed As Boolean)
        If IsChild() Then
            Return
        End If
        If bFixed Then
            MaximumSize = New Size(Me.Size.Width, Me.Size.Height)
            MinimumSize = New Size(Me.Size.Width, Me.Size.Height)
        Else
            MaximumSize = New Size(0, 0)
            MinimumSize = New Size(0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Ends layout editing. SetLayoutMode(False, False) saves the edited layout under the current
    ''' LayoutNo before LayoutNo is switched to layoutReturnNo below, so this order must be kept.
    ''' Measurement is not restarted by that call.
    ''' </summary>
    Public Sub LayoutSettingClose()
        Me.Text = _editingLayoutBackupTitle
        Me.MainMenuStrip.Enabled = True
        SetLayoutMode(False, False)

        ' Menu state and window fixing follow the layout being returned to, not the edited one.
        MenuEnableswitch(layoutReturnNo)

        FixedWindowSize(Not maxim)
        MeasureStart()
        ' ChangeLayout runs between MeasureStart and MeasureStop, so measurement is stopped again
        ' when this finishes. LayoutNo is updated only after the change.
        ChangeLayout(layoutReturnNo, True)
        MeasureStop()
        LayoutNo = layoutReturnNo

        SuspendLayout()
        pnlLayout.SuspendLayout()

        ' Re-initialises each visible child while layout is suspended on both the form and
        ' pnlLayout.
        For Each frm As FZ_PanDA.FZ_PanDA_MDIBase In Me.MdiChildren
            If Not frm.Visible Then
                Continue For
            End If
            frm.MeasureInitProc()
        Next

        pnlLayout.ResumeLayout()
        ResumeLayout()

        ' #1433 レイアウト管理ダイアログを表示する
        Using layoutDialog As New LayoutManagerForm
            ' This clears the return number before the manager dialog opens, so a later close
            ' without an explicit choice does not reuse the old value.
            layoutDialog.LayoutNo = LayoutNo
            layoutDialog._owner = Me

            ' 復帰先メニュー番号を明示的選択のある番号にする
            layoutReturnNo = -1
            layoutDialog.ShowDialog()
        End Using

    End Sub


    ''' <summary>
    ''' Public entry to layout mode. It records returnNo and the current title so that
    ''' LayoutSettingClose can restore them, then sets an editing title with str between the two
    ''' localised pieces.
    ''' </summary>
    Public Sub SetLayoutMode(ByVal mode As Boolean, ByVal returnNo As Integer, ByVal doMeasureStop As Boolean, ByVal str As String)
        layoutReturnNo = returnNo
        _editingLayoutBackupTitle = Me.Text
        Me.Text = GetText("LayoutEditing1") + str + " " + GetText("LayoutEditing2")
        SetLayoutMode(mode, doMeasureStop)
    End Sub

    ''' <summary>
    ''' Shorthand that always stops and restarts measurement around the mode change.
    ''' </summary>
    Private Sub SetLayoutMode(ByVal mode As Boolean)
        SetLayoutMode(mode, True)
    End Sub

    ''' <summary>
    ''' Returns early when already in the requested mode, so a repeated call does not save the
    ''' layout again or touch measurement.
    ''' </summary>
    Private Sub SetLayoutMode(ByVal mode As Boolean, ByVal doMeasureStop As Boolean)
        If _layoutmode = mode Then
            Return
        End If

        ' The minimize box is hidden while editing, except on child instances.
        If Not IsChild() Then
            MinimizeBox = Not mode
        End If

        _layoutmode = mode

        If (mode) Then
            If doMeasureStop Then
                MeasureStop()
            End If
            SetFixedWindow(False)
        End If

        ' Applies the mode to every visible child. Exceptions are swallowed per child, so one
        ' failing child does not stop the rest.
        For Each frm As FZ_PanDA_MDIBase In Me.MdiChildren

            If Not frm.Visible Then
                Continue For
            End If

            Try

                With frm
                    .MeasureInitProc()
                    .MoveEnabled = mode
                End With

            Catch
            End Try
        Next

        ' The window context menu is attached only while editing and detached otherwise.
        ContextMenuStrip = CType(IIf(mode, ContextMenuStripWindow, Nothing), ContextMenuStrip)
        ContextMenuStripWindow.Enabled = mode


        ' On leaving the mode, the window is fixed before SaveSettingForm runs. SaveSettingForm
        ' briefly unfixes the window and fixes it again itself.
        If (Not mode) Then
            SetFixedWindow(True)
            SaveSettingForm()
            If doMeasureStop Then
                MeasureStart()
            End If
        End If
        ' The File, Tool, ExTool and Window menus are usable only outside editing, and the layout
        ' menu is shown only during it.
        FileToolStripMenuItem.Enabled = Not mode
        ToolToolStripMenuItem.Enabled = Not mode
        ExToolToolStripMenuItem.Enabled = Not mode
        WindowToolStripMenuItem.Enabled = Not mode
        MenuLayoutToolStripMenuItem.Visible = mode

    End Sub
#End Region

    '******************************************************************************
    ' 機能      : MDIウィンドウ選択メニュークリックイベント
    '******************************************************************************
    Private Sub WindowsVisibleMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Brings forward every child whose caption equals the clicked item's text, so duplicate
        ' captions bring several forward. The sender must be a ToolStripMenuItem or the cast
        ' throws.
        Dim tsmi As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

        For Each frm As FZ_PanDA.FZ_PanDA_MDIBase In Me.MdiChildren
            If frm.Text = tsmi.Text Then
                frm.BringToFront()
            End If
        Next

    End Sub


    ''' <summary>
    ''' アプリケーションを終了する
    ''' </summary>
    Private Sub AplCloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AplCloseToolStripMenuItem.Click

        ' The lock check runs only when IsRemoteOperation() returns 0, and the lock is released
        ' straight away.
        If Not Security.CheckAccessFunction("\\AplClose") Then
            Return
        End If

        If IsRemoteOperation() = 0 Then
            If LockMeasureStop(0) <> 0 Then
                MessageDialog.Show(GetText("RemoteEdit"))
                Return
            End If
        End If
        If IsRemoteOperation() = 0 Then
            UnlockMeasureStop()
        End If

        Dim s As String
        Dim ret As DialogResult

        ' ";" in the localised text marks line breaks.
        s = GetText("ExitApplication").Replace(";", vbNewLine)
        ret = MessageDialog.Show(s, Me.Text, MessageBoxButtons.YesNoCancel)
        Select Case ret
            Case System.Windows.Forms.DialogResult.Cancel, _
            System.Windows.Forms.DialogResult.Abort, _
            System.Windows.Forms.DialogResult.Retry, _
            System.Windows.Forms.DialogResult.Ignore
                Return
            ' Yes saves first and closes only when SaveData returns 0. On any other result the
            ' window stays open and an error message is shown. No closes without saving.
            Case System.Windows.Forms.DialogResult.Yes   'Yes
                '「全てを保存し終了」が選択された場合,権限チェックを行う.
                If Not Security.CheckAccessFunction("\\SaveSettingToFlash") Then
                    Return
                End If

                Dim save As Integer = SaveData()
                If save = 0 Then
                    Me.Close()
                Else
                    Dim msg As String

                    msg = GetText("SaveDataErrorAccess4") + GetText("SaveDataErrorAccess5") + _
                          GetText("SaveDataErrorAccess6") + GetText("SaveDataErrorAccess7")
                    msg = msg.Replace(";", vbNewLine)
                    MessageDialog.Show(msg, Me.Text, MessageBoxButtons.OK)
                End If
            Case System.Windows.Forms.DialogResult.No 'No
                Me.Close()
            Case Else
        End Select

    End Sub

    Private Sub ScnChangeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScnChangeToolStripMenuItem.Click

        ' A nonzero result from MeasureStop means measurement could not be stopped, so the command
        ' is refused.
        If MeasureStop(0) <> 0 Then
            MessageDialog.Show(GetText("RemoteEdit"))
            Return
        End If

        Using changeForm As New SceneSwitchForm

            FJ_ShowDialog(changeForm)
        End Using
        MeasureStart()

    End Sub

    Private Sub FlowEditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlowEditToolStripMenuItem.Click

        '測定中ならば測定を停止する
        If MeasureStop(0) <> 0 Then
            MessageDialog.Show(GetText("RemoteEdit"))
            Return
        End If

        ' Runs FZ-Flow.exe from the core path, then checks the UWF overlay before measurement
        ' restarts.
        Execute(FZ_FormBase.FZ_FormBase.GetCoreRAPath() + "FZ-Flow.exe", "")

        FZ_SharedClass.CheckUwfOverlayAvailable()
        MeasureStart()
    End Sub

    Private Sub ScnMaintenanceToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScnMaintenanceToolStripMenuItem.Click

        '測定中ならば測定を停止する
        If MeasureStop(0) <> 0 Then
            MessageDialog.Show(GetText("RemoteEdit"))
            Return
        End If

        Using UICastScnMaintenance As New SceneMaintenanceForm
            FJ_ShowDialog(UICastScnMaintenance)
        End Using
        MeasureStart()

    End Sub

    ''' <summary>
    ''' Measurement restarts whether or not the user confirms the clear. On OK, measure data is
    ''' cleared and the judge window is refreshed.
    ''' </summary>
    Private Sub MeasDataClrToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeasDataClrToolStripMenuItem.Click

        If Not Security.CheckAccessFunction("\\ClearMeasureData") Then
            Return
        End If


        If MeasureStop(0) <> 0 Then
            MessageDialog.Show(GetText("RemoteEdit"))
            Return
        End If

        Dim ret As DialogResult = MessageDialog.Show(GetText("MeasureDataClrMsg"), GetText("MenuMeasDataClr"), MessageBoxButtons.OKCancel)
        If (ret = System.Windows.Forms.DialogResult.OK) Then
            ClearMeasureData()
            RefreshJudgeWindow()
        End If
        MeasureStart()

    End Sub

    ''' <summary>
    ''' The image log count is cleared only on OK, and measurement restarts in either case.
    ''' </summary>
    Private Sub LoggingImgClrToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoggingImgClrToolStripMenuItem.Click

        If Not Security.CheckAccessFunction("\\ClearImageLogCount") Then
            Return
        End If

        If MeasureStop(0) <> 0 Then
            MessageDialog.Show(GetText("RemoteEdit"))
            Return
        End If
        If MessageDialog.Show(GetText("LoggingImageClrMsg"), GetText("MenuLoggingClr"), _
                              MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.OK Then
            ClearImageLogCount()
        End If
        MeasureStart()
    End Sub

    ''' <summary>
    ''' Measurement is not stopped for a capture. The capture follows a forced repaint and a
    ''' one-second pause.
    ''' </summary>
    Private Sub CaptureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaptureToolStripMenuItem.Click

        If Not Security.CheckAccessFunction("\\ScreenCapture") Then
            Return
        End If

        Me.Refresh()

        System.Threading.Thread.Sleep(1000)

        Dim directory As String = ""
        Dim fullPath As String
        FZ_FormBase.FZ_FormBase.GetSystemData("Measure", "captureDirectory", directory)
        directory = FZ_FormBase.FZ_FormBase.GetAbsolutePath(directory)
        ' The file is named by local time down to milliseconds, for example
        ' yyyy-MM-dd_HH-mm-ss-fff.bmp, inside the configured capture directory after it is made
        ' absolute.
        fullPath = Path.Combine(directory, Date.Now.ToString("yyyy-MM-dd_HH-mm-ss-fff") + ".bmp")

        Dim ret As Integer = (ScreenCapture(fullPath))
        ' On failure, the error dialog is shown only if the measure lock can be taken, and the
        ' lock is released after the dialog.
        If ret <> 0 Then
            If LockMeasureStop(0) <> 0 Then
                MessageDialog.Show(GetText("RemoteEdit"))
            Else
                Dim title As String = GetText("CaptureErrorTitle")
                Dim msg As String = GetText("CaptureErrorAccess1") + vbCrLf + GetText("CaptureErrorAccess2")
                FZ_SharedClass.ShowMsg(title, msg, ConfirmForm.BUTTON_TYPE.OK, False)

                UnlockMeasureStop()
            End If
        End If
    End Sub

    Private Sub SaveLastImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveLastImageToolStripMenuItem.Click

        If Not Security.CheckAccessFunction("\\SaveLastLoggingImage") Then
            Return
        End If

        If MeasureStop(0) <> 0 Then
            MessageDialog.Show(GetText("RemoteEdit"))
            Return
        End If
        ' Exceptions from SaveImage are swallowed so that MeasureStart always runs.
        Try
            SaveLastLoggingImage.SaveImage(Me)
        Catch ex As Exception

        End Try
        MeasureStart()

    End Sub

    Private Sub SaveDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveDataToolStripMenuItem.Click

        If Not Security.CheckAccessFunction("\\SaveSettingToFlash") Then
            Return
        End If

        Dim title As String
        Dim exec As Boolean
        Dim res As DialogResult
        Dim kind As Integer
        Dim progressTotal As Integer
        Dim fEes As SaveProgressForm.ErrorProcess

        If MeasureStop(0) <> 0 Then
            MessageDialog.Show(GetText("RemoteEdit"))
            Return
        End If

        title = GetText("SaveDataTitle")

        res = MessageDialog.Show(GetText("DataSaveMsg"), GetText("MenuSaveData"), MessageBoxButtons.OKCancel)
        If res = Windows.Forms.DialogResult.OK Then
            exec = True
        End If

        ' The save runs only after OK. It goes through a progress form that calls
        ' SaveLoad.SaveSettingToFlash with a total of 1 and kind 1.
        If exec = True Then

            progressTotal = 1
            kind = 1
            Using progress As New SaveProgressForm(AddressOf SaveLoad.SaveSettingToFlash, fEes, progressTotal, kind)
                FJ_ShowDialog(progress)
                progress.Dispose()
            End Using
        End If
        MeasureStart()

    End Sub

    Private Sub FileSaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileSaveToolStripMenuItem.Click

        'ファイル管理のため、測定を停止する
        If MeasureStop(0) <> 0 Then
            MessageDialog.Show(GetText("RemoteEdit"))
            Return
        End If

        ' The chosen folder is kept in fileSavePath for the next call only when the dialog returns
        ' OK.
        Using dialog As New FileSaveForm
            dialog.SaveFolder = fileSavePath
            If FJ_ShowDialog(dialog) = System.Windows.Forms.DialogResult.OK Then
                fileSavePath = dialog.SaveFolder
            End If
        End Using
        MeasureStart()
    End Sub

    Private Sub FileLoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileLoadToolStripMenuItem.Click

        'ファイル管理のため、測定を停止する
        If MeasureStop(0) <> 0 Then
            MessageDialog.Show(GetText("RemoteEdit"))
            Return
        End If
        Using dialog As New FileLoadForm
            dialog.FilePath = fileLoadPath

            ' On OK, the path is remembered and the current layout is reloaded through
            ' RefreshLayout.
            If FJ_ShowDialog(dialog) = System.Windows.Forms.DialogResult.OK Then
                fileLoadPath = dialog.FilePath
                RefreshLayout(LayoutNo, True)
            End If
        End Using
        MeasureStart()

    End Sub


    Private Sub InitSystemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InitSystemToolStripMenuItem.Click

        If MeasureStop(0) <> 0 Then
            MessageDialog.Show(GetText("RemoteEdit"))
            Return
        End If

        Using UICast As New InitializeForm
            FJ_ShowDialog(UICast)
        End Using
        MeasureStart()

    End Sub


    Private Sub RebootToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RebootToolStripMenuItem.Click

        If MeasureStop(0) <> 0 Then
            MessageDialog.Show(GetText("RemoteEdit"))
            Return
        End If

        Using UICast As New RestartForm
            FJ_ShowDialog(UICast)
        End Using
        MeasureStart()

    End Sub
    Private Sub SystemInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SystemInfoToolStripMenuItem.Click

        If MeasureStop(0) <> 0 Then
            MessageDialog.Show(GetText("RemoteEdit"))
            Return
        End If
        Using UICast As New InformationForm
            Dim ret As DialogResult
            ' An Abort result closes the main window.
            ret = FJ_ShowDialog(UICast)
            If ret = Windows.Forms.DialogResult.Abort Then
                'Powerチェックエラーが発生した場合は終了処理を行う
                Me.Close()
            End If
        End Using
        MeasureStart()

    End Sub

    ''' <summary>
    ''' Starts a measurement without waiting and without the stop/restart pattern the other handlers
    ''' use.
    ''' </summary>
    Private Sub MeasureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeasureToolStripMenuItem.Click

        If Not Security.CheckAccessFunction("\\Measure") Then
            Return
        End If

        Measure(MeasureWait.NoWait)
    End Sub

    Private Sub LayoutChangeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LayoutChangeToolStripMenuItem.Click
        ' The measure lock is held for the whole selection dialog and released at the end, whether
        ' or not the layout changed.
        If LockMeasureStop(0) <> 0 Then
            MessageDialog.Show(GetText("RemoteEdit"))
            Return
        End If

        Using selectLayoutForm As New SelectLayout
            selectLayoutForm.LayoutNo = LayoutNo
            selectLayoutForm.Owner = Me

            If FJ_ShowDialog(selectLayoutForm) = System.Windows.Forms.DialogResult.OK Then
                ' The layout switches only if PowerCheckLayoutChange allows it. LayoutNo is
                ' assigned before ChangeLayout and MenuEnableswitch read it.
                If PowerCheck.PowerCheckLayoutChange(LayoutNo, selectLayoutForm.LayoutNo) Then
                    LayoutNo = selectLayoutForm.LayoutNo

                    ChangeLayout(LayoutNo, True)
                    MenuEnableswitch(LayoutNo)
                End If
            End If
        End Using
        UnlockMeasureStop()
    End Sub
    ''' <summary>
    ''' Enables or disables every item under the Tool, ExTool and Window menus depending on the
    ''' stored Layout_Type, which defaults to 0 when absent. The layout menu is hidden in both
    ''' cases.
    ''' </summary>
    Public Sub MenuEnableswitch(ByVal LayoutNo As Integer)
        Dim LayoutSetting As LayoutSetting = New LayoutSetting(LayoutNo)

        ' For type -3, all of these items are disabled, then LayoutChange and BeginLayoutManager
        ' are re-enabled so that both stay usable.
        If LayoutSetting.GetLayoutDataInt("Layout_Type", 0) = -3 Then
            For i As Integer = 0 To Me.ToolToolStripMenuItem.DropDownItems.Count - 1
                Me.ToolToolStripMenuItem.DropDownItems(i).Enabled = False
            Next
            For i As Integer = 0 To Me.ExToolToolStripMenuItem.DropDownItems.Count - 1
                Me.ExToolToolStripMenuItem.DropDownItems(i).Enabled = False
            Next
            For i As Integer = 0 To Me.WindowToolStripMenuItem.DropDownItems.Count - 1
                Me.WindowToolStripMenuItem.DropDownItems(i).Enabled = False
            Next
            Me.LayoutChangeToolStripMenuItem.Enabled = True
            Me.BeginLayoutManagerToolStripMenuItem.Enabled = True
            Me.MenuLayoutToolStripMenuItem.Visible = False
        Else
            For i As Integer = 0 To Me.ToolToolStripMenuItem.DropDownItems.Count - 1
                Me.ToolToolStripMenuItem.DropDownItems(i).Enabled = True
            Next
            For i As Integer = 0 To Me.ExToolToolStripMenuItem.DropDownItems.Count - 1
                Me.ExToolToolStripMenuItem.DropDownItems(i).Enabled = True
            Next
            For i As Integer = 0 To Me.WindowToolStripMenuItem.DropDownItems.Count - 1
                Me.WindowToolStripMenuItem.DropDownItems(i).Enabled = True
            Next
            Me.MenuLayoutToolStripMenuItem.Visible = False
        End If
    End Sub
End Class
