' Runs setup, opens the form matching its result, then ends setup after that form closes.
Imports System.Windows.Forms
Imports ProcItemForm
Namespace CharacterRecognition_UI
Module Main
    Public Sub Main()
        Select Case Initialize.BeginSetupUnit()
            Case 0
                Application.Run(New NormalForm)
            Case 1
                Application.Run(New NonstopForm)
        End Select
        ' Application.Run blocks until its form closes; any result besides 0 or 1 opens no form.
        Initialize.EndSetupUnit()
    End Sub
End Module
End Namespace
