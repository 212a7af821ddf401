' Stand-in for the controller's platform: the scene data of the current scene by name, and its scene
' macro, kept as the file scene<N>.mcr beside scene<N>.ini in the data folder. A value set by name is
' written to scene<N>.ini at once (the tool that sets it is a program of its own).
' SetSceneData("Save", path) writes the scene macro to the file path (empty where the scene has none);
' SetSceneData("Load", "[/NoVariableClear ]path") takes the file as the scene macro (ERROR_END where
' there is no such file).
Imports FZPlatform

Namespace FZ_FormBase

    Partial Public Class FZ_FormBase

        Public Shared Function GetSceneData(ByVal key As String, ByRef value As String) As Integer
            Return GetSceneData(-1, key, value)
        End Function

        Public Shared Function SetSceneData(ByVal key As String, ByVal value As String) As Integer
            Dim sceneNo As Integer = DataStore.CurrentSceneNo()
            If key <> "Save" AndAlso key <> "Load" Then
                SetSceneData(sceneNo, key, value)
                DataStore.SceneIni(sceneNo).Save(DataStore.SceneFile(sceneNo))
                Return NORMAL_END
            End If
            Dim store As String = System.IO.Path.ChangeExtension(DataStore.SceneFile(sceneNo), ".mcr")
            Dim path As String = LocalPath(If(value.StartsWith("/NoVariableClear "), value.Substring("/NoVariableClear ".Length), value))
            Try
                If key = "Save" Then
                    System.IO.File.WriteAllText(path, If(System.IO.File.Exists(store), System.IO.File.ReadAllText(store), ""))
                Else
                    System.IO.File.WriteAllText(store, System.IO.File.ReadAllText(path))
                End If
            Catch ex As Exception
                Return ERROR_END
            End Try
            Return NORMAL_END
        End Function

    End Class

End Namespace
