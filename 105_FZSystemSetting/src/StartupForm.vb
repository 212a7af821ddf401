' Provides the startup settings page of the system-settings screen: it reads stored configuration
' values into combo boxes and radio buttons, tracks edits, validates them and writes them back.
' LoadSetting fills every list first, builds the camera-to-line radio grid, then lets
' LoadStartupData select the stored values, and SetItemEnabled locks or hides items for the
' running mode. Every change handler calls SetChangeSetting so the base form knows the page has
' changed. On save, PreSaveSettingCheck reports whether the choices are valid, and SaveSetting
' stores startup values and language before the base class save runs. The splash image buttons act
' on a file directly, outside that save path.
Imports System.IO
Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl
Imports FZ_PanDAForm.FZ_PanDAForm

Public Class StartupForm
    Inherits FZ_SysSetFormBase

#Region "Variable"
    ''' <summary>
    ''' Language abbreviations written to the configuration, kept index-aligned with the items of
    ''' cmbLanguage so SaveLanguage can map the selected index straight to a code.
    ''' </summary>
    Private abbrevLanguage() As String
    ''' <summary>
    ''' Radio grid indexed (line, camera); AddCameraLineSetControls builds it and LoadStartupData
    ''' and SaveStartupData read it, so it must be built before either of them runs.
    ''' </summary>
    Private rdoLineCam(,) As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Eight lines and eight cameras fix both the grid size and the number of bits used in each
    ''' stored camera mask.
    ''' </summary>
    Private Const LineMAX As Integer = 8
    Private Const CameraMAX As Integer = 8
#End Region

#Region "Form Initialization"

    ''' <summary>
    ''' Clears the restart flag and opens the text set that every GetText call on this page reads,
    ''' then takes the page title from it.
    ''' </summary>
    Sub New()
        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        '再起動があるかに関して、Falseにする
        mustRestart = False
        OpenTextData("FZ-SystemSetting")
        _pageName = GetText("StartupTitle")

    End Sub
    Dim identType As String

    ''' <summary>
    ''' Only stores the identifier; unlike the parameterless constructor it opens no text data and
    ''' sets no page title.
    ''' </summary>
    Sub New(ByVal ident As String)

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        identType = ident

    End Sub

    ''' <summary>
    ''' フォーム閉じた時の処理
    ''' </summary>
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the text set opened in the parameterless constructor when the form closes.
        CloseTextData()
    End Sub

    ''' <summary>
    ''' 初期値設定
    ''' </summary>
    Protected Overrides Sub InitializeSetting()
        ' Registers a default value for each key this page reads, so the loading code finds an
        ' entry even on a fresh configuration.
        AddSystemData("Configuration", "language", "eng")
        AddSystemData("Configuration", "InitialSceneNo", 0)
        AddSystemData("Configuration", "initialSceneGroupNo", 0)
        AddSystemData("Configuration", "operationPriority", 0)
        AddSystemData("Configuration", "measureInitPriority", 0)
        AddSystemData("Configuration", "operatingMode", 0)
        AddSystemData("Configuration", "parallelExecute", 0)

        AddSystemData("Measure", "execMeasureOut", 0)

        ' The first three IoModule slots get named idents; the loop below leaves the remaining
        ' slots blank.
        AddSystemData("IoModule", "ioIdent0", "ParallelIo")
        AddSystemData("IoModule", "ioIdent1", "SerialNormal")
        AddSystemData("IoModule", "ioIdent2", "UdpNormal")
        ' Runs i = 3 to 15, so together with the three named defaults all sixteen keys ioIdent0 to
        ' ioIdent15 exist.
        For i As Integer = 3 To 16 - 1
            AddSystemData("IoModule", "ioIdent" + i.ToString(), "")
        Next i
    End Sub

#End Region

