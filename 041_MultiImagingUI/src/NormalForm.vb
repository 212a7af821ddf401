Public Class NormalForm

    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            '初期処理
            InitControl()
            ' DataLoad runs after InitControl, so the 1 to 60 range is already set when the value
            ' is assigned. The stored milliseconds are integer-divided by 1000: 2500 ms shows as 2
            ' s, and OK writes back 2000.
            DataLoad()
        Catch ex As System.OutOfMemoryException
            '例外の確認
            Try
                ' Only OutOfMemoryException is caught here; any other exception from loading
                ' leaves this handler.
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                ' The application ends after the error is reported, and a failure while reporting
                ' is ignored.
                Application.Exit()
            Catch ex2 As System.Exception
            End Try
        End Try
    End Sub

    ''' <summary>
    ''確認ボタン処理
    '''</summary>
    '''<param name="sender">イベント発生元コントロールのクラスインスタンス</param>
    '''<param name="e">イベントのデータ</param>
    '''<remarks>
    '''</remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'データ保存処理
        DataSave()
        ' DataSave has already run, so the caller sees OK only after the values are written.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''キャンセルボタン処理
    '''</summary>
    '''<param name="sender">イベント発生元コントロールのクラスインスタンス</param>
    '''<param name="e">イベントのデータ</param>
    '''<remarks>
    '''</remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' DataSave is not called, so edits made in the dialog are not stored.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''画面初期処理を行うメソッド
    '''</summary>
    '''<remarks>
    '''</remarks>
    Private Sub InitControl()
        '[確認]
        btnOK.Text = GetText("OK")
        '[キャンセル]
        btnCancel.Text = GetText("Cancel")
        'モード
        grpMode.TitleText = GetText("grpMode")
        'マルチインプットモード
        rbMultiInputMode.Text = GetText("rbMultiInputMode")
        '非マルチインプットモード
        rbNonMultiInputMode.Text = GetText("rbNonMultiInputMode")
        'タイムアウト
        grpTimeout.TitleText = GetText("grpTimeout")
        'タイムアウト設定時間
        lblTimeoutTime.Text = GetText("lblTimeoutTime")
        '秒表示
        lblTimeoutTimeUnit.Text = GetText("lblTimeoutTimeUnit")
        'タイムアウト
        numTimeoutTime.DecimalDigits = 0
        numTimeoutTime.MinValue = 1
        ' With a 1 to 60 s range, a saved timeout is 1000 to 60000 ms.
        numTimeoutTime.MaxValue = 60
    End Sub

    ''' <summary>
    ''データ読み込み処理を行うメソッド
    '''</summary>
    '''<remarks>
    '''</remarks>
    Private Sub DataLoad()
        'タイムアウト
        numTimeoutTime.Value = UnitDataN("timeout") \ 1000
    End Sub

    ''' <summary>
    ''データ保存処理を行うメソッド
    '''</summary>
    '''<remarks>
    '''</remarks>
    Private Sub DataSave()
        'タイムアウト
        UnitDataN("timeout") = numTimeoutTime.Value * 1000
    End Sub

End Class
