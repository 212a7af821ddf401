''' <summary>
''' Declares the members a long-running process exposes, so callers can read its current stage,
''' progress rate, remaining-time text and result.
''' </summary>
Public Interface IProcessStates
    Enum ProcessStateValue
        NOTEXECUTE_PROCESS = 0
        PREPARE_DATA = 1
        EXECUTE_PROCESS = 2
        SAVE_RESULT = 3
        CANCELING_PROCESS = 4
        ''' <summary>
        ''' The two end states, finished and canceled, are numbered from 100, apart from the working
        ''' stages numbered 0 to 4.
        ''' </summary>
        FINISH_PROCESS = 100
        CANCELED_PROCESS = 101
    End Enum

    ReadOnly Property ProcessState() As ProcessStateValue
    ReadOnly Property ProcessStateText() As String
    ReadOnly Property ProgressRate() As Integer
    ReadOnly Property RemainingTime() As String
    Sub CalculateRemainTime()
    ReadOnly Property Result() As Integer
End Interface
