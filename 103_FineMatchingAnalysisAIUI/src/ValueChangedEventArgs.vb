''' <summary>
''' Carries which kind of ImageFile data changed when an ImageFile setter raises ValueChanged.
''' </summary>
Public Class ValueChangedEventArgs
    Private m_dataType As ImageFile.DataTypeValue

    Public Sub New(dataType As ImageFile.DataTypeValue)
        m_dataType = dataType
    End Sub

    Public ReadOnly Property DataType As ImageFile.DataTypeValue
        Get
            Return m_dataType
        End Get
    End Property
End Class
