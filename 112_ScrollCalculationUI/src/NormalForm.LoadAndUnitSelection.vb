' Lets the user pick which scene and which stage or robot unit the processing item refers to, then
' shows only the parameter groups that fit that unit's machine type. Scene number and unit number
' live in unit data through get_UnitDataN/set_UnitDataN. A sceneNo of -1 means the current scene
' and sits at combo index 0. The unit number is read back from combo item text of the form
' "n.Name", with an optional leading "*" for a disabled unit. Setting a combo's SelectedIndex
' fires its change handler, so each list rebuild cascades: scene change, unit list rebuild, unit
' number rewrite, stage data refresh. The load order below depends on this cascade.
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm.FZ_PanDAForm
Imports ProcItemForm.ProcItemForm
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " Form Load "
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Building the lists selects their first unit; the stored reference unit is selected again below.
        Dim refUnitNo As Double = get_UnitDataN("unitNo")

        ' Captions and the DropDownList style on both combos are set before any items are added,
        ' so the list rebuilds below work on fixed, non-editable lists.
        InitControl()

        '----------------------------------------------------------------------
        'SceneListメイク
        '----------------------------------------------------------------------
        MakeSceneList()

        '----------------------------------------------------------------------
        'UnitListメイク
        '----------------------------------------------------------------------
        Call RefreshUnitList()
        ' Puts back the unit number saved before the cascade overwrote it with the first list
        ' entry, so SelectRefUnitNo can look for the unit that was stored before the form opened.
        set_UnitDataN("unitNo", refUnitNo)

        '----------------------------------------------------------------------
        '基準ユニットのデータをセット
        '----------------------------------------------------------------------
        Call SelectRefUnitNo()

        '----------------------------------------------------------------------
        '背景色設定
        '----------------------------------------------------------------------
        Call stageDataRefresh()

        tsbNormal.TabControl = tcNormal
    End Sub

#End Region

    '----------------------------------------------------------------------
    '機能: 「OK」ボタンが押された時の処理
    '引数: sender   - イベント発生元
    '      e        - イベントデータ
    '戻値: なし
    '機能説明:ダイアログクローズ
    '----------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        'ダイアログを"Ok"で閉じる
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    '----------------------------------------------------------------------
    '機能: 「CANCEL」ボタンが押された時の処理
    '引数: sender   - イベント発生元
    '      e        - イベントデータ
    '戻値: なし
    '機能説明:ダイアログクローズ
    '----------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        'ダイアログを"Cancel"で閉じる
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

#Region "TabControl Indexchange"
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim TabNo As Integer

        TabNo = tcNormal.SelectedIndex

        ' SelectedIndex is -1 when no page is selected, and TabPages(-1) would throw.
        If TabNo >= 0 Then
            ' A control has one parent, so adding the buttons to the new page's Controls moves
            ' them off the page they were on; one OK/Cancel pair follows whichever tab is shown.
            tcNormal.TabPages(TabNo).Controls.Add(btnOK)
            tcNormal.TabPages(TabNo).Controls.Add(btnCancel)
            ' The page is rebuilt each time it is shown, so it reflects the scene and unit chosen
            ' on the first page since it was last visible.
            If TabNo = 1 Then
                Call calcParameterRefresh()
            ElseIf TabNo = 2 Then
                ' Both calls refresh the judge page, again from the unit data as it stands at the
                ' moment the tab is selected.
                Call Me.RefCtrlJudge()
                Call Me.judgeConditionRefresh()

            End If
        End If

    End Sub
#End Region

