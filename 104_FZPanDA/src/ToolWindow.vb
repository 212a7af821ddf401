' Shows a grid of image buttons, each of which either clicks a main-menu item or starts the
' external CustomDialog.exe for a user dialog. The whole grid lives in one setting string: a
' "$"-joined header of button width, height and buttons per row, then one tab-separated tag per
' button. MakeSettingData writes that string from the current buttons. SettingDataChange first
' reloads the shared dialog-ID-to-title table, then parses the string back into buttons and lays
' them out. CreateFunctionInfoTag decodes a tag both when a caption is built and when a button is
' clicked.
Imports FZ_FormBase.FZ_FormBase

Public Class ToolWindow

    ''' <summary>
    ''' Button width, button height and buttons per row; ReplaceButton uses all three for the grid,
    ''' and they are the first part of the setting string.
    ''' </summary>
    Private btnsize_w As Int32 = 64
    Private btnsize_h As Int32 = 64
    Private btnnum As Int32 = 32

    ''' <summary>
    ''' Shared by every ToolWindow and keyed by dialog ID; MakeUserDialogList rebuilds it on each
    ''' settings change.
    ''' </summary>
    Private Shared UserDialogList As New Dictionary(Of String, String)()

#Region "情報クラス"
    ''' <summary>
    ''' ファンクション情報クラス
    ''' </summary>
    Public Structure FuncInfo
        ''' <summary>
        ''' メニュー種別
        ''' </summary>
        Public Kind As ListKind

        ''' <summary>
        ''' データ
        ''' </summary>
        Public SettingData As String

        ''' <summary>
        ''' 識別子
        ''' </summary>
        Public Ident As String

        ''' <summary>
        ''' タイトル
        ''' </summary>
        Public Title As String

        ''' <summary>
        ''' A value of "1" makes ToolButtonClick start the dialog modeless without stopping
        ''' measurement.
        ''' </summary>
        Public Param As String

    End Structure

    ''' <summary>
    ''' リスト種別
    ''' </summary>
    Public Enum ListKind As Integer
        ''' <summary>
        ''' メニューリスト
        ''' </summary>
        LIST_MENULIST = 0

        ''' <summary>
        ''' ユーザーダイアログリスト
        ''' </summary>
        LIST_USERDIALOG
    End Enum
