' Starts setup, runs the form matching the setup result until it closes, then ends setup.
Imports ProcItemForm

Module Main
    Public Sub Main()
        Select Case Initialize.BeginSetupUnit
            Case SetupUnitResult.Normal
                Application.Run(New NormalForm)
            Case SetupUnitResult.Nonstop
                Application.Run(New NonstopForm)
        End Select
        ' Runs after the chosen form closes, or at once if the result matched neither case.
        Initialize.EndSetupUnit()
    End Sub
End Module
