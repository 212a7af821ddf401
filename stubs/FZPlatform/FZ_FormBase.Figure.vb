' Stand-in for the controller's platform: the figures of a unit (regions, models, masks). A unit
' keeps figure n as "FigureKind<n>=<kind>" and "Figure<n>=<word>,<word>,..." in its section of the
' scene data. The words are the figure data the figure editor (FigureSetControl) hands over: the
' first word holds the number of figures in its upper 16 bits and the size in bytes in the lower.
Imports FZPlatform

Namespace FZ_FormBase

    Partial Public Class FZ_FormBase

        ''' <summary>Figure figNo of the unit: its kind and words; a figure never set is kind 0 with the one word 0.</summary>
        Public Shared Function GetUnitFigure(ByVal unitNo As Integer, ByVal figNo As Integer, ByRef kind As Integer, ByRef data() As Integer) As Integer
            If Not DataStore.UnitExists(unitNo) OrElse figNo < 0 Then Return ERROR_END
            kind = DataStore.ToInt(DataStore.GetUnitValue(unitNo, "FigureKind" & figNo.ToString()))
            Dim words() As String = DataStore.GetUnitValue(unitNo, "Figure" & figNo.ToString()).Split(","c)
            ReDim data(words.Length - 1)
            For i As Integer = 0 To words.Length - 1
                data(i) = DataStore.ToInt(words(i))
            Next
            Return NORMAL_END
        End Function

        ''' <summary>Stores figure figNo of the unit (its kind stays unless given).</summary>
        Public Shared Function SetUnitFigure(ByVal unitNo As Integer, ByVal figNo As Integer, ByVal data() As Integer, Optional ByVal kind As Integer = -1) As Integer
            If Not DataStore.UnitExists(unitNo) OrElse figNo < 0 OrElse data Is Nothing Then Return ERROR_END
            DataStore.SetUnitValue(unitNo, "Figure" & figNo.ToString(), String.Join(",", Array.ConvertAll(data, Function(w) w.ToString())))
            If kind >= 0 Then DataStore.SetUnitValue(unitNo, "FigureKind" & figNo.ToString(), kind.ToString())
            Return NORMAL_END
        End Function

    End Class

End Namespace
