''' <summary>
''' An empty class declaration that adds no fields, methods or events.
''' </summary>
Public Class NonstopForm

End Class
