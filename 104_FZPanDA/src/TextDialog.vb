''' <summary>
''' Collects one line of text through a soft keyboard under a caller-supplied label. The caller sets
''' LabelText and TextData before showing the dialog and reads TextData back when the result is OK.
''' Loading localizes only the button captions.
''' </summary>
Public Class TextDialog

    Public Property LabelText() As String
        Get
            Return Label1.Text
        End Get
        Set(ByVal value As String)
            Label1.Text = value
        End Set
    End Property

    Public Property TextData() As String
        Get
            ' The entered text lives in the soft-keyboard control, so reading after close returns
            ' whatever the user last typed.
            Return SoftKeyboard21.TextString
        End Get
        Set(ByVal value As String)
            SoftKeyboard21.TextString = value
        End Set
    End Property

    Private Sub TextDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only OutOfMemoryException is caught; the dialog then reports it and closes, and errors
        ' raised while closing are ignored.
        Try
            Call SetupMenuLabel()

        Catch oex As OutOfMemoryException
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(oex, True)
                Me.Close()
            Catch ex As Exception
            End Try
        End Try
    End Sub

    Private Sub TextDialog_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.CloseTextData()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#Region "メニュー表記"
    ''' <summary>
    ''' メニュー表記設定
    ''' </summary>
    Friend Sub SetupMenuLabel()
        ' The text set must be open before the GetText calls below, and TextDialog_FormClosed
        ' releases it.
        Me.OpenTextData("FZ-PanDA")

        btnOK.Text = Me.GetText("MenuOK")
        btnCancel.Text = Me.GetText("MenuCancel")
    End Sub
#End Region

End Class
