''' <summary>The texts of the setting dialogs of the processing items.</summary>
Public NotInheritable Class Common

    ''' <summary>The text of ident in the table of item (&lt;item&gt;.txt).</summary>
    Public Shared Function GetText(ByVal item As String, ByVal ident As String) As String
        Return FZ_FormBase.FZ_FormBase.GetText(FZ_FormBase.FZ_FormBase.OpenTextData(item), ident)
    End Function

End Class
