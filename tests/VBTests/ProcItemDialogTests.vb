Imports System.Reflection
Imports FZPlatform
Imports ProcItemDialog

''' <summary>086 ProcItemDialog: the setting dialog of a unit's setup, and ReregisterModelWindow on the Model tab of unit 64's setting pages.</summary>
Public Class ProcItemDialogTests

    <Fact>
    Public Sub DialogClosedWithoutOkDropsTheEdits()
        UseSampleData()
        SettingUIRun.Run("If_UI", 3, Sub(dlg)
                                          SettingUIRun.Find(Of CheckBox)(dlg, "chkSpecifyCondition").Checked = True
                                          Assert.Equal("1", DataStore.GetUnitValue(3, "specifyCondition"))
                                          dlg.Close()
                                      End Sub)
        Assert.False(ProcItemForm.Initialize.SetupOK)
        Assert.Equal("0", FileValue(3, "specifyCondition"))
    End Sub

    Private Const UNIT As Integer = 64

    ''' <summary>The setup of unit 64 (FineMatchingAnalysisAI_UI.exe 64) with its Model tab shown: user acts on the tab's window and the dialog.</summary>
    Private Shared Sub RunModelTab(ByVal user As Action(Of ReregisterModelWindow, Form))
        SettingUIRun.Run("FineMatchingAnalysisAI_UI", UNIT, Sub(dlg)
                                                              Dim tabs As TabControl = SettingUIRun.Find(Of TabControl)(dlg, "tabPages")
                                                              tabs.SelectedTab = tabs.TabPages("tab3")
                                                              user(DirectCast(tabs.SelectedTab.Controls(0), ReregisterModelWindow), dlg)
                                                          End Sub)
    End Sub

    <Fact>
    Public Sub SaveImageFlagSetOnTheModelTabIsKeptAfterOkButLoadingWritesNothing()
        UseSampleData()
        DataStore.SetUnitValue(UNIT, "model.saveImage", "5")
        DataStore.Save()
        RunModelTab(Sub(window, dlg)
                        Dim check As CheckBox = DirectCast(window.Controls("chkSaveModelImage"), CheckBox)
                        Assert.True(check.Checked)
                        Assert.Equal("5", DataStore.GetUnitValue(UNIT, "model.saveImage"))
                        check.Checked = False
                        check.Checked = True
                        SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                    End Sub)
        Assert.Equal("1", FileValue(UNIT, "model.saveImage"))
    End Sub

    <Fact>
    Public Sub RegistAndDeleteWriteTheirCommandsToTheUnit()
        UseSampleData()
        RunModelTab(Sub(window, dlg)
                        DirectCast(window.Controls("btnRegist"), Button).PerformClick()
                        Assert.Equal("1", DataStore.GetUnitValue(UNIT, "model.reRegist"))
                        ' The device deletes the model.
                        DataStore.SetUnitValue(UNIT, "model.imageExist", "0")
                        DirectCast(window.Controls("btnDelete"), Button).PerformClick()
                        Assert.Equal("0", DataStore.GetUnitValue(UNIT, "model.delete"))
                        ' Delete reads the state again: no model is left to delete or re-register.
                        Assert.False(window.Controls("btnDelete").Enabled)
                        Assert.False(window.Controls("btnRegist").Enabled)
                        SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                    End Sub)
        Assert.Equal("1", FileValue(UNIT, "model.reRegist"))
        Assert.Equal("0", FileValue(UNIT, "model.delete"))
    End Sub

End Class