#End Region

    ''' <summary>
    ''' ロード処理
    ''' </summary>
    Private Sub ToolWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right

    End Sub

    ''' <summary>
    ''' 設定データの作成
    ''' </summary>
    Protected Overrides Sub MakeSettingData()

        ' With the default layout the header is "102$40$3", and each button's Tag follows it after
        ' a tab.
        Me.SettingData = btnsize_w & "$" & btnsize_h & "$" & btnnum

        For Each child As Control In Me.Controls

            ' Only controls whose names are longer than "toolbtn" and start with it
            ' (case-insensitive) count as buttons, so a control named exactly "toolbtn" is
            ' skipped.
            If child.Name.Length > 7 AndAlso child.Name.Substring(0, 7).ToLower() = "toolbtn" Then
                '最後尾にタブ区切りでボタンの情報を追加
                SettingData += vbTab

                'ボタンの情報            
                SettingData += child.Tag.ToString
            End If

        Next

    End Sub

    ''' <summary>
    ''' 設定の反映
    ''' </summary>
    Protected Overrides Sub SettingDataChange()

        Dim startpos() As String
        Dim datas() As String

        ''現在配置されているボタンを全て削除
        For i As Integer = Me.Controls.Count - 1 To 0 Step -1

            ' The loop runs from the end because removing a control shifts the indexes of the
            ' controls after it.
            Dim child As Control = Me.Controls(i)

            If child.Name.Length > 7 AndAlso child.Name.Substring(0, 7).ToLower() = "toolbtn" Then
                Me.Controls.Remove(child)
                child.Dispose()
                child = Nothing
            End If

        Next

        ' An empty string leaves the window with no buttons and keeps the previous size fields.
        If SettingData = "" Then
            Exit Sub
        End If

        ' This must run before the loop, because user-dialog captions are looked up in the table
        ' it fills.
        MakeUserDialogList()

        ' For "102$40$3<TAB>FlowEditToolStripMenuItem", datas(0) gives width 102, height 40 and 3
        ' per row, and datas(1) becomes one button.
        datas = SettingData.Split(vbTab)
        startpos = datas(0).Split("$")

        btnsize_w = Integer.Parse(startpos(0))
        btnsize_h = Integer.Parse(startpos(1))
        btnnum = Integer.Parse(startpos(2))

        'ボタン数分繰り返し
        For i As Integer = 1 To datas.Length - 1

            Dim img As New FZ_CustomControl.ImageButton

            ' Numbering starts at 1, so every name is longer than seven characters and passes the
            ' prefix test used elsewhere.
            img.Name = "toolbtn" + i.ToString
            img.Tag = datas(i)

            AddHandler img.Click, AddressOf ToolButtonClick

            Dim info As FuncInfo
            info = CreateFunctionInfoTag(datas(i))

            Select Case info.Kind
                Case ListKind.LIST_MENULIST
                    ' A menu button's caption is the Text of the main-menu item whose Name equals
                    ' the whole tag.
                    img.Text = GetMenuName(DirectCast(MdiParent, MainWindow).MenuStripMain.Items, datas(i))
                Case ListKind.LIST_USERDIALOG
                    img.Text = UserDialogName(info.Ident)

            End Select

            ' Buttons use 9-point Arial only when the parent's layout panel already uses Arial.
            If ParentForm.pnlLayout.Font.Name = "Arial" Then
                img.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
            End If

            Me.Controls.Add(img)

        Next

        ' Buttons are placed only after all of them are added, because positions come from their
        ' order in Controls.
        ReplaceButton()

        If Me.MoveEnabled Then
            RefreshPanel()
        End If

    End Sub

    ''' <summary>
    ''' Returns "" when no menu item with that name is found.
    ''' </summary>
    Public Shared Function GetMenuName(ByVal MainMenu As ToolStripItemCollection, ByVal MenuName As String) As String

        Dim menuitem As System.Windows.Forms.ToolStripMenuItem

        menuitem = GetMenuItem(MainMenu, MenuName)

        If menuitem Is Nothing = False Then

            Return menuitem.Text

        End If

        Return ""
    End Function

    ''' <summary>
    ''' Searches depth-first through all submenus and returns the first item in menu order whose
    ''' Name matches, or Nothing for an empty name or empty collection.
    ''' </summary>
    Public Shared Function GetMenuItem(ByVal MainMenu As ToolStripItemCollection, ByVal MenuName As String) As ToolStripMenuItem

        Dim menubuf As String = ""

        If MenuName = "" OrElse MainMenu Is Nothing OrElse MainMenu.Count = 0 Then
            Return Nothing
        End If

        For Each menu As System.Windows.Forms.ToolStripItem In MainMenu

            Dim toolmenu As System.Windows.Forms.ToolStripMenuItem

            Try
                ' Items that are not ToolStripMenuItem, such as separators, fail the cast and are
                ' skipped along with anything beneath them.
                toolmenu = CType(menu, ToolStripMenuItem)
            Catch ex As Exception
                '' 「セパレータ」は、CastできなかったとしてContinue
                Continue For
            End Try

            If toolmenu.Name = MenuName Then
                Return toolmenu
            End If

            toolmenu = GetMenuItem(toolmenu.DropDownItems, MenuName)
            If toolmenu Is Nothing = False Then
                Return toolmenu
            End If

        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' ボタンの入れ替え
    ''' </summary>
    Private Sub ReplaceButton()

        Dim currentpos As Int32 = 0

        For Each child As Control In Me.Controls

            If child.Name.Length > 7 AndAlso child.Name.Substring(0, 7).ToLower() = "toolbtn" Then
                Dim btn As FZ_CustomControl.ImageButton
                btn = CType(child, FZ_CustomControl.ImageButton)

                btn.Size = New Size(btnsize_w, btnsize_h)
                ' Fills each row left to right: with 3 per row and a 102x40 size, the fifth button
                ' (currentpos 4) goes to column 1, row 1, at (102, 40).
                btn.Location = New Point((currentpos Mod btnnum) * btnsize_w, Math.Floor(currentpos / btnnum) * btnsize_h)

                currentpos += 1
            End If

        Next

    End Sub

    Private Sub ToolButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim infomation As FuncInfo
        infomation = CreateFunctionInfoTag(sender.tag)

        Select Case infomation.Kind
            Case ListKind.LIST_MENULIST
                Dim menuitem As ToolStripMenuItem
                ' The raw tag is the menu item name, the same form CreateFunctionInfoTag gives a
                ' tag that has no "{...}" part.
                menuitem = GetMenuItem(ParentForm.MenuStripMain.Items, sender.tag.ToString)

                If menuitem Is Nothing = False Then
                    menuitem.PerformClick()
                End If

            Case ListKind.LIST_USERDIALOG
                Dim dialogcomand As String
                Dim dialogpath As String

                ' CustomDialog.exe is expected in the application's own directory and gets the
                ' dialog ID on its command line.
                dialogpath = IO.Path.Combine(My.Application.Info.DirectoryPath, "CustomDialog.exe")

                dialogcomand = String.Format("DialogStart ID={0}", infomation.Ident)

                ' With Param "1" the dialog is started through Execute2 and measurement is left
                ' alone. Otherwise the dialog runs only if MeasureStop(0) returns 0, and
                ' measurement is restarted afterwards. Any other return shows the RemoteEdit
                ' message instead.
                If infomation.Param = "1" Then

                    '測定停止時のみ表示
                    dialogcomand += " NoMeasureStop"

                    dialogcomand += " Modeless" ' modeless

                    Execute2(dialogpath, dialogcomand)

                Else

                    If FZ_PanDAForm.FZ_PanDAForm.MeasureStop(0) = 0 Then

                        Execute(dialogpath, dialogcomand)

                        FZ_PanDAForm.FZ_PanDAForm.MeasureStart()

                    Else

                        Call FZ_CustomControl.MessageDialog.Show(GetText("RemoteEdit"))
                    End If
                End If
        End Select


    End Sub

    ''' <summary>
    ''' 設定データ初期値
    ''' </summary>
    Public Shared ReadOnly Property DefaultSetting() As String
        Get
            ' Default layout: 102x40 buttons, three per row, four main-menu buttons.
            Return "102$40$3" + vbTab + _
                    "FlowEditToolStripMenuItem" + vbTab + _
                    "SaveDataToolStripMenuItem" + vbTab + _
                    "ScnChangeToolStripMenuItem" + vbTab + _
                    "LayoutChangeToolStripMenuItem"
        End Get
    End Property

    ''' <summary>
    ''' ユーザーダイアログIDからユーザーダイアログ名を取得
    ''' </summary>
    ''' <param name="ident">ダイアログID</param>
    Private Shared ReadOnly Property UserDialogName(ByVal ident) As String
        Get
            ' An unknown ID gives an empty caption.
            If UserDialogList.Keys.Contains(ident) = True Then
                Return GetLanguageString(UserDialogList(ident))
            End If
            Return ""
        End Get

    End Property

    ''' <summary>
    ''' ユーザーダイアログのIDからタイトルを取得するリストを作成
    ''' </summary>
    Private Shared Sub MakeUserDialogList()

        UserDialogList.Clear()

        Dim userdlg As String = IO.Path.Combine(GetFzPath(FzPathKind.SETTING_USER_SETTING), "CustomDialog.xml")
        Dim mySerializer As New AppFrameLib.Serializer(userdlg, "CustomDialog", True)
        Dim counts As Integer = 0

        ' Each "DialogN" entry under DialogSetting.DialogList names a section that holds that
        ' dialog's DialogID and DialogTitle.
        mySerializer.GetValue("DialogSetting.DialogList", "DialogCount", GetType(Integer), counts)

        For i As Integer = 0 To counts - 1
            Dim dialognamebuf As String = ""
            Dim identbuf As String = ""
            Dim titlebuf As String = ""

            mySerializer.GetValue("DialogSetting.DialogList", "Dialog" + i.ToString(), GetType(String), dialognamebuf)
            mySerializer.GetValue(dialognamebuf, "DialogID", GetType(String), identbuf)
            mySerializer.GetValue(dialognamebuf, "DialogTitle", GetType(String), titlebuf)

            ' The title is stored already passed through GetLanguageString, and UserDialogName
            ' passes it through again. Dictionary.Add throws if two dialogs share an ID.
            UserDialogList.Add(identbuf, GetLanguageString(titlebuf))
        Next

    End Sub

    ''' <summary>
    ''' 文字列のフォーマットに基づいてFuncInfoオブジェクトを生成
    ''' </summary>
    ''' <param name="data">生成データ</param>
    ''' <returns>生成したFuncInfo</returns>
    ''' <remarks>マッチングするフォーマットは "(\d+):(.*)\{(.*)\}"</remarks>
    Function CreateFunctionInfoTag(ByVal data As String) As FuncInfo
        Dim fini As New FuncInfo

        ' For "1:ABC{1}" the groups give Kind 1 (user dialog), Ident "ABC" and Param "1". Text
        ' that does not match is taken as a menu item name.
        Dim matches = System.Text.RegularExpressions.Regex.Matches(data, "(\d+):(.*)\{(.*)\}")
        If matches.Count = 0 Then
            fini.Kind = ListKind.LIST_MENULIST
            fini.Ident = data
            fini.Param = ""
            fini.Title = GetMenuName(ParentForm.MenuStripMain.Items, data)
        Else
            ' The captured number is cast straight to ListKind, so values other than 0 or 1 match
            ' neither Select Case branch.
            fini.Kind = CInt(matches(0).Groups(1).Value)
            fini.Ident = matches(0).Groups(2).Value
            fini.Param = matches(0).Groups(3).Value
            fini.Title = UserDialogName(fini.Ident)
        End If
        Return fini
    End Function

#Region "ユーザー設定データ取込・保存対応"

    ''' <summary>
    ''' FZ-PanDA終了時の処理
    ''' </summary>
    Private Sub ToolWindow_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

    ''' <summary>
    ''' FZ-PanDAを開始
    ''' </summary>
    Public Sub New()
        '-------------------------------------------------------
        'デザイナーでコンポーネントの初期化.
        '-------------------------------------------------------
        InitializeComponent()

        ' OpenTextData here is paired with CloseTextData in the FormClosed handler.
        OpenTextData("FZ-PanDA")
    End Sub
#End Region
End Class
