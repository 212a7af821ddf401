Imports ProcItemForm

''' <summary>
''' Entry point module: the setup of one unit shows its SettingForm in ProcItemDialog's dialog.
''' </summary>
Module Main

    Public Sub Main()
        Select Case Initialize.BeginSetupUnit()
            Case 0, 1
                Application.Run(New ProcItemDialog.SettingDialog(New SettingForm, Initialize.UnitNo))
        End Select
        Initialize.EndSetupUnit()
    End Sub

End Module
