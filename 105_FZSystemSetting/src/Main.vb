''' <summary>The start of the system settings program: its main window.</summary>
Public Module Main

    Sub Main()
        Application.Run(New FZ_SystemSettingForm())
        ' The controller keeps the system data the pages updated; run on its own, the program hands
        ' them to the data folder at its end.
        FZ_PanDAForm.FZ_PanDAForm.SaveSystemData()
    End Sub

End Module
