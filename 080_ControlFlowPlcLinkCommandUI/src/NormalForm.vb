' Sets up a settings dialog for a processing item. On load, InitControl fills captions and titles
' with GetText strings and sets whether the timeout controls are enabled from the stored "timeout"
' unit data. Afterwards, chkTimeout changing state keeps those same three controls in step.
' Whenever the selected tab changes, the OK, Cancel and Help buttons move onto that tab. OK and
' Cancel set DialogResult before closing.
Option Strict Off
Option Explicit On
Imports FZ_CustomControl
Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ' chkTimeout's unit data and its value when unchecked.
    Private Const IDENT_TimeOut As String = "timeout"
    Private Const UNCHECKED As Integer = 0


#Region "フォーム処理"
    '----------------------------------------------------------------------
    '　機能： フォームが読み込まれる前に発生します。
    '　引数： Byval sender [In]:イベントの発生元
    '       ： ByVal e [In]:イベントデータを格納しているオブジェクト
    '　戻値： なし
    '----------------------------------------------------------------------
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '初期値設定
        InitControl()

        ' This link is made after InitControl has set the captions.
        tsbNormal.TabControl = tcNormal
    End Sub


    '----------------------------------------------------------------------
    '　機能： OKボタン押下時に発生します。
    '　引数： Byval sender [In]:イベントの発生元
    '       ： ByVal e [In]:イベントデータを格納しているオブジェクト
    '　戻値： なし
    '----------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' DialogResult is set before Close so the code that showed the form can tell OK from
        ' Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    '----------------------------------------------------------------------
    '　機能： キャンセルボタン押下時に発生します。
    '　引数： Byval sender [In]:イベントの発生元
    '       ： ByVal e [In]:イベントデータを格納しているオブジェクト
    '　戻値： なし
    '----------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim tabNo As Integer
        tabNo = tcNormal.SelectedIndex
        ' SelectedIndex is -1 when no tab is selected, and indexing TabPages with it would throw.
        ' Adding a control to another Controls collection takes it out of its previous parent, so
        ' the three buttons move rather than being copied.
        If tabNo >= 0 Then
            tcNormal.TabPages(tabNo).Controls.Add(btnOK)
            tcNormal.TabPages(tabNo).Controls.Add(btnCancel)
            tcNormal.TabPages(tabNo).Controls.Add(btnHelp)
        End If
    End Sub
#End Region


    '----------------------------------------------------------------------
    '　機能： 初期設定を行います。
    '　引数： なし
    '　戻値： なし
    '----------------------------------------------------------------------
    Private Sub InitControl()

        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        btnHelp.Text = GetText("Help")
        tabMenu1.Text = GetText("Setting")
        tabMenu2.Text = GetText("OutputParam")

        grpComType.TitleText = GetText("grpComType")
        rdoRS232.Text = GetText("rdoRS232")
        rdoEthernet.Text = GetText("rdoEthernet")
        grpTimeout.TitleText = GetText("grpTimeout")
        chkTimeout.Text = GetText("chkTimeout")
        lblTimeoutTime.Text = GetText("lblTimeoutTime") '設定時間
        lblTimeoutTimeUnit.Text = GetText("lblTimeoutTimeUnit") 'ms


        grpTotalJudge.TitleText = GetText("Reflect")
        RadioButtonEx1.Text = GetText("DoNot")
        RadioButtonEx2.Text = GetText("Do")

        rdoOK.Text = GetText("rdoOK")
        rdoNG.Text = GetText("rdoNG")
        lblTimeoutJudge.Text = GetText("lblTimeoutJudge")


        'ユニットデータの初期値設定
        If get_UnitDataN(IDENT_TimeOut) = UNCHECKED Then
            numTimeoutTime.Enabled = False
            rdoNG.Enabled = False
            rdoOK.Enabled = False
        Else
            numTimeoutTime.Enabled = True
            rdoNG.Enabled = True
            rdoOK.Enabled = True
        End If
    End Sub


    Private Sub chkTimeout_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTimeout.CheckStateChanged
        ' This follows the same enable rule as InitControl, so a control added to one block must
        ' also be added to the other.
        If chkTimeout.Checked = False Then
            numTimeoutTime.Enabled = False
            rdoNG.Enabled = False
            rdoOK.Enabled = False
        Else
            numTimeoutTime.Enabled = True
            rdoNG.Enabled = True
            rdoOK.Enabled = True
        End If
    End Sub

End Class
