' Shows an editable list of output rows and keeps the list view, the backing List(Of OutputData)
' and the owning processing form's "output"/"title" values in step. The column layout comes from
' OutputDataType: string, IO with byte offsets, or parallel. Each edit writes the form values
' first, commits the data, then redraws the affected rows. Moves, inserts and deletes all work by
' swapping neighbouring rows, which keeps the trailing Blank row at the end. Most operations then
' ask the form to rebuild a preview, raise PreviewDataUpdate and report the current selection.
' InitControl must run before DispOutputDataList, and ParentForm, DataTypeMessageMap and BlankData
' must be set before rows are added.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports FZ_FormBase.FZ_FormBase

Partial Public Class OutputDataListView
    Inherits System.Windows.Forms.UserControl

#Region " Components "
    ''' <summary>
    ''' Upper limit on data rows for the string and IO layouts. ChangeButtonEnable leaves out the
    ''' trailing blank row when it compares against it, so with 1024 data rows plus the blank row,
    ''' 1024 &lt; 1024 is false and Insert is disabled.
    ''' </summary>
    Public Const COUNT_OUTPUT_MAX As Integer = 1024
    ''' <summary>
    ''' Upper limit on data rows for the parallel layout, applied the same way as COUNT_OUTPUT_MAX.
    ''' </summary>
    Public Const COUNT_PARALLEL_OUTPUT_MAX As Integer = 256

    ''' <summary>
    ''' Picks the column layout and preview keys. It is read by InitControl when the columns are
    ''' built, so set it before that call; changing it later does not rebuild the columns.
    ''' </summary>
    Public Property OutputDataType() As OutputTypes
        Get
            Return m_enmOutputDataType
        End Get
        Set(ByVal value As OutputTypes)
            m_enmOutputDataType = value
        End Set
    End Property

    ''' <summary>
    ''' The list is held by reference, so DispOutputDataList and InitControl clear the same object
    ''' any caller still holds.
    ''' </summary>
    Public Property OutputDataList() As List(Of OutputData)
        Get
            Return m_clsOutputDataList
        End Get
        Set(ByVal value As List(Of OutputData))
            m_clsOutputDataList = value
        End Set
    End Property

    ''' <summary>
    ''' Passed to OutputDataAdd and OutputDataEdit handlers. TargetRowIndex is the list index the
    ''' handler is expected to fill or update; for an add TargetOutputData is Nothing.
    ''' </summary>
    Public Class OutputDataChangeEventArgs
        Inherits EventArgs

#Region " 列挙定数 " '変更種別定義を設定します 
        ''' <summary>
        ''' 追加／削除／編集を表す列挙定数
        ''' </summary>
        Public Enum ChangeKinds
            Add
            Delete
            Edit
        End Enum
#End Region

#Region " 変数定義 " 'メンバー変数
        Private m_enmChangeType As ChangeKinds
        Private m_intTargetRowIndex As Integer
        Private m_clsTargetOutputData As OutputData = Nothing
#End Region

#Region " プロパティ " '各プロパティを設定します
        Public Property ChangeType() As ChangeKinds
            Get
                Return m_enmChangeType
            End Get
            Set(ByVal value As ChangeKinds)
                m_enmChangeType = value
            End Set
        End Property

        Public Property TargetRowIndex() As Integer
            Get
                Return m_intTargetRowIndex
            End Get
            Set(ByVal value As Integer)
                m_intTargetRowIndex = value
            End Set
        End Property

        Public Property TargetOutputData() As OutputData
            Get
                Return m_clsTargetOutputData
            End Get
            Set(ByVal value As OutputData)
                m_clsTargetOutputData = value
            End Set
        End Property
#End Region

#Region " コンストラクタ " '初期化処理
        ''' <summary>
        ''' Stores the values as given; no range check is made on rowIndex.
        ''' </summary>
        Public Sub New(ByVal changeKind As ChangeKinds, ByVal rowIndex As Integer, ByVal targetData As OutputData)
            Me.m_enmChangeType = changeKind
            Me.m_intTargetRowIndex = rowIndex
            Me.m_clsTargetOutputData = targetData
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Carries preview text read back from the processing form. The string layout fills all four
    ''' values, while the IO and parallel layouts fill only OutputData and leave the others empty.
    ''' </summary>
    Public Class PreviewDataUpdateEventArgs
        Inherits EventArgs

#Region " 変数定義 " 'メンバー変数
        Private m_strOutputString As String
        Private m_strOutputData As String
        Private m_strOutputStringOffset As String
        Private m_strOutputDataOffset As String
#End Region

#Region " プロパティ " '各プロパティを設定します
        Public Property OutputString() As String
            Get
                Return Me.m_strOutputString
            End Get
            Set(ByVal value As String)
                m_strOutputString = value
            End Set
        End Property

        Public Property OutputData() As String
            Get
                Return Me.m_strOutputData
            End Get
            Set(ByVal value As String)
                m_strOutputData = value
            End Set
        End Property

        Public Property OutputStringOffset() As String
            Get
                Return Me.m_strOutputStringOffset
            End Get
            Set(ByVal value As String)
                m_strOutputStringOffset = value
            End Set
        End Property

        Public Property OutputDataOffset() As String
            Get
                Return Me.m_strOutputDataOffset
            End Get
            Set(ByVal value As String)
                m_strOutputDataOffset = value
            End Set
        End Property
#End Region

