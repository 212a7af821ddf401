' Stand-in for SearchRemoteFZ.exe, the tool FZ-RemoteOperator (051) starts to find controllers on the
' network and to change a controller's IP settings. No network is searched or reached here: the one
' controller that answers is this machine's, at 127.0.0.1, whose system data is system.ini in the
' platform stand-in's data folder (FZ_DATA_DIR).
'   SearchRemoteFZ Search                               writes "127.0.0.1 (Line 0)"
'   SearchRemoteFZ SetIP <target> <ip> <mask> <gateway> sets the fixed address, mask and gateway of the
'     controller's Ethernet module ([IoModule] ioIdent2) in system.ini; exit code 1 where the target is
'     not this machine or the controller has no Ethernet module.
' It stands alone (FZ-RemoteOperator starts it by a path Mono takes as a file of the folder above).
Imports System.IO

Module Program

    Public Const THIS_MACHINE As String = "127.0.0.1"

    Public Function Main(ByVal args() As String) As Integer
        If args.Length >= 1 AndAlso args(0) = "Search" Then
            Console.WriteLine(THIS_MACHINE & " (Line 0)")
            Return 0
        End If
        If args.Length <> 5 OrElse args(0) <> "SetIP" OrElse args(1) <> THIS_MACHINE Then Return 1
        Dim file As String = Path.Combine(Environment.GetEnvironmentVariable("FZ_DATA_DIR"), "system.ini")
        Dim lines As List(Of String) = IO.File.ReadAllLines(file).ToList()
        Dim ioModule As String = GetValue(lines, "IoModule", "ioIdent2")
        If ioModule = "" Then Return 1
        SetValue(lines, ioModule, "enableDhcp", "0")
        SetValue(lines, ioModule, "ipAddress", args(2))
        SetValue(lines, ioModule, "subnetMask", args(3))
        SetValue(lines, ioModule, "defaultGateway", args(4))
        IO.File.WriteAllLines(file, lines)
        Return 0
    End Function

    ''' <summary>The line of name in section (the last where it stands twice); -1 where there is none.</summary>
    Private Function FindLine(ByVal lines As List(Of String), ByVal section As String, ByVal name As String) As Integer
        Dim found As Integer = -1
        Dim current As String = ""
        For i As Integer = 0 To lines.Count - 1
            Dim line As String = lines(i).Trim()
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                current = line.Substring(1, line.Length - 2)
            ElseIf current = section AndAlso line.StartsWith(name & "=") Then
                found = i
            End If
        Next
        Return found
    End Function

    Private Function GetValue(ByVal lines As List(Of String), ByVal section As String, ByVal name As String) As String
        Dim i As Integer = FindLine(lines, section, name)
        Return If(i < 0, "", lines(i).Trim().Substring(name.Length + 1))
    End Function

    Private Sub SetValue(ByVal lines As List(Of String), ByVal section As String, ByVal name As String, ByVal value As String)
        Dim i As Integer = FindLine(lines, section, name)
        If i >= 0 Then
            lines(i) = name & "=" & value
            Return
        End If
        Dim header As Integer = lines.FindIndex(Function(l) l.Trim() = "[" & section & "]")
        If header < 0 Then
            lines.Add("[" & section & "]")
            lines.Add(name & "=" & value)
        Else
            lines.Insert(header + 1, name & "=" & value)
        End If
    End Sub

End Module
