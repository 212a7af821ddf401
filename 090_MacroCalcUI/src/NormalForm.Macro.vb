Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Partial Class NormalForm

    ''' <summary>
    ''' Reads a macro file: its fixed code, generated code and user code are the three pages between
    ''' the PageDelimiter lines. A unit without a macro yet (an empty or missing file) starts from the
    ''' template. The entries are then taken from the generated and user code.
    ''' </summary>
    Private Sub LoadMacroFile(ByVal path As String)
        Dim text As String = ""
        If File.Exists(path) Then text = File.ReadAllText(path, Encoding.UTF8)
        If text.Length = 0 Then text = File.ReadAllText(MACRO_CALC_TEMPLATE, Encoding.UTF8)

        Dim pages() As String = Split(text, PageDelimiter, 3)
        _fixedCode = pages(0)
        _genCode = If(pages.Length > 1, pages(1), "")
        _userCode = If(pages.Length > 2, pages(2), "")
        ' Each page is followed by its delimiter line.
        _fixedCodeLineCount = Split(_fixedCode, vbCrLf).Length
        _genCodeLineCount = Split(_genCode, vbCrLf).Length

        Dim m As Match = Regex.Match(_fixedCode, "^[ \t]*TEMPLATEVERSION& = (\d+)\r\n", RegexOptions.IgnoreCase Or RegexOptions.Multiline)
        _templateVersion = If(m.Success, CInt(m.Groups(1).Value), TEMPLATE_VERSION_110)

        For index As Integer = 0 To MACRO_COUNT - 1
            _dispName(index) = DispName(index)
            _comment(index) = Comment(index)
            _judgeUpper(index) = JudgeUpper(index)
            _judgeLower(index) = JudgeLower(index)
            _judgeMacroFlg(index) = JudgeMacroFlg(index)
            _active(index) = Active(index)
            _calculateCode(index) = CalculateCode(index)
            _judgeCode(index) = JudgeCode(index)
        Next
        _totalJudgeFlg = TotalJudgeFlg
    End Sub

    ''' <summary>
    ''' Puts the entries into the generated and user code and writes the three pages to path.
    ''' </summary>
    Private Sub SaveMacroData(ByVal path As String)
        DataCount = MACRO_COUNT
        For index As Integer = 0 To MACRO_COUNT - 1
            DispName(index) = _dispName(index)
            Comment(index) = _comment(index)
            JudgeUpper(index) = _judgeUpper(index)
            JudgeLower(index) = _judgeLower(index)
            JudgeMacroFlg(index) = _judgeMacroFlg(index)
            Active(index) = _active(index)
            CalculateCode(index) = _calculateCode(index)
            JudgeCode(index) = _judgeCode(index)
        Next
        TotalJudgeFlg = _totalJudgeFlg

        File.WriteAllText(path, _fixedCode & PageDelimiter & _genCode & PageDelimiter & _userCode, New UTF8Encoding(True))
    End Sub

End Class
