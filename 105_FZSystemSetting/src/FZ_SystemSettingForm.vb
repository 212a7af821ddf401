' Hosts a settings window with a tree of setting pages on the left and one page at a time in the
' right panel. Each page is an FZ_SysSetFormBase created by reflection, either from this assembly
' or from a DLL in the core path. Load builds the tree and then selects the first leaf. The tree
' has a fixed section list, child entries read from the ini file (or built-in lists when it is
' absent), and communication entries from the I/O module slots. Changing the selection or pressing
' Close first closes the current page, whose Closing event asks whether to apply changes and can
' veto the move. A page that needs a restart also saves system and scene-group data, resets the
' system and closes this window.
Imports FZ_CustomControl
Imports FZ_FormBase
Imports System.Reflection

Public Class FZ_SystemSettingForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "定数、変数等の定義"
    ''' <summary>
    ''' Order here is the order of the sections under the root node. Each entry is also the
    ''' text-resource key for the section caption and the ini section name read by GetChildNodeList.
    ''' </summary>
    Private strSectionList() As String = {"Startup", "Camera", SECTION_COMM, "Other", SECTION_USER}

    ''' <summary>
    ''' Built-in child lists used only when the ini file does not exist. Entries are page type
    ''' names, or text keys for the camera entry, and are stored in each node's Tag.
    ''' </summary>
    Private strStartupList() As String = {"StartupForm"}
    Private strCameraList() As String = {"CameraConnectForm", KEY_CAMERA_SETTING, "CameraOutSignalSettingForm"}
    Private strOtherList() As String = {"FanControlForm", "STEPSettingForm", "SetEncoderDataForm", KEY_PASSWORD_SETTING, "NetworkDriveSetting", "CaptureSettingForm", "MeasureSettingForm", "LoggingSettingForm", "OperationLoggingSettingForm"}
    ''' <summary>
    ''' Base names of paired text resources. The name plus "M" holds the full module names and the
    ''' bare name holds the short labels at matching positions, both separated by ";".
    ''' </summary>
    Private strIoModuleDetailNameList() As String = {"StartupCommModuleSerialList", "StartupCommModuleEtherList"}

    Private Const SECTION_ROOT As String = "SystemSetting"
    Private Const SECTION_COMM As String = "Communication"
    Private Const SECTION_USER As String = "UserCustom"
    Private Const KEY_CAMERA_SETTING As String = "CameraSetting"
    Private Const KEY_PASSWORD_SETTING As String = "PasswordSettingForm"
    ''' <summary>
    ''' Inclusive upper bound, so MakeCommunication scans slots 0 through 15.
    ''' </summary>
    Private Const MAX_IOMODULENO As Integer = 15


    Public Const MSG_IDENT_FZ_SYSTEM_SETTING As String = "FZ-SystemSetting"
    'ini
    Public Const INI_FILE_NAME As String = "FZ-SystemSetting.ini"
#End Region

#Region "オブジェクト定義"
    ''' <summary>
    ''' Declared WithEvents so the page's UpdateClick and Closing events reach this form. It is
    ''' replaced each time a tree leaf is shown.
    ''' </summary>
    Private WithEvents frmSetting As FZ_SysSetFormBase
#End Region

    ''' <summary>
    ''' The text resource must be opened before Load, because every caption and dialog message comes
    ''' from GetText.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'テキストリソース読み込み
        OpenTextData(MSG_IDENT_FZ_SYSTEM_SETTING)
    End Sub
    ' フォームがアンロードされた時、テキスト リソースを閉じる
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the text resource opened in the constructor.
        CloseTextData()
    End Sub

