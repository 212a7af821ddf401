' Plain progress window. NormalForm sets its title and Label1 text and shows it while sampling
' runs.
Partial Public Class Progress

    '---------------------------------------------------------------------------
    '   機能　：コンストラクタ
    '   備考　：
    '---------------------------------------------------------------------------
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

End Class
