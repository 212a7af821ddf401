''' <summary>
''' Shows a close-confirmation dialog whose button and message texts come from the "FZ-PanDA" text
''' data. Loading fills the texts and prepares a save-error message for later. Save-and-close calls
''' FZ_PanDAForm.FZ_PanDAForm.SaveData and closes with OK only when it returns 0. On any other
''' result it shows the error and stays open. Close-without-saving also returns OK, and Cancel
''' returns Cancel, so the caller reads DialogResult to decide whether to quit.
''' </summary>
Public Class CloseConfirmForm

    Private Sub CloseConfirmForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ''------------------------------------------------------------
            '   テキストのセット処理
            ''------------------------------------------------------------
            SetText()

        Catch exOutofMemory As OutOfMemoryException
            '共通関数クラス
            Dim Span As OutOfMemoryException = exOutofMemory
            ' Any exception from the shared out-of-memory handler or from Close is swallowed, so
            ' Load never rethrows.
            Try
                'オーバーフロー処理
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(Span, True)

                'メモリーオーバーフロー・ファインダーを終了する
                Me.Close()

            Catch ex As Exception

            End Try
        End Try
    End Sub

    Private msgSaveError As String

    Private Sub SetText()
        '-----------------------------------------------------------------
        '   テキストファイルから該当する漢字コードを取得して、Controls.Text にセットする
        '-----------------------------------------------------------------
        ' テキストシステムのデーターを開く
        OpenTextData("FZ-PanDA")

        '各コントロールに取得した文字列をセットする
        Me.btnClose.Text = GetText("MenuNo")
        Me.btnSaveClose.Text = GetText("MenuYes")
        Me.btnCancel.Text = GetText("MenuCancel")
        Me.lblCloseMessage.Text = GetText("ExitApplication").Replace(";", vbCrLf)

        ' The four parts are joined before the Replace, so a semicolon in any part becomes a line
        ' break.
        msgSaveError = GetText("SaveDataErrorAccess4") & GetText("SaveDataErrorAccess5") & GetText("SaveDataErrorAccess6") & GetText("SaveDataErrorAccess7")
        msgSaveError = msgSaveError.Replace(";", vbCrLf)

        ' テキストシステムのデーターを閉じるコール
        CloseTextData()
    End Sub

    Private Sub btnSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveClose.Click
        ' A non-zero result keeps the dialog open, so the user can retry, close without saving, or
        ' cancel.
        If FZ_PanDAForm.FZ_PanDAForm.SaveData() = 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            FZ_CustomControl.MessageDialog.Show(msgSaveError, Me.Text, MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
