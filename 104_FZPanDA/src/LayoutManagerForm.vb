' Manages the numbered layout slots of the owner MainWindow. It lists every enabled slot in
' lstMain with its title, gallery file, macro program, run and output defaults and coexistence
' type, and offers edit, load, save, clear, gallery, copy, paste, property, macro-editor, add,
' delete and full-reset actions. Each row's Tag holds its slot number, so row actions take the
' slot from the selected row, change it through LayoutSetting or the Layout_* properties, rebuild
' that row and clear the pending copy source in copyNum. A change to the current slot (LayoutNo)
' reloads the owner's macro and redraws the layout; any other change raises a remote command if
' the slot is linked to the other side or a coexistence link exists. UpdateButtonEnable keeps
' buttons and context-menu items in step after each selection or copyNum change, and DisableMacro
' is set while the list is built and cleared on closing.
Imports System.ComponentModel
Imports FZ_CustomControl

Public Class LayoutManagerForm

    '   PROPERTY ======================================================================
    Public _owner As MainWindow
    ''' <summary>
    ''' Slot number of the layout the owner currently shows, -1 until set. It is compared with each
    ''' row's slot to highlight that row in green, to refuse deleting it, and to decide whether a
    ''' change is redrawn locally with RefreshLayout or only announced to the other side.
    ''' </summary>
    Public LayoutNo As Integer = -1 '   選択されているレイアウト

    ''' <summary>
    ''' Prefix that Layout_Title returns, followed by the slot number, when a slot has no stored
    ''' title.
    ''' </summary>
    Private strLayout As String
    ''' <summary>
    ''' The three output texts are filled in Load. GetOutputStr and GetOutputIndex convert between
    ''' output indices and these texts, so both give useful results only after Load has run.
    ''' </summary>
    Private strOutputON As String
    Private strOutputOFF As String
    Private strOutputNoControl As String
    Private strNoSetting As String

    Private strLayoutName(LAYOUT_NO_MAX) As String

    ''' <summary>
    ''' Slot number picked by Copy, or -1 when nothing is pending. Paste reads it, and
    ''' UpdateButtonEnable enables Paste only when it is 0 or more. Most completed actions set it
    ''' back to -1.
    ''' </summary>
    Private copyNum As Integer = -1         '   コピーしているレイアウト

    ''' <summary>
    ''' Set just before closing from Edit so that FormClosing skips its own MeasureStart call,
    ''' because btnEdit_Click has already run MeasureStart and MeasureStop around the layout change.
    ''' </summary>
    Private isEdit As Boolean = False       '   Editで閉じたならTRUE

    ''' <summary>
    ''' Set once the legacy power column has been appended to the list.
    ''' </summary>
    Private isPowerColumnAdded As Boolean = False

    '   MESSAGE =======================================================================
    Private Sub OnUpdate()

    End Sub

    '   出力から名称に変換
    Private Function GetOutputStr(ByVal Index As Integer) As String
        ' Choose is 1-based, hence Index + 1. Index 1 gives Choose(2, ...) = strOutputON and index
        ' 2 gives strOutputNoControl. Any other value, such as -1 or 5, skips the Case and keeps
        ' the OFF text.
        Dim str As String = strOutputOFF

        Select Case Index
            Case 0, 1, 2
                str = Choose(Index + 1, strOutputOFF, strOutputON, strOutputNoControl)
        End Select

        Return str
    End Function

    '   出力の名称から変換
    Private Function GetOutputIndex(ByVal str As String) As Integer
        ' Reverses GetOutputStr by comparing the text with the same three strings. Text that
        ' matches none of them, including an empty cell, yields 0, the OFF index.
        Dim index As Integer = 0
        Select Case str
            Case strOutputOFF
                index = 0
            Case strOutputON
                index = 1
            Case strOutputNoControl
                index = 2
        End Select

        Return index
    End Function

    '   PowerStr
    Private Function GetPowerStr(ByVal Index As Integer) As String
        ' Indices 0 to 3 pick a localised power text. Other values fall back to strOutputOFF,
        ' which is the OFF menu text and not one of the power texts.
        Dim str As String = strOutputOFF

        Select Case Index
            Case 0 : str = GetText("NonPower")
            Case 1 : str = GetText("OperatorPower")
            Case 2 : str = GetText("SupervisorPower")
            Case 3 : str = GetText("AdministratorPower")
        End Select

        Return str
    End Function

    '   PowerIndex
    Private Function GetPowerIndex(ByVal str As String) As Integer
        ' Reverses GetPowerStr. Each Case calls GetText again, so the texts are looked up on every
        ' call, and unmatched text yields 0, the NonPower index.
        Dim index As Integer = 0
        Select Case str
            Case GetText("NonPower")
                index = 0
            Case GetText("OperatorPower")
                index = 1
            Case GetText("SupervisorPower")
                index = 2
            Case GetText("AdministratorPower")
                index = 3
        End Select

        Return index
    End Function

    '   LAYOUT TITLE ==================================================================
    Private Property Layout_Title(ByVal Index As Integer) As String
        Get
            ' Reads the stored title through a new LayoutSetting for the slot. An empty title
            ' falls back to strLayout plus the slot number, so slot 4 with no title shows the
            ' localised layout word followed by 4.
            Dim layout As New LayoutSetting(Index)
            Dim strSetting As String = ""

            layout.GetLayoutData("Layout_Title", strSetting)
            If strSetting = "" Then
                Return strLayout & Index
            End If
            Return strSetting
        End Get
        Set(ByVal Value As String)
            Try
                ' Writes the PanDA system-data key built from the slot, e.g. slot 5 becomes
                ' Layout5_Title. Any exception is swallowed, so a failed write goes unreported.
                FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & Index.ToString & "_Title", Value)
            Catch
            End Try
        End Set
    End Property

    Private ReadOnly Property Layout_Gallery(ByVal Index As Integer) As String
        Get
            ' Gallery file name stored for the slot. An empty string means no gallery, and
            ' UpdateButtonEnable uses that to enable Edit and Property.
            Dim layout As New LayoutSetting(Index)
            Return layout.LayoutSettingFileName
        End Get
    End Property

    '   LAYOUT RUN ====================================================================
    Private Property Layout_RunOut(ByVal Index As Integer) As Integer
        Get
            Dim layout As New LayoutSetting(Index)
            ' Run output flag, 0 when unset. SetLayoutDataToListViewItem shows 0 as OFF and any
            ' other value as ON.
            Return layout.GetLayoutDataInt("Layout_runout", 0)
        End Get
        Set(ByVal Value As Integer)
            Try
                FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", _
                                          "Layout" & Index.ToString & "_runout", Value)
            Catch
            End Try
        End Set
    End Property

    '   LAYOUT OUTPUT ================================================================
    Private Property Layout_Output(ByVal Index As Integer) As Integer
        Get
            Dim layout As New LayoutSetting(Index)
            ' Output default, 2 when unset, so a slot with no stored value is shown by
            ' GetOutputStr as the no-control text.
            Return layout.GetLayoutDataInt("Layout_output", 2)
        End Get
        Set(ByVal Value As Integer)
            Try
                FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", _
                                          "Layout" & Index.ToString & "_output", Value)
            Catch
            End Try
        End Set
    End Property

    '   Layout_power ================================================================
    Private Property Layout_Power(ByVal Index As Integer) As Integer
        Get
            Dim layout As New LayoutSetting(Index)
            ' Power level 0 to 3 as read by GetPowerStr, 0 (NonPower) when unset. The list shows
            ' it only when the legacy security setting is on.
            Return layout.GetLayoutDataInt("Layout_power", 0)
        End Get
        Set(ByVal Value As Integer)
            Try
                FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", _
                                          "Layout" & Index.ToString & "_power", Value)
            Catch
            End Try
        End Set
    End Property

    '   LAYOUT STATE ================================================================
    Private Property Layout_State(ByVal Index As Integer) As Integer
        Get
            Dim layout As New LayoutSetting(Index)
            ' Slot state, 0 when unset. btnClearSetting writes 1 for slots 0 to 8, and btnAdd
            ' writes 1 directly through SetSystemData for a slot created without a template.
            Return layout.GetLayoutDataInt("Layout_State", 0)
        End Get
        Set(ByVal Value As Integer)
            Try
                FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", _
                                          "Layout" & Index.ToString & "_State", Value)
            Catch
            End Try
        End Set
    End Property

    '   LAYOUT TYPE =================================================================
    Private Property Layout_Type(ByVal Index As Integer) As Integer
        Get
            Dim layout As New LayoutSetting(Index)
            ' Slot type, 0 when unset. The list shows ON in the coexistence column only when this
            ' equals LayoutType.Coexistence.
            Return layout.GetLayoutDataInt("Layout_Type", 0)
        End Get
        Set(ByVal Value As Integer)
            Try
                FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", _
                                          "Layout" & Index.ToString & "_Type", Value)
            Catch
            End Try
        End Set
    End Property

    '   LAYOUT MACRO PROGRAM =========================================================
    Private ReadOnly Property Layout_UseProgram(ByVal Index As Integer) As Integer
        Get
            Dim layout As New LayoutSetting(Index)
            ' Reports whether a macro program name is stored for the slot, by testing the same
            ' Layout_Program value that the Layout_Program property returns.
            Dim strSetting As String = layout.GetLayoutDataStr("Layout_Program", "")
            '   設定ファイルに未登録の場合
            If String.IsNullOrEmpty(strSetting) = True Then
                Return False
            Else
                Return True
            End If
        End Get

    End Property

    Private Property Layout_Program(ByVal Index As Integer) As String
        Get
            Dim layout As New LayoutSetting(Index)
            ' Macro program file name for the slot, empty when none is registered.
            Dim strSetting As String = layout.GetLayoutDataStr("Layout_Program", "")
            Return strSetting

        End Get
        Set(ByVal Value As String)
            Try
                FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", _
                                          "Layout" & Index.ToString & "_Program", Value)
                ' After the name is stored, only the current layout's running macro is touched. An
                ' empty name resets the owner's macro program with the New command, if a program
                ' object exists; any other name recreates the macro from that file. Errors from
                ' these steps are swallowed together with the write.
                If Index = LayoutNo Then
                    If String.IsNullOrEmpty(Value) = True Then
                        If _owner.MacroProgram IsNot Nothing Then
                            _owner.MacroProgram.DirectExecute("New")
                        End If
                    Else
                        _owner.Macro_CreateMacro(Value)
                    End If

                End If
            Catch
            End Try
        End Set
    End Property
    '   METHOD ========================================================================
    '   ボタンの状態を更新する
    Public Sub UpdateButtonEnable()
        '   登録可能ならAddは表示する
        If lstMain.Items.Count >= 128 Then
            ' Add is disabled once the list holds 128 rows, whatever the selection, because this
            ' check runs before the no-selection exit below.
            btnAdd.Enabled = False
        Else
            btnAdd.Enabled = True
        End If
        '   非選択の場合はすべて無効にする
        If lstMain.SelectedItems.Count <= 0 Then
            ' With nothing selected, every slot action on the toolbar and in the context menu is
            ' switched off and the method returns early, so the Paste and macro checks further
            ' down do not run.
            btnEdit.Enabled = False
            cmenuEdit.Enabled = False
            btnLoad.Enabled = False
            cmenuLoad.Enabled = False
            btnSave.Enabled = False
            cmenuSave.Enabled = False
            btnGallery.Enabled = False
            cmenuGallery.Enabled = False
            btnCopy.Enabled = False
            cmenuCopy.Enabled = False
            btnPaste.Enabled = False
            cmenuPaste.Enabled = False
            btnProperty.Enabled = False
            cmenuProperty.Enabled = False
            btnClear.Enabled = False
            cmenuClear.Enabled = False
            btnMacroEditor.Enabled = False
            cmenuMacroEditor.Enabled = False
            btnDelete.Enabled = False
            cmenuDelete.Enabled = False
            Return
        Else
            '   スロットが選択されている場合
            btnLoad.Enabled = True
            ' Load, save, gallery, copy, clear and delete apply to any selected slot. Only the
            ' first selected row is examined below.
            cmenuLoad.Enabled = True
            btnSave.Enabled = True
            cmenuSave.Enabled = True
            btnGallery.Enabled = True
            cmenuGallery.Enabled = True
            btnCopy.Enabled = True
            cmenuCopy.Enabled = True
            btnClear.Enabled = True
            cmenuClear.Enabled = True
            btnDelete.Enabled = True
            cmenuDelete.Enabled = True

            ' Edit and Property are offered only when the slot has no gallery file, so assigning a
            ' gallery disables both for that row.
            If lstMain.SelectedItems(0).SubItems(colGallery.Index).Text = "" Then
                btnEdit.Enabled = True
                cmenuEdit.Enabled = True
                btnProperty.Enabled = True
                cmenuProperty.Enabled = True
            Else
                btnEdit.Enabled = False
                cmenuEdit.Enabled = False
                btnProperty.Enabled = False
                cmenuProperty.Enabled = False
            End If
            ' Paste needs a pending copy source; a copyNum of -1 means there is none.
            If copyNum < 0 Then
                btnPaste.Enabled = False
                cmenuPaste.Enabled = False
            Else
                btnPaste.Enabled = True
                cmenuPaste.Enabled = True
            End If
            ' The macro editor opens the stored program file, so it is disabled when the row's
            ' macro column is empty.
            If lstMain.SelectedItems(0).SubItems(colMacroProgram.Index).Text = "" Then
                btnMacroEditor.Enabled = False
                cmenuMacroEditor.Enabled = False
            Else
                btnMacroEditor.Enabled = True
                cmenuMacroEditor.Enabled = True
            End If

        End If

    End Sub

    '   CLOSING =======================================================================
    Private Sub TemplateManagerForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clears the DisableMacro flag that RefreshLayoutList set while this form was open; this
        ' happens before the macro is recreated below.
        _owner.DisableMacro = False 'フラグを戻す

        '   MacroProgramのパスが変わっていたら更新する
        Dim layoutData As New LayoutSetting(LayoutNo)
        ' Reads the current layout's program again, because Property, Load, Clear, Paste or the
        ' editor may have changed it. A non-empty path recreates the owner's macro from it; an
        ' empty path leaves the macro as it is.
        Dim path As String = layoutData.GetLayoutDataStr("Layout_Program", "")
        If String.IsNullOrEmpty(path) = False Then
            _owner.Macro_CreateMacro(path)
        End If

        ' Lets the owner pick up the slot additions, deletions and property changes made in this
        ' form.
        _owner.ReloadLayoutProperty()

        ' When the form closes through Edit, btnEdit_Click has already run MeasureStart and
        ' MeasureStop, so this call is skipped.
        If isEdit = False Then
            'サイズ復元前補正
            FZ_PanDAForm.FZ_PanDAForm.MeasureStart()
        End If
    End Sub

    '   LOAD  =========================================================================
    Private Sub LayoutManagerForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Makes the form resizable. RefreshLayoutList may later widen it by 100 pixels for the
        ' legacy power column.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        'テキスト情報を用意する
        OpenTextData("FZ-PanDA")

        ' OpenTextData must run before these lookups. The output texts cached here are what
        ' GetOutputStr, GetOutputIndex and the RUN column comparisons use.
        strLayout = GetText("Layout")
        strOutputON = GetText("MenuON")
        strOutputOFF = GetText("MenuOFF")
        strOutputNoControl = GetText("MenuNoControl")

        strNoSetting = GetText("LayoutEmpty")   '   未設定スロット

        Me.Text = GetText("LayoutSetting")  '   タイトルバー
        btnClose.Text = GetText("MenuClose")    '   ボタン

        ' The first five column headers are set by position and the coexistence header by its
        ' column index. The legacy power column gets its header when RefreshLayoutList adds it.
        lstMain.Columns(0).Text = GetText("LayoutName")
        lstMain.Columns(1).Text = GetText("LayoutGallery")
        lstMain.Columns(2).Text = GetText("LayoutMacroProgram")
        lstMain.Columns(3).Text = GetText("OutputRun")
        lstMain.Columns(4).Text = GetText("OutputDefault")
        lstMain.Columns(colType.Index).Text = GetText("LayoutRemoteCoexistence")

        btnEdit.Text = GetText("LayoutEdit")
        btnLoad.Text = GetText("LayoutLoad")
        btnSave.Text = GetText("LayoutSave")
        btnCopy.Text = GetText("LayoutCopy")
        btnPaste.Text = GetText("LayoutPaste")
        btnGallery.Text = GetText("LayoutSetGallery")
        btnMacroEditor.Text = GetText("LayoutMacroProgramEditor")
        btnProperty.Text = GetText("LayoutProperty")
        btnClear.Text = GetText("LayoutClear")
        btnEdit.ToolTipText = GetText("LayoutEdit")
        btnLoad.ToolTipText = GetText("LayoutLoad")
        btnSave.ToolTipText = GetText("LayoutSave")
        btnCopy.ToolTipText = GetText("LayoutCopy")
        btnPaste.ToolTipText = GetText("LayoutPaste")
        btnGallery.ToolTipText = GetText("LayoutSetGallery")
        btnMacroEditor.ToolTipText = GetText("LayoutMacroProgramEditor")
        btnProperty.ToolTipText = GetText("LayoutProperty")
        btnClear.ToolTipText = GetText("LayoutClear")
        btnAdd.ToolTipText = GetText("LayoutAdd")
        btnDelete.ToolTipText = GetText("LayoutDelete")
        btnClearSetting.ToolTipText = GetText("LayoutInitialize")

        cmenuEdit.Text = GetText("LayoutEdit")
        cmenuLoad.Text = GetText("LayoutLoad")
        cmenuSave.Text = GetText("LayoutSave")
        cmenuCopy.Text = GetText("LayoutCopy")
        cmenuPaste.Text = GetText("LayoutPaste")
        cmenuGallery.Text = GetText("LayoutSetGallery")
        cmenuMacroEditor.Text = GetText("LayoutMacroProgramEditor")
        cmenuProperty.Text = GetText("LayoutProperty")
        cmenuClear.Text = GetText("LayoutClear")
        cmenuAdd.Text = GetText("LayoutAdd")
        cmenuDelete.Text = GetText("LayoutDelete")
        cmenuClearSetting.Text = GetText("LayoutInitialize")

        '   ファイルに保存されている定形の設定を読み込む
        RefreshLayoutList()

        '   ボタン等の状態を更新する
        UpdateButtonEnable()

    End Sub

    Private Sub RefreshLayoutList()
        ' Rebuilds lstMain from scratch for the enabled slots. The work sits between SuspendLayout
        ' and ResumeLayout so the list does not lay itself out again for each row. The method runs
        ' from Load, after Add and after a full reset.
        lstMain.SuspendLayout()

        '   Legacyの場合はPowerを追加
        If Security.UseLegacySetting AndAlso Not isPowerColumnAdded Then
            ' The flag makes sure the power column and the 100-pixel widening of list and form
            ' happen only once, although this method runs repeatedly.
            isPowerColumnAdded = True
            lstMain.Columns.Add(GetText("NeedPower"), 100)
            lstMain.Width += 100
            Me.Width += 100
        End If
        '   マクロを一時停止
        _owner.DisableMacro = True

        Dim Item As ListViewItem
        Dim strTmp As String  '   文字列変換用ワーク

        ' Clearing the rows also drops the current selection, so each caller follows this method
        ' with UpdateButtonEnable.
        lstMain.Items.Clear()

        '   Layoutの設定を読み込む
        strTmp = GetText("MenuOpen")

        ' Slots run from 0 to LAYOUT_NO_MAX inclusive, and only slots whose shared LayoutProperty
        ' state is Enabled get a row. Rows therefore appear in slot order, and a row's list index
        ' differs from its slot number once any slot is skipped.
        For Cnt As Integer = 0 To LAYOUT_NO_MAX Step 1
            Dim layoutSetting As New LayoutSetting(Cnt)
            If FZ_SharedClass.LayoutProperty(Cnt).State = FZ_SharedClass.LayoutState.Enabled Then
                Item = Nothing
                If Security.UseLegacySetting Then
                    ' New String(6) creates seven empty cells for the legacy layout with the power
                    ' column, and New String(5) creates six otherwise. The cells must exist before
                    ' SetLayoutDataToListViewItem writes into them by column index.
                    Item = lstMain.Items.Add(New ListViewItem(New String(6) {"", "", "", "", "", "", ""}))
                Else
                    Item = lstMain.Items.Add(New ListViewItem(New String(5) {"", "", "", "", "", ""}))
                End If
                SetLayoutDataToListViewItem(Item, Cnt)
                ' The slot number in Tag is the only link from a row back to its slot, and every
                ' handler reads it with CInt.
                Item.Tag = Cnt
                ' The owner's current layout is marked with a light green background.
                If LayoutNo = Cnt Then
                    Item.BackColor = Color.LightGreen
                End If
            End If
        Next

        lstMain.ResumeLayout()

    End Sub

    Private Sub SetLayoutDataToListViewItem(ByVal lvItem As ListViewItem, ByVal layNo As Integer)
        ' Fills one row from the stored settings. The title cell is the slot number, a dot and the
        ' title passed through GetLanguageString, so slot 3 titled Inspect shows 3.Inspect.
        lvItem.SubItems(colTitle.Index).Text = layNo.ToString & "." & FZ_FormBase.FZ_FormBase.GetLanguageString(Layout_Title(layNo))
        lvItem.SubItems(colGallery.Index).Text = Layout_Gallery(layNo)
        lvItem.SubItems(colMacroProgram.Index).Text = Layout_Program(layNo)
        ' IIf evaluates both GetText calls every time. A stored 0 shows OFF and any other value
        ' shows ON; btnProperty_Click later turns this text back into a flag by comparing it with
        ' the OFF text.
        lvItem.SubItems(colRUN.Index).Text = IIf(Layout_RunOut(layNo) = 0, GetText("MenuOFF"), GetText("MenuON"))
        lvItem.SubItems(colOutput.Index).Text = GetOutputStr(Layout_Output(layNo))
        If Security.UseLegacySetting Then
            ' In legacy mode the power cell sits right after the output cell, and
            ' btnProperty_Click reads it from the same position.
            lvItem.SubItems(colOutput.Index + 1).Text = GetPowerStr(Layout_Power(layNo))
        End If
        ' Shows ON only for the coexistence type. Every other type value, including the negative
        ' values written by Add and by the full reset, shows OFF.
        lvItem.SubItems(colType.Index).Text = IIf(Layout_Type(layNo) = FZ_SharedClass.LayoutType.Coexistence, GetText("MenuON"), GetText("MenuOFF"))

    End Sub
    '   SWITCH ========================================================================

    '   選択変更
    Private Sub lstMain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMain.SelectedIndexChanged
        ' Any change of selection re-evaluates which actions apply to the newly selected row.
        UpdateButtonEnable()
    End Sub

    '   右クリック
    Private Sub cmenuLayout_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmenuLayout.Opening
        '   非選択の場合は表示しない
        If lstMain.SelectedItems.Count <= 0 Then
            ' Cancelling keeps the context menu closed when no row is selected; otherwise its
            ' items are brought in line with the buttons before it opens.
            e.Cancel = True
            Return
        End If
        UpdateButtonEnable()
    End Sub

    '   BUTTON CONROL ==================================================================
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        '   終了処理
        Me.Close()

    End Sub

    '   Edit ============================================================================
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmenuEdit.Click, btnEdit.Click
        If lstMain.SelectedItems.Count <= 0 Then Return

        '   編集するレイアウトNo
        Dim SelectLayoutNo As Integer = CInt(lstMain.SelectedItems(0).Tag)
        ' A slot that IsConnectLayoutNo reports as in use by the other side cannot be opened for
        ' editing.
        If IsConnectLayoutNo(SelectLayoutNo) = True Then
            MessageDialog.Show(GetText("LayoutOperationError"), GetText("LayoutEdit"))
            Return
        End If

        '   計測開始
        FZ_PanDAForm.FZ_PanDAForm.MeasureStart()
        ' ChangeLayout is timed between MeasureStart and MeasureStop. Only a NoErr result leads to
        ' edit mode; any other result leaves this form open.
        Dim result As Integer = _owner.ChangeLayout(SelectLayoutNo, True)
        '   計測終了
        FZ_PanDAForm.FZ_PanDAForm.MeasureStop()

        If result = FZ_SharedClass.FZ_Error.NoErr Then
            '   編集モードに移る
            _owner.SetLayoutMode(True, LayoutNo, False, Me.lstMain.Items(Me.lstMain.SelectedItems(0).Index).SubItems(colTitle.Index).Text)
            ' Edit mode receives the selected row's title cell text, and the owner's window is
            ' made resizable for editing.
            _owner.FixedWindowSize(False)   '   サイズ変更可能に
            isEdit = True   'EDITで閉じたとする
            Me.Close()

        End If

    End Sub

    '   現在選択されているレイアウトが、相手方と繋がっている場合Trueを返す
    Private Function IsConnectLayoutNo(ByVal layoutNumber As Integer) As Boolean
        ' The global key depends on the side. During remote operation it is the monitor's number,
        ' LayoutNoLocal_IoCommand; otherwise it is the remote's number, LayoutNoRemote_IoCommand.
        ' The stored text is compared after Integer.Parse, which throws on non-numeric text, and
        ' an empty value counts as not connected. When no Return is reached, the function yields
        ' False, the Boolean default.
        Dim otherLayoutNumber As String = ""    '  相手方のレイアウト番号
        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() <> 0 Then
            '   リモートから見たモニタのレイアウト番号
            FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoLocal_IoCommand", otherLayoutNumber)
            If String.IsNullOrEmpty(otherLayoutNumber) = False AndAlso layoutNumber = Integer.Parse(otherLayoutNumber) Then
                Return True
            End If
        Else
            '   モニタから見たリモートのレイアウト番号
            FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoRemote_IoCommand", otherLayoutNumber)
            If String.IsNullOrEmpty(otherLayoutNumber) = False AndAlso layoutNumber = Integer.Parse(otherLayoutNumber) Then
                Return True
            End If
        End If
    End Function

    '   現在選択されているレイアウトが、相手方と繋がっているかつ共存モードである場合にTrue、その他はFalse
    Private Function IsConnectCoexistence() As Boolean
        ' Returns True when the remote side has a layout number recorded and either that slot or
        ' the locally recorded slot has the coexistence type. Without a remote number the local
        ' one is never checked, and the result is False, the Boolean default. Example: remote 3 of
        ' type 0 with local 5 of type Coexistence gives True.
        Dim layoutNumber As String = ""
        FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoRemote_IoCommand", layoutNumber)
        If String.IsNullOrEmpty(layoutNumber) = False Then
            Dim layoutSetting As New LayoutSetting(Integer.Parse(layoutNumber))
            ' The stored type integer is cast to LayoutType, with 0 used when the slot has no
            ' type.
            Dim layoutType As FZ_SharedClass.LayoutType = CType(layoutSetting.GetLayoutDataInt("layout_Type", 0), FZ_SharedClass.LayoutType)
            If layoutType = FZ_SharedClass.LayoutType.Coexistence Then
                Return True
            End If
            Dim layoutNumberLocal As String = ""
            FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoLocal_IoCommand", layoutNumberLocal)
            If String.IsNullOrEmpty(layoutNumberLocal) = False Then
                Dim layoutSettingLocal As New LayoutSetting(Integer.Parse(layoutNumberLocal))
                Dim layoutTypeLocal As FZ_SharedClass.LayoutType = CType(layoutSettingLocal.GetLayoutDataInt("layout_Type", 0), FZ_SharedClass.LayoutType)
                If layoutTypeLocal = FZ_SharedClass.LayoutType.Coexistence Then
                    Return True
                End If
            End If
        End If
    End Function

    '   Load ============================================================================
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click, cmenuLoad.Click
        ' There is no selection check here, because UpdateButtonEnable disables the button and
        ' menu item when nothing is selected. The row index is kept so the same row can be rebuilt
        ' after loading.
        Dim SelectLayoutNo As Integer = CInt(lstMain.SelectedItems(0).Tag)
        Dim SelectListViewIndex As Integer = lstMain.SelectedItems(0).Index
        Dim strFolder As String = ""    '読み込むフォルダ

        ' Using disposes the file dialog on every exit path, including the early Returns below.
        Using FD As New FileExplorer
            ' Browses .lod layout files with the local PC, IsMem and USB sources enabled plus the
            ' RAMDisk folder, starting from the Real FZ path, with no preview or image handling.
            FD.Filter = "LayoutData|*.lod"
            FD.FilterIndex = 0
            FD.IsImage = False
            FD.IsLocalPC = True
            FD.IsMem = True
            FD.IsUSBMemory = True
            FD.ShowLoggingImage = False
            FD.PreviewEnabled = False
            FD.ExSupportFolder = New String() {"RAMDisk"}
            ' ModeOpen set to True makes this an open dialog; btnSave_Click uses the same setup
            ' with False.
            FD.ModeOpen = True
            FD.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Real)
            FD.ShowInTaskbar = False
            FD.MinimizeBox = False      'ウィンドウ最小化ボタンを非表示
            FD.MaximizeBox = False      'ウィンドウ最大化ボタンを非表示
            FD.ControlBox = False       '復元ボタンを非表示

            ' Cancel returns before anything changes and leaves copyNum as it was.
            If FD.ShowDialog = Windows.Forms.DialogResult.Cancel Then Return

            Dim filePath As String = System.IO.Path.Combine(FD.SelectedFolder, FD.SelectedFile)
            ' A negative result from LoadLayoutSettingData means failure. The user gets a message,
            ' the copy source is dropped and the row is not rebuilt.
            If LayoutSetting.LoadLayoutSettingData(filePath, SelectLayoutNo) < 0 Then
                FZ_SharedClass.ShowMsg(GetText("LayoutLoad"), GetText("LayoutLoadError"), ConfirmForm.BUTTON_TYPE.OK, False)
                copyNum = -1
                UpdateButtonEnable()
                Return
            Else
                ' When the loaded slot is the current layout, the owner's macro follows the newly
                ' loaded program name: it is reset with New when no name is set and recreated
                ' otherwise.
                If SelectLayoutNo = LayoutNo Then
                    Dim program As String = Layout_Program(SelectLayoutNo)
                    '   設定ファイルに未登録の場合
                    If String.IsNullOrEmpty(program) = True Then
                        If _owner.MacroProgram IsNot Nothing Then
                            _owner.MacroProgram.DirectExecute("New")
                        End If
                    Else
                        _owner.Macro_CreateMacro(program)
                    End If

                End If

                ' Rebuilds only this row from the newly stored settings, at the list index
                ' captured before the dialog opened.
                SetLayoutDataToListViewItem(lstMain.Items(SelectListViewIndex), SelectLayoutNo)
            End If

            '   現在のレイアウトの場合は反映する
            If SelectLayoutNo = LayoutNo Then
                ' The current layout is redrawn locally. For any other slot a command goes to the
                ' other side: UpdateAll when operating remotely, RefreshLayout when acting as
                ' monitor. It is sent if the slot number as text matches the linked slot (slot 12
                ' against a stored "12") or a coexistence link exists. Or does not short-circuit,
                ' so IsConnectCoexistence runs even when the numbers match.
                _owner.RefreshLayout(LayoutNo, True)
            ElseIf FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() <> 0 Then
                '   リモートモードの場合
                Dim layout As String = ""
                FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoLocal_IoCommand", layout)
                '   リモートで操作する予定のレイアウトの場合はコマンドを送る
                If SelectLayoutNo.ToString = layout Or IsConnectCoexistence() Then
                    FZ_FormBase.FZ_FormBase.RaiseOptionEvent(FZ_SharedClass.RemoteCommand.UpdateAll, -1)
                End If
            Else
                '   モニタモードの場合
                Dim layout As String = ""
                FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoRemote_IoCommand", layout)
                '   リモートで操作する予定のレイアウトの場合はコマンドを送る
                If SelectLayoutNo.ToString = layout Or IsConnectCoexistence() Then
                    FZ_FormBase.FZ_FormBase.RaiseOptionEvent(FZ_SharedClass.RemoteCommand.RefreshLayout, -1)
                End If
            End If

            ' A completed load drops the pending copy source, so Paste stays disabled until Copy
            ' is used again.
            copyNum = -1
            UpdateButtonEnable()
        End Using
    End Sub

    'Save ============================================================================
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click, cmenuSave.Click
        ' Saves the selected slot's settings to a .lod file. The slot itself does not change, so
        ' no row rebuild or propagation follows.
        Dim SelectLayoutNo As Integer = CInt(lstMain.SelectedItems(0).Tag)
        Dim strFolder As String = ""    'SAVEするフォルダ

        Using FD As New FileExplorer
            FD.Filter = "LayoutData|*.lod"
            FD.FilterIndex = 0
            FD.IsImage = False
            FD.IsLocalPC = True
            FD.IsMem = True
            FD.IsUSBMemory = True
            FD.ShowLoggingImage = False
            FD.PreviewEnabled = False
            FD.ExSupportFolder = New String() {"RAMDisk"}
            ' ModeOpen set to False turns the same explorer setup into a save dialog.
            FD.ModeOpen = False
            FD.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Real)
            FD.ShowInTaskbar = False
            FD.MinimizeBox = False      'ウィンドウ最小化ボタンを非表示
            FD.MaximizeBox = False      'ウィンドウ最大化ボタンを非表示
            FD.ControlBox = False       '復元ボタンを非表示
            If FD.ShowDialog = Windows.Forms.DialogResult.Cancel Then Return

            Dim filePath As String = System.IO.Path.Combine(FD.SelectedFolder, FD.SelectedFile)

            ' Overwriting an existing file needs confirmation. Any answer other than Yes returns
            ' without saving and without touching copyNum.
            If FZ_FormBase.FZ_FormBase.IsExistFile(filePath) <> 0 Then
                Dim strTitle As String = GetText("SaveOverwriteTitle")
                ' The message is the quoted file name, the first confirmation text, a line break
                ' and then the second confirmation text.
                Dim strText As String = """" & FD.SelectedFile & """" & GetText("SaveOverwriteConfirm1") & vbCrLf & GetText("SaveOverwriteConfirm2")
                Dim result As DialogResult = FZ_SharedClass.ShowMsg(strTitle, strText, ConfirmForm.BUTTON_TYPE.YES_NO, False)
                If result <> Windows.Forms.DialogResult.Yes Then Return
            End If


            ' A negative result from SaveLayoutSettingData means the save failed.
            If LayoutSetting.SaveLayoutSettingData(SelectLayoutNo, filePath) < 0 Then
                FZ_SharedClass.ShowMsg(GetText("LayoutSave"), GetText("LayoutSaveError"), ConfirmForm.BUTTON_TYPE.OK, False)
                copyNum = -1
                UpdateButtonEnable()
                Return
            End If
        End Using

        ' Reached only after a successful save. copyNum is reset after both success and failure,
        ' but not after a cancel.
        copyNum = -1
        UpdateButtonEnable()
    End Sub

    'Clear ============================================================================
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmenuClear.Click, btnClear.Click
        ' Clears the selected slot after a Yes confirmation. The confirmation text starts with the
        ' row's title cell, e.g. 3.Inspect followed by the confirm text.
        Dim SelectLayoutNo As Integer = CInt(lstMain.SelectedItems(0).Tag)
        Dim strTitle As String = GetText("LayoutClearTitle")
        Dim SelectListViewIndex As Integer = lstMain.SelectedItems(0).Index
        Dim strText As String = lstMain.Items(SelectListViewIndex).SubItems(colTitle.Index).Text & GetText("LayoutClearConfirm")
        Dim result As DialogResult = FZ_SharedClass.ShowMsg(strTitle, strText, ConfirmForm.BUTTON_TYPE.YES_NO, False)
        If result = Windows.Forms.DialogResult.Yes Then
            ' A negative result from ClearLayoutSettingData ends the action with a message and
            ' leaves the row unchanged.
            If LayoutSetting.ClearLayoutSettingData(SelectLayoutNo) < 0 Then
                FZ_SharedClass.ShowMsg(GetText("LayoutClear"), GetText("LayoutClearError"), ConfirmForm.BUTTON_TYPE.OK, False)
                copyNum = -1
                UpdateButtonEnable()
                Return
            Else
                ' As in btnLoad_Click, the current layout's macro follows the program setting that
                ' remains after clearing.
                If SelectLayoutNo = LayoutNo Then
                    Dim program As String = Layout_Program(SelectLayoutNo)
                    '   設定ファイルに未登録の場合
                    If String.IsNullOrEmpty(program) = True Then
                        If _owner.MacroProgram IsNot Nothing Then
                            _owner.MacroProgram.DirectExecute("New")
                        End If
                    Else
                        _owner.Macro_CreateMacro(program)
                    End If

                End If

                ' The row is rebuilt from the settings now stored for the slot.
                SetLayoutDataToListViewItem(lstMain.Items(SelectListViewIndex), SelectLayoutNo)
            End If

            '   現在のレイアウトの場合は反映する
            If SelectLayoutNo = LayoutNo Then
                ' Propagation works as after loading: a local redraw for the current layout,
                ' otherwise a remote command when the slot is linked or a coexistence link exists.
                _owner.RefreshLayout(LayoutNo, True)
            ElseIf FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() <> 0 Then
                '   リモートモードの場合
                Dim layout As String = ""
                FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoLocal_IoCommand", layout)
                '   リモートで操作する予定のレイアウトの場合はコマンドを送る
                If SelectLayoutNo.ToString = layout Or IsConnectCoexistence() Then
                    FZ_FormBase.FZ_FormBase.RaiseOptionEvent(FZ_SharedClass.RemoteCommand.UpdateAll, -1)
                End If
            Else
                '   モニタモードの場合
                Dim layout As String = ""
                FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoRemote_IoCommand", layout)
                '   リモートで操作する予定のレイアウトの場合はコマンドを送る
                If SelectLayoutNo.ToString = layout Or IsConnectCoexistence() Then
                    FZ_FormBase.FZ_FormBase.RaiseOptionEvent(FZ_SharedClass.RemoteCommand.RefreshLayout, -1)
                End If
            End If

            ' Reached only after Yes; a No answer leaves copyNum and the buttons as they were.
            copyNum = -1
            UpdateButtonEnable()
        End If

    End Sub

    'TemplateSetting ============================================================================
    Private Sub btnGallery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmenuGallery.Click, btnGallery.Click
        ' Assigns a gallery file chosen in LayoutGallerySelectForm to the selected slot, with this
        ' form as the dialog's owner.
        Dim SelectLayoutNo As Integer = CInt(lstMain.SelectedItems(0).Tag)
        Dim SelectListViewIndex As Integer = lstMain.SelectedItems(0).Index

        Using f As New LayoutGallerySelectForm
            f.Owner = Me
            Dim result As System.Windows.Forms.DialogResult = f.ShowDialog

            If result = Windows.Forms.DialogResult.OK Then
                ' SetLayoutGallery returns a negative value on failure. A two-line error is then
                ' shown and the method returns from inside Using, which still disposes the dialog.
                If LayoutSetting.SetLayoutGallery(SelectLayoutNo, f.GalleryPath) < 0 Then
                    Dim strTitle As String = GetText("LayoutSetGallery")
                    Dim strText As String = GetText("LayoutSetGalleryError1") & vbCrLf _
                                                & GetText("LayoutSetGalleryError2")
                    FZ_SharedClass.ShowMsg(strTitle, strText, ConfirmForm.BUTTON_TYPE.OK, False)
                    f.Dispose()
                    copyNum = -1
                    UpdateButtonEnable()
                    Return
                Else
                    ' The current layout's macro follows the slot's program setting, as in
                    ' btnLoad_Click.
                    If SelectLayoutNo = LayoutNo Then
                        Dim program As String = Layout_Program(SelectLayoutNo)
                        '   設定ファイルに未登録の場合
                        If String.IsNullOrEmpty(program) = True Then
                            If _owner.MacroProgram IsNot Nothing Then
                                _owner.MacroProgram.DirectExecute("New")
                            End If
                        Else
                            _owner.Macro_CreateMacro(program)
                        End If

                    End If

                    ' The gallery column is now filled in, so the UpdateButtonEnable call at the
                    ' end disables Edit and Property for this row.
                    SetLayoutDataToListViewItem(lstMain.Items(SelectListViewIndex), SelectLayoutNo)
                End If

                '   現在のレイアウトの場合は反映する
                If SelectLayoutNo = LayoutNo Then
                    ' Propagation works as after loading.
                    _owner.RefreshLayout(LayoutNo, True)
                ElseIf FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() <> 0 Then
                    '   リモートモードの場合
                    Dim layout As String = ""
                    FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoLocal_IoCommand", layout)
                    '   リモートで操作する予定のレイアウトの場合はコマンドを送る
                    If SelectLayoutNo.ToString = layout Or IsConnectCoexistence() Then
                        FZ_FormBase.FZ_FormBase.RaiseOptionEvent(FZ_SharedClass.RemoteCommand.UpdateAll, -1)
                    End If
                Else
                    '   モニタモードの場合
                    Dim layout As String = ""
                    FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoRemote_IoCommand", layout)
                    '   リモートで操作する予定のレイアウトの場合はコマンドを送る
                    If SelectLayoutNo.ToString = layout Or IsConnectCoexistence() Then
                        FZ_FormBase.FZ_FormBase.RaiseOptionEvent(FZ_SharedClass.RemoteCommand.RefreshLayout, -1)
                    End If
                End If

                f.Dispose()
            End If
        End Using

        ' Runs after OK and after cancel alike, so even a cancelled gallery choice clears the
        ' pending copy source.
        copyNum = -1
        UpdateButtonEnable()
    End Sub

    'Copy ============================================================================
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmenuCopy.Click, btnCopy.Click
        ' Copy only records the source slot number. No data moves until Paste, so the selection
        ' can move to the target row first.
        If lstMain.SelectedItems.Count <= 0 Then Return
        copyNum = CInt(lstMain.SelectedItems(0).Tag)

        '   Paste以外を活性・非活性
        UpdateButtonEnable()

    End Sub

    'Paste ============================================================================
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmenuPaste.Click, btnPaste.Click
        If lstMain.SelectedItems.Count <= 0 Then Return
        Dim SelectLayoutNo As Integer = CInt(lstMain.SelectedItems(0).Tag)
        Dim SelectListViewIndex As Integer = lstMain.SelectedItems(0).Index

        ' Pasting a slot onto itself is refused, and so is pasting onto a slot the other side is
        ' using, which is checked next.
        If SelectLayoutNo = copyNum Then
            MessageDialog.Show(GetText("LayoutCopyError"), GetText("LayoutCopy"))
            Return
        End If

        If IsConnectLayoutNo(SelectLayoutNo) = True Then
            MessageDialog.Show(GetText("LayoutOperationError"), GetText("LayoutEdit"))
            Return
        End If

        ' The source row is found by scanning the Tags for copyNum, because list positions differ
        ' from slot numbers once some slots are not enabled.
        Dim SelectCopyNoIndex As Integer = 0

        '   コピー元のListViewIndexを検索する
        For i As Integer = 0 To lstMain.Items.Count - 1 Step 1
            If lstMain.Items(i).Tag = copyNum Then
                SelectCopyNoIndex = i
                Exit For
            End If
        Next

        Dim strTitle As String = GetText("LayoutOverwriteTitle")
        Dim str1 As String = GetText("LayoutOverwriteConfirm1")
        Dim str2 As String = GetText("LayoutOverwriteConfirm2")
        Dim str3 As String = GetText("LayoutOverwriteConfirm3")
        ' The text is built as str3 'source title' str1 'target title' str2. With source 2.A and
        ' target 5.B it reads: third confirm text, '2.A', first text, '5.B', second text.
        Dim strText As String = String.Format("{4} '{0}' {2} '{1}' {3}", lstMain.Items(SelectCopyNoIndex).SubItems(colTitle.Index).Text, _
                                              lstMain.Items(SelectListViewIndex).SubItems(colTitle.Index).Text, _
                                              str1, str2, str3)
        Dim result As DialogResult = FZ_SharedClass.ShowMsg(strTitle, strText, ConfirmForm.BUTTON_TYPE.YES_NO, False)
        If result = Windows.Forms.DialogResult.Yes Then
            ' The source slot number is read back from the found row's Tag, and that slot's
            ' settings are copied over the target.
            Dim SelectCopyNo As Integer = CInt(lstMain.Items(SelectCopyNoIndex).Tag)

            ' CopyLayoutSettingData(source, target) returns a negative value on failure; the
            ' target row then keeps its current display.
            If LayoutSetting.CopyLayoutSettingData(SelectCopyNo, SelectLayoutNo) < 0 Then
                FZ_SharedClass.ShowMsg(GetText("LayoutPaste"), GetText("LayoutPasteError"), ConfirmForm.BUTTON_TYPE.OK, False)
                copyNum = -1
                UpdateButtonEnable()
                Return
            Else
                ' If the target is the current layout, its macro follows the copied program name.
                If SelectLayoutNo = LayoutNo Then
                    Dim program As String = Layout_Program(SelectLayoutNo)
                    '   設定ファイルに未登録の場合
                    If String.IsNullOrEmpty(program) = True Then
                        If _owner.MacroProgram IsNot Nothing Then
                            _owner.MacroProgram.DirectExecute("New")
                        End If
                    Else
                        _owner.Macro_CreateMacro(program)
                    End If

                End If

                SetLayoutDataToListViewItem(lstMain.Items(SelectListViewIndex), SelectLayoutNo)
            End If

            '   現在のレイアウトの場合は反映する
            If SelectLayoutNo = LayoutNo Then
                ' Propagation works as after loading, applied to the target slot.
                _owner.RefreshLayout(LayoutNo, True)
            ElseIf FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() <> 0 Then
                '   リモートモードの場合
                Dim layout As String = ""
                FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoLocal_IoCommand", layout)
                '   リモートで操作する予定のレイアウトの場合はコマンドを送る
                If SelectLayoutNo.ToString = layout Or IsConnectCoexistence() Then
                    FZ_FormBase.FZ_FormBase.RaiseOptionEvent(FZ_SharedClass.RemoteCommand.UpdateAll, -1)
                End If
            Else
                '   モニタモードの場合
                Dim layout As String = ""
                FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoRemote_IoCommand", layout)
                '   リモートで操作する予定のレイアウトの場合はコマンドを送る
                If SelectLayoutNo.ToString = layout Or IsConnectCoexistence() Then
                    FZ_FormBase.FZ_FormBase.RaiseOptionEvent(FZ_SharedClass.RemoteCommand.RefreshLayout, -1)
                End If
            End If

            copyNum = -1
            UpdateButtonEnable()
        End If

    End Sub

    'Property ============================================================================
    Private Sub btnProperty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmenuProperty.Click, btnProperty.Click
        ' Edits the title, run flag, output, power and macro program of the selected slot in
        ' LayoutPropertyForm.
        If lstMain.SelectedItems.Count <= 0 Then Return
        Dim SelectLayoutNo As Integer = CInt(lstMain.SelectedItems(0).Tag)
        Dim SelectListViewIndex As Integer = lstMain.SelectedItems(0).Index

        Dim LayoutName As String = SelectLayoutNo.ToString & "."
        Using f As New LayoutPropertyForm
            f._mainWindow = _owner
            ' Run, output and power are seeded from the row's displayed texts and turned back into
            ' values, which works only while these are the texts SetLayoutDataToListViewItem
            ' wrote. Any RUN text other than the OFF text counts as on.
            If lstMain.Items(SelectListViewIndex).SubItems(colRUN.Index).Text = GetText("MenuOFF") Then
                f.Run = False
            Else
                f.Run = True
            End If
            f.OutPut = GetOutputIndex(lstMain.Items(SelectListViewIndex).SubItems(colOutput.Index).Text)
            If Security.UseLegacySetting Then
                f.Power = GetPowerIndex(lstMain.Items(SelectListViewIndex).SubItems(colOutput.Index + 1).Text)
            End If
            ' Title and macro name come from the stored settings instead, so the form gets the raw
            ' title and not the numbered, language-resolved cell text.
            Dim layoutData As New LayoutSetting(SelectLayoutNo)
            f.LayoutName = layoutData.GetLayoutDataStr("Layout_Title", "")
            f.MacroProgramName = layoutData.GetLayoutDataStr("Layout_Program", "")
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' On OK all five values are written back. Power is written even when legacy mode
                ' is off and f.Power was not seeded from the row. The program name is written
                ' last, and its setter reloads or resets the owner's macro when this is the
                ' current layout.
                Layout_Title(SelectLayoutNo) = f.LayoutName
                ' The Boolean run flag is stored as 1 for on and 0 for off.
                Layout_RunOut(SelectLayoutNo) = IIf(f.Run = False, 0, 1)
                Layout_Output(SelectLayoutNo) = f.OutPut
                Layout_Power(SelectLayoutNo) = f.Power
                Layout_Program(SelectLayoutNo) = f.MacroProgramName

                ' Row rebuild and propagation follow as after loading.
                SetLayoutDataToListViewItem(lstMain.Items(SelectListViewIndex), SelectLayoutNo)

                '   現在のレイアウトの場合は反映する
                If SelectLayoutNo = LayoutNo Then
                    _owner.RefreshLayout(LayoutNo, True)
                ElseIf FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() <> 0 Then
                    '   リモートモードの場合
                    Dim layout As String = ""
                    FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoLocal_IoCommand", layout)
                    '   リモートで操作する予定のレイアウトの場合はコマンドを送る
                    If SelectLayoutNo.ToString = layout Or IsConnectCoexistence() Then
                        FZ_FormBase.FZ_FormBase.RaiseOptionEvent(FZ_SharedClass.RemoteCommand.UpdateAll, -1)
                    End If
                Else
                    '   モニタモードの場合
                    Dim layout As String = ""
                    FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoRemote_IoCommand", layout)
                    '   リモートで操作する予定のレイアウトの場合はコマンドを送る
                    If SelectLayoutNo.ToString = layout Or IsConnectCoexistence() Then
                        FZ_FormBase.FZ_FormBase.RaiseOptionEvent(FZ_SharedClass.RemoteCommand.RefreshLayout, -1)
                    End If
                End If


            End If
        End Using

        ' Runs after OK and after cancel alike.
        copyNum = -1
        UpdateButtonEnable()

    End Sub

    Private Sub btnMacroEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmenuMacroEditor.Click, btnMacroEditor.Click
        If lstMain.SelectedItems.Count <= 0 Then Return

        ' The external macro editor is not launched during remote operation.
        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() <> 0 Then
            MessageDialog.Show(GetText("ErrorRemote"), GetText("ErrorTitle"))
            Return
        End If

        '   選択されているレイアウトのMACRO PROGRAMを表示する
        Dim SelectLayoutNo As Integer = CInt(lstMain.SelectedItems(0).Tag)

        '   エディタパス
        Dim layoutData As New LayoutSetting(SelectLayoutNo)
        Dim program As String = layoutData.GetLayoutDataStr("Layout_Program", "")
        ' The editor executable comes from the core path, and the program file from the
        ' MacroProgram folder under the Macro FZ path. A program named P becomes the macro path
        ' plus MacroProgram\P, passed in quotes after /o open /l.
        Dim strPathEd As String = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), "MacroEditor.exe")
        Dim strPath As String = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Macro), _
                                                       "MacroProgram\" & program)

        FZ_FormBase.FZ_FormBase.Execute(strPathEd, String.Format("/o open /l ""{0}""", strPath))

        '   実行中のパスが変わっていたら再読み込み
        layoutData = New LayoutSetting(LayoutNo)
        ' The current layout's program name is read again. If it equals the program just opened in
        ' the editor, the owner's macro is recreated from it.
        Dim conf As String = layoutData.GetLayoutDataStr("Layout_Program", "")
        If program = conf Then
            _owner.Macro_CreateMacro(program)
        End If

    End Sub

    'Add ====================================================================
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmenuAdd.Click, btnAdd.Click
        ' LayoutCreateForm supplies the new slot number, its name and an optional template slot; a
        ' negative template number means no template.
        Using Form As New LayoutCreateForm
            Form.Owner = Me
            Dim Ret As DialogResult = Form.ShowDialog

            If Ret = Windows.Forms.DialogResult.OK Then
                Dim SelectLayoutNo As Integer = Form.CreateLayoutNo
                Dim Item As ListViewItem
                Dim CreateLayoutName As String = Form.CreateLayoutName
                Dim TemplateLayoutNo As Integer = Form.TemplateLayoutNo

                ' Without a template, the slot is written with state 1 and with the negative
                ' template number itself as its type, and the owner then builds default form
                ' settings for it.
                If TemplateLayoutNo < 0 Then
                    '   テンプレートが非選択の場合
                    Ret = Ret Or FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", _
                                          "Layout" & SelectLayoutNo.ToString & "_State", 1)
                    ' The type stored here is the same negative value the branch was chosen on, in
                    ' the negative range that btnClearSetting also writes.
                    Ret = Ret Or FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", _
                                        "Layout" & SelectLayoutNo.ToString & "_Type", TemplateLayoutNo)
                    'PanDAのメニューバーの表示状態を保持する
                    Dim bMenuVisible As Boolean = _owner.MainMenuStrip.Visible
                    Try
                        _owner.MakeDefaultFormSettings(SelectLayoutNo)
                    Finally
                        _owner.MainMenuStrip.Visible = bMenuVisible
                    End Try

                Else
                    '   テンプレートを利用する場合、コピー処理を行う
                    If LayoutSetting.CopyLayoutSettingData(TemplateLayoutNo, SelectLayoutNo) < 0 Then
                        ' Reached when copying the template's settings into the new slot fails;
                        ' the user is told and nothing is added to the list.
                        FZ_SharedClass.ShowMsg(GetText("LayoutAdd"), GetText("LayoutAddError"), ConfirmForm.BUTTON_TYPE.OK, False)
                        copyNum = -1
                        UpdateButtonEnable()
                        Return
                    End If
                End If

                '   リストに追加する
                Item = Nothing
                ' A row is added with the same cell count as in RefreshLayoutList and tagged with
                ' the slot. The chosen name is stored as the title before the row is filled.
                If Security.UseLegacySetting Then
                    Item = lstMain.Items.Add(New ListViewItem(New String(6) {"", "", "", "", "", "", ""}))
                Else
                    Item = lstMain.Items.Add(New ListViewItem(New String(5) {"", "", "", "", "", ""}))
                End If
                Item.Tag = SelectLayoutNo
                Layout_Title(SelectLayoutNo) = CreateLayoutName
                SetLayoutDataToListViewItem(Item, SelectLayoutNo)

                ' ReloadLayoutProperty runs first. RefreshLayoutList then rebuilds every row from
                ' the shared layout states, so the row added above is replaced and the list ends
                ' up in slot order.
                _owner.ReloadLayoutProperty()
                '   再計算
                RefreshLayoutList()
                '   現在のレイアウトの場合は反映する
                If SelectLayoutNo = LayoutNo Then
                    ' Propagation works as after loading, with one extra step in the remote
                    ' branch.
                    _owner.RefreshLayout(LayoutNo, True)
                ElseIf FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() <> 0 Then
                    '   リモートモードの場合
                    Dim layout As String = ""
                    FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoLocal_IoCommand", layout)
                    '   リモートで操作する予定のレイアウトの場合はコマンドを送る
                    If SelectLayoutNo.ToString = layout Or IsConnectCoexistence() Then
                        FZ_FormBase.FZ_FormBase.RaiseOptionEvent(FZ_SharedClass.RemoteCommand.UpdateAll, -1)

                        '   新設されたものがモニタの場合同期を果たす
                        Dim monitorNo As String = ""
                        ' After UpdateAll, the monitor-side layout number is read. Unless it is
                        ' the text 128, and only if a coexistence link exists, the owner's current
                        ' layout is also redrawn.
                        FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoRemote_IoCommand", monitorNo)
                        If monitorNo <> 128.ToString Then
                            If IsConnectCoexistence() Then
                                _owner.RefreshLayout(LayoutNo, True)
                            End If
                        End If
                    End If
                Else
                    '   モニタモードの場合
                    Dim layout As String = ""
                    FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoRemote_IoCommand", layout)
                    '   リモートで操作する予定のレイアウトの場合はコマンドを送る
                    If SelectLayoutNo.ToString = layout Or IsConnectCoexistence() Then
                        FZ_FormBase.FZ_FormBase.RaiseOptionEvent(FZ_SharedClass.RemoteCommand.RefreshLayout, -1)
                    End If
                End If

                ' Only a confirmed add resets copyNum; cancelling leaves it unchanged.
                copyNum = -1
                UpdateButtonEnable()

            End If 'Diagresult

            Form.Dispose()
        End Using 'Using

    End Sub

    'Delete ==============================================================
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmenuDelete.Click, btnDelete.Click
        ' Deletion is refused for the current layout and for a slot the other side is using,
        ' before any confirmation is asked.
        If lstMain.SelectedItems.Count <= 0 Then Return
        Dim SelectLayoutNo As Integer = CInt(lstMain.SelectedItems(0).Tag)

        '   現在操作中のレイアウトだった場合は終了する
        If SelectLayoutNo = LayoutNo Then
            '   操作できない旨を表示する
            MessageDialog.Show(GetText("LayoutDeleteError_CurrentLayout"), GetText("LayoutDelete"))
            Return
        End If

        '   相手方が使用中の場合
        If IsConnectLayoutNo(SelectLayoutNo) = True Then
            MessageDialog.Show(GetText("LayoutOperationError"), GetText("LayoutEdit"))
            Return
        End If

        Dim strTitle As String = GetText("LayoutDeleteTitle")
        ' The slot number is read from the selected row again for the delete call; it is the same
        ' value as SelectLayoutNo.
        Dim SelectOtherLayoutNo As Integer = CInt(lstMain.SelectedItems(0).Tag)
        Dim SelectListViewIndex As Integer = lstMain.SelectedItems(0).Index
        ' The confirmation text is the quoted row title followed by the delete-confirm text.
        Dim strText As String = String.Format("'{0}' {1}", lstMain.Items(SelectListViewIndex).SubItems(colTitle.Index).Text _
                                              , GetText("LayoutDeleteConfirm"))
        Dim result As DialogResult = FZ_SharedClass.ShowMsg(strTitle, strText, ConfirmForm.BUTTON_TYPE.YES_NO, False)
        If result = Windows.Forms.DialogResult.Yes Then


            ' On failure the row stays in the list and the user gets a message.
            If LayoutSetting.DeleteLayoutSettingData(SelectOtherLayoutNo) < 0 Then
                FZ_SharedClass.ShowMsg(GetText("LayoutDelete"), GetText("LayoutClearError"), ConfirmForm.BUTTON_TYPE.OK, False)
                copyNum = -1
                UpdateButtonEnable()
                Return
            Else
                If SelectLayoutNo = LayoutNo Then
                    Dim program As String = Layout_Program(SelectLayoutNo)
                    '   設定ファイルに未登録の場合
                    If String.IsNullOrEmpty(program) = True Then
                        If _owner.MacroProgram IsNot Nothing Then
                            _owner.MacroProgram.DirectExecute("New")
                        End If
                    Else
                        _owner.Macro_CreateMacro(program)
                    End If

                End If

                '   スロットを消す
                lstMain.Items(SelectListViewIndex).Remove()
                '   再計算
                _owner.ReloadLayoutProperty()
            End If

            '   現在のレイアウトの場合は反映する
            If SelectLayoutNo = LayoutNo Then
                ' Propagation uses the same three-way branch as after loading.
                _owner.RefreshLayout(LayoutNo, True)
            ElseIf FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() <> 0 Then
                '   リモートモードの場合
                Dim layout As String = ""
                FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoLocal_IoCommand", layout)
                '   リモートで操作する予定のレイアウトの場合はコマンドを送る
                If SelectLayoutNo.ToString = layout Or IsConnectCoexistence() Then
                    FZ_FormBase.FZ_FormBase.RaiseOptionEvent(FZ_SharedClass.RemoteCommand.UpdateAll, -1)
                End If
            Else
                '   モニタモードの場合
                Dim layout As String = ""
                FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoRemote_IoCommand", layout)
                '   リモートで操作する予定のレイアウトの場合はコマンドを送る
                If SelectLayoutNo.ToString = layout Or IsConnectCoexistence() Then
                    FZ_FormBase.FZ_FormBase.RaiseOptionEvent(FZ_SharedClass.RemoteCommand.RefreshLayout, -1)
                End If
            End If

            ' copyNum is reset even when the deleted slot was not the copy source.
            copyNum = -1
            UpdateButtonEnable()
        End If
    End Sub

    'ClearSetting ========================================================
    Private Sub btnClearSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmenuClearSetting.Click, btnClearSetting.Click
        '   他の端末と通信中かもしれない場合は操作できないようにする
        If IsConnectCoexistence() Then
            ' Refused whenever IsConnectCoexistence reports a link, before the user is asked to
            ' confirm.
            MessageDialog.Show(GetText("LayoutCoexistenceError"), GetText("LayoutInitialize"))
            Return
        End If

        Dim strTitle As String = GetText("LayoutInitializeTitle")
        Dim strText As String = GetText("LayoutInitializeConfirm")
        Dim result As DialogResult = FZ_SharedClass.ShowMsg(strTitle, strText, ConfirmForm.BUTTON_TYPE.YES_NO, False)
        If result = Windows.Forms.DialogResult.Yes Then
            '   0から8はクリア、それ以外は削除
            For cnt As Integer = 0 To LAYOUT_NO_MAX Step 1
                ' Slots 0 to 8 are kept. Each gets state 1 and a startup type (-2 for slot 1, -3
                ' for slot 8, -1 for the others) and is then cleared. Higher slots are deleted if
                ' enabled and left alone otherwise.
                If cnt < 9 Then
                    '   初期状態で使っているもの
                    Layout_State(cnt) = 1
                    Select Case cnt
                        Case 1 : Layout_Type(cnt) = -2
                        Case 8 : Layout_Type(cnt) = -3
                        Case Else
                            '   起動時に作る場合に必要なタイプを設定しておく
                            Layout_Type(cnt) = -1 '   初期設定
                    End Select
                    ' The first failing slot stops the loop with a message. Slots handled before
                    ' it stay reset, and the macro, the owner and the list are not refreshed.
                    If LayoutSetting.ClearLayoutSettingData(cnt) < 0 Then
                        FZ_SharedClass.ShowMsg(GetText("LayoutInitialize"), GetText("LayoutInitializeError"), ConfirmForm.BUTTON_TYPE.OK, False)
                        copyNum = -1
                        UpdateButtonEnable()
                        Return
                    End If
                Else
                    If FZ_SharedClass.LayoutProperty(cnt).State = FZ_SharedClass.LayoutState.Enabled Then
                        If LayoutSetting.DeleteLayoutSettingData(cnt) < 0 Then
                            FZ_SharedClass.ShowMsg(GetText("LayoutInitialize"), GetText("LayoutInitializeError"), ConfirmForm.BUTTON_TYPE.OK, False)
                            copyNum = -1
                            UpdateButtonEnable()
                            Return
                        End If
                    End If
                End If
            Next

            '   現在選択中のLayoutを初期化
            Dim selectLayout As String = Layout_Program(LayoutNo)
            '   設定ファイルに未登録の場合
            If String.IsNullOrEmpty(selectLayout) = True Then
                ' The current layout's macro is reset or recreated from whatever program setting
                ' it has after the reset.
                If _owner.MacroProgram IsNot Nothing Then
                    _owner.MacroProgram.DirectExecute("New")
                End If
            Else
                _owner.Macro_CreateMacro(selectLayout)
            End If

            ' Owner state is reloaded first, then the list is rebuilt from it and the current
            ' layout is redrawn.
            _owner.ReloadLayoutProperty()
            '   再計算
            RefreshLayoutList()
            _owner.RefreshLayout(LayoutNo, True)

            ' Unlike the single-slot actions, this tells the other side only when a coexistence
            ' link exists: UpdateAll when operating remotely, RefreshLayout as monitor.
            If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() <> 0 Then
                If IsConnectCoexistence() Then
                    FZ_FormBase.FZ_FormBase.RaiseOptionEvent(FZ_SharedClass.RemoteCommand.UpdateAll, -1)
                End If

            Else '   モニタの場合、リモートで操作中なら元に戻す
                If IsConnectCoexistence() Then
                    FZ_FormBase.FZ_FormBase.RaiseOptionEvent(FZ_SharedClass.RemoteCommand.RefreshLayout, -1)
                End If
            End If

            ' Reached only after a complete reset without failures.
            copyNum = -1
            UpdateButtonEnable()
        End If

    End Sub

End Class
