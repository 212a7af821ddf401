' Provides the editor window for a list of I/O macro commands, where each row holds an active
' flag, a measure-stop flag, a command name, a function name, a comment and function code, all
' kept in one MacroSourceManager. On load the form asks the system to save the current macro set
' to a backup file and reads it back into the manager. Edits change the manager first and then
' redraw the affected list row, while StopChangeEvent keeps programmatic text updates from
' re-entering the change handlers. OK saves the list to a temporary file and asks the system to
' load it, Cancel reloads the backup, and both remove their files so the next start does not reuse
' stale state.
Imports FZ_PanDAForm
Imports FZ_FormBase
Imports FZ_CustomControl
Imports System.Text.RegularExpressions
Imports System.IO
Imports FZ_MacroUISupport

Public Class MainForm

#Region "変数・定数"
    ''' <summary>
    ''' Modal function-code editor; kept WithEvents so its MacroCodeValidate event can write the
    ''' edited code back into the manager while the dialog is open.
    ''' </summary>
    Private WithEvents _form As FunctionInputForm = Nothing
    ''' <summary>
    ''' Single owner of all command rows; list rows, editor fields and saved files are all derived
    ''' from it by index.
    ''' </summary>
    Private _sourceMgr As MacroSourceManager = Nothing
    Public Shared ReadOnly Property MacroIdent() As String
        Get
            Return "Macro_IO"
        End Get
    End Property
    ''' <summary>
    ''' Temporary file handed to the system on OK; the core number in the name gives each core its
    ''' own file.
    ''' </summary>
    Public Shared ReadOnly Property MacroFilePath() As String
        Get
            Return GetCoreRAPath() + "$$Macro_IO_TMP" + GetCoreRANo().ToString + ".mcr"
        End Get
    End Property
    ''' <summary>
    ''' File the system writes the current macro set to at startup, and reloads on Cancel to undo
    ''' the edits.
    ''' </summary>
    Public Shared ReadOnly Property MacroBackupFilePath() As String
        Get
            Return GetCoreRAPath() + "$$Macro_IO_BAK" + GetCoreRANo().ToString + ".mcr"
        End Get
    End Property

    ''' <summary>
    ''' Scratch file holding one function's code while FunctionInputForm edits it; removed after
    ''' each edit.
    ''' </summary>
    Private TEMP_EDIT_FILE As String = GetCoreRAPath() + "MACRO_IO_CMD.mcr"
    Private IO_MACRO_IDENT As String = "IoMacro"
    ''' <summary>
    ''' Index of the row chosen with Copy; -1 means nothing has been copied yet, so Paste does
    ''' nothing.
    ''' </summary>
    Private _copyIndex As Integer = -1

    ''' <summary>
    ''' Passed to FunctionInputForm as the maximum number of characters for one function's code.
    ''' </summary>
    Private CharacterCount As Integer = 160000

    ''' <summary>
    ''' Set while the code itself writes to the editor controls, so their change handlers return at
    ''' once instead of writing the same value back or showing errors.
    ''' </summary>
    Private StopChangeEvent As Boolean = False

    ''' <summary>
    ''' Lets the remote-operation check in Activated run only on the first activation.
    ''' </summary>
    Private _isStartup As Boolean = True

#End Region

