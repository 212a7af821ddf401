' Extends the main window with nested helper types, layout-menu handling, MDI window copying and a
' set of macro wrappers. MenuItemAddin launches an executable from the CoreRA folder, and may
' pause and resume measurement around that launch. LayoutPanel paints a snap grid, and
' DisplayPanel stops scrolling when a child gains focus. The layout menu keeps its checkmarks in
' step with form properties, and its per-window commands act on any MDI child whose m_bFocus flag
' is set. Every Macro_ wrapper goes through the shared layoutMacro object, so Macro_CreateMacro
' must run before any of them can succeed.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports FZ_FormBase
Imports FZ_PanDAForm
Imports AppFrameLibXP


Partial Public Class MainWindow
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' Gathers what one error report needs: its kind, the message-box text, title and buttons, and
    ''' a status-line string.
    ''' </summary>
    Private Structure ErrorInfo
        Dim ErrorKind As FZ_PanDAForm.ErrorProc.ErrorKind
        Dim Message As String
        Dim Title As String
        Dim Buttons As MessageBoxButtons
        Dim DisplayStatus As String
    End Structure


    ''' <summary>
    ''' Menu item that runs applicationName from the CoreRA folder with command as its argument. The
    ''' nonstop flag skips the measurement stop/start around the launch. The modeless flag picks
    ''' Execute2 instead of Execute.
    ''' </summary>
    Public Class MenuItemAddin
        Inherits ToolStripMenuItem

        Private command As String
        Private applicationName As String
        Private nonstop As Boolean
        Private modeless As Boolean

        ''' <summary>
        ''' The item's Name comes from the application name, so two items that launch the same
        ''' program get the same Name.
        ''' </summary>
        Public Sub New(ByVal _text As String, ByVal _applicationName As String, ByVal _command As String, ByVal _nonstop As Boolean)
            Me.Text = _text
            Me.command = _command
            Me.applicationName = _applicationName
            Me.Name = "Menu" & _applicationName
            Me.nonstop = _nonstop
            Me.modeless = False
        End Sub

        ''' <summary>
        ''' Takes a separate name so that several items launching one program can still have
        ''' distinct Names.
        ''' </summary>
        Public Sub New(ByVal _name As String, ByVal _text As String, ByVal _applicationName As String, ByVal _command As String, ByVal _nonstop As Boolean)
            Me.Text = _text
            Me.command = _command
            Me.applicationName = _applicationName
            Me.Name = "Menu" & _name
            Me.nonstop = _nonstop
            Me.modeless = False
        End Sub

        Public Sub New(ByVal _name As String, ByVal _text As String, ByVal _applicationName As String, ByVal _command As String, ByVal _nonstop As Boolean, ByVal _modeless As Boolean)
            Me.Text = _text
            Me.command = _command
            Me.applicationName = _applicationName
            Me.Name = "Menu" & _name
            ' A modeless launch is always treated as nonstop, so it never goes through the
            ' MeasureStop/MeasureStart pairing.
            Me.nonstop = (_nonstop Or _modeless)
            Me.modeless = _modeless
        End Sub

        ''' <summary>
        ''' In the stopping path, a True result from MeasureStop means the launch is refused: a
        ''' "RemoteEdit" message is shown and nothing runs. Otherwise the program runs and
        ''' measurement restarts once the execute call returns.
        ''' </summary>
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If nonstop Then
                ExecuteWithMode(Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), applicationName), command)
                FZ_SharedClass.CheckUwfOverlayAvailable()
            Else
                If FZ_PanDAForm.FZ_PanDAForm.MeasureStop() Then
                    ' The text resource is opened as a handle, and it is closed only after GetText
                    ' has read from it.
                    Dim title As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("FZ-PanDA")
                    FZ_CustomControl.MessageDialog.Show(FZ_FormBase.FZ_FormBase.GetText(title, "RemoteEdit"))
                    FZ_FormBase.FZ_FormBase.CloseTextData(title)
                Else
                    ExecuteWithMode(Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), applicationName), command)
                    FZ_SharedClass.CheckUwfOverlayAvailable()
                    FZ_PanDAForm.FZ_PanDAForm.MeasureStart()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Routes the launch to Execute2 for modeless items and to Execute for all others.
        ''' </summary>
        Private Sub ExecuteWithMode(ByVal exeName As String, ByVal argument As String)
            If Me.modeless Then
                FZ_FormBase.FZ_FormBase.Execute2(exeName, argument)
            Else
                FZ_FormBase.FZ_FormBase.Execute(exeName, argument)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Panel that draws a dotted white grid, spaced GridSize pixels apart, while its MainWindow has
    ''' both SnapToGrid and layout mode on.
    ''' </summary>
    Public Class LayoutPanel
        Inherits Panel

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Me.DesignMode Then
                Return
            End If
            ' The cast requires the panel to sit inside a MainWindow; any other top-level form
            ' makes CType throw.
            Dim parentForm As MainWindow = CType(Me.TopLevelControl, MainWindow)
            If parentForm.SnapToGrid = True Then
                If parentForm._layoutmode = True Then
                    ' Clearing after MyBase.OnPaint wipes out whatever Paint handlers drew, so the
                    ' grid is drawn over plain BackColor.
                    e.Graphics.Clear(MyBase.BackColor)
                    Dim pen As New Pen(Color.White)
                    pen.DashStyle = Drawing2D.DashStyle.Dot
                    Dim i As Integer
                    ' GridSize must be positive, because a step of zero never advances. For
                    ' example, a width of 100 with GridSize 20 draws vertical lines at 0, 20, 40,
                    ' 60, 80 and 100.
                    For i = 0 To Me.ClientRectangle.Width Step parentForm.GridSize
                        e.Graphics.DrawLine(pen, i, 0, i, Me.ClientRectangle.Height)
                    Next i
                    Dim j As Integer
                    For j = 0 To Me.ClientRectangle.Height Step parentForm.GridSize
                        e.Graphics.DrawLine(pen, 0, j, Me.ClientRectangle.Width, j)
                    Next j
                    pen.Dispose()
                    pen = Nothing
                End If
            End If
        End Sub

        Public Sub New()
            ' Double buffering keeps the full-panel repaint from flickering during drags and
            ' resizes.
            Me.DoubleBuffered = True
        End Sub

        Protected Overrides Sub OnResize(ByVal eventargs As EventArgs)
            MyBase.OnResize(eventargs)
            ' Without this call only newly exposed strips would repaint, leaving grid lines cut
            ' short at the old size.
            Me.Invalidate()
        End Sub
    End Class

    Public Enum ALIGNMENT_PATERN
        ALIGNMENT_2x1 = 0
        ALIGNMENT_3x1 = 1
        ALIGNMENT_2x2 = 2
    End Enum

    ''' <summary>
    ''' Panel that keeps its scroll position when a child control receives focus.
    ''' </summary>
    Public Class DisplayPanel
        Inherits Panel

        Protected Overrides Function ScrollToControl(activeControl As Control) As Point
            ' Returning the current scroll offset, negated to match AutoScrollPosition's sign,
            ' tells the panel to stay where it is instead of scrolling the active control into
            ' view.
            Dim origin As New Point(-Me.HorizontalScroll.Value, -Me.VerticalScroll.Value)
            Return origin
        End Function

    End Class