#Region " コンストラクタ " '初期化処理
        ''' <summary>
        ''' Used by the IO and parallel layouts, which produce only one preview string; the other
        ''' three values become String.Empty.
        ''' </summary>
        Public Sub New(ByVal strOutputData As String)
            Me.New(String.Empty, strOutputData, String.Empty, String.Empty)
        End Sub

        Public Sub New(ByVal strOutputString As String, ByVal strOutputData As String, ByVal strOutputStringOffset As String, ByVal strOutputDataOffset As String)
            OutputString = strOutputString
            Me.OutputData = strOutputData
            OutputStringOffset = strOutputStringOffset
            OutputDataOffset = strOutputDataOffset
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Raised with index -1 and Nothing when no row is selected, so handlers must check before
    ''' using TargetOutputData.
    ''' </summary>
    Public Class SelectedIndexChangedEventArgs
        Inherits EventArgs

#Region " 変数定義 " 'メンバー変数
        Private m_intTargetRowIndex As Integer
        Private m_clsTargetOutputData As OutputData = Nothing
#End Region

#Region " プロパティ " '各プロパティを設定します
        Public Property TargetRowIndex() As Integer
            Get
                Return m_intTargetRowIndex
            End Get
            Set(ByVal value As Integer)
                m_intTargetRowIndex = value
            End Set
        End Property

        Public Property TargetOutputData() As OutputData
            Get
                Return m_clsTargetOutputData
            End Get
            Set(ByVal value As OutputData)
                m_clsTargetOutputData = value
            End Set
        End Property
#End Region

#Region " コンストラクタ " '初期化処理
        Public Sub New(ByVal rowIndex As Integer, ByVal targetData As OutputData)
            Me.TargetRowIndex = rowIndex
            Me.TargetOutputData = targetData
        End Sub
#End Region

    End Class
#End Region

#Region " Enums "
#Region " 列挙定数 " '出力データのウインドウ諸元を定義します
    ''' <summary>
    ''' Bit values ORed into the list view's window style by SetListViewStyles; Flags lets several
    ''' be passed at once.
    ''' </summary>
    <Flags()> _
    Private Enum ListViewStyles
        GridLines = &H1
        SingleSelect = &H4
        HideSelection = &H8
    End Enum

    ''' <summary>
    ''' Subitem positions for the string layout; UpdateOutputDataListItem uses these as indexes, so
    ''' the order must match the width array and item arrays built for this layout.
    ''' </summary>
    Private Enum OutputStringListViewColumns
        OutputNo
        DataType
        DataValue
        DataValuePreview
        Title
    End Enum

    ''' <summary>
    ''' Subitem positions for the IO layout, with Offset as the second column; keep in step with the
    ''' six-entry width array in InitControl.
    ''' </summary>
    Private Enum OutputIOListViewColumns
        OutputNo
        Offset
        DataType
        DataValue
        DataValuePreview
        Title
    End Enum

    ''' <summary>
    ''' Subitem positions for the parallel layout, which has no preview column; the value column
    ''' shows the preview text only for JudgeData rows.
    ''' </summary>
    Private Enum OutputParallelListViewColumns
        OutputNo
        DataType
        DataValue
        Title
    End Enum

    ''' <summary>
    ''' Selects one of the three layouts; every Select Case in this control branches on it, and a
    ''' value outside these three leaves the arrays Nothing.
    ''' </summary>
    Public Enum OutputTypes
        OutputString
        OutputIO
        OutputParallel
    End Enum
#End Region
#End Region

#Region " Consts "
    ''' <summary>
    ''' Key prefixes for the form's per-row values, joined with the row index, for example "output3"
    ''' and "title3" for the fourth row.
    ''' </summary>
    Public Const IDENT_OUTPUT As String = "output"
    Public Const IDENT_TITLE As String = "title"
#End Region

#Region " Delegate Definition "
    ''' <summary>
    ''' Raised by Insert. The handler must add one row itself, usually through AddOutputData; if the
    ''' item count does not change, the insert stops.
    ''' </summary>
    Public Delegate Sub OutputDataAddEventHandler(ByVal sender As OutputDataListView, ByVal e As OutputDataChangeEventArgs)
    Public Event OutputDataAdd As OutputDataAddEventHandler

    Public Delegate Sub OutputDataEditEventHandler(ByVal sender As OutputDataListView, ByVal e As OutputDataChangeEventArgs)
    Public Event OutputDataEdit As OutputDataEditEventHandler

    ''' <summary>
    ''' Raised after the form has been asked to rebuild its preview, with the text read back from
    ''' it.
    ''' </summary>
    Public Delegate Sub PreviewDataUpdateEventHandler(ByVal sender As OutputDataListView, ByVal e As PreviewDataUpdateEventArgs)
    Public Event PreviewDataUpdate As PreviewDataUpdateEventHandler

    ''' <summary>
    ''' Raised for user selection changes unless suppressed during Insert and Delete, and also at
    ''' the end of each preview update.
    ''' </summary>
    Public Delegate Sub SelectedIndexChangedEventHandler(ByVal sender As OutputDataListView, ByVal e As SelectedIndexChangedEventArgs)
    Public Event SelectedIndexChanged As SelectedIndexChangedEventHandler

#End Region

