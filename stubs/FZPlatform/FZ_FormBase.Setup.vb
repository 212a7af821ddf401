' Stand-in for the controller's platform: while a program started from a click runs, the caller's
' window gives up the mouse, so that the program's own window (a unit's setup) gets the clicks.
Namespace FZ_FormBase

    Partial Public Class FZ_FormBase

        ''' <summary>Ends the mouse capture of every control of the windows given.</summary>
        Friend Shared Sub ReleaseMouse(ByVal forms As System.Collections.IEnumerable)
            For Each ctl As System.Windows.Forms.Control In forms
                If ctl.Capture Then ctl.Capture = False
                ReleaseMouse(ctl.Controls)
            Next
        End Sub

    End Class

End Namespace
