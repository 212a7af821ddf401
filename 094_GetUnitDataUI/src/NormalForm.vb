''' <summary>
''' Edits a list of target entries, each pairing a scene, a unit and a data number, stored in
''' UnitDataN under keys ending in a two-digit row number, with "GetNum" giving the row count.
''' lstParam shows one row per entry, and selecting a row loads its values into cmbScene, cmbUnit
''' and numDataNo while LIST_INDEX records which row later edits write to. Changes in those controls
''' go straight into UnitDataN and the row's columns, and UnitDataListView1 mirrors the data number
''' in both directions. listFlg is raised whenever the code itself sets those controls, so their
''' change handlers do not write the values back. InitControl must run before DataLoad because rows
''' and the scene list rely on the column layout and the ONESELF_SCENE text.
''' </summary>
Public Class NormalForm


    ''' <summary>
    ''' Help page name passed to ShowHelp by the Help button.
    ''' </summary>
    Private Const HELPFILE As String = "msp_get.html"


    ''' <summary>
    ''' Row of lstParam that the scene, unit and data number handlers write into; updated only when
    ''' the focused row changes, so edits always target the row last selected.
    ''' </summary>
    Private LIST_INDEX As Integer = 0
    ''' <summary>
    ''' While True, the cmbScene, cmbUnit, numDataNo and UnitDataListView1 change handlers skip
    ''' their write-back, which lets code fill those controls without overwriting stored data.
    ''' </summary>
    Private listFlg As Boolean = False       '' 変更検出アウト 

    ''' <summary>
    ''' Besides being shown, this text marks scene -1 in the list's scene column, and
    ''' listParam_SelectedIndexChanged compares against it to tell own scene from a numbered one.
    ''' </summary>
    Private ONESELF_SCENE As String = ""     '' 'CurrentScene'のテキスト

#Region "フォームの処理"

    '******************************************************************************
    '*    機能    : フォームロード
    '*    返り値  : なし
    '*    機能説明: フォーム　ロードの時の処理
    '*    備考    :
    '******************************************************************************
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '取得名称の割り当て
        InitControl()

        'ユニットデータ読み込み
        DataLoad()

        '最後ににコントロールのTabControlにTabControlを指定する
        tsbNormal.TabControl = tcNormal

        ' Makes the list view blend with its container's background.
        Me.UnitDataListView1.BackColor = Me.UnitDataListView1.Parent.BackColor

    End Sub

    '******************************************************************************
    '*    機能    : OKボタンが押された場合
    '*    返り値  : なし
    '*    機能説明: OKボタンが押された場合
    '*    備考    :
    '******************************************************************************
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        'データのセーブ
        DataSave()

        ' The caller reads DialogResult to tell OK from Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        '画面を閉じる
        Me.Close()
    End Sub

    '******************************************************************************
    '*    機能    : キャンセルボタンが押された場合
    '*    返り値  : なし
    '*    処理説明: キャンセルボタンが押された場合
    '*    備考    :
    '******************************************************************************
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        '画面を閉じる
        Me.Close()

    End Sub
    '******************************************************************************
    '*    機能    : ヘルプボタンが押された場合
    '*    返り値  : なし
    '*    処理説明: ヘルプボタンが押された場合
    '*    備考    :
    '******************************************************************************
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Opens the help page for this dialog.
        Call ShowHelp(HELPFILE)
    End Sub

    '******************************************************************************
    '*    機能    : タブ切り換わる時の処理
    '*    返り値  : なし
    '*    処理説明: タブ切り換わる時の処理
    '*    備考    :
    '******************************************************************************
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim nTabIndex As Integer
        nTabIndex = tcNormal.SelectedIndex

        ' SelectedIndex is -1 when no tab is selected, so there is no page to move the buttons
        ' onto.
        If nTabIndex >= 0 Then
            'タブコントロールにＯＫボタンとキャンセルボタンを移す
            tcNormal.TabPages(nTabIndex).Controls.Add(btnOK)
            ' Adding a control to another page's Controls collection removes it from its previous
            ' parent, so the shared buttons follow the visible tab.
            tcNormal.TabPages(nTabIndex).Controls.Add(btnCancel)
            tcNormal.TabPages(nTabIndex).Controls.Add(btnHelp)
        End If
    End Sub

#End Region

#Region "コントロール処理"

    ''**************************************************************************************
    '' Name       : InitControl
    '' Description: コントロールの初期化を行う
    '' Parameter  :
    ''
    '' Returns    :
    ''**************************************************************************************
    Private Sub InitControl()

        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        btnHelp.Text = GetText("Help")  'ヘルプ追加

        tabMenu1.Text = GetText("ParamSet")
        ' Cached because it is both the scene combo's first item and the marker text in the list's
        ' scene column.
        ONESELF_SCENE = GetText("CurrentScene")

        With lstParam
            .View = View.Details

            ' カラム を追加(ヘッダーのテキスト, 幅, 文字の配置)
            .Columns.Add(GetText("No"), 35, HorizontalAlignment.Center)
            ' Sub-item order matters: index 1 is the scene, 2 the unit and 3 the data number,
            ' which the handlers read and write by position.
            .Columns.Add(GetText("Scene"), 95, HorizontalAlignment.Center)
            .Columns.Add(GetText("Unit"), 120, HorizontalAlignment.Left)
            .Columns.Add(GetText("Data"), 90, HorizontalAlignment.Center)

            ' 行全体を選択する
            .FullRowSelect = True

        End With

        ' ユニットの選択をドロップダウンリストに
        cmbUnit.DropDownStyle = ComboBoxStyle.DropDownList

        ' 取得シーン
        cmbScene.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    ''**************************************************************************************
    '' Name       : DataLoad
    '' Description: ユニットデータの読み込み
    '' Parameter  :
    ''
    '' Returns    :
    ''**************************************************************************************
    Private Sub DataLoad()

        Dim nSceneNo As Integer
        Dim nUnitNo As Integer
        Dim ret As Integer

        '取得数, スピンコントロール設定
        valGetNum.Value = Me.UnitDataN("GetNum")

        'リスト更新（取得データ分の行を設定する）
        RefreshListParam()

        ' Suppress write-back while the scene, data number and unit controls are set from row 00.
        listFlg = True

        'マスターから選択できる取得シーンを作る
        MakeSceneList()

        '取得シーンの設定
        nSceneNo = Me.UnitDataN("targetSceneNo00")
        ' Combo index is scene number plus one, since item 0 is own scene; scene -1 selects index
        ' 0, scene 2 selects index 3.
        cmbScene.SelectedIndex = nSceneNo + 1

        'データナンバー
        numDataNo.Value = CInt(Me.UnitDataN("targetDataNo00"))

        'ユニットナンバー
        nUnitNo = Me.UnitDataN("targetUnitNo00")
        ' A return of -1 means the chosen scene has no units, so the unit combo is locked.
        ret = SetCmbUnitList(nSceneNo, nUnitNo)
        If ret = -1 Then
            cmbUnit.Enabled = False
        End If

        ' Write-back is restored before row 0 is selected, so the selection handler runs normally.
        listFlg = False

        ' Uses the one-argument overload with row 00's unit number whatever its scene.
        UnitDataListView1.UnitIdent = GetUnitItemIdent(CInt(Me.UnitDataN("targetUnitNo00")))

        'リストの一番目を選択する
        lstParam.Items(0).Focused = True
        ' Selecting row 0 raises listParam_SelectedIndexChanged, which reloads the controls from
        ' that row and sets LIST_INDEX to 0.
        lstParam.Items(0).Selected = True

    End Sub

    ''**************************************************************************************
    '' Name       : DataSave
    '' Description: データセット
    '' Parameter  :
    ''
    '' Returns    :
    ''**************************************************************************************
    Private Sub DataSave()

    End Sub

    ''**************************************************************************************
    '' Name       : SetCmbUnitList
    '' Description: ユニットリストの設定をする
    '' Parameter  : scene : シーン番号
    ''              unit  : ユニット番号
    '' Returns    :
    ''**************************************************************************************
    Public Function SetCmbUnitList(ByVal scene As Integer, ByVal unit As Integer) As Integer

        Dim i, ret As Integer
        Dim unitName As String
        Dim bInsert As Boolean
        Dim unitTitle As String


        ' Builds the unit combo so its index equals the unit number, which is why
        ' cmbUnit_SelectedIndexChanged stores SelectedIndex directly as the unit number.
        With cmbUnit
            '一旦クリア
            .Items.Clear()
            '描画を止める
            .BeginUpdate()
            i = 0
            bInsert = True
            ' Units are read from 0 upward until the first empty title; scene -1 uses the
            ' one-argument title lookup. With titles A, B, C and then empty, the combo gets "0.A",
            ' "1.B", "2.C" and i ends at 3.
            Do
                If scene = -1 Then
                    unitTitle = GetUnitTitle(i)
                Else
                    unitTitle = GetUnitTitle(scene, i)
                End If

                If unitTitle.Length <> 0 Then
                    ret = DisableUnit.GetDisableUnit(scene, i)
                    unitName = unitTitle
                    If ret = 0 Then
                        .Items.Add(i.ToString + "." + unitName)
                    Else
                        ' A nonzero result from GetDisableUnit marks the unit with a leading
                        ' asterisk.
                        .Items.Add("*" + i.ToString + "." + unitName)
                    End If

                    i = i + 1
                Else
                    ' When the very first title is empty, a single empty item is added so that
                    ' index 0 still exists to select.
                    If i = 0 Then
                        .Items.Add(unitTitle)
                    End If

                    bInsert = False
                End If

            Loop While (bInsert = True)
            '描画再開
            .EndUpdate()
        End With

        ' Keeps the requested unit only if it is within the loaded range; with 3 units, unit 2 is
        ' selected, while unit 5 falls through to index 0.
        If i > unit Then
            cmbUnit.SelectedIndex = unit
            Return (0)
        End If

        'リストがアイテム数を超えているとき
        cmbUnit.SelectedIndex = 0

        ' i is 0 only when no unit title was found, which callers treat as no valid unit.
        If i > 0 Then
            Return (0)
        Else
            '有効なユニットがない
            Return (-1)
        End If

    End Function

    ''**************************************************************************************
    '' Name       : valGetNum_ValueChanged
    '' Description:
    '' Parameter  :
    ''
    '' Returns    :
    ''**************************************************************************************
    Private Sub valGetNum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valGetNum.ValueChanged

        Dim nIndex As Integer = 0

        ' Remembers the selected row so it can be reselected after the list is rebuilt.
        If lstParam.SelectedIndices.Count > 0 Then
            nIndex = lstParam.SelectedIndices(0)
        End If

        RefreshListParam()
        Try
            ' Reselects the same row if it still exists; with row 3 selected and the count lowered
            ' to 2, row 0 is selected instead. Any exception while selecting, for example when the
            ' list has no rows, is ignored.
            If nIndex < valGetNum.Value Then
                lstParam.Items(nIndex).Focused = True
                lstParam.Items(nIndex).Selected = True
            Else
                lstParam.Items(0).Focused = True
                lstParam.Items(0).Selected = True
            End If
        Catch
        End Try
    End Sub

    '********************************************************************************************
    'Name       :　RefreshListParam
    'Description:　リストを再描画する
    '********************************************************************************************
    Private Sub RefreshListParam()

        Dim i As Integer
        Dim objItem As ListViewItem
        Dim nSceneNo As Integer
        Dim sSceneName As String
        Dim sUnitTitle As String
        Dim nUnitNo As Integer

        lstParam.Items.Clear()
        ' Rebuilds one row per entry from 0 to GetNum-1, reading each row's values from UnitDataN
        ' with a two-digit suffix such as "targetSceneNo07".
        For i = 0 To CInt(valGetNum.Value - 1)
            objItem = New ListViewItem

            lstParam.Items.Add(objItem)

            ' The row number becomes the first column's text through implicit conversion.
            lstParam.Items(i).Text = i

            nSceneNo = Me.UnitDataN("targetSceneNo" & i.ToString("00"))
            '選択されているシーン数がシーン内に存在しない場合、シーンは自シーンにする
            If nSceneNo > GetSceneCount() - 1 Then
                ' A stored scene beyond the last scene is reset to own scene with unit 0 and data
                ' 0, and the reset is written back to UnitDataN; with 3 scenes, a stored scene 5
                ' is reset.
                nSceneNo = -1
                Me.UnitDataN("targetSceneNo" & i.ToString("00")) = -1
                Me.UnitDataN("targetUnitNo" & i.ToString("00")) = 0
                Me.UnitDataN("targetDataNo" & i.ToString("00")) = 0

            End If

            ' Own scene shows the ONESELF_SCENE text; any other scene shows its bare number, which
            ' the selection handler later parses with CInt.
            If nSceneNo = -1 Then
                sSceneName = ONESELF_SCENE
            Else
                sSceneName = nSceneNo
            End If

            objItem.SubItems.Add(sSceneName)

            nUnitNo = Me.UnitDataN("targetUnitNo" & i.ToString("00"))
            'ユニット名
            If nSceneNo = -1 Then
                sUnitTitle = GetUnitTitle(nUnitNo)
            Else
                sUnitTitle = GetUnitTitle(nSceneNo, nUnitNo)
            End If
            ' Same label format as the unit combo: "n.title", prefixed with "*" for disabled
            ' units, or empty when the unit has no title.
            If sUnitTitle.Length <> 0 Then
                If DisableUnit.GetDisableUnit(nSceneNo, nUnitNo) = 0 Then
                    objItem.SubItems.Add(nUnitNo.ToString + "." + sUnitTitle)
                Else
                    objItem.SubItems.Add("*" + nUnitNo.ToString + "." + sUnitTitle)
                End If

            Else
                objItem.SubItems.Add(sUnitTitle)
            End If

            objItem.SubItems.Add(CStr(Me.UnitDataN("targetDataNo" & i.ToString("00"))))

        Next
        ' Focus goes back to the list after a rebuild.
        lstParam.Focus()

    End Sub

    ''**************************************************************************************
    '' Name       : listParam_SelectedIndexChanged
    '' Description:
    '' Parameter  :
    ''
    '' Returns    :
    ''**************************************************************************************
    Private Sub listParam_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstParam.SelectedIndexChanged

        Dim nSceneNo As Integer
        Dim nUnitNo As Integer
        Dim ret As Integer


        If lstParam.FocusedItem Is Nothing Then Exit Sub
        'データ保存アウト
        listFlg = True
        ' LIST_INDEX is reset to 0 first, so it is still defined if reading the index throws.
        LIST_INDEX = 0
        Try
            LIST_INDEX = lstParam.FocusedItem.Index
        Catch
        End Try


        'シーンの設定
        Dim sSceneName As String = lstParam.FocusedItem.SubItems(1).Text
        ' Recovers the scene number from the displayed text rather than from UnitDataN.
        If sSceneName = ONESELF_SCENE Then
            nSceneNo = -1
        Else
            nSceneNo = CInt(sSceneName)
        End If
        ' Scene combo is set while listFlg is True, so its handler does not write it back.
        cmbScene.SelectedIndex = nSceneNo + 1

        'ユニット
        nUnitNo = Me.UnitDataN("targetUnitNo" & LIST_INDEX.ToString("00"))
        ' The unit number is taken from UnitDataN for this row; if the scene has no units the data
        ' view is cleared.
        ret = SetCmbUnitList(nSceneNo, nUnitNo)
        If ret = -1 Then
            cmbUnit.Enabled = False
            UnitDataListView1.UnitIdent = ""
        Else
            cmbUnit.Enabled = True
            If nSceneNo = -1 Then
                UnitDataListView1.UnitIdent = GetUnitItemIdent(nUnitNo)
            Else
                UnitDataListView1.UnitIdent = GetUnitItemIdent(nSceneNo, nUnitNo)
            End If
            ' Highlights this row's data number in the data view.
            UnitDataListView1.SelectedUnitDataNo = CInt(lstParam.FocusedItem.SubItems(3).Text)
        End If

        'データナンバーの設定
        numDataNo.Value = CInt(lstParam.FocusedItem.SubItems(3).Text)
        'データ保存アウト
        listFlg = False

    End Sub

    ''**************************************************************************************
    '' Name       : cmbScene_SelectedIndexChanged
    '' Description:
    '' Parameter  :
    ''
    '' Returns    :
    ''**************************************************************************************
    Private Sub cmbScene_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbScene.SelectedIndexChanged

        Dim sSceneName As String

        Dim ret As Integer
        Dim nSceneNo As Integer

        ' Runs only for user changes; code-driven selections are skipped through listFlg.
        If Not listFlg Then

            ' Reverses the plus-one offset: index 0 gives own scene (-1), index 3 gives scene 2.
            nSceneNo = cmbScene.SelectedIndex - 1

            Me.UnitDataN("targetSceneNo" & LIST_INDEX.ToString("00")) = nSceneNo

            If nSceneNo = -1 Then
                sSceneName = ONESELF_SCENE
            Else
                ' Same display rule as RefreshListParam, so the text can be parsed back later.
                sSceneName = nSceneNo
            End If


            lstParam.Items(LIST_INDEX).SubItems(1).Text = sSceneName
            ' Passes the current unit selection so it is kept when the new scene has at least that
            ' many units, otherwise the first unit is chosen.
            ret = SetCmbUnitList(nSceneNo, cmbUnit.SelectedIndex)

            If ret = -1 Then
                cmbUnit.Enabled = False
            Else
                cmbUnit.Enabled = True
            End If

            lstParam.Focus()

            'セットされているデータをリスト側にも反映する
            RefreshSelectedData()

        End If

    End Sub

    ''**************************************************************************************
    '' Name       : cmbUnit_SelectedIndexChanged
    '' Description:
    '' Parameter  :
    ''
    '' Returns    :
    ''**************************************************************************************
    Private Sub cmbUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUnit.SelectedIndexChanged

        Dim unitName As String, nUnitNo As Integer, nSceneNo As Integer, nDataNo As Integer

        If Not listFlg Then
            ' The combo index is the unit number because SetCmbUnitList adds units in order from
            ' 0.
            nUnitNo = cmbUnit.SelectedIndex
            Me.UnitDataN("targetUnitNo" & LIST_INDEX.ToString("00")) = nUnitNo

            nSceneNo = Me.UnitDataN("targetSceneNo" & LIST_INDEX.ToString("00"))
            ' The data number is saved before the data view is pointed at the new unit, then
            ' reapplied below.
            nDataNo = numDataNo.Value

            'ユニット項目の設定
            listFlg = True
            ' listFlg stops UnitDataListView1_SelectedIndexChanged from copying the view's
            ' selection into numDataNo while UnitIdent changes.
            If nSceneNo = -1 Then
                unitName = GetUnitTitle(nUnitNo)
                UnitDataListView1.UnitIdent = GetUnitItemIdent(nUnitNo)
            Else
                unitName = GetUnitTitle(nSceneNo, nUnitNo)
                UnitDataListView1.UnitIdent = GetUnitItemIdent(nSceneNo, nUnitNo)
            End If
            listFlg = False

            'データナンバーの設定
            numDataNo.Value = nDataNo

            ' Builds the unit column text with the same format as RefreshListParam and
            ' SetCmbUnitList.
            If unitName.Length() <> 0 Then
                If DisableUnit.GetDisableUnit(nSceneNo, nUnitNo) = 0 Then
                    lstParam.Items(LIST_INDEX).SubItems(2).Text = nUnitNo.ToString + "." + unitName
                Else
                    lstParam.Items(LIST_INDEX).SubItems(2).Text = "*" + nUnitNo.ToString + "." + unitName
                End If
            Else
                lstParam.Items(LIST_INDEX).SubItems(2).Text = unitName
            End If
            lstParam.Focus()
            'セットされているデータをリスト側にも反映する
            RefreshSelectedData()
        End If

    End Sub

    ''**************************************************************************************
    '' Name       : numDataNo_ValueChanged
    '' Description:
    '' Parameter  :
    ''
    '' Returns    :
    ''**************************************************************************************
    Private Sub numDataNo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDataNo.ValueChanged

        ' Stores the data number for the row in LIST_INDEX and updates its data column.
        If Not listFlg Then
            Me.UnitDataN("targetDataNo" & LIST_INDEX.ToString("00")) = numDataNo.Value
            lstParam.Items(LIST_INDEX).SubItems(3).Text = numDataNo.Value

            'セットされているデータをリスト側にも反映する
            RefreshSelectedData()

        End If

    End Sub

    ''**************************************************************************************
    '' Name       : MakeSceneList
    '' Description: 取得シーン作成処理
    '' Parameter  :
    ''
    '' Returns    :
    ''**************************************************************************************
    Private Sub MakeSceneList()

        Dim nSceneCount As Integer
        Dim nIndx As Integer
        Dim sTitle As String

        ' Item 0 is own scene and each scene n follows at index n+1 as "n.title", which the
        ' plus-one and minus-one conversions elsewhere depend on.
        cmbScene.Items.Clear()

        '「自シーン」を追加
        cmbScene.Items.Add(ONESELF_SCENE)

        'シーンマスターからシーンタイトルを拾う
        nSceneCount = Me.GetSceneCount
        For nIndx = 0 To nSceneCount - 1

            '各シーンタイトルを取得し、シーンマスターNoをキーにコンボボックスに
            '追加していく
            sTitle = GetSceneTitle(nIndx)
            cmbScene.Items.Add(String.Format("{0}.{1}", nIndx, sTitle))
        Next

        'デフォルトでは現在のシーン
        If cmbScene.Items.Count > 0 Then
            ' Uses GetSceneNo directly as a combo index; the item count is at least 1 here because
            ' own scene was just added.
            cmbScene.SelectedIndex = Me.GetSceneNo
        End If

    End Sub
    ''**************************************************************************************
    '' Name       : UnitDataListView1_SelectedIndexChanged
    '' Description:
    '' Parameter  :
    ''
    '' Returns    :
    ''**************************************************************************************
    Private Sub UnitDataListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnitDataListView1.SelectedIndexChanged
        ' A user pick in the data view is copied into numDataNo, whose handler then stores it for
        ' the current row.
        If Not listFlg Then
            numDataNo.Value = UnitDataListView1.SelectedUnitDataNo
        End If

    End Sub

    ''**************************************************************************************
    '' Name       : RefreshSelectedData
    '' Description: 選択されているデータをリストにセットする
    '' Parameter  :
    ''
    '' Returns    :
    ''**************************************************************************************
    Private Sub RefreshSelectedData()

        ' Raises listFlg so the data view's resulting selection change is not echoed back into
        ' numDataNo.
        listFlg = True
        UnitDataListView1.SelectedUnitDataNo = numDataNo.Value
        listFlg = False
    End Sub
#End Region

End Class
