''' <summary>
''' Holds a camera number and a name, both set only by the constructor and exposed through read-only
''' properties, so an instance never changes after creation.
''' </summary>
Public Class clsCameraNo
    Private m_no As Integer
    Private m_name As String = ""

    Public Sub New(ByVal no As Integer, ByVal name As String)
        m_no = no
        m_name = name
    End Sub

    Public ReadOnly Property No() As Integer
        Get
            Return m_no
        End Get
    End Property

    Public ReadOnly Property Name() As String
        Get
            Return m_name
        End Get
    End Property
End Class
