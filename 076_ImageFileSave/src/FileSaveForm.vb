' Shows a dialog that saves camera images to a chosen destination folder. Images come either from
' the logging store (first tab) or from existing image files (second tab), and can optionally be
' converted to BMP, JPEG or PNG. The OK handler calls ImageSave, which picks one of four save
' routines by tab and radio choice. It maps their integer result to closing the form, showing a
' warning, or staying open. The save routines share one convention: 0 is success, -1 is failure,
' -3 means a source file was not fully deleted, and -99 means cancelled or no destination.
' Captions and messages are read from the "ImageFileSave" text data, which SetupMenuLabel opens
' before any other text lookup.
Imports FZ_FormBase
Imports FZ_PanDAForm

Imports FZ_CustomControl

Public Class FileSaveForm

    ''' <summary>
    ''' These three are filled by SetupMenuLabel; ImageSave uses the progress strings and
    ''' btnOK_Click uses errorMsg.
    ''' </summary>
    Private progressTitle As String = ""
    Private progressMessage As String = ""
    Private errorMsg As String = ""

    '--- フォームロード
    '
    Private Sub FileSaveForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            'メニューラベルの設定
            SetupMenuLabel()
            ' SetupMenuLabel runs first because it opens the text data that the later GetText
            ' calls in CreateLoggingFileList depend on.
            btnTabSwitch.TabControl = tabFileSave
            fldDestFolder.RootFolder = GetFolderPath(FOLDERNAME.Root)
            fldFile.RootFolder = GetFolderPath(FOLDERNAME.Root)
            dlgFile.RootFolder = GetFolderPath(FOLDERNAME.Root)
            cmbLogging.DropDownStyle = ComboBoxStyle.DropDownList
            '------ logging情報の設定
            CreateLoggingFileList()
            ' Keeps the tab switch button drawn above the tab control it drives.
            btnTabSwitch.BringToFront()
        Catch ex As Exception
            '---- データの読み込みで問題が起こった場合
            Dim Title As String
            Dim Message As String

            ' The text data is opened again here because the failure may have happened before
            ' SetupMenuLabel opened it.
            Me.OpenTextData("ImageFileSave")
            Title = GetText("ErrorTitle")
            Message = GetText("ErrorMemory1") & vbCrLf & _
                      GetText("ErrorMemory2")
            MessageDialog.Show(Title, Message)
        End Try
    End Sub

    '--- [ボタン] クリック
    '
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    '--- [ヘルプボタン]クリック
    '
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Dim txt As String
        Me.OpenTextData("ImageFileSave")
        txt = Me.GetText("HelpFileSave")
        ShowHelp(txt)
    End Sub

    ''' <summary>
    ''' This handler and rdoLogSelect_CheckedChanged both fire when the choice flips, and each
    ''' leaves the combo enabled only for single-log selection.
    ''' </summary>
    Private Sub rdoLogAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoLogAll.CheckedChanged
        If rdoLogAll.Checked Then
            cmbLogging.Enabled = False
        Else
            cmbLogging.Enabled = True
        End If
    End Sub

    Private Sub rdoLogSelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoLogSelect.CheckedChanged
        If rdoLogSelect.Checked Then
            cmbLogging.Enabled = True
        Else
            cmbLogging.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Paired with rdoFile_CheckedChanged, so exactly one of the folder picker and the file dialog
    ''' is enabled at a time.
    ''' </summary>
    Private Sub rdoFolder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFolder.CheckedChanged
        If rdoFolder.Checked Then
            fldFile.Enabled = True
            dlgFile.Enabled = False
        Else
            fldFile.Enabled = False
            dlgFile.Enabled = True
        End If
    End Sub

    Private Sub rdoFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFile.CheckedChanged
        If rdoFile.Checked Then
            fldFile.Enabled = False
            dlgFile.Enabled = True
        Else
            fldFile.Enabled = True
            dlgFile.Enabled = False
        End If
    End Sub

    Public Shared Function GetFolderPath(ByVal name As FOLDERNAME) As String
        Dim FzPath As String
        ' The base path is joined with no separator, so it must already end with one; for example
        ' RAMDisk gives base path plus "RAMDisk\". An unknown enum value returns an empty string.
        FzPath = FZ_FormBase.FZ_FormBase.GetFzPath(0)
        Select Case name
            Case FOLDERNAME.Root
                Return FzPath
            Case FOLDERNAME.RAMDisk
                Return FzPath & "RAMDisk\"
            Case FOLDERNAME.USBDisk
                Return FzPath & "USBDisk\"
            Case Else
                Return ""
        End Select
    End Function

    '
    '   Combo内にLog画像ファイル名リストを生成する
    Friend Sub CreateLoggingFileList()
        Dim logcount As Integer
        cmbLogging.Items.Clear()
        ' Combo item positions match log indices, so SelectedIndex can be passed straight to
        ' _SaveLoggingImageFile. With three logs the items are LoggingList1, then LoggingList2 & 1
        ' & LoggingList3, then the same with 2.
        logcount = FZ_FormBase.FZ_FormBase.GetImageLogInfo(1)
        If logcount > 0 Then
            For i As Integer = 0 To logcount - 1
                If i = 0 Then
                    cmbLogging.Items.Add(Me.GetText("LoggingList1"))
                Else
                    cmbLogging.Items.Add(String.Format("{0}{1}{2}", Me.GetText("LoggingList2"), i, Me.GetText("LoggingList3")))
                End If
            Next
        Else
            ' With no logs, a single placeholder item is added, so the SelectedIndex = 0 below
            ' always has an item to select.
            cmbLogging.Items.Add(Me.GetText("LoggingList0"))
        End If
        cmbLogging.SelectedIndex = 0
    End Sub

    Friend Sub SetupMenuLabel()

        OpenTextData("ImageFileSave")
        Me.Text = GetText("Title")

        tabLogging.Text = GetText("SaveTabLogging")
        pnlLogTarget.TitleText = GetText("SaveTarget")
        rdoLogAll.Text = GetText("SaveLoggingALL")
        rdoLogSelect.Text = GetText("SaveLoggingSelect")
        pnlDestination.TitleText = GetText("SaveDestination")
        lblDestFolder.Text = GetText("SaveFolderName")

        tabFile.Text = GetText("SaveTabFile")
        pnlFileTarget.TitleText = GetText("SaveTargetFile")
        rdoFolder.Text = GetText("SaveFolderSelect")
        rdoFile.Text = GetText("SaveFileSelect")
        dlgFile.Filter = GetText("SaveFileAll") & "|*.bmp;*.ifz;*.byr"
        chkDelete.Text = GetText("SaveDelete")

        rdImgTypeBmp.Text = GetText("ImageTypeBmp")
        rdImgTypeJpeg.Text = GetText("ImageTypeJpg")
        rdImgTypePng.Text = GetText("ImageTypePng")
        lblImageQuality.Text = GetText("JpegQuarity")
        lblCompressionLevel.Text = GetText("PngCompressionLevel")

        btnOK.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")
        btnHelp.Text = GetText("MenuHelp")

        ' These captions are cached for later use because the save path does not call GetText
        ' itself.
        progressTitle = GetText("SaveProgressExplain1")
        progressMessage = GetText("SaveProgressExplain2")
        errorMsg = GetText("SaveErrorAccess4")
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim ret As Integer
        Dim mes As String

        ' Without a destination folder the click is ignored and the form stays open.
        If fldDestFolder.FolderName = "" Then
            Exit Sub
        End If
        ret = ImageSave()
        Select Case ret
            ' 0 and -3 close the form, and -3 also shows the incomplete-deletion warning. -99
            ' (cancel or no destination) keeps the form open, and any other code shows the generic
            ' access error.
            Case 0
                Me.Close()
            Case -3
                mes = Me.GetText("ErrorIncompleteDeletion")
                MessageDialog.Show(mes, Me.Text)
                Me.Close()
            Case -99
                Me.Show()
            Case Else
                MessageDialog.Show(errorMsg, Me.Text)
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Encodes the target format as a single number. 0 is BMP, 10000 + slider value is JPEG
    ''' (quality 80 gives 10080), 20000 + slider value is PNG, and -1 means no conversion.
    ''' </summary>
    Private Function GetFormat() As String

        If rdImgTypeBmp.Checked Then
            Return 0
        ElseIf rdImgTypeJpeg.Checked Then
            Return 10000 + sldJpegQuality.Measurement
        ElseIf rdImgTypePng.Checked Then
            Return 20000 + sldPNGLevel.Measurement
        Else
            Return -1
        End If

    End Function

    Private Function ImageSave() As Integer
        Dim ret As Integer
        Dim logindex As Integer

        ret = 0
        Try
            ' The progress dialog is shown only for the two multi-item operations, because only
            ' they report progress and poll for cancel. Returning early still disposes it through
            ' Using.
            Using dialog As New ProgressForm
                dialog.Title = progressTitle
                dialog.Message = progressMessage
                dialog.CancelText = btnCancel.Text
                '--- [タブ:Logging]の時
                If tabFileSave.SelectedIndex = 0 Then
                    '---------画像ファイル用フォルダが指定されていない場合
                    If fldDestFolder.FolderName = "" Then
                        Return -99
                    End If
                    '---[全画像]にチェックがある場合
                    If rdoLogAll.Checked = True Then
                        '--- logfileまわり
                        dialog.Show()
                        ret = _SaveLoggingImageFileAll(GetFormat(), fldDestFolder.FolderName, dialog)
                    Else
                        logindex = cmbLogging.SelectedIndex
                        ' A single log is written with a three-digit index, so log 2 into "D:\out"
                        ' becomes "D:\out\LoggingImage002", and the extension is appended later.
                        ret = _SaveLoggingImageFile(logindex, System.IO.Path.Combine(fldDestFolder.FolderName, "LoggingImage" & _
                                                    logindex.ToString("000")), GetFormat())
                    End If
                    '----   [タブ:File]の時
                Else
                    If rdoFolder.Checked Then
                        ' フォルダーの時
                        dialog.Show()
                        ' Only these extensions are collected from the source folder; each
                        ' matching file then goes through _CopyImageFile.
                        ret = _CopyImageFileAll(fldFile.FolderName, fldDestFolder.FolderName, GetFormat(), "*.bmp|*.byr|*.ifz|*.bfz", dialog, chkDelete.Checked)
                    Else
                        ' ファイルの時
                        ret = _CopyImageFile(dlgFile.FileName, fldDestFolder.FolderName, GetFormat(), chkDelete.Checked)
                    End If
                End If
                dialog.Close()
                dialog.Dispose()
            End Using
        Catch
            ' Any exception becomes -1, so btnOK_Click shows the generic error and closes.
            Return -1
        End Try
        Return ret
    End Function

    Private Function _SaveLoggingImageFile(ByVal index As Integer, ByVal DestFileName As String, ByVal format As Integer) As Integer
        Dim ret As Integer
        Dim imagecount As Integer
        Dim str As String
        Dim i As Integer

        ret = 0
        ' With no conversion the whole log is saved as one .ifz file; otherwise each image in the
        ' log becomes its own file.
        If format = -1 Then
            ret = SaveImage(index, DestFileName & ".ifz")
        Else
            imagecount = FZ_FormBase.FZ_FormBase.GetImageCount(index)
            If imagecount < 1 Then
                Return -1
            End If

            str = ""
            If format = 0 Then
                str = ".bmp"
            End If
            ' A format outside the three ranges (for example 10101) leaves str empty, so nothing
            ' is written and 0 is returned.
            If format >= 10000 And format <= 10100 Then
                str = ".jpg"
            End If

            If format >= 20000 And format <= 20009 Then
                str = ".png"
            End If

            If str <> "" Then
                ' Each image gets an _i suffix, so JPEG output for log 2 gives
                ' LoggingImage002_0.jpg, LoggingImage002_1.jpg and so on. The first nonzero result
                ' is kept, but the loop still processes every image.
                For i = 0 To imagecount - 1
                    Dim rc As Integer = FZ_FormBase.FZ_FormBase.ConvertImageFile(index, DestFileName & "_" & i.ToString & str, i, format)
                    If ret = 0 Then ret = rc
                Next
            End If
        End If

        Return ret
    End Function

    Private Function _SaveLoggingImageFileAll(ByVal format As Integer, ByVal destfolder As String, ByRef progForm As ProgressForm) As Integer
        Dim count As Integer
        Dim loggingcount As Integer
        Dim ret As Integer

        ret = 0
        '----    LOG周りの実行
        loggingcount = FZ_FormBase.FZ_FormBase.GetImageLogInfo(1)
        If loggingcount > 0 Then
            For count = 0 To loggingcount - 1
                If progForm IsNot Nothing Then
                    ' Progress is measured before each log, so three logs report 0, 33 and 67
                    ' (CInt of 66.67). Cancel is polled before each log starts, and logs already
                    ' written are kept.
                    progForm.UpdateProgress(CInt(count * 100 / loggingcount))
                    Application.DoEvents()
                    If progForm.Canceled Then
                        Return -99
                    End If
                End If
                ' A failed log sets -1 but does not stop the loop, so the remaining logs are still
                ' saved.
                If _SaveLoggingImageFile(count, System.IO.Path.Combine(destfolder, _
                                        "LoggingImage" & count.ToString("000")), format) <> 0 Then
                    ret = -1
                End If
            Next
        End If
        Return ret
    End Function

    Private Shared Function _CopyImageFile(ByVal SrcFilename As String, ByVal DestFolderName As String, ByVal format As Integer, ByVal delete As Boolean) As Integer
        Dim imagecount As Integer
        Dim str As String
        Dim i As Integer
        Dim exstr As String
        Dim ret As Integer
        Dim ret1 As Boolean

        ret = 0
        exstr = System.IO.Path.GetExtension(SrcFilename).ToLower
        ' Files that are not image files are always copied unchanged, whatever format was
        ' requested.
        If Not exstr = ".ifz" And Not exstr = ".byr" And Not exstr = ".bmp" And Not exstr = ".bfz" Then
            format = -1     '---- 無関係のデータのとき
        End If
        If format = -1 Then
            ret = CopyFile(SrcFilename, System.IO.Path.Combine(DestFolderName, _
                            System.IO.Path.GetFileName(SrcFilename)))
        Else

            imagecount = FZ_FormBase.FZ_FormBase.GetImageCount(SrcFilename)
            If imagecount < 1 Then
                Return -1
            End If

            str = ""
            If format = 0 Then
                str = ".bmp"
            End If
            If format >= 10000 And format <= 10100 Then
                str = ".jpg"
            End If

            If format >= 20000 And format <= 20009 Then
                str = ".png"
            End If

            If str <> "" Then
                ' A .bmp source holds one image, so it is converted once with index 0 and no
                ' suffix. Other image files may hold several and get an _i suffix, like logs.
                If exstr = ".bmp" Then
                    ret = ConvertImageFile(SrcFilename, System.IO.Path.Combine(DestFolderName, _
                          System.IO.Path.GetFileNameWithoutExtension(SrcFilename) & str), 0, format)
                Else
                    For i = 0 To imagecount - 1
                        Dim rc As Integer = ConvertImageFile(SrcFilename, System.IO.Path.Combine(DestFolderName, _
                               System.IO.Path.GetFileNameWithoutExtension(SrcFilename) & "_" & i.ToString & str), i, format)
                        If ret = 0 Then ret = rc
                    Next
                End If

            End If
        End If
        ' The source is deleted only after a fully successful copy or conversion. The existence
        ' check that follows turns any leftover into -3.
        If ret = 0 And delete Then
            RemoveFile(SrcFilename)
            ' These extensions are checked as directories and all others as files. A nonzero
            ' result from either check is reported as incomplete deletion.
            ret1 = {".bfz", ".jfz", ".pfz"}.Contains(exstr)
            If ret1 Then
                '-----  フォルダなら
                If IsExistDirectory(SrcFilename) <> 0 Then
                    ret = -3
                End If
            Else
                If IsExistFile(SrcFilename) <> 0 Then
                    ret = -3
                End If
            End If
        End If
        Return ret
    End Function

    '    ファイルコピー実行（対象フォルダには全てのファイルが対象）
    '【内部コール】
    '　処理内容　対象フォルダ内全てをコピー
    '　・FileSaveで使用
    '　・ファイルが多数の場合も全てコピーそして最後にまとめて警告メッセージを出す
    '【パラメータ変数】
    '　入力：src 読み込みフォルダ、dest　書き込みフォルダ、format 画像変換：(-1:変換なし,0:bmp),filter　フィルター(.exeや.dllなど対象外をフィルター）
    Private Shared Function _CopyImageFileAll(ByVal SrcFolder As String, ByVal DestFolder As String, _
                         ByVal format As Integer, ByVal filter As String, ByRef progForm As ProgressForm, ByVal delete As Boolean) As Integer
        Dim ret As Integer
        Dim FileList As ArrayList

        Dim i As Integer
        Dim cnt As Integer
        Dim errorCount As Integer

        ret = 0
        ' Every matching file is collected before the loop starts, so the count used for progress
        ' is fixed.
        FileList = New ArrayList()
        GetFileNames(FileList, SrcFolder, filter)
        cnt = FileList.Count
        errorCount = 0
        If (cnt > 0) Then
            For i = 0 To cnt - 1
                If progForm IsNot Nothing Then
                    ' Same progress and cancel scheme as the logging loop. Cancelling returns -99
                    ' at once and leaves the files already handled in place.
                    progForm.UpdateProgress(CInt(i * 100 / cnt))
                    Application.DoEvents()
                    If progForm.Canceled Then
                        Return -99
                    End If
                End If
                ' Each file is processed even after earlier failures; -3 results are counted
                ' separately from other failures.
                Select Case _CopyImageFile(CStr(FileList(i)), DestFolder, format, delete)
                    Case 0
                    Case -3  ' 単独ファイルエラー
                        errorCount += 1
                    Case Else
                        ret = -1
                End Select
            Next
            ' Incomplete deletion takes precedence: if any file returned -3, the result is -3 even
            ' when other files failed with -1.
            If errorCount > 0 Then   '--- ファイルの消し忘れがある時
                ret = -3
            End If

        End If
        Return ret
    End Function

    Friend Shared Function GetFileNames(ByRef FileList As System.Collections.ArrayList, ByVal FolderPath As String, ByVal Extension As String) As Boolean

        Try

            Dim ret As Boolean = False

            ' The filter "*.bmp|*.byr" is split on "|", and each part is reduced to its bare
            ' extension. The search pattern for the first part then becomes FolderPath\*.bmp.
            Dim extlist As String() = Extension.Split("|".ToCharArray)
            For Each ext As String In extlist
                Dim files As String() = Nothing
                FZ_FormBase.FZ_FormBase.GetFileList(FolderPath + "\*." + ext.Replace("*.", ""), 3, files)
                For Each filename As String In files
                    ' Only the text before the first backslash of each entry is kept and joined to
                    ' FolderPath. Names are appended in filter order, one extension at a time.
                    Dim file_temp As String = filename.Split("\"c)(0)
                    FileList.Add(System.IO.Path.Combine(FolderPath, file_temp))
                    ret = True
                Next
            Next
            ' True means at least one file was added. On an exception False is returned, but names
            ' added before the failure stay in FileList.
            Return ret

        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Enum FOLDERNAME
        Root = 0
        RAMDisk
        USBDisk
    End Enum

    Private Sub tabFileSave_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabFileSave.SelectedIndexChanged
        If tabFileSave.SelectedIndex = 0 Then
            ' One destination panel is shared by both tabs; adding it to the selected tab's
            ' controls moves it there from the other tab. It is then placed 10 pixels below that
            ' tab's target panel.
            tabLogging.Controls.Add(pnlDestination)
            pnlDestination.Top = pnlLogTarget.Top + pnlLogTarget.Height + 10
        Else
            tabFile.Controls.Add(pnlDestination)
            pnlDestination.Top = pnlFileTarget.Top + pnlFileTarget.Height + 10
        End If
    End Sub
    '    jpeg設定Enable番
    Private Sub rdImgTypeJpeg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdImgTypeJpeg.CheckedChanged
        ' The quality slider is active only while JPEG is both selected and selectable; the PNG
        ' handler below applies the same rule to the level slider.
        sldJpegQuality.Enabled = rdImgTypeJpeg.Checked And rdImgTypeJpeg.Enabled
    End Sub
    '    png設定Enable番
    Private Sub rdImgTypePng_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdImgTypePng.CheckedChanged
        sldPNGLevel.Enabled = rdImgTypePng.Checked And rdImgTypePng.Enabled
    End Sub

End Class
