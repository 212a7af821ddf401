' Shows a modal save dialog with three tabs. The first writes one settings file: system, scene,
' scene group or backup data. The second writes logging images as numbered files into a folder.
' The third copies files or image folders from a source folder or a single file into a destination
' folder, optionally removing each source. The OK handler picks SaveSettingData,
' SaveLoggingImageData or SaveFiles by tab; each fills the shared SaveFileName list and its
' parallel lists, snapshots options into fields, then runs a SaveProgressForm that calls a
' per-item callback sharing checkRet and blnSameProc.
Imports System.IO
Imports System.Windows.Forms
Imports FZ_CustomControl
Imports FZ_FormBase
Imports FZ_PanDAForm
Imports FZ_PanDAForm.FZ_PanDAForm
Imports System.Linq

Public Class FileSaveForm

#Region "定数定義"

    ''' <summary>
    ''' Answer codes kept in checkRet. YES, NO and CANCEL have the same numbers as DialogResult.Yes
    ''' (6), No (7) and Cancel (2), so CheckFile can return a DialogResult as this type and keep its
    ''' meaning. CANCELED has the same value as CANCEL.
    ''' </summary>
    Enum CONFIRM_RETURN
        YES = 6
        NO = 7
        ALLYES = 5
        CANCEL = 2
        CANCELED = 2
    End Enum

    ''' <summary>
    ''' Base name without extension proposed for system data; rdoSystem_CheckedChanged appends the
    ''' INI extension from FZ_SharedClass.GetFileExtension.
    ''' </summary>
    Private Const NAME_SYSFILE As String = "FZSysSet"               'システムファイル名
    ''' <summary>
    ''' Base name proposed for backup data; rdoBackup_CheckedChanged appends the BKD extension.
    ''' </summary>
    Private Const NAME_BKDFILE As String = "FZSysAndScnGpData"      '全体データファイル名

#End Region

