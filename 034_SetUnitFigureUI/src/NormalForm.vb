' Dialog for a unit's figure-setting parameters: the user fills up to eight slots, each naming a
' target unit and a registered figure number, then checks target figures and edits each figure's
' setup values as expressions. All values live in the unit's named data and are read and written
' through get_UnitDataN, set_UnitDataN and their string forms. The slot chosen in
' listSetTargetData is copied into the plain keys unitIndex, targetUnitNo and registFigureNo, and
' the chosen figure into targetFigureNo; the refresh methods read these keys. Refreshes run in a
' fixed order (slot list, target figure list, setup data list) and clear isLoadFlag while they
' change controls, so the change and check handlers do not write those values back. Figure names
' come from the target unit's FigureInfo text and from figureInfoTable, and clicking the image
' offers the defined figures in a popup menu that selects the matching listTarget row.
Option Strict On
Option Explicit On

Imports System.Collections
Imports FZ_FormBase
Imports FZ_CustomControl

Public Class NormalForm

    ''<summary>ヘルプファイル</summary>
    Private Const HELPFILE As String = "msp_figset.html"

    ''<summary>表示可能な文字数</summary>
    Private Const EXPRESSION_MAX_STRNUM As Integer = 256
    '図形数
    Private Const MAX_FIGURE_NUM As Integer = 8
    ''' <summary>
    ''' Highest figure number listed for a unit; figure tables and the figure combo hold
    ''' FIGURE_NO_MAX + 1 entries (0 to 1000), so an entry's index equals its figure number.
    ''' </summary>
    Private Const FIGURE_NO_MAX As Integer = 1000
    ''' <summary>
    ''' Number of set-target slots; slot keys such as targetUnitNo_0 to targetUnitNo_7 and the
    ''' clamps to 0..7 elsewhere follow this count.
    ''' </summary>
    Private Const MAX_UNIT_NUM As Integer = 8
    ''' <summary>
    ''' Cleared while the form changes its own controls; the unit combo, figure combo and ItemCheck
    ''' handlers skip writing to unit data while it is False. It starts False, so the combo fill
    ''' during Load writes nothing.
    ''' </summary>
    Private isLoadFlag As Boolean = False
    ''' <summary>
    ''' Bit mask of figure slots with a known figure type; bit i stands for listTarget row i and
    ''' menuItem i. Built in imgMain_MouseUp and reused by MenuItem_Click.
    ''' </summary>
    Private figureNoList As Integer = 0
    ''' <summary>
    ''' Point in imgMain of the last mouse-up, where the figure menu pops up.
    ''' </summary>
    Private menuPoint As Point     '表示位置
    ''' <summary>
    ''' Maps a figure type (1, 2, 4 and so on up to &amp;H200) to its FigureInfo; filled once by
    ''' CreateFigureInfoTable at load.
    ''' </summary>
    Private figureInfoTable As Hashtable
    Private Const SUBNO_COMMON As Integer = 10000
    ''' <summary>
    ''' Sub number given to imgMain in InitControl.
    ''' </summary>
    Private Const SUBNO_COMMON_UNITFIG As Integer = 10001

#Region "Private classes"
    ''' <summary>
    ''' Display data per figure type: name is the localized type name, and setdata holds the label
    ''' of each setup value in the order the values are indexed in the setupData keys.
    ''' </summary>
    Private Structure FigureInfo
        Public name As String
        Public setdata() As String
    End Structure
#End Region

    Public Sub New()
        InitializeComponent()
        ' imgMain_MouseUp has no Handles clause, so this AddHandler is its only hookup.
        AddHandler imgMain.MouseUp, AddressOf imgMain_MouseUp
    End Sub

    ''' <summary>
    ''' フォームロード時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '図形情報テーブル作成
        CreateFigureInfoTable()
        'コントロールの初期化
        InitControl()

        'タブコントロールの初期設定
        tsbNormal.TabControl = tcNormal

        '図形NO一覧作成
        MakeFigureList(CInt(get_UnitDataN("targetUnitNo")), cmbFigureNo)
        ' DropDownList limits the combo to its listed entries, so a user choice is always one of
        ' the figure numbers 0 to FIGURE_NO_MAX.
        cmbFigureNo.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    ''' <summary>
    ''' OKボタン押し下げ時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' DataSave walks each checked slot and reloads the lists from its values, leaving
        ' unitIndex, targetUnitNo and registFigureNo on the last checked slot.
        DataSave()      '値のセーブ
        Me.DialogResult = Windows.Forms.DialogResult.OK '戻り値を設定
        Me.Close()      'フォームをアンロード

    End Sub


    ''' <summary>
    ''' Cancelボタン押し下げ時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel writes nothing itself; values the handlers stored with set_UnitDataN while the
        ' dialog was open were written as they changed.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel '戻り値を設定
        Me.Close()      'フォームをアンロード

    End Sub

    ''' <summary>
    ''' タブ切り替え時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim currIndex As Integer

        currIndex = tcNormal.SelectedIndex
        ' SelectedIndex is -1 when no tab is selected, and then the buttons stay where they are.
        If currIndex >= 0 Then
            ' Adding a control to another page's Controls collection moves it there, so the single
            ' OK/Cancel pair follows the selected tab.
            tcNormal.TabPages(currIndex).Controls.Add(btnOK)
            tcNormal.TabPages(currIndex).Controls.Add(btnCancel)
        End If

    End Sub

    ''' <summary>
    ''' コントロールの初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()
        Dim i As Integer

        '共通で使用する図形描画設定
        imgMain.magnification = -1
        ' The image draws for this dialog's own unit (unitNo), not for the target units chosen in
        ' the slots.
        imgMain.unitNo = unitNo
        imgMain.subNo = SUBNO_COMMON_UNITFIG

        'テキスト設定
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        tabMenu1.Text = GetText("ParamSet")
        UnitcmbUnit.NothingString = GetText("Nothing")
        grpDataSet.TitleText = GetText("Setting")
        lblUnit.Text = GetText("TargetUnit")
        lblRegistNo.Text = GetText("RegistNo")
        grpSetTargetData.TitleText = GetText("SetTargetData")
        listSetTargetData.Columns(0).Text = GetText("No")
        listSetTargetData.Columns(1).Text = GetText("TargetUnitNo")
        listSetTargetData.Columns(2).Text = GetText("RegistFigureNo")
        listTarget.Columns(0).Text = GetText("No")
        listTarget.Columns(1).Text = GetText("TargetFigure")
        listSetData.Columns(0).Text = GetText("DataName")
        listSetData.Columns(1).Text = GetText("DataValue")
        btnEdit.Text = GetText("Edit")


        ' Eight fixed rows numbered 0 to 7 with empty unit and figure cells;
        ' UpdateSetTargetDataList fills them by index, so these rows must exist before any
        ' refresh.
        With listSetTargetData
            .Items.Clear()

            For i = 0 To MAX_UNIT_NUM - 1
                Dim lvi As New ListViewItem(CStr(i))
                lvi.SubItems.Add("")
                lvi.SubItems.Add("")
                .Items.Add(lvi)
            Next
        End With

        ' Eight fixed rows, one per figure slot, with an empty name cell that UpdateTargetList
        ' fills by index.
        With listTarget
            .Items.Clear()

            For i = 0 To MAX_FIGURE_NUM - 1
                Dim lvi As New ListViewItem(CStr(i))
                lvi.SubItems.Add("")
                .Items.Add(lvi)
            Next
        End With
        ' The Then branch is empty: only when neither SetParam nor allEditable is listed in the
        ' unit's editableData is the list painted gold as read-only. The same test recurs
        ' throughout the form.
        If (isEditableParam("SetParam") = True Or isEditableParam("allEditable") = True) Then
        Else
            listSetTargetData.BackColor = Color.Gold
        End If

    End Sub

    ''' <summary>
    ''' 画面更新処理（オーバーライド）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function UpdateTargetData() As Integer
        Dim unitIndex As Integer = 0
        ' SelectedIndices(0) throws when no row is selected; the empty Catch then leaves slot 0.
        Try
            unitIndex = listSetTargetData.SelectedIndices(0)
        Catch
        End Try
        ' 7 is MAX_UNIT_NUM - 1; an out-of-range slot falls back to slot 0.
        If unitIndex < 0 Or unitIndex > 7 Then
            unitIndex = 0
        End If
        ' The chosen slot's values are copied into the plain keys that the refresh methods and
        ' MakeFigureList read.
        set_UnitDataN("unitIndex", unitIndex)
        Dim targetUnitNo As Integer = CInt(get_UnitDataN("targetUnitNo_" & unitIndex))
        Dim registFigureNo As Integer = CInt(get_UnitDataN("registFigureNo_" & unitIndex))
        set_UnitDataN("targetUnitNo", targetUnitNo)
        set_UnitDataN("registFigureNo", registFigureNo)

        ' Order matters: the slot list, then the target list, then the setup list; each refresh
        ' method sets isLoadFlag back to True when it ends.
        UpdateSetTargetDataList()

        'ターゲットリスト
        UpdateTargetList()


        '設定データリスト
        UpdateSetupDataList()

        '対象ユニット
        isLoadFlag = False
        ' isLoadFlag is cleared again just above because the refreshes set it True; otherwise
        ' setting ItemNo could let UnitcmbUnit_SelectedIndexChanged write targetUnitNo_ for the
        ' slot and refresh everything again.
        UnitcmbUnit.ItemNo = targetUnitNo

        '図形NO一覧作成
        MakeFigureList(UnitcmbUnit.ItemNo, cmbFigureNo)
        isLoadFlag = True


    End Function

    ''' <summary>
    ''' 全ての対象データ設定を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataSave()
        ' Mutes the handlers while each checked slot is loaded.
        isLoadFlag = False
        '各Indexデータを設定
        For i As Integer = 0 To MAX_UNIT_NUM - 1
            ' Slots whose targetUnitCheck_ is not 1 are skipped; with none checked, only
            ' isLoadFlag changes.
            Dim cont As Integer = CInt(get_UnitDataN("targetUnitCheck_" & i))
            If cont = 1 Then
                ' For a checked slot 3: unitIndex becomes 3, targetUnitNo becomes targetUnitNo_3
                ' and registFigureNo becomes registFigureNo_3, then the target and setup lists
                ' reload from them.
                set_UnitDataN("unitIndex", i)
                Dim targetUnitNo As Integer = CInt(get_UnitDataN("targetUnitNo_" & i))
                set_UnitDataN("targetUnitNo", targetUnitNo)
                Dim registFigureNo As Integer = CInt(get_UnitDataN("registFigureNo_" & i))
                set_UnitDataN("registFigureNo", registFigureNo)

                'ターゲットリスト更新
                UpdateTargetList()
                '設定データリスト更新
                UpdateSetupDataList()
            End If
        Next

        isLoadFlag = True

    End Sub

    ''' <summary>
    ''' 対象データ設定一覧と編集状態の更新を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateSetTargetDataList()
        ' Muted so that setting Checked below does not let listSetTargetData_ItemCheck write
        ' targetUnitCheck_ back.
        isLoadFlag = False
        Dim cont, regiFigNo, selectIndex, targetNo As Integer
        For i As Integer = 0 To MAX_UNIT_NUM - 1
            '編集状態
            cont = CInt(get_UnitDataN("targetUnitCheck_" & i))
            ' Only the value 1 checks the row; any other value unchecks it.
            If (cont = 1) Then
                listSetTargetData.Items(i).Checked = True
            Else
                listSetTargetData.Items(i).Checked = False
            End If

            'ターゲットユニット
            targetNo = CInt(get_UnitDataN("targetUnitNo_" & CStr(i)))
            ' The unit cell reads as the number, a dot and the unit title, e.g. "3." followed by
            ' unit 3's title.
            listSetTargetData.Items(i).SubItems(1).Text = (CStr(targetNo) & "." & FZ_FormBase.FZ_FormBase.GetUnitTitle(targetNo))

            '登録図形No
            regiFigNo = CInt(get_UnitDataN("registFigureNo_" & CStr(i)))
            Dim textHandle As IntPtr
            Dim figureInfoText, numberText, nameText, itemIdent As String
            ' Number-to-label table for figure numbers 0 to FIGURE_NO_MAX (1001 entries), rebuilt
            ' for each row from that row's target unit.
            Dim figList(FIGURE_NO_MAX) As String

            'テキストデータの読み込み
            itemIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(targetNo)
            ' The text handle is closed right after its single read; the FigureInfo entry is a
            ' ';'-separated list of "name number" pairs.
            textHandle = FZ_FormBase.FZ_FormBase.OpenTextData(itemIdent, 0)
            figureInfoText = FZ_FormBase.FZ_FormBase.GetText(textHandle, "FigureInfo")
            FZ_FormBase.FZ_FormBase.CloseTextData(textHandle)
            Dim tmp() As String = figureInfoText.Split(";".ToCharArray())

            '図形No変換テーブル初期化
            For m As Integer = 0 To FIGURE_NO_MAX
                ' Default label is the bare number with a dot, e.g. "5.", for numbers the unit
                ' does not name.
                figList(m) = m.ToString() & "."
            Next

            For j As Integer = 0 To tmp.Length - 1
                Dim tmpnum As Integer = -1
                ' An entry needs at least one space; the number is the text after the last space
                ' and the name is everything before it, so "Edge A 12" gives number 12, name "Edge
                ' A" and label "12.Edge A".
                If tmp(j).Split(" ".ToCharArray()).Length >= 2 Then
                    numberText = tmp(j).Substring(tmp(j).LastIndexOf(" ") + 1)
                    nameText = tmp(j).Substring(0, tmp(j).LastIndexOf(" "))
                    Try
                        ' A non-numeric number skips the entry; numbers outside 0..FIGURE_NO_MAX
                        ' are dropped by the range check below.
                        tmpnum = Integer.Parse(numberText)
                    Catch ex As Exception
                        Continue For
                    End Try
                    If tmpnum >= 0 And tmpnum <= FIGURE_NO_MAX Then
                        figList(tmpnum) = numberText & "." & nameText
                    End If
                End If
            Next

            ' The row's registFigureNo_ is used directly as the index into figList, so it must lie
            ' in 0..FIGURE_NO_MAX.
            listSetTargetData.Items(i).SubItems(2).Text = figList(regiFigNo)

            ' A cyan first cell marks a slot whose check key, e.g. targetUnitCheck_2, is bound in
            ' the unit's inputAssignment; UseItemStyleForSubItems must be False for a sub-item
            ' colour to show.
            If isVariableSet("targetUnitCheck_" & i.ToString("0")) Then
                listSetTargetData.Items(i).UseItemStyleForSubItems = False
                listSetTargetData.Items(i).ListView.Items(i).SubItems(0).BackColor = Drawing.Color.Cyan
            End If

            ' Without SetParam or allEditable the slot's number cell turns gold.
            If (isEditableParam("SetParam") = True Or isEditableParam("allEditable") = True) Then
            Else
                listSetTargetData.Items(i).UseItemStyleForSubItems = False
                listSetTargetData.Items(i).SubItems(0).BackColor = Color.Gold
            End If


        Next


        ' Handlers are enabled again before the selection moves, so selection events raised below
        ' run with isLoadFlag True.
        isLoadFlag = True
        'タブフォーカス
        selectIndex = CInt(get_UnitDataN("unitIndex"))
        ' A stored unitIndex outside 0..7 selects slot 0.
        If selectIndex < 0 Or selectIndex > 7 Then
            selectIndex = 0
        End If
        listSetTargetData.Focus()
        ' Focus is requested first because listSetTargetData_SelectedIndexChanged ignores
        ' selection changes while the list is not focused.
        listSetTargetData.Items(selectIndex).Focused = True
        listSetTargetData.Items(selectIndex).Selected = True

        'データ設定グループ
        grpDataSet.Enabled = listSetTargetData.Items(selectIndex).Checked
    End Sub

    ''' <summary>
    ''' ターゲットリストを更新する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateTargetList()

        Dim figureCheck As Integer = &H0
        Dim figureType As Integer = &H0
        Dim info As FigureInfo
        Dim figureName As String = ""
        Dim currentUnitIndex As Integer = 0
        ' Muted so that setting Checked below does not let listTarget_ItemCheck store figureCheck
        ' values.
        isLoadFlag = False

        ' With no slot selected, SelectedIndices(0) throws and slot 0 is used for the cyan test.
        Try
            currentUnitIndex = listSetTargetData.SelectedIndices(0)
        Catch
        End Try


        For i As Integer = 0 To MAX_FIGURE_NUM - 1
            ' The type key has no separator, so slot 3 reads figureType3; types missing from
            ' figureInfoTable show the Undefined text.
            figureType = CInt(get_UnitDataN("figureType" & CStr(i)))
            If Not figureInfoTable.ContainsKey(figureType) Then
                figureName = GetText("Undefined")
            Else

                info = CType(figureInfoTable(figureType), FigureInfo)
                figureName = CStr(info.name)
            End If

            listTarget.Items(i).SubItems(1).Text = figureName

            '編集状態
            figureCheck = CInt(get_UnitDataN("figureCheck" & CStr(i)))

            ' Only the value 1 checks the row.
            If (figureCheck = 1) Then
                listTarget.Items(i).Checked = True
            Else
                listTarget.Items(i).Checked = False
            End If

            ' The assignment ident joins the slot and figure digits: slot 2 and figure 5 give
            ' figureCheck25. The Else branch clears a cyan mark left from a previously shown slot.
            If isVariableSet("figureCheck" & currentUnitIndex.ToString("0") & i.ToString("0")) Then
                listTarget.Items(i).UseItemStyleForSubItems = False
                listTarget.Items(i).SubItems(0).BackColor = Color.Cyan
            Else
                listTarget.Items(i).UseItemStyleForSubItems = False
                listTarget.Items(i).SubItems(0).BackColor = Color.Transparent
            End If

            ' Read-only rows are gold across both cells.
            If (isEditableParam("SetParam") = True Or isEditableParam("allEditable") = True) Then
            Else
                listTarget.Items(i).BackColor = Color.Gold
                listTarget.Items(i).SubItems(1).BackColor = Color.Gold
            End If

        Next


        isLoadFlag = True
        'タブフォーカス
        Dim selectIndex As Integer = CInt(get_UnitDataN("targetFigureNo"))
        If selectIndex < 0 Or selectIndex > 7 Then
            selectIndex = 0
        End If
        listTarget.Items(selectIndex).Focused = True
        listTarget.Items(selectIndex).Selected = True


    End Sub

    ''' <summary>
    ''' 設定データリストを更新する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateSetupDataList()
        Dim figureType As Integer
        Dim info As FigureInfo
        Dim targetFigureNo As Integer
        Dim uindex As Integer
        Dim listItem As ListViewItem

        ' Rows are rebuilt from scratch on each call, and the image is redrawn.
        listSetData.Items.Clear()
        imgMain.Refresh()
        ' Reads the current figure's type from the plain figureType key; an unknown type leaves
        ' the list empty.
        figureType = CInt(get_UnitDataN("figureType"))
        If Not figureInfoTable.ContainsKey(figureType) Then
            Return
        Else
            info = CType(figureInfoTable(figureType), FigureInfo)
        End If

        'listView更新
        targetFigureNo = CInt(get_UnitDataN("targetFigureNo"))

        uindex = CInt(get_UnitDataN("unitIndex"))

        'ポリゴン図形
        If figureType = 512 Then
            ' Polygon (&H200) rows are counted by dataNo, not by setdata's 20 labels: dataNo 6
            ' shows Vertex1 X, Vertex1 Y and so on through Vertex3 Y.
            Dim maxIndex As Integer
            maxIndex = CInt(get_UnitDataN("dataNo"))
            For i As Integer = 0 To maxIndex - 1
                listItem = New ListViewItem(info.setdata(i))
                ' The value key joins slot, figure and row: slot 1, figure 4 and row 2 give
                ' setupData14_2. btnEdit_Click and SetFigDataIdent build the same key.
                listItem.SubItems.Add(get_UnitDataS("setupData" & uindex & targetFigureNo & "_" & i))
                listSetData.Items.Add(listItem)

                ' For polygon rows the label cell is marked cyan when the value is bound to a
                ' variable.
                If isVariableSet("setupData" & uindex.ToString("0") & targetFigureNo.ToString("0") & "_" & i.ToString("0")) Then
                    listSetData.Items(i).UseItemStyleForSubItems = False
                    listSetData.Items(i).SubItems(0).BackColor = Drawing.Color.Cyan
                Else
                    listSetData.Items(i).UseItemStyleForSubItems = False
                    listSetData.Items(i).SubItems(0).BackColor = Drawing.Color.Transparent
                End If

                If (isEditableParam("SetParam") = True Or isEditableParam("allEditable") = True) Then
                Else
                    ' Read-only polygon rows have a gold label cell, which overrides the cyan
                    ' mark.
                    listSetData.Items(i).SubItems(0).BackColor = Color.Gold
                End If

            Next
        Else
            ' Other types show one row per label in setdata, e.g. three rows for a Circle.
            For i As Integer = 0 To info.setdata.Length - 1
                listItem = New ListViewItem(info.setdata(i))
                listItem.SubItems.Add(get_UnitDataS("setupData" & uindex & targetFigureNo & "_" & i))
                listSetData.Items.Add(listItem)

                ' For these types the cyan mark goes on the value cell, not the label.
                If isVariableSet("setupData" & uindex.ToString("0") & targetFigureNo.ToString("0") & "_" & i.ToString("0")) Then
                    listSetData.Items(i).UseItemStyleForSubItems = False
                    listSetData.Items(i).SubItems(1).BackColor = Drawing.Color.Cyan
                Else
                    listSetData.Items(i).UseItemStyleForSubItems = False
                    listSetData.Items(i).SubItems(1).BackColor = Drawing.Color.Transparent
                End If
                If (isEditableParam("SetParam") = True Or isEditableParam("allEditable") = True) Then
                Else
                    ' The gold label cell marks read-only rows.
                    listSetData.Items(i).SubItems(0).BackColor = Color.Gold
                End If


            Next
        End If


    End Sub

    ''' <summary>
    ''' 図形情報テーブル作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CreateFigureInfoTable()
        ' Keys are single bits: 1 Point, 2 Line, 4 LineW, 8 Box, &H10 Ellipse, &H20 Circle, &H40
        ' CircleW, &H80 Arc, &H100 ArcW, &H200 Polygon. Load builds the table before any list
        ' reads it.
        figureInfoTable = New Hashtable()
        Dim info As FigureInfo

        ' FigureInfo is a Structure, so storing it in the Hashtable boxes a copy and the local can
        ' be reused; each type still needs a new setdata array, because the stored copies keep the
        ' array reference.
        info.setdata = New String(1) {}
        info.setdata(0) = GetText("CoordinateX")
        info.setdata(1) = GetText("CoordinateY")
        info.name = GetText("Point")
        figureInfoTable(1) = info

        info.setdata = New String(3) {}
        info.setdata(0) = GetText("StartX")
        info.setdata(1) = GetText("StartY")
        info.setdata(2) = GetText("EndX")
        info.setdata(3) = GetText("EndY")
        info.name = GetText("Line")
        figureInfoTable(2) = info

        info.setdata = New String(4) {}
        info.setdata(0) = GetText("StartX")
        info.setdata(1) = GetText("StartY")
        info.setdata(2) = GetText("EndX")
        info.setdata(3) = GetText("EndY")
        info.setdata(4) = GetText("Width")
        info.name = GetText("LineW")
        figureInfoTable(4) = info

        info.setdata = New String(3) {}
        info.setdata(0) = GetText("UpperLeftX")
        info.setdata(1) = GetText("UpperLeftY")
        info.setdata(2) = GetText("LowerRightX")
        info.setdata(3) = GetText("LowerRightY")
        info.name = GetText("Box")
        figureInfoTable(8) = info

        info.setdata = New String(3) {}
        info.setdata(0) = GetText("CenterX")
        info.setdata(1) = GetText("CenterY")
        info.setdata(2) = GetText("RadiusX")
        info.setdata(3) = GetText("RadiusY")
        info.name = GetText("Ellipse")
        figureInfoTable(&H10) = info

        info.setdata = New String(2) {}
        info.setdata(0) = GetText("CenterX")
        info.setdata(1) = GetText("CenterY")
        info.setdata(2) = GetText("Radius")
        info.name = GetText("Circle")
        figureInfoTable(&H20) = info

        info.setdata = New String(3) {}
        info.setdata(0) = GetText("CenterX")
        info.setdata(1) = GetText("CenterY")
        info.setdata(2) = GetText("Radius")
        info.setdata(3) = GetText("Width")
        info.name = GetText("CircleW")
        figureInfoTable(&H40) = info

        info.setdata = New String(4) {}
        info.setdata(0) = GetText("CenterX")
        info.setdata(1) = GetText("CenterY")
        info.setdata(2) = GetText("Radius")
        info.setdata(3) = GetText("StartAngle")
        info.setdata(4) = GetText("EndAngle")
        info.name = GetText("Arc")
        figureInfoTable(&H80) = info

        info.setdata = New String(5) {}
        info.setdata(0) = GetText("CenterX")
        info.setdata(1) = GetText("CenterY")
        info.setdata(2) = GetText("Radius")
        info.setdata(3) = GetText("StartAngle")
        info.setdata(4) = GetText("EndAngle")
        info.setdata(5) = GetText("Width")
        info.name = GetText("ArcW")
        figureInfoTable(&H100) = info

        info.setdata = New String(19) {}
        ' Polygon labels come in pairs at indices 2k and 2k+1 for vertices 1 to 10; index 5, for
        ' example, is the Vertex3 Y label.
        For i As Integer = 0 To 9
            info.setdata(i * 2) = GetText("Vertex") & CStr(i + 1) & " " & GetText("CoordinateX")
            info.setdata(i * 2 + 1) = GetText("Vertex") & CStr(i + 1) & " " & GetText("CoordinateY")
        Next
        info.name = GetText("Polygon")
        figureInfoTable(&H200) = info

    End Sub

    ''' <summary>
    ''' 対象ユニットが変更された場合
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UnitcmbUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitcmbUnit.SelectedIndexChanged
        ' Ignored while the form fills its own controls.
        If Not isLoadFlag Then Return
        Dim uindex As Integer = CInt(get_UnitDataN("unitIndex"))

        'ComboBoxの要素を追加する
        MakeFigureList(UnitcmbUnit.ItemNo, cmbFigureNo)

        ' Both the plain key and the slot's key are updated, so the slot list shows the new unit.
        set_UnitDataN("targetUnitNo", UnitcmbUnit.ItemNo)

        set_UnitDataN("targetUnitNo_" & CStr(uindex), UnitcmbUnit.ItemNo)

        ' All three lists are reloaded because the target unit decides the figure label in the
        ' slot list.
        UpdateSetTargetDataList()
        UpdateTargetList()
        UpdateSetupDataList()
    End Sub

    ''' <summary>
    ''' 編集ボタンがおされたとき
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        ' Editing works only on a focused listSetData with a selected row.
        If Not listSetData.Focused Then Return
        If listSetData.SelectedIndices.Count = 0 Then Return

        Dim figureNoIndex As Integer
        Dim targetFigureNo As Integer
        Dim calcDlg As CalcDialog
        ' The focused row's index is also the last part of the setupData key.
        figureNoIndex = listSetData.FocusedItem.Index   'すでに入力された値

        ' The dialog starts with the row's current expression, caps input at EXPRESSION_MAX_STRNUM
        ' (256) characters and shows the row label as its title.
        calcDlg = New CalcDialog()
        calcDlg.MaxLength = EXPRESSION_MAX_STRNUM                  '最大文字数設定
        calcDlg.CalculateStr = listSetData.Items(figureNoIndex).SubItems(1).Text
        calcDlg.Text = listSetData.Items(figureNoIndex).Text

        Dim uindex As Integer = CInt(get_UnitDataN("unitIndex"))
        targetFigureNo = CInt(get_UnitDataN("targetFigureNo"))

        ' On OK the cell and the stored value change together, using the same key as
        ' UpdateSetupDataList, e.g. setupData14_2; Cancel changes neither.
        If calcDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then                     'モーダル表示
            listSetData.Items(figureNoIndex).SubItems(1).Text = calcDlg.CalculateStr
            set_UnitDataS("setupData" & CStr(uindex) & CStr(targetFigureNo) & "_" & CStr(figureNoIndex), calcDlg.CalculateStr)
        End If

        calcDlg.Dispose()
    End Sub

    ''' <summary>
    ''' 設定データリストでアイテムが選択された場合
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub listSetData_indexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listSetData.SelectedIndexChanged
        SetFigDataIdent()

    End Sub
    ''' <summary>
    ''' Points btnEdit.DataIdent at the setup value that would be edited: the focused row, or row 0
    ''' when listSetData lacks focus, for the slot in unitIndex and the figure in targetFigureNo.
    ''' With focus but no selection, the previous ident stays.
    ''' </summary>
    Private Sub SetFigDataIdent()
        'dataIdent
        Dim uindex As Integer = CInt(get_UnitDataN("unitIndex"))
        Dim focusIndex As Integer = CInt(get_UnitDataN("targetFigureNo"))
        If Not listSetData.Focused Then
            btnEdit.DataIdent = "setupData" & uindex.ToString & focusIndex.ToString & "_" & CStr(0)
            Return
        End If
        If listSetData.SelectedIndices.Count = 0 Then Return
        Dim setDataIndex As Integer = listSetData.FocusedItem.Index
        btnEdit.DataIdent = "setupData" & uindex.ToString & focusIndex.ToString & "_" & setDataIndex.ToString

    End Sub

    ''' <summary>
    ''' ターゲットリストでアイテムが選択された場合
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub listTarget_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listTarget.SelectedIndexChanged
        ' Only user-driven changes are handled; a selection set by code while the list lacks focus
        ' is ignored.
        If Not listTarget.Focused Then Return
        If listTarget.SelectedIndices.Count = 0 Then Return

        Dim focusIndex As Integer = listTarget.SelectedIndices(0)
        ' 7 is MAX_FIGURE_NUM - 1.
        If focusIndex < 0 Or focusIndex > 7 Then
            focusIndex = 0
        End If
        ' Without edit rights the choice is stored under _targetFigureNo, and targetFigureNo,
        ' which the refresh methods read, keeps its value.
        If Not (isEditableParam("SetParam") Or isEditableParam("allEditable")) Then
            set_UnitDataN("_targetFigureNo", focusIndex)
        Else
            set_UnitDataN("targetFigureNo", focusIndex)
        End If
        ' Reloads the setup rows for the chosen figure, then moves the edit button's ident to
        ' them.
        UpdateSetupDataList()

        SetFigDataIdent()

    End Sub

    ''' <summary>
    ''' 図形NO一覧作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MakeFigureList(ByVal unitNo As Integer, ByRef figureComboBox As ComboBoxEx)
        Dim figureNameList(0) As Integer    '図形名リスト

        '図形Noコンボボックス初期化
        figureComboBox.Items.Clear()

        Dim textHandle As IntPtr
        Dim figureInfoText, numberText, nameText As String
        Dim tmpnum As Integer

        'テキストデータの読み込み
        Dim itemIdent As String = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
        ' Reads the unit's FigureInfo text the same way as UpdateSetTargetDataList, then closes
        ' the handle at once.
        textHandle = FZ_FormBase.FZ_FormBase.OpenTextData(itemIdent, 0)
        figureInfoText = FZ_FormBase.FZ_FormBase.GetText(textHandle, "FigureInfo")
        FZ_FormBase.FZ_FormBase.CloseTextData(textHandle)
        Dim tmp() As String = figureInfoText.Split(";".ToCharArray())

        '図形No変換テーブル初期化
        For i As Integer = 0 To FIGURE_NO_MAX
            ' The combo gets 1001 default items "0." to "1000.", so item index equals figure
            ' number and cmbFigureNo.SelectedIndex is the registered figure number itself.
            figureComboBox.Items.Add(i.ToString() & ".")
        Next i

        For j As Integer = 0 To tmp.Length - 1
            tmpnum = -1
            If tmp(j).Split(" ".ToCharArray()).Length >= 2 Then
                ' The number follows the last space and the name precedes it; a non-numeric number
                ' skips the entry.
                numberText = tmp(j).Substring(tmp(j).LastIndexOf(" ") + 1)
                nameText = tmp(j).Substring(0, tmp(j).LastIndexOf(" "))
                Try
                    tmpnum = Integer.Parse(numberText)
                Catch ex As Exception
                    Continue For
                End Try
                If tmpnum >= 0 And tmpnum <= FIGURE_NO_MAX Then
                    ' Replaces the default item with "number.name" at the same index, so the
                    ' index-to-number rule holds.
                    figureComboBox.Items(tmpnum) = numberText & "." & nameText
                End If
            End If
        Next j

        'defaultValue
        figureComboBox.SelectedIndex = CInt(get_UnitDataN("registFigureNo"))


    End Sub

    ''' <summary>
    ''' 図形No一覧リストでアイテムが選択された場合
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmbFigureNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFigureNo.SelectedIndexChanged
        ' Saves only when isLoadFlag is True; during refills the store is left alone, but
        ' SetFigDataIdent below still runs.
        If isLoadFlag Then
            Dim uindex As Integer = CInt(get_UnitDataN("unitIndex"))
            ' The combo index equals the figure number, so it is stored unchanged, both as the
            ' plain key and for the current slot.
            set_UnitDataN("registFigureNo", cmbFigureNo.SelectedIndex)
            set_UnitDataN("registFigureNo_" & uindex, cmbFigureNo.SelectedIndex)

            '対象データ群更新
            UpdateSetTargetDataList()
            'ターゲットリスト更新
            UpdateTargetList()
            'ポリゴンの場合は設定データリストのサイズ変更が必要なので更新
            UpdateSetupDataList()
        End If

        SetFigDataIdent()
    End Sub

    Private Sub listTarget_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles listTarget.ItemCheck
        ' After a right click the toggle is undone so that opening the context menu does not
        ' change the check; _clickType stays 1 until the next mouse click.
        If _clickType = 1 Then
            e.NewValue = e.CurrentValue
            Return
        End If
        ' Muted refreshes keep the new check state without storing it.
        If isLoadFlag Then
            If (isEditableParam("SetParam") = True Or isEditableParam("allEditable") = True) Then
                ' ItemCheck runs before Checked changes, so Checked is still the old state: a
                ' checked row means the user is unchecking, which stores 0; otherwise 1 is stored.
                If listTarget.Items(e.Index).Checked Then
                    set_UnitDataN("figureCheck" & e.Index, 0)
                    UpdateSetupDataList()
                Else
                    set_UnitDataN("figureCheck" & e.Index, 1)
                End If
            Else
                ' Without edit rights the change is rejected by restoring the current value.
                e.NewValue = e.CurrentValue
            End If
        End If
        ' Redrawn in every case, so the image follows the check state.
        imgMain.Refresh()
    End Sub

    Private Sub listSetTargetData_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles listSetTargetData.ItemCheck

        ' A right click must not toggle the slot; see listTarget_ItemCheck.
        If _clickType = 1 Then
            e.NewValue = e.CurrentValue
            Return
        End If
        ' Check changes made by the refresh methods are not written back.
        If Not isLoadFlag Then Return

        ' Without edit rights the change is rejected by restoring the current value.
        If Not (isEditableParam("SetParam") Or isEditableParam("allEditable")) Then
            e.NewValue = e.CurrentValue
        ElseIf listSetTargetData.Items(e.Index).Checked Then
            ' As in listTarget_ItemCheck, Checked still holds the old state. A non-zero result
            ' from SetUnitData means the write failed: a message is shown and the check is forced
            ' back, so a failed uncheck leaves the row checked.
            If SetUnitData("targetUnitCheck_" & e.Index, 0) <> 0 Then
                MessageDialog.Show(GetText("MsgMemoryNG"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
                e.NewValue = CheckState.Checked
            End If
        Else
            If SetUnitData("targetUnitCheck_" & e.Index, 1) <> 0 Then
                MessageDialog.Show(GetText("MsgMemoryNG"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
                e.NewValue = CheckState.Unchecked
            End If
        End If

        ' The data group and setup list follow the new state only when the toggled row is the
        ' focused slot; CBool gives False for CheckState.Unchecked and True for Checked.
        If listSetTargetData.FocusedItem.Index = e.Index Then
            'データ設定グループ
            grpDataSet.Enabled = CBool(e.NewValue)
            UpdateSetupDataList()
        End If

    End Sub

    Private Sub listSetTargetData_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listSetTargetData.SelectedIndexChanged
        ' Only user-driven selection changes are handled.
        If Not listSetTargetData.Focused Then Return
        If listSetTargetData.SelectedIndices.Count = 0 Then Return

        Dim selectIndex As Integer
        Dim targetUnitNo As Integer
        Dim registFigureNo As Integer

        selectIndex = listSetTargetData.SelectedIndices(0)
        ' A slot outside 0..7 falls back to slot 0.
        If selectIndex < 0 Or selectIndex > 7 Then selectIndex = 0

        ' unitIndex is written in both modes, so setupData keys built later use the newly chosen
        ' slot.
        set_UnitDataN("unitIndex", selectIndex)

        targetUnitNo = CInt(get_UnitDataN("targetUnitNo_" & selectIndex))
        registFigureNo = CInt(get_UnitDataN("registFigureNo_" & selectIndex))

        ' Muted while the combos are set, so their change handlers do not write the slot's values
        ' back; UpdateTargetList enables it again before UpdateSetupDataList runs.
        isLoadFlag = False
        ' Read-only users get the underscore keys, and targetUnitNo and registFigureNo keep their
        ' values.
        If Not (isEditableParam("SetParam") Or isEditableParam("allEditable")) Then
            '読込みのみの場合
            set_UnitDataN("_targetUnitNo", targetUnitNo)
            set_UnitDataN("_registFigureNo", registFigureNo)
        Else
            set_UnitDataN("targetUnitNo", targetUnitNo)
            set_UnitDataN("registFigureNo", registFigureNo)
        End If
        UnitcmbUnit.ItemNo = targetUnitNo
        MakeFigureList(UnitcmbUnit.ItemNo, cmbFigureNo)

        UpdateTargetList()
        UpdateSetupDataList()
        isLoadFlag = True
        'データ設定グループ
        grpDataSet.Enabled = listSetTargetData.Items(selectIndex).Checked

        ' The combos' DataIdent, and through SetFigDataIdent the edit button's DataIdent, now name
        ' this slot's keys, e.g. targetUnitNo_4 and registFigureNo_4.
        UnitcmbUnit.DataIdent = "targetUnitNo_" & selectIndex.ToString
        cmbFigureNo.DataIdent = "registFigureNo_" & selectIndex.ToString

        SetFigDataIdent()

    End Sub

    ''' <summary>
    ''' What type of click was happened
    ''' </summary>
    ''' <remarks></remarks>
    Private _clickType As Integer = 0

    Private Sub listSetTargetData_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listSetTargetData.MouseClick
        ' The click type is recorded for listSetTargetData_ItemCheck, which undoes a toggle after
        ' a right click.
        If e.Button = Windows.Forms.MouseButtons.Right Then     '右クリック時
            _clickType = 1
        Else
            _clickType = 0
        End If
        ' The context menu is offered only to users with edit rights.
        If Not (isEditableParam("SetParam") Or isEditableParam("allEditable")) Then
            Return
        End If

        ' Any failure, such as SelectedIndices(0) throwing with no row selected, just skips the
        ' menu.
        Try
            If (e.Button = Windows.Forms.MouseButtons.Right) Then
                '右クリックのとき
                Dim unitIndex As Integer = listSetTargetData.SelectedIndices(0)
                ' Ident of the slot's check value, e.g. targetUnitCheck_2, kept for
                ' paramName_Click.
                _jumpIdent = "targetUnitCheck_" & unitIndex.ToString("0")
                Dim parameterName As String = GetListedParameterName(_jumpIdent)

                ContextAreaEnabled.MenuItems.Clear()
                ' The first item shows the listed parameter name; it is kept in paramName so that
                ' its Click handler can jump to _jumpIdent.
                paramName = ContextAreaEnabled.MenuItems.Add(parameterName)
                Dim dataType As String
                Dim dataIdent As String

                'ShiftKeyを見ながら表示するときに
                If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                    ' With Shift held, two information lines with the data ident are appended.
                    dataType = String.Format("DataType : {0}", "")
                    dataIdent = String.Format("DataIdent : {0}", _jumpIdent)
                    ContextAreaEnabled.MenuItems.Add(dataType)
                    ContextAreaEnabled.MenuItems.Add(dataIdent)
                End If
                ContextAreaEnabled.Show(listSetTargetData, New Point(e.X, e.Y))
            End If
        Catch
        End Try

    End Sub
    Private Sub listTarget_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listTarget.MouseClick
        ' The click type is recorded for listTarget_ItemCheck, which undoes a toggle after a right
        ' click.
        If e.Button = Windows.Forms.MouseButtons.Right Then     '右クリック時
            _clickType = 1
        Else
            _clickType = 0
        End If
        If Not (isEditableParam("SetParam") Or isEditableParam("allEditable")) Then
            Return
        End If

        ' Both the slot list and listTarget need a selection; otherwise SelectedIndices(0) throws
        ' and no menu is shown.
        Try
            If (e.Button = Windows.Forms.MouseButtons.Right) Then
                '右クリックのとき

                Dim unitIndex As Integer = listSetTargetData.SelectedIndices(0)
                Dim figureNo As Integer = listTarget.SelectedIndices(0)

                ' The ident joins slot and figure digits, e.g. figureCheck25, the same form
                ' UpdateTargetList checks for its cyan mark.
                _jumpIdent = "figureCheck" & unitIndex.ToString("0") & figureNo.ToString("0")
                Dim parameterName As String = GetListedParameterName(_jumpIdent)

                ContextAreaEnabled.MenuItems.Clear()
                paramName = ContextAreaEnabled.MenuItems.Add(parameterName)
                Dim dataType As String
                Dim dataIdent As String


                'ShiftKeyを見ながら表示するときに
                If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                    dataType = String.Format("DataType : {0}", "")
                    dataIdent = String.Format("DataIdent : {0}", _jumpIdent)
                    ContextAreaEnabled.MenuItems.Add(dataType)
                    ContextAreaEnabled.MenuItems.Add(dataIdent)
                End If

                ContextAreaEnabled.Show(listTarget, New Point(e.X, e.Y))
            End If
        Catch
        End Try


    End Sub

    ''' <summary>
    ''' Ident chosen by the last right click; paramName_Click jumps to it.
    ''' </summary>
    Private _jumpIdent As String = ""
    Private Sub paramName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles paramName.Click
        JumpToParameterList(_jumpIdent)
    End Sub

    ''' <summary>
    ''' Each of the eight menu items selects its own listTarget row: menuItemN calls CheckMenu(N,
    ''' 1).
    ''' </summary>
    Private Sub MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItem0.Click, menuItem1.Click, menuItem2.Click, menuItem3.Click, menuItem4.Click, menuItem5.Click, menuItem6.Click, menuItem7.Click
        If sender.Equals(menuItem0) Then
            CheckMenu(0, 1)
        ElseIf sender.Equals(menuItem1) Then
            CheckMenu(1, 1)
        ElseIf sender.Equals(menuItem2) Then
            CheckMenu(2, 1)
        ElseIf sender.Equals(menuItem3) Then
            CheckMenu(3, 1)
        ElseIf sender.Equals(menuItem4) Then
            CheckMenu(4, 1)
        ElseIf sender.Equals(menuItem5) Then
            CheckMenu(5, 1)
        ElseIf sender.Equals(menuItem6) Then
            CheckMenu(6, 1)
        ElseIf sender.Equals(menuItem7) Then
            CheckMenu(7, 1)
        End If
        ' Redraws, then rebuilds the figure menu from the same mask with the item texts read again
        ' from listTarget; with more than one entry it is shown again at menuPoint.
        imgMain.Refresh()
        DisplayFigureMenu(figureNoList)
        Return
    End Sub

    ''' <summary>
    ''' 画像クリック時: the figures the unit defines are offered in the figure menu at the clicked
    ''' point; a single one is selected at once.
    ''' </summary>
    Private Sub imgMain_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Mask of slots whose figureType is a known type: slots 0 and 3 defined give 1 Or 8 = 9.
        figureNoList = 0
        For i As Integer = 0 To MAX_FIGURE_NUM - 1
            If figureInfoTable.ContainsKey(CInt(get_UnitDataN("figureType" & CStr(i)))) Then figureNoList = figureNoList Or (1 << i)
        Next
        menuPoint = e.Location
        DisplayFigureMenu(figureNoList)
        ' With exactly one entry no popup was shown, so that figure is selected directly.
        If cmFigure.MenuItems.Count = 1 Then MenuItem_Click(cmFigure.MenuItems(0), EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' For each set bit, in slot order, the fixed menuItem of that slot is added with text taken
    ''' from listTarget, e.g. "3." followed by the figure name.
    ''' </summary>
    Private Sub DisplayFigureMenu(ByVal figureNoList As Integer)
        cmFigure.MenuItems.Clear()

        ' A mask of 0 leaves the menu empty.
        If figureNoList > 0 Then
            If (figureNoList And 1) = 1 Then
                cmFigure.MenuItems.Add(menuItem0)
                menuItem0.Text = listTarget.Items(0).SubItems(0).Text & "." & listTarget.Items(0).SubItems(1).Text
            End If
            If (figureNoList And 2) = 2 Then
                cmFigure.MenuItems.Add(menuItem1)
                menuItem1.Text = listTarget.Items(1).SubItems(0).Text & "." & listTarget.Items(1).SubItems(1).Text
            End If
            If (figureNoList And 4) = 4 Then
                cmFigure.MenuItems.Add(menuItem2)
                menuItem2.Text = listTarget.Items(2).SubItems(0).Text & "." & listTarget.Items(2).SubItems(1).Text
            End If
            If (figureNoList And 8) = 8 Then
                cmFigure.MenuItems.Add(menuItem3)
                menuItem3.Text = listTarget.Items(3).SubItems(0).Text & "." & listTarget.Items(3).SubItems(1).Text
            End If
            If (figureNoList And &H10) = &H10 Then
                cmFigure.MenuItems.Add(menuItem4)
                menuItem4.Text = listTarget.Items(4).SubItems(0).Text & "." & listTarget.Items(4).SubItems(1).Text
            End If
            If (figureNoList And &H20) = &H20 Then
                cmFigure.MenuItems.Add(menuItem5)
                menuItem5.Text = listTarget.Items(5).SubItems(0).Text & "." & listTarget.Items(5).SubItems(1).Text
            End If
            If (figureNoList And &H40) = &H40 Then
                cmFigure.MenuItems.Add(menuItem6)
                menuItem6.Text = listTarget.Items(6).SubItems(0).Text & "." & listTarget.Items(6).SubItems(1).Text
            End If
            If (figureNoList And &H80) = &H80 Then
                cmFigure.MenuItems.Add(menuItem7)
                menuItem7.Text = listTarget.Items(7).SubItems(0).Text & "." & listTarget.Items(7).SubItems(1).Text
            End If

            ' The popup is shown only for two or more entries; imgMain_MouseUp handles a single
            ' entry.
            If cmFigure.MenuItems.Count > 1 Then
                cmFigure.Show(imgMain, menuPoint)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks the menu item numbered check and clears the others; with disp &gt; 0, an enabled
    ''' listTarget and check in 0..7, it also moves listTarget's selection to that row.
    ''' </summary>
    Private Sub CheckMenu(ByVal check As Integer, ByVal disp As Integer)
        '指定メニューにチェックを入れ、残りを外す
        menuItem0.Checked = (check = 0)
        menuItem1.Checked = (check = 1)
        menuItem2.Checked = (check = 2)
        menuItem3.Checked = (check = 3)
        menuItem4.Checked = (check = 4)
        menuItem5.Checked = (check = 5)
        menuItem6.Checked = (check = 6)
        menuItem7.Checked = (check = 7)
        If disp > 0 And listTarget.Enabled And check >= 0 And check <= 7 Then
            ' The old focused row is unfocused and deselected before the new one is set.
            If listTarget.FocusedItem IsNot Nothing Then
                Dim index As Integer = listTarget.FocusedItem.Index
                listTarget.Items(index).Focused = False
                listTarget.Items(index).Selected = False
            End If
            ' Focus comes first because listTarget_SelectedIndexChanged ignores changes while the
            ' list lacks focus; the new selection then stores targetFigureNo and reloads the setup
            ' list.
            listTarget.Focus()
            listTarget.Items(check).Focused = True
            listTarget.Items(check).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' True when an entry of this dialog's own unit's inputAssignment, a ';'-separated list, has
    ''' Ident as its part before the first ':'; the match is exact, so figureCheck25 does not match
    ''' figureCheck2.
    ''' </summary>
    Private Function isVariableSet(ByVal Ident As String) As Boolean
        Dim inputAssignment As String = ""
        Dim varArry() As String
        Dim vari As String
        Dim varArry2() As String
        FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "inputAssignment", inputAssignment)
        'ユニットの割り当て変数のチェック
        varArry = inputAssignment.Split(";"c)
        vari = ""
        For Each varStr As String In varArry
            vari = varStr
            varArry2 = vari.Split(":"c)
            If varArry2(0) = Ident Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' True when Ident is exactly one of the ';'-separated entries in the unit's editableData; the
    ''' form treats SetParam or allEditable as edit rights and anything else as read-only.
    ''' </summary>
    Private Function isEditableParam(ByVal Ident As String) As Boolean
        Dim editableParam As String = ""
        Dim varArry() As String
        FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "editableData", editableParam)
        varArry = editableParam.Split(";"c)
        If varArry.Contains(Ident) Then
            Return True
        End If
        Return False
    End Function

End Class
