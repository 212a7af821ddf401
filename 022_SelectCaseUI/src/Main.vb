Imports ProcItemForm

''' <summary>
''' Entry point module: the setup of one unit shows its SettingForm in ProcItemDialog's dialog.
''' </summary>
Module Main

    Public Sub Main()
        ' Any result other than 0 or 1 opens no screen.
        Select Case Initialize.BeginSetupUnit()
            Case 0, 1
                Application.Run(New ProcItemDialog.SettingDialog(New SettingForm, Initialize.UnitNo))
        End Select
        ' Runs after the screen closes: the edits are kept after OK, dropped otherwise.
        Initialize.EndSetupUnit()
    End Sub

End Module
