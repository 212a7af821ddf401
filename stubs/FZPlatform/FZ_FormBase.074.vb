' Stand-in for the controller's platform: the camera image taken again after a camera's settings
' changed. There is no camera: the blank image stays as it is.
Namespace FZ_FormBase

    Partial Public Class FZ_FormBase

        Public Shared Sub ImageUpdate()
        End Sub

    End Class

End Namespace
