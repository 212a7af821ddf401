''' <summary>
''' Lets the user switch operation logging on or off through the system setting
''' "OperationLog"/"enabled". The constructor opens the text data, reads the setting once and stores
''' the result in blnLogging. It then picks the message and button captions. The action button
''' writes the opposite value and closes the form, and FormClosed releases the text data.
''' </summary>
Public Class OperationLogForm

    Private blnLogging As Boolean

    Private Sub OperationLogForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with the OpenTextData call in the constructor.
        Call CloseTextData()
    End Sub

    Private Sub OperationLogForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        Catch exOutOfMemory As OutOfMemoryException
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(exOutOfMemory, True)

                Call Close()
            Catch ex As Exception

            End Try
        End Try
    End Sub

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        Call OpenTextData("FZ-PanDA")

        Text = GetText("MenuOperationLog")

        Dim strRecord As String = ""
        GetSystemData("OperationLog", "enabled", strRecord)

        ' A missing or empty value counts as stopped, as does "0". Any other value, not only "1",
        ' counts as running.
        If strRecord = "" OrElse strRecord = "0" Then
            blnLogging = False

            lblOperationLogMsg.Text = GetText("OperationLogStoppedMsg")
            btnAction.Text = GetText("OperationLogStart")
        Else
            blnLogging = True

            lblOperationLogMsg.Text = GetText("OperationLogRunningMsg")
            btnAction.Text = GetText("OperationLogStop")
        End If

    End Sub

    Private Sub btnAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAction.Click

        If blnLogging Then
            ' The form closes right after writing, so blnLogging never has to be refreshed.
            SetSystemData("OperationLog", "enabled", "0")
        Else
            SetSystemData("OperationLog", "enabled", "1")
        End If

        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub
End Class
