' A settings page for a learning step, bound to a LearningPageModel for one unit. It shows the
' OK-type images and lets the user mark each one for learning. Focus changes load the image list
' (GotFocusProc) and save it back (LostFocusProc). The menu runs an area-setting dialog and a
' learning run that writes a .bin model file and can switch the model's load path to it. Grid and
' model events call OnUpdate, whose flags choose between refreshing the image counts and
' refreshing the tool window.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Design
Imports System.Windows.Forms
Imports System.Windows.Forms.ComponentModel.Com2Interop
Imports System.Windows.Forms.Design

Imports ProcItemDialog
Imports FZ_CustomControl
Imports Microsoft.VisualBasic

Public Class LearningPage
    Inherits ProcItemSettingPage

    Public Overrides ReadOnly Property State() As SettingState
        Get
            Return SettingState.OK
        End Get
    End Property

    Public Overrides ReadOnly Property Title() As String
        Get
            Return Common.GetText("PageLearning")
        End Get
    End Property

    Public Overrides ReadOnly Property IsEmpty() As Boolean
        Get
            ' The page counts as empty unless Common.IsAllEditableParameter reports true for this
            ' page's unit.
            If Common.IsAllEditableParameter(Me.UnitNo) Then
                Return False
            Else
                Return True
            End If
        End Get
    End Property

    ''' <summary>データモデル</summary>
    Private m_model As LearningPageModel
    ''' <summary>フォーカスの有無を示す値を取得または設定します。</summary>
    Private m_isFocus As Boolean
    ''' <summary>初回ロード時フラグ</summary>
    Private m_isFirstLoad As Boolean
    ''' <summary>計測領域設定ダイアログのサイズ</summary>
    Private m_figureSetDialogSize As Size

    ''' <summary>
    ''' Folder and file name offered first in the save dialog of the next learning run; empty until
    ''' LoadSettings or a save fills them.
    ''' </summary>
    Private m_saveFolderName As String 'ファイル保存時のフォルダ名
    Private m_saveFileName As String 'ファイル保存時のファイル名

    ''' <summary>設定値を読み込みます。</summary>
    Public Overrides Sub LoadSettings(ByVal unitNo As Integer, _
                                      ByVal pageInfo As VariableManager.XmlNodeInfo, _
                                      ByVal paramDef As VariableManager.ParamDefinitionCollection)

        'モデルを初期化します
        MyBase.LoadSettings(unitNo, pageInfo, paramDef)
        ' The model must exist before InitControl, which binds the grid and the tool strip to it;
        ' the handler keeps the learning-target count in step with model changes.
        m_model = New LearningPageModel(unitNo)
        AddHandler m_model.LearningEnableValueChanged, AddressOf Model_LearningEnableValueChanged
        'ページの初期化前にコントロールの初期化
        SetMessageText()
        InitControl()

        ' Seeds the save dialog from the model's current load path. For example, a path resolving
        ' to D:\data\Model.bin gives folder D:\data and file Model.bin, kept only if that folder
        ' exists (a nonzero IsExistDirectory result).
        If m_model.LoadFileNameLearningData <> "" Then
            Dim fullPathFileName As String

            fullPathFileName = FZ_FormBase.FZ_FormBase.GetAbsolutePath(m_model.LoadFileNameLearningData)

            Dim loadFolderName As String = System.IO.Path.GetDirectoryName(fullPathFileName)
            Dim loadFileName As String = System.IO.Path.GetFileName(fullPathFileName)

            If FZ_FormBase.FZ_FormBase.IsExistDirectory(loadFolderName) <> 0 Then
                m_saveFolderName = loadFolderName
                m_saveFileName = loadFileName
            End If
        End If
    End Sub

    ''' <summary>フォーカスを受け取ったときの処理です。</summary>
    Public Overrides Sub GotFocusProc()

        'フォーカス設定
        MyBase.GotFocusProc()
        ' m_isFocus tells ClosingProc whether the loaded list still has to be released.
        m_isFocus = True
        'モデルデータの読み込み
        m_model.LoadImageFileList()
        'コントロールにデータを設定
        dgvImageFileList.SetDataTable(m_model(ImageFile.ImageTypeValue.OK))
        ' The grid is rebound here to the OK-type table after each reload, replacing the binding
        ' made in InitControl.
        dgvImageFileList.SetCommentFixedPhrase(m_model.CommentFixedPhrase)
        tspImageFileListTop.GotFocusProc()

        '(初回のみ)OK画像のリストにフォーカスを設定します
        If m_isFirstLoad Then
            ' Only the first focus moves the active control to the grid; later focus changes keep
            ' the user's control.
            m_isFirstLoad = False
            Me.ActiveControl = dgvImageFileList
        End If

        '画面を更新します
        OnUpdate(UpdateType.All)
    End Sub

    ''' <summary>フォーカスを失ったときの処理です。</summary>
    Public Overrides Sub LostFocusProc()

        'フォーカスを設定
        MyBase.LostFocusProc()
        ' Saving on focus loss keeps the list on disk in step with edits made while the page was
        ' active.
        m_isFocus = False
        'モデルデータの保存
        m_model.SaveImageFileList()
        tspImageFileListTop.LostFocusProc()
    End Sub

    ''' <summary>ページが閉じられる前の処理です。</summary>
    Public Overrides Sub ClosingProc(ByVal e As CancelEventArgs)

        ' The list is finalized only while the page holds focus; once focus has gone,
        ' LostFocusProc has already saved it.
        MyBase.ClosingProc(e)

        'このページにフォーカスがある場合
        If m_isFocus Then
            'データモデルを解放します
            m_model.FinalizeImageFileList()
        End If
    End Sub

    ''' <summary>パラメータ更新検出時の処理です。</summary>
    Public Overrides Sub ValueUpdatedProc()
        MyBase.ValueUpdatedProc()

        'コントロール内容を最新に更新します
        tspImageFileListTop.OnUpdate(ImageFileListControl.UpdateType.ToolWindow)
    End Sub

    ''' <summary>コントロール状態を初期化します。</summary>
    Private Sub InitControl()
        'AfterInitializeModel時に初期化が必要なコントロール群の初期化
        'ImageFileList
        dgvImageFileList.SetDataTable(m_model.ImageFileList)
        ' Only file name, comment and learning-enable columns are shown; the other columns are
        ' turned off for this page.
        dgvImageFileList.UseFileName = True
        dgvImageFileList.UseImageType = False
        dgvImageFileList.UseComment = True
        dgvImageFileList.UseDefectMarking = False
        dgvImageFileList.UseLearningEnable = True
        dgvImageFileList.UseJudge = False
        dgvImageFileList.UseScore = False
        dgvImageFileList.UseAnnotationEnable = False
        dgvImageFileList.CustomContextMenuStrip = ImageFileGridView.CustomContextMenuType.GuidMark

        Dim list As New List(Of ImageFileGridView)
        list.Add(dgvImageFileList)
        ' The tool strip shares the same model and grid list, so selection and updates there apply
        ' to this grid.
        tspImageFileListTop.InitializeControl(m_model, list, True)
    End Sub

    Private Sub SetMessageText()
        'MenuStrip Item
        tsmSetLearningAreaWindow.Text = Common.GetText("SetMeasureArea")
        tsmExecuteLearningWindow.Text = Common.GetText("ExecuteLearning")


        tslImageFileOK.Text = Common.GetText("ImageTypeOK")
        tslLearningEnable.Text = Common.GetText("LearningEnable")
    End Sub

