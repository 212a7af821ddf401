' Lets the user edit a calculation setting for each of 100 user data slots in a list view, then
' returns OK or Cancel to the form that opened it. On load, the labels are localized and the
' five-column list is built. Each row is then filled with a value and comment from system data and
' with the unit data keys "setupData<n>" and "resultCheck<n>". The field LIST_INDEX is the shared
' cursor: selecting a row sets it, and the calculation box, clear, copy, paste and measure
' handlers all read and write that row and its "setupData<n>" key. After each change the handlers
' re-focus that row, refresh the "No." label, rescan the error column and recompute the paste
' button from the copy buffers.
Imports FZ_FormBase.FZ_FormBase

Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Help page name passed to ShowHelp; the help button is hidden at load, so this only takes
    ''' effect if that button is shown again.
    ''' </summary>
    Const HELPFILE As String = "msp_calc.html"

    ''' <summary>
    ''' Number of list rows; RefreshListParam creates exactly this many and lbl_ErrMsg_Check indexes
    ''' every one of them, so both depend on this value.
    ''' </summary>
    Dim USERDATA_MAX As Integer = 100
    ''' <summary>
    ''' Key prefix for system data lookups; GetUserData appends the slot number padded to three
    ''' digits, e.g. "UserData007".
    ''' </summary>
    Dim UD_HEAD_DATA As String = "UserData"
    ''' <summary>
    ''' Value shown when an entry cannot be read, has nothing before its comma or does not parse as
    ''' a number.
    ''' </summary>
    Dim UD_INIT_DATA As String = "0.0000"
    Dim UD_INIT_COMM As String = ""
    ''' <summary>
    ''' Four-decimal format used both to normalize stored values and to show the measured result,
    ''' e.g. 2.5 becomes "2.5000".
    ''' </summary>
    Dim UD_DATA_FORMAT As String = "0.0000"
    ''' <summary>
    ''' Row being edited; every handler uses it as the list row index and as the suffix of the
    ''' "setupData" key, so it must stay between 0 and USERDATA_MAX - 1.
    ''' </summary>
    Dim LIST_INDEX As Integer = 0
    Dim TotalCheckSetupdata As Integer
    ''' <summary>
    ''' Copy buffers filled from columns 3 and 4 of the current row by btn_Copy_Click; paste writes
    ''' them back, and the paste button is enabled while either one holds text.
    ''' </summary>
    Dim LIST_SETDATA_BUF As String = ""
    Dim LIST_RSTCK_BUF As String = ""

#Region "フォームロード"
    ''----------------------------------------------------------------------
    '' 関数名     : NormalForm_Load
    '' 機能       : フォームロード
    '' 機能説明   : 
    '' 返り値     : 
    '' 備考       : 
    ''----------------------------------------------------------------------
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '///////////////////////////////////////////////////////////////////////////
        '// ラベル表示
        '///////////////////////////////////////////////////////////////////////////
        SetLabelText()
        '///////////////////////////////////////////////////////////////////////////
        '// コントロール初期化
        '///////////////////////////////////////////////////////////////////////////
        InitControl()
        '///////////////////////////////////////////////////////////////////////////
        '// ヘルプボタン非表示
        '///////////////////////////////////////////////////////////////////////////
        btnHelp.Visible = False
        '///////////////////////////////////////////////////////////////////////////
        '// タブ切り替えボタンと関連付け
        '///////////////////////////////////////////////////////////////////////////
        tsbNormal.TabControl = tcNormal

    End Sub
#End Region

#Region "ラベルテキストセット処理"
    ''----------------------------------------------------------------------
    '' 関数名     : SetLabelText
    '' 機能       : ラベルテキストセット処理
    '' 機能説明   : 
    '' 返り値     : なし
    '' 備考       : 
    ''----------------------------------------------------------------------
    Private Sub SetLabelText()
        ' Every text comes from GetText by resource key; the list column headers are set
        ' separately in InitControl.
        tabMenu0.Text = GetText("TabMenu0")
        grpUserdataList.TitleText = GetText("GrpTitleSetting")
        lbl_DataValue.Text = GetText("DataValue")
        lbl_DataCom.Text = GetText("Comment")
        lbl_SetupData.Text = GetText("SetData")
        lbl_ResData.Text = GetText("MeasureRst")
        lbl_TestMes.Text = GetText("MeasureMsg0")
        lbl_ErrMsg_SetData.Text = GetText("ErrorSetting10")
        btn_TestMes.Text = GetText("Measure")
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
    End Sub
