''' <summary>
''' Lists the IDs of the IEEE1394 cameras connected (system data CameraConnect/ID0..ID3, where set)
''' and hands the one chosen to the camera page as SelectedID on OK.
''' </summary>
Public Class CameraSettingIEEE1394DetailForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    Friend WithEvents lstCameraID As New ListBox
    Friend WithEvents btnOK As New Button
    Friend WithEvents btnCancel As New Button

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(260, 200)
        lstCameraID.Name = "lstCameraID"
        lstCameraID.SetBounds(8, 8, 244, 140)
        btnOK.Name = "btnOK"
        btnOK.SetBounds(90, 160, 78, 30)
        btnCancel.Name = "btnCancel"
        btnCancel.SetBounds(174, 160, 78, 30)
        ' Cancel closes the modal dialog through its DialogResult alone, with no Click handler.
        btnCancel.DialogResult = DialogResult.Cancel
        Me.Controls.AddRange(New Control() {lstCameraID, btnOK, btnCancel})
        OpenTextData("FZ-SystemSetting")
        Me.Text = GetText("CameraIEEE1394List")
        btnOK.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")
        ' Slots ID0 to ID3 are read in order. A slot is listed only when GetSystemData returns 0
        ' and the ID is not empty, so list positions need not match slot numbers. For example, an
        ' empty ID0 and a set ID1 put ID1's value at item 0.
        For no As Integer = 0 To 3
            Dim id As String = ""
            If FZ_FormBase.FZ_FormBase.GetSystemData("CameraConnect", "ID" & no.ToString(), id) = 0 AndAlso id <> "" Then lstCameraID.Items.Add(id)
        Next
    End Sub

    ''' <summary>The camera ID chosen.</summary>
    Public ReadOnly Property SelectedID() As String
        Get
            Return CStr(lstCameraID.SelectedItem)
        End Get
    End Property

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' With nothing chosen, OK returns without a result and the dialog stays open. Otherwise
        ' setting DialogResult closes it, so SelectedID is read with an item chosen.
        If lstCameraID.SelectedIndex < 0 Then Return
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub CameraSettingIEEE1394DetailForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the text data opened in the constructor.
        CloseTextData()
    End Sub

End Class
