' Runs measurements on live camera input or on stored images, one at a time or continuously
' through a modal ContinueMeasureForm. An image source comes from a file dialog or from
' drag-and-drop, and the last selection is kept in the underscore fields so the dialog reopens on
' it. _fKind decides how navigation works: kind 1 steps an index over logging images, and every
' other kind walks ListBox1, which is filled from the chosen file's folder. In a continuous run
' the form is handed RunningMeas_Image or RunningMeas_camera as a delegate, with LockMeasureStop
' and UnlockMeasureStop around the dialog. Checkbox handlers undo the user's change when the
' access check fails.
Imports FZ_CustomControl
Imports FZ_CustomControl.SharedClass
Imports FZ_CustomControl.MessageDialog

Imports FZ_PanDAFormTypeDefs
Imports ErrorCode = FZ_PanDAForm.FZ_PanDAForm.ErrorCode
Imports MeasureWait = FZ_PanDAForm.FZ_PanDAForm.MeasureWait

Imports FZ_FormBase.FZ_FormBase
Imports FZ_FormBase.FZ_FormBase.ImageLogInfoKind

Imports FZ_PanDAForm.ErrorProc
Imports FZ_PanDAForm.CommonMain.CameraInfo
Imports CameraErrorKind = FZ_PanDAForm.ErrorProc.ErrorKind

Imports System.Resources

Public Class MeasureWindow
    Inherits FZ_PanDA_MDIBase

    ''' <summary>
    ''' Label parts read in SetMessageText. LoggingImageText uses strLogging1 alone for index 0, and
    ''' strLogging2 &amp; index &amp; strLogging3 for every other index.
    ''' </summary>
    Private strLogging1 As String
    Private strLogging2 As String
    Private strLogging3 As String
    ''' <summary>
    ''' Position among the logging images while _fKind is 1. Next and Prev wrap it modulo the
    ''' current logging image count.
    ''' </summary>
    Private CurrentLoggingIndex As Integer = 0
    ''' <summary>
    ''' Format string that RegisteredImageText fills, with the index as {0}.
    ''' </summary>
    Private strRegisteredList As String
    Private CurrentRegisteredIndex As Integer = 0
    ''' <summary>
    ''' Set by ErrorProc on a camera-kind error and cleared when a continuous camera run starts.
    ''' While it is True, RunningMeas_camera returns -1 without measuring.
    ''' </summary>
    Private CameraError As Boolean = False
    ''' <summary>
    ''' Gradient built once on Load. GetButtonBackImage hands out copies of it, so each tab button
    ''' owns a separate bitmap.
    ''' </summary>
    Private btnBackImage As Bitmap = Nothing
    Public MoveFolder As String

    ''' <summary>
    ''' Measurements done in the current continuous run. It is reset to 0 before the run, and
    ''' SelectNextImage compares it with the image count to end the run.
    ''' </summary>
    Private reMeasCnt As Integer
    ''' <summary>
    ''' Logging image count, read before a continuous run or a Next click. SelectNextImage uses it
    ''' both as the wrap modulus and as the end count.
    ''' </summary>
    Private logImgCnt As Integer
    ''' <summary>
    ''' Set when a single or registered file is chosen. Cleared when selection fails or when
    ''' GetFileIndex empties the list.
    ''' </summary>
    Private remeasureImageFile As String = ""

    ''' <summary>
    ''' Every branch below reads this value. Kind 1 walks the logging index and any other value
    ''' walks the ListBox1 file list. The dialog can store 0, 1 or 4, and drag-and-drop forces 0.
    ''' </summary>
    Private _fKind As Integer = 0                   ' Kind of last selecte file
    Private _fName As String = ""                   ' Name of last selected file
    Private _fIndex As Integer = 0                  ' Loggingimage Index of last selected file
    Private _fImgNo As Integer = 0                  ' ImageNo of last selected file
    Private _folder As String = ""                  ' Path of last selected folder
    ''' <summary>
    ''' True only while InitializeComponent runs. During that time the CheckedChanged handlers
    ''' return at once, so setting the initial checkbox states triggers no access checks and no
    ''' setting writes.
    ''' </summary>
    Dim bInitSetting As Boolean = True

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' The text data opened here is closed in MeasureWindow_FormClosed.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        bInitSetting = True
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        bInitSetting = False

        'InitializeComponent() 呼び出しの後で初期化を追加します。
        'テキストデータ管理開始処理
        OpenTextData("FZ-PanDA")
    End Sub