''' <summary>Runs a setting UI program as its setup starts it, for one unit, acting on its dialog as the user.</summary>
Public Module SettingUIRun

    ''' <summary>Runs the program's Main for "&lt;exe&gt; unitNo"; user acts on the dialog (and ends it); a dialog still open is closed.</summary>
    Public Sub Run(ByVal program As String, ByVal unitNo As Integer, ByVal user As Action(Of Form), Optional ByVal mode As Integer = 0)
        Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, program & ".exe")
        Dim main As MethodInfo = Assembly.LoadFrom(file).GetType(program & ".Main").GetMethod("Main", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
        Dim done As Boolean = False
        Dim failure As Exception = Nothing
        Dim act As EventHandler = Sub(sender, e)
                                      If done OrElse Application.OpenForms.Count = 0 Then Return
                                      done = True
                                      Dim dlg As Form = Application.OpenForms(0)
                                      Try
                                          user(dlg)
                                      Catch ex As Exception
                                          failure = ex
                                      End Try
                                      If Not dlg.IsDisposed AndAlso dlg.Visible Then dlg.Close()
                                  End Sub
        ProcItemForm.Initialize.CommandLineArgs = {program & ".exe", unitNo.ToString(), mode.ToString()}
        AddHandler Application.Idle, act
        Try
            main.Invoke(Nothing, Nothing)
        Finally
            RemoveHandler Application.Idle, act
            ProcItemForm.Initialize.CommandLineArgs = Nothing
        End Try
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        Assert.True(ProcItemForm.Initialize.SetupEnded)
    End Sub

    ''' <summary>When a modal dialog of type T opens (once): user acts on it (and ends it). Dispose stops waiting.</summary>
    Public Function OnDialog(Of T As Form)(ByVal user As Action(Of T)) As DialogWaiter
        Dim waiter As New DialogWaiter
        waiter.Handler = Sub(sender, e)
                             For Each f As Form In Application.OpenForms
                                 If TypeOf f Is T AndAlso f.Visible Then
                                     waiter.Dispose()
                                     waiter.Shown = True
                                     user(DirectCast(f, T))
                                     Return
                                 End If
                             Next
                         End Sub
        AddHandler Application.Idle, waiter.Handler
        Return waiter
    End Function

    Public Class DialogWaiter
        Implements IDisposable
        Public Handler As EventHandler
        Public Shown As Boolean
        Public Sub Dispose() Implements IDisposable.Dispose
            RemoveHandler Application.Idle, Handler
        End Sub
    End Class

    ''' <summary>The control of the dialog named name.</summary>
    Public Function Find(Of T As Control)(ByVal dlg As Control, ByVal name As String) As T
        Return DirectCast(dlg.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Types text into the box and presses Enter.</summary>
    Public Sub TypeEnter(ByVal box As TextBox, ByVal text As String)
        box.Text = text
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>Sends the control a mouse message (WM_MOUSEMOVE &amp;H200, WM_LBUTTONDOWN &amp;H201, WM_LBUTTONUP &amp;H202) at a point of it (its middle where none is given), as the user's move, press or release reaches it.</summary>
    Public Sub MouseMessage(ByVal ctl As Control, ByVal msg As Integer, Optional ByVal at As Drawing.Point? = Nothing)
        Dim p As Drawing.Point = If(at, New Drawing.Point(ctl.Width \ 2, ctl.Height \ 2))
        Dim m As Message = Message.Create(ctl.Handle, msg, New IntPtr(If(msg = &H201, 1, 0)), New IntPtr(p.Y << 16 Or p.X))
        GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {m})
    End Sub

    ''' <summary>Clicks the control with the mouse: its press, then its release.</summary>
    Public Sub MouseClick(ByVal ctl As Control)
        MouseMessage(ctl, &H201)
        MouseMessage(ctl, &H202)
    End Sub

    ''' <summary>Clicks the blank area below the rows of the list, which clears its selection; Mono's rows area is the list's own inner control.</summary>
    Public Sub ClickBelowTheRows(ByVal rows As ListView)
        Dim items As Control = DirectCast(GetType(ListView).GetField("item_control", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(rows), Control)
        MouseMessage(items, &H201, New Drawing.Point(items.Width - 5, items.Height - 5))
        MouseMessage(items, &H202, New Drawing.Point(items.Width - 5, items.Height - 5))
    End Sub

End Module
