' Shows a settings dialog for one unit's calculation expression. LoadSetting sets the text
' captions, records the unit number, then loads the stored "expression" item into CalcBox. Each
' CalculateChanged event writes CalcBox.CalculateStr back under the same key, and OK or Cancel
' ends the edit through EndEditOk or EndEditCancel. Panel3 draws a size grip in its bottom-right
' corner and is repainted on each resize so the grip follows that corner.
Imports FZ_FormBase
Public Class SettingForm
    Inherits ProcItemDialog.ProcItemSettingForm

#Region "クラス変数"

    ''' <summary>
    ''' ユニットナンバー
    ''' </summary>
    ''' <remarks></remarks>
    Dim unitNo As Integer

    ''' <summary>
    ''' Side length in pixels of the square grip area, so the grip covers the last 16 pixels of
    ''' Panel3 in each direction.
    ''' </summary>
    Private Const SIZEGRIP_SIZE As Integer = 16
    ''' <summary>
    ''' Created on the first paint that uses visual styles and reused on later paints.
    ''' </summary>
    Private _sizeGripRenderer As VisualStyles.VisualStyleRenderer = Nothing
#End Region
    ''' <summary>
    '''設定画面展開時のテキスト表示処理
    ''' </summary>
    ''' <param name="unitNo"></param>
    ''' <remarks></remarks>
    Public Overrides Sub LoadSetting(ByVal unitNo As Integer)
        Dim h As IntPtr

        '設定ファイルをオープンし、ハンドルを取得する
        h = OpenTextData("Select", 0)
        btnOK.Text = GetText(h, "OK")
        btnCancel.Text = GetText(h, "Cancel")
        lblExpression.Text = GetText(h, "lblExpression")
        ' Must come after the label caption is set, since CalcBox takes its caption from that
        ' label text.
        CalcBox.Caption = lblExpression.Text
        ' Stored before DataLoad runs, because DataLoad reads this field rather than the
        ' parameter.
        Me.unitNo = unitNo
        DataLoad()
    End Sub
    ''' <summary>
    ''' OKボクタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' 設定画面にある適用,キャンセルなどのボタンを押す場合に、必ずENDEDITOK と　EndEditCancel二つルーチーンを呼ばんないと、フローで保存されたデータは、EDBのデータに保存せず
        EndEditOk()
    End Sub
    ''' <summary>
    ''' キャンセルボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' 設定画面にある適用,キャンセルなどのボタンを押す場合に、必ずENDEDITOK と　EndEditCancel二つルーチーンを呼ばんないと、フローで保存されたデータは、EDBのデータに保存せず
        EndEditCancel()
    End Sub
    ''' <summary>データロード</summary>
    ''' <remarks></remarks>
    Private Sub DataLoad()
        ' Uses the key "expression", which must match the key written in CalcBox_CalculateChanged.
        GetUnitData(unitNo, "expression", CalcBox.CalculateStr)
    End Sub
    ''' <summary>
    ''' 計算式変更時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CalcBox_CalculateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcBox.CalculateChanged
        ' Runs on every change to the expression, under the same unit number and key that DataLoad
        ' reads.
        SetUnitData(unitNo, "expression", CalcBox.CalculateStr)
    End Sub
    ''' <summary>
    ''' サイズグリッップの描画処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Panel3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint
        Dim clientSize As Size = Panel3.ClientSize
        ' For a 200x100 client area, the rectangle starts at (184, 84) and is 16x16.
        Dim rect As New Rectangle(clientSize.Width - SIZEGRIP_SIZE, clientSize.Height - SIZEGRIP_SIZE, SIZEGRIP_SIZE, SIZEGRIP_SIZE)
        ' Falls back to the classic grip when visual styles are off or the current theme does not
        ' define the gripper element.
        If Application.RenderWithVisualStyles AndAlso VisualStyles.VisualStyleRenderer.IsElementDefined(VisualStyles.VisualStyleElement.Status.Gripper.Normal) Then
            If _sizeGripRenderer Is Nothing Then
                _sizeGripRenderer = New VisualStyles.VisualStyleRenderer(VisualStyles.VisualStyleElement.Status.Gripper.Normal)
            End If
            _sizeGripRenderer.DrawBackground(e.Graphics, rect)
        Else
            Windows.Forms.ControlPaint.DrawSizeGrip(e.Graphics, Me.BackColor, rect)
        End If
    End Sub
    ''' <summary>
    ''' サイズが変更された場合に再描画
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Panel3_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3.Resize
        ' Without this, Panel3 would repaint only newly exposed areas, leaving the grip drawn at
        ' its old corner.
        Panel3.Invalidate()
    End Sub
End Class
