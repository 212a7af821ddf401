' Event handlers for a dialog form that sets up a unit with region, reference position, line,
' corner, measurement and output pages. On load it links the image window, figure area and tab
' strip, fills controls from unit data, loads the registered figure, and only then sets bInit so
' tab handling can start. Changing the tab moves one shared set of buttons, image window and zoom
' control onto the chosen page and picks the image sub-view to draw. The figure area is kept in
' line with the unit's figure definition. The line connection level combo and its three values
' update each other, with the nowEdit flag stopping each change from firing the other. The
' reference position labels are refreshed from unit data whenever the position, angle or figure
' changes.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '------------------------------------------------------------------------------------------
    '　タイトル:NormalForm_Load
    '　機能説明:画面起動時の処理
    '　備　　考:
    '　　引　数:
    '　historyo:2013/03/01
    '------------------------------------------------------------------------------------------
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '表示倍率を設定

        Me.imgMain.magnification = -1
        Me.imgMain.unitNo = Me.unitNo

        ' サブプロパティに非デフォルトのタブより先にセットする必要あり。2017.06.16
        Me.figsetAria.ImageWindow = imgMain

        '各コントロール初期設定
        InitControl()

        Me.tsbNormal.TabControl = Me.tcNormal

        'データセット
        Call DataLoad()
        ' bInit is set last, so tab index changes raised while controls and data are still being
        ' set up are ignored by tcNormal_SelectedIndexChanged.
        bInit = True
    End Sub


    '------------------------------------------------------------------------------------------
    '　タイトル:btnOK_Click
    '　機能説明:［OK］ボタン押下時の処理
    '　備　　考:
    '　　引　数:
    '　historyo:2013/03/01
    '------------------------------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' DialogResult is set before Close so that a caller showing this form modally can read OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Same as OK, but the caller reads Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    'ALL共通ページでイベント共用
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        ' Nothing happens until NormalForm_Load has finished, so index changes during setup
        ' neither move controls nor switch edit mode.
        If bInit = False Then Exit Sub
        Dim index As Integer = Me.tcNormal.SelectedIndex
        If index >= 0 Then
            ' A control can have only one parent, so adding it here takes it off the page it was
            ' on. This lets one set of buttons, image window and zoom control serve every tab. An
            ' index of -1 (no page selected) skips the move.
            Me.tcNormal.TabPages(index).Controls.Add(Me.btnOK)
            Me.tcNormal.TabPages(index).Controls.Add(Me.btnCancel)
            Me.tcNormal.TabPages(index).Controls.Add(Me.btnHelp)
            Me.tcNormal.TabPages(index).Controls.Add(Me.imgMain)
            Me.tcNormal.TabPages(index).Controls.Add(Me.zoomMain)
        End If

        ' Only index 0 with no figures registered enters edit mode; the other pages leave the mode
        ' as it is.
        If index = 0 Then
            If figsetAria.FigCount = 0 Then
                '小ウィンドウの時にエラーにならないようここに置く。2017.06.16
                figsetAria.SwitchEditMode()
            End If
        End If

        ' Any tab change resets the edge toggle to the same state as the "Return" branch of
        ' btnEdge_Click, so the figure area is visible again.
        Me.grpEdgeExist.Visible = False
        Me.figsetAria.Visible = True
        Me.btnEdge.Text = GetText("EdgeExtract")

        ' Tab index to sub-view: 0 and 5 give 0, 1 gives 6, 2 gives 2, 3 gives 3, 4 gives 4. Any
        ' other index leaves subNo unchanged. Sub-view 1 is set only by btnEdge_Click.
        If index = 0 Or index = 5 Then
            imgMain.subNo = 0
        ElseIf index = 1 Then
            imgMain.subNo = 6
        ElseIf index = 2 Then
            imgMain.subNo = 2
        ElseIf index = 3 Then
            imgMain.subNo = 3
        ElseIf index = 4 Then
            imgMain.subNo = 4
        End If

    End Sub


    '------------------------------------------------------------------------------------------
    '　タイトル:InitControl
    '　機能説明:データ反映
    '　備　　考:
    '　　引　数:
    '　historyo:2013/03/01
    '------------------------------------------------------------------------------------------
    Private Sub InitControl()
        'カメラカラー区分け
        Call Me.set_UnitDataN("cameraColor", Me.GetImageFormat(0))
        ' The figure area accepts at most one figure.
        figsetAria.FigureMax = 1

        Dim w As Integer, h As Integer

        With coorsetPoint
            .CalibrationModeSupport = True
            .ScrollModeSupport = True
        End With

        tabRegionSetting.Text = GetText("RegionSetting")   '切り出し領域設定
        tabEdgeSetting.Text = GetText("RefPosTab")         '基準位置設定
        tabLineSetting.Text = GetText("LineExtract")       'ライン抽出
        tabCornerSetting.Text = GetText("CrossExtract")    'コーナー抽出
        tabMeasureParam.Text = GetText("MeasureParam")     '計測パラメータ設定
        tabOutputParam.Text = GetText("OutputParam")       '出力パラメータ設定

        figsetAria.CautionMessage = GetText("CautionRegistorFigure")        '切り出し領域が未登録です

        ' A return of 0 is taken as success. On any other result the stored camera size is
        ' 640×480, so the unit always gets a width and a height.
        If GetImageSize(0, w, h) = 0 Then
            Call Me.set_UnitDataN("cameraWidth", w)
            Call Me.set_UnitDataN("cameraHeight", h)
        Else
            w = 640
            h = 480
            Call Me.set_UnitDataN("cameraWidth", w)
            Call Me.set_UnitDataN("cameraHeight", h)
        End If

        ' Writes the preset for the current level into the three connection values; an index
        ' outside 0 to 4 leaves them as they are.
        Call SetConnectLevelCustom()

        ' The last results are shown with four decimals, and the corner count as a whole number,
        ' as in btnMeassure_Click.
        Me.lblMeasX.Text = Format(Me.get_UnitDataN("crossX"), "0.0000")
        Me.lblMeasY.Text = Format(Me.get_UnitDataN("crossY"), "0.0000")
        Me.lblMeasAngle.Text = Format(Me.get_UnitDataN("angle"), "0.0000")
        Me.lblMeasCornerCount.Text = Format(Me.get_UnitDataN("crossCount"), "0")

        Me.ucbRefUnit.NothingString = Me.GetText("Nothing")
        ' refSettingType 0 shows the direct standard position controls; any other value shows the
        ' reference unit selector instead. RefreshRefControl repeats this split and also toggles
        ' the output controls.
        If Me.get_UnitDataN("refSettingType") = 0 Then
            Me.grpStandard.Visible = True
            Me.chkRefDataSetting.Visible = True
            Me.btnSetStdPos.Visible = True
            Me.grpRefUnit.Visible = False
        Else
            Me.grpStandard.Visible = False
            Me.chkRefDataSetting.Visible = False
            Me.btnSetStdPos.Visible = False
            Me.grpRefUnit.Visible = True
        End If
        ' CInt rounds the stored value to the nearest item number.
        Me.ucbRefUnit.ItemNo = CInt(Me.get_UnitDataN("refUnitNo"))

        Call Me.RefreshReferenceResult()
        Call Me.RefreshRefControl()
        ' DropDownList limits these combos to their listed items, so SelectedIndex refers to a
        ' listed entry or is -1.
        Me.ComboBoxEx1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbLineConnerctLevel.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbSortMode.DropDownStyle = ComboBoxStyle.DropDownList

    End Sub
    '------------------------------------------------------------------------------------------
    '　タイトル:DataLoad
    '　機能説明:
    '　備　　考:
    '　　引　数:
    '　historyo:2013/03/01
    '------------------------------------------------------------------------------------------
    Private Sub DataLoad()
        ' A one-element buffer; only its first word is tested below.
        Dim loadFig(0) As Integer
        Dim figtype As Integer

        '登録図形数 (サポートページ)
        Call Me.GetUnitFigure(0, figtype, loadFig)

        ' Edit mode is entered when the upper 16 bits of the first word are zero. For example,
        ' &H00000001 enters edit mode and &H00010001 does not. figsetAria_FigureChanged applies
        ' the same test.
        If (loadFig(0) And &HFFFF0000) = 0 Then
            Me.figsetAria.SwitchEditMode()
        End If
    End Sub

    '------------------------------------------------------------------------------------------
    '　タイトル:figsetAria_FigureChanged
    '　機能説明:図形変更時に図形定義と切り出し領域を比較し、
    '　　　　  　図形定義が異なった場合、切り出し領域を再構成する
    '　備　　考:
    '　　引　数:
    '　historyo:2013/03/01
    '------------------------------------------------------------------------------------------
    Private Sub figsetAria_FigureChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles figsetAria.FigureChanged
        ' The order matters. First the figure area is brought in line with the unit, then the
        ' labels are refreshed. The area's data, which may have just been replaced, is then read
        ' again for the edit mode test.
        Call Me.CheckModelRegister()

        Call Me.RefreshReferenceResult()

        Dim loadFig(0) As Integer
        Me.figsetAria.GetFigureData(loadFig)
        If (loadFig(0) And &HFFFF0000) = 0 Then
            Me.figsetAria.SwitchEditMode()
        End If

    End Sub
    '------------------------------------------------------------------------------------------
    '　タイトル:CheckModelRegister
    '　機能説明:図形定義と切り出し領域を比較し、異なっていたら修正する
    '　備　　考:
    '　　引　数:
    '　historyo:2013/03/01
    '------------------------------------------------------------------------------------------
    Private Sub CheckModelRegister()
        Dim equalFlg As Boolean
        Dim modelfig() As Integer
        Dim loadFig(0) As Integer
        Me.figsetAria.GetFigureData(loadFig)

        '図形定義取得
        ReDim modelfig(0)
        Dim figtype As Integer
        Call Me.GetUnitFigure(0, figtype, modelfig)

        equalFlg = True
        'モード比較
        Dim loadCount As Integer = (loadFig(0) And &HFFFF)
        Dim modelCount As Integer = (modelfig(0) And &HFFFF)
        If loadCount <> modelCount Then      '図形数と個数の整合性確認
            equalFlg = False
        Else
            '図形定義と切り出し領域の比較
            Dim loop1 As Integer = CInt(System.Math.Ceiling(modelCount / 4))
            For i As Integer = 0 To loop1 - 1
                'ターゲットパラメータ比較
                If loadFig(i) <> modelfig(i) Then
                    equalFlg = False
                    Exit For
                End If
            Next
        End If

        '本体と切り出し領域に違いがある場合
        If equalFlg = False Then
            ' On any mismatch the unit's definition overwrites the figure area, setting the kind
            ' first and then the data.
            Me.figsetAria.FigureKind = figtype
            Me.figsetAria.SetFigureData(modelfig)
        End If
    End Sub

    ''' <summary>
    ''' Only redraws the image so the changed length shows.
    ''' </summary>
    Private Sub lmtExtLength_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lmtExtLength.ValueChanged
        Call Me.imgMain.Refresh()
    End Sub


    ''' <summary>
    ''' AutoMeasure is read first. The four result labels are then refilled from crossX, crossY,
    ''' angle and crossCount as in InitControl, and the image is redrawn.
    ''' </summary>
    Private Sub btnMeassure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeassure.Click
        Dim measParam As Double
        measParam = Me.get_UnitDataN("AutoMeasure")
        Me.lblMeasX.Text = Format(Me.get_UnitDataN("crossX"), "0.0000")
        Me.lblMeasY.Text = Format(Me.get_UnitDataN("crossY"), "0.0000")
        Me.lblMeasAngle.Text = Format(Me.get_UnitDataN("angle"), "0.0000")
        Me.lblMeasCornerCount.Text = Format(Me.get_UnitDataN("crossCount"), "0")

        Call Me.imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' MeasureReference is written before referencePosX, referencePosY and referencePosAngle are
    ''' read. Those values are then copied into the position and angle controls, whose ValueChanged
    ''' handlers also refresh the labels.
    ''' </summary>
    Private Sub btnSetStdPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetStdPos.Click
        Me.set_UnitDataN("MeasureReference", 0)
        stdReferencePos.PositionX = Me.get_UnitDataN("referencePosX")
        stdReferencePos.PositionY = Me.get_UnitDataN("referencePosY")

        vscAngle.Value = Me.get_UnitDataN("referencePosAngle")

        Call RefreshReferenceResult()
    End Sub


    '------------------------------------------------------------------------------------------
    '　タイトル:btnEdge_Click
    '　機能説明:エッジ検出前後での制御
    '　備　　考:
    '　　引　数:
    '　historyo:2013/03/01
    '------------------------------------------------------------------------------------------
    Private Sub btnEdge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdge.Click
        ' The button caption holds the toggle state. "Return" means the edge view (sub-view 1) is
        ' showing, and pressing it goes back to the figure area and sub-view 0. The caption must
        ' match GetText("Return") exactly for the toggle to work.
        If Me.btnEdge.Text = GetText("Return") Then
            Me.grpEdgeExist.Visible = False
            Me.figsetAria.Visible = True
            Me.btnEdge.Text = GetText("EdgeExtract")
            imgMain.subNo = 0
        Else
            Me.grpEdgeExist.Visible = True
            Me.figsetAria.Visible = False
            Me.btnEdge.Text = GetText("Return")
            imgMain.subNo = 1
        End If
        Call Me.imgMain.Refresh()
    End Sub

    '----------------------------------------------------------
    ' 機能：接続レベル変更時の処理
    ' 備考：
    ' 引数：
    ' 履歴：
    '----------------------------------------------------------
    Private Sub cmbLineConnerctLevel_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbLineConnerctLevel.SelectedIndexChanged
        ' Choosing a level writes preset values. Without this guard, their ValueChanged events
        ' would set the combo straight back to CUSTOMNO.
        If nowEdit Then Exit Sub

        nowEdit = True

        SetConnectLevelCustom()

        nowEdit = False
    End Sub

    '----------------------------------------------------------
    ' 機能：接続レベルをカスタムレベルとして設定する
    ' 備考：
    ' 引数：
    ' 履歴：
    '----------------------------------------------------------
    Private Sub SetConnectLevelCustom()
        ' Indexes 0 to 4 read the three tables at the same index. Any other index, such as
        ' CUSTOMNO or -1, keeps the values the user entered.
        Select Case Me.cmbLineConnerctLevel.SelectedIndex
            Case 0, 1, 2, 3, 4
                Me.valsetConnectAngle.Value = LINECCONNECTANGLE(Me.cmbLineConnerctLevel.SelectedIndex)
                Me.valsetConnectTipDist.Value = LINECCONNECTTIPDIST(Me.cmbLineConnerctLevel.SelectedIndex)
                Me.valsetConnectSeamDist.Value = LINECCONNECTSEAMDIST(Me.cmbLineConnerctLevel.SelectedIndex)
        End Select
    End Sub
    '----------------------------------------------------------
    ' 機能：パラメータ値変更時の処理
    ' 備考：
    ' 引数：
    ' 履歴：
    '----------------------------------------------------------
    Private Sub connerctLevel_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles valsetConnectTipDist.ValueChanged, valsetConnectAngle.ValueChanged, valsetConnectSeamDist.ValueChanged
        ' A manual edit of any of the three values marks the level as custom. The guard skips this
        ' when the values were written by choosing a preset.
        If nowEdit Then Exit Sub

        nowEdit = True

        Me.cmbLineConnerctLevel.SelectedIndex = CUSTOMNO

        nowEdit = False
    End Sub

    ''' <summary>
    ''' Shows the beforeScroll reference values; it is called after position, angle, figure or
    ''' standard position changes.
    ''' </summary>
    Private Sub RefreshReferenceResult()
        '基準位置情報表示 
        Me.lblOutPutValueX.Text = Format(Me.get_UnitDataN("beforeScrollRefPosX"), "0.0000")
        Me.lblOutPutValueY.Text = Format(Me.get_UnitDataN("beforeScrollRefPosY"), "0.0000")
        Me.lblOutPutValueTH.Text = Format(Me.get_UnitDataN("beforeScrollRefAngle"), "0.0000")
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler. It decides from refSettingType in unit data, not from
    ''' which button is checked.
    ''' </summary>
    Private Sub rdoRefDirectType_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoRefDirectType.CheckedChanged, rdoRefUnitType.CheckedChanged
        Call Me.RefreshRefControl()
    End Sub

    Private Sub stdReferencePos_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles stdReferencePos.ValueChanged
        Call Me.RefreshReferenceResult()
    End Sub

    Private Sub vscAngle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles vscAngle.ValueChanged
        Call Me.RefreshReferenceResult()
    End Sub

    ''' <summary>
    ''' Same split as in InitControl, plus the output coordinate checkbox and output value group,
    ''' which show only for refSettingType 0.
    ''' </summary>
    Private Sub RefreshRefControl()
        If Me.get_UnitDataN("refSettingType") = 0 Then
            Me.grpStandard.Visible = True
            Me.chkRefDataSetting.Visible = True
            Me.btnSetStdPos.Visible = True
            Me.chkOutPutCoordinate.Visible = True
            Me.grpOutPutValue.Visible = True
            Me.grpRefUnit.Visible = False
        Else
            Me.grpStandard.Visible = False
            Me.chkRefDataSetting.Visible = False
            Me.btnSetStdPos.Visible = False
            Me.chkOutPutCoordinate.Visible = False
            Me.grpOutPutValue.Visible = False
            Me.grpRefUnit.Visible = True
        End If
    End Sub
End Class
