' Stand-in for the controller's platform: ProcItemForm, the size of a setting dialog. A size of
' nothing (a dialog that 103's setting pages open before any size of it was kept) leaves the
' dialog its designed size; shown, the dialog stacks its controls' windows in their order.
Namespace ProcItemForm

    Partial Public Class ProcItemForm

        Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As System.Windows.Forms.BoundsSpecified)
            If width = 0 AndAlso height = 0 Then
                width = Me.Width
                height = Me.Height
            End If
            MyBase.SetBoundsCore(x, y, width, height, specified)
        End Sub

        ''' <summary>
        ''' Under Mono a dialog opened from 103's pages can show its controls' windows out of their order
        ''' (CommentSetDialog's text box under the keyboard control at the same place): they are stacked
        ''' again in the order of the controls.
        ''' </summary>
        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            Dim order As Control() = Me.Controls.Cast(Of Control)().ToArray()
            For i As Integer = order.Length - 1 To 0 Step -1
                order(i).BringToFront()
            Next
            MyBase.OnShown(e)
        End Sub

    End Class

End Namespace
