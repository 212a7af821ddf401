' Builds and maintains two ListViews, a distance list and a sampling list, from keyed unit values
' read through UnitDataN. Each list has one row per position: row 0 is the standard position, then
' the parallel positions, then the rotation positions when GetMachineRotation reports rotation.
' Selecting a distance row binds the valDistanceX, valDistanceY and valTheta editors to keys such
' as "paraDistanceX03", and any change in those editors runs UpdateDistance. UpdateDistance
' rewrites row listIndex in both lists, so both lists must share the same row layout. The other
' handlers refresh the schedule label, react to scene and unit selection, and switch six
' coefficient labels between display and numeric editing.
#Region "NormalForm"
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "Global Fields"

#End Region

#Region "Controls"
#End Region

#Region "Sub Method"

    '距離リスト更新
    Private Sub RefreshDistanceList()
        Dim mNum As Integer
        Dim lstNum As Integer
        Dim num As Integer
        Dim machineType As Integer
        Dim moveAxis As Integer
        Dim lst As System.Windows.Forms.ListViewItem
        Dim val As String
        Dim dataIden As String = ""
        Dim dataNo As String = ""
        Dim rotateion As Integer

        ' These -1 and empty values mean nothing was captured yet. They are only read back when
        ' the old row count was non-zero, and by then they have been overwritten.
        Dim intListSelTopIndex As Integer = -1
        Dim intListSelItemIndex As Integer = -1
        Dim strListSelItemText As String = String.Empty

        '一覧の表示位置/選択位置をバックアップ
        lstNum = lstDistanceData.Items.Count            'リストの行数を保持
        ' The scroll and selection state is captured only when the list already had rows, so
        ' TopItem is read only when a row exists.
        If lstNum > 0 Then
            intListSelTopIndex = lstDistanceData.TopItem.Index
            If lstDistanceData.SelectedItems.Count > 0 Then
                intListSelItemIndex = lstDistanceData.SelectedItems(0).Index
                ' The caption of the selected row (column 1) is kept so that the selection is
                ' restored only if the same position label is still at that index after the
                ' rebuild.
                strListSelItemText = lstDistanceData.SelectedItems(0).SubItems(1).Text
            End If
        End If

        '一覧のクリア
        lstDistanceData.Items.Clear()

        ' Rotation 0 means only the standard and parallel rows are listed; any other value also
        ' adds the rotation rows.
        GetMachineRotation(rotateion)

        '指定された変数の値を取得
        If rotateion = 0 Then
            num = UnitDataN("paraDataNum")
        Else
            ' num is the last row index, not the row count. With paraDataNum 3 and rotDataNum 2 it
            ' is 5, giving rows 0 to 5: 0 is standard, 1 to 3 are parallel, 4 and 5 are rotation 1
            ' and 2.
            num = UnitDataN("paraDataNum") + UnitDataN("rotDataNum")
        End If

        '指定された変数の値を取得
        machineType = UnitDataN("machineType")

        '指定された変数の値を取得
        moveAxis = UnitDataN("moveAxis")

        ' The columns are rebuilt on every refresh because the set of data columns depends on the
        ' current machineType and moveAxis.
        lstDistanceData.Columns.Clear()

        'ListView表示設定
        With lstDistanceData
            .View = View.Details
            .Columns.Add(GetText("lstItem1"), 60, HorizontalAlignment.Left)
            .Columns.Add(GetText("lstItem2"), 140, HorizontalAlignment.Center)
            ' This untitled spacer column means the first data column is always at subitem index
            ' 3, and UpdateDistance writes by that index.
            .Columns.Add("", 40, HorizontalAlignment.Right)
            ' For STAGE_XTH, STAGE_THX and STAGE_XORY moving along Y, the X column is left out.
            ' The check below leaves out Y when they move along X, so the single distance column
            ' lands at index 3.
            If Not ((machineType = STAGE_XTH Or machineType = STAGE_THX Or machineType = STAGE_XORY) And moveAxis = MOVEAXIS_Y) Then
                .Columns.Add(GetText("lstItem3"), 120, HorizontalAlignment.Right)
            End If
            If Not ((machineType = STAGE_XTH Or machineType = STAGE_THX Or machineType = STAGE_XORY) And moveAxis = MOVEAXIS_X) Then
                .Columns.Add(GetText("lstItem4"), 120, HorizontalAlignment.Right)
            End If
            ' STAGE_XORY has no theta column. For the other two single-axis types theta therefore
            ' sits at index 4; for every other type X, Y and theta sit at 3, 4 and 5.
            If machineType <> STAGE_XORY Then
                .Columns.Add(GetText("lstItem5"), 120, HorizontalAlignment.Right) '==angle名の変更.Theta 2011.12.27
            End If
            .FullRowSelect = True
        End With
        For mNum = 0 To num
            lst = New ListViewItem
            lstDistanceData.Items.Add(lst)

            ' The item just appended after the Clear is at index mNum, so this sets the number
            ' text of lst itself.
            lstDistanceData.Items(mNum).Text = mNum.ToString() & "."

            ' Each row derives a key prefix and a two-digit number. With paraDataNum 3, row 2
            ' gives "para" and "02", so its key is "paraDistanceX02", and row 5 gives "rot" and
            ' "02". The standard row uses "std" with no number.
            If mNum = 0 Then
                lst.SubItems.Add(GetText("standardPos"))
                dataIden = "std"
                dataNo = ""
            ElseIf 0 < mNum And mNum <= CInt(UnitDataN("paraDataNum")) Then
                lst.SubItems.Add(GetText("paralleldPos") & mNum.ToString("0"))
                dataNo = mNum.ToString("00")
                dataIden = "para"
            ElseIf CInt(UnitDataN("paraDataNum")) < mNum Then
                ' Rotation captions restart at 1 after the last parallel row.
                lst.SubItems.Add(GetText("rotationPos") & (mNum - UnitDataN("paraDataNum")).ToString("0"))
                dataNo = (mNum - CInt(UnitDataN("paraDataNum"))).ToString("00")
                dataIden = "rot"
            End If

            ' This empty cell fills the spacer column so the data cells line up with their
            ' headers.
            lst.SubItems.Add("")

            ' Data rows add cells under exactly the same conditions as the headers above, so the
            ' cell count matches the column count.
            If mNum <> 0 Then
                If Not ((machineType = STAGE_XTH Or machineType = STAGE_THX Or machineType = STAGE_XORY) And moveAxis = MOVEAXIS_Y) Then
                    val = UnitDataN(dataIden & "DistanceX" & dataNo).ToString("0.0000")
                    lst.SubItems.Add(val)
                End If

                If Not ((machineType = STAGE_XTH Or machineType = STAGE_THX Or machineType = STAGE_XORY) And moveAxis = MOVEAXIS_X) Then
                    val = UnitDataN(dataIden & "DistanceY" & dataNo).ToString("0.0000")
                    lst.SubItems.Add(val)
                End If

                If machineType <> STAGE_XORY Then
                    ' Only rotation rows read a Theta key; parallel rows show a fixed zero in the
                    ' theta column.
                    If CInt(UnitDataN("paraDataNum")) < mNum Then
                        val = UnitDataN(dataIden & "Theta" & dataNo).ToString("0.0000")
                        lst.SubItems.Add(val)
                    Else
                        lst.SubItems.Add("0.0000")
                    End If
                End If
            Else
                'データを取得
                lst.SubItems.Add("0.0000")
                ' Row 0 never reads stored data. After the first zero cell it gets one more for
                ' XTH and THX, two more for the other types apart from XORY, and none for XORY.
                If machineType = STAGE_XTH Or machineType = STAGE_THX Then
                    lst.SubItems.Add("0.0000")
                ElseIf machineType <> STAGE_XORY Then
                    lst.SubItems.Add("0.0000")
                    lst.SubItems.Add("0.0000")
                End If
            End If

        Next

        ' ListViewの先頭の項目にフォーカスを設定する
        lstDistanceData.Items(0).Focused = True

        'リストのカレントを保持
        listIndex = 0

        'Select行番号を更新
        lblLineNo.Text = "0."

        ' All three editors are cleared and unbound until a row is selected, because listIndex has
        ' just been reset to 0, the standard row.
        valDistanceX.Enabled = False
        valDistanceX.DataIdent = ""
        valDistanceX.Value = 0

        valDistanceY.Enabled = False
        valDistanceY.DataIdent = ""
        valDistanceY.Value = 0

        valTheta.Enabled = False
        valTheta.DataIdent = ""
        valTheta.Value = 0

        If machineType = STAGE_XTH Or machineType = STAGE_THX Or machineType = STAGE_XORY Then
            If moveAxis = MOVEAXIS_X Then
                valDistanceY.Enabled = False
            ElseIf moveAxis = MOVEAXIS_Y Then
                valDistanceX.Enabled = False
            End If
        End If

        If lstDistanceData.Items.Count > 0 Then
            ' Scroll position and selection are restored only when the row count is unchanged.
            ' When positions were added or removed, the view stays on row 0.
            If lstNum = lstDistanceData.Items.Count Then
                'データ削除／追加がないのに再描画したとき

                '「遷移時にリストの再描画」タブの選択位置を再現
                If tcNormal.SelectedIndex = 2 Then
                    ' When tab 2 is shown, the row 21 below the old top row is made visible to
                    ' bring the view back down that far. If fewer rows remain, the old top row
                    ' itself is used. For example, old top 10 with 40 rows ensures row 31.
                    If lstNum - 1 >= intListSelTopIndex + 21 Then
                        lstDistanceData.Items(intListSelTopIndex + 21).EnsureVisible()
                    Else
                        lstDistanceData.Items(intListSelTopIndex).EnsureVisible()
                    End If
                End If

                '「サンプリングデータ表示一覧」と「距離データ表示一覧」の選択位置を再現
                If intListSelItemIndex >= 0 Then
                    ' The restore happens only if the caption at the old index still matches, so a
                    ' shifted row is not reselected by mistake.
                    If lstDistanceData.Items(intListSelItemIndex).SubItems(1).Text = strListSelItemText Then
                        lstDistanceData.Items(intListSelItemIndex).Selected = True
                        lstDistanceData.Items(intListSelItemIndex).Focused = True
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Rewrites the cells of row listIndex in both lists from the stored values, using the same key
    ''' rule as the refresh methods. listIndex must therefore be a valid row in both lists.
    ''' </summary>
    Private Sub UpdateDistance()
        Dim machineType As Integer
        Dim moveAxis As Integer
        Dim val As String
        Dim dataIden As String = ""
        Dim dataNo As String = ""

        If listIndex = 0 Then
            dataIden = "std"
            dataNo = ""
        ElseIf 0 < listIndex And listIndex <= CInt(UnitDataN("paraDataNum")) Then
            dataIden = "para"
            dataNo = listIndex.ToString("00")
        ElseIf CInt(UnitDataN("paraDataNum")) < listIndex Then
            dataIden = "rot"
            dataNo = (listIndex - CInt(UnitDataN("paraDataNum"))).ToString("00")
        End If

        '指定された変数の値を取得
        machineType = UnitDataN("machineType")
        moveAxis = UnitDataN("moveAxis")

        '２つの方向に動作するタイプ(標準位置は除く)の場合
        If machineType = STAGE_XTH Or machineType = STAGE_THX Or machineType = STAGE_XORY Then

            ' For single-axis types the distance list's only distance column is index 3. The
            ' sampling list always keeps X at 3 and Y at 4, so the two lists use different target
            ' indices here.
            If moveAxis = MOVEAXIS_X Then

                '一覧のアイテムを更新
                val = UnitDataN(dataIden & "DistanceX" & dataNo).ToString("0.0000")
                lstDistanceData.Items(listIndex).SubItems(3).Text = val
                lstSamplingData.Items(listIndex).SubItems(3).Text = val
            ElseIf moveAxis = MOVEAXIS_Y Then

                '一覧のアイテムを更新
                val = UnitDataN(dataIden & "DistanceY" & dataNo).ToString("0.0000")
                lstDistanceData.Items(listIndex).SubItems(3).Text = val
                lstSamplingData.Items(listIndex).SubItems(4).Text = val

            End If
            ' XORY has no theta column in the distance list, so only the sampling list's theta
            ' cell is reset to zero.
            If machineType = STAGE_XORY Then
                lstSamplingData.Items(listIndex).SubItems(5).Text = "0.0000"
            Else
                '一覧のアイテムを更新
                val = UnitDataN(dataIden & "Theta" & dataNo).ToString("0.0000")
                lstDistanceData.Items(listIndex).SubItems(4).Text = val
                lstSamplingData.Items(listIndex).SubItems(5).Text = val

            End If
        Else

            '一覧のアイテムを更新
            val = UnitDataN(dataIden & "DistanceX" & dataNo).ToString("0.0000")
            ' For the other machine types both lists hold X, Y and theta at indices 3, 4 and 5.
            lstDistanceData.Items(listIndex).SubItems(3).Text = val
            lstSamplingData.Items(listIndex).SubItems(3).Text = val

            '一覧のアイテムを更新
            val = UnitDataN(dataIden & "DistanceY" & dataNo).ToString("0.0000")
            lstDistanceData.Items(listIndex).SubItems(4).Text = val
            lstSamplingData.Items(listIndex).SubItems(4).Text = val

            '一覧のアイテムを更新
            val = UnitDataN(dataIden & "Theta" & dataNo).ToString("0.0000")
            lstDistanceData.Items(listIndex).SubItems(5).Text = val
            lstSamplingData.Items(listIndex).SubItems(5).Text = val

        End If


    End Sub

    ''' <summary>
    ''' Returns through the ByRef argument: 0 for machineType 0 or STAGE_XORY, otherwise 1. A unit
    ''' that is neither StageData nor RobotData gets machineType -1 and therefore rotation 1.
    ''' </summary>
    Private Sub GetMachineRotation(ByRef rotation As Integer)

        Dim machineType As Integer
        Dim unitItemIdent As String
        Dim scNo As Integer

        scNo = UnitDataN("sceneNo")

        ' A sceneNo of -1 looks up the unit item with no scene; otherwise the scene number is
        ' passed as well.
        If scNo = -1 Then
            unitItemIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(UnitDataN("unitNo"))
        Else
            unitItemIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(scNo, UnitDataN("unitNo"))
        End If

        'StageDataUnit/RobotDataUnitの場合
        If unitItemIdent = STAGEDATA_NAME Or unitItemIdent = ROBOTDATA_NAME Then
            machineType = UnitDataN("machineType")
        Else
            machineType = -1
        End If

        If machineType = 0 Or machineType = STAGE_XORY Then
            rotation = 0
        Else
            rotation = 1
        End If

    End Sub

    ''' <summary>
    ''' Sets the next-step text from the stored calibration step kind and number; a step kind not
    ''' tested here leaves the label text unchanged. A standard step with a non-zero calibrationKind
    ''' already points at parallel position 1.
    ''' </summary>
    Private Sub DisplaySchedule()
        Dim calibStepKind As Integer
        Dim calibStepNum As Integer
        Dim calibKind As Integer
        Dim mode As Integer
        calibStepKind = UnitDataN("calibStepKind")
        calibStepNum = UnitDataN("calibStepNo")
        mode = UnitDataN("calibrationType")
        calibKind = UnitDataN("calibrationKind")

        If calibStepKind = STEP_KIND.STEP_STANDARD Then
            If calibKind = 0 Then
                lblScheduleDisplay.Text = GetText("displaySchedule") & GetText("nextStdPosition")
            Else
                lblScheduleDisplay.Text = GetText("displaySchedule") & GetText("nextParaPosition") _
                     & "1"
            End If
        ElseIf calibStepKind = STEP_KIND.STEP_PARALELL Then
            lblScheduleDisplay.Text = GetText("displaySchedule") & GetText("nextParaPosition") _
                & calibStepNum.ToString()
        ElseIf calibStepKind = STEP_KIND.STEP_ROTATION Then
            lblScheduleDisplay.Text = GetText("displaySchedule") & GetText("nextRotPosition") _
                & calibStepNum.ToString()
        ElseIf calibStepKind = STEP_KIND.STEP_FINISH Or calibStepKind = STEP_KIND.STEP_ERROR Then
            lblScheduleDisplay.Text = GetText("displaySchedule") & GetText("nextCalculationEnd")
        End If
        ' calibrationType 1 shows the step-counter clear button and the schedule label and uses
        ' the taller group height, the same state rdoNormalMode_CheckedChanged sets when normal
        ' mode is unchecked.
        If mode = 1 Then
            btnStepCounterClear.Visible = True
            lblScheduleDisplay.Visible = True
            grpSamplingData.Height = DISP_HEIGHT
        Else
            btnStepCounterClear.Visible = False
            lblScheduleDisplay.Visible = False
            grpSamplingData.Height = NO_DISP_HEIGHT
        End If

    End Sub

    ''' <summary>
    ''' Uses the same row layout as RefreshDistanceList but a fixed set of nine columns whatever the
    ''' machine type: number, caption, spacer, X, Y, theta, spacer, camera X and camera Y. This lets
    ''' UpdateDistance write X, Y and theta at 3, 4 and 5 for every type.
    ''' </summary>
    Private Sub RefreshSamplingList()
        Dim mNum As Integer
        Dim lstNum As Integer
        Dim num As Integer
        Dim machineType As Integer
        Dim moveAxis As Integer
        Dim lst As System.Windows.Forms.ListViewItem
        Dim val As String
        Dim dataIden As String = ""
        Dim dataNo As String = ""
        Dim rotateion As Integer

        Dim intListSelTopIndex As Integer = -1
        Dim intListSelItemIndex As Integer = -1
        Dim strListSelItemText As String = String.Empty

        '一覧の表示位置/選択位置をバックアップ
        lstNum = lstSamplingData.Items.Count            'リストの行数を保持
        If lstNum > 0 Then
            intListSelTopIndex = lstSamplingData.TopItem.Index
            If lstSamplingData.SelectedItems.Count > 0 Then
                intListSelItemIndex = lstSamplingData.SelectedItems(0).Index
                strListSelItemText = lstSamplingData.SelectedItems(0).SubItems(1).Text
            End If
        End If

        '一覧のクリア
        lstSamplingData.Items.Clear()

        GetMachineRotation(rotateion)

        '指定された変数の値を取得
        If rotateion = 0 Then
            num = UnitDataN("paraDataNum")
        Else
            num = UnitDataN("paraDataNum") + UnitDataN("rotDataNum")
        End If

        '指定された変数の値を取得
        machineType = UnitDataN("machineType")

        '指定された変数の値を取得
        moveAxis = UnitDataN("moveAxis")

        lstSamplingData.Columns.Clear()

        'ListView表示設定
        With lstSamplingData
            .View = View.Details
            .Columns.Add(GetText("lstItem1"), 60, HorizontalAlignment.Left)
            .Columns.Add(GetText("lstItem2"), 140, HorizontalAlignment.Center)
            .Columns.Add("", 40, HorizontalAlignment.Right)

            .Columns.Add(GetText("lstItem3"), 120, HorizontalAlignment.Right)
            .Columns.Add(GetText("lstItem4"), 120, HorizontalAlignment.Right)
            .Columns.Add(GetText("lstItem5"), 120, HorizontalAlignment.Right) '==angle名の変更.Theta 2011.12.27

            .Columns.Add("", 40, HorizontalAlignment.Right)
            .Columns.Add(GetText("lstItem6"), 120, HorizontalAlignment.Right)
            .Columns.Add(GetText("lstItem7"), 120, HorizontalAlignment.Right)
            .FullRowSelect = True
        End With


        For mNum = 0 To num
            lst = New ListViewItem
            lstSamplingData.Items.Add(lst)

            lstSamplingData.Items(mNum).Text = mNum.ToString() & "."

            If mNum = 0 Then
                lst.SubItems.Add(GetText("standardPos"))
                dataIden = "std"
                dataNo = ""
            ElseIf 0 < mNum And mNum <= CInt(UnitDataN("paraDataNum")) Then
                lst.SubItems.Add(GetText("paralleldPos") & mNum.ToString("0"))
                dataNo = mNum.ToString("00")
                dataIden = "para"
            ElseIf CInt(UnitDataN("paraDataNum")) < mNum Then
                lst.SubItems.Add(GetText("rotationPos") & (mNum - UnitDataN("paraDataNum")).ToString("0"))
                dataNo = (mNum - CInt(UnitDataN("paraDataNum"))).ToString("00")
                dataIden = "rot"
            End If

            lst.SubItems.Add("")

            If mNum <> 0 Then
                ' An axis that does not move is shown as zero instead of having its column
                ' removed, so the column indices stay fixed.
                If (machineType = STAGE_XTH Or machineType = STAGE_THX Or machineType = STAGE_XORY) And moveAxis = MOVEAXIS_Y Then
                    lst.SubItems.Add("0.0000")
                Else
                    'データを取得
                    val = UnitDataN(dataIden & "DistanceX" & dataNo).ToString("0.0000")
                    'リストに追加
                    lst.SubItems.Add(val)
                End If
                If (machineType = STAGE_XTH Or machineType = STAGE_THX Or machineType = STAGE_XORY) And moveAxis = MOVEAXIS_X Then
                    lst.SubItems.Add("0.0000")
                Else
                    'データを取得
                    val = UnitDataN(dataIden & "DistanceY" & dataNo).ToString("0.0000")
                    'リストに追加
                    lst.SubItems.Add(val)
                End If

                'データを取得
                If CInt(UnitDataN("paraDataNum")) < mNum Then
                    val = UnitDataN(dataIden & "Theta" & dataNo).ToString("0.0000")
                    'リストに追加
                    lst.SubItems.Add(val)
                Else
                    lst.SubItems.Add("0.0000")
                End If
            Else
                ' The standard row shows zero for X, Y and theta; only its camera cells below are
                ' read from stored data.
                lst.SubItems.Add("0.0000")
                lst.SubItems.Add("0.0000")
                lst.SubItems.Add("0.0000")
            End If
            lst.SubItems.Add("")
            ' Camera keys number the rows from 0 within each group. With paraDataNum 3, row 1
            ' gives "00" and row 5 gives "01", still using the prefix set above in this iteration.
            If mNum = 0 Then
                dataNo = ""
            ElseIf 0 < mNum And mNum <= CInt(UnitDataN("paraDataNum")) Then
                dataNo = (mNum - 1).ToString("00")
            ElseIf CInt(UnitDataN("paraDataNum")) < mNum Then
                dataNo = (mNum - CInt(UnitDataN("paraDataNum")) - 1).ToString("00")
            End If
            ' valDataNo, converted to an integer, selects the data set through the "_" suffix. For
            ' example, row 1 with valDataNo 2 reads "paraCameraX00_2".
            val = UnitDataN(dataIden & "CameraX" & dataNo & "_" & CInt(valDataNo.Value).ToString()).ToString("0.0000")
            lst.SubItems.Add(val)
            val = UnitDataN(dataIden & "CameraY" & dataNo & "_" & CInt(valDataNo.Value).ToString()).ToString("0.0000")
            lst.SubItems.Add(val)


        Next

        If lstSamplingData.Items.Count > 0 Then
            ' The restore follows the distance list's rule, but uses tab 3 and an offset of 7
            ' rows.
            If lstNum = lstSamplingData.Items.Count Then
                'データ削除／追加がないのに再描画したとき

                '「遷移時にリストの再描画」タブの選択位置を再現
                If tcNormal.SelectedIndex = 3 Then
                    If lstNum - 1 >= intListSelTopIndex + 7 Then
                        lstSamplingData.Items(intListSelTopIndex + 7).EnsureVisible()
                    Else
                        lstSamplingData.Items(intListSelTopIndex).EnsureVisible()
                    End If
                End If

                '「サンプリングデータ表示一覧」と「距離データ表示一覧」の選択位置を再現
                If intListSelItemIndex >= 0 Then
                    If lstSamplingData.Items(intListSelItemIndex).SubItems(1).Text = strListSelItemText Then
                        lstSamplingData.Items(intListSelItemIndex).Selected = True
                        lstSamplingData.Items(intListSelItemIndex).Focused = True
                    End If
                End If
            End If
        End If

    End Sub
