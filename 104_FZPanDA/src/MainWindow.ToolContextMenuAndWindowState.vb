' Builds add-in entries for the Tools menu from an INI profile and can insert further add-in items
' into existing menus, finding the owner menu by reflection on the form's fields and properties.
' It also manages the layout-window context menu and picks a free rectangle for a new MDI child
' around the point where that menu was opened. It loads dropped files by extension and restricts
' maximizing and resizing through WndProc. It switches full-screen mode and saves window settings
' for the current layout. The Opening handler stores m_ContextMousePoint, which
' GetNewWindowRectangle later reads. WndProc reads the flags that SetFullScreen and SetFixedWindow
' set (maxim, _noTitleBar, bFixedWindow), together with lock.
Option Strict Off
Option Explicit On

Imports FZ_CustomControl

Partial Public Class MainWindow
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ' フルスクリーンモード
    ' このフォームサイズでロック
    ' フルスクリーン時にタイトルバーを隠す

#Region "Tool Menu"
    ' ======== ツールメニューの追加・変更部分 begin ========
    ' アド・インファイル名

    ''' <summary>
    ''' ツールメニューを作成する
    ''' </summary>
    ''' <param name="miTool">[OUT] 作成したメニューの格納先</param>
    ''' <remarks>
    ''' ツールメニューはアド・インファイルに従う<br />
    ''' </remarks>
    Public Shared Sub MakeToolMenu(ByRef miTool As ToolStripMenuItem)
        ' プロファイル取得用
        Dim itemcount As Integer
        Dim AddinIniFile As String
        Dim KeyList As New ArrayList
        Dim ValueList As New ArrayList
        Dim MenuIDKey As String
        Dim TempAddinFile As String = Nothing

        ' ファイルの存在を確認する
        Dim fullpath As String

        ' If the add-in file is missing, the method returns without touching miTool, so the menu
        ' keeps only its existing items.
        fullpath = IO.Path.Combine(LocalCoreRAPath, AddinFile)
        If FZ_FormBase.FZ_FormBase.IsExistFile(fullpath) <> 0 Then
            AddinIniFile = fullpath
        Else
            Exit Sub
        End If

        ' 情報の整理
        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() <> 0 Then
            ' リモート操作では
            '   ・データは全て通信で送られてくるため、まず一時ファイルを作る
            '   ・一時ファイルに転送されたファイルの内容を書き込む
            '   ・ファイルを読んで環境を整える
            '   ・一時ファイルを削除する

            ' 一時ファイルのフルパスをつくる
            TempAddinFile = IO.Path.GetTempFileName()
            ' GetTempFileName has already created an empty file, so the Finally deletes it on
            ' every path, including the early Exit Sub when the transfer fails.
            Try
                ' ファイルを取得する
                If FZ_FormBase.FZ_FormBase.GetFile(AddinIniFile, TempAddinFile) <> 0 Then
                    ' ファイル取得失敗
                    Exit Sub
                End If

                ' データを読み出す
                FZ_FormBase.FZ_FormBase.GetProfileData(TempAddinFile, KeyController, KeyList, ValueList, itemcount)

            Finally
                ' 一時ファイルを削除する
                If IO.File.Exists(TempAddinFile) Then
                    IO.File.Delete(TempAddinFile)
                End If
            End Try
        Else
            ' データを読み出す
            If FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.RunMode) = 0 Then
                ' A RunMode of 0 reads the simulator section and any other value reads the
                ' controller section. The remote branch above always reads the controller section.
                FZ_FormBase.FZ_FormBase.GetProfileData(AddinIniFile, KeySimulator, KeyList, ValueList, itemcount)
            Else
                FZ_FormBase.FZ_FormBase.GetProfileData(AddinIniFile, KeyController, KeyList, ValueList, itemcount)
            End If
        End If

        ' 追加するメニューを適用する
        Dim miAdd As ToolStripItem
        Dim c As Integer

        ' itemcount comes from GetProfileData. If the section is absent or empty, it is 0 and no
        ' items are added.
        For i As Integer = 0 To itemcount - 1
            ' Each entry is guarded on its own, so one bad entry is skipped and the rest are still
            ' added. A Nothing from MakeAdinMenuItem fails at miAdd.Name and lands in the Catch.
            Try
                Dim name As String

                ' Only the values are used. Each value is an add-in entry of the form
                ' "key,file.exe[,FLAGS]", and the keys in KeyList are ignored.
                MenuIDKey = ValueList(i).ToString

                ' アド・インメニューの作成
                miAdd = MakeAdinMenuItem(MenuIDKey)

                name = miAdd.Name
                c = 0
                ' Item names must be unique in DropDownItems. For example, if "Key" and "Key1"
                ' already exist, the loop tries "Key1", then "Key2", and uses "Key2". The suffix
                ' is always appended to the original name.
                While miTool.DropDownItems.ContainsKey(name)
                    c = c + 1
                    name = miAdd.Name & c.ToString
                End While
                miAdd.Name = name
                miTool.DropDownItems.Add(miAdd)

            Catch
                'エラーがあっても続行する
            End Try
        Next
    End Sub

    ''' <summary>
    ''' CE が稼動している環境かを返す
    ''' </summary>
    ''' <returns>True:CE, False:CEではない</returns>
    Private Shared Function IsCE_Local() As Boolean
        Dim DrvList() As String = Nothing

        Call FZ_FormBase.FZ_FormBase.GetDriveList(DrvList)

        ' An empty drive list is taken to mean the CE environment.
        Return 0 = DrvList.Length
    End Function

    ''' <summary>
    ''' すでにあるメニューに追加メニューを挿入する
    ''' </summary>
    ''' <param name="frm">挿入先フォームオブジェクト</param>
    ''' <param name="iniFile">挿入内容ファイル名称</param>
    Public Shared Sub InsertToolMenu(ByRef frm As Form, iniFile As String)
        Dim path As String
        Dim itemcount As Integer
        Dim KeyList As New ArrayList
        Dim ValueList As New ArrayList
        Dim value As String
        Dim loc() As String
        Dim owner As ToolStripMenuItem
        Dim index, insertIndex As Integer

        ' The path is built by plain concatenation, so GetCoreRAPath must end with a separator or
        ' iniFile must start with one.
        path = FZ_FormBase.FZ_FormBase.GetCoreRAPath & iniFile
        If Not IO.File.Exists(path) Then
            Exit Sub
        End If

        ' Only the "InsertMenuItem" section is read, and the entries are processed in file order.
        FZ_FormBase.FZ_FormBase.GetProfileData(path, "InsertMenuItem", KeyList, ValueList, itemcount)

        For i As Integer = 0 To itemcount - 1
            value = ValueList(i).ToString
            ' Each value is comma-separated, with the owner menu item's field or property name on
            ' frm first, the insert position second and the add-in entry "key,file.exe[,FLAGS]"
            ' as the rest. Insert failures are ignored.
            loc = value.Split(New Char() {","c}, 3)
            ' Only the insert is guarded. An unknown owner name yields Nothing, and its use below
            ' is caught. A non-numeric position makes Integer.Parse throw out of this method.
            owner = DirectCast(FindControlByFieldName(frm, loc(0)), ToolStripMenuItem)
            ' For example, "menuTool,2,K1,Tool.exe" gives owner menuTool, position 2 and loc(2)
            ' "K1,Tool.exe". Limiting Split to 3 parts keeps the entry's own commas intact.
            index = Integer.Parse(loc(1))
            insertIndex = index
            Try
                ' A position beyond the owner's item count makes Insert throw, and the entry is
                ' then silently skipped.
                owner.DropDownItems.Insert(insertIndex, MakeAdinMenuItem(loc(2)))
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' フィールド名やプロパティ名でコントロールを返す
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <param name="name"></param>
    ''' <returns></returns>
    Private Shared Function FindControlByFieldName(ByVal frm As Form, ByVal name As String) As Object
        Dim classType As System.Type
        Dim info As System.Reflection.FieldInfo
        Dim pInfo As System.Reflection.PropertyInfo

        ' DeclaredOnly restricts the search to members declared on frm's runtime type itself, so
        ' inherited fields and properties are not found.
        classType = frm.GetType()

        ' オブジェクトのクラスに定義されている
        ' インスタンスフィールドまたはインスタンスメソッドを列挙する

        pInfo = classType.GetProperty(name, _
                                      System.Reflection.BindingFlags.DeclaredOnly Or _
                                      System.Reflection.BindingFlags.Instance Or _
                                      System.Reflection.BindingFlags.Public Or _
                                      System.Reflection.BindingFlags.NonPublic)
        ' A property wins over a field of the same name.
        If pInfo IsNot Nothing Then
            Return pInfo.GetValue(frm, Nothing)
        End If
        info = classType.GetField(name, _
                                  System.Reflection.BindingFlags.DeclaredOnly Or _
                                  System.Reflection.BindingFlags.Instance Or _
                                  System.Reflection.BindingFlags.Public Or _
                                  System.Reflection.BindingFlags.NonPublic)
        ' Nothing is returned when neither a property nor a field matches.
        If info Is Nothing Then
            Return Nothing
        End If
        Return info.GetValue(frm)
    End Function

    Private Shared Function MakeAdinMenuItem(filename As String) As ToolStripItem
        Dim splitstr() As String
        Dim tipTitle As String, filepath, Dir2dll, Key As String
        Dim miAdd As ToolStripItem
        Dim nomeasure As Boolean
        Dim modeless As Boolean

        ' A blank entry yields Nothing, which callers treat as an item to skip.
        If filename.Trim = "" Then
            Return Nothing
        End If

        ' For example, "K1,Tool.exe Sub,MODELESS NOMEASURESTOP" splits into Key "K1", file part
        ' "Tool.exe Sub" and flags. Any fields after the third are ignored. An entry with no comma
        ' throws at splitstr(1), outside the Try below.
        splitstr = filename.Split(",".ToCharArray)
        nomeasure = False
        modeless = False
        Key = splitstr(0)
        filename = splitstr(1)
        If splitstr.Length > 2 Then
            ' Flags are matched in upper case as space-separated words. Unknown words and empty
            ' tokens from doubled spaces are ignored.
            For Each s As String In splitstr(2).ToUpper.Trim.Split(" "c)
                Select Case s
                    Case "NOMEASURESTOP"
                        nomeasure = True
                    Case "MODELESS"
                        modeless = True
                End Select
            Next
        End If

        Try
            ' With "Tool.exe Sub", tipTitle is "TOOL", filepath is "Tool.exe" and Dir2dll is "
            ' Sub". Without ".EXE", IndexOf returns -1, Substring throws, and the item is dropped.
            tipTitle = filename.ToUpper.Substring(0, filename.ToUpper.IndexOf(".EXE"))
            filepath = filename.Substring(0, filename.ToUpper.IndexOf(".EXE") + 4)
            Dir2dll = filename.Substring(filename.ToUpper.IndexOf(".EXE") + 4)
        Catch
            Return Nothing
        End Try
        ' タイトル情報の読み出し
        Dim dthandle As IntPtr, s1, s2 As String
        ' The menu text comes from the text data named by tipTitle, under the key Dir2dll plus
        ' "Title" trimmed. " Sub" gives "SubTitle", and no suffix gives "Title".
        dthandle = FZ_FormBase.FZ_FormBase.OpenTextData(tipTitle, 0)
        s1 = Dir2dll & "Title"
        s2 = FZ_FormBase.FZ_FormBase.GetText(dthandle, s1.Trim)
        FZ_FormBase.FZ_FormBase.CloseTextData(dthandle)
        ' When the lookup reports "#ERROR", the upper-cased file base name is used as the menu
        ' text.
        If s2 = "#ERROR" Then
            s2 = tipTitle
        End If
        miAdd = New MenuItemAddin(Key, s2, filepath, Dir2dll, nomeasure, modeless)

        Return miAdd
    End Function

    ' ======== ツールメニューの追加・変更部分 end ========
#End Region

    ''' <summary>
    ''' コンテキストメニューを表示する
    ''' </summary>
    Private Sub ViewContextMenu()
        ' The keys are ":" plus the first comma-separated part of each child's ToString. For a
        ' Form this is its type name, for example ":FZ_PanDA.FlowWindow", which matches the menu
        ' item texts.
        Dim menulist As New Collection
        Dim li As LayoutSetting
        Dim lt As FZ_SharedClass.LayoutType

        ' Hidden children are left out, so their menu items stay enabled and the window can be
        ' shown again.
        For Each form As FZ_PanDA_MDIBase In Me.MdiChildren
            If Not CType(form, Control).Visible Then
                Continue For
            End If
            menulist.Add(form, ":" & form.ToString.Split(",")(0))
        Next

        li = New LayoutSetting(LayoutNo)
        ' The layout type of the current layout decides which rule below applies. A missing value
        ' reads as 0.
        lt = CType(li.GetLayoutDataInt("Layout_Type", 0), FZ_SharedClass.LayoutType)

        For Each item As ToolStripItem In Me.ContextMenuStripWindow.Items
            ' セパレータなら対象外
            If TypeOf item IsNot ToolStripMenuItem Then
                Continue For
            End If
            Try
                ' The menu-bar toggle item is identified by its localized text. Its check mark
                ' mirrors the current menu bar visibility.
                If item.Text = Me.GetText("MenuMenuEnable") Then
                    ' メニューバー表示・非表示メニュー
                    CType(item, ToolStripMenuItem).Checked = MainMenuStrip.Visible
                    Continue For
                End If

                ' すでに作成済とせず、チェックする
                If lt = FZ_SharedClass.LayoutType.Coexistence Then
                    ' UsableLayout8
                    If Not item.Tag Is Nothing AndAlso item.Tag.ToString = USABLE_LAYOUT8_WINDOW Then
                        item.Enabled = Not menulist.Contains(item.Text)
                    Else
                        item.Enabled = False
                    End If
                Else
                    ' UsableLayout8
                    item.Enabled = Not menulist.Contains(item.Text)
                End If
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Compares the item text, ignoring case, against six fixed window type names in the same ":"
    ''' form used by ViewContextMenu. Nothing or missing text gives False.
    ''' </summary>
    Private Function isUsableLayout8(ByVal _item As System.Windows.Forms.ToolStripItem) As Boolean
        If (_item Is Nothing OrElse _item.Text Is Nothing) Then Return False
        If _item.Text.ToUpper = ":FZ_PanDA.ImageContainerWindow".ToUpper Then Return True
        If _item.Text.ToUpper = ":FZ_PanDA.JudgeWindow".ToUpper Then Return True
        If _item.Text.ToUpper = ":FZ_PanDA.FlowWindow".ToUpper Then Return True
        If _item.Text.ToUpper = ":FZ_PanDA.ErrorWindow".ToUpper Then Return True
        If _item.Text.ToUpper = ":FZ_PanDA.PictureWindow".ToUpper Then Return True
        If _item.Text.ToUpper = ":FZ_PanDA.LabelWindow".ToUpper Then Return True
        Return False
    End Function

    ''' <summary>コンテキストメニュー表示処理</summary>
    Private Sub ContextMenuStripWindow_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStripWindow.Opening
        ' カーソル位置の取得
        m_ContextMousePoint = Me.pnlLayout.PointToClient(Cursor.Position)

        ' チェック項目の更新
        UpdateMenuLayoutToolStripCheckState()

        ' レイアウト表示・非表示メニューの表示
        AddLayoutSettingMenu(Me.ContextMenuStripWindow.Items, False)

        ' MDIウィンドウ削除
        ContextMenuStripWindow.Items.Add(MenuLayoutDeleteWindowToolStripMenuItem)

        ' 最背面へ移動
        ContextMenuStripWindow.Items.Add(MenuLayoutSendToBackToolStripMenuItem)
        ' 透過色に設定
        ContextMenuStripWindow.Items.Add(MenuLayoutTransparentColorToolStripMenuItem)
        ' MDIウィンドウコピー
        ContextMenuStripWindow.Items.Add(MenuLayoutCopyMDIWindowToolStripMenuItem)

    End Sub

    ''' <summary>
    ''' Adds or re-shows the MDI window chosen in AddMDIWindowForm. A cancelled dialog, an empty
    ''' name or a name already visible ends the method with no change.
    ''' </summary>
    Private Sub AddDllWindowMenu_Click(sender As Object, e As System.EventArgs) Handles tsmiAddMDIWindow.Click, MenuAddMDIWindowToolStripMenuItem.Click

        Dim w As Integer
        Dim rr As New Rectangle

        Using addform As New AddMDIWindowForm
            addform.Owner = Me
            If Me.FJ_ShowDialog(addform) <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            If addform.AddWindowName = "" Then Exit Sub

            ' １００個以上設定しようとするとエラーメッセージ
            w = 0
            ' Only visible children count toward the limit. A visible child whose Text equals the
            ' chosen name ends the method quietly.
            For Each cw As FZ_PanDA_MDIBase In Me.MdiChildren
                If CType(cw, Control).Visible Then
                    'すでに追加されているものは何もしない
                    If cw.Text = addform.AddWindowName Then Exit Sub
                    w = w + 1
                End If
            Next
            ' w is 100 or more here, so adding one more would exceed the limit of 100 visible
            ' windows.
            If w > 99 Then
                MessageDialog.Show(Me.GetText("MdiAddError"), Me.GetText("ErrorTitle"), MessageBoxButtons.OK)
                Exit Sub
            End If

            ' When no visible child lies in line with the click point, a 320 by 240 window at the
            ' panel origin is used instead.
            If Not Me.GetNewWindowRectangle(rr) Then
                rr.X = 0 : rr.Y = 0 : rr.Width = 320 : rr.Height = 240
            End If

            ' For ":FZ_PanDA.FlowWindow" the lookup uses "FlowWindow", the text between the first
            ' and second '.' after the ':'.
            Dim _targetForm As Windows.Forms.Control = MdiChildren(addform.AddWindowName.Split(":")(1).Split(".")(1))

            ' A hidden window of that kind is reused rather than created again. It is moved to the
            ' free rectangle and its settings are reset.
            If _targetForm IsNot Nothing Then
                Dim form As FZ_PanDA_MDIBase = _targetForm

                ' 非表示になっている場所にMDIウィンドウを再表示する. 
                form.SetBounds(rr.X, rr.Y, rr.Width, rr.Height)
                Dim tgttype As Type = form.GetType
                Try
                    ' The DefaultSetting property is read by reflection. If a window type lacks
                    ' it, the resulting exception is swallowed and its current SettingData is
                    ' kept.
                    form.SettingData = CType(tgttype.GetProperty("DefaultSetting").GetValue(form, Nothing), String)
                Catch Err As Exception
                End Try
                form.RefreshAnchor()
                ' Moving is allowed only while the main form is in layout mode, matching the other
                ' children.
                form.MoveEnabled = _layoutmode

                form.BringToFront()
                form.Visible = True
            Else
                ' A new child is created with "GetDefault" as its settings source. A Nothing
                ' result is tolerated.
                Dim form As FZ_PanDA_MDIBase = Me.AddForm(addform.AddWindowName, _
                                                       rr.X, rr.Y, rr.Width, rr.Height, "GetDefault")

                If form IsNot Nothing Then
                    form.RefreshAnchor()
                    form.MoveEnabled = _layoutmode
                    form.BringToFront()
                End If
            End If

        End Using
    End Sub

    ''' <summary>
    ''' MDI就労には空き領域とサイズを返す
    ''' </summary>
    ''' <param name="rr">位置とサイズが入る</param>
    ''' <returns>True:成功,False:失敗</returns>
    Private Function GetNewWindowRectangle(ByRef rr As Rectangle) _
            As Boolean
        ' Starts from the whole pnlLayout client area and shrinks it toward m_ContextMousePoint,
        ' so it depends on the Opening handler having stored that point.
        Dim flags As Integer = 0
        Dim form As FZ_PanDA_MDIBase
        Dim r2 As Rectangle
        Dim i1, i2, i3, i4 As Integer

        With Me.pnlLayout.ClientRectangle
            i1 = .Left : i2 = .Top : i3 = .Right : i4 = .Bottom
        End With

        ' For example, with an 800 by 600 panel, a click at (100,300) and a child at (50,50) sized
        ' 200 by 100, the child spans X 50 to 250. The click lies below its bottom at 150, so the
        ' top moves to 150 and the result is (0,150,800,450).
        For Each form In Me.MdiChildren
            ' エラーガードは不要だが、
            If form Is Nothing Then
                Continue For
            End If

            If Not form.Visible Then
                Continue For
            End If

            ' Widthを構造体に格納
            r2 = New Rectangle
            r2.Location = form.Location
            r2.Size = form.Size

            ' コンテキストメニューの左か右にできる
            If r2.Left <= m_ContextMousePoint.X AndAlso _
               m_ContextMousePoint.X <= r2.Right Then
                If m_ContextMousePoint.Y > r2.Bottom AndAlso _
                   i2 < r2.Bottom Then
                    i2 = r2.Bottom
                End If
                If m_ContextMousePoint.Y < r2.Top AndAlso _
                   i4 > r2.Top Then
                    i4 = r2.Top
                End If
                ' Bit 1 records that some child overlapped the click column, and bit 2 below
                ' records an overlap in its row.
                flags = flags Or 1
            End If

            ' コンテキストメニューの上か下にできる
            If r2.Top <= m_ContextMousePoint.Y AndAlso _
               m_ContextMousePoint.Y <= r2.Bottom Then
                If m_ContextMousePoint.X > r2.Right AndAlso _
                   i1 < r2.Right Then
                    i1 = r2.Right
                End If
                If m_ContextMousePoint.X < r2.Left AndAlso _
                   i3 > r2.Left Then
                    i3 = r2.Left
                End If
                flags = flags Or 2
            End If
        Next

        ' rr is filled even when False is returned. In that case it holds the full panel, which
        ' the caller replaces with its fallback.
        rr.X = i1 : rr.Y = i2
        rr.Width = i3 - i1
        rr.Height = i4 - i2

        ' False means no visible child shared a row or column with the click point.
        Return IIf(flags <> 0, True, False)

    End Function

