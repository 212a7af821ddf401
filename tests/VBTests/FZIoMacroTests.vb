''' <summary>011 FZ-IoMacro as its Main runs it, over the IO macro of the platform stand-in (Macro_IO.mcr of the data folder).</summary>
Public Class FZIoMacroTests

    ''' <summary>
    ''' Runs the program's entry point with no arguments and returns its exit code.
    ''' </summary>
    Private Shared Function Main() As Integer
        Return FZ_IoMacro.Main.Main({})
    End Function

    ''' <summary>
    ''' The waiter is registered before Main so that user acts on the main form once it shows. Main
    ''' returns after the form closes, and the test expects exit code 0 and a shown form.
    ''' </summary>
    Private Shared Sub OnMainForm(ByVal user As Action(Of FZ_IoMacro.MainForm))
        Using waiter = SettingUIRun.OnDialog(Of FZ_IoMacro.MainForm)(user)
            Assert.Equal(0, Main())
            Assert.True(waiter.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub OkStoresTheEditedCommandAndItsCodeAsTheIoMacro()
        Dim folder As String = UseSampleData()
        OnMainForm(
            Sub(f)
                ' Row 2 is selected first so that the name boxes edit that entry.
                Dim list As ListView = SettingUIRun.Find(Of ListView)(f, "lstCutomCommand")
                list.Items(2).Selected = True
                SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(f, "txtCmdName").TextString = "SEND"
                SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(f, "txtFuncName").TextString = "SendData"
                ' Checking row 2 is expected to store ActiveTable&(2) = True.
                list.Items(2).Checked = True
                ' btnEdit opens FunctionInputForm. The waiter types the body and clicks its OK so
                ' that btnEdit returns.
                Using editor = SettingUIRun.OnDialog(Of FZ_MacroUISupport.FunctionInputForm)(
                    Sub(e)
                        SettingUIRun.Find(Of TextBox)(e, "txtCode").Text = "    Put ""data"""
                        FZPanDATests.Click(SettingUIRun.Find(Of Button)(e, "btnOK"))
                    End Sub)
                    FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnEdit"))
                    Assert.True(editor.Shown)
                End Using
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
            End Sub)
        Dim macro As String = File.ReadAllText(Path.Combine(folder, "Macro_IO.mcr"))
        ' The name is stored as CMD$(2), and the function body sits between the lines
        ' "*SendData'!" and "Return'!SendData", joined by CRLF exactly as typed.
        Assert.Contains("CMD$(2) = ""SEND""", macro)
        Assert.Contains("ActiveTable&(2) = True", macro)
        Assert.Contains("*SendData'!" & vbCrLf & "    Put ""data""" & vbCrLf & "Return'!SendData", macro)
        ' No file matching $$Macro_IO_* may be left in the application's base folder after OK.
        Assert.Empty(Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "$$Macro_IO_*"))
        ' Opened again, the editor lists the stored IO macro; Cancel keeps it.
        OnMainForm(
            Sub(f)
                ' Column 3 of lstCutomCommand holds the function name, and the reopened list must
                ' show SendData on row 2.
                Assert.Equal("SendData", SettingUIRun.Find(Of ListView)(f, "lstCutomCommand").Items(2).SubItems(3).Text)
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnCancel"))
            End Sub)
        ' Cancel leaves Macro_IO.mcr with exactly the text OK wrote.
        Assert.Equal(macro, File.ReadAllText(Path.Combine(folder, "Macro_IO.mcr")))
    End Sub

    <Fact>
    Public Sub AFunctionNameHoldingReturnIsListedAgainAfterOk()
        UseSampleData()
        OnMainForm(
            Sub(f)
                SettingUIRun.Find(Of ListView)(f, "lstCutomCommand").Items(1).Selected = True
                ' The stored macro ends a function with a Return line, so a function name holding
                ' "Return" must still come back whole as "ReturnHome" on the next run.
                SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(f, "txtFuncName").TextString = "ReturnHome"
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
            End Sub)
        OnMainForm(
            Sub(f)
                Dim list As ListView = SettingUIRun.Find(Of ListView)(f, "lstCutomCommand")
                ' Rows 0 and 2 keep their default names FUNC_0000 and FUNC_0002.
                Assert.Equal({"FUNC_0000", "ReturnHome", "FUNC_0002"}, {list.Items(0).SubItems(3).Text, list.Items(1).SubItems(3).Text, list.Items(2).SubItems(3).Text})
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnCancel"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SavesToAFileAndLoadsItBackAfterClearAll()
        Dim folder As String = UseSampleData()
        OnMainForm(
            Sub(f)
                Dim list As ListView = SettingUIRun.Find(Of ListView)(f, "lstCutomCommand")
                list.Items(1).Selected = True
                SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(f, "txtCmdName").TextString = "RECV"
                ' btnSave opens a FileExplorer, and the waiter names io.mcr and accepts it.
                Using explorer = SettingUIRun.OnDialog(Of FZ_CustomControl.FileExplorer)(
                    Sub(x)
                        x.SelectedFile = "io.mcr"
                        FZPanDATests.Click(SettingUIRun.Find(Of Button)(x, "btnOK"))
                    End Sub)
                    FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnSave"))
                End Using
                ' btnClearAll asks for confirmation. After OK, row 1 is back to its default
                ' "CMD0001" in column 2, the command name column.
                Using confirm = SettingUIRun.OnDialog(Of FZ_CustomControl.MessageDialog)(Sub(m) SettingUIRun.Find(Of Button)(m, "btnOK").PerformClick())
                    FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnClearAll"))
                    Assert.True(confirm.Shown)
                End Using
                Assert.Equal("CMD0001", list.Items(1).SubItems(2).Text)
                Using explorer = SettingUIRun.OnDialog(Of FZ_CustomControl.FileExplorer)(
                    Sub(x)
                        x.SelectedFile = "io.mcr"
                        FZPanDATests.Click(SettingUIRun.Find(Of Button)(x, "btnOK"))
                    End Sub)
                    ' Loading io.mcr brings "RECV" back into row 1.
                    FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnLoad"))
                End Using
                Assert.Equal("RECV", list.Items(1).SubItems(2).Text)
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnCancel"))
            End Sub)
        ' io.mcr holds RECV although the window was closed with Cancel, because Save wrote the
        ' file before that.
        Assert.Contains("CMD$(1) = ""RECV""", File.ReadAllText(Path.Combine(folder, "io.mcr")))
    End Sub

    <Fact>
    Public Sub PasteCopiesAnEntryUnderNamesMadeUniqueAndClearResetsIt()
        UseSampleData()
        OnMainForm(
            Sub(f)
                Dim list As ListView = SettingUIRun.Find(Of ListView)(f, "lstCutomCommand")
                list.Items(0).Selected = True
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnCopy"))
                ' ListView keeps earlier selections by default, so SelectedItems is cleared to
                ' leave row 3 as the only selected row.
                list.SelectedItems.Clear()
                list.Items(3).Selected = True
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnPaste"))
                ' Pasted names get a "_copy" suffix: CMD0000 becomes CMD0000_copy and FUNC_0000
                ' becomes FUNC_0000_copy.
                Assert.Equal({"CMD0000_copy", "FUNC_0000_copy"}, {list.Items(3).SubItems(2).Text, list.Items(3).SubItems(3).Text})
                ' Clear resets row 3 to the defaults numbered by its row, CMD0003 and FUNC_0003.
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnClear"))
                Assert.Equal({"CMD0003", "FUNC_0003"}, {list.Items(3).SubItems(2).Text, list.Items(3).SubItems(3).Text})
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnCancel"))
            End Sub)
    End Sub

    <Fact>
    Public Sub RefusesABadFunctionNameAndRemoteOperation()
        Dim folder As String = UseSampleData()
        OnMainForm(
            Sub(f)
                SettingUIRun.Find(Of ListView)(f, "lstCutomCommand").Items(0).Selected = True
                Dim funcName = SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(f, "txtFuncName")
                ' "1Func" begins with a digit, and "FUNC_0001" is already row 1's function name.
                ' Each is refused with a MessageDialog, and the box falls back to FUNC_0000.
                For Each name As String In {"1Func", "FUNC_0001"}
                    Using refused = SettingUIRun.OnDialog(Of FZ_CustomControl.MessageDialog)(Sub(m) m.Close())
                        funcName.TextString = name
                        Assert.True(refused.Shown)
                    End Using
                    Assert.Equal("FUNC_0000", funcName.TextString)
                Next
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnCancel"))
            End Sub)
        ' A SystemInfo section with RemoteOperation=1 is appended to system.ini, and Reload makes
        ' DataStore read it.
        File.AppendAllText(Path.Combine(folder, "system.ini"), vbCrLf & "[SystemInfo]" & vbCrLf & "RemoteOperation=1" & vbCrLf)
        FZPlatform.DataStore.Reload()
        Using refused = SettingUIRun.OnDialog(Of FZ_CustomControl.MessageDialog)(Sub(m) m.Close())
            ' The main form is closed by the test only if no refusal has shown yet, so the run
            ' ends either way. The refusal must still have appeared by the end.
            OnMainForm(Sub(f) If Not refused.Shown Then f.Close())
            Assert.True(refused.Shown)
        End Using
    End Sub

End Class