#End Region

#Region "コントロール初期化処理"
    ''----------------------------------------------------------------------
    '' 関数名     : InitControl
    '' 機能       : コントロール初期化処理
    '' 機能説明   : 
    '' 返り値     : なし
    '' 備考       : 
    ''----------------------------------------------------------------------
    Private Sub InitControl()
        ' Resets control state and builds the list columns; the column order fixes the sub-item
        ' indexes used throughout: 0 number, 1 value, 2 comment, 3 calculation setting, 4 error
        ' mark.
        btn_Copy.Enabled = True
        btn_Paste.Enabled = True
        btn_Clear.Enabled = True
        calbox_SetupData.Enabled = True
        lbl_ErrMsg_SetData.Visible = False
        ' Row 0 must be the cursor before the fill, because RefreshListParam focuses
        ' Items(LIST_INDEX) once the rows exist.
        LIST_INDEX = 0
        With listParam
            .View = System.Windows.Forms.View.Details
            .Columns.Clear()
            .Columns.Add("No.", 40, HorizontalAlignment.Center)
            .Columns.Add(GetText("ListValue"), 120, HorizontalAlignment.Left)
            .Columns.Add(GetText("ListComment"), 450, HorizontalAlignment.Left)
            .Columns.Add(GetText("ListSetData"), 200, HorizontalAlignment.Left)
            .Columns.Add(GetText("ListErr"), 110, HorizontalAlignment.Left)
            .FullRowSelect = True
        End With
        TotalCheckSetupdata = 0
        ' Columns must already exist here, since each row adds its four sub-items in column order.
        RefreshListParam()
        ' Buffers are emptied after the fill; the paste button is not recomputed here but on the
        ' next btnIcon_Check call.
        LIST_SETDATA_BUF = ""
        LIST_RSTCK_BUF = ""
    End Sub
#End Region

#Region "OKボタンクリック時処理"
    ''----------------------------------------------------------------------
    '' 関数名     : btnOK_Click
    '' 機能       : OKボタンクリック時処理
    '' 機能説明   : 
    '' 返り値     : なし
    '' 備考       : 
    ''----------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '///////////////////////////////////////////////////////////////////////////
        '// 処理項目選択フォームにOK起動
        '///////////////////////////////////////////////////////////////////////////
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' DialogResult is set before closing so the caller that reads it after the form closes
        ' sees OK.
        Me.Close()
    End Sub
#End Region

#Region "Cancelボタンクリック時処理"
    ''----------------------------------------------------------------------
    '' 関数名     : btnCancel_Click
    '' 機能       : Cancelボタンクリック時処理
    '' 機能説明   : 
    '' 返り値     : なし
    '' 備考       : 
    ''----------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        '///////////////////////////////////////////////////////////////////////////
        '// 処理項目選択フォームにCancel起動
        '///////////////////////////////////////////////////////////////////////////
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ' Same pattern as the OK button, handing Cancel back to the caller.
        Me.Close()
    End Sub
#End Region

#Region "Helpボタン時処理"
    ''----------------------------------------------------------------------
    '' 関数名     : btnHelp_Click
    '' 機能       : ボタンクリック時処理
    '' 機能説明   : 
    '' 返り値     : なし
    '' 備考       : 
    ''----------------------------------------------------------------------
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        '///////////////////////////////////////////////////////////////////////////
        '// Frameworkの機能でヘルプ起動
        '///////////////////////////////////////////////////////////////////////////
        ShowHelp(HELPFILE)
    End Sub
#End Region

