' Coordinate dialog that shows an image point and an actual point for editing and passes the
' result back to a NormalForm. The constructor takes the owning form, gets its captions through
' that form's GetText, and loads the start values and the point limits. OK copies the four edited
' values into the form's public gpoint and gActual fields. Cancel closes the dialog without
' touching them.
Partial Public Class PointSetting

    ''' <summary>
    ''' Holds the form passed to the constructor. It is used both for text lookup and for writing
    ''' values back on OK.
    ''' </summary>
    Private childForm As NormalForm
    '---------------------------------------------------------------------------
    '   機能　：コンストラクタ
    '   備考　：
    '---------------------------------------------------------------------------
    Public Sub New(ByRef form As NormalForm, _
                   ByVal pointX As Double, ByVal pointY As Double, _
                   ByVal ActualX As Double, ByVal ActualY As Double, _
                   ByVal MaxsizeX As Double, ByVal MaxsizeY As Double)

        MyBase.New()
        'この呼び出しは、デザイナで必要です。
        InitializeComponent()

        Try

            childForm = form
            Me.Text = form.GetText("CoordinateSet")
            btnCancel.Text = form.GetText("Cancel")
            btnOK.Text = form.GetText("OK")
            grpActual.TitleText = form.GetText("Actual")
            grpPoint.TitleText = form.GetText("Point")

            ' Only the point control gets upper bounds. The actual control receives positions
            ' only.
            stdPoint.MaxX = MaxsizeX
            stdPoint.MaxY = MaxsizeY
            stdPoint.PositionX = pointX
            stdPoint.PositionY = pointY
            stdActual.PositionX = ActualX
            stdActual.PositionY = ActualY

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        '---------------------------------------------------------------------------
        '   機能　：キャンセルボタンを押したとき
        '   備考　：
        '---------------------------------------------------------------------------
        DialogResult = Windows.Forms.DialogResult.Cancel
        ' Cancel leaves the owning form's gpoint and gActual fields unchanged.
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '---------------------------------------------------------------------------
        '   機能　：ＯＫボタンを押したとき
        '   備考　：
        '---------------------------------------------------------------------------
        DialogResult = Windows.Forms.DialogResult.OK

        Try
            ' DialogResult is set before these copies, so the caller sees OK even if a copy throws
            ' and the exception is swallowed.
            childForm.gpointX = stdPoint.PositionX
            childForm.gpointY = stdPoint.PositionY
            childForm.gActualX = stdActual.PositionX
            childForm.gActualY = stdActual.PositionY

        Catch ex As Exception
        End Try

        Me.Close()
    End Sub

    '---------------------------------------------------------------------------
    '   機能　：座標設定画面が出る時の処理
    '   備考　：
    '---------------------------------------------------------------------------
    Private Sub PointSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' If the border change runs out of memory, the shared handler reports the error and the
        ' dialog closes itself.
        Try

            'フォームサイズの固定
            Me.FormBorderStyle = FormBorderStyle.FixedSingle

        Catch moEx As OutOfMemoryException
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(moEx, True)
                'フォームを閉じる
                Me.Close()
            Catch ex As Exception
            End Try
        End Try

    End Sub

End Class
