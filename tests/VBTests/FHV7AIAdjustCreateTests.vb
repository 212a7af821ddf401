''' <summary>100 FHV7AI_Adjust_Create's window as its start runs it: a setting name and the AI program chosen.</summary>
Public Class FHV7AIAdjustCreateTests

    <Fact>
    Public Sub ChoosingAProgramClosesWithItsIdentAndTheCleanedName()
        UseSampleData()
        Dim chosen As New FHV7AI_Adjust_Create.MainForm()
        Using waiter = SettingUIRun.OnDialog(Of FHV7AI_Adjust_Create.MainForm)(
            Sub(f)
                SettingUIRun.Find(Of TextBox)(f, "tbJobName").Text = "Line1\Cap;A"
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "NButton3"))
            End Sub)
            Application.Run(chosen)
            Assert.True(waiter.Shown)
        End Using
        Assert.Equal({"Line1_Cap_A", "SimpleInspection", "AiDnnInspectLite"}, {chosen.JobName, chosen.ProgramName, chosen.ProgramIdent})

        ' Closed without a choice, both stay empty.
        Dim closed As New FHV7AI_Adjust_Create.MainForm()
        Using waiter = SettingUIRun.OnDialog(Of FHV7AI_Adjust_Create.MainForm)(Sub(f) f.Close())
            Application.Run(closed)
        End Using
        Assert.Equal({"", ""}, {closed.ProgramName, closed.ProgramIdent})
    End Sub

End Class
