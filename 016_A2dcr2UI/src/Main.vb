' Runs a setup step, shows one of two forms based on its result, then runs a closing step.
Option Strict On
Imports System.Windows.Forms
Imports ProcItemForm.Initialize
Module Main


    Sub Main()
        Select Case BeginSetupUnit()
		    Case 0
                Application.Run(New NormalForm())
            Case 1
                Application.Run(New NonstopForm())
        End Select
        ' Reached once the shown form closes, or at once if setup returned neither 0 nor 1.
        EndSetupUnit()
    End Sub


End Module
