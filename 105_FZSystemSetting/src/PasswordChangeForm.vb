''' <summary>
''' Dialog for changing a stored password: the typed old password is checked against the value under
''' "PanDA"/"passwordStringTemp", and on a match a salted hash of the new password replaces it under
''' the same key. The constructor opens text data, which FormClosed closes again, and Load fills
''' every caption through GetText. The stored value may be plain text or "salt:hash" in Base64, and
''' PasswordCheck accepts both forms.
''' </summary>
Public Class PasswordChangeForm

    Private Sub PasswordChangeForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

            'メニュー,ラベル等の設定
            Call SetupMenuLabel()
        Catch ex As OutOfMemoryException
            Try
                ' Out-of-memory is passed to the shared handler and the form closes; any failure
                ' while doing so is swallowed.
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch e3 As Exception

            End Try
        Catch ex As Exception
            'メモリー不足以外の例外
            SharedClass.ShowMsg( _
            GetText("ErrorTitle"), _
            (GetText("ErrorMemory1") & vbCrLf & GetText("ErrorMemory2")), _
            ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim passwordCheckOK As Boolean    'パスワードチェック結果
        passwordCheckOK = PasswordCheck()    'パスワードチェック
        If passwordCheckOK Then
            'パスワードOK
            SharedClass.ShowMsg(GetText("PasswordChangeTitle"), GetText("PasswordChangeOK"), ConfirmForm.BUTTON_TYPE.OK, False)
            ' The OK result is set before saving and closing, so the caller sees OK once Close
            ' runs.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            SavePasswordChangeData()    '新しいパスワードの保存
            Me.Close()
        Else
            'パスワードNG
            SharedClass.ShowMsg(GetText("PasswordChangeTitle"), GetText("PasswordChangeNG"), ConfirmForm.BUTTON_TYPE.OK, False)
            ' None leaves the dialog open so the user can try again.
            Me.DialogResult = Windows.Forms.DialogResult.None
        End If
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


    'テキストのセット
    Friend Sub SetupMenuLabel()
        'Set Text
        Me.Text = GetText("PasswordChangeTitle")
        lblOldPassword.Text = GetText("PasswordOldPassword")
        lblNewPassword.Text = GetText("PasswordNewPassword")
        skbOldPassword.Caption = GetText("PasswordInput")
        skbNewPassword.Caption = GetText("PasswordInput")
        btnOK.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")
    End Sub

    Friend Sub SavePasswordChangeData()
        '新パスワードの保存(ソルト:ハッシュ)
        Dim salt(15) As Byte
        ' A fresh 16-byte random salt per save gives different stored strings for the same
        ' password.
        Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider
            rng.GetBytes(salt)
        End Using
        Call SetSystemData("PanDA", "passwordStringTemp", PasswordHash(skbNewPassword.TextString(), salt))
    End Sub

    'パスワードのソルト付きハッシュ(ソルト:ハッシュ、Base64)
    Private Shared Function PasswordHash(ByVal password As String, ByVal salt As Byte()) As String
        Using kdf As New System.Security.Cryptography.Rfc2898DeriveBytes(password, salt, 10000)
            ' PBKDF2 with 10000 iterations; a 16-byte salt becomes 24 Base64 characters, then ":",
            ' then 44 characters for the 32 derived bytes.
            Return Convert.ToBase64String(salt) & ":" & Convert.ToBase64String(kdf.GetBytes(32))
        End Using
    End Function


    Friend Function PasswordCheck() As Boolean
        Dim oldPasswordNoLimit As String
        Dim newPasswordNoLimit As String
        oldPasswordNoLimit = ""
        newPasswordNoLimit = ""
        '前回のパスワード(limiｔ無し）を取得
        Call GetSystemData("PanDA", "passwordStringTemp", oldPasswordNoLimit)
        newPasswordNoLimit = skbOldPassword.TextString()     '入力された旧パスワード
        'ハッシュで保存されていれば、入力も同じソルトでハッシュ化して比べる
        Dim saved() As String = oldPasswordNoLimit.Split(":"c)
        ' Only a two-part value whose first part has the 24 characters of a 16-byte salt counts as
        ' hashed; rehashing the input with that salt reproduces the stored string exactly when the
        ' password matches, otherwise the plain texts are compared.
        If saved.Length = 2 AndAlso saved(0).Length = 24 Then newPasswordNoLimit = PasswordHash(newPasswordNoLimit, Convert.FromBase64String(saved(0)))

        If String.Compare(oldPasswordNoLimit, newPasswordNoLimit) = 0 Then
            Return True
        Else
            Return False
        End If

    End Function


    Public Sub New()
        InitializeComponent()
        ' Opened here and closed in Form_FormClosed, so the text data stays open for the form's
        ' lifetime.
        OpenTextData("LORLANIA-SystemSetting")
    End Sub
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub
End Class
