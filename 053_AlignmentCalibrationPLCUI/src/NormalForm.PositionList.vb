' Manages the calibration-data panel and the eight-row sampling position list of this form,
' reading and writing unit data by string keys. Choosing a calibration number points the
' affine-parameter editors at keys ending in that number and reloads the displayed values. Each
' list row mirrors the per-index keys expCameraX/Y, expJudgeSampling and the lower/upper judge
' limits, and its check box mirrors exeFlag0..exeFlag7. listIndexTarget is state shared across
' handlers: selection sets it, and the editor change handlers use it to refresh the matching row.
' Editing is gated by the ";"-separated "editableData" list read through isEditableParam.
Imports ProcItemForm

Partial Public Class NormalForm
	Inherits ProcItemForm.ProcItemForm
	''' <summary>
	''' Step codes, with -1 marking an error state.
	''' </summary>
	Public Enum STEP_KIND
		STEP_ERROR = -1
		STEP_STANDARD = 0
		STEP_PARALELL = 1
		STEP_ROTATION = 2
		STEP_FINISH = 3
	End Enum

	Private Sub valDataNo_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles valDataNo.ValueChanged
		Dim calibNo As String

		' Format "0" gives plain integer text, so calibration 2 produces keys such as
		' "calibParamA_2".
		calibNo = Me.valDataNo.Value.ToString("0")

		'キャリブレーション依存Indent変換
		Me.numA.DataIdent = "calibParamA_" + calibNo
		Me.numB.DataIdent = "calibParamB_" + calibNo
		Me.numC.DataIdent = "calibParamC_" + calibNo
		Me.numD.DataIdent = "calibParamD_" + calibNo
		Me.numE.DataIdent = "calibParamE_" + calibNo
		Me.numF.DataIdent = "calibParamF_" + calibNo

		''''''''''''''''''''''''''''''''''''''''''''''''''''''''アフィン変換データ表示
		If Me.btnEdit.Text = GetText("btnEditEnable") Then
			Me.lblDataA.Text = UnitDataN("calibParamA_" + calibNo).ToString("0.000000")
			Me.lblDataB.Text = UnitDataN("calibParamB_" + calibNo).ToString("0.000000")
			Me.lblDataC.Text = UnitDataN("calibParamC_" + calibNo).ToString("0.000000")
			Me.lblDataD.Text = UnitDataN("calibParamD_" + calibNo).ToString("0.000000")
			Me.lblDataE.Text = UnitDataN("calibParamE_" + calibNo).ToString("0.000000")
			Me.lblDataF.Text = UnitDataN("calibParamF_" + calibNo).ToString("0.000000")
		Else
			Me.numA.Value = UnitDataN("calibParamA_" + calibNo)
			Me.numB.Value = UnitDataN("calibParamB_" + calibNo)
			Me.numC.Value = UnitDataN("calibParamC_" + calibNo)
			Me.numD.Value = UnitDataN("calibParamD_" + calibNo)
			Me.numE.Value = UnitDataN("calibParamE_" + calibNo)
			Me.numF.Value = UnitDataN("calibParamF_" + calibNo)
		End If


		''''''''''''''''''''''''''''''''''''''''''''''''''''''''''レンジデータ表示
		Me.lblDataScaleX.Text = UnitDataN("scaleX_" + calibNo).ToString("0.000000")
		Me.lblDataScaleY.Text = UnitDataN("scaleY_" + calibNo).ToString("0.000000")
		Me.lblDataCenterX.Text = UnitDataN("centerX_" + calibNo).ToString("0.000000")
		Me.lblDataCenterY.Text = UnitDataN("centerY_" + calibNo).ToString("0.000000")
		Me.lblDataAngleX.Text = UnitDataN("angleX_" + calibNo).ToString("0.000000")
		Me.lblDataAngleY.Text = UnitDataN("angleY_" + calibNo).ToString("0.000000")
		Me.lblDataAngleXY.Text = UnitDataN("angleXY_" + calibNo).ToString("0.000000")

		' Runs after the keys are rebound so the edited marker and sampling list reflect the newly
		' chosen calibration number.
		checkCalibrationData()
		Me.RefreshSamplingList()

	End Sub

	''' <summary>
	''' Treats "checkCalibrationData" as a bit mask with one bit per calibration number, e.g. number
	''' 2 tests mask 4, and a stored value 5 (binary 101) gives 5 And 4 = 4 &gt; 0, so the label is
	''' shown.
	''' </summary>
	Private Sub checkCalibrationData()
		Dim checkFlag As Integer = 1
		Dim calibNo As Integer = CInt(Me.valDataNo.Value)
		Me.lblAlreadyEdit.Visible = False
		Dim nowCheckFlag As Integer
		nowCheckFlag = CInt(UnitDataN("checkCalibrationData"))
		If (nowCheckFlag And (checkFlag << calibNo)) > 0 Then
			Me.lblAlreadyEdit.Visible = True
		End If
	End Sub

	Private Sub btnStepCounterClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStepCounterClear.Click
		'ステップ情報を初期化.
		UnitDataN("clearStepCounter") = 1
		UnitDataN("clearSamplingData") = 1
		Me.RefreshSamplingList()
		Dim calibrationKind As Integer
		calibrationKind = CInt(UnitDataN("calibrationKind"))
		' Kind 0 prompts for the standard position; any other kind prompts for parallel position
		' "1".
		If calibrationKind = 0 Then
			Me.lblScheduleDisplay.Text = GetText("displaySchedule") & GetText("nextStdPosition")

		Else
			Me.lblScheduleDisplay.Text = GetText("displaySchedule") & GetText("nextParaPosition") & "1"
		End If
	End Sub

	Private Sub calPosX_CalculateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles calPosX.CalculateChanged
		' Subitem 1 is the camera X column, matching the column order built in RefreshPosXYList:
		' number, X, Y, judge, lower, upper.
		Me.listPosXY.Items(Me.listIndexTarget).SubItems.Item(1).Text = UnitDataS("expCameraX" + Me.listIndexTarget.ToString())
	End Sub

	Private Sub calPosY_CalculateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles calPosY.CalculateChanged
		Me.listPosXY.Items(Me.listIndexTarget).SubItems.Item(2).Text = UnitDataS("expCameraY" + Me.listIndexTarget.ToString())
	End Sub

	Private Sub listPosXY_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listPosXY.SelectedIndexChanged
		If Me.listPosXY.Items.Count = 0 Then
			Return
		End If
		' With two or more rows selected, listIndexTarget keeps its previous value, so the editors
		' stay bound to the last single row.
		If (Me.listPosXY.FocusedItem IsNot Nothing) _
				AndAlso (Me.listPosXY.SelectedIndices.Count < 2) Then
			Me.listIndexTarget = Me.listPosXY.FocusedItem.Index
		End If
		'--計測位置番号表示のみ
		Me.lbPosNo.Text = Me.listPosXY.Items(Me.listIndexTarget).Text
		Me.calPosX.DataIdent = "expCameraX" + Me.listIndexTarget.ToString()
		'--Sample X 変更
		Me.calPosX.Caption = GetText("lblTitleNo") + Me.listIndexTarget.ToString + " " _
					   + GetText("lblCameraX") + " :"
		' Editors for a row are usable only while that row is checked (its exeFlag is nonzero).
		Me.calPosX.Enabled = Me.listPosXY.Items(Me.listIndexTarget).Checked

		'--計測位置番号表示のみ
		Me.calPosY.DataIdent = "expCameraY" + Me.listIndexTarget.ToString()
		'--Sample Y 変更
		Me.calPosY.Caption = GetText("lblTitleNo") + Me.listIndexTarget.ToString + " " _
					   + GetText("lblCameraY") + " :"
		Me.calPosY.Enabled = Me.listPosXY.Items(Me.listIndexTarget).Checked

		'--判定結果
		Me.calcJudge.DataIdent = "expJudgeSampling" + Me.listIndexTarget.ToString()
		Me.calcJudge.Caption = GetText("lblTitleNo") + Me.listIndexTarget.ToString + " " _
							   + GetText("lblJudge") + " :"
		Me.calcJudge.Enabled = Me.listPosXY.Items(Me.listIndexTarget).Checked

		'--判定上下限
		Me.lmtJudgeCondition.DataIdentLow = "lowerJudgeSampling" + Me.listIndexTarget.ToString()
		Me.lmtJudgeCondition.DataIdentUpp = "upperJudgeSampling" + Me.listIndexTarget.ToString()
		Me.lmtJudgeCondition.Enabled = Me.listPosXY.Items(Me.listIndexTarget).Checked


	End Sub

	Private Sub listPosXY_Click(ByVal sender As Object, ByVal e1 As MouseEventArgs) Handles listPosXY.MouseClick
		' The empty Then branch means continue. Right-click menus are offered only when
		' "calibTargetSetting" or "allEditable" appears in the editable list.
		If isEditableParam("calibTargetSetting") Or isEditableParam("allEditable") Then
		Else
			Return
		End If
		Try
			If e1.Button = Windows.Forms.MouseButtons.Right Then
				' With nothing selected this indexing throws, and the empty Catch below swallows
				' it, so no menu appears.
				Dim targetIndex As Integer = Me.listPosXY.SelectedIndices(0)
				Me._jumpIdent = "exeFlag" & targetIndex.ToString("0")
				Dim tempParamName As String = GetListedParameterName(Me._jumpIdent)
				Me.ContextParamName.MenuItems.Clear()
				Me.paramName = Me.ContextParamName.MenuItems.Add(tempParamName)

				Dim t_dataText As String
				Dim t_identText As String
				' Holding Shift adds two extra entries showing the data type and the exeFlag key.
				If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Shift) = System.Windows.Forms.Keys.Shift Then
					t_dataText = String.Format("DataType : {0}", "None")
					t_identText = String.Format("DataIdent : {0}", Me._jumpIdent)
					Me.ContextParamName.MenuItems.Add(t_dataText)
					Me.ContextParamName.MenuItems.Add(t_identText)
				End If
				Me.ContextParamName.Show(Me.listPosXY, New Point(e1.X, e1.Y))
			End If
		Catch
		End Try
	End Sub
	''' <summary>
	''' Uses the key stored by the most recent right-click.
	''' </summary>
	Private Sub paramName_Click(ByVal sender As Object, ByVal e As EventArgs) Handles paramName.Click
		JumpToParameterList(Me._jumpIdent)
	End Sub

	Private Sub listPosXY_ItemCheck(ByVal sender As Object, ByVal e As ItemCheckEventArgs) Handles listPosXY.ItemCheck
		' A toggle is allowed when _itemCheckFlag is 0, _updateFlag is 1, or editing rights exist.
		' Otherwise NewValue is reset to CurrentValue, which cancels the change.
		If (Me._itemCheckFlag = 0) Or (Me._updateFlag = 1) _
			Or isEditableParam("calibTargetSetting") Or isEditableParam("allEditable") Then
			'処理続行
		Else
			e.NewValue = e.CurrentValue
			Return
		End If
		' ItemCheck fires before Checked changes, so Checked still holds the old state: a checked
		' row becoming unchecked writes 0, and an unchecked row writes 1.
		If Me.listPosXY.Items(e.Index).Checked Then
			UnitDataN("exeFlag" + e.Index.ToString()) = 0
		Else
			UnitDataN("exeFlag" + e.Index.ToString()) = 1
		End If
		If Me.listIndexTarget = e.Index Then
			' Enable states use the inverse of the old Checked value for the same reason, giving
			' the state the row is about to take.
			Me.calPosX.Enabled = (Not Me.listPosXY.Items(e.Index).Checked)
			Me.calPosY.Enabled = (Not Me.listPosXY.Items(e.Index).Checked)
			Me.calcJudge.Enabled = (Not Me.listPosXY.Items(e.Index).Checked)
			Me.lmtJudgeCondition.Enabled = (Not Me.listPosXY.Items(e.Index).Checked)

		End If

	End Sub
	''' <summary>
	''' Rebuilds all eight rows from unit data. The editors are disabled first and re-enabled at the
	''' end according to the row they target.
	''' </summary>
	Private Sub RefreshPosXYList()
		Me.calPosX.Enabled = False
		Me.calPosY.Enabled = False
		Me.calcJudge.Enabled = False
		Me.lmtJudgeCondition.Enabled = False
		Me.listPosXY.Items.Clear()
		For i As Integer = 0 To 7
			Dim lvItem As ListViewItem = New ListViewItem()
			Me.listPosXY.Items.Add(lvItem)
			Me.listPosXY.Items(i).Text = i.ToString() + "."
			lvItem.SubItems.Add(UnitDataS("expCameraX" + i.ToString()))
			lvItem.SubItems.Add(UnitDataS("expCameraY" + i.ToString()))
			lvItem.SubItems.Add(UnitDataS("expJudgeSampling" + i.ToString()))
			lvItem.SubItems.Add(UnitDataN("lowerJudgeSampling" + i.ToString()).ToString("0.0000"))
			lvItem.SubItems.Add(UnitDataN("upperJudgeSampling" + i.ToString()).ToString("0.0000"))


			' An exeFlag of 0 means unchecked and any other value means checked. Setting Checked
			' raises ItemCheck, and when that handler lets the change through it writes back the
			' same exeFlag value.
			If UnitDataN("exeFlag" + i.ToString()) = 0 Then
				Me.listPosXY.Items(i).Checked = False
			Else
				Me.listPosXY.Items(i).Checked = True
			End If

		Next i
		Me.listPosXY.Items(0).Focused = True
		' On a normal refresh the editors follow row 0. During an update (_updateFlag = 1) they
		' follow the row number shown in lbPosNo.
		If Me._updateFlag <> 1 Then
			Me.calPosX.Enabled = Me.listPosXY.Items(0).Checked
			Me.calPosY.Enabled = Me.listPosXY.Items(0).Checked
			Me.calcJudge.Enabled = Me.listPosXY.Items(0).Checked
			Me.lmtJudgeCondition.Enabled = Me.listPosXY.Items(0).Checked

		Else
			Me.calPosX.Enabled = Me.listPosXY.Items(CInt(Me.lbPosNo.Text)).Checked
			Me.calPosY.Enabled = Me.listPosXY.Items(CInt(Me.lbPosNo.Text)).Checked
			Me.calcJudge.Enabled = Me.listPosXY.Items(CInt(Me.lbPosNo.Text)).Checked
			Me.lmtJudgeCondition.Enabled = Me.listPosXY.Items(CInt(Me.lbPosNo.Text)).Checked
		End If

	End Sub


	''' <summary>
	''' Builds the caption for the camera move axes. For THX/XTH stages, the axis other than
	''' moveAxis is forced off. For example, with an XTH stage, moveAxis X and both flags at 1, Y is
	''' cleared and the result is lblMoveAxisX. Only a value of exactly 1 counts as on.
	''' </summary>
	Private Function getCamMoveAxis() As String
		Dim retStr As String = ""
		Dim camerMoveAxisX As Integer = CInt(UnitDataN("cameraMoveAxisX"))
		Dim camerMoveAxisY As Integer = CInt(UnitDataN("cameraMoveAxisY"))
		Dim machinetType As Integer = CInt(UnitDataN("machineType"))
		Dim moveAxis As Integer = CInt(UnitDataN("moveAxis"))
		If (((machinetType = STAGE_THX) Or (machinetType = STAGE_XTH)) And (moveAxis = MOVEAXIS_X)) Then
			camerMoveAxisY = 0
		End If

		If (((machinetType = STAGE_THX) Or (machinetType = STAGE_XTH)) And (moveAxis = MOVEAXIS_Y)) Then
			camerMoveAxisX = 0
		End If

		If ((camerMoveAxisX = 1) And (camerMoveAxisY = 1)) Then
			retStr = GetText("lblMoveAxisXY")
		ElseIf (camerMoveAxisX = 1) Then
			retStr = GetText("lblMoveAxisX")
		ElseIf (camerMoveAxisY = 1) Then
			retStr = GetText("lblMoveAxisY")
		Else
			retStr = GetText("lblMoveAxisNone")
		End If
		Return retStr

	End Function

	Private Sub calcJudge_CalculateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles calcJudge.CalculateChanged
		' Column 3 holds the judge expression.
		Me.listPosXY.Items(Me.listIndexTarget).SubItems.Item(3).Text = UnitDataS("expJudgeSampling" + Me.listIndexTarget.ToString())
	End Sub

	Private Sub lmtJudgeCondition_ValueChangedUpp(ByVal sender As Object, ByVal e As EventArgs) Handles lmtJudgeCondition.ValueChangedUpp
		' Column 5 holds the upper limit and column 4 the lower limit, both shown to four decimals
		' like the initial fill.
		Me.listPosXY.Items(Me.listIndexTarget).SubItems.Item(5).Text = UnitDataN("upperJudgeSampling" + Me.listIndexTarget.ToString()).ToString("0.0000")
	End Sub

	Private Sub lmtJudgeCondition_ValueChangedLow(ByVal sender As Object, ByVal e As EventArgs) Handles lmtJudgeCondition.ValueChangedLow
		Me.listPosXY.Items(Me.listIndexTarget).SubItems.Item(4).Text = UnitDataN("lowerJudgeSampling" + Me.listIndexTarget.ToString()).ToString("0.0000")
	End Sub

	''' <summary>
	''' "inputAssignment" is read as ";"-separated entries of the form "ident:value". The function
	''' returns True at the first entry whose part before ":" equals Ident, and False if none does,
	''' including when the string is empty.
	''' </summary>
	Private Function isVariableSet(ByVal Ident As String) As Boolean
		Dim tempData As String = ""
		Dim retBool As Boolean = False
		FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "inputAssignment", tempData)
		Dim list() As String = tempData.Split(";"c)
		Dim paramString As String = ""
		Dim sfcString() As String
		For Each paramString In list
			sfcString = paramString.Split(":"c)
			If (sfcString(0) = Ident) Then
				Return True
			End If
		Next paramString
		Return retBool
	End Function

	''' <summary>
	''' List.Contains compares whole entries, so an ident that is only a substring of an entry does
	''' not count as editable.
	''' </summary>
	Private Function isEditableParam(ByVal Ident As String) As Boolean
		Dim tempData As String = ""
		FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "editableData", tempData)
		Dim list() As String = tempData.Split(";"c)
		If list.Contains(Ident) Then
			Return True
		Else
			Return False
		End If
	End Function


End Class
