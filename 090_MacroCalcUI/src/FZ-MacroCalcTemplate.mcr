'Macro calculation: the entries DT0 to DT(DATACOUNT&-1) whose ACTIVE& is set are calculated in turn,
'then judged by their limits or their judgement code; TJGFlag& takes them into the total judgement.
TEMPLATEVERSION& = 110
'!Page
  DATACOUNT& = 32
  TJGFlag& = True
  DISPNAMESTRING$(0) = ""
  COMMENTSTRING$(0) = ""
  JUDGEUPPER#(0) = 999999.9999
  JUDGELOWER#(0) = -999999.9999
  JUDGEMACROFLAG&(0) = False
  ACTIVE&(0) = False
  DISPNAMESTRING$(1) = ""
  COMMENTSTRING$(1) = ""
  JUDGEUPPER#(1) = 999999.9999
  JUDGELOWER#(1) = -999999.9999
  JUDGEMACROFLAG&(1) = False
  ACTIVE&(1) = False
  DISPNAMESTRING$(2) = ""
  COMMENTSTRING$(2) = ""
  JUDGEUPPER#(2) = 999999.9999
  JUDGELOWER#(2) = -999999.9999
  JUDGEMACROFLAG&(2) = False
  ACTIVE&(2) = False
  DISPNAMESTRING$(3) = ""
  COMMENTSTRING$(3) = ""
  JUDGEUPPER#(3) = 999999.9999
  JUDGELOWER#(3) = -999999.9999
  JUDGEMACROFLAG&(3) = False
  ACTIVE&(3) = False
  DISPNAMESTRING$(4) = ""
  COMMENTSTRING$(4) = ""
  JUDGEUPPER#(4) = 999999.9999
  JUDGELOWER#(4) = -999999.9999
  JUDGEMACROFLAG&(4) = False
  ACTIVE&(4) = False
  DISPNAMESTRING$(5) = ""
  COMMENTSTRING$(5) = ""
  JUDGEUPPER#(5) = 999999.9999
  JUDGELOWER#(5) = -999999.9999
  JUDGEMACROFLAG&(5) = False
  ACTIVE&(5) = False
  DISPNAMESTRING$(6) = ""
  COMMENTSTRING$(6) = ""
  JUDGEUPPER#(6) = 999999.9999
  JUDGELOWER#(6) = -999999.9999
  JUDGEMACROFLAG&(6) = False
  ACTIVE&(6) = False
  DISPNAMESTRING$(7) = ""
  COMMENTSTRING$(7) = ""
  JUDGEUPPER#(7) = 999999.9999
  JUDGELOWER#(7) = -999999.9999
  JUDGEMACROFLAG&(7) = False
  ACTIVE&(7) = False
  DISPNAMESTRING$(8) = ""
  COMMENTSTRING$(8) = ""
  JUDGEUPPER#(8) = 999999.9999
  JUDGELOWER#(8) = -999999.9999
  JUDGEMACROFLAG&(8) = False
  ACTIVE&(8) = False
  DISPNAMESTRING$(9) = ""
  COMMENTSTRING$(9) = ""
  JUDGEUPPER#(9) = 999999.9999
  JUDGELOWER#(9) = -999999.9999
  JUDGEMACROFLAG&(9) = False
  ACTIVE&(9) = False
  DISPNAMESTRING$(10) = ""
  COMMENTSTRING$(10) = ""
  JUDGEUPPER#(10) = 999999.9999
  JUDGELOWER#(10) = -999999.9999
  JUDGEMACROFLAG&(10) = False
  ACTIVE&(10) = False
  DISPNAMESTRING$(11) = ""
  COMMENTSTRING$(11) = ""
  JUDGEUPPER#(11) = 999999.9999
  JUDGELOWER#(11) = -999999.9999
  JUDGEMACROFLAG&(11) = False
  ACTIVE&(11) = False
  DISPNAMESTRING$(12) = ""
  COMMENTSTRING$(12) = ""
  JUDGEUPPER#(12) = 999999.9999
  JUDGELOWER#(12) = -999999.9999
  JUDGEMACROFLAG&(12) = False
  ACTIVE&(12) = False
  DISPNAMESTRING$(13) = ""
  COMMENTSTRING$(13) = ""
  JUDGEUPPER#(13) = 999999.9999
  JUDGELOWER#(13) = -999999.9999
  JUDGEMACROFLAG&(13) = False
  ACTIVE&(13) = False
  DISPNAMESTRING$(14) = ""
  COMMENTSTRING$(14) = ""
  JUDGEUPPER#(14) = 999999.9999
  JUDGELOWER#(14) = -999999.9999
  JUDGEMACROFLAG&(14) = False
  ACTIVE&(14) = False
  DISPNAMESTRING$(15) = ""
  COMMENTSTRING$(15) = ""
  JUDGEUPPER#(15) = 999999.9999
  JUDGELOWER#(15) = -999999.9999
  JUDGEMACROFLAG&(15) = False
  ACTIVE&(15) = False
  DISPNAMESTRING$(16) = ""
  COMMENTSTRING$(16) = ""
  JUDGEUPPER#(16) = 999999.9999
  JUDGELOWER#(16) = -999999.9999
  JUDGEMACROFLAG&(16) = False
  ACTIVE&(16) = False
  DISPNAMESTRING$(17) = ""
  COMMENTSTRING$(17) = ""
  JUDGEUPPER#(17) = 999999.9999
  JUDGELOWER#(17) = -999999.9999
  JUDGEMACROFLAG&(17) = False
  ACTIVE&(17) = False
  DISPNAMESTRING$(18) = ""
  COMMENTSTRING$(18) = ""
  JUDGEUPPER#(18) = 999999.9999
  JUDGELOWER#(18) = -999999.9999
  JUDGEMACROFLAG&(18) = False
  ACTIVE&(18) = False
  DISPNAMESTRING$(19) = ""
  COMMENTSTRING$(19) = ""
  JUDGEUPPER#(19) = 999999.9999
  JUDGELOWER#(19) = -999999.9999
  JUDGEMACROFLAG&(19) = False
  ACTIVE&(19) = False
  DISPNAMESTRING$(20) = ""
  COMMENTSTRING$(20) = ""
  JUDGEUPPER#(20) = 999999.9999
  JUDGELOWER#(20) = -999999.9999
  JUDGEMACROFLAG&(20) = False
  ACTIVE&(20) = False
  DISPNAMESTRING$(21) = ""
  COMMENTSTRING$(21) = ""
  JUDGEUPPER#(21) = 999999.9999
  JUDGELOWER#(21) = -999999.9999
  JUDGEMACROFLAG&(21) = False
  ACTIVE&(21) = False
  DISPNAMESTRING$(22) = ""
  COMMENTSTRING$(22) = ""
  JUDGEUPPER#(22) = 999999.9999
  JUDGELOWER#(22) = -999999.9999
  JUDGEMACROFLAG&(22) = False
  ACTIVE&(22) = False
  DISPNAMESTRING$(23) = ""
  COMMENTSTRING$(23) = ""
  JUDGEUPPER#(23) = 999999.9999
  JUDGELOWER#(23) = -999999.9999
  JUDGEMACROFLAG&(23) = False
  ACTIVE&(23) = False
  DISPNAMESTRING$(24) = ""
  COMMENTSTRING$(24) = ""
  JUDGEUPPER#(24) = 999999.9999
  JUDGELOWER#(24) = -999999.9999
  JUDGEMACROFLAG&(24) = False
  ACTIVE&(24) = False
  DISPNAMESTRING$(25) = ""
  COMMENTSTRING$(25) = ""
  JUDGEUPPER#(25) = 999999.9999
  JUDGELOWER#(25) = -999999.9999
  JUDGEMACROFLAG&(25) = False
  ACTIVE&(25) = False
  DISPNAMESTRING$(26) = ""
  COMMENTSTRING$(26) = ""
  JUDGEUPPER#(26) = 999999.9999
  JUDGELOWER#(26) = -999999.9999
  JUDGEMACROFLAG&(26) = False
  ACTIVE&(26) = False
  DISPNAMESTRING$(27) = ""
  COMMENTSTRING$(27) = ""
  JUDGEUPPER#(27) = 999999.9999
  JUDGELOWER#(27) = -999999.9999
  JUDGEMACROFLAG&(27) = False
  ACTIVE&(27) = False
  DISPNAMESTRING$(28) = ""
  COMMENTSTRING$(28) = ""
  JUDGEUPPER#(28) = 999999.9999
  JUDGELOWER#(28) = -999999.9999
  JUDGEMACROFLAG&(28) = False
  ACTIVE&(28) = False
  DISPNAMESTRING$(29) = ""
  COMMENTSTRING$(29) = ""
  JUDGEUPPER#(29) = 999999.9999
  JUDGELOWER#(29) = -999999.9999
  JUDGEMACROFLAG&(29) = False
  ACTIVE&(29) = False
  DISPNAMESTRING$(30) = ""
  COMMENTSTRING$(30) = ""
  JUDGEUPPER#(30) = 999999.9999
  JUDGELOWER#(30) = -999999.9999
  JUDGEMACROFLAG&(30) = False
  ACTIVE&(30) = False
  DISPNAMESTRING$(31) = ""
  COMMENTSTRING$(31) = ""
  JUDGEUPPER#(31) = 999999.9999
  JUDGELOWER#(31) = -999999.9999
  JUDGEMACROFLAG&(31) = False
  ACTIVE&(31) = False
