' Manages the settings of one numbered screen layout, read either from the PANDA_SECTION system
' settings or from an external layout gallery INI file. When a layout's "Layout{n}_Gallery" system
' entry names a file, that file supplies the layout's keys. Otherwise each key is read from system
' data under a per-layout name. Instances load this data once, and the GetLayoutData family reads
' it. The shared methods copy, import, export, reset, delete, create and gallery-link layouts by
' writing system entries or INI files. Every public method reports its outcome as 0 on success or
' a nonzero or -1 code.
Imports System.IO
Imports FZ_FormBase.FZ_FormBase

Public Class LayoutSetting
    Private Const PANDA_SECTION As String = "PanDA"
    Private Const LAYOUT_SECTION As String = "Layout"
    ''' <summary>
    ''' Load outcome codes: NORMAL means data is usable, READY means nothing was loaded yet, and the
    ''' negative values name the step of file validation that failed.
    ''' </summary>
    Enum STATUS_TYPE
        NORMAL = 0
        READY = -1
        ERR_FILE_NOT_FOUND = -2
        ERR_FILE_NO_SECTION_DATA = -3
        ERR_FILE_FORMAT = -4
    End Enum
    ''' <summary>
    ''' keyList and dataList are parallel lists of one INI section's keys and values, filled when a
    ''' gallery file is loaded; index i of one matches index i of the other.
    ''' </summary>
    Private keyList As New ArrayList
    Private dataList As New ArrayList
    ''' <summary>
    ''' Number of key/value pairs read into the lists; the format check requires the final entry to
    ''' be keyCount.
    ''' </summary>
    Private count As Integer

    ''' <summary>
    ''' Stays READY only for the parameterless constructor, because the other constructors overwrite
    ''' it.
    ''' </summary>
    Private _status As STATUS_TYPE = STATUS_TYPE.READY
    Public ReadOnly Property Status() As STATUS_TYPE
        Get
            Return _status
        End Get
    End Property
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Marks the instance NORMAL first, then lets the TargetLayoutNo setter decide where the data
    ''' comes from; the setter changes the status only when a gallery file is configured and fails
    ''' to load or validate.
    ''' </summary>
    Public Sub New(ByVal _layoutNo As Integer)
        _status = STATUS_TYPE.NORMAL
        TargetLayoutNo = _layoutNo
    End Sub
    ''' <summary>
    ''' The file name is kept even if loading fails, but _layoutSettingPath is set only on success,
    ''' so IsSettingFile stays False for a file that did not validate.
    ''' </summary>
    Public Sub New(ByVal _layoutPath As String)
        _layoutSettingFileName = Path.GetFileName(_layoutPath)
        _status = GetProfileLayoutData(_layoutPath, LAYOUT_SECTION, keyList, dataList, count)
        If _status <> STATUS_TYPE.NORMAL Then
            Exit Sub
        End If
        _layoutSettingPath = _layoutPath
    End Sub
    Private Function GetProfileLayoutData(ByVal file As String, ByVal category As String, ByRef keyList As ArrayList, ByRef vallist As ArrayList, ByRef dataCount As Integer) As STATUS_TYPE
        '------------------------------------------------------------------------------
        'iniファイルからカテゴリ内容を読み込み
        '
        'api呼出し結果の文字列配列を返す
        'key を持つ場合　　key  = value
        'key を持たない場合は   value
        '
        '入力 　:file                一般設定ファイル名
        '                        category            カテゴリー　設定セクション
        '戻り値　　リストカウント　keylist    リストの内容　キー
        '                        vallist        リストの内容　値
        'エラー：戻り値が０  　以上はない
        '------------------------------------------------------------------------------
        If 0 = IsExistFile(file) Then
            Return STATUS_TYPE.ERR_FILE_NOT_FOUND
        End If
        ' Reads every key and value of the Layout section into keyList and dataList; a nonzero
        ' result or an empty section is treated as missing section data.
        Dim ret As Integer = FZ_CustomControl.SharedClass.GetProfileData(file, LAYOUT_SECTION, keyList, dataList, count)
        If ret <> 0 Or count = 0 Then
            Return STATUS_TYPE.ERR_FILE_NO_SECTION_DATA
        End If
        ' A valid layout file must contain a keyCount entry, and it must come last.
        Dim keyIndex As Integer = keyList.IndexOf("keyCount")
        If keyIndex < 0 Then
            Return STATUS_TYPE.ERR_FILE_FORMAT
        End If
        ' keyCount must be the final key read; for example, with Layout_Gallery,
        ' Layout_Coexistence and keyCount, count is 3 and keyCount must sit at index 2.
        If keyIndex <> count - 1 Then
            Return STATUS_TYPE.ERR_FILE_FORMAT
        End If
        ' The stored keyCount value must equal the number of keys before it, 2 in the example
        ' above, which is the value SaveLayoutSettingData writes.
        If dataList(keyIndex) <> count - 1 Then
            Return STATUS_TYPE.ERR_FILE_FORMAT
        End If

        Return STATUS_TYPE.NORMAL
    End Function
    Private _targetLayoutNo As Integer
    ''' <summary>
    ''' Setting the layout number reloads the instance: it clears the previous file name and path,
    ''' then looks up whether this layout is backed by a gallery file.
    ''' </summary>
    Public Property TargetLayoutNo() As Integer
        Get
            Return _targetLayoutNo
        End Get
        Set(ByVal Value As Integer)
            _targetLayoutNo = Value
            _layoutSettingFileName = ""
            _layoutSettingPath = ""

            '-----pandaに設定されたレイアウト保持ファイルを調べる-----
            Dim pandaLayoutSetting As String = ""
            ' The system key is built from the number, e.g. layout 3 reads "Layout3_Gallery"; an
            ' empty or blank value means the layout lives in system data.
            pandaLayoutSetting = GetSystemDataStr(PANDA_SECTION, LAYOUT_SECTION + Me._targetLayoutNo.ToString + "_Gallery", "")
            If Not String.IsNullOrEmpty(pandaLayoutSetting.Trim) Then
                _layoutSettingFileName = pandaLayoutSetting
                Dim layoutPath As String
                ' A gallery name that contains a backslash is resolved under the fixed package
                ' subfolder; a plain file name is resolved under the LayoutGallery folder.
                ' SetLayoutGallery applies the same rule.
                If _layoutSettingFileName.IndexOf("\") > -1 Then
                    layoutPath = Path.Combine(Path.Combine(GetFzPath(FzPathKind.PathMedPackage), "MED-Package.{20D04FE0-3AEA-1069-A2D8-08002B30309D}"), _layoutSettingFileName)
                Else
                    layoutPath = Path.Combine(Path.Combine(GetFzPath(FzPathKind.PathMedPackage), "LayoutGallery"), _layoutSettingFileName)
                End If
                _status = GetProfileLayoutData(layoutPath, LAYOUT_SECTION, keyList, dataList, count)
                If _status <> STATUS_TYPE.NORMAL Then
                    Exit Property
                End If
                ' A gallery file may not itself point at another gallery, so a file that holds a
                ' Layout_Gallery key is rejected as a format error.
                If keyList.Contains("Layout_Gallery") Then
                    _status = STATUS_TYPE.ERR_FILE_FORMAT
                    Exit Property
                End If
                ' The path is stored only after every check has passed, and this is what switches
                ' GetLayoutData to read from the loaded lists.
                _layoutSettingPath = layoutPath

            End If
        End Set
    End Property
    ''' <summary>
    ''' True when data comes from a loaded gallery or layout file rather than from system data.
    ''' </summary>
    Private ReadOnly Property IsSettingFile() As Boolean
        Get
            Return Not String.IsNullOrEmpty(_layoutSettingPath)
        End Get
    End Property
    Private _layoutSettingFileName As String
    Public ReadOnly Property LayoutSettingFileName() As String
        Get
            Return _layoutSettingFileName
        End Get
    End Property
    Private _layoutSettingPath As String
    Public ReadOnly Property LayoutSettingPath() As String
        Get
            Return _layoutSettingPath
        End Get
    End Property
    ''' <summary>
    ''' Returns 0 and fills strData when the key is found. In the file branch a missing key returns
    ''' -1 and leaves strData untouched; any exception also yields -1.
    ''' </summary>
    Public Function GetLayoutData(ByVal strKey As String, ByRef strData As String) As Integer
        Dim ret As Integer = -1
        Try
            If Not IsSettingFile Then
                ' Maps a file-style key to the per-layout system key by inserting the layout
                ' number before each underscore, e.g. for layout 3 "Layout_runout" becomes
                ' "Layout3_runout" and "LayoutSetting_5" becomes "LayoutSetting3_5".
                strKey = strKey.Replace("_", TargetLayoutNo.ToString + "_")
                ret = GetSystemData(PANDA_SECTION, strKey, strData)

            Else
                ' The lookup is an exact, case-sensitive match against the keys read from the
                ' file.
                Dim iKey As Integer = keyList.IndexOf(strKey)
                If iKey < 0 Then
                    ret = -1
                Else
                    strData = dataList(iKey)
                    ret = 0
                End If
            End If
        Catch
            ret = -1
        End Try
        Return ret
    End Function
    ''' <summary>
    ''' Falls back to def both when the key is missing and when its text is not a valid integer.
    ''' </summary>
    Public Function GetLayoutDataInt(ByVal strKey As String, ByVal def As Integer) As Integer
        Dim strData As String = ""
        If GetLayoutData(strKey, strData) = 0 Then
            Try
                Return Integer.Parse(strData)
            Catch
            End Try
        End If
        Return def
    End Function
    ''' <summary>
    ''' Boolean.Parse accepts only "True" or "False" in any letter case, so other text such as "1"
    ''' returns def.
    ''' </summary>
    Public Function GetLayoutDataBool(ByVal strKey As String, ByVal def As Boolean) As Boolean
        Dim strData As String = ""
        If GetLayoutData(strKey, strData) = 0 Then
            Try
                Return Boolean.Parse(strData)
            Catch
            End Try
        End If
        Return def
    End Function
    Public Function GetLayoutDataStr(ByVal strKey As String, ByVal def As String) As String
        Dim strData As String = ""
        If GetLayoutData(strKey, strData) = 0 Then
            Try
                Return strData
            Catch
            End Try
        End If
        Return def
    End Function
    ''' <summary>
    ''' Copies layout LayoutNo_From to LayoutNo_To. A gallery-backed source copies only the gallery
    ''' link; otherwise every value is copied into the destination's system entries. Returns -1 on
    ''' rejection or exception, otherwise the OR of all write results.
    ''' </summary>
    Public Shared Function CopyLayoutSettingData(ByVal LayoutNo_From As Integer, ByVal LayoutNo_To As Integer) As Integer
        Dim strData As String = ""
        Dim ret As Integer = 0
        Try
            Dim plsFrom As New LayoutSetting(LayoutNo_From)
            Dim plsTo As New LayoutSetting(LayoutNo_To)
            If plsFrom.Status <> STATUS_TYPE.NORMAL Then
                Return -1
            End If
            ' A destination in use, meaning Layout_State is 1, must agree with the source on
            ' whether Layout_Type is -3. For example, a source of type 0 cannot overwrite an
            ' in-use destination of type -3, and the reverse is also refused. An unused
            ' destination accepts either.
            If plsFrom.GetLayoutDataInt("Layout_Type", 0) <> -3 Then
                If plsTo.GetLayoutDataInt("Layout_State", 0) = 1 AndAlso _
                    plsTo.GetLayoutDataInt("Layout_Type", 0) = -3 Then
                    Return -1
                End If
            End If
            If plsFrom.GetLayoutDataInt("Layout_Type", 0) = -3 Then
                If plsTo.GetLayoutDataInt("Layout_State", 0) = 1 AndAlso _
                    plsTo.GetLayoutDataInt("Layout_Type", 0) <> -3 Then
                    Return -1
                End If
            End If
            ' Linking to the same gallery file name reruns the type check inside SetLayoutGallery.
            If plsFrom.IsSettingFile Then
                ret = ret Or SetLayoutGallery(LayoutNo_To, plsFrom.LayoutSettingFileName)
            Else
                ' The destination's gallery link is cleared first, so the destination reads the
                ' system values written below instead of an old gallery file.
                ret = ret Or ClearLayoutGallery(LayoutNo_To)
                strData = ""
                plsFrom.GetLayoutData("Layout_runout", strData)
                ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_runout", strData)

                strData = ""
                plsFrom.GetLayoutData("Layout_output", strData)
                ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_output", strData)

                strData = ""
                plsFrom.GetLayoutData("Layout_power", strData)
                ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_power", strData)

                strData = ""
                plsFrom.GetLayoutData("Layout_WindowSetting", strData)
                ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_WindowSetting", strData)

                strData = ""
                plsFrom.GetLayoutData("Layout_Title", strData)
                ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_Title", strData)

                strData = ""
                plsFrom.GetLayoutData("Layout_ClientSetting", strData)
                ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_ClientSetting", strData)

                strData = ""
                plsFrom.GetLayoutData("Layout_Program", strData)
                ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_Program", strData)

                strData = ""
                plsFrom.GetLayoutData("Layout_State", strData)
                ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_State", strData)

                strData = ""
                ' Unlike a file import, a copy also carries Layout_State and Layout_Type to the
                ' destination.
                plsFrom.GetLayoutData("Layout_Type", strData)
                ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_Type", strData)

                Dim i As Integer
                ' Copies numbered entries 0, 1, 2 … until the first index the source does not
                ' have, leaving i at that index, or at 100 if all 100 exist.
                For i = 0 To 99
                    strData = ""
                    If 0 <> plsFrom.GetLayoutData("LayoutSetting_" & i, strData) Then
                        Exit For
                    End If
                    ret = ret Or SetSystemData(PANDA_SECTION, "LayoutSetting" & LayoutNo_To & "_" & i, strData)
                Next
                Dim w As String = ""
                Dim m As Integer
                ' Clears destination entries left over from a longer earlier layout, from index i
                ' upward, and stops at the first one that reads empty. For example, if the source
                ' has 3 entries and the destination had 5, indices 3 and 4 are blanked. When i is
                ' 100 the loop does not run.
                For m = i To 99
                    GetSystemData(PANDA_SECTION, "LayoutSetting" & LayoutNo_To & "_" & m, w)
                    If String.IsNullOrEmpty(w) Then
                        Exit For
                    End If
                    ret = ret Or SetSystemData(PANDA_SECTION, "LayoutSetting" & LayoutNo_To & "_" & m, "")
                Next
            End If
            Return ret
        Catch ex As Exception
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Imports a layout file into layout LayoutNo_To. The file must validate as a layout file, and
    ''' its Layout_Coexistence flag must match the target slot. The file then supplies either a
    ''' gallery link or the full set of values.
    ''' </summary>
    Public Shared Function LoadLayoutSettingData(ByVal LayoutFile_From As String, ByVal LayoutNo_To As Integer) As Integer
        Dim strData As String = ""
        Dim ret As Integer = 0
        Try
            Dim plsFrom As New LayoutSetting(LayoutFile_From)
            If plsFrom.Status <> STATUS_TYPE.NORMAL Then
                Return -1
            End If
            Dim plsTo_Coexistence As Integer = plsFrom.GetLayoutDataInt("Layout_Coexistence", 0)
            ' Layout 8 accepts only files whose Layout_Coexistence is 1, and every other layout
            ' rejects them. SaveLayoutSettingData writes 1 only when exporting layout 8, so such a
            ' file loads back only into layout 8.
            If LayoutNo_To = 8 Then
                If plsTo_Coexistence <> 1 Then
                    Return -1
                End If
            Else
                If plsTo_Coexistence = 1 Then
                    Return -1
                End If
            End If
            strData = ""
            ' A file exported from a gallery-backed layout carries only Layout_Gallery; an empty
            ' value means the file holds the layout values directly.
            plsFrom.GetLayoutData("Layout_Gallery", strData)
            If String.IsNullOrEmpty(strData) Then
                ' Layout_State and Layout_Type are not written here, so the target keeps its
                ' current state and type.
                ret = ret Or ClearLayoutGallery(LayoutNo_To)
                strData = ""
                plsFrom.GetLayoutData("Layout_runout", strData)
                ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_runout", strData)

                strData = ""
                plsFrom.GetLayoutData("Layout_output", strData)
                ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_output", strData)

                strData = ""
                plsFrom.GetLayoutData("Layout_power", strData)
                ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_power", strData)

                strData = ""
                plsFrom.GetLayoutData("Layout_WindowSetting", strData)
                ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_WindowSetting", strData)

                strData = ""
                plsFrom.GetLayoutData("Layout_Title", strData)
                ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_Title", strData)

                strData = ""
                plsFrom.GetLayoutData("Layout_ClientSetting", strData)
                ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_ClientSetting", strData)

                strData = ""
                plsFrom.GetLayoutData("Layout_Program", strData)
                ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_Program", strData)

                Dim i As Integer
                For i = 0 To 99
                    strData = ""
                    If 0 <> plsFrom.GetLayoutData("LayoutSetting_" & i, strData) Then
                        Exit For
                    End If
                    ret = ret Or SetSystemData(PANDA_SECTION, "LayoutSetting" & LayoutNo_To & "_" & i, strData)
                Next
                Dim w As String = ""
                Dim m As Integer
                For m = i To 99
                    w = ""
                    GetSystemData(PANDA_SECTION, "LayoutSetting" & LayoutNo_To & "_" & m, w)
                    If String.IsNullOrEmpty(w) Then
                        Exit For
                    End If
                    ret = ret Or SetSystemData(PANDA_SECTION, "LayoutSetting" & LayoutNo_To & "_" & m, "")
                Next
            Else
                ' The gallery name stored in the file is linked to the target, subject to the
                ' Layout_Type -3 match in SetLayoutGallery.
                ret = ret Or SetLayoutGallery(LayoutNo_To, strData)
            End If
            Return ret
        Catch ex As Exception
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Exports layout LayoutNo_From to an INI file whose last key is keyCount, in the format
    ''' GetProfileLayoutData validates. During remote operation it writes to a local temporary file
    ''' and transfers it with GetFile and PutFile.
    ''' </summary>
    Public Shared Function SaveLayoutSettingData(ByVal LayoutNo_From As Integer, ByVal LayoutFile_To As String) As Integer
        Dim strData As String = ""

        Dim IsRemoteOperation As Boolean = (FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() <> 0)        'リモート操作中かどうか

        ' An existing target file is removed first so that keys from an earlier export cannot
        ' survive into the new file.
        If IsExistFile(LayoutFile_To) Then
            If RemoveFile(LayoutFile_To) Then
                Return -1
            End If
        End If
        Dim lsFrom As New LayoutSetting(LayoutNo_From)
        If lsFrom.Status <> STATUS_TYPE.NORMAL Then
            Return -1
        End If
        Dim keyCount As Integer = 0
        Dim prolayoutfile As String = LayoutFile_To
        Dim ret As Integer = 0
        ' GetTempFileName creates the temporary file on disk; the Finally block deletes it.
        If IsRemoteOperation Then               'リモート操作中の場合
            prolayoutfile = System.IO.Path.GetTempFileName()            'テンポラリ名を取得
        End If
        Try
            ' When the target still exists on the server, its content is fetched into the
            ' temporary file before the keys are written.
            If IsRemoteOperation Then              'リモート操作中の場合
                If IsExistFile(LayoutFile_To) Then
                    ret = FZ_FormBase.FZ_FormBase.GetFile(LayoutFile_To, prolayoutfile)             'サーバー側からテンポラリにファイルを取得する
                End If
            End If
            If ret = 0 Then
                ' A gallery-backed layout exports only its gallery file name and coexistence flag,
                ' not the values inside the gallery.
                If lsFrom.IsSettingFile Then
                    ret = SetProfileData(prolayoutfile, LAYOUT_SECTION, "Layout_Gallery", lsFrom.LayoutSettingFileName)
                    ' A gallery-backed layout saves Layout_Gallery and Layout_Coexistence, so keyCount is 2.
                    keyCount += 1
                    If LayoutNo_From = 8 Then
                        ret = ret Or SetProfileData(prolayoutfile, LAYOUT_SECTION, "Layout_Coexistence", "1")
                    Else
                        ret = ret Or SetProfileData(prolayoutfile, LAYOUT_SECTION, "Layout_Coexistence", "0")
                    End If
                    keyCount += 1
                Else
                    strData = ""
                    lsFrom.GetLayoutData("Layout_runout", strData)
                    ret = ret Or SetProfileData(prolayoutfile, LAYOUT_SECTION, "Layout_runout", strData)
                    keyCount += 1

                    strData = ""
                    lsFrom.GetLayoutData("Layout_output", strData)
                    ret = ret Or SetProfileData(prolayoutfile, LAYOUT_SECTION, "Layout_output", strData)
                    keyCount += 1

                    strData = ""
                    lsFrom.GetLayoutData("Layout_power", strData)
                    ret = ret Or SetProfileData(prolayoutfile, LAYOUT_SECTION, "Layout_power", strData)
                    keyCount += 1

                    strData = ""
                    lsFrom.GetLayoutData("Layout_WindowSetting", strData)
                    ret = ret Or SetProfileData(prolayoutfile, LAYOUT_SECTION, "Layout_WindowSetting", strData)
                    keyCount += 1

                    strData = ""
                    lsFrom.GetLayoutData("Layout_Title", strData)
                    ret = ret Or SetProfileData(prolayoutfile, LAYOUT_SECTION, "Layout_Title", strData)
                    keyCount += 1

                    strData = ""
                    lsFrom.GetLayoutData("Layout_ClientSetting", strData)
                    ret = ret Or SetProfileData(prolayoutfile, LAYOUT_SECTION, "Layout_ClientSetting", strData)
                    keyCount += 1

                    strData = ""
                    lsFrom.GetLayoutData("Layout_Program", strData)
                    ret = ret Or SetProfileData(prolayoutfile, LAYOUT_SECTION, "Layout_Program", strData)
                    keyCount += 1

                    ' Each numbered entry adds one key. For example, 3 entries give 7 fixed keys,
                    ' 3 numbered keys and Layout_Coexistence, so keyCount is 11 and the file holds
                    ' 12 keys.
                    For i As Integer = 0 To 99
                        strData = ""
                        If 0 <> lsFrom.GetLayoutData("LayoutSetting_" & i, strData) Then
                            Exit For
                        End If
                        ret = ret Or SetProfileData(prolayoutfile, LAYOUT_SECTION, "LayoutSetting_" & i, strData)
                        keyCount += 1
                    Next
                    ' Layout 8 is the only source that produces files with coexistence 1;
                    ' LoadLayoutSettingData relies on this pairing.
                    If LayoutNo_From = 8 Then
                        '動画設定を並行・分離のどちらに指定する
                        ret = ret Or SetProfileData(prolayoutfile, LAYOUT_SECTION, "Layout_Coexistence", "1")
                        keyCount += 1
                    Else
                        '動画設定を並行・分離のどちらに指定する
                        ret = ret Or SetProfileData(prolayoutfile, LAYOUT_SECTION, "Layout_Coexistence", "0")
                        keyCount += 1
                    End If
                End If
            End If
            ' keyCount is written only when every earlier write succeeded, so a partly written
            ' file lacks it and later fails the format check instead of loading incomplete data.
            If ret = 0 Then
                ret = ret Or SetProfileData(prolayoutfile, LAYOUT_SECTION, "keyCount", keyCount)
            End If
            ' The upload happens only after a complete local write; any failure leaves the server
            ' file as it was after the earlier step.
            If IsRemoteOperation AndAlso ret = 0 Then
                ret = FZ_FormBase.FZ_FormBase.PutFile(prolayoutfile, LayoutFile_To)
            End If
            Return ret
        Catch ex As Exception
            Return -1
        Finally
            ' Runs on success, failure and exception, so the temporary file never outlives the
            ' call in remote mode.
            If IsRemoteOperation AndAlso System.IO.File.Exists(prolayoutfile) Then
                System.IO.File.Delete(prolayoutfile)
            End If
        End Try
    End Function
    ''' <summary>
    ''' Resets a layout's content while keeping its Layout_State and Layout_Type, and leaves its
    ''' WindowSetting and ClientSetting entries as they are.
    ''' </summary>
    Public Shared Function ClearLayoutSettingData(ByVal layoutNo As Integer) As Integer
        ' The gallery link is cleared first, so the instance created below reads Layout_Type from
        ' system data rather than from the old gallery file.
        Dim ret As Integer = ClearLayoutGallery(layoutNo)

        Dim strData As String = ""
        Dim i As Integer
        ' Blanks numbered entries from index 0 until the first one that reads empty, up to 100
        ' entries.
        For i = 0 To 99
            GetSystemData(PANDA_SECTION, "LayoutSetting" + layoutNo.ToString + "_" + i.ToString, strData)
            If String.IsNullOrEmpty(strData) Then
                Exit For
            End If
            ret = ret Or SetSystemData(PANDA_SECTION, "LayoutSetting" + layoutNo.ToString + "_" + i.ToString, "")
        Next
        Dim lset As New LayoutSetting(layoutNo)
        ' A Layout_Type of -2 resets runout and output to 1 and 1; any other type resets them to 0
        ' and 2.
        If lset.GetLayoutDataInt("Layout_Type", 0) = -2 Then
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_runout", 1)
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_output", 1)
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_power", 0)
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Title", "")
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Program", "")
        Else
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_runout", 0)
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_output", 2)
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_power", 0)
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Title", "")
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Program", "")
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Removes a layout entirely. It clears the gallery link and numbered entries, resets the
    ''' defaults according to LayoutProperty(layoutNo).Type, and finally marks the layout unused
    ''' with State 0 and Type 0.
    ''' </summary>
    Public Shared Function DeleteLayoutSettingData(ByVal layoutNo As Integer) As Integer
        Dim ret As Integer = ClearLayoutGallery(layoutNo)

        Dim strData As String = ""
        Dim i As Integer
        For i = 0 To 99
            GetSystemData(PANDA_SECTION, "LayoutSetting" + layoutNo.ToString + "_" + i.ToString, strData)
            If String.IsNullOrEmpty(strData) Then
                Exit For
            End If
            ret = ret Or SetSystemData(PANDA_SECTION, "LayoutSetting" + layoutNo.ToString + "_" + i.ToString, "")
        Next
        If LayoutProperty(layoutNo).Type = LayoutType.Run Then
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_runout", 1)
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_output", 1)
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_power", 0)
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Title", "")
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Program", "")
        Else
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_runout", 0)
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_output", 2)
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_power", 0)
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Title", "")
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Program", "")
        End If
        'レイアウト利用の有無を指定する
        ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_State", 0)
        ' Type is zeroed along with State, so a later lookup no longer sees the old type.
        ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Type", 0)
        Return ret
    End Function

    ''' <summary>
    ''' Creates a fresh layout of the given type. It uses the same clearing and default steps as
    ''' DeleteLayoutSettingData, but the defaults depend on the layoutType argument rather than the
    ''' stored type.
    ''' </summary>
    Public Shared Function AddLayoutSettingData(ByVal layoutNo As Integer, ByVal layoutType As LayoutType) As Integer
        Dim ret As Integer = ClearLayoutGallery(layoutNo)

        Dim strData As String = ""
        Dim i As Integer
        For i = 0 To 99
            GetSystemData(PANDA_SECTION, "LayoutSetting" + layoutNo.ToString + "_" + i.ToString, strData)
            If String.IsNullOrEmpty(strData) Then
                Exit For
            End If
            ret = ret Or SetSystemData(PANDA_SECTION, "LayoutSetting" + layoutNo.ToString + "_" + i.ToString, "")
        Next
        If layoutType = LayoutType.Run Then
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_runout", 1)
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_output", 1)
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_power", 0)
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Title", "")
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Program", "")
        Else
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_runout", 0)
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_output", 2)
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_power", 0)
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Title", "")
            ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Program", "")
        End If
        'レイアウト利用の有無を指定する
        ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_State", 1)
        ' The enum's numeric value is stored, so Layout_Type holds the same integer that
        ' CInt(layoutType) produces.
        ret = ret Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Type", CInt(layoutType))
        Return ret
    End Function
    ''' <summary>
    ''' Links a layout to a gallery file after checking that the file loads as a valid layout file.
    ''' The file and the layout's current type must agree on whether Layout_Type is -3. Only the
    ''' given name, not the resolved path, is stored.
    ''' </summary>
    Public Shared Function SetLayoutGallery(ByVal layoutNo As Integer, ByVal layoutGalleryFile As String) As Integer
        Dim pf As String
        If layoutGalleryFile.IndexOf("\") > -1 Then
            pf = Path.Combine(Path.Combine(GetFzPath(FzPathKind.PathMedPackage), "MED-Package.{20D04FE0-3AEA-1069-A2D8-08002B30309D}"), layoutGalleryFile)
        Else
            pf = Path.Combine(Path.Combine(GetFzPath(FzPathKind.PathMedPackage), "LayoutGallery"), layoutGalleryFile)
        End If
        ' The target layout is opened with its current settings, so a layout already linked to a
        ' gallery reports that gallery's Layout_Type.
        Dim ls As New LayoutSetting(pf)
        Dim lset As New LayoutSetting(layoutNo)
        If ls.Status <> STATUS_TYPE.NORMAL Then
            Return -1
        End If
        ' Unlike CopyLayoutSettingData, this check ignores Layout_State, so a mismatch is refused
        ' even for an unused layout.
        If ls.GetLayoutDataInt("Layout_Type", 0) <> -3 Then
            If lset.GetLayoutDataInt("Layout_Type", 0) = -3 Then
                Return -1
            End If
        End If
        If ls.GetLayoutDataInt("Layout_Type", 0) = -3 Then
            If lset.GetLayoutDataInt("Layout_Type", 0) <> -3 Then
                Return -1
            End If
        End If
        ' Returns SetSystemData's result, so 0 means the link was written.
        Return SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Gallery", layoutGalleryFile)
    End Function
    ''' <summary>
    ''' An empty gallery entry makes later LayoutSetting instances for this number read their values
    ''' from system data.
    ''' </summary>
    Public Shared Function ClearLayoutGallery(ByVal layoutNo As Integer) As Integer
        Return SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Gallery", "")
    End Function
End Class
