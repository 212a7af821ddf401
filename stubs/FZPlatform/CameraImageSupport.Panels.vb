' Stand-in for the controller's platform: CameraImageSupport, the camera and lighting settings
' panels of the camera-image items. There is no camera: the panels show which camera they are
' set to; a camera is of the supported type where [SystemInfo] CameraType<n> of the system data is
' unset or "SQ".
Imports FZPlatform

Namespace CameraImageSupport

    Public NotInheritable Class Common

        ''' <summary>True where camera cameraNo is of the type the HDR items support.</summary>
        Public Shared Function isSqCamera(ByVal cameraNo As Integer) As Boolean
            Return DataStore.SystemIni().GetValue("SystemInfo", "CameraType" & cameraNo.ToString(), "SQ") = "SQ"
        End Function

    End Class

    ''' <summary>A settings panel of one camera of the form that holds it.</summary>
    Partial Public Class CameraPanel
        Inherits UserControl

        Protected m_owner As Form
        Protected m_cameraNo As Integer
        Private ReadOnly m_label As New Label With {.Dock = DockStyle.Top, .Height = 20}

        Public Sub New()
            Controls.Add(m_label)
        End Sub

        Public Overridable Sub InitControl(ByVal owner As Form)
            m_owner = owner
        End Sub

        Public Sub DataLoad(ByVal cameraNo As Integer, Optional ByVal refresh As Boolean = True)
            m_cameraNo = cameraNo
            m_label.Text = Me.GetType().Name & " : Camera " & cameraNo.ToString()
        End Sub

    End Class

    Partial Public Class CameraSettingControlDigitalFH
        Inherits CameraPanel

        Public Sub HideShutterSpeedLite()
        End Sub

    End Class

    Partial Public Class LightSettingControlFH
        Inherits CameraPanel
    End Class

    Partial Public Class LineBrightControl
        Inherits CameraPanel

        Private m_image As Control

        Public Overloads Sub InitControl(ByVal owner As Form, ByVal imageWindow As Control)
            InitControl(owner)
            m_image = imageWindow
        End Sub

        ''' <summary>Shows or hides the line brightness panel with its tab.</summary>
        Public Overloads Sub VisibleChanged(ByVal visible As Boolean)
            Me.Visible = visible
        End Sub

    End Class

End Namespace
