' The form edits 100 user-data entries kept as system data in the "PanDA" section under the keys
' "UserData000" to "UserData099", each stored as "value,comment". On load it fills its texts from
' language data and then builds the list by reading every entry through GetUserData. Selecting a
' row loads its value and comment into the two editors, with NOW_EDIT set so their change events
' do not write the row back. Edits, paste and clear write through SetUserData and then update the
' list row, and LIST_INDEX is the current row that all handlers share. Copy fills two buffers, and
' the paste button is enabled only while a buffer holds text.
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm
Imports FZ_CustomControl

Public Class FZ_UserDataForm
    Inherits FZ_PanDAForm.FZ_PanDAForm


#Region "定数設定 "
    ''' <summary>
    ''' Number of list rows, 0 to 99; the key padding in GetUserData and SetUserData builds
    ''' three-digit names for these indexes.
    ''' </summary>
    Private USERDATA_MAX As Integer = 100                     '定数 : カスタムデータ数
    ''' <summary>
    ''' Key prefix; entry 7 becomes "UserData007".
    ''' </summary>
    Private UD_HEAD_DATA As String = "UserData" 'PandAの設定タグに設定されるUSERDATAバッファの頭文字
    ''' <summary>
    ''' Display text of an unset entry. SetLabelText replaces it with "0.0000" plus a language
    ''' suffix, and the selection and comment handlers recognise unset rows by comparing against it.
    ''' </summary>
    Private UD_INIT_DATA As String = "0.0000"
    Private UD_INIT_COMM As String = ""
    Private COMMNUM_MAX As Integer = 64
    Private EXPRESSION_MAX As Double = 999999999.9999
    Private EXPRESSION_MIN As Double = -999999999.9999
    ''' <summary>
    ''' Four-decimal format for stored values; 1.5 becomes "1.5000".
    ''' </summary>
    Private UD_DATA_FORMAT As String = "0.0000"
    ''' <summary>
    ''' Copy buffers for value and comment; while both are empty, btn_Paste_Enable disables paste.
    ''' </summary>
    Private LIST_DATA_BUF As String = ""
    Private LIST_COMM_BUF As String = ""

    ''' <summary>
    ''' Current row for every write handler; it is reset to 0 in InitControl and updated on
    ''' selection.
    ''' </summary>
    Private LIST_INDEX As Integer = 0
    ''' <summary>
    ''' True only while the selection handler loads the editors, so the ValueChanged handlers return
    ''' early instead of writing the loaded values back to storage.
    ''' </summary>
    Private NOW_EDIT As Boolean = False

#End Region

#Region "「Setup FZ-UserData.exe」起動時の処理 "
    ''' <summary>
    ''' SetLabelText must run before InitControl, because the column headers use GetText and the
    ''' list rows use UD_INIT_DATA, which are both set up only after the text data is opened.
    ''' </summary>
    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 「Setup FZ-UserData.exe」 起動時に処理したい内容をこのメソッド内に追加してください。

        'スタイル設定
        If System.Environment.OSVersion.Platform = PlatformID.WinCE Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Me.ControlBox = False
        Else
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Me.ControlBox = False
        End If

        '言語タグの更新
        SetLabelText()

        'コントロールの初期化
        InitControl()

    End Sub
#End Region

#Region "「Setup FZ-UserData.exe」終了時の処理 "
    ''' <summary>
    ''' Releases the text data opened in SetLabelText.
    ''' </summary>
    Private Sub FZ_UserDataForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' 「Setup FZ-UserData.exe」 終了時に処理したい内容をこのメソッド内に追加してください。

        'テキストデータオープン中なら閉じとく
        CloseTextData()

    End Sub
#End Region

