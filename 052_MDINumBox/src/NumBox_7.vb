' Derives from NumBox, re-exposing the base shared DefaultSetting under this class name without
' changing it.
Imports FZ_FormBaseXP
Public Class NumBox_7
    Inherits NumBox
    Public Shared Overloads ReadOnly Property DefaultSetting() As String
        Get
            Return NumBox.DefaultSetting
        End Get
    End Property
End Class
