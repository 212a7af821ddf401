' Builds a tree of configuration data identifiers and copies the files listed for those
' identifiers from one identifier to others. LoadXmlDataInfo flattens the serializer's element
' hierarchy into the xmlInfo array (nodeCount entries). CreateDataTree and RefreshNode turn those
' dotted identifiers into TreeView nodes, and SetSelectedDataIdents turns the checked leaves back
' into full identifiers in sltDataIdents. In MODE_IMMEDIATE, a paste copies files at once after a
' confirmation dialog. In the other mode it records the operation in
' OperationIdents/OperationInfos and saves the source files into a backup folder, from which
' SaveDataFileDelay later writes them to a destination. All transfers go through SaveFile, and
' methods return 0 on success and a non-zero code on failure.
Option Strict Off
Option Explicit On

Imports FZ_PanDAForm
Imports FZ_CustomControl
Imports FZ_FormBase
Imports System.Xml

Partial Public Class FZ_LineMaintenanceForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "定数定義"
#End Region

#Region "定数定義"
#End Region

    '操作対象となる情報クラス
    '表示上データ数
    'コピー元のデータ識別名
    '選択データ配列
    '選択データ数
    '元に戻す操作対象データ識別名
    '元に戻す操作情報
    '操作情報数
#Region "定数定義"
#End Region
    '現在モード