#Region " Implement Declaration "
    ''' <summary>
    ''' Win32 index passed to GetWindowLong/SetWindowLong to read and write a window's style bits.
    ''' </summary>
    Private Const GWL_STYLE As Integer = -16
    Declare Function GetWindowLong Lib "user32.dll" Alias "GetWindowLong" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As IntPtr
    Declare Function SetWindowLong Lib "user32.dll" Alias "SetWindowLong" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As IntPtr) As IntPtr
#End Region

#Region " Local Variables "
    'メンバー変数
    Private m_frmProcItem As ProcItemForm.ProcItemForm = Nothing                         '形状処理データウィンドウクラス
#End Region

#Region " Class Local Variables "
    ''' <summary>
    ''' Defaults to the string layout, so InitControl builds five columns unless OutputDataType is
    ''' set first.
    ''' </summary>
    Private m_enmOutputDataType As OutputTypes = OutputTypes.OutputString   'データリストビュータイプ
    Private m_clsOutputDataList As List(Of OutputData) = Nothing            '処理ユニットデータリスト
    ''' <summary>
    ''' Template row appended by AddBlankData; the same instance is reused each time a blank row is
    ''' added.
    ''' </summary>
    Private m_clsBlankData As OutputData = Nothing                          '空データ
    ''' <summary>
    ''' Maps a data type value to the text shown in the type column; every row's DataType must be a
    ''' key, or Dictionary indexing throws KeyNotFoundException while the row is drawn.
    ''' </summary>
    Private m_dicDataTypeMessageMap As Dictionary(Of Integer, String) = Nothing
    ''' <summary>
    ''' Key and Value are passed in that order to the delete confirmation dialog.
    ''' </summary>
    Dim m_strDeleteConfirmMessageInfo As KeyValuePair(Of String, String)    '削除確認メッセージ情報
    ''' <summary>
    ''' Cleared while Insert and Delete rearrange rows, so the many selection changes made on the
    ''' way are not forwarded as SelectedIndexChanged events.
    ''' </summary>
    Private m_blnIsRaiseSelectedIndexChangedEvent As Boolean = True
    ''' <summary>
    ''' Format string for the parallel layout's number column, filled with the one-based row number.
    ''' </summary>
    Private m_strValueOutputNo As String
#End Region

#Region " Class Constructor "
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        '
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        '
    End Sub
#End Region

#Region " public property "
    ''' <summary>
    ''' 処理ユニットのカスタムフォームクラスインスタンスを設定するプロパティ
    ''' </summary>
    ''' <value>処理ユニットカスタムフォームクラスインスタンス</value>
    ''' <remarks></remarks>
    Public Property ParentForm() As ProcItemForm.ProcItemForm
        Get
            Return m_frmProcItem
        End Get
        Set(ByVal value As ProcItemForm.ProcItemForm)
            m_frmProcItem = value
        End Set
    End Property

    ''' <summary>
    ''' Must be filled before any row is drawn, because both item-building methods look up every
    ''' row's type here.
    ''' </summary>
    Public Property DataTypeMessageMap() As Dictionary(Of Integer, String)
        Get
            Return m_dicDataTypeMessageMap
        End Get
        Set(ByVal value As Dictionary(Of Integer, String))
            m_dicDataTypeMessageMap = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set, here or through AddBlankData's argument, before a blank row is appended;
    ''' otherwise a Nothing entry is added.
    ''' </summary>
    Public Property BlankData() As OutputData
        Get
            Return m_clsBlankData
        End Get
        Set(ByVal value As OutputData)
            m_clsBlankData = value
        End Set
    End Property


#End Region

#Region " public Method "
#Region "InitControl"
    ''' <summary>
    ''' コントロールの初期化
    ''' </summary>
    ''' <param name="procForm"></param>
    ''' <remarks></remarks>
    Public Sub InitControl(ByVal procForm As ProcItemForm.ProcItemForm)
        ' The form is stored before any other step, because later methods write row values into
        ' it.
        m_frmProcItem = procForm

        'データリストビューのカラムの幅が有効です
        Dim listWidth() As Integer = Nothing
        Dim listMaxWidth() As Integer = Nothing

        '' データリストビューに各カラムの幅を設定します
        Select Case Me.m_enmOutputDataType
            Case OutputTypes.OutputString

                ' Width -2 is the ListView convention for sizing a column to its header text.
                listWidth = New Integer() _
                            {50, 150, 250, 250, -2}
            Case OutputTypes.OutputIO

                listWidth = New Integer() _
                            {50, 100, 150, 250, 250, -2}

            ' The parallel layout also keeps minimum widths, applied after SetMessage has run.
            Case OutputTypes.OutputParallel

                ' 並列出力用
                listWidth = New Integer() _
                                        {-2, 110, 250, -2}

                listMaxWidth = New Integer() {90, 110, 250, -2}

        End Select

        ' Columns are added on every call, so InitControl is meant to run once per control.
        For i As Integer = 0 To listWidth.Length - 1 Step 1
            lstOutputData.Columns.Add("", listWidth(i), HorizontalAlignment.Left)
        Next

        ' Clears both the visible rows and the backing list, so the control starts empty until
        ' DispOutputDataList supplies data.
        lstOutputData.Items.Clear()
        If Not m_clsOutputDataList Is Nothing Then
            m_clsOutputDataList.Clear()
        End If

        SetMessage()
        ' Only the parallel layout sets listMaxWidth. The widths are reapplied and then raised to
        ' the minimums; for example, a first column that auto-sizes to 40 ends at Math.Max(40, 90)
        ' = 90.
        If Not listMaxWidth Is Nothing AndAlso listMaxWidth.Length > 0 Then
            ' 並列出力用の対応（バグ2529）
            For i As Integer = 0 To listWidth.Length - 1 Step 1
                lstOutputData.Columns(i).Width = listWidth(i)
                lstOutputData.Columns(i).Width = Math.Max(lstOutputData.Columns(i).Width, listMaxWidth(i))
            Next
        End If
    End Sub
#End Region

#Region " Display Data List"
    ''' <summary>
    ''' dataListの内容をリストに表示する
    ''' </summary>
    ''' <param name="dataList"></param>
    ''' <remarks></remarks>
    Public Sub DispOutputDataList(Optional ByVal dataList As List(Of OutputData) = Nothing)
        ' With no argument the current list is shown again; with a new list, the old one is
        ' cleared first, which empties it for every other holder as well.
        If Not dataList Is Nothing Then
            If Not m_clsOutputDataList Is Nothing AndAlso Not m_clsOutputDataList Is dataList Then
                m_clsOutputDataList.Clear()
                m_clsOutputDataList = Nothing
            End If
            m_clsOutputDataList = dataList
        End If
        If m_clsOutputDataList Is Nothing Then
            Exit Sub
        End If

        ' Rebuilding from scratch numbers the rows 0, 1, 2 and so on, in list order.
        lstOutputData.Items.Clear()
        For Each data As OutputData In m_clsOutputDataList
            AddOutputDataListItem(data)
        Next
        ' Offsets are assigned only after every item exists, because AssignOffset redraws rows by
        ' index; the first row is then selected so the buttons have a target.
        If lstOutputData.Items.Count > 0 Then
            AssignOffset()
            lstOutputData.Items(0).Selected = True
        End If

        ChangeButtonEnable()
        ' Applied after the items are filled, because it works on the live window handle of the
        ' list view.
        SetListViewStyles(ListViewStyles.GridLines Or ListViewStyles.SingleSelect Or ListViewStyles.HideSelection)
        ' Ends by asking the form for a fresh preview, which also reports the selection.
        OnPreviewDataUpdate()
    End Sub
