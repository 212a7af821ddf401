' A settings dialog for a normal data output unit. It reads unit values through UnitDataN and
' system data through FZ_FormBase, and lays out its controls for Ethernet or serial, PLC link or
' not, and ASCII or binary output. On load, InitControl fills the combo boxes, sets the localized
' texts and hooks handlers onto the calclist's inner ListView and buttons. DataLoad then applies
' the stored settings, and bInit is set last so the radio handlers only react to user changes.
' Selecting a calculation row sets currentIndex, which the comment checkbox and the result label
' use to build their UnitDataN keys.
Imports FZ_CustomControl

Partial Public Class NormalForm : Inherits ProcItemForm.ProcItemForm

#Region "定数定義"
  ' ** ヘルプファイル名 **
  Private Const HELPFILE As String = "reo_normal.html"

  ' ** 演算最大項目数 **
  Private Const MAXCALCITEM As Integer = 7

  ' ** コメント最大文字数 **
  Private Const EXPRESSION_MAX_COMMENT As Integer = 1000

  ' ** 数式最大文字数 **
  Private Const EXPRESSION_MAX_STRNUM As Integer = 256

  ' ** 整数部最大桁数 **
  Private Const MAX_INTEGER_DIGIT As Integer = 10

  ' ** 小数部最大桁数 **
  Private Const MAX_DECIMAL_DIGIT As Integer = 4

  ' ** IOモジュール対象文字列 **
  Private Const IOMODULE_SERIAL_NORMAL As String = "SerialNormal"
  Private Const IOMODULE_SERIAL_PLCLINK As String = "SerialPlcLink"
  Private Const IOMODULE_UDP_NORMAL As String = "UdpNormal"
  ''' <summary>
  ''' Only these two UDP identifiers enable the Ethernet IP panel when they are read from ioIdent2.
  ''' The PLC link identifiers are detected by a substring test in isPLCLink instead.
  ''' </summary>
  Private Const IOMODULE_UDP_NORMAL2 As String = "UdpNormal2"
  Private Const IOMODULE_UDP_PLCLINK As String = "UdpPlcLink"
  ' ** 内部装置データ数 **
  Private Const INNERUNIT_DATA_NUM As Integer = 8
#End Region
#Region "メンバ変数"
  ' ** 初期化完了フラグ **
  Private bInit As Boolean = False
  ' ** 演算データの選択状況保持 **
  Private currentIndex As Integer = 0
  ''' <summary>
  ''' True while IndexChanged copies a row's stored flag into chkShowComment, so that
  ''' chkShowComment_CheckStateChanged does not write the value back.
  ''' </summary>
  Private isIndexChanged As Boolean = False
  ' ** 現在収録している収録データの内容 **
  Private copyNo As Integer
  ''' <summary>
  ''' copyNo is set by Copy and read by Paste to pick which row's commentView flag to show. pastNo
  ''' only records the target row.
  ''' </summary>
  Private pastNo As Integer
  ' ** 収録データリストビュー（演算データの選択状態を保持するため。初期化時に格納定数が必要） **
  Private lstView As ListView
#End Region

#Region "イベント処理"
  ' **************************************************
  ' * フォームロード処理
  ' **************************************************
  Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' ** コントロール初期化 **
    InitControl()
    ' ** TabSwitchButtonsにタブコントロールを関連付ける **
    Me.tsbNormal.TabControl = Me.tcNormal
    ' ** ユニットデータ取得 **
    DataLoad()
    ' ** 初期化完了 **
    bInit = True
  End Sub
  ' **************************************************
  ' * ＯＫボタンクリック処理
  ' **************************************************
  Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
    ' DataSave runs before the dialog result is set, so integerDigit is stored before the caller
    ' sees OK.
    Call DataSave()
    Me.DialogResult = Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub
  ' **************************************************
  ' * キャンセルボタンクリック処理
  ' **************************************************
  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    Me.DialogResult = Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub
  ' **************************************************
  ' * タブ切り替え
  ' **************************************************
  Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
    ' SelectedIndex is -1 when no tab is selected. Adding the buttons to a page moves them off the
    ' page they were on, so both tabs share one OK and Cancel pair.
    Dim index As Integer = tcNormal.SelectedIndex
    If (index >= 0) Then
      tcNormal.TabPages(index).Controls.Add(btnOK)
      tcNormal.TabPages(index).Controls.Add(btnCancel)
    End If
  End Sub
