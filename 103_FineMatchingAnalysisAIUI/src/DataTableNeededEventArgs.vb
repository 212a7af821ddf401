''' <summary>
''' Wraps one publicly writable list of ImageFile items.
''' </summary>
Public Class DataTableNeededEventArgs
    ''' <summary>
    ''' Starts as Nothing until a caller assigns a list.
    ''' </summary>
    Public dataTable As List(Of ImageFile)
End Class
