' Stand-in for the controller's platform: the names the processing-item UI programs give the
' result of Initialize.BeginSetupUnit, and the command line that the setup of a unit reads.
Namespace ProcItemForm

    Public Enum SetupUnitList
        Normal = 0
        Nonstop = 1
    End Enum

    Public Enum SetupUnitResult
        Normal = 0
        Nonstop = 1
    End Enum

    Public Enum ApplicationGUIType
        _UNIT_FORM = 0
        _Nonstop_FORM = 1
    End Enum

    Partial Public Class Initialize

        ''' <summary>The command line BeginSetupUnit() reads ("&lt;exe&gt; &lt;unitNo&gt; [mode]"); Nothing: the program's own.</summary>
        Public Shared Property CommandLineArgs As String()

    End Class

End Namespace
