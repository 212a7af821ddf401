' A Windows Forms dialog that reports a failure to load the initial scene group and offers ways to
' recover. Load reads the configured initial scene group and scene numbers and fills the captions
' from text data. OK retries the switch to that group with the "SceneGroupSave" setting forced to
' "0", restores it, and maps the result code to a message. The other buttons launch an external
' save-destination tool or open a scene group switch dialog. Closing the form releases the text
' data it opened.
Imports System.IO

Public Class SceneGroupLoadErrorForm

    Private Const ScgDataSaveDestinationFileName As String = "ScgDataSaveDestination"
    ''' <summary>
    ''' Filled in Load from Configuration/initialSceneGroupNo (default 0). A negative value makes OK
    ''' skip the switch and take the -101 path.
    ''' </summary>
    Private SceneGroupNo As Integer = 0
    Private SceneNo As Integer = 0
    ''' <summary>
    ''' Set by the caller before the form is shown. When it is non-empty, Load copies it into
    ''' lblErrorClear; otherwise the designer text stays.
    ''' </summary>
    Public textErrorClear As String = String.Empty

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    Private Sub btnScgDataSaveDestination_Click(sender As Object, e As EventArgs) Handles btnScgDataSaveDestination.Click
        ' Starts ScgDataSaveDestination.exe from the CoreRA path with no arguments. It does not
        ' wait for the tool or react to its outcome.
        FZ_FormBase.FZ_FormBase.Execute(Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), "ScgDataSaveDestination.exe"), "")
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Try
            Dim result As Integer = 0
            Dim setValue As String = String.Empty
            Dim message As String = String.Empty
            Dim alertOnly As Boolean = False
            FZ_FormBase.FZ_FormBase.GetSystemData("Measure", "SceneGroupSave", setValue)
            FZ_FormBase.FZ_FormBase.SetSystemData("Measure", "SceneGroupSave", "0")
            If SceneGroupNo >= 0 Then
                result = FZ_PanDAForm.FZ_PanDAForm.ChangeSceneGroup(SceneGroupNo, SceneNo)
            Else
                result = -101
            End If
            FZ_FormBase.FZ_FormBase.SetSystemData("Measure", "SceneGroupSave", setValue)
            ' A result of 0 closes with OK and shows no message. For -102 or any other code, the
            ' message is shown and the form then closes with OK. For -101 under remote operation,
            ' it closes with Abort. For -101 otherwise, the message is shown but the form stays
            ' open so the user can choose another action. For example, initialSceneGroupNo = -1
            ' leads to -101.
            Select Case result
                Case 0
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Me.Close()
                    Exit Sub

                Case -101
                    If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then
                        message = GetText("SwitchGroupError6").Replace(";", ControlChars.CrLf)
                        Me.DialogResult = System.Windows.Forms.DialogResult.Abort
                        alertOnly = True
                    Else
                        message = GetText("SwitchGroupError1").Replace(";", ControlChars.CrLf)
                    End If

                Case -102
                    message = GetText("SwitchGroupError3").Replace(";", ControlChars.CrLf)
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    alertOnly = True

                Case Else
                    message = GetText("SwitchGroupError2").Replace(";", ControlChars.CrLf)
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    alertOnly = True
            End Select

            Dim caption As String = GetText("SwitchGroupTitle")
            Using dlgConfirm As New ConfirmForm(caption, ConfirmForm.BUTTON_TYPE.OK, False)
                dlgConfirm.Message = message
                MainWindow.FJ_ShowDialog(dlgConfirm)
            End Using

            If alertOnly Then Call Me.Close()
        Catch ex As OutOfMemoryException
            FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex)
        End Try
    End Sub

    Private Sub SceneGroupLoadErrorForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim textId As IntPtr = IntPtr.Zero
        Try

            SceneGroupNo = FZ_SharedClass.GetSystemDataInt("Configuration", "initialSceneGroupNo", 0)
            SceneNo = FZ_SharedClass.GetSystemDataInt("Configuration", "initialSceneNo", 0)
            ' This handle is used only for the button caption and is closed at once. Resetting it
            ' to zero stops the catch block from closing it a second time.
            textId = FZ_FormBase.FZ_FormBase.OpenTextData(ScgDataSaveDestinationFileName, 0)
            btnScgDataSaveDestination.Text = FZ_FormBase.FZ_FormBase.GetText(textId, "Title")
            FZ_FormBase.FZ_FormBase.CloseTextData(textId)
            textId = IntPtr.Zero
            ' The form's own text data stays open for GetText calls and is released in FormClosed.
            Me.OpenTextData("FZ-PanDA")
            lblErrorMessage.Text = GetText("Line") & FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo().ToString & ControlChars.CrLf & GetText("SwitchGroupError4").Replace(";", ControlChars.CrLf)
            lblSceneGroup.Text = GetText("InitialSceneGroup") & SceneGroupNo.ToString
            btnChangeSceneGroup.Text = GetText("InitialSceneGroupChange")
            Me.Text = GetText("ErrorTitle")
            If Not String.IsNullOrEmpty(Me.textErrorClear) Then
                lblErrorClear.Text = Me.textErrorClear
            End If
        Catch ex As OutOfMemoryException
            Try
                ' Only a handle that is still open is closed, and then the form closes. A failure
                ' during this cleanup is swallowed.
                If textId <> IntPtr.Zero Then
                    FZ_FormBase.FZ_FormBase.CloseTextData(textId)
                    textId = IntPtr.Zero
                End If
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch ex2 As Exception
            End Try
        End Try
    End Sub

    Private Sub SceneGroupLoadErrorForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CloseTextData()
    End Sub

    Private Sub btnChangeSceneGroup_Click(sender As Object, e As EventArgs) Handles btnChangeSceneGroup.Click
        Using dlg As New SceneGroupSwitchForm
            ' SceneGroupSaveSetting is turned off. A successful switch there (OK) also closes this
            ' error form.
            dlg.SceneGroupSaveSetting = False
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Call Me.Close()
            End If
            dlg.Dispose()
        End Using
    End Sub
End Class
