''' <summary>
''' The confirmation shown at the start of the line maintenance: what the tool does and that the
''' controller is restarted afterwards. OK goes on; Cancel closes the tool.
''' </summary>
Public Class StartUpComfirmForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    Protected WithEvents lblMessage As New Label With {.Name = "lblMessage", .Location = New Point(16, 16), .Size = New Size(440, 120)}
    Protected WithEvents btnOK As New Button With {.Name = "btnOK", .Location = New Point(256, 148), .Size = New Size(96, 32), .DialogResult = DialogResult.OK}
    Protected WithEvents btnCancel As New Button With {.Name = "btnCancel", .Location = New Point(360, 148), .Size = New Size(96, 32), .DialogResult = DialogResult.Cancel}
    Protected MessageKey As String = "StartUpMessage"

    Public Sub New()
        Me.ClientSize = New Size(472, 196)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Controls.AddRange(New Control() {lblMessage, btnOK, btnCancel})
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
    End Sub

    Private Sub StartUpComfirmForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        OpenTextData("FZ-LineMaintenance")
        Me.Text = GetText("Title")
        lblMessage.Text = GetText(MessageKey).Replace("{crlf}", vbCrLf)
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
    End Sub
End Class

''' <summary>
''' The warning shown when the memory holds no copy of the settings: the changes are made at once on
''' the controller (live mode). OK goes on in live mode; Cancel closes the tool.
''' </summary>
Public Class MemoryCheckForm
    Inherits StartUpComfirmForm

    Public Sub New()
        MessageKey = "MemoryCheckMessage"
    End Sub
End Class
