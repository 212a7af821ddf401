' Form that shows a string in TextBoxEx1 for editing; the source property reads and writes that
' text box's text directly.
Partial Class EditBox

    Public Sub New(ByVal text As String)
        ' この呼び出しは Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        TextBoxEx1.Text = text

    End Sub

    Public Property source() As String
        Get
            Return TextBoxEx1.Text
        End Get
        Set(ByVal value As String)
            TextBoxEx1.Text = value
        End Set
    End Property
End Class