#End Region

    Private Sub btnSelectImageFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectImageFile.Click
        If Not Security.CheckAccessFunction("\\SelectImageFile") Then
            Exit Sub
        End If

        Dim reval As Boolean = False
        ' Measurement must be paused while the dialog is open. A nonzero result means it could not
        ' be paused, and the handler leaves before anything changes.
        If FZ_PanDAForm.FZ_PanDAForm.MeasureStop(0) <> 0 Then
            MessageDialog.Show(GetText("RemoteEdit"))
            Exit Sub
        End If
        Using selectDlg As New FileExplorer
            With selectDlg
                ' Five filter entries. FilterIndex 0 starts on the first one, which covers every
                ' supported extension.
                .Filter = GetText("SelectImageAllFiles") & "|*.bmp;*.jpg;*.png;*.ifz;*.bfz;*.jfz;*.pfz;*.byr|" &
                          GetText("SelectImageBitmap") & "|*.bmp;*.bfz|" &
                          GetText("SelectImageJpeg") & "|*.jpg;*.jfz;*.[bfz]|" &
                          GetText("SelectImagePNG") & "|*.png;*.pfz;*.[bfz]|" &
                          GetText("SelectImageFZLoggingImage") & "|*.ifz;*.bfz;*.jfz;*.pfz;*.byr"
                .FilterIndex = 0
                .IsImage = False
                .IsLocalPC = True
                .IsMem = True
                .IsUSBMemory = True
                .ShowLoggingImage = True
                .PreviewEnabled = True
                .ExSupportFolder = New String() {"RAMDisk"}
                .ModeOpen = True
                .RootFolder = GetFzPath(FzPathKind.FZ_GLASS)
                ' Restores the previous selection, including kind, logging index and image number,
                ' so the dialog reopens where the user left off.
                .SelectedFolder = _folder
                .SelectedFile = _fName
                .SelectedFileKind = _fKind
                .SelectedFileIndex = _fIndex
                .SelectedImageNo = _fImgNo

                .ShowInTaskbar = False
                .MinimizeBox = False
                .MaximizeBox = False
                .ControlBox = False
                .ShowRegisteredImage = True
            End With
            If selectDlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                '選択パラメータを記録(SelectedFileの他にKind,Index,ImgNoも...)
                _fKind = selectDlg.SelectedFileKind
                ' All selection parameters are stored before the Try. A later failure to update
                ' the display still leaves the dialog reopening on this choice.
                _fIndex = selectDlg.SelectedFileIndex
                _fImgNo = selectDlg.SelectedImageNo
                _fName = selectDlg.SelectedFile
                _folder = selectDlg.SelectedFolder
                Try
                    ' Only kinds 0, 1 and 4 change the display. Any other kind still reaches reval
                    ' = True, so an auto remeasure can run on the previous image.
                    Select Case _fKind
                        Case 0
                            '１枚画像
                            Dim filename As String = IO.Path.Combine(selectDlg.SelectedFolder, selectDlg.SelectedFile)
                            LabelFileName.Text = filename
                            remeasureImageFile = filename
                            ' Removes the FZ_GLASS root so the label shows the path relative to
                            ' that root.
                            lblRemeasureFile.Text = LabelFileName.Text.Replace(GetFzPath(FzPathKind.FZ_GLASS), "")
                            ToolTip1.SetToolTip(lblRemeasureFile, lblRemeasureFile.Text)
                            ' Rebuilds ListBox1 from this file's folder. Next, Prev and continuous
                            ' runs walk that list.
                            FileListUpdate(ListBox1, filename)
                            btnMeasureImageFile.Enabled = True
                            btnMeasurePrev.Enabled = True
                            btnMeasureNext.Enabled = True

                        Case 1
                            'LOGING画像
                            Dim index As Integer = selectDlg.SelectedFileIndex
                            ' Logging images are addressed by index, not by path. No
                            ' FileListUpdate call is made because kind 1 never uses ListBox1.
                            CurrentLoggingIndex = index
                            LabelFileName.Text = LoggingImageText(CurrentLoggingIndex)
                            lblRemeasureFile.Text = LoggingImageText(CurrentLoggingIndex)
                            ToolTip1.SetToolTip(lblRemeasureFile, lblRemeasureFile.Text)
                            btnMeasureImageFile.Enabled = True
                            btnMeasurePrev.Enabled = True
                            btnMeasureNext.Enabled = True

                        Case 4
                            'Excel登録画像
                            Dim filename As String = IO.Path.Combine(GetRegisteredImagePath(), selectDlg.SelectedFile)
                            ' Registered images are combined with GetRegisteredImagePath, not with
                            ' the folder the dialog reports.
                            LabelFileName.Text = filename
                            remeasureImageFile = filename
                            lblRemeasureFile.Text = LabelFileName.Text.Replace(GetFzPath(FzPathKind.FZ_GLASS), "")
                            ToolTip1.SetToolTip(lblRemeasureFile, lblRemeasureFile.Text)
                            FileListUpdate(ListBox1, filename)
                            btnMeasureImageFile.Enabled = True
                            btnMeasurePrev.Enabled = True
                            btnMeasureNext.Enabled = True
                    End Select
                    reval = True
                Catch
                    ' Any exception in the update resets the display to "None", disables measure
                    ' and navigation, and clears remeasureImageFile. reval stays False, so no auto
                    ' remeasure follows.
                    ListBox1.Items.Clear()
                    LabelFileName.Text = "None"
                    lblRemeasureFile.Text = "None"
                    ToolTip1.SetToolTip(lblRemeasureFile, lblRemeasureFile.Text)
                    btnMeasureImageFile.Enabled = False
                    btnMeasurePrev.Enabled = False
                    btnMeasureNext.Enabled = False
                    remeasureImageFile = ""
                End Try
            End If
        End Using
        ' Resumes the measurement paused by MeasureStop(0). This runs once the dialog has closed,
        ' whether the user chose OK or not.
        FZ_PanDAForm.FZ_PanDAForm.MeasureStart()
        ' DoEvents lets the new labels repaint first. The click handler is then called directly,
        ' so its access check and its continuous-or-single branch both apply.
        If reval AndAlso chkAutoReMeasure.Checked Then
            'Renew Display
            Application.DoEvents()
            btnMeasureImageFile_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Looks for a registered image by three-digit number, e.g. index 7 gives 007.ifz. It tries
    ''' IFZ, BMP and BYR as files, BFZ as a folder, JPG as a file, JFZ as a folder, PNG as a file
    ''' and PFZ as a folder, and returns the first that exists or "". The uppercase conversion is
    ''' what lets each uppercase Replace match.
    ''' </summary>
    Private Function getExistFileName(ByVal index As Integer) As String
        Dim filename, tmp As String
        tmp = GetRegisteredImagePath()
        filename = IO.Path.Combine(tmp, index.ToString("000") + ".ifz").ToUpper
        Select Case IsExistFile(filename)
            Case 1
                '１枚画像
                Return filename
        End Select
        filename = filename.Replace(".IFZ", ".BMP")
        Select Case IsExistFile(filename)
            Case 1
                ' ＢＭＰ画像
                Return filename
        End Select
        ' BYR画像に対応
        filename = filename.Replace(".BMP", ".BYR")
        Select Case IsExistFile(filename)
            Case 1
                ' BYR画像
                Return filename
        End Select
        filename = filename.Replace(".BYR", ".BFZ")
        If IsExistDirectory(filename) <> 0 Then
            ' ＢＦＺ画像
            Return filename
        End If
        filename = filename.Replace(".BFZ", ".JPG")
        If IsExistFile(filename) <> 0 Then
            ' ＪＰＧ画像
            Return filename
        End If
        filename = filename.Replace(".JPG", ".JFZ")
        If IsExistDirectory(filename) <> 0 Then
            ' ＪＦＺ画像
            Return filename
        End If
        filename = filename.Replace(".JFZ", ".PNG")
        If IsExistFile(filename) <> 0 Then
            ' ＰＮＧ画像
            Return filename
        End If
        filename = filename.Replace(".PNG", ".PFZ")
        If IsExistDirectory(filename) <> 0 Then
            ' ＰＦＺ画像
            Return filename
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Kind 1 returns without touching the list. Kind 4 sets Sorted so the ListBox reorders every
    ''' entry alphabetically. Any other kind keeps insertion order: ifz, byr, bmp, bfz, jpg, jfz,
    ''' png, pfz, each group sorted separately. GetFileList gets 2 for the bfz, jfz and pfz
    ''' patterns, which this class elsewhere tests as folders, and 1 for the others.
    ''' </summary>
    Private Sub FileListUpdate(ByVal lb As ListBox, ByVal filename As String)
        Dim path As String
        Select Case _fKind
            Case 1 ' Logging update only when observer changed (file selection dialog only)
                Return
            Case 4 ' Registered update only when observer changed (file selection dialog, or SLModifyData event)
                lb.Items.Clear()
                lb.Sorted = True
            Case Else ' clear listbox for OptLogging
                lb.Items.Clear()
                lb.Sorted = False
        End Select
        ' Only the folder of filename is used. The file appears in the list only if it matches one
        ' of the eight patterns.
        path = IO.Path.GetDirectoryName(filename)
        Dim fileoksList() As String = Nothing
        GetFileList(IO.Path.Combine(path, "*.ifz"), 1, fileoksList)
        '[2017/09/15]ファイル名整列方法の変更
        Dim naturalComparer As StringComparer = StringComparer.OrdinalIgnoreCase

        ' OrdinalIgnoreCase compares character codes, not numbers, so "10.ifz" sorts before
        ' "2.ifz".
        Array.Sort(Of String)(fileoksList, naturalComparer)
        For Each afile As String In fileoksList
            ' Keeps only the text before the first backslash of each returned entry, then joins it
            ' to the folder to form the full path stored in the list.
            lb.Items.Add(IO.Path.Combine(path, afile.Split(New Char() {"\"c})(0)))
        Next
        ' fileoksList is passed again and refilled, so each pattern's results replace the previous
        ' ones before sorting.
        GetFileList(IO.Path.Combine(path, "*.byr"), 1, fileoksList)
        '[2017/09/15]ファイル名整列方法の変更
        Array.Sort(Of String)(fileoksList, naturalComparer)
        For Each afile As String In fileoksList
            lb.Items.Add(IO.Path.Combine(path, afile.Split(New Char() {"\"c})(0)))
        Next
        GetFileList(IO.Path.Combine(path, "*.bmp"), 1, fileoksList)
        '[2017/09/15]ファイル名整列方法の変更
        Array.Sort(Of String)(fileoksList, naturalComparer)
        For Each afile As String In fileoksList
            lb.Items.Add(IO.Path.Combine(path, afile.Split(New Char() {"\"c})(0)))
        Next
        GetFileList(IO.Path.Combine(path, "*.bfz"), 2, fileoksList)
        '[2017/09/15]ファイル名整列方法の変更
        Array.Sort(Of String)(fileoksList, naturalComparer)
        For Each afile As String In fileoksList
            lb.Items.Add(IO.Path.Combine(path, afile.Split(New Char() {"\"c})(0)))
        Next
        GetFileList(IO.Path.Combine(path, "*.jpg"), 1, fileoksList)
        '[2017/09/15]ファイル名整列方法の変更
        Array.Sort(Of String)(fileoksList, naturalComparer)
        For Each afile As String In fileoksList
            lb.Items.Add(IO.Path.Combine(path, afile.Split(New Char() {"\"c})(0)))
        Next
        GetFileList(IO.Path.Combine(path, "*.jfz"), 2, fileoksList)
        '[2017/09/15]ファイル名整列方法の変更
        Array.Sort(Of String)(fileoksList, naturalComparer)
        For Each afile As String In fileoksList
            lb.Items.Add(IO.Path.Combine(path, afile.Split(New Char() {"\"c})(0)))
        Next
        GetFileList(IO.Path.Combine(path, "*.png"), 1, fileoksList)
        '[2017/09/15]ファイル名整列方法の変更
        Array.Sort(Of String)(fileoksList, naturalComparer)
        For Each afile As String In fileoksList
            lb.Items.Add(IO.Path.Combine(path, afile.Split(New Char() {"\"c})(0)))
        Next
        GetFileList(IO.Path.Combine(path, "*.pfz"), 2, fileoksList)
        '[2017/09/15]ファイル名整列方法の変更
        Array.Sort(Of String)(fileoksList, naturalComparer)
        For Each afile As String In fileoksList
            lb.Items.Add(IO.Path.Combine(path, afile.Split(New Char() {"\"c})(0)))
        Next
    End Sub
    ''' <summary>
    ''' An empty LabelFileName means nothing is selected. In continuous mode with a file-based kind,
    ''' the list is rebuilt first so the run covers the folder as it is now.
    ''' </summary>
    Private Sub btnMeasureImageFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasureImageFile.Click
        If Not Security.CheckAccessFunction("\\MeasureImageFile") Then
            Exit Sub
        End If

        If LabelFileName.Text = "" Then Exit Sub
        If chkRunningMeas.Checked Then
            Using frmMeas As New ContinueMeasureForm
                Select Case _fKind
                    Case 1
                        frmMeas.isLoggingImage = True
                    Case Else
                        FileListUpdate(ListBox1, LabelFileName.Text)
                End Select
                ' Check limmit value for monito judgement
                Dim checkLvl As Integer() = {-1, 1}
                frmMeas.StartPosition = FormStartPosition.Manual
                ' Puts the dialog at this window's top-left corner in screen coordinates.
                frmMeas.Location = New Point(PointToScreen(New Point(0, 0)))
                '連続計測を行う関数をデリゲートオブジェクトとして作成し設定
                frmMeas._contmeas = AddressOf RunningMeas_Image
                If chkCheckJudge.Checked Then
                    frmMeas.MonitorJudge = checkLvl(cmbCheckJudge.SelectedIndex)
                End If

                ' Both counters are set before the run because SelectNextImage compares reMeasCnt
                ' with logImgCnt, or with the list count, to end the run once every image has been
                ' measured.
                reMeasCnt = 0
                logImgCnt = FZ_FormBase.FZ_FormBase.GetImageLogInfo(LOGGINGIMAGE)
                frmMeas._owner = Me
                ' Measurement stopping is locked for as long as the modal dialog is open and
                ' unlocked once it closes.
                FZ_PanDAForm.FZ_PanDAForm.LockMeasureStop(0)
                'フォームを表示し、閉じられるまで制御を戻さない
                MainWindow.FJ_ShowDialog(frmMeas)
                FZ_PanDAForm.FZ_PanDAForm.UnlockMeasureStop()
                'フォームは閉じられている
            End Using
            Exit Sub
        End If
        '画像取得処理thからWindow更新処理を呼ばないことを期待
        Select Case _fKind
            ' A single measurement uses the logging index for kind 1 and the label's path for
            ' every other kind.
            Case 1
                FZ_PanDAForm.FZ_PanDAForm.Measure(CurrentLoggingIndex, MeasureWait.wReadImage)
            Case Else
                FZ_PanDAForm.FZ_PanDAForm.Measure(LabelFileName.Text, MeasureWait.wReadImage)
        End Select
    End Sub
    ''' <summary>
    ''' Measures the current image without a display refresh and counts it. On success it advances
    ''' with SelectNextImage(False), since the measurement is already done, and returns its result.
    ''' With three list files the first two calls return 0 and the third returns -1 (reMeasCnt 3
    ''' &gt;= 3). With logImgCnt 5 starting at index 2, indexes 2, 3, 4, 0 and 1 are measured.
    ''' </summary>
    Public Function RunningMeas_Image() As Integer
        Dim ret As Integer = 0
        Select Case _fKind
            Case 1
                ret = FZ_PanDAForm.FZ_PanDAForm.Measure(CurrentLoggingIndex, MeasureWait.wReadImage Or MeasureWait.wNoRefresh)
                reMeasCnt += 1
            Case Else
                ret = FZ_PanDAForm.FZ_PanDAForm.Measure(LabelFileName.Text, MeasureWait.wReadImage Or MeasureWait.wNoRefresh)
                reMeasCnt += 1
        End Select
        If ret = 0 Then
            ' This runs on ContinueMeasureForm's measuring thread; the next image, which sets the
            ' labels and the list, is chosen on the window's own thread.
            ret = CInt(Me.Invoke(New Func(Of Boolean, Integer)(AddressOf SelectNextImage), False))
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Returns -1 once ErrorProc has reported a camera error. Otherwise it returns the result of
    ''' one camera measurement taken without a display refresh.
    ''' </summary>
    Public Function RunningMeas_camera() As Integer
        If CameraError Then Return -1
        Return FZ_PanDAForm.FZ_PanDAForm.Measure(MeasureWait.wReadImage Or MeasureWait.wNoRefresh)
    End Function

    ''' <summary>
    ''' カメラ計測
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnMeasure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasure.Click
        ' Each branch checks access on its own. Only OutOfMemoryException is caught here, and it
        ' is handled after UnlockMeasureStop. Any other exception propagates.
        Try
            If chkRunningMeas.Checked Then
                If Not Security.CheckAccessFunction("\\Measure") Then
                    Exit Sub
                End If
                '連続計測処理
                Using frmMeas As New ContinueMeasureForm
                    frmMeas.StartPosition = FormStartPosition.Manual
                    frmMeas.Location = New Point(PointToScreen(New Point(0, 0)))
                    '連続計測を行う関数をデリゲートオブジェクトとして作成し設定
                    frmMeas._contmeas = AddressOf RunningMeas_camera
                    frmMeas._owner = Me
                    ' Cleared so that an error from an earlier run does not end this run on its
                    ' first call.
                    CameraError = False

                    FZ_PanDAForm.FZ_PanDAForm.LockMeasureStop(0)
                    'フォームを表示し、閉じられるまで制御を戻さない
                    MainWindow.FJ_ShowDialog(frmMeas)
                    FZ_PanDAForm.FZ_PanDAForm.UnlockMeasureStop()
                    'フォームは閉じられている
                End Using
            Else
                If Not Security.CheckAccessFunction("\\Measure") Then
                    Exit Sub
                End If

                FZ_PanDAForm.FZ_PanDAForm.Measure(MeasureWait.wReadImage)
            End If
        Catch ex As OutOfMemoryException
            'must be same error
            FZ_PanDAForm.FZ_PanDAForm.UnlockMeasureStop()
            ExceptionOutOfMemory(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the text data opened in the constructor.
    ''' </summary>
    Private Sub MeasureWindow_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        'テキストデータ管理終了処理
        CloseTextData()
    End Sub

    ''' <summary>
    ''' Selects judge level index 1 (+1), builds the gradient, and marks the camera tab button as
    ''' the active one.
    ''' </summary>
    Private Sub MenuForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Anchor = AnchorStyles.Right Or AnchorStyles.Top
        cmbCheckJudge.SelectedIndex = 1
        InitializeButtonBackImage()
        btnTabCameraMeasure.ImageEnabledOFF = GetButtonBackImage()
        btnTabFileMeasure.ImageEnabledOFF = Nothing
    End Sub

    ''' <summary>
    ''' The checkbox handler is detached while the box is synced from GetMeasureOut, so the sync
    ''' calls neither SetMeasureOut nor the access check. Finally reattaches the handler even if the
    ''' base call throws.
    ''' </summary>
    Public Overrides Sub LayoutChangeProc()
        Try
            RemoveHandler chkOutput.CheckedChanged, AddressOf chkOutput_CheckedChanged
            MyBase.LayoutChangeProc()

            ' A value of 1 checks the box. Any other value clears it.
            If GetMeasureOut() = 1 Then
                chkOutput.Checked = True
            Else
                chkOutput.Checked = False
            End If
        Finally
            AddHandler chkOutput.CheckedChanged, AddressOf chkOutput_CheckedChanged
        End Try
    End Sub

    ''' <summary>
    ''' Reads a fresh logging count before stepping. The return value of SelectNextImage is ignored
    ''' here.
    ''' </summary>
    Private Sub btnMeasureNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasureNext.Click
        If Not Security.CheckAccessFunction("\\SelectImageFile") Then
            Exit Sub
        End If

        logImgCnt = FZ_FormBase.FZ_FormBase.GetImageLogInfo(LOGGINGIMAGE)
        SelectNextImage(chkAutoReMeasure.Checked)
    End Sub

    ''' <summary>
    ''' Kind 1 wraps the index, e.g. with 4 images index 3 goes to (3+1) Mod 4 = 0, and sets _fName
    ''' to the label text before the first '-'. Other kinds retry GetFileIndex(1) while it finds
    ''' nothing or a missing path. The loop stops when a pass removed nothing or emptied the label.
    ''' If it ends with no file, the label becomes "", which makes later Next, Prev and measure
    ''' clicks return early. The result is -1 once reMeasCnt reaches the count, and 0 otherwise.
    ''' </summary>
    Private Function SelectNextImage(ByVal remeasure As Boolean) As Integer
        Dim next_file As String

        If LabelFileName.Text = "" Then Return -1

        Select Case _fKind
            Case 1
                If logImgCnt = 0 Then Return -1
                CurrentLoggingIndex = (CurrentLoggingIndex + 1) Mod logImgCnt
                LabelFileName.Text = LoggingImageText(CurrentLoggingIndex)
                lblRemeasureFile.Text = LabelFileName.Text
                ToolTip1.SetToolTip(lblRemeasureFile, lblRemeasureFile.Text)
                If remeasure Then
                    FZ_PanDAForm.FZ_PanDAForm.Measure(CurrentLoggingIndex, MeasureWait.wReadImage)
                    reMeasCnt += 1
                End If
                _fName = LabelFileName.Text.Split(New Char() {"-"c})(0)
                If reMeasCnt >= logImgCnt Then
                    SelectNextImage = -1
                Else
                    SelectNextImage = 0
                End If
            Case Else
                Do
                    Dim cnt As Integer = ListBox1.Items.Count
                    next_file = GetFileIndex(1)
                    If next_file = "" AndAlso (ListBox1.Items.Count = cnt OrElse LabelFileName.Text = "") Then Exit Do
                Loop While next_file = "" OrElse (IsExistFile(next_file) = 0 And IsExistDirectory(next_file) = 0)
                LabelFileName.Text = next_file
                lblRemeasureFile.Text = LabelFileName.Text.Replace(GetFzPath(FzPathKind.FZ_GLASS), "")
                ToolTip1.SetToolTip(lblRemeasureFile, lblRemeasureFile.Text)
                If remeasure Then
                    FZ_PanDAForm.FZ_PanDAForm.Measure(LabelFileName.Text, MeasureWait.wReadImage)
                    reMeasCnt += 1
                End If
                _fName = IO.Path.GetFileName(LabelFileName.Text)
                If reMeasCnt >= ListBox1.Items.Count Then
                    SelectNextImage = -1
                Else
                    SelectNextImage = 0
                End If
        End Select
    End Function

    ''' <summary>
    ''' Finds LabelFileName in ListBox1, ignoring case, and returns the entry inc steps away with
    ''' wrap-around. With 5 entries, i 0 and inc -1 this is (0-1+5) Mod 5 = 4. A missing neighbour
    ''' is removed and "" is returned so the caller retries. A missing current entry is removed, the
    ''' label moves to the entry now at its slot (or to the last entry), and the call repeats with
    ''' inc 0. A label not in the list gives "".
    ''' </summary>
    Public Function GetFileIndex(ByVal inc As Integer) As String
        Dim afile As String
        Dim index As Integer = 0
        Dim next_file As String = ""
        afile = ""
        afile = LabelFileName.Text
        For i As Integer = 0 To ListBox1.Items.Count - 1
            Dim aimg As String = ListBox1.Items(i).ToString
            If afile.ToUpper = aimg.ToUpper Then
                If IsExistFile(aimg) <> 0 OrElse IsExistDirectory(aimg) <> 0 Then
                    index = (i + inc + ListBox1.Items.Count) Mod ListBox1.Items.Count
                    next_file = ListBox1.Items(index).ToString
                    If IsExistFile(next_file) <> 0 OrElse IsExistDirectory(next_file) <> 0 Then
                        Return next_file
                    Else
                        ListBox1.Items.RemoveAt(index)
                        Return ""
                    End If
                Else
                    ListBox1.Items.RemoveAt(i)
                    If ListBox1.Items.Count > 0 Then
                        LabelFileName.Text = ListBox1.Items(Math.Min(i, ListBox1.Items.Count - 1)).ToString
                        Return GetFileIndex(0)
                    Else
                        LabelFileName.Text = ""
                        remeasureImageFile = ""
                        Return ""
                    End If
                End If
            End If
        Next i
        Return next_file
    End Function

    ''' <summary>
    ''' The local logImgCnt hides the field, so Prev leaves the field and reMeasCnt untouched. With
    ''' 4 logging images, index 0 goes to (0+4-1) Mod 4 = 3. For file lists, an empty result from
    ''' GetFileIndex ends the click, so removing one missing neighbour makes this click do nothing.
    ''' </summary>
    Private Sub btnMeasurePrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasurePrev.Click
        Dim prev_file As String
        Dim logImgCnt As Integer

        If Not Security.CheckAccessFunction("\\SelectImageFile") Then
            Exit Sub
        End If

        If LabelFileName.Text = "" Then Exit Sub

        Select Case _fKind
            Case 1
                logImgCnt = FZ_FormBase.FZ_FormBase.GetImageLogInfo(LOGGINGIMAGE)
                If logImgCnt = 0 Then Exit Sub
                CurrentLoggingIndex = (CurrentLoggingIndex + logImgCnt - 1) Mod logImgCnt
                LabelFileName.Text = LoggingImageText(CurrentLoggingIndex)
                lblRemeasureFile.Text = LabelFileName.Text
                ToolTip1.SetToolTip(lblRemeasureFile, lblRemeasureFile.Text)
                If chkAutoReMeasure.Checked Then
                    FZ_PanDAForm.FZ_PanDAForm.Measure(CurrentLoggingIndex, MeasureWait.wReadImage)
                End If
                _fName = LabelFileName.Text.Split(New Char() {"-"c})(0)
            Case Else
                Do
                    prev_file = GetFileIndex(-1)
                    If prev_file = "" Then Exit Sub
                Loop While IsExistFile(prev_file) = 0 And IsExistDirectory(prev_file) = 0
                LabelFileName.Text = prev_file
                lblRemeasureFile.Text = LabelFileName.Text.Replace(GetFzPath(FzPathKind.FZ_GLASS), "")
                ToolTip1.SetToolTip(lblRemeasureFile, lblRemeasureFile.Text)
                _fName = IO.Path.GetFileName(LabelFileName.Text)
                If chkAutoReMeasure.Checked Then
                    FZ_PanDAForm.FZ_PanDAForm.Measure(LabelFileName.Text, MeasureWait.wReadImage)
                End If
        End Select
    End Sub

#Region "Text define"

    ''' <summary>
    ''' Tab page texts are set first because the two tab buttons copy them.
    ''' </summary>
    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()
        TabControl1.TabPages(0).Text = GetText("CameraMeasure")
        TabControl1.TabPages(1).Text = GetText("ImageMeasure")

        btnTabCameraMeasure.Text = TabControl1.TabPages(0).Text
        btnTabFileMeasure.Text = TabControl1.TabPages(1).Text
        btnMeasure.Text = GetText("Measure")
        btnSelectImageFile.Text = GetText("SelectImage")
        btnMeasureImageFile.Text = GetText("ImageRemasure")
        chkOutput.Text = GetText("OutputEnabled")
        chkRunningMeas.Text = GetText("ContMesure")
        chkAutoReMeasure.Text = GetText("AutoRemeasure")
        chkCheckJudge.Text = GetText("JudgeMonitorTitle")

        ' Cached here for LoggingImageText and RegisteredImageText, which run after the texts
        ' load.
        strLogging1 = GetText("LoggingList1")
        strLogging2 = GetText("LoggingList2")
        strLogging3 = GetText("LoggingList3")
        strRegisteredList = GetText("RegisteredList")

    End Sub

    ''' <summary>
    ''' Index 3 gives strLogging2 &amp; "3" &amp; strLogging3. No return type is declared, so the
    ''' result is an Object holding the String.
    ''' </summary>
    Private Function LoggingImageText(ByVal index As Integer)
        If index = 0 Then
            Return strLogging1
        Else
            Return strLogging2 & index & strLogging3
        End If
    End Function

    ''' <summary>
    ''' Puts the index into strRegisteredList at its {0} placeholder.
    ''' </summary>
    Private Function RegisteredImageText(ByVal index As Integer)
        Return String.Format(strRegisteredList, index)
    End Function


#End Region


    ''' <summary>
    ''' When access is denied, the box is flipped back with the handler detached so the revert does
    ''' not re-enter this handler. When access is allowed, the check state is written as measure
    ''' output 1 or 0.
    ''' </summary>
    Private Sub chkOutput_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput.CheckedChanged
        If bInitSetting Then Exit Sub

        If Not Security.CheckAccessFunction("\\OutputSetting") Then
            RemoveHandler chkOutput.CheckedChanged, AddressOf chkOutput_CheckedChanged
            chkOutput.Checked = Not chkOutput.Checked
            AddHandler chkOutput.CheckedChanged, AddressOf chkOutput_CheckedChanged
            Exit Sub
        End If

        If chkOutput.Checked Then
            FZ_PanDAForm.FZ_PanDAForm.SetMeasureOut(1)
        Else
            FZ_PanDAForm.FZ_PanDAForm.SetMeasureOut(0)
        End If
    End Sub

    ''' <summary>
    ''' The active tab's button gets its own copy of the gradient as ImageEnabledOFF, and the other
    ''' button's image is cleared.
    ''' </summary>
    Private Sub btnTabCameraMeasure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTabCameraMeasure.Click
        TabControl1.SelectedTab = TabPage1

        btnTabCameraMeasure.ImageEnabledOFF = GetButtonBackImage()
        btnTabFileMeasure.ImageEnabledOFF = Nothing

    End Sub

    ''' <summary>
    ''' Mirrors btnTabCameraMeasure_Click with the roles swapped.
    ''' </summary>
    Private Sub btnTabFileMeasure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTabFileMeasure.Click
        TabControl1.SelectedTab = TabPage2
        btnTabFileMeasure.ImageEnabledOFF = GetButtonBackImage()
        btnTabCameraMeasure.ImageEnabledOFF = Nothing
    End Sub

    ''' <summary>
    ''' Draws a vertical gradient from white at the top to the second color at the bottom. It is
    ''' sized to the camera tab button, and both tab buttons receive copies at that size.
    ''' </summary>
    Private Sub InitializeButtonBackImage()
        btnBackImage = New Bitmap(btnTabCameraMeasure.Width, btnTabCameraMeasure.Height)

        Using g As Graphics = Graphics.FromImage(btnBackImage)
            Dim lgb As New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, btnTabCameraMeasure.Height), Color.White, Color.FromArgb(&HD0, &HFF, &H90))
            g.FillRectangle(lgb, 0, 0, btnTabCameraMeasure.Width, btnTabCameraMeasure.Height)
            lgb.Dispose()
            g.Dispose()
        End Using

    End Sub

    ''' <summary>
    ''' Returns a new bitmap copied from btnBackImage. Any failure, including btnBackImage still
    ''' being Nothing, gives Nothing.
    ''' </summary>
    Private Function GetButtonBackImage() As Bitmap
        Dim ret As Bitmap = Nothing
        Try
            ret = New Bitmap(btnBackImage.Width, btnBackImage.Height)
            Using g As Graphics = Graphics.FromImage(ret)
                g.DrawImage(btnBackImage, 0, 0, btnBackImage.Width, btnBackImage.Height)
                g.Dispose()
            End Using
        Catch
            ret = Nothing
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Only the first dropped path is used. A recognised image extension is handled like a
    ''' single-file selection: kind 0, the list rebuilt, and a measurement if auto remeasure is on.
    ''' Anything else goes to the parent form's handler.
    ''' </summary>
    Protected Overrides Sub DragDropFile(sender As Object, e As System.Windows.Forms.DragEventArgs)
        Dim fsx() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
        Dim filename As String = fsx(0)
        Dim fileExtension As String = IO.Path.GetExtension(filename)

        If IsExtension(fileExtension) Then
            _fKind = 0
            LabelFileName.Text = filename
            lblRemeasureFile.Text = LabelFileName.Text.Replace(GetFzPath(FzPathKind.FZ_GLASS), "")
            ToolTip1.SetToolTip(lblRemeasureFile, lblRemeasureFile.Text)
            FileListUpdate(ListBox1, filename)
            btnMeasureImageFile.Enabled = True
            btnMeasurePrev.Enabled = True
            btnMeasureNext.Enabled = True

            If chkAutoReMeasure.Checked Then
                FZ_PanDAForm.FZ_PanDAForm.Measure(LabelFileName.Text, MeasureWait.wReadImage)
            End If
        Else
            ParentForm.DragDropFile(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Accepts the same eight extensions that FileListUpdate lists. Or does not short-circuit, so
    ''' all eight comparisons run.
    ''' </summary>
    Private Function IsExtension(extensionName As String) As Boolean
        If extensionName = FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.BMP) Or extensionName = FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.IFZ) _
        Or extensionName = FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.BYR) Or extensionName = FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.BFZ) _
        Or extensionName = FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.JFZ) Or extensionName = FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.JPG) _
        Or extensionName = FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.PFZ) Or extensionName = FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.PNG) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Only undoes the change when access is denied. The box's state is read when a measure button
    ''' is clicked.
    ''' </summary>
    Private Sub chkRunningMeas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRunningMeas.CheckedChanged
        If bInitSetting Then Exit Sub

        If Not Security.CheckAccessFunction("\\RunningMeasSetting") Then
            RemoveHandler chkRunningMeas.CheckedChanged, AddressOf chkRunningMeas_CheckedChanged
            chkRunningMeas.Checked = Not chkRunningMeas.Checked
            AddHandler chkRunningMeas.CheckedChanged, AddressOf chkRunningMeas_CheckedChanged
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same revert-on-denial pattern. The box is read at selection, navigation and drop time.
    ''' </summary>
    Private Sub chkAutoReMeasure_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoReMeasure.CheckedChanged
        If bInitSetting Then Exit Sub

        If Not Security.CheckAccessFunction("\\AutoReMeasure") Then
            RemoveHandler chkAutoReMeasure.CheckedChanged, AddressOf chkAutoReMeasure_CheckedChanged
            chkAutoReMeasure.Checked = Not chkAutoReMeasure.Checked
            AddHandler chkAutoReMeasure.CheckedChanged, AddressOf chkAutoReMeasure_CheckedChanged
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same revert-on-denial pattern. The box decides whether a continuous run gets a MonitorJudge
    ''' value.
    ''' </summary>
    Private Sub chkCheckJudge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCheckJudge.CheckedChanged
        If bInitSetting Then Exit Sub

        If Not Security.CheckAccessFunction("\\CheckJudge") Then
            RemoveHandler chkCheckJudge.CheckedChanged, AddressOf chkCheckJudge_CheckedChanged
            chkCheckJudge.Checked = Not chkCheckJudge.Checked
            AddHandler chkCheckJudge.CheckedChanged, AddressOf chkCheckJudge_CheckedChanged
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The base handling runs first. A camera-kind error then sets CameraError, so the next
    ''' RunningMeas_camera call returns -1.
    ''' </summary>
    Public Overrides Sub ErrorProc(ByVal kind As FZ_PanDAForm.ErrorProc.ErrorKind)
        MyBase.ErrorProc(kind)
        If kind = ErrorKind.ERR_KIND_CAMERA Then
            CameraError = True
        End If
    End Sub

End Class
