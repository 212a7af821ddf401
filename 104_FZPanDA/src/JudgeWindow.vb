''' <summary>
''' Shows the overall judgement either as a large "OK"/"NG" label or as a judge window drawn by
''' FZ_PanDAForm into pnlJudge's handle. setJudge picks the mode from the layout's Layout_Type
''' setting and sizes the text from the window size. It is rerun on load, resize, becoming visible,
''' layout change, and option event 513 with parameter 0. In label mode, DrawJudgement updates the
''' label text. In panel mode, panel paints and measurement init call RefreshJudgeWindow.
''' </summary>
Public Class JudgeWindow

    Private Sub JudgeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        '判定バー設定
        setJudge()

    End Sub

    Private Sub JudgeForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        setJudge()

    End Sub

    Private Sub setJudge()

        'フォントサイズ計算
        Dim fntSize As Integer
        Dim bigJstr As Boolean = False


        Try
            ' If the layout settings cannot be read, setJudge returns and leaves the current
            ' display and font unchanged.
            Dim S As New LayoutSetting(ParentForm.GetLayoutNo)
            If S.GetLayoutDataInt("Layout_Type", 0) = -3 Then
                bigJstr = True
            End If
        Catch ex As Exception
            Exit Sub
        End Try


        If bigJstr Then
            ' Label mode: a 300×150 window gives Min(300, 225)/3 = 75, and 75 × 1.3 = 97.5, which
            ' CInt rounds to 98.
            fntSize = CInt(Math.Min(Me.Width, Me.Height * 1.5) / 3 * 1.3)
            lblJudgement.Font = New Font("MS UI Gothic", fntSize, FontStyle.Bold)
            lblJudgement.Visible = True
        Else
            ' Panel mode uses a larger factor: the same window gives 75 × 2.2 = 165. The vertical
            ' offset is CInt(-16.5) = -16.
            fntSize = CInt(Math.Min(Me.Width, Me.Height * 1.5) / 3 * 2.2)
            FZ_PanDAForm.FZ_PanDAForm.SetJudgeWindow(Me.pnlJudge.Handle, 0, CInt(-fntSize / 10), fntSize)
            lblJudgement.Visible = False
        End If

        DrawJudgement()

    End Sub

    Private Sub pnlJudge_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlJudge.Paint
        If Me.lblJudgement.Visible = False Then
            FZ_PanDAForm.FZ_PanDAForm.RefreshJudgeWindow()
        End If

    End Sub

    Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        MyBase.OnVisibleChanged(e)

        If Me.Visible Then

            setJudge()

        End If

    End Sub


    Public Overrides Sub LayoutChangeProc()

        setJudge()

    End Sub

    Public Sub DrawJudgement()

        If Not Me.lblJudgement.Visible Then
            Return
        End If

        ' 0 clears the text and keeps the previous colour, 1 shows cyan "OK", and any other value
        ' shows red "NG".
        Select Case FZ_FormBase.FZ_FormBase.GetTotalJudge()
            Case 0
                Me.lblJudgement.Text = ""
            Case 1
                Me.lblJudgement.Text = "OK"
                Me.lblJudgement.ForeColor = Color.Cyan
            Case Else
                Me.lblJudgement.Text = "NG"
                Me.lblJudgement.ForeColor = Color.Red
        End Select

        Me.lblJudgement.Refresh()


    End Sub


    ''' <summary>
    ''' オプション設定用イベントプロシージャ
    ''' </summary>
    Public Overrides Sub OptionEventProc(ByVal eventNo As Integer, ByVal parameter As Integer)
        MyBase.OptionEventProc(eventNo, parameter)

        If eventNo <> 513 Then
            Exit Sub
        End If

        ' Only parameter 0 falls through to rebuild the display; every other parameter returns
        ' here.
        Select Case parameter

            Case 0

            Case 1
                Exit Sub

            Case Else
                Exit Sub

        End Select

        setJudge()

        If Me.lblJudgement.Visible = False Then
            FZ_PanDAForm.FZ_PanDAForm.RefreshJudgeWindow()
        End If


    End Sub

    ''' <summary>
    ''' Measurement start redraws the panel-mode window when the label is hidden and refreshes the
    ''' label when it is shown.
    ''' </summary>
    Public Overrides Sub MeasureInitProc()

        If Me.lblJudgement.Visible = False Then
            FZ_PanDAForm.FZ_PanDAForm.RefreshJudgeWindow()
        End If

        DrawJudgement()

    End Sub

    Public Overrides Sub MeasureDispProc()

        DrawJudgement()

    End Sub

End Class
