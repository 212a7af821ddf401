''' <summary>
''' Edits the operator, supervisor and administrator passwords of the system settings. LoadSetting
''' reads the three values from the "PanDA" section into the fields and copies them into the three
''' soft keyboard controls. The user can change a value in the control itself, or through a modal
''' PasswordInputForm opened by the matching button; either way, ValueChanged flags the page as
''' changed. SaveSetting writes back only the values that differ from the ones loaded, then calls
''' the base SaveSetting. The text resource opened in the constructor must stay open while any
''' GetText call runs, and it is closed when the form closes.
''' </summary>
Public Class PasswordSettingForm
    Inherits FZ_SysSetFormBase

    ''' <summary>
    ''' Each of these three fields holds the value last loaded from the settings.
    ''' SavePasswordSettingData compares against it to decide whether to write, so a load must come
    ''' before a save.
    ''' </summary>
    Dim passwordOperator As String = ""
    Dim passwordSupervisor As String = ""
    Dim passwordAdministrator As String = ""

    Public Sub New()
        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' ページ名称を設定
        mustRestart = False
        ' This must come before the GetText call below, because the page name is looked up in this
        ' resource.
        OpenTextData("LORLANIA-SystemSetting")
        _pageName = GetText("PasswordSettingTitle")
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

    Protected Overrides Sub InitializeSetting()
    End Sub

    Protected Overrides Sub LoadSetting()
        Try

            ' メニュー名称を設定
            SetupMenuLabel()

            ' 初期値を読込み、設定値をファイルから読込み
            LoadPasswordSettingData()

        Catch ex As Exception
            ' If labelling or loading throws, this message is shown, and any labels or controls
            ' set before the failure keep their new values.
            SharedClass.ShowMsg(GetText("ErrorTitle"), GetText("ErrorMemory1") & vbCrLf & GetText("ErrorMemory2"), ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    Public Overrides Sub SaveSetting()
        ' The changed passwords are written before the base save runs.
        SavePasswordSettingData()
        MyBase.SaveSetting()
    End Sub

    Private Sub skbOperatorPassword_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles skbOperatorPassword.ValueChanged
        ' Every change in the control marks the page as modified, including changes made by
        ' InputPassword.
        SetChangeSetting()
    End Sub

    Private Sub skbSupervisorPassword_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles skbSupervisorPassword.ValueChanged
        SetChangeSetting()
    End Sub

    Private Sub skbAdministratorPassword_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles skbAdministratorPassword.ValueChanged
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' The control receives the dialog's password only when the dialog returns OK. Any other result
    ''' leaves its text unchanged.
    ''' </summary>
    Private Sub InputPassword(ByRef kbd As FZ_CustomControl.SoftKeyboard2, ByVal kind As String)
        Using dlgKeyboard As New PasswordInputForm
            With dlgKeyboard
                .Owner = Me
                .StartPosition = FormStartPosition.Manual
                .Location = FZ_CustomControl.ControlBase.SetCenterScreen(dlgKeyboard)
                .Text = Me.Text & " : " & kind
                ' The dialog starts with the control's current text, so it can be edited rather
                ' than retyped.
                .Password = kbd.TextString
                .ShowInTaskbar = False
                .MinimizeBox = False
                .MaximizeBox = False
                .ControlBox = False

                Select Case .ShowDialog()
                    Case Windows.Forms.DialogResult.OK
                        kbd.TextString = .Password
                End Select
            End With
        End Using
    End Sub

    Private Sub btnInputPasswordOpe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInputPasswordOpe.Click
        Call InputPassword(skbOperatorPassword, lblOperatorPassword.Text)
    End Sub

    Private Sub btnInputPasswordSpv_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInputPasswordSpv.Click
        Call InputPassword(skbSupervisorPassword, lblSupervisorPassword.Text)
    End Sub

    Private Sub btnInputPasswordAdm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInputPasswordAdm.Click
        Call InputPassword(skbAdministratorPassword, lblAdministratorPassword.Text)
    End Sub

End Class

Partial Public Class PasswordSettingForm
    ' メニュー文字列を設定
    Friend Sub SetupMenuLabel()
        Me.Text = GetText("PasswordSettingTitle")

        ' 更新ボタン（Update）
        btnUpdate.Text = GetText("MenuUpdate")

        ' パスワード設定
        Me.lblPasswordSetting.Text = GetText("PasswordSettingTitle")
        ' Each caption is the title text plus a fixed role word. For example, a title of
        ' "Password" gives "Password Operator".
        Me.skbOperatorPassword.Caption = GetText("PasswordSettingTitle") & " Operator"
        Me.skbSupervisorPassword.Caption = GetText("PasswordSettingTitle") & " Supervisor"
        Me.skbAdministratorPassword.Caption = GetText("PasswordSettingTitle") & " Administrator"

    End Sub

    ' パスワード設定の初期値を読込み、設定値をファイルから読込み、設定項目を再設定する
    Friend Sub LoadPasswordSettingData()

        ' 設定値をファイルから読込み
        GetSystemData("PanDA", "passwordOperator", passwordOperator)
        ' All three values share the "PanDA" section and use the same keys that
        ' SavePasswordSettingData writes.
        GetSystemData("PanDA", "passwordSupervisor", passwordSupervisor)
        GetSystemData("PanDA", "passwordAdministrator", passwordAdministrator)

        ' パスワード情報再設定
        skbOperatorPassword.TextString = passwordOperator
        skbSupervisorPassword.TextString = passwordSupervisor
        skbAdministratorPassword.TextString = passwordAdministrator

    End Sub

    ' パスワード設定で、変更があった場合にファイルへ設定値を書き込む
    Friend Sub SavePasswordSettingData()

        ' Only values that differ are written. If only the supervisor text changed, just one
        ' SetSystemData call is made.
        If skbOperatorPassword.TextString <> passwordOperator Then
            SetSystemData("PanDA", "passwordOperator", skbOperatorPassword.TextString)
        End If
        If skbSupervisorPassword.TextString <> passwordSupervisor Then
            SetSystemData("PanDA", "passwordSupervisor", skbSupervisorPassword.TextString)
        End If
        If skbAdministratorPassword.TextString <> passwordAdministrator Then
            SetSystemData("PanDA", "passwordAdministrator", skbAdministratorPassword.TextString)
        End If

    End Sub

End Class
