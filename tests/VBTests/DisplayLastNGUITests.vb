Imports System.Reflection
Imports System.Threading

''' <summary>057 DisplayLastNGUI: the splash shows on its own thread with the caller's picture and closes from the caller's thread.</summary>
Public Class DisplayLastNGUITests

    <Fact>
    Public Sub SplashShowsOnItsOwnThreadAndClosesFromTheCallersThread()
        ' A Guid in the temp name keeps runs apart. The 24x16 PNG is the picture the splash must
        ' show, which is checked by its size.
        Dim icon As String = Path.Combine(Path.GetTempPath(), "splash-" & Guid.NewGuid().ToString("N") & ".png")
        Using picture As New System.Drawing.Bitmap(24, 16)
            picture.Save(icon, System.Drawing.Imaging.ImageFormat.Png)
        End Using
        ' PreLoadForm is found by name in the assembly. Its private static fields _frmSpla and
        ' _thrSpla are read by reflection.
        Dim preload As Type = GetType(DisplayLastNG_UI.NewFormSplash).Assembly.GetType("DisplayLastNG_UI.PreLoadForm")
        Dim splash As DisplayLastNG_UI.NewFormSplash = CType(preload.GetField("_frmSpla", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), DisplayLastNG_UI.NewFormSplash)
        preload.GetMethod("ShowSplash").Invoke(Nothing, {icon})
        Dim waited As Integer = 0
        ' Polls in 20 ms steps, for at most 10000 ms, until the splash thread has created the
        ' handle and shown the form.
        While Not (splash.IsHandleCreated AndAlso splash.Visible) AndAlso waited < 10000
            Thread.Sleep(20)
            waited += 20
        End While
        Assert.True(splash.Visible)
        ' InvokeRequired being True shows that the splash's handle belongs to a thread other than
        ' the test's.
        Assert.True(splash.InvokeRequired)
        Assert.Equal(New System.Drawing.Size(24, 16), CType(splash.Controls(0), PictureBox).Image.Size)
        ' Close_frmSpla is called from the test thread. Join then waits at most 10 s for the
        ' splash thread to end and returns False on timeout, after which the form must be
        ' disposed.
        preload.GetMethod("Close_frmSpla").Invoke(Nothing, Nothing)
        Dim splashThread As Thread = CType(preload.GetField("_thrSpla", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), Thread)
        Assert.True(splashThread.Join(10000))
        Assert.True(splash.IsDisposed)
    End Sub

End Class
