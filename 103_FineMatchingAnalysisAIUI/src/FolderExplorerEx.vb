' A TreeView folder picker. MakeTreeViewNode builds the roots: a quick-access node holding one
' group per entry of the "QuickAccess" section, the RAMDisk and USBDisk folders under the first
' folder path, and the drives. Subfolders are loaded lazily. A node whose first child is a
' placeholder tagged "dummy" is listed by GetFolderNode when it expands or when a check change
' reaches it. Each node's StateImageIndex holds one of the four StateIndexValue states. A click on
' the state image toggles the node, copies the state down to every descendant and recomputes the
' ancestors, and a Confirming handler can cancel the change. CheckedFolderPathList turns checks
' into paths relative to the first folder path and back, so the roots must exist first.
Option Explicit On

Imports System.ComponentModel

Public Class FolderExplorerEx
    Inherits TreeView

    ''' <summary>
    '''フォルダーを選択する為の状態インデックス
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum StateIndexValue As Integer
        ''' <summary>
        ''' The values are also indexes into the state image list. ChangeNodeCheckState depends on
        ''' Checked being 0 and UnChecked being 1. The indeterminate values record which plain state
        ''' a parent had before its children diverged.
        ''' </summary>
        Checked = 0 'フォルダーを選択する
        UnChecked = 1 'フォルダーを選択しない
        Indeterminate_Checked = 2 '拡張状態インデックス
        Indeterminate_UnChecked = 3 '拡張状態インデックス
    End Enum

    ''' <summary>
    '''フォルダーサムネール表示(TreeView向け)のNodeが展開される画像種別のインデックス
    ''' </summary>
    Public Enum ImageIndexValue As Integer
        ''' <summary>
        ''' Folder nodes use FolderClose as their ImageIndex and FolderOpen when selected.
        ''' Quick-access nodes use the reverse pairing, LinkFolderOpen and LinkFolderClose.
        ''' </summary>
        FolderOpen = 0
        FolderClose = 1
        ImageFolderOpen = 2
        ImageFolderClose = 3
        LinkFolderOpen = 4
        LinkFolderClose = 5
    End Enum

#Region "プロパティ"

    ''' <summary>
    ''' Get builds a new list on each call by walking every root. Set marks each listed relative
    ''' path Checked, loading and opening every folder on the way to it.
    ''' </summary>
    Public Property CheckedFolderPathList() As Generic.List(Of String)
        Get
            Dim list As New Generic.List(Of String)
            For Each node As TreeNode In Me.Nodes()
                Me.GetCheckedFolderPathList(node, list)
            Next
            Return list
        End Get
        Set(ByVal value As Generic.List(Of String))
            For Each node As TreeNode In Me.Nodes()
                Me.SetCheckedFolderPathList(node, value)
            Next
        End Set
    End Property

    Public Property UnCheckedFolderPathList() As Generic.List(Of String)
        Get
            Return Nothing
        End Get
        Set(ByVal value As Generic.List(Of String))
            ' Clears each listed relative path to UnChecked, using the same prefix walk as the
            ' checked setter.
            For Each node As TreeNode In Me.Nodes()
                Me.SetUnCheckedFolderPathList(node, value)
            Next
        End Set
    End Property
#End Region

#Region "ダブルバッファーComponent"
    ''' <summary>
    ''' Passes straight through to the base TreeView. The constructor turns it on so that large
    ''' batches of node changes draw with less flicker.
    ''' </summary>
    Protected Overrides Property DoubleBuffered() As Boolean
        Get
            Return MyBase.DoubleBuffered
        End Get
        Set(ByVal value As Boolean)
            MyBase.DoubleBuffered = value
        End Set
    End Property
#End Region

