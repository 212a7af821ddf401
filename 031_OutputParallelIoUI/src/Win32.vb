''' <summary>
''' The scroll state of a list of the preview, in the form of the Windows GetScrollInfo: range,
''' page and position in rows (Mono's lists have no Win32 scroll bar to ask).
''' </summary>
Public NotInheritable Class Win32

    Public Structure SCROLLINFO
        Public cbSize As Integer
        Public fMask As Integer
        Public nMin As Integer
        Public nMax As Integer
        Public nPage As Integer
        Public nPos As Integer
        Public nTrackPos As Integer
    End Structure

    Private Sub New()
    End Sub

    ''' <summary>Nothing to prepare here.</summary>
    Public Shared Sub Initialize()
    End Sub

    ''' <summary>The vertical state of the ListView of hWnd (bar 1); False where hWnd is none.</summary>
    Public Shared Function GetScrollInfo(ByVal hWnd As Long, ByVal bar As Integer, ByRef info As SCROLLINFO) As Boolean
        Dim list As ListView = TryCast(Control.FromHandle(New IntPtr(hWnd)), ListView)
        If list Is Nothing Then Return False
        Dim rowHeight As Integer = If(list.Items.Count > 0, Math.Max(1, list.GetItemRect(0).Height), Math.Max(1, list.Font.Height))
        info.nMin = 0
        info.nMax = Math.Max(0, list.Items.Count - 1)
        info.nPage = Math.Max(1, list.ClientSize.Height \ rowHeight - 1)
        info.nPos = If(list.View <> View.Details OrElse list.TopItem Is Nothing, 0, list.TopItem.Index)
        info.nTrackPos = info.nPos
        Return True
    End Function

End Class
