' Implements a lighting-setup user control for 13 light parts, each with a red, green and blue
' gain. Part buttons and list-view checks decide which parts are targeted. The RGB sliders and a
' master slider then write gains for the targeted parts, and the master slider works either as one
' absolute value or as a percent offset from a snapshot. Each change is written back to the list
' view's value columns, then UpdatePatternDiagramAll and SaveLightGain(strCameraNo) run. The
' shared isValueChange flag is raised around every programmatic change to checks or slider values,
' so the event handlers skip changes the code makes itself.
Imports FZ_CustomControl
Imports LightSettingControlFHSupplement.LightSettingControlMDMC
Imports FZ_FormBase
Partial Public Class LightSettingControlMDMC
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents btnPatternSelectAngleUpper As FZ_CustomControl.ImageButton
    Friend WithEvents btnPatternSelectAngleCoaxial As FZ_CustomControl.ImageButton
    Friend WithEvents imglstAngleOff As System.Windows.Forms.ImageList
    Friend WithEvents imglstAngleOn As System.Windows.Forms.ImageList
    Friend WithEvents btnTurnOff As FZ_CustomControl.ImageButton
    Friend WithEvents imglstSelect As System.Windows.Forms.ImageList
    Friend WithEvents rdoPatternSelectApplicationCustom As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblCustomSettingMessageLine2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCustomSettingMessageLine1 As FZ_CustomControl.LabelEx

    Private Const NUMBEROFPART As Integer = 13
    ''' <summary>
    ''' Upper limit for every gain: the percent path clamps gains to 0..MAXINTENSITY, and batch mode
    ''' uses it as the master slider's maximum.
    ''' </summary>
    Private Const MAXINTENSITY As Integer = 127
    Private Const INITIALMARKLOCATIONY As Integer = 26
    ''' <summary>
    ''' Passed to SaveLightGain after every gain change made by any of the four sliders.
    ''' </summary>
    Private strCameraNo As String
    ''' <summary>
    ''' Label texts for the two master-slider modes; btnAdjustState_Click shows one of them followed
    ''' by " :".
    ''' </summary>
    Private strTextBatch As String
    Private strTextPercent As String

#Region "Variable of light setting"
    ''' <summary>
    ''' Holds 39 gains in three blocks of NUMBEROFPART: red at 0-12, green at 13-25 and blue at
    ''' 2 * NUMBEROFPART (26) to 38. Part i's channels are i, i + NUMBEROFPART and i +
    ''' 2 * NUMBEROFPART.
    ''' </summary>
    Private lightGainArray() As Integer
    ''' <summary>
    ''' Snapshot of all 39 gains, taken when percent mode is entered; percent changes are always
    ''' computed from it, never from the current gains, so moving the slider back to 0 restores the
    ''' snapshot exactly.
    ''' </summary>
    Private lightGainArrayForPercent() As Integer
    ''' <summary>
    ''' True while the master slider is in percent mode (range -100..100); False in batch mode
    ''' (range 0..MAXINTENSITY).
    ''' </summary>
    Private isLightAdjustStatePercent As Boolean
    ''' <summary>
    ''' Part index whose base gains set the RGB sliders' displayed values in percent mode.
    ''' </summary>
    Private selectedIndexAtSlider As Integer
    ''' <summary>
    ''' Re-entrancy guard: every handler here returns at once while it is True, and code sets it
    ''' around its own writes to Checked and Measurement.
    ''' </summary>
    Private isValueChange As Boolean
    ''' <summary>
    ''' One flag per part (0 or 1); 1 marks a part that the sliders write to. The list view's check
    ''' marks are rebuilt from these flags.
    ''' </summary>
    Private arrayLightingTargetPart() As Byte
    ''' <summary>
    ''' A button's position in this list is the row it selects in
    ''' lightingTargetPartPatternAtAdjustmentMode.
    ''' </summary>
    Private listSelectPartButton As System.Collections.Generic.List(Of ImageButton)
    ''' <summary>
    ''' Target pattern table: one row per part-select button and NUMBEROFPART columns of 0/1 flags.
    ''' </summary>
    Private lightingTargetPartPatternAtAdjustmentMode(,) As Byte
#End Region

    ''' <summary>
    ''' Replaces the whole target set with the pattern row of the clicked button, points the RGB
    ''' sliders at the first targeted part, and then makes the list checks match the flags.
    ''' </summary>
    Private Sub btnSelectPart_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
             Handles btnSelectPartNone.Click, _
                     btnSelectPartLower.Click, _
                     btnSelectPartMiddle.Click, _
                     btnSelectPartUpper.Click, _
                     btnSelectPartCoaxial.Click, _
                     btnSelectPartDome.Click, _
                     btnSelectPartAll.Click, _
                     btnSelectPartUpDown.Click, _
                     btnSelectPartLeftRight.Click

        If isValueChange Then
            Return
        End If

        Dim btnTarget As ImageButton = DirectCast(sender, ImageButton)
        Dim indexButton As Integer

        ' The sender must be in listSelectPartButton; its index picks the pattern row, e.g. the
        ' button at position 2 copies row 2.
        indexButton = listSelectPartButton.IndexOf(btnTarget)

        For i As Integer = 0 To NUMBEROFPART - 1 Step 1
            arrayLightingTargetPart(i) = lightingTargetPartPatternAtAdjustmentMode(indexButton, i)
        Next

        'スライドバーの値を変更する時は、十字、同軸、ドームボタン押下時にまず十字、同軸、ドームに設定されているRGBスライドバーを全てOFFにする
        If isLightAdjustStatePercent Or indexButton = 8 Then
            ' Percent mode and the button at position 8 clear the RGB group before the lowest
            ' targeted part is chosen below.
            DisableGrpControlRGB()
        End If

        ' Only the lowest-index targeted part drives the sliders; its gains sit at i, i + 13 and i
        ' + 26, e.g. part 3 uses 3, 16 and 29. If no part is targeted, the sliders are not touched
        ' here.
        For i As Integer = 0 To NUMBEROFPART - 1 Step 1
            If arrayLightingTargetPart(i) = 1 Then
                If Not grpControlRGB.Enabled Then

                    '全ての対象部品がOFFの状態から対象部品ボタンをON>すぐスライドバーに切り替わる
                    EnableGrpControlRGB(i, i + NUMBEROFPART, i + 2 * NUMBEROFPART)

                Else

                    'スライドバー非表示状態、表示状態から対象部品ボタンをON>対象として設定されている部品のスライドバーに切り替わる
                    ChangeValueAtRGBSlider(i, i + NUMBEROFPART, i + 2 * NUMBEROFPART)

                End If

                Exit For
            End If
        Next

        'リストビューの「点灯欄」のCheckedを対象部品ボタンに設定されている対象部品のCheckedと同じ状態にする
        isValueChange = True
        ' isValueChange is already raised, so each Checked assignment below returns early in
        ' ItemCheck instead of toggling flags again.
        For i As Integer = 0 To NUMBEROFPART - 1 Step 1
            If arrayLightingTargetPart(i) = 1 Then
                lstLightSetting.Items(i).Checked = True
            Else
                lstLightSetting.Items(i).Checked = False
            End If
            'Selectedだと水色になる
            lstLightSetting.Items(i).Selected = False

            'lstLightSettingにフォーカスを持たせる
            lstLightSetting.Focus()
        Next
        isValueChange = False

        ' Redraws from the new flags after the list matches them.
        UpdatePatternDiagramAll()
    End Sub

    ''' <summary>
    ''' Handles a single-row click: a row is toggled only when it is the only selected row and also
    ''' the focused one, so multi-selection is left to ItemCheck.
    ''' </summary>
    Private Sub lstLightSetting_SelectedIndexChanged(ByVal sender As Object, _
                                                    ByVal e As System.EventArgs) _
            Handles lstLightSetting.SelectedIndexChanged

        ' An empty list or a change made by this code is ignored.
        If lstLightSetting.Items.Count = 0 Or isValueChange Then
            Return
        End If

        'スライドバーの値を変更する時は、対象部品が変わるたびにすべての対象部品のRGBスライドバーを非表示にする
        If isLightAdjustStatePercent Then
            DisableGrpControlRGB()
        End If

        Dim i As Integer
        Dim isLitTargetPart As Boolean = False
        Dim countSelectedItem As Integer = 0

        'フォーカスのあるItemのindexを取得
        i = lstLightSetting.FocusedItem.Index

        ' Checks the flags before the toggle; with nothing targeted, the RGB group is cleared
        ' first.
        For j As Integer = 0 To NUMBEROFPART - 1 Step 1
            If arrayLightingTargetPart(j) = 1 Then
                isLitTargetPart = True
            End If
        Next

        If Not isLitTargetPart Then

            '全ての対象部品がOFFの状態から対象部品をON>すぐスライドバーに切り替わる
            DisableGrpControlRGB()
        End If

        For j As Integer = 0 To lstLightSetting.Items.Count - 1 Step 1
            If lstLightSetting.Items(j).Selected Then
                countSelectedItem = countSelectedItem + 1
            End If
        Next

        ' Two or more selected rows: return without toggling anything.
        If countSelectedItem > 1 Then
            Return
        End If

        If Not lstLightSetting.SelectedIndices.Count = 1 Then
            Return
        End If

        ' The single selected index must match the focused item, so that a click toggles only the
        ' row that was clicked.
        If ((lstLightSetting.SelectedIndices.Item(0)) <> i) Then
            Return
        End If

        isValueChange = True

        'lstLightSettingとarrayLightingTargetPartを同期し、チェクマークを更新
        If arrayLightingTargetPart(i) = 1 Then
            arrayLightingTargetPart(i) = 0
            lstLightSetting.Items(i).Checked = False
        Else
            arrayLightingTargetPart(i) = 1
            lstLightSetting.Items(i).Checked = True
        End If

        isValueChange = False

        ' A disabled group is enabled for the lowest targeted part; an enabled one just loads that
        ' part's values. Example: parts 2 and 5 targeted, clicking row 2 leaves part 5, so the
        ' sliders load indices 5, 18 and 31.
        If Not grpControlRGB.Enabled Then

            '対象部品がOFFの状態から、対象部品を選択>すぐスライドバーに切り替わる
            For j As Integer = 0 To NUMBEROFPART - 1 Step 1
                If arrayLightingTargetPart(j) = 1 Then
                    EnableGrpControlRGB(j, j + NUMBEROFPART, j + 2 * NUMBEROFPART)
                    Exit For
                End If
            Next
        Else

            '対象として設定されている部品のスライドバーに切り替わる
            For j As Integer = 0 To NUMBEROFPART - 1 Step 1
                If arrayLightingTargetPart(j) = 1 Then
                    ChangeValueAtRGBSlider(j, j + NUMBEROFPART, j + 2 * NUMBEROFPART)
                    Exit For
                End If
            Next
        End If

        'すべての対象部品が、最初に対象部品が選択されていない状態（ItemCheckイベント処理で中身を実行しない状態）なら、すべてのスライドバーを非表示に
        isLitTargetPart = False
        ' Counts again after the toggle; if the last targeted part was just removed, the sliders
        ' are cleared.
        For j As Integer = 0 To NUMBEROFPART - 1 Step 1
            If arrayLightingTargetPart(j) = 1 Then
                isLitTargetPart = True
            End If
        Next

        If Not isLitTargetPart Then

            'すべてのスライドバーを非表示に
            DisableGrpControlRGB()
        End If

        isValueChange = True
        'リストビューの表示を設定
        For j As Integer = 0 To NUMBEROFPART - 1 Step 1
            If arrayLightingTargetPart(j) = 1 Then
                lstLightSetting.Items(j).Checked = True
            Else
                lstLightSetting.Items(j).Checked = False
            End If
        Next
        isValueChange = False

        UpdatePatternDiagramAll()
    End Sub

    ''' <summary>
    ''' Toggles the target flag of the row whose check box was clicked. e.CurrentValue is the state
    ''' before the click, so Checked becomes 0 and Unchecked becomes 1.
    ''' </summary>
    Private Sub lstLightSetting_ItemCheck(ByVal sender As Object, _
                                          ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lstLightSetting.ItemCheck

        If lstLightSetting.Items.Count = 0 Or isValueChange Then
            Return
        End If

        'スライドバーの値を変更する時は、対象部品が変わるたびにすべての対象部品のRGBスライドバーを非表示にする
        If isLightAdjustStatePercent Then
            DisableGrpControlRGB()
        End If

        Dim isLitTargetPart As Boolean = False
        ' Selected rows are counted before any change, for the multi-select rule below.
        Dim countSelectedItem As Integer = 0

        For i As Integer = 0 To NUMBEROFPART - 1 Step 1
            If arrayLightingTargetPart(i) = 1 Then
                isLitTargetPart = True
            End If
        Next

        If Not isLitTargetPart Then

            '全ての対象部品がOFFの状態から対象部品をON>すぐスライドバーに切り替わる
            DisableGrpControlRGB()
        End If

        For i As Integer = 0 To lstLightSetting.Items.Count - 1 Step 1
            If lstLightSetting.Items(i).Selected Then
                countSelectedItem = countSelectedItem + 1
            End If
        Next

        isValueChange = True

        'リストビューのcheckの値に合わせてarrayLightingTargetPartの値を設定
        'ItemがCheckedかUncheckedか確認
        If e.CurrentValue = CheckState.Checked Then
            arrayLightingTargetPart(e.Index) = 0
            lstLightSetting.Items(e.Index).Checked = False
        ElseIf e.CurrentValue = CheckState.Unchecked Then
            arrayLightingTargetPart(e.Index) = 1
            lstLightSetting.Items(e.Index).Checked = True
        End If

        'Itemを複数選択している場合に、１つのチェックボックスをクリックすると、他のチェックボックスも全てチェックが入るようにする
        'isValueChangeをTrueにしているので、他のチェックボックスがトグルしてもこの処理は走らない
        If countSelectedItem > 1 Then
            For i As Integer = 0 To lstLightSetting.Items.Count - 1 Step 1
                If lstLightSetting.Items(i).Selected = True Then
                    If lstLightSetting.Items(i).Checked = False Then
                        arrayLightingTargetPart(i) = 1
                        lstLightSetting.Items(i).Checked = True
                    End If
                End If
            Next
        End If

        isValueChange = False

        ' Same slider choice as in the other handlers: the lowest targeted part sets the RGB
        ' sliders.
        If Not grpControlRGB.Enabled Then

            '対象部品がOFFの状態から、対象部品を選択>すぐスライドバーに切り替わる
            For i As Integer = 0 To NUMBEROFPART - 1 Step 1
                If arrayLightingTargetPart(i) = 1 Then
                    EnableGrpControlRGB(i, i + NUMBEROFPART, i + 2 * NUMBEROFPART)
                    Exit For
                End If
            Next
        Else

            '対象として設定されている部品のスライドバーに切り替わる
            For i As Integer = 0 To NUMBEROFPART - 1 Step 1
                If arrayLightingTargetPart(i) = 1 Then
                    ChangeValueAtRGBSlider(i, i + NUMBEROFPART, i + 2 * NUMBEROFPART)
                    Exit For
                End If
            Next
        End If

        'すべての対象部品が、最初に対象部品が選択されていない状態（ItemCheckイベント処理で中身を実行しない状態）なら、すべてのスライドバーを非表示に
        isLitTargetPart = False
        For i As Integer = 0 To NUMBEROFPART - 1 Step 1
            If arrayLightingTargetPart(i) = 1 Then
                isLitTargetPart = True
            End If
        Next

        If Not isLitTargetPart Then

            'すべてのスライドバーを非表示に
            DisableGrpControlRGB()
        End If

        ' Redraws from the final flag set.
        UpdatePatternDiagramAll()
    End Sub

    ''' <summary>
    ''' When the list loses focus, all check marks are set again from arrayLightingTargetPart, so
    ''' the flags decide what stays checked.
    ''' </summary>
    Private Sub lstLightSetting_LostFocus(ByVal sender As Object, _
                                          ByVal e As System.EventArgs) _
             Handles lstLightSetting.LostFocus

        isValueChange = True
        For i As Integer = 0 To NUMBEROFPART - 1 Step 1
            If arrayLightingTargetPart(i) = 1 Then
                lstLightSetting.Items(i).Checked = True
            Else
                lstLightSetting.Items(i).Checked = False
            End If
        Next
        isValueChange = False

    End Sub

    ''' <summary>
    ''' Writes the master slider's value to all three channels of each targeted part, either as a
    ''' percent offset or as one absolute value, then updates the list, the RGB sliders, the diagram
    ''' and the saved gains.
    ''' </summary>
    Private Sub sldBrightnessValue_ValueChanged(ByVal sender As Object, _
                                                ByVal e As System.EventArgs) _
             Handles sldBrightnessValue.ValueChanged

        If isValueChange Then
            Return
        End If
        '一括の時、同じ%変化させるなら、それぞれ固有の%で初期計算しておかないと、最大と最小で差がつく

        If isLightAdjustStatePercent Then

            'isLightAdjustStatePercentは%状態なら、true
            For i As Integer = 0 To NUMBEROFPART - 1 Step 1
                ' gain = base + CInt(base * m / 100). Example: base 80 and m = 25 give 80 + 20 =
                ' 100; m = -50 gives 40. CInt rounds half to even, so base 5 and m = 50 give 5 +
                ' CInt(2.5) = 5 + 2 = 7.
                If arrayLightingTargetPart(i) = 1 Then
                    'ベースと同じ%状態なら、それは、base*スライダーのposition/100でOK
                    lightGainArray(i) = lightGainArrayForPercent(i) _
                                      + CInt(lightGainArrayForPercent(i) * sldBrightnessValue.Measurement / 100.0)
                    lightGainArray(i + NUMBEROFPART) = lightGainArrayForPercent(i + NUMBEROFPART) _
                                                     + CInt(lightGainArrayForPercent(i + NUMBEROFPART) * sldBrightnessValue.Measurement / 100.0)
                    lightGainArray(i + 2 * NUMBEROFPART) = lightGainArrayForPercent(i + 2 * NUMBEROFPART) _
                                                             + CInt(lightGainArrayForPercent(i + 2 * NUMBEROFPART) * sldBrightnessValue.Measurement / 100.0)

                End If
            Next

            ' Clamps all 39 gains to 0..MAXINTENSITY; e.g. base 80 at +100% gives 160, stored as
            ' 127.
            For i As Integer = 0 To 38 Step 1
                If lightGainArray(i) < 0 Then
                    lightGainArray(i) = 0
                ElseIf lightGainArray(i) > MAXINTENSITY Then
                    lightGainArray(i) = MAXINTENSITY
                End If
            Next

            ' Columns 1, 2 and 3 of row i show the red, green and blue gains of part i.
            For i As Integer = 0 To NUMBEROFPART - 1 Step 1 '要素枚数13個

                lstLightSetting.Items(i).SubItems.Item(1).Text = lightGainArray(i).ToString

                lstLightSetting.Items(i).SubItems.Item(2).Text = lightGainArray(i + NUMBEROFPART).ToString
                lstLightSetting.Items(i).SubItems.Item(3).Text = lightGainArray(i + 2 * NUMBEROFPART).ToString

            Next

            ' The RGB sliders get the part at selectedIndexAtSlider, computed again from the
            ' snapshot with the same formula. The guard stops their handlers from writing back.
            isValueChange = True
            sldBrightnessValueRed.Measurement = lightGainArrayForPercent(selectedIndexAtSlider) _
                                              + CInt(lightGainArrayForPercent(selectedIndexAtSlider) * sldBrightnessValue.Measurement / 100.0)
            sldBrightnessValueGreen.Measurement = lightGainArrayForPercent(selectedIndexAtSlider + NUMBEROFPART) _
                                              + CInt(lightGainArrayForPercent(selectedIndexAtSlider + NUMBEROFPART) * sldBrightnessValue.Measurement / 100.0)
            sldBrightnessValueBlue.Measurement = lightGainArrayForPercent(selectedIndexAtSlider + 2 * NUMBEROFPART) _
                                              + CInt(lightGainArrayForPercent(selectedIndexAtSlider + 2 * NUMBEROFPART) * sldBrightnessValue.Measurement / 100.0)

            isValueChange = False
        Else

            ' Batch mode sets red, green and blue of every targeted part to the same master value,
            ' e.g. 60 gives 60/60/60.
            For i As Integer = 0 To NUMBEROFPART - 1 Step 1
                If arrayLightingTargetPart(i) = 1 Then
                    lightGainArray(i) = CInt(sldBrightnessValue.Measurement)
                    lightGainArray(i + NUMBEROFPART) = CInt(sldBrightnessValue.Measurement)
                    lightGainArray(i + 2 * NUMBEROFPART) = CInt(sldBrightnessValue.Measurement)
                End If
            Next

            For i As Integer = 0 To NUMBEROFPART - 1 Step 1 '要素枚数13個

                lstLightSetting.Items(i).SubItems.Item(1).Text = lightGainArray(i).ToString

                lstLightSetting.Items(i).SubItems.Item(2).Text = lightGainArray(i + NUMBEROFPART).ToString
                lstLightSetting.Items(i).SubItems.Item(3).Text = lightGainArray(i + 2 * NUMBEROFPART).ToString

            Next

            ' The RGB sliders mirror the master value under the guard, so their handlers do not
            ' run.
            isValueChange = True
            sldBrightnessValueRed.Measurement = sldBrightnessValue.Measurement
            sldBrightnessValueBlue.Measurement = sldBrightnessValue.Measurement
            sldBrightnessValueGreen.Measurement = sldBrightnessValue.Measurement
            isValueChange = False

        End If

        ' Both modes end by redrawing the diagram and saving the gains for strCameraNo.
        UpdatePatternDiagramAll()

        SaveLightGain(strCameraNo)

    End Sub

    ''' <summary>
    ''' Switches the master slider between batch mode and percent mode and changes its range to
    ''' match. In both directions the slider is reset to 0 under the guard, so the switch itself
    ''' changes no gain.
    ''' </summary>
    Private Sub btnAdjustState_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
             Handles btnAdjustState.Click

        If isValueChange Then
            Return
        End If

        If isLightAdjustStatePercent Then

            ' Leaving percent mode lets targets change again (list and part buttons enabled) and
            ' brings back individual RGB slider control.
            isLightAdjustStatePercent = False

            lstLightSetting.Enabled = True
            grpSelectPartsButton.Enabled = True

            lblAdjustState.Text = strTextBatch & " :"

            btnAdjustState.ImageEnabledOFF = Nothing
            sldBrightnessValue.MinValue = 0
            sldBrightnessValue.MaxValue = MAXINTENSITY

            Dim maxValue As Double = -1
            If sldBrightnessValueRed.Measurement >= sldBrightnessValueGreen.Measurement Then
                maxValue = sldBrightnessValueRed.Measurement
            Else
                maxValue = sldBrightnessValueGreen.Measurement
            End If

            If sldBrightnessValueBlue.Measurement > maxValue Then
                maxValue = sldBrightnessValueBlue.Measurement
            End If

            ' In batch mode a value of 0 would set targeted gains to 0, so it is written under the
            ' guard and no gain changes here.
            isValueChange = True
            sldBrightnessValue.Measurement = 0
            isValueChange = False

            sldBrightnessValueRed.Enabled = True
            sldBrightnessValueGreen.Enabled = True
            sldBrightnessValueBlue.Enabled = True
        Else

            isLightAdjustStatePercent = True

            ' Snapshot of all 39 gains; every percent step is measured from these values until the
            ' mode is left.
            For i As Integer = 0 To 38 Step 1
                lightGainArrayForPercent(i) = lightGainArray(i)
            Next

            ' The list and part buttons are disabled so the target set stays fixed while percent
            ' offsets are applied.
            lstLightSetting.Enabled = False
            grpSelectPartsButton.Enabled = False

            lblAdjustState.Text = strTextPercent & " :"

            btnAdjustState.ImageEnabledOFF = imglstSelect.Images(0)
            sldBrightnessValue.MinValue = -100
            sldBrightnessValue.MaxValue = 100

            isValueChange = True
            ' In percent mode 0 means the snapshot unchanged, so the slider starts at "no change".
            sldBrightnessValue.Measurement = 0
            isValueChange = False

            ' The RGB sliders only display values in percent mode; the master slider drives all
            ' changes.
            sldBrightnessValueRed.Enabled = False
            sldBrightnessValueGreen.Enabled = False
            sldBrightnessValueBlue.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Writes the red slider value to the red gain (index i) of each targeted part and shows it in
    ''' column 1 of that row.
    ''' </summary>
    Private Sub sldBrightnessValueRed_ValueChanged(ByVal sender As System.Object, _
                                                   ByVal e As System.EventArgs) _
            Handles sldBrightnessValueRed.ValueChanged

        If isValueChange Then
            Return
        End If

        For i As Integer = 0 To NUMBEROFPART - 1 Step 1

            If arrayLightingTargetPart(i) = 1 Then

                lightGainArray(i) = CInt(sldBrightnessValueRed.Measurement)

                Dim itemnum As Integer
                Dim subitemnum As Integer
                ' i is below NUMBEROFPART here, so itemnum equals i.
                itemnum = i Mod NUMBEROFPART
                subitemnum = 1
                lstLightSetting.Items(itemnum).SubItems.Item(subitemnum).Text = lightGainArray(i).ToString

            End If
        Next

        UpdatePatternDiagramAll()

        SaveLightGain(strCameraNo)

    End Sub

    ''' <summary>
    ''' Green gains occupy 13..25, so each i maps back to part i Mod NUMBEROFPART (e.g. 18 gives
    ''' part 5) for both the flag check and the row; column 2 shows green.
    ''' </summary>
    Private Sub sldBrightnessValueGreen_ValueChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs) _
            Handles sldBrightnessValueGreen.ValueChanged

        If isValueChange Then
            Return
        End If

        For i As Integer = NUMBEROFPART To NUMBEROFPART * 2 - 1 Step 1
            If arrayLightingTargetPart(i Mod NUMBEROFPART) = 1 Then
                lightGainArray(i) = CInt(sldBrightnessValueGreen.Measurement)

                Dim itemnum As Integer
                Dim subitemnum As Integer
                itemnum = i Mod NUMBEROFPART
                subitemnum = 2
                lstLightSetting.Items(itemnum).SubItems.Item(subitemnum).Text = lightGainArray(i).ToString
            End If

        Next

        UpdatePatternDiagramAll()

        SaveLightGain(strCameraNo)

    End Sub

    Private Sub sldBrightnessValueBlue_ValueChanged(ByVal sender As System.Object, _
                                                   ByVal e As System.EventArgs) _
            Handles sldBrightnessValueBlue.ValueChanged

        If isValueChange Then
            Return
        End If

        ' Blue runs from 2 * NUMBEROFPART (26) to 38, mapping back to part i Mod NUMBEROFPART.
        ' Column 3 shows blue.
        For i As Integer = 2 * NUMBEROFPART To NUMBEROFPART * 3 - 1 Step 1
            If arrayLightingTargetPart(i Mod NUMBEROFPART) = 1 Then
                lightGainArray(i) = CInt(sldBrightnessValueBlue.Measurement)

                Dim itemnum As Integer
                Dim subitemnum As Integer
                itemnum = i Mod NUMBEROFPART
                subitemnum = 3
                lstLightSetting.Items(itemnum).SubItems.Item(subitemnum).Text = lightGainArray(i).ToString
            End If
        Next

        ' Like the other slider handlers, it redraws and saves after each value change.
        UpdatePatternDiagramAll()

        SaveLightGain(strCameraNo)

    End Sub

End Class