#Region "initControl"
    Private Sub InitControl()
        ' "使用機器"
        tabMenu1.Text = GetText("tabUsedMachine")

        '"計算パラメータ"
        tabMenu2.Text = GetText("CalcParameter")

        '"出力パラメータ"
        tabMenu3.Text = GetText("OutPutParameter")

        '"判定条件"
        tabJudge.Text = GetText("grpJudgeCondition")

        '***********基準データ設定（XY、現在マシン毎）*************
        'X座標
        calStandardPosX.Caption = GetText("calStandardPosX")
        'Y座標
        calStandardPosY.Caption = GetText("calStandardPosY")
        'θ
        calStandardTheta.Caption = GetText("calStandardAngle")
        'PosX(XT、XL軸制御)
        calStandardPosX2.Caption = GetText("calStandardPosX")
        'PosY(XT、XL軸制御)
        calStandardPosY2.Caption = GetText("calStandardPosY")

        '***********計測データ設定（XY、現在マシン毎）*************
        'X座標
        calMeasurePosX.Caption = GetText("calMeasurePosX")
        'Y座標
        calMeasurePosY.Caption = GetText("calMeasurePosY")
        'θ（X、Y軸制御時）
        calMeasureTheta.Caption = GetText("calMeasureAngle")
        'PosX(XT、XL軸制御)
        calMeasurePosX2.Caption = GetText("calMeasurePosX")
        'PosY(XT、XL軸制御)
        calMeasurePosY2.Caption = GetText("calMeasurePosY")


        '***********基準オフセットデータ設定（XY、現在マシン毎）*************
        '基準オフセットX座標
        calOffsetStdX.Caption = GetText("calOffsetStdX")
        '基準オフセットY座標
        calOffsetStdY.Caption = GetText("calOffsetStdY")
        'θ
        calOffsetStdTheta.Caption = GetText("calOffsetStdAngle")
        '***********基準オフセットデータ設定（ XT、XL軸制御、現在マシン毎 ）*************
        '基準オフセットX座標
        calOffsetStdX2.Caption = GetText("calOffsetStdX")
        '基準オフセットY座標
        calOffsetStdY2.Caption = GetText("calOffsetStdY")

        '***********計測オフセットデータ設定（XY、現在マシン毎）*************
        '計測オフセットX座標
        calOffsetMeasX.Caption = GetText("calOffsetMeasX")
        '計測オフセットY座標
        calOffsetMeasY.Caption = GetText("calOffsetMeasY")
        'θ（X、Y軸制御時）
        calOffsetMeasTheta.Caption = GetText("calOffsetMeasAngle")
        '***********計測オフセットデータ設定（ XT、XL軸制御、現在マシン毎 ）*************
        '計測オフセットX座標
        calOffsetMeasX2.Caption = GetText("calOffsetMeasX")
        '計測オフセットY座標
        calOffsetMeasY2.Caption = GetText("calOffsetMeasY")


        '***********現在軸設定（UVW、現在マシン毎）*************
        calCurrentAxisU1.Caption = GetText("calCurrentAxisU")
        ' Each quantity appears in several group layouts, so pairs such as U1/U2 share one text
        ' key and show the same caption in whichever group is visible.
        calCurrentAxisU2.Caption = GetText("calCurrentAxisU")
        calCurrentAxisV1.Caption = GetText("calCurrentAxisV")
        calCurrentAxisV2.Caption = GetText("calCurrentAxisV")
        calCurrentAxisW1.Caption = GetText("calCurrentAxisW")
        calCurrentAxisW2.Caption = GetText("calCurrentAxisW")

        '***********現在軸設定（UVWR、現在マシン毎）*************
        calCurrentAxisR.Caption = GetText("calCurrentAxisR")

        '***********現在軸設定（XY、現在マシン毎）*************
        calCurrentAxisX1.Caption = GetText("calCurrentAxisX")
        calCurrentAxisX2.Caption = GetText("calCurrentAxisX")
        calCurrentAxisY1.Caption = GetText("calCurrentAxisY")
        calCurrentAxisY2.Caption = GetText("calCurrentAxisY")

        '***********編集している Scene/Unit番号***********
        cmbSceneNo.DropDownStyle = ComboBoxStyle.DropDownList
        ' DropDownList blocks typed text, so SelectedItem is always one of the strings built in
        ' RefreshUnitList; SetRefUnitNo parses those strings and relies on their format.
        cmbUnitNo.DropDownStyle = ComboBoxStyle.DropDownList


        '*****************Y orXにおける現在軸設定*********************
        calCurrentAxisX8.Caption = GetText("calCurrentAxisX")
        calCurrentAxisY8.Caption = GetText("calCurrentAxisY")

        '*****************X or Yにおける現在軸設定*********************
        calCurrentAxisX9.Caption = GetText("calCurrentAxisX")
        calCurrentAxisY9.Caption = GetText("calCurrentAxisY")

    End Sub
