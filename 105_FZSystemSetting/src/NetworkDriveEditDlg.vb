' Provides a modal dialog for editing one network share entry, with four properties that read and
' write the share name, folder, user name and password text boxes. The constructor opens the text
' data that Load uses to localize the labels, captions and error message. Load also disables the
' share name box. OK refuses any field that contains a slash and keeps the dialog open; otherwise
' it closes with DialogResult.OK.
Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl.SharedClass

Public Class NetworkDriveEditDlg
    Inherits FZ_PanDAForm.FZ_PanDAForm

    Public Property ShareName() As String
        Get
            Return txtShareName.TextString
        End Get
        Set(ByVal value As String)
            txtShareName.TextString = value
        End Set
    End Property
    Public Property ShareFolder() As String
        Get
            Return txtShareFolder.TextString
        End Get
        Set(ByVal value As String)
            txtShareFolder.TextString = value
        End Set
    End Property
    Public Property UserName() As String
        Get
            Return txtUserName.TextString
        End Get
        Set(ByVal value As String)
            txtUserName.TextString = value
        End Set
    End Property
    Public Property Password() As String
        Get
            Return txtPassword.TextString
        End Get
        Set(ByVal value As String)
            txtPassword.TextString = value
        End Set
    End Property

    ''' <summary>
    ''' Localized in Load, and shown by OK when any field contains a slash.
    ''' </summary>
    Private errmessage As String
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' スラッシュが含まれていたらNG
        Dim flag As Boolean = True
        ' For example, a folder of "a/b" gives IndexOf 1, so flag becomes False.
        If Me.txtShareName.TextString.IndexOf("/") >= 0 Then flag = False
        If Me.txtShareFolder.TextString.IndexOf("/") >= 0 Then flag = False
        If Me.txtUserName.TextString.IndexOf("/") >= 0 Then flag = False
        If Me.txtPassword.TextString.IndexOf("/") >= 0 Then flag = False
        If flag = False Then
            FZ_CustomControl.MessageDialog.Show(Me.errmessage, Me.Text, MessageBoxButtons.OK)
            Return
        End If
        ' Reached only when no field contains a slash.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel closes without checking the fields.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub NetworkDriveEditDlg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The share name is shown but cannot be edited, though its property can still be set
            ' from code.
            Me.txtShareName.Enabled = False

            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Me.Text = GetText("NetworkDriveSettingTitle")

            Me.lblShareName.Text = GetText("NetworkDriveSettingName")
            Me.lblShareFolder.Text = GetText("NetworkDriveSettingFolder2")
            Me.lblUserName.Text = GetText("NetworkDriveSettingUser")
            Me.lblPassword.Text = GetText("NetworkDriveSettingPassword")

            Me.btnOK.Text = GetText("MenuOK")
            Me.btnCancel.Text = GetText("MenuCancel")
            Me.errmessage = GetText("NetworkDriveSettingErr1")


            Me.txtShareName.Caption = Me.lblShareName.Text
            ' Unlike the other boxes, the folder box does not reuse its label text and uses its
            ' own text key.
            Me.txtShareFolder.Caption = GetText("NetworkDriveSettingFolder")
            Me.txtUserName.Caption = Me.lblUserName.Text
            Me.txtPassword.Caption = Me.lblPassword.Text

        Catch ex As OutOfMemoryException
            Try
                ' メモリ例外
                ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch ex2 As Exception
            End Try
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        ' This must run before Load, because Load reads its labels through GetText.
        OpenTextData("LORLANIA-SystemSetting")
    End Sub
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the text data opened in the constructor.
        Call CloseTextData()
    End Sub
End Class
