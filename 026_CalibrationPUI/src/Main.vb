''' <summary>
''' Starts the program by running frmMain as the main window until it closes.
''' </summary>
Module Main

    Sub Main()
        Application.Run(New frmMain())
    End Sub

End Module
