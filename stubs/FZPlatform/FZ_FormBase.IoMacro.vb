' Stand-in for the controller's platform: the IO macro (the macro of the communication commands),
' kept as the file Macro_IO.mcr of the data folder. SetSystemData("Macro_IO", "save", path) writes it
' to the file path; SetSystemData("Macro_IO", "load", path) takes the file as the IO macro
' (ERROR_END where there is no such file); "save" with no path keeps the IO macro as it is.
Imports FZPlatform

Namespace FZ_FormBase

    Partial Public Class FZ_FormBase

        Public Const MACRO_IO As String = "Macro_IO"

        ''' <summary>True where section/key is a command on the IO macro; result: its outcome.</summary>
        Private Shared Function MacroIOCommand(ByVal section As String, ByVal key As String, ByVal path As String, ByRef result As Integer) As Boolean
            If section <> MACRO_IO OrElse (key <> "save" AndAlso key <> "load") Then Return False
            Dim store As String = System.IO.Path.Combine(DataStore.DataFolder(), MACRO_IO & ".mcr")
            result = ERROR_END
            Try
                If key = "save" Then
                    If path <> "" Then System.IO.File.WriteAllText(LocalPath(path), If(System.IO.File.Exists(store), System.IO.File.ReadAllText(store), ""))
                Else
                    System.IO.File.WriteAllText(store, System.IO.File.ReadAllText(LocalPath(path)))
                End If
                result = NORMAL_END
            Catch ex As Exception
            End Try
            Return True
        End Function

    End Class

End Namespace
