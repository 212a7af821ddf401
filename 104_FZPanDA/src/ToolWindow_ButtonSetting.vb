' Dialog for choosing the function a tool-window button runs: either a menu function or a user
' dialog form, with an optional modeless flag for dialogs. Before showing it, the caller fills
' SelectItemList and SelectFuncInfo. Load checks the radio button for SelectFuncInfo.Kind, which
' rebuilds the tree and reselects the node whose name equals SelectFuncInfo.Ident. Selecting a
' node, switching kind or toggling modeless all update SelectFuncInfo. OK turns SelectFuncInfo
' into SelectButtonTitle and SelectButtonTag for the caller, and the text data opened on load is
' closed when the form closes.
Imports FZ_CustomControl

Public Class ToolWindow_ButtonSetting
    Inherits FZ_FormBase.FZ_FormBase

    '母リスト
    Friend SelectItemList() As TreeNode
    '選択メニュータイトル
    Friend SelectButtonTitle As String
    '選択メニュータグ
    Friend SelectButtonTag As Object
    ''' <summary>
    ''' Working copy of the current choice, kept current by the event handlers and read by OK.
    ''' </summary>
    Friend SelectFuncInfo As ToolWindow.FuncInfo
    ''' <summary>
    ''' Set while the tree is rebuilt, so a CheckedChanged raised during the rebuild returns at
    ''' once.
    ''' </summary>
    Private flg As Boolean = False

    '閉じるとき
    Private Sub ToolWindow_ButtonSetting_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '閉じる時の処理（データ無し）
        CloseTextData()
    End Sub

    'ロード時
    Private Sub ToolWindow_ButtonSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'テキストデータを読み込む
        Call OpenTextData("FZ-PanDA")

        '表示するテキストを設定する
        Call SetText()

        '機能選択
        Select Case SelectFuncInfo.Kind
            ' Only these two kinds check a radio button here; any other kind checks neither button
            ' in this step.
            Case ToolWindow.ListKind.LIST_MENULIST
                Me.rdoMenu.Checked = True
            Case ToolWindow.ListKind.LIST_USERDIALOG
                Me.rdoUserDialog.Checked = True
            Case Else
        End Select

        'モードレス
        Dim modeless As Integer = Nothing
        ' Param holds the modeless flag as text: "1" checks the box, while "0", other numbers or
        ' non-numeric text leave it unchecked.
        If Integer.TryParse(SelectFuncInfo.Param, modeless) Then
            If modeless = 1 Then
                Me.chkModeless.Checked = True
            Else
                Me.chkModeless.Checked = False
            End If
        Else
            Me.chkModeless.Checked = False
        End If
    End Sub

    '表示するテキストを設定する
    Private Sub SetText()
        ' GetText reads the text data opened in Load, so SetText must run after OpenTextData.
        Me.Text = Me.GetText("FunctionSelectionTitle")
        Me.btnOK.Text = Me.GetText("MenuOK")
        Me.btnCancel.Text = Me.GetText("MenuCancel")

        Me.grpCreateKind.TitleText = Me.GetText("FunctionSelectionTitle")
        Me.rdoMenu.Text = Me.GetText("MenuFunctions")
        Me.rdoUserDialog.Text = Me.GetText("UserDialogForm")
        Me.grpItemSetting.TitleText = Me.GetText("TargetSetting")
        Me.lblDisplayMode.Text = Me.GetText("displayMode")
        Me.chkModeless.Text = Me.GetText("modeless")
    End Sub

    'OKボタン
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '選択機能
        Dim selectedNode As TreeNode = Me.tvwFunctionSelection.SelectedNode

        ' With no node selected, DialogResult stays unset, so the error shows and the dialog stays
        ' open.
        If selectedNode IsNot Nothing Then
            ''キーセット
            Dim btnInfo As ToolWindow.FuncInfo = Me.SelectFuncInfo
            '設定名称
            Me.SelectButtonTitle = btnInfo.Title
            If btnInfo.Kind = ToolWindow.ListKind.LIST_MENULIST Then
                'メニュー機能
                Me.SelectButtonTag = btnInfo.Ident
            Else
                'ユーザーフォーム呼出
                Dim modeKind As Integer
                If chkModeless.Checked Then
                    modeKind = 1
                Else
                    modeKind = 0
                End If
                ' Kind is written as its integer value, and the doubled braces emit literal
                ' braces: Ident "Form1" with modeless checked gives the kind number, then
                ' ":Form1{1}".
                Me.SelectButtonTag = String.Format("{0:d}:{1}{{{2}}}", btnInfo.Kind, btnInfo.Ident, modeKind)
            End If

            'OK
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            'エラーメッセージ
            MessageDialog.Show(Me.GetText("ErrorNoFunctionSelected"), Me.GetText("ErrorTitle"))
            Exit Sub
        End If
    End Sub

    'Cancelボタン
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Setting DialogResult closes the dialog when it is shown modally.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    '機能選択変更時の処理
    Private Sub rdoSelectFunction_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoUserDialog.CheckedChanged, rdoMenu.CheckedChanged
        '重複防止
        If flg Then Exit Sub
        flg = True

        '項目を設定
        If Me.rdoMenu.Checked Then
            'メニュー機能
            SelectFuncInfo.Kind = ToolWindow.ListKind.LIST_MENULIST
            '木の高さを調整
            Me.tvwFunctionSelection.Height = Me.grpItemSetting.Height - 67
            Me.lblDisplayMode.Visible = False
            Me.chkModeless.Visible = False

            'ラベルにメニューと表示
            Me.lblSelectKind.Text = Me.GetText("MenuFunctions")
        ElseIf Me.rdoUserDialog.Checked Then
            '呼出
            SelectFuncInfo.Kind = ToolWindow.ListKind.LIST_USERDIALOG
            '木の高さを調整
            Me.tvwFunctionSelection.Height = Me.grpItemSetting.Height - 100
            Me.lblDisplayMode.Visible = True
            Me.chkModeless.Visible = True

            'ラベルにユーザダイアログと表示
            Me.lblSelectKind.Text = Me.GetText("UserDialogForm")
        End If
        ' BeginUpdate and EndUpdate suppress repainting while the tree is cleared, refilled and
        ' expanded.
        Me.tvwFunctionSelection.BeginUpdate()

        '木をクリア
        Me.tvwFunctionSelection.Nodes.Clear()

        '木を再構築
        Dim chnode As TreeNode
        Dim pnode As TreeNode
        ' SelectItemList is indexed by Kind, one parent node per kind. Its child nodes are cloned,
        ' so the master nodes never move into this TreeView.
        For Each pnode In SelectItemList(Me.SelectFuncInfo.Kind).Nodes
            chnode = CType(pnode.Clone(), TreeNode)
            Me.tvwFunctionSelection.Nodes.Add(chnode)

            ' Names are compared with Ident, including descendants through Find. If several match,
            ' the last one visited stays selected.
            If chnode.Name = SelectFuncInfo.Ident Then
                'メニューIDがツリーノードIDに一致したらツリーノード選択
                Me.tvwFunctionSelection.SelectedNode = chnode
            Else
                'ツリー検索
                Dim findNode As TreeNode() = chnode.Nodes.Find(SelectFuncInfo.Ident, True)
                If findNode.Count > 0 Then
                    '一致したら選択
                    Me.tvwFunctionSelection.SelectedNode = findNode(0)
                End If
            End If
        Next

        '木を拡大
        Me.tvwFunctionSelection.ExpandAll()

        '木の画面の先頭
        If Me.tvwFunctionSelection.Nodes.Count > 0 Then
            Me.tvwFunctionSelection.Nodes.Item(0).EnsureVisible()
        End If
        Me.tvwFunctionSelection.EndUpdate()

        ' Scrolling to the selected node after scrolling to the top brings a preselected node into
        ' view.
        If Me.tvwFunctionSelection.SelectedNode IsNot Nothing Then
            ''ノードが選択されていたらフォーカス設定
            Me.tvwFunctionSelection.SelectedNode.EnsureVisible()
        End If

        '重複防止解除
        flg = False
    End Sub

    '機能ツリーの処理
    Private Sub tvwFunctionSelection_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwFunctionSelection.AfterSelect
        '選択機能
        Dim funcInfo As ToolWindow.FuncInfo = CType(Me.tvwFunctionSelection.SelectedNode.Tag, ToolWindow.FuncInfo)

        '設定
        SelectFuncInfo.Kind = funcInfo.Kind
        ' This also runs when the rebuild selects a node, so each node's Tag must hold a FuncInfo.
        SelectFuncInfo.Ident = funcInfo.Ident
        SelectFuncInfo.Title = funcInfo.Title

        ' Parent nodes disable OK, so only a leaf can be confirmed.
        If Me.tvwFunctionSelection.SelectedNode.Nodes.Count > 0 Then
            '子ノードを持つ項目はOK使用不可
            Me.btnOK.Enabled = False
        Else
            Me.btnOK.Enabled = True
        End If
    End Sub

    Private Sub chkModeless_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkModeless.CheckedChanged
        ' Writes the same "1"/"0" encoding that Load parses from Param.
        If chkModeless.Checked Then
            SelectFuncInfo.Param = "1"
        Else
            SelectFuncInfo.Param = "0"
        End If
    End Sub
End Class
