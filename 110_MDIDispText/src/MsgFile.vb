''' <summary>
''' Holds one handle from FZ_FormBase.OpenTextData for the object's lifetime. The constructor opens
''' it, GetText reads strings by identifier through it, and Dispose closes it and zeroes it.
''' </summary>
Public Class MsgFile
    Implements IDisposable
    Const TXT_NONE As String = ""
    Dim handle As IntPtr = IntPtr.Zero

    Public Sub New(ByVal msgFileName As String)
        handle = FZ_FormBase.FZ_FormBase.OpenTextData(msgFileName, 0)
    End Sub

    Private Sub Destructor()
        If handle <> IntPtr.Zero Then
            FZ_FormBase.FZ_FormBase.CloseTextData(handle)
            ' Zeroing keeps a repeated call from closing the handle twice.
            handle = IntPtr.Zero
        End If
    End Sub

    Protected disposed As Boolean = False

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            Destructor()
        End If
        Me.disposed = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Public Function GetText(ByVal textIdent As String) As String
        ' After Dispose, or when OpenTextData returned zero, a lookup gives an empty string
        ' instead of reaching the library.
        If handle = IntPtr.Zero Then
            Return TXT_NONE
        End If
        Return FZ_FormBase.FZ_FormBase.GetText(handle, textIdent)
    End Function
End Class
