' Stand-in for the controller's platform: a window of the platform's form base is activated when it is
' first shown, as on the controller's desktop. Under Xvfb there is no window manager, and Mono raises
' no Activated: a top-level window that nothing has activated by the time it is shown gets it once.
Namespace FZ_FormBase

    Partial Public Class FZ_FormBase

        Private m_activated As Boolean

        Protected Overrides Sub OnActivated(ByVal e As EventArgs)
            m_activated = True
            MyBase.OnActivated(e)
        End Sub

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            If Me.TopLevel AndAlso Not m_activated Then OnActivated(EventArgs.Empty)
            MyBase.OnShown(e)
        End Sub

    End Class

End Namespace
