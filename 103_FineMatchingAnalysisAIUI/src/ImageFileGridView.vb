' Shows a list of ImageFile items in a grid that takes its cell values on demand, and lets the
' user filter, sort and edit image type, comment, learning and annotation flags. SetDataTable
' copies the caller's list into m_dataTable. OnUpdate then rebuilds m_dataTableWithFilter from it,
' applies the filter properties, sorts by the remembered header column and redraws. RowCount is
' kept equal to that list's Count, so grid row i always stands for m_dataTableWithFilter(i), and
' every cell, key and menu handler reads and writes through that index. Filter and Use* setters
' call OnUpdate themselves, so each assignment takes effect at once.
Imports FZ_CustomControl
Imports System.ComponentModel

Public Class ImageFileGridView : Inherits TDM_Editor.SafeDataGridView

#Region "メンバー定数"

    ''' <summary>
    ''' Bit flags that choose the stages OnUpdate runs; they combine with Or, and OnUpdate runs the
    ''' chosen stages in a fixed order (set, filter, sort, view, control) whatever order they are
    ''' combined in.
    ''' </summary>
    <Flags()> _
    Public Enum UpdateType
        DataTableSet = 1 << 0                             ' データテーブルセット処理
        DataTableFilter = 1 << 1                          ' データテーブルフィルタ処理
        DataTableSort = 1 << 2                            ' データテーブルソート処理
        ''' <summary>
        ''' DataTableAll is 7, the three list stages together; it does not include DataView or
        ''' Control.
        ''' </summary>
        DataTableAll = DataTableSet Or DataTableFilter Or DataTableSort
        DataView = 1 << 4                                 ' データビュー処理
        Control = 1 << 8                                  ' コントロール処理
        ''' <summary>
        ''' &amp;HFFFFFFFF is an Integer with every bit set, so every flag test in OnUpdate succeeds
        ''' and all stages run.
        ''' </summary>
        All = &HFFFFFFFF
    End Enum



#End Region

#Region "イベント宣言"

    ''' <summary>
    ''' Raised only by OnUpdate_DataTableSet after a full reload, not after filtering or sorting
    ''' alone.
    ''' </summary>
    Public Event DataTableChanged(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Raised when the defect-marking button of an NG or PEND row is clicked; the args carry the
    ''' column index and the row index within the filtered list.
    ''' </summary>
    Public Event DefectMarkingEditModeChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)

    ''' <summary>
    ''' The Before/After pairs bracket the rebuild, filtering and sorting of m_dataTableWithFilter
    ''' inside OnUpdate, so listeners can act around each stage.
    ''' </summary>
    Public Event BeforeDataTableUpdate(ByVal sender As Object, ByVal e As EventArgs)
    Public Event AfterDataTableUpdate(ByVal sender As Object, ByVal e As EventArgs)
    Public Event BeforeFiltering(ByVal sender As Object, ByVal e As EventArgs)
    Public Event AfterFiltering(ByVal sender As Object, ByVal e As EventArgs)
    Public Event BeforeSorting(ByVal sender As Object, ByVal e As EventArgs)
    Public Event AfterSorting(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Raised after keyboard or context-menu changes to image type, also when a confirmation was
    ''' cancelled part-way and only some rows changed.
    ''' </summary>
    Public Event ImageTypeChanged(ByVal sender As Object, ByVal e As EventArgs)
    Public Event AnnotationEnableChanged(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Confirmation events: a handler sets Cancel to True to stop the change for the current row
    ''' and for all rows not yet processed.
    ''' </summary>
    Public Event ImageTypeComfirming(ByVal sender As Object, ByVal e As CancelEventArgs)
    Public Event LearningEnableComfirming(ByVal sender As Object, ByVal e As CancelEventArgs)

#End Region

#Region "メンバー変数"

    ''' <summary>
    ''' Master list holding every item passed to SetDataTable in its original order; filtering and
    ''' sorting never change it.
    ''' </summary>
    Private m_dataTable As New List(Of ImageFile)
    ''' <summary>
    ''' Filtered and sorted list; its index is the grid row index, so every cell handler looks items
    ''' up here and RowCount must match its Count.
    ''' </summary>
    Private m_dataTableWithFilter As New List(Of ImageFile)
    ''' <summary>
    ''' Column whose header last set the sort, or -1 for none; together with m_listSortDirection it
    ''' is reapplied on every sort stage, so the order survives refiltering.
    ''' </summary>
    Private m_listSortColumnIndex As Integer = -1
    ''' <summary>
    ''' None here is only the starting value; the constructor sets Ascending, and the header-click
    ''' handler uses None just before flipping to Ascending.
    ''' </summary>
    Private m_listSortDirection As SortOrder = SortOrder.None

    Private m_editModeDefectMarking As FigEditMode = FigEditMode.None
    Private m_editRowIndexDefectMarking As Integer = -1

    ''' <summary>
    ''' Filter criteria: an empty string or an all-False group of flags means that criterion lets
    ''' every item through.
    ''' </summary>
    Private m_filterFileName As String = ""
    Private m_filterLinkError As Boolean = False
    Private m_filterImageTypeOK As Boolean = False
    Private m_filterImageTypeNG As Boolean = False
    Private m_filterImageTypePend As Boolean = False
    Private m_filterImageTypeUnknown As Boolean = False
    Private m_filterComment As String = ""
    ''' <summary>
    ''' Phrases handed to the comment dialog; Nothing means no fixed phrases are offered.
    ''' </summary>
    Private m_commentFixedPhrase() As String = Nothing
    Private m_filterJudgeCorrect As Boolean = False
    Private m_filterJudgeMiss As Boolean = False
    Private m_filterJudgeOver As Boolean = False
    Private m_filterJudgeError As Boolean = False

    ''' <summary>
    ''' Column switches: False hides the column together with its input button, and IsColumnUsed
    ''' makes event handlers ignore those columns.
    ''' </summary>
    Private m_useLearningEnable As Boolean = True
    Private m_useFileName As Boolean = True
    Private m_useImageType As Boolean = True
    Private m_useComment As Boolean = True
    Private m_useDefectMarking As Boolean = True
    Private m_useJudge As Boolean = True
    Private m_useScore As Boolean = True
    Private m_useAnnotationEnable As Boolean = True


#End Region

    '==========================================================================================
    '
    ' パブリック・プロパティ・アクセサ定義
    '
    '==========================================================================================

#Region "パブリック・プロパティ・アクセサ定義"

    Public ReadOnly Property DataTable() As List(Of ImageFile)
        Get
            Return m_dataTable
        End Get
    End Property

    Public ReadOnly Property DataTableWithFilter() As List(Of ImageFile)
        Get
            Return m_dataTableWithFilter
        End Get
    End Property

    ''' <summary>
    ''' Returns the item under the current cell, or Nothing when no cell is current.
    ''' </summary>
    Public ReadOnly Property SelectedImageFile() As ImageFile
        Get
            If Me.CurrentCell Is Nothing Then
                Return Nothing
            End If
            ' Row indexes at or beyond the filtered Count return Nothing instead of raising an
            ' index error.
            If Not (m_dataTableWithFilter.Count > Me.CurrentCell.RowIndex) Then
                Return Nothing
            End If
            Return m_dataTableWithFilter(Me.CurrentCell.RowIndex)
        End Get
    End Property

    ''' <summary>
    ''' Text box of the active comment editor, captured in EditingControlShowing and read in
    ''' CellEndEdit; m_editRowIndex is the single row being edited, or -1 when several rows were
    ''' selected at edit start.
    ''' </summary>
    Private tb As TextBox = Nothing
    Private m_editRowIndex As Integer = -1
    Private m_customContextMenuStrip As Integer = 0

    ''' <summary>
    ''' Picks one of four context-menu layouts. 0 holds all four image types and comment, 1 holds
    ''' the learning flags and comment, 2 holds NG and Pend with comment and the learning flags, and
    ''' 3 holds OK and Pend with comment and the annotation flags. Any other value leaves the menu
    ''' empty because Items is cleared first.
    ''' </summary>
    Public Property CustomContextMenuStrip() As Integer
        Get
            Return m_customContextMenuStrip
        End Get
        Set(ByVal value As Integer)
            m_customContextMenuStrip = value
            Me.cmenuStrip.Items.Clear()
            If value = 0 Then
                Me.cmenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsImageTypeOK, Me.cmsImageTypeNG, Me.cmsImageTypePend, Me.cmsImageTypeUnknown, Me.cmsSeparater1, Me.cmsComment})
            ElseIf value = 1 Then
                Me.cmenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsLearningEnable, Me.cmsLearningDisable, Me.cmsSeparater1, Me.cmsComment})
            ElseIf value = 2 Then
                Me.cmenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsImageTypeNG, Me.cmsImageTypePend, Me.cmsSeparater1, Me.cmsComment, Me.cmsSeparater2, Me.cmsLearningEnable, Me.cmsLearningDisable})
            ElseIf value = 3 Then
                Me.cmenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsImageTypeOK, Me.cmsImageTypePend, Me.cmsSeparater1, Me.cmsComment, Me.cmsSeparater2, Me.cmsAnnotationEnable, Me.cmsAnnotationDisable})
            End If
        End Set
    End Property

#End Region

