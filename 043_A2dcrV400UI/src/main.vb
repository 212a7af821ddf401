''' <summary>
''' Starts setup to pick a run mode, runs the matching form until it closes, then ends setup.
''' </summary>
Module Main
    Public Sub main()
        Select Case ProcItemForm.Initialize.BeginSetupUnit()
            Case ProcItemForm.RunMode.NORMAL_MODE
                Application.Run(New NormalForm())
            Case ProcItemForm.RunMode.NON_STOP_MODE
                Application.Run(New NonstopForm())
        End Select
        ' Also reached when the mode matches neither case, so no form runs.
        ProcItemForm.Initialize.EndSetupUnit()
    End Sub
End Module
