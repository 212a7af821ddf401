' Dialog that lets the user pick a window type to add to the owning MainWindow. On load, the left
' list shows FZ_PanDA.exe plus each DLL in the folder of the core path that holds a creatable
' FZ_PanDA_MDIBase subclass. Selecting one of those entries calls ShowSmallCategory, which lists
' that file's exported window types with localized descriptions and grays out any that are already
' open or not allowed by the layout. Selection is tracked through item colors, not the ListView's
' own selection. OK copies the highlighted item's Tag into AddWindowName, which the caller reads
' after the dialog closes.
Partial Public Class AddMDIWindowForm

    'メニューで呼び出された追加対象のウインドウの名前
    Public AddWindowName As String = ""

    ''' <summary>
    ''' Set from Owner in From_Load; ShowSmallCategory needs it for MdiChildren and GetLayoutNo, so
    ''' that method only works after the form has loaded.
    ''' </summary>
    Private OwnerMainWindow As MainWindow



    Private Sub ShowLargyCategory()

        lstLargyCategory.BeginUpdate()
        lstLargyCategory.Items.Clear()

        Dim item As System.Windows.Forms.ListViewItem
        ' The main executable is always added first, so Items(0) exists when From_Load selects it.
        item = New System.Windows.Forms.ListViewItem(New String() {"FZ_PanDA"})
        item.Tag = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath, "FZ_PanDA.exe")
        lstLargyCategory.Items.Add(item)

        Dim ra As System.Reflection.Assembly
        Dim mdiForm As FZ_PanDA_MDIBase
        Dim serchDllName As String
        For Each serchDllName In System.IO.Directory.GetFiles(System.IO.Path.GetDirectoryName(FZ_FormBase.FZ_FormBase.GetCoreRAPath), "*.dll")
            Try
                ' A DLL is listed only if it loads and one of its types can actually be created.
                ' Any load, type or constructor failure is swallowed by the empty Catch, and that
                ' file is skipped.
                ra = Reflection.Assembly.LoadFrom(System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath, serchDllName))

                Dim t As System.Type
                For Each t In ra.GetTypes
                    If t.IsSubclassOf(GetType(FZ_PanDA_MDIBase)) Then
                        ' The instance is created only to prove it can be constructed, and is
                        ' disposed at once. Exit For stops at the first match, so each DLL appears
                        ' at most once.
                        mdiForm = TryCast(ra.CreateInstance(t.FullName), FZ_PanDA_MDIBase)
                        If Not mdiForm Is Nothing Then
                            mdiForm.Dispose()
                            mdiForm = Nothing

                            ' The label drops ".dll" from the file name, so "Foo.dll" shows as
                            ' "Foo". The Tag keeps the path that ShowSmallCategory loads.
                            item = New System.Windows.Forms.ListViewItem(New String() {(New System.IO.FileInfo(serchDllName)).Name.Replace(".dll", "")})
                            item.Tag = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath, serchDllName)
                            lstLargyCategory.Items.Add(item)
                            Exit For
                        End If
                    End If
                Next
            Catch
            End Try
        Next

        ' A width of -2 makes WinForms size the column to fill the remaining width.
        lstLargyCategory.Columns.Item(0).Width = -2
        lstLargyCategory.EndUpdate()
    End Sub

    ''' <summary>
    ''' These two colors act as state markers. DisableColor marks an item that cannot be chosen, and
    ''' SelectedColor marks the current pick; ListView_ItemSelectionChanged and
    ''' GetItemFromSmallCategory compare against them.
    ''' </summary>
    Private ReadOnly DisableColor As Color = System.Drawing.Color.LightGray

    Private ReadOnly SelectedColor As Color = System.Drawing.SystemColors.Highlight

    ''' <summary>
    ''' Rebuilds the right list for one file, given its full path. OK stays disabled unless at least
    ''' one usable window type is found, and an empty path leaves the list empty.
    ''' </summary>
    Private Sub ShowSmallCategory(ByVal argFullPath As String)
        Dim openMDIForms As New Collection

        Dim DllShortName As String = ""
        Dim WindowIsUse As Boolean = False
        Dim FZ_PanDA_ResourceId As IntPtr = System.IntPtr.Zero


        Dim WindowDescription As String = ""

        Dim FirstSelectedIndex As Integer = -1

        lstSmallCategory.BeginUpdate()
        Try
            lstSmallCategory.Items.Clear()
            MyClass.btnOK.Enabled = False

            If argFullPath = String.Empty Then
                Return
            End If

            Dim ra As System.Reflection.Assembly
            ra = Reflection.Assembly.LoadFrom(argFullPath)

            DllShortName = (New System.IO.FileInfo(argFullPath)).Name

            'すでに開いているフォームを取得する
            For Each openWindow As FZ_PanDA_MDIBase In OwnerMainWindow.MdiChildren
                ' Only visible MDI children count as open, so a hidden window's type can still be
                ' added.
                If openWindow.Visible <> True Then
                    Continue For
                End If
                ' The key is the part of ToString before the first comma, which is later matched
                ' against type.FullName. Collection.Add throws on a duplicate key. That exception
                ' escapes this method and is shown by ListView_ItemSelectionChanged's handler.
                openMDIForms.Add(openWindow, openWindow.ToString.Split(","c)(0))
            Next

            Try
                ' The text resource is named by the file name up to its first dot, e.g.
                ' "LORLANIA-PanDA.exe" gives "LORLANIA-PanDA".
                FZ_PanDA_ResourceId = FZ_FormBase.FZ_FormBase.OpenTextData(DllShortName.Split("."c)(0), 0)

                Dim type As System.Type
                For Each type In ra.GetExportedTypes()
                    '基本クラスは除外する
                    If type.FullName = "FZ_PanDA.FZ_PanDA_MDIBase" Then
                        Continue For
                    End If

                    If type.IsSubclassOf(GetType(FZ_PanDA_MDIBase)) Then

                        ' The description key comes from the second segment of the type name, e.g.
                        ' "FZ_PanDA.ToolWindow" gives "ToolWindowDescription". On "#ERROR" the
                        ' code retries with the first segment, giving "FZ_PanDADescription".
                        WindowDescription = FZ_FormBase.FZ_FormBase.GetText(FZ_PanDA_ResourceId, type.FullName.Split("."c)(1) & "Description")
                        If WindowDescription = "#ERROR" Then
                            WindowDescription = FZ_FormBase.FZ_FormBase.GetText(FZ_PanDA_ResourceId, type.FullName.Split("."c)(0) & "Description")
                        End If


                        Dim stViewItem As System.Windows.Forms.ListViewItem
                        stViewItem = New System.Windows.Forms.ListViewItem(New String() {type.FullName, WindowDescription})
                        stViewItem.Tag = DllShortName & ":" & type.FullName

                        Dim setting As LayoutSetting = New LayoutSetting(OwnerMainWindow.GetLayoutNo)

                        ' When Layout_Type is -3, isUsableLayout8 also bars certain types, even if
                        ' they are not open.
                        If setting.GetLayoutDataInt("Layout_Type", 0) = -3 Then
                            If isUsableLayout8(type.FullName) = True Then
                                WindowIsUse = Not openMDIForms.Contains(type.FullName)
                            Else
                                WindowIsUse = False
                            End If
                        Else
                            WindowIsUse = Not openMDIForms.Contains(type.FullName)
                        End If

                        If WindowIsUse = False Then
                            stViewItem.ForeColor = DisableColor
                        ElseIf FirstSelectedIndex = -1 Then
                            ' Records the index of the first usable item. Later usable items do
                            ' not change it.
                            FirstSelectedIndex = lstSmallCategory.Items.Count
                        End If

                        lstSmallCategory.Items.Add(stViewItem)
                    End If
                Next

                MyClass.btnOK.Enabled = Not (FirstSelectedIndex = -1)

                If FirstSelectedIndex <> -1 Then
                    'アイテムを選択中にする
                    lstSmallCategory.Items(FirstSelectedIndex).Selected = True
                    lstSmallCategory.Select()

                    'アイテムをビューに表示する
                    lstSmallCategory.EnsureVisible(FirstSelectedIndex)
                End If
            Finally
                ' The handle is closed only if OpenTextData returned one, and the Finally runs
                ' even when the listing throws.
                If FZ_PanDA_ResourceId <> System.IntPtr.Zero Then
                    FZ_FormBase.FZ_FormBase.CloseTextData(FZ_PanDA_ResourceId)
                End If
            End Try

            lstSmallCategory.Columns.Item(1).Width = -2
        Finally
            lstSmallCategory.EndUpdate()
        End Try


    End Sub

    ''' <summary>
    ''' Clear removes columns as well as items. Column widths are taken from the list's current
    ''' Width, and the branch is chosen by comparing control names.
    ''' </summary>
    Private Sub InitListView(ByRef argListView As ListView)
        With argListView
            .Clear()
            .HeaderStyle = ColumnHeaderStyle.Nonclickable
            .HideSelection = True
            .FullRowSelect = True

            Select Case argListView.Name
                Case lstLargyCategory.Name
                    .Columns.Add(Me.GetText("DllName"), .Width - 10)
                Case lstSmallCategory.Name
                    .Columns.Add(Me.GetText("MDIName"), .Width - 280)
                    .Columns.Add(Me.GetText("MDIDescription"), 200)
            End Select

            .Sorting = SortOrder.None
            .View = View.Details
            .Activation = ItemActivation.Standard
            .Items.Clear()
        End With
    End Sub

    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click, btnCancel.Click

        Try
            Select Case CType(sender, System.Windows.Forms.Control).Name
                Case btnOK.Name
                    ' If no item carries SelectedColor, GetItemFromSmallCategory returns Nothing
                    ' and reading Tag throws. The empty Catch then leaves the form open with no
                    ' result set.
                    AddWindowName = CType(GetItemFromSmallCategory().Tag, String)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Case btnCancel.Name
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub From_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim isOpen As Boolean = False

        Try
            ' The cast requires the Owner to be a MainWindow. Only OutOfMemoryException is caught
            ' below, so any other failure leaves this handler.
            OwnerMainWindow = CType(Me.Owner, MainWindow)

            'テキストデータを取得
            Me.OpenTextData("FZ-PanDA")
            isOpen = True

            Me.Text = Me.GetText("MenuAddMDIWindow")

            Label1.Text = Me.GetText("AddMDIWindow")

            btnOK.Text = Me.GetText("MenuOK")
            btnCancel.Text = Me.GetText("MenuCancel")

            Me.InitListView(lstLargyCategory)
            Me.InitListView(lstSmallCategory)

            ' The text data must stay open until here, because InitListView and the list builders
            ' read column titles through GetText. It is closed before selection begins.
            ShowLargyCategory()


            Me.CloseTextData()
            isOpen = False

            Me.Refresh()
            With lstLargyCategory
                .Select()
                ' Selecting the first entry raises ItemSelectionChanged, which fills the right
                ' list for FZ_PanDA.exe.
                .Items(0).Selected = True
            End With

        Catch ex As System.OutOfMemoryException
            Try
                If isOpen Then
                    Me.CloseTextData()
                    isOpen = False
                End If

                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)

                Me.Close()

            Catch ex2 As Exception
            End Try
        End Try

    End Sub

    Private Sub ListView_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles lstSmallCategory.ItemSelectionChanged, lstLargyCategory.ItemSelectionChanged
        Try
            If e.IsSelected = True Then

                ' Picking a grayed item is undone, and the item still painted SelectedColor is
                ' reselected. That item is not gray, so it takes the Else path on the next event.
                If e.Item.ForeColor = DisableColor Then
                    e.Item.Selected = False
                    For Each item As System.Windows.Forms.ListViewItem In CType(sender, System.Windows.Forms.ListView).Items
                        If item.BackColor = SelectedColor Then
                            item.Selected = True
                            item.Focused = True
                        End If
                    Next
                Else
                    ' Every enabled item is reset to normal colors before the new item is painted.
                    ' Gray items keep DisableColor, so they stay marked as unavailable.
                    For Each item As System.Windows.Forms.ListViewItem In CType(sender, System.Windows.Forms.ListView).Items
                        If item.ForeColor <> DisableColor Then
                            item.BackColor = SystemColors.Window
                            item.ForeColor = Color.Black
                        End If
                    Next
                    e.Item.BackColor = SelectedColor
                    e.Item.ForeColor = Color.White

                    ' Only a change in the left list reloads the right list. For a left-list item,
                    ' the Tag holds the file path.
                    If CType(sender, System.Windows.Forms.ListView).Name = lstLargyCategory.Name Then
                        ShowSmallCategory(CType(e.Item.Tag, String))
                    End If

                End If
            End If
        Catch ex As Exception
            MessageDialog.Show(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Finds the pick by its BackColor rather than by SelectedItems. It returns Nothing if no item
    ''' is highlighted.
    ''' </summary>
    Private Function GetItemFromSmallCategory() As System.Windows.Forms.ListViewItem
        For Each item As System.Windows.Forms.ListViewItem In lstSmallCategory.Items
            If item.BackColor = SelectedColor Then
                Return item
            End If
        Next

        Return Nothing
    End Function

    Private Function isUsableLayout8(ByVal _item As String) As Boolean

        ' The comparison ignores case. Each of these four type names returns False, and every
        ' other name returns True.
        If _item.ToUpper() = "FZ_PanDA.TextWindow".ToUpper() Then
            Return False
        End If

        If _item.ToUpper() = "FZ_PanDA.InformationWindow".ToUpper() Then
            Return False
        End If

        If _item.ToUpper() = "FZ_PanDA.MeasureWindow".ToUpper() Then
            Return False
        End If

        If _item.ToUpper() = "FZ_PanDA.ToolWindow".ToUpper() Then
            Return False
        End If

        Return True
    End Function

    Private Sub lstSmallCategory_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSmallCategory.SizeChanged
        lstSmallCategory.BeginUpdate()
        Try
            ' If the column does not exist yet, the exception is swallowed and the width is left
            ' unchanged.
            lstSmallCategory.Columns.Item(1).Width = -2
        Catch
        Finally
            lstSmallCategory.EndUpdate()
        End Try
    End Sub


    Private Sub lstLargyCategory_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstLargyCategory.SizeChanged
        lstLargyCategory.BeginUpdate()
        Try
            lstLargyCategory.Columns.Item(0).Width = -2
        Catch
        Finally
            lstLargyCategory.EndUpdate()
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Set after InitializeComponent, so the form is always resizable whatever the designer
        ' sets.
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
    End Sub

End Class