#Region "初期化処理"
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' The manager must exist before Load, which fills it from the backup file.
        _sourceMgr = New MacroSourceManager(SettingData.MacroIdentKind.Macro_IO)

        ' The whole-source editor is hidden, so btnEditAll_Click is only reachable if this line is
        ' changed.
        btnEditAll.Visible = False


    End Sub
    ''' <summary>
    ''' Opens the text resource set that GetText reads from and sets every caption; MainForm_Closing
    ''' closes it again with CloseTextData.
    ''' </summary>
    Private Sub SetMessageText()

        'Form全体初期化&Setメッセージテキスト処理
        OpenTextData("FZ-IoMacro")

        'Form処理
        Me.Text = GetText("Title")

        'メニュー
        colNo.Text = GetText("MainListColumnNo")
        colMeasStop.Text = GetText("MainListColumnMeasStop")
        colCmdName.Text = GetText("MainListColumnCmdName")
        colFuncName.Text = GetText("MainListColumnFuncName")
        colComment.Text = GetText("MainListColumnComment")
        txtCmdName.Caption = GetText("MainListColumnCmdName")
        txtFuncName.Caption = GetText("MainListColumnFuncName")
        txtComment.Caption = GetText("MainListColumnComment")

        'Edit処理
        grpEdit.TitleText = GetText("MainGroupEdit")
        btnCopy.Text = GetText("MainCopy")
        btnPaste.Text = GetText("MainPaste")
        btnClear.Text = GetText("MainClear")
        btnClearAll.Text = GetText("MainClearAll")
        btnEdit.Text = GetText("MainEditFunc")

        'OK Cancel処理
        btnOK.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")

        'Setting
        grpSetting.TitleText = GetText("MainGrpSetting")

        lblCmdName.Text = GetText("MainLblCmdName")
        lblFuncName.Text = GetText("MainLblFuncName")
        lblComment.Text = GetText("MainLblCommant")
        lblMeasureStop.Text = GetText("MainLblMeasureStop")

        'File
        grpFile.TitleText = GetText("MainGroupFile")
        btnSave.Text = GetText("MainMnuSave")
        btnLoad.Text = GetText("MainMnuLoad")

    End Sub

#End Region

#Region "画面表示処理"
    ''' <summary>
    ''' Copies the selected row's values into the edit controls; StopChangeEvent brackets the writes
    ''' so the ValueChanged handlers do not treat them as user edits.
    ''' </summary>
    Private Sub UpdateEditor()

        If lstCutomCommand.SelectedIndices.Count <= 0 Then
            Return
        End If
        Dim idx As Integer = lstCutomCommand.SelectedIndices(0)
        If idx < 0 Then
            Return
        End If


        StopChangeEvent = True
        txtCmdName.TextString = _sourceMgr.GetCommandName(idx)
        txtFuncName.TextString = _sourceMgr.GetFunctionName(idx)
        txtComment.TextString = _sourceMgr.GetFunctionComment(idx)
        cboxMeasureStop.Checked = _sourceMgr.GetMeasureStopFlag(idx)
        StopChangeEvent = False

    End Sub
    ''' <summary>
    ''' Rebuilds every row from the manager so list index equals manager index, which every handler
    ''' relies on when it passes a selected index to the manager.
    ''' </summary>
    Private Sub UpdateAllLine()
        lstCutomCommand.SuspendLayout()
        lstCutomCommand.Items.Clear()

        Dim idx As Integer
        For idx = 0 To _sourceMgr.Count - 1
            ' Five columns: number, measure-stop flag (shown as the Boolean's text), command name,
            ' function name, comment.
            Dim values(4) As String
            values(0) = idx.ToString
            values(1) = _sourceMgr.GetMeasureStopFlag(idx)
            values(2) = _sourceMgr.GetCommandName(idx)
            values(3) = _sourceMgr.GetFunctionName(idx)
            values(4) = GetLanguageString(_sourceMgr.GetFunctionComment(idx))
            Dim item As New ListViewItem(values)
            ' Checked is set before the item is added to the list, so ItemCheck is not raised
            ' while rows are built.
            item.Checked = _sourceMgr.GetActiveFlag(idx)
            lstCutomCommand.Items.Add(item)
        Next
        lstCutomCommand.ResumeLayout()

        ' Items.Clear drops the selection, so buttons that need a selected row are disabled until
        ' SelectedIndexChanged enables them again.
        btnClear.Enabled = False
        btnCopy.Enabled = False
        btnEdit.Enabled = False

    End Sub

    ''' <summary>
    ''' Refreshes one existing row from the manager after a single-row edit; index must already
    ''' exist in the list.
    ''' </summary>
    Private Sub UpdateLine(ByVal index As Integer)
        lstCutomCommand.Items(index).Checked = _sourceMgr.GetActiveFlag(index)
        lstCutomCommand.Items(index).SubItems(1).Text = _sourceMgr.GetMeasureStopFlag(index)
        lstCutomCommand.Items(index).SubItems(2).Text = _sourceMgr.GetCommandName(index)
        lstCutomCommand.Items(index).SubItems(3).Text = _sourceMgr.GetFunctionName(index)
        lstCutomCommand.Items(index).SubItems(4).Text = GetLanguageString(_sourceMgr.GetFunctionComment(index))

        lstCutomCommand.Focus()
    End Sub
