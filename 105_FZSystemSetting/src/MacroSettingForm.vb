''' <summary>
''' A settings page for choosing the macro character code. On load it fills the combo from a
''' semicolon-separated list of rows. For each row, the last space-separated token goes into a
''' parallel code array and the preceding tokens become the display text. It then selects the entry
''' whose code equals the stored Macro/codePage value. Saving writes the code at the selected index
''' back to that key. Text resources are opened in the constructor and closed when the form closes.
''' </summary>
Public Class MacroSettingForm
    Inherits FZ_SysSetFormBase

    ''' <summary>
    ''' Parallel to the combo items: element i holds the code for item i.
    ''' </summary>
    Dim strCharacterCode() As String

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        InitializeComponent()
        mustRestart = False

        OpenTextData("LORLANIA-SystemSetting")
        _pageName = GetText("MacroSettingTitle")
    End Sub
#End Region

#Region " Windowsフォーム関連イベント "
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseTextData()
    End Sub

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = GetText("MacroSettingTitle")
        pnlMacro.TitleText = GetText("MacroSettingGroup")
        lblCharacterCode.Text = GetText("MacroCharacterCode")
        lblRestartGuide.Text = GetText("ApplyAfterReboot")

        btnUpdate.Text = GetText("MenuUpdate")
    End Sub
#End Region


#Region " 個別コントロール変更時の処理 "
    Private Sub cmbMultilingual_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCharacterCode.SelectedIndexChanged
        Call SetChangeSetting()
    End Sub
#End Region

#Region " 設定を読み込み "
    Protected Overrides Sub LoadSetting()
        Try
            Call SetupCharacterCodeCombo()
            bRestartGuide = True

            MyBase.LoadSetting()
        Catch ex As System.Exception    'メモリー不足などの致命的エラー
            Dim strTitle As String = GetText("ErrorTitle")          'エラー
            Dim strMsg As String = GetText("ErrorMemory1") + vbCrLf + GetText("ErrorMemory2")       'メモリー不足時のメッセージ
            SharedClass.ShowMsg(strTitle, strMsg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub
#End Region

#Region " 設定の保存 "
    Public Overrides Sub SaveSetting()
        Call SaveMacro()

        MyBase.SaveSetting()
    End Sub
#End Region

#Region " 個別設定内容保存処理 "
    Private Sub SetupCharacterCodeCombo()
        cmbCharacterCode.Items.Clear()
        ' Shrinks the array to a single blank slot, so it still has one element if no row parses.
        ReDim Preserve strCharacterCode(0)
        strCharacterCode(0) = ""
        Dim strCodeList As String = GetText("MacroCharacterCodeList")
        Dim nIndex, idx As Integer
        Dim strRow, strDispText, strSetData As String
        Dim strParam() As String
        For Each strRow In strCodeList.Split(";"c)
            strDispText = ""
            strParam = strRow.Split(" "c)
            ' Rows with fewer than two tokens add neither an item nor a code, so indices stay
            ' aligned. For example, row "A B C" shows "A B " and stores "C".
            If strParam.Length >= 2 Then
                For nIndex = 0 To strParam.Length - 2
                    strDispText = strDispText + strParam(nIndex) + " "
                Next
                cmbCharacterCode.Items.Add(strDispText)
                ' idx starts at 0, so the first valid row overwrites the blank slot.
                ReDim Preserve strCharacterCode(idx)
                strCharacterCode(idx) = strParam(strParam.Length - 1)
                idx += 1
            End If
        Next

        strSetData = ""
        GetSystemData("Macro", "codePage", strSetData)
        For nIndex = 0 To strCharacterCode.GetUpperBound(0)
            ' The Count check stops the blank slot from matching when the list is empty. With no
            ' match, nothing is selected.
            If nIndex < cmbCharacterCode.Items.Count AndAlso strSetData.Equals(strCharacterCode(nIndex)) Then
                cmbCharacterCode.SelectedIndex = nIndex
                Exit For
            End If
        Next
    End Sub

    '--- マクロ／変数機能
    '   [Macro]
    '   codePage=X   :    文字コード
    Friend Sub SaveMacro()
        Dim strCodePage As String = ""
        ' The selected index maps straight into the parallel array.
        strCodePage = strCharacterCode(cmbCharacterCode.SelectedIndex)
        SetSystemData("Macro", "codePage", strCodePage)
    End Sub
#End Region


End Class
