Partial Class ErrorSettingForm

    ''' <summary>
    ''' One row per error kind of errorKindList: its number, name, output and display type, as the
    ''' system data ErrorProc/&lt;no&gt; = "output,displayType" holds them (first time: output on, shown
    ''' as the kind allows).
    ''' </summary>
    Private Sub SetErrorInfoData()
        lstErrorSetting.Items.Clear()
        For Each kind As Integer In errorKindList
            Dim no As String = kind.ToString()
            Dim table As Dictionary(Of String, String) = If(no = "20" OrElse no = "31" OrElse no = "4", tblDisplayType1, tblDisplayType2)
            Dim values() As String = GetSystemDataString(Category, no, ERROR_OUTPUT & "," & table.Keys(1)).Split(","c)
            Dim item As ListViewItem = lstErrorSetting.Items.Add(no)
            item.SubItems.Add(GetText("ErrorKind" & no))
            item.SubItems.Add(errorOutputText(If(values(0) = ERROR_OUTPUT, 1, 0)))
            item.SubItems.Add(If(table.ContainsKey(values(1)), table(values(1)), ""))
            item.Tag = New String() {no, item.SubItems(1).Text, values(0), values(1)}
        Next
    End Sub

End Class
