' Implements the calibration, brightness and white-balance tab pages of NormalForm, exchanging
' every setting with the unit through the keyed UnitDataN, UnitDataS and SetUnitData accessors. A
' single figure editor, figSetArea, is moved into the selected tab's panel when area setting
' starts, and ModeChanged routes back through figSetArea_EditFinished to restore the panels when
' editing ends. Calibration points live only as ListView rows whose cells hold "(x,y)" text
' formatted with ci. btnEdit_Click, btnMakeCalib_Click and DrawCalibCursor parse that text back.
' Most handlers do nothing until bInit is True.
Imports ProcItemForm
Imports FZ_CustomControl
Imports CameraImageSupport
Imports FZ_FormBase

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "明るさレバーの設定"
    ''' <summary>
    ''' 明るさレベルの変更時に通知されるPaintイベントの処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub pbBrightRange_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pbBrightRange.Paint

        ' The bar spans 99 units across pbBrightRange. The brightness value is used directly as a
        ' position on that scale, and the highlighted span is drawn around it.
        Dim mouseWidth As Integer   'マウス１目盛り中点から中点までのピクセル幅（１目盛り　１dB）
        Dim mouseCenter As Integer  'マウスの中心目盛りNo(1～4レベル=> 明るさインデックスとして0～3を使用)
        Dim mouseValue As Integer   '中心目盛りのdB数
        Dim minBrightValue As Integer = 0
        Dim maxBrightValue As Integer = 0
        Dim maxLevel As Integer
        Dim redBrush As SolidBrush
        Dim whiteBrush As SolidBrush

        ' drLevel is zero-based, so maxLevel runs from 1 up and picks which levelNMin/levelNMax
        ' pair bounds the value. For any maxLevel outside 1–4 both bounds stay 0, and the value is
        ' clamped to 0.
        maxLevel = CInt(UnitDataN("drLevel")) + 1
        mouseCenter = CInt(UnitDataN("brightValue"))

        ''中心dB数に対する本システムでのdB範囲
        Select Case maxLevel
            Case 1
                minBrightValue = CInt(UnitDataN("level1Min"))
                maxBrightValue = CInt(UnitDataN("level1Max"))
            Case 2
                minBrightValue = CInt(UnitDataN("level2Min"))
                maxBrightValue = CInt(UnitDataN("level2Max"))
            Case 3
                minBrightValue = CInt(UnitDataN("level3Min"))
                maxBrightValue = CInt(UnitDataN("level3Max"))
            Case 4
                minBrightValue = CInt(UnitDataN("level4Min"))
                maxBrightValue = CInt(UnitDataN("level4Max"))
        End Select

        'ファイル設定の範囲に収まるように調整
        If mouseCenter < minBrightValue Then
            mouseCenter = minBrightValue
        End If

        If maxBrightValue < mouseCenter Then
            mouseCenter = maxBrightValue
        End If

        ' Span width grows with the level. For example, drLevel 1 gives maxLevel 2, and with
        ' stepBright 5 the span is 10 units wide.
        mouseWidth = maxLevel * CInt(UnitDataN("stepBright"))

        Dim nMidPoint As Integer = mouseWidth \ 2                   '１目盛り中点から中点までのピクセル数
        ' For odd widths the right side gets the extra unit. A width of 5 splits into 2 on the
        ' left and 3 on the right, so the span still totals 5.
        Dim nRightPoint As Integer = CInt(mouseWidth - nMidPoint)   'マウス目盛り　右側の目盛り幅（整数のため）

        Dim redAreaFrom As Integer = mouseCenter - nMidPoint - 1
        Dim redAreaTo As Integer = mouseCenter + nRightPoint - 1
        ' Scale units to pixels with integer division. With width 10 and center 50, the span runs
        ' from 44 to 54. On a 198-pixel box that is x 88 to x 108.
        Dim redAreaX As Integer = CInt(pbBrightRange.Width * redAreaFrom) \ 99
        Dim redAreaY As Integer = CInt(pbBrightRange.Width * redAreaTo) \ 99
        redBrush = New SolidBrush(Color.Blue) '部分着色で塗る色を指定(ブラシ作成)
        whiteBrush = New SolidBrush(Me.BackColor)


        ' The background colour is painted on either side of the span only when room is left
        ' there. This clears a previous span without repainting the whole box.
        If redAreaFrom > 0 Then e.Graphics.FillRectangle(whiteBrush, 0, 0, redAreaX, 8)
        e.Graphics.FillRectangle(redBrush, redAreaX, 0, (redAreaY - redAreaX), 8)
        If redAreaTo < 99 Then e.Graphics.FillRectangle(whiteBrush, redAreaY, 0, (pbBrightRange.Width - redAreaY), 8)

        Dim ptarrow As New SolidBrush(Color.Red)
        ' A fixed 2-pixel strip starts at 78/99 of the width, just under the 8-pixel bar, and runs
        ' to the right edge.
        Dim xstart As Integer = CInt(pbBrightRange.Width * 78) \ 99
        Dim ystart As Integer = 8
        e.Graphics.FillRectangle(ptarrow, xstart, ystart, pbBrightRange.Width, 2)
        ptarrow.Dispose()
        whiteBrush.Dispose()
        redBrush.Dispose()
    End Sub
