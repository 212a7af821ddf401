' Edits a table of parameter rows kept in the UnitDataN and UnitDataS tables, where row i's target
' unit, target data number and setup string sit under keys that end in i as two digits. valSetNum
' sets how many rows lstParam shows. Selecting a row loads its values into the unit combo, the
' unit data list, the data number box and the setup field. Each edit made there is written
' straight back to the tables and to that row's cell, addressed by lstParamSelectIndex. The
' _isEvent flag is cleared while code pushes values into these controls, so the handlers that
' check it don't write them back.
Imports ProcItemForm
Imports FZ_CustomControl
Imports UnitDataControl


Public Class NormalForm

    ' A unit's disable setting as DisableUnit.GetDisableUnit returns it.
    Private Enum DISABLE_STAT
        ''' <summary>
        ''' Only this value counts as enabled; any other value puts "*" in front of the unit label,
        ''' as in "*3.Title" instead of "3.Title".
        ''' </summary>
        DISABLE_OFF = 0
    End Enum

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加してください

    End Sub

    'HELPファイル指定
    Private Const HELPFILE As String = "msp_set.html"

    'イベント処理有効フラグ
    Private _isEvent As Boolean = True
    'パラメタリスト現在の選択Index
    Private lstParamSelectIndex As Integer = 0

#Region "フォーム系コントロール イベント"

    ''' <summary>
    ''' フォームロード時イベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '画面初期化処理
        Call InitControl()

        'データロード処理
        Call DataLoad()

        'タブスイッチボタン初期化
        tsbNormal.TabControl = tcNormal

        'ユニットデータリストに親の背景色を設定
        UnitDataListView1.BackColor = UnitDataListView1.Parent.BackColor
        ' lstParamSelectIndex is the row selected during DataLoad, so the data list shows that
        ' row's unit; for row 0 the key is "targetUnitNo00".
        UnitDataListView1.UnitIdent = GetUnitItemIdent(UnitDataN("targetUnitNo" & lstParamSelectIndex.ToString("00")))

        ' Moves the data list's selection to the data number stored for that row.
        Call RefreshSelectedData()

    End Sub

    ''' <summary>
    ''' ＯＫボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The change handlers have already written each edit to the tables while the dialog was
        ' open.
        Call DataSave()
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' キャンセルボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Values that the change handlers wrote to the tables before Cancel stay as written.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' タブコントロール変更イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        ' SelectedIndex is -1 when no tab is selected, so nothing is moved then.
        Dim tNo As Integer = tcNormal.SelectedIndex
        If tNo >= 0 Then
            ' Controls.Add reparents a control and takes it off its previous tab, so one OK/Cancel
            ' pair follows whichever tab is shown.
            tcNormal.TabPages(tNo).Controls.Add(btnOK)
            tcNormal.TabPages(tNo).Controls.Add(btnCancel)
        End If
    End Sub


#End Region

