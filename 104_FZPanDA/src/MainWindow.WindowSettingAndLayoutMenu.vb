' Restores the main window's position, size, maximized state, menu, lock and title-bar options
' from a numbered layout's stored settings, and keeps the inner layout panel sized so that all
' visible MDI child windows can be reached by scrolling. It builds the layout drop-down menu each
' time it opens and handles the entry and exit of layout editing. It also launches helper
' executables and checks for another running instance or editor. Positioning calls become no-ops
' while the form is hosted inside another window, because SetBoundsCore and the ControlBox and
' border setters return early in that case.
Imports System.IO
Imports System.Runtime.InteropServices
Imports FZ_CustomControl
Imports FZ_PanDAForm.ErrorProc
Imports FZ_FormBase.FZ_FormBase

Imports FZ_FormBase.FZ_CoreDLLWrapper

Partial Public Class MainWindow
    Inherits FZ_PanDAForm.FZ_PanDAForm


    ''' <summary>
    ''' Reads the layout's "Layout_WindowSetting" and optional "Layout_ClientSetting" strings,
    ''' splits them on backslashes, and applies the parts selected by the bit mask in setting. For
    ''' example, setting = 12 applies menu visibility (4) and maximize (8) but leaves control box,
    ''' lock and client geometry untouched.
    ''' </summary>
    Private Sub LoadWindowSetting(ByVal targetLayoutNo As Integer, _
     ByVal setting As Integer)
        Const LWS_PosX As Integer = 0
        Const LWS_PosY As Integer = 1
        Const LWS_Width As Integer = 2
        Const LWS_Height As Integer = 3
        Const LWS_Visible As Integer = 4
        Const LWS_Maximized As Integer = 5
        Const LWS_ControlBox As Integer = 6
        ' These indices address the client-setting fields in cdata, so they reuse the numbers of
        ' the window-setting indices without clashing.
        Const LWS_ClientWidth As Integer = 2
        Const LWS_ClientHeight As Integer = 3
        Const LWS_Lock As Integer = 4
        Const LWS_NoTitle As Integer = 5
        Const LWS_SetVisible As Integer = 4
        Const LWS_SetMaximized As Integer = 8
        Const LWS_SetControlBox As Integer = 16
        Const LWS_SetLock As Integer = 32
        Const LWS_ClientPosition As Integer = 1
        Const LWS_ClientSize As Integer = 2

        Dim wset As String = ""
        Dim wdata As String() = {}
        Dim cdata As String() = {}
        Dim xSettingNo As LayoutSetting
        xSettingNo = New LayoutSetting(targetLayoutNo)
        xSettingNo.GetLayoutData("Layout_WindowSetting", wset)
        wdata = wset.Split("\".ToCharArray())
        ' When no client setting is stored, cdata stays an empty array, and every later use checks
        ' its length before indexing.
        wset = xSettingNo.GetLayoutDataStr("Layout_ClientSetting", "")
        If Not String.IsNullOrEmpty(wset) Then
            cdata = wset.Split("\".ToCharArray())
        End If

        ' VB's And is bitwise here, and any nonzero result converts to True. With setting = 12, 12
        ' And 4 gives 4, so the menu visibility is applied.
        If setting And LWS_SetVisible Then
            MenuStripMain.Visible = CBool(wdata(LWS_Visible))
        End If

        ' These conversions sit outside the Try below, so a missing or non-numeric window field
        ' raises to the caller instead of falling back to the default bounds.
        Dim pos_x As Integer = CInt(wdata(LWS_PosX))
        Dim pos_y As Integer = CInt(wdata(LWS_PosY))
        Dim winWidth As Integer = CInt(wdata(LWS_Width))
        Dim winHeight As Integer = CInt(wdata(LWS_Height))

        'if the former window was disconnected from monitor, adjust the position
        Dim validated As Boolean = False
        ' The saved position is kept if it lands on any attached screen. The top edge must be
        ' above that screen's bottom minus 10 and no higher than one caption height above its top.
        ' The left edge must be left of its right edge and no more than one window width past its
        ' left edge. On a screen starting at x = 0 with an 800-pixel-wide window, pos_x = -800
        ' passes and -801 fails.
        For Each scn As System.Windows.Forms.Screen In Screen.AllScreens
            Dim b As Rectangle = scn.Bounds
            If pos_y < b.Bottom - 10 And pos_y > b.Top - SystemInformation.CaptionHeight And pos_x < b.Right And pos_x >= b.Left - winWidth Then
                validated = True
            End If
        Next
        If validated = False Then
            pos_x = 0
            pos_y = 0
        End If
        Location = New Point(pos_x, pos_y)

        If setting And LWS_SetMaximized Then
            If CBool(wdata(LWS_Maximized)) Then
                ' Maximize is emulated by setting the bounds to the screen that holds the form and
                ' recording maxim, not by changing WindowState.
                Dim b As Rectangle = Screen.GetBounds(Me)

                SetBounds(b.Left, b.Top, b.Width, b.Height)
                Me.maxim = True
                Me.Refresh()
            Else
                Me.maxim = False
            End If
        End If

        If setting And LWS_SetControlBox Then
            Me.SetControlBox(CBool(wdata(LWS_ControlBox)))
        End If

        If (setting And LWS_SetLock) = LWS_SetLock Then
            ' The lock flag is field 4, so cdata needs at least five entries. Shorter or absent
            ' client data unlocks the window.
            If cdata.Length > 4 Then
                Me.lock = CBool(cdata(LWS_Lock))
            Else
                Me.lock = False
            End If
        End If
        If (setting And LWS_UnvisibleTitle) = LWS_UnvisibleTitle Then
            ' The no-title flag is field 5, so at least six entries are required, otherwise the
            ' title bar is shown.
            If cdata.Length > 5 Then
                NoTitleBar = CBool(cdata(LWS_NoTitle))
            Else
                NoTitleBar = False
            End If
        End If

        Try
            ' The low two bits choose position only (1), size only (2) or both (3).
            If setting And (LWS_ClientPosition + LWS_ClientSize) Then
                If cdata.Length > 0 Then
                    Select Case setting And (LWS_ClientPosition + LWS_ClientSize)
                        Case LWS_ClientPosition
                            Me.Location = New Point(pos_x, pos_y)
                        Case LWS_ClientSize
                            ' The stored client size excludes the menu strip. Four pixels are
                            ' added to each dimension, plus the menu height when the menu is
                            ' visible. For example, a stored 800x600 with a 24-pixel menu becomes
                            ' a ClientSize of 804x628.
                            Me.ClientSize = New Size(CInt(cdata(LWS_ClientWidth)) + 4, CInt(cdata(LWS_ClientHeight)) + 4 + IIf(MenuStripMain.Visible, MenuStripMain.Height, 0))
                        Case LWS_ClientPosition + LWS_ClientSize
                            Me.Location = New Point(pos_x, pos_y)
                            Me.ClientSize = New Size(CInt(cdata(LWS_ClientWidth)) + 4, CInt(cdata(LWS_ClientHeight)) + 4 + IIf(MenuStripMain.Visible, MenuStripMain.Height, 0))
                    End Select
                Else
                    ' Without client data, size falls back to the outer window width and height
                    ' from the window setting.
                    Select Case setting And (LWS_ClientPosition + LWS_ClientSize)
                        Case LWS_ClientPosition
                            Me.Location = New Point(pos_x, pos_y)
                        Case LWS_ClientSize
                            Me.Size = New Size(winWidth, winHeight)
                        Case LWS_ClientPosition + LWS_ClientSize
                            Me.SetBounds(pos_x, pos_y, winWidth, winHeight)
                    End Select
                End If
            End If

        Catch
            ' Any conversion or bounds failure in the client step resets the window to 1024x768 at
            ' the origin.
            Me.SetBounds(0, 0, 1024, 768)
        End Try

    End Sub

    Private Sub pnlDisplay_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles pnlDisplay.Resize
        LayoutSizeAdjustment()
    End Sub

    'レイアウトされているフォーム群を集合させた状態と移動限界点の関係を見て
    'パネルのDockを設定する
    Public Sub LayoutSizeAdjustment()
        ' The result is the larger of the display panel's client area and the right and bottom
        ' edges of every visible MDI child.
        Dim maxRight As Integer, maxBottom As Integer
        Dim xView As FZ_PanDA_MDIBase
        Dim scrollSize As Size


        ' When hosted as a child window, the resize handler is detached so that size changes made
        ' here do not re-enter this method, and it is attached again at the end.
        If IsChild() Then
            '一回外すことで再設定しても必ず呼ばれるようにする
            RemoveHandler pnlDisplay.Resize, AddressOf pnlDisplay_Resize
            SetWindowPos(Me.Handle, IntPtr.Zero, 0, 0, 0, 0, &H23UI)
        End If

        '外側にある場合でも、表示している比較用領域があればそこから判定する
        scrollSize = Me.pnlDisplay.ClientSize
        maxRight = scrollSize.Width
        maxBottom = scrollSize.Height

        ' For example, with a 600x400 panel and one child whose right edge is 800 and bottom edge
        ' is 300, the extent becomes 800x400. The width does not fit, so Dock is None and
        ' pnlLayout ends at 800x400, which lets the panel scroll sideways.
        For Each xView In MdiChildren
            If xView.Visible Then
                maxRight = Math.Max(maxRight, xView.Right)
                maxBottom = Math.Max(maxBottom, xView.Bottom)
            End If
        Next
        '基本的にDockはNoneにしておく
        pnlLayout.Size = New Size(maxRight, maxBottom)
        ' The client size is read again after pnlLayout has been resized, and only Fill is used
        ' when both dimensions fit.
        scrollSize = Me.pnlDisplay.ClientSize
        If scrollSize.Width >= maxRight Then
            If pnlDisplay.ClientSize.Height >= maxBottom Then
                pnlLayout.Dock = DockStyle.Fill
            Else
                pnlLayout.Dock = DockStyle.None
            End If
        Else
            pnlLayout.Dock = DockStyle.None
        End If
        '小さい時の制限だけにする
        pnlLayout.Size = New Size(Math.Max(maxRight, Me.pnlDisplay.ClientSize.Width), Math.Max(maxBottom, Me.pnlDisplay.ClientSize.Height))
        If IsChild() Then
            AddHandler pnlDisplay.Resize, AddressOf pnlDisplay_Resize
        End If
    End Sub
    Public Sub New()
        InitializeComponent()

        Me.OpenTextData("FZ-PanDA")

    End Sub
    ''' <summary>
    ''' Has no effect while the form is a child of another window, and neither does
    ''' SetFormBorderStyle.
    ''' </summary>
    Public Sub SetControlBox(ByVal value As Boolean)
        If IsChild() Then Exit Sub
        Me.ControlBox = value
    End Sub
    Public Sub SetFormBorderStyle(ByVal borderStyle As Windows.Forms.FormBorderStyle)
        If IsChild() Then Exit Sub
        Me.FormBorderStyle = borderStyle
    End Sub
    ''' <summary>
    ''' All Location, Size and SetBounds changes route through here, so they are ignored while
    ''' hosted as a child window.
    ''' </summary>
    Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As System.Windows.Forms.BoundsSpecified)
        If IsChild() Then Exit Sub
        MyBase.SetBoundsCore(x, y, width, height, specified)
    End Sub

    Function IsChild() As Boolean
        Return FZ_SharedClass.IsChild(Me.Handle)
    End Function
    ''' <summary>
    ''' Finds a top-level window by its exact title and, if one exists, sends it WM_CLOSE and waits
    ''' for the message to be handled.
    ''' </summary>
    Private Function CloseWindow(ByVal TargetTitle As String) As Integer
        Dim WakeHWnd As IntPtr = FindWindow(vbNullString, TargetTitle)
        If WakeHWnd <> System.IntPtr.Zero Then
            Const WM_CLOSE As Integer = &H10
            SendMessage(WakeHWnd, WM_CLOSE, 0, 0)
        End If
    End Function

    ''' <summary>
    ''' Forwards unchanged to SetWindowPos_XP.
    ''' </summary>
    Public Shared Function SetWindowPos(ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Int32, ByVal cy As Int32, ByVal uFlags As UInt32) As Boolean
        Return SetWindowPos_XP(hWnd, hWndInsertAfter, X, Y, cx, cy, uFlags)
    End Function

    'set message that indicate remote mode and current line number
    'param lineTitle: if lineTitle is not zero length string, attach the number to lineTitle instantly
    Private Function GetRemoteWaitMessageLineNo(Optional ByVal lineTitle As String = " Line ") As String
        Dim op As OperatingMode
        Dim message As String
        op = GetOperatingMode()
        message = ""
        Select Case op
            Case OperatingMode.offline_single, OperatingMode.offline_dual
                message = ""
            Case OperatingMode.online_single, OperatingMode.online_dual
                message = lineTitle & GetCoreRANo()
        End Select
        Return message
    End Function

    Private Sub TimerCloseApp_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerCloseApp.Tick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Looks for another process with this executable's name. If found, it waits up to 3000 ms for
    ''' that process to become idle and then sets the current Core RA to 0. If none is found,
    ''' nothing happens.
    ''' </summary>
    Private Sub ThreadNonestopStartingSetCurrentCoreRAProc()
        Dim xProcess As System.Diagnostics.Process = Process.GetCurrentProcess

        Dim xProcessList As Process() = Process.GetProcessesByName(xProcess.ProcessName)
        Dim xResidentProcess As Process = Nothing

        For Each p As Process In xProcessList
            If p.Id <> xProcess.Id Then
                xResidentProcess = p
                Exit For
            End If
        Next
        If xResidentProcess Is Nothing Then Exit Sub

        FZ_SharedClass.WaitForInputIdle(xResidentProcess.Handle, 3000)
        FZ_PanDAForm.FZ_PanDAForm.SetCurrentCoreRA(0)
    End Sub

    ''' <summary>
    ''' Requires access rights, then refuses with a message when LockMeasureStop reports nonzero.
    ''' Otherwise it unlocks, stops measurement and shows the layout manager modally for the current
    ''' layout, disposing it when closed.
    ''' </summary>
    Private Sub BeginLayoutSettingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BeginLayoutManagerToolStripMenuItem.Click
        If Security.CheckAccessFunction("FZ_PanDA.LayoutSettingForm") = False Then Exit Sub

        If LockMeasureStop(0) <> 0 Then
            MessageDialog.Show(GetText("RemoteEdit"))
            Return
        End If

        UnlockMeasureStop()
        MeasureStop()


        Using xform As New LayoutManagerForm
            xform.LayoutNo = LayoutNo
            xform._owner = Me
            xform.ShowDialog()
        End Using

    End Sub

    Private Sub EndLayoutSettingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuEndLayoutSettingToolStripMenuItem.Click
        Dim remoteLayout As Boolean = False
        Dim localLayout As Boolean = False
        Dim ionumber As String = ""
        ' Layout editing cannot end while the editor's named mutex exists.
        If EditorExists() Then
            MessageDialog.Show(GetText("MessageErrorLayoutEditModeClosing").Replace(";", vbCrLf), GetText("ErrorTitle"))
            Exit Sub
        End If


        ' Under remote operation, the current layout number is compared with the two global IO
        ' command layout numbers. The LayoutNoLocal match sets remoteLayout and the LayoutNoRemote
        ' match sets localLayout, and after closing, the pair selects which option event code is
        ' raised.
        If IsRemoteOperation() <> 0 Then
            GetGlobalData("LayoutNoLocal_IoCommand", ionumber)
            If LayoutNo.ToString = ionumber Then
                remoteLayout = True
            End If
            GetGlobalData("LayoutNoRemote_IoCommand", ionumber)
            If LayoutNo.ToString = ionumber Then
                localLayout = True
            End If
        End If

        LayoutSettingClose()

        If remoteLayout And localLayout Then
            RaiseOptionEvent(255, -1)
        ElseIf remoteLayout Then
            RaiseOptionEvent(511, -1)
        ElseIf localLayout Then
            RaiseOptionEvent(767, -1)
        End If

    End Sub

    Private Function EditorExists() As Boolean
        Return IsExistMutex("OMRON$$FH$$MacroEditor$$")
    End Function

    ''' <summary>
    ''' Returns True only if the named mutex can be opened. Any exception, such as the mutex not
    ''' existing, gives False. The opened handle is closed at once, so the check does not keep the
    ''' mutex alive.
    ''' </summary>
    Function IsExistMutex(ByVal mutexName As String) As Boolean
        Try
            Dim m As System.Threading.Mutex = System.Threading.Mutex.OpenExisting(mutexName)
            m.Close() 'muがDisposeされていないときは閉じる

        Catch ex As System.Exception
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' The clicked item's text is the child window's Name, as set when the list is built, and it is
    ''' used to find and focus that child.
    ''' </summary>
    Private Sub MDIWindowList_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim key As String = CType(sender, ToolStripMenuItem).Text
        Dim xView As FZ_PanDA_MDIBase

        xView = CType(MdiChildren(key), FZ_PanDA_MDIBase)
        xView.SetFocus()
    End Sub

    Private Sub MenuUserDialogToolToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuUserDialogToolToolStripMenuItem.Click
        ' If measurement cannot be stopped, it reports a remote edit and does not launch.
        ' Otherwise it runs CustomDialog.exe from the Core RA folder and then restarts
        ' measurement.
        If MeasureStop(0) <> 0 Then
            MessageDialog.Show(GetText("RemoteEdit"))
            Exit Sub
        End If

        Execute(System.IO.Path.Combine(GetCoreRAPath, "CustomDialog.exe"), "")

        MeasureStart()
    End Sub

    Private Sub MenuMacroProgramManagerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        MacroProgramManager_Open(False)
    End Sub
    Sub MacroProgramManager_Open(ByVal modeless As Boolean)
        Dim exeFullPath As String
        Dim args As String
        Dim macroProgramDirectory As String
        Dim windowTitle As String


        exeFullPath = Path.Combine(GetCoreRAPath, "MacroLibraryManager.exe")

        macroProgramDirectory = Path.Combine(GetFzPath(FzPathKind.RAPath), "MacroProgram")
        windowTitle = GetText("LayoutMacroProgramManager")

        ' The directory and title are quoted so paths or titles with spaces stay single arguments.
        ' modeless selects Execute2 instead of Execute.
        args = String.Format("/d ""{0}"" /t ""{1}""", macroProgramDirectory, windowTitle)

        If modeless Then
            Execute2(exeFullPath, args)
        Else
            Execute(exeFullPath, args)
        End If

    End Sub
    '################################################################_LayoutSetting
    Friend Sub AddLayoutSettingMenu(ByVal baseItems As Object, ByVal viewAddMDISecondMenu As Boolean)

        ' Rebuilds the window list from visible MDI children only, then inserts thirteen fixed
        ' items at positions 0 to 12 ahead of whatever the passed collection already holds. The
        ' items are inserted, not copied, so each item moves to this collection.
        Dim subMenu As ToolStripMenuItem
        Dim xView As FZ_PanDA_MDIBase

        MenuMDIWindowListToolStripMenuItem.DropDownItems.Clear()
        For Each xView In MdiChildren
            If Not xView.Visible Then Continue For
            subMenu = New ToolStripMenuItem(xView.Name)
            AddHandler subMenu.Click, New EventHandler(AddressOf MDIWindowList_Click)
            MenuMDIWindowListToolStripMenuItem.DropDownItems.Add(subMenu)
        Next

        ' baseItems is late-bound, so Insert is resolved at run time against whatever collection
        ' the caller passes.
        Dim items As Object = baseItems

        items.Insert(0, MenuEndLayoutSettingToolStripMenuItem) ' End layout setting
        items.Insert(1, tssSeparator1)

        items.Insert(2, MenuLayoutMaximizedToolStripMenuItem) '  Maximized
        items.Insert(3, MenuLayoutNoTitleBarToolStripMenuItem) '  No title bar
        items.Insert(4, MenuLayoutControlBoxToolStripMenuItem) '  Control box
        items.Insert(5, MenuLayoutMenuVisibleToolStripMenuItem) '  Menu visible
        items.Insert(6, MenuLayoutLockToolStripMenuItem) '  Lock
        items.Insert(7, ToolStripSeparator2)
        items.Insert(8, MenuLayoutSettingToolStripMenuItem) '  Layout setting
        items.Insert(9, ToolStripSeparator3)
        If viewAddMDISecondMenu Then
            items.Insert(10, MenuAddMDIWindowToolStripMenuItem) ' 追加メニュー
        Else
            items.Insert(10, tsmiAddMDIWindow) ' 追加メニュー
        End If
        items.Insert(11, MenuMDIWindowListToolStripMenuItem) ' MDIウィンドウ
        items.Insert(12, ToolStripSeparator4)

        items = Nothing
    End Sub

    ''' <summary>
    ''' Runs each time the menu opens: check states are refreshed first, the settings items go at
    ''' the top, and the close, send-to-back, transparent-color and copy-window items are appended
    ''' at the bottom.
    ''' </summary>
    Private Sub MenuLayoutToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As EventArgs) Handles MenuLayoutToolStripMenuItem.DropDownOpening

        UpdateMenuLayoutToolStripCheckState()
        AddLayoutSettingMenu(MenuLayoutToolStripMenuItem.DropDownItems, True)
        Me.MenuLayoutToolStripMenuItem.DropDownItems.Add(Me.MenuLayoutDeleteWindowToolStripMenuItem) 'Close

        Me.MenuLayoutToolStripMenuItem.DropDownItems.Add(Me.MenuLayoutSendToBackToolStripMenuItem) '  send to back
        Me.MenuLayoutToolStripMenuItem.DropDownItems.Add(Me.MenuLayoutTransparentColorToolStripMenuItem) '  Transparent color
        Me.MenuLayoutToolStripMenuItem.DropDownItems.Add(Me.MenuLayoutCopyMDIWindowToolStripMenuItem) '  Copy Window

    End Sub
End Class
