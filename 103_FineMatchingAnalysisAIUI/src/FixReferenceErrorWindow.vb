''' <summary>
''' Lists the folders of image files in the shared model whose link is broken, shows the file names
''' in the chosen folder, and then either points those files at a new folder or hands them to the
''' model for deletion. ValueUpdatedProc rebuilds the folder combo box from m_model.ImageFileList
''' and reselects the folder last held in m_selectFolderName. Changing the combo selection refills
''' the file-name box and records the folder. ExecuteEnabled runs after each change to the
''' selection, the radio buttons or the target folder, and it decides whether Execute is enabled.
''' After either action the list is rebuilt and the owning ImageFileSettingPage is told through
''' OnUpdate what changed, while the window position is kept in the model between focus loss and
''' visibility changes.
''' </summary>
Public Class FixReferenceErrorWindow
    Inherits ProcItemDialog.ToolWindow
    Private m_model As ImageFileSettingPageModel = Nothing
    Private m_imageFileSetting As ImageFileSettingPage = Nothing
    ''' <summary>
    ''' Last folder picked in the combo box; ValueUpdatedProc reads it to select the same folder
    ''' again after the items are rebuilt.
    ''' </summary>
    Private m_selectFolderName As String = ""

    ''' <summary>
    ''' Raised by the Close button only; the window does not close itself, so subscribers must do
    ''' it.
    ''' </summary>
    Public Event CloseButtonClicked(sender As Object, e As EventArgs)

    ''' <summary>
    ''' 選択されたフォルダ名
    ''' </summary>
    Public Property SelectFolderNAme() As String
        Get
            Return m_selectFolderName
        End Get
        Set(value As String)
            m_selectFolderName = value
        End Set
    End Property

    Public Sub New(ByVal model As ImageFileSettingPageModel, ByVal imageFileSetting As ImageFileSettingPage)
        MyBase.New()
        InitializeComponent()

        m_model = model
        m_imageFileSetting = imageFileSetting

        ' テキストセット
        SetMessageText()
        InitControl()
    End Sub
    Public Overrides Sub LostFocusProc()
        MyBase.LostFocusProc()

        ' Saved so that OnVisibleChanged can put the window back at the same place.
        m_model.FixReferenceErrorWindowPreviousLocation = Me.ParentForm.Location

    End Sub
    Public Overrides Sub ValueUpdatedProc()
        MyBase.ValueUpdatedProc()

        Dim ImageFileCnt As Integer
        Dim FolderDirectoryName As String = ""
        Const SELECTEDINDEX As Integer = 0
        Dim SelectNo As Integer = -1

        ' イメージファイル数取得
        ImageFileCnt = m_model.ImageFileList.Count

        ' フォルダパス、ファイル名表示
        cmbFolderPath.Items.Clear()
        ' Index 0 is always this placeholder, and ExecuteEnabled treats index 0 as "nothing
        ' chosen", so real folders start at index 1.
        cmbFolderPath.Items.Add(Common.GetText("NoSelect"))

        For fileNo As Integer = 0 To ImageFileCnt - 1
            ' リンクエラーを取得する
            If m_model.ImageFileList(fileNo).LinkError Then
                FolderDirectoryName = m_model.ImageFileList(fileNo).DirectoryName
                ' コンボボックス内にフォルダ名があるか確認する
                If Not cmbFolderPath.Items.Contains(FolderDirectoryName) Then
                    cmbFolderPath.Items.Add(FolderDirectoryName)

                    ' 直前に選択されたフォルダがあれば番号を保持しておく
                    If FolderDirectoryName = m_selectFolderName Then
                        ' Taken right after Add, so this is the index of the item just added.
                        SelectNo = cmbFolderPath.Items.Count - 1
                    End If

                End If
            End If
        Next

        ' 選択されていたフォルダがある場合はそれを選択して表示
        If SelectNo > -1 Then
            cmbFolderPath.SelectedIndex = SelectNo
        Else    ' 最初の画像ファイルの表示内容を表示
            ' Falls back to the placeholder when the remembered folder no longer has broken files,
            ' for example after its files were repointed or deleted.
            cmbFolderPath.SelectedIndex = SELECTEDINDEX
        End If

    End Sub

    Private Sub InitControl()

        ' ファイル名、フォルダパス欄初期化
        txtFileName.Clear()

        ' Update is the default mode, so the folder picker starts enabled.
        rdUpdate.Checked = True

        ExecuteEnabled()

        cmbFolderPath.DropDownStyle = ComboBoxStyle.DropDownList
        fldFolderPathUpdate.RootFolder = GetFolderPath(FOLDERNAME.Root)

    End Sub

    ''' <summary>
    ''' 文字列設定
    ''' </summary>
    Private Sub SetMessageText()

        ' フォルダパス
        lblFolderPath.Text = Common.GetText("FolderPath")

        ' ファイル名
        lblFileName.Text = Common.GetText("FileNameError")

        ' 閉じる
        btnClose.Text = Common.GetText("Close")

        ' 実行
        btnExecute.Text = Common.GetText("Execute")

        ' 更新
        rdUpdate.Text = Common.GetText("Update")

        ' 削除
        rdDelete.Text = Common.GetText("Delete")

    End Sub

    Private Sub SplitContainer1_Resize(sender As Object, e As EventArgs) Handles SplitContainer1.Resize
        Dim size As Size

        ' Clamped so that SplitterDistance = Height - 60 stays positive; a height of 150 becomes
        ' 200, which gives a distance of 140.
        If SplitContainer1.Height < 200 Then
            SplitContainer1.Height = 200
        End If

        SplitContainer1.SplitterDistance = SplitContainer1.Height - 60

        ' Controls are sized from their panels with fixed margins: 40 pixels here and 130 pixels
        ' for the folder picker.
        cmbFolderPath.Size = New Size(pnlFolderPath.Width - 40, 21)
        txtFileName.Size = New Size(pnlFileName.Width - 40, pnlFileName.Height - 30)

        size = New Size(pnlFolderPathUpdate.Width - 130, 20)
        fldFolderPathUpdate.Size = size
    End Sub
    Private Sub cmbFolderPath_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFolderPath.SelectedIndexChanged

        ' ファイル名欄初期化
        txtFileName.Clear()

        Dim FileCnt As Integer = m_model.ImageFileList.Count
        Dim shortFileName As String = ""

        ' フォルダパス、ファイル名表示
        For fileNo As Integer = 0 To FileCnt - 1
            If m_model.ImageFileList(fileNo).LinkError Then
                ' Set only when at least one broken file exists, so with no broken files the
                ' remembered folder stays unchanged.
                m_selectFolderName = cmbFolderPath.SelectedItem.ToString

                If m_model.ImageFileList(fileNo).DirectoryName = m_selectFolderName Then

                    ' Keeps the text after the last backslash, so "C:\a\b.bmp" gives "b.bmp". With
                    ' no backslash, LastIndexOf returns -1 and the whole name is kept.
                    shortFileName = m_model.ImageFileList(fileNo).FullFileName.Substring(m_model.ImageFileList(fileNo).FullFileName.LastIndexOf("\") + 1)

                    txtFileName.AppendText(shortFileName)
                    txtFileName.AppendText(vbCrLf)
                End If

            End If
        Next

        ExecuteEnabled()

    End Sub
    ''' <summary>
    ''' Handles both radio buttons; delete mode needs no target folder, so the picker is disabled
    ''' there.
    ''' </summary>
    Private Sub rdUpdate_CheckedChanged(sender As Object, e As EventArgs) Handles rdUpdate.CheckedChanged, rdDelete.CheckedChanged

        If rdUpdate.Checked Then
            fldFolderPathUpdate.Enabled = True
        Else
            fldFolderPathUpdate.Enabled = False
        End If

        ExecuteEnabled()

    End Sub

    Private Sub fldFolderPathUpdate_ValueChanged(sender As Object, e As EventArgs) Handles fldFolderPathUpdate.ValueChanged

        ExecuteEnabled()

    End Sub

    Private Sub btnExecute_Click(sender As Object, e As EventArgs) Handles btnExecute.Click

        ' 参照エラーを修正する時
        If rdUpdate.Checked Then
            ' 実行します。よろしいですか　に同意した時
            If VariableManager.MessageDialog.ShowMessageDialog(Me.ParentForm, Common.GetText("MessageUpdate"), Common.GetText("TitleText"), MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK Then
                ' Runs only on OK; Cancel leaves the model untouched.
                FolderPathUpdate()
            End If

            ' 参照エラーのファイルを削除する時
        Else
            ' 実行します。よろしいですか　に同意した時
            If VariableManager.MessageDialog.ShowMessageDialog(Me.ParentForm, Common.GetText("MessageDelete"), Common.GetText("TitleText"), MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK Then
                FileDelete()
            End If
        End If
    End Sub

    ''' <summary>
    ''' And binds tighter than Or, so Execute is disabled when the placeholder is selected, or when
    ''' update mode is chosen and the target folder is still empty. Delete mode needs only a folder.
    ''' </summary>
    Private Sub ExecuteEnabled()

        ' フォルダパスが選択されていない時
        If cmbFolderPath.SelectedIndex = 0 Or _
           rdUpdate.Checked And (fldFolderPathUpdate.FolderName = "") Then
            btnExecute.Enabled = False
        Else
            btnExecute.Enabled = True
        End If

    End Sub

    Private Sub FolderPathUpdate()

        Dim FileCnt As Integer = m_model.ImageFileList.Count
        Dim OldFolderPath As String = ""
        Dim NewFolderPath As String = ""

        For fileNo As Integer = 0 To FileCnt - 1
            If m_model.ImageFileList(fileNo).LinkError Then

                ' 変更するフォルダを取得
                OldFolderPath = cmbFolderPath.SelectedItem.ToString

                ' 変更後のフォルダを取得
                NewFolderPath = FileControl.RemoveYenMark(fldFolderPathUpdate.FolderName)

                If m_model.ImageFileList(fileNo).DirectoryName = OldFolderPath Then
                    ' Keeps the file name and swaps the folder: "D:\old\img1.bmp" with target
                    ' "E:\new" becomes "E:\new\img1.bmp".
                    m_model.ImageFileList(fileNo).FullFileName = NewFolderPath & "\" & m_model.ImageFileList(fileNo).FullFileName.Substring(m_model.ImageFileList(fileNo).FullFileName.LastIndexOf("\") + 1)
                End If

            End If
        Next

        ' Rebuilds the combo so that the folder list matches the current LinkError flags; the page
        ' is then told that only the list data changed.
        ValueUpdatedProc()            ' 画面更新処理実行

        ' フォルダパス,ファイル名を更新する
        m_imageFileSetting.OnUpdate(ImageFileSettingPage.UpdateType.ImageFileListData)
    End Sub

    Private Sub FileDelete()

        Dim FileCnt As Integer = m_model.ImageFileList.Count
        Dim FolderPath As String = ""
        ' 後ろから削除していく
        For fileNo As Integer = FileCnt - 1 To 0 Step -1

            ' 選択しているフォルダパス取得
            FolderPath = cmbFolderPath.SelectedItem.ToString

            If m_model.ImageFileList(fileNo).LinkError _
               AndAlso m_model.ImageFileList(fileNo).DirectoryName = FolderPath Then

                ' Each match is handed to the model one at a time through this property;
                ' ImageFileList itself is not changed inside the loop.
                m_model.DeleteImageFileList = m_model.ImageFileList(fileNo) ' 削除リストに追加

            End If

        Next

        ' Earlier search and batch-measurement results are dropped before the remaining list is
        ' saved, because the file set they were based on has changed.
        m_model.ClearOptimizationResult()           ' 最適値探索結果クリア
        m_model.ClearBatchMeasurementResult()       ' 一括測定結果クリア

        m_model.SaveRemainingImageFileList()        ' 画像ファイルリスト更新

        ' Unlike an update, the page gets both the ImageFileList and ImageFileListData flags,
        ' combined with Or, because files were removed.
        ValueUpdatedProc()            ' 画面更新処理実行

        ' 処理を終了する
        m_imageFileSetting.OnUpdate(ImageFileSettingPage.UpdateType.ImageFileList Or ImageFileSettingPage.UpdateType.ImageFileListData)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        RaiseEvent CloseButtonClicked(Me, New EventArgs)
    End Sub

    Protected Overrides Sub OnVisibleChanged(e As EventArgs)
        MyBase.OnVisibleChanged(e)

        ' Restores the position that LostFocusProc saved, so the window reopens where it was left.
        Me.ParentForm.Location = m_model.FixReferenceErrorWindowPreviousLocation
    End Sub

    ''' <summary>
    ''' Root returns the base path as given, and the other cases append a subfolder with a trailing
    ''' backslash, so the base path must already end in a backslash. Any other value gives "".
    ''' </summary>
    Public Function GetFolderPath(name As FOLDERNAME) As String
        Dim fzPath As String = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.fzPath)
        Dim path As String

        Select Case name
            Case FOLDERNAME.Root
                path = fzPath
            Case FOLDERNAME.RAMDisk
                path = fzPath & "RAMDisk\"
            Case FOLDERNAME.USBDisk
                path = fzPath & "USBDisk\"
            Case Else
                path = ""
        End Select

        Return path
    End Function

    Public Enum FOLDERNAME
        Root
        RAMDisk
        USBDisk
    End Enum

End Class
