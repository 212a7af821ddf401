''' <summary>
''' Asks the user to confirm a system restart. On load, SetupMenuLabel opens the text data and fills
''' the captions, and FormClosed releases that data. OK calls SystemReset and then closes the form,
''' while Cancel only closes it.
''' </summary>
Public Class RestartForm

    Private Sub RestartForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

            Call SetupMenuLabel()
        Catch exOutOfMemory As OutOfMemoryException
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(exOutOfMemory, True)

                ' After an out-of-memory report the form closes, and any further exception is
                ' ignored.
                Call Close()
            Catch ex As Exception

            End Try
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Close is reached only if SystemReset returns.
        Call SystemReset()
        Call Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Call Me.Close()

    End Sub

    Private Sub RestartForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call CloseTextData()
    End Sub

    Friend Sub SetupMenuLabel()

        Call OpenTextData("FZ-PanDA")

        Me.Text = GetText("RestartTitle")
        ' Joins three text entries with CR+LF so the label shows them on separate lines.
        lblExplain.Text = GetText("RestartExplain1") & Chr(13) & Chr(10) & GetText("RestartExplain2") & Chr(13) & Chr(10) & GetText("RestartExplain3")
        btnOK.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")

    End Sub
End Class
