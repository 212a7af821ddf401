' Shows a unit's learning parameters in an editable grid and lets the user accept or cancel. The
' constructor saves two model values, builds the grid's parameter table from the unit's parameter
' definitions and its UI description, sets the button texts and binds the table. After that,
' entering a cell shows that row's description in the text box. Cancel writes the two saved values
' back to the model before closing, while OK closes without touching the model.
Imports ProcItemDialog
Imports VariableManager
Imports TDM_Editor

Public Class ParameterSetDialog
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' ダイアログを表す表示される
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum ParameterType
        Learning = 0
        Measurement = 1
    End Enum

#Region "プライベートメンバー"

    Private m_model As LearningPageModel = Nothing

    Private m_dataTable As ParamDataTable = Nothing
    Private m_selectedRow As ParamDataRow = Nothing

    ''' <summary>
    ''' Model value captured at construction and written back by the Cancel handler; the OK handler
    ''' leaves the model as it is.
    ''' </summary>
    Private m_backupImageReductionEnabled As Integer = 0

    ''' <summary>
    ''' Saved and restored together with the image reduction flag, in the same two places.
    ''' </summary>
    Private m_backupAugmentationSize As Integer = 0

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal model As LearningPageModel, ByVal type As ParameterType)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        m_model = model

        ' Taken before the grid is bound, so these are the values the model held when the dialog
        ' opened.
        m_backupImageReductionEnabled = m_model.ImageReductionEnabled
        m_backupAugmentationSize = m_model.AugmentationSize


        dgvLearningParameter.CollapseVisible = False   ' 展開ボタン無しにする。

        Dim param_def As ParamDefinitionCollection = ParamDefinition.GetUnitParamDefinitions(model.UnitNo)
        Dim proc_item_info As XmlNodeInfo = ProcItemUiFactory.CreateProcItemUiInfo(model.UnitNo)

        ' The table rows come from the "learningParameter" node under "tab1" of the unit's UI
        ' description, paired with the unit's parameter definitions; both lookups use the same
        ' unit number.
        m_dataTable = ParamDataTable.CreateParamDataTable(model.UnitNo, _
                        proc_item_info.Child("tab1").Child("learningParameter"), _
                        param_def, "inputAssignment")

        SetMessageText()

        InitControl()
    End Sub

#End Region

#Region "プライベートメソッド"

    ''' <summary>
    ''' コントロールを初期化する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()
        dgvLearningParameter.DataTable = m_dataTable
    End Sub

    'Added Start 2012/05/08
    ''' <summary>
    ''' メッセージテキストの設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetMessageText()

        btnOk.Text = Common.GetText("OK")
        btnCancel.Text = Common.GetText("Cancel")

    End Sub
    'Added End 2012/05/08

    ''' <summary>
    ''' 更新時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub OnUpdate()
        ' A null row clears the description rather than leaving the previous row's text on screen.
        If m_selectedRow IsNot Nothing Then
            txtDescription.Text = m_selectedRow.Description
        Else
            txtDescription.Text = ""
        End If
    End Sub
#End Region

#Region "イベントハンドラ"

    ''' <summary>
    ''' セル選択時のイベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="row"></param>
    ''' <remarks></remarks>
    Private Sub dgvLearningParameter_CellEnter(ByVal sender As Object, ByVal row As ParamDataRow) Handles dgvLearningParameter.CellEnter
        ' 選択セルの行のプロパティ説明を表示する
        m_selectedRow = row
        OnUpdate()
    End Sub

    Private Sub dgvLearningParameter_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvLearningParameter.Resize
        ' Splits the grid width 5:4 between the name and value columns, taking 30 pixels off the
        ' value column; e.g. a width of 900 gives 500 and 370.
        dgvLearningParameter.NameColumnWidth = CInt(dgvLearningParameter.Width * 5 / 9)
        dgvLearningParameter.ValueColumnWidth = CInt(dgvLearningParameter.Width * 4 / 9) - 30
    End Sub

    ''' <summary>
    ''' OKボタンクリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' キャンセルボタンクリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Undoes changes to just these two model values; no other model change made while the
        ' dialog was open is reverted here.
        m_model.ImageReductionEnabled = m_backupImageReductionEnabled
        m_model.AugmentationSize = m_backupAugmentationSize
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region
End Class
