Imports System.Runtime.InteropServices


''' <summary>
''' Holds one open message-text file; call Dispose to close it, after which GetText returns an empty
''' string.
''' </summary>
Public Class MsgFile
    Implements IDisposable
    ' ----------------------------------------------------------------- '
    '                                                                   '
    ' Constructor                                                       '
    '                                                                   '
    ' ----------------------------------------------------------------- '
    Public Sub New(ByVal msgFileName As String)
        ' The handle stays open for the object's lifetime and is closed only through Dispose.
        handle = FZ_FormBase.FZ_FormBase.OpenTextData(msgFileName, 0)
    End Sub

    '' Implement IDisposable.
    '' Do not make this method virtual.
    '' A derived class should not be able to override this method.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Dispose of unmanaged resources.
        Dispose(True)
        ' Suppress finalization.
        GC.SuppressFinalize(Me)
    End Sub

    ' ----------------------------------------------------------------- '
    '                                                                   '
    ' Destructor                                                        '
    '                                                                   '
    ' ----------------------------------------------------------------- '
    Private Sub Destructor()
        ' Codefreigabe 
        If handle <> IntPtr.Zero Then
            FZ_FormBase.FZ_FormBase.CloseTextData(handle)
            ' Clearing the handle keeps a repeated call from closing it twice and makes later
            ' GetText calls return an empty string.
            handle = IntPtr.Zero
        End If
    End Sub

    '' Dispose(ByVal disposing As Boolean) executes in two distinct scenarios.
    '' If disposing equals true, the method has been called directly
    '' or indirectly by a user's code. Managed and unmanaged resources
    '' can be disposed.
    '' If disposing equals false, the method has been called by the 
    '' runtime from inside the finalizer and you should not reference 
    '' other objects. Only unmanaged resources can be disposed.
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        '' Check to see if Dispose has already been called.
        If Not Me.disposed Then Destructor()
        ' Note disposing has been done.
        disposed = True
    End Sub

    ' ----------------------------------------------------------------- '
    '                                                                   '
    ' GetText()                                                         '
    '                                                                   '
    ' ----------------------------------------------------------------- '
    Public Function GetText(ByVal textIdent As String) As String
        ' A zero handle, whether returned by the constructor's open or left by disposal, never
        ' reaches FZ_FormBase.GetText.
        If handle = IntPtr.Zero Then
            Return ""
        End If
        Return FZ_FormBase.FZ_FormBase.GetText(handle, textIdent)
    End Function

    ''' <summary>
    ''' Zero means no open file; Destructor and GetText both test this.
    ''' </summary>
    Private handle As IntPtr = IntPtr.Zero
    Protected disposed As Boolean = False


End Class
