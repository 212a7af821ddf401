Partial Public Class OptimizationProcessManager

    ''' <summary>The program the manager runs (its mode).</summary>
    Public Enum PgmIndex
        ' 0: parameter optimisation.
        Optimization = 0
        ' 1: batch measurement.
        BatchMeasure = 1
    End Enum

End Class