#Region "計算式値変更時処理"
    ''----------------------------------------------------------------------
    '' 関数名     : calbox_SetupData_CalculateChanged
    '' 機能       : 指定データ番号の共通データ「計算式設定」に反映
    '' 機能説明   : 計算式設定の値を指定データ番号の共通データに反映し、
    ''           : 一覧にも反映する
    '' 返り値     : なし
    '' 備考       : 
    ''----------------------------------------------------------------------
    Private Sub calbox_SetupData_CalculateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles calbox_SetupData.CalculateChanged
        ' Stores the calculation box's string under "setupData<LIST_INDEX>" and mirrors it into
        ' column 3 of the same row; the empty Catch swallows any error from either step, so the
        ' focus and button refresh below still run.
        Dim WnumDataFormat As String = UD_DATA_FORMAT
        '///////////////////////////////////////////////////////////////////////////
        '// 共通データ「計算式設定」に反映
        '///////////////////////////////////////////////////////////////////////////
        Try

            set_UnitDataS("setupData" & LIST_INDEX.ToString, calbox_SetupData.CalculateStr)
            '/////////////////////////////////////////////////////////////////
            '// 一覧に反映
            '/////////////////////////////////////////////////////////////////
            Me.listParam.Items(LIST_INDEX).SubItems(3).Text = calbox_SetupData.CalculateStr
        Catch
        End Try

        ' Re-selecting the current row puts focus back on the list after editing in the
        ' calculation box.
        Me.listParam.Items(LIST_INDEX).Focused = True
        Me.listParam.Items(LIST_INDEX).Selected = True
        Me.listParam.Focus()

        btnIcon_Check()

    End Sub
#End Region

#Region "グループ内一覧データセット処理"
    ''----------------------------------------------------------------------
    '' 関数名     : RefreshListParam
    '' 機能       : グループ内一覧データセット処理
    '' 機能説明   : 
    '' 返り値     : なし
    '' 備考       : 
    ''----------------------------------------------------------------------
    Private Sub RefreshListParam()
        ' Rebuilds every row from scratch: for each index i, columns 1 and 2 come from
        ' GetUserData, column 3 from "setupData<i>", and column 4 gets "E" when "resultCheck<i>"
        ' is non-zero. The focus and error label are then set over the finished list.
        Dim strName As String
        Dim strValue As String
        Dim strComment As String
        Dim rtn As Boolean
        Dim nResult As Integer
        Dim listSetItm As ListViewItem

        '///////////////////////////////////////////////////////////////////////////
        '// リストパラメータ初期化
        '///////////////////////////////////////////////////////////////////////////
        listParam.Items.Clear()

        For i As Integer = 0 To USERDATA_MAX - 1
            '///////////////////////////////////////////////////////////////////////////
            '// リストビューパラメータ追加
            '///////////////////////////////////////////////////////////////////////////
            listSetItm = New ListViewItem()
            ' The list was cleared and rows are appended in order, so Items(i) below is the same
            ' object as listSetItm.
            listParam.Items.Add(listSetItm)
            '///////////////////////////////////////////////////////////////////////////
            '// 番号
            '///////////////////////////////////////////////////////////////////////////
            listParam.Items(i).Text = i

            strValue = ""
            strComment = ""

            ' The return value is not checked; on failure GetUserData has already filled the
            ' default value and an empty comment, so the row is still built with all columns.
            rtn = GetUserData(i, strValue, strComment)
            '///////////////////////////////////////////////////////////////////////////
            '// データ
            '///////////////////////////////////////////////////////////////////////////
            listSetItm.SubItems.Add(strValue)
            '///////////////////////////////////////////////////////////////////////////
            '// コメント
            '///////////////////////////////////////////////////////////////////////////
            listSetItm.SubItems.Add(strComment)
            '///////////////////////////////////////////////////////////////////////////
            '// 設定データ
            '///////////////////////////////////////////////////////////////////////////
            listSetItm.SubItems.Add(get_UnitDataS("setupData" & i.ToString))
            set_UnitDataN("testMeasure", LIST_INDEX)
            '///////////////////////////////////////////////////////////////////////////
            '// エラー
            '///////////////////////////////////////////////////////////////////////////
            nResult = get_UnitDataN("resultCheck" & i.ToString)

            strName = ""
            ' Any non-zero check result marks the row with "E"; zero leaves the cell empty.
            ' lbl_ErrMsg_Check looks for exactly this text.
            If nResult <> 0 Then
                strName = "E"
            End If
            listSetItm.SubItems.Add(strName)

        Next

        '///////////////////////////////////////////////////////////////////////////
        '// 計測後更新
        '///////////////////////////////////////////////////////////////////////////
        strName = get_UnitDataN("testData")
        '///////////////////////////////////////////////////////////////////////////
        '// 一覧表のフォーカスをセット
        '///////////////////////////////////////////////////////////////////////////
        Me.listParam.Items(LIST_INDEX).Focused = True
        ' Requires LIST_INDEX below USERDATA_MAX, since the list now holds exactly that many rows.
        Me.listParam.Items(LIST_INDEX).Selected = True
        ' The error label scan that follows needs all rows present, which is why it comes after
        ' the loop.
        Me.listParam.Focus()
        '///////////////////////////////////////////////////////////////////////////
        '// ラベルエラーチェック
        '///////////////////////////////////////////////////////////////////////////
        lbl_ErrMsg_Check()

    End Sub
