' Stand-in for the controller's platform: the window a unit's setup opens, by name (the result of
' Initialize.BeginSetupUnit as some UI programs compare it).
Namespace ProcItemForm

    Public Enum INITIALIZE_STATUS
        SHOW_NORMAL_FORM = PROGRAM_TYPE.NORMAL
        SHOW_NONSTOP_FORM = PROGRAM_TYPE.NONSTOP
    End Enum

End Namespace