#End Region


    ''' <summary>
    ''' Returns the text for "no" when sliderType is 0 and the text for "yes" when it is 1; any
    ''' other value returns an empty string.
    ''' </summary>
    Private Function getSliderVal(ByVal sliderType As Integer) As String
        Dim sliderVal As String = ""
        Select Case sliderType
            Case 0
                '「設定なし」を表示
                sliderVal = GetText("lblSliderNo")
            Case 1
                '「設定あり」を表示
                sliderVal = GetText("lblSliderYes")
        End Select

        Return sliderVal
    End Function
#Region "Event Handles"
    ''' <summary>
    ''' The count editors can remove the selected row, so listIndex is reset first. Both lists are
    ''' then rebuilt together so their rows stay aligned for UpdateDistance.
    ''' </summary>
    Private Sub valParaNum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valParaNum.ValueChanged, valRotNum.ValueChanged

        'リストのカレントを初期化
        listIndex = 0

        'リストの再表示
        RefreshDistanceList()

        RefreshSamplingList()

    End Sub

    ''' <summary>
    ''' listIndex changes only when a focused item exists and at most one row is selected; otherwise
    ''' the previous index is kept and the editors are rebound to it.
    ''' </summary>
    Private Sub lstDistanceData_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDistanceData.SelectedIndexChanged
        Dim machineType As Integer
        Dim dataIden As String = ""
        Dim dataNo As String = ""

        'アイテムがない場合
        If lstDistanceData.Items.Count = 0 Then
            Exit Sub
        End If

        '選択されたアイテムの番号を保持
        If lstDistanceData.FocusedItem Is Nothing = False AndAlso
            lstDistanceData.SelectedIndices.Count < 2 Then
            listIndex = lstDistanceData.FocusedItem.Index
        End If

        If listIndex = 0 Then
            dataIden = "std"
            dataNo = ""
        ElseIf 0 < listIndex And listIndex <= CInt(UnitDataN("paraDataNum")) Then
            dataIden = "para"
            dataNo = listIndex.ToString("00")
        ElseIf CInt(UnitDataN("paraDataNum")) < listIndex Then
            dataIden = "rot"
            dataNo = (listIndex - CInt(UnitDataN("paraDataNum"))).ToString("00")
        End If

        'Select行番号を更新
        lblLineNo.Text = lstDistanceData.Items(listIndex).Text


        '指定された変数の値を取得
        machineType = UnitDataN("machineType")
        If listIndex <> 0 Then

            '２つの方向に動作するタイプ(標準位置は除く)の場合
            If machineType = STAGE_XTH Or machineType = STAGE_THX Or machineType = STAGE_XORY Then
                '指定された変数の値を取得
                If (CInt(UnitDataN("moveAxis")) = MOVEAXIS_X) Then
                    valDistanceX.Enabled = True
                    valDistanceX.DataIdent = dataIden & "DistanceX" & dataNo
                    valDistanceX.Value = UnitDataN(dataIden & "DistanceX" & dataNo)
                    valDistanceY.Enabled = False
                    valDistanceY.DataIdent = ""
                    valDistanceY.Value = 0

                Else
                    valDistanceX.Enabled = False
                    valDistanceX.DataIdent = ""
                    valDistanceX.Value = 0
                    valDistanceY.Enabled = True
                    valDistanceY.DataIdent = dataIden & "DistanceY" & dataNo
                    valDistanceY.Value = UnitDataN(dataIden & "DistanceY" & dataNo)
                End If


                ' Rotation rows make only theta editable. The distance editors are disabled but
                ' keep the key and value already assigned.
                If UnitDataN("paraDataNum") < listIndex Then
                    valDistanceX.Enabled = False
                    valDistanceY.Enabled = False
                    valTheta.Enabled = True
                    valTheta.DataIdent = dataIden & "Theta" & dataNo
                    valTheta.Value = UnitDataN(dataIden & "Theta" & dataNo)
                Else
                    valTheta.Enabled = False
                    valTheta.DataIdent = ""
                    valTheta.Value = 0

                End If
            Else
                valDistanceX.Enabled = True
                valDistanceX.DataIdent = dataIden & "DistanceX" & dataNo
                valDistanceX.Value = UnitDataN(dataIden & "DistanceX" & dataNo)
                valDistanceY.Enabled = True
                valDistanceY.DataIdent = dataIden & "DistanceY" & dataNo
                valDistanceY.Value = UnitDataN(dataIden & "DistanceY" & dataNo)

                If UnitDataN("paraDataNum") < listIndex Then
                    valTheta.Enabled = True
                    valDistanceX.Enabled = False
                    valDistanceY.Enabled = False
                    valTheta.DataIdent = dataIden & "Theta" & dataNo
                    valTheta.Value = UnitDataN(dataIden & "Theta" & dataNo)
                Else
                    valTheta.Enabled = False
                    valDistanceX.Enabled = True
                    valDistanceY.Enabled = True
                    valTheta.DataIdent = ""
                    valTheta.Value = 0
                End If
            End If

        Else
            ' The standard row has no editable values, so all three editors are unbound and set to
            ' zero.
            valDistanceX.Enabled = False
            valDistanceX.DataIdent = ""
            valDistanceX.Value = 0
            valDistanceY.Enabled = False
            valDistanceY.DataIdent = ""
            valDistanceY.Value = 0
            valTheta.Enabled = False
            valTheta.DataIdent = ""
            valTheta.Value = 0


        End If
    End Sub

    ''' <summary>
    ''' A change in any of the three editors refreshes the current row in both lists.
    ''' </summary>
    Private Sub valDistanceXYT_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valDistanceX.ValueChanged, valDistanceY.ValueChanged, valTheta.ValueChanged
        '距離データを更新する
        UpdateDistance()
    End Sub

    ''' <summary>
    ''' The combo's first entry maps to sceneNo -1, the no-scene case in GetMachineRotation. While
    ''' _updateFlag is 1, selection changes are ignored.
    ''' </summary>
    Private Sub cmbSceneNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSceneNo.SelectedIndexChanged
        If Me._updateFlag = 1 Then
            Return
        End If

        'シーン番号を更新
        UnitDataN("sceneNo") = cmbSceneNo.SelectedIndex - 1

        'ユニット番号リストの変更
        RefreshUnitList()

    End Sub

    ''' <summary>
    ''' The calls run in this order: reference unit, data display, sampling setting, then the
    ''' sampling list, which reads the data set just loaded.
    ''' </summary>
    Private Sub cmbUnitNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnitNo.SelectedIndexChanged
        If Me._updateFlag = 1 Then
            Return
        End If

        '基準ユニット番号を更新
        SetRefUnitNo()

        'データを再表示する
        RefreshData()

        'サンプリングデータ設定に反映
        RefreshSamplingSetting()

        RefreshSamplingList()

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        Dim result As DialogResult    'ダイアログボックスの戻り値格納用

        ' The button text doubles as the mode state. Entering edit mode needs a Yes in the warning
        ' dialog; a No leaves text and visibility untouched.
        If btnEdit.Text = GetText("btnEditEnable") Then
            result = FZ_CustomControl.MessageDialog.Show( _
             GetText("Message1") _
            & vbCrLf _
            & GetText("Message2") _
            & vbCrLf _
            & vbCrLf _
            & GetText("Message3"),
            GetText("MsgboxTitleWarning"), MessageBoxButtons.YesNo)

            'ダイアログボックスのYes・Noを取得
            If result = DialogResult.No Then
                Exit Sub
            End If

            '文字列をセットする
            btnEdit.Text = GetText("btnEditDisable")
        Else

            '文字列をセットする
            btnEdit.Text = GetText("btnEditEnable")
            ' Leaving edit mode copies the six numeric values into their labels with six decimals
            ' before the labels are shown again.
            lblDataA.Text = numA.Value.ToString("0.000000")
            lblDataB.Text = numB.Value.ToString("0.000000")
            lblDataC.Text = numC.Value.ToString("0.000000")
            lblDataD.Text = numD.Value.ToString("0.000000")
            lblDataE.Text = numE.Value.ToString("0.000000")
            lblDataF.Text = numF.Value.ToString("0.000000")

        End If

        ' Each label and numeric box pair swaps visibility, which assumes exactly one control of
        ' each pair is visible beforehand.
        lblDataA.Visible = Not lblDataA.Visible
        lblDataB.Visible = Not lblDataB.Visible
        lblDataC.Visible = Not lblDataC.Visible
        lblDataD.Visible = Not lblDataD.Visible
        lblDataE.Visible = Not lblDataE.Visible
        lblDataF.Visible = Not lblDataF.Visible
        numA.Visible = Not numA.Visible
        numB.Visible = Not numB.Visible
        numC.Visible = Not numC.Visible
        numD.Visible = Not numD.Visible
        numE.Visible = Not numE.Visible
        numF.Visible = Not numF.Visible
    End Sub

    ''' <summary>
    ''' Any coefficient change reloads the derived result labels from keys suffixed with the current
    ''' valDataNo, such as "scaleX_1", and then calls checkCalibrationData.
    ''' </summary>
    Private Sub numA_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numA.ValueChanged, numB.ValueChanged,
                numC.ValueChanged, numD.ValueChanged, numE.ValueChanged, numF.ValueChanged
        Dim strDataNo As String

        strDataNo = valDataNo.Value.ToString("0")
        lblDataScaleX.Text = UnitDataN("scaleX_" & strDataNo).ToString("0.000000")
        lblDataScaleY.Text = UnitDataN("scaleY_" & strDataNo).ToString("0.000000")
        lblDataCenterX.Text = UnitDataN("centerX_" & strDataNo).ToString("0.000000")
        lblDataCenterY.Text = UnitDataN("centerY_" & strDataNo).ToString("0.000000")
        lblDataAngleX.Text = UnitDataN("angleX_" & strDataNo).ToString("0.000000")
        lblDataAngleY.Text = UnitDataN("angleY_" & strDataNo).ToString("0.000000")
        lblDataAngleXY.Text = UnitDataN("angleXY_" & strDataNo).ToString("0.000000")

        checkCalibrationData()

    End Sub

    Private Sub rdoNormalMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoNormalMode.CheckedChanged

        '通常モードがチェックOFFの場合
        If rdoNormalMode.Checked = False Then
            btnStepCounterClear.Visible = True
            lblScheduleDisplay.Visible = True
            grpSamplingData.Height = DISP_HEIGHT

        Else
            btnStepCounterClear.Visible = False
            lblScheduleDisplay.Visible = False
            grpSamplingData.Height = NO_DISP_HEIGHT
        End If

    End Sub
#End Region

End Class
#End Region
