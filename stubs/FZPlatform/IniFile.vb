' Stand-in for the controller's platform: a plain INI-style text file ([section], name=value),
' the form in which this stand-in keeps system, scene and unit data.
Imports System.Collections.Generic

Namespace FZPlatform

    Public Class IniFile

        Private ReadOnly m_sections As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly m_order As New List(Of String)

        ' A value keeps its line breaks on its one line of the file as these two characters.
        Private Const LINE_SEPARATOR As Char = ChrW(&H2028)
        Private Const PARAGRAPH_SEPARATOR As Char = ChrW(&H2029)

        Public Shared Function Load(ByVal path As String) As IniFile
            Dim ini As New IniFile
            If Not File.Exists(path) Then Return ini
            Dim section As String = ""
            For Each raw As String In File.ReadAllLines(path, System.Text.Encoding.UTF8)
                Dim line As String = raw.Trim()
                If line.Length = 0 OrElse line.StartsWith(";") Then Continue For
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    section = line.Substring(1, line.Length - 2).Trim()
                    ini.Section(section)
                    Continue For
                End If
                Dim pos As Integer = line.IndexOf("="c)
                If pos <= 0 Then Continue For
                ini.SetValue(section, line.Substring(0, pos).Trim(), line.Substring(pos + 1).Replace(LINE_SEPARATOR, vbLf).Replace(PARAGRAPH_SEPARATOR, vbCr))
            Next
            Return ini
        End Function

        Public Sub Save(ByVal path As String)
            Dim sb As New System.Text.StringBuilder
            For Each name As String In m_order
                sb.Append("[").Append(name).AppendLine("]")
                For Each kv As KeyValuePair(Of String, String) In m_sections(name)
                    sb.Append(kv.Key).Append("=").AppendLine(kv.Value.Replace(vbLf, LINE_SEPARATOR).Replace(vbCr, PARAGRAPH_SEPARATOR))
                Next
                sb.AppendLine()
            Next
            Dim folder As String = System.IO.Path.GetDirectoryName(path)
            If folder <> "" AndAlso Not Directory.Exists(folder) Then Directory.CreateDirectory(folder)
            File.WriteAllText(path, sb.ToString(), New System.Text.UTF8Encoding(False))
        End Sub

        Public Function Section(ByVal name As String) As Dictionary(Of String, String)
            Dim values As Dictionary(Of String, String) = Nothing
            If Not m_sections.TryGetValue(name, values) Then
                values = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                m_sections.Add(name, values)
                m_order.Add(name)
            End If
            Return values
        End Function

        Public Function HasSection(ByVal name As String) As Boolean
            Return m_sections.ContainsKey(name)
        End Function

        Public Sub RemoveSection(ByVal name As String)
            If m_sections.Remove(name) Then m_order.RemoveAll(Function(s) String.Equals(s, name, StringComparison.OrdinalIgnoreCase))
        End Sub

        Public ReadOnly Property SectionNames() As List(Of String)
            Get
                Return New List(Of String)(m_order)
            End Get
        End Property

        Public Function TryGetValue(ByVal sectionName As String, ByVal key As String, ByRef value As String) As Boolean
            Dim values As Dictionary(Of String, String) = Nothing
            If Not m_sections.TryGetValue(sectionName, values) Then Return False
            Return values.TryGetValue(key, value)
        End Function

        Public Function GetValue(ByVal sectionName As String, ByVal key As String, Optional ByVal defaultValue As String = "") As String
            Dim value As String = Nothing
            If TryGetValue(sectionName, key, value) Then Return value
            Return defaultValue
        End Function

        Public Sub SetValue(ByVal sectionName As String, ByVal key As String, ByVal value As String)
            Section(sectionName)(key) = value
        End Sub

        Public Function Clone() As IniFile
            Dim copy As New IniFile
            For Each name As String In m_order
                Dim values As Dictionary(Of String, String) = copy.Section(name)
                For Each kv As KeyValuePair(Of String, String) In m_sections(name)
                    values(kv.Key) = kv.Value
                Next
            Next
            Return copy
        End Function

    End Class

End Namespace
