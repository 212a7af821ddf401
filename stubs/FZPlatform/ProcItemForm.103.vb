' Stand-in for the controller's platform: ProcItemForm, the size of a setting dialog. A size of
' nothing (a dialog that 103's setting pages open before any size of it was kept) leaves the
' dialog its designed size.
Namespace ProcItemForm

    Partial Public Class ProcItemForm

        Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As System.Windows.Forms.BoundsSpecified)
            If width = 0 AndAlso height = 0 Then
                width = Me.Width
                height = Me.Height
            End If
            MyBase.SetBoundsCore(x, y, width, height, specified)
        End Sub

    End Class

End Namespace
