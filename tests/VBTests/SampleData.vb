''' <summary>Each test runs on its own copy of the sample data (stubs/data), pointed at by FZ_DATA_DIR.</summary>
Public Module SampleData

    Public Function UseSampleData() As String
        Dim source As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "stubs", "data"))
        Dim folder As String = Path.Combine(Path.GetTempPath(), "fzdata-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        For Each file As String In Directory.GetFiles(source)
            System.IO.File.Copy(file, Path.Combine(folder, Path.GetFileName(file)))
        Next
        Environment.SetEnvironmentVariable(FZPlatform.DataStore.ENV_DATA_DIR, folder)
        FZPlatform.DataStore.Reload()
        ' A new controller: no measurement of an earlier test is kept.
        FZPlatform.Measurement.Clear()
        Return folder
    End Function

    ''' <summary>The unit's value as the data file holds it.</summary>
    Public Function FileValue(ByVal unitNo As Integer, ByVal name As String, Optional ByVal sceneNo As Integer = 0) As String
        Return FZPlatform.IniFile.Load(FZPlatform.DataStore.SceneFile(sceneNo)).GetValue("Unit" & unitNo.ToString(), name, Nothing)
    End Function

End Module
