' Replaces the scene files in a target folder with scene files from a folder the user picks, after
' a Yes/No warning. On first activation the form refuses remote sessions and searches the saved
' macro text to set _isInitial. That flag chooses between two modes. When true, every scene file
' of the chosen folder is copied into the default-scene folder after every file there is deleted.
' When false, only the Default scene file is copied into the core RA path, replacing its old copy.
' Load sets the texts and the dialog root before Activated runs, and the OK handler relies on
' CheckMacro having set _isInitial.
Imports System.IO
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDASupport.FZ_SharedClass
Imports FZ_PanDASupport.ConfirmForm
Imports FZ_PanDAForm.FZ_PanDAForm
Imports FZ_CustomControl
Imports System.Windows.Forms

Public Class MasterScnUpdate
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "変数宣言"
    '/*-----------------------------------------------------------------------*/
    '/*                          変数宣言 　　                                */
    '/*-----------------------------------------------------------------------*/
    Private _isStartup As Boolean = True          ' 起動チェック：TRUE:初回.その後はFALSE
    ''' <summary>
    ''' Stays True unless CheckMacro finds no scene-initialize label in the saved macro; it decides
    ''' which source files OK copies and which destination files it deletes first.
    ''' </summary>
    Private _isInitial As Boolean = True
#End Region

    '/*-----------------------------------------------------------------------*/
    '/*                    Main関数                                           */
    '/*-----------------------------------------------------------------------*/
    Public Shared Sub Main()
        ' ユーザーアプリケーションの実行
        Application.Run(My.Forms.MasterScnUpdate)
    End Sub

    '/*-----------------------------------------------------------------------*/
    '/*                    イベントルーチン        　　                         */
    '/*-----------------------------------------------------------------------*/
    '/*-----------------------------------------------------------------------*/
    '/* 処理：フォームがアクティブ化されたとき　　　                            */
    '/*-----------------------------------------------------------------------*/
    Private Sub MasterScnUpdate_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' The startup checks run only on the first activation.
        If (_isStartup = True) Then
            ' Cleared before any dialog is shown, because closing a dialog reactivates the form
            ' and would otherwise run the checks again.
            _isStartup = False
            If (IsRemoteOperation() = 1) Then
                'リモート操作対応
                MessageDialog.Show(GetText("ErrorRemote"), GetText("ErrorTitle"))
                ' Exit only requests shutdown, so Exit Sub is needed to keep CheckMacro from
                ' running after the refusal.
                System.Windows.Forms.Application.Exit()
                Exit Sub
            End If
            ' Sets _isInitial before the user can press OK.
            Call CheckMacro()
        End If
    End Sub

    '/*-----------------------------------------------------------------------*/
    '/* 処理：フォームがロードされたとき　　　                                  */
    '/*-----------------------------------------------------------------------*/
    Private Sub MasterScnUpdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        Call SetMessageText()
        Call InitControl()
    End Sub

    '/*-----------------------------------------------------------------------*/
    '/* 処理： キャンセルボタン押下                                           */
    '/*-----------------------------------------------------------------------*/
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    '/*-----------------------------------------------------------------------*/
    '/* 処理：OKボタン押下                                                    */
    '/*-----------------------------------------------------------------------*/
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim title As String = ""
        Dim msg As String = ""
        Dim result As DialogResult
        Dim backupitemPath As String

        ' フォルダパスのチェック
        If (CheckFolderPath(dlgLoadingFolder.FolderName) = False) Then
            title = GetText("ErrorTitle")
            msg = GetText("ErrorMsg6")
            Call FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, msg, BUTTON_TYPE.btFix, False)
            Exit Sub
        End If

        ' Starts empty so the Default-only branch can grow it to exactly one element.
        Dim coppyScnFiles() As String = {}
        If (_isInitial = True) Then
            ' Searches only the top level of the chosen folder for names ending in the scene
            ' extension.
            coppyScnFiles = System.IO.Directory.GetFiles(dlgLoadingFolder.FolderName, "*" & FZ_PanDASupport.FZ_SharedClass.GetFileExtension(FILE_EXT.FILE_EXT_SCN))

            If (coppyScnFiles.Length = 0) Then
                ' マスタシーン更新の対象となるファイルが含まれていない場合
                title = GetText("ErrorTitle")
                msg = GetText("ErrorMsg4") & vbCrLf & GetText("ErrorMsg5")
                Call FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, msg, BUTTON_TYPE.btFix, False)
                Exit Sub
            End If
        Else
            'Defaultを洗い替えを行う
            backupitemPath = Path.Combine(dlgLoadingFolder.FolderName, "Default" & GetFileExtension(FILE_EXT.FILE_EXT_SCN))
            If (IsExistFile(backupitemPath) = 0) Then
                ' マスタシーン更新の対象となるファイルが含まれていない場合
                title = GetText("ErrorTitle")
                msg = """" & backupitemPath & """" & GetText("ErrorMsg7") & vbCrLf & GetText("ErrorMsg5")
                Call FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, msg, BUTTON_TYPE.btFix, False)
                Exit Sub
            End If
            ' ReDim with the current Length (0) as the upper bound yields a one-element array, so
            ' the Default file is the only file copied in this mode.
            ReDim Preserve coppyScnFiles(coppyScnFiles.Length)
            coppyScnFiles(0) = backupitemPath
        End If

        ' 警告メッセージ表示
        title = GetText("WarnTitle")
        msg = GetText("WarnMsg1") & vbCrLf & GetText("WarnMsg2")
        result = FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, msg, BUTTON_TYPE.btYESNO, False)
        ' Only Yes goes on to delete the old scene files.
        If (result <> DialogResult.Yes) Then
            Exit Sub
        End If


        '対象フォルダを削除

        Dim DefaultSceneDir As String = ""
        Dim destPath As String = ""

        If _isInitial Then

            ' A return of 0 is treated as success; an empty configured folder falls back to the
            ' path derived from the core path.
            If (GetSystemData("Macro_IO", "DefaultScene_Dir$", DefaultSceneDir) = 0 AndAlso DefaultSceneDir <> "") Then
                destPath = SetTerminateBackslash(DefaultSceneDir)
            Else
                ' Example: for a core path C:\X\Core\ and core RA number 2, GetRFZPath gives
                ' C:\X\, and the folder name becomes C:\X\DefaultData2 before
                ' SetTerminateBackslash.
                destPath = SetTerminateBackslash(GetRFZPath(GetFzPath(FzPathKind.PATH_COREPATH)) + "DefaultData" + GetCoreRANo().ToString)
            End If
        Else
            ' In Default-only mode the copy goes straight into the core RA path, where only the
            ' Default scene file is replaced.
            destPath = GetCoreRAPath()
        End If
        ' A newly created folder has nothing to clear, so deletion runs only when the folder
        ' already existed.
        If (IsExistDirectory(destPath) = 0) Then
            CreateDirectory(destPath)
        Else
            Try
                Dim itemPath As String
                Dim fi As FileInfo = Nothing
                If (_isInitial = True) Then
                    ' Every file in the folder is removed, whatever its extension, not only scene
                    ' files.
                    Dim scnfiles() As String = System.IO.Directory.GetFiles(destPath)

                    For idx As Integer = 0 To scnfiles.Length - 1
                        itemPath = scnfiles(idx)
                        ' ファイル情報ｵﾌﾞｼﾞｪｸﾄ生成
                        fi = New FileInfo(itemPath)
                        ' 属性を標準にする
                        fi.Attributes = FileAttributes.Normal
                        ' 読込み専用を解除
                        If (0 <> RemoveFile(itemPath)) Then
                            ' A nonzero RemoveFile result aborts the deletion; files already
                            ' deleted stay deleted and nothing is copied.
                            Throw New Exception
                        End If
                        ' ファイル削除
                        fi.Delete()
                    Next idx
                Else
                    ' destPath is joined without a separator here and at the copy step, so it has
                    ' to end in a backslash already.
                    itemPath = destPath & "Default" & GetFileExtension(FILE_EXT.FILE_EXT_SCN)
                    If (IsExistFile(itemPath) <> 0) Then
                        ' ファイル情報ｵﾌﾞｼﾞｪｸﾄ生成
                        fi = New FileInfo(itemPath)
                        ' 属性を標準にする
                        fi.Attributes = FileAttributes.Normal
                        ' 読込み専用を解除
                        If (0 <> RemoveFile(itemPath)) Then
                            Throw New Exception
                        End If
                        ' ファイル削除
                        fi.Delete()
                    End If
                End If
            Catch ex As Exception
                title = GetText("ErrorTitle")
                msg = GetText("ErrorMsg2")
                Call FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, msg, BUTTON_TYPE.btFix, False)
                Exit Sub
            End Try
        End If

        ' AIMコアシーンをコピー
        Try
            ' Each copy keeps its source file name.
            For Each itemPath As String In coppyScnFiles
                If (0 <> CopyFile(itemPath, destPath & Path.GetFileName(itemPath))) Then
                    ' The first nonzero CopyFile result stops the loop, leaving earlier copies in
                    ' place while the old files are already gone.
                    Throw New Exception()
                End If
            Next
        Catch ex As Exception
            title = GetText("ErrorTitle")
            msg = GetText("ErrorMsg3")
            Call FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, msg, BUTTON_TYPE.btFix, False)
            Exit Sub
        End Try

        ' The completion message is reached only when every copy succeeded; the form then closes.
        title = GetText("WarnTitle")
        msg = GetText("WarnMsg3") & vbCrLf & GetText("WarnMsg4")
        Call FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, msg, BUTTON_TYPE.btFix, False)
        Me.Close()
    End Sub