#End Region

#Region "一覧の行選択処理"
    ''----------------------------------------------------------------------
    '' 関数名     : listParam_SelectedIndexChanged
    '' 機能       : 一覧の行選択処理
    '' 機能説明   : 
    '' 返り値     : なし
    '' 備考       : 
    ''----------------------------------------------------------------------
    Private Sub listParam_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listParam.SelectedIndexChanged
        ' Copies the focused row into the detail area: value, comment and calculation setting,
        ' with LIST_INDEX taken from the item's position. With no focused item, LIST_INDEX keeps
        ' its last value and only the caption, result label, number label and buttons are
        ' refreshed.
        Dim WnumDataFormat As String = UD_DATA_FORMAT
        Dim wStr As String
        If (listParam.FocusedItem IsNot Nothing) Then
            '///////////////////////////////////////////////////////////////////////////
            '//選択された行インデックスを取得
            '///////////////////////////////////////////////////////////////////////////
            LIST_INDEX = listParam.FocusedItem.Index
            '///////////////////////////////////////////////////////////////////////////
            '//データ
            '///////////////////////////////////////////////////////////////////////////
            wStr = listParam.FocusedItem.SubItems(1).Text
            ' Column 1 holds the value already normalized by checkMeasureValue, or the default.
            lbl_DataValueNow.Text = wStr
            '///////////////////////////////////////////////////////////////////////////
            '//コメント
            '///////////////////////////////////////////////////////////////////////////
            wStr = listParam.FocusedItem.SubItems(2).Text
            lbl_DataComNow.Text = wStr
            '///////////////////////////////////////////////////////////////////////////
            '//計算式設定
            '///////////////////////////////////////////////////////////////////////////
            calbox_SetupData.CalculateStr = listParam.FocusedItem.SubItems(3).Text
        End If

        ' Caption ends with the row number, e.g. row 12 gives the ListSetData text followed by "
        ' :12". The measured result label is then cleared on each selection, so a shown result
        ' belongs only to the row it was measured on.
        calbox_SetupData.Caption = GetText("ListSetData") & " :" & LIST_INDEX.ToString
        '///////////////////////////////////////////////////////////////////////////
        '//計測結果データクリア
        '///////////////////////////////////////////////////////////////////////////
        lbl_ResDataNow.Text = ""

        '///////////////////////////////////////////////////////////////////////////
        '//データ番号表示更新
        '///////////////////////////////////////////////////////////////////////////
        RefleshDataNo()
        '///////////////////////////////////////////////////////////////////////////
        '// ラベルエラーチェック
        '///////////////////////////////////////////////////////////////////////////
        lbl_ErrMsg_Check()
        ' Paste enablement depends only on the buffers, so it is the same whatever row is
        ' selected.
        btnIcon_Check()
    End Sub
#End Region