#End Region

#Region "フォーム有効化イベント処理"
    ''' <summary>
    ''' Runs only on the first activation: if IsRemoteOperation returns 1 the editor reports the
    ''' error and quits the application.
    ''' </summary>
    Private Sub MainForm_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If _isStartup Then
            _isStartup = False

            Dim res As Integer
            res = IsRemoteOperation()
            'リモート操作中ならば終了
            If res = 1 Then
                MessageDialog.Show(GetText("ErrorRemote"), GetText("ErrorTitle"))
                Application.Exit()
                Return
            End If
        End If
    End Sub
#End Region

#Region "フォーム初期表示処理"
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'タスクバーなし設定があるならば適用
        If Environment.OSVersion.Platform = PlatformID.WinCE Then
            FormBorderStyle = FormBorderStyle.None
            ControlBox = False
        Else
            FormBorderStyle = FormBorderStyle.FixedSingle
            ControlBox = False
        End If

        SetMessageText()

        'バックアップからの復元を試みる
        ' --> 終了時にファイルを削除しないと，前回の状態で表示されてしまう
        Try
            ' The system writes its current macros to the backup file, which is then loaded, so
            ' the editor starts from the live set; any failure leaves an empty list and removes a
            ' leftover TMP file.
            SetSystemData(MacroIdent, "save", MacroBackupFilePath)
            _sourceMgr.Load(MacroBackupFilePath)
        Catch ex As Exception
            _sourceMgr.ClearAll()
            If File.Exists(MacroFilePath) Then
                File.Delete(MacroFilePath)
            End If
        End Try
        UpdateAllLine()
    End Sub

#End Region

#Region "フォームクローズ処理"
    Private Sub MainForm_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        CloseTextData()
    End Sub

#End Region

