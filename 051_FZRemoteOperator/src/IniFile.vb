Imports System.IO

''' <summary>
''' An INI file ([section], name=value lines) read and written by name: a value set is written to the
''' file at once; a value the file does not hold reads as "".
''' </summary>
Public Class IniFile

    Private ReadOnly fileName As String

    Public Sub New(ByVal path As String)
        fileName = path
    End Sub

    Public Function GetValue(ByVal section As String, ByVal key As String) As String
        Dim lines As List(Of String) = ReadLines()
        Dim index As Integer = FindKey(lines, section, key)
        If index < 0 Then Return ""
        Return lines(index).Substring(lines(index).IndexOf("="c) + 1).Trim()
    End Function

    Public Sub SetStrValue(ByVal section As String, ByVal key As String, ByVal value As String)
        Dim lines As List(Of String) = ReadLines()
        Dim index As Integer = FindKey(lines, section, key)
        If index >= 0 Then
            lines(index) = key & "=" & value
        Else
            Dim sectionIndex As Integer = lines.FindIndex(Function(l) IsSection(l, section))
            If sectionIndex < 0 Then
                lines.Add("[" & section & "]")
                lines.Add(key & "=" & value)
            Else
                lines.Insert(sectionIndex + 1, key & "=" & value)
            End If
        End If
        File.WriteAllLines(fileName, lines)
    End Sub

    Private Function ReadLines() As List(Of String)
        If Not File.Exists(fileName) Then Return New List(Of String)
        Return File.ReadAllLines(fileName).ToList()
    End Function

    Private Shared Function IsSection(ByVal line As String, ByVal section As String) As Boolean
        Return String.Equals(line.Trim(), "[" & section & "]", StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>The line of key in section; -1 where there is none.</summary>
    Private Shared Function FindKey(ByVal lines As List(Of String), ByVal section As String, ByVal key As String) As Integer
        Dim inSection As Boolean = False
        For i As Integer = 0 To lines.Count - 1
            Dim line As String = lines(i).Trim()
            If line.StartsWith("[") Then
                inSection = IsSection(line, section)
            ElseIf inSection AndAlso line.Contains("=") AndAlso String.Equals(line.Substring(0, line.IndexOf("="c)).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                Return i
            End If
        Next
        Return -1
    End Function

End Class
