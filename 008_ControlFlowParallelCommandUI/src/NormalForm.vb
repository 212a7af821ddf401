''' <summary>
''' Dialog for editing a flow unit's normal settings and output-signal assignments. On load,
''' InitControl fills both DO combo boxes from GetText and sets each control's initial enabled state
''' from the UnitDataN flags. The checkbox handlers then keep the dependent controls enabled only
''' while their checkbox is checked. RefreshLblMessage runs after init and after every change to an
''' output checkbox or DO selection, so the warning label stays current. OK and Cancel set
''' DialogResult for the caller before closing.
''' </summary>
Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '-----------------------------------------------------------------------------------------------------------
    '   定数定義
    '-----------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' 割り付け可能最大DO番号
    ''' </summary>
    ''' <remarks></remarks>
    Private Const DO_MAX As Integer = 15

    '-----------------------------------------------------------------------------------------------------------
    '   初期処理
    '-----------------------------------------------------------------------------------------------------------

    ''' <summary>
    ''' 初期化イベント
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">発生イベント</param>
    ''' <remarks></remarks>
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 画面初期化
        InitControl()

        ' タブスイッチボタンの初期化
        tsbNormal.TabControl = tcNormal

        ' コンボボックスにスタイルを設定
        cmbFlgOutputNo.DropDownStyle = ComboBoxStyle.DropDownList
        ' The style is set after InitControl has filled the items. DropDownList blocks typed text,
        ' so a selection can only be one of the DO entries, and SelectedIndex equals the DO
        ' number.
        cmbReadyOutputNo.DropDownStyle = ComboBoxStyle.DropDownList

    End Sub

    '-----------------------------------------------------------------------------------------------------------
    '   イベント処理
    '-----------------------------------------------------------------------------------------------------------

    ''' <summary>
    ''' OKボタンのクリックイベント
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">発生イベント</param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The caller of ShowDialog reads this value to decide whether to keep the edited settings.
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' キャンセルボタンのクリック処理
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">発生イベント</param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel is reported the same way, so the caller can discard any edits.
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' タブが変わった時の処理
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">発生イベント</param>
    ''' <remarks></remarks>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        ' SelectedIndex is -1 when no tab is selected, which the guard below skips.
        Dim tabIndex As Integer = tcNormal.SelectedIndex

        ' 有効なタブが選択された場合
        If tabIndex >= 0 Then
            ' A WinForms control has only one parent, so adding the buttons to the selected page
            ' moves them off the previous page. This keeps OK, Cancel and Help visible on
            ' whichever tab is shown.
            tcNormal.TabPages(tabIndex).Controls.Add(btnOK)
            tcNormal.TabPages(tabIndex).Controls.Add(btnCancel)
            tcNormal.TabPages(tabIndex).Controls.Add(btnHelp)
        End If
    End Sub

    '-----------------------------------------------------------------------------------------------------------
    '   内部処理
    '-----------------------------------------------------------------------------------------------------------

    ''' <summary>
    ''' コントロールの初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()
        ' タブのテキスト初期化
        tabMenu1.Text = GetText("Setting")
        ' Tab captions and DO item texts come from GetText by key, so the displayed wording
        ' depends on that lookup.
        tabMenu2.Text = GetText("OutputParam")

        ' 動作用方式信号へDO0～DO15をセットする
        cmbReadyOutputNo.Items.Clear()
        ' The loop is inclusive, so DO_MAX = 15 gives 16 items with keys "DO0" through "DO15".
        ' Item index n is DO number n.
        For index As Integer = 0 To DO_MAX
            cmbReadyOutputNo.Items.Add(GetText("DO" & index.ToString))
        Next
        ' フロー中実行完了信号へDO0～DO15をセットする
        cmbFlgOutputNo.Items.Clear()
        ' This is filled the same way as the ready combo, so both lists have matching indexes and
        ' the same index means the same DO.
        For index As Integer = 0 To DO_MAX
            cmbFlgOutputNo.Items.Add(GetText("DO" & index.ToString))
        Next

        ' 設定時間　タイムアウトが無効の時、設定時間バーは無効にする
        numTimeoutTime.Enabled = (UnitDataN("timeout") <> 0)

        ' タイムアウト動作 ＮＧ(０)　タイムアウトが無効の時、ＮＧ(０)は無効にする
        rdioNG.Enabled = (UnitDataN("timeout") <> 0)

        ' タイムアウト動作 ＯＫ(１)　タイムアウトが無効の時、ＯＫ(１)は無効にする
        rdioOK.Enabled = (UnitDataN("timeout") <> 0)

        ' フロー先頭実行可能信号　フロー先頭実行可能信号出力が無効の時、フロー先頭実行可能信号の割付を無効にする
        cmbReadyOutputNo.Enabled = (UnitDataN("readyOutput") <> 0)

        ' フロー中実行完了信号　フロー中実行完了信号が無効の時、フロー中実行完了信号の割付を無効にする
        cmbFlgOutputNo.Enabled = (UnitDataN("flgOutput") <> 0)

        ' ラベルの表示・非表示を再設定
        RefreshLblMessage()
    End Sub

    ''' <summary>
    ''' タイムアウトチェックボックスのチェック状態変更時処理
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">発生イベント</param>
    ''' <remarks></remarks>
    Private Sub chkTimeout_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTimeout.CheckStateChanged
        ' タイムアウトが無効の時、設定時間，タイムアウト動作は無効にする
        numTimeoutTime.Enabled = chkTimeout.Checked
        ' Checked is also true when CheckState is Indeterminate, so these controls are disabled
        ' only in the Unchecked state.
        rdioNG.Enabled = chkTimeout.Checked
        rdioOK.Enabled = chkTimeout.Checked
    End Sub

    ''' <summary>
    ''' フロー先頭実行可能信号チェックボックスのチェック状態変更時処理
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">発生イベント</param>
    ''' <remarks></remarks>
    Private Sub chkReadyOutput_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkReadyOutput.CheckStateChanged
        ' フロー先頭実行可能信号が無効の時、フロー先頭実行可能信号の割付を無効にする
        cmbReadyOutputNo.Enabled = chkReadyOutput.Checked
        ' ラベルの表示・非表示を再設定
        RefreshLblMessage()
    End Sub

    ''' <summary>
    ''' フロー中実行完了信号チェックボックスのチェック状態変更時処理
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">発生イベント</param>
    ''' <remarks></remarks>
    Private Sub chkFlgOutput_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFlgOutput.CheckStateChanged
        ' フロー中実行完了信号が無効の時、フロー中実行完了信号の割付を無効にする
        cmbFlgOutputNo.Enabled = chkFlgOutput.Checked
        ' ラベルの表示・非表示を再設定
        RefreshLblMessage()
    End Sub

    ''' <summary>
    ''' フロー先頭実行可能信号の割付を変えた時の処理
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">発生イベント</param>
    ''' <remarks></remarks>
    Private Sub cmbReadyOutputNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbReadyOutputNo.SelectedIndexChanged
        ' ラベルの表示・非表示を再設定
        RefreshLblMessage()
    End Sub

    ''' <summary>
    ''' フロー中実行完了信号の割付を変えた時の処理
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">発生イベント</param>
    ''' <remarks></remarks>
    Private Sub cmbFlgOutputNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFlgOutputNo.SelectedIndexChanged
        ' ラベルの表示・非表示を再設定
        RefreshLblMessage()
    End Sub

    ''' <summary>
    ''' ラベルの表示・非表示を設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshLblMessage()
        ' The label is shown only when UnitDataN returns 1 for both readyOutput and flgOutput and
        ' the two assigned numbers are equal. For example, readyOutputNo 3 and flgOutputNo 3 with
        ' both flags 1 shows the label. With numbers 3 and 4, or with either flag 0, it is hidden.
        ' VB And does not short-circuit, so all four UnitDataN reads always run.
        If UnitDataN("readyOutput") = 1 And UnitDataN("flgOutput") = 1 And _
            UnitDataN("readyOutputNo") = UnitDataN("flgOutputNo") Then
            ' フロー中実行完了信号とフロー先頭実行可能信号の割り付けが同じ場合
            ' ラベルを表示
            lblMessage.Visible = True
        Else
            ' 同じでない場合
            ' ラベルを非表示
            lblMessage.Visible = False
        End If

    End Sub

End Class
