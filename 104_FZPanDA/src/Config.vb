''' <summary>
''' Holds the default user name and password constants for this assembly.
''' </summary>
Public Module Config
    Friend Const defaultUser As String = "Administrator"
    Friend Const defaultUserPass As String = "Administrator"
End Module