#Region "画面更新処理"

    ''' <summary>更新処理の種類を表します。</summary>
    <Flags()> _
    Public Enum UpdateType
        ''' <summary>画像ファイルリスト</summary>
        ImageFileList = &H1
        ''' <summary>ツールウィンドウ</summary>
        ToolWindow = &H10
        ''' <summary>すべて</summary>
        All = &HFFFFFFFF
    End Enum

    ''' <summary>コントロール状態を更新します。</summary>
    Public Sub OnUpdate(ByVal type As UpdateType)

        'まとめて更新します
        Dim refreshMgr As New TDM_Editor.RefreshManager()
        ' Each flag is tested on its own bit. For example, ToolWindow (&H10) And ImageFileList
        ' (&H1) is 0, so only the tool window refreshes. All (&HFFFFFFFF) sets every bit, so both
        ' branches run.
        If (type And UpdateType.ImageFileList) <> 0 Then
            OnUpdate_ImageFileList(refreshMgr)
        End If

        If (type And UpdateType.ToolWindow) <> 0 Then
            OnUpdate_ToolWindow()
        End If
    End Sub

    ''' <summary>[画像ファイルリスト]を更新します。</summary>
    Private Sub OnUpdate_ImageFileList(ByVal refreshMgr As TDM_Editor.RefreshManager)

        ' The grid is invalidated through the shared RefreshManager; the two count labels are
        ' rewritten straight from the model.
        refreshMgr.Invalidate(dgvImageFileList)

        '枚数を更新
        tslNumberOfImageFileOK.Text = CStr(m_model.ImageFileCount(ImageFile.ImageTypeValue.OK))
        tslNumberOfLearningEnable.Text = CStr(m_model.LearningEnableCount)
    End Sub

    ''' <summary>ツールウィンドウを更新します。</summary>
    Public Sub OnUpdate_ToolWindow()

        '計測ツールの設定有無によってアイコンを変更
        Dim numberOfUnit As Integer
        ' GetUnitFigure fills numberOfUnit and tools for the unit; tools starts as a one-element
        ' array.
        Dim tools(0) As Integer
        FZ_FormBase.FZ_FormBase.GetUnitFigure(m_model.UnitNo, 0, numberOfUnit, tools)

        If tools Is Nothing Then
            ' Icon 1 is shown when no tool array comes back, or when it holds exactly one entry
            ' equal to 4; in every other case the menu item has no icon.
            tsmSetLearningAreaWindow.Image = imgMeunIcons.Images.Item(1 + 0)
        Else
            If tools.Count = 1 And tools(0) = 4 Then
                tsmSetLearningAreaWindow.Image = imgMeunIcons.Images.Item(1 + 0)
            Else
                tsmSetLearningAreaWindow.Image = Nothing
            End If
        End If

        Dim ret() As Integer = {}
        ' A test measurement runs on the selected image's absolute path only when the grid has a
        ' selection.
        If dgvImageFileList.SelectedImageFile IsNot Nothing Then
            FZ_PanDAForm.FZ_PanDAForm.TestMeasure(dgvImageFileList.SelectedImageFile.FullFileNameAbsolute, 1, ret)
        End If

        tspImageFileListTop.OnUpdate(ImageFileListControl.UpdateType.ToolWindow)
    End Sub

#End Region

    ''' <summary>[計測領域設定]メニューをクリックしたときの処理です。</summary>
    Private Sub tsmSetLearningAreaWindow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmSetLearningAreaWindow.Click
        ' Figure index 0 is passed to the dialog, which allows at most 8 figures.
        Using dlg As New FigureSetDialog(m_model, 0)
            dlg.Text = tsmSetLearningAreaWindow.Text
            dlg.StartPosition = FormStartPosition.CenterParent
            dlg.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            ' On the first opening the stored size is empty, so the dialog keeps its default size;
            ' afterwards it reopens at the size the user last left it.
            If Not Me.m_figureSetDialogSize.IsEmpty Then
                dlg.Size = Me.m_figureSetDialogSize
            End If
            dlg.FigureMax = 8
            dlg.ShowDialog()

            ' The size is read before Using disposes the dialog, so the next opening can reuse it.
            Me.m_figureSetDialogSize = dlg.Size
        End Using

        'ツールウィンドウを更新します
        OnUpdate(UpdateType.ToolWindow)
    End Sub

    ''' <summary>[学習実行]メニューをクリックしたときの処理です。</summary>
    Private Sub tsmExecuteLearningWindow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmExecuteLearningWindow.Click
        'パラメータ設定ダイアログを開きます
        Using dlg As New ParameterSetDialog(Me.m_model, ParameterSetDialog.ParameterType.Learning)
            dlg.StartPosition = FormStartPosition.CenterParent
            dlg.Text = tsmExecuteLearningWindow.Text
            dlg.ShowDialog()

            'キャンセルされた場合は終了します
            If dlg.DialogResult = Windows.Forms.DialogResult.Cancel Then
                ' A cancelled parameter dialog ends the run before any file is chosen or saved.
                Exit Sub
            End If
        End Using

        Using fileExplorer As New FZ_CustomControl.FileExplorer
            fileExplorer.Filter = Common.GetText("LearningData") & "|" & "*.bin"
            fileExplorer.FilterIndex = 0
            fileExplorer.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.pathData)

            ' Without a remembered folder, GetDefaultPath and the name TrainedModel.bin are
            ' offered. Both choices test m_saveFolderName, so a remembered folder always comes
            ' with the remembered file name.
            If m_saveFolderName = "" Then
                fileExplorer.SelectedFolder = GetDefaultPath()
            Else
                fileExplorer.SelectedFolder = m_saveFolderName
            End If

            If m_saveFolderName = "" Then
                fileExplorer.SelectedFile = "TrainedModel.bin"
            Else
                fileExplorer.SelectedFile = m_saveFileName
            End If
            fileExplorer.ExSupportFolder = {"RAMDISK"}
            ' ModeOpen False puts the explorer in save mode; RAMDISK is passed as an extra folder
            ' it supports.
            fileExplorer.ModeOpen = False
            fileExplorer.StartPosition = FormStartPosition.CenterParent

            If fileExplorer.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                ' An existing target file needs a Yes from the user; any other answer leaves
                ' everything unchanged.
                If FZ_FormBase.FZ_FormBase.IsExistFile(FileControl.AddYenMark(fileExplorer.SelectedFolder) + fileExplorer.SelectedFile) <> 0 Then
                    'ファイルが既に存在している場合は上書き確認
                    Dim message As String

                    '上書きしてもよろしいですか ${Filename}          
                    message = String.Format(Common.GetText("SaveOverwriteConfirm"), FileControl.AddYenMark(fileExplorer.SelectedFolder) + fileExplorer.SelectedFile)

                    Dim result As DialogResult = VariableManager.MessageDialog.ShowMessageDialog(ParentForm, _
                                                                                 message, _
                                                                                 Title, _
                                                                                 MessageBoxButtons.YesNo, _
                                                                                 MessageBoxIcon.Exclamation)

                    '「いいえ」を選択した場合は何もせず終了
                    If result <> Windows.Forms.DialogResult.Yes Then
                        Exit Sub
                    End If
                End If

                '保存するファイルパスを指定する
                Me.m_model.SaveFileNameLearningData = FileControl.AddYenMark(fileExplorer.SelectedFolder) + fileExplorer.SelectedFile
                ' The model gets a path built from SelectedFolder, but the page remembers the
                ' QuickAccess form of the folder. The later comparison with the load path uses
                ' that QuickAccess form.
                m_saveFolderName = fileExplorer.SelectedFolderQuickAccess
                m_saveFileName = fileExplorer.SelectedFile

                '学習の対象になる画像の最新の一覧を保存します
                m_model.SaveImageFileList()

                ' The progress dialog is disposed in Finally, so it is released even if the
                ' learning run throws.
                Dim dlg As New ProgressBarDialog()
                Try
                    ParentForm.Activate()

                    dlg.Text = tsmExecuteLearningWindow.Text
                    dlg.StartPosition = FormStartPosition.CenterParent
                    '学習プロセスを実行します
                    Dim mgr As New LearningProcessManager(m_model.UnitNo)
                    Dim boxTitle As String = ""
                    Dim boxMessage As String = ""
                    Dim boxIcon As Integer = 0
                    Dim boxReturn As AbstractProcessManager.ProcessResult
                    boxReturn = mgr.ExecuteProcess(dlg)
                    If boxReturn = AbstractProcessManager.ProcessResult.OK Then
                        '完了
                        boxTitle = Common.GetText("DialogTitleConfirm")
                        boxMessage = Common.GetText("LearningSuccess001")
                        boxIcon = MessageBoxIcon.Information
                    ElseIf boxReturn = AbstractProcessManager.ProcessResult.Cancel Then
                        boxTitle = Common.GetText("DialogTitleConfirm")
                        boxMessage = Common.GetText("LearningSuccess002")
                        boxIcon = MessageBoxIcon.Information
                    ElseIf boxReturn = AbstractProcessManager.ProcessResult.ERR Then
                        boxTitle = Common.GetText("DialogTitleError")
                        ' Error codes are negative and are mapped to a text key. For example,
                        ' ErrorCode -3 becomes 3, formatted as 003, giving key LearningError003.
                        boxMessage = Common.GetText("LearningError" & (mgr.ErrorCode * -1).ToString("000"))
                        boxIcon = MessageBoxIcon.Error
                    End If
                    VariableManager.MessageDialog.ShowMessageDialog( _
                        ParentForm, _
                        boxMessage, _
                        boxTitle, _
                        MessageBoxButtons.OK, _
                        boxIcon)

                    If boxReturn = AbstractProcessManager.ProcessResult.OK Then
                        ' After a successful run, a different load path is switched only if the
                        ' user agrees. An equal path is assigned again anyway, so a model loaded
                        ' earlier under the same name is replaced by the new file.
                        If Me.m_model.LoadFileNameLearningData <> (FileControl.AddYenMark(fileExplorer.SelectedFolderQuickAccess) & fileExplorer.SelectedFile) Then
                            '確認メッセージ
                            If TDM_Editor.MessageDialog.ShowMessageDialog( _
                                Me, _
                                Common.GetText("ConfirmLoadModelSetting"), _
                                Common.GetText("DialogTitleConfirm"), _
                                MessageBoxButtons.YesNo, _
                                MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                                'OKならば切り替え
                                Me.m_model.LoadFileNameLearningData = FileControl.AddYenMark(fileExplorer.SelectedFolderQuickAccess) & fileExplorer.SelectedFile
                            End If
                        Else
                            '過去に同名でモデルを読み込んでいた場合があるので、強制上書き
                            Me.m_model.LoadFileNameLearningData = FileControl.AddYenMark(fileExplorer.SelectedFolderQuickAccess) & fileExplorer.SelectedFile
                        End If
                    End If

                    '最適化結果と一括計測結果を削除
                    m_model.ClearOptimizationResult()
                    ' Both result sets are cleared after every finished run, whether it succeeded,
                    ' was cancelled or failed, because the earlier results may no longer match the
                    ' model file.
                    m_model.ClearBatchMeasurementResult()

                Finally
                    If dlg IsNot Nothing Then
                        dlg.Dispose()
                    End If
                End Try
            End If
        End Using

    End Sub

    ''' <summary>[画像ファイルリスト]でフィルタリングが行われた後に発生します。</summary>
    Private Sub dgvImageFileList_AfterFiltering( _
        ByVal sender As Object, _
        ByVal e As EventArgs) Handles dgvImageFileList.AfterFiltering

        ' Filtering and sorting change which row is shown as selected, so the tool window is
        ' refreshed after each.
        OnUpdate(UpdateType.ToolWindow)
    End Sub

    Private Sub dgvImageFileList_AfterSorting( _
ByVal sender As Object, _
ByVal e As EventArgs) Handles dgvImageFileList.AfterSorting

        OnUpdate(UpdateType.ToolWindow)
    End Sub

    ''' <summary>[画像ファイル] グリッドでセルが選択された後に発生します。</summary>
    Public Sub dgvImageFileList_CellEnter( _
            ByVal sender As Object, _
            ByVal e As DataGridViewCellEventArgs) Handles dgvImageFileList.CellEnter

        Dim dgv As ImageFileGridView = CType(sender, ImageFileGridView)
        '列ヘッダーの場合は無視します
        If e.ColumnIndex < 0 Or dgv.Columns.Count <= e.ColumnIndex Then
            Exit Sub
        End If

        ' Rows are checked against the filtered table, because the grid shows only filtered
        ' entries.
        If e.RowIndex < 0 Or dgv.DataTableWithFilter.Count <= e.RowIndex Then
            Exit Sub
        End If

        ' 選択されている画像がtspImageFileListTopの選択されている画像でない場合に、tspImageFileListTop側に
        ' 選択している画像の情報を教えることによって、適切な位置に計測領域を表示するために呼んでいます。
        tspImageFileListTop.ImageFileNo = m_model.ImageFileList.FindIndex(Function(i As ImageFile) i.FullFileName = dgv.SelectedImageFile.FullFileName)

        'ツールウィンドウを更新します
        OnUpdate(UpdateType.ToolWindow)
    End Sub

    ''' <summary>
    ''' Learning targets are capped at 100. With 99 already set, the change goes ahead; at 100 or
    ''' more, an error is shown and e.Cancel stops the change.
    ''' </summary>
    Public Sub dgvImageFileList_LearningEnableComfirming(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dgvImageFileList.LearningEnableComfirming
        If 100 <= (m_model.LearningEnableCount) Then
            Dim message As String
            message = Common.GetText("ErrorMessageOverLearningImageCount")
            Dim caption As String
            caption = Common.GetText("DialogTitleError")
            VariableManager.MessageDialog.ShowMessageDialog( _
                            Me.FindForm(), _
                            message, _
                            caption, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Stop)

            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    ''' <summary>
    ''' Raised by the model (subscribed in LoadSettings); only the image-list part is refreshed, so
    ''' the counts are updated without a test measurement.
    ''' </summary>
    Public Sub Model_LearningEnableValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        '学習対象枚数を更新
        OnUpdate(UpdateType.ImageFileList)
    End Sub

    ''' <summary>
    ''' Tries the folder resolved from &lt;USBDisk&gt;, then E:\. The first one that exists is
    ''' returned; otherwise the &lt;RAMDisk&gt; path is returned without an existence check.
    ''' </summary>
    Public Shared Function GetDefaultPath() As String
        Dim FILE_PATH As String

        FILE_PATH = FZ_FormBase.FZ_FormBase.GetAbsolutePath("<USBDisk>")
        If (FZ_FormBase.FZ_FormBase.IsExistDirectory(FILE_PATH) <> 0) Then
            Return FILE_PATH
        End If

        FILE_PATH = "E:\"
        If (FZ_FormBase.FZ_FormBase.IsExistDirectory(FILE_PATH) <> 0) Then
            Return FILE_PATH
        End If

        Return FZ_FormBase.FZ_FormBase.GetAbsolutePath("<RAMDisk>")

    End Function

End Class
