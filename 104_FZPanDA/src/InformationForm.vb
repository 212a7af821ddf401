''' <summary>
''' Shows a version-information dialog: local application, OS and hardware versions, plus a second
''' panel of versions when a remote session is active. On load, SetupMenuLabel opens the "FZ-PanDA"
''' text resource and fills every caption; FormClosed closes that resource again.
''' SetupVersionInformation then sets the base form size, fills the labels and calls
''' SetHardwareVersion, which may shrink the form further. The buttons open a memory dialog or a
''' drive-info dialog, or start a version-up. A version-up either runs a remote upgrade tool the
''' user picks, or launches FZ-CoreRA.exe with a VerupXP.exe path the user picks.
''' </summary>
Public Class InformationForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' These five fields hold the last FileExplorer selection made in SelectVerupFilePath, so the
    ''' explorer reopens at the previous folder and file for as long as this form instance lives.
    ''' </summary>
    Private _fKind As Integer
    Private _fName As String
    Private _fIndex As Integer
    Private _fImgNo As Integer
    Private _folder As String

    ''' <summary>
    ''' Base height when only local information is shown. Each hidden row (OS version, hardware
    ''' version) takes 36 off it later.
    ''' </summary>
    Private ReadOnly LocalFormSize As New Size(514, 402)
    Private ReadOnly RemoteFormSize As New Size(514, 424)
    ''' <summary>
    ''' Both messages are read in SetupMenuLabel. Semicolons in them become line breaks, and
    ''' foundLinkMessage is used as a format string whose {0} is a drive name.
    ''' </summary>
    Private foundLinkMessage As String
    Private notFoundLinkMessage As String

    ''' <summary>
    ''' Each Local* member mirrors its Own* member offset by 100, e.g. OwnVersion = 1 and
    ''' LocalVersion = 101. The numbers are passed straight to GetApplicationVersion, so they must
    ''' not be renumbered.
    ''' </summary>
    Private Enum GetApplicationVersionKinds
        OwnType = 0
        OwnVersion
        OwnCreateDate
        OwnOSName = 10
        OwnOSVersion
        OwnOSCreateDate
        OwnBIOSVersion = 15
        LocalType = 100
        LocalVersion
        LocalCreateDate
        LocalOSName = 110
        LocalOSVersion
        LocalOSCreateDate
        LocalBIOSVersion = 115
    End Enum

    Private Sub InformationForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

            'メニュー用ラベル設定
            SetupMenuLabel()

            'バージョン情報設定
            SetupVersionInformation()

            '遠隔操作時、リモコンボタンを使用不能にする
            If FZ_SharedClass.isPC Then
                ' On a PC the version-up button only stays enabled when some remote operation mode
                ' is active.
                If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperationValues.None Then
                    btnRunVersionup.Enabled = False
                End If
            End If

            'ローカル使用時、遠隔操作ボタンを使用不能にする
            If (FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperationValues.Pana) Then
                ' Drive information is unavailable while the Pana remote mode is active.
                btnDriveInfo.Enabled = False
            End If
        Catch ex As OutOfMemoryException
            ' Reports the out-of-memory condition and closes the form. The inner Try swallows any
            ' failure of the report or the close, so the Load handler never rethrows.
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch
            End Try
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' メニュー用ラベルを設定
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SetupMenuLabel()
        ' Must run before any GetText call in this class. InformationForm_FormClosed closes the
        ' resource again.
        OpenTextData("FZ-PanDA")

        '「情報」
        Me.Text = GetText("InfomationTitle")

        pnlLocalInfo.TitleText = GetText("InformationPanelTitleLocal")

        '「種類」
        lblTypeLocalTitle.Text = GetText("InformationType")
        '「アプリケーションバージョン」
        lblVersionLocalTitle.Text = GetText("InformationVersion")
        '「OSバージョン」
        lblOSVersionLocalTitle.Text = GetText("InformationOSVersion")

        ' The remote panel reuses the local captions for type and version, and has no OS or
        ' hardware row of its own.
        pnlRemoteInfo.TitleText = GetText("InformationPanelTitleRemote")

        '「種類」
        lblTypeRemoteTitle.Text = lblTypeLocalTitle.Text
        '「アプリケーションバージョン」
        lblVersionRemoteTitle.Text = lblVersionLocalTitle.Text

        'ハードウェアバージョン
        lblHardwareVersionLocalTitle.Text = GetText("InformationHardwareVersion")

        '「閉じる」ボタン
        btnClose.Text = GetText("MenuClose")
        '「メモリの確認」ボタン
        btnCheckMem.Text = GetText("InformationCheckMem")
        '「バージョンアップ」ボタン
        btnRunVersionup.Text = GetText("InformationVersionUp")
        '「ドライブ情報」ボタン
        btnDriveInfo.Text = GetText("InformationDriveInfo")

        ' Cached here because the version-up methods need them after the dialog is built.
        foundLinkMessage = GetText("FoundLinkMessage")
        notFoundLinkMessage = GetText("NotFoundLinkMessage")
    End Sub

    ''' <summary>
    ''' バージョン情報設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetupVersionInformation()
        ' Remote mode means exactly the Pana value. Any other value is treated as local display.
        Dim isRemoteOperation As Boolean = (FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperationValues.Pana)

        '自身のバージョン情報設定
        Dim strApplicationVersion As String = FZ_PanDAForm.FZ_PanDAForm.GetApplicationVersion(GetApplicationVersionKinds.OwnType)
        ' Version and creation date are joined with a space into one label text.
        Dim strVersion As String = String.Format("{0} {1}", FZ_PanDAForm.FZ_PanDAForm.GetApplicationVersion(GetApplicationVersionKinds.OwnVersion),
                                                 FZ_PanDAForm.FZ_PanDAForm.GetApplicationVersion(GetApplicationVersionKinds.OwnCreateDate))
        Dim strOSVersion As String = FZ_PanDAForm.FZ_PanDAForm.GetApplicationVersion(GetApplicationVersionKinds.OwnOSVersion)
        Dim strHardwareVersion As String = FZ_PanDAForm.FZ_PanDAForm.GetApplicationVersion(GetApplicationVersionKinds.OwnBIOSVersion)

        With Me
            ' In remote mode the Local* values fill the local panel and this process's own Own*
            ' values fill the remote panel.
            If (isRemoteOperation) Then
                'local
                Dim strApplicationVersionLocal As String = FZ_PanDAForm.FZ_PanDAForm.GetApplicationVersion(GetApplicationVersionKinds.LocalType)
                Dim strVersionLocal As String = String.Format("{0} {1}", FZ_PanDAForm.FZ_PanDAForm.GetApplicationVersion(GetApplicationVersionKinds.LocalVersion),
                                                         FZ_PanDAForm.FZ_PanDAForm.GetApplicationVersion(GetApplicationVersionKinds.LocalCreateDate))
                Dim strOSVersionLocal As String = FZ_PanDAForm.FZ_PanDAForm.GetApplicationVersion(GetApplicationVersionKinds.LocalOSVersion)
                Dim strHardwareVersionLocal As String = FZ_PanDAForm.FZ_PanDAForm.GetApplicationVersion(GetApplicationVersionKinds.LocalBIOSVersion)

                ' The base size must be set before any "-= reduceSize" step below and in
                ' SetHardwareVersion. Otherwise those reductions would be overwritten.
                .Size = RemoteFormSize
                ' Moves pnlLocal into the titled local group panel and gives it the same offset
                ' pnlRemote has inside its parent, so both panels line up.
                pnlLocalInfo.Controls.Add(pnlLocal)
                pnlLocal.Location = pnlRemote.Location

                lblTypeLocal.Text = strApplicationVersionLocal
                lblVersionLocal.Text = strVersionLocal
                ' With no OS version the row is hidden and 36 pixels are taken off the form, the
                ' group panel and the inner panel. E.g. the form goes from 514x424 to 514x388.
                If (String.IsNullOrEmpty(strOSVersionLocal)) Then
                    lblOSVersionLocalTitle.Visible = False
                    lblOSVersionLocal.Visible = False
                    Dim reduceSize As New Size(0, 36)
                    .Size -= reduceSize
                    pnlLocalInfo.Size -= reduceSize
                    pnlLocal.Size -= reduceSize
                Else
                    lblOSVersionLocal.Text = String.Format("{0} {1}", strOSVersionLocal,
                                                             FZ_PanDAForm.FZ_PanDAForm.GetApplicationVersion(GetApplicationVersionKinds.LocalOSCreateDate))
                End If

                'remote
                lblTypeRemote.Text = strApplicationVersion
                lblVersionRemote.Text = strVersion

                'Display Hardware version for current Machine.
                SetHardwareVersion(strHardwareVersionLocal)
            Else
                ' Local display has no titled group panels, so only the form and pnlLocal are
                ' shrunk below.
                .Size = LocalFormSize

                lblTypeLocal.Text = strApplicationVersion
                lblVersionLocal.Text = strVersion
                If (String.IsNullOrEmpty(strOSVersion)) Then
                    lblOSVersionLocalTitle.Visible = False
                    lblOSVersionLocal.Visible = False
                    Dim reduceSize As New Size(0, 36)
                    .Size -= reduceSize
                    pnlLocal.Size -= reduceSize
                Else
                    lblOSVersionLocal.Text = String.Format("{0} {1}", strOSVersion,
                                                             FZ_PanDAForm.FZ_PanDAForm.GetApplicationVersion(GetApplicationVersionKinds.OwnOSCreateDate))
                End If

                'Display Hardware version for current Machine.
                SetHardwareVersion(strHardwareVersion)
            End If

            ' The titled group panels are shown only in remote mode.
            .pnlLocalInfo.Visible = isRemoteOperation
            .pnlRemoteInfo.Visible = isRemoteOperation
        End With
    End Sub

    ''' <summary>
    ''' Fills the hardware row only for the appMX2 customer kind. For every other kind it hides the
    ''' row and shrinks the form by 36, on top of any OS-row reduction. E.g. remote mode with
    ''' neither row shown gives 424 - 36 - 36 = 352.
    ''' </summary>
    Private Sub SetHardwareVersion(ByVal strBIOSVersion As String)
        Dim isRemoteOperation As Boolean = (FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperationValues.Pana)
        ' appMX2 is tested as a bit flag inside the customer-kind value, so other flags may be set
        ' at the same time.
        Dim isAppMX2 As Boolean = ((FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.CustomerKind) And FZ_FormBase.FZ_FormBase.CustomerKindFlags.appMX2) = FZ_FormBase.FZ_FormBase.CustomerKindFlags.appMX2)
        If (isAppMX2) Then
            If (Not String.IsNullOrEmpty(strBIOSVersion)) Then
                Try
                    ' Characters 6 and 7 of the BIOS string are read as a hex byte. A string
                    ' shorter than 8 characters or a non-hex pair throws, and the catch leaves the
                    ' label text unchanged.
                    Dim checkCode As String = strBIOSVersion.Substring(6, 2)
                    Dim checkValue As Integer = Convert.ToInt32(checkCode, 16)
                    Dim Revision As String
                    Revision = ""
                    ' E.g. "1A" gives 26, which is at least 16, so "Rev.A" is shown. "0F" gives
                    ' 15, which leaves the label empty.
                    If (checkValue >= Convert.ToInt32("10", 16)) Then
                        Revision = "Rev.A"
                    End If
                    lblHardwareVersionLocal.Text = String.Format("{0}", Revision)
                Catch ex As Exception
                End Try
            End If
        Else
            'Reduce form height
            Dim reduceSize As New Size(0, 36)
            ' Same shrink pattern as the missing OS row: the group panel only exists in remote
            ' mode.
            If (isRemoteOperation) Then
                Me.Size -= reduceSize
                With pnlLocalInfo
                    .Size -= reduceSize
                End With
                With pnlLocal
                    .Size -= reduceSize
                End With

            Else
                Me.Size -= reduceSize
                With pnlLocal
                    .Size -= reduceSize
                End With
            End If

            lblHardwareVersionLocalTitle.Visible = False
            lblHardwareVersionLocal.Visible = False
        End If
    End Sub

    Private Sub btnCheckMem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckMem.Click
        ' Refresh paints the wait cursor before the modal dialog blocks the UI thread.
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        Dim dlg As New FZ_CustomControl.MemoryInfoDialog
        MainWindow.FJ_ShowDialog(dlg)
        ' The dialog is disposed only after FJ_ShowDialog returns, i.e. once the user closes it.
        dlg.Dispose()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub InformationForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseTextData()
    End Sub

    Private Sub btnRunVersionup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRunVersionup.Click
        ' The Pana remote mode takes the remote upgrade path. Every other mode runs the local
        ' CoreRA upgrade.
        If (FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperationValues.Pana) Then
            RunRemoteVersionUp()
        Else
            RunLocalVersionUp()
        End If
    End Sub

    Private Sub btnDriveInfo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDriveInfo.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        Dim f As New DriveInfoForm
        MainWindow.FJ_ShowDialog(f)
        f.Dispose()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Accepts the file only when its version resource has exactly the expected company name, file
    ''' description and comments. A missing or unreadable file throws and is reported as False.
    ''' </summary>
    Private Function IsValidAssemblyInformation(filePathVerup As String) As Boolean
        Try
            Dim info As FileVersionInfo = FileVersionInfo.GetVersionInfo(filePathVerup)

            If ((info.CompanyName = "OMRON") AndAlso
               (info.FileDescription = "FH/FHV_Remote_Firmware_Upgrade_Tool") AndAlso
               (info.Comments = "FH/FHV_Remote_Firmware_Upgrade_Tool")) Then
                ' RemoteVerup.exeに適合するバージョン情報が検出されたということで正常ファイル

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Looser check than IsValidAssemblyInformation: only company name and file description must
    ''' match. The comments field is ignored.
    ''' </summary>
    Private Function IsValidAssemblyInformationForVerupXP(filePathVerup As String) As Boolean
        Try
            Dim info As FileVersionInfo = FileVersionInfo.GetVersionInfo(filePathVerup)

            If ((info.CompanyName = "OMRON") AndAlso
               (info.FileDescription = "FH/FHV_Firmware_Upgrade_Tool")) Then
                ' VerupXP.exeに適合するバージョン情報が検出されたということで正常ファイル

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub RunRemoteVersionUp()
        ' The confirm dialog always gets the "not found" text here. Any result other than OK
        ' cancels before a file is chosen.
        Using verUp As New VersionUpConfirmForm
            Dim foundedDriveName As String = ""

            verUp.Owner = Me
            verUp.Text = Me.Text
            verUp.isLocalVersionUp = True
            verUp.message = notFoundLinkMessage.Replace(";", vbCrLf)
            verUp.isFoundLink = False
            If MainWindow.FJ_ShowDialog(verUp) <> Windows.Forms.DialogResult.OK Then
                Return
            End If
        End Using

        Dim fileName As String = ""
        Using ofd As New OpenFileDialog
            ' A 4-byte pointer means a 32-bit process, so the dialog only offers the x86 tool.
            ' Otherwise it offers the x64 one.
            If (IntPtr.Size = 4) Then
                ofd.Filter = "Remote Verup|RemoteVerup_x86.exe"
            Else
                ofd.Filter = "Remote Verup|RemoteVerup_x64.exe"
            End If

            If ofd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                fileName = ofd.FileName
                'リモートバージョンアップパスの存在をチェック
                If (IsValidAssemblyInformation(fileName)) Then
                    ' The application's startup folder is passed quoted, so a path containing
                    ' spaces stays one argument.
                    Dim result As Integer = FZ_FormBase.FZ_FormBase.Execute(fileName, """" & Application.StartupPath & """")
                    If (result = 0) Then
                        ' Setting DialogResult to Abort closes a modally shown form and hands
                        ' Abort back to its caller.
                        Me.DialogResult = System.Windows.Forms.DialogResult.Abort
                    End If
                Else
                    FZ_SharedClass.ShowMsg(GetText("InfomationTitle"), GetText("InformationErrorNoLinkFile"), ConfirmForm.BUTTON_TYPE.OK, False)
                End If
            End If
        End Using
    End Sub

    Private Sub RunLocalVersionUp()
        ' The Tool folder is appended by plain concatenation, so the CoreRA path is expected to
        ' end with a separator.
        Dim path As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath()
        Dim pathTool As String = path & "Tool\"
        Dim selectedFilePath As String = ""
        Dim verupSelection As Boolean = False
        Try
            Using verUp As New VersionUpConfirmForm
                Dim foundedDriveName As String = ""

                verUp.Owner = Me
                verUp.Text = Me.Text
                verUp.isLocalVersionUp = True
                ' IsExistFile returns 0 for a missing file. The "found" message is used when
                ' startup.lnk exists on E: or M:.
                If (FZ_FormBase.FZ_FormBase.IsExistFile("E:\startup.lnk") = 0 AndAlso
                    FZ_FormBase.FZ_FormBase.IsExistFile("M:\startup.lnk") = 0) Then
                    verUp.message = notFoundLinkMessage.Replace(";", vbCrLf)
                    verUp.isFoundLink = False
                Else
                    ' If both drives have the link, E: is chosen because it is tested first.
                    If (FZ_FormBase.FZ_FormBase.IsExistFile("E:\startup.lnk") <> 0) Then
                        foundedDriveName = "E:"
                    ElseIf (FZ_FormBase.FZ_FormBase.IsExistFile("M:\startup.lnk") <> 0) Then
                        foundedDriveName = "M:"
                    End If
                    verUp.message = String.Format(foundLinkMessage, foundedDriveName).Replace(";", vbCrLf)
                    verUp.isFoundLink = True
                End If

                ' Only OK continues. selectVersionUp decides whether a VerupXP file must be picked
                ' first.
                If MainWindow.FJ_ShowDialog(verUp) = Windows.Forms.DialogResult.OK Then
                    verupSelection = verUp.selectVersionUp
                Else
                    Return
                End If
            End Using

            If (verupSelection) Then
                selectedFilePath = SelectVerupFilePath()

                ' An empty path means the user cancelled or the file failed validation, so CoreRA
                ' is not started.
                If (selectedFilePath = String.Empty) Then
                    Return
                End If
            End If

            'CoreRAを起動
            Process.Start(IO.Path.Combine(pathTool, "FZ-CoreRA.exe"), selectedFilePath)
        Catch ex As Exception
        End Try
    End Sub

    Private Function SelectVerupFilePath() As String
        Dim strReturn As String = ""
        Dim strFilePathVerup As String = ""


        ' The explorer is limited to VerupXP.exe on local and USB storage plus RAMDisk. It is
        ' rooted at the FZData folder and preselects the last choice from the fields.
        Using f As New FZ_CustomControl.FileExplorer
            f.Filter = "Verup Tool|VerupXP.exe"
            f.FilterIndex = 0
            f.IsImage = False
            f.IsLocalPC = True
            f.IsMem = False
            f.IsUSBMemory = True
            f.ShowLoggingImage = False
            f.ExSupportFolder = {"RAMDisk"}
            f.ModeOpen = True
            f.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FZData)
            f.SelectedFolder = Me._folder
            f.SelectedFile = Me._fName

            f.ShowInTaskbar = False
            f.MinimizeBox = False
            f.MaximizeBox = False
            f.ControlBox = False

            ' The whole selection is stored back into the fields, even if validation below then
            ' rejects the file.
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me._fKind = f.SelectedFileKind
                Me._fIndex = f.SelectedFileIndex
                Me._fImgNo = f.SelectedImageNo
                Me._fName = f.SelectedFile
                Me._folder = f.SelectedFolder

                strFilePathVerup = IO.Path.Combine(f.SelectedFolder, f.SelectedFile)
            Else
                Return String.Empty
            End If
        End Using

        ' On a failed check the user sees the same "no link file" message used by the remote path,
        ' and the caller gets String.Empty.
        Dim isValid As Boolean = IsValidAssemblyInformationForVerupXP(strFilePathVerup)
        If (isValid = False) Then
            Dim strTitle As String = GetText("InfomationTitle")
            Dim strText As String = GetText("InformationErrorNoLinkFile")
            FZ_SharedClass.ShowMsg(strTitle, strText, ConfirmForm.BUTTON_TYPE.OK, False)
            Return String.Empty
        End If

        Return strFilePathVerup
    End Function
End Class
