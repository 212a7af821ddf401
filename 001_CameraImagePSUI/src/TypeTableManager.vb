''' <summary>
''' Converts between list positions and the numbers behind them. TypeOffsetManager maps positions 0
''' to 16 to values 8 down to -8 and to display names. TypeViewImageManager maps 13 positions to
''' image numbers, and TypeOutImageManager maps 5 positions to image numbers, process names and
''' display names. Both image managers turn the full-light entry into 24 when inputPattern is 1. The
''' offset and output managers need a NormalForm, whose GetText swaps each name key for its text.
''' </summary>
Public Class TypeOffsetManager

    ''' <summary>
    ''' Index i holds 8 - i, so index 0 is 8, index 8 is 0 and index 16 is -8.
    ''' </summary>
    Private s_table As Double() = _
        {8, 7, 6, 5, 4, 3, 2, 1, 0, -1, -2, -3, -4, -5, -6, -7, -8}
    Private name_table As String() = _
        {"channelOffset00", "channelOffset01", "channelOffset02", "channelOffset03", _
         "channelOffset04", "channelOffset05", "channelOffset06", "channelOffset07", _
         "channelOffset08", "channelOffset09", "channelOffset10", "channelOffset11", _
         "channelOffset12", "channelOffset13", "channelOffset14", "channelOffset15", _
         "channelOffset16"}

    'コンストラクタ
    Public Sub New(ByVal form As NormalForm)
        Dim tmp_str As String = ""
        For i = 0 To name_table.Length - 1
            tmp_str = name_table(i)
            ' Each key is overwritten in place with GetText's result, so GetImageNameFromIndex
            ' returns that text, not the key.
            name_table(i) = form.GetText(tmp_str)
        Next
    End Sub

    Public Function GetValueFromIndex(ByVal index As Double) As Double
        ' CInt rounds a fractional index to the nearest integer, halves to even; an index outside
        ' 0 to 16 throws.
        Return s_table(CInt(index))
    End Function

    Public Function GetIndexFromValue(ByVal value As Double) As Integer
        For i = 0 To s_table.Length - 1
            If s_table(i) = value Then
                Return i
            End If
        Next
        ' -1 means the value is not in the table, such as 9 or 2.5.
        Return -1
    End Function

    Public Function GetImageNameFromIndex(ByVal index As Double) As String
        Return name_table(CInt(index))
    End Function

End Class

'ViewImage用変換テーブル
Public Class TypeViewImageManager

    ''' <summary>
    ''' Indices 0 to 3 are outputs 1 to 4, index 4 is full light 20, and indices 5 to 12 are inputs
    ''' 16 to 23, so 20 sits at both 4 and 9.
    ''' </summary>
    Private Shared s_table As Integer() = _
        {1, 2, 3, 4, 20, 16, 17, 18, 19, 20, 21, 22, 23}

    Public Shared Function GetValueFromIndex(ByVal index As Double, _
                                             ByVal inputPattern As Double) As Integer
        ' Example: index 4 with inputPattern 1 gives 24; with pattern 0 it reads the table and
        ' gives 20.
        If index = 4 And inputPattern = 1 Then
            Return 24
        Else
            Return s_table(CInt(index))
        End If

    End Function

    Public Shared Function GetIndexFromValue(ByVal value As Double, _
                                             ByVal inputPattern As Double) As Integer
        ' Value 20 resolves to index 9 for inputPattern 1 and to index 4 otherwise; 24 resolves to index 4 only for inputPattern 1.
        If value = 20 Then
            If inputPattern = 1 Then
                Return 9
            End If
            Return 4
        ElseIf value = 24 Then
            If inputPattern = 1 Then
                Return 4
            End If
        Else
            For i = 0 To s_table.Length - 1
                If s_table(i) = value Then
                    Return i
                End If
            Next
        End If

        Return -1
    End Function
End Class

'OutImage用変換テーブル
Public Class TypeOutImageManager

    ''' <summary>
    ''' Same first five entries as the view table; index i in each of the three tables below refers
    ''' to the same image.
    ''' </summary>
    Private s_table As Integer() = _
        {1, 2, 3, 4, 20}
    Private extern_process_table As String() = _
        {"processShape1", "processShape2", "processShape3", "processTexture", _
         "fullLighting"}
    Private name_table As String() = _
        {"imageShape1", "imageShape2", "imageShape3", "imageTexture", _
         "imageFullLight"}
    ''' <summary>
    ''' Equals the length of each of the three tables.
    ''' </summary>
    Public numIndex As Integer = 5

    'コンストラクタ
    Public Sub New(ByVal form As NormalForm)

        Dim tmp_str As String = ""
        For i = 0 To name_table.Length - 1
            tmp_str = name_table(i)
            name_table(i) = form.GetText(tmp_str)
        Next
    End Sub

    Public Function GetValueFromIndex(ByVal index As Double, _
                                      ByVal inputPattern As Double) As Integer
        If index = 4 And inputPattern = 1 Then
            Return 24
        Else
            Return s_table(CInt(index))
        End If
    End Function

    Public Function GetIndexFromValue(ByVal value As Double, _
                                      ByVal inputPattern As Double) As Integer
        ' Here 20 is found by the search at index 4 whatever the pattern, while 24 maps back only
        ' for pattern 1.
        If value = 24 Then
            If inputPattern = 1 Then
                Return 4
            End If
        Else
            For i = 0 To s_table.Length - 1
                If s_table(i) = value Then
                    Return i
                End If
            Next
        End If

        Return -1
    End Function

    Public Function GetExternFromIndex(ByVal index As Double) As String
        Return extern_process_table(CInt(index))
    End Function

    Public Function GetImageNameFromIndex(ByVal index As Double) As String
        Return name_table(CInt(index))
    End Function
End Class