#Region "イベント定義"

    ''' <summary>
    ''' NodeCheckStateChanged is raised after every left click on a state image, whether the change
    ''' was kept or rolled back. Confirming is raised after the toggle is applied and before it is
    ''' kept. Setting Cancel undoes it.
    ''' </summary>
    Public Event NodeCheckStateChanged As NodeCheckStateChangedEventHandler
    Public Delegate Sub NodeCheckStateChangedEventHandler(ByVal sender As Object, _
                                                          ByVal e As EventArgs)
    Public Event Confirming As ConfirmingEventHandler
    Public Delegate Sub ConfirmingEventHandler(ByVal sender As Object, _
                                               ByVal e As CancelEventArgs)
#End Region

#Region "画面ロード"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        Me.InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        'ダブルバッファー
        Me.DoubleBuffered = True

    End Sub

#End Region

    ''' <summary>
    ''' Double clicks never reach the base TreeView, so they trigger none of its default
    ''' double-click handling. Only single clicks act on nodes.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        '''''特定のWindowsメッセージ(WM_LBUTTONDBLCLK)を無視する。
        If m.Msg = &H203 Then
            m.Result = IntPtr.Zero
        Else
            MyBase.WndProc(m)
        End If
    End Sub

    ''' <summary>
    ''' checkされたパスのリストを取得する
    ''' </summary>
    ''' <param name="node"></param>
    ''' <param name="list"></param>
    ''' <remarks></remarks>
    Private Sub GetCheckedFolderPathList(ByVal node As TreeNode, _
                                         ByRef list As Generic.List(Of String), Optional ByVal nodeExpand As Boolean = True)

        ' The root path is read again on every recursive call. Paths are stored relative to it and
        ' without the trailing yen mark.
        Dim firstFolderPaht As String = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FirstFolderPath)

        ' Indeterminate_Checked counts as selected. Indeterminate_UnChecked does not, although its
        ' subtree is still searched for checked folders.
        If node.StateImageIndex = CInt(StateIndexValue.Checked) Or node.StateImageIndex = CInt(StateIndexValue.Indeterminate_Checked) Then
            list.Add(FileControl.RemoveYenMark(FileControl.GetRelativePath(node, firstFolderPaht)))
        End If

        ' Only fully UnChecked nodes end the descent. No descendant of such a node is reported,
        ' whatever its own state.
        If node.StateImageIndex <> CInt(StateIndexValue.UnChecked) Then
            For Each n As TreeNode In node.Nodes()
                Me.GetCheckedFolderPathList(n, list, nodeExpand)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Checked状態にする
    ''' </summary>
    ''' <param name="node"></param>
    ''' <param name="paths"></param>
    ''' <remarks></remarks>
    Private Sub SetCheckedFolderPathList(ByVal node As TreeNode, _
                             ByVal paths As Generic.List(Of String), Optional ByVal nodeExpand As Boolean = True)

        Dim firstFolderPaht As String = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FirstFolderPath)
        Dim path_ As String = ""
        Dim path As String = ""
        For Each p As String In paths
            ' Both sides get a trailing yen mark, so "A" and "A\" compare equal in the exact-match
            ' test below.
            path_ = FileControl.AddYenMark(p)
            path = FileControl.AddYenMark(FileControl.GetRelativePath(node, firstFolderPaht))

            ' This is a prefix test on paths that both end in a yen mark. Every ancestor of a
            ' wanted path matches, so each one is loaded and opened on the way down, and "A" does
            ' not match inside "AB". A node already Checked is skipped, but its subtree is still
            ' visited below.
            If path_.StartsWith(path, StringComparison.Ordinal) AndAlso node.StateImageIndex <> CInt(StateIndexValue.Checked) Then
                GetFolderNode(node)
                Me.NodeExpand(node, nodeExpand)
                ' Only the exact match is marked Checked. Its ancestors are then recomputed so
                ' that partial selections show as indeterminate.
                If path_ = path Then
                    node.StateImageIndex = CInt(StateIndexValue.Checked)
                    Me.ChangeStateIndexParentNode(node)
                End If
            End If
        Next

        ' Every loaded child is visited for every path. Folders off the wanted paths keep their
        ' placeholder and are never listed.
        For Each n As TreeNode In node.Nodes()
            Me.SetCheckedFolderPathList(n, paths, nodeExpand)
        Next
    End Sub

    ''' <summary>
    ''' UnChecked状態にする
    ''' </summary>
    ''' <param name="node"></param>
    ''' <param name="paths"></param>
    ''' <remarks></remarks>
    Private Sub SetUnCheckedFolderPathList(ByVal node As TreeNode, _
                                          ByVal paths As Generic.List(Of String), Optional ByVal nodeExpand As Boolean = True)
        Dim firstFolderPaht As String = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FirstFolderPath)
        Dim path_ As String = ""
        Dim path As String = ""
        For Each p As String In paths
            path_ = FileControl.AddYenMark(p)
            path = FileControl.AddYenMark(FileControl.GetRelativePath(node, firstFolderPaht))

            ' Mirrors the checked walk. A node already UnChecked is neither loaded nor changed,
            ' but its children are still visited below.
            If path_.StartsWith(path, StringComparison.Ordinal) AndAlso node.StateImageIndex <> CInt(StateIndexValue.UnChecked) Then
                GetFolderNode(node)
                Me.NodeExpand(node, nodeExpand)
                If path_ = path Then
                    node.StateImageIndex = CInt(StateIndexValue.UnChecked)
                    Me.ChangeStateIndexParentNode(node)
                End If
            End If
        Next

        For Each n As TreeNode In node.Nodes()
            Me.SetUnCheckedFolderPathList(n, paths, nodeExpand)
        Next
    End Sub

    ''' <summary>
    ''' 子ノードのCheck状態を変更する
    ''' </summary>
    ''' <param name="targetNode"></param>
    ''' <remarks></remarks>
    Private Sub ChangeStateIndexChildNode(ByVal targetNode As TreeNode, Optional ByVal nodeExpand As Boolean = True)
        ' Each child is loaded before recursing into it. The walk therefore reaches the whole
        ' folder subtree on disk, not just the nodes already shown, and leaves every one of them
        ' in targetNode's state.
        For Each n As TreeNode In targetNode.Nodes()
            'TreeViewに対象の子ノードを展開する
            Me.NodeExpand(n, nodeExpand)
            n.StateImageIndex = targetNode.StateImageIndex
            Me.ChangeStateIndexChildNode(n, nodeExpand)
        Next
    End Sub

    ''' <summary>
    ''' 親ノードのCheck状態を変更する
    ''' </summary>
    ''' <param name="targetNode"></param>
    ''' <remarks></remarks>
    Private Sub ChangeStateIndexParentNode(ByVal targetNode As TreeNode)
        ' Recomputes each ancestor from its direct children, up to the root. Only children exactly
        ' Checked or UnChecked are counted, so any indeterminate child keeps the parent
        ' indeterminate.
        If targetNode.Parent IsNot Nothing Then
            Dim targetNodeCheckedCount As Integer = 0
            Dim targetNodeUnCheckedCount As Integer = 0
            For Each n As TreeNode In targetNode.Parent.Nodes()
                If n.StateImageIndex = CInt(StateIndexValue.Checked) Then
                    targetNodeCheckedCount += 1
                End If
                If n.StateImageIndex = CInt(StateIndexValue.UnChecked) Then
                    targetNodeUnCheckedCount += 1
                End If
            Next

            ' A parent never switches between the checked and unchecked families here. It only
            ' moves between its own plain state and its indeterminate variant. For example, an
            ' UnChecked parent whose children are all Checked becomes Indeterminate_UnChecked.
            If targetNodeUnCheckedCount = targetNode.Parent.Nodes.Count And _
                (targetNode.Parent.StateImageIndex = _
                    CInt(StateIndexValue.UnChecked) Or _
                targetNode.Parent.StateImageIndex = _
                    CInt(StateIndexValue.Indeterminate_UnChecked)) Then
                targetNode.Parent.StateImageIndex = CInt(StateIndexValue.UnChecked)
            ElseIf targetNodeCheckedCount = targetNode.Parent.Nodes.Count And _
                (targetNode.Parent.StateImageIndex = _
                    CInt(StateIndexValue.Checked) Or _
                targetNode.Parent.StateImageIndex = _
                    CInt(StateIndexValue.Indeterminate_Checked)) Then
                targetNode.Parent.StateImageIndex = CInt(StateIndexValue.Checked)
            Else
                ' Example: a Checked parent has three children, and one is cleared. The counts are
                ' 2 checked and 1 unchecked, so the parent becomes Indeterminate_Checked. Checking
                ' that child again gives 3 checked, and the parent returns to Checked. An already
                ' indeterminate parent is left as it is.
                If targetNode.Parent.StateImageIndex = _
                    CInt(StateIndexValue.Checked) Then
                    targetNode.Parent.StateImageIndex = _
                        CInt(StateIndexValue.Indeterminate_Checked)
                ElseIf targetNode.Parent.StateImageIndex = _
                    CInt(StateIndexValue.UnChecked) Then
                    targetNode.Parent.StateImageIndex = _
                        CInt(StateIndexValue.Indeterminate_UnChecked)
                End If
            End If

            ' The grandparent's counts depend on the state just written, so the update has to go
            ' upward one level at a time.
            ChangeStateIndexParentNode(targetNode.Parent)
        End If
    End Sub

    ''' <summary>
    ''' targetNodeのCheck状態を変更する
    ''' </summary>
    ''' <param name="node"></param>
    ''' <remarks></remarks>
    Public Sub ChangeNodeCheckState(ByVal node As TreeNode, Optional ByVal nodeExpand As Boolean = True)
        ' Plain states swap, 0 to 1 and 1 to 0. An indeterminate node resolves to the opposite
        ' plain state: Indeterminate_Checked (2) becomes UnChecked, and Indeterminate_UnChecked
        ' (3) becomes Checked.
        node.StateImageIndex = (node.StateImageIndex + 1) Mod 2 'Checked=0、UnChecked=1の2つを繰り返す
        ' The node is loaded before its state is pushed down. Newly listed children start from the
        ' parent's new state, and then every descendant is overwritten to match.
        Me.NodeExpand(node, nodeExpand)
        ChangeStateIndexChildNode(node, nodeExpand)
        ChangeStateIndexParentNode(node)
    End Sub

    ''' <summary>
    ''' TreeNodeのプロパティとかの設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MakeTreeViewNode()

        ' The tree is rebuilt from scratch, so any earlier checks and expansions are lost.
        Me.Nodes.Clear()
        Dim treeTitle = FZ_CustomControl.ControlBase.GetControlText("QUICKACCESS_TITLE")

        ' Create Node of quickAccess Folder
        Dim quickAccessNode = MakeExFolderNode(treeTitle, "*QuickAccess")
        ' MakeExFolderNode always returns a node, and the collection was just cleared, so the
        ' quick-access root is always added. The later groups depend on it.
        If Not quickAccessNode Is Nothing And _
           Not FileControl.IsExistNode(Me.Nodes, quickAccessNode.Text) Then
            quickAccessNode.ImageIndex = CInt(ImageIndexValue.LinkFolderOpen)
            quickAccessNode.SelectedImageIndex = CInt(ImageIndexValue.LinkFolderClose)
            quickAccessNode.StateImageIndex = CInt(StateIndexValue.UnChecked)
            Me.Nodes.Add(quickAccessNode)
        End If

        ' Make Node of general folder exists into quickAccess file
        Dim listContent As List(Of KeyValuePair(Of String, String)) = FileControl.GetSectionData("QuickAccess")
        For Each folder In listContent
            ' Everything after the first comma is treated as the display text. For example,
            ' "x,Foo,Bar" gives "Foo,Bar". A value without a comma gives an empty string.
            Dim sl = folder.Value.Split(","c)
            Dim stText = String.Join(",", sl, 1, sl.Length - 1)
            treeTitle = String.Format("{0}({1})", FZ_FormBase.FZ_FormBase.GetLanguageString(stText), folder.Key)
            ' The group's tag is the key in angle brackets. GetAbsolutePathLocal resolves that tag
            ' when the group's folders are listed.
            Dim groupNode As TreeNode = Me.MakeExFolderNode(treeTitle, String.Format("<{0}>", folder.Key))
            If Not groupNode Is Nothing And _
                Not FileControl.IsExistNode(Me.Nodes, groupNode.Text) Then
                GetFolderNode(groupNode, True)
                groupNode.ImageIndex = CInt(ImageIndexValue.LinkFolderOpen)
                groupNode.SelectedImageIndex = CInt(ImageIndexValue.LinkFolderClose)
                groupNode.StateImageIndex = CInt(StateIndexValue.UnChecked)
                ' Groups go under the quick-access node. The duplicate check is made against the
                ' root collection by display text.
                quickAccessNode.Nodes.Add(groupNode)
            End If
        Next


        ' Make Node of other Physical Disk

        Dim fileContents = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FirstFolderPath)
        Dim filePath(0) As String : filePath(0) = ""
        ' The buffer starts as one empty element, and GetFileList fills it. The listing is sorted
        ' ascending so the roots appear in name order.
        FZ_FormBase.FZ_FormBase.GetFileList(FileControl.AddYenMark(fileContents) & "*", 2, filePath)

        QuickSort(filePath, False, 0, filePath.Length - 1)
        For row = 0 To filePath.Length - 1
            Dim destinationPath As String = ""
            Dim numberFile As Integer = 0
            Dim fileFomart As String = ""
            FileControl.SplitFileInfo(filePath(row), destinationPath, numberFile, fileFomart)
            treeTitle = fileContents & destinationPath
            ' A folder is added when isContain reports the name in the entry. One folder can
            ' produce both a RAMDisk node and a USBDisk node. The node's tag is its full path,
            ' which MakeFolderNode has already used to list its children.
            If FileControl.isContain(destinationPath, "RAMDisk") Then
                'create node RAMDisk
                Dim ramDiskNode = Me.MakeFolderNode(treeTitle)
                If ramDiskNode IsNot Nothing And Not Me.isExistNode(Me.Nodes, ramDiskNode.Text) Then
                    ' Only the folder named exactly "RAMDisk" has its tag replaced with
                    ' "<RAMDisk>". Its children stay as they were listed from the full path.
                    If destinationPath = "RAMDisk" Then
                        ramDiskNode.Tag = String.Format("<{0}>", destinationPath)
                    End If
                    ramDiskNode.ImageIndex = CInt(ImageIndexValue.FolderClose)
                    ramDiskNode.SelectedImageIndex = CInt(ImageIndexValue.FolderOpen)
                    ramDiskNode.StateImageIndex = CInt(StateIndexValue.UnChecked)
                    Me.Nodes.Add(ramDiskNode)
                End If
            End If

            If FileControl.isContain(destinationPath, "USBDisk") Then
                'create node USBDisk
                Dim usbDiskNode = Me.MakeFolderNode(treeTitle)
                If usbDiskNode IsNot Nothing And Not Me.isExistNode(Me.Nodes, usbDiskNode.Text) Then
                    If destinationPath = "USBDisk" Then
                        usbDiskNode.Tag = String.Format("<{0}>", destinationPath)
                    End If
                    usbDiskNode.ImageIndex = CInt(ImageIndexValue.FolderClose)
                    usbDiskNode.SelectedImageIndex = CInt(ImageIndexValue.FolderOpen)
                    usbDiskNode.StateImageIndex = CInt(StateIndexValue.UnChecked)
                    Me.Nodes.Add(usbDiskNode)
                End If
            End If
        Next

        'Other
        Me.AddDriveNode()

    End Sub

    ''' <summary>
    ''' TreeNodeのプロパティとかの設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AddDriveNode()
        ' Each entry is treated as a drive letter, and ":\" is appended to form the root path.
        Dim driveList(0) As String : driveList(0) = ""
        FZ_FormBase.FZ_FormBase.GetDriveList(driveList)
        If driveList.Length <> 0 Then
            ' Drives below the threshold letter are skipped. The threshold is "D" when isPC is
            ' true and "E" otherwise. For example, "D" is kept on a PC and skipped elsewhere. The
            ' comparison is by character code.
            Dim driveName As Char = "E"c
            If FZ_CustomControl.ControlBase.isPC() Then
                driveName = "D"c
            End If

            For index = 0 To driveList.Length - 1
                Dim drive As String = driveList(index) & ":\"
                If drive.Chars(0) >= driveName Then
                    Dim driveNode As New TreeNode(drive)
                    driveNode.Name = drive
                    driveNode.Tag = drive
                    ' The placeholder makes the node expandable and lets GetFolderNode tell that
                    ' it has not been listed yet.
                    Dim dummyNode = New TreeNode("test")
                    dummyNode.Tag = "dummy"
                    driveNode.Nodes.Add(dummyNode)
                    ' Duplicates are found by the node Name, which is set to the drive path.
                    If driveNode IsNot Nothing AndAlso _
                       Me.Nodes.Find(drive, False).Count = 0 Then
                        driveNode.ImageIndex = CInt(ImageIndexValue.FolderClose)
                        driveNode.SelectedImageIndex = CInt(ImageIndexValue.FolderOpen)
                        driveNode.StateImageIndex = CInt(StateIndexValue.UnChecked)
                        Me.Nodes.Add(driveNode)
                    End If
                    ' The drive is listed immediately, replacing the placeholder. This also runs
                    ' when a duplicate drive node was not added.
                    Me.GetFolderNode(driveNode)
                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' TreeView(Drive)からタグで指定したtagと同じTagを持つNodeを検索する
    ''' </summary>
    ''' <param name="tag">検索するタグ</param>
    ''' <returns>存在しなければNothingを返す</returns>
    ''' <remarks></remarks>
    Public Function SearchNode(ByVal tag As String) As TreeNode

        ' A depth-first, pre-order search through each root in turn. The first node whose Tag text
        ' equals tag wins, even when later nodes also match.
        For Each node As TreeNode In Me.Nodes
            Dim returnValue As TreeNode = SearchNodeSub(node, tag)

            If Not returnValue Is Nothing Then
                Return returnValue
            End If
        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' SearchNodeの下請け関数
    ''' </summary>
    ''' <param name="parentNode">検索の開始を行う親ノード</param>
    ''' <param name="tag">検索するタグ</param>
    ''' <returns>存在しなければNothingを返す</returns>
    ''' <remarks></remarks>
    Private Function SearchNodeSub(ByVal parentNode As TreeNode, ByVal tag As String) As TreeNode

        ' Tag is read without a null check, so every node searched must carry one. Each node this
        ' class creates sets its Tag.
        If parentNode.Tag.ToString() = tag Then
            Return parentNode
        Else
            For Each node As TreeNode In parentNode.Nodes
                Dim returnValue As TreeNode = SearchNodeSub(node, tag)

                If Not returnValue Is Nothing Then
                    Return returnValue
                End If
            Next
        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' クイックソートを行います。
    ''' </summary>
    ''' <param name="strArray">ソートする文字列の配列</param>
    ''' <param name="mode">ソートモード：False=昇順;True=降順</param>
    ''' <param name="left">ソートする先頭位置</param>
    ''' <param name="right">ソートする終端位置</param>
    ''' <remarks></remarks>
    Private Shared Sub QuickSort(ByRef strArray As String(), _
                                 ByVal mode As Boolean, _
                                 ByVal left As Integer, _
                                 ByVal right As Integer)

        Dim os As OperatingSystem = System.Environment.OSVersion
        ' On Windows CE a range of more than 450 elements is left unsorted. Smaller ranges are
        ' still sorted.
        If right - left > 450 And os.Platform = PlatformID.WinCE Then
            Return
        End If

        Dim i, j As Integer
        Dim pivot, temp As String

        If left < right Then
            ' CInt rounds halves to even. For (0,3) 1.5 gives index 2, and for (0,1) 0.5 gives
            ' index 0.
            i = CInt((left + right) / 2)
            pivot = strArray(i)
            ' The middle element is swapped to the front and kept in pivot. The front slot becomes
            ' spare and is overwritten when the pivot is placed.
            strArray(i) = strArray(left)

            j = left
            For i = left + 1 To right
                ' This parses as (CompareTo > 0) = mode. With mode False, elements not greater
                ' than the pivot move left, which sorts ascending. With mode True, the greater
                ' elements move left. CompareTo uses the current culture.
                If strArray(i).CompareTo(pivot) > 0 = mode Then
                    j = j + 1
                    temp = strArray(j)
                    strArray(j) = strArray(i)
                    strArray(i) = temp
                End If
            Next i

            ' Example: {"b","a","c"}, with pivot "a" from index 1. No element qualifies, so j
            ' stays 0, and placing the pivot gives {"a","b","c"}.
            strArray(left) = strArray(j)
            strArray(j) = pivot
            QuickSort(strArray, mode, left, j - 1)
            QuickSort(strArray, mode, j + 1, right)
        End If
    End Sub

    ''' <summary>
    ''' Checks only the direct members of nodes, comparing display text rather than Name or Tag.
    ''' </summary>
    Private Function isExistNode(ByVal nodes As TreeNodeCollection, _
                                 ByVal newNodeName As String) As Boolean

        For Each nd As TreeNode In nodes
            If nd.Text = newNodeName Then
                Return True
            End If
        Next

        Return False

    End Function

    ''' <summary>
    ''' 論理名・コード指定のフォルダノードを作成返却する
    ''' </summary>
    ''' <param name="root">論理名</param>
    ''' <param name="code">コード</param>
    ''' <returns>ノードインスタンス</returns>
    ''' <remarks></remarks>
    Private Function MakeExFolderNode(ByVal root As String, _
                                      ByVal code As String) As TreeNode

        ' A new node is always returned, never Nothing. The tag is the code used later to locate
        ' the folder.
        Dim treeNode = New TreeNode(root)
        treeNode.Tag = code
        Return treeNode

    End Function

    ''' <summary>
    ''' パス指定のフォルダノードを作成返却する
    ''' </summary>
    ''' <param name="root">パス</param>
    ''' <returns>ノードインスタンス</returns>
    ''' <remarks></remarks>
    Private Function MakeFolderNode(ByVal root As String) As TreeNode

        ' The text is only the last folder name, while the tag keeps the full path. The node is
        ' listed at once through the renew overload.
        Dim treeNode = New TreeNode(Path2Name(root))
        treeNode.Tag = root
        GetFolderNode(treeNode, True)
        Return treeNode

    End Function

    ''' <summary>
    ''' パスから表示名を取得する
    ''' </summary>
    ''' <param name="path">パス</param>
    ''' <returns>ドライブならパスそのまま、それ以外は最後のフォルダ名</returns>
    ''' <remarks></remarks>
    Private Shared Function Path2Name(ByVal path As String) As String
        ' Both conditions are evaluated, so path needs at least two characters. A drive root such
        ' as "C:\" is shown whole.
        If path.Length = 3 And path.Chars(1) = ":" Then
            Return path
        End If
        ' Example: "D:\data\RAMDisk" gives "RAMDisk". A path with no backslash is returned
        ' unchanged.
        Return path.Substring(path.LastIndexOf("\") + 1)
    End Function

    ''' <summary>
    ''' 直下のフォルダを全て取得する
    ''' </summary>
    ''' <param name="node"></param>
    ''' <remarks></remarks>
    Public Sub GetFolderNode(ByRef node As TreeNode, ByVal renew As Boolean)
        If node IsNot Nothing Then
            ' Renewing clears the existing children and inserts a fresh placeholder, which forces
            ' the overload below to list the folder again.
            If renew Then
                If Not node.Nodes Is Nothing Then
                    node.Nodes.Clear()
                End If
                node.Nodes.Add("test")
                node.Nodes(0).Tag = "dummy"
            End If
            GetFolderNode(node)
        End If
    End Sub

    Public Sub GetFolderNode(ByRef node As TreeNode)
        ' Listing happens only when the first child is a placeholder or has no tag. A node with no
        ' children, such as an empty folder already listed, is never listed again here.
        If node.Nodes.Count >= 1 Then
            If node.Nodes(0).Tag IsNot Nothing AndAlso _
                node.Nodes(0).Tag.ToString() <> "dummy" Then
                Exit Sub
            End If

            If node.Tag IsNot Nothing Then
                ' The tag is resolved to an absolute path. For a group this turns a code such as
                ' "<key>" into a real folder.
                Dim path As String = FileControl.AddYenMark(FileControl.GetAbsolutePathLocal(node.Tag.ToString))
                node.Nodes.Clear()
                Dim filePath(0) As String : filePath(0) = ""
                ' Any exception is swallowed. The children were already cleared, so a failed
                ' listing leaves only the nodes added so far. If none were added, the node stays
                ' empty until it is renewed.
                Try
                    FZ_FormBase.FZ_FormBase.GetFileList(path & "*", 2, filePath)

                    QuickSort(filePath, False, 0, filePath.Length - 1)
                    For row = 0 To filePath.Length - 1
                        Dim file As String = filePath(row)
                        Dim destinationPath As String = ""
                        Dim numberFile As Integer = 0
                        Dim fileFormat As String = ""
                        FileControl.SplitFileInfo(file, destinationPath, numberFile, fileFormat)
                        ' Entries ending in ".bfz" or ".jfz" are skipped by a case-sensitive
                        ' suffix test. Names shorter than four characters are always kept.
                        If destinationPath.Length >= 4 AndAlso _
                            (destinationPath.Substring(destinationPath.Length - 4) = ".bfz" _
                             Or destinationPath.Substring(destinationPath.Length - 4) = ".jfz") Then
                            Continue For
                        End If
                        Dim newNode = New TreeNode(path & destinationPath)
                        newNode.Tag = path & destinationPath
                        newNode.Text = destinationPath
                        ' Each new folder gets a placeholder so it shows an expand glyph and is
                        ' listed only when it is opened.
                        newNode.Nodes.Add("dummy")
                        newNode.Nodes(0).Tag = "dummy"
                        newNode.ImageIndex = CInt(ImageIndexValue.FolderClose)
                        newNode.SelectedImageIndex = CInt(ImageIndexValue.FolderOpen)
                        ' New children inherit the parent's family. A parent that is Checked or
                        ' Indeterminate_Checked (2) gives Checked children, and any other state
                        ' gives UnChecked.
                        If node Is Nothing Then
                            newNode.StateImageIndex = CInt(StateIndexValue.UnChecked)
                        ElseIf node.StateImageIndex = CInt(StateIndexValue.Checked) _
                                Or node.StateImageIndex = CInt(StateIndexValue.Indeterminate_Checked) Then
                            newNode.StateImageIndex = CInt(StateIndexValue.Checked)
                        Else
                            newNode.StateImageIndex = CInt(StateIndexValue.UnChecked)
                        End If
                        node.Nodes.Add(newNode)
                    Next

                Catch ex As Exception
                End Try

            End If
        End If
    End Sub

    ''' <summary>
    ''' TreeNodeに含まれるnodeの内一致したnodeを返す
    ''' </summary>
    ''' <param name="folder">配列化されたパス文字列</param>
    ''' <param name="nodeclection">目的のnodeの属するnodecolection</param>
    ''' <returns>目的のnodeがなければNothing</returns>
    ''' <remarks></remarks>
    Private Function SelectNode(ByVal folder As String(), _
                                ByVal nodeclection As TreeNodeCollection) As TreeNode
        Dim nodes As TreeNodeCollection = nodeclection
        Dim selectionNode As TreeNode = Nothing
        'なんかフォルダがあるなら
        If nodeclection.Count > 0 Then selectionNode = nodeclection(0)

        '引数の分だけ探す
        For index = 0 To folder.Length - 1
            Dim folderName As String = folder(index)
            ' Empty segments, such as those produced by a leading or doubled separator, are
            ' skipped.
            Select Case folderName
                Case ""
                Case Else
                    'SpecialCase
                    If folderName.Length = 2 AndAlso folderName.Chars(1) = ":" Then
                        ' A bare drive segment such as "C:" becomes "C:\" so that it matches the
                        ' text of a drive node.
                        folderName = folderName & "\"
                    End If

                    For Each n As TreeNode In nodes
                        ' Text is compared without regard to case. A segment that matches nothing
                        ' leaves the search at the same level, and the next segment is tried
                        ' there.
                        If n.Text.ToUpper() = folderName.ToUpper() Then
                            nodes = n.Nodes
                            selectionNode = n
                            GetFolderNode(selectionNode, False)
                            If selectionNode Is Nothing Then
                                Exit For
                            End If
                            selectionNode.Expand()
                            Exit For
                        End If
                    Next
            End Select
        Next

        ' Returns the last node matched. If nothing matched, it returns the first node of the
        ' starting collection, or Nothing when that collection is empty.
        Return selectionNode
    End Function

    Private Sub NodeExpand(ByVal node As TreeNode, _
                             Optional ByVal nodeExpand As Boolean = True)
        ' Expanding raises BeforeExpand, and OnBeforeExpand then lists the node. With False the
        ' node is listed without being opened, inside one update batch.
        If nodeExpand Then
            node.Expand()
        Else
            Me.BeginUpdate()
            GetFolderNode(node)
            Me.EndUpdate()
        End If
    End Sub

    Protected Overrides Sub OnBeforeExpand(ByVal e As System.Windows.Forms.TreeViewCancelEventArgs)
        ' Base handlers run first, but the node is listed even if one of them sets Cancel.
        MyBase.OnBeforeExpand(e)
        Me.BeginUpdate()
        Me.GetFolderNode(e.Node)
        Me.EndUpdate()
    End Sub

    ''' <summary>
    ''' Mouse click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FileExplorerEx_NodeMouseClick(ByVal sender As Object, _
                                              ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles Me.NodeMouseClick

        Cursor.Current = Cursors.WaitCursor
        'ノードを選択
        Me.SelectedNode = e.Node

        ' Only a left click on the check image changes state. Any other click only selects the
        ' node.
        If Me.HitTest(e.Location).Location = _
                TreeViewHitTestLocations.StateImage AndAlso _
            e.Button = MouseButtons.Left Then

            Me.BeginUpdate()

            Dim oldStateIndex As Integer = e.Node.StateImageIndex
            ' Clone copies each child together with its subtree. This snapshot, and the expansion
            ' flags saved in pre-order, are what a cancel restores.
            Dim oldChild As New List(Of TreeNode)
            For Each n As TreeNode In e.Node.Nodes()
                oldChild.Add(CType(n.Clone, TreeNode))
            Next
            Dim oldExpandState As New List(Of Boolean)
            For Each n As TreeNode In e.Node.Nodes()
                Me.BackupExpandState(n, oldExpandState)
            Next

            ' False lists descendants without opening them, so the visible tree does not unfold
            ' while the state spreads through the subtree.
            Me.ChangeNodeCheckState(e.Node, False)
            'Nodeのチェック状態を変更する事による変更を確定するかどうか選択する
            Dim cpe As New CancelEventArgs
            RaiseEvent Confirming(Me, cpe)
            ' A cancel puts back the pre-click children. Folders listed only during the toggle
            ' return to placeholders.
            If cpe.Cancel Then
                '元に戻す
                e.Node.StateImageIndex = oldStateIndex
                e.Node.Nodes.Clear()
                e.Node.Nodes.AddRange(oldChild.ToArray())
                For Each n As TreeNode In e.Node.Nodes
                    Me.RestoreExpandState(n, oldExpandState)
                Next
                ' The ancestors are recomputed from the restored state. For example, a Checked
                ' child under a Checked parent is cleared, which makes the parent
                ' Indeterminate_Checked. On cancel the child is Checked again, and the parent
                ' returns to Checked.
                Me.ChangeStateIndexParentNode(e.Node)
                RaiseEvent NodeCheckStateChanged(Me, New System.EventArgs)
            Else
                'イベントを呼び出す
                RaiseEvent NodeCheckStateChanged(Me, New System.EventArgs)
            End If
            Me.EndUpdate()
        End If

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub BackupExpandState(ByVal node As TreeNode, _
                                  ByVal list As List(Of Boolean))
        ' Records the flags in pre-order. RestoreExpandState reads them back in the same order, so
        ' both walks must see the same tree shape.
        list.Add(node.IsExpanded)
        For Each n As TreeNode In node.Nodes
            Me.BackupExpandState(n, list)
        Next
    End Sub

    Private Sub RestoreExpandState(ByVal node As TreeNode, _
                                   ByVal list As List(Of Boolean))
        ' Takes the head of the list for each node in pre-order. A list shorter than the tree
        ' raises an out-of-range exception.
        If list.Item(0) Then
            node.Expand()
        End If
        list.RemoveAt(0)
        For Each n As TreeNode In node.Nodes
            Me.RestoreExpandState(n, list)
        Next
    End Sub

End Class
