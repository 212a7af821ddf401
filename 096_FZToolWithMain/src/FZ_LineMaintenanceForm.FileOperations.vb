' Copies, verifies, deletes and backs up setting-data files for the line maintenance form, working
' out where each data item is stored from its XML info and from destination directories that
' contain placeholders. Deletes either run at once after a confirmation dialog or are queued in
' OperationIdents and OperationInfos alongside pastes. ExcuteDateOperation later replays that
' queue in order, then removes the backup folder and resets the selection and both trees.
' Scene-group items are handled separately: their storage folders and numbers come from an
' FZ-Configuration.ini, and their files can live in both a MEM location and a normal destination.
' Every copy is checked by comparing source and destination sizes. MemorySizeCheck sets
' backupFolder, which GetBackupFolder and ExcuteDateOperation read.
Partial Public Class FZ_LineMaintenanceForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'XML用



    'ID

    ' 置き換え文字列

    'エラーメッセージ要素

#Region "関数"

    ''' <summary>
    ''' シーングループデータのファイルコピー処理
    ''' </summary>
    ''' <param name="scgPathMemSrc"></param>
    ''' <param name="srcPath"></param>
    ''' <param name="scgPathMemDest"></param>
    ''' <param name="destPath"></param>
    ''' <param name="scgNoDest"></param>
    ''' <returns>0:処理成功 0以外:処理失敗</returns>
    ''' <remarks></remarks>
    Private Function scgFilesCopy(ByVal scgPathMemSrc As String, ByVal srcPath As String, ByVal scgPathMemDest As String, ByVal destPath As String, ByVal scgNoDest As Integer) As Integer
        Dim usedGroup As Boolean                    ' 使用済みグループの場合はTrue
        Dim fileName As String                      ' ファイル名（パスを除く）
        Dim fileList() As String                    ' コピー元ファイルパス一覧
        Dim fileListMem() As String                 ' コピー元MEMファイルパス一覧
        Dim scgNo As Integer                        ' シーングループ番号
        Dim scgId As String                         ' シーングループID
        Dim drv As String                           ' MEM保存パス(ドライブ部分)
        Dim drvMem As String                        ' コピー元MEMパス(ドライブ部分)
        Dim pathChk As Integer                      ' MEM保存パス存在チェック結果
        Dim pathChkMem As Integer                   ' コピー元MEMパス存在チェック結果
        Dim scgCnt As Integer                       ' シーングループ存在数
        Dim i As Integer                            ' カウンタ
        Dim k As Integer                            ' カウンタ

        ' GetFileList entries are split on backslash later in this file. Field 0 is used as the
        ' file name and, in CheckSaveDataSize, field 1 as the size, so only the bare .scg names of
        ' each folder are used here.
        FZ_FormBase.FZ_FormBase.GetFileList(scgPathMemSrc & "\*.scg", 15, fileListMem)
        FZ_FormBase.FZ_FormBase.GetFileList(srcPath & "\*.scg", 15, fileList)
        fileName = ""
        scgId = ""
        scgNo = 0

        ' The drive part is everything before the first backslash, and ScgPathCheck uses it to
        ' tell whether the medium is present before it creates the folder. An empty destPath gives
        ' an empty drive part.
        drv = scgPathMemDest.Split("\"c)(0)
        drvMem = destPath.Split("\"c)(0)
        usedGroup = False
        scgCnt = 0
        pathChk = ScgPathCheck(drv, scgPathMemDest)
        pathChkMem = ScgPathCheck(drvMem, destPath)

        'いずれかが「USBメモリが装着されていない」場合
        If pathChk = ERR_STORAGE Or pathChkMem = ERR_STORAGE Then
            scgCnt = -6
        End If

        '[0]ファイルコピー処理（コピー元MEM→コピー先MEMorコピー先）
        For i = 0 To fileListMem.Length - 1
            '[1]ファイル名取得
            fileName = fileListMem(i).Split("\"c)(0)
            '[2]シーングループ番号取得
            scgId = fileName.Split("."c)(0)
            ' The number is whatever follows the ID_SCG prefix in the base name, so the prefix
            ' followed by 12 and .scg yields 12. A name without a numeric tail makes
            ' Convert.ToInt32 throw.
            scgNo = Convert.ToInt32(scgId.Remove(0, ID_SCG.Length))

            '[3]シーングループ番号チェック
            If scgNo < scgNoDest Or destPath = "" Then

                'コピー先が[MEM]である場合
                If pathChk = 0 Then
                    'コピー
                    FZ_FormBase.FZ_FormBase.CopyFile(scgPathMemSrc & "\" & fileName, scgPathMemDest & "\" & fileName)
                    'コピー結果確認
                    If CheckSaveDataSize(scgPathMemSrc & "\" & fileName, scgPathMemDest & "\" & fileName) <> 0 Then
                        Return -1
                    Else
                        Continue For
                    End If

                    'コピー先が[USBメモリが装着されていない]場合
                Else
                    ' pathChk is nonzero here: either ERR_STORAGE, or -1 when the folder could not
                    ' be created. Both stop this pass and turn the result into -6, but the second
                    ' pass still runs.
                    usedGroup = True
                    Exit For
                End If

                'シーングループ番号が重複する場合
            Else
                'コピー先が[USBメモリが装着されていない]以外の場合
                If pathChkMem = 0 Then
                    'コピー
                    FZ_FormBase.FZ_FormBase.CopyFile(scgPathMemSrc & "\" & fileName, destPath & "\" & fileName)
                    'コピー結果確認
                    If CheckSaveDataSize(scgPathMemSrc & "\" & fileName, destPath & "\" & fileName) <> 0 Then
                        Return -1
                    End If

                    'コピー先が[USBメモリが装着されていない]場合
                Else
                    usedGroup = True
                    Exit For
                End If
            End If
        Next

        '[0]ファイルコピー処理（コピー元→コピー先）
        For k = 0 To fileList.Length - 1
            '[1]ファイル名取得
            fileName = fileList(k).Split("\"c)(0)
            '[2]シーングループID取得
            scgId = fileName.Split("."c)(0)
            scgNo = Convert.ToInt32(scgId.Remove(0, ID_SCG.Length))
            '[3]シーングループ番号チェック
            If scgNo < scgNoDest Or destPath = "" Then

                'コピー先が[MEM]である場合
                If pathChk = 0 Then
                    'コピー
                    FZ_FormBase.FZ_FormBase.CopyFile(srcPath & "\" & fileName, scgPathMemDest & "\" & fileName)
                    'コピー結果確認
                    If CheckSaveDataSize(srcPath & "\" & fileName, scgPathMemDest & "\" & fileName) <> 0 Then
                        Return -1
                    Else
                        Continue For
                    End If

                    'コピー先が[USBメモリが装着されていない]場合
                Else
                    usedGroup = True
                    Exit For
                End If

                'シーングループ番号が重複する場合
            Else
                'コピー先が[USBメモリが装着されていない]で無い場合
                If pathChkMem = 0 Then
                    'コピー
                    FZ_FormBase.FZ_FormBase.CopyFile(srcPath & "\" & fileName, destPath & "\" & fileName)
                    'コピー結果確認
                    If CheckSaveDataSize(srcPath & "\" & fileName, destPath & "\" & fileName) <> 0 Then
                        Return -1
                    End If

                    'コピー先が[USBメモリが装着されていない]場合
                Else
                    usedGroup = True
                    Exit For
                End If
            End If
        Next
        ' A -6 from an unavailable destination takes precedence over scgCnt, which is itself
        ' either 0 or -6.
        If usedGroup Then
            Return -6
        Else
            Return scgCnt
        End If

    End Function

    ''' <summary>
    ''' パスの存在をチェック
    ''' </summary>
    ''' <param name="drive">ドライブ名</param>
    ''' <param name="folder">フォルダパス</param>
    ''' <returns>0:処理成功 0以外:処理失敗</returns>
    ''' <remarks></remarks>
    Private Function ScgPathCheck(ByVal drive As String, ByRef folder As String) As Integer
        ' IsExistDirectory is read as nonzero for present and zero for absent. When the drive is
        ' present, the folder is created on demand and checked again, so a failed create returns
        ' -1.
        If FZ_FormBase.FZ_FormBase.IsExistDirectory(drive) <> 0 Then
            '存在しないフォルダは作成
            If FZ_FormBase.FZ_FormBase.IsExistDirectory(folder) = 0 Then
                FZ_FormBase.FZ_FormBase.CreateDirectory((folder))
                If FZ_FormBase.FZ_FormBase.IsExistDirectory(folder) = 0 Then
                    Return -1        'フォルダの作成に失敗した場合
                End If
            End If
            Return 0                 'パスに対象ファイル、ディレクトリいずれも存在する場合
        Else
            ' [USBメモリが装着されていない]選択時
            If folder <> "" Then
                Return ERR_STORAGE             '[USBメモリが装着されていない]以外、かつMEMディレクトリが存在しない場合
            End If
            Return 0                 '[USBメモリが装着されていない]選択時
        End If
    End Function

    ''' <summary>
    ''' フォルダーコピー処理
    ''' </summary>
    ''' <param name="srcPath">コピー元パス</param>
    ''' <param name="dstPath">コピー先パス</param>
    ''' <param name="folderName">フォルダ名</param>
    ''' <returns>0:処理成功 0以外:処理失敗</returns>
    ''' <remarks></remarks>
    Private Function SaveFolderFiles(ByVal srcPath As String, ByVal dstPath As String, ByVal folderName As String) As Integer
        '[0]コピー元フォルダが存在しない場合
        If FZ_FormBase.FZ_FormBase.IsExistDirectory(srcPath & "\" & folderName) = 0 Then
            Return 0
        End If
        '[1]コピー先フォルダが存在しない場合
        If FZ_FormBase.FZ_FormBase.IsExistDirectory(dstPath & "\" & folderName) = 0 Then
            '[→]フォルダの作成
            If FZ_FormBase.FZ_FormBase.CreateDirectory((dstPath & "\" & folderName)) <> 0 Then
                Return -1
            End If
        End If

        '[2]コピー処理
        If CommonFilesCopy(srcPath & "\" & folderName, dstPath & "\" & folderName, "*.*") <> 0 Then
            Return -1
        End If

        Return 0
    End Function

    ''' <summary>
    ''' ファイルコピー処理
    ''' </summary>
    ''' <param name="srcPath">コピー元パス</param>
    ''' <param name="dstPath">コピー先パス</param>
    ''' <param name="copyFile">ファイル名フィルタ</param>
    ''' <returns>0:処理成功 0以外:処理失敗</returns>
    ''' <remarks></remarks>
    Private Function CommonFilesCopy(ByVal srcPath As String, ByVal dstPath As String, Optional ByVal copyFile As String = "*.*") As Integer
        Dim fileList() As String                    ' コピー元ファイルパス一覧
        Dim fileName As String                      ' ファイル名（パスを除く）
        Dim i As Integer                            ' カウンタ

        fileList = Nothing
        Call FZ_FormBase.FZ_FormBase.GetFileList(srcPath & "\" & copyFile, 15, fileList)
        fileName = ""

        '[0]ファイルコピー処理（コピー元MEM→コピー先MEM）
        For i = 0 To fileList.Length - 1

            '[1]ファイル名取得
            fileName = fileList(i).Split("\"c)(0)

            '[2]ファイルのコピー
            FZ_FormBase.FZ_FormBase.CopyFile(srcPath & "\" & fileName, dstPath & "\" & fileName)

            '[3]コピー結果確認
            If CheckSaveDataSize(srcPath & "\" & fileName, dstPath & "\" & fileName) <> 0 Then
                Return -1
            End If
        Next i

        Return 0
    End Function

    ''' <summary>
    ''' ファイルサイズのチェック
    ''' </summary>
    ''' <param name="srcFile">コピー元ファイル</param>
    ''' <param name="destFile">保存先ファイル</param>
    ''' <returns>0:処理成功 0以外:処理失敗</returns>
    ''' <remarks></remarks>
    Private Function CheckSaveDataSize(ByVal srcFile As String, ByVal destFile As String) As Integer
        ' When both files are absent this counts as a match, while an absent source with a present
        ' destination is a failure. This lets callers verify a copy even when the source file did
        ' not exist.
        If FZ_FormBase.FZ_FormBase.IsExistFile(srcFile) = 0 Then
            If FZ_FormBase.FZ_FormBase.IsExistFile(destFile) = 0 Then
                '[A]処理を終了
                Return 0
            Else
                '[B]失敗
                Return -1
            End If
        End If
        ' A present source with a missing destination means the copy did not happen.
        If FZ_FormBase.FZ_FormBase.IsExistFile(destFile) = 0 Then
            '[B]失敗
            Return -1
        End If
        Dim fileList() As String                    ' ファイルパス一覧
        Dim srcSaveSize As Integer                  ' コピー元のファイルサイズ
        Dim destSaveSize As Integer                 ' コピー先のファイルサイズ

        fileList = Nothing

        ' Each size comes from field 1 of the first GetFileList entry for the exact path, parsed
        ' as Integer. For example, 2048 against 2048 passes and 2048 against 1024 fails.
        FZ_FormBase.FZ_FormBase.GetFileList(srcFile, 15, fileList)
        srcSaveSize = Integer.Parse(fileList(0).Split("\"c)(1))
        FZ_FormBase.FZ_FormBase.GetFileList(destFile, 15, fileList)
        destSaveSize = Integer.Parse(fileList(0).Split("\"c)(1))

        If srcSaveSize <> destSaveSize Then
            Return -1
        End If

        Return 0
    End Function

    ''' <summary>
    ''' ＶＯ削除処理
    ''' </summary>
    ''' <returns>0:処理成功 0以外:処理失敗</returns>
    ''' <remarks></remarks>
    Private Function FileDelete() As Integer
        Try
            ' In immediate mode the user confirms and the files are removed at once. Otherwise the
            ' delete is only queued for ExcuteDateOperation.
            If mode = MODE_IMMEDIATE Then
                Dim messageText As String
                messageText = ""
                ' Builds one bullet line per selected ident from its dot-separated parts. The part
                ' equal to ROOT is skipped and every other part is shown through GetText, so an
                ' ident made of the ROOT value, A and B becomes a bullet, the texts for A and B,
                ' and a line break.
                For LoopNum As Integer = 0 To sltCount - 1
                    messageText = messageText & "・"
                    For Each Ident In sltDataIdents(LoopNum).Split("."c)
                        If Ident = ROOT Then
                            Continue For
                        End If
                        messageText = messageText & GetText(Ident) & " "
                    Next
                    messageText = messageText & vbCrLf
                Next
                If FZ_CustomControl.MessageDialog.Show(GetText("DeleteAffirm") & vbCrLf & messageText, GetText("MsgboxTitleAffirm"), Windows.Forms.MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.OK Then
                    Return DeleteFileImmediately()
                Else
                    ' 1 marks a user cancel, kept separate from 0 for success and -1 for an
                    ' exception.
                    Return 1
                End If
            Else
                btnUndo.Enabled = True
                ' Each selected ident gets OPERAT_CLR. An existing queue entry for the same ident
                ' is overwritten, so a pending paste of that item is replaced by the delete;
                ' otherwise a new entry is appended at operatCounts.
                For i As Integer = 0 To sltCount - 1
                    Dim dataDelete As Boolean
                    dataDelete = False
                    For j As Integer = 0 To operatCounts - 1
                        If OperationIdents(j) = sltDataIdents(i) Then
                            OperationInfos(j) = OPERAT_CLR
                            dataDelete = True
                            Exit For
                        End If
                    Next
                    If dataDelete = False Then
                        OperationIdents(operatCounts) = sltDataIdents(i)
                        OperationInfos(operatCounts) = OPERAT_CLR
                        operatCounts += 1
                    End If
                Next
            End If

            Return 0

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' ＶＯ削除（即時）処理
    ''' </summary>
    ''' <returns>0:処理成功 0以外:処理失敗</returns>
    ''' <remarks></remarks>
    Private Function DeleteFileImmediately() As Integer
        Dim deleteFiles() As String                 '削除対象ファイル
        Dim strIdent As String                      'ファイル特定用文字列
        Dim delPath As String                       '削除対象フォルダパス
        Dim delPathMem As String                    '削除対象フォルダパス（MEM構成時）

        ' The change flag is set before any file is touched, so it stays set even when a later
        ' step returns -1 partway through.
        changedFlag = True

        Dim localXmlInfo As DATAINFO = New DATAINFO
        ' Selected idents are processed in order and the first failure stops the loop, so idents
        ' handled earlier stay deleted.
        For localIdent As Integer = 0 To sltCount - 1

            '[0]選択されたアイデントのＸＭＬ情報取得
            localXmlInfo.NameIdent = sltDataIdents(localIdent)
            If GetXmlInfo(localXmlInfo) <> 0 Then
                Return -1
            End If
            '[1]ファイル保存パス取得
            delPath = ""
            Dim scgNo As Integer = 0
            delPathMem = ""
            ' For scene-group idents a failed path lookup is not an error; that ident is skipped
            ' and nothing is deleted for it. For any other ident the lookup failure fails the
            ' whole call.
            If GetFilePath(localXmlInfo, delPath, scgNo, delPathMem) <> 0 Then

                'MEMパスを取得できない場合
                If (InStr(localXmlInfo.NameIdent, ID_SCG) <= 0) Then
                    Return -1
                End If

            Else
                deleteFiles = Nothing

                '[2]取得したＸＭＬの削除対象ファイルを処理
                If localXmlInfo.DeleteFiles = "" Then
                    Return -1
                Else
                    ' DeleteFiles is a colon-separated list of file names relative to the resolved
                    ' folder.
                    deleteFiles = localXmlInfo.DeleteFiles.Split(":"c)

                    '[3]ファイル削除
                    For Each strIdent In deleteFiles

                        ' Scene-group files are removed from the MEM storage folder first and then
                        ' from the ordinary destination. A failure in either stops with -1.
                        If (InStr(localXmlInfo.NameIdent, ID_SCG) > 0) Then
                            'MEM格納先のファイル削除を行う
                            If DeleteFile(localXmlInfo.NameIdent, delPathMem, strIdent) <> 0 Then
                                Return -1
                            End If
                        End If

                        If DeleteFile(localXmlInfo.NameIdent, delPath, strIdent) <> 0 Then
                            Return -1
                        End If
                    Next
                End If
            End If
        Next

        Return 0
    End Function

    ''' <summary>
    ''' ファイル削除
    ''' </summary>
    ''' <param name="nameIdent">削除対象のアイデント</param>
    ''' <param name="delPath">削除対象フォルダパス</param>
    ''' <param name="delFile">削除対象ファイル</param>
    ''' <returns>0:処理成功 0以外:処理失敗</returns>
    ''' <remarks></remarks>
    Private Function DeleteFile(ByVal nameIdent As String, ByVal delPath As String, ByVal delFile As String) As Integer
        Dim removeFile As String

        ' On desktop a missing folder is fatal only for idents without ID_SCG; scene-group deletes
        ' go on to RemoveFile regardless.
        If Not IsWINCE() Then
            'フォルダが存在しない場合は終了
            If FZ_FormBase.FZ_FormBase.IsExistDirectory(delPath) = 0 And InStr(nameIdent, ID_SCG) = 0 Then
                Return -1
            End If
        Else
            'CFDisk以外でフォルダが存在しない場合は終了
            If delPath.Trim("\"c) <> "CFDisk" Then
                If FZ_FormBase.FZ_FormBase.IsExistDirectory(delPath) = 0 Then
                    Return -1
                End If
            End If
        End If
        ' Backslashes are trimmed from the file name so that a name with or without a leading
        ' backslash joins with exactly one separator. For example, delPath X and \a.ini give
        ' X\a.ini.
        removeFile = delPath & "\" & delFile.Trim("\"c)
        'ファイルの削除[V1.1]
        If FZ_FormBase.FZ_FormBase.RemoveFile(removeFile) <> 0 Then
            Return -1
        End If

        Return 0
    End Function

    ''' <summary>
    ''' バックアップフォルダパス取得
    ''' </summary>
    ''' <param name="nameIdent">アイデント名</param>
    ''' <returns>バックアップフォルダパス</returns>
    ''' <remarks></remarks>
    Private Function GetBackupFolder(ByVal nameIdent As String) As String
        Dim backupFolderPath As String
        ' The layout under backupFolder is AllSetting for the whole-setting item, LineN for a line
        ' item, and LineN\ID_SCG for a scene group on that line.
        backupFolderPath = backupFolder & "\"
        If InStr(nameIdent, "AllSetting") > 0 Then
            backupFolderPath = backupFolderPath & "AllSetting"
            Return backupFolderPath
        Else
            Dim lineNo As Integer
            lineNo = GetLineNo(nameIdent)
            ' An ident with no recognisable line number has no backup folder and yields an empty
            ' string.
            If lineNo = -1 Then
                Return ""
            End If
            backupFolderPath = backupFolderPath & "Line" & lineNo.ToString
            If InStr(nameIdent, ID_SCG) > 0 Then
                backupFolderPath = backupFolderPath & "\" & ID_SCG
            End If
        End If
        Return backupFolderPath
    End Function

    ''' <summary>
    ''' アイデント名からの行番号取得
    ''' </summary>
    ''' <param name="str">アイデント</param>
    ''' <returns>行番号</returns>
    ''' <remarks></remarks>
    Private Function GetLineNo(ByVal str As String) As Integer
        Dim LineNo As Integer
        LineNo = -1
        ' Finds the first N from 0 to 7 for which the text LineN appears anywhere in the ident, so
        ' an ident containing Line3 gives 3.
        For LineNo = 0 To 7
            If InStr(str, "Line" & LineNo.ToString) > 0 Then
                Exit For
            End If
        Next
        Return LineNo
    End Function



    ''' <summary>
    ''' 操作したデータの保存先パス取得
    ''' </summary>
    ''' <param name="xmlInfo">ＸＭＬ情報</param>
    ''' <param name="path">格納先パス</param>
    ''' <param name="scgNo">シーングループ番号</param>
    ''' <param name="pathMem">MEM挿入時のシーングループ保存先URL</param>
    ''' <returns>0:処理成功 0以外:処理失敗</returns>
    ''' <remarks></remarks>
    Private Function GetFilePath(ByVal xmlInfo As DATAINFO, ByRef path As String, ByRef scgNo As Integer, ByRef pathMem As String) As Integer
        Dim tmpPath() As String
        Dim tmp As String
        Dim securityPath As String
        Dim rootPath As String
        Dim i As Integer
        Dim settingPath As String
        ' path starts as the XML destination directory. That directory can hold placeholders such
        ' as TYPE_CORERA, or TYPE_SETTINGDATA followed by a digit and >, and the replacements
        ' below turn it into a real folder.
        path = xmlInfo.DestinationDirectory


        ' Scene groups take their folder from the configuration ini instead. On desktop that
        ' folder is returned as it is, without placeholder replacement. On Windows CE it must have
        ' at least two backslash-separated segments and then goes through the replacements. Any
        ' lookup failure returns -6.
        If InStr(xmlInfo.NameIdent, ID_SCG) > 0 Then
            If GetGropuMemStoragePath(xmlInfo, path, scgNo, pathMem) = 0 Then
                tmpPath = path.Split("\"c)
                tmp = ""
                If IsWINCE() Then
                    If tmpPath.Length >= 2 Then
                        tmp = "\" & tmpPath(1)
                    Else
                        Return -6
                    End If
                Else
                    Return 0
                End If
            Else
                Return -6
            End If
        End If

        ' Replacements run in a fixed order: core RA, RAM disk, USB disk, security, root, then
        ' setting data 0 to 7.
        path = path.Replace(TYPE_CORERA, FZ_FormBase.FZ_FormBase.GetCoreRAPath())
        If IsWINCE() Then
            path = path.Replace(TYPE_RAMDISK, "RAMDisk" & "\")
        Else
            path = path.Replace(TYPE_RAMDISK, FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.RamPath) & "\" & "RAMDisk" & "\")
        End If
        path = path.Replace(TYPE_USBDISK, FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.UsbPath))
        If IsWINCE() Then
            path = path.Replace(TYPE_SECURITY, FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.CorePath) & "\" & "Security" & "\")
        Else
            ' On desktop, security and root are resolved relative to the parent of the core path.
            ' Path.Combine only joins the text, so the .. stays in the resulting path.
            securityPath = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.CorePath), "..\Security")
            path = path.Replace(TYPE_SECURITY, securityPath & "\")
        End If
        If IsWINCE() Then
            path = path.Replace(TYPE_ROOT, FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.CorePath))
        Else
            rootPath = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.CorePath), "..\")
            path = path.Replace(TYPE_ROOT, rootPath & "\")
        End If
        ' Setting-data placeholder N maps to the SettingData folder, with N appended when N is
        ' above 0. For example, N 3 gives ...\SettingData3 and N 0 gives ...\SettingData. On
        ' Windows CE only placeholder 0 is replaced, and it is replaced with the core path.
        For i = 0 To 7
            If (IsWINCE() And i = 0) Then
                path = path.Replace(TYPE_SETTINGDATA & i.ToString & ">", FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.CorePath))
            ElseIf (Not IsWINCE()) Then
                settingPath = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.CorePath), "..\")
                settingPath = System.IO.Path.Combine(settingPath, ".\SettingData")
                If i <> 0 Then
                    settingPath = settingPath & i.ToString
                End If
                path = path.Replace(TYPE_SETTINGDATA & i.ToString & ">", settingPath)
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' シーングループ保存先のMEMチェックとシーングループ番号の取得
    ''' </summary>
    ''' <param name="xmlInfo">情報</param>
    ''' <param name="path">シーングループパス</param> 
    ''' <param name="scgNo">シーングループ番号</param>
    ''' <param name="pathMem">MEM挿入時のシーングループ保存パス</param>
    ''' <returns>0:処理成功 0以外:処理失敗</returns>
    ''' <remarks></remarks>
    Private Function GetGropuMemStoragePath(ByVal xmlInfo As DATAINFO, ByRef path As String, ByRef scgNo As Integer, ByRef pathMem As String) As Integer
        ' path is cleared first so that any early failure leaves it empty for the caller.
        path = ""
        Dim MemPath As String = ""
        Dim iniValue As String = ""
        Dim lineNo As Integer
        Dim settingPath As String
        Dim i As Integer
        If IsWINCE() And InStr(xmlInfo.NameIdent, "Line0") > 0 Then
            MemPath = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.CorePath) & "\FZ-Configuration.ini"
            If FZ_FormBase.FZ_FormBase.IsExistFile(MemPath) = 0 Then
                path = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.UsbPath)
                Return 0
            End If
        Else
            If (Not IsWINCE()) Then
                lineNo = GetLineNo(xmlInfo.NameIdent)
                If lineNo = -1 Then
                    Return -1
                End If
            Else
                Return -1
            End If
            settingPath = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.CorePath), "..\")
            settingPath = System.IO.Path.Combine(settingPath, ".\SettingData")
            If lineNo <> 0 Then
                MemPath = settingPath & lineNo.ToString & "\FZ-Configuration.ini"
            Else
                MemPath = settingPath & "\FZ-Configuration.ini"
            End If
            ' Without an ini, only pathMem is produced, from the XML destination directory with
            ' its SettingData placeholders resolved, and path stays empty. An empty pathMem is a
            ' failure.
            If FZ_FormBase.FZ_FormBase.IsExistFile(MemPath) = 0 Then
                pathMem = xmlInfo.DestinationDirectory
                For i = 0 To 7
                    If (IsWINCE() And i = 0) Then
                        pathMem = path.Replace(TYPE_SETTINGDATA & i.ToString & ">", FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.CorePath))
                    ElseIf (Not IsWINCE()) Then
                        settingPath = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.CorePath), "..\")
                        settingPath = System.IO.Path.Combine(settingPath, ".\SettingData")
                        If i <> 0 Then
                            settingPath = settingPath & i.ToString
                        End If
                        If (pathMem <> Nothing) Then
                            pathMem = pathMem.Replace(TYPE_SETTINGDATA & i.ToString & ">", settingPath)
                        End If
                    End If
                Next
                If (pathMem = "") Then
                    Return -1
                Else
                    Return 0
                End If
            End If
        End If
        ' Reads the keys dataPath0 and dataPath1 from the ID_SCG section, each in the form
        ' number,path. pathMem takes the path of dataPath0, and scgNo and path take the values of
        ' the last well-formed key. An empty or comma-less key resets both to 0 and empty and
        ' stops the loop. For example, 3,X and 7,Y give pathMem X, scgNo 7 and path Y, while 3,X
        ' and an empty dataPath1 give pathMem X, scgNo 0 and an empty path.
        Dim j As Integer = 0
        For j = 0 To 1
            iniValue = GetIniValue(MemPath, ID_SCG, "dataPath" & j.ToString)
            Dim ary As String() = iniValue.Split(","c)
            If (j = 0) AndAlso ary.Length >= 2 Then
                pathMem = iniValue.Split(","c)(1)
            End If
            If iniValue = "" Or ary.Length < 2 Then
                scgNo = 0
                path = ""
                Exit For
            Else
                scgNo = Convert.ToInt32(iniValue.Split(","c)(0))
                path = iniValue.Split(","c)(1)
            End If
        Next
        If path = "" And FZ_FormBase.FZ_FormBase.IsExistFile(MemPath) = 0 Then
            Return -1
        End If
        Return 0
    End Function

    ''' <summary>
    ''' 操作済み情報に基づく内容実行処理
    ''' </summary>
    ''' <returns>0:処理成功 0以外:処理失敗</returns>
    ''' <remarks></remarks>
    Private Function ExcuteDateOperation() As Integer
        ' Replays the queue in insertion order. The first failing entry stops the replay, so the
        ' entries before it have already taken effect and the queue is kept.
        Try
            Dim srcPath As String
            Dim resultVal As Integer
            Dim i As Integer
            For i = 0 To operatCounts - 1
                ' A paste entry carries its source path as the second colon-separated field of its
                ' info text.
                If InStr(OperationInfos(i), OPERAT_PST) <> 0 Then
                    srcPath = OperationInfos(i).Split(":"c)(1)
                    resultVal = SaveDataFileDelay(srcPath, OperationIdents(i))
                    If resultVal <> 0 Then
                        ' The ident used for error reporting is derived from the paste source path
                        ' before the code is returned.
                        nameIdentForErr = GetErrIdent(srcPath)
                        Return resultVal
                    Else
                        Continue For
                    End If
                ElseIf OperationInfos(i) = OPERAT_CLR Then
                    Dim localXmlInfo2 As DATAINFO = New DATAINFO
                    localXmlInfo2.NameIdent = OperationIdents(i)
                    If GetXmlInfo(localXmlInfo2) <> 0 Then
                        Return -1
                    End If
                    Dim delPath As String = ""
                    Dim scgNo As Integer = 0
                    Dim MempPath2 As String = ""
                    Dim resultVal2 As String = GetFilePath(localXmlInfo2, delPath, scgNo, MempPath2)

                    ' As with immediate deletion, a scene-group entry whose path cannot be
                    ' resolved is skipped rather than failing the run.
                    If resultVal2 <> 0 Then

                        'MEMパスを取得できない場合
                        If (InStr(localXmlInfo2.NameIdent, ID_SCG) <= 0) Then
                            Return -1
                        Else
                            Continue For
                        End If

                    End If

                    Dim deleteFiles() As String

                    '[2]取得したＸＭＬの削除対象ファイルを処理
                    If localXmlInfo2.DeleteFiles = "" Then
                        Return -1
                    End If
                    deleteFiles = localXmlInfo2.DeleteFiles.Split(":"c)

                    '[3]ファイル削除
                    Dim strIdent As String
                    For Each strIdent In deleteFiles
                        If (InStr(localXmlInfo2.NameIdent, ID_SCG) > 0) Then
                            'MEM格納先のファイル削除を行う
                            If DeleteFile(localXmlInfo2.NameIdent, MempPath2, strIdent) <> 0 Then
                                Return -1
                            End If
                        End If
                        If DeleteFile(localXmlInfo2.NameIdent, delPath, strIdent) <> 0 Then
                            Return -1
                        End If
                    Next
                End If
            Next
            ' The backup folder, where a paste made one, is removed only after every queued
            ' operation succeeds. The queue is cleared only after that removal.
            If FZ_FormBase.FZ_FormBase.IsExistDirectory(backupFolder) <> 0 AndAlso FZ_FormBase.FZ_FormBase.RemoveFile(backupFolder) <> 0 Then
                Return -1
            End If
            ' The queue and selection are reset, and both trees rebuilt, only when every entry has
            ' succeeded.
            ClearAllDataInfo()
            RefreshEditBotton()
            Return 0
        Catch ex As Exception
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' 全ての設定データの情報を消去
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearAllDataInfo()
        Dim i As Integer
        Dim j As Integer
        ' Entries are blanked before the counts drop to zero, and copyDataIdent is cleared as
        ' well, so no pending copy survives. The before and after trees are rebuilt last.
        For i = 0 To operatCounts - 1
            OperationIdents(i) = ""
            OperationInfos(i) = ""
        Next i
        operatCounts = 0
        For j = 0 To sltCount - 1
            sltDataIdents(j) = ""
        Next j
        sltCount = 0
        copyDataIdent = ""
        CreateDataTree(tvBeforeEdit)
        CreateDataTree(tvAfterEdit)
    End Sub

    ''' <summary>
    ''' 選択した設定データの情報を消去
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearSelectedDataInfo()
        ' Compacts the queue in place, keeping the order of entries whose ident is not selected.
        ' For example, queue A, B, C with B selected becomes A, C with operatCounts 2. Slots past
        ' the new count keep their old text, and the selection itself is left unchanged.
        Dim deleteCount As Integer = 0
        For i As Integer = 0 To operatCounts - 1
            Dim delFlg As Boolean = False
            For j As Integer = 0 To sltCount - 1
                If sltDataIdents(j) = OperationIdents(i) Then
                    delFlg = True
                    Exit For
                End If
            Next
            If Not delFlg Then
                OperationIdents(deleteCount) = OperationIdents(i)
                OperationInfos(deleteCount) = OperationInfos(i)
                deleteCount += 1
            End If
        Next i
        operatCounts = deleteCount
    End Sub

    ''' <summary>
    ''' OSに現在応じたGetDiskFreeSpaceEx関数への参照
    ''' </summary>
    ''' <param name="lpDirectoryName"></param>
    ''' <param name="lpFreeBytesAvailable"></param>
    ''' <param name="lpTotalNumberOfBytes"></param>
    ''' <param name="lpTotalNumberOfFreeBytes"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetDiskFreeSpaceEx(ByVal lpDirectoryName As String, ByRef lpFreeBytesAvailable As Long, ByRef lpTotalNumberOfBytes As Long, ByRef lpTotalNumberOfFreeBytes As Long) As Boolean
        ' Picks the Windows CE or desktop native variant at run time from the OS platform and
        ' passes its Boolean result through.
        Dim ret As Boolean = False                  '*****戻り値*****

        If System.Environment.OSVersion.Platform = PlatformID.WinCE Then
            ret = GetDiskFreeSpaceExCE(lpDirectoryName, lpFreeBytesAvailable, lpTotalNumberOfBytes, lpTotalNumberOfFreeBytes)
        Else
            ret = GetDiskFreeSpaceExXP(lpDirectoryName, lpFreeBytesAvailable, lpTotalNumberOfBytes, lpTotalNumberOfFreeBytes)
        End If

        Return ret
    End Function

    ''' <summary>
    ''' メモリ容量チェック
    ''' </summary>
    ''' <returns>0:処理成功 0以外:処理失敗</returns>
    ''' <remarks></remarks>
    Private Function MemorySizeCheck() As Integer


        Dim freeBytesAvailable As Long              'この呼び出し元スレッドに割り当てられているユーザーが所有するバイト単位のディスク空き き容量
        Dim totalNumberOfBytes As Long              'ディスクの合計サイズのバイト数
        Dim totalNumberOfFreeBytes As Long          'ディスク上の空き領域の合計サイズのバイト数
        Dim isSuccess As Boolean                    'メモリー容量格納処理成否
        Dim ramdiskSize As Long
        Dim systemFileSize As Long
        Dim minRequireSpace As Long
        Dim memorySize As Long

        ' A RAM disk size of -2 is taken as a read failure and reported as ERR_MEM.
        ramdiskSize = GetRamdiskSize()
        If ramdiskSize = -2L Then
            Return ERR_MEM
        End If

        systemFileSize = GetSystemFileSize()
        ' The backup needs 10 percent more room than the data it copies. For example, 10,000,000
        ' bytes of system files require 11,000,000.
        minRequireSpace = CLng(systemFileSize * 1.1)
        memorySize = 0
        freeBytesAvailable = 0
        totalNumberOfBytes = 0
        totalNumberOfFreeBytes = 0

        ' Available memory is a fixed budget minus what the RAM disk already holds, except on a
        ' PC, where it is the free space on C:. For example, on Windows CE a RAM disk holding
        ' 1,943,040 bytes leaves 40,000,000.
        If IsWINCE() Then
            memorySize = 41943040 - ramdiskSize
        Else
            If FZ_PanDASupport.FZ_SharedClass.isPC() Then
                GetDiskFreeSpaceEx("C:\", freeBytesAvailable, totalNumberOfBytes, totalNumberOfFreeBytes)
                memorySize = totalNumberOfFreeBytes
            Else
                memorySize = 209715200 - ramdiskSize
            End If

        End If

        ' With enough room, the backup goes into BACKUP_FOLDERNAME on the RAM disk.
        If memorySize >= minRequireSpace Then
            Dim defaultDirectory As String = ""
            If IsWINCE() Then
                defaultDirectory = "RAMDisk"
            Else
                defaultDirectory = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.RamPath) & "\" & "RAMDisk"
            End If
            backupFolder = defaultDirectory & "\" & BACKUP_FOLDERNAME
            Return 0
        Else
            Dim drvChk As Boolean
            Dim backupFolderOnUSB() As String
            Dim directory As String
            Dim drives() As String
            Dim i As Integer
            Dim drvName As String
            drvChk = False

            If IsWINCE() Then

                ' Windows CE tries the four USB disks in order and takes the first one whose total
                ' free bytes meet the requirement.
                backupFolderOnUSB = New String() {"USBDISK" & "\", "USBDISK2" & "\", "USBDISK3" & "\", "USBDISK4" & "\"}
                For Each directory In backupFolderOnUSB
                    GetDiskFreeSpaceEx(directory, freeBytesAvailable, totalNumberOfBytes, totalNumberOfFreeBytes)
                    If totalNumberOfFreeBytes >= minRequireSpace Then
                        backupFolder = directory & "\" & BACKUP_FOLDERNAME
                        drvChk = True
                        Exit For
                    End If
                Next
            Else
                drives = Nothing
                FZ_FormBase.FZ_FormBase.GetDriveList(drives)
                ' The loop runs one index past the drive list so that drive M is always tried
                ' last. Only names comparing at or above E as strings are checked, and the backup
                ' goes directly under that drive's root.
                For i = 0 To drives.Length

                    drvName = ""
                    If i = drives.Length Then
                        drvName = "M"
                    Else
                        drvName = drives(i)
                    End If

                    If drvName >= "E" Then
                        drvName += ":\"
                        GetDiskFreeSpaceEx(drvName, freeBytesAvailable, totalNumberOfBytes, totalNumberOfFreeBytes)
                        If (totalNumberOfFreeBytes >= minRequireSpace) Then
                            backupFolder = drvName & BACKUP_FOLDERNAME
                            drvChk = True
                            Exit For
                        End If
                    End If
                Next

            End If
            ' When no medium has enough space, backupFolder keeps its previous value and the
            ' result is -1.
            If Not drvChk Then

                Return -1
            End If
        End If
        Return 0
    End Function

    ''' <summary>
    ''' システムファイルサイズ取得
    ''' </summary>
    ''' <returns>システムファイルサイズ</returns>
    ''' <remarks></remarks>
    Private Function GetSystemFileSize() As Long
        Dim retSize As Long = 0                     '*****戻り値*****
        Dim corePath As String = ""
        Dim i As Integer
        Dim outInfo As DATAINFO
        Dim arrayMemPath() As String
        Dim flg As Boolean
        Dim tmpFileCnt As Integer
        Dim ramDiskCnt As Integer
        Dim lineCnt As Integer

        ' The size counted is the whole core folder on Windows CE, or its parent folder on
        ' desktop.
        If IsWINCE() Then
            corePath = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.CorePath) 'configファイルパス
        Else
            corePath = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.CorePath) & "\\..\\"
        End If

        '設定データサイズ取得
        retSize = GetFolderSize(corePath, "*.*")

        '設定データ格納先合計サイズ取得
        outInfo = New DATAINFO
        ' There is one slot per line, and GetGropuMemStoragePath writes each line's storage folder
        ' into it. The 0 and empty-string arguments are literals, so the number and MEM path it
        ' would return by reference are dropped.
        arrayMemPath = New String(8) {}
        tmpFileCnt = 0
        For lineCnt = 0 To FZ_PanDAForm.FZ_PanDAForm.GetCoreRACount() - 1
            outInfo.NameIdent = "Line" & lineCnt.ToString
            tmpFileCnt = GetGropuMemStoragePath(outInfo, arrayMemPath(lineCnt), 0, "")
        Next lineCnt
        For i = 0 To FZ_PanDAForm.FZ_PanDAForm.GetCoreRACount() - 1
            flg = True
            For ramDiskCnt = 0 To i - 1
                If arrayMemPath(i) = arrayMemPath(ramDiskCnt) Then
                    flg = False
                    Exit For
                End If
            Next
            If flg And arrayMemPath(i) <> "" Then
                retSize += GetFolderSize(arrayMemPath(i), "*.scg")
            End If
        Next i
        Return retSize
    End Function

    ''' <summary>
    ''' ラムディスクに現在保存されている内容のバイト合計を取得
    ''' </summary>
    ''' <returns>サイズ（バイト）</returns>
    ''' <remarks></remarks>
    Private Function GetRamdiskSize() As Long
        ' Sizes the same RAMDisk folder that MemorySizeCheck uses as the default backup location.
        Dim defaultDirectory As String = ""
        If IsWINCE() Then
            defaultDirectory = "RAMDisk"
        Else
            defaultDirectory = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.RamPath) & "\" & "RAMDisk"
        End If
        Return GetFolderSize(defaultDirectory, "*.*")
    End Function

#End Region
End Class
