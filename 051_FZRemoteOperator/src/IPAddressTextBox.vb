''' <summary>
''' A text box for an IPv4 address: it takes digits and dots only; IpAddress is the address typed,
''' or "" while the text is no complete address (four numbers 0-255).
''' </summary>
Public Class IPAddressTextBox
    Inherits TextBox

    Public Sub New()
        MaxLength = 15
    End Sub

    Public Property IpAddress() As String
        Get
            Dim parts() As String = Text.Trim().Split("."c)
            Dim number As Integer
            If parts.Length <> 4 OrElse Not parts.All(Function(p) p.Length > 0 AndAlso Integer.TryParse(p, number) AndAlso number <= 255) Then
                Return ""
            End If
            Return String.Join(".", parts.Select(Function(p) Integer.Parse(p).ToString()))
        End Get
        Set(ByVal value As String)
            Text = value
        End Set
    End Property

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        If Not (Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "."c OrElse Char.IsControl(e.KeyChar)) Then e.Handled = True
        MyBase.OnKeyPress(e)
    End Sub

End Class