#Region " 画面独自定義関数 "

    ''' -----------------------------------------------------------------------
    '''    関数名 : InitControl
    '''    機能   : コントロール初期化
    ''' -----------------------------------------------------------------------
    Private Sub InitControl()

        '文字の外部化
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")

        tabMenu1.Text = GetText("PramSet")

        grpDataSet.TitleText = GetText("Setting")
        lblSetData.Text = GetText("SetData")
        lblDataNo.Text = GetText("TargetNo")
        lblUnit.Text = GetText("TargetUnit")

        calcboxSetData.Caption = GetText("SetData")

        'ユニットデータ一覧初期化
        With lstParam
            .View = View.Details
            ' The handlers address cells by SubItems(1) to (3), so this column order must match
            ' the order RefreshListParam adds them.
            .Columns.Add(GetText("CmNo"), 35, HorizontalAlignment.Center)
            .Columns.Add(GetText("CmUnit"), 120, HorizontalAlignment.Left)
            .Columns.Add(GetText("CmData"), 90, HorizontalAlignment.Center)
            .Columns.Add(GetText("CmSetData"), 90, HorizontalAlignment.Center)
            .FullRowSelect = True
        End With


        'コンボの初期化
        cmbUnit.DropDownStyle = ComboBoxStyle.DropDownList

    End Sub

    ''' -----------------------------------------------------------------------
    '''    関数名 : DataLoad
    '''    機能   : データロード処理
    ''' -----------------------------------------------------------------------
    Private Sub DataLoad()
        '設定数の設定
        valSetNum.Value = UnitDataN("setNum")

        'リスト描画
        Call RefreshListParam()

        ' Cleared here and set again at 161; cmbUnit_SelectedIndexChanged and
        ' UnitDataListView1_SelectedIndexChanged act only while it is True.
        _isEvent = False

        '設定データ
        calcboxSetData.CalculateStr = UnitDataS("setupData00")

        '対象データNo
        numDataNo.Value = CInt(UnitDataN("targetDataNo00"))

        Dim unitNo As Integer
        Dim index As Integer
        'ユニット
        unitNo = UnitDataN("targetUnitNo00")
        ' Fills the combo and selects the row's unit, or index 0 if that unit number has no title.
        index = SetCmbUnitList(unitNo)

        _isEvent = True

        UnitDataListView1.UnitIdent = GetUnitItemIdent(UnitDataN("targetUnitNo00"))
        ' Selecting row 0 raises lstParam_SelectedIndexChanged, which loads row 0 into the
        ' editors; Items(0) exists only when setNum is at least 1.
        lstParam.Items(0).Focused = True
        lstParam.Items(0).Selected = True

    End Sub

    ''' <summary>
    ''' データ更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataSave()

    End Sub

    ''' -----------------------------------------------------------------------
    '''    関数名 : cmbUnit_SelectedIndexChanged
    '''    機能   : 対象ユニットコンボの選択処理
    ''' -----------------------------------------------------------------------
    '''    引数
    '''      In  : sender対象オブジェクト,e引数
    '''      Out : なし
    ''' -----------------------------------------------------------------------
    Private Sub cmbUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUnit.SelectedIndexChanged
        Dim tName As String
        Dim tNo As Integer
        Dim unitNo As Integer
        If _isEvent Then
            ' The combo index is the unit number because SetCmbUnitList adds units in order from 0
            ' with no gaps.
            unitNo = cmbUnit.SelectedIndex

            UnitDataN("targetUnitNo" & lstParamSelectIndex.ToString("00")) = unitNo

            ' The data number is saved before the unit switch and restored after it, so the row
            ' keeps its data number, and _isEvent stays False in between so the list's selection
            ' handler leaves numDataNo alone.
            tNo = numDataNo.Value

            _isEvent = False
            tName = GetUnitTitle(unitNo)
            UnitDataListView1.UnitIdent = GetUnitItemIdent(unitNo)
            _isEvent = True

            numDataNo.Value = tNo
            ' Same label format as RefreshListParam and SetCmbUnitList: unit 2 titled "Title"
            ' gives "2.Title", or "*2.Title" when disabled; a unit with no title leaves the cell
            ' empty.
            If tName.Length <> 0 Then
                If DisableUnit.GetDisableUnit(unitNo) = DISABLE_STAT.DISABLE_OFF Then
                    lstParam.Items(lstParamSelectIndex).SubItems(1).Text = unitNo.ToString & "." & tName
                Else
                    lstParam.Items(lstParamSelectIndex).SubItems(1).Text = "*" & unitNo.ToString & "." & tName
                End If
            Else
                lstParam.Items(lstParamSelectIndex).SubItems(1).Text = tName
            End If

            lstParam.Focus()

            ' Moves the data list's selection back to the data number stored for the current row
            ' after the unit's list was swapped in.
            Call RefreshSelectedData()

        End If
    End Sub

    ''' -----------------------------------------------------------------------
    '''    関数名 : UnitDataListView1_SelectedIndexChanged
    '''    機能   : ユニットデータ一覧の選択イベント処理
    ''' -----------------------------------------------------------------------
    '''    引数
    '''      In  : sender対象オブジェクト,e引数
    '''      Out : なし
    ''' -----------------------------------------------------------------------
    Private Sub UnitDataListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnitDataListView1.SelectedIndexChanged
        ' User picks copy the chosen data number into numDataNo, whose handler stores it;
        ' selection changes made by code while the flag is False are ignored.
        If _isEvent Then
            _isEvent = False
            numDataNo.Value = UnitDataListView1.SelectedUnitDataNo
            _isEvent = True
        End If
    End Sub

    ''' <summary>
    ''' 対象データNo変更イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub numDataNo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numDataNo.ValueChanged

        ' Cleared so that setting the list's selection below doesn't feed back into numDataNo
        ' through UnitDataListView1_SelectedIndexChanged.
        _isEvent = False

        'データ一覧の選択データSET
        UnitDataListView1.SelectedUnitDataNo = numDataNo.Value

        'データセット
        UnitDataN("targetDataNo" & lstParamSelectIndex.ToString("00")) = numDataNo.Value

        _isEvent = True

        'リスト設定
        lstParam.Items(lstParamSelectIndex).SubItems(2).Text = numDataNo.Value

    End Sub

    ''' <summary>
    ''' 選択行のデータ一覧内容を反映
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshSelectedData()
        _isEvent = False

        'データ一覧の選択データSET
        UnitDataListView1.SelectedUnitDataNo = UnitDataN("targetDataNo" & lstParamSelectIndex.ToString("00"))

        _isEvent = True
    End Sub

    ''' <summary>
    ''' ユニットリストコンボデータセット処理
    ''' </summary>
    ''' <param name="unit">選択ユニットNo</param>
    ''' <returns>0:データあり -1:データなし</returns>
    ''' <remarks></remarks>
    Public Function SetCmbUnitList(ByVal unit As Integer) As Integer
        ' unitNo ends as the count of titled units and is then used as the upper bound for the
        ' requested unit.
        Dim unitNo As Integer = 0
        Dim tTitle As String
        Dim flg As Boolean
        With cmbUnit
            .Items.Clear()

            .BeginUpdate()

            flg = True
            ' Probes units 0, 1, 2 and so on until GetUnitTitle returns an empty string; titles
            ' for units 0 to 2 give items "0.A", "1.B" and "2.C" and leave unitNo at 3.
            While flg
                'ユニットタイトルの取得
                tTitle = GetUnitTitle(unitNo)

                'タイトルが存在する場合
                If tTitle.Length <> 0 Then

                    '接続がOFFの状態を表示する
                    If DisableUnit.GetDisableUnit(unitNo) = DISABLE_STAT.DISABLE_OFF Then
                        .Items.Add(unitNo.ToString() & "." & tTitle)
                    Else
                        .Items.Add("*" & unitNo.ToString() & "." & tTitle)
                    End If
                    unitNo += 1
                Else
                    ' When unit 0 has no title, one empty item is added so the combo still has an
                    ' index 0 to select.
                    If unitNo = 0 Then
                        .Items.Add(tTitle)
                    End If
                    flg = False
                End If
            End While

            .EndUpdate()
        End With


        ' With unitNo 3, unit 1 selects index 1, while unit 5 is out of range and falls back to
        ' index 0. Setting SelectedIndex raises cmbUnit_SelectedIndexChanged, and both callers
        ' clear _isEvent before calling.
        If unitNo > unit Then
            cmbUnit.SelectedIndex = unit
            Return 0
        Else
            cmbUnit.SelectedIndex = 0
            ' Returns 0 when at least one titled unit exists and -1 when there are none.
            If unitNo > 0 Then
                Return 0
            Else
                Return -1
            End If
        End If
    End Function

    ''' <summary>
    ''' 設定数変更処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub valSetNum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valSetNum.ValueChanged

        Dim tNo As Integer = 0

        ' Remembers the selected row, because RefreshListParam clears the list and its selection.
        If lstParam.SelectedIndices.Count > 0 Then
            tNo = lstParam.SelectedIndices(0)
        End If

        'リスト再描画
        Call RefreshListParam()

        ' If row 4 was selected and the count drops to 3, row 0 is selected instead. When the
        ' count is 0, Items(0) doesn't exist and the exception is caught, which leaves no row
        ' selected.
        Try
            If tNo < valSetNum.Value Then
                lstParam.Items(tNo).Focused = True
                lstParam.Items(tNo).Selected = True
            Else
                lstParam.Items(0).Focused = True
                lstParam.Items(0).Selected = True
            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' パラメタリスト内容更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshListParam()
        Dim unitNo As Integer
        Dim tTitle As String
        Dim i As Integer
        Dim lvitem2 As ListViewItem

        'リストの一旦クリア
        lstParam.Items.Clear()

        ' Row i reads keys ending in i as two digits; row 3 uses "targetUnitNo03",
        ' "targetDataNo03" and "setupData03". A count of 0 leaves the list empty.
        For i = 0 To valSetNum.Value - 1
            'リスト行追加
            lvitem2 = New ListViewItem()
            lstParam.Items.Add(lvitem2)

            'インデックスNoを表示
            lstParam.Items(i).Text = i

            '対象ユニット
            unitNo = UnitDataN("targetUnitNo" & i.ToString("00"))

            'ユニットタイトルの取得
            tTitle = GetUnitTitle(unitNo)

            'タイトルが存在する場合
            If tTitle.Length <> 0 Then
                If DisableUnit.GetDisableUnit(unitNo) = DISABLE_STAT.DISABLE_OFF Then
                    lvitem2.SubItems.Add(unitNo.ToString & "." & tTitle)
                Else
                    lvitem2.SubItems.Add("*" & unitNo.ToString & "." & tTitle)
                End If
            Else
                lvitem2.SubItems.Add(tTitle)
            End If

            '対象データNo
            lvitem2.SubItems.Add(UnitDataN("targetDataNo" & i.ToString("00")))

            '設定データ表示
            If UnitDataS("setupData" & i.ToString("00")) <> "" Then
                lvitem2.SubItems.Add(UnitDataS("setupData" & i.ToString("00")))
            Else
                lvitem2.SubItems.Add("")
            End If
        Next

        lstParam.Focus()

    End Sub

    ''' <summary>
    ''' パラメタリストの選択イベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstParam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstParam.SelectedIndexChanged
        ' FocusedItem is Nothing after the list is cleared or loses its items, so there is no row
        ' to load.
        If lstParam.FocusedItem Is Nothing Then
            Exit Sub
        End If

        _isEvent = False

        lstParamSelectIndex = 0

        Try
            ' If reading the index throws, the row index stays 0.
            lstParamSelectIndex = lstParam.FocusedItem.Index
        Catch
        End Try

        Dim unit As Integer
        Dim index As Integer

        unit = UnitDataN("targetUnitNo" & lstParamSelectIndex.ToString("00"))

        index = SetCmbUnitList(unit)

        UnitDataListView1.UnitIdent = GetUnitItemIdent(unit)
        ' Data number and setup string come from the row's cells, which RefreshListParam and the
        ' change handlers keep equal to the stored values.
        UnitDataListView1.SelectedUnitDataNo = CInt(lstParam.FocusedItem.SubItems(2).Text)

        ' This raises numDataNo_ValueChanged, which writes the value back under this row's key and
        ' into its cell.
        numDataNo.Value = CInt(lstParam.FocusedItem.SubItems(2).Text)
        calcboxSetData.CalculateStr = lstParam.FocusedItem.SubItems(3).Text.ToString()

        _isEvent = True
    End Sub

    ''' <summary>
    ''' 設定データ変更処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub calcboxSetData_CalculateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calcboxSetData.CalculateChanged
        _isEvent = False

        'ユニット一覧選択NO設定
        UnitDataListView1.SelectedUnitDataNo = numDataNo.Value

        'データセット
        UnitDataS("setupData" & lstParamSelectIndex.ToString("00")) = calcboxSetData.CalculateStr

        ' The cell is updated after the flag is restored, so column 3 shows exactly the string
        ' just stored for this row.
        _isEvent = True

        '表示更新
        lstParam.Items(lstParamSelectIndex).SubItems(3).Text = calcboxSetData.CalculateStr
    End Sub

#End Region

End Class
