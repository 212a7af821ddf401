Imports FZ_CustomControl

''' <summary>101 DisplayImageFileUI: the NormalForm of its setup (DisplayImageFile_UI.exe 45).</summary>
Public Class DisplayImageFileUITests

    ''' <summary>
    ''' The dialog is started with unit 45, and the asserts read unit 45's stored values.
    ''' </summary>
    Private Const UNIT As Integer = 45

    <Fact>
    Public Sub ImageFilesAndCountAreKeptAfterOkAndDroppedByCancel()
        ' UseSampleData returns the data folder. a.bmp is never created; only its path is put into
        ' file1 and compared.
        Dim folder As String = UseSampleData()
        Dim file As String = Path.Combine(folder, "a.bmp")
        ' Cancel runs first, so its check sees the sample values (fileNum "1" and an empty file1).
        ' OK then stores "2" and the full path.
        For Each button As String In {"btnCancel", "btnOK"}
            SettingUIRun.Run("DisplayImageFile_UI", UNIT, Sub(dlg)
                                                              ' Raising vsFileNum to 2 enables pnlImage1, which
                                                              ' the assert checks before file1 is filled.
                                                              SettingUIRun.Find(Of ValueSetControl)(dlg, "vsFileNum").Value = 2
                                                              Assert.True(SettingUIRun.Find(Of Control)(dlg, "pnlImage1").Enabled)
                                                              SettingUIRun.Find(Of FileDialog)(dlg, "file1").FileName = file
                                                              FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, button))
                                                          End Sub)
            Assert.Equal(If(button = "btnOK", "2", "1"), FileValue(UNIT, "fileNum"))
            Assert.Equal(If(button = "btnOK", file, ""), FileValue(UNIT, "file1"))
        Next
    End Sub

    <Fact>
    Public Sub CaptureLimitComesFromTheIfzDataOrTheBfzBitmapsAndOtherFilesDisableIt()
        Dim folder As String = UseSampleData()
        ' x.bfz is created as a folder holding four empty .bmp files whose names combine an input
        ' number and a camera number.
        Dim bfz As String = Path.Combine(folder, "x.bfz")
        Directory.CreateDirectory(bfz)
        For Each name As String In {"Input0_Camera0.bmp", "Input0_Camera1.bmp", "Input1_Camera0.bmp", "Input2_Camera0.bmp"}
            System.IO.File.WriteAllText(Path.Combine(bfz, name), "")
        Next
        ' ifzCaptureNoMax0 of 3 and captureNo0 of 5 are saved before the window opens.
        FZPlatform.DataStore.SetUnitValue(UNIT, "ifzCaptureNoMax0", "3")
        FZPlatform.DataStore.SetUnitValue(UNIT, "captureNo0", "5")
        FZPlatform.DataStore.Save()
        SettingUIRun.Run("DisplayImageFile_UI", UNIT, Sub(dlg)
                                                          Dim file0 As FileDialog = SettingUIRun.Find(Of FileDialog)(dlg, "file0")
                                                          Dim capture As ValueSetControl = SettingUIRun.Find(Of ValueSetControl)(dlg, "vsCaptureNo0")
                                                          ' After an .IFZ name, the capture number is enabled
                                                          ' with MaxValue 3 from ifzCaptureNoMax0. The stored
                                                          ' 5 lies above that limit and is expected to read 0.
                                                          file0.FileName = Path.Combine(folder, "y.IFZ")
                                                          Assert.True(capture.Enabled)
                                                          Assert.Equal(3.0, capture.MaxValue)
                                                          Assert.Equal(0.0, capture.Value)
                                                          ' With the x.bfz folder and its four bitmaps, the
                                                          ' test expects MaxValue 2.
                                                          file0.FileName = bfz
                                                          Assert.Equal(2.0, capture.MaxValue)
                                                          ' Any other file, here a .bmp, is expected to
                                                          ' disable the capture number.
                                                          file0.FileName = Path.Combine(folder, "z.bmp")
                                                          Assert.False(capture.Enabled)
                                                          dlg.Close()
                                                      End Sub)
    End Sub

End Class
