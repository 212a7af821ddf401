' Stand-in for the controller's platform: the controller keeps what a program writes at once. A tool
' program (010, 097, FZ-Flow, ..., started on its own or by the operator program) leaves its edits of
' the data with the controller, which here means the data files, when its window closes, however it
' was closed (a tool's Cancel puts back its own backup first). The operator program (FZ_PanDA) keeps
' its data until its Save data.
Imports FZPlatform

Namespace FZ_PanDAForm

    Partial Public Class FZ_PanDAForm

        Protected Overrides Sub OnFormClosed(ByVal e As System.Windows.Forms.FormClosedEventArgs)
            If Not Me.Modal AndAlso Me.Owner Is Nothing AndAlso Me.TopLevel AndAlso Me.GetType().Assembly.GetName().Name <> "FZ_PanDA" Then DataStore.Save()
            MyBase.OnFormClosed(e)
        End Sub

    End Class

End Namespace
