Imports System.Windows.Forms
Imports FZ_CustomControlXP.FZConst

Partial Public Class NewFormSplash

    Private Delegate Sub CloseDelegate(ByVal FromThread As Boolean)

    Public Sub frm_Close(ByVal FromThread As Boolean)
        If Me.InvokeRequired Then
            ' We're not in the UI thread, so we need to call BeginInvoke
            BeginInvoke(New CloseDelegate(AddressOf frm_Close), New Object() {FromThread})
            ' Return stops Dispose running on the caller's thread; BeginInvoke does not wait, so
            ' disposal happens later.
            Return
        End If

        ' Must be on the UI thread if we've got this far
        Me.Dispose()
    End Sub

End Class