#End Region

#Region " Add Output Data "
    ''' <summary>
    ''' 指定された行インデックスに出力データを追加します。
    ''' </summary>
    ''' <param name="rowIndex">追加する行インデックス</param>
    ''' <param name="data">追加する出力データ</param>
    ''' <remarks></remarks>
    Public Sub AddOutputData(ByVal rowIndex As Integer, ByVal data As OutputData)
        ' Appends to the end, so rowIndex should equal the new item's index; the row is then
        ' selected by that index.
        m_clsOutputDataList.Add(data)
        ' The form values are written before CommitData so they hold the changed text of this row.
        m_frmProcItem.UnitDataS(IDENT_OUTPUT & rowIndex) = data.ChangedOutputData
        m_frmProcItem.UnitDataS(IDENT_TITLE & rowIndex) = data.Title

        'フォーム変数の振り分け
        data.CommitData()
        AddOutputDataListItem(data)
        ' Clears the old selection before the new row is selected, so only one row stays selected.
        If lstOutputData.SelectedIndices.Count > 0 Then
            lstOutputData.Items(lstOutputData.SelectedIndices(0)).Selected = False
        End If
        lstOutputData.Items(rowIndex).Selected = True
    End Sub

    ''' <summary>
    ''' Passing a value replaces the stored template, which later calls without an argument reuse.
    ''' </summary>
    Public Sub AddBlankData(Optional ByVal blankData As OutputData = Nothing)
        If Not blankData Is Nothing Then
            Me.m_clsBlankData = blankData
        End If
        ' The item is drawn before the list entry is added; AddOutputDataListItem does not read
        ' the list, so this order is harmless.
        AddOutputDataListItem(Me.m_clsBlankData)
        m_clsOutputDataList.Add(Me.m_clsBlankData)

        ' Selects the blank row only when it is the sole row, giving Insert a target on an empty
        ' list.
        If lstOutputData.Items.Count = 1 Then
            lstOutputData.Items(0).Selected = True
        End If
        ChangeButtonEnable()
    End Sub
#End Region

#Region " Update Output Data "
    ''' <summary>
    ''' 指定された行インデックスの出力データを更新します。
    ''' </summary>
    ''' <param name="rowIndex"></param>
    ''' <param name="data"></param>
    ''' <remarks></remarks>
    Public Sub UpdateOutputData(ByVal rowIndex As Integer, ByVal data As OutputData)
        ' The output value is written only when the data reports a change; the title is always
        ' written back.
        If data.IsChangedOutputData Then
            m_frmProcItem.UnitDataS(IDENT_OUTPUT & rowIndex) = data.ChangedOutputData
        End If
        m_frmProcItem.UnitDataS(IDENT_TITLE & rowIndex) = data.Title

        'フォーム変数の振り分け
        data.CommitData()
        ' Redraws the row and also puts data into the list at rowIndex.
        UpdateOutputDataListItem(rowIndex, data)
    End Sub
#End Region

#Region " Delete Output Data "
    ''' <summary>
    ''' Only clears the form's output and title values for the given row indexes; the list and the
    ''' list view are left unchanged. An empty or missing array does nothing.
    ''' </summary>
    Public Sub DeleteOutputData(ByVal ParamArray outputNos() As Integer)
        If outputNos Is Nothing Then Exit Sub
        If outputNos.Length = 0 Then Exit Sub

        Dim rowIndex As Integer

        For Each rowIndex In outputNos
            m_frmProcItem.UnitDataS(IDENT_OUTPUT & rowIndex) = ""
            m_frmProcItem.UnitDataS(IDENT_TITLE & rowIndex) = ""
        Next
    End Sub

    ''' <summary>
    ''' Removes the last row only if it is Blank, so calling it when no blank row exists has no
    ''' effect.
    ''' </summary>
    Public Sub DeleteBlankData()
        If m_clsOutputDataList.Count = 0 Then Exit Sub

        Dim lastItemIndex As Integer = m_clsOutputDataList.Count - 1
        Dim lastData As OutputData = m_clsOutputDataList(lastItemIndex)

        If lastData.DataType <> OutputData.DataTypes.Blank Then Exit Sub

        ' The row is deselected before removal, so the selection does not point at a removed item.
        lstOutputData.Items(lastItemIndex).Selected = False
        lstOutputData.Items.RemoveAt(lastItemIndex)
        m_clsOutputDataList.RemoveAt(lastItemIndex)
    End Sub
#End Region

#Region " Assign offset "
    ''' <summary>
    ''' Gives each IO row a byte offset equal to the total DataSize of the earlier rows that take
    ''' part. Other layouts are left alone.
    ''' </summary>
    Public Sub AssignOffset()
        If Me.OutputDataType <> OutputTypes.OutputIO Then Exit Sub

        If m_clsOutputDataList Is Nothing Then Exit Sub
        If m_clsOutputDataList.Count = 0 Then Exit Sub

        Dim targetOffset As Object = 0
        Dim targetData As OutputData = Nothing

        ' Example: sizes 4, then a NumericData row, then 2 give offsets 0, unchanged, 4, because
        ' skipped rows neither receive an offset nor add to the total.
        For rowIndex As Integer = 0 To m_clsOutputDataList.Count - 1
            targetData = m_clsOutputDataList(rowIndex)
            If targetData.DataType = OutputData.DataTypes.Blank OrElse _
               targetData.DataType = OutputData.DataTypes.NumericData OrElse _
               targetData.DataType = OutputData.DataTypes.InvalidData Then

                Continue For
            End If

            ' Only rows whose offset really changes are written to the form and redrawn, so
            ' repeated calls on a settled list make no updates.
            If targetOffset <> targetData.Offset Then
                targetData.UpdateOffset(CInt(targetOffset))
                m_frmProcItem.UnitDataS(IDENT_OUTPUT & rowIndex) = targetData.ChangedOutputData

                targetData.CommitData()
                UpdateOutputDataListItem(rowIndex, targetData)
            End If

            ' Grows the total after the row is handled, so each row's offset is the sum of the
            ' sizes before it.
            targetOffset += targetData.DataSize
        Next rowIndex
    End Sub
#End Region

#Region " Create Preview Data "
    ''' <summary>
    ''' Public entry point for callers that change form data directly and need the preview rebuilt.
    ''' </summary>
    Public Sub CreatePreviewData()
        OnPreviewDataUpdate()
    End Sub
