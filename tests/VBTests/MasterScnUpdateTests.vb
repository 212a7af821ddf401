''' <summary>024 MasterScnUpdate as its Main runs it: the master scenes are replaced from a chosen folder.</summary>
Public Class MasterScnUpdateTests

    ''' <summary>
    ''' Creates a new folder under the temp path with a GUID in its name, so no two calls share a
    ''' folder. Each file's text holds its own name and folder, so a copy can be traced to its
    ''' source by its content.
    ''' </summary>
    Private Shared Function Folder(ByVal ParamArray files As String()) As String
        Dim path As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "scn-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(path)
        For Each name As String In files
            File.WriteAllText(System.IO.Path.Combine(path, name), name & " of " & path)
        Next
        Return path
    End Function

    ''' <summary>Runs Main; sets the folder and presses OK once a turn, answering the messages of each turn with the results given; returns the messages shown.</summary>
    Private Shared Function Run(ByVal source As String, ByVal ParamArray turns As String()()) As List(Of String)
        ' messages collects the message texts in the order they were answered. answered stops a
        ' dialog from being handled twice across Idle events, and results holds the button names
        ' still to press.
        Dim messages As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim results As New Queue(Of String)
        Dim answer As EventHandler = Sub(sender, e)
                                         For Each m As FZ_CustomControl.MessageDialog In Application.OpenForms.OfType(Of FZ_CustomControl.MessageDialog)().ToArray()
                                             ' A dialog is skipped if it is hidden, if it was
                                             ' already handled, or if no answer is queued; skipped
                                             ' dialogs are left as they are.
                                             If Not m.Visible OrElse Not answered.Add(m) OrElse results.Count = 0 Then Continue For
                                             messages.Add(SettingUIRun.Find(Of Label)(m, "lblMessage").Text)
                                             ' Each queued answer names a button, so "Yes" presses
                                             ' btnYes and "OK" presses btnOK.
                                             SettingUIRun.Find(Of Button)(m, "btn" & results.Dequeue()).PerformClick()
                                         Next
                                     End Sub
        ' Answering from Application.Idle lets the handler reach message dialogs that open while
        ' the btnOK click is still running.
        AddHandler Application.Idle, answer
        Using waiter = SettingUIRun.OnDialog(Of MasterScnUpdate.MasterScnUpdate)(
            Sub(f)
                CType(SettingUIRun.Find(Of Control)(f, "dlgLoadingFolder"), FZ_CustomControl.FolderBrowser).FolderName = source
                For Each turn As String() In turns
                    ' A turn's answers are queued before its OK click, so they are waiting when
                    ' that click's messages appear. For example, {"Yes", "OK"} answers the
                    ' confirmation and then the completion message.
                    Array.ForEach(turn, AddressOf results.Enqueue)
                    FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
                Next
                ' OK may already have closed the form, for example after a finished update, so
                ' Close is called only while the form is still open.
                If Not f.IsDisposed Then f.Close()
            End Sub)
            Try
                MasterScnUpdate.MasterScnUpdate.Main()
            Finally
                ' Removing the Idle handler in Finally keeps it from answering dialogs in later
                ' tests, even when Main throws.
                RemoveHandler Application.Idle, answer
            End Try
            ' Checks that the form really opened; without this, a run that never showed the form
            ' would return an empty list and pass unnoticed.
            Assert.True(waiter.Shown)
        End Using
        Return messages
    End Function

    <Fact>
    Public Sub OkReplacesTheDefaultSceneOfTheProgramFolderAfterYes()
        UseSampleData()
        Dim source As String = Folder("Default.scn", "Other.scn")
        ' The target is the default scene in the program folder. It is seeded with "old", so a
        ' replacement can be seen in its content.
        Dim target As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Default.scn")
        Try
            File.WriteAllText(target, "old")
            ' An empty folder name produces one message. A folder that has no Default.scn then
            ' produces the second one, which ends with the missing file's name.
            Dim messages As List(Of String) = Run("", {"OK"})
            messages.AddRange(Run(Folder("Other.scn"), {"OK"}))
            Assert.Equal(2, messages.Count)
            Assert.Equal("Choose an existing folder.", messages(0))
            Assert.EndsWith("Default.scn"" is not there." & vbCrLf & "Choose another folder.", messages(1))
            ' Answering No to the confirmation leaves the target holding "old".
            Run(source, {"No"})
            Assert.Equal("old", File.ReadAllText(target))
            ' Yes followed by OK answers the confirmation and the completion message, after which
            ' the target holds the text of the source's Default.scn.
            Run(source, {"Yes", "OK"})
            Assert.Equal(File.ReadAllText(Path.Combine(source, "Default.scn")), File.ReadAllText(target))
        Finally
            ' Deletes the file this test wrote into the program folder.
            File.Delete(target)
        End Try
    End Sub

    <Fact>
    Public Sub InitialModeReplacesEveryFileOfTheDefaultSceneFolder()
        Dim data As String = UseSampleData()
        Dim target As String = Folder("Old.scn", "Notes.txt")
        ' The Macro_IO.mcr with a *SCENEINITIALIZE block and the DefaultScene_Dir$ line point the
        ' update at the target folder; Reload makes DataStore pick up the appended system.ini
        ' lines.
        File.WriteAllText(Path.Combine(data, "Macro_IO.mcr"), "*SCENEINITIALIZE" & vbCrLf & "Return" & vbCrLf)
        File.AppendAllText(Path.Combine(data, "system.ini"), vbCrLf & "[Macro_IO]" & vbCrLf & "DefaultScene_Dir$=" & target & vbCrLf)
        FZPlatform.DataStore.Reload()
        ' A folder without any .scn file is refused with a single message, and the target still
        ' holds both of its files.
        Dim messages As List(Of String) = Run(Folder("Default.txt"), {"OK"})
        Assert.Equal(2, Directory.GetFiles(target).Length)
        ' After Yes and OK, every file of the target, Notes.txt included, is replaced by A.scn and
        ' B.scn.
        messages.AddRange(Run(Folder("A.scn", "B.scn"), {"Yes", "OK"}))
        Assert.Equal({"The folder holds no scene file." & vbCrLf & "Choose another folder.",
                      "The master scene files will be replaced." & vbCrLf & "Do you want to continue?",
                      "The master scene files were updated." & vbCrLf & "They are used from the next start."}, messages.ToArray())
        ' The names are sorted because GetFiles returns them in no set order.
        Assert.Equal({"A.scn", "B.scn"}, Directory.GetFiles(target).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray())
    End Sub

End Class