#Region "Edit処理"
    ''' <summary>
    ''' Writes the selected function's code to the scratch file and opens FunctionInputForm on it;
    ''' if the file could not be written the edit is skipped.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        If lstCutomCommand.SelectedIndices.Count <= 0 Then
            Return
        End If
        Dim idx As Integer = lstCutomCommand.SelectedIndices(0)
        If idx < 0 Then
            Return
        End If

        MakeEditTempFile(idx)
        If Not File.Exists(TEMP_EDIT_FILE) Then
            Return
        End If


        _form = New FunctionInputForm(IO_MACRO_IDENT)
        _form.MacroTempFile = TEMP_EDIT_FILE
        _form.Text = _sourceMgr.GetCommandName(idx) ' 関数名を表示する
        ' The dialog's first line number is the manager's default indexer value for this row plus
        ' two.
        _form.FirstLineNum = _sourceMgr(idx) + 2 ' コメントの２行は戻さない。
        _form.MaxCharNum = CharacterCount
        ' Modal, so the selection cannot change while open and MacroCodeValidate saves into this
        ' same row; afterwards the row and editor are refreshed and the scratch file deleted.
        _form.ShowDialog()

        UpdateLine(idx)
        UpdateEditor()

        DeleteEditTempFile()


    End Sub

    Private Sub lstCutomCommand_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCutomCommand.SelectedIndexChanged
        UpdateEditor()
        btnClear.Enabled = True
        btnCopy.Enabled = True
        btnEdit.Enabled = True
    End Sub

    ''' <summary>
    ''' Edits the manager's whole user code in an EditBox and stores edtbox.source back whatever the
    ''' dialog returned.
    ''' </summary>
    Private Sub btnEditAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditAll.Click
        Dim edtbox As EditBox = New EditBox(_sourceMgr.UserCode)
        edtbox.ShowDialog()
        _sourceMgr.UserCode = edtbox.source
    End Sub

    ''' <summary>
    ''' Copy only remembers the row index; the values are read at Paste time, so later edits to the
    ''' source row are included.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        If lstCutomCommand.SelectedIndices.Count <= 0 Then
            Return
        End If
        Dim idx As Integer = lstCutomCommand.SelectedIndices(0)
        If idx < 0 Then
            Return
        End If
        btnPaste.Enabled = True
        _copyIndex = idx

    End Sub

    ''' <summary>
    ''' Overwrites the selected row with the copied row's flags, code and comment, giving it unique
    ''' names by appending "_copy" until no other row uses the name.
    ''' </summary>
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        If lstCutomCommand.SelectedIndices.Count <= 0 Then
            Return
        End If
        Dim idx As Integer = lstCutomCommand.SelectedIndices(0)
        If idx < 0 Then
            Return
        End If
        btnPaste.Enabled = False

        If _copyIndex >= 0 Then
            _sourceMgr.SetActiveFlag(idx, _sourceMgr.GetActiveFlag(_copyIndex))
            _sourceMgr.SetMeasureStopFlag(idx, _sourceMgr.GetMeasureStopFlag(_copyIndex))

            Dim newCmdName As String
            newCmdName = _sourceMgr.GetCommandName(_copyIndex) + "_copy"
            Dim no As Integer = _sourceMgr.GetCommandNo(newCmdName)
            ' GetCommandNo returns -1 when no row has the name; a match on the target row itself
            ' is accepted. Example: copying "Cmd" when "Cmd_copy" is used by row 3 and the target
            ' is row 5 gives "Cmd_copy_copy".
            While (no <> -1 AndAlso no <> idx)
                newCmdName = newCmdName + "_copy"
                no = _sourceMgr.GetCommandNo(newCmdName)
            End While
            _sourceMgr.SetCommandName(idx, newCmdName)


            Dim newFuncName As String
            newFuncName = _sourceMgr.GetFunctionName(_copyIndex) + "_copy"
            Dim no_f As Integer = _sourceMgr.GetFunctionNo(newFuncName)
            ' Same uniqueness loop for function names; the appended suffix keeps the name valid
            ' for CheckFunctionName when the source name already was.
            While (no_f <> -1 AndAlso no_f <> idx)
                newFuncName = newFuncName + "_copy"
                no_f = _sourceMgr.GetFunctionNo(newFuncName)
            End While
            _sourceMgr.SetFunctionName(idx, newFuncName)


            _sourceMgr.SetFunctionCode(idx, _sourceMgr.GetFunctionCode(_copyIndex))
            _sourceMgr.SetFunctionComment(idx, _sourceMgr.GetFunctionComment(_copyIndex))
            UpdateLine(idx)
            UpdateEditor()
        End If

    End Sub

    ''' <summary>
    ''' Resets only the selected row in the manager and redraws that row; other rows keep their
    ''' indices.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        If lstCutomCommand.SelectedIndices.Count <= 0 Then
            Return
        End If
        Dim idx As Integer = lstCutomCommand.SelectedIndices(0)
        If idx < 0 Then
            Return
        End If
        _sourceMgr.ClearCommand(idx)
        UpdateLine(idx)
        UpdateEditor()
    End Sub

    Private Sub btnClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll.Click
        ' Clearing everything asks for confirmation first and then rebuilds the list.
        If (MessageDialog.Show(GetText("DlgClearMessage"), GetText("DlgClearTitle"), MessageBoxButtons.OKCancel) <> DialogResult.OK) Then
            Return
        End If

        _sourceMgr.ClearAll()
        UpdateAllLine()
    End Sub

#End Region

#Region "ID/Function/Commetn設定イベント処理"
    ''' <summary>
    ''' Commits a new command name to the selected row; a duplicate or empty name shows an error and
    ''' puts the old name back with StopChangeEvent set, so the restore is not handled as a new
    ''' edit.
    ''' </summary>
    Private Sub txtCmdName_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCmdName.ValueChanged
        If StopChangeEvent Then
            Return
        End If
        If lstCutomCommand.SelectedIndices.Count <= 0 Then
            Return
        End If
        Dim idx As Integer = lstCutomCommand.SelectedIndices(0)
        If idx < 0 Then
            Return
        End If

        Dim oldValue As String = _sourceMgr.GetCommandName(idx)
        Dim newValue As String = txtCmdName.TextString

        If newValue = oldValue Then
            Return
        End If

        ' The duplicate test runs before the empty test, so an empty name that GetCommandNo finds
        ' on another row shows the overlap error.
        Dim no As Integer = _sourceMgr.GetCommandNo(newValue)
        If ((no <> -1) AndAlso no <> idx) Then
            MessageDialog.Show(GetText("ErrorOverlap"), GetText("ErrorTitle"), MessageBoxButtons.OK)
            StopChangeEvent = True
            txtCmdName.TextString = oldValue
            StopChangeEvent = False
            Return
        End If
        If newValue = "" Then
            MessageDialog.Show(GetText("ErrorNoName"), GetText("ErrorTitle"), MessageBoxButtons.OK)
            StopChangeEvent = True
            txtCmdName.TextString = oldValue
            StopChangeEvent = False
            Return
        End If

        _sourceMgr.SetCommandName(idx, newValue)

        UpdateLine(idx)

    End Sub

    ''' <summary>
    ''' Function names get the same duplicate and empty checks as command names, plus the identifier
    ''' pattern check.
    ''' </summary>
    Private Sub txtFuncName_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFuncName.ValueChanged
        If StopChangeEvent Then
            Return
        End If
        If lstCutomCommand.SelectedIndices.Count <= 0 Then
            Return
        End If
        Dim idx As Integer = lstCutomCommand.SelectedIndices(0)
        If idx < 0 Then
            Return
        End If

        Dim oldValue As String = _sourceMgr.GetFunctionName(idx)
        Dim newValue As String = txtFuncName.TextString

        If newValue = oldValue Then
            Return
        End If

        Dim no As Integer = _sourceMgr.GetFunctionNo(newValue)
        If ((no <> -1) AndAlso no <> idx) Then
            MessageDialog.Show(GetText("ErrorOverlap"), GetText("ErrorTitle"), MessageBoxButtons.OK)
            StopChangeEvent = True
            txtFuncName.TextString = oldValue
            StopChangeEvent = False
            Return
        End If
        If newValue = "" Then
            MessageDialog.Show(GetText("ErrorNoName"), GetText("ErrorTitle"), MessageBoxButtons.OK)
            StopChangeEvent = True
            txtFuncName.TextString = oldValue
            StopChangeEvent = False
            Return
        End If
        If Not CheckFunctionName(newValue) Then
            MessageDialog.Show(GetText("ErrorNoMatch"), GetText("ErrorTitle"), MessageBoxButtons.OK)
            StopChangeEvent = True
            txtFuncName.TextString = oldValue
            StopChangeEvent = False
            Return
        End If

        _sourceMgr.SetFunctionName(idx, newValue)

        UpdateLine(idx)


    End Sub

    ''' <summary>
    ''' Accepts an ASCII letter followed by letters, digits or underscores: "a1_b" passes, "1abc"
    ''' and "a-b" fail.
    ''' </summary>
    Private Function CheckFunctionName(ByVal functionName As String) As Boolean
        Dim r As New Regex("^[a-zA-Z][a-zA-Z0-9_]*$")
        Return r.IsMatch(functionName)
    End Function


    ''' <summary>
    ''' Comments are stored as typed with no validation; the list shows them through
    ''' GetLanguageString.
    ''' </summary>
    Private Sub txtComment_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComment.ValueChanged
        If StopChangeEvent Then
            Return
        End If
        If lstCutomCommand.SelectedIndices.Count <= 0 Then
            Return
        End If
        Dim idx As Integer = lstCutomCommand.SelectedIndices(0)
        If idx < 0 Then
            Return
        End If

        _sourceMgr.SetFunctionComment(idx, txtComment.TextString)

        UpdateLine(idx)


    End Sub

    Private Sub cboxMeasureStop_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboxMeasureStop.CheckStateChanged
        If StopChangeEvent Then
            Return
        End If
        If lstCutomCommand.SelectedIndices.Count <= 0 Then
            Return
        End If
        Dim idx As Integer = lstCutomCommand.SelectedIndices(0)
        If idx < 0 Then
            Return
        End If

        _sourceMgr.SetMeasureStopFlag(idx, cboxMeasureStop.Checked)

        UpdateLine(idx)

    End Sub

    ''' <summary>
    ''' Writes the row's new check state into the active flag; CBool maps Unchecked to False and
    ''' both Checked and Indeterminate to True.
    ''' </summary>
    Private Sub lstCutomCommand_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lstCutomCommand.ItemCheck

        If StopChangeEvent Then
            Return
        End If

        Dim idx As Integer = e.Index
        If idx < 0 Then
            Return
        End If

        _sourceMgr.SetActiveFlag(idx, CBool(e.NewValue))

    End Sub




