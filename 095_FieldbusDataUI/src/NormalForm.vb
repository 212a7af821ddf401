' Sets up the dialog for editing fieldbus output calculation lists, one calc list control per data
' kind (NONE, EtherNet/IP, Profinet, DINT, LREAL), and keeps each item's "show comment" flag and
' current result in unit data. On load, InitControl reads the I/O module identifier, decides which
' tabs to offer and how many items each list holds, and picks the starting tab. GetControls then
' finds the list view and copy, paste and clear buttons inside the active calc list and attaches
' handlers. It ends by calling IndexChanged, which shows the selected item's result and comment
' flag. The isIndexChanged field stops the checkbox handler from writing while IndexChanged sets
' checkboxes itself.
Imports FZ_CustomControl

''' <summary>
''' フィールドバスデータ標準計算
''' </summary>
''' <remarks>
''' Version : Created 2014.5.13
''' </remarks>
Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>ヘルプファイル名</summary>
    Private Const HELPFILE As String = "reo_EtherCATDATA.html"

    ''' <summary>インデックス表示件数</summary>
    Private Const MAXCALCITEM As Integer = 7


#Region "#定数"

    ''' <summary>演算コメント文字数(追加要件,他) </summary>
    Private Const EXPRESSION_MAX_COMMENT As Integer = 1000

    ''' <summary>演算式文字数(追加要件,他) </summary>
    Private Const EXPRESSION_MAX_STRNUM As Integer = &H100

    ''' <summary>EtherCATのデフォルトOUTPUTデータサイズ </summary>
    Private Const ECAT_OUTPUTDATASIZE_INIT As Integer = 32

    ''' <summary>BYTEARRAYを表示するEtherCATの最小OUTPUTデータサイズ </summary>
    Private Const ECAT_OUTPUTDATASIZE_BYTEARRAY_MIN As Integer = 32

#End Region

    ''' <summary>表示しているNONEインデックスを格納するための変数</summary>
    Private currentIndexNONE As Integer = 0
    ''' <summary>表示しているDINTインデックスを格納するための変数</summary>
    Private currentIndexDINT As Integer = 0
    ''' <summary>表示しているLREALインデックスを格納するための変数</summary>
    Private currentIndexLREAL As Integer = 0
    ''' <summary>最後に保存してある内容で表示している最中かを示すフラグ</summary>
    Private isIndexChanged As Boolean = False

    ''' <summary>コピーしているパラメータ設定ユニットのナンバーを格納する変数</summary>
    Private copyNo As Integer
    ''' <summary>貼付けているパラメータ設定ユニットのナンバーを格納する変数</summary>
    Private pastNo As Integer

    ''' <summary>各項目のインデックス数の表示を行うためのリストビュー</summary>
    Private lstView As ListView

    ''' <summary>表示しているEIPインデックスを格納するための変数</summary>
    Private currentIndexEIP As Integer = 0
    ''' <summary>表示しているPROインデックスを格納するための変数</summary>
    Private currentIndexPRO As Integer = 0


    ''' <summary>
    ''' InitControl runs first because it chooses the starting tab and item counts. Assigning the
    ''' tab strip's TabControl afterwards means the strip is bound to a control that already has its
    ''' tags and selection.
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        '画面コントロールを初期化
        InitControl()

        'タブコントロールセット
        tsbNormal.TabControl = tcNormal

    End Sub

    ''' <summary>
    ''' ＯＫボタンクリック時処理
    ''' </summary>
    ''' <param name="sender">送信元オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click

        ' DialogResult is set before Close so that the code that opened the form can read it after
        ' the form closes.
        DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' キャンセルボタンクリック時処理
    ''' </summary>
    ''' <param name="sender">送信元オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click

        ' Same order as OK: set the result first, then close.
        DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' タグコントロール選択処理
    ''' </summary>
    ''' <param name="sender">送信元オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tcNormal.SelectedIndexChanged

        ' SelectedIndex is -1 when no tab is selected, so the guard keeps the buttons where they
        ' are in that case.
        Dim index As Integer = tcNormal.SelectedIndex

        If (index >= 0) Then
            ' A WinForms control has only one parent, so adding OK and Cancel to the new page
            ' takes them off the previous page. This keeps them visible on whichever tab is
            ' active. GetControls is then rerun for the new tab.
            tcNormal.TabPages(index).Controls.Add(btnOK)
            tcNormal.TabPages(index).Controls.Add(btnCancel)
        End If

        'コントロールを取得しFORMメンバに格納
        GetControls()

    End Sub


    ''' <summary>
    ''' 画面コントロールをセットアップする処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()

        '要件追加
        'パラメータ設定ユニットの演算式文字数制約を緩和（参考ソース-242）
        'パラメータ設定ユニットのコメント文字数制約を緩和（参考ソース-2、j)
        calclist.MaxLengthCalculate = EXPRESSION_MAX_STRNUM
        calclistDINT.MaxLengthCalculate = EXPRESSION_MAX_STRNUM
        calclistLREAL.MaxLengthCalculate = EXPRESSION_MAX_STRNUM
        calclistEIP.MaxLengthCalculate = EXPRESSION_MAX_STRNUM
        calclistPRO.MaxLengthCalculate = EXPRESSION_MAX_STRNUM
        calclist.MaxLengthComment = EXPRESSION_MAX_COMMENT
        calclistDINT.MaxLengthComment = EXPRESSION_MAX_COMMENT
        calclistLREAL.MaxLengthComment = EXPRESSION_MAX_COMMENT
        calclistEIP.MaxLengthComment = EXPRESSION_MAX_COMMENT
        calclistPRO.MaxLengthComment = EXPRESSION_MAX_COMMENT

        ' All five lists get the same setup: comments on, judge off, and the expression and
        ' comment length limits set just above.
        calclist.CommentEnabled = True
        calclistDINT.CommentEnabled = True
        calclistLREAL.CommentEnabled = True
        calclistEIP.CommentEnabled = True
        calclistPRO.CommentEnabled = True
        calclist.JudgeEnabled = False
        calclistDINT.JudgeEnabled = False
        calclistLREAL.JudgeEnabled = False
        calclistEIP.JudgeEnabled = False
        calclistPRO.JudgeEnabled = False

        ' Captions come from GetText by resource key. The three calculation tabs share the
        ' "Setting" caption.
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")

        tabMenu1.Text = GetText("Setting")
        tabMenu2.Text = GetText("Setting")
        tabMenu3.Text = GetText("Setting")
        tabMenu4.Text = GetText("OutputFormat")
        tabMenu5.Text = GetText("DINTSetting")
        tabMenu6.Text = GetText("LREALSetting")
        grpCalculate.TitleText = GetText("OutPutData")
        grpOutPutFormat.TitleText = GetText("OutputSet")

        lblDecimalOutputForm.Text = GetText("DecimalOutputForm")
        rdoFixedPoint.Text = GetText("FixedPoint")
        rdoFloatingPoint.Text = GetText("FloatingPoint")

        lblTitleCulcResultNONE.Text = GetText("lblTitleCulcResult")
        lblTitleCulcResultEIP.Text = GetText("lblTitleCulcResult")
        lblTitleCulcResultDINT.Text = GetText("lblTitleCulcResult")
        lblTitleCulcResultLREAL.Text = GetText("lblTitleCulcResult")
        lblTitleCulcResultPRO.Text = GetText("lblTitleCulcResult")

        ' The module name ("EtherCAT", "EtherNetIP", "Profinet" or anything else) picks a branch.
        ' In the first three branches the same variable then receives the output size text from
        ' GetSystemData, so after that it holds a number, not a module name.
        Dim iomodule As String = FZ_FormBase.FZ_FormBase.GetIoModuleIdent(3)
        Dim lowDataSize As Integer
        Dim OutputDataSize As Integer
        Dim OutputDataSizeS As Integer
        Dim dataSizeS As String = Nothing
        If (iomodule.Equals("EtherCAT")) Then

            ' Every EtherCAT tab starts as "NOT". Only tabs backed by a nonzero size below get an
            ' empty Tag, which the ByteArray comment treats as shown.
            tabMenu1.Tag = "NOT"
            tabMenu2.Tag = "NOT"
            tabMenu3.Tag = "NOT"
            tabMenu4.Tag = "NOT"
            tabMenu5.Tag = "NOT"
            tabMenu6.Tag = "NOT"
            tabMenu7.Tag = "NOT" '追加要件,他-2-a ] ByTEARRAY_SRC-001

            'EtherCAT static OUTPUT_DATA SIZE
            If (FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo() = 0) Then

                FZ_FormBase.FZ_FormBase.GetSystemData("EtherCAT", "outputDataSize0", iomodule)
                FZ_FormBase.FZ_FormBase.GetSystemData("EtherCAT", "outputDataSizeS0", dataSizeS) '追加要件,他-2-a ] ByTEARRAY_SRC-001
            Else
                FZ_FormBase.FZ_FormBase.GetSystemData("EtherCAT", "_outputDataSize", iomodule)
                FZ_FormBase.FZ_FormBase.GetSystemData("EtherCAT", "_outputDataSizeS", dataSizeS) '追加要件,他-2-a ] ByTEARRAY_SRC-001
            End If

            Dim size As Integer
            ' Blank size text falls back to 32. Nonblank text is converted with CType, which
            ' throws InvalidCastException if the text is not numeric.
            If (Trim(iomodule) = "") Then

                size = ECAT_OUTPUTDATASIZE_INIT
            Else

                size = CType(iomodule, Integer)
            End If

            ' The size packs two counts. The low 16 bits are bytes of 4-byte DINT items, and the
            ' high 16 bits are bits of 64-bit LREAL items (divided by 8). Example: &H00400010
            ' gives 16/4 = 4 DINT items and 64/8 = 8 LREAL items. The default 32 gives 8 DINT and
            ' 0 LREAL. CInt rounds halves to even, so a low part of 18 gives 4 and 22 gives 6.
            OutputDataSize = CInt((size And &HFFFF) / 4)
            lowDataSize = CInt(((size And &HFFFF0000) >> 16) / 8)

            ' A blank byte-array size counts as 0, which is below the 32-byte minimum, so the
            ' ByteArray tab stays "NOT".
            If (Trim(dataSizeS) = "") Then

                OutputDataSizeS = 0
            Else

                OutputDataSizeS = CType(dataSizeS, Integer)
            End If

            ' Priority: if DINT items exist, the DINT tab (index 4) is selected, and LREAL is
            ' offered as well when present. With no DINT items, LREAL alone selects index 5. With
            ' neither, a byte-array size of at least 32 selects index 6. If none applies, every
            ' tab keeps "NOT" and no selection is made here.
            If (OutputDataSize > 0) Then

                calclistDINT.CalculateCount = OutputDataSize
                ' Setting SelectedIndex to a new value raises SelectedIndexChanged, which moves
                ' the OK and Cancel buttons and runs GetControls for that tab.
                tcNormal.SelectedIndex = 4
                tabMenu5.Tag = ""
                If (lowDataSize > 0) Then

                    calclistLREAL.CalculateCount = lowDataSize
                    tabMenu6.Tag = ""
                End If
            Else

                If (lowDataSize > 0) Then

                    tabMenu6.Tag = ""
                    tcNormal.SelectedIndex = 5
                    calclistLREAL.CalculateCount = lowDataSize
                ElseIf (OutputDataSizeS >= ECAT_OUTPUTDATASIZE_BYTEARRAY_MIN) Then          '追加要件,他-2-a ] ByTEARRAY_SRC-001

                    ' Index 6 has no case in GetControls or IndexChanged, so no list view or
                    ' buttons are wired for it.
                    tabMenu7.Tag = "" 'ByteArrayタグは表示
                    tcNormal.SelectedIndex = 6
                End If
            End If
        ElseIf (iomodule.Equals("EtherNetIP")) Then

            ' EtherNet/IP offers only its calculation tab (index 1) and the output format tab. The
            ' item count is the output byte size divided by 4, so 64 bytes give 16 items. CInt
            ' throws if the stored size is blank or not numeric.
            tabMenu1.Tag = "NOT"

            tabMenu2.Tag = ""
            tabMenu3.Tag = "NOT"
            tabMenu4.Tag = ""
            tabMenu5.Tag = "NOT"
            tabMenu6.Tag = "NOT"
            tabMenu7.Tag = "NOT"
            FZ_FormBase.FZ_FormBase.GetSystemData("EtherNetIP", "outputDataSize", iomodule)

            calclistEIP.CalculateCount = CInt(CInt(iomodule) / 4)

            tcNormal.SelectedIndex = 1
        ElseIf (iomodule.Equals("Profinet")) Then

            ' Profinet mirrors EtherNet/IP with tab index 2: Profinet calculation plus output
            ' format, with one item per 4 output bytes.
            tabMenu1.Tag = "NOT"
            tabMenu2.Tag = "NOT"
            tabMenu3.Tag = ""
            tabMenu4.Tag = ""
            tabMenu5.Tag = "NOT"
            tabMenu6.Tag = "NOT"
            tabMenu7.Tag = "NOT"
            'Profinetのアウトプットデータサイズを取得後、表示数をセット
            FZ_FormBase.FZ_FormBase.GetSystemData("Profinet", "outputDataSize", iomodule)
            calclistPRO.CalculateCount = CInt(CInt(iomodule) / 4)

            tcNormal.SelectedIndex = 2

        Else

            ' Any other module offers the NONE calculation tab and the output format tab. No item
            ' count is set and no tab is selected here, so the designer defaults apply.
            tabMenu1.Tag = ""
            tabMenu2.Tag = "NOT"
            tabMenu3.Tag = "NOT"
            tabMenu4.Tag = ""
            tabMenu5.Tag = "NOT"
            tabMenu6.Tag = "NOT"
            tabMenu7.Tag = "NOT"
        End If
        'コントロールを取得しFORMメンバに格納
        GetControls()

    End Sub

    ''' <summary>
    ''' チェックボックス状態変更処理
    ''' </summary>
    ''' <param name="sender">送信元オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub chkViewCmt_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewCmtNONE.CheckStateChanged, chkViewCmtDINT.CheckStateChanged, chkViewCmtLREAL.CheckStateChanged, chkViewCmtEIP.CheckStateChanged, chkViewCmtPRO.CheckStateChanged
        ' 表示の状態を最後に保存してある状態で表示している時は処理を行わない

        '最後に保存してある状態で表示していない時は処理を行う
        If isIndexChanged = False Then

            ' The key is "commentView" plus tab name plus item index, e.g. DINT item 3 is stored
            ' as "commentViewDINT3" with 1 for checked and 0 for unchecked. Paste and Delete
            ' change Checked while isIndexChanged is False, so their changes are also saved here
            ' under the current index.
            If sender.Equals(chkViewCmtNONE) Then
                If chkViewCmtNONE.Checked Then

                    set_UnitDataN("commentViewNONE" & currentIndexNONE.ToString, 1)
                Else

                    set_UnitDataN("commentViewNONE" & currentIndexNONE.ToString, 0)
                End If
            ElseIf sender.Equals(chkViewCmtDINT) Then
                If chkViewCmtDINT.Checked Then

                    set_UnitDataN("commentViewDINT" & currentIndexDINT.ToString, 1)
                Else

                    set_UnitDataN("commentViewDINT" & currentIndexDINT.ToString, 0)
                End If
            ElseIf sender.Equals(chkViewCmtLREAL) Then
                If chkViewCmtLREAL.Checked Then

                    set_UnitDataN("commentViewLREAL" & currentIndexLREAL.ToString, 1)
                Else

                    set_UnitDataN("commentViewLREAL" & currentIndexLREAL.ToString, 0)
                End If
            ElseIf sender.Equals(chkViewCmtEIP) Then
                If chkViewCmtEIP.Checked Then

                    set_UnitDataN("commentViewEIP" & currentIndexEIP.ToString, 1)
                Else

                    set_UnitDataN("commentViewEIP" & currentIndexEIP.ToString, 0)
                End If
            ElseIf sender.Equals(chkViewCmtPRO) Then
                If chkViewCmtPRO.Checked Then

                    set_UnitDataN("commentViewPRO" & currentIndexPRO.ToString, 1)
                Else

                    set_UnitDataN("commentViewPRO" & currentIndexPRO.ToString, 0)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' リストビュー選択状態変更処理
    ''' </summary>
    ''' <param name="sender">送信元オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub IndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        '表示の状態を最後に保存してある状態で表示している時は処理を行わない
        isIndexChanged = True

        ' lstView is the list view that GetControls last found, i.e. the one on the most recently
        ' wired tab. With nothing selected, the flag is reset before leaving so later checkbox
        ' clicks are saved again.
        If lstView.SelectedIndices.Count = 0 Then

            isIndexChanged = False
            Exit Sub
        End If

        Dim itemNo As Double

        ' Tab index maps to data kind: 0 NONE, 1 EIP, 2 PRO, 4 DINT, 5 LREAL. Index 3 (output
        ' format) and index 6 match no case, so only the flag reset below runs.
        Select Case (tcNormal.SelectedIndex)

            'NONE用
            Case 0

                ' The current index is stored here so that the checkbox and ValueChanged handlers
                ' use the same key suffix as the item shown.
                currentIndexNONE = calclist.SelectedIndex
                '現在の演算結果表示の更新
                itemNo = get_UnitDataN("resultNowDataNONE" & currentIndexNONE.ToString)
                ' "F4" always shows four decimals, so a stored 12.5 displays as "12.5000".
                lblCulcResultNONE.Text = itemNo.ToString("F4")

                'コメントを表示するのチェックボックスの状態決定
                If get_UnitDataN("commentViewNONE" & currentIndexNONE.ToString) = 1 Then

                    ' Because isIndexChanged is True at this point, setting Checked here does not
                    ' write the value straight back to unit data.
                    chkViewCmtNONE.Checked = True
                Else

                    chkViewCmtNONE.Checked = False
                End If

                'EIP用
            Case 1

                currentIndexEIP = calclistEIP.SelectedIndex
                '現在の演算結果表示の更新
                itemNo = get_UnitDataN("resultNowDataEIP" & currentIndexEIP.ToString)
                lblCulcResultEIP.Text = itemNo.ToString("F4")

                'コメントを表示するのチェックボックスの状態決定
                If get_UnitDataN("commentViewEIP" & currentIndexEIP.ToString) = 1 Then

                    chkViewCmtEIP.Checked = True
                Else

                    chkViewCmtEIP.Checked = False
                End If

                'PRO用
            Case 2

                currentIndexPRO = calclistPRO.SelectedIndex
                '現在の演算結果表示の更新
                itemNo = get_UnitDataN("resultNowDataPRO" & currentIndexPRO.ToString)
                lblCulcResultPRO.Text = itemNo.ToString("F4")

                'コメントを表示するのチェックボックスの状態決定
                If get_UnitDataN("commentViewPRO" & currentIndexPRO.ToString) = 1 Then

                    chkViewCmtPRO.Checked = True
                Else

                    chkViewCmtPRO.Checked = False
                End If

                'DINT用
            Case 4

                currentIndexDINT = calclistDINT.SelectedIndex
                '現在の演算結果表示の更新
                itemNo = get_UnitDataN("resultNowDataDINT" & currentIndexDINT.ToString)
                lblCulcResultDINT.Text = itemNo.ToString("F4")

                'コメントを表示するのチェックボックスの状態決定
                If get_UnitDataN("commentViewDINT" & currentIndexDINT.ToString) = 1 Then

                    chkViewCmtDINT.Checked = True
                Else

                    chkViewCmtDINT.Checked = False
                End If

                'LREAL用
            Case 5

                currentIndexLREAL = calclistLREAL.SelectedIndex
                '現在の演算結果表示の更新
                itemNo = get_UnitDataN("resultNowDataLREAL" & currentIndexLREAL.ToString)
                lblCulcResultLREAL.Text = itemNo.ToString("F4")

                'コメントを表示するのチェックボックスの状態決定
                If get_UnitDataN("commentViewLREAL" & currentIndexLREAL.ToString) = 1 Then

                    chkViewCmtLREAL.Checked = True
                Else

                    chkViewCmtLREAL.Checked = False
                End If

        End Select

        ' Cleared at the end so that user clicks on the checkbox are saved again.
        Me.isIndexChanged = False

    End Sub

    ''' <summary>
    ''' コピーする項目選択処理
    ''' </summary>
    ''' <param name="sender">送信元オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks> [追加-6]パラメータ設定のコメント表示チェックコピペ未対応(参考ソース-3)</remarks>
    Private Sub Copy(ByVal sender As Object, ByVal e As EventArgs)

        'タブによってコメント表示チェックボックスから
        'コピーするパラメータ設定ユニットのナンバーを取得
        Select Case (tcNormal.SelectedIndex)

            'NONE用
            Case 0

                ' Only the source item's index is kept. copyNo is shared by all tabs and starts at
                ' 0, so a paste with no earlier copy reads item 0. A paste on a different tab
                ' reads that tab's key with this index.
                copyNo = calclist.SelectedIndex

            'EIP用
            Case 1

                copyNo = calclistEIP.SelectedIndex

            'PRO用
            Case 2

                copyNo = calclistPRO.SelectedIndex

            'DINT用
            Case 4

                copyNo = calclistDINT.SelectedIndex

            'LREAL用
            Case 5

                copyNo = calclistLREAL.SelectedIndex
        End Select

    End Sub

    ''' <summary>
    ''' 貼り付ける項目決定処理
    ''' </summary>
    ''' <param name="sender">送信元オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks> [追加-6]パラメータ設定のコメント表示チェックコピペ未対応(参考ソース-3)</remarks>
    Private Sub Paste(ByVal sender As Object, ByVal e As EventArgs)

        'タブによってコメント表示チェックボックスへ
        'コピーしたパラメータ設定ユニットの設定を貼り付け
        'コピー内容を貼り付けるパラメータ設定ユニットのナンバーを取得と貼り付け
        Select Case (tcNormal.SelectedIndex)

            'NONE用
            Case 0

                ' The checkbox is set from the source item's stored flag. The checkbox handler
                ' then saves that state under the current index, which completes the copy of the
                ' comment flag.
                pastNo = calclist.SelectedIndex

                'コメントを表示するのチェックボックスの状態決定
                If get_UnitDataN("commentViewNONE" & copyNo.ToString) = 1 Then

                    chkViewCmtNONE.Checked = True
                Else

                    chkViewCmtNONE.Checked = False
                End If

            'EIP用
            Case 1

                pastNo = calclistEIP.SelectedIndex

                'コメントを表示するのチェックボックスの状態決定
                If get_UnitDataN("commentViewEIP" & copyNo.ToString) = 1 Then

                    chkViewCmtEIP.Checked = True
                Else

                    chkViewCmtEIP.Checked = False
                End If

            'PRO用
            Case 2

                pastNo = calclistPRO.SelectedIndex

                'コメントを表示するのチェックボックスの状態決定
                If get_UnitDataN("commentViewPRO" & copyNo.ToString) = 1 Then

                    chkViewCmtPRO.Checked = True
                Else

                    chkViewCmtPRO.Checked = False
                End If

            'DINT用
            Case 4

                pastNo = calclistDINT.SelectedIndex

                'コメントを表示するのチェックボックスの状態決定
                If get_UnitDataN("commentViewDINT" & copyNo.ToString) = 1 Then

                    chkViewCmtDINT.Checked = True
                Else

                    chkViewCmtDINT.Checked = False
                End If

            'LREAL用
            Case 5

                pastNo = calclistLREAL.SelectedIndex

                'コメントを表示するのチェックボックスの状態決定
                If get_UnitDataN("commentViewLREAL" & copyNo.ToString) = 1 Then

                    chkViewCmtLREAL.Checked = True
                Else

                    chkViewCmtLREAL.Checked = False
                End If

        End Select

    End Sub

    ''' <summary>
    ''' クリアした後処理
    ''' </summary>
    ''' <param name="sender">送信元オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub Delete(ByVal sender As Object, ByVal e As EventArgs)

        'クリアする項目のナンバー
        Dim delNo As Integer
        'コメントを表示するのチェックボックスの状態決定
        Select Case (tcNormal.SelectedIndex)

            'NONE用
            Case 0

                ' Unchecking here runs the checkbox handler, which stores 0 for the cleared item's
                ' commentView key.
                delNo = calclist.SelectedIndex
                chkViewCmtNONE.Checked = False

            'EIP用
            Case 1

                delNo = calclistEIP.SelectedIndex
                chkViewCmtEIP.Checked = False

            'Pro用
            Case 2

                delNo = calclistPRO.SelectedIndex
                chkViewCmtPRO.Checked = False

            'DINT用
            Case 4

                delNo = calclistDINT.SelectedIndex
                chkViewCmtDINT.Checked = False

            'LREAL用
            Case 5

                delNo = calclistLREAL.SelectedIndex
                chkViewCmtLREAL.Checked = False

        End Select

    End Sub

    ''' <summary>
    ''' タグコントロールに配置されている各コントロールを取得する処理
    ''' </summary>
    Private Sub GetControls()

        ' The controls searched are the children of the active calc list control, found by Name.
        Dim ctrls As Control.ControlCollection = Nothing

        '選択しているタブによって
        With tcNormal
            Select Case (.SelectedIndex)

                'NONE用
                Case 0

                    ctrls = calclist.Controls

                'EIP用
                Case 1

                    ctrls = calclistEIP.Controls

                'PRO用
                Case 2

                    ctrls = calclistPRO.Controls

                'DINT用
                Case 4

                    ctrls = calclistDINT.Controls

                'LREAL用
                Case 5

                    ctrls = calclistLREAL.Controls

                ' The output format tab (3) and any unlisted index, including the ByteArray tab,
                ' leave before any handler is attached. They also skip the IndexChanged sync at
                ' the end.
                Case 3
                    Exit Sub

                Case Else
                    Exit Sub

            End Select
        End With

        '各コントロール取得
        If Not ctrls.Equals(Nothing) Then

            '各コントロール分ループ
            For Each ctrl As Control In ctrls

                'コントロール名格納
                Select Case (ctrl.Name)

                    'インデックス一覧リストビュー
                    Case "listCalcucate"
                        ' The list view found here replaces lstView, so IndexChanged always reads
                        ' the selection of the tab wired last.
                        lstView = CType(ctrl, ListView)
                        AddHandler lstView.SelectedIndexChanged, New System.EventHandler(AddressOf IndexChanged)

                        'コピーボタン
                    Case "btnCopy"
                        ' The button is found by its Name "btnCopy" and cast to ImageButton. The
                        ' cast throws if a control with this name has another type.
                        Dim btnCalculateCopy As ImageButton = CType(ctrl, ImageButton)
                        AddHandler btnCalculateCopy.Click, New System.EventHandler(AddressOf Copy)

                        ' 貼り付け
                    Case "btnPaste"
                        Dim btnCalculatePaste As ImageButton = CType(ctrl, ImageButton)
                        AddHandler btnCalculatePaste.Click, New System.EventHandler(AddressOf Paste)

                        ' クリア
                    Case "btnClear"
                        Dim btnCalculateDelete As ImageButton = CType(ctrl, ImageButton)
                        AddHandler btnCalculateDelete.Click, New System.EventHandler(AddressOf Delete)

                End Select

            Next
        End If

        ' Called with no sender to sync the result label and comment checkbox with the item
        ' already selected in the newly wired list.
        IndexChanged(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' The result is reread using the stored current index, not the live selection. It updates once
    ''' IndexChanged has recorded the item and shows the same "F4" format.
    ''' </summary>
    Private Sub calclist_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles calclist.ValueChanged
        Dim itemNo As Double
        itemNo = get_UnitDataN("resultNowDataNONE" & currentIndexNONE.ToString)
        lblCulcResultNONE.Text = itemNo.ToString("F4")

    End Sub

    Private Sub calclistEIP_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles calclistEIP.ValueChanged

        Dim itemNo As Double
        itemNo = get_UnitDataN("resultNowDataEIP" & currentIndexEIP.ToString)
        lblCulcResultEIP.Text = itemNo.ToString("F4")

    End Sub

    ''' <summary>
    ''' Same refresh as for NONE, using the DINT result key and currentIndexDINT.
    ''' </summary>
    Private Sub calclistDINT_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles calclistDINT.ValueChanged
        Dim itemNo As Double
        itemNo = get_UnitDataN("resultNowDataDINT" & currentIndexDINT.ToString)
        lblCulcResultDINT.Text = itemNo.ToString("F4")
    End Sub

    ''' <summary>
    ''' Same refresh for LREAL, using currentIndexLREAL.
    ''' </summary>
    Private Sub calclistLREAL_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles calclistLREAL.ValueChanged
        Dim itemNo As Double
        itemNo = get_UnitDataN("resultNowDataLREAL" & currentIndexLREAL.ToString)
        lblCulcResultLREAL.Text = itemNo.ToString("F4")
    End Sub

    ''' <summary>
    ''' Same refresh for Profinet, using currentIndexPRO.
    ''' </summary>
    Private Sub calclistPRO_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles calclistPRO.ValueChanged
        Dim itemNo As Double
        itemNo = get_UnitDataN("resultNowDataPRO" & currentIndexPRO.ToString)
        lblCulcResultPRO.Text = itemNo.ToString("F4")

    End Sub

End Class
