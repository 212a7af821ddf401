Partial Class OutputDataListView

    ''' <summary>
    ''' Texts of the list from the text table MessageData: the column headers of the output type, the
    ''' delete prompt, the number format of the parallel rows and the name of each data type
    ''' ("DataType" &amp; the type's name); a type whose name the table lacks is not offered, while the
    ''' blank row always has one.
    ''' </summary>
    Private Sub SetMessage()
        Dim handle As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData(Me.m_MessageLanguageData, 0)
        Dim keys As String() = Nothing
        Select Case Me.m_enmOutputDataType
            Case OutputTypes.OutputString
                keys = New String() {"ListColumnOutputNo", "ListColumnDataType", "ListColumnDataValue", "ListColumnPreview", "ListColumnTitle"}
            Case OutputTypes.OutputIO
                keys = New String() {"ListColumnOutputNo", "ListColumnOffset", "ListColumnDataType", "ListColumnDataValue", "ListColumnPreview", "ListColumnTitle"}
            Case OutputTypes.OutputParallel
                keys = New String() {"ListColumnOutputNo", "ListColumnDataType", "ListColumnDataValue", "ListColumnTitle"}
        End Select
        For i As Integer = 0 To keys.Length - 1
            Me.lstOutputData.Columns(i).Text = FZ_FormBase.FZ_FormBase.GetText(handle, keys(i))
        Next

        ' The prompt first and its title second, the order MessageDialog.Show takes them in.
        Me.m_strDeleteConfirmMessageInfo = New KeyValuePair(Of String, String)( _
            FZ_FormBase.FZ_FormBase.GetText(handle, "DeleteConfirmMessage"), FZ_FormBase.FZ_FormBase.GetText(handle, "DeleteConfirmTitle"))
        Me.m_strValueOutputNo = FZ_FormBase.FZ_FormBase.GetText(handle, "ListValueOutputNo")

        Me.m_dicDataTypeMessageMap = New Dictionary(Of Integer, String)
        Me.m_dicDataTypeMessageMap(OutputData.DataTypes.Blank) = FZ_FormBase.FZ_FormBase.GetText(handle, "DataTypeBlank")
        For Each name As String In [Enum].GetNames(GetType(OutputData.DataTypes))
            Dim key As Integer = CInt([Enum].Parse(GetType(OutputData.DataTypes), name))
            Dim text As String = FZ_FormBase.FZ_FormBase.GetText(handle, "DataType" & name)
            If text <> "#ERROR" AndAlso Not Me.m_dicDataTypeMessageMap.ContainsKey(key) Then Me.m_dicDataTypeMessageMap.Add(key, text)
        Next
    End Sub

End Class
