''' <summary>
''' The edit dialog of a data entry of the parallel output: the expression whose value is put out on
''' the 16 bits, and its title. OK without an expression is refused ("ErrorNoneSelect").
''' </summary>
Public Class OutputDataEditForm
    Inherits FZ_FormBase.FZ_FormBase

    ''' <summary>
    ''' The trimmed text of this box is the expression; OK is refused while it is empty or
    ''' whitespace only.
    ''' </summary>
    Private txtDataValue As New TextBox()
    Private txtTitle As New TextBox()
    Private lblDataValue As New Label()
    Private lblTitle As New Label()
    Private WithEvents btnOK As New Button()
    Private WithEvents btnCancel As New Button()

    ''' <summary>
    ''' Must be set before the form is shown, since Load reads its DataValue and Title and OK writes
    ''' the edits back into this same object.
    ''' </summary>
    Public Property OutputData As OutputParallelData
    Public Property DataTypeMessageMap As Dictionary(Of Integer, String)

    ''' <summary>
    ''' Lays out the expression label and box on the left, the title label and box on the right, and
    ''' OK and Cancel at the bottom right.
    ''' </summary>
    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(560, 110)
        lblDataValue.SetBounds(10, 10, 300, 20)
        txtDataValue.SetBounds(10, 32, 300, 21)
        txtDataValue.Name = "txtDataValue"
        lblTitle.SetBounds(320, 10, 230, 20)
        txtTitle.SetBounds(320, 32, 230, 21)
        txtTitle.Name = "txtTitle"
        btnOK.SetBounds(384, 66, 80, 34)
        btnOK.Name = "btnOK"
        btnCancel.SetBounds(470, 66, 80, 34)
        btnCancel.Name = "btnCancel"
        Me.Controls.AddRange(New Control() {lblDataValue, txtDataValue, lblTitle, txtTitle, btnOK, btnCancel})
    End Sub

    Private Sub OutputDataEditForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Text = MessageManager.GetText("OutputDataEditFormTitle")
        lblDataValue.Text = MessageManager.GetText("ListColumnDataValue")
        lblTitle.Text = MessageManager.GetText("ListColumnTitle")
        btnOK.Text = MessageManager.GetText("OK")
        btnCancel.Text = MessageManager.GetText("Cancel")
        ' A Nothing OutputData would throw here, as noted for the property.
        txtDataValue.Text = OutputData.DataValue
        txtTitle.Text = OutputData.Title
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' The label's caption is put into the error text, and the dialog stays open for another
        ' try.
        If txtDataValue.Text.Trim().Length = 0 Then
            FZ_CustomControl.MessageDialog.Show(Me, String.Format(MessageManager.GetText("ErrorNoneSelect"), lblDataValue.Text), True)
            Return
        End If
        ' Passes the OutputData type whatever type the entry had before, with both texts trimmed.
        OutputData.UpdateOutputData(OutputDataSupport2.OutputData.DataTypes.OutputData, txtDataValue.Text.Trim(), txtTitle.Text.Trim())
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without touching OutputData, so the caller's entry keeps its old values.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