#Region "クリアボタンクリック時処理"
    ''----------------------------------------------------------------------
    '' 関数名     : btn_Clear_Click
    '' 機能       : クリアボタンクリック時処理
    '' 機能説明   : 
    '' 返り値     : なし
    '' 備考       : 
    ''----------------------------------------------------------------------
    Private Sub btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clear.Click
        '///////////////////////////////////////////////////////////////////////////
        '  クリアでエラー表示は消える為、ラベルチェックも行う
        '///////////////////////////////////////////////////////////////////////////
        Try
            '///////////////////////////////////////////////////////////////////////////
            '// リストの値をクリア
            '///////////////////////////////////////////////////////////////////////////
            Me.listParam.Items(LIST_INDEX).SubItems(3).Text = ""
            ' Empties the setting and the error mark of the current row in the list; the empty
            ' Catch lets the handler go on if the row cannot be reached. The stored
            ' "resultCheck<n>" value is not changed, so a later full refresh reads the mark from
            ' it again.
            Me.listParam.Items(LIST_INDEX).SubItems(4).Text = ""
        Catch

        End Try

        ' Setting Selected on a row that is not already selected can raise SelectedIndexChanged,
        ' which reloads the detail area from this row.
        Me.listParam.Items(LIST_INDEX).Focused = True
        Me.listParam.Items(LIST_INDEX).Selected = True
        Me.listParam.Focus()
        '///////////////////////////////////////////////////////////////////////////
        '// 共通データ「計算式設定をクリア」に反映
        '///////////////////////////////////////////////////////////////////////////
        set_UnitDataS("setupData" & LIST_INDEX.ToString, "")
        ' The store is cleared before the box, so list, store and box all agree on an empty
        ' setting; the error label scan that follows matters because the cleared mark may have
        ' been the only "E".
        calbox_SetupData.CalculateStr = ""
        '///////////////////////////////////////////////////////////////////////////
        '// ラベルエラーチェック
        '///////////////////////////////////////////////////////////////////////////
        lbl_ErrMsg_Check()
        '///////////////////////////////////////////////////////////////////////////
        '// データ番号の表示更新
        '///////////////////////////////////////////////////////////////////////////
        RefleshDataNo()
        ' Paste enablement is recomputed even though clearing does not touch the buffers.
        btnIcon_Check()

    End Sub
#End Region

#Region "コピーボタンクリック時処理"
    ''----------------------------------------------------------------------
    '' 関数名     : btn_Copy_Click
    '' 機能       : コピーボタンクリック時処理
    '' 機能説明   : 
    '' 返り値     : なし
    '' 備考       : 
    ''----------------------------------------------------------------------
    Private Sub btn_Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Copy.Click
        '///////////////////////////////////////////////////////////////////////////
        '// バッファに設定データ値を入れ込む
        '///////////////////////////////////////////////////////////////////////////

        LIST_SETDATA_BUF = Me.listParam.Items(LIST_INDEX).SubItems(3).Text
        ' Copies columns 3 and 4 of the current row into the buffers; nothing in the store
        ' changes.
        LIST_RSTCK_BUF = Me.listParam.Items(LIST_INDEX).SubItems(4).Text
        ' Enables paste if either copied cell had text; copying a row whose setting and mark are
        ' both blank leaves paste disabled.
        btnIcon_Check()
    End Sub
#End Region

