''' <summary>
''' Copies one scene group's settings onto another and clears a scene group, always acting on
''' whichever group is selected in the list control. On load, SetupMenuLabel opens the text data and
''' sets the localized labels, then the list is filled and the current scene group is selected;
''' closing the form releases the text data. Copy only records the selected number in
''' CopySceneGroupNo, whose setter enables Paste only for non-negative numbers, so -1 means nothing
''' is held. Paste and Clear both ask the user to confirm, act through CopySceneGroup or
''' ClearSceneGroup, then rewrite the selected list row with the group's current title.
''' </summary>
Public Class SceneGroupMaintenanceForm
    ''' <summary>
    ''' The setter keeps the Paste button in step with the value: any negative number disables it,
    ''' and zero or above enables it. Reading the property only returns the backing field.
    ''' </summary>
    Private Property CopySceneGroupNo() As Integer
        Get
            Return CopyNo
        End Get
        Set(ByVal value As Integer)
            CopyNo = value
            If CopyNo < 0 Then
                Me.btnPaste.Enabled = False
            Else
                Me.btnPaste.Enabled = True
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for CopySceneGroupNo. Assign through the property, not here, or the Paste
    ''' button's enabled state will no longer match.
    ''' </summary>
    Private CopyNo As Integer

    Private Sub SceneGroupMaintenanceForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Pairs with the OpenTextData call in SetupMenuLabel.
        CloseTextData()
    End Sub

    Private Sub SceneGroupMaintenanceForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order matters. The labels need the text data opened by SetupMenuLabel, and the list
        ' must be filled before the current group number is selected in it. Setting the copy
        ' number to -1 starts the form with Paste disabled.
        Try
            SetupMenuLabel()
            Me.lstSceneGroup.RefreshList()
            Me.lstSceneGroup.SceneGroupNo = GetSceneGroupNo()
            CopySceneGroupNo = -1
        Catch ex As OutOfMemoryException
            Try
                ' If loading runs out of memory, the form is closed. Any exception raised while
                ' handling that is swallowed so closing does not throw again.
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch exx As Exception
            End Try
        Catch ex As Exception
            CopySceneGroupNo = -1
            Dim Title As String = GetText("ErrorTitle")
            Dim msg As String = GetText("ErrorMemory1") + vbCrLf + GetText("ErrorMemory2")
            ShowMsg(Title, msg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Try
            ' This only remembers the group number; no data is copied until Paste is pressed.
            Me.CopySceneGroupNo = Me.lstSceneGroup.SceneGroupNo
        Catch ex As OutOfMemoryException
            FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex)
        End Try
    End Sub

    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        Try
            ' Pasting a group onto itself is refused with an error message instead of a
            ' confirmation.
            If Me.CopySceneGroupNo <> Me.lstSceneGroup.SceneGroupNo Then
                Dim Title As String = GetText("MaintenanceOverwriteTitle")
                Dim SceneGroupTitleCopy As String = GetSceneGroupTitle(Me.CopySceneGroupNo)
                Dim SceneGroupTitlePaste As String = GetSceneGroupTitle(Me.lstSceneGroup.SceneGroupNo)

                Dim StrA As String = GetText("MaintenanceOverwriteConfirm1")
                Dim StrB As String = GetText("MaintenanceOverwriteConfirm2")
                Dim StrC As String = GetText("MaintenanceOverwriteConfirm3")
                ' Titles longer than 31 characters are cut to 31 plus "...", so a 40-character
                ' title becomes 34 characters. This keeps the dialog text short.
                If SceneGroupTitleCopy.Length > 31 Then
                    SceneGroupTitleCopy = SceneGroupTitleCopy.Substring(0, 31) + "..."
                End If
                If SceneGroupTitlePaste.Length > 31 Then
                    SceneGroupTitlePaste = SceneGroupTitlePaste.Substring(0, 31) + "..."
                End If
                ' The placeholders reorder the arguments, so the text reads: StrC 'source' StrA
                ' 'target' StrB.
                Dim msg As String = String.Format("{4} '{0}' {2} '{1}' {3}", SceneGroupTitleCopy, SceneGroupTitlePaste, StrA, StrB, StrC)

                If ShowMsg(Title, msg, ConfirmForm.BUTTON_TYPE.YES_NO, False) = Windows.Forms.DialogResult.Yes Then
                    ' The row position and group number are captured before the copy, so the same
                    ' list row can be rewritten afterward.
                    Dim Pos As Integer = Me.lstSceneGroup.SelectedIndex
                    Dim SceneGroupNo As Integer = Me.lstSceneGroup.SceneGroupNo
                    ' A nonzero result is treated as failure. The row below is still refreshed, so
                    ' it shows the target's title as it now stands.
                    If CopySceneGroup(Me.CopySceneGroupNo, SceneGroupNo) <> 0 Then
                        Dim msg2 As String
                        Dim Title2 As String = GetText("MaintenanceScenegroupTitle")
                        msg2 = GetText("MaintenanceSaveError1") + vbCrLf + GetText("MaintenanceSaveError2")
                        ShowMsg(Title2, msg2, ConfirmForm.BUTTON_TYPE.OK, False)
                    End If
                    ' Each row reads "number.title"; for example, group 3 titled Inspect becomes
                    ' "3.Inspect".
                    Me.lstSceneGroup.Items(Pos) = String.Format("{0}.{1}", SceneGroupNo, GetSceneGroupTitle(SceneGroupNo))
                End If
            Else
                Dim msg As String
                Dim Title As String = GetText("MaintenanceScenegroupTitle")
                msg = GetText("MaintenanceSaveError3")
                ShowMsg(Title, msg, ConfirmForm.BUTTON_TYPE.OK, False)
            End If
        Catch ex As OutOfMemoryException
            FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex)
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Try
            Dim Title As String = GetText("MaintenanceClearTitle")
            Dim StrA As String = GetText("MaintenanceClearConfirm1")
            Dim StrB As String = GetText("MaintenanceClearConfirm2")
            Dim SceneGroupTitlePaste As String = GetSceneGroupTitle(Me.lstSceneGroup.SceneGroupNo)
            If SceneGroupTitlePaste.Length > 31 Then
                SceneGroupTitlePaste = SceneGroupTitlePaste.Substring(0, 31) + "..."
            End If
            Dim msg As String = String.Format("{0} '{1}' {2}", StrA, SceneGroupTitlePaste, StrB)

            If ShowMsg(Title, msg, ConfirmForm.BUTTON_TYPE.YES_NO, False) = Windows.Forms.DialogResult.Yes Then
                Dim Pos As Integer = Me.lstSceneGroup.SelectedIndex
                Dim SceneGroupNo As Integer = Me.lstSceneGroup.SceneGroupNo
                If ClearSceneGroup(SceneGroupNo) <> 0 Then
                    Dim msg2 As String
                    Dim Title2 As String = GetText("MaintenanceScenegroupTitle")
                    msg2 = GetText("MaintenanceClearError1")
                    ShowMsg(Title2, msg2, ConfirmForm.BUTTON_TYPE.OK, False)
                End If
                Me.lstSceneGroup.Items(Pos) = String.Format("{0}.{1}", SceneGroupNo, GetSceneGroupTitle(SceneGroupNo))
                ' Resets the copy state after a clear. This disables Paste even if a different
                ' group was the one copied.
                Me.CopySceneGroupNo = -1
            End If
        Catch ex As Exception
            Dim Title As String = GetText("ErrorTitle")
            Dim msg As String = GetText("ErrorMemory1") + vbCrLf + GetText("ErrorMemory2")
            ShowMsg(Title, msg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    Friend Sub SetupMenuLabel()
        ' Must run before any GetText call in this form.
        Call OpenTextData("FZ-PanDA")
        Me.Text = GetText("MaintenanceScenegroupTitle")
        Me.btnCopy.Text = GetText("MaintenanceCopy")
        Me.btnPaste.Text = GetText("MaintenancePaste")
        Me.btnClear.Text = GetText("MaintenanceClear")
        Me.btnClose.Text = GetText("MenuClose")
    End Sub
End Class