#Region " Windows フォーム デザイナで生成されたコード "


    ''' <summary>
    ''' Out-of-memory during setup is reported and the application exits. Other exceptions are not
    ''' caught here.
    ''' </summary>
    Private Sub FZ_SystemSettingForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            '☆ＦＺ３専用追加部分
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

            'テキスト設定
            SetObjectText()

            'カメラ設定フォーム名称
            SetCameraSettingModuleName()

            MakeTreeView()
            ' frmSetting is still Nothing at this point, so BeforeSelect lets the selection
            ' through and AfterSelect shows the first leaf's page.
            mainTree.SelectedNode = GetFirstNode(Nothing)

        Catch ex As OutOfMemoryException
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Application.Exit()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' テキスト設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetObjectText()
        'フォームタイトル
        Me.Text = Me.GetText("Title")

        'ボタン等
        Me.btnClose.Text = Me.GetText("ButtonClose")

    End Sub

    ''' <summary>
    ''' カメラ設定フォーム名称
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetCameraSettingModuleName()
        'カメラ設定フォーム名称
        Dim strCameraSettingModule As String = Me.GetText("CameraSettingModule")
        ' Position in this array is the camera type number returned by GetSystemInfo. For example,
        ' a type of 1 picks the second ";"-separated name.
        Me.CameraSettingModule = strCameraSettingModule.Split(";"c)

    End Sub

    ''' <summary>
    ''' カメラ設定フォーム名称取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetCameraSettingName() As String
        ' A negative camera type gives an empty name. GetReflectionObject resolves that to no
        ' type, so no page is shown.
        Dim intNo As Integer = GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.FS_SYSTEM_CAMTYPE)

        If intNo < 0 Then
            Return String.Empty
        End If

        Return CameraSettingModule(intNo)
    End Function

    ''' <summary>
    ''' 閉じるボタンが押された
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        ' Closing the page raises its Closing event, where CheckUpdate may ask the user and cancel
        ' the close.
        If frmSetting IsNot Nothing Then
            Me.frmSetting.Close()

            'クローズされていない時
            If frmSetting.Visible Then
                ' The page is still visible when the user cancelled or saving failed, so this
                ' window stays open too.
                Exit Sub
            End If
        End If

        Me.Close()

    End Sub

    ''' <summary>
    ''' 反映ボタンが押された（子画面から発生）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmSetting_UpdateClick() Handles frmSetting.UpdateClick

        ' Raised by the page's apply button. It saves without closing the page, and out-of-memory
        ' is only reported here, unlike in Load.
        Try
            '選択されたフォームのデータを保存
            Me.UpdateSetting()
        Catch ex As OutOfMemoryException
            FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex)
        End Try
    End Sub

#End Region

