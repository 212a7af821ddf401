' These handlers run a two-tree editing workflow for setting data. A leaf picked in the
' before-edit tree is recorded as a dotted identifier. It is then pasted into, or cleared from,
' the checked nodes of the after-edit tree, and the pending operations are applied by Execute or
' dropped by Undo or Return. Load reads the data-definition XML, builds both trees and starts a
' timer. The timer tick shows the startup and memory-check dialogs, which decide between delayed
' (simulation) and immediate mode. Shared fields such as copyDataIdent, operatCounts, changedFlag
' and executeFlag carry state between handlers, and Close reads them to decide whether to confirm
' a system reset.
Imports FZ_CustomControl
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm.FZ_PanDAForm
Imports System.Xml
Imports System.IO
Imports System.Threading
Partial Public Class FZ_LineMaintenanceForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' Set only after a switch from delayed to immediate mode has applied the pending operations
    ''' without error. Together with executeFlag it makes Close ask for a SystemReset.
    ''' </summary>
    Public changedFlag As Boolean = False
    ''' <summary>
    ''' Raised before ExcuteDateOperation runs and never lowered, so a failed Execute still makes
    ''' Close in delayed mode ask for a reset.
    ''' </summary>
    Public executeFlag As Boolean = False
    ''' <summary>
    ''' Deleted on Return and on Closed whenever it is non-empty. The timer tick sets it back to
    ''' empty when immediate mode is chosen.
    ''' </summary>
    Public backupFolder As String = ""
    ''' <summary>
    ''' A VB upper bound of 128 gives this array 129 slots, indexes 0 to 128.
    ''' </summary>
    Public xmlInfo(128) As DATAINFO
    ''' <summary>
    ''' Built once from the core RA path plus a fixed file name, and read by Load through the
    ''' Serializer.
    ''' </summary>
    Public xmlFile As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath() + "FZ-LineMaintenance_DataDef.xml"
    Public nodeCount As Integer = 0
    ''' <summary>
    ''' Holds the node last marked as the copy source. It starts as a detached empty node, so the
    ''' first Copy can reset its colour and text without effect.
    ''' </summary>
    Public preCopyNode As New TreeNode
    ''' <summary>
    ''' Dotted path of node tags from the root down to the copied leaf. For example, tags "A" &gt;
    ''' "B" &gt; "C" give "A.B.C".
    ''' </summary>
    Public copyDataIdent As String = ""
    Public sltDataIdents(128) As String, sltCount As Integer = 0

    ' 設定データ変更操作クラス
    Public OperationIdents(128) As String, OperationInfos(128) As String, operatCounts As Integer = 0
    ''' <summary>
    ''' Operation keywords passed to RefreshTreeNodeByOp to mark or unmark after-edit nodes.
    ''' </summary>
    Public Const OPERAT_PST As String = "paste", OPERAT_CLR As String = "clear", CANCEL As String = "cancel"

    ' モードフラグ　0：シミュレーション（スタート画面でメモリ十分確認時のデフォルトモード）　1：実環境（スタート画面でメモリ十分確認後で変更するモード）
    Public mode As Integer = MODE_DELAY

    ' 設定データ変更コンポーネント識別コード

    ' エラー処理定数
    Public Const ERR_MEM As Integer = -2, ERR_INI As Integer = -6
    ''' <summary>
    ''' Filled in by the operation helpers when they fail, then spliced into the save-error messages
    ''' shown by Paste and Execute.
    ''' </summary>
    Public nameIdentForErr As String = ""
    Public driverNameForErr As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "   !!  Auto-added event method  !!   "
   

    ''' <summary>
    ''' Builds copyDataIdent by climbing from the selected node to the root. Each step prefixes the
    ''' parent's tag and a dot, so the root tag comes first.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' "Copy" command button Click method

        'コピー対象 DataIdentを記録
        copyDataIdent = tvBeforeEdit.SelectedNode.Tag
        Dim objNode As New TreeNode
        objNode = tvBeforeEdit.SelectedNode.Parent
        While objNode IsNot Nothing
            copyDataIdent = objNode.Tag + "." + copyDataIdent
            objNode = objNode.Parent
        End While

        ' Unmarks the previous copy source before marking the new one, so at most one node shows
        ' the copy marker.
        preCopyNode.ForeColor = Color.Black
        ' Keeps only the text before the first '['. A label that has no '[' is left unchanged.
        preCopyNode.Text = preCopyNode.Text.Split("["c)(0)

        '　コピーしたNodeは青色表示する
        tvBeforeEdit.SelectedNode.ForeColor = Color.Blue
        tvBeforeEdit.SelectedNode.Text = tvBeforeEdit.SelectedNode.Text + GetText("MsgCopy")
        ' Remembered so the next Copy can unmark this node.
        preCopyNode = tvBeforeEdit.SelectedNode

        'button refresh
        RefreshEditBotton()
    End Sub

    ''' <summary>
    ''' Copies the check state to each direct child. Setting Checked on a child raises AfterCheck
    ''' again, so the state spreads through the whole subtree one level at a time.
    ''' </summary>
    Private Sub tvAfterEdit_AfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvAfterEdit.AfterCheck
        '選択したNodeは選択フラグを設定、その配下も選択フラグを設定する
        Dim strParentIdent As String = ""

        Dim tmpNode As New TreeNode

        Dim iCnt As Integer
        If e.Node.Checked Then
            '子Nodeが存在していれば
            If e.Node.GetNodeCount(False) > 0 Then
                For iCnt = 0 To e.Node.GetNodeCount(False) - 1
                    e.Node.Nodes(iCnt).Checked = True
                Next
            End If
        Else
            '子Nodeが存在していれば
            If e.Node.GetNodeCount(False) > 0 Then
                For iCnt = 0 To e.Node.GetNodeCount(False) - 1
                    e.Node.Nodes(iCnt).Checked = False
                Next
            End If
        End If
        ' Any check change in the after-edit tree disables Copy. RefreshEditBotton then recomputes
        ' the state of the other buttons.
        btnCopy.Enabled = False

        'button refresh
        RefreshEditBotton()
    End Sub

    ''' <summary>
    ''' FilePaste result 0 marks the pasted nodes in the after-edit tree. The other handled codes
    ''' each pick an error text, and any code not listed here shows nothing.
    ''' </summary>
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        'Paste Result
        Select Case (FilePaste())
            Case 0
                RefreshTreeNodeByOp(tvAfterEdit.Nodes, OPERAT_PST)
            Case -1
                FZ_CustomControl.MessageDialog.Show(GetText("FilePastedError"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
            Case ERR_INI
                ' The error text combines the failing name from nameIdentForErr with the memory
                ' and INI error strings.
                FZ_CustomControl.MessageDialog.Show(GetText("MsgSaveError") + nameIdentForErr + GetText("SaveError2") + vbCrLf + GetText("ERR_MEMORY1") + vbCrLf + GetText("ERR_INI"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
            Case ERR_STORAGE
                FZ_CustomControl.MessageDialog.Show(GetText("MsgSaveError") + nameIdentForErr + GetText("SaveError2") + vbCrLf + vbCrLf + GetText("ERR_STORAGE1") + driverNameForErr + GetText("ERR_STORAGE2"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
        End Select
    End Sub

    ''' <summary>
    ''' Only results 0 and -1 are handled. Any other value from FileDelete leaves the tree and the
    ''' buttons unchanged.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'Delete
        Select Case (FileDelete())
            Case 0
                RefreshTreeNodeByOp(tvAfterEdit.Nodes, OPERAT_CLR)
            Case -1
                FZ_CustomControl.MessageDialog.Show(GetText("FileDeleteError"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
        End Select
    End Sub

    ''' <summary>
    ''' Cancels the marks in the after-edit tree before dropping the selected data info. Only Undo
    ''' itself is disabled here, with no full button refresh.
    ''' </summary>
    Private Sub btnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUndo.Click
        '今選択していたDataInfoを捨てる
        RefreshTreeNodeByOp(tvAfterEdit.Nodes, CANCEL)
        ClearSelectedDataInfo()

        'button refresh
        btnUndo.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs only after the user confirms with OK. On success nothing more happens here; on failure
    ''' all pending data info is cleared and the buttons are refreshed.
    ''' </summary>
    Private Sub btnExcute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcute.Click
        ' 選択したDataは反映されているかを確認
        Dim dlgTitle As String = GetText("MsgboxTitleAffirm")
        Dim confirmText As String = GetText("ReflectAffirm1") + vbCrLf + GetText("ReflectAffirm2") + vbCrLf + GetText("ReflectAffirm3") + vbCrLf + GetText("ReflectAffirm4")
        If (FZ_CustomControl.MessageDialog.Show(confirmText, dlgTitle, MessageBoxButtons.OKCancel) = DialogResult.OK) Then

            ' Process the Press Mode
            executeFlag = True
            Dim excuteflag As Integer = ExcuteDateOperation()
            If excuteflag <> 0 Then
                If (excuteflag = ERR_INI) Then
                    FZ_CustomControl.MessageDialog.Show(GetText("MsgSaveError") + nameIdentForErr + GetText("SaveError2") + vbCrLf + GetText("ERR_MEMORY1") + vbCrLf + GetText("ERR_INI"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
                ElseIf (excuteflag = ERR_STORAGE) Then
                    FZ_CustomControl.MessageDialog.Show(GetText("MsgSaveError") + nameIdentForErr + GetText("SaveError2") + vbCrLf + vbCrLf + GetText("ERR_STORAGE1") + driverNameForErr + GetText("ERR_STORAGE2"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
                Else
                    FZ_CustomControl.MessageDialog.Show(GetText("ReflectError1") + vbCrLf + GetText("ReflectError2"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
                End If

                ClearAllDataInfo()
                RefreshEditBotton()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reverts every node and deletes the backup folder. backupFolder keeps its path afterwards, so
    ''' Closed will try to remove it again.
    ''' </summary>
    Private Sub btnReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturn.Click

        '全てのNodeでもとへ戻す
        ClearAllDataInfo()
        RefreshEditBotton()

        'backupFolderを削除する
        If backupFolder <> "" Then
            FZ_FormBase.FZ_FormBase.RemoveFile(backupFolder)
        End If

    End Sub

    Private Sub FZ_LineMaintenanceForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        'backupFolderを削除する
        If backupFolder <> "" Then
            FZ_FormBase.FZ_FormBase.RemoveFile(backupFolder)
        End If

        ' Pairs with OpenTextData in InitControl.
        CloseTextData()
    End Sub

    ''' <summary>
    ''' By the time Click runs, Checked has already toggled. The handler sets it back to False on
    ''' cancel or failure, and mode follows the final Checked value.
    ''' </summary>
    Private Sub chkDoMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDoMode.Click
        If (mode = MODE_DELAY) Then
            If (FZ_CustomControl.MessageDialog.Show(GetText("ChangeModeAffirm1") + vbCrLf + GetText("ChangeModeAffirm2"), GetText("MsgboxTitleAffirm"), MessageBoxButtons.OKCancel) = DialogResult.OK) Then
                ' シミュレーションモードで、選択した設定データを実環境に反映させてから実環境に移すモード
                Dim ret As Integer = ExcuteDateOperation()

                ' Exit Sub skips the mode update and ModeChanged, so mode stays MODE_DELAY.
                If (ret <> 0) Then
                    FZ_CustomControl.MessageDialog.Show(GetText("ReflectError1") + vbCrLf + GetText("ReflectError2"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
                    chkDoMode.Checked = False
                    ClearAllDataInfo()
                    RefreshEditBotton()
                    Exit Sub
                End If
                changedFlag = True
            Else
                chkDoMode.Checked = False
            End If
        Else
            '実環境モードからシミュレーションモードに切り替える時、
            ' 全てのNodeでもとへ戻す
            ClearAllDataInfo()
            RefreshEditBotton()
        End If

        If (chkDoMode.Checked = True) Then
            ' Every path that reaches this point ends with ModeChanged, so the form follows the
            ' new mode.
            mode = MODE_IMMEDIATE
        Else
            mode = MODE_DELAY
        End If

        ModeChanged()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Dim confirmText As String = ""
        ' In immediate mode the only prompt is the reset confirmation after changes. Pending
        ' operations are not asked about here.
        If (mode = MODE_IMMEDIATE) Then
            If (changedFlag) Then
                confirmText = GetText("CloseAffirm1") + vbCrLf + GetText("CloseAffirm2") + vbCrLf + GetText("CloseAffirm3")
                Dim dlgTitle As String = GetText("MsgboxTitleAffirm")
                If (FZ_CustomControl.MessageDialog.Show(confirmText, dlgTitle, MessageBoxButtons.OKCancel) = DialogResult.OK) Then
                    FZ_PanDAForm.FZ_PanDAForm.SystemReset()
                Else
                    Exit Sub
                End If
            End If
        ElseIf (mode = MODE_DELAY) Then
            ' In delayed mode the user is first warned about unapplied operations, then asked
            ' about a reset if anything was executed or changed. Cancel at either prompt keeps the
            ' form open.
            If (operatCounts <> 0) Then
                confirmText = GetText("CloseAffirm4") + vbCrLf + GetText("CloseAffirm5") + vbCrLf + GetText("CloseAffirm6")
                Dim dlgTitle As String = GetText("MsgboxTitleAffirm")
                If (FZ_CustomControl.MessageDialog.Show(confirmText, dlgTitle, MessageBoxButtons.OKCancel) = DialogResult.Cancel) Then
                    Exit Sub
                End If
            End If
            If (executeFlag Or changedFlag) Then
                confirmText = GetText("CloseAffirm1") + vbCrLf + GetText("CloseAffirm2") + vbCrLf + GetText("CloseAffirm3")
                Dim dlgTitle As String = GetText("MsgboxTitleAffirm")
                If (FZ_CustomControl.MessageDialog.Show(confirmText, dlgTitle, MessageBoxButtons.OKCancel) = DialogResult.OK) Then
                    ' SystemReset is called before Me.Close below, which still runs afterwards.
                    FZ_PanDAForm.FZ_PanDAForm.SystemReset()
                Else
                    Exit Sub
                End If
            End If
        End If
        Me.Close()

    End Sub
	
	Private Sub tvBeforeEdit_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvBeforeEdit.AfterSelect
        Dim nodeCount As Integer

        ' GetNodeCount(True) counts all descendants, so 0 means the node is a leaf, and only
        ' leaves can be copied. This local variable hides the nodeCount field.
        nodeCount = tvBeforeEdit.SelectedNode.GetNodeCount(True)
        '子ノードがない時に「Copy」ボタンを押下可能
        If (nodeCount = 0) Then

            'システム設定以外に、Copy機能をDisableする
            If InStr(tvBeforeEdit.SelectedNode.Parent.Tag, "AllSetting") > 0 Then
                ' Leaves whose parent tag contains "AllSetting" stay non-copyable.
                btnCopy.Enabled = False
            Else
                btnCopy.Enabled = True
            End If
            Explain(tvBeforeEdit)
        Else
            btnCopy.Enabled = False
            lblExplain.Text = ""
        End If

    End Sub

    Private Sub tvAfterEdit_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvAfterEdit.AfterSelect
        ' Selecting in the after-edit tree only shows the explanation, and Copy stays disabled.
        Explain(tvAfterEdit)

        btnCopy.Enabled = False

    End Sub

    ''' <summary>
    ''' The timer is disabled first so the startup dialogs appear only once. Cancel in either dialog
    ''' closes the form.
    ''' </summary>
    Private Sub tmComfirmDlg_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmComfirmDlg.Tick
        ' Disable timer
        tmComfirmDlg.Enabled = False

        ' Show the startup dialog box
        Using startupcomfirm As New StartUpComfirmForm()
            If (startupcomfirm.ShowDialog() = DialogResult.Cancel) Then
                Me.Close()
                Exit Sub
            End If
        End Using

        ' Check the Memory Size
        If (MemorySizeCheck() = &H0) Then
            mode = MODE_DELAY
            chkDoMode.Checked = False
            ModeChanged()

        Else

            If (MemorySizeCheck() = ERR_MEM) Then
                FZ_CustomControl.MessageDialog.Show(GetText("ERR_MEM"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
                Me.Close()
                Exit Sub
            End If

            ' Show the Warning Dialog and Ask the Permision Changing the Mode
            Using memcheckform As New MemoryCheckForm()

                ' Press Cancel
                If (memcheckform.ShowDialog() = Windows.Forms.DialogResult.Cancel) Then
                    Me.Close()
                    Exit Sub
                End If

                ' Process the Press Mode
                mode = MODE_IMMEDIATE
                chkDoMode.Checked = True
                ' Disabling the checkbox locks the form in immediate mode for the rest of the
                ' session.
                chkDoMode.Enabled = False
                ModeChanged()
                backupFolder = ""
            End Using

        End If

    End Sub

    ''' <summary>
    ''' The timer is started only when setup succeeds. After an XML or tree error the error message
    ''' shows, and the startup dialogs never appear.
    ''' </summary>
    Private Sub FZ_LineMaintenanceForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim xmlLoader As Serializer

        Try
            InitControl()

            ' TITLE and ROOT select which part of the definition file is loaded into the data
            ' info.
            xmlLoader = New Serializer(xmlFile, TITLE)
            LoadXmlDataInfo(xmlLoader, ROOT)

            'Create TreeView
            CreateDataTree(tvBeforeEdit)
            ' Both trees are built from the same loaded data, so they start with the same
            ' structure.
            CreateDataTree(tvAfterEdit)

            tmComfirmDlg.Enabled = True

        Catch ex As System.Exception
            FZ_CustomControl.MessageDialog.Show(GetText("ReadXmlError"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
        End Try

    End Sub

#End Region

#Region "  !!  Control Initialiaze Method  !!   "

    ' 画面初期化設定
    Private Sub InitControl()
        ' Must run before the GetText calls in this method and in the handlers.
        OpenTextData("FZ-LineMaintenance")
        Me.Text = GetText("Title")

        ' LineMaintenance.iniから文字列をチェックして、取得して、コントロールにセットする
        chkDoMode.Text = GetText("chkDoMode")

        Dim sysScreen As Rectangle = Screen.PrimaryScreen.Bounds
        ' Centres the form on the primary screen. For example, a 1024x768 screen and a 600x400
        ' form give a location of (212,184).
        Me.Location = New Point(CInt((sysScreen.Width - Me.Width) / 2), CInt((sysScreen.Height - Me.Height) / 2))
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        ' モードの判断／チェックボックスの表示設定／ボタンのDisable初期化設定
        btnCopy.Enabled = False
        btnPaste.Enabled = False
        btnClear.Enabled = False
        btnUndo.Enabled = False
        btnReturn.Enabled = False
        btnExcute.Enabled = False

    End Sub

#End Region

#Region "   !!  Public General Method  !!   "

    ' 指定されたINIファイルで指定セクション(section)のキーからその値を取得
    Public Shared Function GetIniValue(ByVal file As String, ByVal section As String, ByVal key As String) As String

        ' Returns the value of the first key in the section that matches exactly. It returns ""
        ' when IsExistFile reports 0 or when the key is absent.
        Dim keylist As New ArrayList
        Dim vallist As New ArrayList
        Dim count As Integer = 0
        Dim value As String = ""

        If (FZ_FormBase.FZ_FormBase.IsExistFile(file) <> 0) Then
            FZ_FormBase.FZ_FormBase.GetProfileData(file, section, keylist, vallist, count)

            Dim i As Integer
            ' GetProfileData fills the parallel key and value lists and sets count, so index i of
            ' each list refers to the same entry.
            For i = 0 To count - 1
                Dim keyname As String = keylist(i)
                If (keyname = key) Then
                    value = vallist(i)
                    Exit For
                End If
            Next i

        End If

        Return value

    End Function

    '今のOSがWindows CEであればTrueを返す
    Private Function IsWINCE() As Boolean
        Return Environment.OSVersion.Platform = PlatformID.WinCE
    End Function

#End Region

#Region "!!  Public Function Reserved  !! "

    ''' <summary>
    ''' Checks the tag for substrings in a fixed order, and the first match wins. A tag containing
    ''' both "SystemIni" and "Security" gets the SystemIni text, and a tag with no match blanks the
    ''' label.
    ''' </summary>
    Private Sub Explain(ByVal treeView As TreeView)

        ' 選択したTreeNodeに対応した説明文を更する
        ' iniから文字列を取得する
        Dim tag As String = treeView.SelectedNode.Tag
        If (InStr(tag, "SystemIni") > 0) Then
            lblExplain.Text = GetText("SystemIni") + vbCrLf + GetText("MsgExplain") + vbCrLf + GetText("MsgExplainSystemIni1") + vbCrLf + GetText("MsgExplainSystemIni2") + vbCrLf + GetText("MsgExplainSystemIni3")
        ElseIf (InStr(tag, ID_SCG) > 0) Then
            lblExplain.Text = GetText("MsgExplainSceneGroup1") + vbCrLf + GetText("MsgExplain") + vbCrLf + GetText("MsgExplainSceneGroup2") + vbCrLf + GetText("MsgExplainSceneGroup3") + vbCrLf + GetText("MsgExplainSceneGroup4") + vbCrLf + GetText("MsgExplainSceneGroup5")
        ElseIf (InStr(tag, "MacroIO") > 0) Then
            lblExplain.Text = GetText("MacroIO") + vbCrLf + GetText("MsgExplain") + vbCrLf + GetText("MsgExplainMacroIO")
        ElseIf (InStr(tag, "CustomDialog") > 0) Then
            lblExplain.Text = GetText("CustomDialog") + vbCrLf + GetText("MsgExplain") + vbCrLf + GetText("MsgExplainCustomDialog")
        ElseIf (InStr(tag, "FZConfiguration") > 0) Then
            lblExplain.Text = GetText("FZConfiguration") + vbCrLf + GetText("MsgExplain") + vbCrLf + GetText("MsgExplainFZConfiguration")
        ElseIf (InStr(tag, "Security") > 0) Then
            lblExplain.Text = GetText("Security") + vbCrLf + GetText("MsgExplain") + vbCrLf + GetText("MsgExplainSecurity1") + vbCrLf + GetText("MsgExplainSecurity2")
        ElseIf (InStr(tag, "RegImg") > 0) Then
            lblExplain.Text = GetText("RegImg") + vbCrLf + GetText("MsgExplain") + vbCrLf + GetText("MsgExplainRegImg")
        ElseIf (InStr(tag, "DefScn") > 0) Then
            lblExplain.Text = GetText("DefScn") + vbCrLf + GetText("MsgExplain") + vbCrLf + GetText("MsgExplainDefScn1") + vbCrLf + GetText("MsgExplainDefScn2") + vbCrLf + GetText("MsgExplainDefScn3")
        ElseIf (InStr(tag, "IoParalle") > 0) Then
            lblExplain.Text = GetText("IoParalle") + vbCrLf + GetText("MsgExplain") + vbCrLf + GetText("MsgExplainIoParalle")
        ElseIf (InStr(tag, "ProjectIni") > 0) Then
            ' Tags containing "ProjectIni" show the AllSetting explanation texts.
            lblExplain.Text = GetText("MsgExplainAllSetting1") + vbCrLf + GetText("MsgExplain") + vbCrLf + GetText("MsgExplainAllSetting2") + vbCrLf + GetText("MsgExplainAllSetting3") + vbCrLf + GetText("MsgExplainAllSetting4")
        ElseIf (InStr(tag, "CameraConfiguration") > 0) Then
            lblExplain.Text = GetText("CameraConfiguration") + vbCrLf + GetText("MsgExplain") + vbCrLf + GetText("MsgExplainGigE")
        ElseIf (InStr(tag, "Picture") > 0) Then
            lblExplain.Text = GetText("Picture") + vbCrLf + GetText("MsgExplain") + vbCrLf + GetText("MsgExplainPicture")
        Else
            lblExplain.Text = ""
        End If
    End Sub


#End Region

End Class
