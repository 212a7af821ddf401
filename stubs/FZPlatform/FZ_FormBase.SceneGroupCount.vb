' Stand-in for the controller's platform: the number of scene groups, as the scene-group lists of FZ_CustomControl (106) read it.
Imports FZPlatform

Namespace FZ_FormBase

    Partial Public Class FZ_FormBase

        ''' <summary>The number of scene groups ([Scene] SceneGroupCount of the system data; 32 where not set).</summary>
        Public Shared Function GetSceneGroupCount() As Integer
            Return DataStore.ToInt(DataStore.SystemIni().GetValue("Scene", "SceneGroupCount", "32"))
        End Function

    End Class

End Namespace
