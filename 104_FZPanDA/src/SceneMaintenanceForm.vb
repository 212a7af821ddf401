' Manages the scenes of the current scene group: it shows the group as "No.Title", lists its
' scenes, shows the selected scene's details, and offers switching and editing groups and
' creating, copying, pasting over, clearing and editing scenes. On load, SetupMenuLabel opens the
' text data that every later GetText call here relies on. MakeSceneList then fills the group
' header and scene list, and DispScene fills the detail fields. CopySceneNo holds the scene marked
' by Copy, and its setter turns the Paste button on or off, so handlers that change the group or
' clear a scene reset it to -1. The text data stays open until FormClosed closes it.
Imports FZ_CustomControl.SharedClass

Public Class SceneMaintenanceForm

    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' Order matters: SetupMenuLabel must run before MakeSceneList, because MakeSceneList's error
    ''' path and DispScene both call GetText. Setting CopySceneNo to -1 starts the form with Paste
    ''' disabled.
    ''' </summary>
    Private Sub SceneMaintenanceForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Form size fix
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

            ' Set menu text
            SetupMenuLabel()

            ' make scene list
            MakeSceneList()

            ' Initialize copy flag
            CopySceneNo = -1

        Catch em As OutOfMemoryException
            ' If memory runs out during load, the shared handler reports it and the form closes;
            ' any exception raised while reporting or closing is swallowed, so Load returns
            ' quietly.
            Try
                ' =========================
                ' Out of Memory process
                ' =========================
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(em, True)
                Me.Close()
            Catch ex As Exception
            End Try
        End Try
    End Sub

    Private Sub SceneMaintenanceForm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
    End Sub

    ''' <summary>
    ''' Close always returns OK to the caller, whatever was changed, and checks remaining memory
    ''' before closing.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK

        FZ_SharedClass.CheckMemoryRemain()

        Me.Close()
    End Sub

    ''' <summary>
    ''' The group switch dialog is shown through the main window helper; on OK a different group may
    ''' be current, so the list is rebuilt and any marked copy source is dropped.
    ''' </summary>
    Private Sub btnSwitch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSwitch.Click
        Dim SsgpDlg As New SceneGroupSwitchForm

        ' Select button is clicked or not
        If MainWindow.FJ_ShowDialog(SsgpDlg) = Windows.Forms.DialogResult.OK Then
            'Rewrite Scene List
            MakeSceneList()

            ' Initialize copy flag
            CopySceneNo = -1
        End If

        ' A form shown modally is not disposed when it closes, so it is disposed here.
        SsgpDlg.Dispose()
    End Sub

    ''' <summary>
    ''' Same flow as Switch, using the group maintenance dialog; on OK the list is rebuilt and the
    ''' copy source cleared.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEdit.Click
        Dim SgpDlg As New SceneGroupMaintenanceForm

        ' Select button is clicked or not
        If MainWindow.FJ_ShowDialog(SgpDlg) = Windows.Forms.DialogResult.OK Then
            'Rewrite Scene List
            MakeSceneList()

            ' Initialize copy flag
            CopySceneNo = -1
        End If

        SgpDlg.Dispose()
    End Sub

    ''' <summary>
    ''' Copy only records the selected scene number; no data moves until Paste. A negative result
    ''' disables Paste through the property setter.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopy.Click
        Try
            ' リストから選択されているシーン№を取得
            CopySceneNo = GetSelectedSceneNo(lstScene)
        Catch em As OutOfMemoryException
            FZ_CustomControl.SharedClass.ExceptionOutOfMemory(em)
        End Try
    End Sub

    Private Sub btnPaste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPaste.Click
        Dim Index As Integer
        Dim Msg As String 

        Try
            ' リストから選択されているシーン№を取得
            Index = GetSelectedSceneNo(lstScene)
            ' With no scene selected (negative number), Paste does nothing and shows no message.
            If Index < 0 Then Exit Sub

            ' コピー済シーン№と選択シーン№が異なる場合
            If CopySceneNo <> Index Then
                ' When the numbers differ, a Yes/No confirmation names both scenes. On Yes, a
                ' CopyScene result of 0 counts as success: the details are redisplayed and the
                ' selected list entry is rewritten in place as "No.Title" (scene 5 titled AB
                ' becomes "5.AB"), so the selection stays. Any other result shows the save error
                ' message.
                Dim Title As String
                Dim CopyTitle As String
                Dim PasteTitle As String
                Dim Msg1 As String
                Dim Msg2 As String
                Dim Msg3 As String

                Title = GetText("MaintenanceOverwriteTitle")
                CopyTitle = GetSceneTitle(CopySceneNo)
                PasteTitle = GetSceneTitle(Index)
                Msg1 = GetText("MaintenanceOverwriteConfirm1")
                Msg2 = GetText("MaintenanceOverwriteConfirm2")
                Msg3 = GetText("MaintenanceOverwriteConfirm3")

                ' Titles longer than 31 characters are cut to 31 and "..." is appended; a
                ' 40-character title becomes 34 characters.
                If CopyTitle.Length > 31 Then CopyTitle = CopyTitle.Substring(0, (31)) & "..."
                If PasteTitle.Length > 31 Then PasteTitle = PasteTitle.Substring(0, (31)) & "..."
                ' The placeholders reorder the parts so the text reads Msg3, 'copy title', Msg1,
                ' 'paste title', Msg2.
                Msg = String.Format("{4} '{0}' {2} '{1}' {3}", CopyTitle, PasteTitle, Msg1, Msg2, Msg3)

                ' 上書きOKの場合
                If FZ_SharedClass.ShowMsg(Title, Msg, ConfirmForm.BUTTON_TYPE.YES_NO, False) = Windows.Forms.DialogResult.Yes Then
                    ' シーンデータを上書き
                    If CopyScene(CopySceneNo, Index) = 0 Then
                        ' シーン表示変更
                        DispScene(Index)

                        ' シーンの表示
                        lstScene.Items(lstScene.SelectedIndex) = String.Format("{0}.{1}", Index, GetSceneTitle(Index))

                        FZ_SharedClass.CheckMemoryRemain()

                    Else
                        Dim Title2 As String
                        Dim Msg_b As String

                        Title2 = GetText("MaintenanceTitle")
                        Msg_b = GetText("MaintenanceSaveError1") + vbCrLf + GetText("MaintenanceSaveError2")

                        FZ_SharedClass.ShowMsg(Title2, Msg_b, ConfirmForm.BUTTON_TYPE.OK, False)
                    End If
                End If

            Else
                ' Pasting a scene onto itself is refused with an error message instead of being
                ' copied.
                Dim Title As String
                Dim Msg2 As String

                Title = GetText("MaintenanceTitle")
                Msg2 = GetText("MaintenanceSaveError3")

                FZ_SharedClass.ShowMsg(Title, Msg2, ConfirmForm.BUTTON_TYPE.OK, False)

            End If

        Catch em As OutOfMemoryException
            ' Out-of-memory errors go to the shared handler; any other exception shows the generic
            ' memory error text.
            FZ_CustomControl.SharedClass.ExceptionOutOfMemory(em)
        Catch ex As Exception
            Dim Title As String
            Dim Msg1 As String

            Title = GetText("ErrorTitle")
            Msg1 = GetText("ErrorMemory1") + vbCrLf + GetText("ErrorMemory2")

            FZ_SharedClass.ShowMsg(Title, Msg1, ConfirmForm.BUTTON_TYPE.OK, False)

        End Try
    End Sub

    ''' <summary>
    ''' Clear asks for confirmation, clears the selected scene, and then rebuilds the list.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.Click
        Dim Title As String
        Dim Msg1 As String
        Dim Msg2 As String

        Dim SceneIndex As Integer

        Try
            Title = GetText("MaintenanceClearTitle")
            SceneIndex = GetSelectedSceneNo(lstScene)

            ' With nothing selected, Clear returns silently.
            If SceneIndex < 0 Then Exit Sub

            Dim SceneTitle As String = GetSceneTitle(SceneIndex)
            Dim Msg_a As String = GetText("MaintenanceClearConfirm1")
            Dim Msg_b As String = GetText("MaintenanceClearConfirm2")
            If SceneTitle.Length > 31 Then SceneTitle = SceneTitle.Substring(0, (31)) & "..."
            Msg1 = String.Format("{0} '{1}' {2}", Msg_a, SceneTitle, Msg_b)

            If FZ_SharedClass.ShowMsg(Title, Msg1, ConfirmForm.BUTTON_TYPE.YES_NO, False) = Windows.Forms.DialogResult.Yes Then

                ' Get current scene no
                Dim OldIndex As Integer = GetSceneNo()

                ' OldIndex is read before clearing, so it still names the active scene. After the
                ' list is refilled: an empty list resets the active scene to 0, and clearing the
                ' active scene makes the top entry active. Otherwise the active scene stays
                ' unchanged.
                ClearScene(SceneIndex)
                GetSceneTitle(1, lstScene, -1)

                If lstScene.Items.Count <= 0 Then
                    ' Requested initialize
                    ChangeScene(0)
                ElseIf OldIndex = SceneIndex Then
                    ' Selecting entry 0 fires SelectedIndexChanged, which shows the top scene's
                    ' details before ChangeScene makes it current.
                    lstScene.SelectedIndex = 0
                    ' Change Selected Scene to Top
                    ChangeScene(GetSelectedSceneNo(lstScene))
                End If

                ' Initialize List
                lstScene.SelectedIndex = -1
                ' The detail fields are blanked after the selection is cleared, so no stale scene
                ' details remain; the unit count label is left as it is.
                lblCreatorInfo.Text = ""
                lblTemplateInfo.Text = ""
                txtNoteInfo.Text = ""

                FZ_SharedClass.CheckMemoryRemain()

                ' Initialize copy flag
                CopySceneNo = -1
            End If

        Catch ex As Exception
            Dim Title2 As String
            Dim Msg_b As String

            Title2 = GetText("ErrorTitle")
            Msg_b = GetText("ErrorMemory1") + vbCrLf + GetText("ErrorMemory2")

            FZ_SharedClass.ShowMsg(Title2, Msg_b, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    ''' <summary>
    ''' Every selection change redisplays the details, including changes made in code by the Clear,
    ''' Scene Edit and rebuild paths.
    ''' </summary>
    Private Sub lstScene_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstScene.SelectedIndexChanged
        DispScene(GetSelectedSceneNo(lstScene))
    End Sub

    ''' <summary>
    ''' The "FZ-PanDA" text data opened here stays open for every later GetText call on this form
    ''' and is closed in FormClosed.
    ''' </summary>
    Friend Sub SetupMenuLabel()
        ' Get text data
        OpenTextData("FZ-PanDA")

        ' Title
        Me.Text = GetText("MaintenanceTitle")
        ' Scene group
        grpSceneGroup.TitleText = GetText("MaintenanceScenegroup")
        ' Scene
        grpScene.TitleText = GetText("MaintenanceScene")
        ' Switch
        btnSwitch.Text = GetText("MaintenanceSwitch")
        ' New
        btnNew.Text = GetText("MaintenanceNew")
        ' Edit
        btnEdit.Text = GetText("MaintenanceEdit")
        ' Copy
        btnCopy.Text = GetText("MaintenanceCopy")
        ' Paste
        btnPaste.Text = GetText("MaintenancePaste")
        ' Clear
        btnClear.Text = GetText("MaintenanceClear")
        ' Number of Units
        lblNumberOfUnits.Text = GetText("MaintenanceNumberOfUnit")
        ' Creator informaiton
        lblCreator.Text = GetText("MaintenanceSceneCreator")
        ' Note
        lblNote.Text = GetText("MaintenanceSceneNote")
        ' Template
        lblTemplate.Text = GetText("MaintenanceSceneTemplate")
        ' Close
        btnClose.Text = GetText("MenuClose")
        ' Rename
        btnSgpNameEdit.Text = GetText("MaintenanceRename")
        ' Edit
        btnSceneEdit.Text = GetText("MaintenanceEdit")
    End Sub

    ''' <summary>
    ''' The group header shows "No.Title" (group 2 titled AB shows "2.AB"). The list is then
    ''' refilled, and the details of the selected scene are displayed. Any exception is reported
    ''' with the generic memory error text rather than thrown.
    ''' </summary>
    Friend Sub MakeSceneList()
        ' Current Scene group No
        Dim SgpIndex As Integer

        Try
            ' Display current Scene group
            SgpIndex = GetSceneGroupNo()

            ' Scene group
            txtSceneGroup.Text = String.Format("{0}.{1}", SgpIndex, GetSceneGroupTitle(SgpIndex))

            ' Rewrite scene list
            GetSceneTitle(1, lstScene, -1)

            ' Scene details
            DispScene(GetSelectedSceneNo(lstScene))

        Catch ex As Exception
            Dim Title As String
            Dim Msg1 As String

            Title = GetText("ErrorTitle")
            Msg1 = GetText("ErrorMemory1") + vbCrLf + GetText("ErrorMemory2")

            FZ_SharedClass.ShowMsg(Title, Msg1, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the creator, note, template file name and unit count for the given scene number.
    ''' </summary>
    Friend Sub DispScene(ByVal index As Integer)
        lblCreatorInfo.Text = FZ_PanDAForm.FZ_PanDAForm.GetSceneMaker(index)

        txtNoteInfo.Text = FZ_PanDAForm.FZ_PanDAForm.GetSceneDescription(index)

        Dim templatePath As String = ""
        FZ_FormBase.FZ_FormBase.GetSceneData(index, "sceneTemplate", templatePath)
        ' Only the last backslash-separated part of the template path is shown, so
        ' "dir\sub\tmpl.dat" shows "tmpl.dat". A path with no backslash, including an empty one,
        ' is shown whole.
        Dim part As String() = Split(templatePath, "\")
        lblTemplateInfo.Text = part(part.Length - 1)

        ' シーンを表示後にユニット数表示
        Dim allUnitCount As Integer
        ' GetUnitCount takes no scene argument. The format "###0" prints an integer without group
        ' separators, so 1234 prints as "1234" and 0 as "0".
        allUnitCount = FZ_FormBase.FZ_FormBase.GetUnitCount()
        lblNumberOfUnits.Text = String.Format("{0}  {1:###0}", GetText("MaintenanceNumberOfUnit"), allUnitCount)
    End Sub

    ''' <summary>
    ''' The selected scene number is passed to the info dialog. On OK, the list position saved
    ''' before the rebuild is restored, and the details are shown again for the edited scene.
    ''' </summary>
    Private Sub btnSceneEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSceneEdit.Click
        Dim SceneEditDlg As New SceneInfoMaintenanceForm
        Dim DialogResult As Windows.Forms.DialogResult
        Dim Index As Integer
        Dim TopIndex As Integer

        Index = GetSelectedSceneNo(lstScene)
        If Index < 0 Then Exit Sub

        SceneEditDlg.TargetSceneNo = Index

        DialogResult = SceneEditDlg.ShowDialog

        If DialogResult = Windows.Forms.DialogResult.OK Then
            'Rewrite Scene List
            TopIndex = lstScene.SelectedIndex
            GetSceneTitle(1, lstScene, -1)
            lstScene.SelectedIndex = TopIndex

            DispScene(Index)
        End If

        SceneEditDlg.Dispose()
    End Sub

    ''' <summary>
    ''' On OK, the group header is rewritten with the renamed title and the copy source is cleared.
    ''' </summary>
    Private Sub btnSgpNameEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSgpNameEdit.Click
        Dim sgpNameEditDlg As New SgpNameEditForm
        Dim DialogResult As Windows.Forms.DialogResult

        DialogResult = sgpNameEditDlg.ShowDialog

        If DialogResult = Windows.Forms.DialogResult.OK Then
            ' Scene Groupタイトル表示変更
            txtSceneGroup.Text = String.Format("{0}.{1}", GetSceneGroupNo, GetSceneGroupTitle(GetSceneGroupNo()))

            ' 名称編集ダイアログでカーソルを移動する旨
            CopySceneNo = -1
        End If

        sgpNameEditDlg.Dispose()
    End Sub

    ''' <summary>
    ''' Closes the text data opened by SetupMenuLabel.
    ''' </summary>
    Private Sub SceneMaintenanceForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Me.CloseTextData()
    End Sub

    ''' <summary>
    ''' The create dialog is owned by this form. On OK, the new scene becomes current through
    ''' ChangeScene, and the list is rebuilt whatever the result.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNew.Click
        Using dlg As New SceneCreateForm
            dlg.Owner = Me
            Dim res As Windows.Forms.DialogResult = dlg.ShowDialog()
            If res = Windows.Forms.DialogResult.OK Then
                ChangeScene(dlg.SceneNo)
            End If
            dlg.Dispose()
        End Using
        MakeSceneList()
    End Sub

    ''' <summary>
    ''' Backing field for CopySceneNo; a negative value means no copy source is marked.
    ''' </summary>
    Private CopyNo As Integer

    ''' <summary>
    ''' Every assignment also sets the Paste button: a negative value disables it, while zero or
    ''' more enables it, so the button state always follows the stored number.
    ''' </summary>
    Private Property CopySceneNo() As Integer
        Get
            Return CopyNo
        End Get

        Set(ByVal Value As Integer)
            CopyNo = Value
            If CopyNo < 0 Then
                btnPaste.Enabled = False
            Else
                btnPaste.Enabled = True
            End If
        End Set
    End Property

End Class
