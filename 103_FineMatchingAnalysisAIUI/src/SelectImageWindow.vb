''' <summary>
''' A tool window lets the user tick folders in an explorer tree and, on confirmation, scans those
''' folders for image-related files and adds the new ones to the shared ImageFileSettingPageModel.
''' The tree control tvExplorer holds the check state. Its check-change event is re-raised as
''' CheckStateChanged and then re-evaluates the window state. Its Confirming event copies the ticked
''' folders into the model's filter list, builds candidate files with MakeImageFileList and adds
''' them only if every count limit passes. The model also stores the window's last position, which
''' LostFocusProc saves and OnVisibleChanged restores, while MakeCheckedFolderPathList derives the
''' ticks from files already in the model.
''' </summary>
Public Class SelectImageWindow
    Inherits ProcItemDialog.ToolWindow

#Region "変数"
    ''' <summary>
    ''' Set once in the constructor and read by every handler, so the window cannot work without a
    ''' model.
    ''' </summary>
    Private m_model As ImageFileSettingPageModel = Nothing
#End Region

#Region "イベント"
    Public Event CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs)
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' Passes straight through to the tree control, so the model sees ticks only after Confirming
    ''' or MakeCheckedFolderPathList copies them.
    ''' </summary>
    Public Property CheckedFolderPathList() As List(Of String)
        Get
            Return tvExplorer.CheckedFolderPathList
        End Get
        Set(ByVal value As List(Of String))
            tvExplorer.CheckedFolderPathList = value
        End Set
    End Property

    Public Property UnCheckedFolderPathList() As List(Of String)
        Get
            Return Nothing
        End Get
        Set(ByVal value As List(Of String))
            tvExplorer.UnCheckedFolderPathList = value
        End Set
    End Property
#End Region

#Region "コンストラクタ"
    Public Sub New(ByVal model As ImageFileSettingPageModel)
        InitializeComponent()
        m_model = model

        ' The tree is built once here, while drive nodes are added again on each focus gain.
        tvExplorer.MakeTreeViewNode()
    End Sub
#End Region