#Region "言語設定 "
    '//####################################################################################################
    ' 言語設定
    '//----------------------------------------------------------------------------------------------------
    Private Sub SetLabelText()

        '-----------------------------------------------------------------------------------
        ' テキストデータを開く
        OpenTextData("FZ-UserData")

        ' Langフォルダ内のテキストデータを開きます。
        ' テキストデータをオープンして、事前に用意した各言語の文字を設定ファイルから読み込んでいます。設定ファイルは Lang フォルダ内にコピーする言語数分存在ます。（例：Lang\J\パラメータ設定.txt 、設定ファイルは 000～499 までご使用可能）
        ' 事前に設定ファイルへ各言語の文字を記述しておくと表示を容易に切り替えることが可能となります。
        ' ここでは設定中の言語に対応した文字列を取得する記述を行っています。
        ' テキストデータのフォーマット等に関しては、「FAQ データを持って行く.pdf」をご参照ください。
        ' 「FAQ データを持って行く.pdf」は FZ2 インストールフォルダ\doc\Examples の中にあります。

        '-----------------------------------------------------------------------------------
        ' 各種対応言語の設定

        '----------------------------------------
        'フォームのタイトル
        Me.Text = GetText("Title")

        'グループタイトル　パラメータ設定
        grpUserdataList.TitleText = GetText("GrpTitleSetting")

        '閉じるボタン
        btnClose.Text = GetText("Close")

		lbl_DataValue.Text = GetText("DataValue")
		lbl_Comment.Text = GetText("Comment")

        ' Unset rows show this text with its suffix; it must be set before the list is built for
        ' them to display it.
        UD_INIT_DATA = "0.0000" + GetText("NotSet")
    End Sub
#End Region

#Region "コントロールの初期化 "
    '//####################################################################################################
    ' コントロールの初期化
    '//----------------------------------------------------------------------------------------------------
    Private Sub InitControl()

        With Me
            .btn_Copy.Enabled = True
            .btn_Paste.Enabled = True
            .btn_Clear.Enabled = True
            .nb_DataValue.Enabled = True
            .sftKbd_Comment.Enabled = True

            ' Resetting the index before the rebuild makes RefreshListParam select the first row.
            LIST_INDEX = 0

            ' --- リスト設定初期化 ---
            With .listParam
                .View = View.Details            ' 詳細表示
                .Columns.Clear()
                ' Column order fixes SubItems(1) as the value and SubItems(2) as the comment in
                ' every handler below.
                .Columns.Add("No.", 40, HorizontalAlignment.Center)
                .Columns.Add(GetText("ListValue"), 120, HorizontalAlignment.Left)
                .Columns.Add(GetText("ListComment"), 450, HorizontalAlignment.Left)
                .FullRowSelect = True           ' 行全体の選択
            End With
            RefreshListParam()
        End With

    End Sub
#End Region

#Region "終了 "
    '//####################################################################################################
    ' 終了の処理
    '//----------------------------------------------------------------------------------------------------
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub
#End Region

#Region "一覧表作成"
    '//####################################################################################################
    ' 一覧テーブル作成
    '//----------------------------------------------------------------------------------------------------
    Private Sub RefreshListParam()

        Dim UDCnt As Integer = 0
        Dim UDMax As Integer = 0
		Dim stValue As String
		Dim stComment As String
		Dim bRet As Boolean
		Dim Lvi As System.Windows.Forms.ListViewItem

        ' Rebuilds every row: the row text is its index, followed by the value and comment from
        ' GetUserData. The return value is not checked, so a failed read shows UD_INIT_DATA and an
        ' empty comment.
        UDMax = USERDATA_MAX
		listParam.Items.Clear()
        For UDCnt = 0 To (UDMax - 1)
			Lvi = New System.Windows.Forms.ListViewItem
			listParam.Items.Add(Lvi)
			listParam.Items(UDCnt).Text = UDCnt
			stValue = ""
			stComment = ""
			'１行の内容をPandAType.txtから取得
            bRet = GetUserData(UDCnt, stValue, stComment)
            'リスト内容の設定
			Lvi.SubItems.Add(stValue)
			Lvi.SubItems.Add(stComment)
		Next UDCnt

		' Reselects the current row after the rebuild, which can raise SelectedIndexChanged and
		' load the editors.
		listParam.Items(LIST_INDEX).Focused = True
		listParam.Items(LIST_INDEX).Selected = True
		listParam.Focus()

    End Sub

    Private Sub listParam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listParam.SelectedIndexChanged

		Dim nIndex As Integer = 0
        Dim dValue As Double = 0
        Dim nWork As Integer = 0
		Dim stValue As String
		Dim stComment As String


		' With no focused item, LIST_INDEX keeps its previous value, and only the caption, number
		' label and paste button are refreshed.
		If Not listParam.FocusedItem Is Nothing Then

			LIST_INDEX = listParam.FocusedItem.Index
			'選択された行の内容を表示
			stValue = listParam.FocusedItem.SubItems(1).Text
            ' Copy and clear are disabled on an unset row.
            If stValue = UD_INIT_DATA Then
                btn_Copy.Enabled = False
                btn_Clear.Enabled = False
            Else
                btn_Copy.Enabled = True
                btn_Clear.Enabled = True
            End If
            NOW_EDIT = True
			' Val takes the leading numeric part of the text, so a stored "12.5000" loads as 12.5.
			dValue = Val(stValue)
			nb_DataValue.Value = dValue
			stComment = listParam.FocusedItem.SubItems(2).Text
			sftKbd_Comment.TextString = stComment
			NOW_EDIT = False
		End If

        sftKbd_Comment.Caption = GetText("ListComment") + " :" + LIST_INDEX.ToString
		RefleshDataNo()
        btnIcon_Check()

    End Sub
