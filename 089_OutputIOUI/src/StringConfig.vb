''' <summary>
''' Holds a size and a code page that are fixed once in the constructor and only exposed read-only,
''' on top of the shared IOCommonConfig base.
''' </summary>
Public Class StringConfig
    Inherits IOCommonConfig

    Private m_intSize As Integer
    Private m_intCodePage As Integer

    Public Sub New(ByVal size As Integer, ByVal codePage As Integer)
        m_intSize = size
        m_intCodePage = codePage
    End Sub

    Public ReadOnly Property Size() As Integer
        Get
            Return m_intSize
        End Get
    End Property

    Public ReadOnly Property CodePage() As Integer
        Get
            Return m_intCodePage
        End Get
    End Property

End Class
