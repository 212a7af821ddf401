' Subclass of NumBox whose shared DefaultSetting just passes through the base class value
' unchanged.
Imports FZ_FormBaseXP
Public Class NumBox_3
    Inherits NumBox
    Public Shared Overloads ReadOnly Property DefaultSetting() As String
        Get
            Return NumBox.DefaultSetting
        End Get
    End Property
End Class
