''' <summary>
''' Shared access checks, plus a test for whether legacy password settings are in use. Both Check
''' functions pass a name to CheckAccessControl and, when it returns 0, show the login dialog for
''' that name, denying access only on Cancel. UseLegacySetting reads system entries under "PanDA"
''' and returns True as soon as any one of them is set.
''' </summary>
Public Class Security
    Public Shared Function CheckAccessLayout(ByVal layoutName As String) As Boolean
        If FZ_FormBase.FZ_FormBase.CheckAccessControl(layoutName) = 0 Then
            ' Any dialog result other than Cancel counts as granted; a non-zero access result
            ' skips the dialog entirely.
            Select Case FZ_CustomControl.LoginDialog.Show(layoutName)
                Case DialogResult.Cancel
                    Return False
            End Select
        End If
        Return True
    End Function
    Public Shared Function CheckAccessFunction(ByVal functionName As String) As Boolean
        If FZ_FormBase.FZ_FormBase.CheckAccessControl(functionName) = 0 Then
            Select Case FZ_CustomControl.LoginDialog.Show(functionName)
                Case DialogResult.Cancel
                    Return False
            End Select
        End If
        Return True
    End Function

    Public Shared Function UseLegacySetting() As Boolean
        Dim sPwd As String = ""
        FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "passwordOperator", sPwd)
        If sPwd <> "" Then Return True

        Dim ssPwd As String = ""
        FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "passwordSupervisor", ssPwd)
        If ssPwd <> "" Then Return True

        Dim aPwd As String = ""
        FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "passwordAdministrator", aPwd)
        If aPwd <> "" Then Return True

        ' Checks Layout0_power through Layout7_power, eight entries in all; the loop stops once ii
        ' reaches 7.
        Dim ii As Integer = 0
        Dim swDo As Boolean = True
        Do While swDo
            Dim val As Integer = 0
            Dim lvl As String = ""
            FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "Layout" & ii.ToString & "_power", lvl)
            val = 0
            Try
                ' An empty or non-numeric level leaves val at 0, which counts as unset.
                val = Integer.Parse(lvl)
            Catch
            End Try

            If val <> 0 Then
                Return True
            End If

            If ii >= 7 Then
                swDo = False
                Exit Do
            Else
                ii = ii + 1
            End If
        Loop

        Return False
    End Function

End Class
