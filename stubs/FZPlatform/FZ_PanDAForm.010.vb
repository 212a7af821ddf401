' Stand-in for the controller's platform: the window of a tool program (010, started on its own)
' that closes with OK leaves its edits of the unit data with the controller, which here means the
' data files; closed otherwise, the controller keeps the data as it was.
Imports FZPlatform

Namespace FZ_PanDAForm

    Partial Public Class FZ_PanDAForm

        Protected Overrides Sub OnFormClosed(ByVal e As System.Windows.Forms.FormClosedEventArgs)
            If Not Me.Modal AndAlso Me.Owner Is Nothing AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.OK Then DataStore.Save()
            MyBase.OnFormClosed(e)
        End Sub

    End Class

End Namespace
