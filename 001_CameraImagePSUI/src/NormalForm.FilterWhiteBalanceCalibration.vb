' Handles the events of the camera image form's shape filter, white balance and calibration point
' panels. Most handlers write parameters through get_UnitDataN, set_UnitDataN, set_UnitDataS or
' SetUnitData and then call imgMain.Refresh so the preview is redrawn. Many handlers do nothing
' while bInit is False, so they only act once bInit has been set. lstPointSet holds the
' calibration points: mouse-down adds rows, btnDelete removes them, and btnMakeCalib turns them
' into one comma-joined string. tmrWhiteBalance polls the auto white balance state and rewrites
' the status label only when that state changes.
Imports FZ_FormBase.FZ_FormBase
''2018.07.26
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'カーソル位置

    'カーソル位置


#Region "閾値分離・色分離ボタン"
    '閾値分離・色分離ボタン
    Private Sub btnShape1Detail_Click(sender As System.Object, e As System.EventArgs) Handles btnShape1Detail.Click, btnShape2Detail.Click, btnShape3Detail.Click
        ' Whichever of the three Detail buttons raised the event, the extra clipping, size margin
        ' and XY rate controls of all three shape groups are shown together.
        sldClipping1.Visible = True
        lblClipping1.Visible = True
        lblShapeSizeMargin1.Visible = True
        sldShapeSizeMargin1.Visible = True
        lblShapeRateXY1.Visible = True
        lblShapeRateX1.Visible = True
        lblShapeRateY1.Visible = True
        sldShapeRateXY1.Visible = True
        sldClipping2.Visible = True
        lblClipping2.Visible = True
        lblShapeSizeMargin2.Visible = True
        sldShapeSizeMargin2.Visible = True
        lblShapeRateXY2.Visible = True
        lblShapeRateX2.Visible = True
        lblShapeRateY2.Visible = True
        sldShapeRateXY2.Visible = True
        sldClipping3.Visible = True
        lblClipping3.Visible = True
        lblShapeSizeMargin3.Visible = True
        sldShapeSizeMargin3.Visible = True
        lblShapeRateXY3.Visible = True
        lblShapeRateX3.Visible = True
        lblShapeRateY3.Visible = True
        sldShapeRateXY3.Visible = True
        ' Each group shows only one of its Detail/Return pair, so the next click always goes to
        ' the opposite handler.
        btnShape1Return.Visible = True
        btnShape1Detail.Visible = False

        btnShape2Return.Visible = True
        btnShape2Detail.Visible = False
        btnShape3Return.Visible = True
        btnShape3Detail.Visible = False
        ' The taller 485 height makes room for the extra controls; btnShape1Return_Click sets the
        ' groups back to 272.
        grpShape1Param.Size = New Drawing.Size(361, 485)
        grpShape2Param.Size = New Drawing.Size(361, 485)
        grpShape3Param.Size = New Drawing.Size(361, 485)

    End Sub

    Private Sub btnShape1Return_Click(sender As System.Object, e As System.EventArgs) Handles btnShape1Return.Click, btnShape2Return.Click, btnShape3Return.Click
        ' This mirrors btnShape1Detail_Click: the same controls of all three groups are hidden,
        ' whichever Return button was clicked. A control added to one handler needs the matching
        ' line in the other, or it stays visible or hidden after collapsing.
        sldClipping1.Visible = False
        lblClipping1.Visible = False
        lblShapeSizeMargin1.Visible = False
        sldShapeSizeMargin1.Visible = False
        lblShapeRateXY1.Visible = False
        lblShapeRateX1.Visible = False
        lblShapeRateY1.Visible = False
        sldShapeRateXY1.Visible = False
        sldClipping2.Visible = False
        lblClipping2.Visible = False
        lblShapeSizeMargin2.Visible = False
        sldShapeSizeMargin2.Visible = False
        lblShapeRateXY2.Visible = False
        lblShapeRateX2.Visible = False
        lblShapeRateY2.Visible = False
        sldShapeRateXY2.Visible = False
        sldClipping3.Visible = False
        lblClipping3.Visible = False
        lblShapeSizeMargin3.Visible = False
        sldShapeSizeMargin3.Visible = False
        lblShapeRateXY3.Visible = False
        lblShapeRateX3.Visible = False
        lblShapeRateY3.Visible = False
        sldShapeRateXY3.Visible = False
        btnShape1Return.Visible = False
        btnShape1Detail.Visible = True

        btnShape2Return.Visible = False
        btnShape2Detail.Visible = True
        btnShape3Return.Visible = False
        btnShape3Detail.Visible = True
        grpShape1Param.Size = New Drawing.Size(361, 272)
        grpShape2Param.Size = New Drawing.Size(361, 272)
        grpShape3Param.Size = New Drawing.Size(361, 272)
    End Sub
