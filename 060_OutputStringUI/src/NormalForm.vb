' Holds the settings form for a string-output unit: the output target combo box, an optional
' logging file, and a list of output rows edited through dialogs, with a text preview and a
' hex-dump preview. Load reads the stored values "ioIdent", "fileName" and the numbered
' "output"/"title" pairs from UnitDataS. The list view then drives the form through events: add
' and edit open OutputDataEditForm, a preview update refills both previews and rebuilds the
' per-row offset table, and a selection highlights that row's range in both previews. Each custom
' vertical scroll bar mirrors the scroll state of its text box, and m_blnDoSyncScrollBar
' suppresses feedback while the form sets scroll bar values itself. InitControl must run before
' SetControlData, because it creates the list view and fills the combo box that SetControlData
' relies on.
Imports OutputDataSupport
Imports FZ_FormBase
Imports FZ_CustomControl

Public Class NormalForm

#Region " ｸﾗｽ宣言 "
    'OutputData情報保持クラス
    Public Class OutputDataOffsetInfo

        ''' <summary>
        ''' One instance per output row, built by CreateOutputDataOffsetInfo from the offset lists
        ''' in a preview update. The string pair is a character range in txtPreviewString. The
        ''' binary pair is a byte offset and count that SelectPreviewBinary converts into a
        ''' character range of the hex dump.
        ''' </summary>
        Private m_intStringOffset As Integer  'OutputData(StringData）のOffset位置
        Private m_intStringLength As Integer  'OutputData(StringData）のLength位置

        'OutputDataStringに見合うOutputData(BinaryData)のOffset位置(Start位置）
        Private m_intBinaryOffset As Integer
        Private m_intBinaryLength As Integer  'OutputDataStringに見合うOutputData(BinaryData)のLength位置

        Public Property StringOffset As Integer
            Get
                Return m_intStringOffset
            End Get
            Set(value As Integer)
                m_intStringOffset = value
            End Set
        End Property

        Public Property StringLength As Integer
            Get
                Return m_intStringLength
            End Get
            Set(value As Integer)
                m_intStringLength = value
            End Set
        End Property

        Public Property BinaryOffset As Integer
            Get
                Return m_intBinaryOffset
            End Get
            Set(value As Integer)
                m_intBinaryOffset = value
            End Set
        End Property

        Public Property BinaryLength As Integer
            Get
                Return m_intBinaryLength
            End Get
            Set(value As Integer)
                m_intBinaryLength = value
            End Set
        End Property

        ''' <summary>
        ''' Although the first two parameters are named str, all four are integers and are stored in
        ''' the order string offset, string length, binary offset, binary length.
        ''' </summary>
        Public Sub New(ByVal strOffset As Integer, _
                       ByVal strLength As Integer, _
                       ByVal binOffset As Integer, _
                       ByVal binLength As Integer)

            m_intStringOffset = strOffset
            m_intStringLength = strLength
            m_intBinaryOffset = binOffset
            m_intBinaryLength = binLength
        End Sub

    End Class

#End Region

#Region "-- 列挙体宣言 --"

    'TabPage Index
    Private Enum TabPages As Integer
        ''' <summary>
        ''' Compared directly with tcNormal.SelectedIndex, so the values must follow the tab page
        ''' order.
        ''' </summary>
        OutputSetting = 0
        OutputDataSetting
    End Enum

    'IndexHitFolders()の正解値
    Private Enum FolderNames As Integer
        ''' <summary>
        ''' GetFolderPath uses the names of the RAMDisk and USBDisk members as subfolder names, so
        ''' renaming them changes the returned paths.
        ''' </summary>
        Root = 0
        RAMDisk
        USBDisk
    End Enum

    ''' <summary>
    ''' OutputDataSeted resets a preview scroll bar to the top, OutputDataSelected copies the text
    ''' box's current position into it, and PreviewResized only refreshes the range and page size.
    ''' </summary>
    Private Enum SyncPreviewScrollBarTriggers As Integer
        OutputDataSeted = 0
        PreviewResized
        OutputDataSelected
    End Enum

    Private Enum ScrollParams As UInteger
        SB_LINEUP
        SB_LINEDOWN
        SB_PAGEUP
        SB_PAGEDOWN
    End Enum

#End Region

    ''' <summary>
    ''' The hex dump puts this many bytes on each line and adds an extra space after each half line.
    ''' </summary>
    Private Const COUNT_COLUMN_ALL As Integer = 16
    Private Const COUNT_COLUMN_HALF As Integer = 8
    ''' <summary>
    ''' Lower bound enforced by NormalForm_Resize.
    ''' </summary>
    Private ReadOnly MinimumSizeForm As Size
    ''' <summary>
    ''' Horizontal space left for the other controls in the logging group; the file dialog control
    ''' gets the rest of the group's width.
    ''' </summary>
    Private Const FILENAME_SPACE As Integer = 182
    Private Const FORM_WINDOWSTATE_MINIMIZED As Integer = 1

    ''' <summary>
    ''' Created in code by InitControl rather than by the designer; WithEvents lets the Handles
    ''' clauses below attach once the field is assigned.
    ''' </summary>
    Private WithEvents lstOutputDataList As OutputDataListView

    ''' <summary>
    ''' The last scroll bar value already applied to each text box; the ValueChanged handlers scroll
    ''' by the difference from this value.
    ''' </summary>
    Private m_intPreviousPreviewStringScrollPos As Integer
    Private m_intPreviousPreviewBinaryScrollPos As Integer
    ''' <summary>
    ''' Starts False, so the ValueChanged handlers do nothing until a Sync method has run its
    ''' OutputDataSeted or OutputDataSelected branch.
    ''' </summary>
    Private m_blnDoSyncScrollBar As Boolean
    ''' <summary>
    ''' Created on first use; entry N belongs to list row N, because the selection methods index it
    ''' by row.
    ''' </summary>
    Private m_clsOutputDataOffsetInfoList As List(Of OutputDataOffsetInfo)

    ''' <summary>
    ''' EM_LINESCROLL scrolls by a relative number of lines passed in lParam, which is why the
    ''' callers send differences rather than absolute positions.
    ''' </summary>
    Private Const EM_SCROLL As UInteger = &HB5
    Private Const EM_LINESCROLL As UInteger = &HB6

