' Runs setup, shows the form that setup's status selects, then ends setup after that form closes.
Imports ProcItemForm

Namespace ShapeSearch3_UI
Module Main

    Sub Main()
        Select Case Initialize.BeginSetupUnit
            Case INITIALIZE_STATUS.SHOW_NORMAL_FORM
                Application.Run(New ShapeSearch3_UI.NormalForm)
            Case INITIALIZE_STATUS.SHOW_NONSTOP_FORM
                Application.Run(New ShapeSearch3_UI.NonstopForm)
        End Select
        ' Runs once Application.Run returns, or at once if the status matches neither case.
        Initialize.EndSetupUnit()
    End Sub

End Module
End Namespace