#Region "プライベートサブルーチン"
    '/*-----------------------------------------------------------------------*/
    '/*                    プライベートサブルーチン　                         */
    '/*-----------------------------------------------------------------------*/
    '/*-----------------------------------------------------------------------*/
    '/* 処理：表示メッセージ設定                                              */
    '/*-----------------------------------------------------------------------*/
    Private Sub SetMessageText()
        ' Loads the text table named MasterScnUpdate, which every GetText call in this form reads,
        ' so it must run before the captions are set.
        Call OpenTextData("MasterScnUpdate")

        ' フォームタイトル設定
        Me.Text = GetText("Title")

        ' フレームテキスト設定
        pnlSetDataDir.TitleText = GetText("DataDir")
        ' ラベルテキスト設定
        lblDataPath.Text = GetText("DataPath")

        ' ボタン表示名設定
        btnCancel.Text = GetText("MenuCancel")
        btnOK.Text = GetText("MenuOK")

    End Sub

    Private Sub InitControl()
        ' The folder dialog opens at the scene data folder.
        dlgLoadingFolder.RootFolder = GetFolderPath(FOLDERNAME.FLD_SCENEDATA)
    End Sub

#End Region


#Region "ファンクションルーチン"
    '/*-----------------------------------------------------------------------*/
    '/*                    ファンクションルーチン　                           */
    '/*-----------------------------------------------------------------------*/
    '/*-----------------------------------------------------------------------*/
    '/* 処理：シーンデータフォルダチェック               　　　　　　      　　　*/
    '/*-----------------------------------------------------------------------*/
    Private Function CheckFolderPath(ByVal folderPath As String) As Boolean
        Dim ret As Boolean = True

        ' 未選択の場合
        If (folderPath = "") Then
            ' An unselected folder is reported with the same error as a missing one.
            Return (False)
        End If

        ' フォルダパスの存在チェック 
        If (0 <> IsExistDirectory(folderPath)) Then
            ' A nonzero IsExistDirectory result means the folder exists.
            Return (True)
        Else
            Return (False)
        End If

    End Function

    Private Sub CheckMacro()
        ' The macro text goes to a temporary file in the core RA path so it can be searched as
        ' text.
        Dim maccrotextpath As String = GetCoreRAPath() & "MacroCodeCheck.mcr"
        Dim DefaultInitializeLable As String = "*SceneInitialize".ToUpper
        ' Asks the system to save the current macro to that file; the reader below expects the
        ' file to exist afterwards.
        Call FZ_FormBase.FZ_FormBase.SetSystemData("Macro_IO", "save", maccrotextpath)
        Dim sr As New System.IO.StreamReader(maccrotextpath)
        ' The search is case-sensitive for the upper-cased label, so only an all-capitals label
        ' matches; if none is found, OK switches to Default-only mode.
        If sr.ReadToEnd().IndexOf(DefaultInitializeLable) = -1 Then
            _isInitial = False
        End If
        sr.Close()
        ' The temporary file is removed once it has been read.
        If (System.IO.File.Exists(maccrotextpath)) Then
            System.IO.File.Delete(maccrotextpath)
        End If
    End Sub
    ''' <summary>
    ''' Returns the parent folder of aimpath, keeping its trailing backslash: both C:\A\B\ and
    ''' C:\A\B give C:\A\. A path with no backslash gives an empty string. An empty path makes
    ''' Chars(-1) throw, so the input is returned unchanged.
    ''' </summary>
    Private Function GetRFZPath(ByVal aimpath As String)
        Try

            Dim curPath As String
            Dim pathLength As Integer = aimpath.Length
            If (aimpath.Chars(pathLength - 1) = "\") Then
                aimpath = aimpath.Substring(0, pathLength - 1)
            End If
            'REF Default
            curPath = aimpath.Substring(0, aimpath.LastIndexOf("\") + 1)
            Return curPath
        Catch ex As Exception
            Return aimpath
        End Try
    End Function
    ''' <summary>
    ''' Returns False only when CheckAccessControl returns 0 and the user then cancels the login
    ''' dialog; every other outcome returns True.
    ''' </summary>
    Private Function CheckAccessFunction(ByVal functionName As String) As Boolean
        If CheckAccessControl(functionName) = 0 Then
            Dim ret As DialogResult = LoginDialog.Show(functionName)
            If ret = DialogResult.Cancel Then
                Return False
            End If
        End If
        Return True
    End Function

#End Region

End Class