#End Region


#Region "表示切替ボタン"
    '表示切替ボタン
    Private Sub btnViewChange_Click(sender As System.Object, e As System.EventArgs) Handles btnViewChange.Click

        '画面切り替え
        bThFreDiv = Not (bThFreDiv)
        ' The flag is flipped before the call, so ChangeThroughDisp gets the new mode.
        ' imgMain_MouseUp also reads bThFreDiv to decide whether to repaint.
        ChangeThroughDisp(bThFreDiv)

    End Sub
#End Region

#Region "画面上の色の更新"
    ''' <summary>
    ''' 画面上の色の更新
    ''' </summary>
    Private Sub updateFilterImage(sender As System.Object, e As System.EventArgs) Handles ckbEnableShape1.CheckStateChanged, sldShapeSize1.ValueChanged, sldShapeNoise1.ValueChanged, sldShapeContrast1.ValueChanged, sldTextureHalationCutLev.ValueChanged, sldTextureContrast.ValueChanged, ckbEnableTexture.CheckStateChanged, ckbEnableFullLight.CheckStateChanged, sldShapeRateXY1.ValueChanged, sldShapeSizeMargin1.ValueChanged, sldShapeRateXY2.ValueChanged, sldShapeSizeMargin2.ValueChanged, sldShapeNoise2.ValueChanged, sldShapeContrast2.ValueChanged, sldShapeSize2.ValueChanged, ckbEnableShape2.CheckStateChanged, sldShapeRateXY3.ValueChanged, sldShapeSizeMargin3.ValueChanged, sldShapeNoise3.ValueChanged, sldShapeContrast3.ValueChanged, sldShapeSize3.ValueChanged, ckbEnableShape3.CheckStateChanged, sldClipping1.ValueChanged, sldClipping2.ValueChanged, sldClipping3.ValueChanged
        ' No parameter is written here; every listed slider or checkbox change only forces imgMain
        ' to repaint.
        imgMain.Refresh()
    End Sub
#End Region

#Region "画像上をクリックすると座標更新"
    ''' <summary>
    ''' 画像上をクリックすると座標更新
    ''' </summary>
    Private Sub imgMain_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseUp

        ' Turns the control's mouse position into image coordinates by removing the display origin
        ' and dividing by the magnification. Example: e.X=250, origin.X=50, magnification 2 gives
        ' imageX=(250-50)/2=100.
        Dim imageX As Double
        Dim imageY As Double
        ''押下位置_座標算出
        imageX = (e.X - imgMain.origin.X) / imgMain.GetMagnification
        imageY = (e.Y - imgMain.origin.Y) / imgMain.GetMagnification

        ''設定値反映
        set_UnitDataN("guideX", imageX)
        ' Both guide values are stored as Doubles, so at magnification above 1 the position can
        ' fall between pixels.
        set_UnitDataN("guidey", imageY)

        '画像の再描画
        If bThFreDiv Then
            ' The guide position is always stored, but the preview is redrawn only while bThFreDiv
            ' is True.
            imgMain.Refresh()
        End If

    End Sub
