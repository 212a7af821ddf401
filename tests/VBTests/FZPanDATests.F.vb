Imports FZPlatform
Imports FZ_PanDA

Partial Public Class FZPanDATests

    <Fact>
    Public Sub FirstStartLanguageOKWithNoLanguageChosenKeepsTheDialogOpen()
        UseSampleData()
        ' Unlike UseStartedSampleData, this leaves StartupLanguageSet unwritten, so Main opens the
        ' first-start LanguageSettingForm, and the stored language is set to "xx".
        DataStore.SystemIni().SetValue("Configuration", "language", "xx")
        DataStore.Save()
        Dim stillOpen As Boolean = False
        Using lang = SettingUIRun.OnDialog(Of LanguageSettingForm)(Sub(f)
                                                                        Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
                                                                        ' Visible is read right after the OK click and
                                                                        ' before Close, so true means OK left the dialog
                                                                        ' open. Close then ends the dialog so Main can
                                                                        ' continue.
                                                                        stillOpen = f.Visible
                                                                        f.Close()
                                                                    End Sub)
            RunMain(Sub(w) Assert.Equal(0, w.GetLayoutNo))
            Assert.True(lang.Shown)
        End Using
        Assert.True(stillOpen)
    End Sub

End Class
