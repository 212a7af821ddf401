''' <summary>
''' サンプリング座標設定: the real coordinates of a sampled point (positionX, positionY), entered
''' after a sampling; OK hands them to the caller, Cancel drops them.
''' </summary>
Public Class Sampling
    Inherits FZ_FormBase.FZ_FormBase

    Public positionX As Double
    Public positionY As Double

    Private WithEvents stdActual As New FZ_CustomControl.StandardSet With {.Name = "stdActual", .Location = New Point(12, 12), .DecimalDigits = 4, .MinX = -99999.9999, .MaxX = 99999.9999, .MinY = -99999.9999, .MaxY = 99999.9999}
    Private WithEvents btnOK As New Button With {.Name = "btnOK", .Location = New Point(12, 48), .Size = New Size(80, 28), .DialogResult = DialogResult.OK}
    Private WithEvents btnCancel As New Button With {.Name = "btnCancel", .Location = New Point(104, 48), .Size = New Size(80, 28), .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Me.Name = "Sampling"
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.ClientSize = New Size(200, 88)
        Me.Controls.AddRange(New Control() {stdActual, btnOK, btnCancel})
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
    End Sub

    Private Sub Sampling_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim form As NormalForm = TryCast(Owner, NormalForm)
        If form IsNot Nothing Then
            Me.Text = form.GetText("Actual")
            btnOK.Text = form.GetText("OK")
            btnCancel.Text = form.GetText("Cancel")
        End If
        stdActual.PositionX = positionX
        stdActual.PositionY = positionY
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        positionX = stdActual.PositionX
        positionY = stdActual.PositionY
    End Sub

End Class