#Region "貼り付けボタンクリック時処理"
    ''----------------------------------------------------------------------
    '' 関数名     : btn_Paste_Click
    '' 機能       : 貼り付けボタンクリック時処理
    '' 機能説明   : 
    '' 返り値     : なし
    '' 備考       : 
    ''----------------------------------------------------------------------
    Private Sub btn_Paste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Paste.Click
        '///////////////////////////////////////////////////////////////////////////
        '//データを貼り付け
        '///////////////////////////////////////////////////////////////////////////
        Try
            '///////////////////////////////////////////////////////////////////////////
            '// リストに値を貼り付け
            '///////////////////////////////////////////////////////////////////////////
            Me.listParam.Items(LIST_INDEX).SubItems(3).Text = LIST_SETDATA_BUF
            ' Writes both buffered cells into the current row; the empty Catch lets the handler go
            ' on if the row cannot be reached.
            Me.listParam.Items(LIST_INDEX).SubItems(4).Text = LIST_RSTCK_BUF
        Catch

        End Try

        Me.listParam.Items(LIST_INDEX).Focused = True
        Me.listParam.Items(LIST_INDEX).Selected = True
        Me.listParam.Focus()
        '///////////////////////////////////////////////////////////////////////////
        '// 共通データ「計算式設定」に反映
        '///////////////////////////////////////////////////////////////////////////
        set_UnitDataS("setupData" & LIST_INDEX.ToString, LIST_SETDATA_BUF)
        ' The setting is stored under "setupData<LIST_INDEX>" just before the box is updated; the
        ' pasted error mark goes only to the list, so the error label reflects it until
        ' RefreshListParam rebuilds column 4 from "resultCheck<n>".
        calbox_SetupData.CalculateStr = LIST_SETDATA_BUF
        '///////////////////////////////////////////////////////////////////////////
        '// ラベルエラーチェック
        '///////////////////////////////////////////////////////////////////////////
        lbl_ErrMsg_Check()
        '///////////////////////////////////////////////////////////////////////////
        '// データ番号の表示更新
        '///////////////////////////////////////////////////////////////////////////
        RefleshDataNo()
        btnIcon_Check()
    End Sub
#End Region

#Region "計測ボタンクリック時処理"
    ''----------------------------------------------------------------------
    '' 関数名     : btn_TestMes_Click
    '' 機能       : 計測ボタンクリック時処理
    '' 機能説明   : 
    '' 返り値     : なし
    '' 備考       : 
    ''----------------------------------------------------------------------
    Private Sub btn_TestMes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TestMes.Click
        '///////////////////////////////////////////////////////////////////////////
        ' 共通データ設定
        '///////////////////////////////////////////////////////////////////////////
        set_UnitDataN("testMeasure", LIST_INDEX)
        '///////////////////////////////////////////////////////////////////////////
        '// エラー反映
        '///////////////////////////////////////////////////////////////////////////
        RefreshListErr(LIST_INDEX)
        '///////////////////////////////////////////////////////////////////////////
        '// 一覧表のフォーカスをセット
        '///////////////////////////////////////////////////////////////////////////
        Me.listParam.Items(LIST_INDEX).Focused = True
        ' Before this focus, the handler writes LIST_INDEX to "testMeasure" and RefreshListErr
        ' reads "resultCheck<LIST_INDEX>"; "testData" is read below, so both reads come after the
        ' write.
        Me.listParam.Items(LIST_INDEX).Selected = True
        Me.listParam.Focus()
        '///////////////////////////////////////////////////////////////////////////
        '// 計測後更新
        '///////////////////////////////////////////////////////////////////////////
        Dim wData As Double = get_UnitDataN("testData")
        ' Read as a number from unit data and shown with UD_DATA_FORMAT.
        Dim Result As String = ""
        ' Formatting rounds to four decimals, e.g. 12.34567 gives "12.3457"; no comma replacement
        ' happens here, so the decimal separator follows the current culture, unlike
        ' checkMeasureValue.
        Result = wData.ToString(UD_DATA_FORMAT)
        ' Stays visible only until another row is selected, since listParam_SelectedIndexChanged
        ' clears this label.
        lbl_ResDataNow.Text = Result
        '///////////////////////////////////////////////////////////////////////////
        '// データ番号の表示更新
        '///////////////////////////////////////////////////////////////////////////
        RefleshDataNo()
        '///////////////////////////////////////////////////////////////////////////
        '// ラベルエラーチェック
        '///////////////////////////////////////////////////////////////////////////
        lbl_ErrMsg_Check()
        ' The error label is rescanned first because RefreshListErr may have added or removed this
        ' row's "E".
        btnIcon_Check()
    End Sub
#End Region

#Region "一覧エラー反映"
    ''----------------------------------------------------------------------
    '' 関数名     : RefreshListErr
    '' 機能       : 指定データ番号のエラー判定を一覧に反映
    '' 機能説明   : 
    '' 返り値     : なし
    '' 備考       : 
    ''----------------------------------------------------------------------
    Private Sub RefreshListErr(ByVal setNo As Integer)
        ' Updates only column 4 of row setNo: "E" when "resultCheck<setNo>" is non-zero, empty
        ' otherwise. An out-of-range setNo is caught and ignored, leaving the list unchanged.
        TotalCheckSetupdata = 0
        Dim nResult As Integer = get_UnitDataN("resultCheck" & setNo.ToString)
        Dim strName As String = ""
        If nResult <> 0 Then
            strName = "E"
        End If
        Try
            listParam.Items(setNo).SubItems(4).Text = strName
        Catch
        End Try
    End Sub