#End Region
#End Region

#Region " Private Method "
#Region " Add OutputDataListItem "
    ''' <summary>
    ''' 出力データリストに新しい出力データの1行を追加します。
    ''' </summary>
    ''' <param name="data">追加する出力データ</param>
    ''' <remarks></remarks>
    Private Sub AddOutputDataListItem(ByVal data As OutputData)
        'データタイプのメッセージを取得します.
        Dim typeMessage As String = m_dicDataTypeMessageMap(data.DataType)

        ' SubItemsセットようのindex該当は不要にするため0～スタートを使用する
        Dim itemNo As Integer = Me.lstOutputData.Items.Count

        ' For the string and IO layouts the number column shows the zero-based count of items
        ' before this one; the parallel layout uses itemNo + 1 in its format string.
        Dim itemData() As String = Nothing
        Select Case Me.m_enmOutputDataType
            Case OutputTypes.OutputString
                itemData = New String() { _
                    (itemNo).ToString(), typeMessage, data.DataValue, _
                    data.DataValuePreview, GetLanguageString(data.Title)}

            Case OutputTypes.OutputIO
                ' A negative offset is shown as an empty cell, as it is for rows that AssignOffset
                ' skips.
                itemData = New String() { _
                    (itemNo).ToString(), _
                    If(data.Offset < 0, "", data.Offset.ToString()), typeMessage, data.DataValue, _
                    data.DataValuePreview, GetLanguageString(data.Title)}

            Case OutputTypes.OutputParallel

                Select Case data.DataType

                    ' Judge rows show the preview text and only the first line of a multi-line
                    ' title.
                    Case OutputData.DataTypes.JudgeData
                        itemData = New String() { _
                        String.Format(m_strValueOutputNo, (itemNo + 1)), typeMessage, data.DataValuePreview, _
                            GetLanguageString(Common.SplitAtNewLine(data.Title)(0))}
                    Case Else
                        itemData = New String() { _
                                String.Format(m_strValueOutputNo, (itemNo + 1)), typeMessage, data.DataValue, _
                                GetLanguageString(data.Title)}

                End Select

        End Select

        Dim item As ListViewItem
        ' The item is appended at the end, so the caller must add rows in list order.
        item = lstOutputData.Items.Add( _
            New ListViewItem(itemData))
    End Sub
#End Region

#Region " Update OutputDataListItem "
    ''' <summary>
    ''' Redraws the row at index in place and stores data into the list at the same index. The
    ''' number column is not touched, so numbering follows position, which lets ShiftOutputData swap
    ''' rows with two calls.
    ''' </summary>
    Private Sub UpdateOutputDataListItem(ByVal index As Integer, ByVal data As OutputData)
        'データタイプのメッセージを取得します.
        Dim typeMessage As String = m_dicDataTypeMessageMap(data.DataType)

        Dim item As ListViewItem = lstOutputData.Items(index)

        ' The text set per layout must match AddOutputDataListItem, or a redrawn row would differ
        ' from a freshly added one.
        Select Case Me.m_enmOutputDataType
            Case OutputTypes.OutputString
                item.SubItems(OutputStringListViewColumns.DataType).Text = typeMessage
                item.SubItems(OutputStringListViewColumns.DataValue).Text = data.DataValue
                item.SubItems(OutputStringListViewColumns.DataValuePreview).Text = data.DataValuePreview
                item.SubItems(OutputStringListViewColumns.Title).Text = GetLanguageString(data.Title)

            Case OutputTypes.OutputIO

                item.SubItems(OutputIOListViewColumns.DataType).Text = typeMessage
                item.SubItems(OutputIOListViewColumns.Offset).Text = If(data.Offset < 0, "", data.Offset.ToString())
                item.SubItems(OutputIOListViewColumns.DataValue).Text = data.DataValue
                item.SubItems(OutputIOListViewColumns.DataValuePreview).Text = data.DataValuePreview
                item.SubItems(OutputIOListViewColumns.Title).Text = GetLanguageString(data.Title)
            Case OutputTypes.OutputParallel

                Select Case data.DataType
                    Case OutputData.DataTypes.JudgeData
                        item.SubItems(OutputParallelListViewColumns.DataType).Text = typeMessage
                        item.SubItems(OutputParallelListViewColumns.DataValue).Text = data.DataValuePreview
                        item.SubItems(OutputParallelListViewColumns.Title).Text = _
                            GetLanguageString(Common.SplitAtNewLine(data.Title)(0))
                    Case Else
                        item.SubItems(OutputParallelListViewColumns.DataType).Text = typeMessage
                        item.SubItems(OutputParallelListViewColumns.DataValue).Text = data.DataValue
                        item.SubItems(OutputParallelListViewColumns.Title).Text = GetLanguageString(data.Title)
                End Select
        End Select
        m_clsOutputDataList(index) = data
    End Sub