'!Page
'!Function_Start
*Calculate0
    RESULTDATA#(0) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate1
    RESULTDATA#(1) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate2
    RESULTDATA#(2) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate3
    RESULTDATA#(3) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate4
    RESULTDATA#(4) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate5
    RESULTDATA#(5) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate6
    RESULTDATA#(6) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate7
    RESULTDATA#(7) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate8
    RESULTDATA#(8) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate9
    RESULTDATA#(9) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate10
    RESULTDATA#(10) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate11
    RESULTDATA#(11) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate12
    RESULTDATA#(12) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate13
    RESULTDATA#(13) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate14
    RESULTDATA#(14) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate15
    RESULTDATA#(15) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate16
    RESULTDATA#(16) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate17
    RESULTDATA#(17) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate18
    RESULTDATA#(18) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate19
    RESULTDATA#(19) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate20
    RESULTDATA#(20) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate21
    RESULTDATA#(21) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate22
    RESULTDATA#(22) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate23
    RESULTDATA#(23) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate24
    RESULTDATA#(24) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate25
    RESULTDATA#(25) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate26
    RESULTDATA#(26) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate27
    RESULTDATA#(27) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate28
    RESULTDATA#(28) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate29
    RESULTDATA#(29) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate30
    RESULTDATA#(30) = 0.0