#End Region

#Region "Scene ComboBox Index Change"
    ''' <summary>
    ''' Item 0 is the current-scene entry, so subtracting 1 maps it to sceneNo -1 and item k+1 to
    ''' scene k. For example, picking "2.title" at index 3 stores 2. The unit list is then rebuilt
    ''' for that scene, and its first unit becomes unitNo.
    ''' </summary>
    Private Sub cmbSceneNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSceneNo.SelectedIndexChanged
        '----------------------------------------------------------------------
        'UnitDataに値セット
        'UnitListをリフレッシュ
        '----------------------------------------------------------------------
        set_UnitDataN("sceneNo", cmbSceneNo.SelectedIndex - 1)
        RefreshUnitList()

    End Sub

    ''' <summary>
    ''' The unit number must be written first because stageDataRefresh reads it from unit data.
    ''' </summary>
    Private Sub cmbUnitNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnitNo.SelectedIndexChanged
        '----------------------------------------------------------------------
        'UnitDataに値セット
        '背景色のチェンジ
        '----------------------------------------------------------------------
        Call SetRefUnitNo()
        Call stageDataRefresh()

    End Sub

#End Region

#Region "UnitList Refresh"
    ''' <summary>
    ''' Rebuilds the unit combo for the scene in unit data and selects its first entry. The cascade
    ''' from that selection stores that unit's number.
    ''' </summary>
    Private Sub RefreshUnitList()
        '使用する機器追加（RobotおよびStageのユニット番号）
        Dim i As Integer
        Dim strUnitItemIdent As String

        'ComboBoxから「*」を消すためにComboBoxをクリア
        cmbUnitNo.Items.Clear()

        ' Unit numbers are probed upward from 0, and the first empty identifier ends the scan.
        ' Units after a gap are never listed, and the scan stops at 9999 at the latest.
        For i = 0 To 9999
            '----------------------------------------------------------------------
            'UnitItemIdent取得
            '未定義の番号の場合ループ終了
            '----------------------------------------------------------------------
            If get_UnitDataN("sceneNo") = -1 Then
                ' A sceneNo of -1 uses the one-argument lookup, the same split RefCtrlPosAngle
                ' makes.
                strUnitItemIdent = GetUnitItemIdent(i)
            Else
                strUnitItemIdent = GetUnitItemIdent(CInt(get_UnitDataN("sceneNo")), i)
            End If

            If strUnitItemIdent = "" Then
                Exit For
            End If

            ' Only stage and robot units get an entry, but every probed number counts. A combo
            ' index can therefore differ from the unit number, which is why the number is parsed
            ' from the text instead of taken from SelectedIndex.
            If strUnitItemIdent = STAGEDATA_NAME Then
                ' A nonzero disable flag prefixes the entry with "*": unit 3 becomes "3." plus the
                ' stage caption when enabled and "*3." plus the caption when disabled.
                If DisableUnit.GetDisableUnit(get_UnitDataN("sceneNo"), i) = 0 Then
                    cmbUnitNo.Items.Add(i.ToString & "." & GetText("cmbUnitStage"))
                Else
                    cmbUnitNo.Items.Add("*" + i.ToString + "." + GetText("cmbUnitStage"))
                End If
            ElseIf strUnitItemIdent = ROBOTDATA_NAME Then
                If DisableUnit.GetDisableUnit(get_UnitDataN("sceneNo"), i) = 0 Then
                    cmbUnitNo.Items.Add(i.ToString & "." & GetText("cmbUnitRobot"))
                Else
                    cmbUnitNo.Items.Add("*" + i.ToString + "." + GetText("cmbUnitRobot"))
                End If
            End If

        Next

        '万一１つもユニットがなかった場合
        If cmbUnitNo.Items.Count = 0 Then
            ' Keeps the list from being empty so that setting index 0 below cannot throw. If this
            ' text has no period, SetRefUnitNo stores -1 for it.
            cmbUnitNo.Items.Add(GetText("cmbUnitNone"))
        End If

        ' Items.Clear reset the index to -1, so moving to 0 is a change and raises
        ' cmbUnitNo_SelectedIndexChanged, which writes the first entry's number into unitNo.
        cmbUnitNo.SelectedIndex = 0

    End Sub
