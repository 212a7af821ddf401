' Entry point: runs BeginSetupUnit, opens NormalForm only when it returns 0, then calls
' EndSetupUnit whatever the result was.
Option Explicit On
Option Strict On

Imports ProcItemForm

Module Main

    Public Sub Main()

        Dim ret As Integer = Initialize.BeginSetupUnit()
        Select Case ret
            Case 0
                Application.Run(New NormalForm)
            Case 1
            Case Else
        End Select

        Initialize.EndSetupUnit()

    End Sub

End Module
