Partial Public Class OutputDataListView

    ''' <summary>
    ''' Texts of the list from the text table of the processing item's form: the column headers of the
    ''' output type, the delete prompt, the number format of the parallel rows and the name of each
    ''' data type ("DataType" &amp; the type's name); a type whose name the table lacks is not offered,
    ''' while the blank row always has one.
    ''' </summary>
    Private Sub SetMessage()
        Dim keys As String() = Nothing
        Select Case m_enmOutputDataType
            Case OutputTypes.OutputString
                keys = New String() {"ListColumnOutputNo", "ListColumnDataType", "ListColumnDataValue", "ListColumnPreview", "ListColumnTitle"}
            Case OutputTypes.OutputIO
                keys = New String() {"ListColumnOutputNo", "ListColumnOffset", "ListColumnDataType", "ListColumnDataValue", "ListColumnPreview", "ListColumnTitle"}
            Case OutputTypes.OutputParallel
                keys = New String() {"ListColumnOutputNo", "ListColumnDataType", "ListColumnDataValue", "ListColumnTitle"}
        End Select
        For i As Integer = 0 To keys.Length - 1
            lstOutputData.Columns(i).Text = m_frmProcItem.GetText(keys(i))
        Next

        ' The prompt first and its title second, the order MessageDialog.Show takes them in.
        m_strDeleteConfirmMessageInfo = New KeyValuePair(Of String, String)(m_frmProcItem.GetText("DeleteConfirmMessage"), m_frmProcItem.GetText("DeleteConfirmTitle"))
        m_strValueOutputNo = m_frmProcItem.GetText("ListValueOutputNo")

        m_dicDataTypeMessageMap = New Dictionary(Of Integer, String)
        m_dicDataTypeMessageMap(OutputData.DataTypes.Blank) = m_frmProcItem.GetText("DataTypeBlank")
        For Each name As String In [Enum].GetNames(GetType(OutputData.DataTypes))
            Dim key As Integer = CInt([Enum].Parse(GetType(OutputData.DataTypes), name))
            Dim text As String = m_frmProcItem.GetText("DataType" & name)
            If text <> "#ERROR" AndAlso Not m_dicDataTypeMessageMap.ContainsKey(key) Then m_dicDataTypeMessageMap.Add(key, text)
        Next
    End Sub

End Class
