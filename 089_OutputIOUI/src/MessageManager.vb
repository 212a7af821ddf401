''' <summary>
''' Keeps one shared text-data handle and cannot be instantiated; SetLanguage replaces the handle by
''' opening the named language through FZ_FormBase with flag &amp;H0, and GetText looks up keywords
''' through it. Until SetLanguage runs, lookups use the zero handle created by the shared
''' constructor.
''' </summary>
Public NotInheritable Class MessageManager

    Private Shared pf As IntPtr

    Private Sub New()
    End Sub

    Shared Sub New()
        pf = New IntPtr
    End Sub

    Public Shared Sub SetLanguage(ByVal language As String)
        pf = FZ_FormBase.FZ_FormBase.OpenTextData(language, &H0)
    End Sub

    Public Shared Function GetText(ByVal keyword As String) As String
        Return FZ_FormBase.FZ_FormBase.GetText(pf, keyword)
    End Function
End Class
