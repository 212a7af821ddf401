' Lets the user pick a scene, scene group, system settings or backup file, loads it, and then
' reports the folder and the kind of file back to the caller. The OK handler copies the dialog's
' file name into a field. LoadSettingData checks that the file exists and runs
' SettingFileLoadProcess inside a progress dialog, and the form closes with DialogResult OK only
' when that returns 0. The file extension picks the loader. Under remote operation, system and
' backup loads first set a pending update and end in a system reset. The text resources opened in
' SetupMenuLabel during Load are closed again when the form closes.
Imports FZ_FormBase.FZ_FormBase
Imports FZ_SharedClass

''' <summary>
'''	ファイル読み込みフォーム
''' </summary>
Public Class FileLoadForm

    ''' <summary>
    ''' Written only after a successful load, so FilePath reports the folder of the last file
    ''' actually loaded.
    ''' </summary>
    Private folderPath As String                            '読み込み時のファイルのフォルダ
    Private m_kind As FZ_SharedClass.FILE_EXT               '読み込み種別
    Private LoadFileName As String                          '読み込みファイル名

    ''' <summary>
    ''' 読み込み先フォルダパス
    ''' </summary>
    ''' <remarks></remarks>
    Public Property FilePath() As String
        Get
            Return (FZ_SharedClass.SetTerminateBackslash(folderPath))
        End Get
        Set(ByVal value As String)
            ' The setter leaves folderPath alone and only pre-fills the dialog, so reading
            ' FilePath straight after setting it does not give back the same value.
            Me.dlgFileDialog.FileName = FZ_SharedClass.SetTerminateBackslash(value)
        End Set
    End Property

    ''' <summary>
    ''' 読込えファイルの種別
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Kind() As FZ_SharedClass.FILE_EXT
        Get
            Return (m_kind)
        End Get
        Set(ByVal value As FZ_SharedClass.FILE_EXT)
            ' SettingFileLoadProcess sets this in each branch that loads, so after OK the caller
            ' can read which kind of data was loaded.
            m_kind = value
        End Set
    End Property

    Private Sub FileLoadForm_Load(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A fixed single border keeps the user from resizing the form.
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

            'メニューと文字列の表示
            SetupMenuLabel()

            'ルートフォルダの設定
            dlgFileDialog.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.ROOT)

        Catch ex As OutOfMemoryException
            ' The inner Try keeps a failure while reporting or closing from escaping the Load
            ' handler.
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch

            End Try
        Catch ex As Exception
            ' For any other exception the form stays open and shows the memory error texts.
            Dim sTitle As String = Me.GetText("ErrorTitle")
            Dim sMsg As String = Me.GetText("ErrorMemory1") + vbCrLf + Me.GetText("ErrorMemory2")
            FZ_SharedClass.ShowMsg(sTitle, sMsg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try

    End Sub

    ''' <summary>
    ''' OK ボタンのクリック時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' Stored in a field because SettingFileLoadProcess is called through a delegate that
            ' passes only a count, so it reads the file name from here.
            LoadFileName = dlgFileDialog.FileName
            Dim ErrCode As Integer = LoadSettingData()
            ' A nonzero code (-1 for cancel or exception, -2 for a missing file) keeps the form
            ' open so the user can pick again.
            If ErrCode = 0 Then
                ' The trailing backslash is added here so FilePath returns a folder ready for
                ' joining with a file name.
                Me.folderPath = FZ_SharedClass.SetTerminateBackslash(System.IO.Path.GetDirectoryName(LoadFileName))
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If

        Catch ex As OutOfMemoryException
            'メモリ不足による例外はここでキャッチして警告表示
            FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 設定値ファイルの読み込みとフォーム設定
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function LoadSettingData() As Integer
        ' 0 means loaded, -1 means the progress dialog was cancelled or an exception occurred, and
        ' -2 means the file was not found.
        Dim ErrCode As Integer = 0
        Try
            'ファイル存在チェック
            If FZ_FormBase.FZ_FormBase.IsExistFile(LoadFileName) <> 0 Then
                'ファイル読み込み処理
                Dim SaveProgressForm As SaveProgressForm = _
                    New SaveProgressForm(AddressOf SettingFileLoadProcess, Nothing, 1, 2)
                '--------
                'ダイアログの表示
                '--------
                If MainWindow.FJ_ShowDialog(SaveProgressForm) = Windows.Forms.DialogResult.Cancel Then
                    ' A Cancel result from the progress dialog is reported to btnOK_Click as a
                    ' failure.
                    ErrCode = -1
                End If
                ' The progress form is disposed as soon as the dialog returns.
                SaveProgressForm.Dispose()

            Else

                Dim sTitle As String = Me.GetText("LoadTitle")
                Dim sMsg As String = Me.GetText("LoadErrorNoFile")
                FZ_SharedClass.ShowMsg(sTitle, sMsg, ConfirmForm.BUTTON_TYPE.OK, False)
                ' A separate code so the caller can tell a missing file apart from a failed load.
                ErrCode = -2
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
            ErrCode = -1
        End Try

        Return (ErrCode)

    End Function

    ''' <summary>
    ''' ファイル読み込み進行中の処理
    ''' </summary>
    ''' <param name="Count"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SettingFileLoadProcess(ByVal Count As Integer) As Boolean

        ' The loaders return 0 on success, and any other value fails the shared check at the end.
        Dim iResult As Integer = 0
        Try
            ' Lowercased so an upper-case extension such as .INI still matches the comparisons
            ' below.
            Dim bakFileExt As String = System.IO.Path.GetExtension(LoadFileName).ToLower

            If bakFileExt = FZ_SharedClass.GetFileExtension(FILE_EXT.INI) Then
                '------------------------------------------
                'システム設定ファイル読み込み
                '------------------------------------------
                If IsRemoteOperation() = 0 Then
                    '-------------
                    '非リモートの場合はメモリに読み込む
                    '-------------
                    FZ_CustomControl.MessageDialog.Show(GetText("LoadSYSCaution1"), GetText("LoadProgressTitle"))
                    ' Lets pending UI messages be processed before the load starts.
                    Application.DoEvents()
                    iResult = SaveLoad.LoadSystemDataFile(LoadFileName)
                    Me.Kind = FILE_EXT.INI

                Else
                    '-------------
                    'リモート操作の場合は保留更新して、直接Flashに書き込む
                    '-------------
                    Dim iRet As System.Windows.Forms.DialogResult = _
                        FZ_CustomControl.MessageDialog.Show(GetText("LoadRemoteSYSCaution").Replace(";", vbCrLf), _
                        GetText("LoadProgressTitle"), MessageBoxButtons.OKCancel)
                    ' Declining the remote warning returns True without loading, and Kind keeps
                    ' its earlier value.
                    If iRet <> DialogResult.OK Then
                        Return (True)
                    End If

                    ' The pending update is set before the load so the loaded data is held back
                    ' until the flash write and reset.
                    PendUpdate()
                    Application.DoEvents()
                    iResult = SaveLoad.LoadSystemDataFile(LoadFileName)
                    Me.Kind = FILE_EXT.INI
                    If iResult = 0 Then
                        'Flash書き込み
                        Dim Ret As Integer = SaveLoad.SaveSettingToFlash()
                        ' A failed flash write is reported as a failed load.
                        If Ret <> 0 Then
                            Return (False)
                        End If
                        ' After a successful flash write the system is reset and the method
                        ' returns at once, skipping CheckMemoryRemain.
                        SystemReset()
                        Return (True)

                    End If
                End If

            ElseIf bakFileExt = FZ_SharedClass.GetFileExtension(FILE_EXT.SCN) Then
                '------------------------------------------
                'シーンファイルの読み込み
                '------------------------------------------
                iResult = LoadScene(GetSceneNo(), LoadFileName)
                Me.Kind = FILE_EXT.SCN

            ElseIf bakFileExt = FZ_SharedClass.GetFileExtension(FILE_EXT.SGP) Then
                '------------------------------------------
                'シーングループファイルの読み込み
                '------------------------------------------
                iResult = LoadSceneGroup(GetSceneGroupNo(), LoadFileName)
                Me.Kind = FILE_EXT.SGP

            ElseIf IsRemoteOperation() = 0 Then
                '------------------------------------------
                'バックアップファイルの読み込み
                '------------------------------------------
                FZ_CustomControl.MessageDialog.Show(GetText("LoadBKDCaution1") + vbCrLf + _
                                        GetText("LoadBKDCaution2") + vbCrLf + _
                                        GetText("LoadBKDCaution3"), _
                                        GetText("LoadProgressTitle"))
                Application.DoEvents()
                iResult = SaveLoad.LoadBackupDataFile(LoadFileName)
                Me.Kind = FILE_EXT.BKD

            Else
                '-------------
                'リモート操作の場合は保留更新して、直接Flashに書き込む
                '-------------
                Dim iRet As System.Windows.Forms.DialogResult = _
                    FZ_CustomControl.MessageDialog.Show(GetText("LoadRemoteBKDCaution").Replace(";", vbCrLf), _
                        GetText("LoadProgressTitle"), MessageBoxButtons.OKCancel)
                ' As with system files, declining returns True with nothing loaded.
                If iRet <> DialogResult.OK Then
                    Return (True)
                End If
                PendUpdate()
                Application.DoEvents()
                iResult = SaveLoad.LoadBackupDataFile(LoadFileName)
                Me.Kind = FILE_EXT.BKD
                ' Remote backup loads go straight to the reset without a flash write, unlike the
                ' system file path.
                If iResult = 0 Then
                    'リセット処理
                    SystemReset()
                    Return (True)
                End If
            End If

            ' Shared tail for the local loads and for failed remote loads, where a nonzero loader
            ' result falls through to here.
            If iResult <> 0 Then
                Return (False)
            End If
            ' Only reached after a successful load that does not reset the system.
            CheckMemoryRemain()
            Return (True)
        Catch ex As Exception
            ' After the message the function ends with no Return, so it gives the default Boolean
            ' value, False.
            MsgBox(ex.ToString)
        End Try

    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs) Handles btnCancel.Click

        ' The form closes as Cancel, so the caller keeps its previous FilePath and Kind.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles btnHelp.Click

        ' The help page path is stored in the text resources, like the labels.
        Dim HtmlPath As String = GetText("HelpFileLoad")
        ShowHelp(HtmlPath)

    End Sub

    Friend Sub SetupMenuLabel()
        ' Must run before any GetText call in this form, and is paired with CloseTextData in
        ' FormClosed.
        OpenTextData("FZ-PanDA")

        Me.Text = GetText("LoadTitle")
        Me.pnlFileLode.TitleText = GetText("LoadTarget")
        Me.lblFile.Text = GetText("LoadFileName")

        Me.btnOK.Text = GetText("MenuOK")
        Me.btnCancel.Text = GetText("MenuCancel")
        Me.btnHelp.Text = GetText("MenuHelp")

        ' The first entry matches all four extensions together, followed by one entry for each
        ' kind, which makes "all files" the default filter.
        dlgFileDialog.Filter = GetText("LoadAllFiles") + "|*.scn;*.sgp;*.ini;*.bkd|" + GetText("LoadSceneData") + "|*.scn|" + GetText("LoadScenegroupData") + "|*.sgp|" + GetText("LoadSystemData") + "|*.ini|" + GetText("LoadBackupData") + "|*.bkd"

    End Sub

    ''' <summary>
    ''' フォームクローズ処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FileLoadForm_FormClosed(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Releases the text data opened in SetupMenuLabel, however the form was closed.
        CloseTextData()
    End Sub

    Private Sub PendUpdate()
        '---------------------------
        '保留更新処理
        '---------------------------
        Dim iomodule As String = FZ_FormBase.FZ_FormBase.GetIoModuleIdent(2)             'I/Oモジュールに設定してあるインスタンス取得
        ' Sets the pendUpdate system value to "1" on the I/O module identifier fetched above.
        FZ_FormBase.FZ_FormBase.SetSystemData(iomodule, "pendUpdate", "1")

    End Sub

End Class
