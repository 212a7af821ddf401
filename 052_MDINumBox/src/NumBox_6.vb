' NumBox subclass; reading NumBox_6.DefaultSetting yields exactly what NumBox.DefaultSetting
' returns.
Imports FZ_FormBaseXP
Public Class NumBox_6
    Inherits NumBox
    Public Shared Overloads ReadOnly Property DefaultSetting() As String
        Get
            Return NumBox.DefaultSetting
        End Get
    End Property
End Class
