Option Explicit On
Option Strict On
Option Compare Binary

Imports ProcItemForm

''' <summary>
''' Entry point module
''' </summary>
Module Main

    ''' <summary>
    ''' Application start point
    ''' </summary>
    Public Sub Main()
        ' Any result other than 0 opens no screen.
        Select Case Initialize.BeginSetupUnit()
            Case 0
                Application.Run(New NormalForm)
        End Select
        ' Runs after the screen closes, or immediately when none opened.
        Initialize.EndSetupUnit()
    End Sub

End Module