#End Region

#Region "ユーザデータ取得"
    ''----------------------------------------------------------------------
    '' 関数名     : GetUserData
    '' 機能       : ユーザデータ取得処理
    '' 機能説明   : 指定番号のユーザデータの値とコメントを取得する
    '' 返り値     : True:取得成功 False:取得失敗
    '' 備考       : 
    ''----------------------------------------------------------------------
    Private Function GetUserData(ByVal UDNum As Integer, ByRef stValue As String, ByRef stComm As String) As Boolean
        ' Builds the key for slot UDNum, reads it from system data and splits the text at its
        ' first comma: text before it is the value, text after it is the comment. Missing or
        ' unusable parts fall back to UD_INIT_DATA and UD_INIT_COMM.
        Dim wIndex As Integer
        Dim wString As String = ""
        Dim wUdData As String
        Dim rtn As Integer
        '//////////////////////////////////////////////////////////////////////////
        ' キー作成
        '//////////////////////////////////////////////////////////////////////////
        If (UDNum < 10) Then
            ' Pads to three digits: 7 gives "UserData007", 42 gives "UserData042", and 100 or more
            ' is appended unpadded.
            wUdData = UD_HEAD_DATA & "00" & UDNum.ToString
        ElseIf (UDNum < 100) Then
            wUdData = UD_HEAD_DATA & "0" & UDNum.ToString
        Else
            wUdData = UD_HEAD_DATA & UDNum.ToString
        End If
        '//////////////////////////////////////////////////////////////////////////
        '  指定されたデータ取得
        '  取得データNGは初期データに設定
        '  カンマ以降の文字列はコメント
        '//////////////////////////////////////////////////////////////////////////
        rtn = GetSystemData("PanDA", wUdData, wString)
        ' Only a zero return from GetSystemData counts as a successful read.
        If (rtn = 0) Then
            ' Only the first comma splits, so "1.5,a,b" gives value "1.5000" and comment "a,b".
            wIndex = wString.IndexOf(",")
            ' Text without any comma is ignored in full and both defaults are used, although the
            ' read succeeded and True is still returned.
            If (wIndex = -1) Then
                stValue = UD_INIT_DATA
                stComm = UD_INIT_COMM
            Else
                ' A leading comma, e.g. ",note", gives value "0.0000" and comment "note".
                If (wIndex = 0) Then
                    stValue = UD_INIT_DATA
                Else
                    ' The value text still goes through checkMeasureValue, so a non-numeric value
                    ' also falls back to the default.
                    stValue = wString.Substring(0, wIndex)
                End If
                '//////////////////////////////////////////////////////////////////////////
                '  設定した書式に変換
                '//////////////////////////////////////////////////////////////////////////
                checkMeasureValue(stValue)
                '//////////////////////////////////////////////////////////////////////////
                '  コメント取得
                '//////////////////////////////////////////////////////////////////////////
                stComm = wString.Substring(wIndex + 1)
            End If
            ' True means only that the entry was read, even when defaults replaced its contents.
            GetUserData = True
        Else
            ' On a failed read both outputs are set, so callers always get usable strings.
            stValue = UD_INIT_DATA
            stComm = UD_INIT_COMM
            GetUserData = False
        End If
    End Function

    ''-----------------------------------------------------------------------
    '' 関数名     : checkMeasureValue
    '' 機能       : データ書式変換
    '' 機能説明   : データを数値に変換し、設定した書式の文字列に戻す
    '' 返り値     : なし
    '' 備考       : なし
    ''-----------------------------------------------------------------------------
    Private Sub checkMeasureValue(ByRef stValue As String)
        ' Parses with the invariant culture and Float style (sign, exponent, point decimal, no
        ' thousands separators), then reformats to four decimals: "1e3" gives "1000.0000", and
        ' "abc" or "1,000" gives "0.0000".
        Dim tmpValue As Double
        If Not Double.TryParse(stValue, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, tmpValue) Then
            stValue = UD_INIT_DATA
            Exit Sub
        End If
        ' ToString uses the current culture, so 1.5 becomes "1,5000" where the comma is the
        ' decimal separator.
        stValue = tmpValue.ToString(UD_DATA_FORMAT)
        ' The format has no group separators, so any comma here is the decimal separator, and
        ' replacing it gives "1.5000" in any culture.
        stValue = stValue.Replace(",", ".")
    End Sub
