''' <summary>
''' Edits an ordered list of OutputData entries shown in lstOutputData, in one of three column
''' layouts chosen by OutputDataType, and mirrors each row into the unit's data store under keys
''' such as "output3" and "title3". m_clsOutputDataList and the ListView items are kept
''' index-aligned, and the list normally ends in the shared blank entry, which acts as the insertion
''' slot. The up, down, insert and delete buttons rearrange rows through pairwise swaps in
''' ShiftOutputData. In IO mode they then recompute byte offsets with AssignOffset, and in every
''' mode they ask the unit for a fresh preview through OnPreviewDataUpdate. Adding and editing are
''' handed to the host through the OutputDataAdd and OutputDataEdit events, and btnInsert_Click
''' judges success by a change in row count. InitControl creates the columns that every row writer
''' indexes, so it has to run before any list is shown.
''' </summary>
Public Class OutputDataListView

    Public Sub New()
        MyBase.New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します
    End Sub

    ''名前・・・ウィンドウハンドルから指定されたウィンドウに関する情報を取得するAPI
    ''機能・・・文字列やウィンドウハンドル、ウィンドウのスタイル等が取得可能
    ''１．・・・hWnd    ウィンドウハンドル
    ''２．・・・nIndex  取得する情報を示す値
    ''戻り・・・関数が成功すると、取得した値となる
    ''　　　　　途中でエラーが発生した場合は、0 となる
    <Runtime.InteropServices.DllImport("user32.dll")> _
    Public Shared Function GetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As IntPtr
    End Function
    ''名前・・・ウィンドウのスタイルを変更するAPI
    ''機能・・・ウィンドウハンドル、変更するインデックス、スタイル値を指定すると対応するウィンドウのスタイルを変更することが出来る
    ''１．・・・hWnd        ウィンドウハンドル
    ''２．・・・nIndex      設定するアイテムのインデックスを指定する
    ''３．・・・dwNewLong   設定する値を指定する
    ''戻り・・・関数が成功すると、以前のウィンドウのスタイル値が返る
    ''　　　　　途中でエラーが発生した場合は、0 となる
    <Runtime.InteropServices.DllImport("user32.dll")> _
    Public Shared Function SetWindowLong( _
            ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As IntPtr) As IntPtr
    End Function

    ''' <summary>
    ''' ExOutput and OutputDataParallel share the values of OutputIO and OutputParallel, so every
    ''' Select Case on the three primary names also handles the aliases.
    ''' </summary>
    Public Enum OutputTypes
        OutputString
        OutputIO
        OutputParallel
        ExOutput = OutputIO
        OutputDataParallel = OutputParallel
    End Enum

    ''' <summary>
    ''' Sub-item indexes for the String layout; the order must match the array built in
    ''' AddOutputDataListItem and the five widths in InitControl.
    ''' </summary>
    Private Enum OutputStringListViewColumns
        OutputNo = 0
        DataType = 1
        DataValue = 2
        DataValuePreview = 3
        Title = 4
    End Enum

    ''' <summary>
    ''' Sub-item indexes for the IO layout, which adds an Offset column at position 1, giving six
    ''' columns in all.
    ''' </summary>
    Private Enum OutputIOListViewColumns
        OutputNo = 0
        Offset = 1
        DataType = 2
        DataValue = 3
        DataValuePreview = 4
        Title = 5
    End Enum

    ''' <summary>
    ''' Sub-item indexes for the Parallel layout, which has no preview column and four columns in
    ''' all.
    ''' </summary>
    Private Enum OutputParallelListViewColumns
        OutputNo = 0
        DataType = 1
        DataValue = 2
        Title = 3
    End Enum
    ''' <summary>
    ''' SetListViewStyles ORs these bits into the style value read with GWL_STYLE; Flags allows
    ''' several to be passed together.
    ''' </summary>
    <Flags()> _
    Private Enum ListViewStyles
        GridLines = 1
        SingleSelect = 4
        HideSelection = 8
    End Enum

    ''' <summary>
    ''' The key prefixes are joined with a row index to address unit data, so row 3 is stored under
    ''' "output3" and "title3".
    ''' </summary>
    Public Const IDENT_OUTPUT As String = "output"
    Public Const IDENT_TITLE As String = "title"
    ''' <summary>
    ''' ChangeButtonEnable compares these limits against the row count minus the trailing blank row.
    ''' </summary>
    Public Const COUNT_OUTPUT_MAX As Integer = 1024
    Public Const COUNT_PARALLEL_OUTPUT_MAX As Integer = 256
    Private Const GWL_STYLE As Integer = -16

    Private m_frmProcItem As Windows.Forms.UserControl = Nothing
    ''' <summary>
    ''' Unit number passed to every SetUnitData and GetUnitData call; InitControl assigns it.
    ''' </summary>
    Private m_unitNo As Integer = 0
    Private m_enmOutputDataType As OutputDataListView.OutputTypes = OutputDataListView.OutputTypes.OutputString
    ''' <summary>
    ''' Index-aligned with lstOutputData.Items: entry i backs row i, and UpdateOutputDataListItem
    ''' writes the entry as well as the row.
    ''' </summary>
    Private m_clsOutputDataList As List(Of OutputData) = Nothing
    ''' <summary>
    ''' One instance that AddBlankData appends each time, so the same object can appear again after
    ''' every delete.
    ''' </summary>
    Private m_clsBlankData As OutputData = Nothing
    ''' <summary>
    ''' Looked up with each entry's DataType when a row is written; a type missing from the map
    ''' throws KeyNotFoundException.
    ''' </summary>
    Private m_dicDataTypeMessageMap As Dictionary(Of Integer, String) = Nothing
    ''' <summary>
    ''' Key is used as the caption and Value as the message of the delete confirmation dialog.
    ''' </summary>
    Private m_strDeleteConfirmMessageInfo As KeyValuePair(Of String, String)
    ''' <summary>
    ''' Cleared during insert and delete so the selection changes made while reshuffling rows are
    ''' not forwarded as SelectedIndexChanged events.
    ''' </summary>
    Private m_blnIsRaiseSelectedIndexChangedEvent As Boolean = True
    ''' <summary>
    ''' Format string for the Parallel number column; {0} receives the 1-based row number.
    ''' </summary>
    Private m_strValueOutputNo As String

    ''' <summary>
    ''' Payload of OutputDataAdd and OutputDataEdit: for Add, the row index is the last list index
    ''' and the data is Nothing; for Edit, it is the selected row and its entry.
    ''' </summary>
    Public Class OutputDataChangeEventArgs
        Inherits EventArgs

        Public Enum ChangeKinds
            Add
            Delete
            Edit
        End Enum
        Private m_enmChangeType As ChangeKinds
        Public Property ChangeType() As ChangeKinds
            Get
                Return Me.m_enmChangeType
            End Get
            Set(ByVal value As ChangeKinds)
                Me.m_enmChangeType = value
            End Set
        End Property

        Private m_intTargetRowIndex As Integer
        Public Property TargetRowIndex() As Integer
            Get
                Return Me.m_intTargetRowIndex
            End Get
            Set(ByVal value As Integer)
                Me.m_intTargetRowIndex = value
            End Set
        End Property

        Private m_clsTargetOutputData As OutputData = Nothing
        Public Property TargetOutputData() As OutputData
            Get
                Return Me.m_clsTargetOutputData
            End Get
            Set(ByVal value As OutputData)
                Me.m_clsTargetOutputData = value
            End Set
        End Property

        Public Sub New(ByVal changeType As ChangeKinds, ByVal rowIndex As Integer, ByVal outputData As OutputData)
            Me.m_enmChangeType = changeType
            Me.m_intTargetRowIndex = rowIndex
            Me.m_clsTargetOutputData = outputData
        End Sub

    End Class
    ''' <summary>
    ''' Payload of PreviewDataUpdate; the String layout fills all four values, while IO and Parallel
    ''' fill only OutputData.
    ''' </summary>
    Public Class PreviewDataUpdateEventArgs
        Inherits EventArgs

        Private m_strOutputString As String
        Public Property OutputString() As String
            Get
                Return Me.m_strOutputString
            End Get
            Set(ByVal value As String)
                Me.m_strOutputString = value
            End Set
        End Property

        Private m_strOutputData As String
        Public Property OutputData() As String
            Get
                Return Me.m_strOutputData
            End Get
            Set(ByVal value As String)
                Me.m_strOutputData = value
            End Set
        End Property

        Private m_strOutputStringOffset As String
        Public Property OutputStringOffset() As String
            Get
                Return Me.m_strOutputStringOffset
            End Get
            Set(ByVal value As String)
                Me.m_strOutputStringOffset = value
            End Set
        End Property

        Private m_strOutputDataOffset As String
        Public Property OutputDataOffset() As String
            Get
                Return Me.m_strOutputDataOffset
            End Get
            Set(ByVal value As String)
                Me.m_strOutputDataOffset = value
            End Set
        End Property

        ''' <summary>
        ''' Used by the IO and Parallel layouts; the other three values become empty strings.
        ''' </summary>
        Public Sub New(ByVal outputData As String)
            Me.New(String.Empty, outputData, String.Empty, String.Empty)
        End Sub

        Public Sub New(ByVal outputString As String, ByVal outputData As String, ByVal outputStringOffset As String, ByVal outputDataOffset As String)
            Me.OutputString = outputString
            Me.OutputData = outputData
            Me.OutputStringOffset = outputStringOffset
            Me.OutputDataOffset = outputDataOffset
        End Sub

    End Class

    ''' <summary>
    ''' Payload of SelectedIndexChanged; the row index is -1 and the data is Nothing when no row is
    ''' selected.
    ''' </summary>
    Public Class SelectedIndexChangedEventArgs
        Inherits EventArgs

        Private m_intTargetRowIndex As Integer
        Public Property TargetRowIndex() As Integer
            Get
                Return Me.m_intTargetRowIndex
            End Get
            Set(ByVal value As Integer)
                Me.m_intTargetRowIndex = value
            End Set
        End Property

        Private m_clsTargetOutputData As OutputData = Nothing
        Public Property TargetOutputData() As OutputData
            Get
                Return Me.m_clsTargetOutputData
            End Get
            Set(ByVal value As OutputData)
                Me.m_clsTargetOutputData = value
            End Set
        End Property

        Public Sub New(ByVal rowIndex As Integer, ByVal outputData As OutputData)
            Me.TargetRowIndex = rowIndex
            Me.TargetOutputData = outputData
        End Sub

    End Class

    Public Property OutputDataType() As OutputTypes
        Get
            Return Me.m_enmOutputDataType
        End Get
        Set(ByVal value As OutputTypes)
            Me.m_enmOutputDataType = value
        End Set
    End Property

    ''' <summary>
    ''' The setter only swaps the reference; rows are rebuilt only when DispOutputDataList or
    ''' DispOutputDataList2 runs.
    ''' </summary>
    Public Property OutputDataList() As List(Of OutputData)
        Get
            Return Me.m_clsOutputDataList
        End Get
        Set(ByVal value As List(Of OutputData))
            Me.m_clsOutputDataList = value
        End Set
    End Property

    Public Property DataTypeMessageMap() As Dictionary(Of Integer, String)
        Get
            Return Me.m_dicDataTypeMessageMap
        End Get
        Set(ByVal value As Dictionary(Of Integer, String))
            Me.m_dicDataTypeMessageMap = value
        End Set
    End Property

    Public Property BlankData() As OutputData
        Get
            Return Me.m_clsBlankData
        End Get
        Set(ByVal value As OutputData)
            Me.m_clsBlankData = value
        End Set
    End Property
    Private m_MessageLanguageData As String
    Public Property MessageData() As String
        Get
            Return Me.m_MessageLanguageData
        End Get
        Set(ByVal value As String)
            Me.m_MessageLanguageData = value
        End Set
    End Property
    ''' <summary>
    ''' btnInsert_Click checks the row count after raising this event and does nothing further
    ''' unless the handler added a row.
    ''' </summary>
    Public Event OutputDataAdd(ByVal sender As OutputDataListView, ByVal e As OutputDataListView.OutputDataChangeEventArgs)
    ''' <summary>
    ''' The handler may replace the entry at TargetRowIndex; OnOutputDataEdit re-reads the list
    ''' afterwards to detect that.
    ''' </summary>
    Public Event OutputDataEdit(ByVal sender As OutputDataListView, ByVal e As OutputDataListView.OutputDataChangeEventArgs)
    Public Event PreviewDataUpdate(ByVal sender As OutputDataListView, ByVal e As OutputDataListView.PreviewDataUpdateEventArgs)
    Public Event SelectedIndexChanged(ByVal sender As OutputDataListView, ByVal e As OutputDataListView.SelectedIndexChangedEventArgs)

    ''' <summary>
    ''' Reads SelectedIndices(0) without a check; ChangeButtonEnable keeps this button disabled when
    ''' nothing is selected or the selection is row 0.
    ''' </summary>
    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        Dim rowIndex As Integer = Me.lstOutputData.SelectedIndices(0)
        ' Swaps the row with the one above it; moving changes byte positions, so IO mode
        ' recomputes offsets before the preview is rebuilt.
        Me.ShiftOutputData(rowIndex, rowIndex - 1)
        If Me.OutputDataType = OutputDataListView.OutputTypes.OutputIO Then
            Me.AssignOffset()
        End If
        Me.OnPreviewDataUpdate()
    End Sub

    ''' <summary>
    ''' Mirror of btnUp_Click; Down is disabled on the last data row, so a data row is never swapped
    ''' with the blank row.
    ''' </summary>
    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        Dim rowIndex As Integer = Me.lstOutputData.SelectedIndices(0)
        Me.ShiftOutputData(rowIndex, rowIndex + 1)
        If Me.OutputDataType = OutputDataListView.OutputTypes.OutputIO Then
            Me.AssignOffset()
        End If
        Me.OnPreviewDataUpdate()
    End Sub

    ''' <summary>
    ''' Inserts at the selected row. For example, with three data rows plus the blank row and row 1
    ''' selected, dataCount is 4. If the add succeeds there are 5 rows, and the loop swaps (3,2) and
    ''' then (2,1), so the new row lands at 1 and the old rows 1-2 move to 2-3.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        Try
            'データ数をカウント
            Dim dataCount As Integer = lstOutputData.Items.Count
            Dim rowIndex As Integer = lstOutputData.SelectedIndices(0)
            ' When the blank row is selected, the loop below runs zero times and the new row stays
            ' directly above the blank row.
            Dim isEndRow As Boolean = (rowIndex = dataCount - 1)
            ' The Finally block restores this flag on the early Return and on exceptions as well.
            m_blnIsRaiseSelectedIndexChangedEvent = False
            Me.OnOutputDataAdd()
            '追加されなかった場合リターン
            If dataCount = lstOutputData.Items.Count Then Return
            ' The code treats the row at Count - 2 as the newly added one, just above the blank
            ' row. The row is deselected here because each ShiftOutputData call moves the
            ' selection itself.
            Me.lstOutputData.Items(Me.lstOutputData.Items.Count - 2).Selected = False
            'データを一つ下へ移す
            For index As Integer = Me.lstOutputData.Items.Count - 2 To rowIndex + 1 Step -1
                Me.ShiftOutputData(index, index - 1)
            Next
            ' No swap ran in this case, so the new row is reselected by hand.
            If isEndRow Then
                Me.lstOutputData.Items(Me.lstOutputData.Items.Count - 2).Selected = True
            End If


            If Me.OutputDataType = OutputDataListView.OutputTypes.OutputIO Then
                Me.AssignOffset()
            End If
            m_blnIsRaiseSelectedIndexChangedEvent = True
            Me.OnPreviewDataUpdate()
        Finally
            m_blnIsRaiseSelectedIndexChangedEvent = True
        End Try
    End Sub


    ''' <summary>
    ''' Deletes by bubbling the selected row to the end and removing it there. For example, with
    ''' four data rows and row 1 selected, once the blank row is removed the swaps (1,2) and (2,3)
    ''' carry it to index 3, where its unit data is cleared and the entry and row are dropped.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            m_blnIsRaiseSelectedIndexChangedEvent = False
            Dim caption As String = m_strDeleteConfirmMessageInfo.Key
            Dim message As String = m_strDeleteConfirmMessageInfo.Value
            Dim buttons As Windows.Forms.MessageBoxButtons = Windows.Forms.MessageBoxButtons.OKCancel

            'メッセージダイアログ作成
            Dim dlg_DialogResult As Windows.Forms.DialogResult = FZ_CustomControl.MessageDialog.Show(caption, message, buttons, True)
            'メッセージダイアログ結果表示できた場合の処理
            If dlg_DialogResult <> Windows.Forms.DialogResult.OK Then Return

            ' The trailing blank row is removed first so that the last index is the last data row;
            ' it is appended again further down.
            Me.DeleteBlankData()

            Dim rowIndex As Integer = lstOutputData.SelectedIndices(0)
            For dataIndex As Integer = rowIndex To Me.lstOutputData.Items.Count - 1 - 1
                ' False keeps the selection from following each swap; the selection is set once
                ' after removal.
                Call Me.ShiftOutputData(dataIndex, dataIndex + 1, False)
            Next


            Me.DeleteOutputData(Me.lstOutputData.Items.Count - 1)
            Me.m_clsOutputDataList.RemoveAt(Me.lstOutputData.Items.Count - 1)
            Me.lstOutputData.Items.RemoveAt(Me.lstOutputData.Items.Count - 1)


            If Me.lstOutputData.Items.Count > 0 Then
                ' Reselects the same position, or the new last row if the deleted row was last;
                ' e.g. deleting row 3 of 4 selects row 2.
                Dim index As Integer = Math.Min(Me.lstOutputData.Items.Count - 1, rowIndex)
                Me.lstOutputData.Items(index).Selected = True
            End If
            ' Re-appending the blank row keeps the insertion slot, and a row to select when the
            ' list is now empty.
            Me.AddBlankData()

            If Me.OutputDataType = OutputDataListView.OutputTypes.OutputIO Then
                Me.AssignOffset()
            End If
            m_blnIsRaiseSelectedIndexChangedEvent = True
            Me.OnPreviewDataUpdate()
        Finally
            m_blnIsRaiseSelectedIndexChangedEvent = True
        End Try
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Me.OnOutputDataEdit()
    End Sub

    Private Sub lstOutputData_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstOutputData.SelectedIndexChanged
        Me.ChangeButtonEnable()
        ' Button states are refreshed on every selection change; only the outer event is
        ' suppressed while the flag is False.
        If m_blnIsRaiseSelectedIndexChangedEvent Then Me.OnSelectedIndexChanged()
    End Sub

    ''' <summary>
    ''' Adds the columns for the current OutputDataType and empties both the rows and the backing
    ''' list, so OutputDataType must be set before this call.
    ''' </summary>
    Public Sub InitControl(ByVal unitNo As Integer)
        Dim widthArray As Integer() = Nothing
        Dim minWidthArray As Integer() = Nothing
        Me.m_unitNo = unitNo

        Select Case Me.m_enmOutputDataType
            Case OutputTypes.OutputString
                ' A width of -2 asks the ListView to size that column automatically.
                widthArray = New Integer() {50, 150, 250, 250, -2}
            Case OutputTypes.OutputIO
                widthArray = New Integer() {50, 100, 150, 250, 250, -2}
            Case OutputTypes.OutputParallel
                widthArray = New Integer() {-2, 110, 250, -2}
                minWidthArray = New Integer() {90, 110, 250, -2}
        End Select

        For i As Integer = 0 To widthArray.Length - 1
            Me.lstOutputData.Columns.Add("", widthArray(i), HorizontalAlignment.Left)
        Next


        Me.lstOutputData.Items.Clear()
        If Me.m_clsOutputDataList IsNot Nothing Then
            Me.m_clsOutputDataList.Clear()
        End If

        Me.SetMessage()

        ' Only the Parallel layout has minimums. Widths are reapplied here, after SetMessage, and
        ' then raised to the minimum, e.g. an auto-sized first column narrower than 90 becomes 90.
        ' Max with -2 leaves the last column at its automatic size.
        If minWidthArray IsNot Nothing AndAlso minWidthArray.Length > 0 Then
            For lvwIndex As Integer = 0 To widthArray.Length - 1
                Me.lstOutputData.Columns(lvwIndex).Width = widthArray(lvwIndex)
                Me.lstOutputData.Columns(lvwIndex).Width = Math.Max(Me.lstOutputData.Columns(lvwIndex).Width, minWidthArray(lvwIndex))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds every row from the list and selects row 0; passing Nothing redraws the current
    ''' list, and nothing happens while no list is set.
    ''' </summary>
    Public Sub DispOutputDataList(Optional ByVal dataList As List(Of OutputData) = Nothing)
        If dataList IsNot Nothing Then
            ' A different previous list is cleared in place, so any other holder of that list
            ' object also sees it empty.
            If Me.m_clsOutputDataList IsNot Nothing AndAlso Me.m_clsOutputDataList IsNot dataList Then
                Me.m_clsOutputDataList.Clear()
                Me.m_clsOutputDataList = Nothing
            End If
            Me.m_clsOutputDataList = dataList
        End If

        If Me.m_clsOutputDataList Is Nothing Then Exit Sub

        Me.lstOutputData.Items.Clear()

        For Each data As OutputData In Me.m_clsOutputDataList
            Me.AddOutputDataListItem(data)
        Next

        If Me.lstOutputData.Items.Count > 0 Then
            ' AssignOffset exits at once outside IO mode, so this call only matters for the IO
            ' layout.
            Me.AssignOffset()
            Me.lstOutputData.Items(0).Selected = True
        End If

        Me.SetListViewStyles(ListViewStyles.GridLines Or ListViewStyles.SingleSelect Or ListViewStyles.HideSelection)
        Me.OnPreviewDataUpdate()
    End Sub

    ''' <summary>
    ''' Rebuilds the rows but keeps the current selection index, so a row must be selected before
    ''' the call. Unlike DispOutputDataList, it appends the blank row, which also adds the blank
    ''' entry to the list that was passed in.
    ''' </summary>
    Public Sub DispOutputDataList2(Optional ByVal dataList As List(Of OutputData) = Nothing)
        If dataList IsNot Nothing Then
            If Me.m_clsOutputDataList IsNot Nothing AndAlso Me.m_clsOutputDataList IsNot dataList Then
                Me.m_clsOutputDataList.Clear()
                Me.m_clsOutputDataList = Nothing
            End If
            Me.m_clsOutputDataList = dataList
        End If

        If Me.m_clsOutputDataList Is Nothing Then Exit Sub

        Dim index As Integer = lstOutputData.SelectedIndices(0)

        Me.lstOutputData.Items.Clear()

        For Each data As OutputData In Me.m_clsOutputDataList
            Me.AddOutputDataListItem(data)
        Next

        Me.AddBlankData()
        Me.lstOutputData.Items(index).Selected = True
        Me.OnPreviewDataUpdate()
    End Sub
    ''' <summary>
    ''' Always appends to the end of the list and the view, so rowIndex must be the position the row
    ''' takes there for unit-data keys, entry and row to stay aligned; the selection then moves to
    ''' that row.
    ''' </summary>
    Public Sub AddOutputData(ByVal rowIndex As Integer, ByVal data As OutputData)
        Me.m_clsOutputDataList.Add(data)

        ' The changed values are written to unit data before CommitData is called on the entry.
        FZ_FormBase.FZ_FormBase.SetUnitData(Me.m_unitNo, IDENT_OUTPUT & rowIndex, data.ChangedOutputData)
        FZ_FormBase.FZ_FormBase.SetUnitData(Me.m_unitNo, IDENT_TITLE & rowIndex, data.Title)
        data.CommitData()
        Me.AddOutputDataListItem(data)
        If Me.lstOutputData.SelectedIndices.Count > 0 Then
            Me.lstOutputData.Items(Me.lstOutputData.SelectedIndices(0)).Selected = False
        End If
        Me.lstOutputData.Items(rowIndex).Selected = True

    End Sub

    ''' <summary>
    ''' A non-null argument replaces the shared blank template first.
    ''' </summary>
    Public Sub AddBlankData(Optional ByVal blankData As OutputData = Nothing)
        If blankData IsNot Nothing Then Me.m_clsBlankData = blankData

        Me.AddOutputDataListItem(Me.m_clsBlankData)
        Me.m_clsOutputDataList.Add(Me.m_clsBlankData)
        ' A lone blank row is selected so that ChangeButtonEnable finds a selection and enables
        ' Insert.
        If Me.lstOutputData.Items.Count = 1 Then
            Me.lstOutputData.Items(0).Selected = True
        End If
        Me.ChangeButtonEnable()
    End Sub

    Public Sub UpdateOutputData(ByVal rowIndex As Integer, ByVal data As OutputData)
        ' The output value is written only when the entry reports a change, while the title is
        ' always written; the row and list entry are then replaced.
        If data.IsChangedOutputData Then FZ_FormBase.FZ_FormBase.SetUnitData(Me.m_unitNo, IDENT_OUTPUT & rowIndex, data.ChangedOutputData)

        FZ_FormBase.FZ_FormBase.SetUnitData(Me.m_unitNo, IDENT_TITLE & rowIndex, data.Title)
        data.CommitData()
        Me.UpdateOutputDataListItem(rowIndex, data)
    End Sub

    ''' <summary>
    ''' Clears the unit-data values for the given indices to empty strings; the list entries and
    ''' rows are left untouched. Passing Nothing or no arguments does nothing.
    ''' </summary>
    Public Sub DeleteOutputData(ByVal ParamArray outputNos As Integer())
        If outputNos Is Nothing Then Exit Sub
        If outputNos.Length = 0 Then Exit Sub

        For Each outputNo As Integer In outputNos
            FZ_FormBase.FZ_FormBase.SetUnitData(Me.m_unitNo, IDENT_OUTPUT & outputNo, "")
            FZ_FormBase.FZ_FormBase.SetUnitData(Me.m_unitNo, IDENT_TITLE & outputNo, "")
        Next
    End Sub

    ''' <summary>
    ''' Removes the last entry and its row only when that entry is Blank; the row is deselected
    ''' before removal.
    ''' </summary>
    Public Sub DeleteBlankData()
        If Me.m_clsOutputDataList.Count = 0 Then Exit Sub
        Dim index As Integer = Me.m_clsOutputDataList.Count - 1
        If Not (Me.m_clsOutputDataList(index).DataType = OutputData.DataTypes.Blank) Then Exit Sub
        Me.lstOutputData.Items(index).Selected = False
        Me.lstOutputData.Items.RemoveAt(index)
        Me.m_clsOutputDataList.RemoveAt(index)
    End Sub

    ''' <summary>
    ''' IO mode only. Packs entries back to back: each counted entry's offset is the sum of the
    ''' DataSize values before it. Blank, NumericData and InvalidData entries are neither assigned
    ''' an offset nor counted; e.g. sizes 4, numeric, 2, 8 give offsets 0, unchanged, 4, 6.
    ''' </summary>
    Public Sub AssignOffset()
        If Me.OutputDataType <> OutputDataListView.OutputTypes.OutputIO Then Exit Sub
        If Me.m_clsOutputDataList Is Nothing Then Exit Sub
        If Me.m_clsOutputDataList.Count = 0 Then Exit Sub

        Dim data As OutputData = Nothing
        Dim srcOffset As Integer = 0
        For index As Integer = 0 To Me.m_clsOutputDataList.Count - 1
            data = Me.m_clsOutputDataList(index)
            If data.DataType = OutputData.DataTypes.Blank Then Continue For
            If data.DataType = OutputData.DataTypes.NumericData Then Continue For
            '' データNo（プロセスアイテムで使用）が不正の場合
            If data.DataType = OutputData.DataTypes.InvalidData Then Continue For

            Dim destOffset As Integer = data.Offset
            ' Only entries whose offset actually moved are rewritten to unit data, committed and
            ' redrawn.
            If srcOffset <> destOffset Then
                data.UpdateOffset(srcOffset)
                FZ_FormBase.FZ_FormBase.SetUnitData(Me.m_unitNo, IDENT_OUTPUT & index, data.ChangedOutputData)
                data.CommitData()
                Me.UpdateOutputDataListItem(index, data)
            End If
            srcOffset += data.DataSize
        Next


    End Sub

    ''' <summary>
    ''' Public entry point for the host to rebuild the preview without changing any rows.
    ''' </summary>
    Public Sub CreatePreviewData()
        Me.OnPreviewDataUpdate()
    End Sub

    ''' <summary>
    ''' The number column is the row's position at append time (Items.Count before the add), 0-based
    ''' in the String and IO layouts and 1-based through m_strValueOutputNo in Parallel.
    ''' UpdateOutputDataListItem leaves this column alone, and swaps keep each row at its position,
    ''' so the number stays correct.
    ''' </summary>
    Private Sub AddOutputDataListItem(ByVal data As OutputData)

        Dim dataTypeMessage As String = Me.m_dicDataTypeMessageMap(data.DataType)
        Dim dataIndex As Integer = Me.lstOutputData.Items.Count
        Dim newItems As String() = Nothing
        Select Case Me.m_enmOutputDataType
            Case OutputTypes.OutputString
                newItems = New String() {dataIndex.ToString, dataTypeMessage, data.DataValue, data.DataValuePreview, FZ_FormBase.FZ_FormBase.GetLanguageString(data.Title)}

            Case OutputTypes.OutputIO
                ' Negative offsets, such as those of entry types AssignOffset skips, show as an
                ' empty cell.
                newItems = New String() {dataIndex.ToString, _
                                         IIf(data.Offset < 0, "", data.Offset.ToString), _
                                         dataTypeMessage, _
                                         data.DataValue, _
                                         data.DataValuePreview, _
                                         FZ_FormBase.FZ_FormBase.GetLanguageString(data.Title)}
            Case OutputTypes.OutputParallel
                Select Case data.DataType
                    ' Judge entries show their preview text in the value column and only the first
                    ' line of their title.
                    Case OutputData.DataTypes.JudgeData
                        newItems = New String() {String.Format(Me.m_strValueOutputNo, dataIndex + 1), dataTypeMessage, data.DataValuePreview, FZ_FormBase.FZ_FormBase.GetLanguageString(Common.SplitAtNewLine(data.Title)(0))}
                    Case Else
                        newItems = New String() {String.Format(Me.m_strValueOutputNo, dataIndex + 1), dataTypeMessage, data.DataValue, FZ_FormBase.FZ_FormBase.GetLanguageString(data.Title)}
                End Select
        End Select

        Dim lvwitm As ListViewItem = Me.lstOutputData.Items.Add(New ListViewItem(newItems))

    End Sub

    ''' <summary>
    ''' Rewrites every column except the number and also stores data at the same list index;
    ''' ShiftOutputData relies on this to swap entries.
    ''' </summary>
    Private Sub UpdateOutputDataListItem(ByVal index As Integer, ByVal data As OutputData)

        Dim dataTypeMessage As String = Me.m_dicDataTypeMessageMap(data.DataType)

        Dim lvwitm As ListViewItem = Me.lstOutputData.Items(index)

        Select Case Me.m_enmOutputDataType
            Case OutputTypes.OutputString
                lvwitm.SubItems(OutputStringListViewColumns.DataType).Text = dataTypeMessage
                lvwitm.SubItems(OutputStringListViewColumns.DataValue).Text = data.DataValue
                lvwitm.SubItems(OutputStringListViewColumns.DataValuePreview).Text = data.DataValuePreview
                lvwitm.SubItems(OutputStringListViewColumns.Title).Text = FZ_FormBase.FZ_FormBase.GetLanguageString(data.Title)

            Case OutputTypes.OutputIO
                lvwitm.SubItems(OutputIOListViewColumns.DataType).Text = dataTypeMessage
                lvwitm.SubItems(OutputIOListViewColumns.Offset).Text = IIf(data.Offset < 0, "", data.Offset.ToString)
                lvwitm.SubItems(OutputIOListViewColumns.DataValue).Text = data.DataValue
                lvwitm.SubItems(OutputIOListViewColumns.DataValuePreview).Text = data.DataValuePreview
                lvwitm.SubItems(OutputIOListViewColumns.Title).Text = FZ_FormBase.FZ_FormBase.GetLanguageString(data.Title)
            Case OutputTypes.OutputParallel
                Select Case data.DataType
                    Case OutputData.DataTypes.JudgeData
                        lvwitm.SubItems(OutputParallelListViewColumns.DataType).Text = dataTypeMessage
                        lvwitm.SubItems(OutputParallelListViewColumns.DataValue).Text = data.DataValuePreview
                        lvwitm.SubItems(OutputParallelListViewColumns.Title).Text = FZ_FormBase.FZ_FormBase.GetLanguageString(Common.SplitAtNewLine(data.Title)(0))
                    Case Else
                        lvwitm.SubItems(OutputParallelListViewColumns.DataType).Text = dataTypeMessage
                        lvwitm.SubItems(OutputParallelListViewColumns.DataValue).Text = data.DataValue
                        lvwitm.SubItems(OutputParallelListViewColumns.Title).Text = FZ_FormBase.FZ_FormBase.GetLanguageString(data.Title)
                End Select
        End Select


        Me.m_clsOutputDataList(index) = data
    End Sub

    ''' <summary>
    ''' With no selection, all buttons are disabled. Insert stays allowed while data rows, excluding
    ''' the blank row, are under the limit, e.g. 1023 data rows plus the blank row gives 1023 &lt;
    ''' 1024. When the blank row is selected, only Insert is enabled.
    ''' </summary>
    Private Sub ChangeButtonEnable()
        Dim rowIndex As Integer
        Dim data As OutputData
        Dim enabledInsert As Boolean
        If Me.lstOutputData.SelectedIndices.Count = 0 Then
            Me.btnUp.Enabled = False
            Me.btnDown.Enabled = False
            Me.btnInsert.Enabled = False
            Me.btnDelete.Enabled = False
            Me.btnEdit.Enabled = False
            Exit Sub
        End If


        rowIndex = Me.lstOutputData.SelectedIndices(0)
        data = Me.m_clsOutputDataList(rowIndex)


        Select Case Me.m_enmOutputDataType
            Case OutputTypes.OutputString
                enabledInsert = (Me.lstOutputData.Items.Count - 1 < OutputDataListView.COUNT_OUTPUT_MAX)

            Case OutputTypes.OutputIO
                enabledInsert = (Me.lstOutputData.Items.Count - 1 < OutputDataListView.COUNT_OUTPUT_MAX)

            Case OutputTypes.OutputParallel
                enabledInsert = (Me.lstOutputData.Items.Count - 1 < OutputDataListView.COUNT_PARALLEL_OUTPUT_MAX)
        End Select

        If data.DataType = OutputData.DataTypes.Blank Then
            Me.btnUp.Enabled = False
            Me.btnDown.Enabled = False
            Me.btnInsert.Enabled = enabledInsert
            Me.btnDelete.Enabled = False
            Me.btnEdit.Enabled = False
        Else
            Me.btnUp.Enabled = (rowIndex <> 0)
            ' Count - 2 is the last data row, since the last row is the blank row; Down is
            ' disabled there.
            Me.btnDown.Enabled = rowIndex <> Me.lstOutputData.Items.Count - 2
            Me.btnInsert.Enabled = enabledInsert
            Me.btnDelete.Enabled = True
            Me.btnEdit.Enabled = True
        End If
    End Sub

    Private Sub OnOutputDataAdd()
        ' Reports the last list index, which is the blank row's when the list ends in the blank
        ' row, and passes no data.
        Dim index As Integer = Me.m_clsOutputDataList.Count - 1
        RaiseEvent OutputDataAdd(Me, New OutputDataChangeEventArgs(OutputDataChangeEventArgs.ChangeKinds.Add, index, Nothing))
    End Sub

    Private Sub OnOutputDataEdit()
        If Me.lstOutputData.SelectedIndices.Count = 0 Then Exit Sub

        Dim rowIndex As Integer = Me.lstOutputData.SelectedIndices(0)
        Dim data As OutputData = Me.m_clsOutputDataList(rowIndex)
        ' The value is captured before raising the event because the handler may replace the
        ' entry; a different value afterwards triggers offset recalculation and a preview.
        Dim originalData As String = data.OriginalOutputData
        RaiseEvent OutputDataEdit(Me, New OutputDataChangeEventArgs(OutputDataChangeEventArgs.ChangeKinds.Edit, rowIndex, data))
        data = Me.m_clsOutputDataList(rowIndex)
        If Not originalData.Equals(data.OriginalOutputData) Then
            Me.AssignOffset()
            Me.OnPreviewDataUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Sets a "create" request item on the unit and then reads the generated results back by key,
    ''' which differs per layout; the preview event is followed by SelectedIndexChanged, which
    ''' ignores the suppression flag.
    ''' </summary>
    Private Sub OnPreviewDataUpdate()

        Dim e As PreviewDataUpdateEventArgs = Nothing
        Select Case Me.m_enmOutputDataType
            Case OutputTypes.OutputString
                '文字列
                Dim strOutputString As String = String.Empty
                Dim strOutputData As String = String.Empty
                Dim strOutputStringOffset As String = String.Empty
                Dim strOutputDataOffset As String = String.Empty

                Call FZ_FormBase.FZ_FormBase.SetUnitData(Me.m_unitNo, "createOutputString", 1)
                Call FZ_FormBase.FZ_FormBase.GetUnitData(Me.m_unitNo, "outputString", strOutputString)
                Call FZ_FormBase.FZ_FormBase.GetUnitData(Me.m_unitNo, "outputData", strOutputData)
                Call FZ_FormBase.FZ_FormBase.GetUnitData(Me.m_unitNo, "offset_wcs", strOutputStringOffset)
                Call FZ_FormBase.FZ_FormBase.GetUnitData(Me.m_unitNo, "offset_mbs", strOutputDataOffset)

                e = New PreviewDataUpdateEventArgs(strOutputString, strOutputData, strOutputStringOffset, strOutputDataOffset)
            Case OutputTypes.OutputIO
                'IO
                Dim strData As String = String.Empty
                Call FZ_FormBase.FZ_FormBase.SetUnitData(Me.m_unitNo, "createOutputData", 1)

                Call FZ_FormBase.FZ_FormBase.GetUnitData(Me.m_unitNo, "outputData", strData)
                e = New PreviewDataUpdateEventArgs(strData)
            Case OutputTypes.OutputParallel
                'パラレル
                Dim strData As String = String.Empty
                Call FZ_FormBase.FZ_FormBase.SetUnitData(Me.m_unitNo, "createOutputBitString", 1)

                Call FZ_FormBase.FZ_FormBase.GetUnitData(Me.m_unitNo, "outputBitString", strData)
                e = New PreviewDataUpdateEventArgs(strData)
        End Select

        RaiseEvent PreviewDataUpdate(Me, e)
        Me.OnSelectedIndexChanged()


    End Sub

    ''' <summary>
    ''' Raised with index -1 and Nothing when no row is selected.
    ''' </summary>
    Private Sub OnSelectedIndexChanged()
        Dim index As Integer = -1
        Dim data As OutputData = Nothing
        If Me.lstOutputData.SelectedIndices.Count > 0 Then
            index = Me.lstOutputData.SelectedIndices(0)
            data = Me.m_clsOutputDataList(index)
        End If
        RaiseEvent SelectedIndexChanged(Me, New SelectedIndexChangedEventArgs(index, data))
    End Sub

    ''' <summary>
    ''' Swaps two rows in unit data, in the view and in the list; out-of-range or equal indexes do
    ''' nothing, so Up on row 0 (destination -1) is ignored.
    ''' </summary>
    Private Sub ShiftOutputData(ByVal srcIndex As Integer, ByVal destIndex As Integer, Optional ByVal isChangeSelected As Boolean = True)
        If (srcIndex >= 0) _
                    AndAlso (srcIndex <= (Me.lstOutputData.Items.Count - 1)) _
                    AndAlso (destIndex >= 0) _
                    AndAlso (destIndex <= (Me.lstOutputData.Items.Count - 1)) _
                    AndAlso (srcIndex <> destIndex) Then
            Dim data As OutputData = Me.m_clsOutputDataList(srcIndex)
            Dim destData As OutputData = Me.m_clsOutputDataList(destIndex)

            ' Each index receives the other entry's stored value and title, keeping unit data
            ' aligned with the swapped rows.
            FZ_FormBase.FZ_FormBase.SetUnitData(Me.m_unitNo, IDENT_OUTPUT & srcIndex, destData.OriginalOutputData)
            FZ_FormBase.FZ_FormBase.SetUnitData(Me.m_unitNo, IDENT_TITLE & srcIndex, destData.Title)
            FZ_FormBase.FZ_FormBase.SetUnitData(Me.m_unitNo, IDENT_OUTPUT & destIndex, data.OriginalOutputData)
            FZ_FormBase.FZ_FormBase.SetUnitData(Me.m_unitNo, IDENT_TITLE & destIndex, data.Title)

            Me.UpdateOutputDataListItem(srcIndex, destData)
            Me.UpdateOutputDataListItem(destIndex, data)

            ' The destination is selected before the source is cleared, so the selection follows
            ' the moved row.
            If isChangeSelected Then
                If Me.lstOutputData.Items.Count > destIndex Then
                    Me.lstOutputData.Items.Item(destIndex).Selected = True
                End If
                If Me.lstOutputData.Items.Count > srcIndex Then
                    Me.lstOutputData.Items.Item(srcIndex).Selected = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the current window style, ORs in each requested bit that is not already set, and
    ''' writes the result back in one call.
    ''' </summary>
    Private Sub SetListViewStyles(ByVal enableStyles As ListViewStyles)
        Dim hWnd As IntPtr = Me.lstOutputData.Handle

        'サポートされているスタイルFlagを設定する
        Dim currentStyles As Integer = CType(GetWindowLong(hWnd, GWL_STYLE), Integer)

        'スタイルを調べて設定する
        '既にスタイルが設定されているか調べてから設定する
        '既にスタイルが設定されている時に設定しようとすると
        '関数がエラーとなる
        If (enableStyles And ListViewStyles.GridLines) = ListViewStyles.GridLines AndAlso (currentStyles And ListViewStyles.GridLines) <> ListViewStyles.GridLines Then
            currentStyles = currentStyles Or ListViewStyles.GridLines
        End If
        If (enableStyles And ListViewStyles.SingleSelect) = ListViewStyles.SingleSelect AndAlso (currentStyles And ListViewStyles.SingleSelect) <> ListViewStyles.SingleSelect Then
            currentStyles = currentStyles Or ListViewStyles.SingleSelect
        End If
        If (enableStyles And ListViewStyles.HideSelection) = ListViewStyles.HideSelection AndAlso (currentStyles And ListViewStyles.HideSelection) <> ListViewStyles.HideSelection Then
            currentStyles = currentStyles Or ListViewStyles.HideSelection
        End If

        'スタイルを設定する
        SetWindowLong(hWnd, GWL_STYLE, CType(currentStyles, IntPtr))
    End Sub

End Class