#End Region

#Region "メソッド"
  ' **************************************************
  ' * コントロール初期化処理
  ' **************************************************
  Private Sub InitControl()
    Dim i As Integer

    ' ** コンボボックス初期化 **
    With cmbInteger
      ' Items are "1" to "10", so index = digits - 1. DataLoad and DataSave both rely on this
      ' mapping.
      .Items.Clear()
      .BeginUpdate()
      For i = 1 To MAX_INTEGER_DIGIT
        .Items.Add(CStr(i))
      Next
      .EndUpdate()
    End With

    With cmbSmallNumber
      .Items.Clear()
      .BeginUpdate()
      ' Items are "0" to "4", so the index equals the decimal digit count.
      For i = 0 To MAX_DECIMAL_DIGIT
        .Items.Add(CStr(i))
      Next
      .EndUpdate()
    End With

    With cmbField
      .Items.Clear()
      .BeginUpdate()
      ' The field and record separator combos get the same five entries in the same order, so one
      ' index means the same separator in both.
      .Items.Add(GetText("Nothing"))
      .Items.Add(GetText("Comma"))
      .Items.Add(GetText("Tab"))
      .Items.Add(GetText("Space"))
      .Items.Add(GetText("CRLF"))
      .EndUpdate()
    End With

    With cmbRecord
      .Items.Clear()
      .BeginUpdate()
      .Items.Add(GetText("Nothing"))
      .Items.Add(GetText("Comma"))
      .Items.Add(GetText("Tab"))
      .Items.Add(GetText("Space"))
      .Items.Add(GetText("CRLF"))
      .EndUpdate()
    End With

    ' ** 演算設定くみ分けリスト初期化 **
    calclist.MaxLengthCalculate = EXPRESSION_MAX_STRNUM
    ' Limits passed to the calculation list: 256 characters per expression and 1000 per comment.
    calclist.MaxLengthComment = EXPRESSION_MAX_COMMENT
    calclist.CommentEnabled = True
    calclist.JudgeEnabled = False

    ' ** ボタン **
    btnOK.Text = GetText("OK")
    btnCancel.Text = GetText("Cancel")
    tabMenu1.Text = GetText("Setting")
    tabMenu2.Text = GetText("OutputFormat")
    LabelEx2.Text = GetText("FormatSet")
    lblOutputData.Text = GetText("OutPutForm")
    lblInteger.Text = GetText("IntDigits")
    lblSmallNumber.Text = GetText("DecimalDigits")
    lblNegativeNumber.Text = GetText("Minus")
    lblField.Text = GetText("FieldSep")
    lblRecord.Text = GetText("RecordSep")
    lbl0Sup.Text = GetText("0suppress")
    grpCalculate.TitleText = GetText("OutPutData")
    lblDigits1.Text = GetText("Digits")
    lblDigits2.Text = GetText("Digits")
    grpOutPutFormat.TitleText = GetText("OutputSet")
    rdoAscii.Text = GetText("ASCII")
    rdoBinary.Text = GetText("Binary")
    lblRSMethodTitle.Text = GetText("ComMethod")
    lblIP.Text = GetText("OutputIP")
    rdo0SupOn.Text = GetText("EXIST")
    rdo0SupOff.Text = GetText("NONE")
    lblEternetTitle.Text = GetText("OutputIpAdressSetting")
    rdoIpAdressDivSysData.Text = GetText("SystemRef")
    rdoIpAdressDivInputIp.Text = GetText("FollowingIP")
    lblPlcLinkSetting.Text = GetText("PlcLinkSetting")
    lblDecimalOutputForm.Text = GetText("DecimalOutputForm")
    rdoFixedPoint.Text = GetText("FixedPoint")
    rdoFloatingPoint.Text = GetText("FloatingPoint")
    lblTitleCulcResult.Text = GetText("lblTitleCulcResult")

    'ローカル変数宣言
    Dim temCtrl As Control
    'Controlコレクションを繰り返す
    For Each temCtrl In Me.calclist.Controls
      ' The inner controls are found by name. IndexChanged reads lstView, so listCalcucate must be
      ' found here before IndexChanged is called below.
      Select Case temCtrl.Name
        Case "listCalcucate"
          lstView = CType(temCtrl, Windows.Forms.ListView)
          AddHandler lstView.SelectedIndexChanged, AddressOf IndexChanged
        Case "btnCopy"
          Dim btn As ImageButton = CType(temCtrl, ImageButton)
          ' Copy, Paste and Delete here only record row indices and set the comment checkbox.
          AddHandler btn.Click, AddressOf Copy
        Case "btnPaste"
          Dim btn As ImageButton = CType(temCtrl, ImageButton)
          AddHandler btn.Click, AddressOf Paste
        Case "btnClear"
          Dim btn As ImageButton = CType(temCtrl, ImageButton)
          AddHandler btn.Click, AddressOf Delete
      End Select
    Next

    'checkbox
    IndexChanged(Nothing, Nothing)
    ' DropDownList stops free text, so the user can only pick the listed items.
    Me.cmbField.DropDownStyle = ComboBoxStyle.DropDownList
    Me.cmbRecord.DropDownStyle = ComboBoxStyle.DropDownList
    Me.cmbInteger.DropDownStyle = ComboBoxStyle.DropDownList
    Me.cmbSmallNumber.DropDownStyle = ComboBoxStyle.DropDownList
  End Sub
  ' **************************************************
  ' * データロード処理
  ' **************************************************
  Private Sub DataLoad()
    Dim elementNum As Integer

    ' comSelect 0 is the Ethernet path, which tests ioIdent2 for a PLC link. Otherwise the serial
    ' path tests ioIdent1. The PLC link layout moves the list, checkbox and result labels down 31
    ' pixels (40 to 71, 250 to 281, 370 to 401) to make room for the data count field.
    If (CInt(UnitDataN("comSelect")) = 0) Then
      ' ** イーサネット **
      If isPLCLink("ioIdent2") Then
        '--  2007/08/02 PLCリンク対応  START  --------------------------------------------------
        Me.grppnlRS232.Enabled = False
        Me.grpPlcLinkSetting.Enabled = True
        Me.grppnlEternet.Enabled = False
        Me.lblDataNum.Visible = True
        Me.valDataNum.Visible = True
        Me.calclist.Location = New Point(18, 71)
        Me.chkShowComment.Location = New Point(147, 281)
        ' With a PLC link the row count comes from dataNum. Otherwise it is fixed at
        ' INNERUNIT_DATA_NUM (8).
        Me.calclist.CalculateCount = CInt(Me.UnitDataN("dataNum"))
        Me.lblTitleCulcResult.Location = New Point(537, 401)
        Me.lblCulcResult.Location = New Point(652, 401)
        '--  2007/08/02 PLCリンク対応  END  ----------------------------------------------------
      Else
        Me.grppnlRS232.Enabled = True
        Me.grpPlcLinkSetting.Enabled = False

        Dim str As String = ""
        FZ_FormBase.FZ_FormBase.GetSystemData("IoModule", "ioIdent2", str)

        ' Only UdpNormal or UdpNormal2 on ioIdent2 enable the Ethernet IP panel. Any other module
        ' name leaves it disabled.
        If str = IOMODULE_UDP_NORMAL Or str = IOMODULE_UDP_NORMAL2 Then
          Me.grppnlEternet.Enabled = True
        Else
          Me.grppnlEternet.Enabled = False
        End If

        Me.lblDataNum.Visible = False
        Me.valDataNum.Visible = False
        Me.calclist.Location = New Point(18, 40)
        Me.chkShowComment.Location = New Point(147, 250)
        Me.calclist.CalculateCount = INNERUNIT_DATA_NUM
        Me.lblTitleCulcResult.Location = New Point(537, 370)
        Me.lblCulcResult.Location = New Point(652, 370)
      End If
    Else
      ' The serial path never uses the Ethernet panel, so it is disabled before the PLC link test.
      Me.grppnlEternet.Enabled = False
      If isPLCLink("ioIdent1") Then
        '--  2008/03/31 PLCリンク対応  START  --------------------------------------------------
        Me.grppnlRS232.Enabled = False
        Me.grpPlcLinkSetting.Enabled = True
        Me.lblDataNum.Visible = True
        Me.valDataNum.Visible = True
        Me.calclist.Location = New Point(18, 71)
        Me.chkShowComment.Location = New Point(147, 281)
        Me.calclist.CalculateCount = CInt(Me.UnitDataN("dataNum"))
        Me.lblTitleCulcResult.Location = New Point(537, 401)
        Me.lblCulcResult.Location = New Point(652, 401)
        '--  2008/03/31 PLCリンク対応  END  ----------------------------------------------------
      Else
        Me.grppnlRS232.Enabled = True
        Me.grpPlcLinkSetting.Enabled = False
        Me.lblDataNum.Visible = False
        Me.valDataNum.Visible = False
        Me.calclist.Location = New Point(18, 40)
        Me.chkShowComment.Location = New Point(147, 250)
        Me.calclist.CalculateCount = INNERUNIT_DATA_NUM
        Me.lblTitleCulcResult.Location = New Point(537, 370)
        Me.lblCulcResult.Location = New Point(652, 370)
      End If
    End If

    '** IP表示選択 **
    If (CInt(UnitDataN("iPAddressDiv")) = 0) Then
      ' A value of 0 greys the IP panel, the same state rdoIpAdressDivSysData_CheckedChanged gives
      ' when the system-data option is checked.
      Me.grppnlIPAdress.Enabled = False
    Else
      Me.grppnlIPAdress.Enabled = True
    End If


    ' Out-of-range values are clamped. For example, 5 selects index 4 ("5"), 15 selects index 9
    ' ("10"), and 0 or a negative value selects index 0 ("1"). Setting SelectedIndex raises
    ' cmbInteger_SelectedIndexChanged, and the assignments below then override grpPlusNumber.
    elementNum = CInt(UnitDataN("integerDigit"))
    If elementNum >= 1 And elementNum <= MAX_INTEGER_DIGIT Then
      cmbInteger.SelectedIndex = elementNum - 1
    ElseIf elementNum > MAX_INTEGER_DIGIT Then
      cmbInteger.SelectedIndex = 9
    Else
      cmbInteger.SelectedIndex = 0
    End If

    '** バイナリーの場合、関連項目を非アクティブにする **
    If CInt(UnitDataN("dataFormat")) = 1 Then
      ' dataFormat 1 is binary, where none of the text formatting controls apply.
      cmbInteger.Enabled = False
      cmbSmallNumber.Enabled = False
      grpPanelNegative.Enabled = False
      cmbField.Enabled = False
      cmbRecord.Enabled = False
      grp0Sup.Enabled = False
      grpPlusNumber.Enabled = False

    Else
      cmbInteger.Enabled = True
      cmbSmallNumber.Enabled = True
      grpPanelNegative.Enabled = True
      cmbField.Enabled = True
      cmbRecord.Enabled = True
      grp0Sup.Enabled = True
      grpPlusNumber.Enabled = True
    End If

    ' One integer digit disables grpPlusNumber even in ASCII mode. This matches
    ' cmbInteger_SelectedIndexChanged, where index 0 means one digit.
    If CInt(UnitDataN("integerDigit")) = 1 Then
      grpPlusNumber.Enabled = False

    End If


  End Sub
  ' **************************************************
  ' * データセーブ処理
  ' **************************************************
  Private Sub DataSave()
    ' Inverse of the load mapping: index 4 is stored as 5. integerDigit is the only value this
    ' method writes.
    UnitDataN("integerDigit") = cmbInteger.SelectedIndex + 1
  End Sub
  ' **************************************************
  ' * 出力形式設定（EthernetRadioチェック）
  ' **************************************************
  Private Sub rdoEthernet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoEthernet.CheckedChanged
    ' Ignored until the load finishes, so state changes raised while loading do not re-run the
    ' layout.
    If Not bInit Then
      Exit Sub
    End If
    ' Repeats DataLoad's layout, but chooses the branch from this radio button instead of
    ' comSelect. Both copies must change together.
    If rdoEthernet.Checked Then
      ' ** イーサネット **
      If isPLCLink("ioIdent2") Then
        '--  2007/08/02 PLCリンク対応  START  --------------------------------------------------
        Me.grppnlRS232.Enabled = False
        Me.grpPlcLinkSetting.Enabled = True
        Me.grppnlEternet.Enabled = False
        Me.lblDataNum.Visible = True
        Me.valDataNum.Visible = True
        Me.calclist.Location = New Point(18, 71)
        Me.chkShowComment.Location = New Point(147, 281)
        Me.calclist.CalculateCount = CInt(Me.UnitDataN("dataNum"))
        Me.lblTitleCulcResult.Location = New Point(537, 401)
        Me.lblCulcResult.Location = New Point(652, 401)
        '--  2007/08/02 PLCリンク対応  END  ----------------------------------------------------
      Else
        Me.grppnlRS232.Enabled = True
        Me.grpPlcLinkSetting.Enabled = False

        Dim str As String = ""
        FZ_FormBase.FZ_FormBase.GetSystemData("IoModule", "ioIdent2", str)

        If str = IOMODULE_UDP_NORMAL Or str = IOMODULE_UDP_NORMAL2 Then
          Me.grppnlEternet.Enabled = True
        Else
          Me.grppnlEternet.Enabled = False
        End If

        Me.lblDataNum.Visible = False
        Me.valDataNum.Visible = False
        Me.calclist.Location = New Point(18, 40)
        Me.chkShowComment.Location = New Point(147, 250)
        Me.calclist.CalculateCount = INNERUNIT_DATA_NUM
        Me.lblTitleCulcResult.Location = New Point(537, 370)
        Me.lblCulcResult.Location = New Point(652, 370)
      End If
    Else
      If isPLCLink("ioIdent1") Then
        '--  2008/03/31 PLCリンク対応  START  --------------------------------------------------
        Me.grppnlRS232.Enabled = False
        Me.grpPlcLinkSetting.Enabled = True
        Me.lblDataNum.Visible = True
        Me.valDataNum.Visible = True
        Me.calclist.Location = New Point(18, 71)
        Me.chkShowComment.Location = New Point(147, 281)
        Me.calclist.CalculateCount = CInt(Me.UnitDataN("dataNum"))
        Me.lblTitleCulcResult.Location = New Point(537, 401)
        Me.lblCulcResult.Location = New Point(652, 401)
        '--  2008/03/31 PLCリンク対応  END  ----------------------------------------------------
      Else
        Me.grppnlRS232.Enabled = True
        Me.grpPlcLinkSetting.Enabled = False
        Me.lblDataNum.Visible = False
        Me.valDataNum.Visible = False
        Me.calclist.Location = New Point(18, 40)
        Me.chkShowComment.Location = New Point(147, 250)
        Me.calclist.CalculateCount = INNERUNIT_DATA_NUM
        Me.lblTitleCulcResult.Location = New Point(537, 370)
        Me.lblCulcResult.Location = New Point(652, 370)
      End If
      Me.grppnlEternet.Enabled = False
    End If
  End Sub
  ' **************************************************
  ' * 出力形式設定（Bynaryチェック）
  ' **************************************************
  Private Sub rdoBinary_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoBinary.CheckedChanged

    If Not bInit Then
      Exit Sub
    End If

    ' Binary output turns off every text formatting control.
    If rdoBinary.Checked Then
      ' ** バイナリ設定 **
      cmbInteger.Enabled = False
      cmbSmallNumber.Enabled = False
      grpPanelNegative.Enabled = False
      cmbField.Enabled = False
      cmbRecord.Enabled = False
      grp0Sup.Enabled = False
      grpPlusNumber.Enabled = False
    Else
      cmbInteger.Enabled = True
      cmbSmallNumber.Enabled = True
      grpPanelNegative.Enabled = True
      cmbField.Enabled = True
      cmbRecord.Enabled = True
      grp0Sup.Enabled = True
      ' On return to ASCII, grpPlusNumber comes back only when more than one integer digit is
      ' selected, the same rule as cmbInteger_SelectedIndexChanged.
      grpPlusNumber.Enabled = (cmbInteger.SelectedIndex <> 0)
    End If
  End Sub

  ' **************************************************
  ' * 出力形式設定（IPアドレスシステムデータ選択チェック）
  ' **************************************************
  Private Sub rdoIpAdressDivSysData_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoIpAdressDivSysData.CheckedChanged

    ' Suppressed during load, where DataLoad sets the panel from iPAddressDiv instead.
    If Not bInit Then
      Exit Sub
    End If

    'システムデータ選択なら機器データIPアドレスをグレー
    If rdoIpAdressDivSysData.Checked = True Then
      ' With the system-data option the entered IP address is not used, so its panel is greyed.
      Me.grppnlIPAdress.Enabled = False
    Else
      'システムデータを参照しないときは入力可にする
      Me.grppnlIPAdress.Enabled = True
    End If

  End Sub