#End Region

#Region "輪郭抽出グラデーション処理"
    ''' <summary>
    ''' Checking the gradient box or switching between X and Y both re-apply the shape filter
    ''' display. The direction radios are usable only while the gradient box is checked.
    ''' </summary>
    Private Sub ckbViewGrad_CheckStateChanged(sender As Object, e As System.EventArgs) Handles ckbViewGrad.CheckStateChanged, rdoViewGradX.CheckedChanged, rdoViewGradY.CheckedChanged

        SetDispImageSetting(TypeCommonMacro.DispImageKind.FILTER_SET_SHAPE)
        If ckbViewGrad.Checked Then
            rdoViewGradX.Enabled = True
            rdoViewGradY.Enabled = True
        Else
            rdoViewGradX.Enabled = False
            rdoViewGradY.Enabled = False
        End If
    End Sub
#End Region

#Region "出力画像を選択時の処理"
    Private Sub cmbOutImage_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbOutImage.SelectedIndexChanged
        ' The display setting is applied even while bInit is False; the outputImage parameter is
        ' written only when bInit is True.
        SetDispImageSetting(TypeCommonMacro.DispImageKind.OUTIMAGE_SET)
        If bInit Then
            Dim inputPattern As Double = get_UnitDataN("inputPattern")
            Dim indexNo As Integer = cmbOutImage.SelectedIndex
            ' The ID depends on both the combo index and inputPattern, so the same index can map
            ' to different IDs under different input patterns.
            Dim outImageID As Double = clsTypeOutImageManager.GetValueFromIndex(indexNo, inputPattern)
            set_UnitDataN("outputImage", outImageID)
        End If
    End Sub
#End Region

