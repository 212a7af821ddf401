' Runs the form matching the setup mode, then ends setup once that form closes.
Imports ProcItemForm

Module Main
    Public Sub Main()

        Select Case Initialize.BeginSetupUnit()
            Case SetupUnitList.Normal
                Application.Run(New NormalForm)
            Case SetupUnitList.Nonstop
                Application.Run(New NonstopForm)

        End Select
        ' Also reached at once when neither mode matches.
        Initialize.EndSetupUnit()


    End Sub
End Module
