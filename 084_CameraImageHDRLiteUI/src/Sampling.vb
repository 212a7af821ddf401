''' <summary>The actual position of a sampled calibration point (positionX, positionY).</summary>
Partial Public Class Sampling

    Public Property positionX As Double
        Get
            Return stdActual.PositionX
        End Get
        Set(ByVal value As Double)
            stdActual.PositionX = value
        End Set
    End Property

    Public Property positionY As Double
        Get
            Return stdActual.PositionY
        End Get
        Set(ByVal value As Double)
            stdActual.PositionY = value
        End Set
    End Property

    ''' <summary>
    ''' Texts come from the owner's text table, so the form keeps its designer texts when it is
    ''' shown without a ProcItemForm owner.
    ''' </summary>
    Private Sub Sampling_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim owner As ProcItemForm.ProcItemForm = TryCast(Me.Owner, ProcItemForm.ProcItemForm)
        If owner Is Nothing Then Return
        Me.Text = owner.GetText("Sampling")
        grpActual.TitleText = owner.GetText("Actual")
        btnOK.Text = owner.GetText("OK")
        btnCancel.Text = owner.GetText("Cancel")
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' DialogResult is set before Close, so the caller sees OK whether or not the form was
        ' shown modally.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        ' As with OK, the result is Cancel even when the form is closed by Close alone.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
