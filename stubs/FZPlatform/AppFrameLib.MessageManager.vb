' Stand-in for the controller's platform: AppFrameLib's MessageManager (texts of the application frame).
Namespace AppFrameLib

    Partial Public Class MessageManager

        ''' <summary>
        ''' The text of the current language (English here) from a multi-language string
        ''' "\jpn\...\eng\...\"; any other string is returned as it is.
        ''' </summary>
        Public Shared Function ConvertToLocalizedText(ByVal text As String) As String
            If text Is Nothing OrElse Not text.StartsWith("\") Then Return text
            Dim parts() As String = text.Split("\"c)
            For i As Integer = 1 To parts.Length - 2 Step 2
                If parts(i) = "eng" Then Return parts(i + 1)
            Next
            Return text
        End Function

    End Class

End Namespace