#Region "メソッド"
    Public Overrides Sub GotFocusProc()
        MyBase.GotFocusProc()
        tvExplorer.AddDriveNode()
        Me.ValueUpdatedProc()
    End Sub

    Public Overrides Sub LostFocusProc()
        MyBase.LostFocusProc()
        '-- 前回値の保存
        m_model.SelectImageWindowPreviousLocation = Me.ParentForm.Location
    End Sub

    Public Overrides Sub ValueUpdatedProc()
        MyBase.ValueUpdatedProc()
        ' The window state follows the model's file count: zero files shows ErrorOpen, and once
        ' one file exists it returns to Normal.
        If m_model.ImageFileList.Count = 0 Then
            Me.State = ProcItemDialog.SettingState.ErrorOpen
        Else
            Me.State = ProcItemDialog.SettingState.Normal
        End If
    End Sub

    Private Sub tvExplorer_NodeCheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvExplorer.NodeCheckStateChanged
        ' Listeners are notified before the window state is re-evaluated.
        RaiseEvent CheckStateChanged(Me, New EventArgs)

        Me.ValueUpdatedProc()
    End Sub

    Private Sub tvExplorer_Confirming(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tvExplorer.Confirming
        ' With nothing ticked the confirmation always succeeds and the empty list is written to
        ' the model, so clearing every tick clears the filter instead of being refused.
        If (Me.CheckedFolderPathList.Count = 0) Then
            e.Cancel = False '-- キャンセルさせない

            '-- チェックがついていなくてもフォルダパスリストに反映してやる
            m_model.FilterImageFilePathList = Me.CheckedFolderPathList()
            Return
        End If
        m_model.FilterImageFilePathList = Me.CheckedFolderPathList()

        ' The candidates are built from the filter list assigned just above, so that assignment
        ' must come first.
        Dim imageFileList As List(Of ImageFile) = MakeImageFileList()

        ' The limits are checked in order, and the first one that fails shows its localized
        ' message and cancels, so the dialog stays open and nothing is added; e.g. 2950 existing
        ' files plus 60 candidates gives 3010 > 3000.
        If (((m_model.ImageFileCount + imageFileList.Count) > 3000)) Then '画像枚数オーバー
            Dim text As String = Common.GetText("ErrorMessageOverFileCount")
            Dim title As String = Common.GetText("DialogTitleError")
            VariableManager.MessageDialog.ShowMessageDialog(DirectCast(Me.FindForm, Form), text, title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True

        ElseIf ((m_model.ImageFileCount(ImageFile.ImageTypeValue.OK) + m_model.ImageFileCount(ImageFile.ImageTypeValue.NG)) > 2000) Then '画像セットオーバー
            Dim text As String = Common.GetText("ErrorMessageOverImageCount")
            Dim title As String = Common.GetText("DialogTitleError")
            VariableManager.MessageDialog.ShowMessageDialog(DirectCast(Me.FindForm, Form), text, title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True

        ElseIf m_model.LearningEnableCount > 100 Then
            Dim text As String = Common.GetText("ErrorMessageOverLearningImageCount")
            Dim title As String = Common.GetText("DialogTitleError")
            VariableManager.MessageDialog.ShowMessageDialog(DirectCast(Me.FindForm, Form), text, title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True

        Else
            For Each imgFile As ImageFile In imageFileList
                ' Files flagged with LinkError are skipped and not numbered.
                If imgFile.LinkError Then
                    Continue For
                End If

                ' The number is the unfiltered count taken before adding, so with 5 files already
                ' present the next one gets 5.
                imgFile.ImageFileNo = m_model.ImageFileListWithoutFilter.Count
                '-- ImageFileに追加
                m_model.AddImageFile(imgFile, True)

                '-- バックアップファイルの画像データ削除
                imgFile.ClearComment() '-- コメント情報の削除
                ' Both clears act on the same object after it has been added to the model.
                imgFile.ClearDefectMarkingFigure() '-- 欠陥マーキング情報の削除
            Next imgFile

            e.Cancel = False
        End If
    End Sub

    ''' <summary>
    ''' 指定フォルダ配下より、ImageFileを作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Function MakeImageFileList() As List(Of ImageFile)
        Dim imageFileList As New List(Of ImageFile)
        Dim fileName As String = ""
        ' Each GetFileList call supplies the names that the loop after it reads.
        Dim fileList() As String = {""}
        Dim folder As String = ""
        Dim folderAbs As String = ""

        Dim iImgNo As Integer = 0
        Dim strImageSet As String = ""

        '指定パス直下のファイルを取得する
        For Each folderInner As String In m_model.FilterImageFilePathList
            ' folderAbs is used for the disk search, while folder keeps the path form from the
            ' filter list and builds the stored name.
            folderAbs = FileControl.RemoveYenMark(FZ_FormBase.FZ_FormBase.GetAbsolutePath(folderInner))
            folder = FileControl.RemoveYenMark(folderInner)

            '１．前処理サイトの欠陥情報ファイル　×　フォルダ配下　の場合
            FZ_FormBase.FZ_FormBase.GetFileList(folderAbs & "\*.ifz", 1, fileList)
            For Each tempfileName As String In fileList
                '-- ファイル名からImageSetノ取得
                FileControl.SplitFileInfo(tempfileName, fileName, iImgNo, strImageSet)
                'imageFile追加
                If Not m_model.ImageFileList.FindIndex(Function(i) i.FullFileName = folder & "\" & fileName) <> -1 Then
                    ' New files always start with the UNKNOWN type.
                    imageFileList.Add(New ImageFile(m_model.UnitNo, folder & "\" & fileName, ImageFile.ImageTypeValue.UNKNOWN))
                End If
            Next tempfileName

            '算出用前処理撮像画像　×　フォルダ配下　の場合
            FZ_FormBase.FZ_FormBase.GetFileList(folderAbs & "\*.bmp", 1, fileList)
            For Each tempfileName As String In fileList
                '-- ファイル名からImageSetノ取得
                FileControl.SplitFileInfo(tempfileName, fileName, iImgNo, strImageSet)
                'imageFile追加
                If Not m_model.ImageFileList.FindIndex(Function(i) i.FullFileName = folder & "\" & fileName) <> -1 Then
                    imageFileList.Add(New ImageFile(m_model.UnitNo, folder & "\" & fileName, ImageFile.ImageTypeValue.UNKNOWN))
                End If
            Next tempfileName

            '２．後処理サイトの検証データ　の場合
            FZ_FormBase.FZ_FormBase.GetFileList(folderAbs & "\*.bfz", 2, fileList)
            For Each tempfileName As String In fileList
                '-- ファイル名からImageSetノ取得
                FileControl.SplitFileInfo(tempfileName, fileName, iImgNo, strImageSet)
                'imageFile追加
                If Not m_model.ImageFileList.FindIndex(Function(i) i.FullFileName = folder & "\" & fileName) <> -1 Then
                    imageFileList.Add(New ImageFile(m_model.UnitNo, folder & "\" & fileName, ImageFile.ImageTypeValue.UNKNOWN))
                End If
            Next tempfileName
        Next folderInner

        Return imageFileList
    End Function

    ''' <summary>
    ''' チェックパスリストの作成
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MakeCheckedFolderPathList()
        Dim imageFolderPath As String = ""
        Dim imageFolderPathList As New List(Of String)

        imageFolderPathList.Clear()
        ' Each distinct directory of the unfiltered files is kept in the order first seen, e.g.
        ' files in A, B, A give [A, B].
        For i As Integer = 0 To m_model.ImageFileListWithoutFilter.Count - 1
            imageFolderPath = m_model.ImageFileListWithoutFilter(i).DirectoryName
            If imageFolderPathList.Contains(imageFolderPath) = False Then
                imageFolderPathList.Add(imageFolderPath)
            End If
        Next i

        ' The model's filter list is set first and then passed to the tree, so both show the same
        ' folders.
        m_model.FilterImageFilePathList = imageFolderPathList

        tvExplorer.CheckedFolderPathList = m_model.FilterImageFilePathList
    End Sub
#End Region

#Region "イベント"
    Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        MyBase.OnVisibleChanged(e)
        ' The position is restored on every visibility change, whether showing or hiding, using
        ' whatever LostFocusProc last saved.
        Me.ParentForm.Location = m_model.SelectImageWindowPreviousLocation
    End Sub
#End Region

End Class
