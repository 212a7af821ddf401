''' <summary>076 ImageFileSave's dialog as its start runs it: logged images and image files saved in a chosen format.</summary>
Public Class ImageFileSaveTests

    ''' <summary>
    ''' Runs the form in its own message loop. The action given to SettingUIRun.OnDialog is set up
    ''' before Application.Run so it can act on the form once the form is shown. The loop ends when
    ''' the action closes the form. Asserting the waiter's Shown flag makes a dialog that never
    ''' appeared fail the test, rather than pass without any checks.
    ''' </summary>
    Private Shared Sub RunDialog(ByVal user As Action(Of ImageFileSave.FileSaveForm))
        Using waiter = SettingUIRun.OnDialog(Of ImageFileSave.FileSaveForm)(user)
            Application.Run(New ImageFileSave.FileSaveForm())
            Assert.True(waiter.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub SavesEveryLoggedImageAsPng()
        UseSampleData()
        ' The GUID in "N" format gives 32 hex digits without hyphens, so each run gets a new,
        ' empty folder. The exact file list asserted below depends on the folder holding nothing
        ' else.
        Dim dest As String = Path.Combine(Path.GetTempPath(), "fzsave-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dest)
        ' With the count cleared, the two measurements log images numbered 000 and 001. That is
        ' why exactly LoggingImage000_0.png and LoggingImage001_0.png are expected.
        FZ_PanDAForm.FZ_PanDAForm.ClearImageLogCount()
        FZ_PanDAForm.FZ_PanDAForm.Measure(FZ_PanDAForm.FZ_PanDAForm.MeasureWait.NoWait)
        FZ_PanDAForm.FZ_PanDAForm.Measure(FZ_PanDAForm.FZ_PanDAForm.MeasureWait.NoWait)
        RunDialog(Sub(f)
                      SettingUIRun.Find(Of FZ_CustomControl.FolderBrowser)(f, "fldDestFolder").FolderName = dest
                      SettingUIRun.Find(Of RadioButton)(f, "rdImgTypePng").Checked = True
                      FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
                  End Sub)
        ' The names are sorted because Directory.GetFiles does not promise any order.
        Assert.Equal({"LoggingImage000_0.png", "LoggingImage001_0.png"}, Directory.GetFiles(dest).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n).ToArray())
        Using img As System.Drawing.Image = System.Drawing.Image.FromFile(Path.Combine(dest, "LoggingImage001_0.png"))
            ' Comparing the RawFormat GUID checks that the file content is PNG, not only its
            ' extension. The Using releases the file after it is read.
            Assert.Equal(System.Drawing.Imaging.ImageFormat.Png.Guid, img.RawFormat.Guid)
        End Using
    End Sub

    <Fact>
    Public Sub ConvertsTheImageFilesOfAFolderAndDeletesTheSources()
        UseSampleData()
        Dim src As String = Path.Combine(Path.GetTempPath(), "fzsrc-" & Guid.NewGuid().ToString("N"))
        Dim dest As String = src & "-out"
        Directory.CreateDirectory(src)
        Directory.CreateDirectory(dest)
        For Each name As String In {"a.bmp", "b.bmp"}
            Using bmp As New System.Drawing.Bitmap(8, 6)
                bmp.Save(Path.Combine(src, name), System.Drawing.Imaging.ImageFormat.Bmp)
            End Using
        Next
        ' This file is not an image. The source folder must end up holding only this file, so it
        ' is neither converted nor deleted.
        File.WriteAllText(Path.Combine(src, "note.txt"), "not an image")
        Dim stayedOpen As Boolean
        Dim msg As String = ""
        ' Any error shown ends the test with its text.
        Dim md = SettingUIRun.OnDialog(Of FZ_CustomControl.MessageDialog)(Sub(m)
                                                                                msg = String.Join("|", m.Controls.Cast(Of Control).Select(Function(c) c.Text))
                                                                                m.Close()
                                                                            End Sub)
        Using md
            RunDialog(Sub(f)
                          ' No destination: OK does nothing.
                          FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
                          ' Read right after the refused OK: True means the form did not close.
                          stayedOpen = f.Visible
                          SettingUIRun.Find(Of TabControl)(f, "tabFileSave").SelectedIndex = 1
                          SettingUIRun.Find(Of RadioButton)(f, "rdoFolder").Checked = True
                          SettingUIRun.Find(Of FZ_CustomControl.FolderBrowser)(f, "fldFile").FolderName = src
                          SettingUIRun.Find(Of FZ_CustomControl.FolderBrowser)(f, "fldDestFolder").FolderName = dest
                          SettingUIRun.Find(Of RadioButton)(f, "rdImgTypeJpeg").Checked = True
                          SettingUIRun.Find(Of CheckBox)(f, "chkDelete").Checked = True
                          FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
                      End Sub)
        End Using
        Assert.Equal("", msg)
        Assert.True(stayedOpen)
        ' Each source keeps its base name and gets the .jpg extension. The .bmp sources are gone
        ' from src because chkDelete was checked.
        Assert.Equal({"a.jpg", "b.jpg"}, Directory.GetFiles(dest).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n).ToArray())
        Assert.Equal({"note.txt"}, Directory.GetFiles(src).Select(Function(f) Path.GetFileName(f)).ToArray())
    End Sub

End Class