#End Region
#Region "選択カメラの変更時の処理"
    ''' <summary>
    ''' Each of cameras 0–7 keeps its own view. The first visit fits the image to the window and
    ''' sets the bSetMagnification flag. Later visits restore the magnification and origin held in
    ''' magnification(i) and pointOrigin(i). An index outside 0–7 changes nothing, including
    ''' prevCameraNo.
    ''' </summary>
    Private Sub SelectedCameraChanged(ByVal afterCameraNo As Integer)
        Dim i As Integer = afterCameraNo

        If i >= 0 And i < 8 Then
            If bSetMagnification(i) = False Then
                imgMain.SetZoomFit()                    '画像の表示エリアに合わせた倍率表示
                zoomMain.ImageWindow = imgMain
                bSetMagnification(i) = True
            Else
                imgMain.magnification = magnification(i)
                imgMain.origin = pointOrigin(i)
                zoomMain.ImageWindow = imgMain
            End If
            prevCameraNo = i
        End If
    End Sub

#End Region


#Region "明るさラインエディット終了アクション処理"

    ''' <summary>
    ''' Handles both cancel and change. Only a figure tagged FIGURE_MODEL is checked against the
    ''' registered model figure.
    ''' </summary>
    Private Sub figSetArea_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles figSetArea.FigureCanceled, figSetArea.FigureChanged

        'NG図形が設定された場合
        If figSetArea.DataIdentNum_Figure = FIGURE_MODEL Then

            '規定外の図形種別が設定された場合に初期値を設定し、通知
            CheckFigureRegister(FIGURE_MODEL, figSetArea, GetText("FailedRegisterModel"))

        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause and runs from figSetArea_ModeChanged when edit mode is left. It hides
    ''' the editor and shows again the panels that btnAreaSet_Click hid on the current tab.
    ''' </summary>
    Private Sub figSetArea_EditFinished(ByVal sender As Object, ByVal e As System.EventArgs)

        If bInit = False Then Exit Sub

        Dim tc As Integer = Me.tcNormal2.SelectedIndex

        figSetArea.Visible = False
        If tc = FNO_SCREENX Then
            grppnlFigureSetC.Visible = False
            grppnlImageSetC.Visible = True
        ElseIf tc = FNO_WHITEBALANCEX Then
            grppnlFigureSetI.Visible = False
            grppnlImageSetI.Visible = True
        ElseIf tc = FNO_CALIBX Then
            GroupPanel6.Visible = True
            grpCalib.Visible = True
            grpPointSet.Visible = True
            If rdoSampling.Checked = True Then
                lstPointSet.Focus()
                CheckSamplingFase()
            End If
            ' On the calibration tab the operated sampling index returns to 0 whichever point mode
            ' is selected.
            UnitDataN("operateSamplingNo") = 0
        End If

        ' Undoes the disabling done in btnAreaSet_Click, for every tab.
        Me.tsbNormal2.Enabled = True
        Me.grpLenSet3.Enabled = True

    End Sub

    ''' <summary>
    ''' Compares the figure in the editor with the unit's registered figure for figureNo. On any
    ''' difference, the editor's kind and data are replaced with the registered ones and message is
    ''' shown, so only the registered shape can remain.
    ''' </summary>
    Private Sub CheckFigureRegister(ByVal figureNo As Integer, ByRef figsetTarget As FigureSetControl, ByVal message As String)

        Dim figData(0) As Integer       '図形データ

        '図形データ取得
        figsetTarget.GetFigureData(figData)

        Dim checkFigData(0) As Integer
        Dim prmFigsetKind As Integer       '図形種別
        Dim checkDataSize As Integer
        Dim fdataSize As Integer
        Dim compare As Boolean

        '選択された図形のデータを取得する
        GetUnitFigure(figureNo, prmFigsetKind, checkFigData)

        compare = True

        ' The low 16 bits of element 0 hold the data size. Unequal sizes count as a mismatch
        ' without comparing any further elements.
        fdataSize = figData(0) And &HFFFF
        checkDataSize = checkFigData(0) And &HFFFF
        If fdataSize = checkDataSize Then
            ' Ceiling(size/4) elements are compared. A size of 20 checks elements 0–4, and 21
            ' checks 0–5.
            Dim checkSize As Integer = CInt(Math.Ceiling(checkDataSize / 4))
            For i As Integer = 0 To checkSize - 1
                If Not figData(i) = checkFigData(i) Then
                    compare = False
                    Exit For
                End If
            Next
        Else
            compare = False
        End If

        If compare = False Then
            figsetTarget.FigureKind = prmFigsetKind
            figsetTarget.SetFigureData(checkFigData)
            MessageDialog.Show(message, GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If

    End Sub

    ''' <summary>
    ''' Entering Edit mode freezes the image (throughDisp False), attaches the editor to imgMain and
    ''' locks the toolbar. Every other mode runs the end-of-edit cleanup, resumes the through
    ''' display and detaches the editor.
    ''' </summary>
    Private Sub figSetArea_ModeChanged(ByVal sender As Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figSetArea.ModeChanged

        'フィギュア編集モード的だったら
        If e.Mode = FigEditMode.Edit Then
            imgMain.throughDisp = False
            Me.figSetArea.ImageWindow = Me.imgMain
            Me.imgMain.Refresh()
            Me.tsbNormal2.Enabled = False
            Exit Sub
        End If

        figSetArea_EditFinished(sender, e)

        imgMain.throughDisp = True
        Me.figSetArea.ImageWindow = Nothing

        Me.tsbNormal2.Enabled = True
    End Sub
#End Region


#Region "明るさレベルの設定処理"

    ''' <summary>
    ''' Adding figSetArea to a panel's Controls moves it out of its previous container. The one
    ''' editor is shared by the screen and white-balance tabs.
    ''' </summary>
    Private Sub btnAreaSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAreaSet.Click

        If bInit = False Then Exit Sub

        Dim tc As Integer = Me.tcNormal2.SelectedIndex

        If tc = FNO_SCREENX Then
            grppnlFigureSetC.Controls.Add(figSetArea)
            grppnlFigureSetC.Visible = True
            grppnlImageSetC.Visible = False
            Me.tsbNormal2.Enabled = False
            Me.grpLenSet3.Enabled = False
        ElseIf tc = FNO_WHITEBALANCEX Then
            grppnlFigureSetI.Controls.Add(figSetArea)
            grppnlFigureSetI.Visible = True
            grppnlImageSetI.Visible = False
            Me.tsbNormal2.Enabled = False
            Me.grpLenSet3.Enabled = False
        End If

        ' On tabs other than the two above, no panel is swapped and the toolbar stays enabled. The
        ' editor is still shown and switched to editing.
        figSetArea.DeleteDisable = False
        figSetArea.Visible = True
        figSetArea.DataIdentNum_Figure = FIGURE_FOCUSWHITE
        figSetArea.SwitchEditMode()
    End Sub

    ''' <summary>
    ''' grpLenSet3 is a single group shared across tabs. It is hidden on the screen tab, and on the
    ''' white-balance tab it is resized and moved into that tab's page with the density controls
    ''' hidden.
    ''' </summary>
    Private Sub DispCommonParam()

        Dim tc As Integer = Me.tcNormal2.SelectedIndex

        If tc = FNO_SCREENX Then
            grpLenSet3.Visible = False
        ElseIf tc = FNO_WHITEBALANCEX Then
            UpdateWhiteBalanceState()  'ホワイトバランスの状態チェック

            sldDensity.Visible = False
            lblDensityComment1.Visible = False
            lblIrisDensity.Visible = False

            lblAreaComment1.Text = GetText("AreaComment3")
            lblAreaComment2.Text = GetText("AreaComment4")
            grpLenSet3.Height = 92
            tcNormal2.TabPages(tc).Controls.Add(grpLenSet3)
            grpLenSet3.Visible = True
        End If

    End Sub
#End Region


    ''' <summary>
    ''' ホワイトバランスの自動設定処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub btnWhiteAutoSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWhiteAutoSet.Click

        ' Auto white balance runs only when CheckWhiteBalance reports 0, the state that
        ' UpdateWhiteBalanceState labels AutoSetPossible.
        If bInit = False Then Exit Sub

        Dim ret As Integer = CInt(UnitDataN("CheckWhiteBalance"))
        If ret = 0 Then
            ' AutoWhiteBalance is read before the per-channel coefficients, and those three
            ' readings then overwrite the slider positions.
            Dim result As Double = UnitDataN("AutoWhiteBalance")
            sldRed.Measurement = UnitDataN("whiteBalanceR")
            sldGreen.Measurement = UnitDataN("whiteBalanceG")
            sldBlue.Measurement = UnitDataN("whiteBalanceB")
        End If

    End Sub


    ''' <summary>
    ''' ホワイトバランスのスライダー変更時にホワイトバランス係数の設定
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub sldWhiteBalance_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldBlue.ValueChanged, sldGreen.ValueChanged, sldRed.ValueChanged

        ' Any of the three sliders rebuilds the whole "R,G,B" string for the current camera. For
        ' example, camera 0 gets key whiteBalance0 with a value such as "1.2,1,0.9". ci keeps the
        ' decimal point fixed whatever the user's locale.
        If bInit = False Then Exit Sub

        'R,G,Bの文字列設定後、カメラ設定の共有メモリの設定インタフェースectrorへ通知
        Dim newSettingStr As String =
             sldRed.Measurement.ToString(ci) & "," &
             sldGreen.Measurement.ToString(ci) & "," &
             sldBlue.Measurement.ToString(ci)
        UnitDataS("whiteBalance" & Me.iCameraNo) = newSettingStr
        imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' bExec is Static, so it keeps the last seen state between ticks and the label is rewritten
    ''' only when the state changes. It starts at 1, so the first tick updates the label unless the
    ''' state is already 1. Codes other than 0, -110 and -111 are still remembered but leave the
    ''' label as it was.
    ''' </summary>
    Private Sub tmrWhiteBalance_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrWhiteBalance.Tick
        Static bExec As Integer = 1

        Dim newstate As Integer = CInt(UnitDataN("CheckWhiteBalance"))
        If Not newstate = bExec Then
            If newstate = 0 Then
                lblAutoSetting.Text = GetText("AutoSetPossible")
            ElseIf newstate = -110 Then
                lblAutoSetting.Text = GetText("AutoSetBright")
            ElseIf newstate = -111 Then
                lblAutoSetting.Text = GetText("AutoSetDark")
            End If
            bExec = newstate
        End If

    End Sub

    ''' <summary>
    ''' Sets the label unconditionally and, unlike the timer, maps every unlisted code to
    ''' AutoSetError.
    ''' </summary>
    Private Sub UpdateWhiteBalanceState()
        Dim newstate As Integer = CInt(UnitDataN("CheckWhiteBalance"))

        If newstate = 0 Then
            lblAutoSetting.Text = GetText("AutoSetPossible")
        ElseIf newstate = -110 Then
            lblAutoSetting.Text = GetText("AutoSetBright")
        ElseIf newstate = -111 Then
            lblAutoSetting.Text = GetText("AutoSetDark")
        Else
            lblAutoSetting.Text = GetText("AutoSetError")
        End If
    End Sub


    ''' <summary>
    ''' CheckedChanged fires on both the radio that unchecks and the one that checks, so this runs
    ''' twice per switch. Each run clears the point list and samplingPointNum.
    ''' </summary>
    Private Sub rdoPoint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoVal.CheckedChanged, rdoPoint.CheckedChanged, rdoSampling.CheckedChanged

        If bInit = False Then Exit Sub

        lstPointSet.Items.Clear()
        UnitDataN("samplingPointNum") = 0

        If rdoPoint.Checked = True Then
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

            ' The list was just cleared, so these checks leave Make Calibration, Edit and Delete
            ' disabled in point mode.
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


            ' Point mode repaints imgMain every 100 ms so DrawCalibCursor's crosses stay on
            ' screen. The other modes stop the timer.
            tmrCalibCursor.Interval = 100
            tmrCalibCursor.Enabled = True

            UnitDataN("operateSamplingNo") = -1     '未選択の状態に

        ElseIf rdoVal.Checked = True Then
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

            ' Value mode needs no listed points, so calibration can be made at once.
            btnMakeCalib.Enabled = True

            tmrCalibCursor.Enabled = False

            UnitDataN("operateSamplingNo") = -1     '未選択の状態に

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
            ' Sampling mode selects sampling 0, while the other two modes set -1 for none
            ' selected.
            UnitDataN("operateSamplingNo") = 0
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        ' Any exception here, such as FocusedItem being Nothing, abandons the removal part. The
        ' button states below are still updated.
        Try

            If lstPointSet.Items.Count = 0 Or bInit = False Then Exit Sub

            Dim selPos As Integer = lstPointSet.FocusedItem.Index  '選択行数を取得

            If rdoSampling.Checked = True Then
                ' The unit is told which sampling to delete by setting operateSamplingNo before
                ' reading DeleteSampling.
                UnitDataN("operateSamplingNo") = selPos
                Dim ret As Double = UnitDataN("DeleteSampling")
            End If

            lstPointSet.Items.RemoveAt(selPos)

            ' Rows after the removed one are renumbered so each row's text equals its index. With
            ' rows 0–3, deleting row 1 relabels the old rows 2 and 3 as 1 and 2.
            For i As Integer = selPos To lstPointSet.Items.Count - 1
                lstPointSet.Items(i).Text = CStr(i)
            Next i

            If lstPointSet.Items.Count > 0 Then
                ' Selection stays at the same position, or moves to the new last row when the last
                ' row was deleted.
                If selPos >= lstPointSet.Items.Count Then
                    lstPointSet.Items(lstPointSet.Items.Count - 1).Selected = True
                    lstPointSet.Items(lstPointSet.Items.Count - 1).Focused = True
                Else
                    lstPointSet.Items(selPos).Selected = True
                    lstPointSet.Items(selPos).Focused = True
                End If
            End If
        Catch ex As Exception
        End Try

        If rdoSampling.Checked = True Then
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

    End Sub


    ''' <summary>
    ''' Point and sampling modes send "count,x,y,ax,ay,…" with the parentheses stripped from each
    ''' cell. Two rows "(10,20)"/"(1.5,2.5)" and "(30,40)"/"(3,4)" give "2,10,20,1.5,2.5,30,40,3,4".
    ''' Value mode sends "point index,origin index,factor". A nonzero SetUnitData result shows
    ''' FailedCalib.
    ''' </summary>
    Private Sub btnMakeCalib_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMakeCalib.Click

        If bInit = False Then Exit Sub

        Dim sval As String
        Dim ix As Integer

        If rdoPoint.Checked = True Or rdoSampling.Checked = True Then        '指定点方式
            Dim matx As String
            sval = CStr(lstPointSet.Items.Count)
            For ix = 0 To lstPointSet.Items.Count - 1
                matx = lstPointSet.Items(ix).SubItems(1).Text
                sval = sval & "," & Mid(matx, 2, matx.Length - 2)
                matx = lstPointSet.Items(ix).SubItems(2).Text
                sval = sval & "," & Mid(matx, 2, matx.Length - 2)
            Next ix
            If SetUnitData("calibSpecifyingPoint", sval) <> 0 Then
                MessageDialog.Show(GetText("FailedCalib"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            End If
        ElseIf rdoVal.Checked = True Then
            sval = cmbPoint.SelectedIndex & "," & cmbOriginPoint.SelectedIndex & "," & numBai.Value.ToString(ci)
            If SetUnitData("calibParameterInput", sval) <> 0 Then
                MessageDialog.Show(GetText("FailedCalib"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            End If
        End If

        ' The displayed parameters are refreshed even after a failed or skipped setting.
        UpdateCalibPara()

    End Sub


    ''' <summary>
    ''' キャリブレーション設定値の設定処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub imgMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseDown

        If bInit = False Then Exit Sub

        With lstPointSet

            ' Points are added by clicking only on the calibration tab, only in point mode, and
            ' only below MAX_POINT rows.
            If .Items.Count >= MAX_POINT Or tcNormal2.SelectedIndex <> FNO_CALIBX Or rdoPoint.Checked = False Then Exit Sub

            ' The handler is detached while the modal dialog is open and reattached afterwards, so
            ' clicks cannot start a second dialog.
            RemoveHandler imgMain.MouseDown, AddressOf imgMain_MouseDown

            Dim pos As Point = imgMain.GetLawPoint(e.X, e.Y)

            ' Opens with the clicked image position and a zero actual position. While selectDlg is
            ' set, DrawCalibCursor shows only the dialog's point.
            selectDlg = New PointSetting(Me, pos.X, pos.Y, 0, 0, 9999.9999, 9999.9999)

            Dim res As DialogResult = selectDlg.ShowDialog

            If res = System.Windows.Forms.DialogResult.OK Then
                Dim li As New ListViewItem
                ' Cells use "(x,y)" with ci formatting because btnEdit_Click, btnMakeCalib_Click
                ' and DrawCalibCursor parse this exact shape.
                li.SubItems.Add("(" & gpointX.ToString(ci) & "," & gpointY.ToString(ci) & ")")
                li.SubItems.Add("(" & gActualX.ToString(ci) & "," & gActualY.ToString(ci) & ")")
                btnEdit.Enabled = True
                btnDelete.Enabled = True
                .Items.Add(li)
                ' Text is set after Add so the new row's label equals its index, matching the
                ' renumbering in btnDelete_Click.
                .Items(.Items.Count - 1).Text = CStr(.Items.Count - 1)

                If lstPointSet.Items.Count < 2 Then
                    btnMakeCalib.Enabled = False
                Else
                    btnMakeCalib.Enabled = True
                End If

                .Items(.Items.Count - 1).Selected = True
                .Items(.Items.Count - 1).Focused = True

            ElseIf Not IsNothing(.FocusedItem) Then
                .Items(.FocusedItem.Index).Selected = True
                .Items(.FocusedItem.Index).Focused = True
            End If


            selectDlg.Dispose()

            ' Clearing selectDlg switches DrawCalibCursor back to drawing every listed point.
            selectDlg = Nothing

            AddHandler imgMain.MouseDown, AddressOf imgMain_MouseDown

        End With

    End Sub
    ''' <summary>
    ''' 位置の変更処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        If bInit = False Then Exit Sub

        With lstPointSet

            ' Editing works in point or sampling mode on the calibration tab. Value mode has no
            ' rows to edit.
            If .Items.Count <= 0 Or tcNormal2.SelectedIndex <> FNO_CALIBX Or _
                (rdoPoint.Checked = False And rdoSampling.Checked = False) Then Exit Sub

            Try

                Dim selrow As Integer = lstPointSet.FocusedItem.Index
                Dim veiX As Double = 0
                Dim veiY As Double = 0
                Dim actX As Double = 0
                Dim actY As Double = 0
                Dim ca As String = lstPointSet.Items.Item(selrow).SubItems(1).Text

                ca = ca.Replace("(", "")
                ca = ca.Replace(")", "")

                ' InStr is 1-based, so the comma at InStr-1 splits "12.5,30" into "12.5" and "30"
                ' (InStr 5, Substring(0,4) and Substring(5,2)). Val always reads '.' as the
                ' decimal point, matching the ci-formatted text.
                veiX = Val(ca.Substring(0, InStr(ca, ",") - 1))
                veiY = Val(ca.Substring(InStr(ca, ","), ca.Length - InStr(ca, ",")))

                ca = lstPointSet.Items.Item(selrow).SubItems(2).Text

                ca = ca.Replace("(", "")
                ca = ca.Replace(")", "")

                actX = Val(ca.Substring(0, InStr(ca, ",") - 1))
                actY = Val(ca.Substring(InStr(ca, ","), ca.Length - InStr(ca, ",")))

                ' Point rows are edited in PointSetting, prefilled with both positions. Sampling
                ' rows open Sampling with only the actual position.
                If rdoPoint.Checked = True Then
                    selectDlg = New PointSetting(Me, veiX, veiY, actX, actY, 9999.9999, 9999.9999)
                    If selectDlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        Try
                            lstPointSet.Items.Item(selrow).SubItems(1).Text = "(" & gpointX.ToString(ci) & "," & gpointY.ToString(ci) & ")"
                            lstPointSet.Items.Item(selrow).SubItems(2).Text = "(" & gActualX.ToString(ci) & "," & gActualY.ToString(ci) & ")"

                            If lstPointSet.Items.Count < 2 Then
                                btnMakeCalib.Enabled = False
                            Else
                                btnMakeCalib.Enabled = True
                            End If

                        Catch ex As Exception
                        End Try
                    End If
                    selectDlg.Dispose()
                    selectDlg = Nothing
                Else
                    Dim openSampling As New Sampling
                    openSampling.Owner = Me
                    openSampling.positionX = actX
                    openSampling.positionY = actY
                    If openSampling.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        ' The chosen actual position is written to the unit for the focused
                        ' sampling. Both cells are then refilled from the unit's sampling and real
                        ' positions, so the row shows what the unit holds.
                        UnitDataN("operateSamplingNo") = lstPointSet.FocusedItem.Index
                        UnitDataN("realPositionX") = openSampling.positionX
                        UnitDataN("realPositionY") = openSampling.positionY
                        lstPointSet.Items.Item(selrow).SubItems(1).Text = "(" & UnitDataN("samplingPositionX").ToString(ci) & "," & UnitDataN("samplingPositionY").ToString(ci) & ")"
                        lstPointSet.Items.Item(selrow).SubItems(2).Text = "(" & UnitDataN("realPositionX").ToString(ci) & "," & UnitDataN("realPositionY").ToString(ci) & ")"
                    End If
                    openSampling.Dispose()
                    CheckSamplingFase()
                End If

                .Items(selrow).Selected = True
                .Items(selrow).Focused = True

            Catch ex As Exception
            End Try

        End With

    End Sub

#Region "キャリブレーション関係"

    ''' <summary>
    ''' Forces imgMain to repaint at the timer interval, which is 100 ms when point mode enables it.
    ''' </summary>
    Private Sub tmrCalibCursor_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrCalibCursor.Tick
        imgMain.Refresh()
    End Sub


    ''' <summary>
    ''' キャリブレーション指定位置を描画
    ''' </summary>
    ''' 
    Private Sub imgMain_DisplayUpdate(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgMain.DisplayUpdate

        ' Crosses are drawn only on the calibration tab in point mode.
        If tcNormal2.SelectedIndex <> FNO_CALIBX Or rdoPoint.Checked = False Then Exit Sub
        DrawCalibCursor()

    End Sub
    ''' <summary>
    ''' Each cross is 20 units wide and tall, centered on the point. Parsing with ci matches the
    ''' ToString(ci) text stored in the list. A cell that does not split into exactly two values is
    ''' skipped.
    ''' </summary>
    Private Sub DrawCalibCursor()
        Dim x, y As Double

        If rdoPoint.Checked = True Then
            If Not IsNothing(selectDlg) Then
                x = selectDlg.stdPoint.PositionX
                y = selectDlg.stdPoint.PositionY
                imgMain.DrawLine(x - 10, y, x + 10, y)
                imgMain.DrawLine(x, y - 10, x, y + 10)
            Else

                For i As Integer = 0 To lstPointSet.Items.Count - 1
                    Dim posx As String = lstPointSet.Items(i).SubItems(1).Text
                    Dim pos As String() = Split(Mid(posx, 2, posx.Length - 2), ",")
                    If pos.Length = 2 Then
                        x = Double.Parse(pos(0), ci)
                        y = Double.Parse(pos(1), ci)
                        imgMain.DrawLine(x - 10, y, x + 10, y)
                        imgMain.DrawLine(x, y - 10, x, y + 10)
                    End If
                Next

            End If

        End If

    End Sub

    ''' <summary>
    ''' Labels A–F change only when calibParameter has exactly six comma-separated values. From
    ''' calibView's two values only the first is shown, so any other count leaves the labels
    ''' unchanged.
    ''' </summary>
    Private Sub UpdateCalibPara()

        Dim vals As String = UnitDataS("calibParameter")
        Dim prms As String() = Split(vals, ",")
        If prms.Length = 6 Then
            lblCalibAVal.Text = prms(0)
            lblCalibBVal.Text = prms(1)
            lblCalibCVal.Text = prms(2)
            lblCalibDVal.Text = prms(3)
            lblCalibEVal.Text = prms(4)
            lblCalibFVal.Text = prms(5)
        End If

        vals = UnitDataS("calibView")
        prms = Split(vals, ",")
        If prms.Length = 2 Then
            lblSiya.Text = prms(0)
        End If
    End Sub

#End Region

End Class
