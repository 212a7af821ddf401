' Derives from NumBox; its shared DefaultSetting returns NumBox.DefaultSetting, so both names give
' one value.
Imports FZ_FormBaseXP
Public Class NumBox_5
    Inherits NumBox
    Public Shared Overloads ReadOnly Property DefaultSetting() As String
        Get
            Return NumBox.DefaultSetting
        End Get
    End Property
End Class
