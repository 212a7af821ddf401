Imports ProcItemForm

''' <summary>
''' Shows NormalForm only when BeginSetupUnit returns 0, then calls EndSetupUnit in every case.
''' </summary>
Module Main

    Public Sub Main()
        If Initialize.BeginSetupUnit() = 0 Then Application.Run(New NormalForm)
        Initialize.EndSetupUnit()
    End Sub

End Module
