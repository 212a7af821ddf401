' Sets up and drives a shape-search settings dialog whose values are read from and written to unit
' data through UnitDataN, GetUnitData, SetUnitData and GetUnitFigure. On load it stores the camera
' format and size, labels the tabs, and enables controls from the stored flags. Tab changes move
' the single set of OK, Cancel and Help buttons and the image and zoom views onto the visible
' page, then pick the image subNo to draw. After a model or region figure edit, the result is
' checked against unit data; on failure the stored figure is restored and a message is shown. The
' flags viewModelImage and modelDetailView are shared by setImageSubNo and
' resetGrpModelImageControl, so every handler that flips a flag calls one or both of them
' afterwards.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitControl()
        ' The image format of camera 0 is stored before the size so both are in unit data once
        ' loading ends.
        UnitDataN("cameraColor") = GetImageFormat(0)

        Dim width As Integer
        Dim height As Integer

        'カメラの大きさを取得
        If GetImageSize(0, width, height) = 0 Then
            ' A return of 0 from GetImageSize means the width and height it filled in are used.
            UnitDataN("cameraWidth") = width
            UnitDataN("cameraHeight") = height
        Else
            ' Any nonzero return falls back to 640 by 480, so cameraWidth and cameraHeight are
            ' always written.
            width = 640
            height = 480
            UnitDataN("cameraWidth") = width
            UnitDataN("cameraHeight") = height
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult before Close lets the caller read OK once the form has closed.
        DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel is reported the same way, so the caller can tell the two buttons apart.
        DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        FZ_FormBase.FZ_FormBase.ShowHelp(HELPFILE)
    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim index As Integer
        index = tcNormal.SelectedIndex
        ' SelectedIndex is -1 when no page is selected, and TabPages(-1) would throw, so the move
        ' is skipped.
        If (index >= 0) Then
            ' Adding a control that already has a parent moves it in WinForms, so one set of
            ' buttons and views follows the visible page instead of being copied.
            Me.tcNormal.TabPages(index).Controls.Add(Me.btnOK)
            Me.tcNormal.TabPages(index).Controls.Add(Me.btnCancel)
            Me.tcNormal.TabPages(index).Controls.Add(Me.btnHelp)
            Me.tcNormal.TabPages(index).Controls.Add(Me.imgMain)
            Me.tcNormal.TabPages(index).Controls.Add(Me.zoomMain)
        End If
        ' The subNo is set after the move so the image view draws content that matches the new
        ' page.
        setImageSubNo()
    End Sub

    Private Sub setImageSubNo()

        ' Each tab maps to one image subNo; region, output and any unknown index all draw the
        ' normal image.
        Select Case Me.tcNormal.SelectedIndex
            Case TAB_MODEL
                ' On the model tab two flags combine: viewModelImage chooses live or registered
                ' model, modelDetailView chooses the edge variant, so True and True gives
                ' SUBNO_EDGEMODEL and False and False gives SUBNO_NORMAL.
                If (Not viewModelImage) Then
                    If (modelDetailView = False) Then
                        imgMain.subNo = SUBNO_NORMAL
                    Else
                        imgMain.subNo = SUBNO_EDGENORMAL
                    End If
                Else
                    If (modelDetailView = False) Then
                        imgMain.subNo = SUBNO_MODEL
                    Else
                        imgMain.subNo = SUBNO_EDGEMODEL
                    End If
                End If
            Case TAB_REGION
                imgMain.subNo = SUBNO_NORMAL
            Case TAB_DETECTPOINT
                imgMain.subNo = SUBNO_DETPOINT
            Case TAB_REFPOINT
                imgMain.subNo = SUBNO_REFPOINT
            Case TAB_MEAS
                imgMain.subNo = SUBNO_MEASRESULT
            Case TAB_OUTPUT
                imgMain.subNo = SUBNO_NORMAL
            Case Else
                imgMain.subNo = SUBNO_NORMAL

        End Select
        ' Setting subNo alone does not redraw, so Refresh is needed for the change to show.
        imgMain.Refresh()

    End Sub

    Private Sub InitControl()
        '-- タブのテキスト設定
        tabModel.Text = GetText("ModelRegist")
        tabRegion.Text = GetText("RegionSet")
        tabDetectPoint.Text = GetText("DetectionPoint")
        tabRefPoint.Text = GetText("RefPos")
        tabMeasParam.Text = GetText("MessureParam")
        tabOutput.Text = GetText("OutputParam")

        ' The image view is bound to this form's unit so it draws that unit's images.
        imgMain.unitNo = unitNo

        figsetModel.DataIdentNum_Figure = FIGNO_MODEL
        ' The model figure set accepts at most 8 figures.
        figsetModel.FigureMax = 8

        figsetRegion.DataIdentNum_Figure = FIGNO_REGION

        Dim change As Double
        ' Stored flags are read as Double; 0 disables the scale limit and any other value enables
        ' it, as chkScale does later.
        GetUnitData("changeSize", change)
        If change = 0 Then
            limScale.Enabled = False
        Else
            limScale.Enabled = True
        End If

        Dim muliti As Double
        ' The count, sort type and search number controls are enabled as a group, the same trio
        ' chkMulti toggles.
        GetUnitData("isMulti", muliti)
        If muliti = 0 Then
            valsetCount.Enabled = False
            cmbSortType.Enabled = False
            valSearchNo.Enabled = False
        Else
            valsetCount.Enabled = True
            cmbSortType.Enabled = True
            valSearchNo.Enabled = True
        End If

        Dim rotation As Double
        ' The turn range is usable only when the stored rotation flag is nonzero, matching
        ' chkRotate.
        GetUnitData("rotation", rotation)
        If rotation = 0 Then
            limTurnRange.Enabled = False
        Else
            limTurnRange.Enabled = True
        End If

        coordSet.CalibrationModeSupport = True
        coordSet.ScrollModeSupport = True

        ' Result labels are filled from unit data so they are not blank on first display.
        RefreshMeasureResult()

        tsbNormal.TabControl = tcNormal

        ' With no model figure yet, the figure set starts in edit mode and model display is
        ' disabled because nothing is registered.
        If figsetModel.FigCount = 0 Then
            figsetModel.SwitchEditMode()
            Me.btnModelDisp.Enabled = False
        End If
        ' Clears any caution text set earlier by registerModelMessage.
        figsetModel.CautionMessage = ""
        SetChkSubPixEnable()
        ' The detail group is placed where the figure group sits, so btnModelDeteil shows it in
        ' the same spot.
        grpModelDetail.Location = grpFigsetModel.Location
        resetGrpModelImageControl()

        '-- 基準に関して　処理品に関して
        ucbRefUnit.NothingString = GetText("Nothing")
        ucbDetUnit.NothingString = GetText("Nothing")

        ' Reference controls are shown from refSettingType before the unit selections are loaded.
        RefreshRefControl()
        ' detSettingType 0 shows the direct position group and anything else the detection unit
        ' group, the same rule rdoDetDirectType applies.
        If UnitDataN("detSettingType") = 0 Then
            grpPos.Visible = True
            grpDetUnit.Visible = False
        Else
            grpPos.Visible = False
            grpDetUnit.Visible = True
        End If

        ' Stored unit numbers are Double and are converted with CInt for ItemNo.
        ucbRefUnit.ItemNo = CInt(UnitDataN("refUnitNo"))
        ucbDetUnit.ItemNo = CInt(UnitDataN("detUnitNo"))
        RefreshReferenceResult()

        ' DropDownList stops typed text, so only listed sort types can be chosen.
        cmbSortType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

    End Sub

    Private Function CheckExistModelData() As Boolean

        ' A stored 0 means no model image exists; any other value counts as present.
        If (UnitDataN("ModelExistState") = 0) Then
            Return False
        Else
            Return True
        End If

    End Function

    Private Function checkModelData() As Boolean

        ' Reads the registration check flag; 0 is failure, any other value success.
        If UnitDataN("checkModelData") = 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    Private Sub figsetModel_ModeChanged(ByVal sender As System.Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figsetModel.ModeChanged

        '-- 図形編集モードのときは図形の上書き保存ボタンを表示
        Dim selectTab As Integer = tcNormal.SelectedIndex
        ' Edit mode reacts only on the model tab; changes seen on other tabs are ignored.
        If selectTab <> TAB_MODEL Then
            Return
        End If
        ' Entering edit shows the save checkbox and disables image registration and the detail
        ' button so they cannot run during an edit.
        If e.Mode = FZ_CustomControl.FigEditMode.Edit Then
            chkSaveModelImage.Visible = True
            grpImageRegist.Enabled = False
            btnModelDeteil.Enabled = False
            ' 図形編集に入った時の保存フラグを覚えておいて、キャンセル時に戻す。
            If (UnitDataN("saveModelimage") = 1) Then
                prevSaveModelFlag = True
            Else
                prevSaveModelFlag = False
            End If
        Else
            ' Leaving edit hides the checkbox, re-enables the blocked controls and recomputes the
            ' model button states.
            chkSaveModelImage.Visible = False
            btnModelDeteil.Enabled = True
            grpImageRegist.Enabled = True
            resetGrpModelImageControl()
        End If

    End Sub

    Private Sub figsetModel_FigureCanceled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles figsetModel.FigureCanceled

        '-- 編集に入った時のフラグを戻す
        chkSaveModelImage.Checked = prevSaveModelFlag

    End Sub

    Private Sub resetGrpModelImageControl()

        ' Button states depend on viewModelImage and whether a model exists; while showing the
        ' image with no model, the display button stays enabled so the view can be left, and
        ' re-register and delete are disabled.
        If (Not viewModelImage) Then
            '-- 登録画像表示ボタンを「登録画像表示中にします」の時
            btnModelDisp.Text = GetText("ModelDisp")
            If CheckExistModelData() Then
                btnModelDisp.Enabled = True
                btnReRegist.Enabled = False
                btnModelDel.Enabled = True
            Else
                btnModelDisp.Enabled = False
                btnReRegist.Enabled = False
                btnModelDel.Enabled = False
            End If
        Else
            btnModelDisp.Text = GetText("ModelDispEnd")
            If CheckExistModelData() Then
                btnModelDisp.Enabled = True
                btnReRegist.Enabled = True
                btnModelDel.Enabled = True
            Else
                btnModelDisp.Enabled = True
                btnReRegist.Enabled = False
                btnModelDel.Enabled = False
            End If
        End If

        ' The registration hint label is shown only while no model exists.
        If CheckExistModelData() Then
            lblModelRegMes.Visible = False
        Else
            lblModelRegMes.Visible = True
        End If
    End Sub

    Private Function CheckFigureRegisterModel() As Boolean
        Dim okflag As Boolean = True
        Dim figs(0) As Integer

        Dim figcount As Integer
        ' The stored model figure is read first so it can be written back to the figure set if
        ' registration failed.
        GetUnitFigure(FIGNO_MODEL, figcount, figs)

        ' Success is decided by the checkModelData flag, not by the figure data itself.
        If UnitDataN("checkModelData") = 0 Then
            okflag = False
        Else
            okflag = True
        End If

        If (okflag) Then
            Dim AvaiableSubPixelVal As Integer
            AvaiableSubPixelVal = CInt(UnitDataN("subPixelAvailable"))
            ' A successful registration without subpixel support still returns True and only shows
            ' a four-line warning.
            If (AvaiableSubPixelVal = 0) Then
                Dim caption As String = GetText("MessageHighPrecModelError1") & vbCrLf & _
                                        GetText("MessageHighPrecModelError2") & vbCrLf & _
                                        GetText("MessageHighPrecModelError3") & vbCrLf & _
                                        GetText("MessageHighPrecModelError4")
                Dim title As String = GetText("MsgboxTitle")
                FZ_CustomControl.MessageDialog.Show(caption, title, MessageBoxButtons.OK)
            End If
        Else
            Dim errorVal As Integer
            ' On failure the registration result code picks the message, and the figure set is
            ' reset to the stored figure.
            errorVal = CInt(UnitDataN("modelRegistorResult"))

            '図形データを戻す
            figsetModel.SetFigureData(figs)

            ' ERROR_MEMORY gets a four-line message; any other code gets the generic registration
            ' error.
            If (errorVal = ERROR_MEMORY) Then

                Dim caption As String = GetText("MessageModelErrorMemory1") & vbCrLf & _
                                        GetText("MessageModelErrorMemory2") & vbCrLf & _
                                        GetText("MessageModelErrorMemory3") & vbCrLf & _
                                        GetText("MessageModelErrorMemory4")
                Dim title As String = GetText("MsgboxTitle")
                FZ_CustomControl.MessageDialog.Show(caption, title, MessageBoxButtons.OK)
            Else
                FZ_CustomControl.MessageDialog.Show(GetText("MessageModelRegisterError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            End If
        End If
        ' chkSubPic is re-enabled or disabled in both branches, since registration can change
        ' subpixel availability.
        SetChkSubPixEnable()

        Return okflag

    End Function

    ''' <summary>
    ''' Enables chkSubPic only when subPixelAvailable is nonzero; used at load and after each model
    ''' registration.
    ''' </summary>
    Private Sub SetChkSubPixEnable()
        Dim AvaiableSubPixelVal As Integer
        AvaiableSubPixelVal = CInt(UnitDataN("subPixelAvailable"))
        If (AvaiableSubPixelVal = 0) Then
            chkSubPic.Enabled = False
        Else
            chkSubPic.Enabled = True
        End If
    End Sub

    Private Function CheckFigureRegisterRegion() As Boolean
        Dim okflag As Boolean = True
        Dim figs(0) As Integer

        Dim figscount As Integer
        GetUnitFigure(FIGNO_REGION, figscount, figs)
        Dim prevFigArray(0) As Integer
        figsetRegion.GetFigureData(prevFigArray)

        ' Only the low 16 bits of the first element are compared as the figure size, for both the
        ' stored and the on-screen data.
        Dim maxFigSize As Integer = prevFigArray(0) And &HFFFF
        Dim figSize As Integer = figs(0) And &HFFFF


        ' When sizes match, the first Ceiling(size / 4) integers are compared; a size of 10
        ' compares indices 0 to 2. Any mismatch in size or content fails.
        If maxFigSize = figSize Then
            'サイズが同じなら、内容が一致しているか。
            Dim iMax As Integer = CInt(Math.Ceiling(figSize / 4))

            For i As Integer = 0 To iMax - 1
                If prevFigArray(i) <> figs(i) Then
                    okflag = False
                    Exit For
                End If
            Next
        Else
            okflag = False
        End If
        ' On failure the region figure set is reset to the stored figure and an error is shown, so
        ' the screen shows what was actually kept.
        If (Not okflag) Then
            '図形データを戻す
            figsetRegion.SetFigureData(figs)
            FZ_CustomControl.MessageDialog.Show(GetText("MessageReigionRegisterError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If

        Return okflag

    End Function

    Private Sub figsetModel_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetModel.FigureChanged
        ' Registration is checked first so the stored figure is restored before reference points
        ' are reloaded.
        Dim checkFlag As Boolean = CheckFigureRegisterModel()

        ' Writing 0 to autoReference comes before reloading reference points and refreshing the
        ' output labels.
        UnitDataN("autoReference") = 0
        '-- 基準位置
        resetRefPoints()
        RefreshReferenceResult()

        ' The save-failed message appears only when registration passed, a figure exists and
        ' saving was requested, yet no model image exists.
        If (Not CheckExistModelData()) AndAlso chkSaveModelImage.Checked And checkFlag And figsetModel.FigCount <> 0 Then
            FZ_CustomControl.MessageDialog.Show(GetText("FailedSaveModelImage"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            imgMain.Refresh()
        End If

        ' A failed registration returns the figure set to edit mode so the user can correct the
        ' figure.
        If checkModelData() = False Then
            figsetModel.SwitchEditMode()
        End If
        resetGrpModelImageControl()
    End Sub

    Public Sub resetRefPoints()
        '-- 登録関連は全て記憶して呼んでいるので必要はない
        UnitDataN("autoReference") = 0


        ' StopChangeEvent is raised around each programmatic position update and lowered
        ' afterwards; vscAngle has no such flag, so its change handler can still refresh the
        ' reference labels.
        stdsetPos.StopChangeEvent = True
        stdsetPos.PositionX = UnitDataN("detectionPosX")
        stdsetPos.PositionY = UnitDataN("detectionPosY")
        stdsetPos.StopChangeEvent = False
        stdsetRefPos.StopChangeEvent = True
        stdsetRefPos.PositionX = UnitDataN("referencePosX")
        stdsetRefPos.PositionY = UnitDataN("referencePosY")
        vscAngle.Value = UnitDataN("referencePosAngle")
        stdsetRefPos.StopChangeEvent = False
    End Sub

    Private Sub registerModelMessage()
        ' Sets the caution text and then calls Caution; used after changes to scale, reverse or
        ' edge level.
        figsetModel.CautionMessage = GetText("MessageModelRegister")
        figsetModel.Caution()
    End Sub

    Private Sub btnModelDisp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModelDisp.Click
        ' Toggles between live and registered model image; figure editing is disabled while the
        ' registered image is shown.
        viewModelImage = Not viewModelImage
        resetGrpModelImageControl()

        figsetModel.Enabled = Not viewModelImage

        setImageSubNo()

    End Sub

    Private Sub btnReRegist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReRegist.Click
        Dim cautionMessage As String = GetText("CautionMesReReg")
        Dim cautionTitle As String = GetText("MsgboxTitleWarning")

        ' Re-registration runs only on Yes; No just redraws the image.
        Dim result As DialogResult = FZ_CustomControl.MessageDialog.Show(cautionMessage, cautionTitle, MessageBoxButtons.YesNo)

        If result = Windows.Forms.DialogResult.Yes Then
            Dim ret As Integer
            ' SetUnitData returns 0 on success; any other value shows an error and leaves
            ' model-image view.
            ret = SetUnitData("modelUpdate", 0)

            If (ret = 0) Then
                resetRefPoints()
                figsetModel.CautionMessage = ""


            Else
                FZ_CustomControl.MessageDialog.Show(GetText("MessageModelRegisterError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
                viewModelImage = False
                figsetModel.Enabled = Not viewModelImage
                setImageSubNo()
            End If

            ' If the model check still fails, the form forces edit mode and disables display and
            ' re-register so only a new figure can be entered.
            If checkModelData() = False Then
                btnModelDisp.Enabled = False
                figsetModel.Enabled = True
                btnModelDisp.Text = GetText("ModelDisp")
                figsetModel.SwitchEditMode()
                btnReRegist.Enabled = False
            Else
                btnModelDisp.Enabled = True
            End If


            ' Button states are recomputed and the image redrawn after either outcome.
            resetGrpModelImageControl()
            imgMain.Refresh()
        Else
            imgMain.Refresh()
        End If

    End Sub

    Private Sub btnModelDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModelDel.Click
        Dim cautionMessage As String = GetText("CautionMes")
        Dim cautionTitle As String = GetText("MsgboxTitleWarning")

        Dim result As DialogResult = FZ_CustomControl.MessageDialog.Show(cautionMessage, cautionTitle, MessageBoxButtons.YesNo)

        If result = Windows.Forms.DialogResult.Yes Then
            ' Writing 0 to autoModelDelete is done only on Yes, followed by leaving model-image
            ' view and re-enabling figure editing.
            UnitDataN("autoModelDelete") = 0
            viewModelImage = False
            resetGrpModelImageControl()
            figsetModel.Enabled = Not viewModelImage
        End If

        ' The subNo is recomputed whatever the answer was, so the view matches viewModelImage.
        setImageSubNo()
    End Sub

    Private Sub btnModelDeteil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModelDeteil.Click

        ' The detail flag changes the model-tab subNo to an edge variant, and the standard button
        ' is shown to return.
        modelDetailView = True
        grpModelDetail.Visible = True
        btnModelStandard.Visible = True
        setImageSubNo()

    End Sub

    Private Sub btnModelStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModelStandard.Click

        ' Clears the detail flag, hides the detail group and returns the model tab to the non-edge
        ' subNo.
        modelDetailView = False
        grpModelDetail.Visible = False
        btnModelStandard.Visible = False
        setImageSubNo()
    End Sub

    Private Sub chkScale_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkScale.CheckStateChanged
        ' The scale limit follows the checkbox, and a caution asks for the model to be registered
        ' again.
        limScale.Enabled = chkScale.Checked
        registerModelMessage()
    End Sub

    ''' <summary>
    ''' One handler for several controls whose changes all call for the model to be registered
    ''' again.
    ''' </summary>
    Private Sub registerModelMessage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        limScale.ValueChanged, chkReverse.CheckStateChanged, sldEdgeLevel.ValueChanged
        registerModelMessage()
    End Sub

    Private Sub figsetRegion_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetRegion.FigureChanged
        ' The returned flag is not used; the check restores the figure and shows a message itself.
        CheckFigureRegisterRegion()
    End Sub

    Private Sub btnMeasureRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasureRef.Click
        ' After writing 0 to measureReference, the reference position and angle are read back into
        ' the controls; the labels refresh before the flag is lowered.
        UnitDataN("measureReference") = 0
        stdsetRefPos.StopChangeEvent = True
        stdsetRefPos.PositionX = UnitDataN("referencePosX")
        stdsetRefPos.PositionY = UnitDataN("referencePosY")
        vscAngle.Value = UnitDataN("referencePosAngle")
        RefreshReferenceResult()
        stdsetRefPos.StopChangeEvent = False
        imgMain.Refresh()
    End Sub

    Private Sub btnMeassure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeassure.Click
        Dim ret As Integer = SetUnitData("autoMeasure", 0)
        ' A return of -12 shows a memory message and skips both the label refresh and the redraw.
        If (ret = -12) Then
            Dim caption As String = GetText("MessageMemoryNG5")
            Dim title As String = GetText("MsgboxTitle")
            FZ_CustomControl.MessageDialog.Show(caption, title, MessageBoxButtons.OK)
            Exit Sub
        End If
        '-- 計測結果表示
        RefreshMeasureResult()

        imgMain.Refresh()
    End Sub

    Public Sub RefreshMeasureResult()
        ' The count is shown with no decimals and the other values with four, so 12.34567 is shown
        ' as 12.3457.
        lblSearchNumVal.Text = Format(UnitDataN("count"), "0")

        lblCorrVal.Text = Format(UnitDataN("correlation"), "0.0000")

        lblSearchXVal.Text = Format(UnitDataN("positionX"), "0.0000")
        lblSearchYVal.Text = Format(UnitDataN("positionY"), "0.0000")
        lblSearchAngleVal.Text = Format(UnitDataN("angle"), "0.0000")
    End Sub

    Public Sub RefreshReferenceResult()
        '-- 基準による出力補正の結果を表示
        lblOutPutValueX.Text = Format(UnitDataN("beforeScrollRefPosX"), "0.0000")
        lblOutPutValueY.Text = Format(UnitDataN("beforeScrollRefPosY"), "0.0000")
        lblOutPutValueTH.Text = Format(UnitDataN("beforeScrollRefAngle"), "0.0000")
    End Sub

    Public Sub RefreshRefControl()
        ' refSettingType 0 shows the direct-setting controls and hides the unit group; any other
        ' value does the reverse.
        If UnitDataN("refSettingType") = 0 Then
            '-- 基準を直接設定の時

            grpRefPos.Visible = True
            chkRefDataSetting.Visible = True
            btnMeasureRef.Visible = True
            chkOutPutCoordinate.Visible = True
            grpOutPutValue.Visible = True
            grpRefUnit.Visible = False
        Else
            '-- 基準を外部単位の計測結果にする時

            grpRefPos.Visible = False
            chkRefDataSetting.Visible = False
            btnMeasureRef.Visible = False
            chkOutPutCoordinate.Visible = False
            grpOutPutValue.Visible = False
            grpRefUnit.Visible = True
        End If
    End Sub

    Private Sub chkMulti_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMulti.CheckStateChanged
        valsetCount.Enabled = chkMulti.Checked
        cmbSortType.Enabled = chkMulti.Checked
        valSearchNo.Enabled = chkMulti.Checked
    End Sub

    Private Sub chkRotate_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRotate.CheckStateChanged
        limTurnRange.Enabled = chkRotate.Checked
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, which reads refSettingType from unit data rather than
    ''' the radio state.
    ''' </summary>
    Private Sub rdoRefDirectType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRefDirectType.CheckedChanged, rdoRefUnitType.CheckedChanged
        RefreshRefControl()
    End Sub

    Private Sub rdoDetDirectType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDetDirectType.CheckedChanged, rdoDetUnitType.CheckedChanged

        ' Unlike the reference pair, visibility here follows the radio state directly.
        If (rdoDetDirectType.Checked) Then
            grpPos.Visible = True
            grpDetUnit.Visible = False
        Else
            grpPos.Visible = False
            grpDetUnit.Visible = True
        End If
    End Sub

    Private Sub stdsetRefPos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stdsetRefPos.ValueChanged
        ' Moving the reference position refreshes the output labels.
        RefreshReferenceResult()
    End Sub

    Private Sub vscAngle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vscAngle.ValueChanged
        ' Changing the angle refreshes the output labels, including when resetRefPoints or
        ' btnMeasureRef sets the value.
        RefreshReferenceResult()
    End Sub

End Class
