Imports ProcItemForm

''' <summary>The setup of a unit: the item's setting pages in their dialog, as the host shows them.</summary>
Module Main

    Public Sub Main()
        ' Any result other than 0 opens no window (the item has no nonstop window).
        If Initialize.BeginSetupUnit() = 0 Then Application.Run(New ProcItemDialog.SettingPageDialog(Initialize.UnitNo))
        ' Runs after the window closes, and also when none opened.
        Initialize.EndSetupUnit()
    End Sub

End Module
