' Configuration dialog for a focus-measuring unit. On load it binds the main image, graph image
' and zoom control to the unit, sets the captions, and stores the camera color and size as unit
' data. Changing tabs moves one shared set of buttons and image controls onto the selected page
' and picks the sub image to show. The graph follows each main image update, and each graph update
' reads the latest and maximum focus values back from unit data. OK writes the first region figure
' to the unit before closing.
Imports System.ComponentModel.design
Imports FZ_FormBase
Imports FZ_CustomControl

Partial Public Class NormalForm

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Private Const HELPFILE As String = "msp_focus.html"

    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        imgMain.magnification = -1
        imgMain.unitNo = unitNo
        imgGraph.unitNo = unitNo
        zoomMain.ImageWindow = imgMain

        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        btnHelp.Text = GetText("Help")
        tabParametor.Text = GetText("ParametorSetting")
        tabRegion.Text = GetText("RegionSetting")
        tabOutput.Text = GetText("OutputSetting")

        tsbNormal.TabControl = tcNormal

        ' The region editor holds at most 8 figures.
        figRegion.FigureMax = 8

        '画像情報の設定
        set_UnitDataN("cameraColor", GetImageFormat(0))

        Dim Width, Height As Integer
        ' A return of 0 is taken as success; otherwise 640x480 is stored, so camera width and
        ' height are always set.
        If GetImageSize(0, Width, Height) = 0 Then
            set_UnitDataN("cameraWidth", Width)
            set_UnitDataN("cameraHeight", Height)
        Else
            Width = 640
            Height = 480
            set_UnitDataN("cameraWidth", Width)
            set_UnitDataN("cameraHeight", Height)
        End If


        ' The dialog opens in live display, and the graph and label are kept in step with it.
        imgMain.throughDisp = True
        lblthrFreese.Text = GetText("lblthrThrough")
        imgGraph.throughDisp = imgMain.throughDisp

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The region is saved only on OK; Cancel leaves the unit figure as it was.
        Call modelReset()
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        FZ_FormBase.FZ_FormBase.ShowHelp(NormalForm.HELPFILE)

    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim ix As Integer = tcNormal.SelectedIndex
        ' SelectedIndex is -1 when no tab is selected, so nothing is moved and Case Else sets
        ' subNo to 0.
        If ix >= 0 Then
            '画面遷移変更
            tcNormal.TabPages(ix).Controls.Add(btnOK)
            tcNormal.TabPages(ix).Controls.Add(btnCancel)
            tcNormal.TabPages(ix).Controls.Add(btnHelp)
            tcNormal.TabPages(ix).Controls.Add(imgMain)
            tcNormal.TabPages(ix).Controls.Add(zoomMain)
        End If

        '画像の変更
        Select Case ix
            ' Tab 0 shows sub image 2, tabs 1 and 2 show 3, and any other index shows 0.
            Case 0
                imgMain.subNo = 2
            Case 1, 2
                imgMain.subNo = 3
            Case Else
                imgMain.subNo = 0
        End Select
    End Sub

    Private Sub unitcmbTarget_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        imgMain.SetZoomFit()
        zoomMain.ImageWindow = imgMain
    End Sub

    '最大値リセットボタンが押された場合
    Private Sub btnMaxValReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaxValReset.Click
        SetUnitData("ResetFocusValue", 0.0)

    End Sub

    Private Sub imgGraph_DisplayUpdate(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgGraph.DisplayUpdate
        Dim maxVal, currentVal As Double
        GetUnitData("recentFocusValue", currentVal)     '最新のフォーカス値を取得
        ' F4 gives four decimal places, for example 12.3 becomes "12.3000".
        lblFocusVal.Text = currentVal.ToString("F4")

        GetUnitData("focusValueMax", maxVal)            '最大フォーカス値を取得
        lblFocusMaxVal.Text = maxVal.ToString("F4")

    End Sub

    'スルー表示/静止画表示変更ボタンが押された場合
    Private Sub btnDispChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispChange.Click
        imgMain.throughDisp = Not imgMain.throughDisp                   '表示状態を反転
        ' The graph copies the main state, so both are either live or frozen.
        imgGraph.throughDisp = imgMain.throughDisp

        If imgMain.throughDisp Then
            '現在スルー表示中の場合

            lblthrFreese.Text = GetText("lblthrThrough")
        Else
            '画像が静止中の場合

            lblthrFreese.Text = GetText("lblthrFreese")
        End If

    End Sub

    Private Sub imgMain_DisplayUpdate(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgMain.DisplayUpdate
        imgGraph.Redraw()
    End Sub
    Private Sub modelReset()

        Dim FigData(0) As Integer
        figRegion.GetFigureData(FigData)
        ' This tests the upper 16 bits of the first value: &H10000 passes and is saved, while
        ' &HFFFF gives zero and returns without writing anything.
        If FigData(0) And &HFFFF0000 Then
        Else
            Return
        End If
        ' The region is stored as unit figure 0, and the main image is refreshed to show it.
        SetUnitFigure(0, FigData)
        imgMain.Refresh()
    End Sub

End Class
