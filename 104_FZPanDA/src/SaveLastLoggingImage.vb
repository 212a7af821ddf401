' Lets the user choose a folder and name for a new .ifz image file, asks before overwriting an
' existing file, and writes the file through FZ_FormBase.ImageLogging while a SaveProgressForm is
' shown. SaveImage loads the message texts, shows the file dialog, checks the folder, then hands
' FileSaveProcess2 to the progress form. That callback takes no arguments, so the chosen path and
' the dialog answer reach it through the shared fields SaveFileName and checkRet. FileSaveProcess2
' calls CheckFile for the overwrite prompt and returns a code that the progress form interprets.
' Every message text comes from SetupMenuLabel, so it has to run before any message is built.
Imports FZ_CustomControl
Imports FZ_FormBase

Public Class SaveLastLoggingImage

    ' //////////////////////////////////////////////////////////////////////////////////////////////////
    ' ' プロパティ
    ' //////////////////////////////////////////////////////////////////////////////////////////////////

    ' ファイル保存確認ダイアログの戻り値
    Public Enum CONFIRM_RETURN As Integer
        ''' <summary>
        ''' YES, NO and CANCEL reuse the DialogResult values, so CheckFile can convert a dialog
        ''' answer with CType and compare it against these members directly.
        ''' </summary>
        YES = System.Windows.Forms.DialogResult.Yes
        NO = System.Windows.Forms.DialogResult.No
        ALLYES = 5
        CANCEL = System.Windows.Forms.DialogResult.Cancel
    End Enum

    ' SAVE処理用関数の戻り値
    Private Enum SAVE_RETURN
        ''' <summary>
        ''' These values follow the ExitCode convention listed in SaveProgressForm: 0 for success,
        ''' -1 for failure and -2 for read-only.
        ''' </summary>
        READ_ONLY = -2
        FAILED = -1
        SUCCEESS = 0
    End Enum

    ' //////////////////////////////////////////////////////////////////////////////////////////////////
    ' ' 変数宣言
    ' //////////////////////////////////////////////////////////////////////////////////////////////////

    ' /////////////////////////////////////////////////////////////////////
    ' ' public

    ' /////////////////////////////////////////////////////////////////////
    ' ' private

    ' 選択されたフォルダパス
    Private Shared folderPath As String

    ' 保存されるファイル名称が入る
    Private Shared SaveFileName As String

    ' ファイル保存確認ダイアログの返答が入る
    Private Shared checkRet As CONFIRM_RETURN

    ' メニューに使用するラベル
    Private Shared msgFolderNotExist As String
    ''' <summary>
    ''' SetupMenuLabel fills each message field below from the FZ-PanDA text data; msgTitle and
    ''' msgSaveTitle both read the SaveTitle entry.
    ''' </summary>
    Private Shared msgTitle As String                 ' メッセージタイトル
    Private Shared msgSaveFZImg As String
    Private Shared msgSaveOverwriteTitle As String
    Private Shared msgSaveOverwriteConfirm1 As String
    Private Shared msgSaveOverwriteConfirm2 As String
    Private Shared msgSaveTitle As String
    Private Shared msgSaveErrorAccess1 As String
    Private Shared msgSaveErrorAccess2 As String
    Private Shared msgSaveErrorAccess4 As String
    Private Shared msgSaveErrorAccess5 As String
    Private Shared msgSaveErrorAccess8 As String

    ' //////////////////////////////////////////////////////////////////////////////////////////////////
    ' ' 関数宣言
    ' //////////////////////////////////////////////////////////////////////////////////////////////////

    ' /////////////////////////////////////////////////////////////////////
    ' ' public

    ' FZデータの保存
    Public Shared Sub SaveImage()
        ' Passing Nothing leaves the file dialog without an owner form.
        SaveImage(Nothing)
    End Sub

    Public Shared Sub SaveImage(ByVal form As System.Windows.Forms.Form)
        Try
            Dim ret As Integer

            SetupMenuLabel()

            Using FdLB As New FileExplorer

                ' パス名の設定
                FdLB.Filter = msgSaveFZImg & "|*" & FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.IFZ)
                FdLB.FilterIndex = 0
                FdLB.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.Root)
                FdLB.SelectedFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.RAMDisk)
                FdLB.ExSupportFolder = New String() {"RAMDISK"}
                FdLB.SelectedFile = Format(Now(), "yyyy-MM-dd_HH-mm-ss-fff") & ".ifz"
                FdLB.ModeOpen = False
                If Not (form Is Nothing) Then
                    FdLB.Owner = form
                End If
                ' The folder and the full file name are stored before the Cancel check;
                ' FileSaveProcess2 later reads SaveFileName, and checkRet keeps the dialog answer
                ' for it.
                checkRet = MainWindow.FJ_ShowDialog(FdLB)
                folderPath = FdLB.SelectedFolder
                SaveFileName = FZ_SharedClass.SetTerminateBackslash(FdLB.SelectedFolder) + FdLB.SelectedFile

                If checkRet = CONFIRM_RETURN.CANCEL Then
                    Return
                End If

                ' パス名の存在確認
                If CheckFolderPath(folderPath) = False Then
                    ' An empty or missing folder stops the save here with an access error, before
                    ' the progress form starts.
                    FZ_SharedClass.ShowMsg(msgSaveTitle, msgSaveErrorAccess1 & vbCrLf & msgSaveErrorAccess2, _
                                           ConfirmForm.BUTTON_TYPE.OK, False)
                    Return
                End If

                ' With a count of 1, the progress form hides its bar and Cancel button and makes
                ' one callback call. FileSaveProcess2 ignores the index it is passed, and its
                ' codes 0, 1 and -1 match cases in the form's integer-callback path.
                Using prgForm As New SaveProgressForm(AddressOf FileSaveProcess2, Nothing, 1)
                    ' A Cancel result returns quietly: the form has already shown its own message
                    ' on failures, and a 1 from the callback also ends as Cancel.
                    Select Case MainWindow.FJ_ShowDialog(prgForm)
                        Case System.Windows.Forms.DialogResult.OK    ' Call : 0
                        Case System.Windows.Forms.DialogResult.Cancel
                            Return
                    End Select
                    ' ExitCode is read only after an OK close. It is -1 when the callback threw
                    ' inside the form, and that value lands in the FAILED case below.
                    ret = prgForm.ExitCode
                End Using

                Select Case ret
                    Case 0
                    Case SAVE_RETURN.READ_ONLY
                        FZ_SharedClass.ShowMsg(msgSaveTitle, msgSaveErrorAccess8, _
                                               ConfirmForm.BUTTON_TYPE.OK, False)
                        Return
                    Case SAVE_RETURN.FAILED
                        FZ_SharedClass.ShowMsg(msgSaveTitle, msgSaveErrorAccess4 & vbCrLf & msgSaveErrorAccess5, _
                                               ConfirmForm.BUTTON_TYPE.OK, False)
                        Return
                End Select
            End Using
        Catch ex As Exception
            ' Any exception in the sequence, including one from the dialogs, is reported with the
            ' same generic save-failure text.
            FZ_SharedClass.ShowMsg(msgSaveTitle, msgSaveErrorAccess4 & vbCrLf & msgSaveErrorAccess5, _
                                   ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    ' /////////////////////////////////////////////////////////////////////
    ' ' private
    Friend Shared Sub SetupMenuLabel()
        ' Opens the text data, copies each entry into its shared field, then closes it again, so
        ' every call reloads the texts.
        Using FBS As New FZ_FormBase.FZ_FormBase
            FBS.OpenTextData("FZ-PanDA")
            ' メッセージボックス生成用のラベル取得
            msgTitle = FBS.GetText("SaveTitle")
            msgSaveFZImg = FBS.GetText("SaveFZImg")
            msgSaveOverwriteTitle = FBS.GetText("SaveOverwriteTitle")
            msgSaveOverwriteConfirm1 = FBS.GetText("SaveOverwriteConfirm1")
            msgSaveOverwriteConfirm2 = FBS.GetText("SaveOverwriteConfirm2")
            msgSaveTitle = FBS.GetText("SaveTitle")
            msgSaveErrorAccess1 = FBS.GetText("SaveErrorAccess1")
            msgSaveErrorAccess2 = FBS.GetText("SaveErrorAccess2")
            msgSaveErrorAccess4 = FBS.GetText("SaveErrorAccess4")
            msgSaveErrorAccess5 = FBS.GetText("SaveErrorAccess5")
            msgSaveErrorAccess8 = FBS.GetText("SaveErrorAccess8")
            FBS.CloseTextData()
        End Using
    End Sub

    Private Shared Function FileSaveProcess2() As Integer
        ' checkRet cannot be CANCEL here, because SaveImage returns earlier on Cancel. The call
        ' replaces the file-dialog answer with the overwrite answer.
        If checkRet <> CONFIRM_RETURN.CANCEL Then
            checkRet = CheckFile(SaveFileName)
        End If

        ' Worked case: the chosen file exists and the user answers No. checkRet becomes NO, no
        ' case matches, and 0 is returned, so nothing is written and SaveImage shows no message.
        Select Case checkRet
            Case CONFIRM_RETURN.YES
                ' Any nonzero result from ImageLogging is reported as FAILED (-1).
                Dim result As Integer = FZ_FormBase.FZ_FormBase.ImageLogging(SaveFileName.ToString())
                If result <> 0 Then
                    Return SAVE_RETURN.FAILED
                End If
            Case CONFIRM_RETURN.CANCEL
                ' 1 is the code on which the progress form closes with DialogResult.Cancel.
                Return 1
        End Select
        Return SAVE_RETURN.SUCCEESS
    End Function

    Friend Shared Function CheckFolderPath(ByVal folderPath As String) As Boolean
        Dim ret As Boolean = True
        ' VB compares Nothing as equal to an empty string, so both return False without querying
        ' the directory.
        If folderPath = "" Then
            Return False
        End If

        ' 一時的にDLL対応
        If 0 <> FZ_FormBase.FZ_FormBase.IsExistDirectory(folderPath) Then
            ' Any nonzero IsExistDirectory result counts as an existing folder.
            Return True
        Else
            Return False
        End If
    End Function

    Friend Shared Function CheckFile(ByVal fileName As String) As CONFIRM_RETURN
        Dim result As System.Windows.Forms.DialogResult

        ' 一時的にDLL対応
        If 0 <> FZ_FormBase.FZ_FormBase.IsExistFile(fileName) Then
            ' The file name is shown in quotes ahead of the two confirmation texts, and the Yes/No
            ' answer maps onto YES or NO through the shared enum values.
            result = FZ_SharedClass.ShowMsg(msgSaveOverwriteTitle, """" & fileName & """" & msgSaveOverwriteConfirm1 + vbCrLf + msgSaveOverwriteConfirm2, _
                        ConfirmForm.BUTTON_TYPE.YES_NO, False)

            Return CType(result, CONFIRM_RETURN)
        Else
            ' A file that does not exist needs no confirmation and is saved as if the user had
            ' answered Yes.
            Return CONFIRM_RETURN.YES
        End If
    End Function

End Class
