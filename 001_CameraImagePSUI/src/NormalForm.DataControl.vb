' Loads this form's stored unit data into its controls and handles camera selection, view mode,
' input pattern and ROI-figure events. DataLoad is the central step. It reads values through
' GetUnitDataS and GetUnitDataN for the current iCameraNo, moves and hides panels, fills the
' camera, strobe, light and output-image controls, and sets iCameraColor from the white balance
' string. Choosing a camera first stores the previous camera's zoom and origin, then writes the
' new number and reruns DataLoad and ChangeTabDispay in that order, because tab visibility depends
' on iCameraColor. ROI editing moves figSetArea into the current tab's panel and disables
' tsbNormal until editing ends; figure changes are checked against the stored figure.
Imports System.Windows.Forms
Imports System.Drawing

Imports ProcItemForm.ProcItemForm
Imports CameraImagePS_UI.CameraImageListForm
Imports FZ_FormBase.FormCommonFunc
Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl

Imports CameraImageFHV_Support
Imports CameraImageFHV_Support.CameraImageFHV_Support

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "データコントロール部分"


#Region "Mainデータロード"
    ''' <summary>
    ''' Returns the first comma-separated field of the "CameraModel" entry for the camera, for
    ''' example "A,B" gives "A". An empty entry, or any exception while reading, leaves the result
    ''' as "".
    ''' </summary>
    Private Function GetCameraModel(ByVal cameraNo As Integer) As String
        GetCameraModel = ""
        Try
            Dim buf As String
            Dim dataS() As String
            buf = GetUnitDataS("CameraModel" & cameraNo.ToString)
            If buf <> "" Then
                dataS = buf.Split(",".ToCharArray)
                GetCameraModel = dataS(0)
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Reads the same "CameraModel" entry as GetCameraModel but returns its second field. An entry
    ''' with no comma makes the index lookup throw, the exception is swallowed, and "" is returned.
    ''' </summary>
    Private Function GetCameraSerial(ByVal cameraNo As Integer) As String
        GetCameraSerial = ""
        Try
            Dim buf As String
            Dim dataS() As String
            buf = GetUnitDataS("CameraModel" & cameraNo.ToString)
            If buf <> "" Then
                dataS = buf.Split(",".ToCharArray)
                GetCameraSerial = dataS(1)
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Returns the outside light's type name only when the light entry's second field is not "0".
    ''' For example "X,0" gives "" and "X,1" gives "X".
    ''' </summary>
    Private Function GetOutsideLightTypeName(ByVal cameraNo As Integer) As String
        GetOutsideLightTypeName = ""
        Try
            Dim buf As String
            Dim dataS() As String
            buf = GetUnitDataS("_light" & cameraNo.ToString)
            If buf <> "" Then
                dataS = buf.Split(",".ToCharArray)
                If dataS(1) <> "0" Then
                    GetOutsideLightTypeName = dataS(0)
                End If
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Takes field 0 of "internalLightModelInfo"; GetInternalLightSerialIn reads field 2 of the
    ''' same entry.
    ''' </summary>
    Private Function GetInternalLightTypeName(ByVal cameraNo As Integer) As String
        GetInternalLightTypeName = ""
        Try
            Dim buf As String
            Dim dataS() As String
            buf = GetUnitDataS("internalLightModelInfo" & cameraNo.ToString)
            If buf <> "" Then
                dataS = buf.Split(",".ToCharArray)
                GetInternalLightTypeName = dataS(0)
            End If
        Catch ex As Exception
        End Try
    End Function
    Private Function GetInternalLightSerialIn(ByVal cameraNo As Integer) As String
        GetInternalLightSerialIn = ""
        Try
            Dim buf As String
            Dim dataS() As String
            buf = GetUnitDataS("internalLightModelInfo" & cameraNo.ToString)
            If buf <> "" Then
                dataS = buf.Split(",".ToCharArray)
                GetInternalLightSerialIn = dataS(2)
            End If
        Catch ex As Exception
        End Try
    End Function

    Private Sub DataSave()
    End Sub

    ''' <summary>
    ''' Fills every control from unit data for iCameraNo. Any exception stops the remaining steps
    ''' and is shown through DspErrMsg, so controls after the failing step keep their old values.
    ''' </summary>
    Private Sub DataLoad()
        Try
            Dim figNo() As Integer

            'カメラの違いによる設定（基本的に表示非表示のみ）
            '=============================================================================
            ReDim figNo(0)

            figNo(0) = 4 '[SET_ROI]

            ' Passes a one-element figure array for figure number 0.
            Call SetUnitFigure(0, figNo)

            'パラメータ初期化（カメラ機種ごとで異なる）
            Call InitByCameraInfo()

            'カメラ選択は起動時に行う為、この画面では非表示
            grpSelectCamera.Visible = False

            'カメラモデルパネルの位置を変更
            grpCameraSetting.Location = New Point(3, 67)

            'ストロボ設定パネルの位置を変更
            grpPartial.Location = New Point(3, 188)
            ' The camera, partial and strobe groups are stacked at fixed positions down the left
            ' edge, because the camera selection group above them is hidden.
            grpStrobeSetting.Location = New Point(3, 308)

            'ストロボ制御部
            lblSTGOUTCameraNo.Visible = False
            ' The STGOUT camera selector and its warning are hidden, but
            ' cmbSTGOUTCameraNo.SelectedValue is still assigned further down.
            cmbSTGOUTCameraNo.Visible = False
            lblSTGOUTCameraNoWarning.Visible = False

            'ストロボ処理内の繰り返し
            lblStepDelay.Location = New Point(9, 22)
            ' The step delay, pulse width and polarity rows are repositioned into a compact
            ' layout, 22, 48 and 72 pixels from the top, and the group is then sized to 110 high
            ' to fit them.
            lblStepDelayValue.Location = New Point(194, 22)
            lblStepDelayUnit.Location = New Point(251, 22)
            numStepDelay.Location = New Point(281, 22)
            lblPulseWidth.Location = New Point(9, 48)
            lblPulseWidthValue.Location = New Point(194, 48)
            lblPulseWidthUnit.Location = New Point(251, 48)
            numPulseWidth.Location = New Point(281, 48)
            lblPulsePolarity.Location = New Point(9, 72)
            rdoPulsePlus.Location = New Point(162, 72)
            rdoPulseMinus.Location = New Point(258, 72)

            grpStrobeSetting.Size = New Size(361, 110)

            'デフォルトカメラは全てのコントロールを非表示にする
            If actMode < 0 Then
                ' A negative actMode hides the detail labels and instead shows the model combo
                ' boxes, each filled from field 0 of its unit data entry.
                CameraType.Visible = False
                lblCameraSerial.Visible = False
                LightTypeIn.Visible = False
                LightSerialIn.Visible = False
                FocusType.Visible = False
                FocusNonCont.Visible = False
                FocusSerial.Visible = False
                'カメラモデル
                Dim Data As String
                Dim DataS() As String

                Data = GetUnitDataS("cameraModel" & CStr(iCameraNo))
                ' Split on an empty string still yields one element, so DataS(0) is valid even
                ' when the entry is empty.
                DataS = Split(Data, ",")
                cmbCameraModel.Text = DataS(0)
                cmbCameraModel.Refresh()

                '内照にカラーor白色タイプを書き込む


                Data = GetUnitDataS("internalLightModelInfo" & CStr(iCameraNo))

                DataS = Nothing
                DataS = Split(Data, ",")
                cmbInternalLightModel.Text = DataS(0)
                cmbInternalLightModel.Refresh()

                Data = GetUnitDataS("lensModelInfo" & CStr(iCameraNo))

                DataS = Nothing
                DataS = Split(Data, ",")
                cmbLensModel.Text = DataS(0)
                cmbLensModel.Refresh()

                'カメラモデル選択グループの設定
                Dim dx As Integer = 10
                ' The three model groups are stacked vertically, each 50 high: the camera group at
                ' y 67, the light group at 117 and the lens group at 167. The combo and label
                ' positions are relative to each group.
                Dim dy As Integer = 67
                Dim w As Integer = 340
                Dim h As Integer = 50
                'コンボボックスとラベル
                Dim cmb_x As Integer = 150
                Dim cmb_y As Integer = 20
                Dim lbl_x As Integer = 20
                Dim lbl_y As Integer = 20
                'カメラモデル選択グループの設定

                grpCameraModelSetFHV.Bounds = New Rectangle(dx, dy, w, h)
                cmbCameraModel.Location = New Point(cmb_x, cmb_y)
                LabelEx3.Location = New Point(lbl_x, lbl_y)
                dy += h
                grpLightModelSet.Bounds = New Rectangle(dx, dy, w, h)
                cmbInternalLightModel.Location = New Point(cmb_x, cmb_y)
                LabelEx4.Location = New Point(lbl_x, lbl_y)
                dy += h
                grpFocusModelSet.Bounds = New Rectangle(dx, dy, w, h)
                cmbLensModel.Location = New Point(cmb_x, cmb_y)
                FocusTitel.Location = New Point(lbl_x, lbl_y)

            Else
                ' With a non-negative actMode the model combo boxes are hidden and the detail
                ' labels keep their visibility.
                cmbCameraModel.Visible = False
                cmbInternalLightModel.Visible = False
                cmbLensModel.Visible = False
            End If

            '[New_Logic_#Std_61]
            If bInit = False Then
                ' Light mode is applied only when bInit is False. A value matching neither
                ' OUTSIDE_LIGHT nor INTERNAL_LIGHT changes nothing.
                lightMode = GetUnitDataN("lightMode" & iCameraNo.ToString)
                If lightMode = OUTSIDE_LIGHT Then
                    Call InternalLightSelectSetting_Release()
                ElseIf lightMode = INTERNAL_LIGHT Then
                    Call InternalLightSelectSetting()
                End If
            End If

            'カメラ制御
            Dim exposureTime As Double
            exposureTime = GetUnitDataN("exposureTime")
            ' The handler is detached while the stored value is written, so loading does not run
            ' numExposureTimeDirect_ValueChanged; it is then reattached.
            RemoveHandler numExposureTimeDirect.ValueChanged, AddressOf Me.numExposureTimeDirect_ValueChanged
            numExposureTimeDirect.Value = exposureTime
            AddHandler numExposureTimeDirect.ValueChanged, AddressOf Me.numExposureTimeDirect_ValueChanged
            Dim cameraGain As Double
            cameraGain = GetUnitDataN("gain")
            ' The same detach, set and reattach pattern keeps sldCameraGain_ValueChanged from
            ' firing during load.
            RemoveHandler sldCameraGain.ValueChanged, AddressOf Me.sldCameraGain_ValueChanged
            sldCameraGain.Measurement = cameraGain
            AddHandler sldCameraGain.ValueChanged, AddressOf Me.sldCameraGain_ValueChanged

            '画像部分
            LoadPartial()

            'ストロボコントロール
            stgoutCameraNo = GetUnitDataN("stgoutSelect")
            cmbSTGOUTCameraNo.SelectedValue = stgoutCameraNo
            numStepDelay.DataIdent = "strobeDelay"
            ' The label shows the step delay as Value*30+90; for example a value of 2 shows 150.
            lblStepDelayValue.Text = CStr(CInt(numStepDelay.Value * 30 + 90))
            numPulseWidth.DataIdent = "pulseWidth"

            ' The label shows the pulse width as Measurement*30; for example 3 shows 90.
            lblPulseWidthValue.Text = CStr(CInt(numPulseWidth.Measurement * 30))
            rdoPulsePlus.DataIdent = "pulsePolarity"
            rdoPulseMinus.DataIdent = "pulsePolarity"

            'ライト制御
            LoadLight()

            If bInit = False Then
                ' The shown image resets to the first entry only when bInit is False.
                cmbViewImage.SelectedIndex = 0
            End If

            '出力画像(作成パターン)を読み込み
            Dim outimage As Double
            Dim pattern As Double
            Dim patternIndex As Integer

            outimage = GetUnitDataN("outputImage")
            pattern = GetUnitDataN("inputPattern")
            ' The stored outputImage and inputPattern values are mapped together to a single combo
            ' index by clsTypeOutImageManager.
            patternIndex = clsTypeOutImageManager.GetIndexFromValue(outimage, pattern)

            cmbOutImage.SelectedIndex = patternIndex

            'LineBrightness読み込み
            Call DataLoadLineBright()

            ' The camera counts as monochrome unless the first "/" segment of the white balance
            ' string says otherwise. Three comma-separated gains mean color, as does a fourth gain
            ' other than "0.000". For example "1.0,1.2,0.9" gives color and "1.0,1.2,0.9,0.000"
            ' stays monochrome.
            iCameraColor = IMAGE_MONOCHRO
            Dim whiteBalance As String = GetUnitDataS("_whiteBalance")
            If whiteBalance <> "" Then
                Dim allColorGains As String() = whiteBalance.Split("/".ToCharArray)
                Dim colorGains As String() = allColorGains(0).Split(",".ToCharArray)
                If UBound(colorGains) = 2 Then
                    iCameraColor = IMAGE_RGBCOLOR
                ElseIf colorGains(3) <> "0.000" Then
                    iCameraColor = IMAGE_RGBCOLOR
                End If
            End If

            'レンズモデル選択ユーザーコントロール
            ctrLensSetting.DataLoad(iCameraNo, ITEM_NAME)

            '座標校正の参照
            DataSavePoint()

            ' The calibration panel always opens in point mode: the point list, memo and delete
            ' button are shown and the origin and magnification inputs are hidden.
            rdoPoint.Checked = True
            grpPointSet.TitleText = GetText("PointAppointment")
            lblPintMemo.Visible = True
            btnDelete.Visible = True
            lstPointSet.Visible = True
            lblPoint.Visible = False
            lblOriginPoint.Visible = False
            lblBai.Visible = False
            cmbPoint.Visible = False
            cmbOriginPoint.Visible = False
            numBai.Visible = False

            ' Runs after all other loading so the calibration parameters use the values set above.
            UpdateCalibPara()

        Catch ex As Exception
            Call DspErrMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' #Unconfirmed_011_20110113
    ''' </summary>
    Private Sub ChangeTabDispay()
        ' All three tab Tags are cleared first, so a tab hidden for an earlier monochrome camera
        ' reappears when a color camera is chosen.
        tcNormal.TabPages(0).Tag = ""
        tcNormal.TabPages(IMAGE_SET_INS).Tag = ""
        tcNormal.TabPages(IMAGE_SET_CAM).Tag = ""
        '#40
        If iCameraColor = IMAGE_MONOCHRO Then
            ' The IMAGE_SET_INS tab is marked "NODISP" only for a monochrome camera, using the
            ' iCameraColor that DataLoad sets.
            tcNormal.TabPages(IMAGE_SET_INS).Tag = "NODISP"
        End If
        ' tsbNormal is given the tab control after the Tags have been updated.
        tsbNormal.TabControl = tcNormal

    End Sub

