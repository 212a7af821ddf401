''' <summary>
''' A dialog for choosing a scene to switch to, with side routes to change the scene group or create
''' a new scene. On load it fixes the look, loads display text and fills the scene list. It also
''' disables the group-switch button when the operating mode is off-line and the core number is 1.
''' OK hands the selected scene to ChangeScene. The group-switch and new-scene dialogs each reload
''' the list when they return OK. Text data opened in SetupMenuLabel stays open until FormClosed
''' calls CloseTextData, so GetText calls rely on that window.
''' </summary>
Public Class SceneSwitchForm
    Private Sub SceneSwitchForm_Load( _
            ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        Try
            '外観設定
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

            ' DropDownList stops the user from typing, so the selection always comes from the
            ' filled list.
            cmbScene.DropDownStyle = ComboBoxStyle.DropDownList

            Me.SetupMenuLabel()
            Me.MakeSceneList()

            Dim iOperatingMode As FZ_FormBase.FZ_FormBase.OperatingMode
            Dim iNo As Integer

            iOperatingMode = GetOperatingMode()
            iNo = GetCoreRANo()

            '運転モードがOFF-LINE、かつCORE RA №が1の場合SWボタンを使用不可とする
            If (iOperatingMode = Ope_OFF_LINE) And (iNo = 1) Then
                btnSwitch.Enabled = False
            End If

        Catch ex As OutOfMemoryException
            Try
                ' Only OutOfMemoryException is handled here, and other exceptions leave the
                ' handler. The empty inner Catch swallows any failure while reporting the error or
                ' closing the form.
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)  'Repository未オープンによるメモリエラー
                Me.Close()

            Catch
            End Try

        Finally
        End Try
    End Sub

    Private Sub btnOK_Click( _
            ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnOK.Click
        Try
            Dim SceneNo As Integer

            SceneNo = FZ_PanDAForm.FZ_PanDAForm.GetSelectedSceneNo(cmbScene)

            ' Any nonzero result counts as a failed switch. After the message the dialog still
            ' closes with OK.
            If FZ_PanDAForm.FZ_PanDAForm.ChangeScene(SceneNo) <> 0 Then
                Dim Title As String
                Dim Msg As String

                Title = Me.GetText("SwitchTitle")
                Msg = Me.GetText("SwitchError1") & vbCrLf _
                    & Me.GetText("SwitchError2")

                ShowMsg(Title, Msg, ConfirmForm.BUTTON_TYPE.OK, False)
            End If

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            Dim Title As String
            Dim Msg As String

            Title = Me.GetText("ErrorTitle")
            Msg = Me.GetText("ErrorMemory1") & vbCrLf _
                & Me.GetText("ErrorMemory2")

            ShowMsg(Title, Msg, ConfirmForm.BUTTON_TYPE.OK, False)

        Finally
        End Try
    End Sub

    Private Sub btnCancel_Click( _
            ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSwitch_Click( _
            ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnSwitch.Click
        Dim Form As SceneGroupSwitchForm

        Form = New SceneGroupSwitchForm
        ' The list and group text are rebuilt only when the group dialog returns OK, because only
        ' then can the group have changed.
        If MainWindow.FJ_ShowDialog(Form) = Windows.Forms.DialogResult.OK Then
            Me.MakeSceneList()
        End If
        Form.Dispose()
    End Sub

    '----------------------------------------------------------------------------
    'メニュー/Window表示名変更
    '----------------------------------------------------------------------------
    Friend Sub SetupMenuLabel()
        'テキストデータオープン
        Me.OpenTextData("FZ-PanDA")

        Me.Text = Me.GetText("SwitchTitle")
        lblSceneGroup.Text = Me.GetText("SwitchSceneGroup")
        lblScene.Text = Me.GetText("SwitchScene")
        btnOK.Text = Me.GetText("MenuOK")
        btnCancel.Text = Me.GetText("MenuCancel")
        btnSwitch.Text = Me.GetText("SwitchSwitch")
        btnNewScene.Text = Me.GetText("SwitchNew")
    End Sub

    Friend Sub MakeSceneList()
        Dim GroupNo As Integer

        Call GetSceneTitle(1, cmbScene, -1)
        GroupNo = GetSceneGroupNo()
        ' Shows the group as number, dot, title; for example, group 3 shows "3." followed by its
        ' title.
        txtSceneGroup.Text = _
            String.Format("{0}.{1}", GroupNo, GetSceneGroupTitle(GroupNo))
    End Sub

    Private Sub SceneSwitchForm_FormClosed( _
            ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.FormClosedEventArgs) _
        Handles MyBase.FormClosed

        'テキストデータクローズ
        CloseTextData()
    End Sub

    Private Sub btnNewScene_Click( _
            ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnNewScene.Click

        Using Form As New SceneCreateForm
            Form.Owner = Me
            Select Case Form.ShowDialog
                Case Windows.Forms.DialogResult.OK
                    ' This is the same call as in MakeSceneList, but it passes the created scene's
                    ' number where that one passes -1. The group text is not refreshed here.
                    GetSceneTitle(1, cmbScene, Form.SceneNo)
            End Select
            Form.Dispose()
        End Using
    End Sub
End Class
