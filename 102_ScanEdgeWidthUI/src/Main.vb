''' <summary>
''' Runs one of two forms chosen by the setup result, then calls EndSetupUnit once that form closes.
''' </summary>
Friend Module Main
    Public Sub Main()
        ' For any result other than 0 or 1, no form runs, but EndSetupUnit still runs.
        Select Case ProcItemForm.Initialize.BeginSetupUnit
            Case 0
                System.Windows.Forms.Application.Run(New NormalForm)
            Case 1
                System.Windows.Forms.Application.Run(New NonstopForm)
        End Select
        ProcItemForm.Initialize.EndSetupUnit()

    End Sub
End Module
