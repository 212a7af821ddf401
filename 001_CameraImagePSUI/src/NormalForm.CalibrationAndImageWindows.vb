' Runs the calibration tab of the form: it edits, adds and counts calibration point rows in
' lstPointSet, draws cross cursors for them and shows calibration parameters read back from unit
' data. It also lays out the setup image windows for each display kind, deciding which image
' number each window shows and where it sits. Each point row holds two "(x,y)" texts written with
' the culture ci. btnEdit_Click and DrawCalibCursor parse those texts back, so the text format is
' the state these handlers share. After any sampling change, CheckSamplingFase recomputes which
' buttons are enabled from the row count.
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Opens an edit dialog for the focused row: PointSetting in point mode, Sampling in sampling
    ''' mode. On OK it writes the dialog's result back into that same row's view and real columns.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If bInit = False Then
            Return
        End If
        ' Nothing to edit unless the list has rows, the tab at index 4 is shown and one of the two
        ' modes is chosen. And binds tighter than Or, so the last line is a single term. Or does
        ' not short-circuit, so all three terms are evaluated.
        If (lstPointSet.Items.Count <= 0 _
            Or tcNormal.SelectedIndex <> 4 _
            Or Not rdoPoint.Checked And Not rdoSampling.Checked) Then
            Return
        End If
        Try
            Dim itmIndex As Integer
            Dim viewX, viewY, realX, realY As Double
            Dim buf1, buf2 As String
            ' If no row has focus, FocusedItem is Nothing and the exception lands in the outer
            ' Catch, leaving only the Finally refresh.
            itmIndex = lstPointSet.FocusedItem.Index
            viewX = 0
            viewY = 0
            realX = 0
            realY = 0
            ' Parsing example: "(12.5,30)" loses its parentheses to become "12.5,30". InStr is
            ' 1-based and returns 5, so Substring(0, 4) gives "12.5" and Substring(5, 2) gives
            ' "30". Text without a comma makes InStr return 0, and Substring(0, -1) then throws.
            buf1 = lstPointSet.Items.Item(itmIndex).SubItems(1).Text
            buf1 = buf1.Replace("(", "")
            buf1 = buf1.Replace(")", "")
            viewX = Val(buf1.Substring(0, InStr(buf1, ",") - 1))
            viewY = Val(buf1.Substring(InStr(buf1, ","), buf1.Length - InStr(buf1, ",")))
            buf2 = lstPointSet.Items.Item(itmIndex).SubItems(2).Text
            buf2 = buf2.Replace("(", "")
            buf2 = buf2.Replace(")", "")
            realX = Val(buf2.Substring(0, InStr(buf2, ",") - 1))
            realY = Val(buf2.Substring(InStr(buf2, ","), buf2.Length - InStr(buf2, ",")))
            If (rdoPoint.Checked = True) Then
                selectDlg = New PointSetting(Me, viewX, viewY, realX, realY, 9999.9999, 9999.9999)
                ' imgMain is redrawn now that selectDlg is set, because DrawCalibCursor draws only
                ' the dialog's point while selectDlg is not Nothing.
                imgMain.Refresh()
                If Me.selectDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Try
                        ' The new coordinates are read from the form's own
                        ' gpointX/gpointY/gActualX/gActualY fields, not from the dialog object,
                        ' and are written in the same "(x,y)" format with ci.
                        lstPointSet.Items.Item(itmIndex).SubItems(1).Text = "(" & Me.gpointX.ToString(ci) & "," & Me.gpointY.ToString(ci) & ")"
                        lstPointSet.Items.Item(itmIndex).SubItems(2).Text = "(" & Me.gActualX.ToString(ci) & "," & Me.gActualY.ToString(ci) & ")"
                        ' A calibration needs at least two rows, the same threshold
                        ' CheckSamplingFase applies.
                        If lstPointSet.Items.Count < 2 Then
                            btnMakeCalib.Enabled = False
                        Else
                            btnMakeCalib.Enabled = True
                        End If
                    Catch ex As Exception
                    End Try

                End If
                Me.selectDlg.Dispose()
                ' Clearing selectDlg makes DrawCalibCursor go back to drawing every listed point.
                Me.selectDlg = Nothing
            Else
                Dim objSampling As New Sampling

                objSampling.Owner = Me
                objSampling.positionX = realX
                objSampling.positionY = realY
                imgMain.Refresh()
                If objSampling.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The focused row's index is stored as operateSamplingNo before the real
                    ' position is written. The view column is then filled from samplingPositionX/Y
                    ' as read back from unit data.
                    UnitDataN("operateSamplingNo") = lstPointSet.FocusedItem.Index
                    UnitDataN("realPositionX") = objSampling.positionX
                    UnitDataN("realPositionY") = objSampling.positionY
                    lstPointSet.Items.Item(itmIndex).SubItems(1).Text = "(" & UnitDataN("samplingPositionX").ToString(ci) & "," & UnitDataN("samplingPositionY").ToString(ci) & ")"
                    lstPointSet.Items.Item(itmIndex).SubItems(2).Text = "(" & UnitDataN("realPositionX").ToString(ci) & "," & UnitDataN("realPositionY").ToString(ci) & ")"
                End If
                objSampling.Dispose()
                CheckSamplingFase()
            End If

            ' The edited row is reselected and refocused so that later Edit and Delete clicks act
            ' on it again.
            Me.lstPointSet.Items.Item(itmIndex).Selected = True
            Me.lstPointSet.Items.Item(itmIndex).Focused = True
        Catch ex As Exception
        Finally
            imgMain.Refresh()
        End Try
    End Sub

    ''' <summary>
    ''' Draws a cross on imgMain, 10 units out from the centre in each direction, and only in point
    ''' mode. For a point (100,50) the lines run from (90,50) to (110,50) and from (100,40) to
    ''' (100,60).
    ''' </summary>
    Private Sub DrawCalibCursor()
        Dim posX As Double
        Dim posY As Double
        If rdoPoint.Checked = True Then
            If Not IsNothing(selectDlg) Then
                posX = selectDlg.stdPoint.PositionX
                posY = selectDlg.stdPoint.PositionY
                imgMain.DrawLine(posX - 10, posY, posX + 10, posY)
                imgMain.DrawLine(posX, posY - 10, posX, posY + 10)
            Else
                For itm1 As Integer = 0 To lstPointSet.Items.Count - 1
                    Dim buf As String
                    Dim coordinateArray() As String
                    buf = lstPointSet.Items(itm1).SubItems(1).Text
                    ' Mid drops the first and last character, so "(100,50)" becomes "100,50". A
                    ' row whose text does not split into exactly two parts is skipped.
                    coordinateArray = Split(Mid(buf, 2, buf.Length - 2), ",")
                    If coordinateArray.Length = 2 Then
                        posX = Double.Parse(coordinateArray(0), ci)
                        posY = Double.Parse(coordinateArray(1), ci)
                        imgMain.DrawLine(posX - 10, posY, posX + 10, posY)
                        imgMain.DrawLine(posX, posY - 10, posX, posY + 10)
                    End If
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows calibParameter on labels A–F only when it splits into exactly six comma-separated
    ''' parts; any other count leaves the labels as they were.
    ''' </summary>
    Private Sub UpdateCalibPara()
        Dim retParameterStr As String
        Dim parameters() As String
        retParameterStr = UnitDataS("calibParameter")
        parameters = Split(retParameterStr, ",")
        If parameters.Length = 6 Then
            lblCalibAVal.Text = parameters(0)
            lblCalibBVal.Text = parameters(1)
            lblCalibCVal.Text = parameters(2)
            lblCalibDVal.Text = parameters(3)
            lblCalibEVal.Text = parameters(4)
            lblCalibFVal.Text = parameters(5)
        End If
        retParameterStr = UnitDataS("calibView")
        parameters = Split(retParameterStr, ",")
        ' calibView must have two parts, but only the first is shown.
        If parameters.Length = 2 Then
            lblSiya.Text = parameters(0)
        End If
    End Sub

    ''' <summary>
    ''' Hides the calibration groups and puts figSetArea on the tab in their place, editing figure 0
    ''' with deletion disabled.
    ''' </summary>
    Private Sub btnModel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModel.Click
        Me.TabPage5.Controls.Add(Me.figSetArea)
        Me.figSetArea.Visible = True
        Me.GroupPanel6.Visible = False
        Me.grpViewMode.Visible = False
        Me.grpCalib.Visible = False
        Me.grpPointSet.Visible = False
        ' operateSamplingNo is set to -1 before figure editing starts, so no sampling row stays
        ' selected in unit data.
        UnitDataN("operateSamplingNo") = -1
        figSetArea.DataIdentNum_Figure = 0
        figSetArea.DeleteDisable = True
        figSetArea.SwitchEditMode()
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Runs one sampling and, on OK, appends a new row. On Cancel it reads DeleteSampling instead
    ''' and adds no row.
    ''' </summary>
    Private Sub btnSampling_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSampling.Click
        Dim objSampling As Sampling

        Dim operateSamplingNo As Double
        ' The sample number comes from samplingPointNum before sampling and is stored into
        ' operateSamplingNo after ExecuteSampling has been read.
        operateSamplingNo = UnitDataN("samplingPointNum")

        Dim progressDlg As Progress = New Progress
        progressDlg.Text = GetText("ProgressTitle")
        progressDlg.Label1.Text = GetText("ExecuteSampling")

        progressDlg.Owner = Me
        ' The progress dialog is modeless and is refreshed once so it paints while the
        ' ExecuteSampling read blocks the UI thread. It is disposed right after that read.
        progressDlg.Show()
        progressDlg.Refresh()
        Dim tmp As Double = UnitDataN("ExecuteSampling")
        UnitDataN("operateSamplingNo") = operateSamplingNo
        progressDlg.Dispose()

        objSampling = New Sampling
        objSampling.Owner = Me
        imgMain.Refresh()
        If objSampling.ShowDialog() = Windows.Forms.DialogResult.OK Then
            UnitDataN("realPositionX") = objSampling.positionX
            UnitDataN("realPositionY") = objSampling.positionY
            Dim itm As ListViewItem = New ListViewItem
            itm.SubItems.Add("(" & UnitDataN("samplingPositionX").ToString(ci) & "," & UnitDataN("samplingPositionY").ToString(ci) & ")")
            itm.SubItems.Add("(" & UnitDataN("realPositionX").ToString(ci) & "," & UnitDataN("realPositionY").ToString(ci) & ")")
            lstPointSet.Items.Add(itm)
            ' The row caption is its zero-based position: when a third row is added, Count is 3
            ' and the caption is "2".
            lstPointSet.Items(lstPointSet.Items.Count - 1).Text = CStr(lstPointSet.Items.Count - 1)
            lstPointSet.Items(lstPointSet.Items.Count - 1).Selected = True
            lstPointSet.Items(lstPointSet.Items.Count - 1).Focused = True
        Else
            tmp = UnitDataN("DeleteSampling")
            lstPointSet.Focus()
        End If
        objSampling.Dispose()
        CheckSamplingFase()
        ' The cursor is reset to default before the view is redrawn.
        System.Windows.Forms.Cursor.Current = Cursors.Default
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Same as btnModel_Click except that figure 1 is edited.
    ''' </summary>
    Private Sub btnRegion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRegion.Click
        Me.TabPage5.Controls.Add(Me.figSetArea)
        Me.figSetArea.Visible = True
        Me.GroupPanel6.Visible = False
        Me.grpViewMode.Visible = False
        Me.grpCalib.Visible = False
        Me.grpPointSet.Visible = False
        UnitDataN("operateSamplingNo") = -1
        figSetArea.DataIdentNum_Figure = 1
        figSetArea.DeleteDisable = True
        figSetArea.SwitchEditMode()
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Sampling is enabled only when unitFig(0) is above 65536 and fewer than 9 rows exist, so the
    ''' ninth row disables it. Make Calib needs at least 2 rows, and Edit/Delete need at least 1.
    ''' </summary>
    Private Sub CheckSamplingFase()
        ' unitFig(6) declares seven elements, indices 0 to 6, which GetUnitFigure fills. Only
        ' element 0 is checked here.
        Dim unitFig(6) As Integer
        Dim dummy As Integer
        Call GetUnitFigure(0, dummy, unitFig)
        If (unitFig(0) > 65536) Then

            If lstPointSet.Items.Count >= 9 Then
                btnSampling.Enabled = False
            Else
                btnSampling.Enabled = True
            End If
        Else
            btnSampling.Enabled = False
        End If
        If lstPointSet.Items.Count > 1 Then
            btnMakeCalib.Enabled = True
        Else
            btnMakeCalib.Enabled = False
        End If
        If lstPointSet.Items.Count > 0 Then
            btnEdit.Enabled = True
            btnDelete.Enabled = True
        Else
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Stores the new model name, or "" when the model is Nothing. It then reruns the camera-number
    ''' handler with bIsCameraModelChanging set, so that handler can tell the call came from a model
    ''' change. The flag is cleared right after.
    ''' </summary>
    Private Sub ctlCameraModelSelect_CameraModelChanged(sender As CameraImageSupport.CameraModelSelectBox, beforeCameraModel As CameraImageSupport.CameraModel, afterCameraModel As CameraImageSupport.CameraModel) Handles ctlCameraModelSelect0.CameraModelChanged
        Dim str = ""
        If Not afterCameraModel Is Nothing Then
            str = afterCameraModel.Model
        End If
        SetUnitData("cameraModel", str)

        Me.bIsCameraModelChanging = True
        Me.cmbCameraNo_SelectedIndexChanged(Me.cmbCameraNo, EventArgs.Empty)
        Me.bIsCameraModelChanging = False
    End Sub

    ''' <summary>
    ''' Pads single-digit hex to two digits: 10 gives "0A" and 255 gives "FF". Longer results such
    ''' as 4096, which gives "1000", are returned as is.
    ''' </summary>
    Protected Function HexStr(ByVal val As Integer) As String
        Dim hexstr_add0 As String = Hex(val)
        If Len(hexstr_add0) = 1 Then
            hexstr_add0 = "0" & hexstr_add0
        End If
        Return hexstr_add0
    End Function

    ''' <summary>
    ''' Calls BeginUpdate (isDisable True) or EndUpdate (False) on each window in ImageWindowMap
    ''' except those passed in. Windows are matched by reference, so callers should pair a True call
    ''' with a later False call using the same ignore list.
    ''' </summary>
    Private Sub ChangeUpdateImage(ByVal isDisable As Boolean, ByVal ParamArray ignoreImages() As FZ_CustomControl.SetupImageWindow)
        Dim ignore As Boolean = False
        For Each win As FZ_CustomControl.SetupImageWindow In Me.ImageWindowMap.Values()
            ignore = False
            For i = 0 To ignoreImages.Length - 1
                If ignoreImages(i) Is win Then
                    ignore = True
                    Exit For
                End If
            Next

            If ignore = False Then
                If isDisable = True Then
                    win.BeginUpdate()
                Else
                    win.EndUpdate()
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds a window-to-image map for the given display kind. It then walks every window in
    ''' ImageWindowMap, showing, moving, resizing and retargeting those present in the kind's layout
    ''' and hiding the rest.
    ''' </summary>
    Private Sub SetDispImageSetting(ByVal dispImageKind As TypeCommonMacro.DispImageKind)
        Dim no As TypeCommonMacro.ImageNo
        Dim outImagelist As New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, TypeCommonMacro.ImageNo)
        Dim win As FZ_CustomControl.SetupImageWindow
        Dim no2 As ImageWindowSettingInfo.ImageWindowNo

        ' A kind not listed here leaves outImagelist empty.
        Select Case dispImageKind
            Case TypeCommonMacro.DispImageKind.IMAGE_LIST_4
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_2, TypeCommonMacro.ImageNo.IN_IMAGE_2)
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_4, TypeCommonMacro.ImageNo.IN_IMAGE_3)
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_5, TypeCommonMacro.ImageNo.IN_IMAGE_5)
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_6, TypeCommonMacro.ImageNo.IN_IMAGE_1)
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_8, TypeCommonMacro.ImageNo.IN_IMAGE_4)
            Case TypeCommonMacro.DispImageKind.IMAGE_LIST_8
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_1, TypeCommonMacro.ImageNo.IN_IMAGE_4)
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_2, TypeCommonMacro.ImageNo.IN_IMAGE_3)
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_3, TypeCommonMacro.ImageNo.IN_IMAGE_2)
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_4, TypeCommonMacro.ImageNo.IN_IMAGE_5)
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_5, TypeCommonMacro.ImageNo.IN_IMAGE_FULLLIGHT8)
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_6, TypeCommonMacro.ImageNo.IN_IMAGE_1)
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_7, TypeCommonMacro.ImageNo.IN_IMAGE_6)
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_8, TypeCommonMacro.ImageNo.IN_IMAGE_7)
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_9, TypeCommonMacro.ImageNo.IN_IMAGE_8)
            Case TypeCommonMacro.DispImageKind.FILTER_LIST
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_2, TypeCommonMacro.ImageNo.OUT_IMAGE_TEXTURE)
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_7, TypeCommonMacro.ImageNo.OUT_IMAGE_SAHPE_1)
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_8, TypeCommonMacro.ImageNo.OUT_IMAGE_SAHPE_2)
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_9, TypeCommonMacro.ImageNo.OUT_IMAGE_SAHPE_3)
            Case TypeCommonMacro.DispImageKind.INDIVIDUAL
                Dim inputPattern As Double
                Dim imageIndex As Integer
                Dim outImageNoInt As Integer
                inputPattern = UnitDataN("inputPattern")
                imageIndex = cmbViewImage.SelectedIndex
                ' The image number depends on both the combo index and inputPattern, as mapped by
                ' TypeViewImageManager.
                outImageNoInt = TypeViewImageManager.GetValueFromIndex(imageIndex, inputPattern)
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, CType(outImageNoInt, TypeCommonMacro.ImageNo))
            Case TypeCommonMacro.DispImageKind.FILTER_SET_SHAPE
                If ckbViewGrad.Checked = True Then
                    If rdoViewGradX.Checked = True Then
                        no = TypeCommonMacro.ImageNo.OUT_IMAGE_GRADX
                    Else
                        no = TypeCommonMacro.ImageNo.OUT_IMAGE_GRADY
                    End If
                Else
                    ' A tab index outside 0–2 leaves no at its initial value.
                    Select Case tcSetFilter.SelectedIndex
                        Case 0
                            no = TypeCommonMacro.ImageNo.OUT_IMAGE_SAHPE_1
                        Case 1
                            no = TypeCommonMacro.ImageNo.OUT_IMAGE_SAHPE_2
                        Case 2
                            no = TypeCommonMacro.ImageNo.OUT_IMAGE_SAHPE_3
                        Case Else
                    End Select
                End If
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, no)
            Case TypeCommonMacro.DispImageKind.FILTER_SET_TEXTURE
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, TypeCommonMacro.ImageNo.OUT_IMAGE_TEXTURE)
            Case TypeCommonMacro.DispImageKind.FILTER_SET_FULLLIGHT
                Dim inputPattern As Double
                Dim imageNoValue As Integer

                inputPattern = UnitDataN("inputPattern")
                imageNoValue = TypeCommonMacro.ImageNo.OUT_IMAGE_FULLLIGHT_20

                ' inputPattern 1 picks FULLLIGHT_24; any other value keeps FULLLIGHT_20.
                If inputPattern = 1 Then
                    imageNoValue = TypeCommonMacro.ImageNo.OUT_IMAGE_FULLLIGHT_24
                End If
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, CType(imageNoValue, TypeCommonMacro.ImageNo))
            Case TypeCommonMacro.DispImageKind.OUTIMAGE_SET, TypeCommonMacro.DispImageKind.CAMERASELECT
                Dim inputPattern As Double
                Dim outImageNoInt As Integer
                Dim selectedIndex As Integer
                inputPattern = UnitDataN("inputPattern")
                selectedIndex = cmbOutImage.SelectedIndex
                outImageNoInt = clsTypeOutImageManager.GetValueFromIndex(selectedIndex, inputPattern)
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, CType(outImageNoInt, TypeCommonMacro.ImageNo))

            Case TypeCommonMacro.DispImageKind.LENS_SET
                Dim imgNo As TypeCommonMacro.ImageNo = TypeCommonMacro.ImageNo.IN_IMAGE_FULLLIGHT8
                Dim inputPattern As Double = UnitDataN("inputPattern")
                ' inputPattern 0 picks IN_IMAGE_5; any other value keeps IN_IMAGE_FULLLIGHT8.
                ' CALIBRATION below uses the same rule.
                If inputPattern = 0 Then
                    imgNo = TypeCommonMacro.ImageNo.IN_IMAGE_5
                End If
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, imgNo)
            Case TypeCommonMacro.DispImageKind.WHITEBALANCE
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, TypeCommonMacro.ImageNo.OUT_IMAGE_TEXTURE)
            Case TypeCommonMacro.DispImageKind.CALIBRATION
                Dim imgNo As TypeCommonMacro.ImageNo = TypeCommonMacro.ImageNo.IN_IMAGE_FULLLIGHT8
                Dim inputPattern As Double = UnitDataN("inputPattern")
                If inputPattern = 0 Then
                    imgNo = TypeCommonMacro.ImageNo.IN_IMAGE_5
                End If
                outImagelist.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, imgNo)
        End Select

        Dim ImageLoationInfo As Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo)
        ' Item throws if DispImageLocationMap has no layout for this kind.
        ImageLoationInfo = Me.DispImageLocationMap.Item(dispImageKind)

        Dim isVisible As Boolean = False
        Dim isUpdateImg As Boolean
        For Each pair As KeyValuePair(Of ImageWindowSettingInfo.ImageWindowNo, SetupImageWindow) In Me.ImageWindowMap
            no2 = pair.Key
            win = pair.Value

            isVisible = ImageLoationInfo.ContainsKey(no2)

            If isVisible = True Then
                Dim setting As ImageWindowSettingInfo = ImageLoationInfo.Item(no2)

                ' Update batching and refreshing happen only once bInit is True. Before that, only
                ' position, size, subNo and visibility are set.
                If Me.bInit = True Then
                    win.BeginUpdate()
                End If

                If win.Location <> setting.Location Then
                    win.Location = setting.Location
                End If
                If win.Size <> setting.Size Then
                    win.Size = setting.Size
                End If

                ' Every window in the layout must also have an entry in outImagelist, or Item
                ' throws here. For example, with IMAGE_LIST_4 a layout that lists IMAGE_3 would
                ' fail.
                Dim v As Integer = outImagelist.Item(no2)
                If win.subNo <> v Then
                    win.subNo = v
                    isUpdateImg = (win Is imgMain)
                End If

                If win.Visible <> isVisible Then
                    win.Visible = isVisible
                    isUpdateImg = (win Is imgMain)
                End If

                ' The main window is always refreshed once initialised, whether or not anything
                ' changed.
                If win Is imgMain Then
                    isUpdateImg = True
                End If

                If Me.bInit = True Then
                    If isUpdateImg = True Then
                        win.Refresh()
                    End If
                    win.EndUpdate()
                End If
            Else
                ' Windows missing from this kind's layout are hidden but keep their last position
                ' and subNo.
                If win.Visible <> isVisible Then
                    win.Visible = isVisible
                End If
            End If
        Next
    End Sub
End Class
