' Stand-in for the controller's platform: the FHV camera-model picker and lens panel of the camera
' image items (CameraImageFHV_Support, FHV_LensSettingControl). There is no camera: the picker is
' CameraImageSupport's; the lens panel shows the lens data the unit holds.
Imports FZPlatform

Namespace CameraImageFHV_Support

    ''' <summary>The camera-model picker of the FHV cameras (the same picker).</summary>
    Partial Public Class CameraModelSelectBox
        Inherits CameraImageSupport.CameraModelSelectBox
    End Class

    Partial Public NotInheritable Class Common
        ''' <summary>The height of the image of camera cameraNo.</summary>
        Public Shared Function GetCameraYSize(ByVal form As ProcItemForm.ProcItemForm, ByVal cameraNo As Integer) As Integer
            Return Measurement.ImageSize().Height
        End Function
    End Class

    Public Module CameraImageFHV_Support
    End Module

End Namespace

Namespace FHV_LensSettingControl

    ''' <summary>The lens settings of a camera: shows the unit's "lensModelInfo&lt;camera&gt;".</summary>
    Partial Public Class FHV_LensSettingControl
        Inherits UserControl

        Private ReadOnly m_label As New Label With {.Dock = DockStyle.Top, .Height = 40}
        Private m_form As ProcItemForm.ProcItemForm

        Public Sub New()
            Controls.Add(m_label)
        End Sub

        Public Sub InitControl(ByVal form As ProcItemForm.ProcItemForm, ByVal unitNo As Integer)
            m_form = form
        End Sub

        Public Sub DataLoad(ByVal cameraNo As Integer, ByVal itemName As String)
            If m_form Is Nothing Then Return
            m_label.Text = itemName & " : " & m_form.UnitDataS("lensModelInfo" & cameraNo.ToString())
        End Sub

    End Class

End Namespace
