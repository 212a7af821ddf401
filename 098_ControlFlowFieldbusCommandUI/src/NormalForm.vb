Imports ProcItemForm

Public Class NormalForm

    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Control Initialize.
        Call InitControl()

        ' Setting TabSwitchButton.
        tsbNormal.TabControl = tcNormal

    End Sub

    ''' <summary>
    ''' Event OK button click.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Setting DialogResult is DialogResult.Ok.
    ''' </remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Event Cancel button click.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Setting DialogResult is DialogResult.Cancel.
    ''' </remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Event selected index changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged

        Dim selectedIdx As Integer = tcNormal.SelectedIndex

        ' SelectedIndex is -1 when no tab is selected, and TabPages(-1) would throw.
        If selectedIdx >= 0 Then
            ' A control has only one parent, so adding the shared OK, Cancel and Help buttons here
            ' moves them off the previous tab and onto the one now shown.
            tcNormal.TabPages(selectedIdx).Controls.Add(btnOK)
            tcNormal.TabPages(selectedIdx).Controls.Add(btnCancel)
            tcNormal.TabPages(selectedIdx).Controls.Add(btnHelp)
        End If

    End Sub

    ''' <summary>
    ''' helper method to update controls state.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()

        'タブタイトル
        tabMenu1.Text = GetText("Setting")
        tabMenu2.Text = GetText("OutputParam")

        'タイムアウト
        numTimeoutTime.Enabled = Not (get_UnitDataN("timeout") = 0)
        ' A stored "timeout" of 0 matches chkTimeout's ValueOff, so time and judge stay disabled
        ' while the timeout is off.
        rdioNG.Enabled = Not (get_UnitDataN("timeout") = 0)
        rdioOK.Enabled = Not (get_UnitDataN("timeout") = 0)
    End Sub

    ''' <summary>
    ''' このタイムアウトありのチェックボックスにチェックが入っていない場合は
    ''' 「設定時間」、「タイムアウト時のユニット判定」は使用不可
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkTimeout_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTimeout.CheckStateChanged
        ' This must stay in step with InitControl, which sets the same three controls from the
        ' stored value at load.
        numTimeoutTime.Enabled = chkTimeout.Checked
        rdioNG.Enabled = chkTimeout.Checked
        rdioOK.Enabled = chkTimeout.Checked
    End Sub
End Class