#Region "パブリック・フィルタプロパティ・アクセサ定義"

    ''' <summary>
    ''' Every filter setter reruns filter, sort and redraw. The sort is needed because filtering
    ''' rebuilds the list in master order. The file name is matched as a substring of FullFileName,
    ''' and an empty string turns the check off.
    ''' </summary>
    <DefaultValue("")>
    Public Property FilterFileName() As String
        Get
            Return m_filterFileName
        End Get
        Set(ByVal value As String)
            m_filterFileName = value
            OnUpdate(UpdateType.DataTableFilter Or UpdateType.DataTableSort Or UpdateType.DataView)
        End Set
    End Property
    <DefaultValue(False)>
    Public Property FilterLinkError() As Boolean
        Get
            Return m_filterLinkError
        End Get
        Set(ByVal value As Boolean)
            m_filterLinkError = value
            OnUpdate(UpdateType.DataTableFilter Or UpdateType.DataTableSort Or UpdateType.DataView)
        End Set
    End Property
    ''' <summary>
    ''' The four image-type flags form one criterion: an item passes if its type matches any flag
    ''' that is True, and with all four False everything passes.
    ''' </summary>
    <DefaultValue(False)>
    Public Property FilterImageTypeOK() As Boolean
        Get
            Return m_filterImageTypeOK
        End Get
        Set(ByVal value As Boolean)
            m_filterImageTypeOK = value
            OnUpdate(UpdateType.DataTableFilter Or UpdateType.DataTableSort Or UpdateType.DataView)
        End Set
    End Property
    <DefaultValue(False)>
    Public Property FilterImageTypeNG() As Boolean
        Get
            Return m_filterImageTypeNG
        End Get
        Set(ByVal value As Boolean)
            m_filterImageTypeNG = value
            OnUpdate(UpdateType.DataTableFilter Or UpdateType.DataTableSort Or UpdateType.DataView)
        End Set
    End Property
    <DefaultValue(False)>
    Public Property FilterImageTypePend() As Boolean
        Get
            Return m_filterImageTypePend
        End Get
        Set(ByVal value As Boolean)
            m_filterImageTypePend = value
            OnUpdate(UpdateType.DataTableFilter Or UpdateType.DataTableSort Or UpdateType.DataView)
        End Set
    End Property
    <DefaultValue(False)>
    Public Property FilterImageTypeUnknown() As Boolean
        Get
            Return m_filterImageTypeUnknown
        End Get
        Set(ByVal value As Boolean)
            m_filterImageTypeUnknown = value
            OnUpdate(UpdateType.DataTableFilter Or UpdateType.DataTableSort Or UpdateType.DataView)
        End Set
    End Property
    ''' <summary>
    ''' Checked with Common.IsMatchPattern against MultiLanguageComment, not against Comment; an
    ''' empty string turns the check off.
    ''' </summary>
    <DefaultValue("")>
    Public Property FilterComment() As String
        Get
            Return m_filterComment
        End Get
        Set(ByVal value As String)
            m_filterComment = value
            OnUpdate(UpdateType.DataTableFilter Or UpdateType.DataTableSort Or UpdateType.DataView)
        End Set
    End Property
    ''' <summary>
    ''' The four judge flags work like the image-type flags: a row is kept if any True flag matches
    ''' it, and with none True all rows are kept.
    ''' </summary>
    <DefaultValue(False)>
    Public Property FilterJudgeCorrect() As Boolean
        Get
            Return m_filterJudgeCorrect
        End Get
        Set(ByVal value As Boolean)
            m_filterJudgeCorrect = value
            OnUpdate(UpdateType.DataTableFilter Or UpdateType.DataTableSort Or UpdateType.DataView)
        End Set
    End Property
    <DefaultValue(False)>
    Public Property FilterJudgeMiss() As Boolean
        Get
            Return m_filterJudgeMiss
        End Get
        Set(ByVal value As Boolean)
            m_filterJudgeMiss = value
            OnUpdate(UpdateType.DataTableFilter Or UpdateType.DataTableSort Or UpdateType.DataView)
        End Set
    End Property
    <DefaultValue(False)>
    Public Property FilterJudgeOver() As Boolean
        Get
            Return m_filterJudgeOver
        End Get
        Set(ByVal value As Boolean)
            m_filterJudgeOver = value
            OnUpdate(UpdateType.DataTableFilter Or UpdateType.DataTableSort Or UpdateType.DataView)
        End Set
    End Property
    <DefaultValue(False)>
    Public Property FilterJudgeError() As Boolean
        Get
            Return m_filterJudgeError
        End Get
        Set(ByVal value As Boolean)
            m_filterJudgeError = value
            OnUpdate(UpdateType.DataTableFilter Or UpdateType.DataTableSort Or UpdateType.DataView)
        End Set
    End Property

#End Region

#Region "パブリック・プロパティアクセサ定義"
    ''' <summary>
    ''' Use* setters run only the Control stage, which sets column visibility; the data lists and
    ''' the sort are not touched.
    ''' </summary>
    <DefaultValue(True)>
    Public Property UseLearningEnable() As Boolean
        Get
            Return m_useLearningEnable
        End Get
        Set(ByVal value As Boolean)
            m_useLearningEnable = value
            OnUpdate(UpdateType.Control)
        End Set
    End Property
    <DefaultValue(True)>
    Public Property UseFileName() As Boolean
        Get
            Return m_useFileName
        End Get
        Set(ByVal value As Boolean)
            m_useFileName = value
            OnUpdate(UpdateType.Control)
        End Set
    End Property
    <DefaultValue(True)>
    Public Property UseImageType() As Boolean
        Get
            Return m_useImageType
        End Get
        Set(ByVal value As Boolean)
            m_useImageType = value
            OnUpdate(UpdateType.Control)
        End Set
    End Property
    <DefaultValue(True)>
    Public Property UseComment() As Boolean
        Get
            Return m_useComment
        End Get
        Set(ByVal value As Boolean)
            m_useComment = value
            OnUpdate(UpdateType.Control)
        End Set
    End Property
    <DefaultValue(True)>
    Public Property UseDefectMarking() As Boolean
        Get
            Return m_useDefectMarking
        End Get
        Set(ByVal value As Boolean)
            m_useDefectMarking = value
            OnUpdate(UpdateType.Control)
        End Set
    End Property
    <DefaultValue(True)>
    Public Property UseJudge() As Boolean
        Get
            Return m_useJudge
        End Get
        Set(ByVal value As Boolean)
            m_useJudge = value
            OnUpdate(UpdateType.Control)
        End Set
    End Property
    <DefaultValue(True)>
    Public Property UseScore() As Boolean
        Get
            Return m_useScore
        End Get
        Set(ByVal value As Boolean)
            m_useScore = value
            OnUpdate(UpdateType.Control)
        End Set
    End Property

    <DefaultValue(True)>
    Public Property UseAnnotationEnable() As Boolean
        Get
            Return m_useAnnotationEnable
        End Get
        Set(ByVal value As Boolean)
            m_useAnnotationEnable = value
            OnUpdate(UpdateType.Control)
        End Set
    End Property


#End Region

#Region "パブリック・メソッド"

    ''' <summary>
    ''' The default sort is the file-name column, ascending; the header arrow appears only once a
    ''' sort stage runs.
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' この呼び出しの後で初期化を追加します。
        Common.EnableDoubleBuffering(Me)

        ' The sort column is stored by index, so later checks compare it with colX.Index values
        ' that follow the column order set in InitializeComponent.
        m_listSortColumnIndex = colFileName.Index
        m_listSortDirection = SortOrder.Ascending

    End Sub

    ''' <summary>
    ''' Header and menu texts are looked up through Common.GetText on every SetDataTable call, so
    ''' they follow whatever text that lookup returns at that moment.
    ''' </summary>
    Private Sub SetMessageText()
        ' メッセージテキストの設定
        MyBase.Columns(colFileName.Index).HeaderText = Common.GetText("FileName")
        MyBase.Columns(colImageType.Index).HeaderText = Common.GetText("ImageType")
        MyBase.Columns(colComment.Index).HeaderText = Common.GetText("Comment")
        MyBase.Columns(colDefectMarking.Index).HeaderText = Common.GetText("DefectMarking")
        MyBase.Columns(colLearningEnable.Index).HeaderText = Common.GetText("LearningEnable")
        MyBase.Columns(colAnnotationEnable.Index).HeaderText = Common.GetText("AnnotationEnable")
        MyBase.Columns(colJudgement.Index).HeaderText = Common.GetText("Judge")
        MyBase.Columns(colScore.Index).HeaderText = Common.GetText("Score")
        cmsLearningEnable.Text = Common.GetText("ContextMenuLearningEnable")
        cmsLearningDisable.Text = Common.GetText("ContextMenuLearningDisable")
        cmsImageTypeOK.Text = Common.GetText("ContextMenuImageTypeOK")
        cmsImageTypeNG.Text = Common.GetText("ContextMenuImageTypeNG")
        cmsImageTypePend.Text = Common.GetText("ContextMenuImageTypePend")
        cmsImageTypeUnknown.Text = Common.GetText("ContextMenuImageTypeUnknown")
        cmsComment.Text = Common.GetText("ContextMenuComment")
        cmsAnnotationEnable.Text = Common.GetText("ContextMenuAnnotationEnable")
        cmsAnnotationDisable.Text = Common.GetText("ContextMenuAnnotationDisable")
        cmsImageTypeOK2.Text = Common.GetText("ImageTypeOK")
        cmsImageTypeNG2.Text = Common.GetText("ImageTypeNG")
        cmsImageTypePend2.Text = Common.GetText("ImageTypePend")
        cmsImageTypeUnknown2.Text = Common.GetText("ImageTypeUnknown")
    End Sub

    ''' <summary>
    ''' Copies the elements through ToArray, so later Add or Remove calls on the caller's list leave
    ''' m_dataTable unchanged. It then runs all three list stages and a redraw.
    ''' </summary>
    Public Sub SetDataTable(ByVal dataTableSource As List(Of ImageFile))

        SetMessageText()

        ' Header text stays on one line; translated headers are not wrapped.
        Me.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False

        m_dataTable.Clear()
        m_dataTable.AddRange(dataTableSource.ToArray())
        ' Control is not included, so column visibility stays as the Use* properties last set it.
        OnUpdate(UpdateType.DataTableSet Or UpdateType.DataTableFilter Or UpdateType.DataTableSort Or UpdateType.DataView)

    End Sub

    ''' <summary>
    ''' Stores the array reference as given; it is read each time a comment dialog opens.
    ''' </summary>
    Public Sub SetCommentFixedPhrase(ByVal fixedPhraseSource() As String)
        m_commentFixedPhrase = fixedPhraseSource
    End Sub

#End Region

    ''' <summary>
    ''' With the link-error filter off every item passes; with it on, only items whose LinkError is
    ''' True pass.
    ''' </summary>
    Private Function IsMatchLinkError(ByVal target As ImageFile) As Boolean

        If m_filterLinkError = False Then
            Return True
        End If

        ' リンクエラーファイルならば
        If m_filterLinkError = True _
        AndAlso target.LinkError = True Then
            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' Returns True when no type flag is set; otherwise True only if the value equals a type whose
    ''' flag is set. Example: with OK and PEND set, an NG item gives False and a PEND item gives
    ''' True.
    ''' </summary>
    Private Function IsMatchImageType(ByVal target As ImageFile.ImageTypeValue) As Boolean

        If m_filterImageTypeOK = False _
        AndAlso m_filterImageTypeNG = False _
        AndAlso m_filterImageTypePend = False _
        AndAlso m_filterImageTypeUnknown = False Then
            Return True
        End If

        ' 「OK画像」指定ならば
        If m_filterImageTypeOK = True _
        AndAlso target = ImageFile.ImageTypeValue.OK Then
            Return True
        End If

        ' 「NG画像」指定ならば
        If m_filterImageTypeNG = True _
        AndAlso target = ImageFile.ImageTypeValue.NG Then
            Return True
        End If

        ' 「分類保留」指定ならば
        If m_filterImageTypePend = True _
        AndAlso target = ImageFile.ImageTypeValue.PEND Then
            Return True
        End If

        ' 「未分類」指定ならば
        If m_filterImageTypeUnknown = True _
        AndAlso target = ImageFile.ImageTypeValue.UNKNOWN Then
            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' Same rule as IsMatchImageType for judge values; an item whose judge is none of the four
    ''' values fails whenever any judge flag is set.
    ''' </summary>
    Private Function IsMatchJudgeType(ByVal target As ImageFile.JudgeTypeValue) As Boolean

        If m_filterJudgeCorrect = False _
        AndAlso m_filterJudgeMiss = False _
        AndAlso m_filterJudgeOver = False _
        AndAlso m_filterJudgeError = False Then
            Return True
        End If

        ' 「正解」指定ならば
        If m_filterJudgeCorrect = True _
        AndAlso target = ImageFile.JudgeTypeValue.JUDGE_OK Then
            Return True
        End If

        ' 「見逃し」指定ならば
        If m_filterJudgeMiss = True _
        AndAlso target = ImageFile.JudgeTypeValue.JUDGE_NG_MISS Then
            Return True
        End If

        ' 「過検出」指定ならば
        If m_filterJudgeOver = True _
        AndAlso target = ImageFile.JudgeTypeValue.JUDGE_NG_OVER Then
            Return True
        End If

        ' 「誤判定」指定ならば
        If m_filterJudgeError = True _
        AndAlso target = ImageFile.JudgeTypeValue.JUDGE_NG_ERROR Then
            Return True
        End If

        Return False

    End Function