#Region "TreeView関連"
    ''' <summary>
    ''' Follows the first child at each level down to a leaf. Nothing starts at the tree's root
    ''' node, and a section with no children is itself the leaf it returns.
    ''' </summary>
    Private Function GetFirstNode(ByVal _node As TreeNode) As TreeNode
        If _node Is Nothing Then
            _node = mainTree.Nodes.Item(0)
        End If

        If _node.Nodes.Count = 0 Then
            Return _node
        Else
            Return GetFirstNode(_node.Nodes.Item(0))
        End If
    End Function

    ''' <summary>
    ''' ツリービュー作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MakeTreeView()
        ' BeginUpdate/EndUpdate suppress redrawing while all nodes are added.
        Me.mainTree.BeginUpdate()

        '最上位ノード
        Dim parentNode As TreeNode = New TreeNode()
        parentNode.Text = Me.GetText(SECTION_ROOT)

        For Each strSectionName As String In strSectionList
            Dim sectionNode As TreeNode = New TreeNode()
            sectionNode.Text = Me.GetText(strSectionName)

            ' Communication entries come from I/O module slots rather than the ini file or the
            ' built-in lists.
            If strSectionName = "Communication" Then
                MakeCommunication(sectionNode)
            Else
                '子ノード作成
                Dim strChildNodeList() As String = GetChildNodeList(strSectionName)

                If strChildNodeList IsNot Nothing Then
                    For Each strChildNodeName As String In strChildNodeList
                        '旧パスワード設定
                        If strChildNodeName.CompareTo(KEY_PASSWORD_SETTING) = 0 Then
                            ' The old password page is listed only when the legacy setting is in
                            ' use.
                            If Not Security.UseLegacySetting() Then
                                Continue For
                            End If
                        End If

                        ' Creates the page once just to read its name. A Nothing result means the
                        ' type could not be created, and such entries are left out.
                        Dim strFormText = GetReflectionObjectTitle(strChildNodeName)

                        If strFormText IsNot Nothing Then
                            Dim childNode As TreeNode = New TreeNode()
                            childNode.Text = strFormText
                            childNode.Tag = strChildNodeName
                            sectionNode.Nodes.Add(childNode)
                        Else
                            'カメラ設定の時は名称取得できない為
                            If strChildNodeName.CompareTo(KEY_CAMERA_SETTING) = 0 Then
                                Dim childNode As TreeNode = New TreeNode()
                                childNode.Text = Me.GetText(strChildNodeName)
                                childNode.Tag = strChildNodeName
                                sectionNode.Nodes.Add(childNode)
                            End If
                        End If
                    Next
                End If
            End If

            parentNode.Nodes.Add(sectionNode)
        Next

        mainTree.Nodes.Add(parentNode)
        mainTree.ExpandAll()
        mainTree.Nodes(0).EnsureVisible()

        Me.mainTree.EndUpdate()
    End Sub

    ''' <summary>
    ''' Returns the key names of the ini section in file order and ignores the values. Without the
    ''' ini file it falls back to the built-in lists.
    ''' </summary>
    Private Function GetChildNodeList(ByVal strSectionName As String) As String()
        Dim iniFileName As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath() & INI_FILE_NAME

        Dim dataNameList As ArrayList
        Dim dataValueList As ArrayList
        Dim dataCount As Integer

        If Not System.IO.File.Exists(iniFileName) Then
            Dim strChildNodeList() As String = New String() {}

            Select Case strSectionName
                Case "Startup"
                    strChildNodeList = strStartupList

                Case "Camera"
                    strChildNodeList = strCameraList

                Case "Other"
                    strChildNodeList = strOtherList

                ' UserCustom, and any other unlisted section, has no children without the ini file
                ' and so appears as an empty section node.
                Case Else
                    strChildNodeList = New String() {}
            End Select
            Return strChildNodeList
        End If


        dataNameList = New ArrayList()
        dataValueList = New ArrayList()
        ' Fills the two lists with the key names and values of the section. Only the names are
        ' used as child entries.
        FZ_FormBase.FZ_FormBase.GetProfileData(iniFileName, strSectionName, dataNameList, dataValueList, dataCount)
        Return dataNameList.ToArray(GetType(String))
    End Function

    Private Sub MakeCommunication(ByVal parentNode As TreeNode)
        '最後まで繰り返す
        For count As Integer = 0 To MAX_IOMODULENO
            ' Empty slots are skipped, so gaps in the 0-15 range are allowed.
            If Trim(FZ_FormBase.FZ_FormBase.GetIoModuleIdent(count)) = "" Then
                Continue For
            End If

            ' When a UI DLL named after the module exists, the page is the SettingPage type inside
            ' it. Otherwise the ident itself is taken as a type in this project.
            Dim strSettingPageFileName As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath() & Trim(FZ_FormBase.FZ_FormBase.GetIoModuleIdent(count)) & "_UI.DLL"
            Dim strKidouObjName As String = ""

            If System.IO.File.Exists(strSettingPageFileName) Then
                ' The part before the first "." tells GetReflectionObject which DLL to load from
                ' the core path.
                strKidouObjName = Trim(FZ_FormBase.FZ_FormBase.GetIoModuleIdent(count)) & "_UI.SettingPage"
            Else
                strKidouObjName = Trim(FZ_FormBase.FZ_FormBase.GetIoModuleIdent(count))
            End If

            Dim strFormText As String = GetReflectionObjectTitle(strKidouObjName)

            If strFormText IsNot Nothing Then
                Dim commNode As TreeNode
                Dim strDetailName As String = GetIOModuleDetailName(strKidouObjName)

                ' The short label is appended in parentheses only when one was found, for example
                ' "Page(label)".
                If Trim(strDetailName) <> "" Then
                    strDetailName = "(" & strDetailName & ")"
                End If

                commNode = New TreeNode(strFormText + strDetailName)
                commNode.Tag = strKidouObjName

                parentNode.Nodes.Add(commNode)
            End If
        Next
    End Sub

    ''' <summary>
    ''' ノード選択前
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mainTree_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles mainTree.BeforeSelect
        Dim node As TreeNode
        '選択したノード
        node = e.Node

        If Me.frmSetting Is Nothing Then
            Exit Sub
        End If

        ' Re-clicking the current node is cancelled so the shown page is not closed and rebuilt.
        If node Is mainTree.SelectedNode Then
            e.Cancel = True
            Exit Sub
        End If

        '選択されたフォームのデータを保存するか判断

        '設定画面クローズ(この時に値の更新が行われる)
        Me.frmSetting.Close()

        'クローズされていない時
        If frmSetting.Visible Then
            ' The page's Closing handler refused, so the old page stays and the selection does not
            ' move.
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' ノード選択後
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mainTree_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles mainTree.AfterSelect
        'カメラ設定時
        If GetFirstNode(mainTree.SelectedNode).Tag = KEY_CAMERA_SETTING Then
            ' Selecting the section or root node also resolves to its first leaf through
            ' GetFirstNode.
            If Not Me.frmSetting Is Nothing Then
                Me.frmSetting.Close()
            End If

            'Frame挿入
            Me.addNewForm(GetCameraSettingName())

            Return
        End If

        ' Leaves without a Tag, such as an empty section node, show no page.
        If GetFirstNode(mainTree.SelectedNode).Tag <> "" Then
            If Not Me.frmSetting Is Nothing Then
                Me.frmSetting.Close()
            End If

            'Frame挿入
            Me.addNewForm(CType(GetFirstNode(mainTree.SelectedNode).Tag, String))
        End If
    End Sub

    ''' <summary>
    ''' Searches every full-name list for an exact match and returns the short label at the same
    ''' position. It returns "" when nothing matches. For example, with an "M" text "A;B" and a
    ''' label text "x;y", ident "B" returns "y".
    ''' </summary>
    Private Function GetIOModuleDetailName(ByVal strIoModuleIdent As String) As String
        Dim count1 As Integer
        Dim count2 As Integer

        Dim strZentaiMoji() As String
        Dim strRyakuMoji() As String

        For count1 = 0 To strIoModuleDetailNameList.Length - 1
            strZentaiMoji = Me.GetText(strIoModuleDetailNameList(count1) & "M").Split(";"c)

            For count2 = 0 To strZentaiMoji.Length - 1
                If strZentaiMoji(count2) = strIoModuleIdent Then
                    strRyakuMoji = Me.GetText(strIoModuleDetailNameList(count1)).Split(";"c)
                    Return strRyakuMoji(count2)
                End If
            Next
        Next

        Return ""
    End Function
#End Region

#Region " SaveSetting関連 "
    ''' <summary>
    ''' フォームクローズ時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmSettingClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles frmSetting.Closing
        '選択されたフォームのデータを保存
        If CheckUpdate() = False Then
            ' Cancelling leaves the page open and visible. BeforeSelect and btnClose_Click check
            ' that visibility to stop navigation or closing.
            e.Cancel = True

        End If
    End Sub

    ''' <summary>
    ''' リフレクションオブジェクト取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetReflectionObjectTitle(ByVal strKidouObjName As Object) As String
        Dim strTitle As String = Nothing

        ' The instance is disposed as soon as its name is read. The page that is actually shown is
        ' created separately by addNewForm.
        Using kidouForm As FZ_SysSetFormBase = GetReflectionObject(strKidouObjName)
            If kidouForm IsNot Nothing Then
                strTitle = kidouForm.PageName
            End If
        End Using

        Return strTitle
    End Function

    ''' <summary>
    ''' リフレクションオブジェクト取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function GetReflectionObject(ByVal strKidouObjName As Object) As FZ_SysSetFormBase
        Dim refForm As FZ_SysSetFormBase

        Try
            Dim pos As Integer = strKidouObjName.IndexOf(".")

            'プロジェクト内
            If pos < 0 Then
                Dim mainns As Type = GetType(FZ_SystemSettingForm)
                ' A name without "." is looked up in this form's namespace within the loaded
                ' assemblies.
                Dim localObjType As Type = Type.GetType(mainns.Namespace & "." & strKidouObjName)
                refForm = CType(Activator.CreateInstance(localObjType), FZ_SysSetFormBase)
                Return refForm
            End If

            'プロジェクト外の時
            Dim strBasePath As String

            'Get the stored path
            strBasePath = FZ_FormBase.FZ_FormBase.GetCoreRAPath
            'Load the assembly
            Dim kidouDll As System.Reflection.Assembly = _
                System.Reflection.Assembly.LoadFrom(strBasePath + strKidouObjName.Substring(0, pos) & ".dll")
            'Get the type from the dll by name
            Dim kidouObjType As Type = kidouDll.GetType(strKidouObjName)
            'Create the instance of the type
            refForm = CType(Activator.CreateInstance(kidouObjType), FZ_SysSetFormBase)
        Catch
            Return Nothing
        End Try

        Return refForm
    End Function

    ''' <summary>
    ''' 子フォームオブジェクト生成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub addNewForm(ByVal strFormName As String)
        Try
            frmSetting = GetReflectionObject(strFormName)

            If frmSetting IsNot Nothing Then
                ' A non-top-level, borderless form sized to the panel lets the page sit inside
                ' pnlSettingForm like a control.
                frmSetting.TopLevel = False
                frmSetting.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                frmSetting.Width = Me.pnlSettingForm.Width
                frmSetting.Height = Me.pnlSettingForm.Height
                'メインパネルに登録
                Me.pnlSettingForm.Controls.Add(frmSetting)
                frmSetting.Visible = True
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' 再起動チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function RestartCheck() As Boolean

        ' Only pages that report isRestart ask, and a Yes answer allows the restart path in
        ' UpdateSetting.
        If frmSetting.isRestart Then
            If MessageDialog.Show(Me.GetText("Restart"), Me.GetText("Title"), MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Return True
            Else
                Return False
            End If
        End If

        Return False

    End Function

    ''' <summary>
    ''' 設定保存処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shadows Function UpdateSetting() As Boolean
        ' Shadows hides any inherited member with the same name, so calls from this class use this
        ' version.
        Dim resultValid As Boolean

        '保存時のチェック処理
        resultValid = frmSetting.PreSaveSettingCheck

        ' A failed pre-save check stops the save, and CheckUpdate then keeps the page open.
        If resultValid = False Then
            Return False
        End If

        If frmSetting.isRestart Then
            If Me.RestartCheck Then
                '実際の設定保存処理
                frmSetting.SaveSetting()

                ' Close is disabled before saving frame data and resetting, so the window cannot
                ' be closed in the middle of that sequence.
                Me.btnClose.Enabled = False

                'フレームデータの保存
                SaveSettingData()

                'システムリセット
                FZ_PanDAForm.FZ_PanDAForm.SystemReset()

                Me.Close()
            Else
                ' Declining the restart saves nothing, so the page stays open with its changes.
                Return False
            End If
        Else
            '実際の設定保存処理
            frmSetting.SaveSetting()
        End If

        Return True
    End Function

    ''' <summary>
    ''' 設定内容のチェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CheckUpdate() As Boolean
        '設定の変化チェック
        If frmSetting.isChengeSetting Then
            '画面に反映してよろしいですか？
            Select Case MessageDialog.Show(Me.GetText("Reflect"), Me.GetText("Title"), MessageBoxButtons.YesNoCancel)
                ' Yes saves the page, and a failed save blocks the close.
                Case Windows.Forms.DialogResult.Yes
                    '子画面から反映処理を呼び出す
                    If UpdateSetting() = False Then
                        Return False
                    End If

                ' No discards the changes and allows the close.
                Case Windows.Forms.DialogResult.No

                Case Windows.Forms.DialogResult.Cancel
                    Return False

            End Select
        End If

        Return True
    End Function

    ''' <summary>
    ''' フレームの設定データ保存
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SaveSettingData() As Integer
        ' System data is saved first. A nonzero code stops the sequence and is returned, otherwise
        ' the scene-group result is returned.
        Dim intRet As Integer = 0

        intRet = FZ_PanDAForm.FZ_PanDAForm.SaveSystemData()
        If intRet <> 0 Then
            Return intRet
        End If

        intRet = FZ_PanDAForm.FZ_PanDAForm.SaveSceneGroup()

        Return intRet

    End Function
#End Region
    ''' <summary>
    ''' Filled from the "CameraSettingModule" text in Load and indexed by camera type in
    ''' GetCameraSettingName.
    ''' </summary>
    Private CameraSettingModule() As String


End Class