#End Region

#Region "ファイル処理"
    ''' <summary>
    ''' Focusing the button first makes a pending value in the edit controls commit before the list
    ''' is saved.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim res As Integer = -1
        Try
            btnOK.Focus()
            _sourceMgr.Save(MacroFilePath)
            ' A nonzero result means the system rejected the file: the TMP file is removed and the
            ' form stays open so the user can fix the list or cancel.
            res = SetSystemData(MacroIdent, "load", MacroFilePath)
            If res <> 0 Then
                MessageDialog.Show(GetText("ErrorLoad"), GetText("ErrorTitle"))
                If File.Exists(MacroFilePath) Then
                    File.Delete(MacroFilePath)
                End If
                Return
            End If

            ' After a successful load the system's save target is cleared, and both files are
            ' removed so the next start does not load stale data.
            SetSystemData(MacroIdent, "save", "")
            If File.Exists(MacroFilePath) Then
                File.Delete(MacroFilePath)
            End If
            If File.Exists(MacroBackupFilePath) Then
                File.Delete(MacroBackupFilePath)
            End If


            Me.Close()
        Catch ex As Exception
            Dim title As String = GetText("ErrorTitle")
            Dim msg As String = GetText("ErrorAccess1") + vbCrLf + GetText("ErrorAccess2")
            MessageDialog.Show(msg, title)
            ' On an exception the TMP file is deleted, the backup is kept once the system has
            ' loaded the new list so Cancel can restore it, and the form stays open.
            If File.Exists(MacroFilePath) Then
                File.Delete(MacroFilePath)
            End If
            ' res keeps its initial -1 when the exception happens before the system load returns a
            ' value.
            If res <> 0 AndAlso File.Exists(MacroBackupFilePath) Then
                File.Delete(MacroBackupFilePath)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Asks the system to reload the backup written at startup, undoing what OK may have loaded,
    ''' then removes the backup and closes.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        SetSystemData(MacroIdent, "load", MacroBackupFilePath)

        If File.Exists(MacroBackupFilePath) Then
            File.Delete(MacroBackupFilePath)
        End If

        Me.Close()
    End Sub


