' Lets the user pick a data type and then opens the matching edit dialog for it. Load fills the
' combo box from DataTypeMessageMap and caches the "nothing selected" message, so the caller must
' set DataTypeMessageMap before showing the form. OK validates the choice and opens
' OutputDataEditForm or OutputJudgeDataEditForm, handing it the same OutputData and map. This form
' closes with OK only when that child dialog returns OK.
Imports OutputDataSupport2

Public Class OutputDataSelectForm


#Region "Declare"

    ''' <summary>
    ''' データ
    ''' </summary>
    ''' <remarks></remarks>
    Private m_clsOutputData As OutputParallelData = Nothing
    ''' <summary>
    ''' This form does not change the data itself; it passes the object to whichever edit form the
    ''' chosen type opens.
    ''' </summary>
    Public Property OutputData() As OutputParallelData
        Set(ByVal value As OutputParallelData)
            m_clsOutputData = value
        End Set
        Get
            Return m_clsOutputData
        End Get
    End Property

    ''' <summary>
    ''' データ種別メッセージマップ
    ''' </summary>
    ''' <remarks></remarks>
    Private m_dicDataTypeMessageMap As Dictionary(Of Integer, String) = Nothing
    ''' <summary>
    ''' Keys are data type codes and values are their display text; SetMessage iterates this, so it
    ''' must be set before Load.
    ''' </summary>
    Public Property DataTypeMessageMap() As Dictionary(Of Integer, String)
        Set(ByVal value As Dictionary(Of Integer, String))
            m_dicDataTypeMessageMap = value
        End Set
        Get
            Return m_dicDataTypeMessageMap
        End Get
    End Property

#End Region

#Region "イベント"

    ''' <summary>
    ''' ロード時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OutputDataSelectForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' 初期化処理
        InitControl()
    End Sub

    ''' <summary>
    ''' OKボタンクリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' 入力チェック
        If Not CheckInputControl() Then
            ' On failed validation the form stays open so the user can pick a type.
            Exit Sub
        End If

        ' Because ValueMember is "Value", this is the integer key of the chosen entry; if it
        ' matches neither branch, nothing happens and the form stays open.
        Dim nowDataType As Object = cmbDataType.SelectedValue
        ' 選択されているデータによって動作を行う
        If nowDataType = OutputDataSupport2.OutputData.DataTypes.Normal Then
            ' From作成
            Using frmEdit As OutputDataEditForm = New OutputDataEditForm
                frmEdit.Owner = Me
                frmEdit.OutputData = Me.OutputData
                frmEdit.DataTypeMessageMap = Me.DataTypeMessageMap
                ' A cancelled child leaves this form open for another choice, and Using disposes
                ' the child either way.
                If frmEdit.ShowDialog <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End Using
            ' Reached only after the child dialog returned OK, so the caller sees OK only when
            ' editing completed.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        ElseIf nowDataType = OutputDataSupport2.OutputData.DataTypes.Judgement Then
            ' From作成
            Using frmEdit As OutputJudgeDataEditForm = New OutputJudgeDataEditForm
                frmEdit.Owner = Me
                frmEdit.OutputData = Me.OutputData
                frmEdit.DataTypeMessageMap = Me.DataTypeMessageMap
                If frmEdit.ShowDialog <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End Using
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' キャンセルボタンクリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "メソッド"

    ''' <summary>
    ''' コントロール初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()

        ' メッセージ設定
        SetMessage()

        ' 初期選択状態をなしにする
        cmbDataType.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' メッセージ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetMessage()

        ' 選択してください、のメッセージ取得
        m_strErrorNoneSelectMsg = MessageManager.GetText("ErrorNoneSelect")
        ' The title reuses the edit form's message key.
        Me.Text = MessageManager.GetText("OutputDataEditFormTitle")
        btnOK.Text = MessageManager.GetText("OK")
        btnCancel.Text = MessageManager.GetText("Cancel")

        ' DropDownList blocks free text, so SelectedIndex -1 reliably means no selection.
        cmbDataType.DropDownStyle = ComboBoxStyle.DropDownList
        ' 種別出力コンボボックス設定
        cmbDataType.DataSource = Nothing
        Dim listData As List(Of ComboBoxData) = New List(Of ComboBoxData)()
        ' Throws if DataTypeMessageMap was never set; for a map with keys 0, 2 and 5, only 2 and 5
        ' become items.
        For Each itemData As KeyValuePair(Of Integer, String) In m_dicDataTypeMessageMap
            ' コンボボックスに入れるのは対象外の種別以外
            If itemData.Key <> 0 AndAlso _
                itemData.Key <> 9 AndAlso _
                itemData.Key <> 1 AndAlso _
                itemData.Key <> 3 AndAlso _
                itemData.Key <> 4 Then
                listData.Add(New ComboBoxData(itemData.Value, itemData.Key))
            End If
        Next
        ' Binding a non-empty list selects its first item, which is why InitControl resets
        ' SelectedIndex to -1 after this call.
        cmbDataType.DataSource = listData
        ' 表示名と実際のデータを設定で紐付け
        cmbDataType.ValueMember = "Value"
        cmbDataType.DisplayMember = "Name"

        ' データ種別
        lblDataType.Text = MessageManager.GetText("ListColumnDataType")

    End Sub

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CheckInputControl() As Boolean

        ' データ種別
        If cmbDataType.SelectedIndex = -1 Then
            ' Focus moves to the combo box before the modal message so the user lands on the field
            ' to fix.
            cmbDataType.Focus()
            ShowInputErrorMessage(m_strErrorNoneSelectMsg, lblDataType)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' 入力エラーメッセージ表示
    ''' </summary>
    ''' <param name="baseMessage"></param>
    ''' <param name="itemLabel"></param>
    ''' <remarks></remarks>
    Private Sub ShowInputErrorMessage(ByVal baseMessage As String, _
                                        ByVal itemLabel As FZ_CustomControl.LabelEx)

        ' Strips full-width and ASCII colons so the label fits the message's {0} placeholder, e.g.
        ' "Type:" becomes "Type".
        Dim strItemName As String = itemLabel.Text.Replace("：", "")
        strItemName = strItemName.Replace(":", "")

        FZ_CustomControl.MessageDialog.Show(Me, String.Format(baseMessage, strItemName), True)
    End Sub

#End Region


    ''' <summary>
    ''' Stays empty until SetMessage runs during Load, and is then used by CheckInputControl.
    ''' </summary>
    Dim m_strErrorNoneSelectMsg As String = ""

End Class
