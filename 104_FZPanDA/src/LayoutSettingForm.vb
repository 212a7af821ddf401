''' <summary>
''' Edits the owner window's grid snapping and grid size, writing each change straight to MainWindow
''' and repainting its layout panel at once, so no apply step exists. Load opens the FZ-PanDA text
''' data for GetText captions, and FormClosed closes it again.
''' </summary>
Public Class LayoutSettingForm
	''' <summary>
	''' Must be set before the form is shown, since Load and both change handlers dereference it.
	''' </summary>
	Public _owner As MainWindow
	Public layoutno As Integer
	Public loadError As Boolean = False

	Private Sub LayoutSettingForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
		'クローズ処理
		CloseTextData()
	End Sub

	Private Sub LayoutSettingForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

		Try
			'フォームの境界スタイルをサイズ変更不可にする
			Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle

			'ローカル変数
			Dim strMM As String = ""
			Dim strTitle As String = ""

			'データベースファイル読み込み
			OpenTextData("FZ-PanDA")

			'ボタン
			btnEnd.Text = GetText("MenuClose")

			'タイトル
			strTitle = GetText("Layout")

			'メニュー設定
			GroupPanel2.TitleText = GetText("LayoutPosition")

			'チェックボックス設定
			Me.chkSnapToGrid.Text = GetText("LayoutSnapToGrid")

			Me.lblGridSize.Text = GetText("LayoutGridSize")

			' Assigning Checked can raise CheckedChanged, which writes the same value back and
			' repaints the owner.
			chkSnapToGrid.Checked = _owner.SnapToGrid

			If _owner.SnapToGrid = True Then
				Me.numGridSize.Enabled = True
			Else
				Me.numGridSize.Enabled = False
			End If

			numGridSize.Value = _owner.GridSize

		Catch ex As OutOfMemoryException
			' The flag is set only on this path; other exceptions are not caught here.
			loadError = True
			FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
		End Try

	End Sub

	Private Sub btnEnd_Click(sender As Object, e As EventArgs) Handles btnEnd.Click
		'OKボタン処理
		Me.Close()
	End Sub

	Private Sub chkSnapToGrid_CheckedChanged(sender As Object, e As EventArgs) Handles chkSnapToGrid.CheckedChanged
		' The grid size box is usable only while snapping is on.
		_owner.SnapToGrid = chkSnapToGrid.Checked

		If _owner.SnapToGrid = True Then
			Me.numGridSize.Enabled = True
		Else
			Me.numGridSize.Enabled = False
		End If

		_owner.pnlLayout.Invalidate() 'MainWindowのpnlLayoutを再描画する

	End Sub

	Private Sub numGridSize_ValueChanged(sender As Object, e As EventArgs) Handles numGridSize.ValueChanged
		' CInt rounds a decimal value to the nearest integer, with halves going to the even one,
		' so 2.5 gives 2.
		_owner.GridSize = CInt(numGridSize.Value)
		_owner.pnlLayout.Invalidate() 'MainWindowのpnlLayoutを再描画する

	End Sub

End Class