Return
'!Function_End
'!Function_Start
*Calculate31
    RESULTDATA#(31) = 0.0
Return
'!Function_End
'!Function_Start
*SETJUDGE0
    RESULTJUDGE&(0) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE1
    RESULTJUDGE&(1) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE2
    RESULTJUDGE&(2) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE3
    RESULTJUDGE&(3) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE4
    RESULTJUDGE&(4) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE5
    RESULTJUDGE&(5) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE6
    RESULTJUDGE&(6) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE7
    RESULTJUDGE&(7) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE8
    RESULTJUDGE&(8) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE9
    RESULTJUDGE&(9) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE10
    RESULTJUDGE&(10) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE11
    RESULTJUDGE&(11) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE12
    RESULTJUDGE&(12) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE13
    RESULTJUDGE&(13) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE14
    RESULTJUDGE&(14) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE15
    RESULTJUDGE&(15) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE16
    RESULTJUDGE&(16) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE17
    RESULTJUDGE&(17) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE18
    RESULTJUDGE&(18) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE19
    RESULTJUDGE&(19) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE20
    RESULTJUDGE&(20) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE21
    RESULTJUDGE&(21) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE22
    RESULTJUDGE&(22) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE23
    RESULTJUDGE&(23) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE24
    RESULTJUDGE&(24) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE25
    RESULTJUDGE&(25) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE26
    RESULTJUDGE&(26) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE27
    RESULTJUDGE&(27) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE28
    RESULTJUDGE&(28) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE29
    RESULTJUDGE&(29) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE30
    RESULTJUDGE&(30) = JUDGE_OK
Return
'!Function_End
'!Function_Start
*SETJUDGE31
    RESULTJUDGE&(31) = JUDGE_OK
Return
'!Function_End
