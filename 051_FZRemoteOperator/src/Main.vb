''' <summary>Starts FZ-RemoteOperator with its main window, the list of controllers.</summary>
Public Module Main

    Public Sub Main()
        Application.EnableVisualStyles()
        Application.Run(New ListForm)
    End Sub

End Module