#End Region

#Region "Menu処理"
    ''' <summary>
    ''' Saves the list to a user-chosen .mcr file; a failure only shows an error and leaves the list
    ''' as it was.
    ''' </summary>
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim explorer As New FileExplorer
        InitFileExplorer(explorer, False)

        Dim ret As DialogResult

        ret = explorer.ShowDialog()
        If (ret <> Windows.Forms.DialogResult.OK) Then
            Return
        End If

        Try
            Dim fileName As String = explorer.SelectedFolder + "\" + explorer.SelectedFile
            _sourceMgr.Save(fileName)
        Catch ex As Exception
            Dim title As String = GetText("ErrorTitle")
            Dim msg As String = GetText("ErrorAccess1") + vbCrLf + GetText("ErrorAccess2")
            MessageDialog.Show(msg, title)

        End Try

    End Sub

    ''' <summary>
    ''' A missing file is turned into an IOException so it shares the error path; any load failure
    ''' empties the list, and the list is rebuilt in every case.
    ''' </summary>
    Private Sub menuLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click

        Dim explorer As New FileExplorer
        InitFileExplorer(explorer, True)

        Dim ret As DialogResult
        ret = explorer.ShowDialog()
        If (ret <> Windows.Forms.DialogResult.OK) Then
            Return
        End If

        Try
            Dim fileName As String = explorer.SelectedFolder + "\" + explorer.SelectedFile
            If Not File.Exists(fileName) Then
                Throw New IOException
            End If
            _sourceMgr.Load(fileName)

        Catch ex As Exception
            Dim title As String = GetText("ErrorTitle")
            Dim msg As String = GetText("ErrorFailedFileLoad")
            MessageDialog.Show(msg, title)
            _sourceMgr.ClearAll()
        End Try

        UpdateAllLine()

    End Sub

    ''' <summary>
    ''' Shared dialog setup for Save and Load: only .mcr files, USB memory allowed, starting in the
    ''' RAMDisk folder under the execute path.
    ''' </summary>
    Private Sub InitFileExplorer(ByVal form As FileExplorer, _
        ByVal modeOpen As Boolean)
        form.ModeOpen = (modeOpen = True)
        form.ExSupportFolder() = New String() {"RAMDisk"}
        form.IsImage = False
        form.IsLocalPC = False
        form.IsMem = False
        form.IsUSBMemory = True
        form.Filter = "IoCommandFile|*.mcr"

        form.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Execute)
        form.SelectedFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Execute) + "RAMDisk\"
        form.FilterIndex = 0
    End Sub