#Region "イベント・メソッド定義"

    ''' <summary>
    ''' Maps a column to its Use* switch, and each input-button column follows the column it edits.
    ''' Any other index, including -1 for row headers, falls through to the Boolean default False,
    ''' so handlers that test this return early for such columns.
    ''' </summary>
    Private Function IsColumnUsed(ByVal columnIndex As Integer) As Boolean

        If columnIndex = colLearningEnable.Index Then
            Return m_useLearningEnable
        End If
        If columnIndex = colFileName.Index Then
            Return m_useFileName
        End If
        If columnIndex = colImageType.Index Then
            Return m_useImageType
        End If
        If columnIndex = colImageTypeInputButton.Index Then
            Return m_useImageType
        End If
        If columnIndex = colComment.Index Then
            Return m_useComment
        End If
        If columnIndex = colCommentInputButton.Index Then
            Return m_useComment
        End If
        If columnIndex = colDefectMarking.Index Then
            Return m_useDefectMarking
        End If
        If columnIndex = colDefectMarkingInputButton.Index Then
            Return m_useDefectMarking
        End If
        If columnIndex = colJudgement.Index Then
            Return m_useJudge
        End If
        If columnIndex = colScore.Index Then
            Return m_useScore
        End If
        If columnIndex = colAnnotationEnable.Index Then
            Return m_useAnnotationEnable
        End If

    End Function

    ''' <summary>
    ''' Runs the selected stages in the fixed order set, filter, sort, view, control. The filter
    ''' stage must come before the sort because filtering refills the list in master order. A new
    ''' RefreshManager is made for each call and passed to the view stage.
    ''' </summary>
    Public Sub OnUpdate(ByVal type As UpdateType)
        Dim rfMgr As New TDM_Editor.RefreshManager

        ' Each stage tests only its own bit, so a value such as DataTableFilter Or DataView runs
        ' exactly those two stages.
        If Not ((type And UpdateType.DataTableSet) = 0) Then
            OnUpdate_DataTableSet()
        End If
        If Not ((type And UpdateType.DataTableFilter) = 0) Then
            OnUpdate_DataTableFilter()
        End If
        If Not ((type And UpdateType.DataTableSort) = 0) Then
            OnUpdate_DataTableSort()
        End If
        If Not ((type And UpdateType.DataView) = 0) Then
            OnUpdate_DataView(rfMgr)
        End If
        If Not ((type And UpdateType.Control) = 0) Then
            OnUpdate_Control()
        End If

    End Sub

    ''' <summary>
    ''' Refills the filtered list with every master item, unfiltered and unsorted, sets RowCount to
    ''' match and raises DataTableChanged. When it runs together with the filter stage, as in
    ''' SetDataTable, the filter stage rebuilds the list again straight after.
    ''' </summary>
    Public Sub OnUpdate_DataTableSet()
        If m_dataTable Is Nothing Then
            Return
        End If

        m_dataTableWithFilter.Clear()

        RaiseEvent BeforeDataTableUpdate(Me, New EventArgs)
        m_dataTableWithFilter.AddRange(m_dataTable)
        RaiseEvent AfterDataTableUpdate(Me, New EventArgs)

        ' Setting RowCount makes the grid ask for the values of rows 0 to Count-1 through
        ' CellValueNeeded.
        Me.RowCount = m_dataTableWithFilter.Count
        RaiseEvent DataTableChanged(Me, New EventArgs)
    End Sub

    ''' <summary>
    ''' Starts from a full copy of the master list and removes every item that fails any criterion,
    ''' so the criteria combine with And. Example: with NG checked, Miss checked and file name "A",
    ''' only NG items judged as a miss whose full name contains "A" remain.
    ''' </summary>
    Public Sub OnUpdate_DataTableFilter()
        If m_dataTable Is Nothing Then
            Return
        End If

        m_dataTableWithFilter.Clear()

        RaiseEvent BeforeDataTableUpdate(Me, New EventArgs)
        m_dataTableWithFilter.AddRange(m_dataTable)
        RaiseEvent AfterDataTableUpdate(Me, New EventArgs)

        ' BeforeFiltering is raised after the list has been refilled with all items, so handlers
        ' see the unfiltered list.
        RaiseEvent BeforeFiltering(Me, New EventArgs)

        ' リンクエラー判定 - リンクエラーファイルカラムフィルタの適用
        m_dataTableWithFilter.RemoveAll(Function(e As ImageFile) As Boolean
                                            Return IsMatchLinkError(e) = False
                                        End Function
                  )

        ' ファイル名 - パーシャルマッチによるフィルタの適用
        If Not m_filterFileName = "" Then
            ' String.Contains compares ordinally and is case-sensitive, so "abc" does not match
            ' "ABC".
            m_dataTableWithFilter.RemoveAll(Function(ByVal e As ImageFile) As Boolean
                                                Return Not (e.FullFileName.Contains(m_filterFileName))
                                            End Function
                          )
        End If

        ' 画像分類カラムフィルタの適用
        m_dataTableWithFilter.RemoveAll(Function(ByVal e As ImageFile) As Boolean
                                            Return IsMatchImageType(e.ImageType) = False
                                        End Function
                  )

        ' コメント - パターンマッチによるフィルタの適用
        If Not m_filterComment = "" Then
            ' Items are compared by MultiLanguageComment; Common.IsMatchPattern decides what
            ' counts as a match.
            m_dataTableWithFilter.RemoveAll(Function(ByVal e As ImageFile) As Boolean
                                                Return Not (Common.IsMatchPattern(e.MultiLanguageComment, m_filterComment))
                                            End Function
                      )
        End If

        ' 判定カラムフィルタの適用
        m_dataTableWithFilter.RemoveAll(Function(ByVal e As ImageFile) As Boolean
                                            Return IsMatchJudgeType(e.Judge) = False
                                        End Function
                                        )

        RaiseEvent AfterFiltering(Me, New EventArgs)

        ' RowCount follows the new Count, so the grid never asks for a row beyond the list; the
        ' sort stage only reorders, so the count stays valid.
        Me.RowCount = m_dataTableWithFilter.Count
    End Sub

    ''' <summary>
    ''' Ends any open edit first, so a pending comment or checkbox value is committed against its
    ''' own row before rows are reordered. Sorts in place with the ImageFile comparer for the
    ''' remembered column and direction. Columns without a comparer, such as the input buttons,
    ''' leave the order unchanged. Any direction other than Ascending uses the descending comparer.
    ''' </summary>
    Public Sub OnUpdate_DataTableSort()

        Me.EndEdit()

        RaiseEvent BeforeSorting(Me, New EventArgs)

        ' カラムごとのソートヘッダー状態を更新する
        Select Case m_listSortColumnIndex
            Case colFileName.Index
                If m_listSortDirection = SortOrder.Ascending Then
                    m_dataTableWithFilter.Sort(AddressOf ImageFile.CompareByFullFileNameAscend)
                Else
                    m_dataTableWithFilter.Sort(AddressOf ImageFile.CompareByFullFileNameDescend)
                End If
            Case colImageType.Index
                If m_listSortDirection = SortOrder.Ascending Then
                    m_dataTableWithFilter.Sort(AddressOf ImageFile.CompareByImageTypeAscend)
                Else
                    m_dataTableWithFilter.Sort(AddressOf ImageFile.CompareByImageTypeDescend)
                End If
            Case colComment.Index
                If m_listSortDirection = SortOrder.Ascending Then
                    m_dataTableWithFilter.Sort(AddressOf ImageFile.CompareByCommentAscend)
                Else
                    m_dataTableWithFilter.Sort(AddressOf ImageFile.CompareByCommentDescend)
                End If
            Case colDefectMarking.Index
                If m_listSortDirection = SortOrder.Ascending Then
                    m_dataTableWithFilter.Sort(AddressOf ImageFile.CompareByDefectMarkingAscend)
                Else
                    m_dataTableWithFilter.Sort(AddressOf ImageFile.CompareByDefectMarkingDescend)
                End If
            Case colJudgement.Index
                If m_listSortDirection = SortOrder.Ascending Then
                    m_dataTableWithFilter.Sort(AddressOf ImageFile.CompareByJudgeAscend)
                Else
                    m_dataTableWithFilter.Sort(AddressOf ImageFile.CompareByJudgeDescend)
                End If
            Case colScore.Index
                If m_listSortDirection = SortOrder.Ascending Then
                    m_dataTableWithFilter.Sort(AddressOf ImageFile.CompareByScoreAscend)
                Else
                    m_dataTableWithFilter.Sort(AddressOf ImageFile.CompareByScoreDescend)
                End If
            Case colLearningEnable.Index
                If m_listSortDirection = SortOrder.Ascending Then
                    m_dataTableWithFilter.Sort(AddressOf ImageFile.CompareByLearningEnableAscend)
                Else
                    m_dataTableWithFilter.Sort(AddressOf ImageFile.CompareByLearningEnableDescend)
                End If
            Case colAnnotationEnable.Index
                If m_listSortDirection = SortOrder.Ascending Then
                    m_dataTableWithFilter.Sort(AddressOf ImageFile.CompareByAnnotationEnableAscend)
                Else
                    m_dataTableWithFilter.Sort(AddressOf ImageFile.CompareByAnnotationEnableDescend)
                End If

        End Select

        ' Sets the header arrow after sorting; the range check keeps the index -1 from reaching
        ' Columns.
        If m_listSortColumnIndex >= 0 And m_listSortColumnIndex < MyBase.ColumnCount Then
            MyBase.Columns(m_listSortColumnIndex).HeaderCell.SortGlyphDirection = m_listSortDirection
        End If


        RaiseEvent AfterSorting(Me, New EventArgs)

    End Sub

    ''' <summary>
    ''' Redrawing is left to the RefreshManager passed in by OnUpdate; no row data is read here.
    ''' </summary>
    Public Sub OnUpdate_DataView(ByVal refreshMgr As TDM_Editor.RefreshManager)
        refreshMgr.Invalidate(Me)
    End Sub

    ''' <summary>
    ''' Shows or hides each column from its Use* switch; each input button shares the visibility of
    ''' the column it edits.
    ''' </summary>
    Public Sub OnUpdate_Control()
        colLearningEnable.Visible = m_useLearningEnable
        colFileName.Visible = m_useFileName
        colImageType.Visible = m_useImageType
        colImageTypeInputButton.Visible = m_useImageType
        colComment.Visible = m_useComment
        colCommentInputButton.Visible = m_useComment
        colDefectMarking.Visible = m_useDefectMarking
        colDefectMarkingInputButton.Visible = m_useDefectMarking
        colJudgement.Visible = m_useJudge
        colScore.Visible = m_useScore
        colAnnotationEnable.Visible = m_useAnnotationEnable
    End Sub

    ''' <summary>
    ''' Handles clicks on the three "..." button columns. The image-type button opens cmenuImageType
    ''' aligned to the left edge of the image-type cell. The comment button opens a dialog for rows
    ''' that are not UNKNOWN. The defect-marking button raises DefectMarkingEditModeChanged, but
    ''' only for NG or PEND rows.
    ''' </summary>
    Private Sub ImageFileGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Me.CellContentClick
        If Not IsColumnUsed(e.ColumnIndex) Then
            Return
        End If

        Dim sndr As DataGridView = sender
        ' The bounds checks turn away header clicks (row -1) and indexes past the filtered list.
        If e.ColumnIndex < 0 Or Not (sndr.Columns.Count > e.ColumnIndex) Then
            Return
        End If
        If e.RowIndex < 0 Or Not (m_dataTableWithFilter.Count > e.RowIndex) Then
            Return
        End If

        If e.ColumnIndex = colImageTypeInputButton.Index Then
            ' 「画像分類」列の上にいるのならば、コンテクストメニュー表示

            ' セルの表示位置を取得する
            Dim rect As Rectangle = sndr.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)

            ' メニュー表示
            Me.cmenuImageType.Show(sndr, New Point(rect.Left - colImageType.Width, rect.Top))

        ElseIf e.ColumnIndex = colCommentInputButton.Index Then
            ' 「コメント」列の上にいるのならば、コメント入力ボタンイベント

            ' 未分類ファイル行は処理を抜ける
            If m_dataTableWithFilter(e.RowIndex).ImageType = ImageFile.ImageTypeValue.UNKNOWN Then
                Return
            End If

            ' ウィンドウ生成
            Dim scTitle As String = Common.GetText("Comment")
            Dim scLabel As String = Common.GetText("SettingDialogLabelComment")
            Dim scUnit As String = ""
            ' The dialog starts with the clicked row's Comment and is capped at 1000 characters;
            ' Using disposes it whatever the result.
            Using scDialog As CommentSetDialog = New CommentSetDialog(scTitle, scLabel, scUnit, m_dataTableWithFilter(e.RowIndex).Comment)
                scDialog.MaxLength = 1000
                If Not m_commentFixedPhrase Is Nothing Then
                    scDialog.SetFixedPhrase(m_commentFixedPhrase)
                End If
                ' ダイアログが「OK」なら
                If scDialog.ShowDialog(Me.FindForm) = Windows.Forms.DialogResult.OK Then

                    ' 選択行すべて更新
                    Dim row As DataGridViewRow
                    ' Only an OK result is written, and it goes to every selected row, not only
                    ' the clicked one.
                    For Each row In Me.SelectedRows
                        m_dataTableWithFilter.Item(row.Index).Comment = scDialog.TextString
                    Next

                    ' DataView alone redraws without rerunning filter or sort, so an edited
                    ' comment neither moves nor hides its row until the next filter or sort.
                    OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画
                End If

            End Using

        ElseIf e.ColumnIndex = colDefectMarkingInputButton.Index Then
            ' 「欠陥位置」列の上にいるのならば、NG画像でなければイベントを抜ける
            If m_dataTableWithFilter(e.RowIndex).ImageType = ImageFile.ImageTypeValue.NG _
            Or m_dataTableWithFilter(e.RowIndex).ImageType = ImageFile.ImageTypeValue.PEND Then
            Else
                Return
            End If

            ' 欠陥位置セル編集モード開始通知
            RaiseEvent DefectMarkingEditModeChanged(Me, New DataGridViewCellEventArgs(e.ColumnIndex, e.RowIndex))

            ' 「欠陥位置」列の NOTYET/DONE アイコン再描画
            OnUpdate(UpdateType.DataView)
        End If

    End Sub

    ''' <summary>
    ''' When the right-clicked row is not part of the selection, the selection is replaced by the
    ''' clicked cell, so the menu handlers, which loop over SelectedRows, act on what was clicked.
    ''' The comment item is disabled when the clicked row is UNKNOWN.
    ''' </summary>
    Private Sub ImageFileGridView_CellContextMenuStripNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellContextMenuStripNeededEventArgs) Handles Me.CellContextMenuStripNeeded
        Dim sndr As DataGridView = sender
        If e.ColumnIndex < 0 Or Not (sndr.Columns.Count > e.ColumnIndex) Then
            Return
        End If
        If e.RowIndex < 0 Or Not (m_dataTableWithFilter.Count > e.RowIndex) Then
            Return
        End If

        ' 右クリックされた行が未選択なら、その行を選択し直す
        If Not sndr.SelectedRows.Contains(sndr.Rows(e.RowIndex)) Then
            sndr.ClearSelection()
            sndr(e.ColumnIndex, e.RowIndex).Selected = True
        End If

        ' 「未分類」なら「コメント」メニューを無効にする
        If m_dataTableWithFilter(e.RowIndex).ImageType = ImageFile.ImageTypeValue.UNKNOWN Then
            cmsComment.Enabled = False
        Else
            cmsComment.Enabled = True
        End If

        ' The same menu instance serves every cell; its items come from CustomContextMenuStrip.
        e.ContextMenuStrip = Me.cmenuStrip
    End Sub

    ''' <summary>
    ''' Copies the comment text box into the model when a comment edit ends. With m_editRowIndex -1
    ''' (several rows selected when editing began), the text goes to every selected row except
    ''' UNKNOWN ones; otherwise it goes only to the recorded row.
    ''' </summary>
    Private Sub ImageFileGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Me.CellEndEdit

        If Not IsColumnUsed(e.ColumnIndex) Then
            Return
        End If

        Dim sndr As DataGridView = sender
        If e.ColumnIndex < 0 Or Not (sndr.Columns.Count > e.ColumnIndex) Then
            Return
        End If
        If e.RowIndex < 0 Or Not (m_dataTableWithFilter.Count > e.RowIndex) Then
            Return
        End If

        ' TextBox 編集終了中なら
        If e.ColumnIndex = colComment.Index Then
            If m_editRowIndex = -1 Then ' 複数行選択なら
                Dim sndrRow As DataGridViewRow
                For Each sndrRow In Me.SelectedRows
                    If Not m_dataTableWithFilter(sndrRow.Index).ImageType = ImageFile.ImageTypeValue.UNKNOWN Then
                        m_dataTableWithFilter(sndrRow.Index).Comment = tb.Text
                    End If
                Next
            Else
                m_dataTableWithFilter(m_editRowIndex).Comment = tb.Text
            End If

            OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画
        End If

    End Sub

    ''' <summary>
    ''' On entering a comment cell, makes it read-only for an UNKNOWN row and editable otherwise,
    ''' before any edit can begin.
    ''' </summary>
    Private Sub ImageFileGridView_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Me.CellEnter
        If Not IsColumnUsed(e.ColumnIndex) Then
            Return
        End If

        Dim sndr As DataGridView = sender
        If e.ColumnIndex < 0 Or Not (sndr.Columns.Count > e.ColumnIndex) Then
            Return
        End If
        If e.RowIndex < 0 Or Not (m_dataTableWithFilter.Count > e.RowIndex) Then
            Return
        End If

        ' もし選択した行が未分類なら、その「コメント」列は書き込み禁止
        If e.ColumnIndex = colComment.Index Then
            If Not m_dataTableWithFilter(e.RowIndex).ImageType = ImageFile.ImageTypeValue.UNKNOWN Then
                Me.Rows(e.RowIndex).Cells(colComment.Index).ReadOnly = False
            Else
                Me.Rows(e.RowIndex).Cells(colComment.Index).ReadOnly = True
            End If

            OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画
        End If
    End Sub

    ''' <summary>
    ''' Gives the file-name cell of a link-error row a non-empty ErrorText, which the grid shows as
    ''' an error icon when cell errors are displayed; the 20-pixel margins in painting and in width
    ''' fitting leave room for it.
    ''' </summary>
    Private Sub ImageFileGridView_CellErrorTextNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellErrorTextNeededEventArgs) Handles Me.CellErrorTextNeeded
        If Not IsColumnUsed(e.ColumnIndex) Then
            Return
        End If

        Dim sndr As DataGridView = sender
        If e.ColumnIndex < 0 Or Not (sndr.Columns.Count > e.ColumnIndex) Then
            Return
        End If
        If e.RowIndex < 0 Or Not (m_dataTableWithFilter.Count > e.RowIndex) Then
            Return
        End If

        If e.ColumnIndex = colFileName.Index Then
            If m_dataTableWithFilter(e.RowIndex).LinkError = True Then
                e.ErrorText = "error"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets white backgrounds for the image-type, comment and defect-marking cells. The judge text
    ''' is lime for a correct judgement and red for every other value. The comment cell of a
    ''' JUDGE_NG_ERROR row is made read-only here.
    ''' </summary>
    Private Sub ImageFileGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles Me.CellFormatting
        IsColumnUsed(e.ColumnIndex)

        Dim sndr As DataGridView = sender
        If e.ColumnIndex < 0 Or Not (sndr.Columns.Count > e.ColumnIndex) Then
            Return
        End If
        If e.RowIndex < 0 Or Not (m_dataTableWithFilter.Count > e.RowIndex) Then
            Return
        End If

        If e.ColumnIndex = colImageType.Index Then
            e.CellStyle.BackColor = Color.White
        ElseIf e.ColumnIndex = colComment.Index Then
            e.CellStyle.BackColor = Color.White
            If m_dataTableWithFilter(e.RowIndex).Judge = ImageFile.JudgeTypeValue.JUDGE_NG_ERROR Then
                sndr(e.ColumnIndex, e.RowIndex).ReadOnly = True
            End If
        ElseIf e.ColumnIndex = colDefectMarking.Index Then
            e.CellStyle.BackColor = Color.White
        ElseIf e.ColumnIndex = colJudgement.Index Then
            If m_dataTableWithFilter(e.RowIndex).Judge = ImageFile.JudgeTypeValue.JUDGE_OK Then
                e.CellStyle.ForeColor = Color.Lime
                e.CellStyle.SelectionForeColor = Color.Lime
            Else
                e.CellStyle.ForeColor = Color.Red
                e.CellStyle.SelectionForeColor = Color.Red
            End If
        End If
    End Sub

    ''' <summary>
    ''' Paints each cell with its default parts first. For file name, image type, comment, defect
    ''' marking and the three button columns, it then draws custom content and sets Handled, so the
    ''' grid does not paint the cell again. Other columns keep Handled False and are painted by the
    ''' grid as usual.
    ''' </summary>
    Private Sub ImageFileGridView_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles Me.CellPainting
        IsColumnUsed(e.ColumnIndex)

        Dim sndr As DataGridView = sender
        If e.ColumnIndex < 0 Or Not (sndr.Columns.Count > e.ColumnIndex) Then
            Return
        End If
        If e.RowIndex < 0 Or Not (m_dataTableWithFilter.Count > e.RowIndex) Then
            Return
        End If

        e.Paint(e.CellBounds, DataGridViewPaintParts.All)

        If e.ColumnIndex = colFileName.Index Then

            ' The 20-pixel margin keeps the text clear of the error icon on link-error rows.
            Dim iconMargin As Integer = 0
            If m_dataTableWithFilter(e.RowIndex).LinkError = True Then
                iconMargin = 20
            End If

            ' Finds the first start index whose tail of the full name fits within the cell width,
            ' so long paths are cut from the left and the end of the name stays visible. Example:
            ' in a 100-pixel cell, a name measuring 150 pixels moves its start forward until the
            ' tail measures under 100. If no tail fits, only the last character is drawn; an empty
            ' name keeps the start at 0.
            Dim fileName As Integer = 0
            Dim i As Integer
            For i = 0 To m_dataTableWithFilter(e.RowIndex).FullFileName.Length - 1
                fileName = i
                If TextRenderer.MeasureText(m_dataTableWithFilter(e.RowIndex).FullFileName.Substring(fileName), colFileName.DefaultCellStyle.Font, Size.Empty, TextFormatFlags.NoPrefix).Width < e.CellBounds.Width - iconMargin Then
                    Exit For
                End If
            Next i

            ' Text is white on selected cells and black otherwise, to contrast with the background
            ' e.Paint drew.
            If (e.PaintParts And DataGridViewPaintParts.SelectionBackground) = DataGridViewPaintParts.SelectionBackground _
            AndAlso (e.State And DataGridViewElementStates.Selected) = DataGridViewElementStates.Selected Then
                TextRenderer.DrawText(e.Graphics, m_dataTableWithFilter(e.RowIndex).FullFileName.Substring(fileName), colFileName.DefaultCellStyle.Font, New Point(e.CellBounds.Left + 2, e.CellBounds.Top + 2), Color.White, TextFormatFlags.NoPrefix)
            Else
                TextRenderer.DrawText(e.Graphics, m_dataTableWithFilter(e.RowIndex).FullFileName.Substring(fileName), colFileName.DefaultCellStyle.Font, New Point(e.CellBounds.Left + 2, e.CellBounds.Top + 2), Color.Black, TextFormatFlags.NoPrefix)
            End If

            e.Handled = True 'イベントを処理したことを知らせる。

        ElseIf e.ColumnIndex = colImageType.Index Then

            ' Draws a 16x16 icon at the left and the translated type name 22 pixels in; a type
            ' outside the four draws no icon and an empty string.
            Dim TextValue As String = ""

            If m_dataTableWithFilter(e.RowIndex).ImageType = ImageFile.ImageTypeValue.OK Then
                e.Graphics.DrawImage(My.Resources.ImageTypeOK_32, e.CellBounds.Left + 2, e.CellBounds.Top + 2, 16, 16)
                TextValue = Common.GetText("ImageTypeOK")
            ElseIf m_dataTableWithFilter(e.RowIndex).ImageType = ImageFile.ImageTypeValue.NG Then
                e.Graphics.DrawImage(My.Resources.ImageTypeNG_32, e.CellBounds.Left + 2, e.CellBounds.Top + 2, 16, 16)
                TextValue = Common.GetText("ImageTypeNG")
            ElseIf m_dataTableWithFilter(e.RowIndex).ImageType = ImageFile.ImageTypeValue.PEND Then
                e.Graphics.DrawImage(My.Resources.ImageTypePend_32, e.CellBounds.Left + 2, e.CellBounds.Top + 2, 16, 16)
                TextValue = Common.GetText("ImageTypePend")
            ElseIf m_dataTableWithFilter(e.RowIndex).ImageType = ImageFile.ImageTypeValue.UNKNOWN Then
                e.Graphics.DrawImage(My.Resources.ImageTypeUnknown_32, e.CellBounds.Left + 2, e.CellBounds.Top + 2, 16, 16)
                TextValue = Common.GetText("ImageTypeUnknown")
            End If

            If (e.PaintParts And DataGridViewPaintParts.SelectionBackground) = DataGridViewPaintParts.SelectionBackground _
            AndAlso (e.State And DataGridViewElementStates.Selected) = DataGridViewElementStates.Selected Then
                e.Graphics.DrawString(TextValue, colImageType.DefaultCellStyle.Font, Brushes.White, e.CellBounds.Left + 22, e.CellBounds.Top + 2)
            Else
                e.Graphics.DrawString(TextValue, colImageType.DefaultCellStyle.Font, Brushes.Black, e.CellBounds.Left + 22, e.CellBounds.Top + 2)
            End If

            e.Handled = True

        ElseIf e.ColumnIndex = colImageTypeInputButton.Index Then
            ' The "..." is drawn as text; clicks on it are handled in CellContentClick.
            e.Graphics.DrawString("...", colImageTypeInputButton.DefaultCellStyle.Font, Brushes.Black, e.CellBounds.Left + 3, e.CellBounds.Top + 2)

            e.Handled = True

        ElseIf e.ColumnIndex = colComment.Index Then

            ' UNKNOWN rows show the CanNotSet text on a control-coloured background; other rows
            ' keep what e.Paint drew from the value CellValueNeeded supplied.
            If m_dataTableWithFilter(e.RowIndex).ImageType = ImageFile.ImageTypeValue.UNKNOWN Then
                e.CellStyle.BackColor = SystemColors.Control
                If (e.PaintParts And DataGridViewPaintParts.SelectionBackground) = DataGridViewPaintParts.SelectionBackground _
                AndAlso (e.State And DataGridViewElementStates.Selected) = DataGridViewElementStates.Selected Then
                    e.PaintBackground(e.CellBounds, True)
                    e.Graphics.DrawString(Common.GetText("CanNotSet"), colComment.DefaultCellStyle.Font, Brushes.White, e.CellBounds.Left + 2, e.CellBounds.Top + 2)
                Else
                    e.PaintBackground(e.CellBounds, False)
                    e.Graphics.DrawString(Common.GetText("CanNotSet"), colComment.DefaultCellStyle.Font, Brushes.Black, e.CellBounds.Left + 2, e.CellBounds.Top + 2)
                End If
            End If

            e.Handled = True

        ElseIf e.ColumnIndex = colCommentInputButton.Index Then
            ' On UNKNOWN rows the button is hidden by painting only the background, which matches
            ' CellContentClick ignoring those rows.
            If m_dataTableWithFilter(e.RowIndex).ImageType <> ImageFile.ImageTypeValue.UNKNOWN Then
                e.Graphics.DrawString("...", colCommentInputButton.DefaultCellStyle.Font, Brushes.Black, e.CellBounds.Left + 3, e.CellBounds.Top + 2)
            Else
                e.CellStyle.BackColor = SystemColors.Control
                If (e.PaintParts And DataGridViewPaintParts.SelectionBackground) = DataGridViewPaintParts.SelectionBackground _
                AndAlso (e.State And DataGridViewElementStates.Selected) = DataGridViewElementStates.Selected Then
                    e.PaintBackground(e.CellBounds, True)
                Else
                    e.PaintBackground(e.CellBounds, False)
                End If
            End If

            e.Handled = True

        ElseIf e.ColumnIndex = colDefectMarking.Index Then
            ' Only NG and PEND rows can carry a defect marking. They show Done when
            ' DefectMarkingFigureData holds more than one element, and NotYet otherwise, including
            ' when it is Nothing.
            If (m_dataTableWithFilter(e.RowIndex).ImageType = ImageFile.ImageTypeValue.NG) _
            OrElse (m_dataTableWithFilter(e.RowIndex).ImageType = ImageFile.ImageTypeValue.PEND) Then
                e.CellStyle.BackColor = Color.White

                Dim TextValue As String = ""
                If m_dataTableWithFilter(e.RowIndex).DefectMarkingFigureData IsNot Nothing AndAlso m_dataTableWithFilter(e.RowIndex).DefectMarkingFigureData.Length > 1 Then
                    e.Graphics.DrawImage(My.Resources.DefectMariking_32, e.CellBounds.Left + 2, e.CellBounds.Top + 2, 16, 16)
                    TextValue = Common.GetText("Done")
                Else
                    e.Graphics.DrawImage(My.Resources.DefectMarikingNotYet_32, e.CellBounds.Left + 2, e.CellBounds.Top + 2, 16, 16)
                    TextValue = Common.GetText("NotYet")
                End If

                If (e.PaintParts And DataGridViewPaintParts.SelectionBackground) = DataGridViewPaintParts.SelectionBackground _
                AndAlso (e.State And DataGridViewElementStates.Selected) = DataGridViewElementStates.Selected Then
                    e.Graphics.DrawString(TextValue, colDefectMarking.DefaultCellStyle.Font, Brushes.White, e.CellBounds.Left + 22, e.CellBounds.Top + 2)
                Else
                    e.Graphics.DrawString(TextValue, colDefectMarking.DefaultCellStyle.Font, Brushes.Black, e.CellBounds.Left + 22, e.CellBounds.Top + 2)
                End If
            Else
                e.CellStyle.BackColor = SystemColors.Control
                If (e.PaintParts And DataGridViewPaintParts.SelectionBackground) = DataGridViewPaintParts.SelectionBackground _
                AndAlso (e.State And DataGridViewElementStates.Selected) = DataGridViewElementStates.Selected Then
                    e.PaintBackground(e.CellBounds, True)
                    e.Graphics.DrawString(Common.GetText("CanNotSet"), colDefectMarking.DefaultCellStyle.Font, Brushes.White, e.CellBounds.Left + 2, e.CellBounds.Top + 2)
                Else
                    e.PaintBackground(e.CellBounds, False)
                    e.Graphics.DrawString(Common.GetText("CanNotSet"), colDefectMarking.DefaultCellStyle.Font, Brushes.Black, e.CellBounds.Left + 2, e.CellBounds.Top + 2)
                End If
            End If

            e.Handled = True

        ElseIf e.ColumnIndex = colDefectMarkingInputButton.Index Then
            ' As with the comment button, the "..." appears only where CellContentClick acts, here
            ' on NG and PEND rows.
            If m_dataTableWithFilter(e.RowIndex).ImageType = ImageFile.ImageTypeValue.NG _
            OrElse m_dataTableWithFilter(e.RowIndex).ImageType = ImageFile.ImageTypeValue.PEND Then
                e.Graphics.DrawString("...", colDefectMarkingInputButton.DefaultCellStyle.Font, Brushes.Black, e.CellBounds.Left + 3, e.CellBounds.Top + 2)
            Else
                e.CellStyle.BackColor = SystemColors.Control
                If (e.PaintParts And DataGridViewPaintParts.SelectionBackground) = DataGridViewPaintParts.SelectionBackground _
                AndAlso (e.State And DataGridViewElementStates.Selected) = DataGridViewElementStates.Selected Then
                    e.PaintBackground(e.CellBounds, True)
                Else
                    e.PaintBackground(e.CellBounds, False)
                End If
            End If

            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Applies checkbox and comment changes from the grid to the model. Learning is toggled from
    ''' the model's own value, not from the cell's value. Turning it on asks
    ''' LearningEnableComfirming first; turning it off does not.
    ''' </summary>
    Private Sub ImageFileGridView_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Me.CellValueChanged
        Dim SndrColumnIndex As Integer = e.ColumnIndex
        Dim SndrRowIndex As Integer = e.RowIndex

        If Not IsColumnUsed(e.ColumnIndex) Then
            Return
        End If

        Dim sndr As DataGridView = sender
        If e.ColumnIndex < 0 Or Not (sndr.Columns.Count > e.ColumnIndex) Then
            Return
        End If
        If e.RowIndex < 0 Or Not (m_dataTableWithFilter.Count > e.RowIndex) Then
            Return
        End If

        ' 学習ON/OFFのクリック
        If SndrColumnIndex = colLearningEnable.Index Then
            If Not m_dataTableWithFilter(e.RowIndex).LearningEnable = True Then
                Dim cancelWindow As New System.ComponentModel.CancelEventArgs
                RaiseEvent LearningEnableComfirming(Me, cancelWindow)
                If cancelWindow.Cancel Then
                    ' On cancel the handler is detached while EndEdit runs, so ending the edit
                    ' cannot re-enter this method, and is then attached again; the model value
                    ' stays False.
                    RemoveHandler Me.CellValueChanged, AddressOf ImageFileGridView_CellValueChanged
                    Me.EndEdit()
                    AddHandler Me.CellValueChanged, AddressOf ImageFileGridView_CellValueChanged
                Else
                    m_dataTableWithFilter(e.RowIndex).LearningEnable = True
                End If
            Else
                m_dataTableWithFilter(e.RowIndex).LearningEnable = False
            End If
            OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画

        ElseIf SndrColumnIndex = colComment.Index Then

            Dim sndrRow As DataGridViewRow
            For Each sndrRow In Me.SelectedRows
                If Not m_dataTableWithFilter(sndrRow.Index).ImageType = ImageFile.ImageTypeValue.UNKNOWN Then
                    ' Each selected row that is not UNKNOWN gets the edited cell's Value as text,
                    ' so all of them end up with the same comment.
                    m_dataTableWithFilter(sndrRow.Index).Comment = sndr.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()
                End If
            Next
            OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画

        ElseIf SndrColumnIndex = colAnnotationEnable.Index Then

            ' Annotation is flipped from the model value, with no confirmation, and
            ' AnnotationEnableChanged is raised after the redraw.
            m_dataTableWithFilter(e.RowIndex).AnnotationEnable = Not m_dataTableWithFilter(e.RowIndex).AnnotationEnable
            OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画
            RaiseEvent AnnotationEnableChanged(Me, New EventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Supplies cell values for row i from m_dataTableWithFilter(i). Columns not handled here get
    ''' no value; their content comes from CellPainting.
    ''' </summary>
    Private Sub ImageFileGridView_CellValueNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValueEventArgs) Handles Me.CellValueNeeded
        IsColumnUsed(e.ColumnIndex)

        Dim sndr As DataGridView = sender
        If e.ColumnIndex < 0 Or Not (sndr.Columns.Count > e.ColumnIndex) Then
            Return
        End If
        If e.RowIndex < 0 Or Not (m_dataTableWithFilter.Count > e.RowIndex) Then
            Return
        End If

        Select Case e.ColumnIndex
            Case colLearningEnable.Index
                ' Checkbox columns receive Boolean values straight from the model.
                e.Value = m_dataTableWithFilter(e.RowIndex).LearningEnable

            Case colComment.Index
                ' UNKNOWN rows get no comment value; CellPainting draws CanNotSet there instead.
                If Not m_dataTableWithFilter(e.RowIndex).ImageType = ImageFile.ImageTypeValue.UNKNOWN Then
                    e.Value = m_dataTableWithFilter(e.RowIndex).MultiLanguageComment
                End If

            Case colJudgement.Index
                ' Judge values are shown as translated text; a value outside the four leaves the
                ' cell empty.
                If m_dataTableWithFilter(e.RowIndex).Judge = ImageFile.JudgeTypeValue.JUDGE_NG_MISS Then
                    e.Value = Common.GetText("JudgeMiss")
                ElseIf m_dataTableWithFilter(e.RowIndex).Judge = ImageFile.JudgeTypeValue.JUDGE_NG_ERROR Then
                    e.Value = Common.GetText("JudgeError")
                ElseIf m_dataTableWithFilter(e.RowIndex).Judge = ImageFile.JudgeTypeValue.JUDGE_NG_OVER Then
                    e.Value = Common.GetText("JudgeOver")
                ElseIf m_dataTableWithFilter(e.RowIndex).Judge = ImageFile.JudgeTypeValue.JUDGE_OK Then
                    e.Value = Common.GetText("JudgeCorrect")
                End If

            Case colScore.Index
                ' A negative score is shown as an empty string. Example: 0.85 is shown as 0.85,
                ' and -1 is shown blank.
                If m_dataTableWithFilter(e.RowIndex).Score >= 0 Then
                    e.Value = m_dataTableWithFilter(e.RowIndex).Score
                Else
                    e.Value = ""
                End If

            Case colAnnotationEnable.Index
                e.Value = m_dataTableWithFilter(e.RowIndex).AnnotationEnable

            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' Replaces the grid's automatic fitting for two columns and sets Handled, so the default
    ''' fitting does not run. For the file-name column, the width becomes the largest of the header
    ''' text and every filtered full name, each plus 10 pixels, with a further 20 pixels for
    ''' link-error rows.
    ''' </summary>
    Private Sub ImageFileGridView_ColumnDividerDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnDividerDoubleClickEventArgs) Handles Me.ColumnDividerDoubleClick
        If e.ColumnIndex = colFileName.Index Then
            ' ファイル名ブロック
            Dim ColumnWidth As Integer
            ColumnWidth = TextRenderer.MeasureText(colFileName.HeaderText, Me.ColumnHeadersDefaultCellStyle.Font, Size.Empty, TextFormatFlags.NoPrefix).Width + 10

            ' すべての行を調べてもっとも長い値を調べる
            For Each item1 As ImageFile In m_dataTableWithFilter
                ' リンクエラーのエラーアイコン幅20を加える
                Dim iconMargin As Integer = 0
                If item1.LinkError = True Then
                    iconMargin = 20
                End If
                ' The test leaves out the 10-pixel pad, but the stored width includes it. Example:
                ' after the header gives 70, a name measuring 120 sets 130, and a later 115 is not
                ' above 130, so 130 stays.
                If ColumnWidth < TextRenderer.MeasureText(item1.FullFileName, colFileName.DefaultCellStyle.Font, Size.Empty, TextFormatFlags.NoPrefix).Width + iconMargin Then
                    ColumnWidth = TextRenderer.MeasureText(item1.FullFileName, colFileName.DefaultCellStyle.Font, Size.Empty, TextFormatFlags.NoPrefix).Width + 10 + iconMargin
                End If
            Next
            ' Assigning Width directly replaces any width the user dragged.
            colFileName.Width = ColumnWidth

            e.Handled = True
        ElseIf e.ColumnIndex = colComment.Index Then
            ' コメントブロック
            Dim ColWidth As Integer
            Dim MaxWidth As Integer
            Dim ChgModeString As String
            ' For the comment column, the file-name column is sized to the combined width of both
            ' columns minus the widest comment or CanNotSet text, but never below its
            ' MinimumWidth. Example: widths 300 and 200 with a widest comment measuring 150
            ' (stored as 160 with its pad) make the file-name column 340.
            ColWidth = colFileName.Width + colComment.Width
            MaxWidth = TextRenderer.MeasureText(colComment.HeaderText, Me.ColumnHeadersDefaultCellStyle.Font, Size.Empty, TextFormatFlags.NoPrefix).Width + 10

            ' 未分類用テキスト
            ChgModeString = Common.GetText("CanNotSet")

            ' すべての行を調べてもっとも長い値を調べる
            For Each item1 As ImageFile In m_dataTableWithFilter

                If item1.ImageType = ImageFile.ImageTypeValue.UNKNOWN Then
                    ' 未分類の場合
                    If MaxWidth < TextRenderer.MeasureText(ChgModeString, colComment.DefaultCellStyle.Font, Size.Empty, TextFormatFlags.NoPrefix).Width Then
                        MaxWidth = TextRenderer.MeasureText(ChgModeString, colComment.DefaultCellStyle.Font, Size.Empty, TextFormatFlags.NoPrefix).Width
                    End If
                Else
                    ' 分類済の場合
                    If MaxWidth < TextRenderer.MeasureText(item1.Comment, colComment.DefaultCellStyle.Font, Size.Empty, TextFormatFlags.NoPrefix).Width Then
                        MaxWidth = TextRenderer.MeasureText(item1.Comment, colComment.DefaultCellStyle.Font, Size.Empty, TextFormatFlags.NoPrefix).Width + 10
                    End If
                End If
            Next

            colFileName.Width = Math.Max(ColWidth - MaxWidth, colFileName.MinimumWidth)

            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Clicking the same header flips between Ascending and Descending. Clicking another header
    ''' first resets the direction to None, so the flip lands on Ascending. Clicks on the three
    ''' button columns are ignored.
    ''' </summary>
    Private Sub ImageFileGridView_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Me.ColumnHeaderMouseClick
        Dim sndrColIndex As Integer = e.ColumnIndex

        If sndrColIndex = colImageTypeInputButton.Index Then
            Exit Sub
        End If

        If sndrColIndex = colCommentInputButton.Index Then
            Exit Sub
        End If

        If sndrColIndex = colDefectMarkingInputButton.Index Then
            Exit Sub
        End If

        ' Clears the arrow on the previous sort column before its index is overwritten, so only
        ' one header shows an arrow.
        If m_listSortColumnIndex <> -1 Then
            MyBase.Columns(m_listSortColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.None
        End If
        If Not (m_listSortColumnIndex = sndrColIndex) Then
            m_listSortDirection = SortOrder.None
        End If
        m_listSortColumnIndex = e.ColumnIndex

        If m_listSortDirection = SortOrder.Ascending Then
            m_listSortDirection = SortOrder.Descending
        Else
            m_listSortDirection = SortOrder.Ascending
        End If

        ' Only sort and view run; the filter is not reapplied, so the current filtered set is
        ' reordered in place.
        OnUpdate(UpdateType.DataTableSort Or UpdateType.DataView)    ' 全面再描画

    End Sub

    ''' <summary>
    ''' Commits checkbox edits as soon as they become dirty, so CellValueChanged fires on the click
    ''' itself rather than when the cell is left.
    ''' </summary>
    Private Sub ImageFileGridView_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.CurrentCellDirtyStateChanged
        Dim sndr As DataGridView = sender

        Dim currentCellAddress As Point = sndr.CurrentCellAddress

        ' ユーザー編集 - チェックボックス状態
        If currentCellAddress.X = colLearningEnable.Index _
        Or sndr.CurrentCellAddress.X = colAnnotationEnable.Index Then
            If sndr.IsCurrentCellDirty Then
                ' 変更を確定する
                MyBase.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Captures the text-box editor and loads it with the raw Comment of the current row, not the
    ''' MultiLanguageComment the cell displays. It also records whether one row or several were
    ''' selected, so CellEndEdit knows where to write.
    ''' </summary>
    Private Sub ImageFileGridView_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Me.EditingControlShowing
        Dim sndr As DataGridView = sender

        ' TextBox 編集開始中なら
        If TypeOf e.Control Is DataGridViewTextBoxEditingControl Then
            tb = CType(e.Control, TextBox)
            tb.Text = m_dataTableWithFilter(MyBase.CurrentCell.RowIndex).Comment
            ' More than one selected row switches CellEndEdit to writing every selected row that
            ' is not UNKNOWN.
            If sndr.SelectedRows.Count > 1 Then
                m_editRowIndex = -1
            Else
                m_editRowIndex = MyBase.CurrentCell.RowIndex
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keys act on every selected row, with the target state taken from SelectedRows(0). Right and
    ''' Left step the image type around the cycle OK, NG, PEND, UNKNOWN, forward and backward. F2
    ''' starts editing the comment cell. Space toggles learning, or annotation when the learning
    ''' column is not used.
    ''' </summary>
    Private Sub ImageFileGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim sndr As DataGridView = sender

        ' 何も選択されていなければどんな方向キー操作でも無効
        If sndr.SelectedRows.Count = 0 Then
            ' With no selected row every key is ignored, not only the arrow keys, because the
            ' cases below read SelectedRows(0).
            Return
        End If

        Select Case e.KeyCode
            Case Keys.Right
                ' 「分類」列が使用されていれば
                If Not IsColumnUsed(colImageType.Index) Then
                    Return
                End If

                ' NULL remains only if the first row's type is none of the four; every selected
                ' row is then set to NULL without confirmation.
                Dim imageType As ImageFile.ImageTypeValue = ImageFile.ImageTypeValue.NULL

                ' 現在の選択行の画像ファイル種別によって遷移スイッチを取る
                If m_dataTableWithFilter(sndr.SelectedRows(0).Index).ImageType = ImageFile.ImageTypeValue.OK Then
                    imageType = ImageFile.ImageTypeValue.NG
                ElseIf m_dataTableWithFilter(sndr.SelectedRows(0).Index).ImageType = ImageFile.ImageTypeValue.NG Then
                    imageType = ImageFile.ImageTypeValue.PEND
                ElseIf m_dataTableWithFilter(sndr.SelectedRows(0).Index).ImageType = ImageFile.ImageTypeValue.PEND Then
                    imageType = ImageFile.ImageTypeValue.UNKNOWN
                ElseIf m_dataTableWithFilter(sndr.SelectedRows(0).Index).ImageType = ImageFile.ImageTypeValue.UNKNOWN Then
                    imageType = ImageFile.ImageTypeValue.OK
                End If

                ' 分類は必ず数珠繋ぎであり逆順に処理し、ユーザーのキャンセル操作があればそこで中断
                If imageType = ImageFile.ImageTypeValue.OK _
                Or imageType = ImageFile.ImageTypeValue.NG Then
                    ' Moving to OK or NG asks ImageTypeComfirming for each row that is currently
                    ' PEND or UNKNOWN. Rows are walked from the last selected index to the first,
                    ' and a cancel ends the walk. Example: with selected rows ordered PEND, OK,
                    ' UNKNOWN and target NG, the UNKNOWN row prompts first. If that is accepted,
                    ' the OK row changes without a prompt, and cancelling the PEND row's prompt
                    ' leaves that row PEND.
                    Dim i2 As Integer = sndr.SelectedRows.Count - 1
                    While i2 >= 0
                        If m_dataTableWithFilter(sndr.SelectedRows(i2).Index).ImageType = ImageFile.ImageTypeValue.PEND _
                        Or m_dataTableWithFilter(sndr.SelectedRows(i2).Index).ImageType = ImageFile.ImageTypeValue.UNKNOWN Then

                            ' ユーザーの確認行為が必要なことを通知する
                            Dim cancelEventArgs As New System.ComponentModel.CancelEventArgs
                            RaiseEvent ImageTypeComfirming(Me, cancelEventArgs)

                            ' キャンセルがあった場合は次に処理をすべき行はないため
                            If cancelEventArgs.Cancel Then
                                Exit While
                            Else
                                m_dataTableWithFilter(sndr.SelectedRows(i2).Index).ImageType = imageType
                            End If
                        Else
                            m_dataTableWithFilter(sndr.SelectedRows(i2).Index).ImageType = imageType
                        End If
                        i2 = i2 - 1
                    End While
                Else
                    ' Moving to PEND or UNKNOWN changes every selected row without confirmation.
                    Dim i2 As Integer = sndr.SelectedRows.Count - 1
                    While i2 >= 0
                        m_dataTableWithFilter(sndr.SelectedRows(i2).Index).ImageType = imageType
                        i2 = i2 - 1
                    End While
                End If

                ' イベントの発火
                RaiseEvent ImageTypeChanged(Me, New EventArgs)

                OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画


            ' Mirror of the Right case with the cycle reversed: OK goes to UNKNOWN, NG to OK, PEND
            ' to NG and UNKNOWN to PEND.
            Case Keys.Left
                ' 「分類」列が使用されていれば
                If Not IsColumnUsed(colImageType.Index) Then
                    Return
                End If

                Dim imageType As ImageFile.ImageTypeValue = ImageFile.ImageTypeValue.NULL

                ' 現在の選択行の画像ファイル種別によって遷移スイッチを取る
                If m_dataTableWithFilter(sndr.SelectedRows(0).Index).ImageType = ImageFile.ImageTypeValue.OK Then
                    imageType = ImageFile.ImageTypeValue.UNKNOWN
                ElseIf m_dataTableWithFilter(sndr.SelectedRows(0).Index).ImageType = ImageFile.ImageTypeValue.NG Then
                    imageType = ImageFile.ImageTypeValue.OK
                ElseIf m_dataTableWithFilter(sndr.SelectedRows(0).Index).ImageType = ImageFile.ImageTypeValue.PEND Then
                    imageType = ImageFile.ImageTypeValue.NG
                ElseIf m_dataTableWithFilter(sndr.SelectedRows(0).Index).ImageType = ImageFile.ImageTypeValue.UNKNOWN Then
                    imageType = ImageFile.ImageTypeValue.PEND
                End If

                ' 分類は必ず数珠繋ぎであり逆順に処理し、ユーザーのキャンセル操作があればそこで中断
                If imageType = ImageFile.ImageTypeValue.OK _
                Or imageType = ImageFile.ImageTypeValue.NG Then
                    Dim i2 As Integer = sndr.SelectedRows.Count - 1
                    While i2 >= 0
                        If m_dataTableWithFilter(sndr.SelectedRows(i2).Index).ImageType = ImageFile.ImageTypeValue.PEND _
                        Or m_dataTableWithFilter(sndr.SelectedRows(i2).Index).ImageType = ImageFile.ImageTypeValue.UNKNOWN Then

                            ' ユーザーの確認行為が必要なことを通知する
                            Dim cancelEventArgs As New System.ComponentModel.CancelEventArgs
                            RaiseEvent ImageTypeComfirming(Me, cancelEventArgs)

                            ' キャンセルがあった場合は次に処理をすべき行はないため
                            If cancelEventArgs.Cancel Then
                                Exit While
                            Else
                                m_dataTableWithFilter(sndr.SelectedRows(i2).Index).ImageType = imageType
                            End If
                        Else
                            m_dataTableWithFilter(sndr.SelectedRows(i2).Index).ImageType = imageType
                        End If
                        i2 = i2 - 1
                    End While
                Else
                    Dim i2 As Integer = sndr.SelectedRows.Count - 1
                    While i2 >= 0
                        m_dataTableWithFilter(sndr.SelectedRows(i2).Index).ImageType = imageType
                        i2 = i2 - 1
                    End While
                End If

                ' イベントの発火
                RaiseEvent ImageTypeChanged(Me, New EventArgs)

                OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画


            Case Keys.F2
                ' 「コメント」列が使用されていれば
                If Not IsColumnUsed(colComment.Index) Then
                    Return
                End If
                ' Moves the current cell to the comment column of the current row and opens the
                ' editor, unless that row is UNKNOWN.
                If Not m_dataTableWithFilter(MyBase.CurrentCell.RowIndex).ImageType = ImageFile.ImageTypeValue.UNKNOWN Then
                    MyBase.CurrentCell = MyBase.Rows(MyBase.CurrentCell.RowIndex).Cells(colComment.Index)
                    MyBase.BeginEdit(True)
                End If

            Case Keys.Space
                ' 「学習」列が使用されていれば
                If IsColumnUsed(colLearningEnable.Index) Then
                    ' Whether to turn learning on or off comes from the first selected row and is
                    ' applied to all of them. Turning it on prompts once per selected row,
                    ' including rows already on, and a cancel stops the remaining rows.
                    Dim swON As Boolean = Not m_dataTableWithFilter(sndr.SelectedRows(0).Index).LearningEnable

                    If swON = True Then
                        Dim i As Integer = sndr.SelectedRows.Count - 1
                        While i >= 0
                            Dim cancelWindow As New System.ComponentModel.CancelEventArgs
                            RaiseEvent LearningEnableComfirming(Me, cancelWindow)
                            ' キャンセルがあった場合は次に処理をすべき行はないため
                            If cancelWindow.Cancel Then
                                Exit While
                            Else
                                m_dataTableWithFilter(sndr.SelectedRows(i).Index).LearningEnable = True
                            End If
                            i = i - 1
                        End While
                    Else
                        Dim i As Integer = sndr.SelectedRows.Count - 1
                        While i >= 0
                            m_dataTableWithFilter(sndr.SelectedRows(i).Index).LearningEnable = False
                            i = i - 1
                        End While
                    End If
                    OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画

                ElseIf IsColumnUsed(colAnnotationEnable.Index) Then
                    ' Annotation has no confirmation; all selected rows receive the inverse of the
                    ' first row's value.
                    Dim swON As Boolean = Not m_dataTableWithFilter(sndr.SelectedRows(0).Index).AnnotationEnable

                    Dim i As Integer = sndr.SelectedRows.Count - 1
                    While i >= 0
                        m_dataTableWithFilter(sndr.SelectedRows(i).Index).AnnotationEnable = swON
                        i = i - 1
                    End While
                    OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画

                End If
        End Select


    End Sub

    ''' <summary>
    ''' Enables learning on the selected rows, walking from the last index to the first. Rows
    ''' already enabled are skipped, so they do not prompt, and a cancelled prompt stops the
    ''' remaining rows. EndEdit closes any open checkbox edit before the redraw.
    ''' </summary>
    Private Sub cmsLearningEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsLearningEnable.Click
        Dim rowIndex As Integer
        ' The walk runs from the last index to 0, the same order as the keyboard handlers, so a
        ' cancel leaves the same rows unchanged in both.
        For rowIndex = Me.SelectedRows.Count - 1 To 0 Step -1
            Dim ImageFileItem As ImageFile
            ImageFileItem = m_dataTableWithFilter.Item(Me.SelectedRows.Item(rowIndex).Index)
            If ImageFileItem.LearningEnable = True Then
                Continue For
            End If

            Dim cancelWindow As New System.ComponentModel.CancelEventArgs
            RaiseEvent LearningEnableComfirming(Me, cancelWindow)
            If cancelWindow.Cancel Then
                Exit For
            End If

            ImageFileItem.LearningEnable = True

        Next

        MyBase.EndEdit()
        OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画
    End Sub

    ''' <summary>
    ''' Disables learning on every selected row without confirmation.
    ''' </summary>
    Private Sub cmsLearningDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsLearningDisable.Click
        Dim rowIndex As Integer
        For rowIndex = Me.SelectedRows.Count - 1 To 0 Step -1
            Dim ImageFileItem As ImageFile
            ImageFileItem = m_dataTableWithFilter.Item(Me.SelectedRows.Item(rowIndex).Index)

            ImageFileItem.LearningEnable = False
        Next

        MyBase.EndEdit()
        OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画
    End Sub
    ''' <summary>
    ''' Handles both OK menu items. Each selected row is set to OK, walking from the last to the
    ''' first. Rows that are currently PEND or UNKNOWN prompt first, and a cancel leaves that row
    ''' and all rows not yet reached unchanged. ImageTypeChanged is raised even after a cancel.
    ''' </summary>
    Private Sub cmsImageTypeOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsImageTypeOK.Click, cmsImageTypeOK2.Click
        Dim rowIndex As Integer
        For rowIndex = Me.SelectedRows.Count - 1 To 0 Step -1

            If m_dataTableWithFilter.Item(Me.SelectedRows(rowIndex).Index).ImageType = ImageFile.ImageTypeValue.PEND _
            OrElse m_dataTableWithFilter.Item(Me.SelectedRows(rowIndex).Index).ImageType = ImageFile.ImageTypeValue.UNKNOWN Then

                Dim cancelWindow As New System.ComponentModel.CancelEventArgs
                RaiseEvent ImageTypeComfirming(Me, cancelWindow)
                If cancelWindow.Cancel Then
                    Exit For
                End If
                m_dataTableWithFilter.Item(Me.SelectedRows(rowIndex).Index).ImageType = ImageFile.ImageTypeValue.OK
            Else
                m_dataTableWithFilter.Item(Me.SelectedRows(rowIndex).Index).ImageType = ImageFile.ImageTypeValue.OK
            End If

        Next

        ' イベントの発火
        RaiseEvent ImageTypeChanged(Me, New EventArgs)

        OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画
    End Sub

    ''' <summary>
    ''' Same as the OK handler with NG as the target, including the prompt for PEND and UNKNOWN
    ''' rows.
    ''' </summary>
    Private Sub cmsImageTypeNG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsImageTypeNG.Click, cmsImageTypeNG2.Click
        Dim rowIndex As Integer
        For rowIndex = Me.SelectedRows.Count - 1 To 0 Step -1
            If m_dataTableWithFilter.Item(Me.SelectedRows(rowIndex).Index).ImageType = ImageFile.ImageTypeValue.PEND _
            OrElse m_dataTableWithFilter.Item(Me.SelectedRows(rowIndex).Index).ImageType = ImageFile.ImageTypeValue.UNKNOWN Then

                Dim cancelWindow As New System.ComponentModel.CancelEventArgs
                RaiseEvent ImageTypeComfirming(Me, cancelWindow)
                If cancelWindow.Cancel Then
                    Exit For
                End If
                m_dataTableWithFilter.Item(Me.SelectedRows(rowIndex).Index).ImageType = ImageFile.ImageTypeValue.NG
            Else
                m_dataTableWithFilter.Item(Me.SelectedRows(rowIndex).Index).ImageType = ImageFile.ImageTypeValue.NG
            End If

        Next

        ' イベントの発火
        RaiseEvent ImageTypeChanged(Me, New EventArgs)

        OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画
    End Sub

    ''' <summary>
    ''' Setting PEND never prompts; every selected row changes.
    ''' </summary>
    Private Sub cmsImageTypePend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsImageTypePend.Click, cmsImageTypePend2.Click
        Dim rowIndex As Integer
        For rowIndex = Me.SelectedRows.Count - 1 To 0 Step -1
            m_dataTableWithFilter.Item(Me.SelectedRows(rowIndex).Index).ImageType = ImageFile.ImageTypeValue.PEND
        Next

        ' イベントの発火
        RaiseEvent ImageTypeChanged(Me, New EventArgs)

        OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画
    End Sub

    ''' <summary>
    ''' Setting UNKNOWN never prompts. Afterwards the row's comment shows CanNotSet and cannot be
    ''' edited, though its stored Comment is not changed here.
    ''' </summary>
    Private Sub cmsImageTypeUnknown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsImageTypeUnknown.Click, cmsImageTypeUnknown2.Click
        Dim rowIndex As Integer
        For rowIndex = Me.SelectedRows.Count - 1 To 0 Step -1
            m_dataTableWithFilter.Item(Me.SelectedRows(rowIndex).Index).ImageType = ImageFile.ImageTypeValue.UNKNOWN
        Next

        ' イベントの発火
        RaiseEvent ImageTypeChanged(Me, New EventArgs)

        OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画
    End Sub

    ''' <summary>
    ''' Starts the dialog from the first selected row's Comment and, on OK, writes the text to every
    ''' selected row. CellContextMenuStripNeeded disables this item when the right-clicked row is
    ''' UNKNOWN.
    ''' </summary>
    Private Sub cmsComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsComment.Click
        ' ウィンドウ生成
        Dim scTitle As String = Common.GetText("Comment")
        Dim scLabel As String = Common.GetText("SettingDialogLabelComment")
        Dim scUnit As String = ""
        Using scDialog As CommentSetDialog = New CommentSetDialog(scTitle, scLabel, scUnit, m_dataTableWithFilter.Item(Me.SelectedRows.Item(0).Index).Comment)
            scDialog.MaxLength = 1000
            If Not m_commentFixedPhrase Is Nothing Then
                scDialog.SetFixedPhrase(m_commentFixedPhrase)
            End If
            ' ダイアログが「OK」なら
            If scDialog.ShowDialog(Me.FindForm) = Windows.Forms.DialogResult.OK Then

                ' 選択行すべて更新
                Dim row As DataGridViewRow
                For Each row In Me.SelectedRows
                    m_dataTableWithFilter.Item(row.Index).Comment = scDialog.TextString
                Next

                OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画
            End If

        End Using

    End Sub

    ''' <summary>
    ''' Turns annotation on for each selected row without confirmation and without raising
    ''' AnnotationEnableChanged, which a checkbox click does raise.
    ''' </summary>
    Private Sub cmsAnnotationEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsAnnotationEnable.Click
        Dim rowIndex As Integer
        For rowIndex = Me.SelectedRows.Count - 1 To 0 Step -1
            Dim ImageFileItem As ImageFile
            ImageFileItem = m_dataTableWithFilter.Item(Me.SelectedRows.Item(rowIndex).Index)

            ImageFileItem.AnnotationEnable = True
        Next

        MyBase.EndEdit()
        OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画
    End Sub

    ''' <summary>
    ''' Turns annotation off for each selected row, with the same EndEdit and redraw as the enable
    ''' item.
    ''' </summary>
    Private Sub cmsAnnotationDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsAnnotationDisable.Click
        Dim rowIndex As Integer
        For rowIndex = Me.SelectedRows.Count - 1 To 0 Step -1
            Dim ImageFileItem As ImageFile
            ImageFileItem = m_dataTableWithFilter.Item(Me.SelectedRows.Item(rowIndex).Index)

            ImageFileItem.AnnotationEnable = False
        Next

        MyBase.EndEdit()
        OnUpdate(UpdateType.DataView)    ' 不要データ以外再描画
    End Sub

#End Region

End Class
