''' <summary>
''' Contains the names and tags of QuickAccess directories.
''' </summary>
Public Class AccessData

#Region "Declarations"
    ''' <summary>
    ''' Backing fields are written only by the constructor and the matching property setters, and
    ''' nothing checks them, so Nothing or empty strings are kept as given.
    ''' </summary>
    Private m_NameIdent As String
    Private m_DestinationDirectory As String
    Private m_DispName As String
#End Region

#Region "Properties"
    Public Property NameIdent() As String
        Get
            Return Me.m_NameIdent
        End Get
        Set(ByVal value As String)
            Me.m_NameIdent = value
        End Set
    End Property

    ''' <summary>
    ''' The path is stored exactly as passed, without checking that the directory exists or changing
    ''' its form.
    ''' </summary>
    Public Property DestinationDirectory() As String
        Get
            Return Me.m_DestinationDirectory
        End Get
        Set(ByVal value As String)
            Me.m_DestinationDirectory = value
        End Set
    End Property

    Public Property DispName() As String
        Get
            Return Me.m_DispName
        End Get
        Set(ByVal value As String)
            Me.m_DispName = value
        End Set
    End Property
#End Region
#Region "Constructors"
    ''' <summary>
    ''' Writes the backing fields directly in parameter order, not through the setters, so any logic
    ''' later added to a setter is skipped here.
    ''' </summary>
    Sub New(ByVal paraNameIdent As String, ByVal paraDestinationDirectory As String, ByVal paraDispName As String)
        Me.m_NameIdent = paraNameIdent
        Me.m_DestinationDirectory = paraDestinationDirectory
        Me.m_DispName = paraDispName
    End Sub
#End Region
End Class
