''' <summary>The figures of a unit as a list of figures (FZ_CustomControl.FigureList).</summary>
Public NotInheritable Class FigureManager

    ''' <summary>The figures of figure number figNo of the unit; an empty list where it holds none.</summary>
    Public Shared Function GetUnitFigure(ByVal unitNo As Integer, ByVal figNo As Integer) As FZ_CustomControl.FigureList
        Dim kind As Integer
        Dim data() As Integer = {0}
        FZ_FormBase.FZ_FormBase.GetUnitFigure(unitNo, figNo, kind, data)
        Return CreateFigureList(data)
    End Function

    ''' <summary>
    ''' The figures of figure data as GetUnitFigure hands it: a header word (the number of figures in
    ''' the upper 16 bits), then five words a figure (kind, x1, y1, x2, y2).
    ''' </summary>
    Public Shared Function CreateFigureList(ByVal data() As Integer) As FZ_CustomControl.FigureList
        Dim list As New FZ_CustomControl.FigureList
        If data Is Nothing OrElse data.Length = 0 Then Return list
        Dim size As Integer = FZ_CustomControl.FigureSetControl.FIGURE_SIZE
        Dim count As Integer = Math.Min((data(0) >> 16) And &HFFFF, (data.Length - 1) \ size)
        For i As Integer = 0 To count - 1
            Dim figure(size - 1) As Integer
            Array.Copy(data, 1 + i * size, figure, 0, size)
            list.Add(New FZ_CustomControl.Figure(figure))
        Next
        Return list
    End Function

End Class
