' Stand-in for the outside "DX" library's image loader that 057's splash calls
' (DX.Resources.Utils.GetICon): the picture of an icon or image file; Nothing where there is none.
Namespace DX.Resources

    Public NotInheritable Class Utils

        Public Shared Function GetICon(ByVal fileName As String) As Image
            If String.IsNullOrEmpty(fileName) OrElse Not File.Exists(fileName) Then Return Nothing
            If Path.GetExtension(fileName).ToLowerInvariant() = ".ico" Then
                Using icon As New Icon(fileName)
                    Return icon.ToBitmap()
                End Using
            End If
            Using stream As New MemoryStream(File.ReadAllBytes(fileName))
                Return New Bitmap(Image.FromStream(stream))
            End Using
        End Function

    End Class

End Namespace
