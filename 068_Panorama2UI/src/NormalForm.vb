' Settings dialog with two tabs: the first picks a list of camera numbers and a one-line or
' two-line layout, and the second sets per-image X/Y offsets, a mean-image choice and a stacking
' choice. Every setting is read from and written back to keyed unit data (UnitDataN, UnitDataS).
' ArrangeImageTabRefreshed and CombineImageTabRefreshed re-read that data, enable option buttons
' to match the image count and place controls at fixed pixel positions. A shared image view and
' the OK/Cancel/Help buttons move to whichever tab is showing. Editing goes from the camera list
' into valCameraNo and back again, and bInit keeps a selection made by code from writing its value
' back.
Imports FZ_CustomControl
Imports FZ_FormBase

Public Class NormalForm

    ''' <summary>
    ''' Help page name passed to ShowHelp by the Help button.
    ''' </summary>
    Private Const HELPFILE As String = "cmp_panorama+.html"

    ''' <summary>
    ''' True only while lstParam_SelectedIndexChanged loads a row into valCameraNo, so
    ''' valCameraNo_ValueChanged returns early instead of writing the same value back.
    ''' </summary>
    Private bInit As Boolean = False
    ''' <summary>
    ''' Toggled by btnDetail with Not, so it moves between 0 (detail hidden) and -1 (detail shown);
    ''' CombineImageTabRefreshed tests only for 0.
    ''' </summary>
    Private flgCombineDetail As Integer
    ''' <summary>
    ''' Row of lstParam whose camera number valCameraNo edits; it stays 0 until a row is focused, so
    ''' earlier edits go to row 0.
    ''' </summary>
    Private LIST_INDEX As Integer = 0

    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The view starts on sub number 2, the same value tab 0 sets when it is selected, because
        ' tab 0 is the page shown first.
        imgMain.magnification = -1
        imgMain.throughDisp = False
        imgMain.unitNo = unitNo
        imgMain.subNo = 2

        ' Both keys are reset before InitControl and RefreshListParam read the unit data.
        Me.UnitDataN("cameraNo") = 0
        Me.UnitDataN("checkImage") = 0

        'コントロール初期化
        InitControl()

        RefreshListParam()
        ' This reads row 0 only when RefreshListParam made at least one row. If selectCamera
        ' is 0 the list is empty and valCameraNo keeps its value.
        If lstParam.Items.Count > 0 Then
            ' If this changes the value, valCameraNo_ValueChanged runs, because bInit is False
            ' here. It then writes the value back to row 0 and refreshes the view.
            valCameraNo.Value = CInt(lstParam.Items(0).SubItems(1).Text)
        End If

        ' measFlg goes back to 0 here and in InitControl; only OK and Cancel set it to 1.
        Me.UnitDataN("onlyMosaic") = 0
        Me.UnitDataN("measFlg") = 0
        tsbNormal.TabControl = tcNormal
    End Sub
    'OK
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Only the first tab clears onlyMosaic on close; on the second tab it keeps whatever was
        ' last stored.
        Select Case tcNormal.SelectedIndex
            Case 0
                Me.UnitDataN("onlyMosaic") = 0
        End Select

        ' OK and Cancel both set measFlg to 1 and close; the only difference is the DialogResult
        ' returned to the caller.
        Me.UnitDataN("measFlg") = 1

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    'Cancel
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Same clean-up as OK, so leaving by Cancel stores the same onlyMosaic and measFlg values.
        Select Case tcNormal.SelectedIndex
            Case 0
                Me.UnitDataN("onlyMosaic") = 0
        End Select

        Me.UnitDataN("measFlg") = 1

        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    'Help
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        ShowHelp(HELPFILE)

    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged

        ' SelectedIndex is -1 when no page is selected; then nothing is moved, but the Select Case
        ' below still runs and matches no case.
        Dim selectIndex As Integer = Me.tcNormal.SelectedIndex

        If (selectIndex >= 0) Then
            ' In WinForms a control has one parent, so adding these to the new page takes them off
            ' the old one and keeps a single set of buttons and view visible.
            Me.tcNormal.TabPages(selectIndex).Controls.Add(Me.btnOK)
            Me.tcNormal.TabPages(selectIndex).Controls.Add(Me.btnCancel)
            Me.tcNormal.TabPages(selectIndex).Controls.Add(Me.btnHelp)
            Me.tcNormal.TabPages(selectIndex).Controls.Add(Me.imgMain)
            Me.tcNormal.TabPages(selectIndex).Controls.Add(Me.zoomMain)
        End If

        Try
            ' Any exception raised while refreshing a tab is caught and discarded, so the tab
            ' switch itself always completes.
            Select Case selectIndex
                'ArrangeImage
                '--------------------------------------
                Case 0
                    ArrangeImageTabRefreshed()
                    imgMain.subNo = 2

                    'CombineImage
                    '--------------------------------------
                Case 1
                    ' The radio buttons are set from the stored selectImageNo before the refresh;
                    ' a value outside 0 to 3 leaves their checks as they were.
                    Select Case CInt(Me.UnitDataN("selectImageNo"))
                        Case 0
                            Me.rdoSelectImage0.Checked = True
                            Me.rdoSelectImage1.Checked = False
                            Me.rdoSelectImage2.Checked = False
                            Me.rdoSelectImage3.Checked = False
                        Case 1
                            Me.rdoSelectImage0.Checked = False
                            Me.rdoSelectImage1.Checked = True
                            Me.rdoSelectImage2.Checked = False
                            Me.rdoSelectImage3.Checked = False
                        Case 2
                            Me.rdoSelectImage0.Checked = False
                            Me.rdoSelectImage1.Checked = False
                            Me.rdoSelectImage2.Checked = True
                            Me.rdoSelectImage3.Checked = False
                        Case 3
                            Me.rdoSelectImage0.Checked = False
                            Me.rdoSelectImage1.Checked = False
                            Me.rdoSelectImage2.Checked = False
                            Me.rdoSelectImage3.Checked = True
                    End Select

                    CombineImageTabRefreshed()
                    ' Entering the second tab always clears onlyMosaic, whatever the earlier tab
                    ' set.
                    Me.UnitDataN("onlyMosaic") = 0

                    ' The second tab uses sub number 1, the first tab sub number 2.
                    imgMain.subNo = 1
            End Select
        Catch ex As System.Exception

        End Try

    End Sub

    Private Sub InitControl()

        ' Texts come from GetText keys, so the labels follow the current language table.
        TabPage1.Text = GetText("ArrangeImage")
        TabPage2.Text = GetText("CombineImage")

        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        btnHelp.Text = GetText("Help")

        ' Lays out the first tab before the list columns exist; it does not touch lstParam.
        ArrangeImageTabRefreshed()

        With lstParam
            .View = View.Details
            ' Two columns: the row index, 35 px wide and centred, and the camera number, 275 px
            ' wide. RefreshListParam fills them in this order.
            .Columns.Add(GetText("No"), 35, HorizontalAlignment.Center)
            .Columns.Add(GetText("CameraNo"), 275, HorizontalAlignment.Left)
        End With
        TopImageNo()
        flgCombineDetail = 0
        Me.UnitDataN("measFlg") = 0

        Dim nSize, myImageSizeY As Integer
        ' Offset range is symmetric around zero. For example, imageSizeX 640 gives sldOffsetX a
        ' range of -640 to 640. RefreshOffset and btnInit_Click apply the same rule.
        nSize = Me.UnitDataN("imageSizeX")
        myImageSizeY = Me.UnitDataN("imageSizeY")
        sldOffsetX.MaxValue = nSize
        sldOffsetY.MaxValue = myImageSizeY
        sldOffsetX.MinValue = -nSize
        sldOffsetY.MinValue = -myImageSizeY

        ' Fit is done last, once the view and the slider limits have been set.
        zoomMain.FitImage()
    End Sub


    Private Sub rdoSelectImage_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoSelectImage0.CheckedChanged, rdoSelectImage1.CheckedChanged, rdoSelectImage2.CheckedChanged, rdoSelectImage3.CheckedChanged

        ' The decision uses the stored selectImageNo, not the button that raised the event. The
        ' handler runs for every one of the four buttons, including the one being unchecked.
        Dim curSelectImageNo As Integer = CInt(Me.UnitDataN("selectImageNo"))

        ' With image 0 selected the offsets are locked and a blue hint is shown; any other image
        ' enables both sliders and clears the hint.
        If curSelectImageNo = 0 Then
            Me.lblMessage.ForeColor = Color.RoyalBlue
            Me.lblMessage.Text = GetText("Message")
            Me.sldOffsetX.Enabled = False
            Me.sldOffsetY.Enabled = False
        Else
            Me.lblMessage.Text = ""
            Me.sldOffsetX.Enabled = True
            Me.sldOffsetY.Enabled = True
        End If

        sldOffsetX.DataIdent = "offsetX"
        sldOffsetY.DataIdent = "offsetY"

    End Sub


    Private Sub btnMosaic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMosaic.Click
        ' A nonzero autoMeasure value counts as True in the If below and shows the matching error;
        ' zero redraws the view and clears the message.
        Dim nResult As Integer = CInt(Me.UnitDataN("autoMeasure"))

        If nResult Then
            Me.lblMessage2.Text = GetText("MatchingError")
        Else
            imgMain.Refresh()
            sldOffsetX.DataIdent = "offsetX"
            sldOffsetY.DataIdent = "offsetY"
            Me.lblMessage2.Text = ""
        End If
    End Sub

    Private Sub btnInit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInit.Click

        Dim ret As Windows.Forms.DialogResult

        ' Only OK goes on; any other answer leaves the dialog without changing the unit data.
        ret = MessageDialog.Show(GetText("MessageInit"), GetText("MsgboxTitleConfirm"), MessageBoxButtons.OKCancel)
        If ret = DialogResult.OK Then

        Else
            Exit Sub
        End If

        ' Writes initialize as 0 and then re-reads everything, so the tab, the slider ranges and
        ' the view show the values stored after that write.
        Me.UnitDataN("initialize") = 0

        CombineImageTabRefreshed()

        Dim nSize, myImageSizeY As Integer
        nSize = Me.UnitDataN("imageSizeX")
        myImageSizeY = Me.UnitDataN("imageSizeY")
        sldOffsetX.MaxValue = nSize
        sldOffsetY.MaxValue = myImageSizeY
        sldOffsetX.MinValue = -nSize
        sldOffsetY.MinValue = -myImageSizeY
        Me.lblMessage2.Text = ""

        ' Puts focus back on the first image choice after the reset.
        rdoSelectImage0.Focus()

        zoomMain.FitImage()

    End Sub


    Private Sub CombineImageTabRefreshed()

        ' Layout constants in pixels. Several of them only set widths or x positions, such as
        ' btnMosaic_width, which is also the x of both sliders.
        Dim space1 As Integer = 30
        Dim space2 As Integer = 20
        Dim offsetBar As Integer = 50
        Dim offsetWidth As Integer = 320
        Dim offsetButton As Integer = 20
        Dim span As Integer = 10
        Dim offsetBarMargin As Integer = 15
        Dim mSpan As Integer = 5

        Dim detail As Integer = 0
        Dim arrangekind As Integer
        Dim ImageNum As Integer
        Dim curSelectImageNo As Integer
        Dim nError As Integer

        Dim currentY As Integer = 0
        Dim nextY As Integer

        Dim grpPosition_x As Integer = 15
        Dim grpPosition_y As Integer = 50
        Dim grpPosition_width As Integer = 341
        Dim sldOffset_height As Integer = 70
        Dim btnMosaic_width As Integer = 80
        Dim btnMosaic_height As Integer = 50
        Dim btnMosaic_x As Integer = 245
        Dim btnMosaic_y As Integer = 10
        Dim btnInit_width As Integer = 85
        Dim btnInit_height As Integer = 35
        Dim grpSelectCamera_x As Integer = 15
        Dim grpSelectCamera_y As Integer = 145
        Dim grpSelectCamera_height As Integer = 23
        Dim imgMain_x As Integer = 373
        Dim imgMain_y As Integer = 15
        Dim imgMain_width As Integer = 640
        Dim imgMain_height As Integer = 480
        Dim zoomMain_x As Integer = 15
        Dim zoomMain_y As Integer = 20
        Dim dispX As Integer = 0


        ' A nonzero imageError disables the three setting groups, so nothing can be edited while
        ' the images are in error.
        nError = Me.UnitDataN("imageError")

        If nError = 0 Then
            Me.grpPosition.Enabled = True
            Me.grpCombineSetting.Enabled = True
            Me.grpDrawSetting.Enabled = True
        Else
            Me.grpPosition.Enabled = False
            Me.grpCombineSetting.Enabled = False
            Me.grpDrawSetting.Enabled = False
        End If

        arrangekind = CInt(Me.UnitDataN("arrangeKind"))


        ImageNum = Me.UnitDataN("imageNum")


        Me.imgMain.Size = New System.Drawing.Size(imgMain_width, imgMain_height)
        Me.imgMain.Location = New System.Drawing.Point(imgMain_x, imgMain_y)

        ' Entering this tab always leaves live display off and puts the label back to the frozen
        ' text.
        If Me.imgMain.throughDisp Then
            Me.imgMain.throughDisp = Not Me.imgMain.throughDisp
            Me.lblthrFreese.Text = GetText("lblthrFreese")
        End If

        ' Mean-image controls and stacking radios are synced from unit data before the image count
        ' enables the radios below.
        MeanImageRefresh()

        TopImageNo()

        curSelectImageNo = CInt(Me.UnitDataN("selectImageNo"))

        ' The first imageNum buttons are enabled in both rows. For example, imageNum 3 enables
        ' buttons 0, 1 and 2 and disables 3. A value outside 0 to 4 leaves their Enabled state
        ' unchanged.
        Select Case ImageNum
            Case 0
                rdoSelectImage0.Enabled = False
                rdoSelectImage1.Enabled = False
                rdoSelectImage2.Enabled = False
                rdoSelectImage3.Enabled = False
                rdoStackCam0.Enabled = False
                rdoStackCam1.Enabled = False
                rdoStackCam2.Enabled = False
                rdoStackCam3.Enabled = False
            Case 1
                rdoSelectImage0.Enabled = True
                rdoSelectImage1.Enabled = False
                rdoSelectImage2.Enabled = False
                rdoSelectImage3.Enabled = False
                rdoStackCam0.Enabled = True
                rdoStackCam1.Enabled = False
                rdoStackCam2.Enabled = False
                rdoStackCam3.Enabled = False
            Case 2
                rdoSelectImage0.Enabled = True
                rdoSelectImage1.Enabled = True
                rdoSelectImage2.Enabled = False
                rdoSelectImage3.Enabled = False
                rdoStackCam0.Enabled = True
                rdoStackCam1.Enabled = True
                rdoStackCam2.Enabled = False
                rdoStackCam3.Enabled = False
            Case 3
                rdoSelectImage0.Enabled = True
                rdoSelectImage1.Enabled = True
                rdoSelectImage2.Enabled = True
                rdoSelectImage3.Enabled = False
                rdoStackCam0.Enabled = True
                rdoStackCam1.Enabled = True
                rdoStackCam2.Enabled = True
                rdoStackCam3.Enabled = False
            Case 4
                rdoSelectImage0.Enabled = True
                rdoSelectImage1.Enabled = True
                rdoSelectImage2.Enabled = True
                rdoSelectImage3.Enabled = True
                rdoStackCam0.Enabled = True
                rdoStackCam1.Enabled = True
                rdoStackCam2.Enabled = True
                rdoStackCam3.Enabled = True

        End Select

        Select Case curSelectImageNo
            Case 0
                Me.rdoSelectImage0.Checked = True
                Me.rdoSelectImage1.Checked = False
                Me.rdoSelectImage2.Checked = False
                Me.rdoSelectImage3.Checked = False
            Case 1
                Me.rdoSelectImage0.Checked = False
                Me.rdoSelectImage1.Checked = True
                Me.rdoSelectImage2.Checked = False
                Me.rdoSelectImage3.Checked = False
            Case 2
                Me.rdoSelectImage0.Checked = False
                Me.rdoSelectImage1.Checked = False
                Me.rdoSelectImage2.Checked = True
                Me.rdoSelectImage3.Checked = False
            Case 3
                Me.rdoSelectImage0.Checked = False
                Me.rdoSelectImage1.Checked = False
                Me.rdoSelectImage2.Checked = False
                Me.rdoSelectImage3.Checked = True
        End Select

        ' Same rule as rdoSelectImage_CheckedChanged; it is repeated here so the state is right
        ' even when no radio check changed.
        If curSelectImageNo = 0 Then
            Me.lblMessage.ForeColor = Color.RoyalBlue
            Me.lblMessage.Text = GetText("Message")
            Me.sldOffsetX.Enabled = False
            Me.sldOffsetY.Enabled = False
        Else
            Me.lblMessage.Text = ""
            Me.sldOffsetX.Enabled = True
            Me.sldOffsetY.Enabled = True
        End If

        sldOffsetX.DataIdent = "offsetX"
        sldOffsetY.DataIdent = "offsetY"

        ' Vertical layout inside grpPosition, with y measured from the group's top. grpSelectImage
        ' sits at 20, the X row at 20+50+10=80, the Y row at 80+70+10=160 and the message at
        ' 160+70+5=235.
        nextY = 5
        grpPosition.Location = New System.Drawing.Point(grpPosition_x, nextY)

        currentY = space2
        grpSelectImage.Location = New System.Drawing.Point(mSpan, currentY)

        'offsetX
        currentY += offsetBar + span
        lblOffsetX.Location = New System.Drawing.Point(offsetBarMargin, currentY)
        sldOffsetX.Location = New System.Drawing.Point(btnMosaic_width, currentY)

        'offsetY
        currentY += sldOffset_height + span
        lblOffsetY.Location = New System.Drawing.Point(offsetBarMargin, currentY)
        sldOffsetY.Location = New System.Drawing.Point(btnMosaic_width, currentY)

        'message
        currentY += sldOffset_height + mSpan
        lblMessage.Location = New System.Drawing.Point(offsetBarMargin, currentY)

        ' grpCombineSetting starts 10 px below the bottom of grpPosition, so its y follows
        ' grpPosition's designed height.
        nextY = grpPosition.Location.Y + grpPosition.Height + span
        grpCombineSetting.Location = New System.Drawing.Point(grpSelectCamera_x, nextY)
        currentY = space2
        'MOSAIC
        btnMosaic.Location = New System.Drawing.Point(btnMosaic_x, currentY)
        lblMessage2.Location = New System.Drawing.Point(offsetBarMargin, currentY + mSpan)

        ' detail starts as the button height (35) and becomes the detail group's height when that
        ' group is shown.
        detail = btnInit_height

        ' Hidden detail: btnDetail goes to y 20+35+10=65 and the group height is 65+35+10=110.
        ' Shown detail with group height H: grpDetail2 goes to y 65, btnDetail to 75+H, and the
        ' group height is 120+H.
        If flgCombineDetail = 0 Then
            btnDetail.Text = GetText("Detail")
            grpDetail2.Visible = False
        Else
            btnDetail.Text = GetText("Return")
            grpDetail2.Visible = True
            currentY += detail + span

            grpDetail2.Location = New System.Drawing.Point(5, currentY)
            detail = grpDetail2.Height
        End If
        currentY += detail + span
        btnDetail.Location = New System.Drawing.Point(btnMosaic_x, currentY)
        detail = currentY + btnInit_height + span
        grpCombineSetting.Size = New System.Drawing.Size(grpPosition_width, detail)

        'grpDrawSetting
        nextY = grpCombineSetting.Location.Y + grpCombineSetting.Height + span
        ' grpDrawSetting follows 10 px below the resized grpCombineSetting, and btnInit follows 10
        ' px below that at x 15+245=260.
        grpDrawSetting.Location = New System.Drawing.Point(grpSelectCamera_x, nextY)

        nextY = grpDrawSetting.Location.Y + grpDrawSetting.Height + span
        btnInit.Location = New System.Drawing.Point(grpSelectCamera_x + btnMosaic_x, nextY)

    End Sub

    Private Sub ArrangeImageTabRefreshed()
        Dim grpDispImage_x As Integer = 15
        Dim imgMain_x As Integer = 373
        Dim imgMain_y As Integer = 15
        Dim imgMain_width As Integer = 640
        Dim imgMain_height As Integer = 480
        ' Groups stack from y 8 with 15 px gaps, each one placed from the previous group's actual
        ' height.
        Dim currentY As Integer = 8
        Dim space1 As Integer = 15
        Dim offsetY As Integer = 0

        Dim error_ As Integer
        Dim imageNumValid As Integer
        Dim arrangekind As Double

        imgMain.Visible = True

        imgMain.Location = New System.Drawing.Point(imgMain_x, imgMain_y)
        imgMain.Size = New System.Drawing.Size(imgMain_width, imgMain_height)

        currentY += offsetY

        grpDispImage.Location = New System.Drawing.Point(grpDispImage_x, currentY)
        currentY += grpDispImage.Height + space1

        'SelectCamera
        grpSelectCamera.Location = New System.Drawing.Point(grpDispImage_x, currentY)
        currentY += grpSelectCamera.Height + space1

        'ArrangeKind
        grpArrangeKind.Location = New System.Drawing.Point(grpDispImage_x, currentY)

        error_ = Me.UnitDataN("imageError")

        ' On error the display and layout groups are disabled, but grpSelectCamera keeps whatever
        ' Enabled state it already had.
        If error_ = 0 Then
            Me.grpDispImage.Enabled = True
            Me.grpSelectCamera.Enabled = True
            Me.grpArrangeKind.Enabled = True
        Else
            Me.grpDispImage.Enabled = False
            Me.grpArrangeKind.Enabled = False
        End If

        imageNumValid = Me.UnitDataN("imageNumValid")


        ' One or no valid image disables both layout choices, 2 to 4 enable them, and any other
        ' value leaves them unchanged.
        If imageNumValid = 0 Then
            rdoOneLine.Enabled = False
            rdoTwoLine.Enabled = False
        ElseIf imageNumValid = 1 Then
            rdoOneLine.Enabled = False
            rdoTwoLine.Enabled = False
        ElseIf imageNumValid = 2 Then
            rdoOneLine.Enabled = True
            rdoTwoLine.Enabled = True
        ElseIf imageNumValid = 3 Then
            rdoOneLine.Enabled = True
            rdoTwoLine.Enabled = True
        ElseIf imageNumValid = 4 Then
            rdoOneLine.Enabled = True
            rdoTwoLine.Enabled = True
        End If

        arrangekind = Me.UnitDataN("arrangeKind")

        ' Only 0 and 1 pick a layout button; other stored values leave the current check in place.
        If arrangekind = 0 Then
            Me.rdoOneLine.Checked = True
        ElseIf arrangekind = 1 Then
            Me.rdoTwoLine.Checked = True
        End If
    End Sub

    Private Sub cbMeanImageFlg_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMeanImageFlg.CheckStateChanged
        MeanImageRefresh()
    End Sub

    Private Sub btnDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetail.Click
        ' Not on an Integer flips its bits: Not 0 is -1 and Not -1 is 0. The layout is then
        ' rebuilt to show or hide grpDetail2.
        Me.flgCombineDetail = Not Me.flgCombineDetail
        CombineImageTabRefreshed()
    End Sub


    'Freeze/Through
    '////////////////////////////////////////////////////////////////////////
    Private Sub btnDispChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispChange.Click

        ' Flips between live and frozen display and labels the current mode.
        imgMain.throughDisp = Not imgMain.throughDisp

        If imgMain.throughDisp Then
            Me.lblthrFreese.Text = GetText("lblthrThrough")
        Else
            Me.lblthrFreese.Text = GetText("lblthrFreese")
        End If

    End Sub

    Private Sub MeanImageRefresh()

        Dim imageNum As Integer
        Dim meanImageNo As Double

        imageNum = Me.UnitDataN("imageNum")

        'ImageSet
        Dim flgMeanImage As Integer
        flgMeanImage = Me.UnitDataN("meanImageFlg")
        ' Only the value 1 checks the box. If the check changes, CheckStateChanged calls this
        ' method again; the nested call finds the box already matching meanImageFlg and stops
        ' there.
        If flgMeanImage = 1 Then
            Me.cbMeanImageFlg.Checked = True
        Else
            Me.cbMeanImageFlg.Checked = False
        End If

        meanImageNo = Me.UnitDataN("meanImageNo")

        ' Values outside 0 to 3 leave all four mean-image radios as they were.
        If meanImageNo = 0 Then
            Me.rdoMeanImage0.Checked = True
        ElseIf meanImageNo = 1 Then
            Me.rdoMeanImage1.Checked = True
        ElseIf meanImageNo = 2 Then
            Me.rdoMeanImage2.Checked = True
        ElseIf meanImageNo = 3 Then
            Me.rdoMeanImage3.Checked = True
        End If

        ' With the box checked, the first imageNum radios are enabled, as in the image selection;
        ' with it cleared, all four are disabled.
        If Me.cbMeanImageFlg.Checked Then

            Select Case imageNum
                Case 0
                    rdoMeanImage0.Enabled = False
                    rdoMeanImage1.Enabled = False
                    rdoMeanImage2.Enabled = False
                    rdoMeanImage3.Enabled = False
                Case 1
                    rdoMeanImage0.Enabled = True
                    rdoMeanImage1.Enabled = False
                    rdoMeanImage2.Enabled = False
                    rdoMeanImage3.Enabled = False
                Case 2
                    rdoMeanImage0.Enabled = True
                    rdoMeanImage1.Enabled = True
                    rdoMeanImage2.Enabled = False
                    rdoMeanImage3.Enabled = False
                Case 3
                    rdoMeanImage0.Enabled = True
                    rdoMeanImage1.Enabled = True
                    rdoMeanImage2.Enabled = True
                    rdoMeanImage3.Enabled = False
                Case 4
                    rdoMeanImage0.Enabled = True
                    rdoMeanImage1.Enabled = True
                    rdoMeanImage2.Enabled = True
                    rdoMeanImage3.Enabled = True
            End Select
        Else

            rdoMeanImage0.Enabled = False
            rdoMeanImage1.Enabled = False
            rdoMeanImage2.Enabled = False
            rdoMeanImage3.Enabled = False
        End If

    End Sub

    Private Sub TopImageNo()
        Dim myImageNum As Integer
        Dim myTopImageNo As Integer

        ' The top image comes from stackOrder(imageNum - 1). For example, imageNum 3 reads
        ' stackOrder2. A count of 0, 1 or above 4 falls back to camera 0.
        myImageNum = Me.UnitDataN("imageNum")
        myTopImageNo = 0
        Select Case myImageNum
            Case 2
                myTopImageNo = Me.UnitDataN("stackOrder1")
            Case 3
                myTopImageNo = Me.UnitDataN("stackOrder2")
            Case 4
                myTopImageNo = Me.UnitDataN("stackOrder3")
        End Select

        ' A value outside 0 to 3 leaves the stacking radios unchanged.
        Select Case myTopImageNo
            Case 0
                Me.rdoStackCam0.Checked = True
            Case 1
                Me.rdoStackCam1.Checked = True
            Case 2
                Me.rdoStackCam2.Checked = True
            Case 3
                Me.rdoStackCam3.Checked = True
        End Select
    End Sub

    Private Sub btnInputCam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInputCam.Click

        ' Setting live display on and then off ends with the view frozen, and the label is set to
        ' match.
        imgMain.throughDisp = True
        imgMain.throughDisp = False
        Me.lblthrFreese.Text = GetText("lblthrFreese")

        ' Clears onlyMosaic before the redraw.
        Me.UnitDataN("onlyMosaic") = 0
        imgMain.Refresh()

    End Sub


    Private Sub sldOffsetX_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldOffsetX.ValueChanged

        Dim myDispLimit As Integer

        ' The same key is set again on every change; the limit check below reads sizeLimit after
        ' the slider has moved.
        sldOffsetX.DataIdent = "offsetX"

        myDispLimit = Me.UnitDataN("sizeLimit")

        ' A nonzero sizeLimit shows the red size error. Zero clears the message, including the
        ' blue hint shown for image 0.
        If myDispLimit Then
            Me.lblMessage.ForeColor = Color.Red
            Me.lblMessage.Text = GetText("SizeLimitError")
        Else
            Me.lblMessage.Text = ""
        End If


    End Sub

    Private Sub sldOffsetY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldOffsetY.ValueChanged

        Dim myDispLimit As Integer

        ' Mirrors the X handler, so either slider can raise or clear the size error.
        sldOffsetY.DataIdent = "offsetY"

        myDispLimit = Me.UnitDataN("sizeLimit")

        If myDispLimit Then
            Me.lblMessage.ForeColor = Color.Red
            Me.lblMessage.Text = GetText("SizeLimitError")
        Else
            Me.lblMessage.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Depth-first search by Name: children are searched before the container's own name is
    ''' checked, so a nested match is found before its parent. Returns Nothing when no control has
    ''' that name.
    ''' </summary>
    Public Shared Function FindControl(ByVal hParent As System.Windows.Forms.Control, ByVal stName As String) As System.Windows.Forms.Control
        Dim hCtl As System.Windows.Forms.Control

        For Each hCtl In hParent.Controls
            If hCtl.Controls.Count > 0 Then
                Dim hCtlFind As System.Windows.Forms.Control = FindControl(hCtl, stName)
                If hCtlFind Is Nothing = False Then Return hCtlFind
            End If
            If hCtl.Name = stName Then Return hCtl
        Next
        Return Nothing
    End Function

    Private Sub valCameraNum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valCameraNum.ValueChanged

        Dim i As Integer = 0

        ' Rebuilds the rows from selectCamera and lays out the first tab again before choosing a
        ' row.
        RefreshListParam()
        ArrangeImageTabRefreshed()

        Try
            ' With i at 0, both branches focus and select row 0. On an empty list the index throws
            ' and the Catch ignores it, leaving no row selected.
            If i < valCameraNum.Value Then
                ' Selecting a row raises lstParam_SelectedIndexChanged, which loads that row's
                ' camera number into valCameraNo while bInit is set.
                lstParam.Items.Item(i).Focused = True
                lstParam.Items.Item(i).Selected = True
            Else
                lstParam.Items.Item(0).Focused = True
                lstParam.Items.Item(0).Selected = True
            End If
        Catch ex As System.Exception

        End Try

        ' checkImage is reset and the slider limits are re-read from the image size before the
        ' redraw.
        Me.UnitDataN("checkImage") = 0
        RefreshOffset()

        imgMain.Refresh()
    End Sub

    Private Sub RefreshListParam()

        Dim i As Integer

        ' One row is built for each selected camera. For example, selectCamera 3 gives rows 0, 1
        ' and 2 showing the strings cameraNo0 to cameraNo2. With 0, the loop runs zero times and
        ' the list stays empty.
        Dim selectCamera As Integer = Me.UnitDataN("selectCamera")

        lstParam.Items.Clear()

        For i = 0 To CInt(selectCamera - 1)
            Dim li As New ListViewItem
            lstParam.Items.Add(li)

            li.Text = i.ToString()
            ' The second column holds the camera number as text; Load and
            ' lstParam_SelectedIndexChanged convert it back with CInt.
            li.SubItems.Add(Me.UnitDataS("cameraNo" & i.ToString("0")))
        Next

    End Sub

    Private Sub valCameraNo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valCameraNo.ValueChanged

        ' Returns early while a list selection is loading the value, so only user edits are
        ' written back.
        If bInit Then
            Exit Sub
        End If

        ' The edit is stored under the key of the row last focused and also shown in that row, so
        ' the list and the unit data stay the same.
        Me.UnitDataN("cameraNo" & LIST_INDEX.ToString("0")) = Me.valCameraNo.Value
        lstParam.Items(LIST_INDEX).SubItems(1).Text = valCameraNo.Value

        ArrangeImageTabRefreshed()
        Me.UnitDataN("checkImage") = 0
        RefreshOffset()

        imgMain.Refresh()

    End Sub

    Private Sub lstParam_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstParam.SelectedIndexChanged

        ' An empty list has no row to load, so bInit and LIST_INDEX stay as they are.
        If lstParam.Items.Count = 0 Then
            Exit Sub
        End If

        bInit = True

        If lstParam.FocusedItem IsNot Nothing Then
            ' The row comes from FocusedItem, not SelectedItems, so it follows the keyboard focus
            ' set in valCameraNum_ValueChanged.
            LIST_INDEX = lstParam.FocusedItem.Index
            valCameraNo.Value = CInt(lstParam.FocusedItem.SubItems(1).Text)
        End If

        bInit = False

    End Sub

    ''' <summary>
    ''' Sets each slider to the range minus to plus the current image size. It is called after the
    ''' camera list or a camera number changes.
    ''' </summary>
    Private Sub RefreshOffset()
        Dim nSize, myImageSizeY As Integer
        nSize = Me.UnitDataN("imageSizeX")
        myImageSizeY = Me.UnitDataN("imageSizeY")

        sldOffsetX.MaxValue = nSize
        sldOffsetY.MaxValue = myImageSizeY
        sldOffsetX.MinValue = -nSize
        sldOffsetY.MinValue = -myImageSizeY
    End Sub

End Class
