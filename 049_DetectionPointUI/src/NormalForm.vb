' Builds a parameter dialog whose position boxes (X, Y, angle) and value labels are filled from
' the UnitDataS and UnitDataN lookups. On load, captions are set through GetText, and the display
' is refreshed once. Every radio-button or calculation change calls the same UpdateCalcBox routine
' again, so the display is always rebuilt in full. Switching tabs moves the shared OK, Cancel and
' Help buttons onto the page being shown. OK and Cancel set DialogResult before closing, so the
' caller can tell which one ended the dialog.
Imports FZ_FormBase.FZ_FormBase

Public Class NormalForm

    '-------------------------------------------------------------------------------
    '　機能：フォームロード
    '　引数：sender    :イベント発生オブジェクト
    '　　　：e         :イベント発生時の状態を格納している
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        tabPara.Text = GetText("ParamSet")       'パラメータ設定

        '位置角度情報
        calX.Caption = GetText("PosX")           'X位置：
        calY.Caption = GetText("PosY")           'Y位置：
        calTH.Caption = GetText("Angle")         'TH：

        '計算ボックス表示更新
        UpdateCalcBox()

        ' Links the tab strip control to tcNormal after the captions and display are ready.
        tsbNormal.TabControl = tcNormal

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：ＯＫボタンクリック処理
    '　引数：sender    :イベント発生オブジェクト
    '　　　：e         :イベント発生時の状態を格納している
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' The result is set before Close so that a ShowDialog caller receives OK rather than
        ' Cancel.
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：キャンセルボタンクリック処理
    '　引数：sender    :イベント発生オブジェクト
    '　　　：e         :イベント発生時の状態を格納している
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：ヘルプボタンクリック処理
    '　引数：sender    :イベント発生オブジェクト
    '　　　：e         :イベント発生時の状態を格納している
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        ShowHelp(GetText("HelpFile"))

    End Sub

#Region " タブコントロール関連 "

    '---------------------------------------------------------------------------
    '　機能：タブページ切り替え
    '　引数：sender    :イベント発生オブジェクト
    '　　　：e         :イベント発生時の状態を格納している
    '　戻値：なし
    '---------------------------------------------------------------------------
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged

        Dim tabIDX As Integer = tcNormal.SelectedIndex

        ' SelectedIndex is -1 when no page is selected, so the buttons are left where they are.
        If tabIDX >= 0 Then

            '選択されたタブページに標準ボタンを貼り付ける
            tcNormal.TabPages(tabIDX).Controls.Add(btnOK)
            tcNormal.TabPages(tabIDX).Controls.Add(btnCancel)
            tcNormal.TabPages(tabIDX).Controls.Add(btnHelp)

        End If

    End Sub

#End Region

#Region " 計算ボックス更新関連 "

    '-------------------------------------------------------------------------------
    '　機能：単位または演算チェックボックス変化処理
    '　引数：sender    :イベント発生オブジェクト
    '　　　：e         :イベント発生時の状態を格納している
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub rdoUnit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoUnit.CheckedChanged, rdoCalc.CheckedChanged
        UpdateCalcBox()
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：X当たり点変化処理
    '　引数：sender    :イベント発生オブジェクト
    '　　　：e         :イベント発生時の状態を格納している
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub calX_CalculateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calX.CalculateChanged, calY.CalculateChanged, calTH.CalculateChanged
        UpdateCalcBox()
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：表示更新
    '　引数：なし
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub UpdateCalcBox()

        ' Only a settingType of 1 lets the user edit the three boxes; any other value disables
        ' them, but they still show their stored strings.
        Select Case CInt(Me.UnitDataN("settingType"))

            Case 1
                calX.Enabled = True
                calY.Enabled = True
                calTH.Enabled = True

            Case Else
                calX.Enabled = False
                calY.Enabled = False
                calTH.Enabled = False

        End Select

        ' The expression strings are reloaded on every call, so each box always shows the stored
        ' value and not stale text.
        calX.CalculateStr = Me.UnitDataS("setPosX")
        calY.CalculateStr = Me.UnitDataS("setPosY")
        calTH.CalculateStr = Me.UnitDataS("setPosTH")

        ' Four fixed decimals are shown, so a stored X of 1.5 is displayed as "1.5000".
        lblXValue.Text = String.Format("{0:0.0000}", Me.UnitDataN("X"))
        lblYValue.Text = String.Format("{0:0.0000}", Me.UnitDataN("Y"))
        lblTHValue.Text = String.Format("{0:0.0000}", Me.UnitDataN("TH"))

    End Sub

#End Region


End Class