#Region "照明モード変更選択時に表示を切り替える"
    ''' <summary>
    ''' The mode is stored per camera under a key ending in iCameraNo. Both combos trigger this
    ''' handler, but only cmbBoxLightMode's index is read. Any index other than 0 or 1 writes
    ''' nothing, but DataLoad still runs.
    ''' </summary>
    Private Sub cmbBoxLightMode_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbBoxLightMode.SelectedIndexChanged, ComboBoxEx1.SelectedIndexChanged
        '照明モード
        Select Case cmbBoxLightMode.SelectedIndex
            Case 0  '通常モード
                ' Mode 0 releases the internal light selection, loads the outside light name and
                ' allows the 8-split dark field pattern.
                set_UnitDataN("lightMode" & iCameraNo, 0)
                InternalLightSelectSetting_Release()
                '通常照明の情報に書き換える(名前、数量)
                For index As Integer = 0 To 0

                    ' The loop covers index 0 only, so only the first lightTypeName entry is
                    ' replaced.
                    lightTypeName(index) = GetOutsideLightTypeName(index)
                Next

                '暗視野8分割を使用可能

                rboInputPattern8.Enabled = True
            Case 1  '新照明モード
                set_UnitDataN("lightMode" & iCameraNo, 1)
                ' Mode 1 sets up the internal light selection, loads the internal light name and
                ' disables the 8-split dark field pattern.
                InternalLightSelectSetting()
                '新照明の情報に書き換える(名前、数量)
                For index As Integer = 0 To 0

                    lightTypeName(index) = GetInternalLightTypeName(index)
                Next


                '暗視野8分割を使用不可にする
                rboInputPattern8.Enabled = False
        End Select

        '　各照明毎の設定値を反映する
        DataLoad()

    End Sub
#End Region

#Region "ホワイトバランス自動設定ボタン"
    Private Sub btnWhiteAutoSet_Click(sender As System.Object, e As System.EventArgs) Handles btnWhiteAutoSet.Click

        ' Acts only when bInit is True and CheckWhiteBalance is 0, the state that
        ' UpdateWhiteBalanceState labels AutoSetPossible. The sliders then take the per-channel R,
        ' G and B values.
        If bInit = False Then Exit Sub

        Dim stateValue As Integer = get_UnitDataN("CheckWhiteBalance")

        If stateValue = 0 Then
            Dim autoValue As Double = get_UnitDataN("AutoWhiteBalance")

            sldRed.Measurement = get_UnitDataN("whiteBalanceR")
            sldGreen.Measurement = get_UnitDataN("whiteBalanceG")
            sldBlue.Measurement = get_UnitDataN("whiteBalanceB")

        End If

    End Sub
#End Region

#Region "ホワイトバランス設定"
    Private Sub sldWhiteBalance_ValueChanged(sender As Object, e As System.EventArgs) Handles sldBlue.ValueChanged, sldGreen.ValueChanged, sldRed.ValueChanged
        If bInit = False Then Exit Sub

        Dim str As String

        ' All three channels are written together as one comma-joined string in R, G, B order,
        ' whichever slider changed.
        str = sldRed.Measurement.ToString(ci) & "," & sldGreen.Measurement.ToString(ci) & "," & _
            sldBlue.Measurement.ToString(ci)

        set_UnitDataS("whiteBalance", str)

        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Reads "_whiteBalance" as three '/'-separated groups for R, G and B, each "value,min,max"
    ''' with an optional fourth step field. An empty buffer leaves the sliders untouched. Example:
    ''' "1,0,4/1,0,4,1/2,0,8" sets the red and green ranges to 0..4, the blue range to 0..8, and a
    ''' step of 1 for green only.
    ''' </summary>
    Private Sub setWhiteBalanceLimit()
        Dim buf As String = ""
        FZ_FormBase.FZ_FormBase.GetUnitData(Me.unitNo, "_whiteBalance", buf)

        If buf <> "" Then
            ' The stored current value is copied into Measurement only when the OFFLINE_FLAG
            ' system info is 0 or more; otherwise only the limits and the step are applied.
            Dim flag As Boolean = (FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.OFFLINE_FLAG) >= 0)

            Dim temp As String() = buf.Split("/")
            Dim strArr As String() = temp(0).Split(",")
            ' There is no handler here, so a missing group, a missing field or a failed parse
            ' throws out of this method.
            sldRed.MinValue = Double.Parse(strArr(1), ci)
            sldRed.MaxValue = Double.Parse(strArr(2), ci)

            If flag Then
                sldRed.Measurement = Double.Parse(strArr(0), ci)
            End If

            ' SmallChange is set only when there are exactly four fields; with three fields the
            ' slider keeps its current step.
            If UBound(strArr) = 3 Then
                sldRed.SmallChange = Double.Parse(strArr(3), ci)
            End If

            strArr = temp(1).Split(",")
            sldGreen.MinValue = Double.Parse(strArr(1), ci)
            sldGreen.MaxValue = Double.Parse(strArr(2), ci)

            If flag Then
                sldGreen.Measurement = Double.Parse(strArr(0), ci)
            End If

            If UBound(strArr) = 3 Then
                sldGreen.SmallChange = Double.Parse(strArr(3), ci)
            End If

            strArr = temp(2).Split(",")
            sldBlue.MinValue = Double.Parse(strArr(1), ci)
            sldBlue.MaxValue = Double.Parse(strArr(2), ci)

            If flag Then
                sldBlue.Measurement = Double.Parse(strArr(0), ci)
            End If

            If UBound(strArr) = 3 Then
                sldBlue.SmallChange = Double.Parse(strArr(3), ci)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Maps CheckWhiteBalance to the label text: 0 possible, -1 bright, -2 dark, -3 error. Any
    ''' other value leaves the text as it was. tmrWhiteBalance_Tick uses the same mapping.
    ''' </summary>
    Private Sub UpdateWhiteBalanceState()

        Dim stateValue As Integer = get_UnitDataN("CheckWhiteBalance")


        If stateValue = 0 Then

            lblAutoSetting.Text = GetText("AutoSetPossible")
        ElseIf stateValue = -1 Then

            lblAutoSetting.Text = GetText("AutoSetBright")
        ElseIf stateValue = -2 Then

            lblAutoSetting.Text = GetText("AutoSetDark")

        ElseIf stateValue = -3 Then

            lblAutoSetting.Text = GetText("AutoSetError")
        End If


    End Sub
#End Region

#Region "ホワイトバランス自動設定タイマー用"
    Private Sub tmrWhiteBalance_Tick(sender As System.Object, e As System.EventArgs) Handles tmrWhiteBalance.Tick

        ' The Static value lasts across ticks and starts at 1, which is none of the mapped states.
        ' So the first tick with a state from 0 to -3 always updates the label, and later ticks
        ' rewrite it only when the state changes.
        Static whyState As Integer = 1

        Dim stateValue As Integer = get_UnitDataN("CheckWhiteBalance")
        If whyState <> stateValue Then

            If stateValue = 0 Then

                lblAutoSetting.Text = GetText("AutoSetPossible")
            ElseIf stateValue = -1 Then

                lblAutoSetting.Text = GetText("AutoSetBright")
            ElseIf stateValue = -2 Then

                lblAutoSetting.Text = GetText("AutoSetDark")
            ElseIf stateValue = -3 Then

                lblAutoSetting.Text = GetText("AutoSetError")
            End If
            whyState = stateValue
        End If

    End Sub
#End Region

#Region "ポイント増加機能の有効無効を変更"
    ''' <summary>
    ''' A change of any of the three mode radios clears the point list and resets samplingPointNum
    ''' to 0 before the panel is laid out for the new mode.
    ''' </summary>
    Private Sub rdoPoint_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdoVal.CheckedChanged, rdoPoint.CheckedChanged, rdoSampling.CheckedChanged

        'パラメータ更新
        If bInit = False Then Exit Sub

        'Engine側も更新
        lstPointSet.Items.Clear()

        Call set_UnitDataN("samplingPointNum", 0)

        If rdoPoint.Checked Then
            grpPointSet.TitleText = GetText("PointAppointment")
            lblPintMemo.Visible = True
            btnDelete.Visible = True
            btnEdit.Visible = True
            lstPointSet.Visible = True
            lblPoint.Visible = False
            lblOriginPoint.Visible = False
            lblBai.Visible = False
            cmbPoint.Visible = False
            cmbOriginPoint.Visible = False
            numBai.Visible = False
            btnModel.Visible = False
            btnRegion.Visible = False
            btnSampling.Visible = False
            ' The list was just cleared, so its count is 0 here and all three buttons end up
            ' disabled. Calibration needs at least two points; edit and delete need at least one.
            If lstPointSet.Items.Count < 2 Then
                btnMakeCalib.Enabled = False
            Else
                btnMakeCalib.Enabled = True
            End If
            If lstPointSet.Items.Count > 0 Then
                btnEdit.Enabled = True
                btnDelete.Enabled = True
            Else
                btnEdit.Enabled = False
                btnDelete.Enabled = False
            End If
            ' tmrCalibCursor runs at 100 ms only in point mode; value mode and sampling mode stop
            ' it.
            tmrCalibCursor.Interval = 100
            tmrCalibCursor.Enabled = True
            ' operateSamplingNo is -1 in point and value modes and 0 in sampling mode.
            set_UnitDataN("operateSamplingNo", -1)


        ElseIf rdoVal.Checked Then
            grpPointSet.TitleText = GetText("ValueAppointment")
            lblPintMemo.Visible = False
            btnDelete.Visible = False
            btnEdit.Visible = False
            lstPointSet.Visible = False
            lblPoint.Visible = True
            lblOriginPoint.Visible = True
            lblBai.Visible = True
            cmbPoint.Visible = True
            cmbOriginPoint.Visible = True
            numBai.Visible = True
            btnModel.Visible = False
            btnRegion.Visible = False
            btnSampling.Visible = False
            btnMakeCalib.Enabled = True
            tmrCalibCursor.Enabled = False
            set_UnitDataN("operateSamplingNo", -1)
        Else
            grpPointSet.TitleText = GetText("Sampling")
            lblPintMemo.Visible = False
            btnDelete.Visible = True
            btnEdit.Visible = True
            lstPointSet.Visible = True
            lblPoint.Visible = False
            lblOriginPoint.Visible = False
            lblBai.Visible = False
            cmbPoint.Visible = False
            cmbOriginPoint.Visible = False
            numBai.Visible = False
            btnModel.Visible = True
            btnRegion.Visible = True
            btnSampling.Visible = True
            CheckSamplingFase()
            tmrCalibCursor.Enabled = False
            set_UnitDataN("operateSamplingNo", 0)

        End If
        imgMain.Refresh()

    End Sub
#End Region

#Region "選択された座標点を削除"
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click

        Try
            ' If no item has focus, FocusedItem is Nothing and the next line throws. The empty
            ' Catch swallows this, and the button updates below still run.
            If lstPointSet.Items.Count = 0 Or bInit = False Then Exit Sub

            Dim intFocusItem As Integer = lstPointSet.FocusedItem.Index

            If rdoSampling.Checked Then
                ' In sampling mode the deletion is sent by writing the row index to
                ' operateSamplingNo and then reading DeleteSampling.
                set_UnitDataN("operateSamplingNo", intFocusItem)
                Dim rtn As Double = get_UnitDataN("DeleteSampling")
            End If

            '選択した書面の削除を行う
            '画面上から削除
            lstPointSet.Items.RemoveAt(intFocusItem)
            ' シリアル番号の振り直し
            For ii As Integer = intFocusItem To lstPointSet.Items.Count - 1
                'ListViewの先頭列（シリアル番号）を変更する
                lstPointSet.Items(ii).Text = ii
            Next


            ' After a removal, the same index stays selected, or the new last row if the last row
            ' was removed. Example: with 3 rows, deleting index 2 leaves 2 rows; 2>=2, so row 1 is
            ' selected.
            If lstPointSet.Items.Count > 0 Then
                If intFocusItem >= lstPointSet.Items.Count Then
                    lstPointSet.Items(lstPointSet.Items.Count - 1).Selected = True
                    lstPointSet.Items(lstPointSet.Items.Count - 1).Focused = True
                Else
                    lstPointSet.Items(intFocusItem).Selected = True
                    lstPointSet.Items(intFocusItem).Focused = True
                End If
            End If

        Catch ex As Exception

        End Try

        ' These updates run after an exception caught above as well as after a normal removal.
        If rdoSampling.Checked Then
            CheckSamplingFase()
        End If

        If lstPointSet.Items.Count < 2 Then
            btnMakeCalib.Enabled = False
        Else
            btnMakeCalib.Enabled = True
        End If

        If lstPointSet.Items.Count = 0 Then
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If

        imgMain.Refresh()

    End Sub
#End Region

#Region "キャリブレーション作成ボタン"
    Private Sub btnMakeCalib_Click(sender As System.Object, e As System.EventArgs) Handles btnMakeCalib.Click
        If bInit = False Then Exit Sub

        Dim strBuf As String

        ' In point and sampling modes the string starts with the row count, followed by each row's
        ' pixel pair and actual pair. Mid drops the first and last character, e.g. "(10,20)"
        ' becomes "10,20". So two rows give "2,px,py,ax,ay,px,py,ax,ay".
        If rdoPoint.Checked Or rdoSampling.Checked Then
            strBuf = lstPointSet.Items.Count

            For i As Integer = 0 To lstPointSet.Items.Count - 1
                ' 9/3 スタンドアロン処理 FZ_Set_Util.FZExtensText の改造に伴う処理
                ' Camera画素座標 格納内容"(y,x)"から"y,x"に変更処理
                Dim buf As String
                buf = lstPointSet.Items(i).SubItems(1).Text
                strBuf = strBuf & "," & Mid(buf, 2, buf.Length - 2)
                buf = lstPointSet.Items(i).SubItems(2).Text
                strBuf = strBuf & "," & Mid(buf, 2, buf.Length - 2)
            Next

            ' SetUnitData returning True is treated as failure here and shows the FailedCalib
            ' message.
            If SetUnitData("calibSpecifyingPoint", strBuf) Then
                FZ_CustomControl.MessageDialog.Show(GetText("FailedCalib"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            End If

        ElseIf rdoVal.Checked Then
            ' Value mode sends the point index, the origin index and numBai formatted with ci.
            strBuf = cmbPoint.SelectedIndex & "," & cmbOriginPoint.SelectedIndex & "," & numBai.Value.ToString(ci)

            If SetUnitData("calibParameterInput", strBuf) Then
                FZ_CustomControl.MessageDialog.Show(GetText("FailedCalib"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            End If

        End If

        ' Runs whatever the outcome, including when none of the three radios is checked.
        UpdateCalibPara()

    End Sub


#End Region

#Region "指導線上でマウスダウンしてから移動を行うとキャリブレーションポイントの新規追加・決定を行う"
    Private Sub imgMain_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseDown
        If bInit = False Then Exit Sub

        With Me.lstPointSet
            ' A new point is added only when there are fewer than 3 rows, tab 4 is selected and
            ' point mode is on.
            If .Items.Count >= 3 Or tcNormal.SelectedIndex <> 4 Or Not (Me.rdoPoint.Checked) Then Exit Sub

            ' The handler is detached while the modal dialog is open, so clicks cannot start a
            ' second dialog. It is reattached at the end.
            RemoveHandler imgMain.MouseDown, AddressOf imgMain_MouseDown

            Dim lawpnt As Point = imgMain.GetLawPoint(e.X, e.Y)
            selectDlg = New PointSetting(Me, lawpnt.X, lawpnt.Y, 0, 0, 9999.9999, 9999.9999)
            imgMain.Refresh()
            If selectDlg.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' Each row holds its index text, then the pixel pair, then the actual pair, each
                ' pair in parentheses that btnMakeCalib_Click later strips.
                Dim tempList As New ListViewItem
                tempList.SubItems.Add("(" & gpointX.ToString(ci) & "," & gpointY.ToString(ci) & ")")
                tempList.SubItems.Add("(" & gActualX.ToString(ci) & "," & gActualY.ToString(ci) & ")")

                btnEdit.Enabled = True
                btnDelete.Enabled = True

                .Items.Add(tempList)
                ' The text is set after Add, so it equals the row's zero-based index, the same
                ' numbering that btnDelete_Click restores.
                .Items(.Items.Count - 1).Text = .Items.Count - 1

                If lstPointSet.Items.Count < 2 Then
                    btnMakeCalib.Enabled = False
                Else
                    btnMakeCalib.Enabled = True
                End If

                .Items(.Items.Count - 1).Selected = True
                .Items(.Items.Count - 1).Focused = True

            Else
                ' When the dialog is cancelled, the focused row, if any, is selected again.
                If Not (IsNothing(.FocusedItem)) Then
                    .Items(.FocusedItem.Index).Selected = True
                    .Items(.FocusedItem.Index).Focused = True
                End If
            End If

            ' The dialog is disposed and selectDlg cleared before the final repaint and the
            ' handler's reattachment.
            selectDlg.Dispose()
            selectDlg = Nothing

            imgMain.Refresh()
            AddHandler imgMain.MouseDown, AddressOf imgMain_MouseDown
        End With
    End Sub
#End Region

End Class
