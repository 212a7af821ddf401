Imports FZ_FormBase
' ------------------------------------------------------------------------------
' --- MsgFile.vb
' --- Verwaltung von Dialogtexten
' ---
' --- DisposableType --- Beispiel aus .NET-Framework-Klassenbibliothekhilfe
' ------------------------------------------------------------------------------

' ------------------------------------------------------------------------------
' --- Class MsgFile
' ------------------------------------------------------------------------------
Public Class MsgFile : Implements IDisposable

    ''' <summary>
    ''' IntPtr.Zero means no text data is open. GetText and Destructor both test for it before
    ''' calling the host.
    ''' </summary>
    Private handle As IntPtr = IntPtr.Zero
    ' Flag: Wurde Dispose() bereits aufgerufen?
    Protected disposed As Boolean = False


    ' ------------------------------------------------------------------------------
    ' --- n i c h t verwalteten Ressourcen freigeben
    ' ------------------------------------------------------------------------------
    Private Sub Destructor()
        If handle <> IntPtr.Zero Then
            FZ_FormBase.FZ_FormBase.CloseTextData(handle)
            ' Resetting to IntPtr.Zero stops a second call from closing the same handle again. It
            ' also makes GetText return an empty string afterwards.
            handle = IntPtr.Zero
        End If

    End Sub ' Destructor


    ' ------------------------------------------------------------------------------
    ' --- Public Constructor
    ' --- erzeugen des Objekts und alles initialisieren
    ' ------------------------------------------------------------------------------
    Public Sub New(ByVal msgFileName As String)

        ' Whatever OpenTextData returns is kept. A zero result leaves every GetText call returning
        ' an empty string.
        handle = FZ_FormBase.FZ_FormBase.OpenTextData(msgFileName, 0)
    End Sub


    ' ------------------------------------------------------------------------------
    ' --- Destruktor
    ' ------------------------------------------------------------------------------
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)

        ' Nur wenn Dispose() noch nicht aufgerufen wurden ist

        If Not Me.disposed Then
            ' Finalizer entsprechend freigeben
            Destructor()
        End If

        ' This is set on every call, so later Dispose calls skip Destructor.
        Me.disposed = True

    End Sub


    ' ------------------------------------------------------------------------------
    ' --- Frei geben
    ' ------------------------------------------------------------------------------
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Aufrufen der virtuellen Methode
        ' und eigentliches Aufräumen
        Dispose(True)
        ' Diese Klasse selbst wird nicht vom Garbagecollector erfasst
        ' Das ist nicht nötig, da wir alles aufgeräumt haben und Finalisierung
        ' mit z. B. Performance-Nachteilen verbunden sein kann
        GC.SuppressFinalize(Me)
    End Sub


    ' ------------------------------------------------------------------------------
    ' --- Text aus Datenstram lesen
    ' ------------------------------------------------------------------------------
    Public Function GetText(ByVal textIdent As String) As String
        Dim msgText As String = ""

        ' After Dispose, or when no data is open, the host is not called and the caller gets an
        ' empty string.
        If handle = IntPtr.Zero Then
            Return ""
        End If

        msgText = FZ_FormBase.FZ_FormBase.GetText(handle, textIdent)

        Return msgText

    End Function

End Class
