''' <summary>
''' イメージウィンドウ設定画面
''' </summary>
Public Class ImageWindowLayoutSetting
    ''' <summary>
    ''' Must be assigned before the form is shown: Load reads the five layout settings from this
    ''' window, and OK writes them back to it.
    ''' </summary>
    Public _owner As ImageContainerWindow ' 親フォーム

    ''' <summary>
    ''' Closing releases the text data opened in Load, whether the form closes through OK, Cancel or
    ''' the out-of-memory path.
    ''' </summary>
    Private Sub ImageWindowLayoutSetting_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        'テキストデータをクローズする
        Call CloseTextData()
    End Sub

    Private Sub ImageWindowLayoutSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A fixed single border stops the user resizing the dialog.
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

            Dim previous_filename As String = "" 'ファイル名の記憶エリア

            'テキストデータのオープン
            Call OpenTextData("FZ-PanDA")

            '画面上にテキストを埋め込む
            GroupPanel1.TitleText = GetText("ImageWindowResizeOption") 'サイズ変更オプション
            GroupPanel2.TitleText = GetText("LayoutPosition") '位置合わせ
            chkSnapToGrid.Text = GetText("LayoutSnapToGrid") 'グリッド線に合わせる
            lblGridSize.Text = GetText("LayoutGridSize") 'グリッド間隔
            chkFixedSize.Text = GetText("ImageWindowFixAspect") '縦横比を固定する
            lblSizeWidth.Text = GetText("ImageWindowFixWidth") '横
            lblSizeHeight.Text = GetText("ImageWindowFixHeight") '縦

            btnOK.Text = GetText("MenuOK") 'OK
            btnCancel.Text = GetText("MenuCancel") 'キャンセル

            '設定値のトレース
            chkSnapToGrid.Checked = _owner.SnapToGrid
            ' The owner's values must lie within each control's Minimum and Maximum, or assigning
            ' Value throws, and only OutOfMemoryException is caught here.
            numGridSize.Value = _owner.GridSize
            chkFixedSize.Checked = _owner.FixedSize
            numHorizontal.Value = _owner.HorizontalSize
            numVertical.Value = _owner.VerticalSize

            ' Enabled states are set explicitly because CheckedChanged fires only when Checked
            ' actually changes, so loading an unchanged value would leave them out of sync.
            numGridSize.Enabled = _owner.SnapToGrid
            numHorizontal.Enabled = _owner.FixedSize
            numVertical.Enabled = _owner.FixedSize

        Catch ex As OutOfMemoryException
            ' On out of memory the error is reported and the dialog closed, and any further
            ' failure during that is ignored.
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch ex2 As Exception
            End Try
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'イメージウィンドウレイアウト設定画面を閉じる
        Close()
    End Sub

    ''' <summary>
    ''' The owner's settings change only here, so Cancel or closing the window leaves them
    ''' untouched.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '設定値のセット
        _owner.SnapToGrid = chkSnapToGrid.Checked
        _owner.GridSize = CInt(numGridSize.Value)
        _owner.FixedSize = chkFixedSize.Checked
        _owner.HorizontalSize = CInt(numHorizontal.Value)
        _owner.VerticalSize = CInt(numVertical.Value)

        '親ウィンドウの再描画
        _owner.Invalidate()

        'イメージウィンドウレイアウト設定画面を閉じる
        Close()
    End Sub

    ''' <summary>
    ''' The grid size can be edited only while snapping is on.
    ''' </summary>
    Private Sub chkSnapToGrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSnapToGrid.CheckedChanged
        '有効・無効の設定
        numGridSize.Enabled = chkSnapToGrid.Checked
    End Sub

    ''' <summary>
    ''' Width and height can be edited only while the fixed size option is on.
    ''' </summary>
    Private Sub chkFixedSize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFixedSize.CheckedChanged
        numHorizontal.Enabled = chkFixedSize.Checked
        numVertical.Enabled = chkFixedSize.Checked
    End Sub
End Class