#Region "Form SubRoutine"

    ''' <summary>
    ''' カメラ-ライン割り付けパネルの表示を生成
    ''' </summary>
    Public Sub AddCameraLineSetControls()
        Dim lb As Label
        Dim lbl As Label
        Dim pnl As Panel
        Dim pnlWidth As Integer = 25
        Dim line As Integer

        ' Grid sized from the two constants; each cell is filled in the nested loop below.
        rdoLineCam = New System.Windows.Forms.RadioButton(LineMAX, CameraMAX) {}

        '横軸のカメラリストを作成
        For k As Integer = 0 To CameraMAX - 1
            ' Each camera gets a header label and its own column panel; columns sit 25 pixels
            ' apart after a 60-pixel line-label margin, e.g. camera 2 starts at 60 + 25 * 2 = 110.
            lb = New Label
            lb.Text = k.ToString 'カメラ数表示
            lb.Size = New Size(pnlWidth, pnlWidth)
            lb.Left = 60 + pnlWidth * k
            lb.Top = 0
            lb.Font = lblCamera.Font
            pnlLineCam.Controls.Add(lb)
            '縦軸を持つパネル作成
            pnl = New System.Windows.Forms.Panel
            ' The column panel holds this camera's eight radio buttons; because WinForms radio
            ' buttons in one container are mutually exclusive, each camera can be checked on at
            ' most one line.
            pnl.Size = New Size(pnlWidth, pnlWidth * LineMAX)
            pnl.Location = New Point(lb.Left, lb.Bottom)
            pnlLineCam.Controls.Add(pnl)
            'パネル内の縦軸作成
            For line = 0 To LineMAX - 1
                ' Row labels sit in pnlLineCam at the left margin, row n at lblCamera.Bottom + 25
                ' * n + 10, lining them up with the radio rows inside the column panels.
                lbl = New Label
                lbl.Text = GetText("Line") + line.ToString 'ライン数表示
                lbl.Size = New Size(60, pnlWidth)
                lbl.Left = 0
                lbl.Top = lblCamera.Bottom + pnlWidth * line + 10
                lbl.Font = lblCamera.Font
                pnlLineCam.Controls.Add(lbl)
                rdoLineCam(line, k) = New RadioButton
                rdoLineCam(line, k).Left = 0
                ' Top is relative to the column panel, so row n sits at 25 * n inside it.
                rdoLineCam(line, k).Top = pnlWidth * line
                rdoLineCam(line, k).Size = New Size(pnlWidth, pnlWidth)
                'ラジオボタンにイベント
                AddHandler rdoLineCam(line, k).CheckedChanged, AddressOf rdoLinecam_CheckedChanged
                pnl.Controls.Add(rdoLineCam(line, k))
            Next line
        Next k

        '区切り線表示
        Dim pnlLine As New System.Windows.Forms.Panel
        ' The separator spans all columns plus the 60-pixel label margin, e.g. 25 * 8 + 60 = 260
        ' pixels wide.
        pnlLine.Size = New Size(pnlWidth * CameraMAX + 60, 1)
        pnlLine.Location = New Point(0, lblCamera.Bottom)
        pnlLine.BackColor = Color.Black
        pnlLineCam.Controls.Add(pnlLine)
        pnlLine.BringToFront()  'ラジオボタンを後面に配置
    End Sub

    Public Overrides Sub SaveSetting()
        ' Page values are stored through SetSystemData first, then the language, and the base save
        ' runs last.
        SaveStartupData()
        SaveLanguage()
        MyBase.SaveSetting()
    End Sub

    Protected Overrides Sub LoadSetting()
        ' Order matters here: the lists and the radio grid must exist before LoadStartupData sets
        ' their indices, and SetItemEnabled runs after it so its locks apply to the loaded state.
        ' Any exception, such as Integer.Parse failing on a stored value, skips the remaining
        ' steps including MyBase.LoadSetting and shows the memory error message instead.
        Try
            '各ラベルの表示
            SetupMenuLabel()

            'シーングループリスト
            SetupSceneGroupList()
            'シーンリスト
            SetupSceneList()
            'レイアウトリスト
            SetupLayoutList()
            '通信モジュール選択リスト
            SetCommModule()
            'Language Combo設定
            SetupLanguageCombo()

            'カメラ-ライン割り付けパネルの表示を生成
            AddCameraLineSetControls()

            '全設定ファイルメモリ配置
            LoadStartupData()

            'アイテムの表示有無設定
            SetItemEnabled()

            'Ask for restart
            bRestartGuide = True

            '------------------------------------------------------------
            '　スプラッシュイメージ状態の更新
            '------------------------------------------------------------
            UpdateSplashSettingState()

            TabSwitchBtn.TabControl = TabControl1

            ' Run after SetItemEnabled, so this line decides the final visibility of the
            ' multi-line panel from the selected mode text, keeping it hidden while the mode
            ' selector is locked.
            GroupPanel2.Visible = IIf(cmbOperationMode.Text = GetText("OpModeMultiLine") _
                AndAlso Not (GetCoreRANo() <> 0 AndAlso GetOperatingMode() = OperatingMode.OPE_MODE_PAUSE), True, False)

            ' The base load runs last, and only when every step above has succeeded.
            MyBase.LoadSetting()
        Catch ex As System.Exception
            Dim ttl As String = GetText("ErrorTitle")
            Dim msg As String = GetText("ErrorMemory1") + ControlChars.CrLf + GetText("ErrorMemory2")
            SharedClass.ShowMsg(ttl, msg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try

    End Sub

#End Region

#Region "Form Button Click"

#End Region

#Region "Form Combo,List Change"
    Private Sub chkSelectScene_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelectScene.CheckStateChanged
        ' The scene and scene-group combos are usable only while the initial-scene check is on;
        ' SaveStartupData writes -1 for both when it is off.
        If chkSelectScene.Checked Then
            cmbScene.Enabled = True
            cmbSceneGroup.Enabled = True
        Else
            cmbScene.Enabled = False
            cmbSceneGroup.Enabled = False
        End If
        SetChangeSetting()
    End Sub
    Private Sub cmbLanguage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLanguage.SelectedIndexChanged
        SetChangeSetting()
    End Sub

    Private Sub cmbSceneGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSceneGroup.SelectedIndexChanged
        SetChangeSetting()
        ' Changing the group rebuilds the scene list, which also resets the scene selection to
        ' index 0.
        SetupSceneList()
    End Sub

    Private Sub cmbScene_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbScene.SelectedIndexChanged
        SetChangeSetting()
    End Sub

    Private Sub cmbLayout_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLayout.SelectedIndexChanged
        'ローカル（操作するモニタ）内に遠隔レイアウトを設定するのは不可
        ' cmbLayout, cmbLayout_Remoteで同じタイプは設定不可
        Dim laySettingRemote As New LayoutSetting(cmbLayout_Remote.SelectedIndex)
        ' Both layouts are read from the current combo indices, so the check sees the pair as it
        ' would be saved.
        Dim laySettingLocal As New LayoutSetting(cmbLayout.SelectedIndex)

        ' The choice is refused only when both the local and the remote combo resolve to
        ' Layout_Type -3; the previous local index is then restored, which raises this handler
        ' again with that earlier value. beforeLayout_Local is updated only when the remote layout
        ' has that type.
        If laySettingRemote.GetLayoutDataInt("Layout_Type", 0) = -3 Then
            '変更しようとしているのが遠隔レイアウトの時
            If laySettingLocal.GetLayoutDataInt("Layout_Type", 0) = -3 Then
                'ローカルも遠隔の時はエラー
                '不正なレイアウト
                MessageDialog.Show(GetText("ErrMessageLayout"))
                cmbLayout.SelectedIndex = beforeLayout_Local
                Exit Sub
            Else
                beforeLayout_Local = cmbLayout.SelectedIndex
            End If
        End If

        SetChangeSetting()

    End Sub
    ''' <summary>
    ''' Last accepted local layout index, used to roll back a refused choice; LoadStartupData seeds
    ''' it with the loaded value.
    ''' </summary>
    Private beforeLayout_Local As Integer = 0

    Private Sub cmbLayout_Remote_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLayout_Remote.SelectedIndexChanged
        'ローカル（操作するモニタ）内に遠隔レイアウトを設定するのは不可
        ' cmbLayout, cmbLayout_Remoteで同じタイプは設定不可
        Dim laySettingRemote As New LayoutSetting(cmbLayout_Remote.SelectedIndex)
        Dim laySettingLocal As New LayoutSetting(cmbLayout.SelectedIndex)

        ' Mirror of the local check: a remote choice is refused only when both layouts have
        ' Layout_Type -3, and the remote combo then returns to beforeLayout_Remote.
        If laySettingLocal.GetLayoutDataInt("Layout_Type", 0) = -3 Then
            If laySettingRemote.GetLayoutDataInt("Layout_Type", 0) = -3 Then
                '不正なレイアウト
                MessageDialog.Show(GetText("ErrMessageLayout"))
                cmbLayout_Remote.SelectedIndex = beforeLayout_Remote
                Exit Sub
            Else
                beforeLayout_Remote = cmbLayout_Remote.SelectedIndex
            End If
        End If
        'ノンストップは遠隔レイアウトに準ずる
        SetChangeSetting()
    End Sub
    ''' <summary>
    ''' Last accepted remote layout index, seeded by LoadStartupData.
    ''' </summary>
    Private beforeLayout_Remote As Integer = 0

    Private Sub cmbLayout_Nonstop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLayout_NonStop.SelectedIndexChanged
        'ローカル（操作するモニタ）内に遠隔レイアウトを設定するのは不可
        ' cmbLayout, cmbLayout_Remoteで同じタイプは設定不可
        Dim laySettingRemote As New LayoutSetting(cmbLayout_Remote.SelectedIndex)
        Dim laySettingLocal As New LayoutSetting(cmbLayout.SelectedIndex)

        ' Runs the same local/remote pair check as the remote handler and on failure restores
        ' cmbLayout_Remote from beforeLayout_Remote; the non-stop selection itself is not
        ' examined.
        If laySettingLocal.GetLayoutDataInt("Layout_Type", 0) = -3 Then
            If laySettingRemote.GetLayoutDataInt("Layout_Type", 0) = -3 Then
                'NG
                MessageDialog.Show(GetText("ErrMessageLayout"))
                cmbLayout_Remote.SelectedIndex = beforeLayout_Remote
                Exit Sub
            Else
                beforeLayout_Remote = cmbLayout_Remote.SelectedIndex
            End If
        End If
        'ノンストップは遠隔レイアウトに準ずる
        SetChangeSetting()
    End Sub

    Private Sub rdoMeasureResultPriority_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoMeasureResultPriority.CheckedChanged
        SetChangeSetting()
    End Sub

    Private Sub rdoMenuOperationPriority_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoMenuOperationPriority.CheckedChanged
        SetChangeSetting()
    End Sub
    Private Sub rdoMeasureTriggerPriority_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoMeasureTriggerPriority.CheckedChanged
        SetChangeSetting()
    End Sub
    Private Sub rdoMeasureDrawingPriority_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoMeasureDrawingPriority.CheckedChanged
        SetChangeSetting()
    End Sub
    Private Sub cmbModuleEther_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbModuleEther.SelectedIndexChanged
        SetChangeSetting()
    End Sub

    Private Sub cmbModuleSerial_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbModuleSerial.SelectedIndexChanged
        SetChangeSetting()
    End Sub
    Private Sub cmbModuleParallel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbModuleParallel.SelectedIndexChanged
        SetChangeSetting()
    End Sub
    Private Sub cmbModuleFieldbus_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbModuleFieldbus.SelectedIndexChanged
        SetChangeSetting()
    End Sub

    Private Sub cmbOperationMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOperationMode.SelectedIndexChanged
        SetChangeSetting()
        ' Shows the multi-line panel only when the selected text equals the localized multi-line
        ' label; unlike the end of LoadSetting, this does not consider the lock state.
        GroupPanel2.Visible = IIf(cmbOperationMode.Text = GetText("OpModeMultiLine"), True, False)
    End Sub

    Private Sub ComboBoxEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEx1.SelectedIndexChanged
        SetChangeSetting()
    End Sub
    Private Sub rdoParallelExecuteON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoParallelExecuteON.CheckedChanged
        SetChangeSetting()
    End Sub
    Private Sub rdoParallelExecuteOFF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoParallelExecuteOFF.CheckedChanged
        SetChangeSetting()
    End Sub
    Private Sub rdoLinecam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Shared by every radio button in the line-camera grid; it is attached with AddHandler
        ' because those buttons are created at run time.
        SetChangeSetting()
    End Sub
    Private Sub cmbLineCount_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLineCount.SelectedIndexChanged
        SetChangeSetting()
    End Sub
    ''' <summary>
    ''' One handler serves both memory relocation radio buttons.
    ''' </summary>
    Private Sub rdoMemoryRelocationON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoMemoryRelocationOFF.CheckedChanged, rdoMemoryRelocationON.CheckedChanged
        SetChangeSetting()
    End Sub
    Private Sub rdoMeasurePriority_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoMeasurePriority0.CheckedChanged, rdoMeasurePriority1.CheckedChanged
        SetChangeSetting()
    End Sub
    Private Sub cmbModuleRemote_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbModuleRemote.SelectedIndexChanged
        SetChangeSetting()
    End Sub

#Region "Form Measure Bar Changed"
    Private Sub rdoMeasureBarOpen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoMeasureBarOpen.CheckedChanged
        SetChangeSetting()
    End Sub
    Private Sub rdoMeasureBarClose_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoMeasureBarClose.CheckedChanged
        SetChangeSetting()
    End Sub
#End Region

#End Region

#Region "Form Initialization Setting Function"
    ''' <summary>
    ''' SetupMenuLabel()
    ''' Label文字列設定
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Friend Sub SetupMenuLabel()
        ' Every caption comes from the text set opened in the constructor, so all labels follow
        ' the configured language.
        Text = GetText("StartupTitle")

        pnlScene.TitleText = GetText("StartupScene")
        chkSelectScene.Text = GetText("StartupSceneCheck")
        lblScene.Text = GetText("StartupSelectScene")
        lblSceneGroup.Text = GetText("StartupSelectScenegroup")

        pnlLayout.TitleText = GetText("StartupLayout")
        lblLayout.Text = GetText("StartupSelectLayout_Local")
        lblLayout_Remote.Text = GetText("StartupSelectLayout_Remote")
        lblLayout_NotStop.Text = GetText("StartupSelectLayout_NonStop")

        pnlOperationPriority.TitleText = GetText("StartupOperationPriority")
        rdoMeasureResultPriority.Text = GetText("StartupMeasureResult")
        rdoMenuOperationPriority.Text = GetText("StartupMenuOperation")

        pnlMeasureInit.TitleText = GetText("StartupMeasureInit")
        rdoMeasureTriggerPriority.Text = GetText("StartupTrigger")
        rdoMeasureDrawingPriority.Text = GetText("StartupMasureDrawing")

        pnlMeasurePriority.TitleText = GetText("StartupMeasureProcPriority")
        rdoMeasurePriority0.Text = GetText("StartupMeasureProcPriority0")
        rdoMeasurePriority1.Text = GetText("StartupMeasureProcPriority1")

        lblExplain.Text = GetText("LanguageExplain")
        lblLanguage.Text = GetText("LanguageLabel")

        TabPage1.Text = GetText("StartupGeneral")
        TabPage2.Text = GetText("StartupIOMODULE")
        TabPage3.Text = GetText("StartupOpeMode")

        lblRestartGuide.Text = GetText("ApplyAfterReboot")
        btnUpdate.Text = GetText("MenuUpdate")

        rdoParallelExecuteON.Text = GetText("ParaModeON")
        rdoParallelExecuteOFF.Text = GetText("ParaModeOFF")

        pnlMemoryManage.TitleText = GetText("StartupMemManage")
        rdoMemoryRelocationON.Text = GetText("StartupMemRelocateON")
        rdoMemoryRelocationOFF.Text = GetText("StartupMemRelocateOFF")

        ' Semicolons in the warning text act as line breaks.
        lblWarning.Text = GetText("OpModeWarning").Replace(";", ControlChars.NewLine)

        pnlMeasureBar.TitleText = GetText("StartupManagerState")
        rdoMeasureBarOpen.Text = GetText("StartupManagerOpen")
        rdoMeasureBarClose.Text = GetText("StartupManagerClose")

        'スプラッシュイメージ関連のUI更新
        pnlSplashImage.TitleText = GetText("StartupSplashImage")
        btnSplashImageSet.Text = GetText("StartupSplashImageSet")
        btnSplashImageClear.Text = GetText("StartupSplashImageClear")
        ' Starts as not set; UpdateSplashSettingState, called later in LoadSetting, replaces it
        ' after checking whether the file exists.
        lblSplashImg_State.Text = GetText("StartupSplashImageStateNotSetting")
    End Sub

    ''' <summary>
    ''' SetupSceneList()
    ''' シーンリスト生成
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Friend Sub SetupSceneList()
        'カレントのシーングループの場合はスコープ名を表示する
        'それ以外の場合はデフォルト名を表示する
        If GetSceneGroupNo() = cmbSceneGroup.SceneGroupNo _
            Then
            '表示されているシーングループと、現在のシーングループが一致する場合
            'シーンデータ読込
            GetSceneTitle(cmbScene)
        Else
            ' Titles are read only for the current scene group; for any other group the entries
            ' are numbered defaults, e.g. index 2 becomes "2.<default text> 2", one for each scene
            ' GetSceneCount reports.
            cmbScene.Items.Clear()
            '現在のシーンタイトル取得
            For i As Integer = 0 To GetSceneCount() - 1
                cmbScene.Items.Add(String.Format("{0}.{1} {2}", i, GetText("StartupDefaultScene"), i))
            Next
        End If
        ' The selection goes back to the first scene; LoadStartupData overrides it afterwards with
        ' the stored scene number.
        cmbScene.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' SetupSceneGroupList()
    ''' シーングループリスト生成
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Friend Sub SetupSceneGroupList()
        'カレントのシーングループタイトル取得
        cmbSceneGroup.RefreshList(True)
        ' Fills the group list and starts at group 0; LoadStartupData later sets the stored group.
        cmbSceneGroup.SceneGroupNo = 0

    End Sub
    ''' <summary>
    ''' SetupLayoutList()
    ''' レイアウトリスト生成
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Friend Sub SetupLayoutList()
        Dim layout As String = ""
        Dim layoutTemp = ""
        Dim i As Integer

        ' Untitled layouts fall back to this default text followed by the number, e.g. layout 3
        ' with no title shows "3.<default>3".
        layoutTemp = GetText("StartupDefaultLayout")

        ' The loop includes LAYOUT_NO_MAX, giving LAYOUT_NO_MAX + 1 entries, so stored layout
        ' numbers map one-to-one onto combo indices. The same text goes into all three layout
        ' combos, which keeps their indices interchangeable.
        For i = 0 To LAYOUT_NO_MAX
            GetSystemData("PanDA", "Layout" + i.ToString() + "_Title", layout)
            If layout = "" Then
                layout = layoutTemp & i
            End If

            Dim temp As String
            temp = String.Format("{0}.{1}", i, GetLanguageString(layout))
            cmbLayout.Items.Add(temp)
            cmbLayout_Remote.Items.Add(temp)
            cmbLayout_NonStop.Items.Add(temp)
        Next
        cmbLayout.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' 選択出来る Language を設定する
    ''' </summary>
    Friend Sub SetupLanguageCombo()
        'コンボボックスをクリア
        cmbLanguage.Items.Clear()
        ' Reset to a single slot before the list is refilled.
        ReDim Preserve abbrevLanguage(0)
        abbrevLanguage(0) = ""

        Dim idx As Integer
        ' Each ';'-separated entry is split on spaces: the last token is the stored abbreviation
        ' and the earlier tokens, each followed by a space, form the display text, e.g. "English
        ' eng" shows "English " and stores "eng". Entries with fewer than two tokens are skipped
        ' and add neither an item nor an abbreviation.
        For Each line As String In GetText("Language").Split(CChar(";"))  '; で区切られている
            Dim tempStr As String = ""
            Dim tempArray() As String = line.Split(CChar(" "))  'Splitの引数は配列
            If tempArray.Length >= 2 Then
                For k As Integer = 0 To tempArray.Length - 2
                    tempStr += tempArray(k) + " "
                Next k
                cmbLanguage.Items.Add(tempStr)

                ' idx starts at zero, so the first valid entry overwrites slot 0 and combo item i
                ' always pairs with abbrevLanguage(i).
                ReDim Preserve abbrevLanguage(idx)
                abbrevLanguage(idx) = tempArray(tempArray.Length - 1)
                idx += 1
            End If
        Next

        ' Matches the stored language case-insensitively; with no match the cleared combo keeps no
        ' selection, and SaveLanguage then writes nothing.
        For i As Integer = 0 To abbrevLanguage.GetUpperBound(0)
            Dim strLanguage As String = ""
            GetSystemData("Configuration", "language", strLanguage)
            If strLanguage.ToUpper.Equals(abbrevLanguage(i).ToUpper) Then
                cmbLanguage.SelectedIndex = i
                Exit For
            End If
        Next

    End Sub
    ''' <summary>
    ''' 全設定ファイルからリストにセットする
    ''' </summary>
    Friend Sub LoadStartupData()
        Dim sGroupNo As String = ""
        GetSystemData("Configuration", "initialSceneGroupNo", sGroupNo)
        ' A negative stored group number means no initial scene, so the check is cleared and both
        ' combos are disabled. Integer.Parse throws on a non-numeric value, which ends loading
        ' through the catch in LoadSetting.
        If Integer.Parse(sGroupNo) < 0 Then
            chkSelectScene.Checked = False
            cmbScene.Enabled = False
            cmbSceneGroup.Enabled = False
        Else
            chkSelectScene.Checked = True
            cmbScene.Enabled = True
            cmbSceneGroup.Enabled = True
        End If

        ' The group is set before SetupSceneList so that the scene list is built for the stored
        ' group.
        cmbSceneGroup.SceneGroupNo = Integer.Parse(sGroupNo)

        SetupSceneList()

        ' sGroupNo is reused for the scene number; a negative or out-of-range value falls back to
        ' the first scene, e.g. a stored 5 with three scenes selects index 0.
        GetSystemData("Configuration", "InitialSceneNo", sGroupNo)
        If Integer.Parse(sGroupNo) < 0 _
                Or cmbScene.Items.Count <= Integer.Parse(sGroupNo) Then
            cmbScene.SelectedIndex = 0
        Else
            cmbScene.SelectedIndex = Integer.Parse(sGroupNo)
        End If


        GetSystemData("PanDA", "initialLayoutNo", sGroupNo)
        cmbLayout.SelectedIndex = Integer.Parse(sGroupNo)
        ' A nonzero return from GetSystemData clears the remote combo, which is then copied from
        ' the local layout just below.
        If GetSystemData("PanDA", "initialRemoteLayoutNo", sGroupNo) <> 0 Then
            cmbLayout_Remote.SelectedIndex = -1
        Else
            cmbLayout_Remote.SelectedIndex = Integer.Parse(sGroupNo)
        End If
        If cmbLayout_Remote.SelectedIndex = -1 Then
            cmbLayout_Remote.SelectedIndex = cmbLayout.SelectedIndex
        End If
        ' Rollback values start from the loaded pair, so the first refused change returns to them.
        beforeLayout_Local = cmbLayout.SelectedIndex
        beforeLayout_Remote = cmbLayout_Remote.SelectedIndex

        GetSystemData("PanDA", "initialNonStopLayoutNo", sGroupNo)
        ' The non-stop layout index is applied directly, without the local/remote pair check.
        cmbLayout_NonStop.SelectedIndex = Integer.Parse(sGroupNo)
        '操作優先順位
        GetSystemData("Configuration", "operationPriority", sGroupNo)
        ' 0 selects the first option of each pair and any other number the second, matching the
        ' "0" or "1" that SaveStartupData writes.
        If Integer.Parse(sGroupNo) = 0 Then
            rdoMeasureResultPriority.Checked = True
        Else
            rdoMenuOperationPriority.Checked = True
        End If
        '計測初期化優先順位
        GetSystemData("Configuration", "measureInitPriority", sGroupNo)
        If Integer.Parse(sGroupNo) = 0 Then
            rdoMeasureTriggerPriority.Checked = True
        Else
            rdoMeasureDrawingPriority.Checked = True
        End If
        '計測処理ユニットの動作優先順位
        GetSystemData("Configuration", "measureProcPriority", sGroupNo)
        If Integer.Parse(sGroupNo) = 0 Then
            rdoMeasurePriority0.Checked = True
        Else
            rdoMeasurePriority1.Checked = True
        End If


        Dim sOperatingMode As String = ""
        Dim sParallelExecute As String = ""
        GetSystemData("Configuration", "parallelExecute", sParallelExecute)
        GetSystemData("Configuration", "operatingMode", sOperatingMode)

        ' Stored mode codes map to combo items out of order: "0" to 0, "1" to 1, "3" to 2 and "2"
        ' to 3; SaveStartupData uses the inverse table. Any other code leaves the selection
        ' unchanged.
        Select Case sOperatingMode
            Case "0"
                cmbOperationMode.SelectedIndex = 0
            Case "3"
                cmbOperationMode.SelectedIndex = 2
            Case "2"
                cmbOperationMode.SelectedIndex = 3
            Case "1"
                cmbOperationMode.SelectedIndex = 1
        End Select

        ' Only "1" turns parallel execution on; every other value selects off.
        If (sParallelExecute.ToUpper() = "1") Then
            rdoParallelExecuteON.Checked = True
        Else
            rdoParallelExecuteOFF.Checked = True
        End If
        Dim sLineCount As String = ""
        Dim sCameraLineAlloc As String = ""
        Dim j As Integer
        Dim camLineAlloc As Integer = 0

        GetSystemData("MultiLineRandom", "lineCount", sLineCount) '選択されているライン数を取得
        Try
            ' The combo index is lineCount - 2, so the list starts at two lines, e.g. a stored 4
            ' selects index 2; an unparsable or out-of-range value falls back to index 0.
            cmbLineCount.SelectedIndex = Integer.Parse(sLineCount) - 2
        Catch
            cmbLineCount.SelectedIndex = 0
        End Try

        For i As Integer = 0 To LineMAX - 1
            ' Bit j of a line's mask is set when camera j belongs to that line, e.g. 5 (binary
            ' 101) checks cameras 0 and 2; each pass tests the low bit and then shifts the value
            ' right by one.
            GetSystemData("MultiLineRandom", "physicalCameraMask" & i.ToString(), sCameraLineAlloc) 'カメラ-ライン割り付け情報を1ライン分取得
            Try
                camLineAlloc = Integer.Parse(sCameraLineAlloc)
                For j = 0 To CameraMAX - 1  'カメラ数分ビットマスク処理を行う
                    If camLineAlloc Mod 2 = 1 Then
                        rdoLineCam(i, j).Checked = True
                    End If
                    camLineAlloc = camLineAlloc >> 1
                Next
            Catch
                ' When the mask can't be parsed, line i gets camera i by default.
                rdoLineCam(i, i).Checked = True
            End Try
        Next

        Dim sAllocatorNo As String = ""
        Dim iAllocatorNo As Integer = 0
        GetSystemData("Configuration", "unitDataAllocator", sAllocatorNo)
        ' Only 1 means relocation off; any other number turns it on, mirroring the "0" or "1"
        ' written on save.
        iAllocatorNo = Integer.Parse(sAllocatorNo)
        If iAllocatorNo = 1 Then
            rdoMemoryRelocationOFF.Checked = True
        Else
            rdoMemoryRelocationON.Checked = True
        End If

        GetSystemData("PanDA", "MeasureManagerState", sGroupNo)
        ' An empty value counts as open; only a stored 0 selects close.
        If sGroupNo <> "" AndAlso Integer.Parse(sGroupNo) = 0 Then
            rdoMeasureBarClose.Checked = True
        Else
            rdoMeasureBarOpen.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' システムファイルに言語を設定する
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SaveLanguage()
        Dim strLanguage As String = ""
        ' With no language chosen nothing is written, so both keys keep their stored values.
        If cmbLanguage.SelectedIndex = -1 Then
            Exit Sub
        End If
        ' The index maps straight into abbrevLanguage, which SetupLanguageCombo keeps aligned with
        ' the combo items.
        strLanguage = abbrevLanguage(cmbLanguage.SelectedIndex)
        SetSystemData("Configuration", "language", strLanguage)
        'Language Startup DataをUpdateする
        SetSystemData("PanDA", "StartupLanguageSet", CStr(2))
    End Sub


    ''' <summary>
    ''' 起動設定をシステムファイルに保存する
    ''' </summary>
    Friend Sub SaveStartupData()

        Dim tmpStr As String = ""
        ' When the check is off, -1 is written for both scene and group, which LoadStartupData
        ' reads back as unchecked.
        If chkSelectScene.Checked Then
            SetSystemData("Configuration", "InitialSceneNo", cmbScene.SelectedIndex)
            SetSystemData("Configuration", "initialSceneGroupNo", cmbSceneGroup.SceneGroupNo)
            SetSystemData("PanDA", "StartupSceneCheck", CStr(1))
        Else
            SetSystemData("Configuration", "InitialSceneNo", CStr(-1))
            SetSystemData("Configuration", "initialSceneGroupNo", CStr(-1))
            SetSystemData("PanDA", "StartupSceneCheck", CStr(0))
        End If

        ' Layout combos store raw indices, which equal layout numbers because SetupLayoutList adds
        ' the layouts in order from 0.
        SetSystemData("PanDA", "initialLayoutNo", cmbLayout.SelectedIndex)

        SetSystemData("PanDA", "initialRemoteLayoutNo", cmbLayout_Remote.SelectedIndex)
        SetSystemData("PanDA", "initialNonStopLayoutNo", cmbLayout_NonStop.SelectedIndex)
        '操作優先順位
        If rdoMeasureResultPriority.Checked Then
            tmpStr = "0"
        Else
            tmpStr = "1"
        End If
        SetSystemData("Configuration", "operationPriority", tmpStr)
        '計測初期化優先順位
        If rdoMeasureTriggerPriority.Checked Then
            tmpStr = "0"
        Else
            tmpStr = "1"
        End If
        SetSystemData("Configuration", "measureInitPriority", tmpStr)
        '計測処理ユニットの動作優先順位
        If rdoMeasurePriority0.Checked Then
            tmpStr = "0"
        Else
            tmpStr = "1"
        End If
        SetSystemData("Configuration", "measureProcPriority", tmpStr)


        ' 通信モジュール選択リストの登録
        Dim valueList_EN As String
        ' Each module combo's index picks the ident at the same position in its ';'-separated "M"
        ' list, so the display and ident lists must share order; a combo left at -1 keeps the
        ' stored ident. Fieldbus writes slot 3, parallel 0, serial 1, Ether 2 and remote 4.
        If cmbModuleFieldbus.SelectedIndex <> -1 Then
            valueList_EN = GetText("StartupCommModuleFieldbusListM")
            Dim settingList() As String = valueList_EN.Split(";")
            SetSystemData("IoModule", "ioIdent3", settingList(cmbModuleFieldbus.SelectedIndex))
        End If

        If cmbModuleParallel.SelectedIndex <> -1 Then
            valueList_EN = GetText("StartupCommModuleParallellListM")
            Dim settingList() As String = valueList_EN.Split(";")
            SetSystemData("IoModule", "ioIdent0", settingList(cmbModuleParallel.SelectedIndex))
        End If

        If cmbModuleSerial.SelectedIndex <> -1 Then
            valueList_EN = GetText("StartupCommModuleSerialListM")
            Dim settingList() As String = valueList_EN.Split(";")
            SetSystemData("IoModule", "ioIdent1", settingList(cmbModuleSerial.SelectedIndex))
        End If

        If cmbModuleEther.SelectedIndex <> -1 Then
            valueList_EN = GetText("StartupCommModuleEtherListM")
            Dim settingList() As String = valueList_EN.Split(";")
            SetSystemData("IoModule", "ioIdent2", settingList(cmbModuleEther.SelectedIndex))
        End If

        If cmbModuleRemote.SelectedIndex <> -1 Then
            valueList_EN = GetText("StartupCommModuleRemoteListM")
            Dim settingList() As String = valueList_EN.Split(";")
            SetSystemData("IoModule", "ioIdent4", settingList(cmbModuleRemote.SelectedIndex))
        End If

        '動作モードのリストの登録
        If TabPage3.Tag <> "UNVISIBLE" Then  '----見える状態
            ' Inverse of the load mapping: combo index 2 stores "3" and index 3 stores "2".
            Dim settingOperatingMode() As String = New String() {"0", "1", "3", "2"}
            SetSystemData("Configuration", "operatingMode", settingOperatingMode(cmbOperationMode.SelectedIndex))

            If rdoParallelExecuteON.Checked Then
                tmpStr = "1"
            Else
                tmpStr = "0"
            End If
            SetSystemData("Configuration", "parallelExecute", tmpStr)

            ' The stored line count is the combo index plus two, e.g. index 1 saves 3.
            SetSystemData("MultiLineRandom", "lineCount", cmbLineCount.SelectedIndex + 2)

            Dim countBit As Integer
            Dim countCam As Integer
            Dim countLine As Integer
            'リスト内の全てのラインについて
            For countLine = 0 To LineMAX - 1
                ' Each line's mask adds 1 << camera for its checked buttons, e.g. cameras 0 and 2
                ' give 1 + 4 = 5; all eight lines are written, whatever line count is selected.
                countBit = 0
                '最大カメラ数分ビットマスク処理を行う
                For countCam = 0 To CameraMAX - 1
                    If rdoLineCam(countLine, countCam).Checked = True Then
                        countBit = countBit + (1 << countCam)
                    End If
                Next
                SetSystemData("MultiLineRandom", "physicalCameraMask" & countLine.ToString(), countBit.ToString())
            Next
        End If

        'デバッグメモリ再配置（ON/OFF）か
        SetSystemData("Configuration", "unitDataAllocator", IIf(rdoMemoryRelocationON.Checked, "0", "1"))
        'イメージデータ使用（ON/OFF）
        SetSystemData("Configuration", "imageDataAllocator", IIf(rdoMemoryRelocationON.Checked, "0", "1"))
        'マネージャー画面表示
        If rdoMeasureBarClose.Checked Then
            tmpStr = "0"
        Else
            tmpStr = "1"

        End If
        ' Close stores 0 and open stores 1; LoadStartupData reads the value back.
        SetSystemData("PanDA", "MeasureManagerState", tmpStr)

    End Sub
