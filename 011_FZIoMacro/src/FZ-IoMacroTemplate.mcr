'==================================================
' IO command macro
'==================================================
*COMMAND_MAIN
    CmdNo& = CommandNo&{0}
Return
'!Page
*COMMAND_TABLE
    ArgumentCountMax& = {0}
    CommandCountMax& = {1}
    Dim CMD$(CommandCountMax&)
    Dim MeasureStopTable&(CommandCountMax&)
    Dim ActiveTable&(CommandCountMax&)
'! Set CommandNameTable_Start
{2}
'
'! Set CommandNameTable_End
'! Set MeasureStopFlag_Start
{4}
'
'! Set MeasureStopFlag_End
'! Set ActiveFlag_Start
{5}
'
'! Set ActiveFlag_End
Return
'! Function name table_Start
{3}
'! Function name table_End
'!Page
'! Command function_Start
{0}
'! Command function_End
'!Page
*{0}'!
Return'!{0}