#Region "--  2007/08/02 PLCリンク対応  START  --------------------------------------------------"
  ' **************************************************
  ' * ユニット設定種類のPLCリンク判定
  ' **************************************************
  Private Function isPLCLink(ByVal ioIdent As String) As Boolean

    Dim ioModule As String

    ioModule = ""
    Call FZ_FormBase.FZ_FormBase.GetSystemData("IoModule", ioIdent, ioModule)

    ' Case-insensitive substring test. "SerialPlcLink" and "UdpPlcLink" upper-case to strings
    ' containing "PLCLINK" and give True. "UdpNormal" gives False.
    If ioModule.ToUpper.IndexOf("PLCLINK") >= 0 Then
      Return True
    Else
      Return False
    End If

  End Function
#End Region
#Region "--  2008/03/31 PLCリンク対応  END  ----------------------------------------------------"

  Private Sub valSetupDataNum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valDataNum.ValueChanged
    ' The count is reread from UnitDataN("dataNum") rather than from valDataNum, so it only
    ' reflects the new number once that value holds it.
    Me.calclist.CalculateCount = CInt(Me.UnitDataN("dataNum"))
  End Sub
  'コメント表示チェックボックス
  Private Sub chkShowComment_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowComment.CheckStateChanged

    ' While IndexChanged is loading a row's flag into the checkbox, nothing is written back.
    If isIndexChanged = True Then
      Exit Sub
    Else
      '切り替え中でないときの現在index
      If chkShowComment.Checked Then
        ' A user change is stored per row. For example, with currentIndex 2 the key is
        ' "commentView2", set to 1 or 0.
        UnitDataN("commentView" & currentIndex.ToString) = 1
      Else
        UnitDataN("commentView" & currentIndex.ToString) = 0
      End If
    End If

  End Sub
  'indexが変わったときにindex番目のユニット内容使用とする（例：「3」を変更！←index=2）
  Private Sub IndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    '演算リストボックスの選択動作によるチェック等の変更
    isIndexChanged = True

    ' With no row selected there is nothing to load.
    If lstView.SelectedIndices.Count = 0 Then
      ' The flag is reset before leaving, or later user clicks on the checkbox would never be
      ' saved.
      isIndexChanged = False
      Exit Sub
    End If

    ' The row number comes from calclist.SelectedIndex, and every key built in this method and in
    ' the checkbox handler uses it.
    currentIndex = Me.calclist.SelectedIndex
    '結果表示
    Dim culc As Double
    culc = Me.UnitDataN("resultNowData" & currentIndex.ToString)
    ' F4 always shows four decimals. For example, 12.5 is shown as "12.5000".
    lblCulcResult.Text = culc.ToString("F4")

    If UnitDataN("commentView" & currentIndex.ToString) = 1 Then
      ' Changing Checked raises CheckStateChanged, which returns at once because isIndexChanged is
      ' still True.
      chkShowComment.Checked = True
    Else
      chkShowComment.Checked = False
    End If

    ' Cleared so user changes to the checkbox are again written to the current row.
    isIndexChanged = False
  End Sub

  Private Sub Copy(ByVal sender As Object, ByVal e As System.EventArgs)
    ' Only the source row index is kept. Paste uses it to look up that row's comment flag.
    copyNo = Me.calclist.SelectedIndex

  End Sub

  Private Sub Paste(ByVal sender As Object, ByVal e As System.EventArgs)
    pastNo = Me.calclist.SelectedIndex

    ' isIndexChanged is False here, so if Checked actually changes,
    ' chkShowComment_CheckStateChanged writes the copied row's flag into commentView of
    ' currentIndex.
    If UnitDataN("commentView" & copyNo.ToString) = 1 Then
      chkShowComment.Checked = True
    Else
      chkShowComment.Checked = False
    End If

  End Sub

  Private Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim del As Integer = Me.calclist.SelectedIndex
    ' Unchecking a checked box raises CheckStateChanged, which stores 0 in commentView of
    ' currentIndex.
    chkShowComment.Checked = False

  End Sub

  Private Sub cmbInteger_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInteger.SelectedIndexChanged
    ' Index 0 means one integer digit, and grpPlusNumber is only enabled for more than one.
    If cmbInteger.SelectedIndex = 0 Then
      grpPlusNumber.Enabled = False
    Else
      grpPlusNumber.Enabled = True
    End If
  End Sub

  Private Sub calclist_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles calclist.ValueChanged
    Dim culc As Double
    ' The label is refreshed for currentIndex, the row last loaded by IndexChanged, in the same F4
    ' format.
    culc = Me.UnitDataN("resultNowData" & currentIndex.ToString)
    lblCulcResult.Text = culc.ToString("F4")
  End Sub
#End Region
#End Region

End Class