#End Region

#Region "データ番号の表示更新"
    ''----------------------------------------------------------------------
    '' 関数名     : RefleshDataNo
    '' 機能       : データ番号の表示更新
    '' 機能説明   : 
    '' 返り値     : なし
    '' 備考       : 
    ''----------------------------------------------------------------------
    Private Sub RefleshDataNo()

        ' The number is not padded, e.g. LIST_INDEX 5 shows "No.5".
        lblSetNo.Text = ("No." & LIST_INDEX.ToString)

    End Sub
#End Region

#Region "貼付ボタン制御"
    ''-----------------------------------------------------------------------
    '' 関数名     : btnIcon_Check
    '' 機能       : ボタン表示制御処理
    '' 機能説明   : 
    '' 返り値     : なし
    '' 備考       : 
    ''-----------------------------------------------------------------------
    Private Sub btnIcon_Check()
        ' 今回は貼り付けのみ
        btn_Paste_Enable()
    End Sub
#End Region

#Region "コピーボタン制御"
    ''-----------------------------------------------------------------------
    '' 関数名     : btn_Copy_Enable
    '' 機能       : コピーボタンアイコン処理
    '' 機能説明   : 
    '' 返り値     : なし
    '' 備考       : 
    ''-----------------------------------------------------------------------
    Private Sub btn_Copy_Enable()
    End Sub
#End Region

#Region "クリアボタン制御"
    ''-----------------------------------------------------------------------
    '' 関数名     : btn_Clear_Enable
    '' 機能       : クリアボタンアイコン処理
    '' 機能説明   : 
    '' 返り値     : なし
    '' 備考       : 
    ''-----------------------------------------------------------------------
    Private Sub btn_Clear_Enable()
    End Sub
#End Region

#Region "貼付ボタン制御"
    ''-----------------------------------------------------------------------
    '' 関数名     : btn_Paste_Enable
    '' 機能       : 貼付ボタンアイコン処理
    '' 機能説明   : 
    '' 返り値     : なし
    '' 備考       : 
    ''-----------------------------------------------------------------------
    Private Sub btn_Paste_Enable()
        ' Paste is disabled only when both buffers are empty, as they are right after InitControl.
        If LIST_SETDATA_BUF = "" And LIST_RSTCK_BUF = "" Then
            btn_Paste.Enabled = False
        Else
            btn_Paste.Enabled = True
        End If
    End Sub
#End Region

#Region "ラベルエラーチェック"
    ''----------------------------------------------------------------------
    '' 関数名     : lbl_ErrMsg_Check
    '' 機能       : エラーメッセージ表示判定処理
    '' 機能説明   : 
    '' 返り値     : なし
    '' 備考       : 
    ''----------------------------------------------------------------------
    Private Sub lbl_ErrMsg_Check()
        ' Scans column 4 of every row and stops at the first "E". This needs the list fully built
        ' with USERDATA_MAX rows, or Items(i) throws.
        Dim bErrFlg As Boolean = False
        For i As Integer = 0 To USERDATA_MAX - 1
            If (listParam.Items(i).SubItems(4).Text = "E") Then
                bErrFlg = True
                Exit For
            End If
        Next

        ' The error message label is visible exactly when at least one row carries the mark.
        If (bErrFlg) Then
            lbl_ErrMsg_SetData.Visible = True
        Else
            lbl_ErrMsg_SetData.Visible = False
        End If
    End Sub
#End Region

End Class
