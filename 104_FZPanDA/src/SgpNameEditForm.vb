''' <summary>
''' Edits a scene group's title in a fixed-size dialog. On load, the localized captions are set and
''' the current title is read into the soft-keyboard box. OK compares the box's text with the stored
''' title and writes it back only when it differs. OK closes with DialogResult.OK even if the write
''' reports failure, while Cancel closes with Cancel. The text resource opened while setting the
''' captions is closed when the form closes.
''' </summary>
Public Class SgpNameEditForm

    Private targetScene As Integer
    Public Property TargetSceneNo() As Integer
        Get
            Return targetScene
        End Get
        Set(ByVal value As Integer)
            targetScene = value
        End Set
    End Property

    Private Sub SceneSwitchForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only OutOfMemoryException is handled here; it is reported and the form is closed, and
        ' any error raised while doing so is swallowed.
        Try
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

            Call SetupMenuLabel()

            '押されたシーングループ番号
            Dim sgpNo As Integer = GetSceneGroupNo()

            'シーングループ名を設定
            Call GetSceneGroupData(-1, "sceneGroupTitle", skbSceneGroup.TextString)

        Catch oex As OutOfMemoryException
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(oex, True)
                Me.Close()
            Catch ex As Exception
            End Try
        End Try

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' An unchanged title sends nothing, so no write happens and the dialog still closes
            ' with OK.
            If skbSceneGroup.TextString = GetSceneGroupTitle(GetSceneGroupNo) Then
            Else
                'シーングループデータ送信
                Dim ret As Integer = SetSceneGroupData(-1, "sceneGroupTitle", skbSceneGroup.TextString)
                ' A nonzero return is treated as failure. After the message the dialog still
                ' closes with OK, so the caller cannot tell the write failed from the result
                ' alone.
                If ret <> 0 Then
                    Dim titleMsg = Me.GetText("ErrorTitle")
                    Dim errMsg = Me.GetText("ErrorFailedExec3")
                    Call ShowMsg(titleMsg, errMsg, ConfirmForm.BUTTON_TYPE.OK, False)
                End If
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' Any exception in this handler shows the memory error and leaves the form open
            ' without setting a result.
            Dim titleMsg = Me.GetText("ErrorTitle")
            Dim errMsg = Me.GetText("ErrorMemory1") & vbCrLf & Me.GetText("ErrorMemory2")
            Call ShowMsg(titleMsg, errMsg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


#Region "メニュー表記"
    ''' <summary>
    ''' メニュー表記設定
    ''' </summary>
    Friend Sub SetupMenuLabel()
        ' GetText reads from this text set, so it must be opened before the captions are assigned.
        ' FormClosed closes it again.
        Me.OpenTextData("FZ-PanDA")

        Me.Text = Me.GetText("MaintenanceScenegroupTitle")
        lblSceneGroupName.Text = Me.GetText("MaintenanceSceneGroupName")
        skbSceneGroup.Caption = Me.GetText("MaintenanceSceneGroupName")
        btnOK.Text = Me.GetText("MenuOK")
        btnCancel.Text = Me.GetText("MenuCancel")
    End Sub
#End Region

    Private Sub SgpNameEditForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the text data opened in SetupMenuLabel.
        Me.CloseTextData()
    End Sub
End Class