#End Region

#Region "データ・コメント 入力"
    ''' <summary>
    ''' Writes the edited value with invariant-culture formatting (12.3 becomes "12.3000") and keeps
    ''' the row's current comment.
    ''' </summary>
    Private Sub nb_DataValue_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nb_DataValue.ValueChanged


        If NOW_EDIT = True Then
            Exit Sub
        End If

        Dim dValue As Double = 0
        Dim nIndex As Integer = 0
        Dim nWork As Integer = 0
		Dim stValue As String
		Dim stComment As String
		Dim bRet As Boolean

		dValue = nb_DataValue.Value
		stValue = dValue.ToString(UD_DATA_FORMAT, System.Globalization.CultureInfo.InvariantCulture)
		' The comment is read from the list, so only the value part of the stored "value,comment"
		' changes.
		stComment = listParam.Items(LIST_INDEX).SubItems(2).Text
        'リストの値と、ParamFileを書き変える
        bRet = SetUserData(LIST_INDEX, stValue, stComment)

        'リストに値を表示する
        Try
            listParam.Items(LIST_INDEX).SubItems(1).Text = stValue
        Catch ex As Exception

        End Try

        'フォーカス位置を設定
        listParam.Items(LIST_INDEX).Focused = True
		listParam.Items(LIST_INDEX).Selected = True
		listParam.Focus()

        btnIcon_Check()

        ' After a write the row is no longer unset, so copy and clear become available.
        btn_Copy.Enabled = True
        btn_Clear.Enabled = True

    End Sub

    ''' <summary>
    ''' Writes the edited comment together with the row's current value.
    ''' </summary>
    Private Sub sftKbd_Comment_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sftKbd_Comment.ValueChanged


        If NOW_EDIT = True Then
            Exit Sub
        End If

        Dim nIndex As Integer = 0
        Dim nWork As Integer = 0
		Dim stValue As String
		Dim stComment As String
		Dim bRet As Boolean

		stValue = listParam.Items(LIST_INDEX).SubItems(1).Text
        ' An unset row is stored as "0.0000", so the language suffix never reaches storage.
        If stValue = UD_INIT_DATA Then
            stValue = "0.0000"
            listParam.Items(LIST_INDEX).SubItems(1).Text = stValue
        End If
        stComment = sftKbd_Comment.TextString
        'リストの値と、ParamFileを書き変える
        bRet = SetUserData(LIST_INDEX, stValue, stComment)

        'リストに値を表示する
        Try
            listParam.Items(LIST_INDEX).SubItems(2).Text = stComment
        Catch ex As Exception

        End Try

        'フォーカス位置を設定
        listParam.Items(LIST_INDEX).Focused = True
		listParam.Items(LIST_INDEX).Selected = True
		listParam.Focus()

        btnIcon_Check()

        btn_Copy.Enabled = True
        btn_Clear.Enabled = True

    End Sub
#End Region

#Region "コピー＆ペースト＆クリア"

    Private Sub btn_Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Copy.Click
        ' Copy is disabled on unset rows, so these buffers hold stored texts rather than the unset
        ' display text.
        LIST_DATA_BUF = listParam.Items(LIST_INDEX).SubItems(1).Text
        LIST_COMM_BUF = listParam.Items(LIST_INDEX).SubItems(2).Text
        btnIcon_Check()
    End Sub

    ''' <summary>
    ''' Writes the buffered value and comment to the current row. NOW_EDIT is false here, so if the
    ''' editor setters raise their change events, those handlers also write the row.
    ''' </summary>
    Private Sub btn_Paste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Paste.Click
        Dim stToData As String = ""
        Dim stFromData As String
        Dim stFromComment As String
        Dim stToComment As String
        Dim bRet As Boolean

        stFromData = LIST_DATA_BUF
        stFromComment = LIST_COMM_BUF
        'PandAType.txtのデータを書き変える。書き換えに成功した場合TRUEとなる
        bRet = SetUserData(LIST_INDEX, stFromData, stFromComment)
        'ペーストされた値を表示する
        nb_DataValue.Value = Val(LIST_DATA_BUF)
        sftKbd_Comment.TextString = LIST_COMM_BUF
        'リストに値を表示する
        Try
            listParam.Items(LIST_INDEX).SubItems(1).Text = LIST_DATA_BUF
            listParam.Items(LIST_INDEX).SubItems(2).Text = LIST_COMM_BUF
        Catch ex As Exception

        End Try
        'フォーカス位置を設定
        listParam.Items(LIST_INDEX).Focused = True
        listParam.Items(LIST_INDEX).Selected = True
        listParam.Focus()
        'データNoの表示更新
        RefleshDataNo()
        'ボタンのEnableの表示更新
        btnIcon_Check()
    End Sub

    ''' <summary>
    ''' Stores "0.0000" with an empty comment, so the row then shows a set zero rather than the
    ''' unset text.
    ''' </summary>
    Private Sub btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clear.Click
        Dim dValue As Double = 0
        Dim stValue As String
        Dim stComment As String
        Dim bRet As Boolean

        dValue = 0
        stValue = dValue.ToString(UD_DATA_FORMAT, System.Globalization.CultureInfo.InvariantCulture)
        stComment = ""
        'PandAType.txtのデータを書き変える。書き換えに成功した場合TRUEとなる
        bRet = SetUserData(LIST_INDEX, stValue, stComment)
        'リストに値を表示する
        Try
            listParam.Items(LIST_INDEX).SubItems(1).Text = stValue
            nb_DataValue.Value = Val(stValue)
            listParam.Items(LIST_INDEX).SubItems(2).Text = UD_INIT_COMM
            sftKbd_Comment.TextString = UD_INIT_COMM
        Catch ex As Exception

        End Try
        'フォーカス位置を設定
        listParam.Items(LIST_INDEX).Focused = True
        listParam.Items(LIST_INDEX).Selected = True
        listParam.Focus()
        'データNoの表示更新
        RefleshDataNo()
        'ボタンのEnableの表示更新
        btnIcon_Check()
    End Sub
#End Region

#Region "データNo表示更新"

    ''' <summary>
    ''' Shows the current row index, for example "No.5".
    ''' </summary>
    Private Sub RefleshDataNo()
        '表示更新
        lbl_DataNum.Text = "No." + LIST_INDEX.ToString
    End Sub
