' Converts between command lists and the generated section of a macro. CreateMacroCode and
' CreateDefaultCode fill SettingData.GenCodeTemplate with four tables: CMD$(n) name assignments,
' *CMD_FUNCnnnn labels that call each command's function, and MeasureStopTable&(n) and
' ActiveTable&(n) flag entries. GetCommands reverses this: it cuts each table out of the text
' between its '! ..._Start and '! ..._End marker lines, parses each into a dictionary keyed by
' command number, and joins the dictionaries into a CommandCollection. Parsing therefore depends
' on the exact line formats the writers emit and on Environment.NewLine line breaks, so writers
' and readers must change together.
Option Explicit On

''' <summary>
''' マクロ生成時に生成されるコードクラス
''' </summary>
Public Class GeneratedCode
    ''' <summary>
    ''' Set only by GetCommands (0 for empty source); the Create methods leave it unchanged.
    ''' </summary>
    Private _lineCount As Integer = 0

    ''' <summary>
    ''' 生成コードの行数を取得
    ''' (LoadIoMacroCodes後、別関数呼び出し後使用可能)
    ''' </summary>
    Public ReadOnly Property GetGeneratedCodeLineCount() As Integer
        Get
            Return _lineCount
        End Get
    End Property

    ''' <summary>
    ''' コマンドコレクションを取得
    ''' </summary>
    ''' <param name="source">マクロコード(再生成される)</param>
    ''' <returns>コマンドコレクション</returns>
    ''' <remarks>マクロ種類に応じたコマンド名称リストを返す</remarks>
    Public Function GetCommands(ByVal kind As SettingData.MacroIdentKind, ByVal source As String) As CommandCollection
        ' Empty input returns Nothing rather than an empty collection; in Visual Basic a Nothing
        ' string also compares equal to "" and lands here.
        If source = "" Then
            _lineCount = 0
            Return Nothing
        End If

        'テンプレート(空)の場合は全数コマンドリスト取得
        '部分コマンドリスト取得の場合はディクショナリから取得
        Dim cmdCount As Integer
        ' Flags are kept as integers, because the parsers store CInt of a Boolean, which is -1 for
        ' True and 0 for False.
        Dim measStopDic As Dictionary(Of Integer, Integer)
        Dim cmdNameDic As Dictionary(Of Integer, String)
        Dim cmdFuncDic As Dictionary(Of Integer, String)
        Dim activeDic As Dictionary(Of Integer, Integer)

        '関数リスト初期化
        Dim retCommands As New CommandCollection

        'コマンド数取得(読み込みマクロがテンプレートと異なる場合あるため)
        cmdCount = Math.Max(GetCommandCount(source), SettingData.CommandCount(kind))

        '生成マクロコードのコマンド名称テーブル部の取得
        cmdNameDic = GetCommandNameList(source)

        'コマンドから呼ばれる関数の関数名リストを取得
        cmdFuncDic = GetFunctionNameList(source)

        '生成コードの計測終了フラグ記載部の取得
        measStopDic = GetMeasureStopFlags(source)

        '生成コードの有効コマンドフラグ記載部の取得
        activeDic = GetActiveFlags(source)

        'テーブルを1行ずつコマンド情報に変換し追加
        For i As Integer = 0 To cmdCount - 1
            ' Only numbers from 0 to cmdCount - 1 that have both a name and a function entry
            ' become commands, so gaps are allowed. For example, CommandCountMax& = 3 with 5
            ' configured scans 0 to 4, and if only 0, 1 and 3 have both entries the result holds
            ' three items.
            If cmdNameDic.ContainsKey(i) AndAlso _
               cmdFuncDic.ContainsKey(i) Then

                ' Both flag tables must hold an entry for this number, or the dictionary lookup
                ' throws KeyNotFoundException. Add also throws ArgumentException through
                ' CommandCollection.InsertItem when a name or function name repeats.
                retCommands.Add(New CommandInfo(i, cmdNameDic(i), cmdFuncDic(i), _
                                           measStopDic(i) <> 0, activeDic(i) <> 0))
            End If
        Next

        '行数設定
        _lineCount = Split(source, System.Environment.NewLine).Length

        ' _lineCount was just set to the number of newline-separated pieces of source.
        Return retCommands
    End Function

    ''' <summary>
    ''' 生成マクロコード文字列
    ''' </summary>
    ''' <param name="kind">マクロ種類</param>
    ''' <param name="commands">コマンドリスト</param>
    ''' <returns>生成コード文字列</returns>
    ''' <remarks>インデックスをフルで指定したデフォルトのコマンドリストを作成する</remarks>
    Public Function CreateMacroCode(ByVal kind As SettingData.MacroIdentKind, _
                                    ByVal commands As Collections.ObjectModel.Collection(Of CommandInfo)) As String
        Dim retCode As New System.Text.StringBuilder
        Dim numCode As String = SettingData.GenCodeTemplate
        ' Slot {1} gets the item count, not the highest command number, so numbers 0, 2 and 5 give
        ' 3.
        Dim commandsCount As Integer = commands.Count
        Dim cmdNameSb As New System.Text.StringBuilder
        Dim cmdFuncSb As System.Text.StringBuilder
        Dim measStopSb As System.Text.StringBuilder
        Dim activeSb As System.Text.StringBuilder

        'コマンド名称テーブル作成
        For Each command As CommandInfo In commands
            ' Numbers are written unpadded; GetCommandNameList reads the name back as the text
            ' between the first two double quotes on the line.
            cmdNameSb.Append("    CMD$(")
            cmdNameSb.Append(command.CommandNo.ToString)
            cmdNameSb.Append(") = """)
            cmdNameSb.Append(command.CommandName)
            cmdNameSb.Append("""")
            cmdNameSb.Append(System.Environment.NewLine)
        Next

        '関数名称テーブル作成
        cmdFuncSb = New System.Text.StringBuilder
        For Each command As CommandInfo In commands
            cmdFuncSb.Append("*CMD_FUNC")
            ' The four-digit padding must match the GoSub targets FixedCode writes and the
            ' *CMD_FUNC prefix GetFunctionNameList strips.
            cmdFuncSb.Append(command.CommandNo.ToString("0000"))
            cmdFuncSb.Append(System.Environment.NewLine)
            cmdFuncSb.Append("    Gosub *")
            cmdFuncSb.Append(command.FunctionName)
            cmdFuncSb.Append(System.Environment.NewLine)
            ' Return must start its own line, because GetFunctionNameList splits the table on a
            ' line break followed by Return.
            cmdFuncSb.Append("Return")
            cmdFuncSb.Append(System.Environment.NewLine)
        Next

        '計測終了テーブル作成
        measStopSb = New System.Text.StringBuilder
        For Each command As CommandInfo In commands
            measStopSb.Append("    MeasureStopTable&(")
            measStopSb.Append(command.CommandNo.ToString)
            measStopSb.Append(") = ")
            ' Appending a Boolean writes True or False, the text Boolean.Parse accepts when
            ' GetMeasureStopFlags reads it back.
            measStopSb.Append(command.IsMeasureStop)
            measStopSb.Append(System.Environment.NewLine)
        Next

        '有効コマンドテーブル作成
        activeSb = New System.Text.StringBuilder
        For Each command As CommandInfo In commands
            activeSb.Append("    ActiveTable&(")
            activeSb.Append(command.CommandNo.ToString)
            activeSb.Append(") = ")
            activeSb.Append(command.IsActive)
            activeSb.Append(System.Environment.NewLine)
        Next

        '生成
        retCode.Append(String.Format(numCode, SettingData.ArgmentCount(kind), commandsCount, _
                                     cmdNameSb.ToString.TrimEnd, cmdFuncSb.ToString.TrimEnd, _
                                     measStopSb.ToString.TrimEnd, activeSb.ToString.TrimEnd))
        ' The template slots are {0} for the kind's argument count, {1} for the command count and
        ' {2} to {5} for the four tables. TrimEnd drops each table's last line break but keeps the
        ' leading indent of its first line.
        Return retCode.ToString
    End Function

    ''' <summary>
    ''' デフォルトコード文字列
    ''' </summary>
    ''' <param name="kind">マクロ種類</param>
    ''' <param name="count">コマンド数</param>
    ''' <returns>デフォルトコード文字列</returns>
    Public Function CreateDefaultCode(ByVal kind As SettingData.MacroIdentKind, ByVal count As Integer) As String
        Dim returnCode As New System.Text.StringBuilder
        Dim numCode As String = SettingData.GenCodeTemplate
        Dim cmdNameSb As New System.Text.StringBuilder
        Dim cmdFuncSb As System.Text.StringBuilder
        Dim measStopSb As System.Text.StringBuilder
        Dim activeSb As System.Text.StringBuilder

        'コマンド名称リスト生成
        For i As Integer = 0 To count - 1
            ' Default entries use the loop index as both number and name, so i = 7 gives CMD$(7) =
            ' "CMD0007".
            cmdNameSb.Append("    CMD$(")
            cmdNameSb.Append(i.ToString)
            cmdNameSb.Append(") = ""CMD")
            cmdNameSb.Append(i.ToString("0000"))
            cmdNameSb.Append("""")
            cmdNameSb.Append(System.Environment.NewLine)
        Next

        '関数名称リスト生成
        cmdFuncSb = New System.Text.StringBuilder
        For i As Integer = 0 To count - 1
            cmdFuncSb.Append("*CMD_FUNC")
            cmdFuncSb.Append(i.ToString("0000"))
            cmdFuncSb.Append(System.Environment.NewLine)
            ' The default function label is FUNC_ plus the padded index, e.g. Gosub *FUNC_0007.
            cmdFuncSb.Append("    Gosub *FUNC_")
            cmdFuncSb.Append(i.ToString("0000"))
            cmdFuncSb.Append(System.Environment.NewLine)
            cmdFuncSb.Append("Return")
            cmdFuncSb.Append(System.Environment.NewLine)
        Next

        '測定終了フラグ
        measStopSb = New System.Text.StringBuilder
        For i As Integer = 0 To count - 1
            measStopSb.Append("    MeasureStopTable&(")
            measStopSb.Append(i.ToString)
            measStopSb.Append(") = ")
            ' Every default command starts with the measurement-stop flag True and, below, the
            ' active flag False.
            measStopSb.Append(True)
            measStopSb.Append(System.Environment.NewLine)
        Next

        '有効コマンドフラグ
        activeSb = New System.Text.StringBuilder
        For i As Integer = 0 To count - 1
            activeSb.Append("    ActiveTable&(")
            activeSb.Append(i.ToString)
            activeSb.Append(") = ")
            activeSb.Append(False)
            activeSb.Append(System.Environment.NewLine)
        Next

        '生成
        returnCode.Append(String.Format(numCode, SettingData.ArgmentCount(kind), _
                                        count, cmdNameSb.ToString.TrimEnd, cmdFuncSb.ToString.TrimEnd, _
                                        measStopSb.ToString.TrimEnd, activeSb.ToString.TrimEnd))

        ' Unlike CreateMacroCode, the result ends with an extra line break; a count of 0 or less
        ' leaves all four tables empty.
        Return returnCode.ToString & System.Environment.NewLine
    End Function

    ''' <summary>
    ''' デフォルトコマンド名称を取得
    ''' </summary>
    ''' <param name="kind">マクロ種類</param>
    ''' <param name="index">インデックス</param>
    ''' <returns>フォーマット{0:0000})を埋め込んだコマンド名称</returns>
    ''' <remarks>{0:0000}+1で連番としコマンド名・関数名採番する</remarks>
    Public Function GetDefaultCommandName(ByVal kind As SettingData.MacroIdentKind, ByVal index As Integer) As String
        ' The ini pattern for this kind receives index unchanged as {0}, so with a pattern such as
        ' CMD{0:0000}, index 12 gives CMD0012. A pattern using {1} or higher throws
        ' FormatException.
        Dim defCmdName As String = String.Format(SettingData.GetIniValue(kind, "FixedCode", "DefCmdName"), index)
        Return defCmdName
    End Function

    ''' <summary>
    ''' デフォルト関数名称を取得
    ''' </summary>
    ''' <param name="kind">マクロ種類</param>
    ''' <param name="index">インデックス</param>
    ''' <returns>フォーマット{0:0000})を埋め込んだ関数名称</returns>
    ''' <remarks>{0:0000}+1で連番としコマンド名・関数名採番する</remarks>
    Public Function GetDefaultFunctionName(ByVal kind As SettingData.MacroIdentKind, ByVal index As Integer) As String
        ' Same scheme as GetDefaultCommandName, using the DefFuncName pattern.
        Dim defFuncName As String = String.Format(SettingData.GetIniValue(kind, "FixedCode", "DefFuncName"), index)
        Return defFuncName
    End Function

    ''' <summary>
    ''' コマンド名称リストの取得
    ''' </summary>
    ''' <param name="source">生成マクロコード</param>
    ''' <returns>コマンド番号・コマンド名称のディクショナリ</returns>
    ''' <remarks>指定されたテンプレートのコマンド名称の書き方に依存する</remarks>
    Private Function GetCommandNameList(ByVal source As String) As Dictionary(Of Integer, String)
        Dim retCmdNames As New Dictionary(Of Integer, String)

        'テーブルの開始終了行設定
        Dim startStr As String = "'! Set CommandNameTable_Start" & System.Environment.NewLine
        Dim targetStartStr As String = "'! Set CommandNameTable_End"
        ' Mid counts from 1 while IndexOf counts from 0, so the cut starts one character early, on
        ' the tail of the start marker's line break. The extra -1 ends it two characters before
        ' the end marker, which with a CRLF break is exactly that line break, and Trim removes
        ' what remains. A missing end marker makes the length negative, which Mid rejects with an
        ' exception.
        Dim startInt As Integer = source.IndexOf(startStr) + startStr.Length
        Dim endInt As Integer = source.IndexOf(targetStartStr)
        Dim nameTable As String = Mid(source, startInt, endInt - startInt - 1).Trim

        'コマンド名称テーブル部の配列化
        '    CMD$(0000) = "CMD0000"
        '    CMD$(0111) = "CMD0111"
        Dim nameArray() As String = Split(nameTable, System.Environment.NewLine)

        'テーブル部の設定をディクショナリ化
        Dim cmdName As String
        Dim cmdNo, startBracketIndex As Integer
        For Each oneLineName As String In nameArray
            'コマンドのインデックスとコマンド名取得
            startBracketIndex = oneLineName.IndexOf("(")
            Dim endBracketIndex As Integer = oneLineName.IndexOf(")")

            '括弧が正しく存在する行のみ登録
            If startBracketIndex <> -1 AndAlso _
               endBracketIndex <> -1 AndAlso startBracketIndex < endBracketIndex Then

                ' The text between the first ( and the first ) is the number, e.g. CMD$(0012) =
                ' "ABC" gives 12 and ABC. A number repeated in the table makes Dictionary.Add
                ' throw ArgumentException.
                cmdNo = CInt(oneLineName.Substring(startBracketIndex + 1, endBracketIndex - startBracketIndex - 1))
                cmdName = Split(oneLineName, """")(1)
                retCmdNames.Add(cmdNo, cmdName)
            End If

        Next

        Return retCmdNames
    End Function

    ''' <summary>
    ''' コマンド毎の計測終了フラグの取得
    ''' </summary>
    ''' <param name="source">生成マクロコード</param>
    ''' <returns>コマンド番号・計測終了フラグのディクショナリ</returns>
    ''' <remarks>指定されたテンプレートの計測終了フラグの書き方に依存する</remarks>
    Private Function GetMeasureStopFlags(ByVal source As String) As Dictionary(Of Integer, Integer)
        Dim retFlags As New Dictionary(Of Integer, Integer)

        '行単位でコマンド番号と計測終了フラグを配列に取得
        '計測終了フラグテーブル取得
        Dim startStr As String = "'! Set MeasureStopFlag_Start" & System.Environment.NewLine
        Dim targetStartStr As String = "'! Set MeasureStopFlag_End"
        Dim startInt As Integer = source.IndexOf(startStr) + startStr.Length
        Dim endInt As Integer = source.IndexOf(targetStartStr)
        ' Same cut as in GetCommandNameList, between the MeasureStopFlag markers.
        Dim measurestopFlagTable As String = Mid(source, startInt, endInt - startInt - 1).Trim

        Dim measurestopFlagArray() As String = Split(measurestopFlagTable, System.Environment.NewLine)

        'テーブル部の設定をディクショナリ化
        'MeasureStopTable = True
        Dim measureStop As Integer
        Dim cmdNo, startBracketIndex, endBracketIndex As Integer
        For Each oneLineFlag As String In measurestopFlagArray
            'コマンドのインデックスとフラグ取得
            startBracketIndex = oneLineFlag.IndexOf("(")
            endBracketIndex = oneLineFlag.IndexOf(")")

            '括弧が正しく存在する行のみ登録
            If startBracketIndex <> -1 AndAlso _
               endBracketIndex <> -1 AndAlso startBracketIndex < endBracketIndex Then

                cmdNo = CInt(oneLineFlag.Substring(startBracketIndex + 1, endBracketIndex - startBracketIndex - 1))
                ' The text after the first = goes through Boolean.Parse, which ignores surrounding
                ' spaces and case. MeasureStopTable&(3) = True stores key 3 with -1, False stores
                ' 0, and anything else throws FormatException.
                measureStop = CInt(CBool(Boolean.Parse(Split(oneLineFlag, "=")(1))))
                retFlags.Add(cmdNo, measureStop)
            End If
        Next

        Return retFlags
    End Function

    ''' <summary>
    ''' 有効フラグの取得
    ''' </summary>
    ''' <param name="source">生成マクロコード</param>
    ''' <returns>コマンド番号・有効フラグのディクショナリ</returns>
    ''' <remarks>指定されたテンプレートの有効フラグの書き方に依存する</remarks>
    Private Function GetActiveFlags(ByVal source As String) As Dictionary(Of Integer, Integer)
        Dim retFlags As New Dictionary(Of Integer, Integer)

        '行単位でコマンド番号と有効フラグを配列に取得
        '有効フラグテーブル取得
        Dim startStr As String = "'! Set ActiveFlag_Start" & System.Environment.NewLine
        Dim targetStartStr As String = "'! Set ActiveFlag_End"
        Dim startInt As Integer = source.IndexOf(startStr) + startStr.Length
        Dim endInt As Integer = source.IndexOf(targetStartStr)
        Dim activeFlagTable As String = Mid(source, startInt, endInt - startInt - 1).Trim

        Dim activeFlagArray() As String = Split(activeFlagTable, System.Environment.NewLine)

        'テーブル部の設定をディクショナリ化
        'ActiveTable& = True
        Dim active As Integer
        Dim cmdNo, startBracketIndex, endBracketIndex As Integer
        For Each oneLineFlag As String In activeFlagArray
            'コマンドのインデックスとフラグ取得
            startBracketIndex = oneLineFlag.IndexOf("(")
            endBracketIndex = oneLineFlag.IndexOf(")")

            '括弧が正しく存在する行のみ登録
            If startBracketIndex <> -1 AndAlso _
               endBracketIndex <> -1 AndAlso startBracketIndex < endBracketIndex Then

                cmdNo = CInt(oneLineFlag.Substring(startBracketIndex + 1, endBracketIndex - startBracketIndex - 1))
                ' Same conversion as GetMeasureStopFlags, where True becomes -1 and False 0.
                active = CInt(CBool(Boolean.Parse(Split(oneLineFlag, "=")(1))))
                retFlags.Add(cmdNo, active)
            End If
        Next

        Return retFlags
    End Function


    ''' <summary>
    ''' コマンドより呼ばれる関数のリスト
    ''' </summary>
    ''' <param name="source">生成マクロコード</param>
    ''' <returns>コマンド番号・関数名のディクショナリ</returns>
    ''' <remarks>指定されたテンプレートの関数情報記載方式書き方に依存する</remarks>
    Private Function GetFunctionNameList(ByVal source As String) As Dictionary(Of Integer, String)
        Dim retCmdFuncs As New Dictionary(Of Integer, String)

        'テーブルの開始終了行設定
        Dim startStr As String = "'! Function name table_Start" & System.Environment.NewLine
        Dim targetStartStr As String = "'! Function name table_End"
        Dim startInt As Integer = source.IndexOf(startStr) + startStr.Length
        Dim endInt As Integer = source.IndexOf(targetStartStr)
        ' There is no -1 here; Trim removes the extra line break instead. Splitting on a line
        ' break plus Return leaves one block per label, e.g. *CMD_FUNC0012 followed by Gosub
        ' *FUNC_0012, plus an empty piece after the last Return that is skipped below.
        Dim funcNameTable As String = Mid(source, startInt, endInt - startInt).Trim

        'コマンド名称テーブル部の配列化
        '        *CMD_FUNC0111
        '    Gosub *FUNC_0003
        'Return
        Dim funcNameArray() As String = Split(funcNameTable, System.Environment.NewLine & "Return")

        'テーブル部の設定をディクショナリ化
        Dim funcName As String
        Dim cmdNo As Integer
        For Each oneLineName As String In funcNameArray
            '        *CMD_FUNC0000
            '    Gosub *CMD0000
            oneLineName = oneLineName.Trim

            If oneLineName = "" Then
                Continue For
            End If

            Dim splittedOneLine() As String = Split(oneLineName, System.Environment.NewLine)

            'コマンドのインデックスと関数名
            cmdNo = Integer.Parse(splittedOneLine(0).Replace("*CMD_FUNC", ""))
            ' The block *CMD_FUNC0012 / Gosub *FUNC_0012 gives 12 and FUNC_0012. The Gosub
            ' replacement is case-sensitive, and a block without a second line throws
            ' IndexOutOfRangeException.
            funcName = splittedOneLine(1).Replace("Gosub *", "").Trim

            'ディクショナリへ追加
            retCmdFuncs.Add(cmdNo, funcName)

        Next

        Return retCmdFuncs
    End Function

    ''' <summary>
    ''' コマンド数を取得
    ''' </summary>
    ''' <param name="source">生成マクロコード</param>
    ''' <returns>(設定されていない場合は0が返される)</returns>
    Private Function GetCommandCount(ByVal source As String) As Integer

        Dim cmdCount As Integer = -1
        Try
            ' \& matches a literal &, so CommandCountMax& = 25 yields 25. Without a match the
            ' group value is empty and CInt throws, as it does for a number too large for Integer,
            ' and both cases return 0.
            Dim cmdCountStr As String = System.Text.RegularExpressions.Regex.Match(source, "CommandCountMax\& = (\d+)").Groups(1).Value
            cmdCount = CInt(cmdCountStr)
        Catch ex As Exception
            cmdCount = 0
        End Try

        ' A result of 0 leaves GetCommands relying on the configured count through Math.Max.
        Return cmdCount
    End Function
End Class
