' Picks a form from the setup result, runs it until closed, then ends setup.
Imports ProcItemForm

Module Main
    Public Sub Main()
        Select Case Initialize.BeginSetupUnit()
            Case 0
                System.Windows.Forms.Application.Run(New NormalForm())
            Case 1
                System.Windows.Forms.Application.Run(New NonstopForm())
        End Select
        ' Runs after the form closes, or at once when the result is neither 0 nor 1.
        Initialize.EndSetupUnit()
    End Sub
End Module
