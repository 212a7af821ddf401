' Stand-in for the controller's platform: the macro program of a unit whose item keeps one (its
' data "macroCode", the text with "\" "\r" "\n" escaped). SetUnitData(unit, "save", path) writes it to
' the file path (UTF-8); SetUnitData(unit, "load", path) reads the file back into the unit.
Imports FZPlatform

Namespace FZ_FormBase

    Partial Public Class FZ_FormBase

        Public Const MACRO_CODE As String = "macroCode"

        ''' <summary>True where dataName is a macro command of a unit that keeps a macro; result: its outcome.</summary>
        Private Shared Function MacroFileCommand(ByVal unitNo As Integer, ByVal dataName As String, ByVal path As String, ByRef result As Integer) As Boolean
            If (dataName <> "save" AndAlso dataName <> "load") OrElse Not DataStore.UnitHasValue(unitNo, MACRO_CODE) Then Return False
            result = ERROR_END
            Try
                If dataName = "save" Then
                    Dim code As String = DataStore.GetUnitValue(unitNo, MACRO_CODE)
                    code = code.Replace("\\", ChrW(0)).Replace("\r", vbCr).Replace("\n", vbLf).Replace(ChrW(0), "\")
                    System.IO.File.WriteAllText(LocalPath(path), code, New System.Text.UTF8Encoding(True))
                Else
                    Dim code As String = System.IO.File.ReadAllText(LocalPath(path), System.Text.Encoding.UTF8)
                    DataStore.SetUnitValue(unitNo, MACRO_CODE, code.Replace("\", "\\").Replace(vbCr, "\r").Replace(vbLf, "\n"))
                End If
                result = NORMAL_END
            Catch ex As Exception
            End Try
            Return True
        End Function

    End Class

End Namespace
