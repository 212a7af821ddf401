' Stand-in for the controller's platform: the FZ_PanDAForm members the system settings program (105) calls.
Namespace FZ_PanDAForm

    Partial Public Class FZ_PanDAForm

        ''' <summary>Fills a list with "N.title" of every scene of the current scene group and selects the current scene.</summary>
        Public Overloads Shared Function GetSceneTitle(ByVal list As ListControl) As Integer
            Return GetSceneTitle(0, list, -1)
        End Function

    End Class

End Namespace