#Region " Api取得 "
    '============================================================
    '　CE 用API　すでに　SendMessage_CE が書かれている場合 この8行をコメントにしてください
    '============================================================
    Public Declare Auto Function SendMessage_CE Lib "coredll.dll" _
        Alias "SendMessage" (ByVal hWnd As IntPtr, _
        ByVal wMsg As Integer, _
        ByVal wParam As Integer, _
                ByVal lParam As Integer) As Integer
    '============================================================
    ' XP 用　API　すでに　SendMessage_XP が書かれている場合 この8行をコメントにしてください
    '
    '============================================================
    Private Declare Auto Function SendMessage_XP Lib "user32.dll" _
        Alias "SendMessage" (ByVal hWnd As IntPtr, _
        ByVal wMsg As Integer, _
        ByVal wParam As Integer, _
                ByVal lParam As Integer) As Integer
    '============================================================
    '　CE / XP 自動判別　 SendMessage 関数の新設
    '　プラットホームにより コントロールのSendMessageをキックする
    '============================================================
    Public Shared Function SendMessage(hWnd As IntPtr, wMsg As Integer, wParam As Integer, lParam As Integer) As Integer
        ' Both declarations share one signature, so callers use this wrapper and the DLL is chosen
        ' at run time by platform.
        If System.Environment.OSVersion.Platform = PlatformID.WinCE Then
            Return SendMessage_CE(hWnd, wMsg, wParam, lParam)
        Else
            Return SendMessage_XP(hWnd, wMsg, wParam, lParam)
        End If
    End Function