#End Region

#Region "ボタンのEnable表示更新"

    ''' <summary>
    ''' Only the paste button is recomputed here; the handlers set copy and clear directly.
    ''' </summary>
    Private Sub btnIcon_Check()

        '貼り付けボタンアイコンをチェックする
        btn_Paste_Enable()
    End Sub

    Private Sub btn_Copy_Enable()
        '.NET Compact Framework版は使用できません。

    End Sub

    Private Sub btn_Clear_Enable()
        '.NET Compact Framework版は使用できません。

    End Sub

    Private Sub btn_Paste_Enable()
        ' Paste stays enabled if either buffer has text.
        If LIST_DATA_BUF = "" And LIST_COMM_BUF = "" Then
            btn_Paste.Enabled = False
        Else
            btn_Paste.Enabled = True
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Reads one entry and returns True when GetSystemData returns 0. For stored "12.5,Width", Ptr
    ''' is 4, the value becomes "12.5000" and the comment "Width". With no comma, both outputs get
    ''' their unset values. With a leading comma, UD_INIT_DATA goes through Val and becomes
    ''' "0.0000", so such a row shows zero instead of the unset text.
    ''' </summary>
    Private Function GetUserData(ByVal UDNum As Integer, ByRef stValue As String, ByRef stComm As String) As Boolean
        Dim Ptr As Integer
        Dim nRet As Integer
        Dim stName As String
        Dim stData As String = ""

        ' Zero-pads to three digits: 5 becomes "UserData005" and 42 becomes "UserData042".
        If UDNum < 10 Then
            stName = UD_HEAD_DATA & "00" & UDNum.ToString
        ElseIf UDNum < 100 Then
            stName = UD_HEAD_DATA & "0" & UDNum.ToString
        Else
            stName = UD_HEAD_DATA & UDNum.ToString
        End If
        nRet = FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", stName, stData)
        If nRet = 0 Then
            Ptr = stData.IndexOf(",")
            If Ptr = -1 Then
                stValue = UD_INIT_DATA
                stComm = UD_INIT_COMM
            Else
                If Ptr = 0 Then
                    stValue = UD_INIT_DATA
                Else
                    stValue = stData.Substring(0, Ptr)
                End If

                '小数点、符号の補正を行い、文字列としてPointerに格納する
                stValue = CStr(Val(stValue))

                ' Val and CStr reduce the text to a plain number string before it is reformatted.
                checkMeasureValue(stValue)

                ' The comment is everything after the first comma, so commas inside a comment are
                ' kept.
                stComm = stData.Substring(Ptr + 1)
            End If
            Return (True)
        Else
            ' On a failed read both outputs get their unset values and False is returned.
            stValue = UD_INIT_DATA
            stComm = UD_INIT_COMM
            Return (False)
        End If
    End Function

	''' <summary>
	''' Parses and formats under the current culture, then turns a comma decimal separator into a
	''' dot; "1,5000" becomes "1.5000", matching the invariant format used for writing.
	''' </summary>
	Private Sub checkMeasureValue(ByRef stValue As String)
        Dim dMeaBuf As Double

        dMeaBuf = Double.Parse(stValue)
        stValue = dMeaBuf.ToString(UD_DATA_FORMAT)
        stValue = stValue.Replace(",", ".")

    End Sub

    ''' <summary>
    ''' Stores one entry as "value,comment" and tries SetSystemData first. If that returns nonzero,
    ''' it tries AddSystemData and returns True if that returns 0.
    ''' </summary>
    Private Function SetUserData(ByVal UDNum As Integer, ByVal stValue As String, ByVal stComm As String) As Boolean
        Dim nRet As Integer
        Dim nRet2 As Integer
        Dim stName As String
        Dim stData As String = ""

        If UDNum < 10 Then
            stName = UD_HEAD_DATA & "00" & UDNum.ToString
        ElseIf UDNum < 100 Then
            stName = UD_HEAD_DATA & "0" & UDNum.ToString
        Else
            stName = UD_HEAD_DATA & UDNum.ToString
        End If
        ' Value "1.5000" with comment "Width" is stored as "1.5000,Width"; GetUserData splits it
        ' at the first comma.
        stData = stValue & "," & stComm
        nRet = FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", stName, stData)
        If nRet = 0 Then
            Return (True)
        Else
            'データがない場合があるので、追加してみる
            nRet2 = FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", stName, stData)
            If nRet2 = 0 Then
                Return (True)
            Else
                Return (False)
            End If
        End If
    End Function

End Class
