''' <summary>096 line maintenance as its Main runs it: setting data of line 0 copied onto line 1 (simulation mode, then Execute).</summary>
Public Class FZToolWithMainTests

    ''' <summary>
    ''' Node starts at the children of the tree's first root node and matches each tag in turn
    ''' against the Tag of a node one level deeper. For example, Node(tree, "Line0", "MacroIO")
    ''' returns the MacroIO node under Line0. First throws if any tag has no match at its level, and
    ''' with no tags the result is Nothing.
    ''' </summary>
    Private Shared Function Node(ByVal tree As TreeView, ByVal ParamArray tags As String()) As TreeNode
        Dim nodes As TreeNodeCollection = tree.Nodes(0).Nodes
        Dim found As TreeNode = Nothing
        For Each tag As String In tags
            found = nodes.Cast(Of TreeNode)().First(Function(n) CStr(n.Tag) = tag)
            nodes = found.Nodes
        Next
        Return found
    End Function

    <Fact>
    Public Sub PastesLineZeroSettingsOntoLineOneOnExecute()
        Dim folder As String = UseSampleData()
        Directory.CreateDirectory(Path.Combine(folder, "SettingData"))
        Directory.CreateDirectory(Path.Combine(folder, "SettingData1"))
        File.WriteAllText(Path.Combine(folder, "SettingData", "MacroIO.ini"), "line0")
        File.WriteAllText(Path.Combine(folder, "SettingData1", "MacroIO.ini"), "line1")
        ' These are filled inside the callback but asserted only after Main has returned and the
        ' window is gone.
        Dim pastedBeforeExecute As String = Nothing, copied As String = Nothing, copyCaption As String = Nothing
        RunTool(folder, New List(Of String), Sub(f)
                                                 copyCaption = SettingUIRun.Find(Of Control)(f, "btnCopy").Text
                                                 Dim before As TreeView = SettingUIRun.Find(Of TreeView)(f, "tvBeforeEdit")
                                                 ' The node selected in the before-edit tree is what
                                                 ' Copy takes as its source.
                                                 before.SelectedNode = Node(before, "Line0", "MacroIO")
                                                 FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnCopy"))
                                                 ' This is read right after Copy, while the selection
                                                 ' is unchanged, so it captures the caption Copy left
                                                 ' on the source node.
                                                 copied = before.SelectedNode.Text
                                                 ' Checking the node in the after-edit tree marks it
                                                 ' as the target of the following Paste.
                                                 Node(SettingUIRun.Find(Of TreeView)(f, "tvAfterEdit"), "Line1", "MacroIO").Checked = True
                                                 FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnPaste"))
                                                 pastedBeforeExecute = File.ReadAllText(Path.Combine(folder, "SettingData1", "MacroIO.ini"))
                                                 FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnExcute"))
                                             End Sub)
        ' The designer's TextIdent reads the table the window opened.
        Assert.Equal("Copy", copyCaption)
        Assert.Equal("Macro I/O (copied)", copied)
        Assert.Equal("line1", pastedBeforeExecute)
        Assert.Equal("line0", File.ReadAllText(Path.Combine(folder, "SettingData1", "MacroIO.ini")))
        Assert.False(Directory.Exists(Path.Combine(folder, "RAMDisk", "$$TEMP_LINE_MAINTENANCE$$")))
    End Sub

    ''' <summary>
    ''' Runs Main on the sample data with lines 0 and 1 offline, where drive C: has room (simulation mode); user acts on the
    ''' main window, which is closed after. Each message box is answered OK and its text kept in messages.
    ''' </summary>
    Private Shared Sub RunTool(ByVal folder As String, ByVal messages As List(Of String), ByVal user As Action(Of FZ_ToolWithMain.FZ_LineMaintenanceForm))
        ' The appended [SystemInfo] section is what lets Main open its window. Without it, as in
        ' RefusesToStartOutsideOfflineMode, Main shows a message and returns. Reload makes the
        ' data store see the edited file before Main reads it.
        File.AppendAllText(Path.Combine(folder, "system.ini"), vbCrLf & "[SystemInfo]" & vbCrLf & "OperatingMode=9" & vbCrLf & "CoreRACount=2" & vbCrLf)
        FZPlatform.DataStore.Reload()
        ' The variable is cleared again in the Finally block, so later tests do not inherit the
        ' changed drive.
        Environment.SetEnvironmentVariable("FZ_DRIVE_C", Path.GetTempPath())
        Dim started As Boolean, failure As Exception = Nothing
        ' This snapshot of forms that were already open lets act find the window that Main itself
        ' opened.
        Dim leftOpen As Form() = Application.OpenForms.Cast(Of Form)().ToArray()
        Dim answered As New List(Of Form)
        ' A dialog opened by a click in user runs its own message loop, which raises
        ' Application.Idle. That lets this handler record and answer the dialog so the click can
        ' return. The answered list keeps a dialog that stays visible over several Idle events
        ' from being recorded twice.
        Dim answer As EventHandler = Sub(sender, e)
                                         For Each m In Application.OpenForms.OfType(Of FZ_CustomControl.MessageDialog)().Where(Function(d) d.Visible AndAlso Not answered.Contains(d)).ToArray()
                                             answered.Add(m)
                                             messages.Add(SettingUIRun.Find(Of Control)(m, "lblMessage").Text)
                                             SettingUIRun.Find(Of Button)(m, "btnOK").PerformClick()
                                         Next
                                     End Sub
        Dim act As EventHandler = Nothing
        ' act is assigned after its declaration so the lambda can name itself when removing the
        ' handler.
        act = Sub(sender, e)
                  ' Simulation mode is expected: the warning of live mode ends the run.
                  For Each warning In Application.OpenForms.OfType(Of FZ_ToolWithMain.MemoryCheckForm)()
                      warning.DialogResult = DialogResult.Cancel
                  Next
                  ' The main window alone, once its start has chosen the backup place (a window another test left open
                  ' doesn't count; the start dialog may close before the start goes on).
                  Dim open As Form() = Application.OpenForms.Cast(Of Form)().Except(leftOpen).ToArray()
                  ' Until the start dialog has been accepted, exactly one new form is open and
                  ' that form has chosen its backup folder, act returns and waits for a later Idle
                  ' event.
                  If Not started OrElse open.Length <> 1 OrElse DirectCast(open(0), FZ_ToolWithMain.FZ_LineMaintenanceForm).backupFolder = "" Then Return
                  ' The handler removes itself before calling user. Otherwise the Idle events
                  ' raised inside user's modal dialogs would run act again.
                  RemoveHandler Application.Idle, act
                  Dim f = DirectCast(open(0), FZ_ToolWithMain.FZ_LineMaintenanceForm)
                  ' answer is attached only while user runs, so dialogs shown during startup are
                  ' not pressed.
                  AddHandler Application.Idle, answer
                  Try
                      user(f)
                  Catch ex As Exception
                      ' The exception is kept instead of thrown so the form still closes and Main
                      ' can return. It is raised again once Main is done.
                      failure = ex
                  End Try
                  RemoveHandler Application.Idle, answer
                  ' Closing the main window ends Main's message loop, and this is what lets the
                  ' call to Main return.
                  f.Close()
              End Sub
        AddHandler Application.Idle, act
        ' Accepting the start dialog sets started, which act requires before it acts on any
        ' window.
        Using startup = SettingUIRun.OnDialog(Of FZ_ToolWithMain.StartUpComfirmForm)(Sub(d)
                                                                                           started = True
                                                                                           d.DialogResult = DialogResult.OK
                                                                                       End Sub)
            Try
                Assert.Equal(0, FZ_ToolWithMain.FZ_LineMaintenanceForm.Main({}))
            Finally
                ' The handlers and the variable are removed whatever happened, so a failing run
                ' leaves nothing attached for later tests.
                RemoveHandler Application.Idle, act
                RemoveHandler Application.Idle, answer
                Environment.SetEnvironmentVariable("FZ_DRIVE_C", Nothing)
            End Try
            Assert.True(startup.Shown)
        End Using
        ' Wrapping the exception keeps the original as the inner exception along with its stack
        ' trace.
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    <Fact>
    Public Sub ClearAloneIsExecutedWithoutAnError()
        Dim folder As String = UseSampleData()
        Directory.CreateDirectory(Path.Combine(folder, "SettingData"))
        Directory.CreateDirectory(Path.Combine(folder, "SettingData1"))
        File.WriteAllText(Path.Combine(folder, "SettingData1", "MacroIO.ini"), "line1")
        Dim messages As New List(Of String)
        RunTool(folder, messages, Sub(f)
                                      Node(SettingUIRun.Find(Of TreeView)(f, "tvAfterEdit"), "Line1", "MacroIO").Checked = True
                                      FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnClear"))
                                      FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnExcute"))
                                  End Sub)
        Assert.False(File.Exists(Path.Combine(folder, "SettingData1", "MacroIO.ini")))
        ' Only the question whether to execute: no report that the changes could not be executed.
        Assert.Equal(1, messages.Count)
        Assert.StartsWith("Execute the changes?", messages(0))
    End Sub

    <Fact>
    Public Sub LiveModeThatFailsToExecuteLeavesItsBoxUnchecked()
        Dim folder As String = UseSampleData()
        Directory.CreateDirectory(Path.Combine(folder, "SettingData"))
        Directory.CreateDirectory(Path.Combine(folder, "SettingData1"))
        Dim messages As New List(Of String)
        ' Starting modeAfter at -1 means the mode assert can only pass if the callback actually
        ' set it.
        Dim checkedAfter As Boolean, modeAfter As Integer = -1
        ' Line 1 holds no MacroIO.ini, so its queued clear fails when live mode executes it.
        RunTool(folder, messages, Sub(f)
                                      Node(SettingUIRun.Find(Of TreeView)(f, "tvAfterEdit"), "Line1", "MacroIO").Checked = True
                                      FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnClear"))
                                      ' Clicking chkDoMode switches to live mode, which executes
                                      ' the queued clear at once. Because that clear fails, the
                                      ' box ends unchecked and the mode stays MODE_DELAY.
                                      Dim live As CheckBox = SettingUIRun.Find(Of CheckBox)(f, "chkDoMode")
                                      FZPanDATests.Click(live)
                                      checkedAfter = live.Checked
                                      modeAfter = f.mode
                                  End Sub)
        ' The second message is the failure report; the first one is not checked here.
        Assert.Equal(2, messages.Count)
        Assert.StartsWith("The changes could not be executed:", messages(1))
        Assert.Equal(FZ_ToolWithMain.FZ_LineMaintenanceForm.MODE_DELAY, modeAfter)
        Assert.False(checkedAfter)
    End Sub

    <Fact>
    Public Sub RefusesToStartOutsideOfflineMode()
        UseSampleData()
        ' Without the section RunTool appends to system.ini, Main shows a MessageDialog and
        ' returns 0 without ever showing its main window.
        Using refused = SettingUIRun.OnDialog(Of FZ_CustomControl.MessageDialog)(Sub(m) m.Close())
            Using opened = SettingUIRun.OnDialog(Of FZ_ToolWithMain.FZ_LineMaintenanceForm)(Sub(f) f.Close())
                Assert.Equal(0, FZ_ToolWithMain.FZ_LineMaintenanceForm.Main({}))
                Assert.False(opened.Shown)
            End Using
            Assert.True(refused.Shown)
        End Using
    End Sub

End Class
