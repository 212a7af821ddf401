Imports FZPlatform
Imports FZ_CustomControl

''' <summary>012 MacroUI: Security.CheckAccessFunction asks for a login only where access is controlled.</summary>
Public Class MacroUITests

    ''' <summary>
    ''' The same key is written under AccessControl and passed to CheckAccessFunction, so the two
    ''' must match for the function to count as controlled.
    ''' </summary>
    Private Const FUNCTION_NAME As String = "\\MacroEdit"

    ''' <summary>The function needs a login; the account "operator" (password "op") may log in.</summary>
    Private Sub ControlAccess()
        ' The value "1" under AccessControl marks the function as needing a login; the
        ' User_operator key gives account "operator" the password "op".
        DataStore.SystemIni().SetValue("AccessControl", FUNCTION_NAME, "1")
        DataStore.SystemIni().SetValue("AccessControl", "User_operator", "op")
    End Sub

    <Fact>
    Public Sub AllowedFunctionPassesWithoutLogin()
        UseSampleData()
        ' The handler would close any login dialog that opened; Shown staying False proves that
        ' none was opened for a function without access control.
        Using waiter As SettingUIRun.DialogWaiter = SettingUIRun.OnDialog(Of LoginDialog)(Sub(d) d.Close())
            Assert.True(Macro_UI.Security.CheckAccessFunction(FUNCTION_NAME))
            Assert.False(waiter.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub ControlledFunctionPassesAfterLogin()
        UseSampleData()
        ControlAccess()
        Using waiter As SettingUIRun.DialogWaiter = SettingUIRun.OnDialog(Of LoginDialog)(
                Sub(d)
                    SettingUIRun.Find(Of TextBox)(d, "txtAccount").Text = "operator"
                    SettingUIRun.Find(Of TextBox)(d, "txtPassword").Text = "op"
                    SettingUIRun.Find(Of Button)(d, "btnOK").PerformClick()
                End Sub)
            ' The Try/Finally logs the user out even when an assert fails, so the login does not
            ' carry over into later tests.
            Try
                Assert.True(Macro_UI.Security.CheckAccessFunction(FUNCTION_NAME))
                Assert.True(waiter.Shown)
            Finally
                FZ_FormBase.FZ_FormBase.UserLogout()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub CancelledLoginDenies()
        UseSampleData()
        ControlAccess()
        ' Pressing Cancel in the login dialog makes CheckAccessFunction return False, while Shown
        ' confirms that a login was actually asked for.
        Using waiter As SettingUIRun.DialogWaiter = SettingUIRun.OnDialog(Of LoginDialog)(Sub(d) SettingUIRun.Find(Of Button)(d, "btnCancel").PerformClick())
            Assert.False(Macro_UI.Security.CheckAccessFunction(FUNCTION_NAME))
            Assert.True(waiter.Shown)
        End Using
    End Sub

End Class
