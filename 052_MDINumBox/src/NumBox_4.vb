' NumBox subclass whose shared DefaultSetting hides the base property yet returns the same NumBox
' value.
Imports FZ_FormBaseXP
Public Class NumBox_4
    Inherits NumBox
    Public Shared Overloads ReadOnly Property DefaultSetting() As String
        Get
            Return NumBox.DefaultSetting
        End Get
    End Property
End Class
