' Stand-in for the controller's platform: the size of a folder, as the line maintenance tool (096) checks its free space.
Namespace FZ_FormBase

    Partial Public Class FZ_FormBase

        ''' <summary>The bytes of the files matching pattern in the folder and its subfolders (0 where it is missing).</summary>
        Public Shared Function GetFolderSize(ByVal folder As String, ByVal pattern As String) As Long
            Dim size As Long = 0
            Dim path As String = LocalPath(folder)
            If Not System.IO.Directory.Exists(path) Then Return 0
            For Each file As String In System.IO.Directory.GetFiles(path, If(pattern = "*.*", "*", pattern), System.IO.SearchOption.AllDirectories)
                size += New System.IO.FileInfo(file).Length
            Next
            Return size
        End Function

    End Class

End Namespace
