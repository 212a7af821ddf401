' Edits the button layout of a tool window inside a settings form. The user adds image buttons to
' a guide panel, gives each one a function through a context menu and a selection dialog, and
' sizes and arranges them in a grid. Only panel children whose name is longer than seven
' characters and starts with "toolbtn" (any case) count as tool buttons, and adding, layout,
' fitting and saving each rescan the panel for them. Settings persist as a single string that
' LoadSettingData turns back into buttons before ReplaceButton grids them, and the size and column
' fields trigger the same relayout.
Partial Public Class ToolWindow_setting
    Inherits FZ_PanDA_MDIBase_Setting
    ''' <summary>
    ''' The button whose context menu was last opened; the delete and function-selection handlers
    ''' act on it, so ToolButtonClick must have run first.
    ''' </summary>
    Dim clickbtn As FZ_CustomControl.ImageButton
    Dim btnsize_w As Integer = 64
    Dim btnsize_h As Integer = 64
    ''' <summary>
    ''' Number of columns per grid row, not a total button count.
    ''' </summary>
    Dim btnnum As Integer = 64
    Private Sub ToolButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        clickbtn = DirectCast(sender, FZ_CustomControl.ImageButton)

        ' Opens the menu at the button's centre, e.g. (32,32) for the default 64x64 size.
        ContextMenuStrip1.Show(sender, New Point(CInt(btnsize_w / 2), CInt(btnsize_h / 2)))


    End Sub
    ''' <summary>
    ''' Only a leaf menu item, one with no dropdown items, copies its text and tag onto the clicked
    ''' button; parent items do nothing.
    ''' </summary>
    Private Sub MenuSelectClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dropitem = DirectCast(sender, ToolStripMenuItem).DropDownItems
        If (dropitem Is Nothing OrElse dropitem.Count = 0) Then
            clickbtn.Text = DirectCast(sender, ToolStripMenuItem).Text
            clickbtn.Tag = DirectCast(sender, ToolStripMenuItem).Tag
        End If

    End Sub
    ''' <summary>
    ''' Unhooks and disposes the removed button, then relays out the rest so the gap closes.
    ''' </summary>
    Private Sub ButtonDelete(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuDeleteButton.Click

            pnlGuide.Controls.Remove(clickbtn)
            RemoveHandler clickbtn.Click, AddressOf ToolButtonClick
            clickbtn.Dispose()
            ReplaceButton()

    End Sub
    ''' <summary>
    ''' Places tool buttons row-major in panel control order, e.g. with 3 columns and 64x64 size the
    ''' fifth button (k=4) sits at column 1, row 1, location (64,64).
    ''' </summary>
    Private Sub ReplaceButton()
        Dim k As Integer = 0
        For Each ctl As Control In pnlGuide.Controls

            ' The length check keeps Substring in range and excludes a control named exactly
            ' "toolbtn".
            If (ctl.Name.Length > 7) Then
                If (ctl.Name.Substring(0, 7).ToLower() = "toolbtn") Then

                    Dim imgbtn As FZ_CustomControl.ImageButton = DirectCast(ctl, FZ_CustomControl.ImageButton)
                    imgbtn.Size = New Size(btnsize_w, btnsize_h)
                    imgbtn.Location = New Point(CInt((k Mod btnnum) * btnsize_w), CInt(Math.Floor(CDbl(k) / CDbl(btnnum)) * btnsize_h))
                    k += 1
                End If
            End If
        Next

    End Sub
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' A Nothing caption makes the new button show its own generated name, and its tag is
        ' empty.
        _addButton(Nothing, "")
        ReplaceButton()
    End Sub
    Private Sub _addButton(ByVal tagstr As String)
        ' Resolves the tag to a FuncInfo through the owner, which must be a ToolWindow, so the
        ' caption comes from the stored function's title.
        Dim fnc As ToolWindow.FuncInfo = DirectCast(Me.OwnerForm, ToolWindow).CreateFunctionInfoTag(tagstr)
        _addButton(fnc.Title, tagstr)
    End Sub
    Private Sub _addButton(ByVal textstr As String, ByVal tagstr As String)
        ' The new name's index is the current tool-button count, e.g. three existing buttons give
        ' "toolbtn3".
        Dim k As Integer = 0

        For Each ctl As Control In pnlGuide.Controls

            If (ctl.Name.Length > 7) Then
                If (ctl.Name.Substring(0, 7).ToLower() = "toolbtn") Then

                    k += 1
                End If
            End If
        Next
        Dim imgbtn As New FZ_CustomControl.ImageButton
        imgbtn.Name = "toolbtn" & k
        ' Copies the font of the Add button so new buttons match it.
        imgbtn.Font = New Font(btnAdd.Font.Name, btnAdd.Font.Size, btnAdd.Font.Style)
        If (textstr Is Nothing) Then
            imgbtn.Text = imgbtn.Name
        Else
            ' Captions pass through the language lookup before display.
            imgbtn.Text = FZ_FormBase.FZ_FormBase.GetLanguageString(textstr)
        End If
        imgbtn.Tag = tagstr

        AddHandler imgbtn.Click, AddressOf ToolButtonClick
        ' Added last to Controls, so ReplaceButton puts it at the end of the grid.
        pnlGuide.Controls.Add(imgbtn)
    End Sub


    Private Sub ToolForm_setting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Fills the two tree roots: index 0 from the main form's menu, index 1 from the custom
        ' dialog file; the selection dialog uses them later.
        MakeFunctionList(tncSelectItemList(0), GetMainForm().MenuStripMain.Items)
        MakeUserDialogList(tncSelectItemList(1))

        pnlGuide.Size = New Size(OwnerForm.Width, OwnerForm.Height)
        ' The visible area is capped to the parent less margins, e.g. owner 800x600 in a 1000x700
        ' parent gives 800x520.
        pnlGuideArea.Size = New Size(Math.Min(OwnerForm.ParentForm.Width - 40, OwnerForm.Width), Math.Min(OwnerForm.ParentForm.Height - 180, OwnerForm.Height))

        ' The form only grows, to fit the area plus the same 40 and 180 margins.
        Me.Size = New Size(Math.Max(Me.Width, pnlGuideArea.Width + 40), Math.Max(Me.Height, pnlGuideArea.Height + 180))
    End Sub

    ''' <summary>
    ''' Recurses through the menu; p counts depth, rising on entry and falling on each exit path.
    ''' </summary>
    Private Sub MakeFunctionList(ByRef ctmenu As TreeNode, ByVal mainmenu As ToolStripItemCollection)

        p += 1
        If (mainmenu Is Nothing OrElse mainmenu.Count = 0) Then

            p -= 1
            Return
        End If
        Dim curnode As TreeNode
        For Each cmsitem As ToolStripItem In mainmenu

            Dim cmitemroot As ToolStripMenuItem
            ' Items that are not menu items fail the cast and are skipped.
            Try
                cmitemroot = DirectCast(cmsitem, ToolStripMenuItem)
            Catch ex As Exception
                Continue For
            End Try
            ' A tag of "NO" hides the item together with its whole submenu.
            If (cmitemroot.Tag IsNot Nothing AndAlso cmitemroot.Tag.ToString = "NO") Then
                Continue For
            End If
            curnode = New TreeNode(cmitemroot.Text)
            Dim nodefunc As New ToolWindow.FuncInfo
            nodefunc.Kind = ToolWindow.ListKind.LIST_MENULIST
            nodefunc.Ident = cmitemroot.Name
            nodefunc.Title = cmitemroot.Text
            nodefunc.Param = ""
            curnode.Tag = nodefunc
            curnode.Name = cmitemroot.Name
            ctmenu.Nodes.Add(curnode)

            MakeFunctionList(curnode, cmitemroot.DropDownItems)
        Next
        p -= 1
    End Sub

    Private p As Integer = 0
    ''' <summary>
    ''' Reads DialogCount, then each "DialogN" entry naming a section that holds DialogID and
    ''' DialogTitle; nodes show "ID title".
    ''' </summary>
    Private Sub MakeUserDialogList(ByRef ctmenu As TreeNode)

        Dim cdlglist As New List(Of String)
        Dim cdlgxmlfile As String = IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.SETTING), "CustomDialog.xml")
        Dim ser As New AppFrameLib.Serializer(cdlgxmlfile, "CustomDialog", True)

        Dim dlgcount As Integer = 0

        ser.GetValue("DialogSetting.DialogList", "DialogCount", GetType(Integer), dlgcount)

        For i As Integer = 0 To dlgcount - 1

            Dim nodename As String = ""
            ser.GetValue("DialogSetting.DialogList", "Dialog" & i.ToString, GetType(String), nodename)
            Dim CdlgId As String = ""
            ser.GetValue(nodename, "DialogID", GetType(String), CdlgId)
            Dim CdlgName As String = ""
            ser.GetValue(nodename, "DialogTitle", GetType(String), CdlgName)
            CdlgName = FZ_FormBase.FZ_FormBase.GetLanguageString(CdlgName)
            Dim cdlgnode As New TreeNode(CdlgId & " " & CdlgName)
            Dim nodefunc As New ToolWindow.FuncInfo

            nodefunc.Kind = ToolWindow.ListKind.LIST_USERDIALOG
            nodefunc.Ident = CdlgId
            nodefunc.Title = CdlgName
            cdlgnode.Tag = nodefunc
            cdlgnode.Name = CdlgId
            ctmenu.Nodes.Add(cdlgnode)

        Next

    End Sub


    ''' <summary>
    ''' Same traversal as MakeUserDialogList, collecting only the dialog IDs.
    ''' </summary>
    Private Function GetDialogIdList() As String()

        Dim cdlglist As New List(Of String)
        Dim cdlgxmlfile As String = IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.SETTING), "CustomDialog.xml")
        Dim ser As New AppFrameLib.Serializer(cdlgxmlfile, "CustomDialog", True)

        Dim dlgcount As Integer = 0
        ser.GetValue("DialogSetting.DialogList", "DialogCount", GetType(Integer), dlgcount)
        For i As Integer = 0 To dlgcount - 1

            Dim nodename As String = ""
            ser.GetValue("DialogSetting.DialogList", "Dialog" & i.ToString, GetType(String), nodename)
            Dim CdlgId As String = ""
            ser.GetValue(nodename, "DialogID", GetType(String), CdlgId)
            cdlglist.Add(CdlgId)

        Next

        Return cdlglist.ToArray
    End Function
    Protected Overrides Function SaveSettingData() As Boolean
        ' Format is width$height$columns, then a tab and each button's tag in panel order, e.g.
        ' "64$64$4<tab>tagA<tab>tagB".
        SettingData = btnsize_w & "$" & btnsize_h & "$" & btnnum
        For Each ctl As Control In pnlGuide.Controls
            If (ctl.Name.Length > 7) Then
                If (ctl.Name.Substring(0, 7).ToLower() = "toolbtn") Then

                    Me.SettingData &= vbTab
                    Me.SettingData &= ctl.Tag.ToString()

                End If
            End If
        Next

        Return True
    End Function

    Protected Overrides Sub LoadSettingData()

        ' An empty string leaves the default 64/64/64 values and no buttons.
        If (SettingData = "") Then
            Return
        End If
        Dim bs() As String
        Dim ds() As String = SettingData.Split(vbTab)
        bs = ds(0).Split("$")
        btnsize_w = Integer.Parse(bs(0))
        btnsize_h = Integer.Parse(bs(1))
        btnnum = Integer.Parse(bs(2))
        ' Setting these controls fires their ValueChanged handlers, which relay out the grid.
        numSizeW.Value = btnsize_w
        numSizeH.Value = btnsize_h
        numButtonCount.Value = btnnum
        ' Every field after the first becomes a button whose caption comes from its tag's FuncInfo
        ' title.
        For i As Integer = 1 To ds.Length - 1
            _addButton(ds(i))

        Next

        ReplaceButton()

    End Sub

    Private Sub numButtonCount_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numButtonCount.ValueChanged
        btnnum = CInt(numButtonCount.Value)
        ReplaceButton()
    End Sub

    Private Sub numSizeW_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSizeW.ValueChanged
        btnsize_w = CInt(numSizeW.Value)
        ReplaceButton()
    End Sub

    Private Sub numSizeH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSizeH.ValueChanged
        btnsize_h = CInt(numSizeH.Value)
        ReplaceButton()
    End Sub

    Protected Overrides Sub SetMessageText()
        Me.btnAdd.Text = Me.GetText("AddButton")
        Me.lblButtonNum.Text = Me.GetText("ButtonNum")
        Me.lblButtonSize.Text = Me.GetText("ButtonSize")
        Me.btnFit.Text = Me.GetText("ButtonSizeFit")
        Me.MenuFunctionSelection.Text = Me.GetText("FunctionSelection")
        Me.MenuDeleteButton.Text = Me.GetText("DeleteButton")


    End Sub
    ''' <summary>
    ''' Root nodes shared with the selection dialog: index 0 menu functions, index 1 user dialogs.
    ''' </summary>
    Dim tncSelectItemList() As TreeNode = {New TreeNode("menu"), New TreeNode("user_dialog")}
    Public Sub New()

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.OpenTextData("FZ-PanDA")

    End Sub

    Private Sub ToolWindow_setting_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.CloseTextData()
    End Sub

    ''' <summary>
    ''' Width is panel width divided by columns; height is panel height divided by the row count
    ''' rounded up, e.g. a 640x480 panel, 4 columns and 6 buttons give 160 and 240.
    ''' </summary>
    Private Sub btnFit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFit.Click
        numSizeW.Value = pnlGuide.Width \ CLng(numButtonCount.Value)
        Dim k As Integer = 0

        For Each ctl As Control In pnlGuide.Controls

            If (ctl.Name.Length > 7) Then
                If (ctl.Name.Substring(0, 7).ToLower() = "toolbtn") Then

                    k += 1
                End If
            End If
        Next
        ' With no buttons the height is left unchanged, avoiding a division by a zero row count.
        If (k > 0) Then
            numSizeH.Value = pnlGuide.Height \ CLng(Math.Ceiling(CDbl(k) / CDbl(btnnum)))
        End If
    End Sub

    Private Sub pnlGuideArea_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlGuideArea.MouseClick, pnlGuide.MouseClick
        ' Clicking either panel moves focus to the outer area.
        pnlGuideArea.Focus()
    End Sub

    ''' <summary>
    ''' Seeds the dialog with the clicked button's caption, tag and resolved FuncInfo; only OK
    ''' writes the caption and tag back, and Using disposes the dialog afterwards.
    ''' </summary>
    Private Sub MenuFunctionSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFunctionSelection.Click
        Using fnselform As New ToolWindow_ButtonSetting
            fnselform.Owner = Me
            Dim fncinf As ToolWindow.FuncInfo = DirectCast(OwnerForm, ToolWindow).CreateFunctionInfoTag(CStr(clickbtn.Tag))
            fnselform.SelectItemList = tncSelectItemList

            fnselform.SelectButtonTitle = clickbtn.Text
            fnselform.SelectButtonTag = clickbtn.Tag
            fnselform.SelectFuncInfo = fncinf
            Dim ret As DialogResult = fnselform.ShowDialog()
            If (ret = System.Windows.Forms.DialogResult.OK) Then
                clickbtn.Text = fnselform.SelectButtonTitle

                clickbtn.Tag = fnselform.SelectButtonTag
            End If
        End Using

    End Sub

End Class
