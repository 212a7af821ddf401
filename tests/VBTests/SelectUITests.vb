Imports FZPlatform
Imports FZ_CustomControl

''' <summary>006 SelectUI: the Select setting form in its setup dialog (Select_UI.exe 4).</summary>
Public Class SelectUITests

    ''' <summary>
    ''' Unit 4 is the unit every test here opens and then checks in the data file.
    ''' </summary>
    Private Const UNIT As Integer = 4

    <Fact>
    Public Sub FormShowsItsTextsAndTheStoredExpression()
        UseSampleData()
        ' A stored expression must show up unchanged in CalcBox when the dialog opens.
        DataStore.SetUnitValue(UNIT, "expression", "U3.JG")
        DataStore.Save()
        SettingUIRun.Run("Select_UI", UNIT, Sub(dlg)
                                                Assert.Equal("Cancel", SettingUIRun.Find(Of Button)(dlg, "btnCancel").Text)
                                                Assert.Equal("Expression :", SettingUIRun.Find(Of Label)(dlg, "lblExpression").Text)
                                                Assert.Equal("U3.JG", SettingUIRun.Find(Of CalculationBox)(dlg, "CalcBox").CalculateStr)
                                                ' Closing without OK or Cancel ends the dialog,
                                                ' because this test only reads it.
                                                dlg.Close()
                                            End Sub)
    End Sub

    <Fact>
    Public Sub ExpressionIsKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("Select_UI", UNIT, Sub(dlg)
                                                ' CalculateStr is set directly rather than typed,
                                                ' and OK must then store the text as it stands.
                                                SettingUIRun.Find(Of CalculationBox)(dlg, "CalcBox").CalculateStr = "U0.X+1"
                                                SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                            End Sub)
        Assert.Equal("U0.X+1", FileValue(UNIT, "expression"))
    End Sub

    <Fact>
    Public Sub CancelLeavesTheExpressionAsItWas()
        UseSampleData()
        SettingUIRun.Run("Select_UI", UNIT, Sub(dlg)
                                                SettingUIRun.Find(Of CalculationBox)(dlg, "CalcBox").CalculateStr = "U0.X+1"
                                                SettingUIRun.Find(Of Button)(dlg, "btnCancel").PerformClick()
                                            End Sub)
        ' Unit 4 has an empty expression in the sample data, so after Cancel the file still reads
        ' "".
        Assert.Equal("", FileValue(UNIT, "expression"))
    End Sub

End Class
