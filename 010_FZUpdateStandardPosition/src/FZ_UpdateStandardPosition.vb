' Lets the user review and change the stored reference X/Y position of each process unit whose
' identifier matches an entry in the "procGroup" text setting. Form_Load loads text resources,
' builds the list columns and calls DataLoad, which scans units in order and copies each match
' into procGroup together with a backup of its starting position. The list shows 100 units per
' page, and a page row maps to procGroup index (page - 1) * 100 + row. Edits and measurements go
' straight to unit data through SetUnitData and set changeFlag, so OK keeps them and Cancel writes
' the backups back. ExeLockFlag must be set around any code that moves stStdPosSet so that its
' ValueChanged handler does not write the value back.
Imports FZ_PanDASupport.FZ_SharedClass
Imports FZ_CustomControl
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm.FZ_PanDAForm

Public Class FZ_UpdateStandardPosition

    '/// 構造体定義

    Public Structure LOADITEM
        Public procName As String           '工程名称
        Public ident As String              '工程内の最初の命令
    End Structure

    ''' <summary>
    ''' Working copy of one matched unit; backupX/backupY keep the position read at load time so
    ''' that Cancel can restore it.
    ''' </summary>
    Public Structure PROCITEM
        Public unitNo As Integer            'ユニット番号
        Public procName As String           '工程名称
        Public ident As String              '工程内の最初の命令
        Public changeFlag As Boolean        '変更フラグ
        Public checkFlag As Boolean         '確認フラグ
        Public referenceX As Double         '基準位置X
        Public referenceY As Double         '基準位置Y
        Public backupX As Double            'バックアップ基準位置X
        Public backupY As Double            'バックアップ基準位置Y
    End Structure

    '/// 定数定義

    Private Const UNITNO_MAX As Integer = 9999
    Private Const MAXITEMSDISPLAY As Integer = 100
    ''' <summary>
    ''' A procGroup setting equal to this text is treated as absent, so no units are loaded.
    ''' </summary>
    Private Const NOTEXT As String = "#ERROR"
    Private Const REFERENCE_X As String = "referencePosX"
    Private Const REFERENCE_Y As String = "referencePosY"
    Private Const SPLIT_SYMBOL1 As String = ";"
    Private Const SPLIT_SYMBOL2 As String = " "

    '/// メンバ変数定義

    Private listIndexTarget As Integer = 0      '対象のListview Index
    Private procItemsNum As Integer = 0         '工程アイテム数
    ''' <summary>
    ''' Holds UNITNO_MAX + 1 slots, one for each unit number DataLoad can scan, so every matched
    ''' unit fits.
    ''' </summary>
    Private procGroup(UNITNO_MAX) As PROCITEM   '工程アイテムリスト
    Private loadGroup() As LOADITEM             '読み込みデータリスト　
    Private loadGroupLength As Integer = 0      '読み込みデータリストの長さ
    ''' <summary>
    ''' Starts True so that stStdPosSet changes made before DataLoad finishes are ignored.
    ''' </summary>
    Private ExeLockFlag As Boolean = True       '実行中ロックフラグ


    '/// コンストラクタ
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    'フォームがアプリケーションのメイン フォームとして実行されるときにシェアード メソッド Main() は
    'エントリ ポイントとして実行します。
    Shared Sub Main()
        Application.Run(FZ_UpdateStandardPosition)
    End Sub

    '/// フォームロード
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On Windows CE the form is borderless with no control box; on other platforms it has a
        ' fixed border.
        If System.Environment.OSVersion.Platform = System.PlatformID.WinCE Then
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            Me.ControlBox = False
        Else
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Me.ControlBox = True
        End If
        ' Text data must be open before InitControl and DataLoad, since both call GetText.
        OpenTextData(IDENT_FZMAIN)
        InitControl()
        DataLoad()
    End Sub

    '/// データ読み込み
    Private Sub DataLoad()
        Dim i, unit As Integer
        Dim posX As Double = 0
        Dim posY As Double = 0
        loadProcGroup()
        ' Units are scanned from 0 upward and the scan stops at the first unit with an empty
        ' identifier, so units after a gap are never listed.
        For unit = 0 To UNITNO_MAX
            Dim unitIdent As String = GetUnitItemIdent(unit)
            If unitIdent = "" Then
                Exit For
            End If
            For i = 0 To loadGroupLength - 1
                ' The Exit For below adds each unit at most once, even if several procGroup
                ' entries share its name.
                If unitIdent = loadGroup(i).procName Then
                    procGroup(procItemsNum).changeFlag = False
                    procGroup(procItemsNum).unitNo = unit
                    procGroup(procItemsNum).procName = loadGroup(i).procName
                    procGroup(procItemsNum).ident = loadGroup(i).ident
                    procGroup(procItemsNum).checkFlag = True
                    ' The current reference position is read into posX/posY and stored both as the
                    ' working value and as the Cancel backup.
                    GetUnitData(procGroup(procItemsNum).unitNo, REFERENCE_X, posX)
                    GetUnitData(procGroup(procItemsNum).unitNo, REFERENCE_Y, posY)
                    procGroup(procItemsNum).backupX = posX
                    procGroup(procItemsNum).backupY = posY
                    procGroup(procItemsNum).referenceX = posX
                    procGroup(procItemsNum).referenceY = posY
                    procItemsNum = procItemsNum + 1
                    Exit For
                End If
            Next
        Next
        ' Page count is floor(max(n - 1, 0) / 100) + 1: 250 units give floor(249 / 100) + 1 = 3
        ' pages, 100 units give 1 page and 0 units still give 1 page.
        numCurrentPage.MaxValue = Math.Floor(Math.Max(procItemsNum - 1, 0) / MAXITEMSDISPLAY) + 1
        numCurrentPage.MinValue = 1
        lblProcessRatio.Text = "1/" & numCurrentPage.MaxValue.ToString()
        If procItemsNum > 0 Then
            listviewCreate()
            imgMain.unitNo = procGroup(0).unitNo
            ' The first row's position is parsed back from its "0.0000" list text, so it is shown
            ' rounded to four decimals; the lock keeps this from being written to the unit.
            ExeLockFlag = True
            stStdPosSet.PositionX = CDbl(lstStdPos.Items(0).SubItems(2).Text)
            stStdPosSet.PositionY = CDbl(lstStdPos.Items(0).SubItems(3).Text)
            lblNo.Visible = True
            lblProcName.Visible = True
            lblNo.Text = GetText("No") & procGroup(0).unitNo.ToString()
            lblProcName.Text = GetUnitTitle(procGroup(0).unitNo)
        Else
            imgMain.unitNo = 0
            stStdPosSet.PositionX = 0
            stStdPosSet.PositionY = 0
            lblNo.Visible = False
            lblProcName.Visible = False
            grpUnitSetting.Enabled = False
            stStdPosSet.ImageWindow = Nothing
        End If
        ExeLockFlag = False
        ' The form opens on page 1, so "first page" starts disabled and "last page" is disabled
        ' only when there is a single page.
        btnLL.Enabled = False
        If numCurrentPage.MaxValue = 1 Then
            btnRR.Enabled = False
        End If
    End Sub

    '/// コントロール初期化
    Private Sub InitControl()
        Me.Text = GetText("Title")
        With lstStdPos
            .View = View.Details
            .Columns.Add(GetText("No"), 60, HorizontalAlignment.Left)
            .Columns.Add(GetText("Unit"), 95, HorizontalAlignment.Left)
            .Columns.Add(GetText("stdPosX"), 85, HorizontalAlignment.Right)
            .Columns.Add(GetText("stdPosY"), 80, HorizontalAlignment.Right)
            .FullRowSelect = True
        End With
    End Sub

    '/// 対象工程の読み込み
    Private Sub loadProcGroup()
        If GetText("procGroup") = NOTEXT Then
            Exit Sub
        End If
        Dim i As Integer
        ' Entries are split on ";", then each entry on a space into process name and first
        ' instruction.
        Dim groups() As String = Split(GetText("procGroup"), SPLIT_SYMBOL1)
        loadGroupLength = groups.Length
        ReDim loadGroup(loadGroupLength - 1)
        Dim words() As String
        For i = 0 To loadGroupLength - 1
            words = Split(groups(i), SPLIT_SYMBOL2)
            ' An entry with fewer than two words ends parsing; it and any later entries keep empty
            ' names and cannot match a unit, because DataLoad only compares non-empty identifiers.
            If words.Length < 2 Then
                Exit Sub
            End If
            loadGroup(i).procName = words(0)
            loadGroup(i).ident = words(1)
        Next
    End Sub

    '/// OKボタン
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    '/// キャンセルボタン
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Changes were already written to unit data as they were made, so Cancel must restore the
        ' backups; OK just closes and keeps them.
        If procItemsNum > 0 Then
            rollbackProcess()
        End If
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    '/// リスト表示の更新
    Private Sub listViewRefresh()
        ' Only the rows of changed units get new X/Y text; other rows keep their text.
        Dim topIndex As Integer = (CInt(numCurrentPage.Value) - 1) * MAXITEMSDISPLAY
        Dim i As Integer
        For i = 0 To MAXITEMSDISPLAY - 1
            If procGroup(topIndex + i).changeFlag Then
                If i + topIndex = procItemsNum Then
                    Exit For
                End If
                lstStdPos.Items(i).SubItems(2).Text = procGroup(i + topIndex).referenceX.ToString("0.0000")
                lstStdPos.Items(i).SubItems(3).Text = procGroup(i + topIndex).referenceY.ToString("0.0000")
            End If
        Next
    End Sub

    '/// 基準位置を元に戻す
    Private Sub rollbackProcess()
        Dim i As Integer
        For i = 0 To procItemsNum - 1
            ' Only units marked changed are restored, which leaves unedited units untouched.
            If procGroup(i).changeFlag Then
                SetUnitData(procGroup(i).unitNo, REFERENCE_X, procGroup(i).backupX)
                SetUnitData(procGroup(i).unitNo, REFERENCE_Y, procGroup(i).backupY)
            End If
        Next
    End Sub

    '/// リスト選択変更
    Private Sub lstStdPos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstStdPos.SelectedIndexChanged
        ' The target row is updated only when one row is focused and selected; with a
        ' multi-selection the previous target is kept.
        If Not lstStdPos.FocusedItem Is Nothing AndAlso lstStdPos.SelectedIndices.Count < 2 Then
            listIndexTarget = lstStdPos.FocusedItem.Index
        End If
        standardSetRefresh()
        imgMain.Refresh()
    End Sub

    '/// チェック反転ボタン
    Private Sub btnCheckRotation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCheckRotation.Click
        Dim i As Integer
        ' Flags are flipped for every unit on every page, then the checkboxes on the visible page
        ' are flipped to match.
        For i = 0 To procItemsNum - 1
            procGroup(i).checkFlag = Not procGroup(i).checkFlag
        Next
        lstStdPos.BeginUpdate()
        For i = 0 To lstStdPos.Items.Count - 1
            lstStdPos.Items(i).Checked = Not lstStdPos.Items(i).Checked
        Next
        lstStdPos.EndUpdate()
    End Sub

    '/// 基準計測ボタン
    Private Sub btnStdPosCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStdPosCalc.Click
        Dim i As Integer
        ' The target is the selected row turned into a procGroup index, e.g. row 5 on page 2 gives
        ' 105.
        Dim target As Integer = (CInt(numCurrentPage.Value) - 1) * MAXITEMSDISPLAY + listIndexTarget
        For i = 0 To procItemsNum - 1
            If procGroup(i).checkFlag Then
                ' For each checked unit, 0.0 is written under the unit's first-instruction key,
                ' and then its reference position is read back as the new working value.
                SetUnitData(procGroup(i).unitNo, procGroup(i).ident, 0.0)
                GetUnitData(procGroup(i).unitNo, REFERENCE_X, procGroup(i).referenceX)
                GetUnitData(procGroup(i).unitNo, REFERENCE_Y, procGroup(i).referenceY)
                procGroup(i).changeFlag = True
            End If
        Next
        ' The lock stops the editor update below from being written back to the unit as a manual
        ' change.
        ExeLockFlag = True
        stStdPosSet.PositionX = procGroup(target).referenceX
        stStdPosSet.PositionY = procGroup(target).referenceY
        ExeLockFlag = False
        listViewRefresh()
    End Sub

    '/// 基準位置変更
    Private Sub stStdPosSet_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles stStdPosSet.ValueChanged
        ' A manual edit is written to the unit at once and shown in its list row; programmatic
        ' updates are skipped through ExeLockFlag.
        If Not ExeLockFlag And procItemsNum > 0 Then
            Dim topIndex As Integer = (CInt(numCurrentPage.Value) - 1) * MAXITEMSDISPLAY
            Dim target As Integer = topIndex + listIndexTarget
            SetUnitData(procGroup(target).unitNo, REFERENCE_X, stStdPosSet.PositionX)
            procGroup(target).referenceX = stStdPosSet.PositionX
            SetUnitData(procGroup(target).unitNo, REFERENCE_Y, stStdPosSet.PositionY)
            procGroup(target).referenceY = stStdPosSet.PositionY
            procGroup(target).changeFlag = True
            lstStdPos.Items(listIndexTarget).SubItems(2).Text = stStdPosSet.PositionX.ToString("0.0000")
            lstStdPos.Items(listIndexTarget).SubItems(3).Text = stStdPosSet.PositionY.ToString("0.0000")
        End If
    End Sub

    '/// 先頭ページボタン
    Private Sub btnLL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLL.Click
        numCurrentPage.Value = 1
    End Sub

    '/// 最終ページボタン
    Private Sub btnRR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRR.Click
        numCurrentPage.Value = numCurrentPage.MaxValue
    End Sub

    '/// ページ変更
    Private Sub numCurrentPage_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCurrentPage.ValueChanged
        ' Page 2 starts at procGroup index 100; the first row of the new page becomes the target.
        Dim topIndex As Integer = (CInt(numCurrentPage.Value) - 1) * MAXITEMSDISPLAY
        btnLL.Enabled = Not (numCurrentPage.Value = numCurrentPage.MinValue)
        btnRR.Enabled = Not (numCurrentPage.Value = numCurrentPage.MaxValue)
        lblNo.Text = GetText("No") & procGroup(topIndex).unitNo.ToString()
        lblProcName.Text = GetUnitTitle(procGroup(topIndex).unitNo)
        listIndexTarget = 0
        standardSetRefresh()
        listviewCreate()
        lblProcessRatio.Text = numCurrentPage.Value.ToString() & "/" & numCurrentPage.MaxValue.ToString()
        imgMain.Refresh()
    End Sub

    '/// リスト作成
    Private Sub listviewCreate()
        lstStdPos.BeginUpdate()
        lstStdPos.Items.Clear()
        Dim topIndex, index As Integer
        Dim unitTitle As String
        Dim posX As Double = 0
        Dim posY As Double = 0
        topIndex = (CInt(numCurrentPage.Value) - 1) * MAXITEMSDISPLAY
        index = 0
        Dim i As Integer
        For i = 0 To MAXITEMSDISPLAY - 1
            index = topIndex + i
            If index = procItemsNum Then
                Exit For
            End If
            ' The item is added before its sub-items are filled, so Items(i) and item refer to the
            ' same row.
            Dim item As New ListViewItem
            lstStdPos.Items.Add(item)
            lstStdPos.Items(i).Checked = procGroup(index).checkFlag
            lstStdPos.Items(i).Text = CStr(procGroup(index).unitNo)
            unitTitle = GetUnitTitle(procGroup(index).unitNo)
            posX = procGroup(index).referenceX
            posY = procGroup(index).referenceY
            item.SubItems.Add(unitTitle)
            item.SubItems.Add(posX.ToString("0.0000"))
            item.SubItems.Add(posY.ToString("0.0000"))
        Next
        lstStdPos.EndUpdate()
        lstStdPos.Items(0).Focused = True
        lstStdPos.Items(0).Selected = True
    End Sub

    '/// 基準位置表示の更新
    Private Sub standardSetRefresh()
        Dim target As Integer = (CInt(numCurrentPage.Value) - 1) * MAXITEMSDISPLAY + listIndexTarget
        imgMain.unitNo = procGroup(target).unitNo
        ExeLockFlag = True
        stStdPosSet.PositionX = procGroup(target).referenceX
        stStdPosSet.PositionY = procGroup(target).referenceY
        ExeLockFlag = False
        lblNo.Visible = True
        lblProcName.Visible = True
        lblNo.Text = GetText("No") & procGroup(target).unitNo.ToString()
        lblProcName.Text = GetUnitTitle(procGroup(target).unitNo)
    End Sub

    '/// チェック状態変更
    Private Sub lstStdPos_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lstStdPos.ItemCheck
        Dim topIndex As Integer = (CInt(numCurrentPage.Value) - 1) * MAXITEMSDISPLAY
        procGroup(topIndex + e.Index).checkFlag = Not lstStdPos.Items(e.Index).Checked
    End Sub

End Class