#End Region

#Region " Button action control "
    ''' <summary>
    ''' Button state depends on the selected row and the trailing blank row. With nothing selected
    ''' every button is off, which the click handlers rely on when they read SelectedIndices(0).
    ''' </summary>
    Private Sub ChangeButtonEnable()
        If lstOutputData.SelectedIndices.Count = 0 Then
            Me.btnUp.Enabled = False
            Me.btnDown.Enabled = False
            Me.btnInsert.Enabled = False
            Me.btnDelete.Enabled = False
            Me.btnEdit.Enabled = False
            Exit Sub
        End If

        Dim targetIndex As Integer = lstOutputData.SelectedIndices(0)
        Dim targetData As OutputData = m_clsOutputDataList(targetIndex)
        Dim isEnableInsert As Boolean

        Select Case Me.m_enmOutputDataType
            Case OutputTypes.OutputString
                ' Items.Count - 1 leaves out the trailing blank row from the count.
                isEnableInsert = (lstOutputData.Items.Count - 1) < OutputDataListView.COUNT_OUTPUT_MAX

            Case OutputTypes.OutputIO
                isEnableInsert = (lstOutputData.Items.Count - 1) < OutputDataListView.COUNT_OUTPUT_MAX

            Case OutputTypes.OutputParallel
                isEnableInsert = (lstOutputData.Items.Count - 1) < OutputDataListView.COUNT_PARALLEL_OUTPUT_MAX

        End Select

        ' On the blank row only Insert can be used; moving, deleting or editing it is blocked.
        If targetData.DataType = OutputData.DataTypes.Blank Then
            btnUp.Enabled = False
            btnDown.Enabled = False
            btnInsert.Enabled = isEnableInsert
            btnDelete.Enabled = False
            btnEdit.Enabled = False
        Else
            btnUp.Enabled = (targetIndex <> 0)
            ' Count - 2 is the last data row, just above the blank row, so Down is off there to
            ' keep the blank row last. Example: with 3 data rows and a blank row, Down is off at
            ' index 2.
            btnDown.Enabled = (targetIndex <> lstOutputData.Items.Count - 2)
            btnInsert.Enabled = isEnableInsert
            btnDelete.Enabled = True
            btnEdit.Enabled = True
        End If
    End Sub
#End Region

#Region " OnOutputDataAdd "
    Private Sub OnOutputDataAdd()
        ' List Count - 1 is the trailing blank row's index when one is present; handlers receive
        ' it as the target row and Nothing as data.
        Dim targetRowIndex As Integer = m_clsOutputDataList.Count - 1
        RaiseEvent OutputDataAdd(Me, New OutputDataChangeEventArgs(OutputDataChangeEventArgs.ChangeKinds.Add, targetRowIndex, Nothing))
    End Sub
#End Region

#Region " OnOutputDataEdit "
    ''' <summary>
    ''' Compares the row's OriginalOutputData before and after the event, so offsets and preview are
    ''' rebuilt only when the handler really changed the stored output.
    ''' </summary>
    Private Sub OnOutputDataEdit()
        If lstOutputData.SelectedIndices.Count = 0 Then Exit Sub

        Dim targetRowIndex As Integer = lstOutputData.SelectedIndices(0)
        Dim targetOutputData As OutputData = m_clsOutputDataList(targetRowIndex)
        Dim outputDataStr As String = targetOutputData.OriginalOutputData

        RaiseEvent OutputDataEdit(Me, New OutputDataChangeEventArgs(OutputDataChangeEventArgs.ChangeKinds.Edit, targetRowIndex, targetOutputData))

        ' Reads the list again because the handler may have replaced the entry, for example
        ' through UpdateOutputData.
        Dim newOutputData As OutputData = m_clsOutputDataList(targetRowIndex)
        If Not outputDataStr.Equals(newOutputData.OriginalOutputData) Then
            AssignOffset()
            OnPreviewDataUpdate()
        End If
    End Sub
#End Region

