' Holds user macro text in which each function is a label line starting with "*name'!" plus its
' comment, then a body, then a closing "Return'!name" line. Methods find these lines with
' case-insensitive multiline regexes built by putting the function name in unescaped, so the name
' is read as pattern text. New functions come from SettingData.FuncCodeTemplate and are inserted
' in front of the "'! Command function_End" marker. Source must be set before any method runs.
Imports System.Text.RegularExpressions

Public Class UserCode


    Private _source As String
    Public Property Source() As String
        Get
            Return _source
        End Get
        Set(ByVal value As String)
            _source = value
        End Set
    End Property

    ''' <summary>
    ''' The Return line is edited before the label: when it lies later in the text, changing it
    ''' first keeps the label's captured index valid. If either line is missing, a new function
    ''' named after is added instead.
    ''' </summary>
    Public Sub ReNameFunction(ByVal before As String, ByVal after As String)
        Dim coMatch As Match = Regex.Match(_source, _
                      "^[ \t]*\*(" & before & ")'!.*", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
        Dim callMatch As Match = Regex.Match(_source, _
                      "^Return'!(" & before & ")\r\n", RegexOptions.Multiline Or RegexOptions.IgnoreCase)

        If coMatch.Success AndAlso callMatch.Success Then
            _source = _source.Remove(callMatch.Groups(1).Index, callMatch.Groups(1).Length)
            _source = _source.Insert(callMatch.Groups(1).Index, after)

            _source = _source.Remove(coMatch.Groups(1).Index, coMatch.Groups(1).Length)
            _source = _source.Insert(coMatch.Groups(1).Index, after)
        Else
            AddFunction(after)
        End If
    End Sub

    ''' <summary>
    ''' Replace inserts the formatted function before every occurrence of the end marker; with no
    ''' marker the source does not change.
    ''' </summary>
    Public Sub AddFunction(ByVal functionName As String)
        Dim template As String = SettingData.FuncCodeTemplate
        '# Replace
        _source = _source.Replace("'! Command function_End", _
               String.Format(template, functionName) & vbCrLf & "'! Command function_End")
    End Sub

    Public Sub RemoveFunction(ByVal functionName As String)
        ' The lazy match removes everything from the label through the nearest following Return
        ' line for that name, including its line break.
        Dim cMatch As Match = Regex.Match(_source, _
               "^[ \t]*\*" & functionName & "\b[ \t]*'.*\s[\s\S]*?^[ \t]*return[ \t]*'!" & functionName & "\r\n", RegexOptions.IgnoreCase Or RegexOptions.Multiline)

        If cMatch.Success Then
            _source = _source.Remove(cMatch.Index, cMatch.Length)
        End If
    End Sub

    ''' <summary>
    ''' Singleline lets the greedy body capture span lines up to the last matching Return line. The
    ''' body becomes the trimmed text plus one CRLF. When nothing matches, the retry runs only if
    ''' AddFunction changed the source, so a missing end marker cannot recurse forever.
    ''' </summary>
    Public Sub SetFunctionCode(ByVal functionName As String, ByVal text As String)
        Dim pattern As String = _
            "^[ \t]*\*" & functionName & "'!.*?\r\n(.*)^Return'!" & functionName & "\r\n"

        Dim cMatch As Match = Regex.Match(_source, _
             pattern, RegexOptions.Multiline Or RegexOptions.IgnoreCase Or RegexOptions.Singleline)

        If cMatch.Success Then
            _source = _source.Remove(cMatch.Groups(1).Index, cMatch.Groups(1).Length)
            _source = _source.Insert(cMatch.Groups(1).Index, text.TrimEnd() & vbCrLf)
        Else
            Dim before As String = _source
            AddFunction(functionName)
            If _source <> before Then
                SetFunctionCode(functionName, text.TrimEnd() & vbCrLf)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the body as stored, trailing CRLF included, or an empty string when the function is
    ''' absent.
    ''' </summary>
    Public Function GetFunctionCode(ByVal functionName As String) As String
        Dim result As String = ""

        Dim pattern As String = _
           "^[ \t]*\*" & functionName & "'!.*?\r\n(.*)^Return'!" & functionName & "\r\n"

        Dim cMatch As Match = Regex.Match(_source, _
             pattern, RegexOptions.Multiline Or RegexOptions.IgnoreCase Or RegexOptions.Singleline)

        If cMatch.Success Then
            result = cMatch.Groups(1).Value
        Else
            result = ""
        End If
        Return result
    End Function

    ''' <summary>
    ''' Gives the 1-based line of the label by splitting the text before the match on CRLF. A label
    ''' after two line breaks yields three pieces, so 3; a missing function gives 1.
    ''' </summary>
    Public Function GetFunctionCodeLineNum(ByVal functionName As String) As Integer
        Dim result As String = ""
        Dim pattern As String = _
      "^[ \t]*\*" & functionName & "'!.*?\r\n(.*)^Return'!" & functionName & "\r\n"

        Dim cMatch As Match = Regex.Match(_source, _
            pattern, RegexOptions.Multiline Or RegexOptions.IgnoreCase Or RegexOptions.Singleline)

        If cMatch.Success Then
            result = CStr(Split(_source.Substring(0, cMatch.Index), vbCrLf).Length)
        Else
            result = CStr(1)
        End If
        Return CInt(result)
    End Function

    ''' <summary>
    ''' Without Singleline the capture stays on the label line. The comment is replaced by the
    ''' trimmed text, and nothing happens when the label is missing.
    ''' </summary>
    Public Sub SetFunctionComment(ByVal functionName As String, ByVal text As String)

        Dim cMatch As Match = Regex.Match(_source, _
            "^[ \t]*\*" & functionName & "'!(.*)\r\n", RegexOptions.Multiline Or RegexOptions.IgnoreCase)

        If cMatch.Success Then
            _source = _source.Remove(cMatch.Groups(1).Index, cMatch.Groups(1).Length)
            _source = _source.Insert(cMatch.Groups(1).Index, text.TrimEnd)
        End If
    End Sub

    ''' <summary>
    ''' Plain text search for the first "*name'!" anywhere, ignoring case under the current culture.
    ''' Returns the trimmed rest of that line, or an empty string when the marker or a following
    ''' CRLF is absent.
    ''' </summary>
    Public Function GetFuctionComment(ByVal functionName As String) As String
        Dim result As String = ""
        Dim srchText As String = "*" & functionName & "'!"


        Dim pos As Integer = _source.IndexOf(srchText, StringComparison.CurrentCultureIgnoreCase)
        If pos >= 0 Then
            pos += srchText.Length
            Dim ePos As Integer = _source.IndexOf(vbCrLf, pos, StringComparison.CurrentCultureIgnoreCase)
            If ePos >= 0 Then
                result = _source.Substring(pos, ePos - pos)
                result = result.Trim
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Formats DefFuncName from the ini section for kind with each index from 0 to count-1, so a
    ''' format F{0} with count 2 yields F0 and F1. The trimmed function list then goes into
    ''' UserCodeTemplate.
    ''' </summary>
    Public Function CreateDefaultCode(ByVal kind As SettingData.MacroIdentKind, ByVal count As Integer) As String
        Dim sb As New System.Text.StringBuilder
        Dim mTemplate As String = SettingData.UserCodeTemplate
        Dim fTemplate As String = SettingData.FuncCodeTemplate

        Dim sbFCode As New System.Text.StringBuilder
        Dim defFuncName As String = SettingData.GetIniValue(kind, "FixedCode", "DefFuncName")
        For i As Integer = 0 To count - 1
            sbFCode.Append(String.Format(fTemplate, String.Format(defFuncName, i)))
        Next

        sb.Append(String.Format(mTemplate, sbFCode.ToString.Trim))

        Return sb.ToString
    End Function
End Class