#Region " Declare "
#End Region

#Region " Sub MenuLayoutCopyMDIWindow "
    ''' <summary>
    ''' Named codes for the values CopyMDIWindow returns.
    ''' </summary>
    Public Enum Copy_MDIWINDOW
        SUCCESS = 0
        ERROR_SENDMESSAGE = -1
        ERROR_devcontnership = -2
    End Enum

    ''' <summary>
    ''' Opens a new instance of the given window's class family. Tag is expected as
    ''' "dll,Namespace.Class": for "X.dll,X.Graph_2" the DLL is X.dll and the family is "Graph".
    ''' Returns -1 when the DLL exports no Graph_1 to Graph_99 type, or when any step throws, such
    ''' as a Tag with no comma or dot. Returns -2 when AddForm fails. Returns 0 otherwise, including
    ''' when the open-window limit blocks the copy.
    ''' </summary>
    Friend Function CopyMDIWindow(ByRef mdiwindow As FZ_PanDA_MDIBase) As Integer
        Try

            Dim a() As String = mdiwindow.Tag.ToString.Split(",")
            Dim dllFileName As String = a(0)
            ' Only the second dot-separated piece is kept as the class name.
            Dim b() As String = a(1).Split(".")
            Dim baseWindowName As String = b(1)
            ' The suffix is cut only when "_" sits past position 0. "Graph_2" becomes "Graph",
            ' while "Graph" or "_x" is used whole.
            Dim tagMDISettingFileNameLength As Integer = baseWindowName.LastIndexOf("_")
            Dim tagMDISettingName As String
            If (tagMDISettingFileNameLength > 0) Then
                tagMDISettingName = baseWindowName.Substring(0, tagMDISettingFileNameLength)
            Else
                tagMDISettingName = baseWindowName
            End If
            Dim mdiList As String()
            mdiList = GetMDIWindowList(dllFileName)
            Dim _gMDIExist As Boolean = False
            For i As Integer = 1 To 99
                If (mdiList.Contains(tagMDISettingName & "_" & i)) Then
                    _gMDIExist = True
                    Exit For
                End If
            Next
            If (_gMDIExist = False) Then
                Return -1
            End If
            Dim _nowOpenMDINo As Integer = 0
            Dim _nowOpenMDIList As New List(Of String)
            Dim _child As FZ_PanDA_MDIBase
            ' Each child is cast to FZ_PanDA_MDIBase, so a child of another type throws and ends
            ' in the -1 path.
            For Each _child In MdiChildren
                If (_child.Visible = True) Then
                    _nowOpenMDIList.Add(_child.Name)
                    _nowOpenMDINo += 1
                End If
            Next
            If (_nowOpenMDINo > 99) Then
                FZ_CustomControl.MessageDialog.Show(GetText("MdiAddError"), GetText("ErrorTitle"), MessageBoxButtons.OK)
                Return 0
            End If
            ' Takes the first free name: i=0 gives "Graph" (the "_0" is removed), then "Graph_1",
            ' "Graph_2" and so on, skipping names of visible children. If all 100 are taken,
            ' nothing is created and 0 is still returned.
            For i As Integer = 0 To 99
                Dim _mdiname As String = (tagMDISettingName & "_" & i).Replace("_0", "")
                If (_nowOpenMDIList.Contains(_mdiname)) Then
                    Continue For
                End If
                ' The copy is offset 30 px right and down from the source, has the same size, and
                ' receives the source's SettingData.
                Dim _newMDI As FZ_PanDA_MDIBase = Me.AddForm(dllFileName, Path.GetFileNameWithoutExtension(dllFileName) & "." & _mdiname, mdiwindow.Left + 30, mdiwindow.Top + 30, mdiwindow.Width, mdiwindow.Height, mdiwindow.SettingData)
                If _newMDI Is Nothing Then
                    Return -2
                Else
                    ' 透過関連
                    _newMDI.CanTransparentSetting = mdiwindow.CanTransparentSetting
                    _newMDI.Transparent = mdiwindow.Transparent
                    _newMDI.TransparentColor = mdiwindow.TransparentColor
                    _newMDI.BringToFront()
                    ' The copy can be dragged only when layout mode is currently on, matching the
                    ' other windows.
                    _newMDI.MoveEnabled = _layoutmode
                    _newMDI.SetFocus()
                End If
                Exit For
            Next
            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function


    ''' <summary>
    ''' dllのMDIウィンドウのリスト
    ''' </summary>
    ''' <param name="dllName">dll名</param>
    ''' <returns>dllのMDIウィンドウのリスト</returns>
    Private Shared Function GetMDIWindowList(ByVal dllName As String) As String()

        ' Loads the DLL from the CoreRA folder, or FZ_PanDA.exe when the name is empty. Returns
        ' the short names of exported types derived from FZ_PanDA_MDIBase. Any failure is
        ' swallowed and returns the names gathered so far, possibly none.
        Dim dbAssembly As System.Reflection.Assembly
        Dim mdiList As New List(Of String)

        Dim exceptionNo As Integer = -1

        Try
            Dim dbAssemblyPath As String = Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath, IIf(dllName = "", "FZ_PanDA.exe", dllName))

            dbAssembly = System.Reflection.Assembly.LoadFrom(dbAssemblyPath)

            Dim eachtype As Type
            For Each eachtype In dbAssembly.GetExportedTypes()

                ' The base window type itself is skipped by its full name.
                If (eachtype.FullName = "FZ_PanDA.FZ_PanDA_MDIBase") Then
                    Continue For
                End If

                If (eachtype.IsSubclassOf(GetType(FZ_PanDA_MDIBase))) Then
                    mdiList.Add(eachtype.Name)
                End If

            Next
        Catch
        End Try

        Return mdiList.ToArray

    End Function

#End Region


#Region " Sub OnResize "
    ''' <summary>
    ''' Skips the base resize handling while minimized, so layout code does not run against a
    ''' collapsed client area.
    ''' </summary>
    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        If Me.WindowState = FormWindowState.Minimized Then Return
        MyBase.OnResize(e)
    End Sub
#End Region

#Region " Sub ShowFPSDialog "
    ''' <summary>
    ''' Shows the Intervention_UI form as a modal dialog owned by this window. Nothing is shown
    ''' while a process named CustomDialog is running, and every failure is swallowed.
    ''' </summary>
    Private Sub ShowFPSDialog(ByVal unitno As Integer)
        Try
            If (IsExistProcess("CustomDialog")) Then
                Return
            End If
            Dim dbAssembly As System.Reflection.Assembly = System.Reflection.Assembly.LoadFrom(System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath, "Intervention_UI.dll"))
            If (dbAssembly IsNot Nothing) Then
                ' CreateInstance ignores case and yields Nothing when the type is not found; the
                ' Using block disposes the form after the dialog closes.
                Using mainForm As Form = DirectCast(dbAssembly.CreateInstance("Intervention_UI.Intervention_UI", True), Form)
                    If (mainForm IsNot Nothing) Then
                        mainForm.Owner = Me
                        mainForm.StartPosition = FormStartPosition.CenterParent
                        '  GlobalData書き換え
                        FZ_FormBase.FZ_FormBase.SetGlobalData("Intervention_UI_execute", "1")
                        mainForm.ShowDialog()
                    End If
                End Using
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' True when at least one process matches the name, which is given without its ".exe"
    ''' extension.
    ''' </summary>
    Private Function IsExistProcess(ByVal ProcessName As String) As Boolean

        Dim myProcess() As Process = Process.GetProcessesByName(ProcessName)

        Return (myProcess.Count > 0)

    End Function
#End Region

#Region " Sub LocalCoreRAPath "
    ''' <summary>
    ''' The CoreRA path is looked up once and cached in m_LocalCoreRAPath. The lookup repeats on
    ''' each access for as long as the cached value is still empty.
    ''' </summary>
    Public Shared ReadOnly Property LocalCoreRAPath() As String
        Get
            If m_LocalCoreRAPath = String.Empty Then
                m_LocalCoreRAPath = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.CoreRA)
            End If
            Return m_LocalCoreRAPath
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Copies the form's Maximize, NoTitleBar, ControlBox, menu visibility and Locked state into
    ''' the layout-menu checkmarks. The click handlers below treat those checkmarks as the current
    ''' state, so this must run whenever the state changes elsewhere.
    ''' </summary>
    Friend Sub UpdateMenuLayoutToolStripCheckState()
        If Me.Maximize Then
            Me.MenuLayoutMaximizedToolStripMenuItem.CheckState = CheckState.Checked
        Else
            Me.MenuLayoutMaximizedToolStripMenuItem.CheckState = CheckState.Unchecked
        End If
        If Me.NoTitleBar Then
            Me.MenuLayoutNoTitleBarToolStripMenuItem.CheckState = CheckState.Checked
        Else
            Me.MenuLayoutNoTitleBarToolStripMenuItem.CheckState = CheckState.Unchecked
        End If
        If Me.ControlBox Then
            Me.MenuLayoutControlBoxToolStripMenuItem.CheckState = CheckState.Checked
        Else
            Me.MenuLayoutControlBoxToolStripMenuItem.CheckState = CheckState.Unchecked
        End If
        If MenuStripMain.Visible Then
            Me.MenuLayoutMenuVisibleToolStripMenuItem.CheckState = CheckState.Checked
        Else
            Me.MenuLayoutMenuVisibleToolStripMenuItem.CheckState = CheckState.Unchecked
        End If
        If Me.Locked Then
            Me.MenuLayoutLockToolStripMenuItem.CheckState = CheckState.Checked
        Else
            Me.MenuLayoutLockToolStripMenuItem.CheckState = CheckState.Unchecked
        End If
        ' The first focused child enables the per-window items, with the transparent-color item
        ' following that child's CanTransparentSetting. When no child has focus, all four items
        ' are disabled.
        Dim mdi As FZ_PanDA_MDIBase
        For Each mdi In MdiChildren
            If mdi.m_bFocus = True Then
                Me.MenuLayoutTransparentColorToolStripMenuItem.Enabled = mdi.CanTransparentSetting
                Me.MenuLayoutDeleteWindowToolStripMenuItem.Enabled = True
                Me.MenuLayoutSendToBackToolStripMenuItem.Enabled = True
                Me.MenuLayoutCopyMDIWindowToolStripMenuItem.Enabled = True
                Return
            End If
        Next
        Me.MenuLayoutTransparentColorToolStripMenuItem.Enabled = False
        Me.MenuLayoutDeleteWindowToolStripMenuItem.Enabled = False
        Me.MenuLayoutSendToBackToolStripMenuItem.Enabled = False
        Me.MenuLayoutCopyMDIWindowToolStripMenuItem.Enabled = False
    End Sub


    ''' <summary>
    ''' The new fullscreen state comes from the toggled checkmark. The title-bar choice is read from
    ''' the No Title Bar item's checkmark, not from the form property.
    ''' </summary>
    Private Sub MenuLayoutMaximizedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLayoutMaximizedToolStripMenuItem.Click
        If MenuLayoutMaximizedToolStripMenuItem.CheckState = CheckState.Checked Then
            MenuLayoutMaximizedToolStripMenuItem.CheckState = CheckState.Unchecked
            If MenuLayoutNoTitleBarToolStripMenuItem.CheckState = CheckState.Checked Then
                Me.SetFullScreen(False, True)
            Else
                Me.SetFullScreen(False, False)
            End If
        Else
            MenuLayoutMaximizedToolStripMenuItem.CheckState = CheckState.Checked
            If MenuLayoutNoTitleBarToolStripMenuItem.CheckState = CheckState.Checked Then
                Me.SetFullScreen(True, True)
            Else
                Me.SetFullScreen(True, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flips the checkmark first and then applies the matching value, keeping the item and
    ''' NoTitleBar in agreement.
    ''' </summary>
    Private Sub MenuLayoutNoTitleBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLayoutNoTitleBarToolStripMenuItem.Click
        If MenuLayoutNoTitleBarToolStripMenuItem.CheckState = CheckState.Checked Then
            MenuLayoutNoTitleBarToolStripMenuItem.CheckState = CheckState.Unchecked
            Me.NoTitleBar = False
        Else
            MenuLayoutNoTitleBarToolStripMenuItem.CheckState = CheckState.Checked
            Me.NoTitleBar = True
        End If
    End Sub

    Private Sub MenuLayoutControlBoxToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLayoutControlBoxToolStripMenuItem.Click
        If MenuLayoutControlBoxToolStripMenuItem.CheckState = CheckState.Checked Then
            MenuLayoutControlBoxToolStripMenuItem.CheckState = CheckState.Unchecked
            Me.SetControlBox(False)
        Else
            MenuLayoutControlBoxToolStripMenuItem.CheckState = CheckState.Checked
            Me.SetControlBox(True)
        End If
    End Sub

    Private Sub MenuLayoutMenuVisibleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLayoutMenuVisibleToolStripMenuItem.Click
        If MenuLayoutMenuVisibleToolStripMenuItem.CheckState = CheckState.Checked Then
            MenuLayoutMenuVisibleToolStripMenuItem.CheckState = CheckState.Unchecked
            Me.MenuStripMain.Visible = False
        Else
            MenuLayoutMenuVisibleToolStripMenuItem.CheckState = CheckState.Checked
            Me.MenuStripMain.Visible = True
        End If
    End Sub

    Private Sub MenuLayoutLockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLayoutLockToolStripMenuItem.Click
        If MenuLayoutLockToolStripMenuItem.CheckState = CheckState.Checked Then
            MenuLayoutLockToolStripMenuItem.CheckState = CheckState.Unchecked
            Me.Locked = False
        Else
            MenuLayoutLockToolStripMenuItem.CheckState = CheckState.Checked
            Me.Locked = True
        End If
    End Sub

    ''' <summary>
    ''' Acts on every child whose m_bFocus is set, not just the first. MdiChildren returns a fresh
    ''' array, so deleting a window does not disturb the loop.
    ''' </summary>
    Private Sub MenuLayoutDeleteWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLayoutDeleteWindowToolStripMenuItem.Click
        Dim mdi As FZ_PanDA_MDIBase
        For Each mdi In MdiChildren
            If mdi.m_bFocus = True Then
                mdi.DeleteWindow()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sends each focused child behind the other MDI windows.
    ''' </summary>
    Private Sub MenuLayoutSendToBackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLayoutSendToBackToolStripMenuItem.Click
        Dim mdi As FZ_PanDA_MDIBase
        For Each mdi In MdiChildren
            If mdi.m_bFocus = True Then
                mdi.SendToBack()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each focused child runs its own transparent-color setting.
    ''' </summary>
    Private Sub MenuLayoutTransparentColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLayoutTransparentColorToolStripMenuItem.Click
        Dim mdi As FZ_PanDA_MDIBase
        For Each mdi In MdiChildren
            If mdi.m_bFocus = True Then
                mdi.SetTransparentColor()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each focused child runs its own copy routine, which in turn leads to this form's
    ''' CopyMDIWindow.
    ''' </summary>
    Private Sub MenuLayoutCopyMDIWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLayoutCopyMDIWindowToolStripMenuItem.Click
        Dim mdi As FZ_PanDA_MDIBase
        For Each mdi In MdiChildren
            If mdi.m_bFocus = True Then
                mdi.CopyMDIWindow()
            End If
        Next
    End Sub

#Region " Macro "
    ''' <summary>
    ''' True when the current layout's "Layout_Program" setting holds a non-empty program name.
    ''' </summary>
    Private ReadOnly Property HasMacroProgram() As Boolean
        Get
            Dim appInfo As New LayoutSetting(Me.LayoutNo)
            Return Not String.IsNullOrEmpty(appInfo.GetLayoutDataStr("Layout_Program", ""))
        End Get
    End Property

    Friend ReadOnly Property MacroProgram() As Macro_UI
        Get
            Try
                Return layoutMacro
            Catch
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' マクロ実行オブジェクトを作成します。
    ''' </summary>
    ''' <param name="strFileName">マクロ名</param>
    ''' <returns>0 - 正常終了, 上記以外 - エラー</returns>
    ''' <remarks>
    ''' マクロの命令行を読み込みます。
    ''' </remarks>
    Public Function Macro_CreateMacro(ByVal strFileName As String) As Integer
        ' The macro object is created only once and then reused. A load error code from
        ' Macro_LoadProgram is passed back, and an exception becomes -1.
        Dim rtn As Integer = 0
        Try
            If layoutMacro Is Nothing Then
                layoutMacro = New Macro_UI("", 1)
            End If
            If Not String.IsNullOrEmpty(strFileName) Then
                rtn = Macro_LoadProgram(strFileName)
            End If
        Catch
            rtn = -1
        End Try
        Return rtn
    End Function

    ''' <summary>
    ''' 命令を実行します。
    ''' </summary>
    ''' <param name="commandLine">命令行</param>
    ''' <returns>0 - 正常終了, 6 - 画面終了, 上記以外 - エラー</returns>
    ''' <remarks></remarks>
    Public Function Macro_DirectExecute(ByVal commandLine As String) As Integer
        ' Any exception, including a Nothing MacroProgram before Macro_CreateMacro has run,
        ' becomes -1.
        Dim rtn As Integer
        Try
            rtn = Me.MacroProgram.DirectExecute(commandLine)
        Catch
            rtn = -1
        End Try
        Return rtn
    End Function

    ''' <summary>
    ''' 中断からサブルーチンへジャンプします。
    ''' </summary>
    ''' <param name="labelName">ラベル名</param>
    ''' <returns>0 - 正常終了, 6 - 画面終了, 上記以外 - エラー</returns>
    ''' <remarks></remarks>
    Public Function Macro_Gosub(ByVal labelName As String) As Integer
        Dim rtn As Integer
        Try
            rtn = Me.MacroProgram.GotoSubroutine(labelName)
        Catch
            rtn = -1
        End Try
        Return rtn
    End Function

    ''' <summary>
    ''' サブルーチンをコールします。
    ''' </summary>
    ''' <param name="labelName">ラベル名</param>
    ''' <returns>0 - 正常終了, 6 - 画面終了, 上記以外 - エラー</returns>
    ''' <remarks></remarks>
    Public Function Macro_Call(ByVal labelName As String, ByRef arguments() As Object) As Integer
        ' arguments is passed ByRef, so the subroutine can hand values back through the array.
        Dim rtn As Integer
        Try
            rtn = Me.MacroProgram.CallSubroutine(labelName, arguments)
        Catch
            rtn = -1
        End Try
        Return rtn
    End Function

    ''' <summary>
    ''' Returns the macro object's code, or -1 on exception.
    ''' </summary>
    Public Function Macro_SetVariable(ByVal variableName As String, ByVal data As Object) As Integer
        Dim rtn As Integer
        Try
            rtn = Me.MacroProgram.SetVariable(variableName, data)
        Catch
            rtn = -1
        End Try
        Return rtn
    End Function

    ''' <summary>
    ''' The value comes back through data, and the return value carries the macro object's code or
    ''' -1 on exception.
    ''' </summary>
    Public Function Macro_GetVariable(ByVal variableName As String, ByRef data As Object) As Integer
        Dim rtn As Integer
        Try
            rtn = Me.MacroProgram.GetVariable(variableName, data)
        Catch
            rtn = -1
        End Try
        Return rtn
    End Function

    ''' <summary>
    ''' 命令行をファイルに書き込みます。
    ''' </summary>
    ''' <param name="fileName">マクロ名</param>
    ''' <returns>0 - 正常終了, 上記以外 - エラー</returns>
    ''' <remarks></remarks>
    Public Function Macro_SaveProgram(ByVal fileName As String) As Integer
        ' Saves to Data_Folder\MacroProgram\fileName. Unlike the wrappers above, there is no Try
        ' here, so exceptions reach the caller.
        Dim filePath As String = Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Data_Folder), "MacroProgram\" & fileName)
        Return Me.MacroProgram.SaveProgram(filePath)
    End Function

    ''' <summary>
    ''' 命令行をファイルから読み込みます。
    ''' </summary>
    ''' <param name="fileName">マクロ名</param>
    ''' <returns>0 - 正常終了, 上記以外 - エラー</returns>
    ''' <remarks></remarks>
    Public Function Macro_LoadProgram(ByVal fileName As String) As Integer
        ' Reads from the same MacroProgram folder used by Macro_SaveProgram, again without
        ' catching exceptions.
        Dim filePath As String = Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Data_Folder), "MacroProgram\" & fileName)
        Return Me.MacroProgram.LoadProgram(filePath)
    End Function

    ''' <summary>
    ''' サブルーチン名のリストを取得します。
    ''' </summary>
    ''' <param name="subroutineList">リストを格納するオブジェクト</param>
    ''' <param name="_option">0 - サブルーチンの重複を除外する, 1 - 有効なサブルーチン全てを取得する</param>
    ''' <returns>0 - 正常終了, 上記以外 - エラー</returns>
    ''' <remarks></remarks>
    Public Function Macro_GetSubroutineList(ByRef subroutineList() As String, Optional ByVal _option As Integer = 0) As Integer
        ' The list is filled through the ByRef argument, and the return value is the macro
        ' object's code or -1.
        Try
            Return Me.MacroProgram.GetSubroutineList(subroutineList, _option)
        Catch
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' サブルーチン名のリストを取得します。
    ''' </summary>
    ''' <param name="_option">0 - サブルーチンの重複を除外する, 1 - 有効なサブルーチン全てを取得する</param>
    ''' <returns>サブルーチンのリスト</returns>
    ''' <remarks></remarks>
    Public Function Macro_SubroutineList(Optional ByVal _option As Integer = 0) As String()
        ' Starts as a zero-length array. The status code is ignored, so the caller gets whatever
        ' was filled in, or an empty array on exception.
        Dim list(-1) As String
        Try
            Me.MacroProgram.GetSubroutineList(list, _option)
        Catch
        End Try
        Return list
    End Function
#End Region

End Class