#End Region

#Region "ワーク処理"
    ''' <summary>
    ''' Writes one function's code as UTF-8 to the scratch file; on failure it shows an error and
    ''' deletes any partial file, which makes btnEdit_Click skip the edit.
    ''' </summary>
    Private Sub MakeEditTempFile(ByVal idx As Integer)
        Try
            Using writer As New StreamWriter(TEMP_EDIT_FILE, False, System.Text.Encoding.UTF8)
                writer.Write(_sourceMgr.GetFunctionCode(idx))
            End Using

        Catch ex As Exception
            MessageDialog.Show(GetText("ErrorAccess1"), GetText("ErrorTitle"))
            DeleteEditTempFile()
        End Try
    End Sub

    Private Sub DeleteEditTempFile()
        Try
            If File.Exists(TEMP_EDIT_FILE) Then

                File.Delete(TEMP_EDIT_FILE)
            End If
        Catch ex As Exception
            MessageDialog.Show(GetText("ErrorAccess1"), GetText("ErrorTitle"))
        End Try
    End Sub


#End Region

#Region "Formイベント処理"
    ''' <summary>
    ''' Raised by FunctionInputForm to store code; result stays False unless the code was written
    ''' into the selected row.
    ''' </summary>
    Private Sub _form_MacroCodeValidate(ByVal macroCode As String, ByRef result As Boolean) Handles _form.MacroCodeValidate
        result = False

        Dim idx As Integer = lstCutomCommand.SelectedIndices(0)
        If idx < 0 Then
            Return
        End If

        _sourceMgr.SetFunctionCode(idx, macroCode)
        result = True
    End Sub
#End Region
End Class
