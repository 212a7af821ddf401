' Stand-in for the controller's platform: the text tables. Each table is a plain "key=value"
' file named <ident>.txt in the program folder (bin/); "{crlf}" and the like stay as written,
' for the callers to replace. The file is found whatever the case of ident (the controller's file
' names ignore case). A key that the table lacks gives "#ERROR", as on the controller.
Imports System.Collections.Generic

Namespace FZPlatform

    Public Module TextTable

        Private ReadOnly m_tables As New List(Of Dictionary(Of String, String))
        Private ReadOnly m_idents As New List(Of String)

        ''' <summary>Opens the table of ident and returns its handle (1, 2, ...); the same ident gives the same handle.</summary>
        Public Function Open(ByVal ident As String) As IntPtr
            Dim index As Integer = m_idents.FindIndex(Function(s) String.Equals(s, ident, StringComparison.OrdinalIgnoreCase))
            If index < 0 Then
                Dim table As New Dictionary(Of String, String)(StringComparer.Ordinal)
                Dim file As String = Array.Find(Directory.GetFiles(DataStore.ProgramFolder(), "*.txt"), Function(f) String.Equals(Path.GetFileName(f), ident & ".txt", StringComparison.OrdinalIgnoreCase))
                If file IsNot Nothing Then
                    For Each line As String In System.IO.File.ReadAllLines(file, System.Text.Encoding.UTF8)
                        Dim pos As Integer = line.IndexOf("="c)
                        If pos > 0 AndAlso Not line.StartsWith(";") Then table(line.Substring(0, pos).Trim()) = line.Substring(pos + 1)
                    Next
                End If
                m_tables.Add(table)
                m_idents.Add(ident)
                index = m_tables.Count - 1
            End If
            Return New IntPtr(index + 1)
        End Function

        Public Function GetText(ByVal handle As IntPtr, ByVal key As String) As String
            Dim index As Integer = handle.ToInt32() - 1
            If key Is Nothing OrElse index < 0 OrElse index >= m_tables.Count Then Return ""
            Dim text As String = Nothing
            If m_tables(index).TryGetValue(key, text) Then Return text
            Return "#ERROR"
        End Function

    End Module

End Namespace
