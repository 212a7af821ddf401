Imports System.Runtime.InteropServices
Imports FZ_FormBase.FZ_FormBase
Public Class MsgFile
    Implements IDisposable
    '-Wrapper class for Basic Text Functions

    Dim handle As IntPtr = IntPtr.Zero
    Protected disposed As Boolean = False    'Flag: Whether Dispose() has been called

    Sub New(ByVal msgFileName As String)
        handle = OpenTextData(msgFileName, 0)  '-TEXTDATAFLAG_SETLASTERROR (nur intern verwendet) flag won't be used, because former version caused several errors!!! this is an execption for all text data files, only in FZ_ExecuteBtn due the deprecated text data format only necessary in this class!
    End Sub

    Private Sub Destructor()
        ' Zeroing the handle after closing means a repeated call never passes the same handle to
        ' CloseTextData a second time.
        If handle <> CType(0, IntPtr) Then CloseTextData(handle) : handle = CType(0, IntPtr)
    End Sub
    'Dispose(disposing) performs what a destructor would normally do. It can be called twice without failure
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If (Not Me.disposed) Then
            Me.Destructor()
        End If
        Me.disposed = True
    End Sub
    'dispose is callable by classes using this class => if a function using this object ends everything is cleaned up
    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        System.GC.SuppressFinalize(Me)
    End Sub

    Public Function GetText(ByVal textIdent As String) As String
        ' After Dispose the handle is zero, so lookups return an empty string instead of reaching
        ' the closed text file.
        If handle = CType(0, IntPtr) Then Return ""
        Return FZ_FormBase.FZ_FormBase.GetText(handle, textIdent)
    End Function
End Class
