''' <summary>
''' The edit dialog of one entry of the output string: its kind (from DataTypeMessageMap), value and
''' title. OK without a kind is refused ("ErrorNoneSelect"); otherwise the entry takes the input.
''' </summary>
Public Class OutputDataEditForm
    Inherits FZ_FormBase.FZ_FormBase

    ''' <summary>
    ''' Its items are ComboBoxData pairs, and the selected Value is the Integer number of a
    ''' DataTypes kind.
    ''' </summary>
    Private WithEvents cmbDataType As New ComboBox()
    Private txtDataValue As New TextBox()
    Private txtTitle As New TextBox()
    Private lblDataType As New Label()
    Private lblDataValue As New Label()
    Private lblTitle As New Label()
    Private WithEvents btnOK As New Button()
    Private WithEvents btnCancel As New Button()

    Public Property ParentProcItemForm As ProcItemForm.ProcItemForm
    ''' <summary>
    ''' This is the entry being edited. It must be set before Load, which reads it, and OK changes
    ''' it in place.
    ''' </summary>
    Public Property OutputData As OutputStringData
    ''' <summary>
    ''' Maps kind numbers to their shown names. It must be set before Load, which lists every key
    ''' except Blank.
    ''' </summary>
    Public Property DataTypeMessageMap As Dictionary(Of Integer, String)

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(620, 110)
        lblDataType.SetBounds(10, 10, 150, 20)
        cmbDataType.SetBounds(10, 32, 150, 21)
        cmbDataType.Name = "cmbDataType"
        ' With DropDownList no text can be typed, so the kind is either a listed item or nothing.
        cmbDataType.DropDownStyle = ComboBoxStyle.DropDownList
        lblDataValue.SetBounds(170, 10, 250, 20)
        txtDataValue.SetBounds(170, 32, 250, 21)
        txtDataValue.Name = "txtDataValue"
        lblTitle.SetBounds(430, 10, 180, 20)
        txtTitle.SetBounds(430, 32, 180, 21)
        txtTitle.Name = "txtTitle"
        btnOK.SetBounds(444, 66, 80, 34)
        btnOK.Name = "btnOK"
        btnCancel.SetBounds(530, 66, 80, 34)
        btnCancel.Name = "btnCancel"
        Me.Controls.AddRange(New Control() {lblDataType, cmbDataType, lblDataValue, txtDataValue, lblTitle, txtTitle, btnOK, btnCancel})
    End Sub

    Private Sub OutputDataEditForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Every caption comes from the OutputString text table through this one handle.
        Dim table As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("OutputString", 0)
        Me.Text = FZ_FormBase.FZ_FormBase.GetText(table, "OutputDataEditFormTitle")
        lblDataType.Text = FZ_FormBase.FZ_FormBase.GetText(table, "ListColumnDataType")
        lblDataValue.Text = FZ_FormBase.FZ_FormBase.GetText(table, "ListColumnDataValue")
        lblTitle.Text = FZ_FormBase.FZ_FormBase.GetText(table, "ListColumnTitle")
        btnOK.Text = FZ_FormBase.FZ_FormBase.GetText(table, "OK")
        btnCancel.Text = FZ_FormBase.FZ_FormBase.GetText(table, "Cancel")
        ' The blank row is no kind to choose.
        Dim items As New List(Of ComboBoxData)
        For Each item As KeyValuePair(Of Integer, String) In DataTypeMessageMap
            If item.Key <> OutputDataSupport2.OutputData.DataTypes.Blank Then items.Add(New ComboBoxData(item.Value, item.Key))
        Next
        cmbDataType.DataSource = items
        cmbDataType.DisplayMember = "Name"
        cmbDataType.ValueMember = "Value"
        ' A blank entry matches no item, so the dialog opens with nothing selected, and OK refuses
        ' it until a kind is picked.
        ComboBoxData.FindValueIndex(cmbDataType, OutputData.DataType, True)
        txtDataValue.Text = OutputData.DataValue
        txtTitle.Text = OutputData.Title
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        If cmbDataType.SelectedIndex < 0 Then
            Dim table As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("OutputString", 0)
            ' The kind label fills the message's placeholder, and returning leaves the dialog open
            ' with the input kept.
            FZ_CustomControl.MessageDialog.Show(Me, String.Format(FZ_FormBase.FZ_FormBase.GetText(table, "ErrorNoneSelect"), lblDataType.Text), True)
            Return
        End If
        ' SelectedValue holds the Integer key, and the value and title are trimmed. For example,
        ' kind String with value " abc " makes the changed text "STR,abc" through
        ' OutputStringData.
        OutputData.UpdateOutputData(CType(CInt(cmbDataType.SelectedValue), OutputDataSupport2.OutputData.DataTypes), txtDataValue.Text.Trim(), txtTitle.Text.Trim())
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        ' Nothing is written to OutputData, so the entry keeps its earlier values.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
