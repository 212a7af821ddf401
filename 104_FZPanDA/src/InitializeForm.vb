''' <summary>
''' A dialog that asks the user to confirm a system initialization and, on OK, clears setting data
''' and resets the system through FZ_PanDAForm. Load fixes the border and fills its captions from
''' the "FZ-PanDA" text data. Closing the form by any path releases that text data in FormClosed.
''' </summary>
Public Class InitializeForm

    Private Sub InitializeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle ' 枠タイプ
            SetupMenuLabel()
        Catch ex As OutOfMemoryException
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch exx As Exception
            End Try
        End Try
    End Sub

    Private Sub btnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExecute.Click
        Dim title As String = GetText("InitializeTitle")
        Dim msg As String = GetText("InitializeConfirm1") & vbCrLf & GetText("InitializeConfirm2")

        ' Only an OK result initializes, while Cancel on the confirmation leaves this dialog open.
        If FZ_SharedClass.ShowMsg(title, msg, ConfirmForm.BUTTON_TYPE.OK_CANCEL, False) = Windows.Forms.DialogResult.OK Then
            ' システムを初期化
            FZ_PanDAForm.FZ_PanDAForm.ClearSettingData()
            FZ_PanDAForm.FZ_PanDAForm.SystemReset()
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub InitializeForm_FormClosed(ByVal sender As Object, ByVal e As Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

#Region "内部プロシージャ--------------------------------------------------------"
    Friend Sub SetupMenuLabel()
        ' Opened here and closed in FormClosed, so it stays open while the form is shown for the
        ' GetText calls in btnExecute_Click.
        OpenTextData("FZ-PanDA")
        Me.Text = GetText("InitializeTitle")
        lblExplain.Text = GetText("InitializeExplain1") & vbCrLf & GetText("InitializeExplain2")
        btnExecute.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")
    End Sub
#End Region

End Class