#Region "定数定義"
#End Region

    ''' <summary>
    ''' 編集ボタン情報更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshEditBotton()
        'とりあえず全部使用可能にする
        btnPaste.Enabled = True
        ' Paste and clear start enabled and undo starts disabled. The checks below only switch
        ' paste and clear off, while undo is switched on when a selected identifier has a recorded
        ' operation.
        btnClear.Enabled = True
        btnUndo.Enabled = False

        'コピー元がない場合,コピーできないように
        If copyDataIdent = "" Then
            ' With no copy source recorded, copy is disabled; this method itself never enables it.
            btnCopy.Enabled = False
        End If

        ' The selection is rebuilt from the checked leaves of tvAfterEdit before anything below
        ' reads sltCount or sltDataIdents.
        Call RefreshSelectedDataIdents()

        '選択されていれば編集操作出来るように
        If sltCount = 0 Then
            ' With nothing checked, no edit has a target, so all three buttons are disabled and
            ' the per-selection checks are skipped.
            btnClear.Enabled = False
            btnPaste.Enabled = False
            btnUndo.Enabled = False
            Exit Sub
        Else
            If copyDataIdent = "" Then
                btnPaste.Enabled = False
            End If
            Dim iRow As Integer
            Dim iCol As Integer
            Dim tempIdents As String()
            ' Paste stays enabled only if every selected identifier contains the last segment of
            ' the copy source, is not the copy source itself, and is not the SystemIni entry of
            ' Line0 under ROOT. For example, with source segments ROOT, Line1, Param, selecting
            ' ROOT.Line2.Param passes, while ROOT.Line2.Other or the source itself disables paste
            ' for the whole selection.
            For iRow = 0 To sltCount - 1
                '同一の親を持っているデータを選択した場合,張り付け操作不能に
                tempIdents = copyDataIdent.Split(Serializer.Delimiter)
                If (InStr(sltDataIdents(iRow), tempIdents(tempIdents.Length - 1)) = 0) Or (sltDataIdents(iRow) = copyDataIdent) _
                    Or (sltDataIdents(iRow) = ROOT & ".Line0.SystemIni") Then btnPaste.Enabled = False
                ' Undo is offered as soon as any one selected identifier appears among the first
                ' operatCounts recorded operation identifiers.
                For iCol = 0 To operatCounts - 1
                    '選択されたデータが操作されていたら,元に戻すが使用できるように
                    If OperationIdents(iCol) = sltDataIdents(iRow) Then
                        btnUndo.Enabled = True
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' モード変更時にボタンの状態を変更
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ModeChanged()
        ' In immediate mode a paste writes files directly (see FilePaste), so undo, return and
        ' execute are disabled. Otherwise return and execute are enabled, and undo is left as
        ' RefreshEditBotton and FilePaste set it.
        If mode = MODE_IMMEDIATE Then
            btnUndo.Enabled = False
            btnReturn.Enabled = False
            btnExcute.Enabled = False
        Else
            btnReturn.Enabled = True
            btnExcute.Enabled = True
        End If
    End Sub

    ''' <summary>
    '''エラー時に表示するデータ識別名を取得する
    ''' </summary>
    ''' <param name="errNameIdent">エラーが発生したデータ識別名</param>
    ''' <returns>表示用データ識別名</returns>
    ''' <remarks></remarks>
    Private Function GetErrIdent(ByVal errNameIdent As String) As String
        ' Builds a quoted, readable path for error messages by passing each delimiter-separated
        ' segment through GetText and joining the results with "->". Segments A, B, C give
        ' "GetText(A)->GetText(B)->GetText(C)" in quotes, while a single-segment identifier yields
        ' only the two quote marks.
        Dim strConfirm As String = """"
        Dim arrNameIdents As String() = errNameIdent.Split(Serializer.Delimiter)
        If arrNameIdents.Length > 1 Then
            For iRow As Integer = 0 To arrNameIdents.Length - 2
                strConfirm &= GetText(arrNameIdents(iRow)) & "->"
            Next
            strConfirm &= GetText(arrNameIdents(arrNameIdents.Length - 1))
        End If
        strConfirm &= """"

        Return strConfirm
    End Function

    ''' <summary>
    ''' 情報セット
    ''' </summary>
    ''' <param name="dataSerializer"></param>
    ''' <param name="dataIdent"></param>
    ''' <remarks></remarks>
    Public Sub LoadXmlDataInfo(ByRef dataSerializer As Serializer, ByVal dataIdent As String)
        '指定されたデータ識別名が存在するかを判別するメソッド
        If dataSerializer.ElementExist(dataIdent) = False Then
            ' A missing identifier ends only this call, so when reached through recursion the
            ' parent's loop goes on with the remaining siblings.
            MessageDialog.Show(GetText("ReadXmlError"), GetText("MsgboxTitleError"), _
            MessageBoxButtons.OK)
            Exit Sub
        End If
        '必要な情報をリストにセット
        xmlInfo(nodeCount).NameIdent = dataIdent
        ' The slot is claimed before any children are read, so entries are stored depth-first with
        ' each parent ahead of its descendants. There is no bounds check, so xmlInfo must already
        ' be large enough for every element visited.
        nodeCount += 1
        '子要素のデータを読み込む
        Dim childs As String() = dataSerializer.GetChildName(dataIdent)
        ' Only leaf elements get file attributes. Their slot is nodeCount - 1 because no recursive
        ' call has advanced nodeCount since the slot was claimed, and parent entries keep only
        ' NameIdent.
        If childs.Length = 0 Then
            Dim ele As XmlElement = dataSerializer.GetElementByName(dataIdent, False)
            ' Attributes other than the four known names are ignored, and a leaf lacking one of
            ' them has that field left unset by this method.
            For Each xmlAttr As XmlAttribute In ele.Attributes
                If xmlAttr.Name = DEST_DIR Then
                    xmlInfo(nodeCount - 1).DestinationDirectory = xmlAttr.Value
                ElseIf xmlAttr.Name = CPY_MODE Then
                    xmlInfo(nodeCount - 1).CopyMode = xmlAttr.Value
                ElseIf xmlAttr.Name = DEL_FILE Then
                    xmlInfo(nodeCount - 1).DeleteFiles = xmlAttr.Value
                ElseIf xmlAttr.Name = HIDE_FLAG Then
                    xmlInfo(nodeCount - 1).HideFlag = xmlAttr.Value
                End If
            Next
        Else
            Dim strCurrentIdent As String = ""
            For Each child As String In childs
                ' Child identifiers append "." and the child name to the parent's identifier, so
                ' every stored NameIdent is the full dotted path from the first identifier passed
                ' in.
                strCurrentIdent = dataIdent + "." + child
                LoadXmlDataInfo(dataSerializer, strCurrentIdent)
            Next
        End If
    End Sub

    ''' <summary>
    ''' 情報取得
    ''' </summary>
    ''' <param name="targetInfo"></param>
    ''' <returns>リターンコード</returns>
    ''' <remarks></remarks>
    Private Function GetXmlInfo(ByRef targetInfo As DATAINFO) As Integer
        ' The two fields are cleared first. On success, the whole record is replaced by the first
        ' of the nodeCount stored entries whose NameIdent matches, found by linear search. On a
        ' miss, the caller's record keeps its NameIdent with those fields empty, and -1 is
        ' returned.
        Dim iRow As Integer
        targetInfo.DestinationDirectory = ""
        targetInfo.DeleteFiles = ""
        '必要な情報をリストから取得
        For iRow = 0 To nodeCount - 1
            '検索
            If xmlInfo(iRow).NameIdent = targetInfo.NameIdent Then
                targetInfo = xmlInfo(iRow)
                Return 0
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' 情報取得
    ''' </summary>
    ''' <param name="nameIdent"></param>
    ''' <param name="path"></param>
    ''' <param name="files"></param>
    ''' <param name="scgNo"></param>
    ''' <param name="pathMem"></param>
    ''' <returns>リターンコード</returns>
    ''' <remarks></remarks>
    Private Function GetXmlInfo(ByVal nameIdent As String, ByRef path As String, ByRef files() As String, ByRef scgNo As Integer, ByRef pathMem As String) As Integer
        ' Resolves an identifier in three steps: look it up in xmlInfo (-1 if absent), call
        ' GetFilePath for path, scgNo and pathMem, then split DeleteFiles into the file list.
        GetXmlInfo = 0
        Dim targetInfo As New DATAINFO
        targetInfo.NameIdent = nameIdent
        If GetXmlInfo(targetInfo) <> 0 Then
            Return -1
        End If
        ' GetXmlInfo here is the function's return variable, not a recursive call, so a non-zero
        ' GetFilePath code is returned unchanged.
        GetXmlInfo = GetFilePath(targetInfo, path, scgNo, pathMem)
        If GetXmlInfo <> 0 Then Exit Function
        files = Nothing
        ' An entry with no file list counts as a failure and leaves files as Nothing. Otherwise
        ' "a.ini:b.dat" becomes a.ini and b.dat, in the order later used to pair source and
        ' destination names.
        If targetInfo.DeleteFiles = "" Then
            Return -1
        End If
        files = targetInfo.DeleteFiles.Split(":")
        Return 0
    End Function

    ''' <summary>
    ''' TreeNode作成メソッド
    ''' </summary>
    ''' <param name="dataTreeView">表示先のTreeView</param>
    ''' <remarks></remarks>
    Public Sub CreateDataTree(ByVal dataTreeView As TreeView)
        Dim iRow As Integer
        Dim tempTreeNode As TreeNode
        Dim iRow2 As Integer
        Dim iRACount As Integer
        Dim bCheck As Boolean
        Try
            'treeviewをクリア
            dataTreeView.Nodes.Clear()
            dataTreeView.BeginUpdate()
            ' A new top node tagged ROOT collects every kept entry, and it is attached to the view
            ' only after all entries are inserted inside BeginUpdate/EndUpdate.
            tempTreeNode = New TreeNode
            tempTreeNode.Tag = ROOT
            tempTreeNode.Text = GetText(ROOT)
            tempTreeNode.Checked = False
            iRACount = 0
            For iRow = 0 To nodeCount - 1
                ' Slots without a NameIdent are skipped.
                If xmlInfo(iRow).NameIdent Is Nothing Then
                    Continue For
                End If
                '識別名の中にコア走行ライン数に応じて必要なものか否かを調べる必要がある
                bCheck = False
                ' An entry is kept only if its identifier contains "Line0" through "Line(n-1)",
                ' where n is GetCoreRACount(), or contains "AllSetting". With n = 2, identifiers
                ' containing Line0 or Line1 are kept and Line2-only ones are dropped; with n = 0
                ' the loop never runs and even AllSetting entries are dropped.
                iRACount = GetCoreRACount()
                For iRow2 = 0 To iRACount - 1
                    If InStr(xmlInfo(iRow).NameIdent, "Line" & iRow2.ToString) > 0 Or InStr(xmlInfo(iRow).NameIdent, "AllSetting") > 0 Then
                        bCheck = True
                        Exit For
                    End If
                Next
                If bCheck = False Then Continue For
                ' RefreshNode finds or creates the chain of nodes for the identifier under the new
                ' top node, using this entry for the hide check.
                RefreshNode(tempTreeNode, xmlInfo(iRow).NameIdent, xmlInfo(iRow))
            Next iRow

            dataTreeView.Nodes.Add(tempTreeNode)
            dataTreeView.ExpandAll()
            dataTreeView.Nodes(0).EnsureVisible()
            dataTreeView.EndUpdate()
        Catch ex As Exception
            ' Any exception during the build is reported with one error dialog instead of being
            ' passed to the caller.
            MessageDialog.Show(GetText("TreeMakeError"), GetText("MsgboxTitleError"), _
                MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' ノード追加メソッド
    ''' </summary>
    ''' <param name="parent">親ツリーノード</param>
    ''' <param name="dataIdent">データ識別名</param>
    ''' <remarks></remarks>
    Public Sub RefreshNode(ByRef parent As TreeNode, ByVal dataIdent As String, ByRef xmlInfo As DATAINFO)
        Dim strDatas() As String

        Dim tempTreeNode As New TreeNode

        Dim iRow As Integer
        Dim indexFirstDelimiter As Integer
        Dim strCurrentIdent As String

        ' The identifier is consumed one segment at a time. With several segments, it descends
        ' into (or creates) the child whose Tag equals the first segment and recurses on the rest.
        ' A single segment becomes a leaf under parent unless a child with that Tag already
        ' exists. The parameter xmlInfo shadows the form's array and is used only for the hide
        ' check.
        strDatas = dataIdent.Split(Serializer.Delimiter)
        If strDatas.Length = 1 Then
            ' A bare ROOT identifier adds nothing, since the top node already stands for it.
            If strDatas(0) = ROOT Then
                Exit Sub
            End If
            For iRow = 0 To parent.GetNodeCount(False) - 1
                If parent.Nodes(iRow).Tag = strDatas(0) Then
                    Exit Sub
                End If
            Next iRow
            ' Entries with HideFlag "ON" are added only when at least one of their listed files
            ' exists under the directory from GetFilePath. If the path cannot be resolved, or none
            ' of the files exist, no leaf is added. A non-zero IsExistFile result is taken to mean
            ' the file exists.
            If xmlInfo.HideFlag = "ON" Then
                Dim path As String = ""
                Dim scgNo As Integer = 0
                Dim pathMem As String = ""
                Dim iRet As Integer = GetFilePath(xmlInfo, path, scgNo, pathMem)
                If iRet <> 0 Then Exit Sub
                Dim blnExist As Boolean = False
                Dim strDeleteFiles As String
                For Each strDeleteFiles In xmlInfo.DeleteFiles.Split(":"c)
                    If IsExistFile(path & "\" & strDeleteFiles) <> 0 Then blnExist = True : Exit For
                Next strDeleteFiles
                If blnExist = False Then Exit Sub
            End If
            '無ければ追加
            tempTreeNode.Tag = strDatas(0)
            tempTreeNode.Text = GetText(strDatas(0))
            tempTreeNode.Checked = False
            parent.Nodes.Add(tempTreeNode)
        Else
            indexFirstDelimiter = dataIdent.IndexOf(Serializer.Delimiter)
            ' The first segment and its delimiter are dropped, so segments A, B, C leave B and C
            ' for the next level.
            strCurrentIdent = dataIdent.Substring(indexFirstDelimiter + 1, dataIdent.Length - indexFirstDelimiter - 1)
            '同じ名前のデータがないかdetectする
            For iRow = 0 To parent.GetNodeCount(False) - 1
                If parent.Nodes(iRow).Tag = strDatas(0) Then
                    RefreshNode(parent.Nodes(iRow), strCurrentIdent, xmlInfo)
                    Exit Sub
                End If
            Next iRow
            'ROOT配下に追加であればdataidentから削除
            If strDatas(0) = ROOT Then
                ' A leading ROOT segment adds no node, so the rest is inserted directly under the
                ' top node, which already carries the ROOT tag.
                RefreshNode(parent, strCurrentIdent, xmlInfo)
            Else
                ' A missing intermediate node is created and the rest of the identifier is
                ' inserted beneath it. Intermediate nodes skip the HideFlag check, so they are
                ' added even when their leaf is then hidden.
                tempTreeNode.Tag = strDatas(0)
                tempTreeNode.Text = GetText(strDatas(0))
                tempTreeNode.Checked = False
                parent.Nodes.Add(tempTreeNode)
                '追加したら再帰的にコール
                RefreshNode(tempTreeNode, strCurrentIdent, xmlInfo)
            End If
        End If
    End Sub

    ''' <summary>
    ''' 選択された親ツリーノードを作成するメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshSelectedDataIdents()
        ' The count is reset before the walk, so sltDataIdents is rebuilt from the checked leaves
        ' each time. Slots at or beyond sltCount hold old values and must not be read.
        sltCount = 0
        SetSelectedDataIdents(tvAfterEdit.Nodes)
    End Sub

    ''' <summary>
    ''' 選択された親ツリーノードの設定を行うメソッド
    ''' </summary>
    ''' <param name="nodeCollection">選択されたノードコレクション</param>
    ''' <remarks></remarks>
    Private Sub SetSelectedDataIdents(ByRef nodeCollection As TreeNodeCollection)
        Dim tempTreeNode As TreeNode
        Dim nextTempTreeNode As TreeNode
        ' Only leaves count: a node with any descendants is descended into and its own check box
        ' is ignored. A checked leaf is turned back into a full identifier by prefixing each
        ' ancestor's Tag and "." up to the top. For example, a leaf Param under Line0 under a top
        ' node tagged ROOT gives "ROOT.Line0.Param", the same form as a stored NameIdent. There is
        ' no bounds check on sltDataIdents.
        For Each tempTreeNode In nodeCollection
            If tempTreeNode.GetNodeCount(True) > 0 Then
                SetSelectedDataIdents(tempTreeNode.Nodes)
            Else
                If tempTreeNode.Checked = True Then
                    sltDataIdents(sltCount) = tempTreeNode.Tag
                    nextTempTreeNode = New TreeNode
                    nextTempTreeNode = tempTreeNode.Parent
                    While Not nextTempTreeNode Is Nothing
                        sltDataIdents(sltCount) = nextTempTreeNode.Tag + "." + sltDataIdents(sltCount)
                        nextTempTreeNode = nextTempTreeNode.Parent
                    End While
                    sltCount += 1
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' ノードの更新を行うメソッド
    ''' </summary>
    ''' <param name="nodeCollection">編集後ノードコレクション</param>
    ''' <remarks></remarks>
    Private Sub RefreshTreeNodeByOp(ByRef nodeCollection As TreeNodeCollection, ByRef operatType As String)
        Dim iRow As Integer
        Dim tempTreeNode As TreeNode
        Dim strCurrent As String
        Dim nextTempTreeNode As TreeNode
        ' Leaves are matched by rebuilding their full dotted identifier as in
        ' SetSelectedDataIdents and comparing it with the current selection.
        ' RefreshSelectedDataIdents must therefore have run for the same selection, and leaves
        ' outside it are not changed.
        For Each tempTreeNode In nodeCollection
            If tempTreeNode.GetNodeCount(True) > 0 Then
                RefreshTreeNodeByOp(tempTreeNode.Nodes, operatType)
            Else
                strCurrent = tempTreeNode.Tag
                nextTempTreeNode = New TreeNode
                nextTempTreeNode = tempTreeNode.Parent
                While Not nextTempTreeNode Is Nothing
                    strCurrent = nextTempTreeNode.Tag + "." + strCurrent
                    nextTempTreeNode = nextTempTreeNode.Parent
                End While
                For iRow = 0 To sltCount - 1
                    If sltDataIdents(iRow) = strCurrent Then
                        If operatType = CANCEL Then
                            ' CANCEL restores the plain GetText name in black.
                            tempTreeNode.Text = GetText(tempTreeNode.Tag)
                            tempTreeNode.ForeColor = Color.Black
                        ElseIf operatType = OPERAT_PST Then
                            ' A paste shows, in blue, the second "."-separated segment of the copy
                            ' source and the leaf's own name in brackets. Copying from
                            ' ROOT.Line1.Param onto leaf Param shows
                            ' GetText(Param)[GetText(Line1)/GetText(Param)].
                            tempTreeNode.Text = GetText(tempTreeNode.Tag) & "[" & GetText(copyDataIdent.Split(".")(1)) & "/" & GetText(tempTreeNode.Tag) & "]"
                            tempTreeNode.ForeColor = Color.Blue
                        ElseIf operatType = OPERAT_CLR Then
                            ' A clear appends the GetText("MsgClear") text in red; any other
                            ' operation type leaves the node unchanged.
                            tempTreeNode.Text = GetText(tempTreeNode.Tag) & GetText("MsgClear")
                            tempTreeNode.ForeColor = Color.Red
                        End If
                    End If
                Next iRow
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fileの貼り付けをするメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Function FilePaste() As Integer
        Dim isOperated As Boolean
        Try
            ' In MODE_IMMEDIATE the user confirms and files are written at once; otherwise the
            ' paste is only recorded and the source files are backed up. The result is 0 on
            ' success, 1 when the user declines, and -1 or the callee's code on failure, including
            ' any exception.
            If mode = MODE_IMMEDIATE Then
                Dim strCopy As String = ""
                ' The message lists the copy source's segments through GetText, skipping ROOT and
                ' separated by spaces. ROOT.Line1.Param becomes "GetText(Line1) GetText(Param)"
                ' once the trailing space is trimmed.
                For Each strConfirm As String In copyDataIdent.Split(".")
                    If strConfirm <> ROOT Then
                        strCopy &= GetText(strConfirm) & " "
                    End If
                Next strConfirm
                strCopy = strCopy.Substring(0, strCopy.Length - 1) '最後の空白を取り除く
                Dim strSelected As String = ""
                ' With several targets, each is placed on its own line by a leading line break; a
                ' single target stays on the message line.
                If sltCount > 1 Then
                    For iRow As Integer = 0 To sltCount - 1
                        strSelected &= vbCrLf
                        For Each strConfirm As String In sltDataIdents(iRow).Split(".")
                            If strConfirm <> ROOT Then
                                strSelected &= GetText(strConfirm) & " "
                            End If
                        Next strConfirm
                    Next iRow
                Else
                    For Each strConfirm As String In sltDataIdents(0).Split(".")
                        If strConfirm <> ROOT Then
                            strSelected &= GetText(strConfirm) & " "
                        End If
                    Next strConfirm
                End If
                strSelected = strSelected.Substring(0, strSelected.Length - 1) '最後の空白を取り除く
                If MessageDialog.Show(GetText("MsgCopyAffirm") & strCopy & " " & GetText("CopyAffirm1") & strSelected & GetText("CopyAffirm2"), GetText("MsgboxTitleAffirm"), _
                    MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    Return SaveDataFileImmediately()
                End If
                ' Declining the dialog returns 1, which is distinct from both success (0) and the
                ' failure codes.
                Return 1
            End If
            'RAモード
            btnUndo.Enabled = True
            ' For each selected identifier, an existing operation record is overwritten with
            ' OPERAT_PST, ":" and the copy source; otherwise a new record is appended at
            ' operatCounts. A repeated paste onto the same identifier therefore replaces its
            ' earlier record, and the arrays have no bounds check.
            For iCol As Integer = 0 To sltCount - 1
                isOperated = False
                For iRow As Integer = 0 To operatCounts - 1
                    If OperationIdents(iRow) = sltDataIdents(iCol) Then
                        OperationInfos(iRow) = OPERAT_PST & ":" & copyDataIdent
                        isOperated = True
                        Exit For
                    End If
                Next iRow
                If isOperated = False Then
                    OperationIdents(operatCounts) = sltDataIdents(iCol)
                    OperationInfos(operatCounts) = OPERAT_PST & ":" & copyDataIdent
                    operatCounts += 1
                End If
            Next iCol
            Dim iRet As Integer
            ' The backup stores the source files as they are now, and SaveDataFileDelay reads from
            ' that backup folder rather than the source. On failure ClearSelectedDataInfo is
            ' called and the error code is returned.
            iRet = SaveBackupFileData(copyDataIdent)
            If iRet <> 0 Then
                Call ClearSelectedDataInfo()
            End If
            Return iRet
        Catch ex As Exception
            Return -1
        End Try
    End Function

    Private Function SaveDataFileImmediately() As Integer
        ' changedFlag is set before any copy, so it stays true even when this method returns an
        ' error.
        changedFlag = True
        Dim iFileIdent As Integer
        Dim iRet As Integer
        '選択されたデータについて保存を行う
        'コピーデータ(元、先)情報を取得
        Dim srcPath As String = ""
        Dim srcFiles() As String = Nothing
        Dim srcScgNo As Integer = 0
        Dim srcScgPathMem As String = ""
        ' A failed lookup leaves the quoted display name of the failing identifier in
        ' nameIdentForErr for the caller's message.
        iRet = GetXmlInfo(copyDataIdent, srcPath, srcFiles, srcScgNo, srcScgPathMem)
        If iRet <> 0 Then
            nameIdentForErr = GetErrIdent(copyDataIdent)
            Return iRet
        End If
        Dim iRow As Integer
        Dim dstPath As String
        Dim dstFiles() As String
        Dim dstScgNo As Integer
        Dim dstScgPathMem As String
        ' Selected identifiers are processed in turn, and the first failure returns at once, so
        ' earlier targets may already have been overwritten.
        For iRow = 0 To sltCount - 1
            dstPath = ""
            dstFiles = Nothing
            dstScgNo = 0
            dstScgPathMem = ""
            iRet = GetXmlInfo(sltDataIdents(iRow), dstPath, dstFiles, dstScgNo, dstScgPathMem)
            If iRet <> 0 Then
                nameIdentForErr = GetErrIdent(sltDataIdents(iRow))
                Return iRet
            End If
            '各ファイルに対してコピー先にコピーする
            iFileIdent = 0
            For Each dstFile As String In dstFiles
                If srcFiles(iFileIdent) Is Nothing = True Or srcFiles(iFileIdent) = "" Then
                    Return -1
                End If
                iRet = SaveFile(srcPath, dstPath, srcFiles(iFileIdent), dstFile, dstScgNo, srcScgPathMem, dstScgPathMem)
                If iRet <> 0 Then
                    ' Copy failures are reported against the copy source, not the target.
                    nameIdentForErr = GetErrIdent(copyDataIdent)
                    Return iRet
                End If
                iFileIdent += 1
            Next dstFile
        Next iRow
        Return 0
    End Function

    Private Function SaveBackupFileData(ByVal copyIdent As String) As Integer
        Dim iRet As Integer
        'バックアップデータの保存呼び出し
        '対象データについて操作
        '情報取得
        Dim srcPath As String = ""
        Dim srcFiles() As String = Nothing
        Dim srcScgNo As Integer = 0
        Dim srcScgPathMem As String = ""
        iRet = GetXmlInfo(copyDataIdent, srcPath, srcFiles, srcScgNo, srcScgPathMem)
        If iRet <> 0 Then
            nameIdentForErr = GetErrIdent(copyDataIdent)
            Return iRet
        End If
        Dim backupFolder As String = GetBackupFolder(copyDataIdent)
        If backupFolder = "" Then
            Return -1
        End If
        ' IsExistDirectory returns 0 for a missing directory, as in every use in this class.
        If IsExistDirectory(backupFolder) = 0 Then
            If CreateDirectory(backupFolder) <> 0 Then
                Return -1
            End If
        End If
        Dim backupFile As String
        For Each backupFile In srcFiles
            iRet = SaveFile(srcPath, backupFolder, backupFile, backupFile, 0, srcScgPathMem, backupFolder)
            If iRet <> 0 Then
                Return -1
            End If
        Next backupFile
        Return 0
    End Function

    Private Function SaveDataFileDelay(ByVal copyIdent As String, ByVal destIdent As String) As Integer
        ' Counterpart of SaveBackupFileData: the backup folder for copyIdent must already exist.
        ' Source names come from copyIdent's entry, while destination names and path come from
        ' destIdent's entry, paired by position. The backup folder serves as both source path and
        ' source mem path. Finishing the loop falls through to the function's default result of 0.
        Dim backupFolder As String = GetBackupFolder(copyIdent)
        Dim iRet As Integer
        If backupFolder = "" Then
            Return -1
        End If
        If IsExistDirectory(backupFolder) = 0 Then
            Return -1
        End If
        'コピーデータ(元、先)情報を取得
        Dim srcScgNo As Integer
        Dim srcPath As String = ""
        Dim srcFiles() As String = Nothing
        Dim srcScgPathMem As String = ""
        iRet = GetXmlInfo(copyIdent, srcPath, srcFiles, srcScgNo, srcScgPathMem)
        If iRet <> 0 Then
            nameIdentForErr = GetErrIdent(copyIdent)
            Return iRet
        End If
        Dim dstScgNo As Integer
        Dim dstPath As String = ""
        Dim dstFiles() As String = Nothing
        Dim dstScgPathMem As String = ""
        iRet = GetXmlInfo(destIdent, dstPath, dstFiles, dstScgNo, dstScgPathMem)
        If iRet <> 0 Then
            nameIdentForErr = GetErrIdent(destIdent)
            Return iRet
        End If
        '各ファイルに対してコピー先にコピーする
        Dim iFileIdent As Integer = 0
        For Each dstFile As String In dstFiles
            If srcFiles(iFileIdent) Is Nothing = True Or srcFiles(iFileIdent) = "" Then
                Return -1
            End If
            iRet = SaveFile(backupFolder, dstPath, srcFiles(iFileIdent), dstFile, dstScgNo, backupFolder, dstScgPathMem)
            If iRet <> 0 Then
                'エラー処理
                Return iRet
            End If
            iFileIdent += 1
        Next dstFile
    End Function

    Private Function SaveFile(ByVal srcPath As String, ByVal destPath As String, ByVal srcFile As String, ByVal destFile As String, ByVal scgNoDest As Integer, ByVal scgPathMemSrc As String, ByVal scgPathMemDest As String) As Integer
        ' File names are trimmed of backslashes at both ends before being joined to their
        ' directories, so "\a.ini" and "a.ini" give the same full path. The destination name is
        ' also joined to scgPathMemDest for the second removal below.
        Dim srcFileStr As String = srcPath & "\" & srcFile.Trim("\"c)
        Dim destFileStr As String = destPath & "\" & destFile.Trim("\"c)
        Dim scgDestPathMemFile As String = scgPathMemDest & "\" & destFile.Trim("\"c)
        Dim folderName As String
        ' When IsWINCE() is False, a missing destination directory is created except for ID_SCG
        ' names; otherwise it is created unless the destination is CFDisk. Creation is confirmed
        ' by checking existence again, because CreateDirectory's result is not used.
        If IsWINCE() = False Then
            If IsExistDirectory(destPath) = 0 And InStr(srcFile, ID_SCG) = 0 Then
                'フォルダが存在しない場合,新規に作成する
                CreateDirectory(destPath)
                'ここで作成に失敗した場合,エラーとする
                If IsExistDirectory(destPath) = 0 Then
                    Return -1
                End If
            End If
        Else
            If "CFDisk" <> destPath.Trim("\"c) Then
                If IsExistDirectory(destPath) = 0 Then
                    'フォルダが存在しない場合,新規に作成する
                    CreateDirectory(destPath)
                    'ここで作成に失敗した場合,エラーとする
                    If IsExistDirectory(destPath) = 0 Then
                        Return -1
                    End If
                End If
            End If
        End If
        ' Existing destination files are removed before the source is checked, so a missing source
        ' directory leaves the destination without these files and still returns 0.
        RemoveFile(destFileStr)
        RemoveFile(scgDestPathMemFile)
        ' A missing source directory counts as nothing to copy and returns success; the ID_SCG and
        ' CFDisk exceptions mirror the destination checks above.
        If IsWINCE() = False Then
            If IsExistDirectory(srcPath) = 0 And InStr(srcFile, ID_SCG) = 0 Then
                Return 0
            End If
        Else
            If "CFDisk" <> srcPath.Trim("\"c) Then
                If IsExistDirectory(srcPath) = 0 Then
                    Return 0
                End If
            End If
        End If
        ' A name containing a backslash copies the whole folder named by its first segment, and
        ' the rest of the name is unused: "Logs\x.txt" copies folder Logs through SaveFolderFiles.
        ' If that folder part contains "*", GetFileList expands it under srcPath, and each match's
        ' first segment is copied as a folder.
        If InStr(srcFile, "\") > 0 Then
            folderName = srcFile.Split("\"c)(0)
            '*が含まれているか
            If InStr(folderName, "*") > 0 Then
                Dim listFolders() As String = Nothing
                GetFileList(srcPath & "\" & folderName, 15, listFolders)
                For Each subFile As String In listFolders
                    If SaveFolderFiles(srcPath, destPath, subFile.Split("\"c)(0)) <> 0 Then
                        Return -1
                    End If
                Next subFile
            Else
                If SaveFolderFiles(srcPath, destPath, folderName) <> 0 Then
                    Return -1
                End If
            End If
        ElseIf InStr(srcFile, "*") > 0 And InStr(srcFile, ID_SCG) = 0 Then
            'フォルダコピー
            If CommonFilesCopy(srcPath, destPath, srcFile) <> 0 Then
                Return -1
            End If
        Else
            ' Names containing ID_SCG are passed to scgFilesCopy with both mem paths and the
            ' destination number, and its code is returned unchanged. Wildcard names without
            ' ID_SCG were already handled by CommonFilesCopy above.
            If InStr(srcFile, ID_SCG) > 0 Then
                Dim iRet As Integer
                iRet = scgFilesCopy(scgPathMemSrc, srcPath, scgPathMemDest, destPath, scgNoDest)
                If iRet <> 0 Then
                    Return iRet
                End If
            Else
                ' CopyFile's own result is not checked; CheckSaveDataSize on the source and
                ' destination decides whether the copy counts as successful.
                CopyFile(srcFileStr, destFileStr)
                If CheckSaveDataSize(srcFileStr, destFileStr) <> 0 Then
                    Return -1
                End If
            End If
        End If
        Return 0
    End Function

End Class
