''' <summary>A processing item the controller offers (its ident names the unit's item and its UI program).</summary>
Partial Public Class ProcItemIdent
    Public ReadOnly ItemIdent As String

    Public Sub New(ByVal ident As String)
        ItemIdent = ident
    End Sub
End Class

''' <summary>
''' The processing items of the controller, numbered from 0 in name order: each item whose setting
''' program &lt;ItemIdent&gt;_UI.exe is in the program folder.
''' </summary>
Partial Public Class ProcItemIdentManager
    Private ReadOnly m_items As New List(Of ProcItemIdent)

    Public Sub New()
        Dim files As String() = System.IO.Directory.GetFiles(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), "*_UI.exe")
        Array.Sort(files, StringComparer.OrdinalIgnoreCase)
        For Each file As String In files
            Dim name As String = System.IO.Path.GetFileNameWithoutExtension(file)
            m_items.Add(New ProcItemIdent(name.Substring(0, name.Length - 3)))
        Next
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return m_items.Count
        End Get
    End Property

    Public Function GetItem(ByVal index As Integer) As ProcItemIdent
        If index < 0 OrElse index >= m_items.Count Then Return Nothing
        Return m_items(index)
    End Function
End Class