#Region "フィールド"

    ''' <summary>
    ''' Destination folder remembered between saves. The radio handlers join it directly to a file
    ''' name, so btnOK stores it with a trailing backslash through SetTerminateBackslash.
    ''' </summary>
    Private folderPath As String
    ''' <summary>
    ''' Source folder of the Files tab, stored after a successful copy so ReadFolder returns it.
    ''' </summary>
    Private folderSelectPath As String
    ''' <summary>
    ''' Last overwrite answer shared by the progress callbacks from one item to the next. Each save
    ''' function resets it to 0 before starting; 0 is neither ALLYES nor CANCEL, so the first item
    ''' always prompts.
    ''' </summary>
    Private checkRet As CONFIRM_RETURN
    ''' <summary>
    ''' Handed to the overwrite dialog when more than one item is saved; once True, the Integer
    ''' callbacks stop prompting and reuse checkRet.
    ''' </summary>
    Private blnSameProc As Boolean = False
    ''' <summary>
    ''' Destination path per item; the Count argument the callbacks receive indexes it. Shared by
    ''' all instances, and each save function replaces it with a new list before filling it.
    ''' </summary>
    Private Shared SaveFileName As ArrayList
    ''' <summary>
    ''' Source paths for the Files tab, parallel to SaveFileName: the same index is one
    ''' source/destination pair.
    ''' </summary>
    Private Shared TargetFileName As ArrayList
    ''' <summary>
    ''' Logging image numbers parallel to SaveFileName; entry i is saved to SaveFileName(i).
    ''' </summary>
    Private Shared LoggingImgNo As ArrayList
    ''' <summary>
    ''' Tells the Files tab callbacks to remove each source after it is copied. SaveFiles sets it
    ''' from chkDelete, and SaveLoggingImageData sets it to False.
    ''' </summary>
    Private Shared DeleteFlag As Boolean
    Private LoggingFileList As String() = New String() {}
    ''' <summary>
    ''' Snapshot of the radio choices and scene number taken in SaveSettingData before the progress
    ''' dialog opens. The callback writes the kind that was selected when OK was pressed.
    ''' </summary>
    Private checkSystem As Boolean
    Private checkScene As Boolean
    Private checkSceneGroup As Boolean
    Private SceneIndex As Integer

    ''' <summary>
    ''' Bit flags for the GetFileList mode argument, combined with Or; for example Dir Or Hide Or
    ''' System is &amp;H2 Or &amp;H4 Or &amp;H8 = &amp;HE.
    ''' </summary>
    Private Const GFL_Mode_File As Integer = &H1
    Private Const GFL_Mode_Dir As Integer = &H2
    Private Const GFL_Mode_Hide As Integer = &H4
    Private Const GFL_Mode_System As Integer = &H8

#End Region

    '-----------------------------------------------------------------------
    ' ▽プロパティ
    '-----------------------------------------------------------------------

    Public Property SaveFolder() As String
        Get
            Return folderPath
        End Get
        Set(ByVal value As String)
            ' Both destination controls, on the logging and file tabs, start at the same folder,
            ' whichever tab is used.
            fldLogFolder.FolderName = value
            fldFileFolder.FolderName = value
            folderPath = value
        End Set

    End Property

    Public Property ReadFolder() As String
        Get
            Return folderSelectPath
        End Get
        Set(ByVal value As String)
            ' Source folder control of the Files tab; folderSelectPath keeps the same value for
            ' the getter.
            fldFile.FolderName = value
            folderSelectPath = value
        End Set

    End Property

    '-----------------------------------------------------------------------
    ' ▽イベント (FileSaveForm_Load)
    '
    ' [機能]
    '   オープン時処理 
    ' [パラメータ]
    '   sender As Object :フォーム(Me)
    '   e As EventArgs   :イベント引数
    ' [戻り値]
    '   なし
    ' [機能説明]
    '   ファイル保存形式設定用コントロールの初期化を行う。
    '-----------------------------------------------------------------------

    Private Sub FileSaveForm_Load(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters here: SetupMenuLabel opens the text resource that every later GetText call
        ' reads, including the one that builds the scene file filter.
        Try
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

            ' DropDownList stops typing, so SelectedIndex always names a real entry. cmbLogging's
            ' index is used as an image number, and cmbFileExt's SelectedItem is read back as an
            ' object with a Value property.
            cmbScene.DropDownStyle = ComboBoxStyle.DropDownList
            cmbFileExt.DropDownStyle = ComboBoxStyle.DropDownList
            cmbLogging.DropDownStyle = ComboBoxStyle.DropDownList

            Call SetupMenuLabel()

            ' Links the tab switch button to tabFileSave, whose SelectedIndex btnOK_Click uses to
            ' pick the save path.
            btnTabSwitch.TabControl = tabFileSave

            'シーン一覧の設定
            Call SetupSceneList()

            ' Every file and folder picker on the form browses from the same root folder.
            dlgSettingFile.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.Root)
            fldLogFolder.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.Root)
            fldFile.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.Root)
            dlgFile.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.Root)
            fldFileFolder.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.Root)

            ' Fills cmbLogging from the current image log count and selects its first entry.
            Call CreateLoggingFileList()

            ' Called directly with Nothing arguments to fill the default scene file name and
            ' filter for the initial state; the handler reads neither sender nor e.
            rdoScene_CheckedChanged(Nothing, Nothing)

            ' With no scenes the scene choice cannot be used. Checking rdoSceneGroup raises its
            ' CheckedChanged, which replaces the name and filter with the .sgp defaults.
            If cmbScene.Items.Count <= 0 Then
                rdoSceneGroup.Checked = True
                rdoScene.Enabled = False
            End If


        Catch exOutOfMemory As System.OutOfMemoryException
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(exOutOfMemory, True)
                Me.Close()
            Catch ex As Exception
            End Try
        Catch ex As Exception
            Dim MsgText As String
            Dim MsgTitle As String

            MsgTitle = Me.GetText("ErrorTitle")
            MsgText = Me.GetText("ErrorMemory1") & vbCrLf & _
                      Me.GetText("ErrorMemory2")

            FZ_SharedClass.ShowMsg( _
                MsgTitle, _
                MsgText, _
                ConfirmForm.BUTTON_TYPE.OK, _
                False _
            )
        End Try

    End Sub

    '-----------------------------------------------------------------------
    ' ▽イベント (btnOK_Click)
    '
    ' [機能]
    '   ﾀﾞｲｱﾛｸﾞ[ＯＫ]ボタン選択時の処理
    ' [パラメータ]
    '   sender As Object :フォーム(Me)
    '   e As EventArgs   :イベント引数
    ' [戻り値]
    '   なし
    ' [機能説明]
    '   ダイアログの設定をし、ダイアログを閉じる。
    '-----------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As Object, _
                            ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' Tab 0 saves settings data, tab 1 logging images and tab 2 copies files. A non-zero
            ' result exits before DialogResult is set, so the dialog stays open and the user can
            ' change the options.
            Select Case tabFileSave.SelectedIndex
                Case 0
                    If (SaveSettingData() <> 0) Then
                        Exit Sub
                    End If
                    ' Remembers the chosen file's folder with a trailing backslash; for example
                    ' "C:\data\a.scn" gives "C:\data\", so the next default name joins cleanly
                    ' inside it.
                    folderPath = FZ_SharedClass.SetTerminateBackslash(Path.GetDirectoryName(dlgSettingFile.FileName))

                Case 1
                    If (SaveLoggingImageData() <> 0) Then
                        Exit Sub
                    End If
                    folderPath = FZ_SharedClass.SetTerminateBackslash(fldLogFolder.FolderName)

                Case 2
                    If SaveFiles() <> 0 Then
                        Exit Sub
                    End If
                    folderPath = FZ_SharedClass.SetTerminateBackslash(fldFileFolder.FolderName)
                    ' In file mode the source location is the chosen file's folder; in folder mode
                    ' it is the chosen folder itself.
                    If rdoFile.Checked Then
                        folderSelectPath = FZ_SharedClass.SetTerminateBackslash(Path.GetDirectoryName(dlgFile.FileName))
                    Else
                        folderSelectPath = FZ_SharedClass.SetTerminateBackslash(fldFile.FolderName)
                    End If
            End Select

            ' DialogResult is set before Close, so the caller sees OK only after a save returned
            ' 0.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch myEx As OutOfMemoryException
            FZ_CustomControl.SharedClass.ExceptionOutOfMemory(myEx)
            Exit Sub
        End Try
    End Sub

    '-----------------------------------------------------------------------
    ' ▽イベント (btnCancel_Click)
    '
    ' [機能]
    '   ﾀﾞｲｱﾛｸﾞ[キャンセル]ボタン選択時の処理
    ' [パラメータ]
    '   sender As Object :フォーム(Me)
    '   e As EventArgs   :イベント引数
    ' [戻り値]
    '   なし
    ' [機能説明]
    '   ダイアログを破棄して閉じる。
    '-----------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


    '-----------------------------------------------------------------------
    ' ▽イベント (btnHelp_Click)
    '
    ' [機能]
    '   ヘルプボタン選択時の処理
    ' [パラメータ]
    '   sender As System.Object :イベントの発生元 (通常使用しない)
    '   e As System.EventArgs   :イベントデータを格納しているオブジェクト
    '                            (通常使用しない) 
    ' [戻り値]
    '   なし
    ' [機能説明]
    '   ヘルプを表示する。
    '-----------------------------------------------------------------------
    Private Sub btnHelp_Click(ByVal sender As System.Object, _
                          ByVal e As System.EventArgs) Handles btnHelp.Click

        Dim strKey As String

        ' The help key comes from the text resource, so it follows the selected language.
        strKey = Me.GetText("HelpFileSave")
        FZ_FormBase.FZ_FormBase.ShowHelp(strKey)

    End Sub

    '-----------------------------------------------------------------------
    ' ▽イベント (rdoScene_CheckedChanged)
    '
    ' [機能]
    '   シーンデータ選択処理
    ' [パラメータ]
    '   sender As Object :フォーム(Me)
    '   e As EventArgs   :イベント引数
    ' [戻り値]
    '   なし
    ' [機能説明]
    '   シーンデータのファイル名はデフォルトで"シーン名.scn"とする。
    '-----------------------------------------------------------------------
    Private Sub rdoScene_CheckedChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles rdoScene.CheckedChanged
        ' The default name comes from the selected scene title with characters that Windows
        ' forbids in file names removed; for example the title "Line A/B:1" gives "Line AB1.scn".
        Dim fileName As String = String.Format("{0}.scn", GetSceneTitle(GetSelectedSceneNo(cmbScene)))
        Dim invalidChars As Char() = {"\"c, "/"c, ":"c, "?"c, "*"c, """"c, "<"c, ">"c, "|"c}
        For Each c As Char In invalidChars
            fileName = fileName.Replace(c.ToString(), "")
        Next
        ' A title that is empty, or empty after stripping, gives ".scn", and a single space gives
        ' " .scn". Both become "_.scn" so the file keeps a base name.
        If fileName = ".scn" Then
            fileName = "_.scn"
        End If
        If fileName = " .scn" Then
            fileName = "_.scn"
        End If

        ' The filter uses pairs of "label|pattern": scene files first, then all files.
        Dim strTypeFilter As String = Me.GetText("SaveSceneData") & "|*.scn|" & Me.GetText("SaveFileAll") & "|*.*"
        ' Name and filter are set only while this radio is checked. When it is unchecked the combo
        ' is just disabled, and the newly checked radio's own handler supplies its name and
        ' filter.
        If rdoScene.Checked Then
            cmbScene.Enabled = True
            ' folderPath is expected to end in a backslash, as btnOK stores it; when it is empty
            ' the bare name is proposed, with no folder.
            If (folderPath <> "") Then
                dlgSettingFile.FileName = folderPath & fileName
            Else
                dlgSettingFile.FileName = fileName
            End If
            dlgSettingFile.Filter = strTypeFilter
        Else
            cmbScene.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Applies the same naming rules as rdoScene_CheckedChanged whenever another scene is picked;
    ''' the filter is left as it is.
    ''' </summary>
    Private Sub cmbScene_SelectedValueChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles cmbScene.SelectedValueChanged
        Dim fileName As String = String.Format("{0}.scn", GetSceneTitle(GetSelectedSceneNo(cmbScene)))
        Dim invalidChars As Char() = {"\"c, "/"c, ":"c, "?"c, "*"c, """"c, "<"c, ">"c, "|"c}
        For Each c As Char In invalidChars
            fileName = fileName.Replace(c.ToString(), "")
        Next
        If fileName = ".scn" Then
            fileName = "_.scn"
        End If
        If fileName = " .scn" Then
            fileName = "_.scn"
        End If

        If (folderPath <> "") Then
            dlgSettingFile.FileName = folderPath & fileName
        Else
            dlgSettingFile.FileName = fileName
        End If

    End Sub

    '-----------------------------------------------------------------------
    ' ▽イベント (rdoSceneGroup_CheckedChanged)
    '
    ' [機能]
    '   シーングループデータ選択処理
    ' [パラメータ]
    '   sender As Object :フォーム(Me)
    '   e As EventArgs   :イベント引数
    ' [戻り値]
    '   なし
    ' [機能説明]
    '   シーングループデータのファイル名はデフォルトで"シーングループ名.sgp"とする。
    '-----------------------------------------------------------------------
    Private Sub rdoSceneGroup_CheckedChanged(ByVal sender As Object, _
                                             ByVal e As System.EventArgs) Handles rdoSceneGroup.CheckedChanged
        ' The scene group default name uses the title of the group from GetSceneGroupNo, with the
        ' same character stripping and the "_.sgp" fallback for an empty or single-space title.
        Dim fileName As String = String.Format("{0}.sgp", GetSceneGroupTitle(GetSceneGroupNo()))
        Dim invalidChars As Char() = {"\"c, "/"c, ":"c, "?"c, "*"c, """"c, "<"c, ">"c, "|"c}
        For Each c As Char In invalidChars
            fileName = fileName.Replace(c.ToString(), "")
        Next
        If fileName = ".sgp" Then
            fileName = "_.sgp"
        End If
        If fileName = " .sgp" Then
            fileName = "_.sgp"
        End If
        Dim strTypeFilter As String = Me.GetText("SaveScenegroupData") & "|*.sgp|" & Me.GetText("SaveFileAll") & "|*.*"

        If (folderPath <> "") Then
            dlgSettingFile.FileName = folderPath & fileName
        Else
            dlgSettingFile.FileName = fileName
        End If
        dlgSettingFile.Filter = strTypeFilter

    End Sub

    '-----------------------------------------------------------------------
    ' ▽イベント (rdoSystem_CheckedChanged)
    '
    ' [機能]
    '   システムデータファイル選択処理
    ' [パラメータ]
    '   sender As Object :フォーム(Me)
    '   e As EventArgs   :イベント引数
    ' [戻り値]
    '   なし
    ' [機能説明]
    '   システムデータファイルのファイル名はデフォルトで"FZSysSet.ini"とする。
    '-----------------------------------------------------------------------
    Private Sub rdoSystem_CheckedChanged(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles rdoSystem.CheckedChanged
        ' System data always proposes the fixed NAME_SYSFILE base name, placed in the remembered
        ' folder when one is set.
        Dim strTypeFilter As String = Me.GetText("SaveSystemData") & "|*.ini|" & Me.GetText("SaveFileAll") & "|*.*"
        If (folderPath <> "") Then
            dlgSettingFile.FileName = folderPath & NAME_SYSFILE & FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.INI)
        Else
            dlgSettingFile.FileName = NAME_SYSFILE & FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.INI)
        End If
        dlgSettingFile.Filter = strTypeFilter

    End Sub

    '-----------------------------------------------------------------------
    ' ▽イベント (rdoBackup_CheckedChanged)
    '
    ' [機能]
    '   バックアップデータファイル選択処理
    ' [パラメータ]
    '   sender As Object :フォーム(Me)
    '   e As EventArgs   :イベント引数
    ' [戻り値]
    '   なし
    ' [機能説明]
    '   バックアップファイルのファイル名はデフォルトで"FZSysAndScnGpData.bkd"とする。
    '-----------------------------------------------------------------------
    Private Sub rdoBackup_CheckedChanged(ByVal sender As Object, _
                         ByVal e As System.EventArgs) Handles rdoBackup.CheckedChanged
        ' Backup data always proposes the fixed NAME_BKDFILE base name with the BKD extension.
        Dim strTypeFilter As String = Me.GetText("SaveBackupData") & "|*.bkd|" & Me.GetText("SaveFileAll") & "|*.*"
        If (folderPath <> "") Then
            dlgSettingFile.FileName = folderPath & NAME_BKDFILE & FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.BKD)
        Else
            dlgSettingFile.FileName = NAME_BKDFILE & FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.BKD)
        End If
        dlgSettingFile.Filter = strTypeFilter

    End Sub

    '-----------------------------------------------------------------------
    ' ▽イベント (dlgSettingFile_ValueChanged)
    '
    ' [機能]
    '   保存形式設定ファイル名変更時処理
    ' [パラメータ]
    '   sender As Object :フォーム(Me)
    '   e As EventArgs   :イベント引数
    ' [戻り値]
    '   なし
    ' [機能説明]
    '   ファイル名変更時、変更したファイルの拡張子に変更する。
    '-----------------------------------------------------------------------
    Private Sub dlgSettingFile_ValueChanged(ByVal sender As Object, _
                         ByVal e As System.EventArgs) Handles dlgSettingFile.ValueChanged
        ' Forces the extension to match the selected data kind, whatever the user typed. For
        ' example, with rdoScene checked, "C:\data\foo.txt" becomes "C:\data\foo." plus "scn". An
        ' empty name is left alone, so SaveSettingData can reject it.
        If dlgSettingFile.FileName <> "" Then
            Dim fileName As String = ""
            fileName = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(dlgSettingFile.FileName), _
                          System.IO.Path.GetFileNameWithoutExtension(dlgSettingFile.FileName)) & _
                          "."
            ' Backup is the final Else, so any state with none of the first three radios checked
            ' gets "bkd".
            If rdoScene.Checked Then
                dlgSettingFile.FileName = fileName & "scn"
            ElseIf rdoSceneGroup.Checked Then
                dlgSettingFile.FileName = fileName & "sgp"
            ElseIf rdoSystem.Checked Then
                dlgSettingFile.FileName = fileName & "ini"
            Else
                dlgSettingFile.FileName = fileName & "bkd"
            End If

        End If

    End Sub

    '-----------------------------------------------------------------------
    ' ▽イベント (rdoLogAll_CheckedChanged)
    '
    ' [機能]
    '   ラジオボタン
    ' [パラメータ]
    '   sender As Object :フォーム(Me)
    '   e As EventArgs   :イベント引数
    ' [戻り値]
    '   なし
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Private Sub rdoLogAll_CheckedChanged(ByVal sender As Object, _
                         ByVal e As System.EventArgs) Handles rdoLogAll.CheckedChanged
        ' The combo picks a single image, so it is enabled only for the single-image choice.
        If rdoLogAll.Checked Then
            cmbLogging.Enabled = False
        Else
            cmbLogging.Enabled = True
        End If
    End Sub

    '-----------------------------------------------------------------------
    ' ▽イベント (rdoLogSelect_CheckedChanged)
    '
    ' [機能]
    '   ラジオボタン
    ' [パラメータ]
    '   sender As Object :フォーム(Me)
    '   e As EventArgs   :イベント引数
    ' [戻り値]
    '   なし
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Private Sub rdoLogSelect_CheckedChanged(ByVal sender As Object, _
                         ByVal e As System.EventArgs) Handles rdoLogSelect.CheckedChanged
        ' Mirrors rdoLogAll_CheckedChanged, so the combo state is right whichever of the two
        ' events fires.
        If rdoLogSelect.Checked Then
            cmbLogging.Enabled = True
        Else
            cmbLogging.Enabled = False
        End If
    End Sub

    '-----------------------------------------------------------------------
    ' ▽イベント (rdoFolder_CheckedChanged)
    '
    ' [機能]
    '   ラジオボタン
    ' [パラメータ]
    '   sender As Object :フォーム(Me)
    '   e As EventArgs   :イベント引数
    ' [戻り値]
    '   なし
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Private Sub rdoFolder_CheckedChanged(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles rdoFolder.CheckedChanged
        ' Folder mode uses the source folder plus the type combo, and file mode uses dlgFile. This
        ' handler and rdoFile_CheckedChanged set opposite states, so the controls stay consistent
        ' in either event order.
        If rdoFolder.Checked Then
            fldFile.Enabled = True
            cmbFileExt.Enabled = True
            dlgFile.Enabled = False
        Else
            fldFile.Enabled = False
            cmbFileExt.Enabled = False
            dlgFile.Enabled = True
        End If
    End Sub

    '-----------------------------------------------------------------------
    ' ▽イベント (rdoFile_CheckedChanged)
    '
    ' [機能]
    '   ラジオボタン
    ' [パラメータ]
    '   sender As Object :フォーム(Me)
    '   e As EventArgs   :イベント引数
    ' [戻り値]
    '   なし
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Private Sub rdoFile_CheckedChanged(ByVal sender As Object, _
                                       ByVal e As System.EventArgs) Handles rdoFile.CheckedChanged
        If rdoFile.Checked Then
            fldFile.Enabled = False
            cmbFileExt.Enabled = False
            dlgFile.Enabled = True
        Else
            fldFile.Enabled = True
            cmbFileExt.Enabled = True
            dlgFile.Enabled = False
        End If
    End Sub

    '-----------------------------------------------------------------------
    ' ▽イベント (fldFileFolder_ValueChanged)
    '
    ' [機能]
    '   
    ' [パラメータ]
    '   sender As Object :フォーム(Me)
    '   e As EventArgs   :イベント引数
    ' [戻り値]
    '   なし
    ' [機能説明]
    '   ファイル名変更時、変更したファイルの拡張子に変更する。
    '-----------------------------------------------------------------------
    Private Sub fldFileFolder_ValueChanged(ByVal sender As Object, _
                         ByVal e As System.EventArgs) Handles fldFileFolder.ValueChanged
        If fldFileFolder.FolderName <> "" Then
            fldFileFolder.FolderName = fldFileFolder.FolderName
        End If


    End Sub
    '-----------------------------------------------------------------------
    ' ▽プロシージャ (SetupMenuLabel) 
    '
    ' [機能]
    '   メニューの表示名称設定処理 
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   選択中の言語に従い 、メニュー等の表示名称の設定を行う 。
    '-----------------------------------------------------------------------
    Friend Sub SetupMenuLabel()

        ' Opens the text resource used by every GetText call on this form; FileSaveForm_FormClosed
        ' closes it.
        Me.OpenTextData("FZ-PanDA")

        Me.Text = Me.GetText("SaveTitle")

        Me.tabSetting.Text = Me.GetText("SaveTabSetting")

        Me.pnlSetTarget.TitleText = Me.GetText("SaveTarget")
        Me.rdoSystem.Text = Me.GetText("SaveSystemData")
        Me.rdoScene.Text = Me.GetText("SaveSceneData")
        Me.rdoSceneGroup.Text = Me.GetText("SaveScenegroupData")
        Me.rdoBackup.Text = Me.GetText("SaveBackupData")

        Me.pnlSetDestination.TitleText = Me.GetText("SaveDestination")

        Me.lblSettingFile.Text = Me.GetText("SaveFileName")

        Me.tabLogging.Text = Me.GetText("SaveTabLogging")

        Me.pnlLogTarget.TitleText = Me.GetText("SaveTarget")

        Me.rdoLogAll.Text = Me.GetText("SaveLoggingALL")
        Me.rdoLogSelect.Text = Me.GetText("SaveLoggingSelect")

        Me.pnlLogDestination.TitleText = Me.GetText("SaveDestination")
        Me.lblLogFolder.Text = Me.GetText("SaveFolderName")

        Me.tabFile.Text = Me.GetText("SaveTabFile")

        Me.pnlFileTarget.TitleText = Me.GetText("SaveTargetFile")
        Me.rdoFolder.Text = Me.GetText("SaveFolderSelect")

        ' Each item is an anonymous object with Value (a FILE_EXT kind) and Text. DisplayMember
        ' shows Text, and SaveFiles reads Value back by late binding, so both property names must
        ' stay. Items are appended on each call; Load calls this once.
        cmbFileExt.DisplayMember = "Text"
        cmbFileExt.Items.Add(New With {.Value = FZ_SharedClass.FILE_EXT.ALLTYPE, .Text = Me.GetText("SaveFileAll")})
        cmbFileExt.Items.Add(New With {.Value = FZ_SharedClass.FILE_EXT.LOGIMG, .Text = Me.GetText("SaveFZImg") & " (*.ifz,*.byr,*.bfz,*.jfz,*.pfz)"})
        cmbFileExt.Items.Add(New With {.Value = FZ_SharedClass.FILE_EXT.BMPTYPE, .Text = Me.GetText("SaveBitmap") & " (*.bmp,*.bfz)"})
        cmbFileExt.Items.Add(New With {.Value = FZ_SharedClass.FILE_EXT.JPGTYPE, .Text = Me.GetText("SaveJpeg") & " (*.jpg,*.jfz)"})
        cmbFileExt.Items.Add(New With {.Value = FZ_SharedClass.FILE_EXT.PNGTYPE, .Text = Me.GetText("SavePNG") & " (*.png,*.pfz)"})
        cmbFileExt.Items.Add(New With {.Value = FZ_SharedClass.FILE_EXT.CSV, .Text = Me.GetText("SaveCSV") & " (*.csv)"})
        cmbFileExt.Items.Add(New With {.Value = FZ_SharedClass.FILE_EXT.SCN, .Text = Me.GetText("SaveSceneData") & " (*.scn)"})
        cmbFileExt.Items.Add(New With {.Value = FZ_SharedClass.FILE_EXT.SGP, .Text = Me.GetText("SaveScenegroupData") & " (*.sgp)"})
        cmbFileExt.Items.Add(New With {.Value = FZ_SharedClass.FILE_EXT.INI, .Text = Me.GetText("SaveSystemData") & " (*.ini)"})
        cmbFileExt.Items.Add(New With {.Value = FZ_SharedClass.FILE_EXT.BKD, .Text = Me.GetText("SaveBackupData") & " (*.bkd)"})
        cmbFileExt.Items.Add(New With {.Value = FZ_SharedClass.FILE_EXT.LOG, .Text = Me.GetText("SaveOperationLog") & " (*.log)"})
        ' Makes the drop-down tall enough to show every type without scrolling.
        cmbFileExt.MaxDropDownItems = cmbFileExt.Items.Count
        ' The first entry, ALLTYPE, is the default type filter.
        cmbFileExt.SelectedIndex = 0

        Me.rdoFile.Text = Me.GetText("SaveFileSelect")

        ' The single-file picker accepts any file type.
        dlgFile.Filter = Me.GetText("SaveFileAll") + "|*.*"

        Me.chkDelete.Text = Me.GetText("SaveDelete")
        Me.pnlFileDestination.TitleText = Me.GetText("SaveDestination")
        Me.lblFileFolder.Text = Me.GetText("SaveFolderName")

        Me.btnOK.Text = Me.GetText("MenuOK")
        Me.btnCancel.Text = Me.GetText("MenuCancel")
        Me.btnHelp.Text = Me.GetText("MenuHelp")

    End Sub

    '-----------------------------------------------------------------------
    ' ▽プロシージャ (SetupSceneList) 
    '
    ' [機能]
    '   シーン一覧の設定
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Friend Sub SetupSceneList()

        Try
            ' Fills cmbScene with scene titles. If this throws, the generic error is shown and the
            ' combo may stay empty, which Load handles by switching to scene group.
            FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(1, cmbScene, -1)
        Catch ex As Exception
            Dim MsgText As String
            Dim MsgTitle As String

            MsgTitle = Me.GetText("ErrorTitle")

            MsgText = Me.GetText("ErrorMemory1") & vbCrLf & Me.GetText("ErrorMemory2")

            FZ_SharedClass.ShowMsg( _
                MsgTitle, _
                MsgText, _
                ConfirmForm.BUTTON_TYPE.OK, _
                False _
            )
        End Try

    End Sub

    '-----------------------------------------------------------------------
    ' ▽プロシージャ (SaveSettingData) 
    '
    ' [機能]
    '   設定ファイルの保存処理
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Friend Function SaveSettingData() As Integer

        ' Returns 0 when the file was written. It returns -1 for an empty file name, a Cancel
        ' result from the progress dialog, or an exception.
        Dim ret As Integer = 0

        ' Always holds a single entry: the one settings file named in dlgSettingFile.
        SaveFileName = New ArrayList()

        Try

            If (dlgSettingFile.FileName <> "") Then
                SaveFileName.Add(dlgSettingFile.FileName)
                ' The progress form runs SettingFileSaveProcess2 with an item count of 1.
                Dim fs As SaveProgressForm = _
                       New SaveProgressForm(New SaveProgressForm.CallProcessInt(AddressOf SettingFileSaveProcess2), _
                                            Nothing, _
                                            SaveFileName.Count, _
                                            0)
                ' Resets the answer and snapshots the selected kind and scene before the dialog
                ' opens, because the callback reads these fields and not the controls.
                checkRet = 0
                checkSystem = rdoSystem.Checked
                checkScene = rdoScene.Checked
                checkSceneGroup = rdoSceneGroup.Checked
                SceneIndex = FZ_PanDAForm.FZ_PanDAForm.GetSelectedSceneNo(cmbScene)
                ' Only a Cancel result counts as failure here; any other dialog result is
                ' accepted.
                If MainWindow.FJ_ShowDialog(fs) = Windows.Forms.DialogResult.Cancel Then
                    ret = -1
                End If
                fs.Dispose()
            Else
                ret = -1
            End If
        Catch ex As Exception
            ' The exception text is shown in a plain message box, and -1 keeps the save dialog
            ' open.
            MsgBox(ex.ToString())
            ret = -1
        End Try

        Return ret

    End Function

    '-----------------------------------------------------------------------
    ' ▽プロシージャ (SettingFileSaveProcess) 
    '
    ' [機能]
    '   設定ファイルの保存処理
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Private Function SettingFileSaveProcess(ByVal Count As Integer) As Boolean

        ' Boolean form of the settings save: NO skips the item and reports True; otherwise True is
        ' returned only when the writer returns 0.
        Dim ret As Integer = 0

        ' Once ALLYES is stored, later items are written without asking.
        If (checkRet <> CONFIRM_RETURN.ALLYES) Then
            checkRet = CheckFile(SaveFileName(Count).ToString())
        End If
        If checkRet <> CONFIRM_RETURN.NO Then

            If checkSystem Then
                ret = SaveLoad.SaveSystemDataFile(SaveFileName(Count).ToString())
            ElseIf checkScene Then
                ret = FZ_PanDAForm.FZ_PanDAForm.SaveScene(SceneIndex, SaveFileName(Count).ToString())
            ElseIf checkSceneGroup Then
                ret = FZ_PanDAForm.FZ_PanDAForm.SaveSceneGroup(FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo(), SaveFileName(Count).ToString())
            Else
                FZ_CustomControl.MessageDialog.Show(Me.GetText("SaveBKDCaution1") & vbCrLf & Me.GetText("LoadBKDCaution2"), _
                    Me.GetText("SaveProgressTitle"))
                System.Windows.Forms.Application.DoEvents()
                ret = SaveLoad.SaveBackupDataFile(SaveFileName(Count).ToString())

            End If

        Else
            Return True
        End If

        If ret = 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    '-----------------------------------------------------------------------
    ' ▽プロシージャ (SettingFileSaveProcess2) 
    '
    ' [機能]
    '   設定ファイルの保存処理
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Private Function SettingFileSaveProcess2(ByVal Count As Integer) As Integer

        ' Returns 0 when written, 1 when the answer was NO, and -1 when the writer returned
        ' non-zero. Any answer other than NO goes on to write.
        Dim ret As Integer = 0

        If (checkRet <> CONFIRM_RETURN.ALLYES) Then
            checkRet = CheckFile(SaveFileName(Count).ToString())
        End If
        If checkRet <> CONFIRM_RETURN.NO Then

            ' The kind is chosen from the snapshot fields in the order system, scene, scene group;
            ' when none is set, backup data is written.
            If checkSystem Then
                ret = SaveLoad.SaveSystemDataFile(SaveFileName(Count).ToString())
            ElseIf checkScene Then
                ret = FZ_PanDAForm.FZ_PanDAForm.SaveScene(SceneIndex, SaveFileName(Count).ToString())
            ElseIf checkSceneGroup Then
                ret = FZ_PanDAForm.FZ_PanDAForm.SaveSceneGroup(FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo(), SaveFileName(Count).ToString())
            Else
                ' For backup data the caution message is shown first, and DoEvents handles pending
                ' window messages before the backup save starts.
                FZ_CustomControl.MessageDialog.Show(Me.GetText("SaveBKDCaution1") & vbCrLf & Me.GetText("LoadBKDCaution2"), _
                    Me.GetText("SaveProgressTitle"))
                System.Windows.Forms.Application.DoEvents()
                ret = SaveLoad.SaveBackupDataFile(SaveFileName(Count).ToString())

            End If
        Else
            Return 1
        End If

        If ret = 0 Then
            Return 0
        Else
            Return -1
        End If

    End Function

    '-----------------------------------------------------------------------
    ' ▽プロシージャ (SaveLoggingImageData) 
    '
    ' [機能]
    '   ロギング画像保存
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Friend Function SaveLoggingImageData() As Integer

        ' Returns 0 on success. It returns -1 for a missing folder, no logged images, a Cancel
        ' result from the progress dialog, or an exception.
        Dim ret As Integer = 0

        Dim MsgText As String
        Dim MsgTitle As String
        ' Count of logged images; numbers 0 to n-1 match the order of the cmbLogging entries built
        ' by CreateLoggingFileList.
        Dim n As Integer = FZ_FormBase.FZ_FormBase.GetImageLogInfo(FZ_FormBase.FZ_FormBase.ImageLogInfoKind.CountAll)
        LoggingImgNo = New ArrayList()
        SaveFileName = New ArrayList()

        Dim result As Boolean = True

        ' The no-images case is reported only after the folder check and list building, so a bad
        ' folder is reported first.
        If n = 0 Then
            result = False
        End If

        ' The destination must be an existing folder; an empty name fails in CheckFolderPath.
        If CheckFolderPath(fldLogFolder.FolderName) = False Then
            MsgTitle = Me.GetText("SaveTitle")
            MsgText = Me.GetText("SaveErrorAccess1") & vbCrLf & Me.GetText("SaveErrorAccess2")

            FZ_SharedClass.ShowMsg( _
            MsgTitle, _
            MsgText, _
            ConfirmForm.BUTTON_TYPE.OK, _
            False _
            )
            ret = -1

            Return ret
        End If


        If rdoLogAll.Checked Then

            ' One file per image, named "LoggingImage" plus the number padded to three digits plus
            ' the IFZ extension. Image 7 gives "LoggingImage007", and image 1234 gives
            ' "LoggingImage1234", because D3 only sets a minimum width.
            For i As Integer = 0 To n - 1
                LoggingImgNo.Add(i)
                SaveFileName.Add(fldLogFolder.FolderName & "\LoggingImage" & String.Format("{0:D3}", i) & FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.IFZ))
            Next

        Else

            ' The combo index is the image number, which holds because the list is built in image
            ' order and cannot be typed into.
            LoggingImgNo.Add(cmbLogging.SelectedIndex)
            SaveFileName.Add(fldLogFolder.FolderName & "\LoggingImage" & String.Format("{0:D3}", cmbLogging.SelectedIndex) & FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.IFZ))

        End If

        If result = False Then
            MsgTitle = Me.GetText("SaveTitle")
            MsgText = Me.GetText("SaveErrorAccess6")

            FZ_SharedClass.ShowMsg( _
            MsgTitle, _
            MsgText, _
            ConfirmForm.BUTTON_TYPE.OK, _
            False _
            )
            ret = -1

            Return ret
        End If

        Try
            ' Logging image saves never remove anything.
            DeleteFlag = False
            Dim fs As SaveProgressForm = _
                   New SaveProgressForm(New SaveProgressForm.CallProcessInt(AddressOf LoggingImgSaveProcess2), _
                                        Nothing, _
                                        SaveFileName.Count, _
                                        0)

            ' Resets the shared answer state so the first image prompts and the reuse flag starts
            ' off.
            checkRet = 0
            blnSameProc = False
            ' Only Cancel counts as failure here, as in SaveSettingData.
            If MainWindow.FJ_ShowDialog(fs) = System.Windows.Forms.DialogResult.Cancel Then
                ret = -1
            End If
            fs.Dispose()
        Catch ex As Exception
            MsgTitle = Me.GetText("SaveTitle")
            MsgText = Me.GetText("SaveErrorAccess4") & vbCrLf & Me.GetText("SaveErrorAccess5")

            FZ_SharedClass.ShowMsg( _
            MsgTitle, _
            MsgText, _
            ConfirmForm.BUTTON_TYPE.OK, _
            False _
            )
            ret = -1

            Return ret
        End Try

        Return ret

    End Function

    '------------------------------------------------------------------------------------------------------------
    ' ▽関数   (CheckFileExists)
    '
    ' [機能]   セーブファイル存在チェック処理
    ' [引数]   FileNameList :ファイル名一覧
    ' [戻値]   なし
    ' [機能説明]  セーブするファイルについて存在チェックを行う。
    '-------------------------------------------------------------------------------------------------------------
    Private Function CheckFileExists(ByVal FileNameList As ArrayList) As Boolean
        ' Returns True only when every listed source exists; an empty list returns False.
        ' Path.GetExtension keeps the dot, so the last three characters are compared; for example
        ' ".bfz" gives "bfz". Those three kinds are checked as directories, matching how
        ' FileSaveProcess2 copies them, and the rest are checked as files.
        If FileNameList.Count < 1 Then
            Return False
        End If
        For Each item As String In FileNameList
            Dim extension As String = Path.GetExtension(item)

            If {"bfz", "jfz", "pfz"}.Contains(Microsoft.VisualBasic.Right(extension, 3)) Then
                If 0 <> FZ_FormBase.FZ_FormBase.IsExistDirectory(item) Then
                    Continue For
                Else
                    Return False
                End If
            Else
                If 0 = FZ_FormBase.FZ_FormBase.IsExistFile(item) Then
                    Return False
                End If
            End If

        Next
        Return True
    End Function

    '-----------------------------------------------------------------------
    ' ▽プロシージャ (SaveFiles) 
    '
    ' [機能]
    '   ファイル保存
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Friend Function SaveFiles() As Integer

        ' Returns 0 or -1. The checks run in this order: the destination folder exists, sources
        ' are found and exist, and the source and destination folders differ. Only after all of
        ' them pass does copying start.
        Dim ret As Integer = 0
        Dim targetfolderPath As String
        Dim Extension As String
        Dim result As Boolean = True

        Dim MsgText As String
        Dim MsgTitle As String

        TargetFileName = New ArrayList()
        SaveFileName = New ArrayList()


        If CheckFolderPath(fldFileFolder.FolderName) = False Then
            MsgTitle = Me.GetText("SaveTitle")
            MsgText = Me.GetText("SaveErrorAccess1") & vbCrLf & Me.GetText("SaveErrorAccess2")

            FZ_SharedClass.ShowMsg( _
            MsgTitle, _
            MsgText, _
            ConfirmForm.BUTTON_TYPE.OK, _
            False _
            )
            ret = -1

            Return ret
        End If

        ' Folder mode searches with "*" plus the selected type's extension; file mode lists only
        ' the file chosen in dlgFile.
        If rdoFolder.Checked Then
            targetfolderPath = fldFile.FolderName
            Extension = "*" & FZ_SharedClass.GetFileExtension(cmbFileExt.SelectedItem.Value)
            result = GetFileName(TargetFileName, SaveFileName, targetfolderPath, fldFileFolder.FolderName, Extension)
        Else
            targetfolderPath = dlgFile.FileName
            result = GetFileName(TargetFileName, SaveFileName, targetfolderPath, fldFileFolder.FolderName)
        End If

        ' An empty TargetFileName also fails here, which covers the case where nothing was found.
        If CheckFileExists(TargetFileName) = False Then
            MsgTitle = Me.GetText("SaveTitle")
            MsgText = Me.GetText("SaveErrorAccess6")

            FZ_SharedClass.ShowMsg( _
            MsgTitle, _
            MsgText, _
            ConfirmForm.BUTTON_TYPE.OK, _
            False _
        )
            ret = -1

            Return ret
        End If


        ' Only the first pair is compared, because both GetFileName overloads put every source in
        ' one folder and every destination in another. Source "C:\img\a.bmp" with destination
        ' folder "C:\img" gives "C:\img" twice and is rejected, because the copy would land on its
        ' own source.
        Dim path1 As String = Path.GetDirectoryName(TargetFileName(0))
        Dim path2 As String = Path.GetDirectoryName(SaveFileName(0))
        If path1 = path2 Then
            MsgTitle = Me.GetText("SaveTitle")
            MsgText = Me.GetText("SaveErrorAccess7")

            FZ_SharedClass.ShowMsg( _
            MsgTitle, _
            MsgText, _
            ConfirmForm.BUTTON_TYPE.OK, _
            False _
            )
            ret = -1

            Return ret
        End If

        Try
            ' The delete option is captured before the progress dialog starts; the callback reads
            ' DeleteFlag and not the check box.
            DeleteFlag = chkDelete.Checked
            Dim fs As SaveProgressForm = _
                   New SaveProgressForm(New SaveProgressForm.CallProcessInt(AddressOf FileSaveProcess2), _
                                        Nothing, _
                                        SaveFileName.Count, _
                                        0)

            checkRet = 0
            blnSameProc = False
            ' Unlike the other two save functions, any result other than OK counts as failure
            ' here.
            If MainWindow.FJ_ShowDialog(fs) <> Windows.Forms.DialogResult.OK Then
                ret = -1
            End If
            fs.Dispose()
        Catch ex As Exception
            MsgTitle = Me.GetText("SaveTitle")
            MsgText = Me.GetText("SaveErrorAccess4") & vbCrLf & Me.GetText("SaveErrorAccess5")

            FZ_SharedClass.ShowMsg( _
            MsgTitle, _
            MsgText, _
            ConfirmForm.BUTTON_TYPE.OK, _
            False _
            )
            ret = -1

            Return ret
        End Try

        Return ret

    End Function


    '-----------------------------------------------------------------------
    ' ▽プロシージャ (LoggingImgSaveProcess) 
    '
    ' [機能]
    '   ロギング画像保存処理
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Private Function LoggingImgSaveProcess(ByVal Count As Integer) As Boolean

        ' Boolean form of the image save: prompts unless ALLYES is stored; NO skips and reports
        ' True; False means SaveImage returned non-zero.
        If (checkRet <> CONFIRM_RETURN.ALLYES) Then
            checkRet = CheckFile(SaveFileName(Count).ToString())
        End If
        If checkRet <> CONFIRM_RETURN.NO Then
            Dim ret As Integer = FZ_PanDAForm.FZ_PanDAForm.SaveImage(LoggingImgNo(Count), SaveFileName(Count).ToString())
            If ret <> 0 Then
                Return False
            End If
        Else
            Return True
        End If
        Return True

    End Function

    '-----------------------------------------------------------------------
    ' ▽プロシージャ (LoggingImgSaveProcess2) 
    '
    ' [機能]
    '   ロギング画像保存処理
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Private Function LoggingImgSaveProcess2(ByVal Count As Integer) As Integer

        ' A new answer is asked for each item until the user picks Cancel or blnSameProc becomes
        ' True. From then on the last answer in checkRet is reused for every remaining item.
        ' blnSameProc is reset to False before each save.
        If checkRet <> CONFIRM_RETURN.CANCEL AndAlso blnSameProc = False Then
            checkRet = CheckFile(SaveFileName(Count).ToString(), SaveFileName.Count)
        End If

        ' YES saves the image, and a failed SaveImage returns -1. CANCEL returns 1. NO falls
        ' through to return 0 with nothing written.
        Select Case checkRet
            Case CONFIRM_RETURN.YES
                Dim ret As Integer = FZ_PanDAForm.FZ_PanDAForm.SaveImage(LoggingImgNo(Count), SaveFileName(Count).ToString())
                If ret <> 0 Then
                    Return -1
                End If

            Case CONFIRM_RETURN.CANCEL
                Return 1
        End Select

        Return 0

    End Function

    '-----------------------------------------------------------------------
    ' ▽プロシージャ (FileSaveProcess) 
    '
    ' [機能]
    '   ファイル保存処理
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Private Function FileSaveProcess(ByVal Count As Integer) As Boolean

        ' Boolean form of the copy: NO skips; otherwise the file is copied with CopyImageFile, and
        ' the source is removed when DeleteFlag is set.
        If (checkRet <> CONFIRM_RETURN.ALLYES) Then
            checkRet = CheckFile(SaveFileName(Count).ToString())
        End If
        If checkRet <> CONFIRM_RETURN.NO Then
            Dim ret As Integer = FZ_PanDAForm.FZ_PanDAForm.CopyImageFile(TargetFileName(Count).ToString(), SaveFileName(Count).ToString())
            If ret <> 0 Then
                Return False
            End If
            If DeleteFlag = True Then
                FZ_FormBase.FZ_FormBase.RemoveFile(TargetFileName(Count).ToString())
            End If
        Else
            Return True
        End If
        Return True

    End Function

    '-----------------------------------------------------------------------
    ' ▽プロシージャ (FileSaveProcess2) 
    '
    ' [機能]
    '   ファイル保存処理
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Private Function FileSaveProcess2(ByVal Count As Integer) As Integer
        ' The three-argument CheckFile is used, so the prompt shows both the existing destination
        ' and the source.
        If checkRet <> CONFIRM_RETURN.CANCEL AndAlso blnSameProc = False Then
            checkRet = CheckFile(SaveFileName(Count).ToString(), TargetFileName(Count).ToString(), SaveFileName.Count)
        End If

        Dim ext As String
        ' Return codes: 0 for copied or skipped, 1 for cancelled, -1 for a failed copy, and -3
        ' when the source still exists after removal.
        Dim ret As Integer = -1
        Dim blnDirectory As Boolean
        Select Case checkRet
            Case CONFIRM_RETURN.YES
                ext = Path.GetExtension(TargetFileName(Count).ToString())
                ' The extension is compared with its dot here, such as ".bfz". Such sources are
                ' folders copied recursively by _CopyDirectory; all others go through
                ' CopyImageFile.
                blnDirectory = {".bfz", ".jfz", ".pfz"}.Contains(ext)
                If blnDirectory Then
                    ret = _CopyDirectory(TargetFileName(Count).ToString(), SaveFileName(Count).ToString())
                Else
                    ret = FZ_PanDAForm.FZ_PanDAForm.CopyImageFile(TargetFileName(Count).ToString(), SaveFileName(Count).ToString())
                End If
                If ret <> 0 Then
                    Return -1
                End If
                ' The source is removed only after the copy succeeded, so a failed copy never
                ' loses the original.
                If DeleteFlag = True Then
                    Try
                        Dim fileno As String = TargetFileName(Count).ToString()
                        FZ_FormBase.FZ_FormBase.RemoveFile(fileno)
                        If blnDirectory Then
                            ' Removal is verified as the same kind the item was copied as,
                            ' directory or file; if the source is still there, -3 is returned.
                            If 0 = FZ_FormBase.FZ_FormBase.IsExistDirectory(fileno) Then

                            Else
                                Return -3
                            End If
                        Else
                            If 0 = FZ_FormBase.FZ_FormBase.IsExistFile(fileno) Then

                            Else
                                Return -3
                            End If
                        End If

                    Catch ex As UnauthorizedAccessException

                    End Try
                End If

            Case CONFIRM_RETURN.CANCEL
                Return 1
        End Select

        Return 0

    End Function


    '-----------------------------------------------------------------------
    ' ▽プロシージャ (_CopyDirectory) 
    '
    ' [機能]
    '   フォルダコピー処理
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Private Function _CopyDirectory(ByVal fromDir As String, ByVal toDir As String) As Integer
        ' Copies recursively: creates the destination, copies each subfolder by calling itself,
        ' then copies each file. Any failed child sets -1 while copying continues, and an
        ' exception returns -1 at once.
        Try
            Dim ret As Integer = 0
            Dim sp As String()
            FZ_FormBase.FZ_FormBase.CreateDirectory(toDir)
            Dim folderList As String() = Nothing
            ' Hidden and system entries are included, so those are copied too; Dir mode lists only
            ' subfolders.
            FZ_FormBase.FZ_FormBase.GetFileList( _
                Path.Combine(fromDir, "*"), _
                GFL_Mode_Dir Or GFL_Mode_Hide Or GFL_Mode_System, _
                folderList _
            )
            For Each f As String In folderList
                ' Only the part before the first backslash of each entry is used as its name,
                ' joined to both fromDir and toDir.
                sp = f.Split("\")
                If _CopyDirectory(System.IO.Path.Combine(fromDir, sp(0)), _
                                  System.IO.Path.Combine(toDir, sp(0))) <> 0 Then
                    ret = -1
                End If
            Next

            Dim fileList As String() = Nothing
            ' "*.*" with File mode lists the files of this level; subfolders were handled above.
            FZ_FormBase.FZ_FormBase.GetFileList( _
                Path.Combine(fromDir, "*.*"), _
                GFL_Mode_File Or GFL_Mode_Hide Or GFL_Mode_System, _
                fileList _
            )
            Dim fName As String
            For Each f As String In fileList
                fName = f.Split("\".ToCharArray())(0)
                If FZ_FormBase.FZ_FormBase.CopyFile(Path.Combine(fromDir, fName), Path.Combine(toDir, fName)) <> 0 Then
                    ret = -1
                End If
            Next

            Return ret
        Catch
            Return -1
        End Try
    End Function

    '-----------------------------------------------------------------------
    ' ▽関数 (CheckFolderPath)
    '
    ' [機能]
    '   
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Friend Function CheckFolderPath(ByVal folderPath As String) As Boolean

        ' Returns True only for a non-empty path of an existing directory. The parameter hides the
        ' folderPath field inside this function.
        Dim ret As Boolean = True

        If folderPath = "" Then
            Return False
        End If

        If 0 <> FZ_FormBase.FZ_FormBase.IsExistDirectory(folderPath) Then
            Return True
        Else
            Return False
        End If
    End Function

    '-----------------------------------------------------------------------
    ' ▽関数 (CheckFile)
    '
    ' [機能]
    '   
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Friend Function CheckFile(ByVal fileName As String) As CONFIRM_RETURN
        ' A destination that does not exist returns YES without asking; otherwise the answer from
        ' the YES_NO_ALL message is returned as CONFIRM_RETURN.
        If 0 <> FZ_FormBase.FZ_FormBase.IsExistFile(fileName) Then
            Dim MsgTitle As String = Me.GetText("SaveOverwriteTitle")
            Dim MsgText As String = """" & fileName & """" & vbCrLf & _
                                    Me.GetText("SaveOverwriteConfirm1") & vbCrLf & _
                                    Me.GetText("SaveOverwriteConfirm2")
            Dim ret As DialogResult

            ret = FZ_SharedClass.ShowMsg( _
                MsgTitle, _
                MsgText, _
                ConfirmForm.BUTTON_TYPE.YES_NO_ALL, _
                False _
            )

            Return ret

        Else

            Return CONFIRM_RETURN.YES

        End If

    End Function

    '-----------------------------------------------------------------------
    ' ▽関数 (CheckFile)
    '
    ' [機能]
    '   
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Friend Function CheckFile(ByVal SavefileName As String, ByVal FileCount As Integer) As CONFIRM_RETURN
        ' The prompt shows the existing file's name, its size in KB and its time, read by
        ' SaveLoad.GetFileInfo.
        If 0 <> FZ_FormBase.FZ_FormBase.IsExistFile(SavefileName) Then
            Dim MsgText As String
            Dim name As String = ""
            Dim tsize As Integer = 0
            Dim tdate As String = ""
            SaveLoad.GetFileInfo(SavefileName, name, tsize, tdate)

            MsgText = String.Format("{0} '{1}' {2}" _
            + vbCrLf + "{3}" _
            + vbCrLf & vbCrLf + "{4}" _
            + vbCrLf + "{5}" + "KB " + "{6}" & vbCrLf & vbCrLf _
                , Me.GetText("SaveOVERWRITEHEADER"), name, Me.GetText("SaveEXIST"), Me.GetText("SaveOVERWRITE"), Me.GetText("SaveTOFILE"), tsize, tdate)
            Dim ret As DialogResult
            ' A single item uses the plain Yes/No/Cancel dialog. With more items, the overload
            ' that takes blnSameProc is used, and the Integer callbacks test that flag to stop
            ' asking.
            If FileCount = 1 Then
                ret = FZ_CustomControl.MessageDialog.Show(MsgText, Me.GetText("SaveOverwriteTitle"), MessageBoxButtons.YesNoCancel)
            Else
                ret = FZ_CustomControl.MessageDialog.Show(MsgText, Me.GetText("SaveOverwriteTitle"), MessageBoxButtons.YesNoCancel, blnSameProc)
            End If
            Return ret

        Else

            Return CONFIRM_RETURN.YES

        End If

    End Function


    '-----------------------------------------------------------------------
    ' ▽関数 (CheckFile)
    '
    ' [機能]
    '   
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Friend Function CheckFile(ByVal SavefileName As String, ByVal TargetfileName As String, ByVal FileCount As Integer) As CONFIRM_RETURN
        ' Existence is tested as a directory for bfz, jfz and pfz and as a file otherwise,
        ' matching how FileSaveProcess2 copies each kind.
        Dim ext As String = Path.GetExtension(SavefileName)
        Dim blnDirectory As Boolean = False
        If {"bfz", "jfz", "pfz"}.Contains(Microsoft.VisualBasic.Right(ext, 3)) Then
            blnDirectory = (0 <> FZ_FormBase.FZ_FormBase.IsExistDirectory(SavefileName))
        Else
            blnDirectory = (0 <> FZ_FormBase.FZ_FormBase.IsExistFile(SavefileName))
        End If
        ' blnDirectory means "destination exists" for both kinds; compared with 0, it passes when
        ' True.
        If 0 <> blnDirectory Then
            Dim MsgText As String
            Dim name1 As String = ""
            Dim tsize1 As Integer = 0
            Dim tdate1 As String = ""
            Dim name2 As String = ""
            Dim tsize2 As Integer = 0
            Dim tdate2 As String = ""
            ' Source details go into the *2 variables and destination details into the *1
            ' variables, so the header shows the source name.
            SaveLoad.GetFileInfo(TargetfileName, name2, tsize2, tdate2)
            SaveLoad.GetFileInfo(SavefileName, name1, tsize1, tdate1)

            ' The message lists the destination's size and time ({5}, {6}), then the source's
            ' ({8}, {9}).
            MsgText = String.Format("{0} '{1}' {2}" _
            + vbCrLf + "{3}" _
            + vbCrLf & vbCrLf + "{4}" _
            + vbCrLf + "{5}" + "KB " + "{6}" & vbCrLf & vbCrLf _
            + "{7}" _
            + vbCrLf + "{8}" + "KB " + "{9}" & vbCrLf & vbCrLf _
            , Me.GetText("SaveOVERWRITEHEADER"), name2, Me.GetText("SaveEXIST"), Me.GetText("SaveOVERWRITE"), Me.GetText("SaveTOFILE"), tsize1, tdate1, Me.GetText("SaveFROMFILE"), tsize2, tdate2)

            Dim ret As DialogResult
            If FileCount = 1 Then
                ret = FZ_CustomControl.MessageDialog.Show(MsgText, Me.GetText("SaveOverwriteTitle"), MessageBoxButtons.YesNoCancel)
            Else
                ret = FZ_CustomControl.MessageDialog.Show(MsgText, Me.GetText("SaveOverwriteTitle"), MessageBoxButtons.YesNoCancel, blnSameProc)
            End If
            Return ret

        Else

            Return CONFIRM_RETURN.YES

        End If

    End Function

    '-----------------------------------------------------------------------
    ' ▽プロシージャ (GetFileName) 
    '
    ' [機能]
    '   フォルダからファイル名取得 
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Friend Function GetFileName(ByRef targetList As ArrayList, ByRef saveList As ArrayList, ByVal targetFolderPath As String, ByVal saveFolderPath As String, ByVal Extension As String) As Boolean

        ' Matches are appended to both lists in parallel. Returns True only if something was
        ' added; an empty source path or an exception returns False, and entries added before an
        ' exception stay in the lists.
        If targetFolderPath Is Nothing OrElse targetFolderPath = "" Then
            Return False
        End If

        Try
            Dim blnFile As Boolean = False

            ' Extension may hold several patterns separated by "|"; each one is listed separately.
            Dim types As String() = Extension.Split("|".ToCharArray())

            For Each type As String In types
                Dim filter As String = type
                Dim mode As Integer = 0
                ' Patterns ending in bfz, jfz or pfz list directories; all others list files.
                If {"bfz", "jfz", "pfz"}.Contains(Microsoft.VisualBasic.Right(filter, 3)) Then
                    mode = GFL_Mode_Dir
                Else
                    mode = GFL_Mode_File
                End If

                Dim fileList As String() = Nothing
                ' "*." is stripped and added back, so the pattern has one leading "*."; for
                ' example "*.csv" in "C:\src" searches "C:\src\*.csv".
                FZ_FormBase.FZ_FormBase.GetFileList(targetFolderPath & "\*." & filter.Replace("*.", ""), mode, fileList)

                Dim fileName As String
                For i As Integer = 0 To fileList.Length - 1
                    ' The part before the first backslash is the entry name, used for both sides;
                    ' "a.csv" gives "C:\src\a.csv" and the destination folder plus "\a.csv".
                    fileName = fileList(i).Split("\")(0)
                    targetList.Add(targetFolderPath & "\" & fileName)
                    saveList.Add(saveFolderPath & "\" & fileName)
                    blnFile = True
                Next
            Next

            Return blnFile
        Catch ex As Exception
            Return False
        End Try


    End Function


    '-----------------------------------------------------------------------
    ' ▽プロシージャ (GetFileName) 
    '
    ' [機能]
    '   フォルダからファイル名取得 
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Friend Function GetFileName(ByRef targetList As ArrayList, ByRef saveList As ArrayList, ByVal targetFilePath As String, ByVal saveFolderPath As String) As Boolean
        ' Single-file form: the destination is the destination folder plus the file name; for
        ' example "C:\src\a.bmp" into "D:\out" gives "D:\out\a.bmp". A path with no file name part
        ' returns False.
        Try

            Dim filename As String = Path.GetFileName(targetFilePath)
            If filename <> "" Then

                Dim savepath As String = saveFolderPath & "\" & filename
                targetList.Add(targetFilePath)
                saveList.Add(savepath)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function

    '-----------------------------------------------------------------------
    ' ▽プロシージャ (CreateLoggingFileList) 
    '
    ' [機能]
    '   ロギング一覧作成
    ' [パラメータ]
    '   なし 
    ' [戻り値]
    '   なし 
    ' [機能説明]
    '   
    '-----------------------------------------------------------------------
    Friend Sub CreateLoggingFileList()
        ' Entry i stands for image i. Index 0 uses LoggingList1, and the others use LoggingList2,
        ' then i, then LoggingList3; for example i = 3 gives LoggingList2 & "3" & LoggingList3.
        Dim num As Integer
        cmbLogging.Items.Clear()
        num = FZ_FormBase.FZ_FormBase.GetImageLogInfo(FZ_FormBase.FZ_FormBase.ImageLogInfoKind.CountAll)

        If num > 0 Then
            For i As Integer = 0 To num - 1
                If i = 0 Then
                    cmbLogging.Items.Add(Me.GetText("LoggingList1"))
                Else
                    cmbLogging.Items.Add(String.Format("{0}{1}{2}", Me.GetText("LoggingList2"), i, Me.GetText("LoggingList3")))
                End If
            Next

        Else
            ' With no images, one placeholder entry keeps SelectedIndex 0 valid;
            ' SaveLoggingImageData then rejects the save because the count is 0.
            cmbLogging.Items.Add(Me.GetText("LoggingList0"))
        End If
        cmbLogging.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Closes the text resource opened by SetupMenuLabel during Load.
    ''' </summary>
    Private Sub FileSaveForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call CloseTextData()

    End Sub
End Class
