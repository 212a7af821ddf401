' Converts the reference unit number between the unit combo box and UnitDataN("unitNo"), turns
' integer settings into localized text, hides the reference-data group boxes, and repaints imgMain
' when the origin, scale, angle or coordinate-system controls change. SetRefUnitNo and
' SelectRefUnitNo parse combo items the same way: an optional leading "*", a number, then a
' period. When no item matches the stored number, SelectRefUnitNo selects the first item and
' writes that item's number back through SetRefUnitNo.
Imports FZSharedMemory
Imports FZ_CustomControl

Partial Public Class NormalForm
	Inherits ProcItemForm.ProcItemForm

#Region "Windows Form Designer 변수"

#End Region

#Region "Public Function"
	''' <summary>
	''' Example: for "*12.Name", start1 is 1 and InStr returns 4, so a is 3 and Substring(1, 2)
	''' gives "12", stored as 12. An item with no period, or with the period first, gives a of 0 or
	''' less and stores -1.
	''' </summary>
	Private Sub SetRefUnitNo()
		Dim start As Integer = 0
		Dim str As String = cmbUnitNo.SelectedItem.ToString()
		Dim start1 As Integer
		If str.Substring(0, 1) = "*" Then
			start1 = 1
		Else
			start1 = 0
		End If

		' InStr is 1-based, so subtracting 1 gives the zero-based index of the period, which is
		' also the length of the text before it.
		Dim a As Integer = InStr(str, ".") - 1
		If (a > 0) Then
			UnitDataN("unitNo") = Val(str.Substring(start1, a - start1))
		Else
			UnitDataN("unitNo") = -1
		End If
	End Sub

	''' <summary>
	''' Any value other than 0 or 1 returns an empty string.
	''' </summary>
	Private Function getSliderVal(ByVal sliderType As Integer) As String
		Dim str As String = ""

		Select Case sliderType
			Case 0 'no
				str = GetText("lblSliderNo")
			Case 1 'yes
				str = GetText("lblSliderYes")
		End Select

		Return str
	End Function

	''' <summary>
	''' Only 1 and -1 map to text; any other value returns an empty string.
	''' </summary>
	Private Function getRotPolarVal(ByVal rotPolarValue As Integer) As String
		Dim str As String = ""

		Select Case rotPolarValue
			Case 1      'positive
				str = GetText("lblPositive")
			Case -1     'negative
				str = GetText("lblNegative")
		End Select

		Return str
	End Function

	''' <summary>
	''' Values outside 0 to 3 return an empty string.
	''' </summary>
	Private Function getAxisKind(ByVal axisKind As Integer) As String
		Dim str As String = ""
		Select Case axisKind
			Case 0
				str = GetText("lblAxisXPositive")
			Case 1
				str = GetText("lblAxisXNegative")
			Case 2
				str = GetText("lblAxisYPositive")
			Case 3
				str = GetText("lblAxisYNegative")
		End Select
		Return str
	End Function

	Private Sub HideAllRefData()
		grpDataXY.Visible = False
		grpDataXYT.Visible = False
		grpDataXYL.Visible = False
		grpDataUVW.Visible = False
		grpDataUVWR.Visible = False
		grpDataXYZ.Visible = False
		grpDataXYZR.Visible = False

		grpCurrentSettingXY.Visible = False
		grpCurrentSettingXYT.Visible = False
		grpCurrentSettingUVW.Visible = False
		grpCurrentSettingUVWR.Visible = False

		grpXYSetting.Visible = False
		grpXYTSetting.Visible = False
		grpUVWSetting.Visible = False
		grpUVWRSetting.Visible = False

		grpDataXT.Visible = False
		grpDataXL.Visible = False
		grpCurrentSettingXT.Visible = False
		grpXTSetting.Visible = False

		grpDataXorY.Visible = False
		grpCurrentSettingXorY.Visible = False
		grpXorYSetting.Visible = False

		grpDataXYZWPR.Visible = False

		lblRobotWarn.Visible = False
	End Sub

	''' <summary>
	''' Uses the same parsing as SetRefUnitNo, so the stored number and the combo items are matched
	''' by their numeric prefix.
	''' </summary>
	Private Sub SelectRefUnitNo()
		Dim start As Integer = 0
		Dim bias As Integer = 0
		Dim i As Integer
		For i = 0 To cmbUnitNo.Items.Count - 1
			Dim item As String = cmbUnitNo.Items(i).ToString()

			If item.Substring(0, 1) = "*" Then
				bias = 1
			Else
				bias = 0
			End If

			Dim sign = InStr(item, ".") - 1

			Dim id As Integer
			If (sign > 0) Then
				id = CInt(Val(item.Substring(bias, sign - bias)))
			Else
				id = -1
			End If

			If id = UnitDataN("unitNo") Then
				cmbUnitNo.SelectedIndex = i
				Exit For
			End If
		Next

		' The loop exits early only on a match, so i equals Items.Count only when nothing matched.
		If i = cmbUnitNo.Items.Count Then
			cmbUnitNo.SelectedIndex = 0
			SetRefUnitNo()
		End If
	End Sub

	Private Function getCamMoveAxis() As String
		Dim str As String = ""
		Dim x As Integer = UnitDataN("cameraMoveAxisX")
		Dim y As Integer = UnitDataN("cameraMoveAxisY")
		Dim ct As Integer = UnitDataN("machineType")
		Dim axis As Integer = UnitDataN("moveAxis")

		' For machine types 5 and 6, moveAxis keeps just one axis. For example, x=1, y=1, type 5
		' and axis 0 clear y and give lblMoveAxisX.
		If (ct = 6 Or ct = 5) And axis = 0 Then
			y = 0
		End If
		If (ct = 6 Or ct = 5) And axis = 1 Then
			x = 0
		End If

		If x = 1 And y = 1 Then
			str = GetText("lblMoveAxisXY")
		ElseIf x = 1 Then
			str = GetText("lblMoveAxisX")
		ElseIf y = 1 Then
			str = GetText("lblMoveAxisY")
		Else
			str = GetText("lblMoveAxisNone")
		End If

		Return str
	End Function

#End Region

#Region "Event Function"
	''' <summary>
	''' Pixel mode swaps the numeric origin fields for stdPosPixel. stdPosPixel is attached to
	''' imgMain only while it is visible and detached when the mode is left.
	''' </summary>
	Private Sub rdoPixel_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoPixel.CheckedChanged
		If rdoPixel.Checked Then
			lblOriginX.Visible = False
			lblOriginY.Visible = False
			valOriginX.Visible = False
			valOriginY.Visible = False
			stdPosPixel.Visible = True
			stdPosPixel.ImageWindow = imgMain
		Else
			stdPosPixel.Visible = False
			stdPosPixel.ImageWindow = Nothing
			lblOriginX.Visible = True
			lblOriginY.Visible = True
			valOriginX.Visible = True
			valOriginY.Visible = True
		End If
		imgMain.Refresh()
	End Sub

	''' <summary>
	''' These handlers only repaint imgMain, so the display reflects the new value.
	''' </summary>
	Private Sub valScale_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles valScale.ValueChanged
		imgMain.Refresh()
	End Sub

	Private Sub valAngle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles valAngle.ValueChanged
		imgMain.Refresh()
	End Sub

	Private Sub rdoLeftSystem_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoLeftSystem.CheckedChanged
		imgMain.Refresh()
	End Sub

	Private Sub valOriginX_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valOriginY.ValueChanged, valOriginX.ValueChanged
		imgMain.Refresh()
	End Sub

#End Region


End Class
