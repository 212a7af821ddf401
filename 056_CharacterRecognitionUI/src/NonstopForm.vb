Namespace CharacterRecognition_UI
''' <summary>
''' The class is declared with an empty body and no members.
''' </summary>
Public Class NonstopForm

End Class
End Namespace