#Region " OnPreviewDataUpdate "
    ''' <summary>
    ''' Asks the form to build the preview by setting a trigger value to 1, then reads the result
    ''' values back. Each layout uses its own trigger and result keys.
    ''' </summary>
    Private Sub OnPreviewDataUpdate()
        Dim previewArgs As PreviewDataUpdateEventArgs = Nothing

        Select Case Me.m_enmOutputDataType
            Case OutputTypes.OutputString
                Dim outputString As String = String.Empty
                Dim strOutputData As String = String.Empty
                Dim strOffset_wcs As String = String.Empty
                Dim strOffset_mbs As String = String.Empty
                ' The trigger must be set before the reads, because the result values are read
                ' straight after it.
                m_frmProcItem.UnitDataS("createOutputString") = 1
                outputString = m_frmProcItem.UnitDataS("outputString")
                strOutputData = m_frmProcItem.UnitDataS("outputData")
                strOffset_wcs = m_frmProcItem.UnitDataS("offset_wcs")
                strOffset_mbs = m_frmProcItem.UnitDataS("offset_mbs")
                previewArgs = New PreviewDataUpdateEventArgs(outputString, strOutputData, strOffset_wcs, strOffset_mbs)

            Case OutputTypes.OutputIO
                Dim strOutputData As String = String.Empty
                m_frmProcItem.UnitDataS("createOutputData") = 1
                strOutputData = m_frmProcItem.UnitDataS("outputData")
                previewArgs = New PreviewDataUpdateEventArgs(strOutputData)

            Case OutputTypes.OutputParallel
                Dim outputBitString As String = String.Empty
                m_frmProcItem.UnitDataS("createOutputBitString") = 1
                outputBitString = m_frmProcItem.UnitDataS("outputBitString")
                previewArgs = New PreviewDataUpdateEventArgs(outputBitString)
        End Select

        ' For a layout outside the three handled, previewArgs stays Nothing.
        RaiseEvent PreviewDataUpdate(Me, previewArgs)

        ' Always reports the selection, even while the suppression flag is cleared, so Insert and
        ' Delete end with one notification.
        OnSelectedIndexChanged()
    End Sub
#Region " OnSelectedIndexChanged "

    ''' <summary>
    ''' Reports the first selected row; with single selection that is the only one.
    ''' </summary>
    Private Sub OnSelectedIndexChanged()
        Dim targetIndex As Integer = -1
        Dim targetData As OutputData = Nothing
        If lstOutputData.SelectedIndices.Count > 0 Then
            targetIndex = lstOutputData.SelectedIndices(0)
            targetData = m_clsOutputDataList(targetIndex)
        End If

        RaiseEvent SelectedIndexChanged(Me, New SelectedIndexChangedEventArgs(targetIndex, targetData))
    End Sub

#End Region
#End Region

#Region "Shift Output Data" '出力データを移動します
    ''' <summary>
    ''' 出力データを上下に移動します.
    ''' </summary>
    ''' <param name="srcIndex">移動元の行インデックス</param>
    ''' <param name="destIndex">移動先のインデックス</param>
    ''' <remarks></remarks>
    Private Sub ShiftOutputData(ByVal srcIndex As Integer, ByVal destIndex As Integer, Optional ByVal isChangeSelected As Boolean = True)
        ' Indexes outside the list view, or equal indexes, leave everything unchanged.
        If srcIndex < 0 Then Exit Sub
        If srcIndex > lstOutputData.Items.Count - 1 Then Exit Sub
        If destIndex < 0 Then Exit Sub
        If destIndex > lstOutputData.Items.Count - 1 Then Exit Sub
        If srcIndex = destIndex Then Exit Sub

        Dim srcData As OutputData = m_clsOutputDataList(srcIndex)
        Dim destData As OutputData = m_clsOutputDataList(destIndex)
        ' Swaps the form's values using each row's OriginalOutputData and Title, so the stored
        ' values follow the rows to their new positions.
        m_frmProcItem.UnitDataS(IDENT_OUTPUT & srcIndex) = destData.OriginalOutputData
        m_frmProcItem.UnitDataS(IDENT_TITLE & srcIndex) = destData.Title
        m_frmProcItem.UnitDataS(IDENT_OUTPUT & destIndex) = srcData.OriginalOutputData
        m_frmProcItem.UnitDataS(IDENT_TITLE & destIndex) = srcData.Title

        ' Each call redraws one row and also stores the other row's data at that index, which
        ' swaps the two list entries.
        UpdateOutputDataListItem(srcIndex, destData)
        UpdateOutputDataListItem(destIndex, srcData)

        ' Delete passes False while bubbling a row downward so the selection stays put until the
        ' final row is chosen.
        If isChangeSelected Then
            If lstOutputData.Items.Count > destIndex Then
                lstOutputData.Items(destIndex).Selected = True
            End If

            If lstOutputData.Items.Count > srcIndex Then
                lstOutputData.Items(srcIndex).Selected = False
            End If
        End If
    End Sub
#End Region

#Region " Set ListView Styles "
    ''' <summary>
    ''' ListViewにスタイルを適用します.
    ''' </summary>
    ''' <param name="enableStyles">ListView に適用するスタイル</param>
    ''' <remarks></remarks>
    Private Sub SetListViewStyles(ByVal enableStyles As ListViewStyles)
        '現在のスタイル情報を取得します.
        Dim listViewProps As Integer = GetWindowLong(lstOutputData.Handle, GWL_STYLE)

        'グリッド線がオンの時，オフをオン化します.
        If (enableStyles And ListViewStyles.GridLines) = ListViewStyles.GridLines AndAlso
           (listViewProps And ListViewStyles.GridLines) <> ListViewStyles.GridLines Then
            listViewProps = listViewProps Or ListViewStyles.GridLines
        End If

        '単一選択がオンの時，オフをオン化します.
        If (enableStyles And ListViewStyles.SingleSelect) = ListViewStyles.SingleSelect AndAlso
           (listViewProps And ListViewStyles.SingleSelect) <> ListViewStyles.SingleSelect Then
            listViewProps = listViewProps Or ListViewStyles.SingleSelect
        End If

        '選択時の非表示がオンの時，オフをオン化します.
        If (enableStyles And ListViewStyles.HideSelection) = ListViewStyles.HideSelection AndAlso
           (listViewProps And ListViewStyles.HideSelection) <> ListViewStyles.HideSelection Then
            listViewProps = listViewProps Or ListViewStyles.HideSelection
        End If

        'スタイル設定
        SetWindowLong(lstOutputData.Handle, GWL_STYLE, listViewProps)
    End Sub