#End Region

    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must come first: it creates the list view and loads the combo box items that
        ' SetControlData selects from.
        InitControl()

        tsbNormal.TabControl = tcNormal

        ' リサイズ可に
        FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable

        ' 幅・高さを格納する変数
        Dim formWidth As Integer
        Dim formHeight As Integer

        ' フォーム幅の取得
        formWidth = Me.Width
        ' フォーム高さの取得
        formHeight = Me.Height

        ' ディスプレイの幅を取得
        Dim displayWidth As Integer
        ' ディスプレイの高さを取得
        Dim displayHeight As Integer

        ' ディスプレイの幅を取得
        displayWidth = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width
        ' ディスプレイの高さを取得
        displayHeight = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height

        ' ディスプレイの幅・高さの小さい方でサイズ設定
        Me.Size = New System.Drawing.Size( _
                    Math.Min(formWidth, displayWidth),
                    Math.Min(formHeight, displayHeight))

        ' Reads the stored unit data into the controls and resets both preview scroll bars.
        SetControlData()
    End Sub

    Private Sub NormalForm_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

        'MyBase.Resize後にメンバー変数Stateが変わる為、保存して判定に使用する。
        If Me.WindowState = FormWindowState.Minimized Then
            ' A minimized window reports a tiny size, so clamping it here would enlarge the
            ' window's restored size.
            Exit Sub
        End If


        ' bound starts at the current size, and only a dimension below the minimum is raised.
        ' Width is checked first, and height only when width already fits. Setting Size raises
        ' Resize again, so the other dimension is handled on that next pass.
        Dim bound As Size = Me.Size

        'フォーム最小プロパティセット
        If MinimumSizeForm.Width > Me.Width Then
            bound.Width = MinimumSizeForm.Width
        ElseIf MinimumSizeForm.Height > Me.Height Then
            bound.Height = MinimumSizeForm.Height
        End If


        '幅、高さが範囲外の場合の処理
        If Not Me.Size.Equals(bound) Then
            ' Assigning only when the size differs keeps this handler from raising Resize
            ' repeatedly.
            Me.Size = bound
        End If

    End Sub

    Private Sub grpLoggingSetting_Resize(sender As Object, e As EventArgs) Handles grpLoggingSetting.Resize

        'GroupPanelのサイズが変わったらFileDialogのサイズをGroupPanelに合わせる
        Dim dlgSize = New System.Drawing.Size(grpLoggingSetting.Width - FILENAME_SPACE, dlgFileName.Height)

        ' Example: a group 600 wide gives a dialog 418 wide while its height stays unchanged;
        ' comparing first avoids a needless relayout.
        If Not dlgFileName.Size.Equals(dlgSize) Then

            dlgFileName.Size = dlgSize

        End If

    End Sub

    Private Sub grpLoggingSetting_EnabledChanged(sender As Object, e As EventArgs) Handles grpLoggingSetting.EnabledChanged

        'UnEnabledならFILENAMEのデータを消去する。

        If grpLoggingSetting.Enabled = False Then

            'ファイル選択用ダイアログを未選択状態にする。
            dlgFileName.FileName = ""

            'FILENAMEがセットされていれば空にする。
            If String.IsNullOrEmpty(Me.UnitDataS("fileName")) = False Then
                ' Clearing the stored name records that no logging file is used while logging is
                ' switched off.
                Me.UnitDataS("fileName") = ""
            End If

            'チェックを未チェックにする。
            chkAddHeader.Checked = False

        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ''正常終了
        Me.DialogResult = DialogResult.OK
        ' DialogResult is set before Close, so the caller's ShowDialog returns OK.
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ''異常終了
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        'ヘルプ
    End Sub

    Private Sub tcNormal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tcNormal.SelectedIndexChanged

        'TabPageが切り替わる時に右下に固定するコントロールを再表示しておく
        Dim tabPageIndex As Integer = tcNormal.SelectedIndex
        ' SelectedIndex is -1 when no page is selected, and adding to a page would fail then.
        If tabPageIndex >= 0 Then
            ' A control has one parent, so adding the buttons to the new page moves them off the
            ' old page; this keeps one shared set of buttons visible on whichever tab is shown.
            tcNormal.TabPages(tabPageIndex).Controls.Add(btnOK)
            tcNormal.TabPages(tabPageIndex).Controls.Add(btnCancel)
            tcNormal.TabPages(tabPageIndex).Controls.Add(btnHelp)

            ' Brought to the front so page contents added earlier cannot cover them.
            btnOK.BringToFront()
            btnCancel.BringToFront()
            btnHelp.BringToFront()
        End If

        Select Case tabPageIndex
            Case TabPages.OutputDataSetting
                ' The preview is rebuilt each time the data tab is opened, so it reflects the rows
                ' edited since the last visit.
                lstOutputDataList.CreatePreviewData()

            Case Else

        End Select
    End Sub

    Private Sub cmbOutputTarget_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutputTarget.SelectedIndexChanged

        ' SelectedItem is Nothing when nothing is selected, for example while the data source is
        ' being replaced, and the stored value then stays unchanged.
        Dim item As ComboBoxData = DirectCast(cmbOutputTarget.SelectedItem, ComboBoxData)
        If item IsNot Nothing Then
            Me.UnitDataS("ioIdent") = CStr(item.Value)
        End If
    End Sub

    Private Sub chkLoggingSetting_CheckStateChanged(sender As Object, e As EventArgs) Handles chkLoggingSetting.CheckStateChanged
        ' Disabling the group raises grpLoggingSetting_EnabledChanged, which clears the file name
        ' and the header check box.
        grpLoggingSetting.Enabled = chkLoggingSetting.Checked
    End Sub

    'スクロールバーで移動した時にプレビューエリアを同期
    Private Sub vsbPreviewString_ValueChanged(sender As Object, e As EventArgs) Handles vsbPreviewString.ValueChanged

        ' The Sync methods clear the flag while they set Value themselves, because the text box is
        ' already at that position and scrolling it again would move it twice.
        If Me.m_blnDoSyncScrollBar = False Then
            Exit Sub
        End If

        Dim scrollData As SCROLLINFO = GetPreviewStringScrollBarInfo()
        scrollData.nPos = vsbPreviewString.Value

        ' Example: previous value 3 and new value 7 scroll the text box down 4 lines; going back
        ' to 5 scrolls it up 2.
        Dim moveLineCount As Integer = vsbPreviewString.Value - Me.m_intPreviousPreviewStringScrollPos

        SendMessage(txtPreviewString.Handle, EM_LINESCROLL, 0, moveLineCount)
        Me.m_intPreviousPreviewStringScrollPos = vsbPreviewString.Value

    End Sub

    Private Sub vsbPreviewBinary_ValueChanged(sender As Object, e As EventArgs) Handles vsbPreviewBinary.ValueChanged

        If Me.m_blnDoSyncScrollBar = False Then
            Exit Sub
        End If

        Dim scrollData As SCROLLINFO = GetPreviewBinaryScrollBarInfo()
        scrollData.nPos = vsbPreviewBinary.Value

        Dim moveLineCount As Integer = vsbPreviewBinary.Value - Me.m_intPreviousPreviewBinaryScrollPos

        ' The data box and the address box scroll by the same amount, so each address stays next
        ' to its hex line.
        SendMessage(txtPreviewData.Handle, EM_LINESCROLL, 0, moveLineCount)
        SendMessage(txtPreviewAddress.Handle, EM_LINESCROLL, 0, moveLineCount)
        Me.m_intPreviousPreviewBinaryScrollPos = vsbPreviewBinary.Value

    End Sub

    Private Sub pnlPreview_Resize(sender As Object, e As EventArgs) Handles pnlPreview.Resize

        ' A resize changes how many lines fit, so both ranges are recomputed; PreviewResized
        ' leaves the current value alone.
        SyncPreviewStringScrollBar(SyncPreviewScrollBarTriggers.PreviewResized)
        SyncPreviewBinaryScrollBar(SyncPreviewScrollBarTriggers.PreviewResized)

    End Sub

    Private Sub lstOutputDataList_OutputDataAdd(sender As OutputDataListView, e As OutputDataListView.OutputDataChangeEventArgs) Handles lstOutputDataList.OutputDataAdd

        ' The new row starts as a blank record at the requested row index and is added to the list
        ' only if the dialog returns OK.
        Dim newOutputString As OutputStringData = OutputStringData.CreateBlankOutputData(e.TargetRowIndex)

        Using dialog As OutputDataEditForm = New OutputDataEditForm()

            dialog.ParentProcItemForm = Me

            dialog.OutputData = newOutputString
            dialog.DataTypeMessageMap = sender.DataTypeMessageMap

            If dialog.ShowDialog = DialogResult.OK Then
                ' The blank placeholder is removed before inserting, then a new blank row is
                ' added, so the placeholder ends up after the new row.
                sender.DeleteBlankData()
                sender.AddOutputData(e.TargetRowIndex, dialog.OutputData)
                sender.AddBlankData(Nothing)
            End If

        End Using

    End Sub

    Private Sub lstOutputDataList_OutputDataEdit(sender As OutputDataListView, e As OutputDataListView.OutputDataChangeEventArgs) Handles lstOutputDataList.OutputDataEdit

        Using dialog As OutputDataEditForm = New OutputDataEditForm()

            dialog.ParentProcItemForm = Me

            ' The cast throws if the row holds a kind of OutputData other than OutputStringData.
            dialog.OutputData = DirectCast(e.TargetOutputData, OutputStringData)
            dialog.DataTypeMessageMap = sender.DataTypeMessageMap

            If dialog.ShowDialog = DialogResult.OK Then
                ' On Cancel, the row keeps its previous data.
                sender.UpdateOutputData(e.TargetRowIndex, dialog.OutputData)
            End If

        End Using

    End Sub


    Private Sub lstOutputDataList_PreviewDataUpdate(sender As OutputDataListView, e As OutputDataListView.PreviewDataUpdateEventArgs) Handles lstOutputDataList.PreviewDataUpdate

        ' The offset table is rebuilt before the previews are filled, so later selections use
        ' offsets that match the text now shown.
        CreateOutputDataOffsetInfo(e.OutputStringOffset, e.OutputDataOffset)
        ShowPreviewString(e.OutputString)
        ShowPreviewBinary(e.OutputData)

    End Sub

    Private Sub lstOutputDataList_SelectedIndexChanged(sender As OutputDataListView, e As OutputDataListView.SelectedIndexChangedEventArgs) Handles lstOutputDataList.SelectedIndexChanged

        ' The same row index selects the entry in the offset table for both previews.
        SelectPreviewString(e.TargetRowIndex, e.TargetOutputData)
        SelectPreviewBinary(e.TargetRowIndex, e.TargetOutputData)

    End Sub

    '<summary>
    'フォーム起動時にコントロールを設定する
    '</summary>

    Private Sub InitControl()

        ' Clears any designer selection so that SetControlData selects the stored value.
        cmbOutputTarget.SelectedIndex = -1

        ' With no stored file name, logging is switched off. If the box is already unchecked,
        ' setting it to False would raise no event, so the group is disabled directly.
        If String.IsNullOrEmpty(Me.UnitDataS("fileName")) Then
            If chkLoggingSetting.Checked Then
                chkLoggingSetting.Checked = False
            Else
                grpLoggingSetting.Enabled = False
            End If
        Else
            ' Checking the box raises chkLoggingSetting_CheckStateChanged, which enables the
            ' group.
            chkLoggingSetting.Checked = True
        End If

        'データファイルの保存先をセットする
        dlgFileName.RootFolder = GetFolderPath(FolderNames.Root)

        'OutputDataListの作成
        lstOutputDataList = New OutputDataListView()

        ' Added to the panel before the anchor and bounds are set, so the anchor is measured
        ' against the panel.
        pnlOutputDataList.Controls.Add(lstOutputDataList)

        lstOutputDataList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lstOutputDataList.Location = New System.Drawing.Point(10, 13)
        lstOutputDataList.Name = "lstOutputDataList"
        lstOutputDataList.Size = New System.Drawing.Size(990, 438)
        lstOutputDataList.TabIndex = 0
        ' Selects the string-output mode of the shared list view.
        lstOutputDataList.OutputDataType = OutputDataListView.OutputTypes.OutputString

        'Addボタンを表示させておく
        lstOutputDataList.InitControl(Me)

        txtPreviewString.Text = ""

        ' Fills the button texts and the combo box items, which SetControlData needs in order to
        ' find the stored ioIdent.
        SetMessage()

    End Sub

    '<summary>
    'データの設定
    '</summary>
    Private Sub SetControlData()

        'OutputDataList設定(UnitData)

        Dim terminatorValueList As String = ""
        ' The combo box value saved for the unit.
        terminatorValueList = Me.UnitDataS("ioIdent")

        ' Selects the item whose value matches the stored one. The handler is then called directly
        ' so that ioIdent is rewritten from the selected item even when the selected index did not
        ' change and no event fired.
        ComboBoxData.FindValueIndex(cmbOutputTarget, terminatorValueList, True)
        Me.cmbOutputTarget_SelectedIndexChanged(Me.cmbOutputTarget, System.EventArgs.Empty)

        Dim deleteOutputNos() As Integer = Nothing

        Dim OutputDataList As List(Of OutputData)
        ' deleteOutputNos is filled by reference with the slot numbers found after the first gap,
        ' or left Nothing.
        OutputDataList = GetOutputDataList(deleteOutputNos)

        lstOutputDataList.DispOutputDataList(OutputDataList)

        ' A blank row goes after the loaded rows as the place to add new data.
        lstOutputDataList.AddBlankData(OutputStringData.CreateBlankOutputData(-1))

        ' Removes the stored slots that lie beyond the first empty slot, because only the rows
        ' before the gap are kept.
        lstOutputDataList.DeleteOutputData(deleteOutputNos)

        ' Both previews start scrolled to the top.
        SyncPreviewStringScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)
        SyncPreviewBinaryScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)

    End Sub

    ''' <summary>
    ''' Scans slots 0 to 1023 and keeps rows only up to the first empty output. Example:
    ''' output0="A", output1="B", output2 empty, output3="C" returns rows A and B, and
    ''' deleteOutputNos becomes {3}.
    ''' </summary>
    Private Function GetOutputDataList(ByRef deleteOutputNos() As Integer) As List(Of OutputData)

        Dim outputDataList As New List(Of OutputData)
        Dim deleteOutputNoList As New List(Of Integer)
        ' Reset so the caller gets Nothing when no slot follows a gap.
        deleteOutputNos = Nothing

        Dim isBlank As Boolean = False
        For index As Integer = 0 To 1023

            Dim outputVal = Me.UnitDataS("output" & index)
            Dim titleVal = Me.UnitDataS("title" & index)
            ' The first empty slot only switches the mode; the slot itself is neither returned nor
            ' marked for deletion.
            If isBlank = False AndAlso String.IsNullOrEmpty(CStr(outputVal)) Then
                '初の空行に達したが保留
                isBlank = True
                Continue For
            ElseIf isBlank Then
                'それ以降に値を持つデータがある場合は削除リストに追加
                If String.IsNullOrEmpty(CStr(outputVal)) = False Then
                    deleteOutputNoList.Add(index)
                End If
                Continue For
            End If
            ' The slot index becomes the row number, together with its output and title.
            outputDataList.Add(New OutputStringData(index, CStr(outputVal), CStr(titleVal)))
        Next

        If deleteOutputNoList.Count > 0 Then
            deleteOutputNos = deleteOutputNoList.ToArray
        End If

        Return outputDataList
    End Function


    '============================================================
    '   設定メッセージのセット
    '============================================================
    Private Sub SetMessage()

        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        btnHelp.Text = GetText("Help")

        tabSettingOutput.Text = GetText("SettingOutput")

        'Comboboxデータソースの設定
        Dim savedIoIdent As String = Me.UnitDataS("ioIdent")
        cmbOutputTarget.DropDownStyle = ComboBoxStyle.DropDownList
        cmbOutputTarget.DataSource = Nothing

        Dim stringValue As String = GetText("OutputTargetIOModules")
        ' The text holds entries separated by ';', and each entry is split on ':' into the two
        ' parts passed to ComboBoxData; an entry without ':' makes v(1) throw.
        Dim values() As String = stringValue.Split(";"c)

        With cmbOutputTarget

            Dim dataList As New List(Of ComboBoxData)
            For Each value As String In values
                Dim v() As String = value.Split(":"c)
                dataList.Add(New ComboBoxData(v(0), v(1)))
            Next

            .DataSource = dataList
            .ValueMember = "Value"
            .DisplayMember = "Name"

        End With

        ' Restores the value that the data source change overwrote.
        Me.UnitDataS("ioIdent") = savedIoIdent

        'ファイル選択コントロールのフィルターをセットする(一覧にAll Fileが表示されない場合があるため)

        dlgFileName.Filter = GetText("FileNameFilter")

        ' Sets the caption of the output data tab.
        tabSettingOutputData.Text = GetText("SettingOutputData")

    End Sub

    '============================================================
    '   PreviewStringスクロールバーの表示範囲を変更する
    '============================================================
    Private Sub SyncPreviewStringScrollBar(trigger As SyncPreviewScrollBarTriggers, Optional moveLineCount As Integer = 0)

        ' Reads the text box's range, page size and position, and mirrors them into
        ' vsbPreviewString.
        Dim scrollData As SCROLLINFO = GetPreviewStringScrollBarInfo()

        ' When the page covers the whole range, every line is visible. Example: nMax 9 and nPage
        ' 10 show all 10 lines, so the bar is disabled.
        If scrollData.nPage - 1 = scrollData.nMax Then
            '表示範囲は既に最大値に達しており全体を表示しているためスクロールバーは不要
            vsbPreviewString.Enabled = False
            ' Collapsing the range and zeroing the value and the stored position means a later
            ' enable starts scrolling from the top.
            vsbPreviewString.Maximum = vsbPreviewString.Minimum
            vsbPreviewString.LargeChange = scrollData.nPage
            vsbPreviewString.Value = 0
            m_intPreviousPreviewStringScrollPos = 0
            Exit Sub
        End If

        If vsbPreviewString.Enabled = False Then
            vsbPreviewString.Enabled = True
        End If
        ' With LargeChange equal to the page size, the highest value the user can reach is Maximum
        ' - LargeChange + 1, which matches the text box's last top line.
        vsbPreviewString.Maximum = scrollData.nMax
        vsbPreviewString.LargeChange = scrollData.nPage
        Select Case trigger
            Case SyncPreviewScrollBarTriggers.OutputDataSeted
                ' The flag is off while Value is set, so vsbPreviewString_ValueChanged does not
                ' send a scroll of its own.
                m_blnDoSyncScrollBar = False
                vsbPreviewString.Value = 0
                m_intPreviousPreviewStringScrollPos = vsbPreviewString.Value
                m_blnDoSyncScrollBar = True

            Case SyncPreviewScrollBarTriggers.OutputDataSelected
                m_blnDoSyncScrollBar = False
                ' After ScrollToCaret, the bar takes the text box's new position.
                vsbPreviewString.Value = scrollData.nPos
                m_intPreviousPreviewStringScrollPos = vsbPreviewString.Value
                m_blnDoSyncScrollBar = True

            Case Else
                'Do nothing

        End Select

    End Sub

    '============================================================
    '   PreviewBinaryスクロールバーの表示範囲を変更する
    '============================================================
    Private Sub SyncPreviewBinaryScrollBar(trigger As SyncPreviewScrollBarTriggers, Optional moveLineCount As Integer = 0)

        ' The range comes from the data box; the address box shows the same number of lines and
        ' scrolls along with it.
        Dim scrollData As SCROLLINFO = GetPreviewBinaryScrollBarInfo()

        If scrollData.nPage - 1 = scrollData.nMax Then
            '表示範囲は既に最大値に達しており全体を表示しているためスクロールバーは不要
            vsbPreviewBinary.Enabled = False
            vsbPreviewBinary.Maximum = vsbPreviewBinary.Minimum
            vsbPreviewBinary.LargeChange = scrollData.nPage
            vsbPreviewBinary.Value = 0
            m_intPreviousPreviewBinaryScrollPos = 0
            Exit Sub
        End If

        If vsbPreviewBinary.Enabled = False Then
            vsbPreviewBinary.Enabled = True
        End If
        vsbPreviewBinary.Maximum = scrollData.nMax
        vsbPreviewBinary.LargeChange = scrollData.nPage
        Select Case trigger
            Case SyncPreviewScrollBarTriggers.OutputDataSeted
                m_blnDoSyncScrollBar = False
                vsbPreviewBinary.Value = 0
                m_intPreviousPreviewBinaryScrollPos = vsbPreviewBinary.Value
                m_blnDoSyncScrollBar = True

            Case SyncPreviewScrollBarTriggers.OutputDataSelected
                m_blnDoSyncScrollBar = False
                vsbPreviewBinary.Value = scrollData.nPos
                m_intPreviousPreviewBinaryScrollPos = vsbPreviewBinary.Value

                ' ScrollToCaret moved only the data box, so the address box is scrolled by the
                ' same line difference to stay aligned.
                If moveLineCount <> 0 Then
                    SendMessage(txtPreviewAddress.Handle, EM_LINESCROLL, 0, moveLineCount)
                End If
                m_blnDoSyncScrollBar = True

            Case Else
                'Do Nothing
        End Select

    End Sub

    Private Function GetPreviewStringScrollBarInfo() As SCROLLINFO

        Dim scrollData As SCROLLINFO
        ' The structure size is the sum of the storage sizes of its seven fields, as returned by
        ' Len.
        scrollData.cbSize = Len(scrollData.cbSize) + Len(scrollData.fMask) + Len(scrollData.nMin) + Len(scrollData.nMax) + Len(scrollData.nPage) _
            + Len(scrollData.nPos) + Len(scrollData.nTrackPos)
        ' The mask selects which members the call fills in.
        scrollData.fMask = &H1 Or &H2 Or &H4 Or &H10

        txtPreviewString.GetScrollInfo(txtPreviewString.Handle, &H1, scrollData)

        Return scrollData

    End Function

    Private Function GetPreviewBinaryScrollBarInfo() As SCROLLINFO

        Dim scrollData As SCROLLINFO
        scrollData.cbSize = Len(scrollData.cbSize) + Len(scrollData.fMask) + Len(scrollData.nMin) + Len(scrollData.nMax) + Len(scrollData.nPage) _
            + Len(scrollData.nPos) + Len(scrollData.nTrackPos)
        scrollData.fMask = &H1 Or &H2 Or &H4 Or &H10

        txtPreviewData.GetScrollInfo(txtPreviewData.Handle, &H1, scrollData)

        Return scrollData

    End Function


    ''' <summary>
    ''' Both inputs are comma-separated lists of alternating offset and length. Example: "0,5,5,3"
    ''' and "0,2,2,1" give two entries, (0,5,0,2) and (5,3,2,1). If either input is empty, the list
    ''' stays empty, so the selection methods clear the highlight.
    ''' </summary>
    Private Sub CreateOutputDataOffsetInfo(ByVal stringOffsetData As String, ByVal binaryOffsetData As String)

        If m_clsOutputDataOffsetInfoList Is Nothing Then
            m_clsOutputDataOffsetInfoList = New List(Of OutputDataOffsetInfo)
        End If

        m_clsOutputDataOffsetInfoList.Clear()

        If String.IsNullOrEmpty(stringOffsetData) = False AndAlso _
            String.IsNullOrEmpty(binaryOffsetData) = False Then

            Dim stringList() As String = stringOffsetData.Split(","c)
            Dim binaryList() As String = binaryOffsetData.Split(","c)
            ' The loop runs to the end of the longer list, and positions missing from the shorter
            ' list read as "0".
            Dim min As Integer = Math.Max(stringList.Length, binaryList.Length)

            Dim stringOffset, stringLength As String
            Dim binaryOffset, binaryLength As String
            stringOffset = ""
            stringLength = ""
            binaryOffset = ""
            binaryLength = ""

            For i As Integer = 0 To min - 1

                If i Mod 2 = 0 Then
                    stringOffset = If(stringList.Length > i, stringList(i), "0")
                    binaryOffset = If(binaryList.Length > i, binaryList(i), "0")
                Else
                    stringLength = If(stringList.Length > i, stringList(i), "0")
                    binaryLength = If(binaryList.Length > i, binaryList(i), "0")

                    ' An empty piece, as in "0,,5", drops that pair; a non-numeric piece makes
                    ' Integer.Parse throw.
                    If String.IsNullOrEmpty(stringOffset) = False _
                    AndAlso String.IsNullOrEmpty(binaryOffset) = False _
                    AndAlso String.IsNullOrEmpty(stringLength) = False _
                    AndAlso String.IsNullOrEmpty(binaryLength) = False Then

                        m_clsOutputDataOffsetInfoList.Add(New OutputDataOffsetInfo( _
                            Integer.Parse(stringOffset),
                            Integer.Parse(stringLength),
                            Integer.Parse(binaryOffset),
                            Integer.Parse(binaryLength)))
                    End If

                End If

            Next

        End If

    End Sub

    Private Sub ShowPreviewString(ByVal previewData As String)

        ' Empty input clears the box. Both paths reset the scroll bar to the top for the new text.
        If String.IsNullOrEmpty(previewData) Then
            txtPreviewString.Text = ""
            SyncPreviewStringScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)
            Exit Sub
        End If

        txtPreviewString.Text = previewData
        SyncPreviewStringScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)

    End Sub

    ''' <summary>
    ''' The input is space-separated hex byte tokens, laid out 16 per line with an extra gap after
    ''' the eighth. Each line gets an 8-digit hex address. Example: 20 tokens give "00000000" with
    ''' 16 tokens, then "00000010" with 4 tokens.
    ''' </summary>
    Private Sub ShowPreviewBinary(ByVal previewData As String)

        If String.IsNullOrEmpty(previewData) Then
            txtPreviewAddress.Text = ""
            txtPreviewData.Text = ""
            lblTotalByte.Text = String.Format("{0} Byte", 0)
            SyncPreviewBinaryScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)
            Exit Sub
        End If

        Dim dataarea As String
        Dim OneCharacter() As String = previewData.Split(" "c)
        Dim OnColumnStr As String
        Dim i As Integer
        dataarea = ""
        txtPreviewAddress.Text = ""
        txtPreviewData.Text = ""

        For i = 0 To OneCharacter.Length - 1
            OnColumnStr = OneCharacter(i)
            ' At each line start, the line collected so far is flushed to the data box, and the
            ' current token starts a new line.
            If (i Mod COUNT_COLUMN_ALL = 0) Then
                '１６文字ごとに表示を更新する
                txtPreviewData.Text = txtPreviewData.Text + dataarea.Trim
                ' An empty token at a line start, such as one produced by a trailing space, adds
                ' no address and no line break.
                If (String.IsNullOrEmpty(OnColumnStr) = False) Then

                    If (i = 0) Then
                        txtPreviewAddress.Text = String.Format("{0,8:x8}", 0)
                    Else
                        txtPreviewAddress.Text = txtPreviewAddress.Text + String.Format("{0}{1,8:x8}", vbCrLf, i)
                        ' The line break comes before the new line's tokens, which are added later
                        ' from dataarea.
                        txtPreviewData.Text = txtPreviewData.Text & vbCrLf
                    End If

                End If
                dataarea = OnColumnStr

            Else

                ' Token 8 of each line (i = 8, 24, ...) is preceded by two spaces, which marks the
                ' middle of the line.
                If (i Mod COUNT_COLUMN_HALF = 0) Then
                    dataarea = dataarea + "  " & OnColumnStr
                Else
                    '８文字ブロックの最初じゃない
                    dataarea = dataarea + " " & OnColumnStr
                End If
            End If
        Next

        ' The last line is not flushed inside the loop, so it is written here if it holds any
        ' token.
        If String.IsNullOrEmpty(dataarea.Trim) Then
        Else
            'データがあれば、残りのデータを表示する
            txtPreviewData.Text = txtPreviewData.Text + dataarea.Trim
        End If

        Dim ColumnCount As Integer = OneCharacter.Length
        ' Example: "41 42 " splits into "41", "42" and "", so the label shows 2 Byte.
        If ColumnCount > 0 AndAlso String.IsNullOrEmpty(OneCharacter(OneCharacter.Length - 1)) Then
            '末尾が空行の時はカウントしない
            ColumnCount -= 1
        End If

        lblTotalByte.Text = String.Format("{0} Byte", ColumnCount)

        SyncPreviewBinaryScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)

    End Sub

    Private Sub SelectPreviewString(ByVal rowIndex As Integer, ByVal outputData As OutputData)

        ' Blank and comment rows have no range, and with no offset table there is nothing to map,
        ' so the selection is cleared.
        If outputData Is Nothing OrElse (outputData.DataType = OutputData.DataTypes.Blank OrElse outputData.DataType = OutputData.DataTypes.Comment) OrElse _
            m_clsOutputDataOffsetInfoList Is Nothing OrElse _
            m_clsOutputDataOffsetInfoList.Count = 0 Then

            txtPreviewString.SelectionLength = 0
            Exit Sub

        End If

        ' The row index is used directly as the index into the offset table, so the table must
        ' follow the list's row order.
        Dim OutputStringData As OutputDataOffsetInfo = m_clsOutputDataOffsetInfoList(rowIndex)
        Dim Start As Integer = OutputStringData.StringOffset
        Dim Length As Integer = OutputStringData.StringLength

        Dim beforeScroll As Integer
        Dim afterScroll As Integer
        txtPreviewString.Select(Start, Length)
        ' Comparing the first visible line before and after ScrollToCaret shows whether the text
        ' box moved, and the scroll bar is resynchronised only when it did.
        beforeScroll = txtPreviewString.GetFirstVisibleLine
        afterScroll = beforeScroll
        txtPreviewString.ScrollToCaret()
        afterScroll = txtPreviewString.GetFirstVisibleLine
        If beforeScroll <> afterScroll Then
            SyncPreviewStringScrollBar(SyncPreviewScrollBarTriggers.OutputDataSelected, afterScroll - beforeScroll)
        End If

    End Sub

    ''' <summary>
    ''' Converts a byte range into a character range of the hex dump. Each byte is 2 characters,
    ''' with 1 space between bytes, 1 extra space at a mid-line boundary, and a 2-character line
    ''' break in place of the space at each line end.
    ''' </summary>
    Private Sub SelectPreviewBinary(ByVal rowIndex As Integer, ByVal outputData As OutputData)

        If outputData Is Nothing OrElse (outputData.DataType = OutputData.DataTypes.Blank OrElse outputData.DataType = OutputData.DataTypes.Comment) OrElse _
            m_clsOutputDataOffsetInfoList Is Nothing OrElse _
            m_clsOutputDataOffsetInfoList.Count = 0 Then

            txtPreviewData.SelectionLength = 0
            Exit Sub

        End If

        Dim OutputStringData As OutputDataOffsetInfo = m_clsOutputDataOffsetInfoList(rowIndex)
        Dim address As Integer = OutputStringData.BinaryOffset
        Dim byteCount As Integer = OutputStringData.BinaryLength

        ' Floor of the division gives the dump lines holding the first and last byte.
        Dim startRow As Integer = Math.Floor(address / COUNT_COLUMN_ALL)
        Dim endRow As Integer = Math.Floor((address + byteCount - 1) / COUNT_COLUMN_ALL)

        '開始位置より前のスペースと改行が占める長さ
        Dim columnCountBeforeData As Integer = 0
        If address > 0 Then
            ' Example: address 20 gives startRow 1. That means 19 single spaces (one per earlier
            ' byte, minus the one replaced by the line break), plus 1 mid-line gap, plus 2 for one
            ' line break, for 22 in total. The selection starts at 20*2+22 = 62.
            columnCountBeforeData = address - startRow
            columnCountBeforeData += Math.Floor(address / COUNT_COLUMN_HALF) - startRow
            If startRow > 0 Then
                columnCountBeforeData += startRow * Len(vbCrLf)
            End If
        End If

        Dim columnCountData As Integer = 0
        Dim halfStartRow As Integer = Math.Floor(address / COUNT_COLUMN_HALF)
        Dim halfEndRow As Integer = Math.Floor((address + byteCount - 1) / COUNT_COLUMN_HALF)

        ' Line breaks and mid-line gaps that fall inside the selected range.
        Dim lineCountData As Integer = endRow - startRow   'バイナリ表示欄の改行の数
        Dim halfLineCountData As Integer = halfEndRow - halfStartRow   '8バイト区切りの数

        If byteCount > 0 Then
            'データ間のスペースが占める長さ(1バイト)
            columnCountData = byteCount - 1

            '8バイトごとに入るスペースが占める長さ(1バイト)
            columnCountData += halfLineCountData

            ' At a line end, the gap between bytes and the mid-line boundary were both counted,
            ' but the line break's two characters replace both. Example: address 14 with count 4
            ' gives 3+1+2-2 = 4, so the length is 12, as in "xx xx", a break, and "xx xx".
            If lineCountData > 0 Then
                '改行が占める長さ(2バイト)
                columnCountData += lineCountData * Len(vbCrLf)

                '改行位置にはスペースが入らないため減じる
                columnCountData -= lineCountData * 2
            End If

        End If

        Dim beforeScroll As Integer
        Dim afterScroll As Integer
        ' The start is 2 characters per earlier byte plus the separators before it; the length is
        ' 2 per selected byte plus the separators inside the range.
        txtPreviewData.Select(address * 2 + columnCountBeforeData, byteCount * 2 + columnCountData)
        beforeScroll = txtPreviewData.GetFirstVisibleLine
        afterScroll = beforeScroll
        txtPreviewData.ScrollToCaret()
        afterScroll = txtPreviewData.GetFirstVisibleLine
        If beforeScroll <> afterScroll Then
            SyncPreviewBinaryScrollBar(SyncPreviewScrollBarTriggers.OutputDataSelected, afterScroll - beforeScroll)
        End If

    End Sub

    '<summary>
    'ファイル保存先のフォルダを得るメソッド
    '</summary>
    '<param name="folderName">
    'フォルダ番号(RAMDisk,USBなど)
    '</param>
    '<returns>
    '対応するフォルダパス(先頭も末尾も\)
    '</returns>
    Private Function GetFolderPath(ByVal folderName As FolderNames) As String
        ' Root returns the base path as is; the other values append the enum member's name and a
        ' backslash to it.
        Dim rootpath As String = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FzPath)
        Select Case folderName
            Case FolderNames.Root
                Return rootpath
            Case FolderNames.RAMDisk
                Return String.Format("{0}{1}\", rootpath, [Enum].GetName(GetType(FolderNames), FolderNames.RAMDisk))
            Case FolderNames.USBDisk
                Return String.Format("{0}{1}\", rootpath, [Enum].GetName(GetType(FolderNames), FolderNames.USBDisk))

            Case Else
                ' A value outside the enum gives an empty path.
                Return String.Empty
        End Select
    End Function

End Class
