''' <summary>
''' Drives a settings dialog that shows a live or frozen camera image, a graph view, and the latest
''' count and average values read from unit data, overall and per R, G and B channel. On load, both
''' image views are bound to the same unit number, the input image format and size are recorded into
''' unit data, and either the colour or the monochrome judgement group is shown. The shared buttons
''' and image views are moved onto whichever tab page is selected, and the tab index sets
''' imgMain.subNo. Each main-image display update redraws the graph, whose own update handler
''' refreshes the result labels. OK sends the region figure to the unit before closing, while Cancel
''' closes without sending it.
''' </summary>
Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm
    ''---------------------------------------------------------------------
    '''	<summary>HelpFile</summary>
    ''---------------------------------------------------------------------
    Private Const HELPFILE As String = "msp_iris.html"

    '********************************************************************
    '''	<summary>フォームLoad時</summary>
    '''	<remarks>
    '''	</remarks>
    '''	<history>
    ''' </history>
    '********************************************************************
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim imaW As Integer
        Dim imaH As Integer

        imgMain.magnification = -1   '画面サイズにあうように倍率を自動設定

        ' Both views get the same unitNo, so the graph and the main image read the same unit's
        ' data.
        imgMain.unitNo = unitNo
        imgGraph.unitNo = unitNo

        ' The zoom control is tied to imgMain here and tied to it again after a zoom fit in the
        ' target handler.
        zoomMain.ImageWindow = imgMain

        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        btnHelp.Text = GetText("Help")
        tabParametor.Text = GetText("ParametorSetting")
        tabRegion.Text = GetText("RegionSetting")
        tabOutput.Text = GetText("OutputSetting")

        tsbNormal.TabControl = Me.tcNormal

        ' Caps how many regions the region figure editor accepts at MAXREGION.
        figRegion.FigureMax = MAXREGION

        '入力画像形式の取得画面表示
        set_UnitDataN("cameraColor", GetImageFormat(0))
        '入力画像形式の取得によりグループ切替え
        If Not GetImageFormat(0) = IMAGE_BITS.IMG_8BIT Then
            grpJudgeRGB.Visible = True
            grpJudgeMonochro.Visible = False
        Else
            grpJudgeRGB.Visible = False
            grpJudgeMonochro.Visible = True
        End If
        '入力切り出しサイズを取得
        If GetImageSize(0, imaW, imaH) = 0 Then
            set_UnitDataN("cameraWidth", imaW)
            set_UnitDataN("cameraHeight", imaH)
        Else
            ' If GetImageSize returns any nonzero status, 640 by 480 is stored instead, so
            ' cameraWidth and cameraHeight are always written.
            imaW = 640
            imaH = 480
            set_UnitDataN("cameraWidth", imaW)
            set_UnitDataN("cameraHeight", imaH)
        End If
        '画面スルー表示ON
        imgMain.throughDisp = True
        ' The label names the action the display toggle will perform next, so while the display is
        ' live it offers freezing.
        lblthrFreese.Text = GetText("lblthrThrough")      '[Push Freeze]

        ' The graph follows the main view's live or frozen state, and btnDispChange_Click keeps
        ' the two in step afterwards.
        imgGraph.throughDisp = imgMain.throughDisp

    End Sub

    '********************************************************************
    '''	<summary>OKボタンをクリックした</summary>
    '''	<remarks>パラメータを送信し画面を閉じる</remarks>
    '''	<history>
    ''' </history>
    '********************************************************************
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'モデルリセット
        modelReset()

        ' modelReset runs first, so the region figure is sent to the unit before the caller sees
        ' the OK result.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    '********************************************************************
    '''	<summary>Cancelボタンをクリックした</summary>
    '''	<remarks>画面を閉じる</remarks>
    '''	<history>
    ''' </history>
    '********************************************************************
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' modelReset is not called here, so closing with Cancel does not send the region figure to
        ' the unit.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    '********************************************************************
    '''	<summary>ヘルプボタンをクリックした</summary>
    '''	<remarks>ヘルプファイルを表示する</remarks>
    '''	<history>
    ''' </history>
    '********************************************************************
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        FZ_FormBase.FZ_FormBase.ShowHelp(HELPFILE)
    End Sub


    '********************************************************************
    '''	<summary>tabControlのタブが切り替わると</summary>
    '''	<param name="sender"> イベントの発生元</param>
    '''	<param name="e">	  イベント引数</param>
    '''	<remarks>コントロールの移動と
    '''	表示内容の切り替えを行う</remarks>
    '''	<history>
    ''' </history>
    '********************************************************************
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        ' SelectedIndex is -1 when no tab is selected, which skips the control moves and falls to
        ' Case Else.
        Dim intSelIndex As Integer = Me.tcNormal.SelectedIndex

        ' Adding a control to another page's Controls collection takes it off its previous page,
        ' so one set of buttons and image views follows the visible tab.
        If intSelIndex >= 0 Then
            '表示中のタブページを選択
            Me.tcNormal.TabPages(intSelIndex).Controls.Add(Me.btnOK)
            Me.tcNormal.TabPages(intSelIndex).Controls.Add(Me.btnCancel)
            Me.tcNormal.TabPages(intSelIndex).Controls.Add(Me.btnHelp)
            Me.tcNormal.TabPages(intSelIndex).Controls.Add(Me.imgMain)
            Me.tcNormal.TabPages(intSelIndex).Controls.Add(Me.zoomMain)
        End If
        ' Tab 0 sets subNo 2, tabs 1 and 2 set subNo 3, and any other index, including -1, sets
        ' subNo 0.
        Select Case intSelIndex
            Case 0
                imgMain.subNo = 2
            Case 1, 2
                imgMain.subNo = 3
            Case Else
                imgMain.subNo = 0
        End Select


    End Sub

    '********************************************************************
    '''	<summary>ターゲット切り替え</summary>
    '''	<param name="sender">イベントの発生元</param>
    '''	<param name="e">イベント引数</param>
    '''	<remarks>コンボ選択が変わるとと
    '''	表示内容の切り替えを行う</remarks>
    '''	<history>
    ''' </history>
    '********************************************************************
    Private Sub unitcmbTarget_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '画像表示領域に全体表示
        imgMain.SetZoomFit()
        ' Ties the zoom control to imgMain again after the fit.
        zoomMain.ImageWindow = imgMain
    End Sub

    '********************************************************************
    ''' <summary>
    ''' 画面更新
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>
    ''' 入力された値をimgGraphに描画する
    ''' </remarks>
    ''' <history>
    ''' </history>
    '********************************************************************
    Private Sub imgGraph_DisplayUpdate(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgGraph.DisplayUpdate
        ' GetUnitData fills each Double by reference, and every value is shown with four decimals,
        ' so 12.5 appears as "12.5000".
        Dim iRecentAverage As Double                '最終平均値
        Dim iRecentAverageR As Double               '最終平均値R
        Dim iRecentAverageG As Double               '最終平均値G
        Dim iRecentAverageB As Double               '最終平均値B
        ' The count is read as a Double and uses the same F4 format as the averages.
        Dim iRecentCount As Double                  '最終カウント数

        '結果の表示
        GetUnitData("recentCount", iRecentCount)
        lblCountVal.Text = iRecentCount.ToString("F4")
        GetUnitData("recentAverage", iRecentAverage)
        lblBright.Text = iRecentAverage.ToString("F4")
        GetUnitData("recentAverageR", iRecentAverageR)
        lblBrightR.Text = iRecentAverageR.ToString("F4")
        GetUnitData("recentAverageG", iRecentAverageG)
        lblBrightG.Text = iRecentAverageG.ToString("F4")
        GetUnitData("recentAverageB", iRecentAverageB)
        lblBrightB.Text = iRecentAverageB.ToString("F4")
    End Sub

    '********************************************************************
    ''' <summary>
    ''' 画面更新
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    '********************************************************************
    Private Sub imgMain_DisplayUpdate(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgMain.DisplayUpdate
        'ヒストグラム描画
        imgGraph.Redraw()
    End Sub

    '********************************************************************
    '''	<summary>スルー表示状態の切り替え</summary>
    '''	<param name="sender">イベントの発生元</param>
    '''	<param name="e">イベント引数</param>
    '''	<remarks>
    '''	</remarks>
    '''	<history>
    ''' </history>
    '********************************************************************
    Private Sub btnDispChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispChange.Click
        ' Toggles the main view, then copies its state so the graph never differs from it.
        imgMain.throughDisp = Not imgMain.throughDisp
        imgGraph.throughDisp = imgMain.throughDisp

        If imgMain.throughDisp Then
            ' While the display is live the label offers freezing, and once frozen it offers
            ' returning to live display.
            lblthrFreese.Text = GetText("lblthrThrough")      '[Push Freeze]
        Else
            lblthrFreese.Text = GetText("lblthrFreese")       '[to Through]
        End If
    End Sub

    ''' <summary>
    ''' Sends the first region figure to the unit as figure 0, then refreshes imgMain so the sent
    ''' region is drawn.
    ''' </summary>
    Private Sub modelReset()
        Dim figData(0) As Integer

        ' GetFigureData fills the one-element array with the figure's packed value.
        figRegion.GetFigureData(figData)
        ' Only the upper 16 bits are tested, so &H00010000 And &HFFFF0000 gives &H10000 and the
        ' figure is sent, while &H0000FFFF gives 0 and nothing is sent.
        If (figData(0) And &HFFFF0000) = 0 Then Exit Sub
        SetUnitFigure(0, figData)
        imgMain.Refresh()
    End Sub

End Class
