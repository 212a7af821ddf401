''' <summary>
''' Keeps a macro's command list in step with its user code text, and reads or writes the three-page
''' macro file. Load splits a file on SettingData.PageDelimiter, or builds default pages when there
''' is no file. It turns the second page into the CommandCollection and keeps the third page as user
''' code; Save writes the pages back in the same order. Per-command edits take an index into
''' _commands, and anything tied to a function is looked up in _userCode by the command's current
''' FunctionName, so a rename must reach both places. _userCode has no source text until Load or the
''' UserCode property sets it.
''' </summary>
Public Class MacroSourceManager

    Private _commands As CommandCollection
    Private _userCode As UserCode
    Private _fixedCode As FixedCode
    Private _genCode As GeneratedCode
    Private _settingData As SettingData

    Private _kind As SettingData.MacroIdentKind
    Public Property Kind() As SettingData.MacroIdentKind
        Get
            Return _kind
        End Get
        Set(ByVal value As SettingData.MacroIdentKind)
            _kind = value
        End Set
    End Property

    Public ReadOnly Property SettingData() As SettingData
        Get
            Return _settingData
        End Get
    End Property

    Default Public ReadOnly Property GetCommandStartLineNum(ByVal index As Integer) As Integer
        Get
            Return _fixedCode.GetFixedCodeLineCount + _
                    _genCode.GetGeneratedCodeLineCount + _
                   _userCode.GetFunctionCodeLineNum(_commands(index).FunctionName)
        End Get
    End Property

    Public Sub New(ByVal kind As SettingData.MacroIdentKind)
        _commands = New CommandCollection
        _userCode = New UserCode
        _fixedCode = New FixedCode
        _genCode = New GeneratedCode
        _settingData = New SettingData

        Me.Kind = kind
    End Sub

    ''' <summary>
    ''' Returns True whenever it returns; a file that does not split into exactly three pages throws
    ''' ArgumentException instead. The first page is not read back, because Save regenerates it from
    ''' the commands.
    ''' </summary>
    Public Function Load(ByVal filePath As String) As Boolean
        Dim total As String = ""
        If System.IO.File.Exists(filePath) Then
            Dim sr As System.IO.StreamReader = System.IO.File.OpenText(filePath)
            total = sr.ReadToEnd
            sr.Close()

            ' A delimiter inside the user code would give more than three pages and make the load
            ' fail.
            Dim pages() As String = Split(total, SettingData.PageDelimiter)
            If pages.Length = 3 Then
                _commands = _genCode.GetCommands(Me.Kind, pages(1))
                _userCode.Source = pages(2)
            Else
                Throw New ArgumentException
            End If
        Else
            ' No file: build a default generated page and user page with
            ' SettingData.CommandCount(kind) entries each, then parse the generated page the same
            ' way as a loaded one.
            Dim fixedPage As String = ""
            Dim userPage As String = ""
            fixedPage = _genCode.CreateDefaultCode(Me.Kind, SettingData.CommandCount(Me.Kind))
            userPage = _userCode.CreateDefaultCode(Me.Kind, SettingData.CommandCount(Me.Kind))

            _commands = _genCode.GetCommands(Me.Kind, fixedPage)
            _userCode.Source = userPage

        End If
        _fixedCode.CreateMacroCode(_commands)
        Return True
    End Function

    ''' <summary>
    ''' Resets one command to defaults. Each default name gets "_copy" appended, scan after scan,
    ''' until no other command uses it, ignoring case. If X is held by command 2 and X_copy by
    ''' command 4, this command gets X_copy_copy. Because the name is then unique, the Set calls
    ''' below accept it instead of skipping it.
    ''' </summary>
    Public Sub ClearCommand(ByVal index As Integer)
        '# CommandName Clear
        Dim tmp As String = _genCode.GetDefaultCommandName(Me.Kind, index)
        Dim isHit As Boolean = True
        Do While (isHit = True)
            isHit = False
            For i As Integer = 0 To _commands.Count - 1
                If i = index Then Continue For

                If _commands(i).CommandName.ToUpper = tmp.ToUpper Then
                    '# Same Name hit
                    isHit = True
                    Exit For
                End If
            Next
            If isHit Then tmp &= "_copy"
        Loop
        SetCommandName(index, tmp)

        '# FunctionName Clear
        Dim tmp2 As String = _genCode.GetDefaultFunctionName(Me.Kind, index)
        isHit = True
        Do While (isHit = True)
            isHit = False
            For i As Integer = 0 To _commands.Count - 1
                If i = index Then Continue For
                If _commands(i).FunctionName.ToUpper = tmp2.ToUpper Then
                    '# SameName hit
                    isHit = True
                    Exit For
                End If
            Next
            If isHit Then tmp2 &= "_copy"
        Loop
        SetFunctionName(index, tmp2)

        '# Clear Function
        Me.SetFunctionComment(index, "")
        Me.SetFunctionCode(index, "")

        '# Clear ActiveFlag;
        Me.SetActiveFlag(index, False)
        Me.SetMeasureStopFlag(index, True)
    End Sub

    ''' <summary>
    ''' Load takes its no-file branch, since File.Exists returns False for an empty path, so the
    ''' commands and the user code revert to defaults.
    ''' </summary>
    Public Sub ClearAll()
        Me.Load("")
    End Sub

    ''' <summary>
    ''' Renames the label and Return lines in the user code using the old name, then records the new
    ''' name. A name already used by a different command, ignoring case, is refused without notice.
    ''' </summary>
    Public Sub SetFunctionName(ByVal index As Integer, ByVal value As String)
        Dim no As Integer = GetFunctionNo(value)
        If no <> -1 AndAlso no <> index Then Exit Sub

        _userCode.ReNameFunction(_commands(index).FunctionName, value)
        _commands(index).FunctionName = value

    End Sub

    Public Function GetFunctionName(ByVal index As Integer) As String
        Return _commands(index).FunctionName
    End Function

    ''' <summary>
    ''' Case-insensitive scan over every command; with duplicates the last match wins, and -1 means
    ''' no match.
    ''' </summary>
    Public Function GetFunctionNo(ByVal name As String) As Integer
        Dim no As Integer = -1
        For i As Integer = 0 To _commands.Count - 1
            If name.ToUpper = _commands(i).FunctionName.ToUpper Then
                no = i
            End If
        Next
        Return no
    End Function

    ''' <summary>
    ''' Same refusal rule as SetFunctionName, but only the command list changes.
    ''' </summary>
    Public Sub SetCommandName(ByVal index As Integer, ByVal value As String)
        Dim no As Integer = GetCommandNo(value)
        If no <> -1 AndAlso no <> index Then Exit Sub

        _commands(index).CommandName = value

    End Sub

    Public Function GetCommandName(ByVal index As Integer) As String
        Return _commands(index).CommandName
    End Function

    Public Function GetCommandNo(ByVal name As String) As Integer
        Dim no As Integer = -1
        For i As Integer = 0 To _commands.Count - 1
            If name.ToUpper = _commands(i).CommandName.ToUpper Then
                no = i
            End If
        Next
        Return no
    End Function

    Public Sub SetMeasureStopFlag(ByVal index As Integer, ByVal value As Boolean)
        _commands(index).IsMeasureStop = value
    End Sub

    Public Function GetMeasureStopFlag(ByVal index As Integer) As Boolean
        Return _commands(index).IsMeasureStop
    End Function

    Public Sub SetActiveFlag(ByVal index As Integer, ByVal value As Boolean)
        _commands(index).IsActive = value
    End Sub

    Public Function GetActiveFlag(ByVal index As Integer) As Boolean
        Return _commands(index).IsActive
    End Function

    ''' <summary>
    ''' Code and comment accessors resolve the index to its function name and defer to UserCode, so
    ''' they follow any rename.
    ''' </summary>
    Public Sub SetFunctionCode(ByVal index As Integer, ByVal code As String)
        Dim fname As String = _commands(index).FunctionName
        _userCode.SetFunctionCode(fname, code)
    End Sub

    Public Function GetFunctionCode(ByVal index As Integer) As String
        Dim fname As String = _commands(index).FunctionName
        Return _userCode.GetFunctionCode(fname)
    End Function

    Public Sub SetFunctionComment(ByVal index As Integer, ByVal comment As String)
        Dim fname As String = _commands(index).FunctionName
        _userCode.SetFunctionComment(fname, comment)
    End Sub

    Public Function GetFunctionComment(ByVal index As Integer) As String
        Dim fname As String = _commands(index).FunctionName
        Return _userCode.GetFuctionComment(fname)
    End Function

    ''' <summary>
    ''' Writes the fixed page, CRLF and delimiter, the generated page, CRLF and delimiter, then the
    ''' user code: the three-part shape that Load expects. The file is overwritten and encoded as
    ''' UTF-8 with a byte order mark.
    ''' </summary>
    Public Sub Save(ByVal filePath As String)
        Dim sb As New System.Text.StringBuilder

        Dim fcode As String = _fixedCode.CreateMacroCode(_commands)
        sb.Append(fcode)
        sb.Append(vbCrLf & SettingData.PageDelimiter)

        Dim gcode As String = _genCode.CreateMacroCode(Me.Kind, _commands)
        sb.Append(gcode)
        sb.Append(vbCrLf & SettingData.PageDelimiter)

        Dim ucode As String = _userCode.Source
        sb.Append(ucode)

        Using sw As New System.IO.StreamWriter(filePath, False, System.Text.Encoding.UTF8)
            sw.Write(sb.ToString)
        End Using
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return _commands.Count
        End Get
    End Property

    Public Property UserCode() As String
        Get
            Return _userCode.Source
        End Get
        Set(ByVal value As String)
            _userCode.Source = value
        End Set
    End Property
End Class