#End Region

#End Region

#Region " private method "
#Region " Button Event "
    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        ' A selection is guaranteed, because ChangeButtonEnable disables Up when nothing is
        ' selected.
        Dim targetIndex As Integer = lstOutputData.SelectedIndices(0)
        ShiftOutputData(targetIndex, targetIndex - 1)
        If Me.OutputDataType = OutputTypes.OutputIO Then
            AssignOffset()
        End If
        OnPreviewDataUpdate()
    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        Dim targetIndex As Integer = lstOutputData.SelectedIndices(0)
        ShiftOutputData(targetIndex, targetIndex + 1)
        If Me.OutputDataType = OutputTypes.OutputIO Then
            AssignOffset()
        End If
        OnPreviewDataUpdate()
    End Sub

    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        Try
            ' count is the item total before the handler adds a row; it is compared afterwards to
            ' see whether a row was added.
            Dim count As Integer = lstOutputData.Items.Count
            Dim targetIndex As Integer = lstOutputData.SelectedIndices(0)
            ' True when the blank row was selected, so the selection is put back onto the row just
            ' above it at the end.
            Dim insertCursor As Boolean = (targetIndex = count - 1)

            ' Stops the forwarding of selection events while rows move; the Finally block restores
            ' it even on an early exit or an exception.
            m_blnIsRaiseSelectedIndexChangedEvent = False
            OnOutputDataAdd()
            If count = lstOutputData.Items.Count Then Exit Sub
            ' Deselects the row at Count - 2, the row just before the last item after the add.
            lstOutputData.Items(lstOutputData.Items.Count - 2).Selected = False

            ' Moves the row at Count - 2 up to targetIndex by swapping neighbours. Example: 4
            ' items after the add with targetIndex 1 gives one swap of rows 2 and 1, so the old
            ' selected row moves down to 2.
            For i As Integer = lstOutputData.Items.Count - 2 To targetIndex + 1 Step -1
                ShiftOutputData(i, i - 1)
            Next i

            If insertCursor Then
                lstOutputData.Items(lstOutputData.Items.Count - 2).Selected = True
            End If

            If Me.OutputDataType = OutputTypes.OutputIO Then
                AssignOffset()
            End If
            ' Forwarding is turned back on before the preview update so its final selection report
            ' is delivered.
            m_blnIsRaiseSelectedIndexChangedEvent = True
            OnPreviewDataUpdate()
        Finally
            m_blnIsRaiseSelectedIndexChangedEvent = True
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            ' Suppression starts before the dialog, and the Finally block restores it even when
            ' the user cancels.
            m_blnIsRaiseSelectedIndexChangedEvent = False

            Dim resultOfDelete As Object = FZ_CustomControl.MessageDialog.Show(m_frmProcItem, _
                                    m_strDeleteConfirmMessageInfo.Key, _
                                    m_strDeleteConfirmMessageInfo.Value, _
                                    MessageBoxButtons.OKCancel, True)
            ' Any result other than OK stops the delete with nothing changed.
            If resultOfDelete <> System.Windows.Forms.DialogResult.OK Then Exit Sub

            ' The blank row is removed first so the loop below moves the chosen row to the true
            ' last data position.
            DeleteBlankData()

            Dim targetIndex As Integer = lstOutputData.SelectedIndices(0)

            ' Moves the selected row to the end by swapping with each next row. Example: A, B, C
            ' with B selected swaps rows 1 and 2, giving A, C, B, and B is then removed.
            For i As Integer = targetIndex To lstOutputData.Items.Count - 1 - 1
                ShiftOutputData(i, i + 1, False)
            Next

            ' The last row's form values are cleared before it leaves the list and the view, so no
            ' old output or title stays at that index.
            DeleteOutputData(lstOutputData.Items.Count - 1)
            m_clsOutputDataList.RemoveAt(lstOutputData.Items.Count - 1)
            lstOutputData.Items.RemoveAt(lstOutputData.Items.Count - 1)

            If lstOutputData.Items.Count > 0 Then
                ' Keeps the selection at the same position, or on the new last row when the
                ' deleted row was last.
                Dim selectedIndex As Integer = Math.Min(lstOutputData.Items.Count - 1, targetIndex)
                lstOutputData.Items(selectedIndex).Selected = True
            End If

            ' Puts the trailing blank row back after the delete.
            AddBlankData()

            If Me.OutputDataType = OutputTypes.OutputIO Then
                AssignOffset()
            End If

            m_blnIsRaiseSelectedIndexChangedEvent = True
            OnPreviewDataUpdate()
        Finally
            m_blnIsRaiseSelectedIndexChangedEvent = True
        End Try
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        OnOutputDataEdit()
    End Sub
#End Region

    Private Sub lstOutputData_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstOutputData.SelectedIndexChanged
        ChangeButtonEnable()
        ' Buttons are always updated, but the event is forwarded only when Insert or Delete is not
        ' in progress.
        If m_blnIsRaiseSelectedIndexChangedEvent Then
            OnSelectedIndexChanged()
        End If
    End Sub

#End Region

End Class
