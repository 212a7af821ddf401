''' <summary>
''' Shows a logout dialog whose title comes from the "FZ-PanDA" text data. The constructor opens
''' that data, and the form keeps it open for its whole life until FormClosed closes it.
''' </summary>
Public Class UserLogoutForm

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub UserLogoutForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

    Private Sub UserLogoutForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        Catch exOutofMemory As OutOfMemoryException
            '共通関数クラス
            Dim Span As OutOfMemoryException = exOutofMemory
            Try
                'オーバーフロー処理
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(Span, True)

                'メモリーオーバーフロー・ファインダーを終了する
                Me.Close()

            Catch ex As Exception

            End Try
        End Try
    End Sub

    ''' <summary>
    ''' OpenTextData must run before GetText, since the title is read from the opened data.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        OpenTextData("FZ-PanDA")

        Me.Text = GetText("LogoutTitle")
    End Sub

End Class
