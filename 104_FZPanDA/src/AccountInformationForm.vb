''' <summary>
''' Shows the account logged in; Logout closes with Result Logout (the caller logs out), Close
''' with Result None.
''' </summary>
Public Class AccountInformationForm

    Public Enum AccountInformationResult
        None = 0
        Logout = 1
    End Enum

    ''' <summary>
    ''' Stays None unless Logout is clicked; callers read Result after closing, since DialogResult
    ''' gives only OK or Cancel.
    ''' </summary>
    Private m_result As AccountInformationResult = AccountInformationResult.None

    Public ReadOnly Property Result() As AccountInformationResult
        Get
            Return m_result
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
        ' Opened here so the Load handler's GetText calls find their text; CloseTextData in
        ' FormClosed pairs with it.
        OpenTextData("FZ-PanDA")
    End Sub

    Private Sub AccountInformationForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim account As String = ""
        ' account is passed for GetUserLoginInfo to fill; the label shows the caption, a space,
        ' then that value.
        FZ_FormBase.FZ_FormBase.GetUserLoginInfo(account)
        Me.Text = GetText("AccountInformationTitle")
        lblAccount.Text = GetText("AccountInformationAccount") & " " & account
        btnLogout.Text = GetText("LogoutTitle")
        btnClose.Text = GetText("MenuClose")
    End Sub

    Private Sub btnLogout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLogout.Click
        m_result = AccountInformationResult.Logout
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        m_result = AccountInformationResult.None
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs however the form closes, by either button or any other close, so the text data opened
    ''' in the constructor is released.
    ''' </summary>
    Private Sub AccountInformationForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

End Class
