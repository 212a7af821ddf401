' Starts a form picked by the setup result, then ends setup once it closes.
Imports ProcItemForm.Initialize

Module Main
    Public Sub main()
        Select Case BeginSetupUnit()
            Case 0
                Application.Run(New NormalForm)
            Case 1
                Application.Run(New NonstopForm)
        End Select
        ' Runs even when setup returned neither 0 nor 1 and no form started.
        EndSetupUnit()

    End Sub

End Module