#Region "Inspection/Product software"

    ''' <summary>
    ''' Runs only when connected to a controller and access to the function is granted.
    ''' </summary>
    Private Sub MenuDataTransToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuDataTransToolStripMenuItem.Click
        If FZ_FormBase.FZ_FormBase.GetOperatingMode = FZ_FormBase.FZ_FormBase.OperatingMode.WithController Then
            ' コントローラー動作時以外は何もしない
            If Not Security.CheckAccessFunction("\\SyncData") Then
                Exit Sub
            End If

            ' A non-zero result from SyncData is a failure. If MeasureStop then also fails, the
            ' "RemoteEdit" message is shown. Otherwise the transfer error is shown and measurement
            ' is restarted.
            If 0 <> SyncData(0, 1) Then
                If 0 <> MeasureStop(0) Then
                    ' エラーダイアログを表示する
                    MessageDialog.Show(Me.GetText("RemoteEdit"))
                Else
                    MessageDialog.Show(Me.GetText("ErrorDataTrans"), Me.GetText("ErrorTitle"), MessageBoxButtons.OK)
                    Call MeasureStart()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same flow as the data transfer handler but calls NonstopSync, with the same
    ''' failure handling.
    ''' </summary>
    Private Sub MenuNonstopSyncToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuNonstopSyncToolStripMenuItem.Click
        If FZ_FormBase.FZ_FormBase.GetOperatingMode = FZ_FormBase.FZ_FormBase.OperatingMode.WithController Then
            ' コントローラー動作時以外は何もしない
            If Not Security.CheckAccessFunction("\\NonstopSync") Then
                Exit Sub
            End If

            If 0 <> NonstopSync() Then
                If 0 <> MeasureStop(0) Then
                    ' エラーダイアログを表示する
                    MessageDialog.Show(Me.GetText("RemoteEdit"))
                Else
                    MessageDialog.Show(Me.GetText("ErrorDataTrans"), Me.GetText("ErrorTitle"), MessageBoxButtons.OK)
                    Call MeasureStart()
                End If
            End If
        End If
    End Sub

#End Region

    Private Sub OperationLogToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OperationLogToolStripMenuItem.Click
        ' A denied access check returns before the dialog is created.
        If Not Security.CheckAccessFunction("\\OperationLog") Then
            Exit Sub
        End If

        ' The log dialog is modal and owned by the main window. Using disposes it after it closes.
        Using dlg As New OperationLogForm()
            dlg.Owner = Me
            Me.FJ_ShowDialog(dlg)
        End Using
    End Sub

    Public Sub DragDropFile(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)

        Dim strArr() As String
        Dim str As String

        ' Only the first dropped file is loaded. The layout is refreshed afterwards whatever
        ' LoadFile returns.
        strArr = e.Data.GetData(DataFormats.FileDrop)
        str = strArr(0)
        LoadFile(str)
        Call RefreshLayout(LayoutNo, True)

    End Sub

    ''' <summary>
    ''' Chooses the loader by lower-cased extension, including the dot, and returns False for an
    ''' unknown extension or a non-zero load error code. Data loads are enclosed by MeasureStop and
    ''' MeasureStart so that measurement is paused while data is replaced.
    ''' </summary>
    Private Function LoadFile(LoadFileName As String) As Boolean
        Dim ext As String
        Dim errCode As Integer = 0

        Try


            ext = IO.Path.GetExtension(LoadFileName).ToLower

            If ext = FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.INI) Then
                ' INIファイルのロード

                MeasureStop()
                ' The caution dialog is shown before the load. DoEvents lets the screen repaint
                ' before the load blocks the UI thread.
                MessageDialog.Show(Me.GetText("LoadSYSCaution1"), Me.GetText("LoadProgressTitle"))
                Application.DoEvents()

                errCode = SaveLoad.LoadSystemDataFile(LoadFileName)

                MeasureStart()

            ElseIf ext = FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.SCN) Then
                ' SCNファイルのロード
                MeasureStop()
                errCode = LoadScene(GetSceneNo(), LoadFileName)

                MeasureStart()
            ElseIf ext = FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.SGP) Then
                ' SGPファイルのロード
                MeasureStop()
                errCode = LoadSceneGroup(GetSceneGroupNo(), LoadFileName)

                MeasureStart()
            ElseIf ext = FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.BKD) Then
                ' BKDファイルのロード
                MeasureStop()

                MessageDialog.Show(Me.GetText("LoadBKDCaution1") & vbNewLine & _
                                   Me.GetText("LoadBKDCaution2") & vbNewLine & _
                                   Me.GetText("LoadBKDCaution3") _
                                   , Me.GetText("LoadProgressTitle"))
                Application.DoEvents()

                errCode = SaveLoad.LoadBackupDataFile(LoadFileName)

                MeasureStart()
            ElseIf ext = ".exe" Then
                ' Executables are launched directly. errCode stays 0, so this path returns True.
                FZ_FormBase.FZ_FormBase.Execute2(LoadFileName, "")
            ElseIf ext = ".zip" Then
                ' 特殊展開zipファイルのロード
                Try
                    Dim drcData As String
                    Dim fb As String
                    Dim ff As String
                    ' Entry names are decoded with code page 932 (Shift_JIS).
                    Using z As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(LoadFileName, New Ionic.Zip.ReadOptions With {.Encoding = System.Text.Encoding.GetEncoding(932)})
                        '展開する
                        drcData = IO.Path.GetTempPath() & "FZ-DEMO"
                        fb = IO.Path.Combine(drcData, "FZ-Demo.exe")
                        ff = IO.Path.Combine(drcData, IO.Path.GetFileNameWithoutExtension(LoadFileName), "FZ-Demo.exe")

                        ' 展開先フォルダの外を指すエントリがあれば展開しない
                        For Each entry As Ionic.Zip.ZipEntry In z
                            ' Every entry is checked before anything is deleted or written. One
                            ' outside entry leaves the Try, nothing is extracted, and Using still
                            ' disposes the archive.
                            If Not IsPathInsideFolder(drcData, entry.FileName) Then
                                Exit Try
                            End If
                        Next

                        ' Results of an earlier extraction are removed so that old files cannot be
                        ' launched from the folder.
                        If IO.Directory.Exists(drcData) Then
                            IO.Directory.Delete(drcData, True)
                        End If

                        z.ExtractAll(drcData)

                        ' The executable at the top of the extraction folder is preferred over the
                        ' one inside a folder named after the zip.
                        If IO.File.Exists(fb) Then
                            FZ_FormBase.FZ_FormBase.Execute2(fb, "")
                        Else
                            If IO.File.Exists(ff) Then
                                FZ_FormBase.FZ_FormBase.Execute2(ff, "")
                            End If
                        End If
                    End Using
                Catch ex As Exception
                End Try
            Else
                ' An unknown extension returns False without any message.
                Return False
            End If

            If errCode <> 0 Then
                Return False
            End If

        Catch ex As Exception
            ' The exception text is shown to the user, and execution then reaches the final Return
            ' True.
            MsgBox(ex.ToString)
        End Try

        Return True
    End Function

    ''' <summary>
    ''' 相対パスがフォルダの内側を指しているかを返す
    ''' </summary>
    Private Shared Function IsPathInsideFolder(ByVal folder As String, ByVal relativePath As String) As Boolean
        ' The base path ends in exactly one separator, so a sibling such as "FZ-DEMO2" does not
        ' pass the prefix test for "FZ-DEMO".
        Dim baseFull As String = IO.Path.GetFullPath(folder).TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
        ' GetFullPath resolves ".." segments. An entry "..\a.exe" therefore resolves to the temp
        ' folder itself and fails the test, and a rooted entry replaces the folder entirely in
        ' Combine.
        Dim targetFull As String = IO.Path.GetFullPath(IO.Path.Combine(folder, relativePath))
        Return targetFull.StartsWith(baseFull, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' メニューの移動？を制御しているよう
    ''' </summary>
    ''' <param name="m"></param>
    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.LinkDemand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)>
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' While full screen or locked, the maximize system command (274 is &H112) and the
        ' title-bar double click named in the comment below are swallowed. The low four bits of
        ' WParam belong to the system and are masked off before comparing.
        If maxim = True Or lock = True Then
            Select Case m.Msg
                Case 274
                    If (CLng(m.WParam.ToInt64) And &HFFF0&) = &HF030& Then
                        '最大化ボタン無効
                        m.Result = IntPtr.Zero
                        Return
                    End If
                    Exit Select
                Case 163
                    '最大化ボタンダブルクリック無効
                    m.Result = IntPtr.Zero
                    Return
            End Select
        End If
        ' While full screen, fixed, or shown as a child, resizing is blocked. Edge hit-test
        ' results are rewritten to a plain border, and the size command is dropped.
        If maxim = True Or bFixedWindow = True Or Me.IsChild = True Then
            Select Case m.Msg
                Case &H84
                    ' The base handler runs first to obtain the default hit-test result, which is
                    ' then remapped.
                    MyBase.WndProc(m)
                    Select Case m.Result.ToInt32
                        'HTLEFT, HTRIGHT, HTTOP, HTTOPLEFT, HTTOPRIGHT, HTBOTTOM, HTBOTTOMLEFT, HTBOTTOMRIGHT
                        Case HTLEFT, HTRIGHT, HTTOP, HTTOPLEFT, HTTOPRIGHT, HTBOTTOM, HTBOTTOMLEFT, HTBOTTOMRIGHT
                            '境界線に代替処理
                            m.Result = New IntPtr(HTBORDER)
                    End Select
                    ' Returning here keeps the message from being passed to the base handler a
                    ' second time below.
                    Return
                Case &H112
                    If (CLng(m.WParam.ToInt64) And &HFFF0&) = &HF000& Then
                        'サイズ変更コマンドをキャンセル
                        Return
                    End If
                    Exit Select
            End Select
        End If
        ' Every message not consumed above goes to the base form.
        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Sets bFixedWindow, which WndProc reads to block resizing.
    ''' </summary>
    Private Sub SetFixedWindow(ByVal bFixed As Boolean)
        If (bFixed) Then
            bFixedWindow = True
        Else
            bFixedWindow = False
        End If
    End Sub
    ''' <summary>
    ''' タイトルバーなし、クライアント最大化モードへの設定
    ''' </summary>
    ''' <param name="mode">
    ''' True: クライアント最大化モードとする.
    ''' False: クライアント最大化モード解除. 
    ''' </param>
    ''' <param name="noTitlebar">
    ''' True: タイトルバーなしモードとする. <paramref name="mode" />として
    ''' FalseかつnoTitlebar で呼び出すと、単にもとに戻る. 
    ''' </param>
    Public Sub SetFullScreen(ByVal mode As Boolean, ByVal noTitlebar As Boolean)
        ' A call with both the mode and the title-bar choice unchanged does nothing.
        If maxim = mode And _noTitleBar = noTitlebar Then Exit Sub
        If mode = True Then
            ' The settings are saved only on entering full screen from normal mode. This keeps the
            ' saved normal bounds from being overwritten with full-screen bounds, and the
            ' LoadWindowSetting call below restores them.
            If maxim <> mode Then
                SaveWindowSetting(LayoutNo, LWS_AllSettings, Me.MenuStripMain.Visible, mode, Me.ControlBox)
            End If
            If noTitlebar Then
                SetFormBorderStyle(Windows.Forms.FormBorderStyle.None)
            Else
                SetFormBorderStyle(Windows.Forms.FormBorderStyle.Sizable)
            End If
            ' The form covers the full bounds of the screen it is on, not just the working area.
            Me.SetBounds(Windows.Forms.Screen.GetBounds(Me).Left, Windows.Forms.Screen.GetBounds(Me).Top, _
                        Windows.Forms.Screen.GetBounds(Me).Width, Windows.Forms.Screen.GetBounds(Me).Height)
            maxim = True
            _noTitleBar = noTitlebar
        Else
            ' Leaving full screen always restores a sizable border and the saved bounds, while
            ' _noTitleBar keeps its last value.
            SetFormBorderStyle(Windows.Forms.FormBorderStyle.Sizable)
            LoadWindowSetting(LayoutNo, LWS_Bounds)
            maxim = False
        End If
    End Sub

    '======================================================================
    ' タイトルバー隠す
    '======================================================================
    'const long できないので...
    '======================================================================
    ' 全て
    '======================================================================
    'const long できないので...

#Region "private File"
    '''---------------------------------
    ''' <summary>
    ''' ウィンドウ設定を保存します。
    ''' </summary>
    ''' <param name="layoutNo">レイアウト番号
    ''' </param>
    ''' <param name="setting">保存したい設定項目をビットの組み合わせで指定します。
    ''' </param>
    ''' <param name="menuVisible">メニューの表示状況を指定します。
    ''' </param>
    ''' <param name="maximMode">最大化の状態を指定します。
    ''' </param>
    ''' <param name="controlBoxVisible">制御ボックスの表示状況を指定します。
    ''' </param>
    '''---------------------------------
    Private Sub SaveWindowSetting(ByVal layoutNo As Integer, ByVal setting As Integer, _
                                       ByVal menuVisible As Boolean, ByVal maximMode As Boolean, _
                                       ByVal controlBoxVisible As Boolean)

        ' Fields are appended in a fixed order, and appending stops at the first bit not set in
        ' setting, so the stored value is always a prefix. Location, Size and Maxim without Menu
        ' give just "10\20\1024\768".
        Dim data As String
        Dim data2 As String
        Dim flg As Boolean

        data = ""
        data2 = ""
        flg = True

        If ((setting And LWS_Location) <> 0 AndAlso _
             flg <> False) Then
            data = data & Me.Left.ToString & "\" & Me.Top.ToString
        Else
            flg = False
        End If
        If ((setting And LWS_Size) <> 0 AndAlso _
             flg <> False) Then
            data = data & "\" & Me.Width.ToString & "\" & Me.Height.ToString
        Else
            flg = False
        End If
        If ((setting And LWS_Menu) <> 0 AndAlso _
             flg <> False) Then
            data = data & "\" & menuVisible.ToString
        Else
            flg = False
        End If
        If ((setting And LWS_Maxim) <> 0 AndAlso _
             flg <> False) Then
            data = data & "\" & maximMode.ToString
        Else
            flg = False
        End If
        If ((setting And LWS_ControlBox) <> 0 AndAlso _
            flg <> False) Then
            data = data & "\" & controlBoxVisible.ToString
        Else
            flg = False
        End If

        ' The value is stored under "PanDA" with a key that includes the layout number, for
        ' example "Layout1_WindowSetting".
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & CStr(layoutNo) & "_WindowSetting", data)

        ' The second string follows the same prefix rule. The location is always written as "0\0",
        ' followed by the pnlDisplay client size, lock and _noTitleBar, for example
        ' "0\0\800\600\False\True".
        flg = True
        If ((setting And LWS_Location) <> 0 AndAlso _
             flg <> False) Then
            data2 = data2 & "0\0"
        Else
            flg = False
        End If
        If ((setting And LWS_Size) <> 0 AndAlso _
             flg <> False) Then
            data2 = data2 & "\" & CStr(pnlDisplay.ClientSize.Width) & "\" & CStr(pnlDisplay.ClientSize.Height)
        Else
            flg = False
        End If
        If ((setting And LWS_Lock) <> 0 AndAlso _
             flg <> False) Then
            data2 = data2 & "\" & lock.ToString
        Else
            flg = False
        End If
        If ((setting And LWS_UnvisibleTitle) <> 0 AndAlso _
             flg <> False) Then
            data2 = data2 & "\" & _noTitleBar.ToString
        Else
            flg = False
        End If
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & CStr(layoutNo) & "_ClientSetting", data2)

    End Sub

#End Region
End Class
