' The handlers switch the shared figure-setting control and the main image between two setups: a
' single model figure, and a mask of up to eight figures with OR/NOT options. They do this for two
' figure pairs, the search model on the model tab and the detection mask model on the other model
' tab. Shared state ties the handlers together: iSerchFigNo and iSmallSerchFigNo, the
' figsetSetting limits, imgMain.subNo and iRegistMode. Toggle buttons keep their on/off state in
' their own caption text. The measurement buttons write a command key with set_UnitDataN and read
' the results back with get_UnitDataN.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' 図形登録モード切替え時の処理
    ''' </summary>
    ''' <param name="sender">イベント発生コントロール</param>
    ''' <param name="e">イベントパラメータ</param>
    Private Sub figsetSetting_ModeChanged(ByVal sender As Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figsetSetting.ModeChanged
        ' lCheck starts True because CheckFigureRegister can only clear it, so it stays True only
        ' when the edited figure matches the stored one.
        Dim lCheck As Boolean = True
        ' Only the two model tabs react to a mode change; on any other tab nothing happens.
        Select Case tcNormal.SelectedIndex
            Case ERRMODELREG_TAB
                Dim lFigDataN(0) As Integer
                Dim lFigKindN As Integer
                ' Mode 1 hides the mask and edit buttons during editing; any other mode value is
                ' taken as leaving edit mode.
                If e.Mode = 1 Then
                    '登録モードの場合

                    btnSmallMask.Visible = False
                    btnSmallEdit.Visible = False
                Else

                    '登録モードから図形登録モードへの遷移
                    CheckFigureRegister(figsetSetting, iSmallSerchFigNo, lCheck)
                    GetUnitFigure(FIGURE_NO_DEMMODEL, lFigKindN, lFigDataN)
                    btnSmallMask.Visible = True
                    ' The mask button is enabled only when the upper 16 bits of the stored
                    ' figure's first element are non-zero; for example &H00010004 enables it and
                    ' &H00000004 does not.
                    If (lFigDataN(0) And &HFFFF0000) <> 0 Then
                        btnSmallMask.Enabled = True
                    Else
                        btnSmallMask.Enabled = False
                    End If

                    btnSmallEdit.Visible = True

                    ' The control is put back to the single-figure model setup only when the
                    ' figures match; on a mismatch its current settings are left as they are.
                    If lCheck = True Then
                        iSmallSerchFigNo = FIGURE_NO_DEMMODEL '小物探し図形登録
                        figsetSetting.FigureMax = 1
                        figsetSetting.DataIdentNum_Figure = FIGURE_NO_DEMMODEL
                        figsetSetting.OrNotEnabled = False
                        figsetSetting.NotOnlyFigureEnabled = False
                    End If
                    ' The image returns to the standard sub number, and both display buttons are
                    ' re-enabled from the unit's state before the redraw.
                    imgMain.subNo = STD_SUB_NO
                    btnDetMaskMOdelDisp.Visible = True
                    SetModelDispEnabled()
                    imgMain.Refresh()
                End If
            ' Same sequence as the tab above but on the search model figure numbers; it also shows
            ' the edge button and clears the flag that btnEdit_Click sets.
            Case MODELREG_TAB

                '図形登録
                Dim lFigDataN(0) As Integer
                Dim lFigKindN As Integer
                If e.Mode = 1 Then
                    btnMask.Visible = False
                    btnEdit.Visible = False
                Else
                    CheckFigureRegister(figsetSetting, iSerchFigNo, lCheck)
                    GetUnitFigure(FIGURE_NO_MODEL, lFigKindN, lFigDataN)
                    btnMask.Visible = True
                    If (lFigDataN(0) And &HFFFF0000) <> 0 Then
                        btnMask.Enabled = True
                    Else
                        btnMask.Enabled = False
                    End If
                    btnEdit.Visible = True

                    If lCheck = True Then
                        iSerchFigNo = FIGURE_NO_MODEL '探し図形登録
                        figsetSetting.FigureMax = 1
                        figsetSetting.DataIdentNum_Figure = FIGURE_NO_MODEL
                        figsetSetting.OrNotEnabled = False
                        figsetSetting.NotOnlyFigureEnabled = False
                    End If
                    imgMain.subNo = STD_SUB_NO
                    btnModelDisp.Visible = True
                    btnEdge.Visible = True
                    bModelRegBtnClick = False
                    imgMain.Refresh()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' モデル表示ボタン押下時
    ''' </summary>
    ''' <param name="sender">イベント発生コントロール</param>
    ''' <param name="e">イベントパラメータ</param>
    Private Sub btnModelDisp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModelDisp.Click
        ' The caption is the toggle state, so it must equal the GetText result exactly; any other
        ' text runs the Else branch.
        If btnModelDisp.Text = GetText("ModelDisp") Then
            ' While the model is shown, editing is locked and the control points at the mask
            ' figure number with up to 8 figures and OR/NOT allowed.
            figsetSetting.Enabled = False
            btnEdit.Enabled = False
            btnMask.Enabled = False

            btnModelDisp.Text = GetText("ModelDispEnd")
            imgMain.subNo = DISP_MASK_SUB_NO
            iSerchFigNo = FIGURE_NO_MODEL2
            figsetSetting.FigureMax = 8
            figsetSetting.DataIdentNum_Figure = FIGURE_NO_MODEL2
            figsetSetting.OrNotEnabled = True
            figsetSetting.NotOnlyFigureEnabled = True
        Else
            figsetSetting.Enabled = True
            btnEdit.Enabled = True
            ' The mask button is shown again only when the edit button is visible. It is only ever
            ' enabled here, so a zero upper half leaves it disabled from the first branch.
            If btnEdit.Visible Then
                btnMask.Visible = True
                Dim lFigData(0) As Integer
                Dim lFigKindN As Integer
                GetUnitFigure(FIGURE_NO_MODEL, lFigKindN, lFigData)
                If (lFigData(0) And &HFFFF0000) <> 0 Then
                    btnMask.Enabled = True
                End If
            End If

            btnModelDisp.Text = GetText("ModelDisp")
            imgMain.subNo = STD_SUB_NO
            iSerchFigNo = FIGURE_NO_MODEL
            figsetSetting.FigureMax = 1
            figsetSetting.DataIdentNum_Figure = FIGURE_NO_MODEL
            figsetSetting.OrNotEnabled = False
            figsetSetting.NotOnlyFigureEnabled = False
        End If
        imgMain.Refresh()
    End Sub

    Private Sub cmbMaskSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMaskSize.SelectedIndexChanged
        ' Only redraws the image; nothing is stored from the combo here.
        imgMain.Refresh()
    End Sub

    Private Sub sldEdgeLevel_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldEdgeLevel.ValueChanged
        imgMain.Refresh()
    End Sub

    Private Sub numCandidateLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numCandidateLevel.Click

    End Sub

    Private Sub numModelSkipping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numModelSkipping.Click

    End Sub

    Private Sub numSearchSkipping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSearchSkipping.Click

    End Sub

    Private Sub btnSizeChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSizeChange.Click

        ' The size-change and measure groups swap places, so exactly one is visible;
        ' BtnReturn_Click reverses this.
        grpSizeChange.Visible = True
        grpMeassure.Visible = False

    End Sub

    Private Sub BtnReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReturn.Click
        grpSizeChange.Visible = False
        grpMeassure.Visible = True
    End Sub

    Private Sub btnMask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMask.Click
        ' The mask figure settings are applied before SwitchEditMode so the edit session that
        ' follows targets the mask rather than the model; the model-display and edge buttons are
        ' hidden meanwhile.
        iSerchFigNo = FIGURE_NO_MODEL2
        figsetSetting.FigureMax = 8
        figsetSetting.DataIdentNum_Figure = FIGURE_NO_MODEL2
        figsetSetting.OrNotEnabled = True
        figsetSetting.NotOnlyFigureEnabled = True
        figsetSetting.SwitchEditMode()
        btnModelDisp.Visible = False
        btnEdge.Visible = False
        imgMain.subNo = MASK_SUB_NO
        imgMain.Refresh()
    End Sub

    Private Sub btnSmallMask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSmallMask.Click
        ' Detection counterpart of btnMask_Click, using the detection mask figure number and the
        ' SMASK_SUB_NO image.
        iSmallSerchFigNo = FIGURE_NO_DEMMODEL2
        figsetSetting.FigureMax = 8
        figsetSetting.DataIdentNum_Figure = FIGURE_NO_DEMMODEL2
        figsetSetting.OrNotEnabled = True
        figsetSetting.NotOnlyFigureEnabled = True
        figsetSetting.SwitchEditMode()
        btnDetMaskMOdelDisp.Visible = False
        imgMain.subNo = SMASK_SUB_NO
        imgMain.Refresh()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        ' The ModeChanged handler clears this flag when edit mode ends on the model tab.
        bModelRegBtnClick = True

        ' Restores the single-figure model settings before entering edit mode, undoing any mask
        ' settings left by btnMask_Click or by the model display.
        iSerchFigNo = FIGURE_NO_MODEL
        figsetSetting.FigureMax = 1
        figsetSetting.DataIdentNum_Figure = FIGURE_NO_MODEL
        figsetSetting.OrNotEnabled = False
        figsetSetting.NotOnlyFigureEnabled = False
        figsetSetting.SwitchEditMode()

    End Sub

    Private Sub btnSmallEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSmallEdit.Click
        ' Same reset as btnEdit_Click, on the detection model figure number.
        iSmallSerchFigNo = FIGURE_NO_DEMMODEL
        figsetSetting.FigureMax = 1
        figsetSetting.DataIdentNum_Figure = FIGURE_NO_DEMMODEL
        figsetSetting.OrNotEnabled = False
        figsetSetting.NotOnlyFigureEnabled = False
        figsetSetting.SwitchEditMode()
    End Sub

    Private Sub CheckFigureRegister(ByRef pFigure As FZ_CustomControl.FigureSetControl, ByVal piFigNo As Integer, ByRef checkOK As Boolean)
        ' checkOK is only ever set to False, so callers must pass True. When pFigure is Nothing,
        ' the method returns with checkOK unchanged.
        Dim lFigDataM As Integer
        Dim lFigDataN() As Integer
        Dim lFigKindN As Integer

        If pFigure Is Nothing Then
            Exit Sub
        End If

        Dim lFigDataM_EXE(0) As Integer
        pFigure.GetFigureData(lFigDataM_EXE)
        ReDim lFigDataN(0)
        GetUnitFigure(piFigNo, lFigKindN, lFigDataN)
        ' The low 16 bits of each first element are compared first; when they differ, the figures
        ' count as different with no further comparison.
        lFigDataM = lFigDataM_EXE(0) And &HFFFF
        Dim lFigDataN_16 As Integer = lFigDataN(0) And &HFFFF
        If lFigDataM = lFigDataN_16 Then
            '値の比較
            Dim lFigMax As Integer
            ' The number of elements compared is the low half divided by 4, rounded up. For
            ' example, 10 gives Ceiling(2.5) = 3, so elements 0 to 2 are compared in full,
            ' including the upper bits of element 0. A low half of 0 compares nothing, and checkOK
            ' stays True.
            lFigMax = CInt(Math.Ceiling(lFigDataN_16 / 4))
            For i As Integer = 0 To lFigMax - 1
                If lFigDataM_EXE(i) <> lFigDataN(i) Then
                    checkOK = False
                    Exit For
                End If
            Next
        Else
            checkOK = False
        End If
    End Sub

    Private Sub CheckFigureRegisterMessage(ByRef pFigure As FZ_CustomControl.FigureSetControl, ByVal piFigNo As Integer, ByVal checkOK As Boolean)
        ' Does nothing when checkOK is True. Otherwise it overwrites the control's figure kind and
        ' data with the stored figure and picks a message by figure number: Message2 for either
        ' model, Message4 for the region, Message3 for anything else.
        Dim lFigDataN() As Integer
        Dim lFigKindN As Integer

        If pFigure Is Nothing Then
            Exit Sub
        End If

        Dim lFigDataM_EXE(0) As Integer
        pFigure.GetFigureData(lFigDataM_EXE)
        ReDim lFigDataN(0)
        GetUnitFigure(piFigNo, lFigKindN, lFigDataN)

        If checkOK = False Then
            pFigure.FigureKind = lFigKindN
            pFigure.SetFigureData(lFigDataN)
            If (piFigNo = FIGURE_NO_MODEL) Or (piFigNo = FIGURE_NO_DEMMODEL) Then
                FZ_CustomControl.MessageDialog.Show(GetText("Message2"), GetText("MsgboxTitle"), MessageBoxButtons.OK)

            ElseIf piFigNo = FIGURE_NO_REGION Then
                FZ_CustomControl.MessageDialog.Show(GetText("Message4"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            Else
                FZ_CustomControl.MessageDialog.Show(GetText("Message3"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            End If
        End If
    End Sub

    Private Sub btnMeassure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeassure.Click

        ' The autoMeasure write comes before the four reads. Each result is shown with four
        ' decimals, for example 0.5 as 0.5000.
        set_UnitDataN("autoMeasure", 0)
        lblMeasCorr.Text = Format(get_UnitDataN("correlation"), "0.0000")
        lblMeasSearchX.Text = Format(get_UnitDataN("positionX"), "0.0000")
        lblMeasSearchY.Text = Format(get_UnitDataN("positionY"), "0.0000")
        lblMeassureAngle.Text = Format(get_UnitDataN("angle"), "0.0000")
        imgMain.Refresh()
    End Sub

    Private Sub btnEdge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdge.Click
        Static iMode As Integer = 0

        ' iRegistMode decides the direction: in edge mode the click returns to the model view,
        ' otherwise it enters the edge view. EdgeDisp and ModelDisp set iRegistMode themselves, so
        ' each click flips it.
        If iRegistMode = EDGE_MODE Then
            iMode = iRegistMode
            ModelDisp()
            btnEdge.Text = GetText("Edgeextraction")

        Else
            iMode = iRegistMode
            EdgeDisp()
            btnEdge.Text = GetText("Return")
        End If

        imgMain.Refresh()
    End Sub

    Private Sub DemodelDisp()
        Dim lFigData(0) As Integer
        Dim lFigKindN As Integer
        ' The detection settings are re-applied from the current caption of btnDetMaskMOdelDisp,
        ' which is left unchanged; in the display state, editing stays disabled.
        If btnDetMaskMOdelDisp.Text = GetText("ModelDispEnd") Then

            imgMain.subNo = DISP_NOSMASK_SUB_NO
            iSmallSerchFigNo = FIGURE_NO_DEMMODEL2
            figsetSetting.FigureMax = 8
            figsetSetting.DataIdentNum_Figure = FIGURE_NO_DEMMODEL2
            figsetSetting.OrNotEnabled = True
            figsetSetting.NotOnlyFigureEnabled = True

            figsetSetting.Enabled = False
            btnSmallEdit.Enabled = False
        Else


            imgMain.subNo = STD_SUB_NO
            iSmallSerchFigNo = FIGURE_NO_DEMMODEL
            figsetSetting.FigureMax = 1
            figsetSetting.DataIdentNum_Figure = FIGURE_NO_DEMMODEL
            figsetSetting.OrNotEnabled = False
            figsetSetting.NotOnlyFigureEnabled = False
            figsetSetting.Enabled = True
            btnSmallEdit.Enabled = True
        End If
        ' When the upper half is non-zero, the mask button is shown only if the edit button is
        ' visible and enabled only if the edit button is enabled. When the upper half is zero, it
        ' is disabled whatever its visibility.
        GetUnitFigure(FIGURE_NO_DEMMODEL, lFigKindN, lFigData)
        If (lFigData(0) And &HFFFF0000) <> 0 Then
            If btnSmallEdit.Visible Then
                btnSmallMask.Visible = True
                If btnSmallEdit.Enabled Then
                    btnSmallMask.Enabled = True
                End If
            End If

        Else
            btnSmallMask.Enabled = False
        End If
    End Sub

    Private Sub EdgeDisp()
        ' The edge and model-registration groups swap places, and the edge sub number stays on the
        ' image until ModelDisp resets it.
        grpModelRegist.Visible = False
        grpEdge.Visible = True

        btnModelDisp.Visible = False

        imgMain.subNo = EDGE_SUB_NO
        iRegistMode = EDGE_MODE

    End Sub

    Private Sub ModelDisp()


        ' The settings follow the current btnModelDisp caption, so leaving the edge view keeps the
        ' display on or off as before; with the display on, editing stays disabled.
        If btnModelDisp.Text = GetText("ModelDispEnd") Then
            imgMain.subNo = DISP_MASK_SUB_NO
            iSerchFigNo = FIGURE_NO_MODEL2
            figsetSetting.FigureMax = 8
            figsetSetting.DataIdentNum_Figure = FIGURE_NO_MODEL2
            figsetSetting.OrNotEnabled = True
            figsetSetting.NotOnlyFigureEnabled = True

            figsetSetting.Enabled = False
        Else
            imgMain.subNo = STD_SUB_NO
            iSerchFigNo = FIGURE_NO_MODEL
            figsetSetting.FigureMax = 1
            figsetSetting.DataIdentNum_Figure = FIGURE_NO_MODEL
            figsetSetting.OrNotEnabled = False
            figsetSetting.NotOnlyFigureEnabled = False
            figsetSetting.Enabled = True
        End If


        grpModelRegist.Visible = True
        grpEdge.Visible = False

        btnModelDisp.Visible = True

        iRegistMode = MODELREG_MODE

    End Sub

    ''' <summary>
    ''' 回転チェックボックス チェック状態変更時
    ''' </summary>
    ''' <param name="sender">イベント発生コントロール</param>
    ''' <param name="e">イベントパラメータ</param>
    Private Sub chkRotation_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRotation.CheckStateChanged
        ' The rotation limit and degree controls are enabled exactly when the box is checked.
        If chkRotation.Checked = True Then
            limTurnAlngle.Enabled = True
            valRotdeg.Enabled = True
        Else
            limTurnAlngle.Enabled = False
            valRotdeg.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' サイズ変更種類選択時
    ''' </summary>
    ''' <param name="sender">イベント発生コントロール</param>
    ''' <param name="e">イベントパラメータ</param>
    Private Sub cmbUmu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUmu.SelectedIndexChanged
        ' chgsize is 0 when size change is off, otherwise the combo index plus one. For example,
        ' index 0 stores 1, so 0 never means a selected kind.
        If chkSizechange.Checked Then
            set_UnitDataN("chgsize", cmbUmu.SelectedIndex + 1)
        Else
            set_UnitDataN("chgsize", 0)
        End If
    End Sub

    ''' <summary>
    ''' サイズ変更チェックボックス チェック状態変更時
    ''' </summary>
    ''' <param name="sender">イベント発生コントロール</param>
    ''' <param name="e">イベントパラメータ</param>
    Private Sub chkSizechange_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSizechange.CheckStateChanged
        If chkSizechange.Checked = True Then
            btnSizeChange.Enabled = True
        Else
            btnSizeChange.Enabled = False
            ' Unchecking also writes chgsize 0. Checking writes nothing; a value is stored only
            ' when the combo selection changes.
            set_UnitDataN("chgsize", 0)
        End If
    End Sub

    Private Sub btnDetMaskMOdelDisp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetMaskMOdelDisp.Click
        ' Same caption toggle as btnModelDisp_Click, applied to the detection mask figures and the
        ' DISP_NOSMASK_SUB_NO image.
        If btnDetMaskMOdelDisp.Text = GetText("ModelDisp") Then
            figsetSetting.Enabled = False
            btnSmallEdit.Enabled = False
            btnSmallMask.Enabled = False

            btnDetMaskMOdelDisp.Text = GetText("ModelDispEnd")
            imgMain.subNo = DISP_NOSMASK_SUB_NO
            iSmallSerchFigNo = FIGURE_NO_DEMMODEL2
            figsetSetting.FigureMax = 8
            figsetSetting.DataIdentNum_Figure = FIGURE_NO_DEMMODEL2
            figsetSetting.OrNotEnabled = True
            figsetSetting.NotOnlyFigureEnabled = True
        Else
            figsetSetting.Enabled = True
            btnSmallEdit.Enabled = True
            If btnSmallEdit.Visible Then
                btnSmallMask.Visible = True
                Dim lFigData(0) As Integer
                Dim lFigKindN As Integer
                GetUnitFigure(FIGURE_NO_DEMMODEL, lFigKindN, lFigData)
                If (lFigData(0) And &HFFFF0000) <> 0 Then
                    btnSmallMask.Enabled = True
                End If
            End If

            btnDetMaskMOdelDisp.Text = GetText("ModelDisp")
            imgMain.subNo = STD_SUB_NO
            iSmallSerchFigNo = FIGURE_NO_DEMMODEL
            figsetSetting.FigureMax = 1
            figsetSetting.DataIdentNum_Figure = FIGURE_NO_DEMMODEL
            figsetSetting.OrNotEnabled = False
            figsetSetting.NotOnlyFigureEnabled = False
        End If
        imgMain.Refresh()
    End Sub

#Region "基準位置設定"
    '基準位置設定用ボタン処理
    Private Sub btnMeasureRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasureRef.Click

        'DLLのパラメータに"基準位置計測"を設定
        set_UnitDataN("measureReference", 0) 'パラメータデータの登録

        'DLLの戻り値に計測値を設定
        With stdsetRefPos
            ' StopChangeEvent stays True while X, Y and the angle are loaded and
            ' RefreshReferenceResult runs; it is released only afterwards.
            .StopChangeEvent = True
            .PositionX = get_UnitDataN("referencePosX")
            .PositionY = get_UnitDataN("referencePosY")
        End With
        ' The vscAngle ValueChanged handler also calls RefreshReferenceResult, so a changed angle
        ' refreshes the result once more.
        vscAngle.Value = get_UnitDataN("referencePosAngle")
        RefreshReferenceResult()
        stdsetRefPos.StopChangeEvent = False

        '画面更新
        imgMain.Refresh()
    End Sub
#End Region

#Region "モデル表示関連処理"
    Private Sub SetModelDispEnabled()
        '探しモデル表示ボタン利用可不可設定
        If get_UnitDataN("modelExistState") = 1 Then
            btnModelDisp.Enabled = True
        Else
            btnModelDisp.Enabled = False
        End If

        '検出マスクモデル
        If get_UnitDataN("demModelExistState") = 1 Then
            btnDetMaskMOdelDisp.Enabled = True
        Else
            ' Only the detection button's caption is reset when it is disabled, so its next click
            ' starts from the display-on branch; the search button's caption is not reset.
            btnDetMaskMOdelDisp.Enabled = False
            btnDetMaskMOdelDisp.Text = GetText("ModelDisp")
        End If

    End Sub
#End Region


    ''' <summary>
    ''' 基準位置 基準方向指定ラジオボタン チェック状態変更時
    ''' </summary>
    ''' <param name="sender">イベント発生コントロール</param>
    ''' <param name="e">イベントパラメータ</param>
    Private Sub rdoRefDirectType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRefUnitType.CheckedChanged, rdoRefDirectType.CheckedChanged
        ' Both radio buttons share this handler and each raises CheckedChanged on a switch, so
        ' RefreshRefControl can run twice per change.
        RefreshRefControl()
    End Sub

    ''' <summary>
    ''' 検出 基準方向指定ラジオボタン チェック状態変更時
    ''' </summary>
    ''' <param name="sender">イベント発生コントロール</param>
    ''' <param name="e">イベントパラメータ</param>
    Private Sub rdoDetDirectType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDetUnitType.CheckedChanged, rdoDetDirectType.CheckedChanged
        ' Direct type shows the position group, otherwise the unit group; exactly one of them is
        ' visible.
        If rdoDetDirectType.Checked = True Then
            grpPos.Visible = True
            grpDetUnit.Visible = False
        Else
            grpPos.Visible = False
            grpDetUnit.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' 基準位置設定コントロール 値変更時
    ''' </summary>
    ''' <param name="sender">イベント発生コントロール</param>
    ''' <param name="e">イベントパラメータ</param>
    Private Sub stdsetRefPos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stdsetRefPos.ValueChanged
        ' Position and angle changes both feed RefreshReferenceResult.
        RefreshReferenceResult()
    End Sub

    ''' <summary>
    ''' 基準角度設定コントロール 値変更時
    ''' </summary>
    ''' <param name="sender">イベント発生コントロール</param>
    ''' <param name="e">イベントパラメータ</param>
    Private Sub vscAngle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vscAngle.ValueChanged
        RefreshReferenceResult()
    End Sub


End Class
