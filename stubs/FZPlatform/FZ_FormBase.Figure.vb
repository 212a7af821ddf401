' Stand-in for the controller's platform: the figures of a unit (FZ_FormBase.GetUnitFigure/
' SetUnitFigure), kept in the unit's section as "Figure<n>=<word count>;<words>" (GetUnitFigure hands the count back as the kind).
Imports FZPlatform

Namespace FZ_FormBase

    Partial Public Class FZ_FormBase

        Public Shared Function GetUnitFigure(ByVal unitNo As Integer, ByVal figureNo As Integer, ByRef kind As Integer, ByRef data As Integer()) As Integer
            Dim text As String = ""
            If Not DataStore.TryGetUnitValue(unitNo, "Figure" & figureNo.ToString(), text) Then Return ERROR_END
            Dim parts() As String = text.Split(";"c)
            kind = DataStore.ToInt(parts(0))
            If parts.Length < 2 OrElse parts(1).Length = 0 Then
                data = New Integer() {}
            Else
                data = Array.ConvertAll(parts(1).Split(","c), Function(s) DataStore.ToInt(s))
            End If
            Return NORMAL_END
        End Function

        Public Shared Function SetUnitFigure(ByVal unitNo As Integer, ByVal figureNo As Integer, ByVal data As Integer()) As Integer
            If Not DataStore.UnitExists(unitNo) Then Return ERROR_END
            If data Is Nothing Then data = New Integer() {}
            DataStore.SetUnitValue(unitNo, "Figure" & figureNo.ToString(), data.Length.ToString() & ";" & String.Join(",", Array.ConvertAll(data, Function(v) v.ToString())))
            Return NORMAL_END
        End Function

    End Class

End Namespace
