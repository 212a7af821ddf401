' Settings dialog for a corner-extraction unit, built on ProcItemForm. On load it connects the
' image control to the figure-setting area, fills captions, combo boxes and result labels, and
' stores camera size and colour format in unit data through set_UnitDataN. It then enters edit
' mode if no figure is registered. Handlers read and write unit values through
' get_UnitDataN/set_UnitDataN and refresh imgMain so its drawing follows the current page. bInit
' keeps tab changes from being handled until loading ends, and now_edit stops the connect-level
' combo and the three connect value setters from updating each other in a loop.
Option Strict Off
Option Explicit On

Imports FZ_FormBase.FZ_FormBase
Imports ProcItemForm.ProcItemForm

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Help topic name that the help button passes to ShowHelp.
    ''' </summary>
    Private Const HELPFILE As String = "  "

    ''' <summary>
    ''' The button's caption doubles as its state: while it reads "Return", the edge-merge group is
    ''' shown instead of the three condition groups.
    ''' </summary>
    Private WithEvents btnDetail As FZ_CustomControl.ImageButton


#Region " フォームロード "
    ''' <summary>
    ''' フォームロード時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub NormalForm_Load(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles MyBase.Load

        '画像倍率(-1=Fitにする)
        imgMain.magnification = -1
        ' Gives the image control this unit's number so it draws this unit's data.
        imgMain.unitNo = unitNo

        '図形指定部に画像コントロールセット
        figsetAria.ImageWindow = imgMain

        ' Runs before DataLoad, so camera size and colour format are already stored in unit data
        ' when the figure data is read.
        InitControl()
        '画面遷移記録
        tsbNormal.TabControl = tcNormal

        'データ読込と画面表示
        DataLoad()
        '初期化完了
        bInit = True
    End Sub

    ''' <summary>
    ''' DialogResult is set before Close so the calling code can read which button ended the dialog.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Same pattern as OK, but returns Cancel.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        ShowHelp(HELPFILE)

    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        ' Tab events raised while the form is still being built are ignored until the load handler
        ' sets bInit.
        If Not Me.bInit Then Exit Sub
        Dim ModeNo As Integer

        ModeNo = tcNormal.SelectedIndex

        If ModeNo >= 0 Then
            ' A WinForms control has only one parent, so adding these shared controls to the
            ' selected page takes them off the page they were on before.
            tcNormal.TabPages(ModeNo).Controls.Add(btnOK)
            tcNormal.TabPages(ModeNo).Controls.Add(btnCancel)
            tcNormal.TabPages(ModeNo).Controls.Add(btnHelp)
            tcNormal.TabPages(ModeNo).Controls.Add(imgMain)
            tcNormal.TabPages(ModeNo).Controls.Add(zoomMain)
        End If

        '登録図形がなかったらスイッチ
        If ModeNo = 0 Then
            ' On the first page, edit mode is entered at once when no figure is registered yet.
            If figsetAria.FigCount = 0 Then figsetAria.SwitchEditMode()
        End If
        ' Each tab change resets both toggle buttons (edge and detail) to their default captions
        ' and group visibility.
        grpEdgeExist.Visible = False
        figsetAria.Visible = True
        btnEdge.Text = GetText("EdgeExtract")
        grpCrossPointCond.Visible = True
        grpLine0Cond.Visible = True
        grpLine1Cond.Visible = True
        grpCornerMarge.Visible = False
        btnDetail.Text = GetText("DetailSetting")
        btnDetail.Location = New System.Drawing.Point(234, 456)

        ' Chooses what imgMain draws per page: for example, page 1 gives subNo 6, and pages 0, 5
        ' and 6 give 0. Any other index keeps the previous subNo.
        If ModeNo = 0 Or ModeNo = 6 Then
            imgMain.subNo = 0
        ElseIf ModeNo = 1 Then
            imgMain.subNo = 6
        ElseIf ModeNo = 2 Then
            imgMain.subNo = 2
        ElseIf ModeNo = 3 Then
            imgMain.subNo = 3
        ElseIf ModeNo = 4 Then
            imgMain.subNo = 4
        ElseIf ModeNo = 5 Then 'コーナー検索
            imgMain.subNo = 0

        End If
    End Sub

#End Region

    Private Sub InitControl()
        Dim w, h As Integer

        '登録できる中心図形の数を設定する
        Call set_UnitDataN("cameraColor", GetImageFormat(0))


        ' Limits the figure-setting area to a single figure.
        figsetAria.FigureMax = 1

        '基準設定
        With coorsetPoint
            .CalibrationModeSupport = True
            .ScrollModeSupport = True
        End With

        'タブセット
        tabMenu1.Text = GetText("RegionSetting")
        tabEdgeSetting.Text = GetText("RefPosTab")
        tabLineSetting.Text = GetText("LineExtract")
        tabCornerSetting.Text = GetText("CornerExtract")
        tabMeasureParam.Text = GetText("MeasureParam")

        tabMenu3.Text = GetText("OutputParam")


        figsetAria.CautionMessage = GetText("CautionRegistorFigure")


        'カメラサイズ取得
        If GetImageSize(0, w, h) = 0 Then
            Call set_UnitDataN("cameraWidth", w)
            Call set_UnitDataN("cameraHeight", h)

        Else
            w = 640
            h = 480
            Call set_UnitDataN("cameraWidth", w)
            Call set_UnitDataN("cameraHeight", h)

        End If


        '派生定義の補正
        SetConnectLevelCustom()

        'コーナー座標
        lblMeasX.Text = Format(get_UnitDataN("cornerX"), "0.0000")
        ' The labels show the last corner result from unit data, to four decimals.
        lblMeasY.Text = Format(get_UnitDataN("cornerY"), "0.0000")
        lblMeasAngle.Text = Format(get_UnitDataN("angle"), "0.0000")
        lblMeasCornerCount.Text = Format(get_UnitDataN("cornerCount"), "0")



        'ソート基準
        With cmbSortMode
            ' Item order sets the index the sort mode is stored under.
            .Items.Clear()
            .Items.Add(GetText("CornerX"))
            .Items.Add(GetText("CornerY"))
            .Items.Add(GetText("CornerLength"))

        End With

        'コーナー補正
        With cmbLineConnerctLevel
            ' Indices 0 to 4 are preset levels, and index 5 is custom; SetConnectLevelCustom
            ' relies on this order.
            .Items.Clear()
            .Items.Add("1")
            .Items.Add("2")
            .Items.Add("3")
            .Items.Add("4")
            .Items.Add("5")
            .Items.Add(GetText("Custom"))


        End With

        '数値入力（単位設定へ変更）

        Me.ucbRefUnit.NothingString = GetText("Nothing")
        '基準の整合
        If (Me.get_UnitDataN("refSettingType") = 0) Then

            ' Same choice RefreshRefControl makes, but this branch does not change the output
            ' coordinate controls.
            Me.grpStandard.Visible = True
            Me.btnSetStdPos.Visible = True
            Me.grpRefUnit.Visible = False

        Else

            Me.grpStandard.Visible = False
            Me.btnSetStdPos.Visible = False
            Me.grpRefUnit.Visible = True

        End If

        '単位コンボボックス
        '単位選択への対応
        ucbRefUnit.ItemNo = CInt(Me.get_UnitDataN("refUnitNo"))


        'データセット
        Me.RefreshReferenceResult()
        ' Also sets the output coordinate controls from refSettingType.
        Me.RefreshRefControl()

        'フォームコントロールの初期設定
        With ComboBoxEx1
            ' DropDownList allows picking only from the list, with no typed text.
            .DropDownStyle = ComboBoxStyle.DropDownList
        End With

        With cmbLineConnerctLevel

            .DropDownStyle = ComboBoxStyle.DropDownList

        End With

        With cmbSortMode
            .DropDownStyle = ComboBoxStyle.DropDownList
        End With

    End Sub


    Private Sub DataLoad()
        'データ読込と画面表示

        Dim wFigData(0) As Integer
        ' GetUnitFigure fills the kind in lGauge and the figure words in wFigData. The code treats
        ' a zero upper 16 bits in the first word as "no figure registered".
        Dim lGauge As Integer
        'データ設定
        Call GetUnitFigure(0, lGauge, wFigData)
        '登録図形がなかったらスイッチ
        If (wFigData(0) And &HFFFF0000) = 0 Then
            Me.figsetAria.SwitchEditMode()
        End If

    End Sub

    Private Sub figsetAria_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetAria.FigureChanged
        Dim win(0) As Integer
        ' The unit's stored figure is copied into the figure area when it differs, before the
        ' displayed reference result is refreshed.
        Call CheckModelRegister()
        Call RefreshReferenceResult()

        Call Me.figsetAria.GetFigureData(win)
        If (win(0) And &HFFFF0000) = 0 Then
            Call Me.figsetAria.SwitchEditMode()
        End If

    End Sub

    Private Sub CheckModelRegister()
        Dim mewFig(0) As Integer
        Dim WMayFig(0) As Integer
        Dim lGauge As Integer

        Call Me.figsetAria.GetFigureData(mewFig)
        'データ設定
        Call GetUnitFigure(0, lGauge, WMayFig)

        Dim IsEqual As Boolean = True

        ' The low 16 bits of the first word act as a length. Arrays with different lengths are
        ' never compared word by word.
        Dim mew As Integer = (mewFig(0) And &HFFFF)
        Dim May As Integer = (WMayFig(0) And &HFFFF)
        If mew = May Then
            ' Words compared is length/4 rounded up; for example, a length of 10 gives
            ' Ceiling(2.5) = 3, so words 0 to 2 are compared.
            Dim Ct As Integer = CInt(Math.Ceiling(May / 4))
            For i As Integer = 0 To Ct - 1
                If (mewFig(i) <> WMayFig(i)) Then
                    IsEqual = False
                    Exit For
                End If
            Next
        Else
            IsEqual = False
        End If
        If IsEqual = False Then
            ' The kind is set before the data so the figure area reads the words with the right
            ' figure kind.
            Me.figsetAria.FigureKind = lGauge
            Call Me.figsetAria.SetFigureData(WMayFig)
        End If
    End Sub

    Private Sub lmtExtLength_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lmtExtLength.ValueChanged
        '測定ＰＧ再更新
        Call Me.imgMain.Refresh()

    End Sub

    Private Sub btnMeassure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMeassure.Click
        Dim result As Double
        ' AutoMeasure is read before the corner labels are filled in again from unit data.
        result = Me.get_UnitDataN("AutoMeasure")

        'コーナー座標
        lblMeasX.Text = Format(get_UnitDataN("cornerX"), "0.0000")
        lblMeasY.Text = Format(get_UnitDataN("cornerY"), "0.0000")
        lblMeasAngle.Text = Format(get_UnitDataN("angle"), "0.0000")
        lblMeasCornerCount.Text = Format(get_UnitDataN("cornerCount"), "0")

        Me.imgMain.Refresh()

    End Sub

#Region "基準設定"


    Private Sub btnSetStdPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetStdPos.Click

        ' Writes 0 to MeasureReference, then shows the resulting referencePosX/Y in the position
        ' control.
        Call Me.set_UnitDataN("MeasureReference", 0)

        Me.stdReferencePos.PositionX = Me.get_UnitDataN("referencePosX")
        Me.stdReferencePos.PositionY = Me.get_UnitDataN("referencePosY")

        Call RefreshReferenceResult()

    End Sub


#End Region

    Private Sub btnEdge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdge.Click
        'エッジ図形選択
        If btnEdge.Text = GetText("Return") Then

            grpEdgeExist.Visible = False
            figsetAria.Visible = True
            btnEdge.Text = GetText("EdgeExtract")
            imgMain.subNo = 0


        Else

            grpEdgeExist.Visible = True
            figsetAria.Visible = False
            btnEdge.Text = GetText("Return")
            imgMain.subNo = 1
        End If


        Me.imgMain.Refresh()

    End Sub

    Private Sub btnDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetail.Click

        ' In detail view the button moves up to y 230, where the hidden condition groups were.
        ' Returning moves it back to y 456.
        If btnDetail.Text = GetText("Return") Then

            '図形条件
            grpCrossPointCond.Visible = True
            grpLine0Cond.Visible = True
            grpLine1Cond.Visible = True
            '辺補正
            grpCornerMarge.Visible = False

            btnDetail.Text = GetText("DetailSetting")
            btnDetail.Location = New System.Drawing.Point(234, 456)

        Else

            '図形条件
            grpCrossPointCond.Visible = False
            grpLine0Cond.Visible = False
            grpLine1Cond.Visible = False
            '辺補正
            grpCornerMarge.Visible = True
            btnDetail.Text = GetText("Return")

            btnDetail.Location = New System.Drawing.Point(234, 230)


        End If

        Me.imgMain.Refresh()

    End Sub

    Private Sub cmbLineConnerctLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLineConnerctLevel.SelectedIndexChanged

        Call SetConnectLevelCustom()

    End Sub

    Private Sub SetConnectLevelCustom()
        ' Setting the three values below raises their ValueChanged events. The flag stops
        ' valsetConnect_ValueChanged from changing the combo to custom during this update.
        If now_edit = True Then Exit Sub
        now_edit = True

        With cmbLineConnerctLevel

            Select Case .SelectedIndex


                Case 0, 1, 2, 3, 4
                    ' The selected index picks one entry from each preset table; for example,
                    ' index 2 loads the third angle, tip distance and seam distance.
                    Me.valsetConnectAngle.Value = LINECCONNECTANGLE(.SelectedIndex)
                    Me.valsetConnectTipDist.Value = LINECCONNECTTIPDIST(.SelectedIndex)
                    Me.valsetConnectSeamDist.Value = LINECCONNECTSEAMDIST(.SelectedIndex)


                ' The custom level keeps whatever values the user entered.
                Case 5
            End Select

        End With
        now_edit = False

    End Sub

    Private Sub valsetConnect_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valsetConnectTipDist.ValueChanged, _
    valsetConnectAngle.ValueChanged, _
    valsetConnectSeamDist.ValueChanged
        If now_edit = True Then Exit Sub
        now_edit = True
        ' Changing the index here fires SelectedIndexChanged, but SetConnectLevelCustom exits at
        ' once because now_edit is still True.
        Me.cmbLineConnerctLevel.SelectedIndex = CUSTOMNO
        Call Me.set_UnitDataN("lineConnerctLevel", CUSTOMNO)
        now_edit = False

    End Sub

#Region "原点選択の読み込みを行います"

    Private Sub RefreshReferenceResult()
        '原点選択対応に対応する

        Me.lblOutPutValueX.Text = Format(Me.get_UnitDataN("beforeScrollRefPosX"), "0.0000")
        Me.lblOutPutValueY.Text = Format(Me.get_UnitDataN("beforeScrollRefPosY"), "0.0000")

    End Sub

#End Region

#Region "原点選択に関連する部分です"

    Private Sub rdoRefDirectType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRefUnitType.CheckedChanged, rdoRefDirectType.CheckedChanged

        ' Both radio buttons lead here. The layout comes from refSettingType in unit data, not
        ' from the radio states.
        Me.RefreshRefControl()

    End Sub

    Private Sub stdReferencePos_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles stdReferencePos.ValueChanged

        Me.RefreshReferenceResult()

    End Sub

    Private Sub RefreshRefControl()

        ' Type 0 shows direct standard-position setting with its output value controls. Any other
        ' value shows only the reference-unit group.
        If Me.get_UnitDataN("refSettingType") = 0 Then

            Me.grpStandard.Visible = True
            Me.btnSetStdPos.Visible = True

            Me.chkOutPutCoordinate.Visible = True
            Me.grpOutPutValue.Visible = True

            Me.grpRefUnit.Visible = False

        Else

            Me.grpStandard.Visible = False
            Me.btnSetStdPos.Visible = False

            Me.chkOutPutCoordinate.Visible = False
            Me.grpOutPutValue.Visible = False

            Me.grpRefUnit.Visible = True

        End If

    End Sub

#End Region

End Class