#End Region

#End Region

#Region "カメラ選択機能"

    ''' <summary>
    ''' Switches the form to the newly selected camera. The order matters: DataLoad reads iCameraNo,
    ''' which is set here, and ChangeTabDispay and setWhiteBalanceLimit run after DataLoad has
    ''' recomputed iCameraColor.
    ''' </summary>
    Private Sub cmbCameraNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCameraNo.SelectedIndexChanged
        Call CheckCameraImageStatus()

        '画像倍率と位置を保存
        If prevCameraNo >= 0 And prevCameraNo < maxCameraCount Then
            ' The zoom and origin are saved only for a prevCameraNo in the range 0 to
            ' maxCameraCount-1, so a negative value skips saving.
            magnification(prevCameraNo) = imgMain.GetMagnification
            pointOrigin(prevCameraNo) = imgMain.origin
            bSetMagnification(prevCameraNo) = True
        End If

        '新しいカメラを選択
        Call set_UnitDataN("cameraNo", cmbCameraNo.SelectedValue)
        ' iCameraNo is read back from unit data instead of being taken from the combo, so it holds
        ' the stored value.
        iCameraNo = get_UnitDataN("cameraNo")
        Call DispCommonParam() '#Bug467_Log_Gerneral(log_32)


        Call ImageUpdate()
        Call DataLoad()
        '#11
        Call ChangeTabDispay()
        Call setWhiteBalanceLimit()

        Call SelectedCameraChanged(cmbCameraNo.SelectedIndex)

        ' The camera model selector is reinitialised only when no camera model change is already
        ' in progress, which keeps it from being reset during that change.
        If bIsCameraModelChanging = False Then
            ctlCameraModelSelect0.InitControl(Me, Integer.MinValue)
        End If
    End Sub

#End Region

#Region "画像表示操作（表示モードと画像選択）"

    ''' <summary>
    ''' 表示モード
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">発生したイベント</param>
    ''' <remarks>選択が変更されたときに発生します</remarks>
    Private Sub rdoViewMode_CheckedChanged(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
                                           Handles rdoIndividualView.CheckedChanged, _
                                                   rdoViewInputList.CheckedChanged, _
                                                   rdoViewOutputList.CheckedChanged, _
                                                   cmbBoxLightMode.SelectedIndexChanged

        '２画面全体　選択！！

        Dim viewMode As ViewModeKind

        ' The light mode combo is wired to this handler too, so changing it also reapplies the
        ' current view mode.
        viewMode = GetViewMode()

        Select Case viewMode
            Case ViewModeKind.IMAGE_LIST
                '現状の入力パターンを見て、どちらの定数か決定	


                Dim pattern As ImageInputPattern = GetInputPattern()

                ' In list view the four-image or eight-image layout is chosen from the input
                ' pattern radio buttons.
                If pattern = ImageInputPattern.PATTERN_4 Then
                    SetDispImageSetting(DispImageKind.IMAGE_LIST_4)
                Else
                    SetDispImageSetting(DispImageKind.IMAGE_LIST_8)
                End If
                '出力パラメータ選択不可
                cmbViewImage.Enabled = False

                'ズーム画像の非表示
                zoomMain.Visible = False

                ChangeVisibleLineBright(False)

            Case ViewModeKind.FILTER_LIST
                '１連目固定とする
                SetDispImageSetting(DispImageKind.FILTER_LIST)

                '出力パラメータ選択不可''2009.01.29
                cmbViewImage.Enabled = False
                'ズーム画像の非表示
                zoomMain.Visible = False

                ChangeVisibleLineBright(False)

            Case ViewModeKind.INDIVIDUAL
                SetDispImageSetting(DispImageKind.INDIVIDUAL)

                '出力パラメータ選択可能
                cmbViewImage.Enabled = True

                'ズーム画像の表示
                zoomMain.Visible = True

                '横方向ライン輝度
                Dim isVisible As Boolean
                ' The horizontal line brightness is shown only in individual view, and only while
                ' tcNormal is on tab 1 and tcFilter is on tab 0.
                If tcNormal.SelectedIndex = 1 AndAlso _
                    tcFilter.SelectedIndex = 0 Then
                    isVisible = True
                Else
                    isVisible = False
                End If

                ChangeVisibleLineBright(isVisible)
        End Select

    End Sub

    ''' <summary>
    ''' 画像選択
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">発生したイベント</param>
    ''' <remarks>選択が変更されたときに発生します</remarks>
    Private Sub cmbViewImage_SelectedIndexChanged(ByVal sender As System.Object, _
                                                  ByVal e As System.EventArgs) _
                                                  Handles cmbViewImage.SelectedIndexChanged
        ' Any image choice switches the display to individual mode, because cmbViewImage is
        ' enabled only in that mode.
        SetDispImageSetting(DispImageKind.INDIVIDUAL)
    End Sub

    ''' <summary>
    ''' 入力パターン
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">発生したイベント</param>
    ''' <remarks>選択が変更されたときに発生します</remarks>
    Private Sub rboInputPattern_CheckedChanged(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) _
                                               Handles rboInputPattern8.CheckedChanged, _
                                                       rboInputPattern4.CheckedChanged

        '２画面全体　選択！！

        Dim viewMode As ViewModeKind

        ' Reapplies the display for the current view mode. Only list mode depends on the new
        ' pattern, so the other modes are simply refreshed.
        viewMode = GetViewMode()

        If viewMode = ViewModeKind.INDIVIDUAL Then
            SetDispImageSetting(DispImageKind.INDIVIDUAL)
        ElseIf viewMode = ViewModeKind.FILTER_LIST Then
            SetDispImageSetting(DispImageKind.FILTER_LIST)
        Else
            'リスト（入力画像 or 出力画像）

            Dim pattern As ImageInputPattern = GetInputPattern()

            '現状の入力パターンを見て、どちらの定数か決定
            If pattern = ImageInputPattern.PATTERN_4 Then
                SetDispImageSetting(DispImageKind.IMAGE_LIST_4)
            Else
                SetDispImageSetting(DispImageKind.IMAGE_LIST_8)
            End If
        End If

    End Sub

    Private Sub imgMain_DisplayUpdate(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgMain.DisplayUpdate

        ' The calibration cursor is redrawn only on the camera settings tab in point mode. The
        ' input time label is refreshed on every display update.
        If tcNormal.SelectedIndex = IMAGE_SET_CAM And rdoPoint.Checked = True Then
            DrawCalibCursor()
        End If

        Dim inputTime As Double = GetUnitDataN("inputTime")
        lblInputTimeValue.Text = inputTime.ToString & inputTimeUnitText

    End Sub

    ''' <summary>
    ''' 入力パターンの判定
    ''' </summary>
    Private Function GetInputPattern() As ImageInputPattern
        Dim pattern As ImageInputPattern
        ' Any state other than rboInputPattern4 checked counts as the eight-image pattern.
        If Me.rboInputPattern4.Checked Then
            pattern = ImageInputPattern.PATTERN_4
        Else
            pattern = ImageInputPattern.PATTERN_8
        End If

        Return pattern
    End Function

    ''' <summary>
    ''' 表示モードの判定
    ''' </summary>
    Private Function GetViewMode() As ViewModeKind
        Dim viewMode As ViewModeKind
        ' The input list takes priority, then the output list. If neither is checked the mode is
        ' individual.
        If Me.rdoViewInputList.Checked Then
            viewMode = ViewModeKind.IMAGE_LIST
        ElseIf Me.rdoViewOutputList.Checked Then
            viewMode = ViewModeKind.FILTER_LIST
        Else
            viewMode = ViewModeKind.INDIVIDUAL
        End If
        Return viewMode
    End Function

#End Region

#Region "領域設定"

    ''' <summary>
    ''' ＲＯＩ図形が設定されたとき発生
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">発生したイベント</param>
    Private Sub figSetArea_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles figSetArea.FigureChanged, figSetArea.FigureCanceled

        ' This runs on both change and cancel, but only when DataIdentNum_Figure is 0. When
        ' btnAreaSet_Click has set it to 3 the check does not run.
        If figSetArea.DataIdentNum_Figure = 0 Then
            Me.CheckFigureRegister(0, Me.figSetArea, GetText("FailedRegisterModel"))
        End If

    End Sub

    '''' <summary>
    '''' ＲＯＩ図形設定が終了したとき発生
    '''' </summary>
    Private Sub figSetArea_EditFinished(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' This sub is reached from figSetArea_ModeChanged when editing leaves figure-make mode. It
        ' restores the panels that btnAreaSet_Click hid for the active tab and re-enables
        ' tsbNormal and grpLenSet3.
        If bInit = False Then
            Exit Sub
        End If

        Dim tabIndex As Integer = tcNormal.SelectedIndex

        figSetArea.Visible = False

        If tabIndex = IMAGE_SET_INS Then
            grppnlFigureSetI.Visible = False
            grppnlImageSetI.Visible = True


        ElseIf tabIndex = IMAGE_SET_CAM Then
            'MainCameraタブ
            '[New_Logic_#Std_34]
            GroupPanel6.Visible = True
            grpViewMode.Visible = True
            grpCalib.Visible = True
            grpPointSet.Visible = True

            '2008.10.8
            If rdoSampling.Checked = True Then
                lstPointSet.Focus()
                CheckSamplingFase()
            End If

            ' Leaving editing on the camera tab resets the operated sampling number to 0.
            Call set_UnitDataN("operateSamplingNo", 0)

        ElseIf tabIndex = FIGURE_SET_FHV Then
            'ＲＯＩ図形設定

            grppnlFigureSetF.Visible = False
            grppnlImageSetF.Visible = True

            grpViewMode.Visible = True
            '#Bug467_Log_Gerneral(log_29)
        End If

        '実行モードへの変更を受け付ける
        tsbNormal.Enabled = True

        grpLenSet3.Enabled = True

    End Sub
    ''' <summary>
    ''' Compares the editor's figure data with the stored unit figure. If they differ, the stored
    ''' figure and kind are put back into the editor and the message is shown.
    ''' </summary>
    Private Sub CheckFigureRegister(ByVal figureNo As Integer, ByRef figsetTarget As FigureSetControl, ByVal message As String)
        Dim checkRoiAry() As Integer
        Dim unitFigAry() As Integer

        ReDim checkRoiAry(0)
        figsetTarget.GetFigureData(checkRoiAry)
        ReDim unitFigAry(0)
        Dim figureKind As Integer
        Call GetUnitFigure(figureNo, figureKind, unitFigAry)

        Dim isChanged As Boolean = True

        ' The low 16 bits of element 0 hold the count used for the comparison. Different counts
        ' fail at once.
        Dim numCheck As Integer = checkRoiAry(0) And &HFFFF
        Dim numUnit As Integer = unitFigAry(0) And &HFFFF
        If numCheck = numUnit Then

            'ROI図形が登録可能な状態か確認
            Dim num As Integer = CInt(Math.Ceiling(numUnit / 4)) 'ビットデータの有効配列数
            ' Math.Ceiling(count/4) leading elements are compared; for example a count of 10
            ' compares elements 0 to 2. isChanged stays True only when all of them are equal.
            For i As Integer = 0 To num - 1
                If checkRoiAry(i) <> unitFigAry(i) Then
                    isChanged = False
                    Exit For
                End If
            Next
        Else
            isChanged = False
        End If

        If isChanged = False Then

            figsetTarget.FigureKind = figureKind
            figsetTarget.SetFigureData(unitFigAry)
            MessageDialog.Show(message, GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If
    End Sub


    '''' <summary>
    '''' ＲＯＩ図形設定モードが変わった時に発生
    '''' </summary>
    Private Sub figSetArea_ModeChanged(ByVal sender As Object, ByVal e As FigEditModeEventArgs) Handles figSetArea.ModeChanged
        ' On entering figure-make mode the through display state is remembered and switched off,
        ' the editor is bound to imgMain, and the mode toolbar is disabled.
        If e.Mode = FigEditMode.FigMakeMode Then

            bPrevfigSetAreaThFreDiv = bThFreDiv
            If bThFreDiv = True Then
                Call ChangeThroughDisp(False)
            End If

            figSetArea.ImageWindow = imgMain

            tsbNormal.Enabled = False

        Else
            ' On leaving make mode the finish handling runs first. The through display is then
            ' restored only if it was on before, and the editor is unbound from imgMain.
            figSetArea_EditFinished(sender, e)

            If bPrevfigSetAreaThFreDiv = True Then
                ChangeThroughDisp(bPrevfigSetAreaThFreDiv)
            End If

            figSetArea.ImageWindow = Nothing  ''2008.08.12

            tsbNormal.Enabled = True
        End If
    End Sub

    '''' <summary>
    '''' Roi追加ボタンクリック
    '''' </summary>
    Private Sub btnAreaSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAreaSet.Click

        ' Starts ROI editing by moving figSetArea into the figure panel of the current tab. Tabs
        ' other than IMAGE_SET_INS and FIGURE_SET_FHV get no panel change, but editing still
        ' starts.
        If bInit = False Then
            Exit Sub
        End If

        '----------------------------
        'Roiを登録する処理の追加
        '----------------------------


        Dim tabIndex As Integer = tcNormal.SelectedIndex

        If tabIndex = IMAGE_SET_INS Then
            grppnlFigureSetI.Controls.Add(figSetArea)
            grppnlFigureSetI.Visible = True
            grppnlImageSetI.Visible = False
        ElseIf tabIndex = FIGURE_SET_FHV Then
            grpViewMode.Visible = False     ''2008.08.12
            grppnlFigureSetF.Controls.Add(figSetArea)
            grppnlFigureSetF.Visible = True
            ' On this tab the figure panel is placed at the top-left and the view mode group is
            ' hidden while editing.
            grppnlFigureSetF.Location = New Point(0, 0)
            grppnlImageSetF.Visible = False
        End If

        '実行モードへの変更を受け付けない
        tsbNormal.Enabled = False

        grpLenSet3.Enabled = False

        figSetArea.DeleteDisable = False
        figSetArea.Visible = True
        ' Setting DataIdentNum_Figure to 3 keeps figSetArea_FigureChanged from running its check
        ' during this edit.
        figSetArea.DataIdentNum_Figure = 3
        figSetArea.SwitchEditMode()
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Moves the shared grpLenSet3 group onto the current tab page by adding it to that page's
    ''' controls, and fills its texts and layout. Only the IMAGE_SET_INS and FIGURE_SET_FHV tabs are
    ''' handled, and only IMAGE_SET_INS also refreshes the white balance state.
    ''' </summary>
    Private Sub DispCommonParam()
        Dim tabIndex As Integer
        tabIndex = tcNormal.SelectedIndex

        If tabIndex = IMAGE_SET_INS Then
            Call UpdateWhiteBalanceState()
            sldDensity.Visible = False
            lblDensityComment1.Visible = False
            lblIrisDensity.Visible = False
            lblAreaComment1.Text = GetText("AreaComment1")
            lblAreaComment2.Text = GetText("AreaComment2")
            grpLenSet3.Height = 92
            tcNormal.TabPages(tabIndex).Controls.Add(grpLenSet3)
            grpLenSet3.Visible = True

        ElseIf tabIndex = FIGURE_SET_FHV Then
            sldDensity.Visible = False
            lblDensityComment1.Visible = False
            lblIrisDensity.Visible = False
            lblAreaComment1.Text = GetText("AreaComment1")
            lblAreaComment2.Text = GetText("AreaComment2")
            grpLenSet3.Height = 92
            tcNormal.TabPages(tabIndex).Controls.Add(grpLenSet3)
            grpLenSet3.Visible = True

        End If

    End Sub

#End Region

End Class
