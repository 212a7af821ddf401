' Shared helpers for the analysis UI: the Common module reads unit parameters and localized text
' through the form framework, and FileControl works on file paths, tree-node paths and INI setting
' files. GetIntValue, GetDoubleValue and IsAllEditableParameter read unit data by identifier and
' map failures to fixed defaults. Path resolution runs from tree nodes through GetFullPath or
' GetRelativePath into GetAbsolutePathLocal, which looks up "<key>" prefixes in CommonSetting.ini.
' All INI reads go through GetProfileData, which in remote mode copies the file to a temporary
' local file first and deletes it afterwards.
Imports ProcItemDialog
Imports System

Public Module Common

    ''////////////////////////////////////////////////////////////////////////
    ''  外部公開定数
    ''////////////////////////////////////////////////////////////////////////

    '疵の無い領域時のFIGURE_NO
    Public Const FIGURE_NO_LEARNINGAREA As Integer = 0

    '学習画像ファイル格納上限数
    Public Const MAX_NUMBER_OF_LEARNING_IMAGEFILES As Integer = 100

    '最適化用画像ファイル格納上限数
    Public Const MAX_NUMBER_OF_OPTIMIZE_IMAGEFILES As Integer = 2000

    '画像ファイル合計格納上限数
    Public Const MAX_NUMBER_OF_IMAGEFILES As Integer = 3000

    '条件メモ入力文字数上限
    Public Const MAX_LENGTH_FIXEDCOMMENT As Integer = 100000

    ''' <summary>
    ''' DoubleBuffered is a protected property on Control, so it is set through reflection with
    ''' NonPublic binding; this works for any control type without subclassing it.
    ''' </summary>
    Public Sub EnableDoubleBuffering(ByVal control As System.Windows.Forms.Control)
        'Generalized reflection approach to enabling double-buffering for _any_ control
        control.GetType().InvokeMember("DoubleBuffered", System.Reflection.BindingFlags.SetProperty Or System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic, Nothing, control, New Object() {True})
    End Sub

    Public Function GetIntValue(ByVal unitNo As Integer, ByVal ident As String) As Integer
        Dim intStr As String = "-1"  'Form関数から取得した文字列(初期値:-1)
        Dim result As Integer = -1   'Form関数から取得した文字列をIntegerに変換した結果(初期値:-1)

        ' GetUnitData writes its result into intStr by reference; if it leaves the string
        ' unchanged, "-1" passes IsNumeric and the result is -1.
        FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, ident, intStr)

        If IsNumeric(intStr) Then
            result = CType(intStr, Integer)
        Else
            ' Any non-numeric text, including an empty string, becomes 0, not -1, so callers
            ' cannot tell a stored 0 from bad data.
            result = 0
        End If

        Return result
    End Function

    Public Function GetDoubleValue(ByVal unitNo As Integer, ByVal ident As String) As Double
        Dim dblStr As String = "-1"  'Form関数から取得した文字列(初期値:-1)
        Dim result As Double = -1    'Form関数から取得した文字列をDoubleに変換した結果(初期値:-1)

        ' Same pattern as GetIntValue: an unchanged "-1" gives -1.0, and non-numeric text gives
        ' 0.0.
        FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, ident, dblStr)

        If IsNumeric(dblStr) Then
            result = CType(dblStr, Double)
        Else
            result = 0
        End If

        Return result
    End Function

    ''' <summary>
    ''' 指定された識別子に対応する文字列を返します。
    ''' </summary>
    ''' <param name="messageIdent">返したい文字列に対応する識別子</param>
    ''' <returns>識別子に対応する文字列</returns>
    ''' <remarks></remarks>
    Public Function GetText(ByVal messageIdent As String) As String
        ' Message resources hold the two literal characters "\r\n", which are turned into a real
        ' CRLF here so that dialogs show line breaks.
        Return Replace(ProcItemDialog.Common.GetText("FineMatchingAnalysisAI", messageIdent), "\r\n", vbCrLf)
    End Function

    ''' <summary>
    ''' targetがパターンにマッチするかを正規表現で不確定な位置の文字列を表す記号"*?"に対応させて判定します。
    ''' </summary>
    ''' <param name="targer">照合元</param>
    ''' <param name="pattern">照合対象</param>
    ''' <returns>一致した場合:True、不一致の場合:False</returns>
    ''' <remarks></remarks>
    Public Function IsMatchPattern(ByVal targer As String, ByVal pattern As String) As Boolean
        ' An empty pattern matches every target and does not reach the pattern search.
        If pattern = "" Then
            Return True
        End If
        Return VariableManager.SearchExpression.IsMatch(targer, pattern)
    End Function

    ''' <summary>
    ''' 与えられた文字列を共通言語片に変換して返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetLanguageString(ByVal srcstring As String) As String
        Return FZ_FormBase.FZ_FormBase.GetLanguageString(srcstring)
    End Function
    ''' <summary>
    ''' パラメータすべて編集可能か調査する
    ''' CU/PUのColumIndex=30,pandaOptionパラメータのvalUnitDataのeditableData項目に「allEditable」が含まれているか
    ''' 戻り値 TRUE:全編集可能 FALSE:編集不可属性が含まれている
    ''' </summary>
    ''' <param name="unitNo">ユニットNo</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsAllEditableParameter(ByVal unitNo As Integer) As Boolean
        Dim ret As Boolean = True
        Dim val As String = ""
        Dim editableData() As String
        ' A return value of 0 means the editableData item was read; any other code is treated as
        ' fully editable.
        If FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "editableData", val) = 0 Then
            editableData = Split(val, ";")

            ' Only the first ";"-separated token is checked, so "allEditable;x" returns True and
            ' "x;allEditable" returns False.
            If editableData(0) = "allEditable" Then
                ret = True
            Else
                ret = False
            End If
        Else
            ret = True
        End If

        Return ret
    End Function

End Module

Public Class FileControl

    ''' <summary>
    ''' fileInfo is expected as "name\bytes\timestamp"; the size is returned in KB rounded up, for
    ''' example 2049 bytes gives 2049/1024 = 2.0009, which becomes 3. The method returns 0 on
    ''' success and -1 on failure.
    ''' </summary>
    Public Shared Function SplitFileInfo(ByVal fileInfo As String, ByRef filename As String, ByRef size As Integer, ByRef timeStamp As String) As Integer
        Try
            Dim tmp() As String = fileInfo.Split("\".ToCharArray)
            filename = tmp(0)
            size = Math.Ceiling(Double.Parse(tmp(1) / 1024))
            timeStamp = tmp(2)
        Catch ex As Exception
            filename = ""
            size = 0
            timeStamp = ""
            Return -1
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' パスの最後に\を付加します
    ''' </summary>
    ''' <param name="path"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function AddYenMark(ByVal path As String) As String
        ' Adds exactly one trailing backslash when it is missing, so "C:\data" becomes "C:\data\"
        ' and "C:\data\" stays as it is. Nothing or "" gives "".
        Dim s As String = path
        If s Is Nothing Then
            Return ""
        End If
        If s.Length < 1 Then
            Return ""
        End If
        If path.Substring(path.Length - 1) <> "\" Then
            s &= "\"
        End If
        Return s
    End Function
    ''' <summary>
    ''' パスの最後の\を削除します
    ''' </summary>
    ''' <param name="path"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function RemoveYenMark(ByVal path As String) As String
        ' Removes only one trailing backslash, so "C:\data\\" becomes "C:\data\". Nothing or ""
        ' gives "".
        Dim s As String = path
        If s Is Nothing Then
            Return ""
        End If
        If s.Length < 1 Then
            Return ""
        End If
        If path.Substring(path.Length - 1) = "\" Then
            s = s.Substring(0, path.Length - 1)
        End If
        Return s
    End Function

    ''' <summary>
    ''' セクションデータ取得関数
    ''' </summary>
    ''' <param name="str1">取得するセクション名</param>
    ''' <param name="str2">取得するキー名</param>
    ''' <param name="def">デフォルト値</param>
    ''' <returns>キーに対応するデータ</returns>
    ''' <remarks></remarks>
    Private Shared Function GetSystemDataStr(ByVal str1 As String, ByVal str2 As String, ByVal def As String) As String
        Dim strdata As String
        strdata = ""
        ' A nonzero status from GetSystemData means the key could not be read, so the caller's
        ' default is returned.
        If FZ_FormBase.FZ_FormBase.GetSystemData(str1, str2, strdata) <> 0 Then
            Return def
        Else
            Try
                Return strdata
            Catch ex As Exception
            End Try
        End If
        Return def
    End Function

    ''' <summary>
    ''' フルパスの取得
    ''' </summary>
    ''' <returns>フルパス</returns>
    ''' <remarks></remarks>
    Public Shared Function GetFullPath(ByVal node As TreeNode, ByVal root As String) As String
        Dim path As String = ""
        Dim targetNode As TreeNode

        ' Every non-null node must have a Tag, because Tag.ToString() is called unconditionally
        ' below.
        If node Is Nothing Then
            Return ""
        End If

        path = node.Text
        targetNode = node

        ' A Tag with ":" as its second character is an absolute drive path, such as "D:\img", and
        ' is returned unchanged.
        If node.Tag.ToString().Length > 1 AndAlso node.Tag.ToString()(1) = ":" Then
            Return node.Tag.ToString()
        ElseIf node.Tag.ToString().Length > 0 AndAlso node.Tag.ToString()(0) = "<" Then
            Return GetAbsolutePathLocal(node.Tag.ToString())
        Else
            ' Otherwise the node texts are joined from the node up to the top-level node and
            ' prefixed with root. For example, root "D:\img" and node "b" under "a" give
            ' "D:\img\a\b".
            While Not targetNode.Parent Is Nothing
                targetNode = targetNode.Parent
                path = targetNode.Text & "\" & path
            End While
            Return root & "\" & path
        End If

    End Function

    Public Shared Function isContain(ByVal strMain As String, ByVal strSub As String) As Boolean
        ' Case-insensitive substring test; an empty strSub always returns True because IndexOf("")
        ' is 0.
        Return strMain.ToLower.IndexOf(strSub.ToLower) >= 0
    End Function

    ''' <summary>
    ''' 新規ノード名が登録可能かチェックする
    ''' </summary>
    ''' <param name="nodes">チェック対象のノードコレクション</param>
    ''' <param name="newNodeName">新規ノード名</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function IsExistNode(ByVal nodes As TreeNodeCollection, ByVal newNodeName As String)
        ' Only the direct children in this collection are compared, with exact case-sensitive
        ' text, and nested nodes are not searched.
        For Each node As TreeNode In nodes
            If node.Text = newNodeName Then
                Return True
            End If
        Next

        Return False
    End Function

    Public Shared Function GetSectionData(ByVal section As String) As List(Of KeyValuePair(Of String, String))
        Dim setting As New List(Of KeyValuePair(Of String, String))
        Dim keys As ArrayList
        Dim vals As ArrayList
        Dim settingFile As String
        settingFile = GetCommonSettingFilePath()
        keys = New ArrayList
        vals = New ArrayList
        Dim dataCount As Integer = 0

        ' On success the keys and values are copied in file order into pairs. If the read fails,
        ' an empty list is returned.
        If GetProfileData(settingFile, section, keys, vals, dataCount) = 0 Then
            For i = 0 To dataCount - 1
                setting.Add(New KeyValuePair(Of String, String)(keys(i).ToString, vals(i).ToString))
            Next
        End If

        Return setting
    End Function

    ''' <summary>
    ''' 指定されたファイルから指定されたcategoryのkeyの値を取得する
    ''' 一つしか取得出来ないため主に「共通設定ファイル」で使われる<BR />
    ''' </summary>
    ''' <param name="file">ファイル名</param>
    ''' <param name="category">カテゴリー名（[]内）</param>
    ''' <param name="key">キー名</param>
    ''' <returns>キーの値が返ります</returns>
    ''' <remarks>
    ''' [movie]
    ''' key = val
    ''' なら
    ''' GetProfileDataFromFile("movie.ini","movie","key")は"val"が返ります
    ''' </remarks>
    Public Shared Function GetProfileDataFromFile(ByVal file As String, ByVal category As String, ByVal key As String) As String
        Dim keyList As New ArrayList
        Dim valList As New ArrayList
        Dim dataCount As Integer = 0

        ' The status is ignored here; a failed read leaves dataCount at 0, so the loop is skipped
        ' and "" is returned.
        GetProfileData(file, category, keyList, valList, dataCount)

        For i = 0 To dataCount - 1
            ' The first matching key wins, so a duplicate key later in the section is never
            ' returned; the comparison is case-sensitive.
            If keyList(i).ToString.CompareTo(key) = 0 Then
                Return valList(i).ToString
            End If
        Next

        Return ""
    End Function

    ''' <summary>
    ''' 共通設定のファイルパスを返します
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetCommonSettingFilePath() As String
        ' Resolves to <iniPath>\CommonData\CommonSetting.ini under the framework's INI folder.
        Dim path = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.iniPath), "CommonData")
        Return System.IO.Path.Combine(path, "CommonSetting.ini")
    End Function

    ''' <summary>
    ''' 指定されたファイルから指定されたcategoryのkey,valを取得する<BR />
    ''' GetSetectionDataとは異なり設定ファイルに依存してパラメータセクション,アクセスセクションどちらのキーでも取得する事ができる<BR />
    ''' </summary>
    ''' <param name="file">ファイル名</param>
    ''' <param name="category">カテゴリー名（[]内）</param>
    ''' <param name="keyList">キー配列</param>
    ''' <param name="valList">パス配列</param>
    ''' <param name="dataCount">設定数</param>
    ''' <returns>取得失敗時AS_ERROR/取得できた時AS_ACCEPT</returns>
    ''' <remarks>
    ''' [CAM]USBDisk=\Program Files\Sample\,5,net
    ''' net = \\192.168.1.11\LocalDisk\D$\
    ''' keyList(0)="USBDisk",valList(0)="\Program Files\Sample\,5,net" それぞれ设定数が上がる
    ''' keyList(1)="net",valList(1)="\\192.168.1.11\LocalDisk\D$\" それぞれ设定数が上がる
    ''' </remarks>
    Public Shared Function GetProfileData(ByVal file As String, ByVal category As String, ByRef keyList As ArrayList, ByRef valList As ArrayList, ByRef dataCount As Integer)

        Dim iniFile As String = ""
        Dim isRemoteOperation As Boolean
        Dim result As Integer = 0

        ' dataCount is cleared first so that callers looping to dataCount - 1 read nothing when
        ' the copy fails.
        dataCount = 0
        isRemoteOperation = (FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1)           '遠隔操作モードか（TRUE）？（FALSE）？

        If isRemoteOperation Then
            ' In remote mode the INI file is not directly readable, so it is fetched into a fresh
            ' temporary file that is always deleted after use.
            iniFile = System.IO.Path.GetTempFileName                                           'ファイル取得
            result = FZ_FormBase.FZ_FormBase.GetFile(file, iniFile)
            If result <> 0 Then
                Call System.IO.File.Delete(iniFile)
                Return -1
            End If
        Else
            iniFile = file
        End If

        ' The status of the framework read is not checked, so after a successful copy the method
        ' returns 0 even if the section was missing.
        FZ_FormBase.FZ_FormBase.GetProfileData(iniFile, category, keyList, valList, dataCount)

        If isRemoteOperation Then
            Call System.IO.File.Delete(iniFile)
        End If

        Return 0
    End Function

    ''' <summary>
    ''' 共通設定ファイルを使用した(ローカル)フルパス/ローカル相対パスのフルパス取得
    ''' </summary>
    ''' <param name="relativePath">フルパス</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetAbsolutePathLocal(ByVal relativePath As String)
        Dim val As String
        Dim commonSetting As String
        Dim m As System.Text.RegularExpressions.Match
        Dim r As System.Text.RegularExpressions.Regex

        val = relativePath
        commonSetting = GetCommonSettingFilePath()

        'クイックアクセスのみ利用し一部REMOTEを使用しているためremote使用はFzPath利用へ
        r = New System.Text.RegularExpressions.Regex("^<(.*?)>", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        m = r.Match(relativePath.Trim)
        If m.Success Then
            Dim key As String = m.Groups(1).Value
            ' RAMDisk and USBDisk are mapped under the framework macro folder instead of being
            ' looked up in the QuickAccess section.
            If key = "RAMDisk" Or key = "USBDisk" Then
                val = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.macroPath), key)
            Else
                val = GetProfileDataFromFile(commonSetting, "QuickAccess", key)
                If String.IsNullOrEmpty(val) Then
                    ' An unknown quick-access key yields "?" and not an empty path, so that the
                    ' caller gets a visibly unresolved value.
                    val = "?"
                Else
                    'USBや追記されているデータが邪魔なので追記されている場合消し飛ばす
                    val = val.Split(","c)(0)
                End If
            End If
        End If

        Return val
    End Function

    ''' <summary>
    ''' 相対パスの取得
    ''' </summary>
    ''' <returns>相対パス</returns>
    ''' <remarks></remarks>
    Public Shared Function GetRelativePath(ByVal node As TreeNode, ByVal root As String) As String
        Dim tmp As String

        'ドライブ指定されてはいないか
        If node.Text.Length > 1 AndAlso node.Text(1) = ":" Then
            Return node.Text
        End If
        'クイックアクセス指定されてはいないか
        If node.Tag.ToString.Length > 0 AndAlso node.Tag.ToString()(0) = "<" Then
            ' A quick-access node returns its "<key>" form unresolved, so the stored path stays
            ' portable and GetAbsolutePathLocal resolves it later.
            Return node.Tag.ToString()
        End If
        'Treeを使った相対パスの作成
        tmp = node.Text
        ' While walking up, the first ancestor that is a drive or a quick-access node becomes the
        ' path base. For example, "a" under "<Data>" gives "<Data>\a".
        While Not node.Parent Is Nothing
            node = node.Parent
            ' ドライブ指定はされていないか
            If node.Text.Length > 1 AndAlso node.Text(1) = ":" Then
                Return AddYenMark(node.Text) & tmp
            End If
            'クイックアクセス指定してはいないか
            If node.Tag.ToString.Length > 0 AndAlso node.Tag.ToString()(0) = "<" Then
                Return AddYenMark(node.Tag.ToString()) & tmp
            End If
            tmp = AddYenMark(node.Text) & tmp
        End While
        ' When no ancestor sets a base, root is the base: root "D:\img" with "a" then "b" gives
        ' "D:\img\a\b".
        Return AddYenMark(root) & tmp
    End Function

End Class
