Imports ProcItemForm

''' <summary>
''' Entry point module
''' </summary>
Module Main

    ''' <summary>
    ''' Application start point: the setting window of the unit given on the command line.
    ''' </summary>
    Public Sub Main()
        If Initialize.BeginSetupUnit() = 0 Then Application.Run(New NormalForm)
        Initialize.EndSetupUnit()
    End Sub

End Module
