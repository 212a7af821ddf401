Imports ProcItemForm

''' <summary>
''' Entry point module: mode 0 opens the setting window (NormalForm); mode 1 shows the SettingForm in
''' ProcItemDialog's dialog.
''' </summary>
Module Main

    Public Sub Main()
        Select Case Initialize.BeginSetupUnit()
            Case 0
                Application.Run(New NormalForm)
            Case 1
                Application.Run(New ProcItemDialog.SettingDialog(New SettingForm, Initialize.UnitNo))
        End Select
        Initialize.EndSetupUnit()
    End Sub

End Module