#Region "Communication Module setting Function"
    ''' <summary>
    ''' Communication Moduleコンボボックス生成
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub SetCommModule()
        ' Each combo is paired with a text key and an IoModule slot; these slots must match the
        ' ones SaveStartupData writes.
        CreateCommCombo(cmbModuleFieldbus, "StartupCommModuleFieldbusList", "ioIdent3")
        CreateCommCombo(cmbModuleParallel, "StartupCommModuleParallellList", "ioIdent0")
        CreateCommCombo(cmbModuleSerial, "StartupCommModuleSerialList", "ioIdent1")
        CreateCommCombo(cmbModuleEther, "StartupCommModuleEtherList", "ioIdent2")
        CreateCommCombo(cmbModuleRemote, "StartupCommModuleRemoteList", "ioIdent4")

        ' Item order here fixes the index mapping that LoadStartupData and SaveStartupData use for
        ' operatingMode.
        cmbOperationMode.Items.Clear()
        cmbOperationMode.Items.Add(GetText("OpModeStandard"))
        cmbOperationMode.Items.Add(GetText("OpModeSingleLine"))
        cmbOperationMode.Items.Add(GetText("OpModeNonstop"))
        cmbOperationMode.Items.Add(GetText("OpModeMultiLine"))

    End Sub
    ''' <summary>
    ''' Comboコントロールを生成
    ''' </summary>
    '''<param name="cmbEx">対象コンボボックス</param>
    '''<param name="listTextIdent">コンボボックス生成用テキストセットのキー</param>
    '''<param name="dataIdent1">コンボボックス選択判定用データIDENT</param>
    '''<remarks></remarks>
    Private Sub CreateCommCombo(ByVal cmbEx As ComboBoxEx, ByVal listTextIdent As String, ByVal dataIdent1 As String)
        Dim identList As String = listTextIdent
        ' The display list and its "M" ident list share one key base; the "M" list holds the
        ' stored idents, position for position with the display items.
        Dim identMask As String = listTextIdent + "M"
        Dim valueList As String = GetText(identList)   '言語を考慮
        Dim settingList As String

        '通信モジュール選択表示リストの登録
        For Each line As String In valueList.Split(CChar(";"))  '; で区切られている
            cmbEx.Items.Add(line)
        Next

        ' 通信モジュール選択処理用リスト　（各国語を考慮)
        settingList = ""
        ' Idents are compared upper-cased on both sides, so stored case does not matter; a stored
        ' ident that is not in the list gives IndexOf -1 and leaves the combo unselected.
        Dim maskList() As String = GetText(identMask).ToUpper.Split(CChar(";"))  '; で区切られている

        GetSystemData("IoModule", dataIdent1, settingList)
        cmbEx.SelectedIndex = Array.IndexOf(maskList, settingList.ToUpper)

    End Sub
    ''' <summary>
    ''' 設定データが正しい場合にTrueを返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function PreSaveSettingCheck() As Boolean

        Dim retMsg As String
        Dim titleMsg As String
        Dim serial As Boolean = False
        Dim ether As Boolean = False

        ' Checks whether the serial and Ether selections name a PLCLINK ident, matched as a
        ' case-insensitive substring of the "M" list entry.
        If Me.cmbModuleSerial.SelectedIndex <> -1 Then
            ' 通信モジュール選択処理用リスト　（各国語を考慮)
            Dim settingList = GetText("StartupCommModuleSerialListM").Split(";")
            If (settingList(Me.cmbModuleSerial.SelectedIndex).ToUpper.IndexOf("PLCLINK") >= 0) Then
                serial = True
            End If
        End If

        If Me.cmbModuleEther.SelectedIndex <> -1 Then
            ' 通信モジュール選択処理用リスト　（各国語を考慮)
            Dim settingList = GetText("StartupCommModuleEtherListM").Split(";")
            If (settingList(Me.cmbModuleEther.SelectedIndex).ToUpper.IndexOf("PLCLINK") >= 0) Then
                ether = True
            End If
        End If

        ' Choosing PLCLINK for both serial and Ether is refused outright. With exactly one of
        ' them, fieldbus indices 1 and 2 are refused, each with its own message, while other
        ' fieldbus choices, including none, pass; False reports invalid settings to the caller.
        If serial = True And ether = True Then
            '両方使用はエラー
            titleMsg = GetText("ErrorTitle")
            retMsg = GetText("StartupError3")
            SharedClass.ShowMsg(titleMsg, retMsg.Replace(";", ControlChars.NewLine), ConfirmForm.BUTTON_TYPE.OK, False)
            Return False
        ElseIf serial = True Or ether = True Then
            '片方だけもう片方は(指定なし)、Parallelのみ
            Select Case Me.cmbModuleFieldbus.SelectedIndex
                Case 1
                    titleMsg = GetText("ErrorTitle")
                    retMsg = GetText("StartupError1") + vbCrLf + GetText("StartupError2")
                    SharedClass.ShowMsg(titleMsg, retMsg.Replace(";", ControlChars.NewLine), ConfirmForm.BUTTON_TYPE.OK, False)

                    Return False
                Case 2
                    titleMsg = GetText("ErrorTitle")
                    retMsg = GetText("StartupError4")
                    SharedClass.ShowMsg(titleMsg, retMsg.Replace(";", ControlChars.NewLine), ConfirmForm.BUTTON_TYPE.OK, False)

                    Return False
            End Select
        End If
        Return True

    End Function

#End Region

    ''' <summary>
    ''' アイテムの表示有無設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetItemEnabled()


        ' Mode and core number are read once; a nonzero core number in pause mode locks part of
        ' the page.
        Dim opMode As OperatingMode = GetOperatingMode()
        Dim raNo As Integer = GetCoreRANo()
        ' On Windows CE the operating-mode tab is tagged so that SaveStartupData skips writing its
        ' values.
        If System.Environment.OSVersion.Platform = PlatformID.WinCE Then '----見えない
            Me.TabPage3.Tag = "UNVISIBLE"
        End If

        If (raNo <> 0) _
                AndAlso opMode = OperatingMode.OPE_MODE_PAUSE Then
            '結果の表示中以外でコアの場合

            cmbModuleSerial.Enabled = False
            ' Besides disabling the serial module, language and measure-bar choices, this hides
            ' the operating-mode selector and the multi-line panel and moves the parallel-execute
            ' label and radio buttons up to LabelEx5's row.
            cmbLanguage.Enabled = False
            LabelEx5.Visible = False
            cmbOperationMode.Visible = False
            GroupPanel2.Visible = False
            LabelEx8.Location = New Point(LabelEx8.Location.X, LabelEx5.Location.Y)
            rdoParallelExecuteON.Location = New Point(rdoParallelExecuteON.Location.X, LabelEx5.Location.Y)
            rdoParallelExecuteOFF.Location = New Point(rdoParallelExecuteOFF.Location.X, LabelEx5.Location.Y)

            pnlMeasureBar.Enabled = False
        End If
    End Sub

#End Region

    Private Sub btnSplashImageSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplashImageSet.Click

        ' The dialog is set up to browse USB memory, the local PC and memory locations, opening
        ' files with the bitmap filter first.
        Dim fe As New FileExplorer()

        fe.IsUSBMemory = True
        fe.IsLocalPC = True
        fe.IsMem = True
        fe.IsImage = True
        fe.ExSupportFolder = New String() {"RAMDisk"}
        fe.Filter = "画像ファイル|*.bmp|全てのファイル|*.*"
        fe.FilterIndex = 0
        fe.RootFolder = SharedClass.GetFolderPath(SharedClass.FOLDERNAME.Root)

        fe.ModeOpen = True              '-- Explorea Open mode : --

        fe.PreviewEnabled = True
        fe.ShowQuickAccess = True

        ' The parent's TopMost state is saved before the dialog opens and passed on to
        ' _ShowDialog.
        Dim bOldTopMost As Boolean = False
        If Not ParentForm Is Nothing Then
            bOldTopMost = ParentForm.TopMost
        End If

        fe.Owner = ParentForm
        If Not ParentForm Is Nothing Then
            ParentForm.TopMost = bOldTopMost 'ExplorerのShowDialog時に設定でTopMostを解除することがあるため、改めて設定
        End If

        fe.OwnerControl = Me
        Dim result As DialogResult = ControlBase._ShowDialog(fe, ParentForm, bOldTopMost)
        If result = System.Windows.Forms.DialogResult.OK Then
            ' The target is the fixed FZ-Splash.bmp in CommonData under the data folder;
            ' UpdateSplashSettingState checks the same path and the clear button removes it.
            Dim splashPath As String = System.IO.Path.Combine(System.IO.Path.Combine(GetFzPath(FzPathKind.DATA_FOLDER_PATH), "CommonData"), "FZ-Splash.bmp")
            Dim targetPath As String = System.IO.Path.Combine(fe.SelectedFolder, fe.SelectedFile)
            Try
                '共通データフォルダー作成
                Dim dirSplash As String = System.IO.Path.Combine(GetFzPath(FzPathKind.DATA_FOLDER_PATH), "CommonData")
                ' A return of 0 from IsExistDirectory is treated as missing, so the folder is
                ' created before the copy.
                If 0 = IsExistDirectory(dirSplash) Then
                    'フォルダ「CommonData」が存在しない場合は作成する。
                    CreateDirectory(dirSplash)
                End If

                ' A return of 0 from CopyFile counts as success; any other code, or an exception,
                ' reports failure.
                If 0 = CopyFile(targetPath, splashPath) Then
                    MessageDialog.Show(GetText("StartupSplashImageSetSuccess"), GetText("StartupSplashImage"), MessageBoxButtons.OK)
                Else
                    MessageDialog.Show(GetText("StartupSplashImageSetFailed"), GetText("StartupSplashImage"), MessageBoxButtons.OK)
                End If

            Catch ex As Exception
                MessageDialog.Show(GetText("StartupSplashImageSetFailed"), GetText("StartupSplashImage"), MessageBoxButtons.OK)
            End Try
        End If
        ' The dialog is disposed and the state refreshed whether or not a file was chosen.
        fe.Dispose()
        UpdateSplashSettingState()

    End Sub

    Private Sub btnSplashImageClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplashImageClear.Click

        ' The splash file is deleted only after a Yes answer and only if it exists; the state
        ' refresh runs either way.
        If MessageDialog.Show(GetText("StartupSplashImageClearMessage"), GetText("StartupSplashImage"), MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
            Dim splashPath As String = System.IO.Path.Combine(System.IO.Path.Combine(GetFzPath(FzPathKind.DATA_FOLDER_PATH), "CommonData"), "FZ-Splash.bmp")
            If 1 = IsExistFile(splashPath) Then
                RemoveFile(splashPath)
            End If
        End If

        UpdateSplashSettingState()
    End Sub
    ''' <summary>
    ''' スプラッシュ設定状態更新
    ''' </summary>
    Private Sub UpdateSplashSettingState()


        'スプラッシュファイルの有無をチェック
        Dim splashPath As String = System.IO.Path.Combine(System.IO.Path.Combine(GetFzPath(FzPathKind.DATA_FOLDER_PATH), "CommonData"), "FZ-Splash.bmp")

        ' A return of 1 from IsExistFile means the file is present; clearing is enabled only then.
        If 1 = IsExistFile(splashPath) Then
            '存在している場合
            lblSplashImg_State.Text = GetText("StartupSplashImageStateSetting")
            btnSplashImageClear.Enabled = True
        Else
            '存在していない場合
            lblSplashImg_State.Text = GetText("StartupSplashImageStateNotSetting")
            btnSplashImageClear.Enabled = False
        End If
    End Sub
End Class
