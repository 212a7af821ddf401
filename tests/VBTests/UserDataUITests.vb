Imports FZPlatform
Imports FZ_CustomControl

''' <summary>055 UserDataUI: the expressions of the user data of unit 26 (UserData_UI.exe 26).</summary>
Public Class UserDataUITests

    ''' <summary>
    ''' Unit 26 opens the window, and all stored keys checked below belong to it.
    ''' </summary>
    Private Const UNIT As Integer = 26

    ''' <summary>
    ''' Here the list is named listParam; both Focused and Selected are set so the buttons and the
    ''' calculation box act on that row.
    ''' </summary>
    Private Shared Sub SelectRow(ByVal dlg As Form, ByVal row As Integer)
        Dim list As ListView = SettingUIRun.Find(Of ListView)(dlg, "listParam")
        list.Items(row).Focused = True
        list.Items(row).Selected = True
    End Sub

    <Fact>
    Public Sub ListShowsTheSystemUserDataAndCheckErrors()
        UseSampleData()
        ' The check flag of row 5 makes that row show E in its fifth column and brings up the
        ' error label.
        DataStore.SetUnitValue(UNIT, "resultCheck5", "1")
        DataStore.Save()
        SettingUIRun.Run("UserData_UI", UNIT, Sub(dlg)
                                                  Dim list As ListView = SettingUIRun.Find(Of ListView)(dlg, "listParam")
                                                  ' The list is expected to hold 100 rows, with values
                                                  ' shown to four decimals and the data name in the
                                                  ' third column.
                                                  Assert.Equal(100, list.Items.Count)
                                                  Assert.Equal("-2.2500", list.Items(1).SubItems(1).Text)
                                                  Assert.Equal("Offset Y", list.Items(1).SubItems(2).Text)
                                                  Assert.Equal("0.0000", list.Items(2).SubItems(1).Text)
                                                  Assert.Equal("E", list.Items(5).SubItems(4).Text)
                                                  Assert.True(SettingUIRun.Find(Of LabelEx)(dlg, "lbl_ErrMsg_SetData").Visible)
                                              End Sub)
    End Sub

    <Fact>
    Public Sub ExpressionCopiedToAnotherRowAndAClearedRowAreKeptAfterOk()
        UseSampleData()
        DataStore.SetUnitValue(UNIT, "setupData3", "U1.X")
        DataStore.Save()
        SettingUIRun.Run("UserData_UI", UNIT, Sub(dlg)
                                                  ' The paste button is looked up once, before any row
                                                  ' is selected, and kept for the click below.
                                                  Dim paste As Control = SettingUIRun.Find(Of Control)(dlg, "btn_Paste")
                                                  SelectRow(dlg, 1)
                                                  SettingUIRun.Find(Of CalculationBox)(dlg, "calbox_SetupData").CalculateStr = "U0.X*2"
                                                  ' Copy takes the expression just set on row 1, and
                                                  ' paste after selecting row 2 writes the same text
                                                  ' there.
                                                  FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btn_Copy"))
                                                  SelectRow(dlg, 2)
                                                  FZPanDATests.Click(paste)
                                                  SelectRow(dlg, 3)
                                                  ' Clear empties row 3, which held U1.X, so an empty
                                                  ' string is stored for setupData3.
                                                  FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btn_Clear"))
                                                  FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnOK"))
                                              End Sub)
        Assert.Equal("U0.X*2", FileValue(UNIT, "setupData1"))
        Assert.Equal("U0.X*2", FileValue(UNIT, "setupData2"))
        Assert.Equal("", FileValue(UNIT, "setupData3"))
    End Sub

    <Fact>
    Public Sub TestMeasureAsksForTheRowAndShowsItsResult()
        UseSampleData()
        DataStore.SetUnitValue(UNIT, "testData", "12.345678")
        DataStore.Save()
        SettingUIRun.Run("UserData_UI", UNIT, Sub(dlg)
                                                  SelectRow(dlg, 4)
                                                  FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btn_TestMes"))
                                                  ' Test measure stores the selected row index, 4,
                                                  ' while the window is still open and before any OK.
                                                  Assert.Equal("4", DataStore.GetUnitValue(UNIT, "testMeasure"))
                                                  ' The stored test data 12.345678 is shown rounded to
                                                  ' four decimals, giving 12.3457.
                                                  Assert.Equal("12.3457", SettingUIRun.Find(Of LabelEx)(dlg, "lbl_ResDataNow").Text)
                                              End Sub)
    End Sub

    <Fact>
    Public Sub ListShowsTheStoredValuesWhereTheCultureWritesACommaMark()
        UseSampleData()
        ' The thread culture is saved here and restored in Finally, so a failed assertion cannot
        ' leave de-DE set for later tests on this thread.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            SettingUIRun.Run("UserData_UI", UNIT, Sub(dlg)
                                                      Dim list As ListView = SettingUIRun.Find(Of ListView)(dlg, "listParam")
                                                      ' Under de-DE the decimal mark would be a comma, yet
                                                      ' a period is expected, so the list formats values
                                                      ' regardless of the thread culture.
                                                      Assert.Equal("1.5000", list.Items(0).SubItems(1).Text)
                                                      Assert.Equal("-2.2500", list.Items(1).SubItems(1).Text)
                                                  End Sub)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

End Class
