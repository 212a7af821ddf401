' Scene macro
*MEASUREPROC
Return
