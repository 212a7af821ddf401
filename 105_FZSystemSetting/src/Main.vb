''' <summary>The start of the system settings program: its main window.</summary>
Module Main

    Sub Main()
        Application.Run(New FZ_SystemSettingForm())
    End Sub

End Module
