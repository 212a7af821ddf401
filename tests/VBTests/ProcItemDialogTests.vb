Imports System.Reflection
Imports System.Xml
Imports FZPlatform
Imports ProcItemDialog

''' <summary>086 ProcItemDialog: the setting dialog of a unit's setup, and ReregisterModelWindow.</summary>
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

    ''' <summary>The window for unit 3, its parameter names taken from its XML node, shown on a form.</summary>
    Private Function ShowWindow() As ReregisterModelWindow
        Dim doc As New XmlDocument
        doc.LoadXml("<window reRegist=""reRegist"" modelImageExist=""modelExist"" saveImageFlag=""saveImage"" delete=""deleteModel""/>")
        Dim window As New ReregisterModelWindow
        Dim host As New Form
        host.Controls.Add(window)
        host.Show()
        window.LoadSetting(3, New VariableManager.XmlNodeInfo(doc.DocumentElement), New VariableManager.ParamDefinitionCollection)
        Return window
    End Function

    <Fact>
    Public Sub WindowShowsTheModelStateOfTheUnit()
        UseSampleData()
        Dim window As ReregisterModelWindow = ShowWindow()
        Assert.False(window.Controls("btnRegist").Enabled)
        Assert.False(window.Controls("btnDelete").Enabled)
        DataStore.SetUnitValue(3, "modelExist", "1")
        DataStore.SetUnitValue(3, "saveImage", "1")
        window.ValueUpdatedProc()
        Assert.True(window.Controls("btnRegist").Enabled)
        Assert.True(window.Controls("btnDelete").Enabled)
        Assert.True(DirectCast(window.Controls("chkSaveModelImage"), CheckBox).Checked)
        window.FindForm().Close()
    End Sub

    <Fact>
    Public Sub SaveImageCheckWritesTheFlagButLoadingDoesNot()
        UseSampleData()
        Dim window As ReregisterModelWindow = ShowWindow()
        Dim check As CheckBox = DirectCast(window.Controls("chkSaveModelImage"), CheckBox)
        DataStore.SetUnitValue(3, "saveImage", "5")
        window.ValueUpdatedProc()
        Assert.True(check.Checked)
        Assert.Equal("5", DataStore.GetUnitValue(3, "saveImage"))
        check.Checked = False
        Assert.Equal("0", DataStore.GetUnitValue(3, "saveImage"))
        window.FindForm().Close()
    End Sub

    <Fact>
    Public Sub RegistAndDeleteWriteTheirCommandsToTheUnit()
        UseSampleData()
        DataStore.SetUnitValue(3, "modelExist", "1")
        DataStore.SetUnitValue(3, "reRegist", "0")
        DataStore.SetUnitValue(3, "deleteModel", "1")
        Dim window As ReregisterModelWindow = ShowWindow()
        DirectCast(window.Controls("btnRegist"), Button).PerformClick()
        Assert.Equal("1", DataStore.GetUnitValue(3, "reRegist"))
        DataStore.SetUnitValue(3, "modelExist", "0")
        DirectCast(window.Controls("btnDelete"), Button).PerformClick()
        Assert.Equal("0", DataStore.GetUnitValue(3, "deleteModel"))
        ' Delete reads the state again: no model is left to delete.
        Assert.False(window.Controls("btnDelete").Enabled)
        window.FindForm().Close()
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

End Module
