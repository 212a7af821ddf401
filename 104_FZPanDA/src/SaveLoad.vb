''' <summary>セーブ／ロード</summary>
''' <remarks></remarks>
Public Module SaveLoad

    ''' <summary>セーブ(BackupDataファイル)</summary>
    ''' <param name="str">ファイル名</param>
    ''' <returns>0:成功 それ以外失敗</returns>
    ''' <remarks></remarks>
    Public Function SaveBackupDataFile(ByVal str As String) As Integer
        ' Each wrapper here passes the file name straight to FZ_PanDAForm and returns its code
        ' unchanged; 0 means success.
        Return FZ_PanDAForm.FZ_PanDAForm.SaveBackupData(str)
    End Function

    ''' <summary>ロード(BackupDataファイル)</summary>
    ''' <param name="str">ファイル名</param>
    ''' <returns>0:成功 それ以外失敗</returns>
    ''' <remarks></remarks>
    Public Function LoadBackupDataFile(ByVal str As String) As Integer
        Return FZ_PanDAForm.FZ_PanDAForm.LoadBackupData(str)
    End Function

    ''' <summary>セーブ(SystemDataファイル)</summary>
    ''' <param name="str">ファイル名</param>
    ''' <returns>0:成功 それ以外失敗</returns>
    ''' <remarks></remarks>
    Public Function SaveSystemDataFile(ByVal str As String) As Integer
        Return FZ_PanDAForm.FZ_PanDAForm.SaveSystemData(str)
    End Function

    ''' <summary>ロード(SystemDataファイル)</summary>
    ''' <param name="str">ファイル名</param>
    ''' <returns>0:成功 それ以外失敗</returns>
    ''' <remarks></remarks>
    Public Function LoadSystemDataFile(ByVal str As String) As Integer
        Return FZ_PanDAForm.FZ_PanDAForm.LoadSystemData(str)
    End Function

    ''' <summary>設定情報のセーブ</summary>
    ''' <returns>0:成功 それ以外失敗</returns>
    ''' <remarks></remarks>
    Public Function SaveSettingToFlash() As Integer
        Dim result As Integer = 0

        ' System data is saved first. A nonzero code returns at once, so the scene group is saved
        ' only after the system data succeeds, and the caller gets the code of whichever step
        ' failed.
        result = FZ_PanDAForm.FZ_PanDAForm.SaveSystemData()
        If result <> 0 Then
            Return result
        End If

        result = FZ_PanDAForm.FZ_PanDAForm.SaveSceneGroup()
        Return result
    End Function

    ''' <summary>ファイル情報の取得</summary>
    ''' <param name="filename">ファイル名</param>
    ''' <param name="name">プロパティ名称</param>
    ''' <param name="size">プロパティサイズ</param>
    ''' <param name="Time">プロパティ時間</param>
    ''' <returns>0:成功 それ以外失敗</returns>
    ''' <remarks></remarks>
    Public Function GetFileInfo(ByVal filename As String, ByRef name As String, ByRef size As Integer, ByRef Time As String) As Integer
        Dim ret As Integer
        ' resultStr starts as Nothing, so if GetFileList leaves it unset, reading resultStr(0)
        ' throws and the error path runs.
        Dim resultStr As String() = Nothing

        Try
            ' Fileの一覧取得
            ' filenameは、フォルダパスとフルパスどちらも対応
            FZ_FormBase.FZ_FormBase.GetFileList(filename, 15, resultStr)

            Dim sl() As String = resultStr(0).Split("\"c)

            name = sl(0)
            ' バイト単位をkバイト単位に変換
            size = CInt(System.Math.Ceiling(Double.Parse(sl(1)) / 1024))
            Time = sl(2)
            ret = 0
        Catch ex As Exception
            ' Any failure jumps to ERR_EXIT, such as a missing list, too few fields or a
            ' non-numeric size.
            GoTo ERR_EXIT
        End Try

        Return (ret)

ERR_EXIT:
        ' エラーの場合は引数に空文字とサイズ0をセットする
        ' プレビュー部に変な値を表示しない為
        name = ""
        size = 0
        Time = ""
        Return (-1)
    End Function

End Module
