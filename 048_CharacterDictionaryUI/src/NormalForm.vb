' Edits a character dictionary held by the unit behind this form: forty character codes, each with
' a count of registered patterns that can be enabled, disabled, deleted or moved to another code.
' Each handler writes a selection or request into the unit through UnitDataN or SetUnitData, then
' rebuilds the views from what the unit reports back: listCode shows the pattern count per code,
' listIndex shows the patterns of the current code, and UpdateOperationStatus enables buttons from
' the "valid" flag and that count. The isLoading flag is set around each programmatic change of a
' list, combo or page spinner, so their change handlers do not write it back into the unit. The
' same operations are also offered on the first tab's image through a context menu opened on mouse
' up.
Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl

Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Help page name passed to ShowHelp by the help button.
    ''' </summary>
    Private Const HELPFILE As String = "msr_characterDictionary.html"
    ''' <summary>
    ''' Number of character codes. It sizes menuIndexList and bounds the sender search in
    ''' MenuItemCode_Click, and it has to agree with the length of CHARACTERLIST and with the 0 To
    ''' 39 loops.
    ''' </summary>
    Private Const MAX_CHARACTER As Integer = 40
    ''' <summary>
    ''' Its only use in this file is as slot index 10 in InitControl, which is the entry for 'A'.
    ''' </summary>
    Private Const MAX_PATTERN As Integer = 10
    ''' <summary>
    ''' Display characters in code order: position n is the label for code n in listCode, cmbCode
    ''' and the menuIndexList mapping. For example, position 36 is '/' and position 39 is ')'.
    ''' </summary>
    Private Const CHARACTERLIST As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ/:()"

    ' メニューインデックスリスト（コンテキストメニュー）
    Private menuIndexList(MAX_CHARACTER - 1) As MenuItem

    ' ロード中
    Private isLoading As Boolean = False

    Public Sub New()
        MyBase.New()

        '    この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        imgMain.magnification = -1
        ' The first tab uses 10000, the same value tcNormal_SelectedIndexChanged restores when
        ' that tab is selected again.
        imgMain.subNo = 10000 ' 表示する(画像を表示する場合同じsubNoを指定すること)
        imgMain.unitNo = unitNo
        ' コントロールの表示設定
        InitControl()

        ' タブコントロールにタブスイッチボタンのコントロールをリンクします。
        tsbNormal.TabControl = tcNormal
        ' データの初期表示
        DataLoad()
    End Sub

    '----------------------------------------------------------------------
    '   OKボタンが押された場合のイベントハンドラ
    '----------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'ダイアログ結果を設定
        Me.DialogResult = DialogResult.OK
        'フォームを閉じます
        Me.Close()
    End Sub

    '----------------------------------------------------------------------
    '   キャンセルボタンが押された場合のイベントハンドラ
    '----------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'ダイアログ結果を設定
        Me.DialogResult = DialogResult.Cancel
        'フォームを閉じます
        Me.Close()
    End Sub

    '----------------------------------------------------------------------
    '   ヘルプボタンが押された場合のイベントハンドラ
    '----------------------------------------------------------------------
    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ShowHelp(HELPFILE)
    End Sub

    ''' <summary>
    ''' Switches imgMain's subNo between 10000 on the first tab and 0 on the others. It also moves
    ''' the OK, Cancel and Help buttons onto the selected page: adding a control to another page's
    ''' Controls reparents it, so the buttons stay visible on whichever tab is shown.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim selectNo As Integer = tcNormal.SelectedIndex
        If (selectNo = 0) Then
            imgMain.subNo = 10000
        Else
            imgMain.subNo = 0
        End If
        ' SelectedIndex is -1 when no tab is selected, and indexing TabPages with -1 would throw.
        If (selectNo >= 0) Then
            tcNormal.TabPages(selectNo).Controls.Add(btnOK)
            tcNormal.TabPages(selectNo).Controls.Add(btnCancel)
            tcNormal.TabPages(selectNo).Controls.Add(btnHelp)
        End If
    End Sub

    ' =================================================================
    '   Private Method
    ' =================================================================
    '----------------------------------------------------------------------
    '   コントロールの表示設定
    '----------------------------------------------------------------------
    Private Sub InitControl()

        ' 多言語テキストセット
        ' Mainタブタイトル
        tabMenu0.Text = GetText("tabReference")
        tabMenu1.Text = GetText("tabOperate")
        ' ボタン類
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("CANCEL")
        btnHelp.Text = GetText("HELP")
        ' 辞書登録画面
        grpDicCode.TitleText = GetText("registCharaView")
        ' The context menu has three top entries: enable, whose two children are indexed by the
        ' "enable" value in imgMain_MouseUp; code, whose children are indexed by codeNo; and
        ' delete.
        menuIndex.MenuItems(0).Text = GetText("menuEnable")
        menuIndex.MenuItems(0).MenuItems(0).Text = GetText("menuEnable0")
        menuIndex.MenuItems(0).MenuItems(1).Text = GetText("menuEnable1")
        menuIndex.MenuItems(1).Text = GetText("menuCode")
        menuIndex.MenuItems(2).Text = GetText("menuDelete")

        listCode.Columns(0).Text = GetText("clmCodeNo")
        listCode.Columns(1).Text = GetText("clmNum")
        listIndex.Columns(0).Text = GetText("clmIndex")
        listIndex.Columns(1).Text = GetText("clmAble")

        ' 文字コード
        lblCode.Text = GetText("characterCode")
        btnEnable.Text = GetText("enablePattern")
        btnDisable.Text = GetText("disablePattern")
        btnDelete.Text = GetText("deletePattern")
        btnEnableAll.Text = GetText("enableAllPattern")
        btnDisableAll.Text = GetText("disableAllPattern")
        btnDeleteAll.Text = GetText("deleteAllPattern")

        ' ページ操作
        grpPage.TitleText = GetText("turnPage")
        lblPage.Text = GetText("pageNo")

        ' 辞書操作
        grpDicSave.TitleText = GetText("dictSave")
        grpDicLoad.TitleText = GetText("dictLoad")
        lblSaveFileName.Text = GetText("filePath")
        lblLoadFileName.Text = GetText("filePath")
        btnLoad.Text = GetText("dictLoad")
        btnSave.Text = GetText("dictSave")

        ' Maps each code number to its context-menu item in CHARACTERLIST order.
        ' MenuItemCode_Click finds the chosen code by its position here, so this order must match
        ' the character list.
        menuIndexList(0) = MenuItemCode0
        menuIndexList(1) = MenuItemCode1
        menuIndexList(2) = MenuItemCode2
        menuIndexList(3) = MenuItemCode3
        menuIndexList(4) = MenuItemCode4
        menuIndexList(5) = MenuItemCode5
        menuIndexList(6) = MenuItemCode6
        menuIndexList(7) = MenuItemCode7
        menuIndexList(8) = MenuItemCode8
        menuIndexList(9) = MenuItemCode9
        menuIndexList(MAX_PATTERN) = MenuItemCodeA
        menuIndexList(11) = MenuItemCodeB
        menuIndexList(12) = MenuItemCodeC
        menuIndexList(13) = MenuItemCodeD
        menuIndexList(14) = MenuItemCodeE
        menuIndexList(15) = MenuItemCodeF
        menuIndexList(16) = MenuItemCodeG
        menuIndexList(17) = MenuItemCodeH
        menuIndexList(18) = MenuItemCodeI
        menuIndexList(19) = MenuItemCodeJ
        menuIndexList(20) = MenuItemCodeK
        menuIndexList(21) = MenuItemCodeL
        menuIndexList(22) = MenuItemCodeM
        menuIndexList(23) = MenuItemCodeN
        menuIndexList(24) = MenuItemCodeO
        menuIndexList(25) = MenuItemCodeP
        menuIndexList(26) = MenuItemCodeQ
        menuIndexList(27) = MenuItemCodeR
        menuIndexList(28) = MenuItemCodeS
        menuIndexList(29) = MenuItemCodeT
        menuIndexList(30) = MenuItemCodeU
        menuIndexList(31) = MenuItemCodeV
        menuIndexList(32) = MenuItemCodeW
        menuIndexList(33) = MenuItemCodeX
        menuIndexList(34) = MenuItemCodeY
        menuIndexList(35) = MenuItemCodeZ
        menuIndexList(36) = MenuItemCodeSL
        menuIndexList(37) = MenuItemCodeCO
        menuIndexList(38) = MenuItemCodeKS
        menuIndexList(39) = MenuItemCodeKE

        ' 文字コードコンボボックスの初期化
        cmbCode.DropDownStyle = ComboBoxStyle.DropDownList
        ' Combo items follow CHARACTERLIST, so SelectedIndex equals the code number stored in
        ' UnitDataN("codeNo").
        For cnt As Integer = 0 To 39
            cmbCode.Items.Add(CHARACTERLIST.Substring(cnt, 1))
        Next

        ' 辞書操作
        fldSaveFileName.RootFolder = GetFzPath(FzPathKind.Root)
        fldLoadFileName.RootFolder = GetFzPath(FzPathKind.Root)

        ' Both file pickers list only .cbd files, starting from the folder GetFzPath returns for
        ' FzPathKind.Root.
        fldSaveFileName.Filter = GetText("fileFilter") & "|*.cbd"
        fldLoadFileName.Filter = GetText("fileFilter") & "|*.cbd"

    End Sub

    '----------------------------------------------------------------------
    '   マクロデータの読込み
    '----------------------------------------------------------------------
    Private Sub DataLoad()
        ' Resets the unit's current code, pattern index and page before any view is built, so the
        ' form always opens on code 0, pattern 0 and page 1.
        UnitDataN("codeNo") = 0
        UnitDataN("indexNo") = 0
        UnitDataN("pageNo") = 1

        numPageNo.Value = 1
        ' These are set directly because assigning 1 to a spinner that is already 1 raises no
        ' ValueChanged, so that handler would not update them.
        btnLL.Enabled = False
        btnL.Enabled = False

        ' Selecting the combo at load must not move a pattern ("code"), so its handler is held off.
        isLoading = True
        cmbCode.SelectedIndex = CInt(UnitDataN("codeNo"))
        isLoading = False
        ' Order matters here: listCode is rebuilt first and selects the current row, and then
        ' listIndex and the button states read the same codeNo.
        UpdateListCode()
        UpdateListIndex()
        UpdateOperationStatus()
    End Sub

    ''' <summary>
    ''' Reacts only when the user picks a row. The focus test skips selections made by code while
    ''' listCode is unfocused, and the row is taken from the focused item rather than the selection
    ''' set. Any exception during the search is swallowed and leaves selectNo at -1, which ends the
    ''' handler.
    ''' </summary>
    Private Sub listCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listCode.SelectedIndexChanged
        Dim selectNo As Integer = -1

        If (isLoading = True) Then
            Return
        End If

        Try
            If (listCode.Focused = True) Then
                If (listCode.SelectedIndices.Count() <> 0) Then
                    For Each item As ListViewItem In listCode.Items
                        If (item.Focused = True) Then
                            selectNo = item.Index
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
        End Try
        If (selectNo = -1) Then
            Return
        End If

        ' The new code is written first so the index list, the status and the page spinner below
        ' all read the unit's state for that code.
        UnitDataN("codeNo") = selectNo

        UpdateListIndex()
        UpdateOperationStatus()

        ' The spinner and combo are set from unit data under isLoading, so numPageNo_ValueChanged
        ' and cmbCode_SelectedIndexChanged do not write the page or code back.
        isLoading = True
        ' ページ変更
        numPageNo.Value = UnitDataN("pageNo")
        cmbCode.SelectedIndex = CInt(UnitDataN("codeNo"))
        isLoading = False
        imgMain.Refresh()
    End Sub

    '文字コード、個数表示
    Private Sub UpdateListCode()
        ' Rebuilds all 40 rows from "patternNum", which holds two decimal digits per code: code n
        ' reads characters 2n and 2n+1. For code 3, the digits "05" at offsets 6 and 7 show as 5.
        ' Integer.Parse throws if the string is shorter than 80 characters or holds non-digits.
        Dim codeNo As Integer
        Dim patternNum As String
        Dim item As ListViewItem
        Dim num As Integer

        listCode.Items.Clear()
        patternNum = UnitDataS("patternNum")

        For cnt As Integer = 0 To 39
            item = New ListViewItem(CHARACTERLIST.Substring(cnt, 1))
            num = Integer.Parse(patternNum.Substring(cnt * 2, 2))
            item.SubItems.Add(num.ToString())
            listCode.Items.Add(item)
        Next

        codeNo = CInt(UnitDataN("codeNo"))

        ' Reselecting the current row raises listCode_SelectedIndexChanged, and isLoading turns
        ' that call into a no-op.
        isLoading = True
        listCode.Items(codeNo).Focused = True
        listCode.Items(codeNo).Selected = True
        isLoading = False
    End Sub

    '文字コード、個数表示(指定項目のみ)
    Private Sub UpdateListCodeSimple(ByVal codeNo As Integer)
        ' Rewrites only the count column of one row from the same two-digit field, for handlers
        ' where just one or two codes' counts change. codeNo must be between 0 and 39.
        Dim num As Integer
        Dim patternNum As String

        patternNum = UnitDataS("patternNum")
        num = Integer.Parse(patternNum.Substring(codeNo * 2, 2))
        listCode.Items(codeNo).SubItems(1).Text = num.ToString()
    End Sub

    '文字コード,パターン表示
    Private Sub listIndex_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listIndex.SelectedIndexChanged
        ' Uses the same focused-item search as listCode_SelectedIndexChanged. The chosen row
        ' becomes the unit's indexNo, and the combo is then reset to the unit's codeNo under
        ' isLoading.
        Dim selectNo As Integer = -1

        If (isLoading = True) Then
            Return
        End If

        Try
            If (listIndex.Focused = True) Then
                If (listIndex.SelectedIndices.Count() <> 0) Then
                    For Each item As ListViewItem In listIndex.Items
                        If (item.Focused = True) Then
                            selectNo = item.Index
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
        End Try

        If (selectNo = -1) Then Return

        UnitDataN("indexNo") = selectNo

        ' 操作状況更新
        UpdateOperationStatus()

        isLoading = True
        ' ページ変更
        cmbCode.SelectedIndex = CInt(UnitDataN("codeNo"))
        isLoading = False
        imgMain.Refresh()
    End Sub

    '有効/無効
    Private Sub listIndex_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles listIndex.ItemCheck
        ' ItemCheck fires before the box changes, so Checked still holds the old state. Clicking a
        ' checked row is about to uncheck it and writes enable = 0; clicking an unchecked row
        ' writes 1. The ON/OFF column is then updated in place from the value just written,
        ' instead of rebuilding listIndex.
        Dim indexno As Integer

        If (isLoading = True) Then
            Return
        End If

        ' The clicked row is stored as indexNo before "enable" is written, so the unit holds that
        ' row as current when the new state arrives.
        UnitDataN("indexNo") = e.Index

        If listIndex.Items(e.Index).Checked = True Then
            UnitDataN("enable") = 0
        Else
            UnitDataN("enable") = 1
        End If

        indexno = CInt(UnitDataN("indexNo"))

        If UnitDataN("enable") = 0 Then
            listIndex.Items(indexno).SubItems(1).Text = "OFF"
        Else
            listIndex.Items(indexno).SubItems(1).Text = "ON"
        End If

        ' Clears every selection, then focuses and selects only the clicked row, with isLoading
        ' keeping listIndex_SelectedIndexChanged idle. The loop always reads SelectedIndices(0)
        ' because each deselect removes that entry.
        isLoading = True
        While (listIndex.SelectedIndices.Count() <> 0)

            listIndex.Items(listIndex.SelectedIndices(0)).Focused = False
            listIndex.Items(listIndex.SelectedIndices(0)).Selected = False

        End While

        listIndex.Items(indexno).Focused = True
        listIndex.Items(indexno).Selected = True

        isLoading = False

        imgMain.Refresh()
    End Sub

    '有効/無効
    Private Sub UpdateListIndex()
        ' Rebuilds listIndex for the current code. The row count is that code's two-digit field in
        ' "patternNum", and row n shows digit n of "enableAll": '0' gives OFF and unchecked, '1'
        ' gives ON and checked. For example, a count of 3 with enableAll "101" gives rows 0 ON, 1
        ' OFF and 2 ON. With a count of 0 the list stays empty.
        Dim indexNo As Integer
        Dim codeNo As Integer
        Dim Segment As String
        Dim patternNum As String
        Dim disableDisp As String() = {"OFF", "ON"}
        Dim item As ListViewItem
        Dim cnt As Integer
        Dim enableInfo As Integer
        Dim num As Integer

        listIndex.Items.Clear()
        Segment = UnitDataS("enableAll")
        codeNo = CInt(UnitDataN("codeNo"))
        patternNum = UnitDataS("patternNum")

        'パターン数
        num = Integer.Parse(patternNum.Substring(codeNo * 2, 2))
        '表示項目数
        If (num > 0) Then
            ' isLoading stays set while rows are added, so any ItemCheck they raise is ignored.
            isLoading = True
            For cnt = 0 To num - 1
                item = New ListViewItem(CStr(cnt))
                enableInfo = Integer.Parse(Segment.Substring(cnt, 1))
                item.SubItems.Add(disableDisp(enableInfo))
                If (enableInfo = 0) Then
                    item.Checked = False
                Else
                    item.Checked = True
                End If
                listIndex.Items.Add(item)
            Next
            isLoading = False
        End If

        'フォーカス項目
        indexNo = CInt(UnitDataN("indexNo"))

        ' The stored index is focused only if it names an existing row, so a code with no patterns
        ' leaves nothing selected.
        If (indexNo < num) Then
            isLoading = True
            listIndex.Items(indexNo).Focused = True
            listIndex.Items(indexNo).Selected = True
            isLoading = False
        End If

    End Sub

    ''' <summary>
    ''' Writes the picked code to the "code" key, then refreshes only the old and new codes' counts
    ''' and rebuilds the pattern list and button states. Finally it resets the combo to the unit's
    ''' codeNo, so the combo ends on the code the unit reports rather than on the user's pick.
    ''' </summary>
    Private Sub cmbCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCode.SelectedIndexChanged
        If (isLoading = True) Then
            Return
        End If

        Dim oldCodeNo As Integer
        Dim newCodeNo As Integer

        oldCodeNo = CInt(UnitDataN("codeNo"))
        newCodeNo = cmbCode.SelectedIndex
        UnitDataN("code") = newCodeNo

        UpdateListCodeSimple(oldCodeNo)
        UpdateListCodeSimple(newCodeNo)
        UpdateListIndex()
        UpdateOperationStatus()

        isLoading = True
        cmbCode.SelectedIndex = CInt(UnitDataN("codeNo"))
        isLoading = False
        imgMain.Refresh()
    End Sub

    '有効
    Private Sub btnEnable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnable.Click
        ' Writes the enable state for the current pattern, then rebuilds listIndex so its ON/OFF
        ' column shows the unit's stored value.
        UnitDataN("enable") = 1
        UpdateListIndex()
        imgMain.Refresh()
    End Sub

    '無効
    Private Sub btnDisable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDisable.Click
        UnitDataN("enable") = 0
        UpdateListIndex()
        imgMain.Refresh()
    End Sub

    '１文字削除
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' The delete is requested by reading the "delete" key. Afterwards only the current code's
        ' count row is refreshed, and the pattern list and button states are rebuilt because the
        ' count may now be zero.
        Dim ret As Integer
        ret = CInt(UnitDataN("delete"))
        'リスト更新
        UpdateListCodeSimple(CInt(UnitDataN("codeNo")))
        UpdateListIndex()
        UpdateOperationStatus()
        imgMain.Refresh()
    End Sub

    '有効
    Private Sub btnEnableAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnableAll.Click
        ' Writes the all-patterns flag for the current code, after which listIndex is rebuilt from
        ' "enableAll".
        UnitDataN("enableAll") = 1
        UpdateListIndex()
        imgMain.Refresh()
    End Sub

    '無効
    Private Sub btnDisableAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDisableAll.Click
        UnitDataN("enableAll") = 0
        UpdateListIndex()
        imgMain.Refresh()
    End Sub

    '文字種削除
    Private Sub btnDeleteAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteAll.Click
        ' Same sequence as btnDelete_Click, but the request is made by reading the "deleteAll"
        ' key.
        Dim ret As Integer
        ret = CInt(UnitDataN("deleteAll"))
        'リスト更新
        UpdateListCodeSimple(CInt(UnitDataN("codeNo")))
        UpdateListIndex()
        UpdateOperationStatus()
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Enables the single-pattern controls (combo, enable, disable, delete) only when the unit
    ''' reports "valid" as 1. The all-pattern buttons are enabled only when the current code's
    ''' two-digit count is nonzero.
    ''' </summary>
    Private Sub UpdateOperationStatus()
        Dim flg As Boolean
        Dim codeNo As Integer
        Dim num As Integer
        Dim patternNum As String

        flg = (CInt(UnitDataN("valid")) = 1)

        '１文字操作可否
        cmbCode.Enabled = flg
        btnEnable.Enabled = flg
        btnDisable.Enabled = flg
        btnDelete.Enabled = flg

        'パターン数取得
        codeNo = CInt(UnitDataN("codeNo"))
        patternNum = UnitDataS("patternNum")
        num = Integer.Parse(patternNum.Substring(codeNo * 2, 2))

        '全文字操作可否
        flg = (num <> 0)
        btnEnableAll.Enabled = flg
        btnDisableAll.Enabled = flg
        btnDeleteAll.Enabled = flg

    End Sub

    '画像エリアMouseUp時処理
    Private Sub imgMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseUp
        ' Runs on a mouse-up from any button, and only on the first tab. The click point is sent
        ' to the unit as "position", and a nonzero result stops the handler. Otherwise the views
        ' are rebuilt for the code and index the unit then reports, and when "valid" is 1 the
        ' context menu opens at the click with the current enable state and code ticked.
        Dim x As Integer = e.X
        Dim y As Integer = e.Y
        Dim codeNo As Integer
        Dim indexNo As Integer
        Dim listEvent As Integer
        Dim ret As Integer
        Dim flg As Boolean

        If (tcNormal.SelectedIndex <> 0) Then
            Return
        End If

        ' Packs x into the high 16 bits and y into the low 16 bits: x = 5 and y = 7 give 5 * 65536
        ' + 7 = 327687.
        ret = SetUnitData("position", x * &H10000 + y)

        If (ret <> 0) Then
            Return
        End If

        codeNo = CInt(UnitDataN("codeNo"))
        indexNo = CInt(UnitDataN("indexNo"))

        ' A negative code or index means no pattern is current, so nothing is reselected and no
        ' menu is shown.
        If (codeNo < 0 Or indexNo < 0) Then
            Return
        End If

        imgMain.Refresh()
        UpdateListIndex()
        UpdateOperationStatus()
        ' listCode is cleared and the current row selected under isLoading, so
        ' listCode_SelectedIndexChanged and cmbCode_SelectedIndexChanged do not write back.
        isLoading = True
        While (listCode.SelectedIndices.Count() <> 0)

            listCode.Items(listCode.SelectedIndices(0)).Focused = False
            listCode.Items(listCode.SelectedIndices(0)).Selected = False

        End While

        listCode.Items(codeNo).Focused = True
        listCode.Items(codeNo).Selected = True
        cmbCode.SelectedIndex = codeNo
        isLoading = False

        flg = (CInt(UnitDataN("valid")) = 1)
        If (flg = False) Then
            Return
        End If

        ' Clears every tick in the three top entries' submenus before ticking the current ones.
        ' Entries without children are skipped by the count check.
        For cnt As Integer = 0 To 2
            If (menuIndex.MenuItems(cnt).MenuItems.Count() > 0) Then
                For child As Integer = 0 To menuIndex.MenuItems(cnt).MenuItems.Count() - 1
                    menuIndex.MenuItems(cnt).MenuItems(child).Checked = False
                Next
            End If
        Next

        ' The "enable" value, 0 or 1, indexes the enable submenu directly, and codeNo indexes the
        ' code submenu.
        listEvent = CInt(UnitDataN("enable"))
        menuIndex.MenuItems(0).MenuItems(listEvent).Checked = True
        menuIndex.MenuItems(1).MenuItems(codeNo).Checked = True
        menuIndex.Show(imgMain, New Point(e.X, e.Y))

    End Sub

    '右クリックメニュー
    Private Sub MenuItemDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemDisable.Click
        ' Context-menu counterparts of btnDisable_Click and btnEnable_Click. They write the same
        ' "enable" values and do the same listIndex rebuild.
        UnitDataN("enable") = 0
        UpdateListIndex()
        imgMain.Refresh()
    End Sub

    '右クリックメニュー
    Private Sub MenuItemEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemEnable.Click
        UnitDataN("enable") = 1
        UpdateListIndex()
        imgMain.Refresh()
    End Sub

    '右クリックメニュー
    Private Sub MenuItemCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCode0.Click, MenuItemCode1.Click, MenuItemCode2.Click, MenuItemCode3.Click, MenuItemCode4.Click, MenuItemCode5.Click, MenuItemCode6.Click, MenuItemCode7.Click, MenuItemCode8.Click, MenuItemCode9.Click, MenuItemCodeA.Click, MenuItemCodeB.Click, MenuItemCodeC.Click, MenuItemCodeD.Click, MenuItemCodeE.Click, MenuItemCodeF.Click, MenuItemCodeG.Click, MenuItemCodeH.Click, MenuItemCodeI.Click, MenuItemCodeJ.Click, MenuItemCodeK.Click, MenuItemCodeL.Click, MenuItemCodeM.Click, MenuItemCodeN.Click, MenuItemCodeO.Click, MenuItemCodeP.Click, MenuItemCodeQ.Click, MenuItemCodeR.Click, MenuItemCodeS.Click, MenuItemCodeT.Click, MenuItemCodeU.Click, MenuItemCodeV.Click, MenuItemCodeW.Click, MenuItemCodeX.Click, MenuItemCodeY.Click, MenuItemCodeZ.Click, MenuItemCodeSL.Click, MenuItemCodeCO.Click, MenuItemCodeKS.Click, MenuItemCodeKE.Click
        ' Finds which code item raised the click by comparing sender with menuIndexList, and
        ' writes that number to "code". It then refreshes the old and new counts and rebuilds the
        ' pattern list and status, like cmbCode_SelectedIndexChanged but without resetting the
        ' combo.
        Dim oldCodeNo As Integer
        Dim newCodeNo As Integer

        oldCodeNo = CInt(UnitDataN("codeNo"))

        For newCodeNo = 0 To MAX_CHARACTER - 1
            If (sender.Equals(menuIndexList(newCodeNo))) Then
                UnitDataN("code") = newCodeNo
                Exit For
            End If
        Next

        UpdateListCodeSimple(oldCodeNo)
        UpdateListCodeSimple(newCodeNo)
        UpdateListIndex()
        UpdateOperationStatus()
        imgMain.Refresh()
    End Sub

    '右クリックメニュー
    Private Sub MenuItemDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemDelete.Click
        ' Context-menu version of btnDelete_Click, with the same read of "delete" and the same
        ' refresh.
        Dim ret As Integer
        ret = CInt(UnitDataN("delete"))
        'リスト更新
        UpdateListCodeSimple(CInt(UnitDataN("codeNo")))
        UpdateListIndex()
        UpdateOperationStatus()
        imgMain.Refresh()
    End Sub

    'ページ操作
    Private Sub btnLL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLL.Click
        ' Page buttons only set numPageNo; storing the page and refreshing the views happen in
        ' numPageNo_ValueChanged. btnL and btnR are disabled at the bounds, so their one-step
        ' moves stay within MinValue and MaxValue.
        numPageNo.Value = numPageNo.MinValue
        imgMain.Refresh()
    End Sub

    '1つ前
    Private Sub btnL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnL.Click
        numPageNo.Value = numPageNo.Value - 1
        imgMain.Refresh()
    End Sub

    '1つ後
    Private Sub btnR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnR.Click
        numPageNo.Value = numPageNo.Value + 1
        imgMain.Refresh()
    End Sub

    'ページ操作
    Private Sub btnRR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRR.Click
        numPageNo.Value = numPageNo.MaxValue
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' The arrow buttons are updated before the isLoading check, so they match the value even when
    ''' it was set by code, as in listCode_SelectedIndexChanged. A user change writes "pageNo",
    ''' rebuilds the pattern list and status, and reselects the unit's current code in listCode and
    ''' cmbCode under isLoading.
    ''' </summary>
    Private Sub numPageNo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numPageNo.ValueChanged
        btnLL.Enabled = (numPageNo.Value <> numPageNo.MinValue)
        btnL.Enabled = (numPageNo.Value <> numPageNo.MinValue)
        btnR.Enabled = (numPageNo.Value <> numPageNo.MaxValue)
        btnRR.Enabled = (numPageNo.Value <> numPageNo.MaxValue)

        If (isLoading = True) Then
            Return
        End If

        Dim codeNo As Integer

        UnitDataN("pageNo") = numPageNo.Value
        imgMain.Refresh()
        UpdateListIndex()
        UpdateOperationStatus()

        codeNo = CInt(UnitDataN("codeNo"))

        isLoading = True
        While (listCode.SelectedIndices.Count() <> 0)

            listCode.Items(listCode.SelectedIndices(0)).Focused = False
            listCode.Items(listCode.SelectedIndices(0)).Selected = False

        End While

        listCode.Items(codeNo).Focused = True
        listCode.Items(codeNo).Selected = True
        cmbCode.SelectedIndex = codeNo
        isLoading = False

    End Sub

    '保存
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        ' Asks the unit to save the dictionary to the chosen file. A nonzero result is shown as a
        ' save failure and zero as success.
        Dim ret As Integer

        ret = SetUnitData("dicSave", fldSaveFileName.FileName)

        If (ret <> 0) Then
            ' 保存に失敗しました。
            MessageDialog.Show(GetText("saveError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        Else
            ' 保存しました
            MessageDialog.Show(GetText("saveComplete"), GetText("Title"), MessageBoxButtons.OK)
        End If
    End Sub

    '復元
    Private Sub btnLoad_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLoad.Click
        ' Asks the unit to load the chosen file. Only on success are the views rebuilt, using
        ' UpdateListCode rather than the single-row update because every code's count may have
        ' changed.
        Dim ret As Integer

        ret = SetUnitData("dicLoad", fldLoadFileName.FileName)

        If (ret <> 0) Then
            ' 復元に失敗しました。
            MessageDialog.Show(GetText("loadError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        Else
            ' 復元しました
            MessageDialog.Show(GetText("loadComplete"), GetText("Title"), MessageBoxButtons.OK)
            UpdateListCode()
            UpdateListIndex()
            UpdateOperationStatus()
            imgMain.Refresh()
        End If
    End Sub

End Class
