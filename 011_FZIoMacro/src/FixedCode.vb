' Builds the fixed part of the macro by inserting a Select CmdNo& block into slot {0} of
' SettingData.FixedCodeTemplate, with one Case per command that jumps to its *CMD_FUNCnnnn label.
' It then remembers the line count of the result for GetFixedCodeLineCount, so that property is
' only meaningful after CreateMacroCode.
Option Explicit On

Public Class FixedCode
    Private _lineCount As Integer = 0

    ''' <summary>
    ''' 固定コードの行数を取得
    ''' </summary>
    Public ReadOnly Property GetFixedCodeLineCount() As Integer
        Get
            Return _lineCount
        End Get
    End Property

    ''' <summary>
    ''' 新規生成マクロコード文字列
    ''' </summary>
    Public Function CreateMacroCode(ByVal commansCollection As Collections.ObjectModel.Collection(Of CommandInfo)) As String
        Dim fixedCodes As New System.Text.StringBuilder
        Dim code As String = SettingData.FixedCodeTemplate
        Dim cmdSb As System.Text.StringBuilder

        '関数・コメント等の設定
        cmdSb = New System.Text.StringBuilder
        cmdSb.Append(System.Environment.NewLine)

        '関数選択文の生成(コマンドが存在する場合)
        Dim commandCount As Integer = commansCollection.Count
        ' With no commands, slot {0} receives only a line break.
        If commandCount > 0 Then
            cmdSb.Append("    Select CmdNo&")
            cmdSb.Append(System.Environment.NewLine)
            For Each command As CommandInfo In commansCollection
                cmdSb.Append("    Case " & command.CommandNo.ToString & System.Environment.NewLine)
                ' Command 12 yields Case 12 and GoSub *CMD_FUNC0012, matching the label format
                ' GeneratedCode writes.
                cmdSb.Append("        GoSub *CMD_FUNC" & command.CommandNo.ToString("0000") & System.Environment.NewLine)
            Next
            cmdSb.Append("    End Select" & System.Environment.NewLine)
        End If

        '書き込み
        fixedCodes.Append(String.Format(code, cmdSb.ToString))

        Dim retCode As String = fixedCodes.ToString
        If retCode = "" Then
            _lineCount = 0
        Else
            ' Counts the pieces between line breaks, so text with two breaks gives 3.
            _lineCount = Split(retCode, System.Environment.NewLine).Length
        End If

        Return retCode
    End Function
End Class
