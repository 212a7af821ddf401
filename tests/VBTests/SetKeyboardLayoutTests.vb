''' <summary>018 SetKeyboardLayout as its Main runs it, over the SetKeyboardLayout.dll stand-in (the layouts of the data folder).</summary>
Public Class SetKeyboardLayoutTests

    ''' <summary>
    ''' Runs Main with an empty argument list and returns its exit code, which each test expects to
    ''' be 0.
    ''' </summary>
    Private Shared Function Main() As Integer
        Return SetKeyboardLayout.FormMain.Main({})
    End Function

    <Fact>
    Public Sub ListsTheLayoutsAndOkSetsTheChosenOne()
        ' The folder is kept so the test can read the layout list and the file that OK writes.
        Dim folder As String = UseSampleData()
        Dim listed As String() = Nothing
        ' The handler runs when FormMain is shown, and waiter.Shown records whether it ever was.
        Using waiter = SettingUIRun.OnDialog(Of SetKeyboardLayout.FormMain)(
            Sub(f)
                Dim layouts As ComboBox = SettingUIRun.Find(Of ComboBox)(f, "cmbKeyboardLayout")
                listed = layouts.Items.Cast(Of Object)().Select(Function(item) layouts.GetItemText(item)).ToArray()
                layouts.SelectedIndex = 1
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
            End Sub)
            Assert.Equal(0, Main())
            Assert.True(waiter.Shown)
        End Using
        ' The combo lists the lines of KeyboardLayouts.txt in file order.
        Assert.Equal(File.ReadAllLines(Path.Combine(folder, "KeyboardLayouts.txt")), listed)
        ' OK writes the second entry's code into KeyboardLayout.txt.
        Assert.Equal("00000411", File.ReadAllText(Path.Combine(folder, "KeyboardLayout.txt")).Trim())
    End Sub

    <Fact>
    Public Sub RefusesToRunRemotelyOrOnAPc()
        Dim folder As String = UseSampleData()
        ' Each setting is tried on its own, and Reload makes DataStore see the appended section.
        For Each setting As String In {"RemoteOperation=1", "ModelType=300"}
            File.AppendAllText(Path.Combine(folder, "system.ini"), vbCrLf & "[SystemInfo]" & vbCrLf & setting & vbCrLf)
            FZPlatform.DataStore.Reload()
            ' Main shows a message dialog, which is closed at once, and still returns 0.
            Using refused = SettingUIRun.OnDialog(Of FZ_CustomControl.MessageDialog)(Sub(m) m.Close())
                Assert.Equal(0, Main())
                Assert.True(refused.Shown)
            End Using
            ' The setting is removed so that the next pass tests only its own setting.
            File.WriteAllText(Path.Combine(folder, "system.ini"), File.ReadAllText(Path.Combine(folder, "system.ini")).Replace(setting, ""))
        Next
        ' Neither refused run wrote a layout file.
        Assert.False(File.Exists(Path.Combine(folder, "KeyboardLayout.txt")))
    End Sub

End Class
