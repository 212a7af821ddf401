' Asks the user to confirm clearing a list box that the caller passes in, and clears every item in
' it only when OK is pressed; Cancel closes the form and leaves the list as it was. The
' constructor opens the "FZ-PanDA" text data and uses it to set the captions, and FormClosed
' closes that text data again.
Imports FZ_CustomControl
Public Class ErrorWindow_setting
    Inherits FZ_PanDAForm.FZ_PanDAForm

    Public clearflg As Boolean = False
    '行
    Public listbox As ListBox

    Public Sub New(ByRef List As ListBox)
        MyBase.New()
        listbox = List
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化で追加します。
        OpenTextData("FZ-PanDA")
        SetMessageText()
    End Sub

    Private Sub SetMessageText()
        btnOK.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")
        ' Each ";" in the stored message becomes a line break, so one text entry can span several
        ' label lines.
        lblMsg.Text = GetText("ErrorMessageClr").Replace(";", ControlChars.NewLine)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '履歴の削除
        listbox.Items.Clear()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub ErrorWindow_setting_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

    Private Sub ErrorWindow_setting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
