' Shows a dialog that asks for a new password twice and accepts it only when both entries match.
' The constructor opens a text resource set, Load fills the captions and the mismatch message from
' it, and FormClosed closes it again. OK sets DialogResult only when the two boxes agree, and the
' caller reads the Password property afterwards.
Imports FZ_FormBase
Imports FZ_CustomControl

Partial Public Class PasswordInputForm

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.OpenTextData("LORLANIA-SystemSetting")

    End Sub

    Dim errormessage As String
    Private Sub PasswordInputForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
                            Handles MyBase.Load
        Try
            btnOK.Text = Me.GetText("MenuOK")
            btnCancel.Text = Me.GetText("MenuCancel")
            lblNewPassword.Text = Me.GetText("Password")
            lblConfirmPassword.Text = Me.GetText("PasswordConfirm")
            ' This message is shown by btnOK_Click on a mismatch; it stays Nothing if this block
            ' fails first.
            errormessage = Me.GetText("PasswordVerifyError")
        Catch ex As OutOfMemoryException
            ' The inner Try keeps a failure while reporting or closing from escaping the Load
            ' handler.
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch
            End Try
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' On a mismatch the dialog stays open and DialogResult is left unchanged, so the user can
        ' retype.
        If Not skbNewPassword.TextString = skbConfirmPassword.TextString Then
            Call MessageDialog.Show(errormessage, Me.Text)
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Public Property Password() As String
        Get
            Return skbNewPassword.TextString
        End Get
        Set(ByVal Value As String)
            ' The setter fills only the first box, so a preset value passes OK only after it is
            ' typed again in the confirm box.
            skbNewPassword.TextString = Value
        End Set
    End Property

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' This releases the text set opened in the constructor.
        Me.CloseTextData()
    End Sub
End Class