#End Region

#Region " MakeSceneList "

    '----------------------------------------------------------------------
    '機能: コンボボックスにシーン番号のアイテムをセットする
    '引数:
    '戻値: なし
    '機能説明:
    '----------------------------------------------------------------------
    Private Sub MakeSceneList()
        ' Fills the scene combo with the current-scene entry followed by one entry per scene, then
        ' selects the entry matching the stored sceneNo.
        Dim i As Integer

        'コンボボックスをクリア
        cmbSceneNo.Items.Clear()

        '先頭に"該当シーン"を追加
        cmbSceneNo.Items.Add(GetText("cmbCurrentScene"))

        'シーン名を追加
        For i = 0 To GetSceneCount() - 1
            ' Scene i lands at combo index i+1 because the current-scene entry takes index 0.
            cmbSceneNo.Items.Add(i.ToString & "." & GetSceneTitle(i))
        Next

        '指定されているシーンが解体されていた場合"該当シーン"へ設定
        If get_UnitDataN("sceneNo") > GetSceneCount() - 1 Then
            set_UnitDataN("sceneNo", -1)
        End If

        ' Selecting the scene raises cmbSceneNo_SelectedIndexChanged, which rebuilds the unit list
        ' for that scene.
        cmbSceneNo.SelectedIndex = CInt(get_UnitDataN("sceneNo")) + 1
    End Sub

#End Region

#Region " SetRefUnitNo "

    '----------------------------------------------------------------------
    '機能: 基準にするUnitをセット
    '引数: なし
    '戻値: なし
    '機能説明: コンボボックスから選択した値をUnitDataに反映する
    '----------------------------------------------------------------------
    Private Sub SetRefUnitNo()
        ' Parses the selected item's text back into a unit number and stores it as unitNo, or
        ' stores -1 when the text holds no number before a period.
        Dim n As Integer
        Dim strText As String

        '"*"付加に伴う
        Dim DisableSym As Integer

        strText = cmbUnitNo.SelectedItem.ToString
        ' DisableSym is the offset past a leading "*", so disabled entries parse the same way as
        ' enabled ones.
        If strText.Substring(0, 1) <> "*" Then
            DisableSym = 0
        Else
            DisableSym = 1
        End If

        ' InStr is 1-based, so n is the zero-based position of the first period, which is also the
        ' length of the prefix. For "*12.Stage", InStr gives 4, n is 3, and Substring(1, 2) yields
        ' "12". For "5.Robot", n is 1 and Substring(0, 1) yields "5".
        n = InStr(strText, ".") - 1
        ' With no period, InStr returns 0 and n is -1. A period in first position gives n = 0.
        ' Either case stores -1.
        If n > 0 Then
            set_UnitDataN("unitNo", Val(strText.Substring(DisableSym, n - DisableSym)))
        Else
            set_UnitDataN("unitNo", -1)
        End If

    End Sub

#End Region

