Imports System.Windows.Forms
Imports System.Threading

Module PreLoadForm
    Dim _filename As String

    Dim _frmSpla As New NewFormSplash
    Dim _thrSpla As Thread
    ''' <summary>
    ''' Mở frm chờ, gọi Close_frmSpla() ở form khi đang load tại form Load
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ShowSplash(Optional ByVal filein As String = "")
        If _frmSpla.IsDisposed Then _frmSpla = New NewFormSplash
        _frmSpla.DX_PictureBox1.Image = DX.Resources.Utils.GetICon(filein)
        _thrSpla = New Thread(AddressOf Show_frm)
        _thrSpla.Start()
    End Sub

    ''' <summary>
    ''' Đóng frm chờ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Close_frmSpla()
        If Not _thrSpla Is Nothing Then
            ' Spin until the splash thread leaves Unstarted, so closing is requested only after it
            ' started.
            Do Until Not _thrSpla.ThreadState.Equals(ThreadState.Unstarted)
            Loop
            ' Wait until the splash window handle exists, so closing goes through the splash thread.
            Do While _thrSpla.IsAlive AndAlso Not _frmSpla.IsHandleCreated
                Thread.Sleep(1)
            Loop
            _frmSpla.frm_Close(True)
        End If
    End Sub

    Private Sub Show_frm()
        ' Application.Run gives the splash its own message loop on this thread.
        Application.Run(_frmSpla)
    End Sub

End Module
