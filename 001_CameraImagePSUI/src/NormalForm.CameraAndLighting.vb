' Camera and lighting handling for the setup form. Tab change handlers move the shared controls
' (OK, Cancel, Help, main image window, zoom view, view mode group) onto the selected page and set
' per-tab flags in UnitDataN; the outer tab handler calls the filter tab handler, which calls the
' filter setting tab handler, so one tab change sets up every nested level. Value handlers snap
' and clamp control values and write them to UnitDataN or UnitDataS. While writing back to their
' own control they detach themselves, so the write does not run them again. InitByCameraInfo,
' LoadPartial and LoadLight read comma- or slash-separated info strings to set control ranges, and
' every handler that checks bInit does nothing until the form has finished initializing.
Option Strict On
Option Explicit On

Imports CameraImageSupport


Imports ProcItemForm

Imports FZ_CustomControl
Imports FZ_FormBase

Imports FHV_LensSettingControl

Partial Public Class NormalForm
	Inherits ProcItemForm.ProcItemForm

	'Tab切り替え時タブに応じてコントロール配置、撮像範囲、再起動印を設定する
	Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tcNormal.SelectedIndexChanged

		' Events raised while the form is still being built are ignored until bInit is set.
		If (bInit = False) Then
			Exit Sub
		End If

		'ボタン配置
		Dim index As Integer = tcNormal.SelectedIndex

		'ボタン配置
		tcNormal.TabPages(index).Controls.Add(btnOK)
		' Adding a control to another page's Controls collection moves it off its previous parent,
		' so the one set of shared buttons and image views follows whichever tab is selected.
		tcNormal.TabPages(index).Controls.Add(btnCancel)
		tcNormal.TabPages(index).Controls.Add(btnHelp)
		tcNormal.TabPages(index).Controls.Add(imgMain)
		tcNormal.TabPages(index).Controls.Add(zoomMain)
		' On tab 3 the view mode group goes inside grppnlImageSetI instead of onto the page
		' itself.
		If (index = 3) Then
			grppnlImageSetI.Controls.Add(grpViewMode)
		Else
			tcNormal.TabPages(index).Controls.Add(grpViewMode)
		End If
		btnHelp.Location = New Point(3, 659)
		btnOK.Location = New Point(201, 659)
		btnCancel.Location = New Point(287, 659)
		grpViewMode.Location = New Point(3, 7)
		imgMain.Location = New Point(373, 13)
		zoomMain.Location = New Point(373, 505)
		grpInformation.Location = New Point(3, 610)

		' Every tab except 0 shows the zoom view and hides the line brightness group, which also
		' clears dispLineBright.
		If (index <> 0) Then
			zoomMain.Visible = True
			Call ChangeVisibleLineBright(False)
		End If

		' whiteBalanceFlag is 1 and the white balance timer runs only while tab 3 is selected;
		' leaving the tab stops both.
		If (index = 3) Then
			UnitDataN("whiteBalanceFlag") = 1.0
			Call UpdateWhiteBalanceState()
			tmrWhiteBalance.Enabled = True
		Else
			tmrWhiteBalance.Enabled = False
			UnitDataN("whiteBalanceFlag") = 0.0
		End If

		Select Case index
			Case 0	'照明＆カメラ
				'タブ配置
				tcNormal.TabPages(index).Controls.Add(grpInformation)
				tcNormal.TabPages(index).Controls.Add(img1)
				tcNormal.TabPages(index).Controls.Add(img2)
				tcNormal.TabPages(index).Controls.Add(img3)
				tcNormal.TabPages(index).Controls.Add(img4)
				tcNormal.TabPages(index).Controls.Add(img5)
				tcNormal.TabPages(index).Controls.Add(img6)
				tcNormal.TabPages(index).Controls.Add(img7)
				tcNormal.TabPages(index).Controls.Add(img8)
				tcNormal.TabPages(index).Controls.Add(img9)
				tcNormal.TabPages(index).Controls.Add(grpSelectView)

				' The view mode handler is called directly with a Nothing sender so the current
				' radio selection is applied to the rebuilt layout.
				rdoViewMode_CheckedChanged(Nothing, EventArgs.Empty)

			Case 1	'フィルタ
				' The filter tab handler is called directly so its sub-tab layout is applied. For
				' sub-tab 1 it goes one level further into tcSetFilter.
				tcFilter_SelectedIndexChanged(Nothing, EventArgs.Empty)

			Case 2	'出力画像設定
				Dim value As Double
				Dim index2 As Integer

				lblOutImageShape1.Text = If(ckbEnableShape1.Checked, strOutImageOnText, strOutImageOffText)
				lblOutImageShape2.Text = If(ckbEnableShape2.Checked, strOutImageOnText, strOutImageOffText)
				lblOutImageShape3.Text = If(ckbEnableShape3.Checked, strOutImageOnText, strOutImageOffText)
				lblOutImageTexture.Text = If(ckbEnableTexture.Checked, strOutImageOnText, strOutImageOffText)

				value = UnitDataN("inputPattern")
				' The combo index comes from the stored outputImage together with inputPattern.
				' The handler is then called explicitly because setting SelectedIndex to its
				' current value raises no SelectedIndexChanged.
				index2 = clsTypeOutImageManager.GetIndexFromValue(UnitDataN("outputImage"), value)
				cmbOutImage.SelectedIndex = index2
				cmbOutImage_SelectedIndexChanged(Nothing, EventArgs.Empty)

				Call ChangeThroughDisp(bThFreDiv)
			Case 3  '画面#1テクスチャ
				Call SetDispImageSetting(TypeCommonMacro.DispImageKind.WHITEBALANCE)
				Call ChangeThroughDisp(bThFreDiv)
			Case 4  '画面#1校正対象
				Call SetDispImageSetting(TypeCommonMacro.DispImageKind.CALIBRATION)
				Call ChangeThroughDisp(bThFreDiv)
			Case 5  'レンズセット
				Call SetDispImageSetting(TypeCommonMacro.DispImageKind.LENS_SET)
				Call ChangeThroughDisp(bThFreDiv)
			Case 6  'カメラ選択
				Call SetDispImageSetting(TypeCommonMacro.DispImageKind.CAMERASELECT)
				Call ChangeThroughDisp(bThFreDiv)
		End Select

		DataLoad()

		imgMain.Refresh()

		DispCommonParam()

		' operateSamplingNo is 0 only on tab 4 with rdoSampling checked; it is -1 in every other
		' case.
		If (index = 4) Then
			If (rdoSampling.Checked = True) Then
				UnitDataN("operateSamplingNo") = 0.0R
			Else
				UnitDataN("operateSamplingNo") = (-1.0R)
			End If
		Else
			UnitDataN("operateSamplingNo") = (-1.0R)
		End If
	End Sub

	'Tabだけ切り替え時、サブタブに応じてコントロール配置、撮像範囲、再起動印を設定する
	Private Sub tcFilter_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tcFilter.SelectedIndexChanged

		If (bInit = False) Then
			Exit Sub
		End If

		'ボタン配置
		Dim index As Integer = tcFilter.SelectedIndex

		'ボタン配置
		tcFilter.TabPages(index).Controls.Add(btnOK)
		tcFilter.TabPages(index).Controls.Add(btnCancel)
		tcFilter.TabPages(index).Controls.Add(btnHelp)
		tcFilter.TabPages(index).Controls.Add(imgMain)
		tcFilter.TabPages(index).Controls.Add(zoomMain)
		' These button rows sit lower on the filter pages (y 629) than on the setting sub-tabs (y
		' 600).
		btnHelp.Location = New Point(3, 629)
		btnOK.Location = New Point(201, 629)
		btnCancel.Location = New Point(287, 629)
		grpViewMode.Location = New Point(3, 7)
		zoomMain.Location = New Point(373, 505)
		grpInformation.Location = New Point(3, 580)

		Call rdoViewMode_CheckedChanged(Nothing, EventArgs.Empty)
		tcFilter.TabPages(index).Controls.Add(grpViewMode)
		Call ChangeThroughDisp(bThFreDiv)

		' setupFilterFlag is 1 only while the filter setting sub-tab (index 1) is selected.
		If (index = 1) Then
			UnitDataN("setupFilterFlag") = 1.0
		Else
			UnitDataN("setupFilterFlag") = 0.0
		End If

		Select Case index
			Case 0   '画像フィルタ
				tcFilter.TabPages(index).Controls.Add(grpInformation)
				tcFilter.TabPages(index).Controls.Add(img1)
				tcFilter.TabPages(index).Controls.Add(img2)
				tcFilter.TabPages(index).Controls.Add(img3)
				tcFilter.TabPages(index).Controls.Add(img4)
				tcFilter.TabPages(index).Controls.Add(img5)
				tcFilter.TabPages(index).Controls.Add(img6)
				tcFilter.TabPages(index).Controls.Add(img7)
				tcFilter.TabPages(index).Controls.Add(img8)
				tcFilter.TabPages(index).Controls.Add(img9)
				tcFilter.TabPages(index).Controls.Add(grpSelectView)

			Case 1   '設定フィルタ
				tcSetFilter_SelectedIndexChanged(Nothing, EventArgs.Empty)

		End Select
	End Sub

	'Tab+タブ切り替え時、サブタブに応じてコントロール配置、撮像範囲、再起動印を設定する
	Private Sub tcSetFilter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcSetFilter.SelectedIndexChanged
		If (bInit = False) Then
			Exit Sub
		End If

		'ボタン配置
		Dim index As Integer = tcSetFilter.SelectedIndex

		tcSetFilter.TabPages(index).Controls.Add(btnOK)
		tcSetFilter.TabPages(index).Controls.Add(btnCancel)
		tcSetFilter.TabPages(index).Controls.Add(btnHelp)
		tcSetFilter.TabPages(index).Controls.Add(imgMain)
		tcSetFilter.TabPages(index).Controls.Add(zoomMain)

		btnHelp.Location = New Point(3, 600)
		btnOK.Location = New Point(201, 600)
		btnCancel.Location = New Point(287, 600)
		grpViewMode.Location = New Point(3, 3)
		zoomMain.Location = New Point(373, 505)
		zoomMain.Visible = True

		tcSetFilter.TabPages(index).Controls.Add(grpViewMode)

		Select Case index
			' Sub-tabs 0 to 2 share grpViewSetting and re-run the gradient check handler. Sub-tabs
			' 3 and 4 only pick which image kind is displayed.
			Case 0, 1, 2
				tcSetFilter.TabPages(index).Controls.Add(grpViewSetting)

				ckbViewGrad_CheckStateChanged(Nothing, EventArgs.Empty)

			Case 3
				Call SetDispImageSetting(TypeCommonMacro.DispImageKind.FILTER_SET_TEXTURE)

			Case 4
				Call SetDispImageSetting(TypeCommonMacro.DispImageKind.FILTER_SET_FULLLIGHT)

		End Select
	End Sub

	''' <summary>
	''' Switches every image window in ImageWindowMap between through (live) and freeze display,
	''' then sets the status label to match. Only windows whose mode actually differs are touched.
	''' After initialization each change is bracketed by BeginUpdate/EndUpdate.
	''' </summary>
	Private Sub ChangeThroughDisp(ByVal mode As Boolean)
		Dim imageWindow As SetupImageWindow

		For Each imageWindow In ImageWindowMap.Values
			If (imageWindow.throughDisp <> mode) Then
				If (bInit = True) Then
					imageWindow.BeginUpdate()
				End If
				imageWindow.throughDisp = mode
				If (bInit = True) Then
					imageWindow.EndUpdate()
				End If

				' When freezing while tab 4 is selected, the main window is repainted at once.
				If ((imageWindow Is imgMain) AndAlso (tcNormal.SelectedIndex = 4) AndAlso (mode = False)) Then
					imgMain.Refresh()
				End If
			End If
		Next imageWindow

		Dim strThrough As String
		If (mode = True) Then
			strThrough = GetText("Through")
		Else
			strThrough = GetText("Freeze")
		End If
		' The label text is reassigned only when it differs, which avoids needless repaints.
		If (lblthrFreese.Text <> strThrough) Then
			lblthrFreese.Text = strThrough
		End If
	End Sub

	''' <summary>
	''' Keeps zoom per camera. The first time a camera is shown, the main window fits the image and
	''' bSetMagnification marks that camera as done. Later visits restore the magnification and
	''' origin saved in the per-camera arrays. A camera number outside 0 to maxCameraCount-1 is
	''' ignored, and prevCameraNo is left unchanged.
	''' </summary>
	Private Sub SelectedCameraChanged(ByVal afterCameraNo As Integer)
		Dim iBefore As Integer
		Dim iCurrent As Integer

		iBefore = prevCameraNo
		iCurrent = afterCameraNo

		If ((iCurrent >= 0) And (iCurrent < maxCameraCount)) Then
			If (bSetMagnification(iCurrent) = False) Then
				imgMain.SetZoomFit()
				zoomMain.ImageWindow = imgMain
				bSetMagnification(iCurrent) = True
			Else
				imgMain.magnification = magnification(iCurrent)
				imgMain.origin = pointOrigin(iCurrent)
				zoomMain.ImageWindow = imgMain
			End If

			prevCameraNo = iCurrent
		End If
	End Sub

	Private Sub numExposureTimeDirect_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numExposureTimeDirect.ValueChanged
		If (bInit = False) Then
			Exit Sub
		End If

		RemoveHandler numExposureTimeDirect.ValueChanged, New EventHandler(AddressOf numExposureTimeDirect_ValueChanged)

		' Rounds to the nearest step of shtSpdSmallChg counted from MinValue. For example, with
		' Min 20, step 10 and value 37: (17 + 5) / 10 = 2.2, floored to 2, gives 40. The result is
		' then clamped to the range.
		numExposureTimeDirect.Value = numExposureTimeDirect.MinValue + shtSpdSmallChg * Math.Floor(((numExposureTimeDirect.Value - numExposureTimeDirect.MinValue) + shtSpdSmallChg / 2.0) / shtSpdSmallChg)
		If (numExposureTimeDirect.Value > numExposureTimeDirect.MaxValue) Then
			numExposureTimeDirect.Value = numExposureTimeDirect.MaxValue
		End If
		If (numExposureTimeDirect.Value < numExposureTimeDirect.MinValue) Then
			numExposureTimeDirect.Value = numExposureTimeDirect.MinValue
		End If
		UnitDataN("exposureTime") = numExposureTimeDirect.Value

		AddHandler numExposureTimeDirect.ValueChanged, New EventHandler(AddressOf numExposureTimeDirect_ValueChanged)
	End Sub

	Private Sub sldCameraGain_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sldCameraGain.ValueChanged
		If (bInit = False) Then
			Exit Sub
		End If

		RemoveHandler sldCameraGain.ValueChanged, New EventHandler(AddressOf sldCameraGain_ValueChanged)
		' Gain is only clamped to MinValue..MaxValue, never snapped to a step.
		If (sldCameraGain.Measurement > sldCameraGain.MaxValue) Then
			sldCameraGain.Measurement = sldCameraGain.MaxValue
		End If
		If (sldCameraGain.Measurement < sldCameraGain.MinValue) Then
			sldCameraGain.Measurement = sldCameraGain.MinValue
		End If
		UnitDataN("gain") = sldCameraGain.Measurement

		AddHandler sldCameraGain.ValueChanged, New EventHandler(AddressOf sldCameraGain_ValueChanged)
	End Sub

	Private Sub limsldPartial_ValueChangedLow(ByVal sender As Object, ByVal e As EventArgs) Handles limsldPartial.ValueChangedLow
		If (bInit = False) Then
			Exit Sub
		End If
		Dim inputYSize As Integer = CameraImageFHV_Support.Common.GetCameraYSize(Me, iCameraNo)
		' A camera Y size of 0 means there is no image height to work with, so the slider is left
		' alone.
		If (inputYSize = 0) Then
			Exit Sub
		End If

		RemoveHandler limsldPartial.ValueChangedLow, New EventHandler(AddressOf limsldPartial_ValueChangedLow)

		Dim lowValue As Integer = CInt(limsldPartial.LowValue)
		Dim uppValue As Integer = CInt(limsldPartial.UppValue)
		' Rounds the low edge to the nearest multiple of SmallChange. With Min 0 and step 4, a low
		' of 10 gives 10/4 + 0.5 = 3, so 12.
		lowValue = CInt((Fix(((lowValue - limsldPartial.MinValue) / limsldPartial.SmallChange) + 0.5) * limsldPartial.SmallChange))
		' The low edge is pulled down so the band is at least minPartialWidth rows. The
		' startYMin..startYMax clamp after it takes precedence.
		If (((uppValue - lowValue) + 1) < minPartialWidth) Then
			lowValue = (uppValue - minPartialWidth) + 1
		End If

		If (lowValue < startYMin) Then
			lowValue = startYMin
		ElseIf (startYMax < lowValue) Then
			lowValue = startYMax
		End If
		limsldPartial.LowValue = CDbl(lowValue)
		UnitDataN("startY") = limsldPartial.LowValue

		AddHandler limsldPartial.ValueChangedLow, New EventHandler(AddressOf limsldPartial_ValueChangedLow)
	End Sub

	Private Sub limsldPartial_ValueChangedUpp(ByVal sender As Object, ByVal e As EventArgs) Handles limsldPartial.ValueChangedUpp
		If (bInit = False) Then
			Exit Sub
		End If
		Dim inputYSize As Integer = CameraImageFHV_Support.Common.GetCameraYSize(Me, iCameraNo)
		If (inputYSize = 0) Then
			Exit Sub
		End If

		RemoveHandler limsldPartial.ValueChangedUpp, New EventHandler(AddressOf limsldPartial_ValueChangedUpp)

		Dim lowValue As Integer = CInt(limsldPartial.LowValue)
		Dim uppValue As Integer = CInt(limsldPartial.UppValue)
		' Rounds the upper edge the same way. When the step is above 1, one is subtracted so the
		' end is the last row of a block: with Min 0 and step 4, 13 becomes 12 and then 11.
		uppValue = CInt((Fix((uppValue - limsldPartial.MinValue) / limsldPartial.SmallChange + 0.5) * limsldPartial.SmallChange))
		If (limsldPartial.SmallChange > 1.0) Then
			uppValue = uppValue - 1
		End If
		' The upper edge is pushed up to keep at least minPartialWidth rows, then clamped to
		' endYMin..endYMax.
		If (((uppValue - lowValue) + 1) < minPartialWidth) Then
			uppValue = (lowValue + minPartialWidth) - 1
		End If

		If (uppValue < endYMin) Then
			uppValue = endYMin
		ElseIf (endYMax < uppValue) Then
			uppValue = endYMax
		End If
		limsldPartial.UppValue = CDbl(uppValue)
		UnitDataN("endY") = limsldPartial.UppValue

		AddHandler limsldPartial.ValueChangedUpp, New EventHandler(AddressOf limsldPartial_ValueChangedUpp)
	End Sub

	Private Sub cmbSTGOUTCameraNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSTGOUTCameraNo.SelectedIndexChanged
		If (bInit = False) Then
			Exit Sub
		End If
		UnitDataN("stgoutSelect") = CDbl(CInt(cmbSTGOUTCameraNo.SelectedValue))
	End Sub

	Private Sub numStepDelay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numStepDelay.ValueChanged
		If (bInit = False) Then
			Exit Sub
		End If

		' The label shows Measurement × 30 + 90, rounded by CInt; a measurement of 2 shows 150.
		lblStepDelayValue.Text = CInt(numStepDelay.Measurement * 30.0 + 90).ToString
	End Sub

	Private Sub numPulseWidth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numPulseWidth.ValueChanged
		If (bInit = False) Then
			Exit Sub
		End If

		' The label shows Measurement × 30; a measurement of 3 shows 90.
		lblPulseWidthValue.Text = CInt(numPulseWidth.Measurement * 30.0).ToString
	End Sub

	Private Sub sldLightGain_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldLightGain.ValueChanged
		' Any exception from converting or storing the gain is swallowed, so the slider change
		' leaves the stored value as it was.
		Try
			Call SaveLightGain()
		Catch ex As Exception
			Return
		End Try

	End Sub
	Private Sub SaveLightGain()
		Dim lightGain As String = ""

		' The value is stored per camera under "lightGain" plus the camera number. LoadLight reads
		' back the first two characters of this string as hexadecimal.
		lightGain = HexStr(CInt(sldLightGain.Measurement.ToString))

		UnitDataS("lightGain" + iCameraNo.ToString) = lightGain

	End Sub

	''' <summary>
	''' Ignores the slider value itself. The label is derived from the stored channelOffset, mapped
	''' to an index and then to its display name.
	''' </summary>
	Private Sub sldChannelOffset_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sldChannelOffset.ValueChanged

		Dim offsetValue As Double

		offsetValue = UnitDataN("channelOffset")
		Dim offsetSel As Integer = clsTypeOffsetManager.GetIndexFromValue(offsetValue)

		lblChannelOffsetValue.Text = clsTypeOffsetManager.GetImageNameFromIndex(offsetSel)

	End Sub

	''' <summary>
	''' Loads the light gain slider for the current camera and decides whether the warning label is
	''' shown. With the internal light, the warning is shown only when the fourth field of
	''' internalLightPSInfo is "0". Otherwise it is shown unless isLightPhotometricStereo is 1,
	''' _lightGain is present with a fourth field other than "0", and a stored gain exists.
	''' </summary>
	Private Sub LoadLight()

		Dim IsLightPhotometricStereo As Double
		Dim light_psFlg As Boolean
		Dim setGainFlg As Boolean = True
		Dim gainStr As String
		Dim lightPS_info As String()


		IsLightPhotometricStereo = UnitDataN("isLightPhotometricStereo")

		light_psFlg = IsLightPhotometricStereo = 1

		setGainFlg = False
		lightMode = CInt(UnitDataN("lightMode" + iCameraNo.ToString))

		If lightMode = INTERNAL_LIGHT Then
			''照明PS

			gainStr = UnitDataS("internalLightPSInfo" + iCameraNo.ToString)

			If gainStr <> "" Then
				Dim lightPSInfo As String()
				lightPSInfo = gainStr.Split(CChar(","))
				' Each info string needs at least four comma-separated fields; fewer throws on
				' this index.
				If lightPSInfo(3) <> "0" Then
					setGainFlg = False
				Else
					setGainFlg = True
				End If
			End If

			gainStr = UnitDataS("lightGain" + iCameraNo.ToString)

			If gainStr <> "" Then
				Dim LackGain As Integer
				' The first two characters are parsed as hexadecimal, so "1F" gives 31. A stored
				' string shorter than two characters throws here.
				LackGain = Convert.ToInt32(gainStr.Substring(0, 2), 16)

				sldLightGain.Measurement = LackGain
			End If

			lblTypeWarnMsg.Visible = setGainFlg
		Else
			gainStr = UnitDataS("_lightGain")

			If gainStr <> "" Then
				lightPS_info = gainStr.Split(CChar(","))

				If lightPS_info(3) <> "0" Then

					' Fields 1 and 2 of _lightGain are the slider minimum and maximum, applied
					' only when field 3 is not "0".
					sldLightGain.MinValue = CInt(lightPS_info(1))
					sldLightGain.MaxValue = CInt(lightPS_info(2))

				Else
					light_psFlg = False

				End If

			Else
				light_psFlg = False

			End If

			gainStr = UnitDataS("lightGain" + iCameraNo.ToString)

			If gainStr <> "" Then

				Dim LackGain As Integer
				LackGain = Convert.ToInt32(gainStr.Substring(0, 2), 16)

				sldLightGain.Measurement = LackGain
			Else
				light_psFlg = False

			End If

			lblTypeWarnMsg.Visible = Not light_psFlg
		End If
		sldChannelOffset_ValueChanged(Nothing, EventArgs.Empty)

	End Sub

	Private Sub chkLineBright_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkLineBright.CheckStateChanged
		' The position tool is bound to the main window only while line brightness display is
		' checked, and unbound otherwise.
		stdPosition.Enabled = chkLineBright.Checked
		If (stdPosition.Enabled = True) Then
			UnitDataN("dispLineBright") = 1.0
			stdPosition.ImageWindow = imgMain
		Else
			UnitDataN("dispLineBright") = 0.0
			stdPosition.ImageWindow = Nothing
		End If

		imgMain.Redraw()
		zoomMain.Refresh()
	End Sub

	Private Sub stdPosition_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles stdPosition.ValueChanged
		UnitDataN("lineBrightX") = stdPosition.PositionX
		UnitDataN("lineBrightY") = stdPosition.PositionY
	End Sub

	Private Sub InitControlLineBright()
		Me.BackColor = Color.FromArgb(230, 230, 225)

		grpLineBright.TitleText = GetText("LineBright")
		chkLineBright.Text = GetText("DispLineBright")

		UnitDataN("dispLineBright") = 0.0
		UnitDataN("lineBrightX") = 0.0
		UnitDataN("lineBrightY") = 0.0
		UnitDataN("windowWidth") = 0.0
		UnitDataN("windowHeight") = 0.0
	End Sub

	Private Sub DataLoadLineBright()
		UnitDataN("windowWidth") = CDbl(imgMain.Width)
		UnitDataN("windowHeight") = CDbl(imgMain.Height)
	End Sub

	Private Sub ChangeVisibleLineBright(ByVal isVisible As Boolean)
		grpLineBright.Visible = isVisible
		' dispLineBright is 1 only when the group is visible and the position tool is enabled.
		If ((isVisible = True) And (stdPosition.Enabled = True)) Then
			UnitDataN("dispLineBright") = 1.0
		Else
			UnitDataN("dispLineBright") = 0.0
		End If
	End Sub

	''' <summary>
	''' Each info string is comma-separated: field 1 is the minimum, field 2 the maximum and field 3
	''' the step. A step of "0" or empty disables the control. All numbers are parsed with the ci
	''' culture.
	''' </summary>
	Private Sub InitByCameraInfo()
		Dim cameraInfo As String
		Dim splitInfo As String()

		cameraInfo = UnitDataS("_exposureTime")
		If cameraInfo <> "" Then
			splitInfo = cameraInfo.Split(","c)
			If ((splitInfo(3) <> "0") And (splitInfo(3) <> "")) Then
				' The handler is detached while the range changes, so a ValueChanged raised here
				' does not snap with the step that is not yet updated.
				RemoveHandler numExposureTimeDirect.ValueChanged, AddressOf numExposureTimeDirect_ValueChanged
				numExposureTimeDirect.MinValue = Double.Parse(splitInfo(1), ci)
				numExposureTimeDirect.MaxValue = Double.Parse(splitInfo(2), ci)
				AddHandler numExposureTimeDirect.ValueChanged, AddressOf numExposureTimeDirect_ValueChanged
				shtSpdSmallChg = Integer.Parse(splitInfo(3), ci)
				numExposureTimeDirect.Enabled = True
			Else
				numExposureTimeDirect.Enabled = False
			End If
		Else
			numExposureTimeDirect.Enabled = False
		End If

		cameraInfo = UnitDataS("_gain")
		If cameraInfo <> "" Then
			splitInfo = cameraInfo.Split(","c)
			If ((splitInfo(3) <> "0") And (splitInfo(3) <> "")) Then
				RemoveHandler sldCameraGain.ValueChanged, AddressOf sldCameraGain_ValueChanged
				sldCameraGain.MinValue = Double.Parse(splitInfo(1), ci)
				sldCameraGain.MaxValue = Double.Parse(splitInfo(2), ci)
				AddHandler sldCameraGain.ValueChanged, AddressOf sldCameraGain_ValueChanged
				sldCameraGain.Enabled = True
			Else
				sldCameraGain.Enabled = False
			End If
		Else
			sldCameraGain.Enabled = False
		End If
	End Sub

	''' <summary>
	''' _partial is slash-separated. Part 3 holds the start row info and part 4 the end row info,
	''' each comma-separated as minimum, maximum and step, and part 5 holds the minimum band width.
	''' The stored startY/endY pair is then fitted into the slider.
	''' </summary>
	Private Sub LoadPartial()
		Dim endY As Double = UnitDataN("endY")
		Dim startY As Double = UnitDataN("startY")
		Dim limitSliderFlag As Boolean

		Dim partialInfo As String
		Dim splitInfo As String()
		Dim splitInfoStart As String()
		Dim splitInfoEnd As String()


		partialInfo = UnitDataS("_partial")
		If partialInfo <> "" Then
			splitInfo = partialInfo.Split("/"c)
			splitInfoStart = splitInfo(3).Split(","c)
			splitInfoEnd = splitInfo(4).Split(","c)

			If ((splitInfoStart(3) <> "0") And (splitInfoEnd(3) <> "")) Then
				startYMin = CInt(splitInfoStart(1))
				startYMax = CInt(splitInfoStart(2))
				endYMin = CInt(splitInfoEnd(1))
				endYMax = CInt(splitInfoEnd(2))

				minPartialWidth = CInt(splitInfo(5))
				limsldPartial.SmallChange = Double.Parse(splitInfoStart(3), ci)
				limsldPartial.Enabled = True
			Else
				limsldPartial.Enabled = False
			End If
		Else
			limsldPartial.Enabled = False
		End If
		With limsldPartial
			limitSliderFlag = .StopChangeEvent
			' Slider change events are suppressed while the values are set, and the previous
			' suppression state is restored afterwards.
			.StopChangeEvent = True

			.MinValue = startYMin
			' If no positive end maximum is known, the range collapses to the single value
			' MinValue.
			If (endYMax > 0) Then
				.MaxValue = endYMax
			Else
				.MaxValue = .MinValue
			End If

			If (endY > .MaxValue) Then
				endY = .MaxValue
			End If
			If (endY < .MinValue) Then
				endY = .MinValue
			End If

			' Keeps at least minPartialWidth rows: with endY 480 and width 16, startY can be at
			' most 465.
			If (startY > ((endY - minPartialWidth) + 1)) Then
				startY = (endY - minPartialWidth) + 1
			End If
			If (startY < .MinValue) Then
				startY = .MinValue
			End If

			' The full range is written first, so the real pair is applied starting from a known
			' state whatever the previous values were.
			.UppValue = .MaxValue
			.LowValue = .MinValue

			.UppValue = endY
			.LowValue = startY

			.StopChangeEvent = limitSliderFlag
		End With
	End Sub

End Class