#Region " SelectRefUnitNo "

    '----------------------------------------------------------------------
    '機能: 基準にするUnitを選択
    '引数: なし
    '戻値: なし
    '機能説明: UnitDataのユニット番号に一致するアイテムをコンボボックスで選択する
    '----------------------------------------------------------------------
    Private Sub SelectRefUnitNo()
        ' Finds the combo entry whose parsed number equals the stored unitNo, using the same text
        ' parsing as SetRefUnitNo, and selects it.
        Dim n As Integer
        Dim i As Integer
        Dim unitNo As Integer
        Dim strText As String

        '"*"付加に伴う
        Dim DisableSym As Integer

        ' Selecting a different index raises the unit change handler, which rewrites unitNo with
        ' the same number and refreshes the stage data.
        For i = 0 To cmbUnitNo.Items.Count - 1
            strText = cmbUnitNo.Items(i).ToString

            If strText.Substring(0, 1) <> "*" Then
                DisableSym = 0
            Else
                DisableSym = 1
            End If

            n = InStr(strText, ".") - 1

            If n > 0 Then
                unitNo = Val(strText.Substring(DisableSym, n - DisableSym))
            Else
                unitNo = -1
            End If

            ' unitNo is parsed as a whole number and compared with the stored Double, so a stored
            ' number with a fraction never matches.
            If unitNo = get_UnitDataN("unitNo") Then
                cmbUnitNo.SelectedIndex = i
                Exit For
            End If

        Next

        ' Exit For leaves i below Count; only a loop that finds no match ends with i equal to
        ' Count. SetRefUnitNo is called directly because, if index 0 was already selected, no
        ' change event fires and unitNo would otherwise keep a number that is not in the list.
        If i = cmbUnitNo.Items.Count Then
            cmbUnitNo.SelectedIndex = 0
            Call SetRefUnitNo()
        End If

    End Sub

#End Region

