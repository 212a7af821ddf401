''' <summary>097 FZ-UserData as its start runs it: the 100 user-data slots of the system data ([PanDA] UserDataNNN).</summary>
Public Class FZUserDataTests

    ''' <summary>The slot as the controller's system data holds it (Nothing where it was never written).</summary>
    Private Shared Function Stored(ByVal name As String) As String
        ' GetSystemData fills value by reference. It starts as Nothing, so a slot that was never
        ' written returns Nothing.
        Dim value As String = Nothing
        FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", name, value)
        Return value
    End Function

    Private Shared Sub SelectRow(ByVal list As ListView, ByVal index As Integer)
        list.SelectedItems.Clear()
        list.Items(index).Focused = True
        list.Items(index).Selected = True
    End Sub

    <Fact>
    Public Sub EditsCopiesPastesAndClearsSlots()
        UseSampleData()
        Dim shown As String() = Nothing
        Using waiter = SettingUIRun.OnDialog(Of FZ_UserData.FZ_UserDataForm)(
            Sub(f)
                Dim list As ListView = SettingUIRun.Find(Of ListView)(f, "listParam")
                ' Row 3 is slot UserData003, as the asserts below read it.
                SelectRow(list, 3)
                SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(f, "nb_DataValue").Value = 12.5
                SettingUIRun.Find(Of FZ_CustomControl.SoftKeyboard2)(f, "sftKbd_Comment").TextString = "gap, left"
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btn_Copy"))
                SelectRow(list, 7)
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btn_Paste"))
                SelectRow(list, 3)
                ' Clearing slot 3 after copying it leaves slot 7 with the copy. Slot 3 is then
                ' stored as "0.0000,": a zero with four decimals, a comma and an empty comment.
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btn_Clear"))
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnClose"))
            End Sub)
            ' Application.Run returns once btnClose has closed the form.
            Application.Run(New FZ_UserData.FZ_UserDataForm())
            Assert.True(waiter.Shown)
        End Using
        ' The tool, closed, has left its writes in the data files.
        FZPlatform.DataStore.Reload()
        Assert.Equal("0.0000,", Stored("UserData003"))
        ' The stored form is the value with four decimals, then a comma, then the comment as
        ' typed, inner comma included.
        Assert.Equal("12.5000,gap, left", Stored("UserData007"))
        ' Slot 4 was never touched, so the system data has no entry for it.
        Assert.Null(Stored("UserData004"))

        ' Opened again, the list shows what was stored: a comment keeps its commas, an unwritten slot reads as unset.
        Using waiter = SettingUIRun.OnDialog(Of FZ_UserData.FZ_UserDataForm)(
            Sub(f)
                Dim list As ListView = SettingUIRun.Find(Of ListView)(f, "listParam")
                ' Sub-item 1 shows the value and sub-item 2 the comment. Slot 4, never written, is
                ' shown as "0.0000(not set)".
                shown = {list.Items(7).SubItems(1).Text, list.Items(7).SubItems(2).Text, list.Items(4).SubItems(1).Text}
                f.Close()
            End Sub)
            Application.Run(New FZ_UserData.FZ_UserDataForm())
        End Using
        Assert.Equal({"12.5000", "gap, left", "0.0000(not set)"}, shown)
    End Sub

    <Fact>
    Public Sub ValueIsStoredWithAPointUnderADecimalCommaCulture()
        UseSampleData()
        ' The thread's culture is saved here and restored in Finally, so later tests on this
        ' thread keep the original culture.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' Under de-DE, 12.5 formats as "12,5". The stored value must still read "12.5000" with a
        ' point, since a comma there would also look like the separator before the comment.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Using waiter = SettingUIRun.OnDialog(Of FZ_UserData.FZ_UserDataForm)(
                Sub(f)
                    SelectRow(SettingUIRun.Find(Of ListView)(f, "listParam"), 3)
                    SettingUIRun.Find(Of FZ_CustomControl.NumericBox)(f, "nb_DataValue").Value = 12.5
                    FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnClose"))
                End Sub)
                Application.Run(New FZ_UserData.FZ_UserDataForm())
                Assert.True(waiter.Shown)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        FZPlatform.DataStore.Reload()
        Assert.Equal("12.5000,", Stored("UserData003"))
    End Sub

End Class
