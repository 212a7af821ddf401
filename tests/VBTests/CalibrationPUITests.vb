''' <summary>026 CalibrationPUI: its start opens the main window; its INI helper keeps values in Setting.ini of the folder it was built in.</summary>
Public Class CalibrationPUITests

    ''' <summary>
    ''' Main is run by reflection. An Idle handler records the texts of frmMain's top-level controls
    ''' and closes it, which lets Main return.
    ''' </summary>
    <Fact>
    Public Sub MainOpensTheMainWindowWithItsButtons()
        Dim shown As New List(Of String)
        ' Application.Idle fires while a message loop waits. The handler takes the first open
        ' frmMain, copies its control texts in order and closes it.
        Dim closer As EventHandler = Sub(sender, e)
                                         For Each form As Form In Application.OpenForms
                                             If TypeOf form IsNot CalibrationP_UI.frmMain Then Continue For
                                             For Each control As Control In form.Controls
                                                 shown.Add(control.Text)
                                             Next
                                             form.Close()
                                             Return
                                         Next
                                     End Sub
        AddHandler Application.Idle, closer
        Try
            GetType(CalibrationP_UI.frmMain).Assembly.GetType("CalibrationP_UI.Main").GetMethod("Main").Invoke(Nothing, Nothing)
        Finally
            RemoveHandler Application.Idle, closer
        End Try
        ' The expected texts follow the form's control order; the empty string is a control that
        ' shows no text.
        Assert.Equal({"Test Mode", "Setting", "Compensation", "", "Start"}, shown.ToArray())
    End Sub

    ''' <summary>
    ''' The helper is created with a fresh temp folder as the current directory. Its Setting.ini is
    ''' expected there even after the directory is restored.
    ''' </summary>
    <Fact>
    Public Sub IniHelperWritesAndReadsBackSettingIniOfTheFolderItWasBuiltIn()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "calib-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim before As String = Directory.GetCurrentDirectory()
        Dim ini As CalibrationP_UI.clsCNGPReg
        Try
            ' The folder is current only while the constructor runs, so the later reads and writes
            ' rely on the folder fixed at construction.
            Directory.SetCurrentDirectory(folder)
            ini = New CalibrationP_UI.clsCNGPReg()
        Finally
            Directory.SetCurrentDirectory(before)
        End Try
        ' A key that was never written reads as "0".
        Assert.Equal("0", ini.getRegStr("Offset"))
        ini.setRegStr("Offset", "12.5")
        ini.setRegStr("Gain", "3")
        ini.setRegStr("Offset", "-4")
        Assert.Equal("-4", ini.getRegStr("Offset"))
        Assert.Equal("3", ini.getRegStr("Gain"))
        ' Each key is its own section with a single Data entry. Rewriting Offset replaces its
        ' value in place, so Offset stays first and Gain second.
        Assert.Equal({"[Offset]", "Data=-4", "[Gain]", "Data=3"}, File.ReadAllLines(Path.Combine(folder, "Setting.ini")))
    End Sub

End Class
