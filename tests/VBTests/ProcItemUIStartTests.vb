Imports System.Reflection

''' <summary>The processing-item UI programs that hold only their start: Main opens the window of the mode and ends the setup.</summary>
Public Class ProcItemUIStartTests

    ' Each program with the unit of the sample scene that holds its item.
    Private Shared ReadOnly Programs As New Dictionary(Of String, Integer) From {
        {"ScanEdgePosition_UI", 0}, {"ScanEdgeWidth_UI", 1}, {"CircularScanEdgePosition_UI", 2}, {"A2dcr2_UI", 7},
        {"A2dcrV400_UI", 8}, {"CharacterInspect_UI", 9}, {"CharacterRecognition_UI", 10},
        {"ColorLabeling_UI", 11}, {"Intersection_UI", 12}, {"PreciseDefect_UI", 13}, {"TrendMonitor_UI", 14}}

    <Fact>
    Public Sub MainOpensTheWindowOfTheModeOrNoneAndEndsTheSetup()
        UseSampleData()
        For Each program As KeyValuePair(Of String, Integer) In Programs
            Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, program.Key & ".exe")
            Dim main As MethodInfo = Assembly.LoadFrom(file).GetType(program.Key & ".Main").GetMethod("Main", BindingFlags.Public Or BindingFlags.Static Or BindingFlags.IgnoreCase)
            Assert.Equal(program.Key & ".NormalForm", RunMain(main, program.Value, 0))
            Assert.Equal(program.Key & ".NonstopForm", RunMain(main, program.Value, 1))
            Assert.Equal("", RunMain(main, 99, 0))
        Next
    End Sub

    ''' <summary>Runs Main for "&lt;exe&gt; unitNo mode", closes the window it opens; the window's class ("" for none).</summary>
    Private Function RunMain(ByVal main As MethodInfo, ByVal unitNo As Integer, ByVal mode As Integer) As String
        Dim shown As String = ""
        Dim closer As EventHandler = Sub(sender, e)
                                         For Each form As Form In Application.OpenForms
                                             If form.GetType().Namespace <> main.DeclaringType.Namespace Then Continue For
                                             shown = form.GetType().FullName
                                             form.Close()
                                             Return
                                         Next
                                     End Sub
        ProcItemForm.Initialize.CommandLineArgs = {"UI.exe", unitNo.ToString(), mode.ToString()}
        AddHandler Application.Idle, closer
        Try
            main.Invoke(Nothing, Nothing)
        Finally
            RemoveHandler Application.Idle, closer
            ProcItemForm.Initialize.CommandLineArgs = Nothing
        End Try
        Assert.True(ProcItemForm.Initialize.SetupEnded)
        Return shown
    End Function

End Class
