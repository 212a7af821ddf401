''' <summary>
''' Adds no members to DataGrid_setting; the empty constructor only invokes the base constructor.
''' </summary>
Public Class DataGrid_2_setting
    Inherits DataGrid_setting

    Public Sub New()

    End Sub

End Class