#Region " 計算パラメータ設定画面用 "

    '----------------------------------------------------------------------
    '機能: 表示するデータ（グループボックス）を隠す
    '引数: なし
    '戻値: なし
    '機能説明:
    '----------------------------------------------------------------------
    Private Sub HideAllRefData()
        ' Hides every reference data group, from the XY layout through the X-or-Y layout.
        grpDataXY.Visible = False
        grpDataXYT.Visible = False
        grpDataXYL.Visible = False
        grpDataUVW.Visible = False
        grpDataUVWR.Visible = False
        grpDataXYZ.Visible = False
        grpDataXYZR.Visible = False
        grpDataXT.Visible = False
        grpDataXL.Visible = False
        grpDataXorY.Visible = False
    End Sub

    '----------------------------------------------------------------------
    '機能: 軸の正負データからstring形式に変換
    '引数: axisKind   - 軸の正負
    '戻値: 軸添え文字（+X等）
    '機能説明:
    '----------------------------------------------------------------------
    Private Function getAxisKind(ByVal axisKind As Integer) As String
        ' Codes 0 to 3 map to the captions for +X, -X, +Y and -Y. Any other code returns an empty
        ' string.
        Dim stringName As String = ""
        Select Case axisKind
            Case 0  'X軸正
                stringName = GetText("lblAxisXPositive")
            Case 1  'X軸負
                stringName = GetText("lblAxisXNegative")
            Case 2  'Y軸正
                stringName = GetText("lblAxisYPositive")
            Case 3  'Y軸負
                stringName = GetText("lblAxisYNegative")
        End Select

        getAxisKind = stringName

    End Function
    '----------------------------------------------------------------------
    '機能: θの正負データからstring形式に変換
    '引数: rotPolarValue   - θの正負
    '戻値:  +-  
    '機能説明:"+", "-"を返す
    '    V1.6.0.0 add 2007.08.02
    '----------------------------------------------------------------------
    Private Function getRotPolarVal(ByVal rotPolarValue As Integer) As String
        ' Only 1 and -1 map to a sign caption. Any other value, including 0, returns an empty
        ' string.
        Dim stringSign As String = ""
        Select Case rotPolarValue
            Case 1
                stringSign = GetText("lblPositive") '"+"
            Case -1
                stringSign = GetText("lblNegative") '"-"
        End Select

        getRotPolarVal = stringSign

    End Function
    '----------------------------------------------------------------------
    '機能: カメラの移動軸から文字列を返す
    '引数: なし
    '戻値: なし
    '機能説明: UnitDataの値のを文字列に変換する
    '          ステージ座標軸数、マシンタイプに依存
    '    V1.6.0.0 modified 2007.07.31
    '----------------------------------------------------------------------
    Private Function getCamMoveAxis() As String
        Dim cameraMoveAxisX As Integer
        Dim cameraMoveAxisY As Integer
        Dim machineType As Integer
        Dim stageCoodinateAxis As Integer
        Dim stringName As String = ""  '移動軸

        cameraMoveAxisX = get_UnitDataN("cameraMoveAxisX")
        cameraMoveAxisY = get_UnitDataN("cameraMoveAxisY")
        machineType = get_UnitDataN("machineType")
        ' moveAxis selects the single defined axis for machine types 5 and 6: with 0 the Y flag is
        ' cleared, with 1 the X flag is cleared. Other machine types use both flags as stored.
        stageCoodinateAxis = get_UnitDataN("moveAxis")

        '1軸＋θ制御の場合定義軸のみ移動軸扱いとする(2008.01.15)
        If (machineType = 6 Or machineType = 5) And stageCoodinateAxis = 0 Then
            'X軸定義時、定義軸以外は0に設定
            cameraMoveAxisY = 0
        ElseIf (machineType = 6 Or machineType = 5) And stageCoodinateAxis = 1 Then
            'Y軸定義時、定義軸以外は0に設定
            cameraMoveAxisX = 0
        End If

        ' Only a flag value of 1 counts as moving. For example, machine type 5 with moveAxis 0 and
        ' both flags at 1 loses the Y flag and yields the X-only caption.
        If cameraMoveAxisX = 1 And cameraMoveAxisY = 1 Then
            stringName = GetText("lblMoveAxisXY")
        ElseIf cameraMoveAxisX = 1 Then
            stringName = GetText("lblMoveAxisX")
        ElseIf cameraMoveAxisY = 1 Then
            stringName = GetText("lblMoveAxisY")
        Else
            stringName = GetText("lblMoveAxisNone") '動作軸なし
        End If
        getCamMoveAxis = stringName
    End Function

    '----------------------------------------------------------------------
    '機能: 「計算パラメータ」の表示更新
    '引数: なし
    '戻値: なし
    '機能説明: 設定グループを一旦すべて隠し、位置・角度補正の表示を更新する
    '    V1.6.0.0 modified 2007.07.31
    '----------------------------------------------------------------------
    Private Sub calcParameterRefresh()

        '----------------------------------------------------------------------
        '基準・計測・オフセットデータ設定グループ非表示
        '----------------------------------------------------------------------
        grpCurrentSettingUVW.Visible = False
        ' Every current, reference, measurement and offset group is hidden first, so only the
        ' groups RefCtrlPosAngle re-shows for the present unit remain visible. Without this,
        ' groups from a previously selected machine type would stay on screen.
        grpCurrentSettingUVWR.Visible = False
        grpCurrentSettingXY.Visible = False
        grpCurrentSettingXYT.Visible = False
        grpCurrentSettingXT.Visible = False
        grpCurrentSettingXorY.Visible = False

        grpStdSettingXY.Visible = False
        grpStdOffsetSettingXY.Visible = False
        grpMeasSettingXY.Visible = False
        grpMeasOffsetSettingXY.Visible = False

        grpStdSetting.Visible = False
        grpStdOffsetSetting.Visible = False
        grpMeasSetting.Visible = False
        grpMeasOffsetSetting.Visible = False

        ' RefCtrlPosAngle shows the groups that fit the present unit.
        Call RefCtrlPosAngle()

    End Sub
