''' <summary>
''' Edits one judge entry of a parallel output through a dialog with sixteen bit rows, stacked
''' downward from bit 0. On load it fills the texts and the polarity list first, then wraps the
''' caller's OutputData value and title in a single JudgeDataManager that every bit row shares. OK
''' writes the manager's trimmed value, title and preview, plus the chosen polarity index, back into
''' the same OutputData object and returns DialogResult.OK. Cancel returns DialogResult.Cancel
''' without writing. OutputData must be set before the form is shown, because Load reads it only
''' once.
''' </summary>
Public Class OutputJudgeDataEditForm
#Region "プロパティ"
    ''' <summary>
    ''' 出力データオブジェクト
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks> </remarks>
    Public Property OutputData() As OutputParallelData
        Get
            Return m_clsOutputData
        End Get
        Set(ByVal Value As OutputParallelData)
            m_clsOutputData = Value
        End Set
    End Property
    ''' <summary>
    ''' Stays Nothing until the caller assigns it; OK updates this object in place rather than
    ''' returning a new one.
    ''' </summary>
    Private m_clsOutputData As OutputParallelData = Nothing

    ''' <summary>
    ''' データタイプとデータタイプメッセージMap (キー：データタイプ、値：データタイプメッセージ)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks> </remarks>
    Public Property DataTypeMessageMap() As Dictionary(Of Integer, String)
        Get
            Return m_dicDataTypeMessageMap
        End Get
        Set(ByVal value As Dictionary(Of Integer, String))
            m_dicDataTypeMessageMap = value
        End Set
    End Property
    Private m_dicDataTypeMessageMap As Dictionary(Of Integer, String) = Nothing

#End Region

#Region "メンバ変数"

    ''' <summary>
    ''' Filled from language resources by SetMessage during Load.
    ''' </summary>
    Private m_MsgBoxTitle As String = ""
    Private m_strErrorNoneSelectMsg As String = ""
    Private m_strErrorIncludingCommaMsg As String = ""
    ''' <summary>
    ''' Created in SetControlData and handed to all sixteen rows, so edits made in any row are what
    ''' OK reads back.
    ''' </summary>
    Private m_JudgeDataManager As JudgeDataManager
    Private BitDataItems() As BitDataItem

#End Region


#Region "デフォルトコンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナに必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加してください。
        With Me
            .SuspendLayout()

            ' The upper bound is 15, so the array holds bits 0 through 15.
            BitDataItems = New BitDataItem(15) {}
            For BitPos As Integer = 15 To 0 Step -1
                BitDataItems(BitPos) = New BitDataItem
                ' Rows are spaced 27 pixels apart below the header; for example, bit 3 sits at
                ' pnlHeader.Bottom + 81.
                BitDataItems(BitPos).Location = New Point(pnlHeader.Left, pnlHeader.Bottom + (BitPos * 27))
                BitDataItems(BitPos).BitPos = BitPos
                .Controls.Add(BitDataItems(BitPos))
            Next

            .ResumeLayout(False)
        End With
    End Sub
#End Region

#Region "フォームロード処理"
    ''' <summary>
    ''' フォームロードイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OutputJudgeDataEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 画面コントロール初期化
        InitControl()

        ' 画面コントロールへデータ設定
        SetControlData()
    End Sub
#End Region

#Region "ボタンクリック（OK）処理"
    ''' <summary>
    ''' ボタン（OK）クリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '（フォーカスをボタンへ移動）
        btnOK.Focus()

        '上位の画面にデータを返し画面をクローズ
        With m_clsOutputData
            ' Trailing whitespace is trimmed from value, title and preview before they are stored.
            .UpdateOutputData(OutputDataSupport2.OutputData.DataTypes.Judge _
                , m_JudgeDataManager.DataValue.TrimEnd() _
                , m_JudgeDataManager.Title.TrimEnd() _
                , m_JudgeDataManager.DataValuePreview.TrimEnd())
            ' Index 0 means ON at NG and index 1 means ON at OK, following the order in which
            ' SetMessage adds the items.
            .SetJudgeConfig(cmbJudgePolarity.SelectedIndex)
        End With
        ' Setting DialogResult lets a ShowDialog caller tell OK apart from Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
#End Region

#Region "ボタンクリック（キャンセル）処理"
    ''' <summary>
    ''' ボタン（キャンセル）クリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        '画面をクローズ
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "画面コントロール初期化"
    ''' <summary>
    ''' 画面コントロール初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()
        ' DropDownList blocks free text, so SelectedIndex always points to one of the two added
        ' items.
        cmbJudgePolarity.DropDownStyle = ComboBoxStyle.DropDownList

        Me.SetMessage()
    End Sub
#End Region

#Region "コントロールへのデータ設定"
    ''' <summary>
    ''' コントロールへのデータ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetControlData()
        ' Without OutputData, the controls keep their defaults and no manager is created.
        If m_clsOutputData Is Nothing = True Then
            Exit Sub
        End If

        With m_clsOutputData
            m_JudgeDataManager = New JudgeDataManager(.DataValue, .Title)

            ' With no judge config, the first polarity choice (ON at NG) is selected.
            If (.JudgeCfg Is Nothing = True) Then
                cmbJudgePolarity.SelectedIndex = 0
            Else
                ' PolarityReversal is used directly as the list index, so it has to be 0 or 1 to
                ' match the two items.
                cmbJudgePolarity.SelectedIndex = .JudgeCfg.PolarityReversal
            End If

            For BitPos As Integer = 15 To 0 Step -1
                ' Every row receives the same manager instance rather than a copy of the data.
                BitDataItems(BitPos).JudgeDataManager = m_JudgeDataManager
            Next
        End With
    End Sub
#End Region

#Region "言語リソースから各種メッセージテキストを取得"
    ''' <summary>
    ''' 言語リソースから各種メッセージテキストを取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetMessage()
        Dim errMsg As String = ""

        m_MsgBoxTitle = MessageManager.GetText("MsgboxTitle")
        m_strErrorNoneSelectMsg = MessageManager.GetText("ErrorNoneSelect")
        m_strErrorIncludingCommaMsg = MessageManager.GetText("ErrorIncludingComma")

        Text = MessageManager.GetText("OutputDataEditFormTitle")
        btnOK.Text = MessageManager.GetText("OK")
        btnCancel.Text = MessageManager.GetText("Cancel")
        lblPolarity.Text = MessageManager.GetText("OutputPolarity")

        ' The order of these two items fixes what each SelectedIndex value means when OK saves it.
        cmbJudgePolarity.Items.Add(MessageManager.GetText("ParallelPolarityOnAtNG"))
        cmbJudgePolarity.Items.Add(MessageManager.GetText("ParallelPolarityOnAtOK"))
        ' This default is replaced in SetControlData, which runs after SetMessage, once the items
        ' exist.
        cmbJudgePolarity.SelectedIndex = 0

        lblBitPos.Text = MessageManager.GetText("JudgeDataBit")
        lblDataValue.Text = MessageManager.GetText("JudgeDataDataValue")
        lblLimitLow.Text = MessageManager.GetText("JudgeDataLowerLimit")
        lblLimitUpp.Text = MessageManager.GetText("JudgeDataUpperLimit")
        lblComment.Text = MessageManager.GetText("JudgeDataTitle")

    End Sub
#End Region

End Class
