' A settings dialog for 32 macro-calculation slots, shown as list rows "DT0" to "DT31". Loading
' asks SetUnitData to "save" into TEMP_MACROCALC and passes that path to LoadMacroFile. The
' per-slot arrays then hold the values being edited, and the list view and the edit panel are
' redrawn from them. Regex-backed properties read and rewrite matching lines in the text buffers
' _genCode and _userCode; code bodies are edited in a separate dialog through a temporary file. OK
' writes TEMP_MACROCALC and hands it back with SetUnitData("load"). Closing the form always
' deletes both temporary files.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports FZ_FormBase.FZ_FormBase
Imports MessageDialog = FZ_CustomControl.MessageDialog

''' <summary>
''' The form keeps two stores in step. The arrays are what the UI handlers change, and the text
''' buffers are what the properties rewrite. For code bodies, every change writes the array and then
''' the matching CalculateCode or JudgeCode property.
''' </summary>
Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Sets the size of every per-slot array and the range of every slot loop. DataCount also
    ''' returns it when the buffer has no count line.
    ''' </summary>
    Const MACRO_COUNT As Integer = 32

    ''' <summary>
    ''' Limits given to a slot when it is cleared, and returned by JudgeUpper or JudgeLower when
    ''' their line is not found.
    ''' </summary>
    Const JUDGE_MAX As Double = 999999.9999
    Const JUDGE_MIN As Double = -999999.9999

    ''' <summary>
    ''' Formatted with the slot index, so slot 5 gives "    RESULTDATA#(5) = 0.0". The properties
    ''' return these as default bodies, and ClearMacroData writes them back.
    ''' </summary>
    Const CALCCODEDEFAULT As String = "    RESULTDATA#({0}) = 0.0"
    Const JUDGECODEDEFAULT As String = "    RESULTJUDGE&({0}) = JUDGE_OK"

    Private _fixedCode As String = ""
    ''' <summary>
    ''' Text scanned by the DataCount, DispName, Comment, JudgeUpper, JudgeLower, JudgeMacroFlg,
    ''' Active and TotalJudgeFlg properties. Their setters change only the captured value and leave
    ''' the rest of the text in place.
    ''' </summary>
    Private _genCode As String = ""
    ''' <summary>
    ''' Text made of function blocks framed by FUNCSTART and FUNCEND. CalculateCode, JudgeCode and
    ''' the line-offset functions search it.
    ''' </summary>
    Private _userCode As String = ""

    ''' <summary>
    ''' Parallel arrays indexed by slot (0 to MACRO_COUNT - 1). The UI reads and writes these, not
    ''' the text buffers.
    ''' </summary>
    Private _dispName() As String = New String(MACRO_COUNT - 1) {}
    Private _comment() As String = New String(MACRO_COUNT - 1) {}
    Private _judgeUpper() As Double = New Double(MACRO_COUNT - 1) {}
    Private _judgeLower() As Double = New Double(MACRO_COUNT - 1) {}
    Private _judgeMacroFlg() As Boolean = New Boolean(MACRO_COUNT - 1) {}
    Private _active() As Boolean = New Boolean(MACRO_COUNT - 1) {}

    ''' <summary>
    ''' Code bodies per slot. Each change is also written into _userCode through CalculateCode or
    ''' JudgeCode.
    ''' </summary>
    Private _calculateCode() As String = New String(MACRO_COUNT - 1) {}
    Private _judgeCode() As String = New String(MACRO_COUNT - 1) {}

    ' 総合判定フラグ
    Private _totalJudgeFlg As Boolean

    ' テンプレートバージョン
    Private _templateVersion As Integer

    ''' <summary>
    ''' Passed to the code editor as MaxCharNum.
    ''' </summary>
    Private CharacterCount As Integer = 60000
    ''' <summary>
    ''' Their sum is the base line number that EditCode gives the code editor, before the offset of
    ''' the block within _userCode is added.
    ''' </summary>
    Private _fixedCodeLineCount As Integer = 0
    Private _genCodeLineCount As Integer = 0

    ''' <summary>
    ''' TEMP_MACROCALC is the file exchanged with SetUnitData in both directions. TEMP_EDIT_FILE
    ''' holds one code body while the editor is open. CancelData deletes both.
    ''' </summary>
    Private TEMP_MACROCALC As String = GetCoreRAPath() + "MacroCalcCode.mcr"
    Private TEMP_EDIT_FILE As String = GetCoreRAPath() + "MACROCalcCode_DT.mcr"
    Private MACRO_CALC_TEMPLATE As String = GetCoreRAPath() + "FZ-MacroCalcTemplate.mcr"

    ''' <summary>
    ''' Slot marked by Copy. It stays -1 until Copy is pressed.
    ''' </summary>
    Private _copyIndex As Integer = -1

    Private PageDelimiter As String = "'!Page" & vbCrLf
    ''' <summary>
    ''' These are regex fragments, not literal text. Their leading "^" anchors to a line start only
    ''' because every pattern using them adds RegexOptions.Multiline.
    ''' </summary>
    Private FUNCSTART As String = "^'!Function_Start\r\n"
    Private FUNCEND As String = "^'!Function_End\r\n"
    ''' <summary>
    ''' Set while the code fills controls, so that the change handlers return at once and do not
    ''' write control values back into the arrays.
    ''' </summary>
    Private StopChangeEvent As Boolean = False

    ''' <summary>
    ''' en-US culture, so limits are parsed and written with "." as the decimal separator whatever
    ''' the UI culture is.
    ''' </summary>
    Dim ci As New System.Globalization.CultureInfo("en-US")

    Private WithEvents _form As FZ_MacroUISupport.FunctionInputForm = Nothing
    ''' <summary>
    ''' Stays 0 until NormalForm_Load finishes, then becomes 1. While it is 0,
    ''' lstMacroCalc_ItemCheck accepts check changes without the edit-permission test.
    ''' </summary>
    Private _activateFlag As Integer = 0

    Const TEMPLATE_VERSION_110 As Integer = 110

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' Reads or rewrites the number on the "DATACOUNT&amp; = n" line, which may have leading spaces
    ''' or tabs and 1 to 4 digits. If no such line exists, the getter returns MACRO_COUNT and the
    ''' setter does nothing.
    ''' </summary>
    Private Property DataCount() As Integer
        Get
            Dim pattern As String = "^[ \t]*DATACOUNT& = (\d{1,4})\r\n"
            Dim replacement As String = ""
            Dim m As Match
            m = Regex.Match(_genCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                Return CInt(m.Groups(1).Value)
            End If
            Return MACRO_COUNT
        End Get
        Set(ByVal Value As Integer)
            Dim pattern As String = "^[ \t]*DATACOUNT& = (\d{1,4})\r\n"
            Dim replacement As String = ""
            Dim m As Match
            m = Regex.Match(_genCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                ' Remove and then Insert at the group's start swap only the digits. The text
                ' before that index does not move, so the stored index is still valid for the
                ' Insert.
                _genCode = _genCode.Remove(m.Groups(1).Index, m.Groups(1).Length)
                _genCode = _genCode.Insert(m.Groups(1).Index, Value.ToString)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the quoted text on the line DISPNAMESTRING$(index) = "..." in _genCode. The
    ''' escaped parentheses around the index keep slot 1 from matching the line for slot 10.
    ''' </summary>
    Private Property DispName(ByVal index As Integer) As String
        Get
            ' Because the lazy "(.*?)" must be followed by a quote and a CRLF, the capture ends at
            ' the first quote that closes the line. If the line is missing, the getter returns ""
            ' and the setter leaves _genCode unchanged.
            Dim pattern As String = "^[ \t]*DISPNAMESTRING\$\(" + index.ToString() + "\) = ""(.*?)""\r\n"
            Dim m As Match
            m = Regex.Match(_genCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                Return m.Groups(1).Value
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            Dim pattern As String = "^[ \t]*DISPNAMESTRING\$\(" + index.ToString() + "\) = ""(.*?)""\r\n"
            Dim m As Match
            m = Regex.Match(_genCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                _genCode = _genCode.Remove(m.Groups(1).Index, m.Groups(1).Length)
                _genCode = _genCode.Insert(m.Groups(1).Index, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same scheme as DispName, applied to the COMMENTSTRING$(index) line.
    ''' </summary>
    Private Property Comment(ByVal index As Integer) As String
        Get
            Dim pattern As String = "^[ \t]*COMMENTSTRING\$\(" + index.ToString() + "\) = ""(.*?)""\r\n"
            Dim m As Match
            m = Regex.Match(_genCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                Return m.Groups(1).Value
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            Dim pattern As String = "^[ \t]*COMMENTSTRING\$\(" + index.ToString() + "\) = ""(.*?)""\r\n"
            Dim m As Match
            m = Regex.Match(_genCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                _genCode = _genCode.Remove(m.Groups(1).Index, m.Groups(1).Length)
                _genCode = _genCode.Insert(m.Groups(1).Index, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the number on the JUDGEUPPER#(index) line of _genCode. The getter pattern
    ''' accepts digits, dots and an optional leading minus sign.
    ''' </summary>
    Private Property JudgeUpper(ByVal index As Integer) As Double
        Get
            Dim pattern As String = "^[ \t]*JUDGEUPPER#\(" + index.ToString() + "\) = (-?\d*\.*\d*)\r\n"
            Dim m As Match
            m = Regex.Match(_genCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                ' NumberStyles.Any with en-US reads "-12.5" as -12.5. The pattern also matches an
                ' empty value, and Double.Parse then throws a FormatException.
                Return Double.Parse(m.Groups(1).Value, System.Globalization.NumberStyles.Any, ci)
            End If

            ' Returned when no line with a dot-style or integer value is found. This includes a
            ' value written with a decimal comma.
            Return JUDGE_MAX
        End Get
        Set(ByVal Value As Double)
            Dim pattern As String = "^[ \t]*JUDGEUPPER#\(" + index.ToString() + "\) = (-?\d*\.*\d*)\r\n"
            Dim m As Match
            m = Regex.Match(_genCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                _genCode = _genCode.Remove(m.Groups(1).Index, m.Groups(1).Length)
                ' Writes the value with en-US formatting, so 12.5 becomes "12.5".
                _genCode = _genCode.Insert(m.Groups(1).Index, Value.ToString(ci))
            Else
                ' Second try for a value written with a decimal comma. For example,
                ' "JUDGEUPPER#(3) = 12,5" fails the first pattern, "12,5" is captured here, and
                ' setting 12.5 rewrites it as "12.5". If both patterns fail, nothing changes.
                pattern = "^[ \t]*JUDGEUPPER#\(" + index.ToString() + "\) = (-?\d*\,*\d*)\r\n"
                m = Regex.Match(_genCode, _
                                 pattern, _
                                 RegexOptions.IgnoreCase Or _
                                 RegexOptions.Multiline Or _
                                 RegexOptions.Singleline)

                If m.Success = True Then
                    _genCode = _genCode.Remove(m.Groups(1).Index, m.Groups(1).Length)
                    _genCode = _genCode.Insert(m.Groups(1).Index, Value.ToString(ci))
                End If

            End If
        End Set
    End Property

    ''' <summary>
    ''' Mirror of JudgeUpper for the JUDGELOWER#(index) line, with JUDGE_MIN as the value when the
    ''' line is not found.
    ''' </summary>
    Private Property JudgeLower(ByVal index As Integer) As Double
        Get
            Dim pattern As String = "^[ \t]*JUDGELOWER#\(" + index.ToString() + "\) = (-?\d*\.*\d*)\r\n"
            Dim m As Match
            m = Regex.Match(_genCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                Return Double.Parse(m.Groups(1).Value, System.Globalization.NumberStyles.Any, ci)
            End If
            Return JUDGE_MIN
        End Get
        Set(ByVal value As Double)
            Dim pattern As String = "^[ \t]*JUDGELOWER#\(" + index.ToString() + "\) = (-?\d*\.*\d*)\r\n"
            Dim m As Match
            m = Regex.Match(_genCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                _genCode = _genCode.Remove(m.Groups(1).Index, m.Groups(1).Length)
                _genCode = _genCode.Insert(m.Groups(1).Index, value.ToString(ci))
            Else
                pattern = "^[ \t]*JUDGELOWER#\(" + index.ToString() + "\) = (-?\d*\,*\d*)\r\n"
                m = Regex.Match(_genCode, _
                                 pattern, _
                                 RegexOptions.IgnoreCase Or _
                                 RegexOptions.Multiline Or _
                                 RegexOptions.Singleline)

                If m.Success = True Then
                    _genCode = _genCode.Remove(m.Groups(1).Index, m.Groups(1).Length)
                    _genCode = _genCode.Insert(m.Groups(1).Index, value.ToString(ci))
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the word on the JUDGEMACROFLAG&amp;(index) line. A missing line reads as False,
    ''' and setting a value when the line is missing does nothing.
    ''' </summary>
    Private Property JudgeMacroFlg(ByVal index As Integer) As Boolean
        Get
            Dim pattern As String = "^[ \t]*JUDGEMACROFLAG&\(" + index.ToString() + "\) = (\w*)\r\n"
            Dim m As Match
            m = Regex.Match(_genCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                ' CBool turns the captured word, such as "True" or "False", into a Boolean. An
                ' empty capture makes CBool throw.
                Return CBool(m.Groups(1).Value)
            End If
            Return False
        End Get
        Set(ByVal value As Boolean)
            Dim pattern As String = "^[ \t]*JUDGEMACROFLAG&\(" + index.ToString() + "\) = (\w*)\r\n"
            Dim m As Match
            m = Regex.Match(_genCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                _genCode = _genCode.Remove(m.Groups(1).Index, m.Groups(1).Length)
                ' Boolean.ToString writes "True" or "False", which CBool reads back on the next
                ' get.
                _genCode = _genCode.Insert(m.Groups(1).Index, value.ToString)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same scheme as JudgeMacroFlg, applied to the ACTIVE&amp;(index) line.
    ''' </summary>
    Private Property Active(ByVal index As Integer) As Boolean
        Get
            Dim pattern As String = "^[ \t]*ACTIVE&\(" + index.ToString() + "\) = (\w*)\r\n"
            Dim m As Match
            m = Regex.Match(_genCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                Return CBool(m.Groups(1).Value)
            End If
            Return False
        End Get
        Set(ByVal Value As Boolean)
            Dim pattern As String = "^[ \t]*ACTIVE&\(" + index.ToString() + "\) = (\w*)\r\n"
            Dim m As Match
            m = Regex.Match(_genCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                _genCode = _genCode.Remove(m.Groups(1).Index, m.Groups(1).Length)
                _genCode = _genCode.Insert(m.Groups(1).Index, Value.ToString)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the body of the "*Calculate&lt;index&gt;" block in _userCode. The block is the
    ''' Function_Start line, the label line, the body, a "Return" line and the Function_End line,
    ''' each ending in CRLF. The CRLF required after the label keeps slot 1 from matching
    ''' "*Calculate10".
    ''' </summary>
    Private Property CalculateCode(ByVal index As Integer) As String
        Get
            Dim pattern As String = FUNCSTART _
                                  + "\*Calculate" + index.ToString() _
                                  + "\r\n(.*?)\r\n" _
                                  + "^Return\r\n" + FUNCEND
            Dim m As Match
            m = Regex.Match(_userCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                Return m.Groups(1).Value
            End If
            ' A missing block reads as the default body. The setter, however, adds no block, so
            ' the assignment is lost if the block is absent.
            Return String.Format(CALCCODEDEFAULT, index)
        End Get
        Set(ByVal Value As String)
            Dim pattern As String = FUNCSTART _
                                  + "\*Calculate" + index.ToString() _
                                  + "\r\n(.*?)\r\n" _
                                  + "^Return\r\n" + FUNCEND
            Dim m As Match
            m = Regex.Match(_userCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                ' Singleline lets the lazy capture span several lines. It stops at the first
                ' following CRLF, "Return", Function_End sequence, so only the body between the
                ' label and the Return line is replaced.
                _userCode = _userCode.Remove(m.Groups(1).Index, m.Groups(1).Length)
                _userCode = _userCode.Insert(m.Groups(1).Index, Value)
            End If
        End Set

    End Property

    ''' <summary>
    ''' Same block scheme as CalculateCode for the "*SETJUDGE&lt;index&gt;" block. A missing block
    ''' reads as the JUDGECODEDEFAULT text for the slot.
    ''' </summary>
    Private Property JudgeCode(ByVal index As Integer) As String
        Get
            Dim pattern As String = FUNCSTART _
                                  + "\*SETJUDGE" + index.ToString() _
                                  + "\r\n(.*?)\r\n" _
                                  + "^Return\r\n" + FUNCEND
            Dim m As Match
            m = Regex.Match(_userCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                Return m.Groups(1).Value
            End If
            Return String.Format(JUDGECODEDEFAULT, index)
        End Get
        Set(ByVal Value As String)
            Dim pattern As String = FUNCSTART _
                                  + "\*SETJUDGE" + index.ToString() _
                                  + "\r\n(.*?)\r\n" _
                                  + "^Return\r\n" + FUNCEND

            Dim m As Match
            m = Regex.Match(_userCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                _userCode = _userCode.Remove(m.Groups(1).Index, m.Groups(1).Length)
                _userCode = _userCode.Insert(m.Groups(1).Index, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' A missing "TJGFlag&amp;" line reads as True. OrElse skips CBool in that case, so there is no
    ''' capture to convert.
    ''' </summary>
    Private Property TotalJudgeFlg() As Boolean
        Get
            Dim pattern As String = "^[ \t]*TJGFlag& = (\w*)\r\n"
            Dim m As Match
            m = Regex.Match(_genCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = False OrElse CBool(m.Groups(1).Value) Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim pattern As String = "^[ \t]*TJGFlag& = (\w*)\r\n"
            Dim m As Match
            m = Regex.Match(_genCode, _
                 pattern, _
                 RegexOptions.IgnoreCase Or _
                 RegexOptions.Multiline Or _
                 RegexOptions.Singleline)

            If m.Success = True Then
                _genCode = _genCode.Remove(m.Groups(1).Index, m.Groups(1).Length)
                _genCode = _genCode.Insert(m.Groups(1).Index, value.ToString)
            End If
        End Set


    End Property

    ''' <summary>
    ''' On remote operation, shows the error, disables the form and returns before any data is
    ''' loaded, so _activateFlag stays 0. Otherwise it loads the data, fills the list and the
    ''' total-judge radios, and sets the button state.
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetMessageText()

        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then   'Remote
            lblError.Visible = True
            lblError.Text = GetText("ErrorRemote")

            SetOperationDisabled(5)

            Me.Enabled = False
            Return
        End If

        lblError.Visible = False

        ' The arrays must be filled before UpdateAllLine, because that method builds every row
        ' from them.
        InitialData()
        UpdateAllLine()
        UpdateTotalJudge()

        RefreshEditGrpPanel()

        _activateFlag = 1

    End Sub

    ''' <summary>
    ''' If the "save" request throws, both temporary files are removed. InitialData still goes on to
    ''' LoadMacroFile with the same path.
    ''' </summary>
    Private Sub LoadData()
        Try
            SetUnitData("save", TEMP_MACROCALC)
        Catch ex As Exception
            CancelData()
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every close. Any IO failure is reported only with the ErrorAccess2 text, and the
    ''' dialog still closes.
    ''' </summary>
    Private Sub CancelData()
        Try
            If File.Exists(TEMP_MACROCALC) Then
                File.Delete(TEMP_MACROCALC)
            End If

            If File.Exists(TEMP_EDIT_FILE) Then
                File.Delete(TEMP_EDIT_FILE)
            End If
        Catch ex As Exception
            Dim message As String = GetText("ErrorAccess2")
            Dim title As String = GetText("ErrorTitle")
            MessageDialog.Show(message, title)
        End Try
    End Sub

    ''' <summary>
    ''' Column headers come from GetText, so they follow the UI language.
    ''' </summary>
    Private Sub SetMessageText()
        colNo.Text = GetText("ColumnNo")
        colUpper.Text = GetText("ColumnUpper")
        colLower.Text = GetText("ColumnLower")
        colComment.Text = GetText("ColumnComment")
        colDisplayName.Text = GetText("ColumnDispName")
    End Sub

    Private Sub InitialData()
        LoadData()
        LoadMacroFile(TEMP_MACROCALC)
    End Sub

    ''' <summary>
    ''' Resets every slot, and writes the default code bodies into _userCode when matching blocks
    ''' exist. Per-slot lines in _genCode are not touched here. It also resets the total judge to
    ''' True.
    ''' </summary>
    Private Sub ClearMacroData()
        For index As Integer = 0 To MACRO_COUNT - 1
            _dispName(index) = ""
            _comment(index) = ""
            _judgeUpper(index) = JUDGE_MAX
            _judgeLower(index) = JUDGE_MIN
            _judgeMacroFlg(index) = False
            _active(index) = False
            _calculateCode(index) = String.Format(CALCCODEDEFAULT, index)
            _judgeCode(index) = String.Format(JUDGECODEDEFAULT, index)

            CalculateCode(index) = _calculateCode(index)
            JudgeCode(index) = _judgeCode(index)
        Next

        _totalJudgeFlg = True
    End Sub

    ''' <summary>
    ''' Same reset for one slot. _totalJudgeFlg is left unchanged.
    ''' </summary>
    Private Sub ClearMacroData(ByVal index As Integer)
        _dispName(index) = ""
        _comment(index) = ""
        _judgeUpper(index) = JUDGE_MAX
        _judgeLower(index) = JUDGE_MIN
        _judgeMacroFlg(index) = False
        _active(index) = False
        _calculateCode(index) = String.Format(CALCCODEDEFAULT, index)
        _judgeCode(index) = String.Format(JUDGECODEDEFAULT, index)

        CalculateCode(index) = _calculateCode(index)
        JudgeCode(index) = _judgeCode(index)
    End Sub

    ''' <summary>
    ''' Loads the selected slot into the edit panel. The value-judge limits and the condition-edit
    ''' button are enabled according to which judge mode is active.
    ''' </summary>
    Private Sub UpdateEditor()
        If lstMacroCalc.SelectedIndices.Count > 0 Then
            Dim index As Integer = lstMacroCalc.SelectedIndices(0)
            If index >= 0 Then
                ' Setting Checked, TextString or the limits raises change events. The guard keeps
                ' those handlers from writing partly loaded values back into the arrays.
                StopChangeEvent = True
                txtDisplayName.TextString = _dispName(index)
                txtComment.TextString = _comment(index)

                rdoValueJudge.Checked = Not _judgeMacroFlg(index)
                ltbValueJudge.UppValue = _judgeUpper(index)
                ltbValueJudge.LowValue = _judgeLower(index)
                ltbValueJudge.Enabled = rdoValueJudge.Checked

                rdoCalcJudge.Checked = _judgeMacroFlg(index)
                btnEditCon.Enabled = rdoCalcJudge.Checked

                ' Both radios share one DataIdent. For slot 7, that is "JudgeMode07", and the
                ' limits become "JudgeLower07" and "JudgeUpper07".
                rdoValueJudge.DataIdent = "JudgeMode" + index.ToString("00")
                rdoCalcJudge.DataIdent = "JudgeMode" + index.ToString("00")

                ltbValueJudge.DataIdentLow = "JudgeLower" + index.ToString("00")
                ltbValueJudge.DataIdentUpp = "JudgeUpper" + index.ToString("00")

                btnEditCon.DataIdent = "ConditionEdit" + index.ToString("00")

                StopChangeEvent = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds all MACRO_COUNT rows from the arrays. Columns are the label, upper limit, lower
    ''' limit, comment and display name; the check box shows the active state.
    ''' </summary>
    Private Sub UpdateAllLine()
        lstMacroCalc.SuspendLayout()

        lstMacroCalc.Items.Clear()

        For index As Integer = 0 To MACRO_COUNT - 1
            Dim valueUpper As String = "-"
            Dim valueLower As String = "-"

            ' A slot judged by macro code has no numeric limits, so both limit columns show "-".
            ' Limits use the current culture here, not ci.
            If Not _judgeMacroFlg(index) Then
                valueUpper = _judgeUpper(index).ToString()
                valueLower = _judgeLower(index).ToString()
            End If

            Dim s() As String = New String(4) {"DT" + index.ToString(), _
                                             valueUpper, _
                                             valueLower, _
                                             FZ_FormBase.FZ_FormBase.GetLanguageString(_comment(index)), _
                                             FZ_FormBase.FZ_FormBase.GetLanguageString(_dispName(index))}

            Dim item As New ListViewItem(s)
            item.Checked = _active(index)
            lstMacroCalc.Items.Add(item)

            ' When neither "MacroSet" nor "allEditable" is editable, each row is marked gold.
            ' UseItemStyleForSubItems must be False for the row color to apply.
            If Not (isEditableParam("MacroSet") Or isEditableParam("allEditable")) Then
                ' The list was cleared first, so Items(index) is the item just added.
                item.ListView.Items(index).UseItemStyleForSubItems = False
                item.ListView.Items(index).BackColor = Color.Gold
            End If
        Next

        lstMacroCalc.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Refreshes one existing row in place. It needs UpdateAllLine to have built the rows already,
    ''' and it moves focus back to the list.
    ''' </summary>
    Private Sub UpdateLine(ByVal index As Integer)
        Dim valueUpper As String = "-"
        Dim valueLower As String = "-"

        If Not _judgeMacroFlg(index) Then
            valueUpper = _judgeUpper(index).ToString()
            valueLower = _judgeLower(index).ToString()
        End If

        lstMacroCalc.Items(index).Checked = _active(index)
        lstMacroCalc.Items(index).SubItems(1).Text = valueUpper
        lstMacroCalc.Items(index).SubItems(2).Text = valueLower
        lstMacroCalc.Items(index).SubItems(3).Text = FZ_FormBase.FZ_FormBase.GetLanguageString(_comment(index))
        lstMacroCalc.Items(index).SubItems(4).Text = FZ_FormBase.FZ_FormBase.GetLanguageString(_dispName(index))
        lstMacroCalc.Focus()
    End Sub

    ''' <summary>
    ''' Sets both radios from _totalJudgeFlg under the guard, so rdoDo_CheckedChanged does not run
    ''' while they change.
    ''' </summary>
    Private Sub UpdateTotalJudge()
        StopChangeEvent = True
        rdoDo.Checked = _totalJudgeFlg
        rdoUndo.Checked = Not _totalJudgeFlg
        StopChangeEvent = False
    End Sub

    ''' <summary>
    ''' Writes the selected body to TEMP_EDIT_FILE and opens the code editor on it. After OK, the
    ''' edited text is read back into the array and _userCode. The temporary file is deleted whether
    ''' the edit succeeds or fails.
    ''' </summary>
    Private Sub EditCode(ByVal index As Integer, ByVal isCalc As Boolean)
        ' The editor's first line number is the base from the fixed and generated sections plus
        ' the line where the body starts in _userCode.
        Dim firstLineNumber As Integer = _fixedCodeLineCount + _genCodeLineCount

        Try
            ' The second argument False overwrites any earlier file, and the body is written as
            ' UTF-8.
            Dim writer As New System.IO.StreamWriter(TEMP_EDIT_FILE, False, System.Text.Encoding.UTF8)

            If isCalc Then
                writer.Write(_calculateCode(index))
                firstLineNumber += CalculateCodeLineOffset(index)
            Else
                writer.Write(_judgeCode(index))
                firstLineNumber += JudgeCodeLineOffset(index)
            End If

            writer.Close()
        Catch ex As Exception
            ' If the body cannot be written, the editor is not opened.
            MessageDialog.Show((ex.Message))
            Return
        End Try

        Try
            _form = New FZ_MacroUISupport.FunctionInputForm(GetUnitItemIdent(unitNo))
            _form.Text = "DT" + index.ToString()
            _form.MacroTempFile = TEMP_EDIT_FILE
            _form.UnitNo = unitNo
            _form.FirstLineNum = firstLineNumber
            _form.MaxCharNum = CharacterCount
            Dim dr As DialogResult = _form.ShowDialog()

            ' Only OK replaces the body; Cancel leaves both the array and _userCode as they were.
            If DialogResult.OK = dr Then
                Dim reader As System.IO.StreamReader = System.IO.File.OpenText(TEMP_EDIT_FILE)

                If isCalc Then
                    _calculateCode(index) = reader.ReadToEnd
                    CalculateCode(index) = _calculateCode(index)
                Else
                    _judgeCode(index) = reader.ReadToEnd
                    JudgeCode(index) = _judgeCode(index)
                End If

                reader.Close()
            End If

            If File.Exists(TEMP_EDIT_FILE) Then
                File.Delete(TEMP_EDIT_FILE)
            End If
        Catch ex As Exception
            If File.Exists(TEMP_EDIT_FILE) Then
                File.Delete(TEMP_EDIT_FILE)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Enables only the input that matches the selected judge mode.
    ''' </summary>
    Private Sub RefreshJudgeCon()
        ltbValueJudge.Enabled = rdoValueJudge.Checked
        btnEditCon.Enabled = rdoCalcJudge.Checked
    End Sub

    ''' <summary>
    ''' Copy, Clear, Edit and the settings group need a selected row, and they are disabled when
    ''' there is none.
    ''' </summary>
    Private Sub RefreshEditGrpPanel()
        Dim index As Integer

        If lstMacroCalc.SelectedIndices.Count > 0 Then
            index = lstMacroCalc.SelectedIndices(0)
            If index >= 0 Then
                btnCopy.Enabled = True
                btnClear.Enabled = True
                btnEdit.Enabled = True
                grpSetting.Enabled = True
                Return
            End If
        End If

        btnCopy.Enabled = False
        btnClear.Enabled = False
        btnEdit.Enabled = False
        grpSetting.Enabled = False
    End Sub

    ''' <summary>
    ''' Records the new check state as the slot's active flag.
    ''' </summary>
    Private Sub lstMacroCalc_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lstMacroCalc.ItemCheck
        If StopChangeEvent Then Return

        ' Or evaluates both sides, so GetUnitData is queried on every check event, even while
        ' loading.
        If _activateFlag = 0 Or (isEditableParam("MacroSet") Or isEditableParam("allEditable")) Then
            Dim index As Integer = e.Index

            If index >= 0 Then
                _active(index) = CBool(e.NewValue)
            End If
        Else
            ' Restoring NewValue to CurrentValue cancels the toggle when the parameters cannot be
            ' edited.
            e.NewValue = e.CurrentValue
        End If
    End Sub

    ''' <summary>
    ''' The editor is filled before the panel is enabled, so the controls show the new slot when
    ''' they become usable.
    ''' </summary>
    Private Sub lstMacroCalc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstMacroCalc.SelectedIndexChanged
        UpdateEditor()
        RefreshEditGrpPanel()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If lstMacroCalc.SelectedIndices.Count > 0 Then
            Dim index As Integer = lstMacroCalc.SelectedIndices(0)
            If index >= 0 Then
                EditCode(index, True)
            End If
        End If
    End Sub

    Private Sub btnEditCon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditCon.Click
        If lstMacroCalc.SelectedIndices.Count > 0 Then
            Dim index As Integer = lstMacroCalc.SelectedIndices(0)
            If index >= 0 Then
                EditCode(index, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copy records only the slot index; the values are read when Paste is pressed.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        If lstMacroCalc.SelectedIndices.Count > 0 Then
            Dim index As Integer = lstMacroCalc.SelectedIndices(0)
            If index >= 0 Then
                btnPaste.Enabled = True
                _copyIndex = index
            End If
        End If
    End Sub

    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        If lstMacroCalc.SelectedIndices.Count > 0 Then
            Dim index As Integer = lstMacroCalc.SelectedIndices(0)
            If index >= 0 Then
                ' Copies all eight per-slot values from the marked slot, including its active flag
                ' and both code bodies.
                _dispName(index) = _dispName(_copyIndex)
                _comment(index) = _comment(_copyIndex)
                _judgeUpper(index) = _judgeUpper(_copyIndex)
                _judgeLower(index) = _judgeLower(_copyIndex)
                _judgeMacroFlg(index) = _judgeMacroFlg(_copyIndex)
                _active(index) = _active(_copyIndex)
                _calculateCode(index) = _calculateCode(_copyIndex)
                _judgeCode(index) = _judgeCode(_copyIndex)

                UpdateLine(index)
                UpdateEditor()

                ' Paste is disabled again, so each Copy allows one Paste.
                btnPaste.Enabled = False

                ' The copied bodies also have to be written into the target slot's blocks in
                ' _userCode, otherwise the text keeps the old code.
                CalculateCode(index) = _calculateCode(index)
                JudgeCode(index) = _judgeCode(index)
            End If
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        If lstMacroCalc.SelectedIndices.Count > 0 Then
            Dim index As Integer = lstMacroCalc.SelectedIndices(0)
            If index >= 0 Then
                ClearMacroData(index)
                UpdateLine(index)
                UpdateEditor()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Nothing is reset unless the user confirms with OK. Afterwards the list, the total-judge
    ''' radios and the button state are all redrawn.
    ''' </summary>
    Private Sub btnClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll.Click
        Dim dr As DialogResult = MessageDialog.Show(GetText("DlgClearMessage"), GetText("DlgClearTitle"), MessageBoxButtons.OKCancel)

        If dr = DialogResult.OK Then
            ClearMacroData()
            UpdateAllLine()
            UpdateTotalJudge()
            RefreshEditGrpPanel()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the array and the row in step as the user types. The guard skips updates caused by
    ''' UpdateEditor.
    ''' </summary>
    Private Sub txtDisplayName_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisplayName.ValueChanged
        If StopChangeEvent Then Return

        If lstMacroCalc.SelectedIndices.Count > 0 Then
            Dim index As Integer = lstMacroCalc.SelectedIndices(0)
            If index >= 0 Then
                _dispName(index) = txtDisplayName.TextString
                UpdateLine(index)
            End If
        End If
    End Sub

    Private Sub txtComment_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtComment.ValueChanged
        If StopChangeEvent Then Return

        If lstMacroCalc.SelectedIndices.Count > 0 Then
            Dim index As Integer = lstMacroCalc.SelectedIndices(0)
            If index >= 0 Then
                _comment(index) = txtComment.TextString
                UpdateLine(index)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clearing the value-judge radio sets the macro-judge flag. The list then shows "-" for the
    ''' limits, and RefreshJudgeCon switches the inputs.
    ''' </summary>
    Private Sub rdoValueJudge_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoValueJudge.CheckedChanged
        If StopChangeEvent Then Return

        If lstMacroCalc.SelectedIndices.Count > 0 Then
            Dim index As Integer = lstMacroCalc.SelectedIndices(0)
            If index >= 0 Then
                _judgeMacroFlg(index) = Not rdoValueJudge.Checked
                UpdateLine(index)
            End If
        End If

        RefreshJudgeCon()
    End Sub

    ''' <summary>
    ''' Runs together with rdoValueJudge_CheckedChanged when the pair switches; both handlers set
    ''' the same flag value.
    ''' </summary>
    Private Sub rdoCalcJudge_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoCalcJudge.CheckedChanged
        If StopChangeEvent Then Return

        If lstMacroCalc.SelectedIndices.Count > 0 Then
            Dim index As Integer = lstMacroCalc.SelectedIndices(0)
            If index >= 0 Then
                _judgeMacroFlg(index) = rdoCalcJudge.Checked
                UpdateLine(index)
            End If
        End If

        RefreshJudgeCon()
    End Sub

    ''' <summary>
    ''' Stores the new lower limit for the selected slot and refreshes its row.
    ''' </summary>
    Private Sub ltbValueJudge_ValueChangedLow(ByVal sender As Object, ByVal e As System.EventArgs) Handles ltbValueJudge.ValueChangedLow
        If StopChangeEvent Then Return

        If lstMacroCalc.SelectedIndices.Count > 0 Then
            Dim index As Integer = lstMacroCalc.SelectedIndices(0)
            If index >= 0 Then
                _judgeLower(index) = ltbValueJudge.LowValue
                UpdateLine(index)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the new upper limit for the selected slot and refreshes its row.
    ''' </summary>
    Private Sub ltbValueJudge_ValueChangedUpp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ltbValueJudge.ValueChangedUpp
        If StopChangeEvent Then Return

        If lstMacroCalc.SelectedIndices.Count > 0 Then
            Dim index As Integer = lstMacroCalc.SelectedIndices(0)
            If index >= 0 Then
                _judgeUpper(index) = ltbValueJudge.UppValue
                UpdateLine(index)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared by both radios. While a switch is in progress and neither radio is checked, neither
    ''' branch runs and the flag stays unchanged.
    ''' </summary>
    Private Sub rdoDo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        rdoDo.CheckedChanged, _
        rdoUndo.CheckedChanged

        If StopChangeEvent Then Return

        If rdoDo.Checked Then
            _totalJudgeFlg = rdoDo.Checked
        ElseIf rdoUndo.Checked Then
            _totalJudgeFlg = Not rdoUndo.Checked
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a .mcr file on USB memory, starting in its RAMDisk folder, and writes the
    ''' current settings there. Any exception is shown as an access error.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'USBデバイスの選択
        Dim MacroCalcFile As String
        Dim title As String
        Dim message As String

        Dim fcSelect As New FZ_CustomControl.FileExplorer()
        ' ModeOpen False puts the explorer in save mode.
        fcSelect.ModeOpen = False
        fcSelect.ExSupportFolder = New String() {"RAMDisk"}
        fcSelect.IsImage = False
        fcSelect.IsLocalPC = False
        fcSelect.IsMem = False
        fcSelect.IsUSBMemory = True
        fcSelect.Filter = GetText("MacroFile") + "|*.mcr"

        fcSelect.RootFolder = GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.USB)
        fcSelect.SelectedFolder = GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.USB) + "RAMDisk\"
        fcSelect.FilterIndex = 0

        Dim dr As DialogResult = fcSelect.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            Try
                ' The target path is the chosen folder joined with the chosen file name.
                MacroCalcFile = Path.Combine(fcSelect.SelectedFolder, fcSelect.SelectedFile)
                SaveMacroData(MacroCalcFile)
            Catch ex As Exception
                title = GetText("ErrorTitle")
                message = GetText("ErrorAccess1") + vbCrLf + GetText("ErrorAccess2")
                MessageDialog.Show(message, title)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Commits the settings back to the unit and closes only if both the file write and the "load"
    ''' request succeed. On failure, the dialog stays open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        btnOK.Focus()
        'フォーカスを外しマクロの有効化状態を確定

        Try
            ' The current state must be written to TEMP_MACROCALC before "load" is requested on
            ' that file.
            SaveMacroData(TEMP_MACROCALC)
            ' Any nonzero result counts as a rejected macro.
            If 0 <> SetUnitData("load", TEMP_MACROCALC) Then
                Dim title As String
                Dim message As String
                title = GetText("ErrorTitle")
                message = GetText("ErrorMacro")
                MessageDialog.Show(message, title)
                Return
            End If
        Catch ex As Exception
            Dim title As String
            Dim message As String
            title = GetText("ErrorTitle")
            message = GetText("ErrorAccess1") + vbCrLf + GetText("ErrorAccess2")
            MessageDialog.Show(message, title)
            Return
        End Try
        ' After Close, NormalForm_Closing deletes the temporary files.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Dim message As String
        ' The Cancel result is set before closing. Nothing is written back, and the Closing
        ' handler removes the temporary files.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Try
        Catch ex As Exception
            message = GetText("ErrorAccess1")
            MessageDialog.Show(message, GetText("ErrorTitle"))
        End Try
        Me.Close()
    End Sub


    ''' <summary>
    ''' Returns the 1-based line within _userCode where the SETJUDGE body starts, or 1 if the block
    ''' is missing.
    ''' </summary>
    Private Function JudgeCodeLineOffset(ByVal index As Integer) As Integer
        Dim pattern As String = FUNCSTART + "\*SETJUDGE" + index.ToString() + "\r\n(.*?)\r\n^Return\r\n" + FUNCEND
        Dim m As Match
        m = Regex.Match(_userCode, _
             pattern, _
             RegexOptions.IgnoreCase Or _
             RegexOptions.Multiline Or _
             RegexOptions.Singleline)

        If m.Success = True Then
            Dim HeadString As String = _userCode.Substring(0, m.Index)
            Dim LineArray As String() = Split(HeadString, vbCrLf)
            Return LineArray.Length + 2
        End If

        Return 1
    End Function

    ''' <summary>
    ''' Same calculation as JudgeCodeLineOffset, for the "*Calculate&lt;index&gt;" block.
    ''' </summary>
    Private Function CalculateCodeLineOffset(ByVal index As Integer) As Integer
        Dim pattern As String = FUNCSTART + "\*Calculate" + index.ToString() + "\r\n(.*?)\r\n^Return\r\n" + FUNCEND
        Dim m As Match
        m = Regex.Match(_userCode, _
             pattern, _
             RegexOptions.IgnoreCase Or _
             RegexOptions.Multiline Or _
             RegexOptions.Singleline)

        If m.Success = True Then
            Dim HeadString As String = _userCode.Substring(0, m.Index)
            Dim LineArray As String() = Split(HeadString, vbCrLf)
            Return LineArray.Length + 2
        End If

        Return 1
    End Function

    ''' <summary>
    ''' Checks the unit's "inputAssignment" data, a ";"-separated list of "name:value" entries, for
    ''' an entry whose name equals Ident exactly. For example, "A:1;B:2" with "B" gives True.
    ''' </summary>
    Private Function isVariableSet(ByVal Ident As String) As Boolean
        'FZから渡されたデータ(inputAssignment)含まれているかチェックする
        Dim sitems As String = ""
        GetUnitData(unitNo, "inputAssignment", sitems)
        Dim items() As String = sitems.Split(";"c)
        Dim item As String = ""
        Dim cols() As String
        For Each item In items
            cols = item.Split(":"c)
            If cols(0) = Ident Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Checks the unit's "editableData" data, a ";"-separated list, for an exact, case-sensitive
    ''' entry. For example, "MacroSet;X" makes "MacroSet" editable.
    ''' </summary>
    Private Function isEditableParam(ByVal Ident As String) As Boolean
        'ユーザー編集可能データかチェック
        Dim sitems As String = ""
        GetUnitData(unitNo, "editableData", sitems)
        Dim items() As String = sitems.Split(";"c)
        If items.Contains(Ident) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Runs on every close, whether by OK, Cancel or the window's close box, so the temporary files
    ''' never outlive the form.
    ''' </summary>
    Private Sub NormalForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        CancelData()
    End Sub

End Class