#End Region

    Private Sub RefCtrlPosAngle()
        '----------------------------------------------------------------------
        '機能: 「位置・角度補正」の表示更新
        '引数: なし
        '戻値: なし
        '機能説明: マシンタイプに応じて設定グループを表示し、位置・ラベルを設定する
        '    V1.6.0.0 新規追加
        '----------------------------------------------------------------------
        Dim sceneNo As Integer
        Dim unitItemIdent As String
        Dim unitNo As Integer
        Dim machineType As Integer
        Dim thetaType As Integer
        Dim stageCoordinateAxis As Integer

        ' The unit's kind is looked up the same way RefreshUnitList does, so it matches the entry
        ' the user selected.
        sceneNo = get_UnitDataN("sceneNo")
        unitNo = get_UnitDataN("unitNo")
        If sceneNo = -1 Then
            unitItemIdent = GetUnitItemIdent(unitNo)
        Else
            unitItemIdent = GetUnitItemIdent(sceneNo, unitNo)
        End If

        'modify 2008.01.25
        '初期姿勢角度が選択されているとき表示文字列の切り替え
        calInitialStdAngle.Caption = GetText("capInitialAngle")
        ' Both initial-angle captions are reset on every refresh, whatever the unit kind.
        calInitialMeasAngle.Caption = GetText("capInitialAngle")
        'end modifiy 2008.01.25
        If unitItemIdent = STAGEDATA_NAME Then '移動機器がStageの場合
            '----------------------------------------------------------------------
            '基準・計測・オフセットデータ設定グループ表示
            '----------------------------------------------------------------------
            machineType = get_UnitDataN("machineType")
            ' Types 0 and 7 use the XY-style reference groups and place their current-position
            ' group at (13, 223). Types 1 to 6 use the plain reference groups with the current
            ' group at (13, 336). Any other machine type shows nothing.
            Select Case machineType
                Case 0    'XY制御
                    grpStdSettingXY.Visible = True
                    grpStdOffsetSettingXY.Visible = True
                    grpMeasSettingXY.Visible = True
                    grpMeasOffsetSettingXY.Visible = True
                    grpCurrentSettingXY.Location = New Point(13, 223)
                    grpCurrentSettingXY.Visible = True
                Case 1, 2 'XT制御/YT制御
                    thetaType = get_UnitDataN("thetaType")
                    'add 2008.01.25
                    grpStdSetting.Visible = True
                    grpStdOffsetSetting.Visible = True
                    grpMeasSetting.Visible = True
                    grpMeasOffsetSetting.Visible = True
                    grpCurrentSettingXYT.Location = New Point(13, 336)
                    grpCurrentSettingXYT.Visible = True
                    ' thetaType chooses which stored value the theta control binds to: 0 binds the
                    ' angle and 1 binds the linear TH value. Any other value keeps the binding and
                    ' caption from the previous refresh.
                    Select Case thetaType
                        Case 0 '角度
                            calCurrentAxisTheta.DataIdent = "currentPosTheta"
                            calCurrentAxisTheta.Caption = GetText("calCurrentAxisAngle")
                        Case 1  'TH
                            calCurrentAxisTheta.DataIdent = "currentPosLinearTheta"
                            calCurrentAxisTheta.Caption = GetText("calCurrentAxisTH")
                    End Select
                Case 3   'UVW制御
                    grpStdSetting.Visible = True
                    grpStdOffsetSetting.Visible = True
                    grpMeasSetting.Visible = True
                    grpMeasOffsetSetting.Visible = True
                    grpCurrentSettingUVW.Visible = True
                    grpCurrentSettingUVW.Location = New Point(13, 336)
                Case 4  'UVWR制御
                    grpStdSetting.Visible = True
                    grpStdOffsetSetting.Visible = True
                    grpMeasSetting.Visible = True
                    grpMeasOffsetSetting.Visible = True
                    grpCurrentSettingUVWR.Visible = True
                    grpCurrentSettingUVWR.Location = New Point(13, 336)
                Case 5, 6
                    thetaType = get_UnitDataN("thetaType")
                    '---------------------------------------------------------
                    '動作軸グループ内
                    stageCoordinateAxis = get_UnitDataN("moveAxis")

                    grpStdSetting.Visible = True
                    grpStdOffsetSetting.Visible = True
                    grpMeasSetting.Visible = True
                    grpMeasOffsetSetting.Visible = True

                    grpCurrentSettingXT.Location = New Point(13, 336)
                    grpCurrentSettingXT.Visible = True
                    ' Only the row for the defined axis is shown. A moveAxis other than 0 or 1
                    ' leaves both rows as the last refresh set them.
                    If stageCoordinateAxis = 0 Then
                        lblCurrentAxisX8.Visible = True
                        calCurrentAxisX8.Visible = True
                        lblCurrentAxisY8.Visible = False
                        calCurrentAxisY8.Visible = False
                    ElseIf stageCoordinateAxis = 1 Then
                        lblCurrentAxisX8.Visible = False
                        calCurrentAxisX8.Visible = False
                        lblCurrentAxisY8.Visible = True
                        calCurrentAxisY8.Visible = True
                    End If

                    lblcalCurrentAxisThetaXT8.Visible = True
                    calCurrentAxisTheta8.Visible = True

                    Select Case thetaType
                        Case 0 '角度
                            calCurrentAxisTheta8.DataIdent = "currentPosTheta"
                            calCurrentAxisTheta8.Caption = GetText("calCurrentAxisAngle")
                        Case 1   'TH
                            calCurrentAxisTheta8.DataIdent = "currentPosLinearTheta"
                            calCurrentAxisTheta8.Caption = GetText("calCurrentAxisTH")
                    End Select
                Case 7    'X or Y制御
                    stageCoordinateAxis = get_UnitDataN("moveAxis")

                    grpStdSettingXY.Visible = True
                    grpStdOffsetSettingXY.Visible = True
                    grpMeasSettingXY.Visible = True
                    grpMeasOffsetSettingXY.Visible = True

                    grpCurrentSettingXorY.Location = New Point(13, 223)
                    grpCurrentSettingXorY.Visible = True

                    ' Same single-axis switch as types 5 and 6, applied to the X-or-Y group.
                    If stageCoordinateAxis = 0 Then
                        lblCurrentAxisX9.Visible = True
                        calCurrentAxisX9.Visible = True
                        lblCurrentAxisY9.Visible = False
                        calCurrentAxisY9.Visible = False
                    ElseIf stageCoordinateAxis = 1 Then
                        lblCurrentAxisX9.Visible = False
                        calCurrentAxisX9.Visible = False
                        lblCurrentAxisY9.Visible = True
                        calCurrentAxisY9.Visible = True
                    End If
            End Select
        ElseIf unitItemIdent = ROBOTDATA_NAME Then   'add 2008.01.25
            ' Only robot machine types 0 and 1 show groups; other robot types leave everything
            ' hidden.
            machineType = get_UnitDataN("machineType")
            Select Case machineType   'add 2008.01.25
                Case 0
                    grpCurrentSettingXY.Location = New Point(13, 223)
                    grpCurrentSettingXY.Visible = True
                    grpStdSettingXY.Visible = True
                    grpStdOffsetSettingXY.Visible = True
                    grpMeasSettingXY.Visible = True
                    grpMeasOffsetSettingXY.Visible = True
                Case 1
                    grpStdSetting.Visible = True
                    grpStdOffsetSetting.Visible = True
                    grpMeasSetting.Visible = True
                    grpMeasOffsetSetting.Visible = True
                    grpCurrentSettingXYT.Visible = True
                    grpCurrentSettingXYT.Location = New Point(13, 336)
                    ' Robot type 1 always binds theta to the angle value, unlike stage types 1 and
                    ' 2, which follow thetaType.
                    calCurrentAxisTheta.DataIdent = "currentPosTheta"
                    calCurrentAxisTheta.Caption = GetText("calCurrentAxisAngle")
            End Select
        Else
            ' Units that are neither stage nor robot, including the -1 case, show the four plain
            ' reference groups and no current-position group.
            grpStdSetting.Visible = True
            grpStdOffsetSetting.Visible = True
            grpMeasSetting.Visible = True
            grpMeasOffsetSetting.Visible = True
        End If
    End Sub
End Class
