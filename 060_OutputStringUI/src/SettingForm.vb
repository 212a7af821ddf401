' Settings form for one output-string unit. It reads numbered output slots from unit data into a
' list view built at runtime, and lets the user add or edit entries through modal dialogs. It also
' shows a text preview and a hex-dump preview of the generated output. The list view raises
' PreviewDataUpdate with both preview strings and comma-separated offset pairs; these are parsed
' into per-row ranges, so selecting a row highlights its part of both previews. Each preview text
' box has its own vertical scroll bar, kept in step through Win32 scroll info and EM_LINESCROLL,
' with a shared flag that mutes the bars' handlers while code moves them. LoadSetting must run
' first, because it stores the unit number and creates the list view that the rest of the form
' uses.
Imports ProcItemDialog


Partial Public Class SettingForm
    Inherits ProcItemSettingForm

#Region "Definitions"
    ''' <summary>
    ''' Unit number given to LoadSetting. It is used as the key for every GetUnitData call and is
    ''' passed on to the list view and to the output settings dialog.
    ''' </summary>
    Private unitNo As Integer
    ''' <summary>
    ''' Number of bytes shown on one row of the hex preview. It is also the step between the
    ''' addresses written in txtPreviewAddress.
    ''' </summary>
    Private Const COUNT_COLUMN_ALL As Integer = 16
    ''' <summary>
    ''' Byte position inside a row where the hex preview uses two spaces instead of one.
    ''' SelectPreviewBinary relies on this same layout to turn byte offsets into character
    ''' positions.
    ''' </summary>
    Private Const COUNT_COLUMN_HALF As Integer = 8


    Private ReadOnly MinimumSizeForm As System.Drawing.Size
    Private Const FORM_WINDOWSTATE_MINIMIZED As Integer = 1

#End Region

#Region "Enumerations"

    Private Enum ScrollParams As UInteger
        SB_LINEUP = 0
        SB_LINEDOWN = 1
        SB_PAGEUP = 2
        SB_PAGEDOWN = 3
    End Enum

#End Region

#Region "Property Procedures"

    ''' <summary>
    ''' Declared WithEvents and assigned in InitControl. That assignment attaches the Handles
    ''' lstOutputDataList.* procedures below, so no list event reaches this form before InitControl
    ''' has run.
    ''' </summary>
    Private WithEvents lstOutputDataList As OutputDataSupport2.OutputDataListView

#End Region

#Region "Variables"

    ''' <summary>
    ''' Last value of vsbPreviewString that was applied to the text box. ValueChanged subtracts it
    ''' from the new value to get how many lines to scroll.
    ''' </summary>
    Private m_intPreviousPreviewStringScrollPos As Integer
    ''' <summary>
    ''' Same as the string position, but for vsbPreviewBinary. That one bar drives both the data box
    ''' and the address box.
    ''' </summary>
    Private m_intPreviousPreviewBinaryScrollPos As Integer
    ''' <summary>
    ''' When False, the ValueChanged handlers return at once. The Sync* methods clear it while they
    ''' set Value themselves, so the text box is not scrolled a second time. It starts False, so the
    ''' bars do nothing until a Sync call with OutputDataSeted or OutputDataSelected turns it on.
    ''' </summary>
    Private m_blnDoSyncScrollBar As Boolean
    ''' <summary>
    ''' One entry per parsed offset pair, looked up by list row index in SelectPreviewString and
    ''' SelectPreviewBinary. It is rebuilt on every preview update.
    ''' </summary>
    Private m_clsOutputDataOffsetInfoList As List(Of OutputDataOffsetInfo)

#End Region


#Region "Property Access Function"

    ''' <summary>
    ''' SendMessage in coredll.dll for pocket pc 2003 platform
    ''' </summary>
    ''' <param name="hWnd"></param>
    ''' <param name="wMsg"></param>
    ''' <param name="wParam"></param>
    ''' <param name="lParam"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Const EM_SCROLL As UInt32 = 181
    ''' <summary>
    ''' Win32 message that scrolls a multiline edit control. wParam is the number of columns and
    ''' lParam the number of lines, and a negative count scrolls up.
    ''' </summary>
    Const EM_LINESCROLL As UInt32 = 182
    ''' <summary>
    ''' The two DllImport declarations point at the same SendMessage export in different system
    ''' libraries. A P/Invoke target is only loaded when it is first called, so the one that is
    ''' never picked does not need to exist on the running platform.
    ''' </summary>
    <Runtime.InteropServices.DllImport("coredll.dll", EntryPoint:="SendMessage", SetLastError:=True, CharSet:=Runtime.InteropServices.CharSet.Auto)> _
    Public Shared Function SendMessage_CE(ByVal hWnd As IntPtr, _
            ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    End Function
    ''' <summary>
    ''' SendMessage in user32.dll for windows xp sp3 platform
    ''' </summary>
    ''' <param name="hWnd"></param>
    ''' <param name="wMsg"></param>
    ''' <param name="wParam"></param>
    ''' <param name="lParam"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SendMessage", SetLastError:=True, CharSet:=Runtime.InteropServices.CharSet.Auto)> _
    Private Overloads Shared Function SendMessage_XP(ByVal hWnd As IntPtr, _
                        ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    End Function
    ''' <summary>
    ''' SendMessage win32 api
    ''' </summary>
    ''' <param name="hWnd"></param>
    ''' <param name="wMsg"></param>
    ''' <param name="wParam"></param>
    ''' <param name="lParam"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Shared Function SendMessage(ByVal hWnd As IntPtr, _
                        ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        ' Routes to coredll.dll on Windows CE and to user32.dll everywhere else. Both take the
        ' same arguments, so callers need not know the platform.
        If Environment.OSVersion.Platform = PlatformID.WinCE Then
            Return SendMessage_CE(hWnd, wMsg, wParam, lParam)
        Else
            Return SendMessage_XP(hWnd, wMsg, wParam, lParam)
        End If
    End Function

#End Region

#Region "Public Procedures"

    ''' <summary>
    ''' The order of steps matters here. SetLanguage comes before InitControl because InitControl
    ''' calls SetMessage, which reads localized text. SetControlData comes last because it fills the
    ''' list view that InitControl creates.
    ''' </summary>
    Public Overrides Sub LoadSetting(ByVal unitNo As Integer)
        Me.unitNo = unitNo

        'フォームに初期値をセット
        MessageManager.SetLanguage("OutputString")
        InitControl()

        Dim form_width As Integer
        Dim form_height As Integer
        Dim workingarea_width As Integer
        Dim workingarea_height As Integer
        Dim form_size As System.Drawing.Size

        form_width = Me.Width
        form_height = Me.Height
        workingarea_width = Screen.PrimaryScreen.WorkingArea.Width
        workingarea_height = Screen.PrimaryScreen.WorkingArea.Height

        ' Clamps each side of the form to the primary screen's working area. For example, a
        ' 1024x768 form on an 800x600 working area becomes 800x600, while a side that already fits
        ' keeps its size.
        form_size = New System.Drawing.Size(Math.Min(form_width, workingarea_width), Math.Min(form_height, workingarea_height))
        Me.Size = form_size

        'フォームに保存データをセット
        SetControlData()
    End Sub

    ''' <summary>
    ''' 2010/02/15 Design change, Update preview data
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub ValueUpdatedProc()
        ' Rereads the stored slots into the list view. This is needed because the stored data may
        ' have changed since the form was loaded.
        PreviwUpdatedProc()
    End Sub

#End Region

#Region "Event Procedures"

    Private Sub Btn_Ok_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Ok.Click
        EndEditOk()
    End Sub

    Private Sub Btn_Can_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Can.Click
        EndEditCancel()
    End Sub

    Private Sub grpLoggingSetting_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Rebuilds the preview whenever the data tab is shown. SelectedIndex is -1 when no tab is
    ''' selected, and that case is ignored. The enum values follow tab order, so OutputDataSetting
    ''' matches index 1.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim selectedTab As Integer = Me.tcNormal.SelectedIndex
        If selectedTab < 0 Then
            Exit Sub
        End If

        Select Case selectedTab
            Case TabPages.OutputDataSetting
                lstOutputDataList.CreatePreviewData()
        End Select
    End Sub

    ''' <summary>
    ''' Turns a user move of the separate scroll bar into an equal line scroll of txtPreviewString.
    ''' The change is measured from the last applied position. For example, going from 3 to 7 sends
    ''' EM_LINESCROLL with +4, and going back to 5 sends -2.
    ''' </summary>
    Private Sub vsbPreviewString_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vsbPreviewString.ValueChanged
        If m_blnDoSyncScrollBar = False Then
            Exit Sub
        End If

        '1: -------------------------------------------------
        'get information of the preview string

        Dim scrollInfo As FZ_CustomControl.SCROLLINFO
        Dim moveLineCount As Integer

        ' The returned structure is a local copy, so setting nPos on it changes nothing in the
        ' text box. Only the EM_LINESCROLL message below moves the text.
        scrollInfo = GetPreviewStringScrollBarInfo()

        '2: -------------------------------------------------
        'move the scroll bar position
        scrollInfo.nPos = vsbPreviewString.Value

        '3: -------------------------------------------------
        'sync data scroll bar
        moveLineCount = vsbPreviewString.Value - m_intPreviousPreviewStringScrollPos
        SendMessage(Me.txtPreviewString.Handle, EM_LINESCROLL, 0, moveLineCount)
        m_intPreviousPreviewStringScrollPos = vsbPreviewString.Value
        '------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Same scheme as the string bar, but the move is sent to both the data box and the address
    ''' box. This keeps each hex row beside its address. The scroll range comes from txtPreviewData
    ''' alone.
    ''' </summary>
    Private Sub vsbPreviewBinary_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vsbPreviewBinary.ValueChanged
        If m_blnDoSyncScrollBar = False Then
            Exit Sub
        End If

        '1: -------------------------------------------------
        'get information of the preview string

        Dim scrollInfo As FZ_CustomControl.SCROLLINFO
        Dim moveLineCount As Integer

        scrollInfo = GetPreviewBinaryScrollBarInfo()

        '2: -------------------------------------------------
        'move the scroll bar position
        scrollInfo.nPos = vsbPreviewBinary.Value

        '3: -------------------------------------------------
        'sync data scroll bar
        moveLineCount = vsbPreviewBinary.Value - m_intPreviousPreviewBinaryScrollPos
        SendMessage(Me.txtPreviewData.Handle, EM_LINESCROLL, 0, moveLineCount)
        SendMessage(Me.txtPreviewAddress.Handle, EM_LINESCROLL, 0, moveLineCount)
        m_intPreviousPreviewBinaryScrollPos = vsbPreviewBinary.Value
        '------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Opens the output settings dialog for this unit. It then rebuilds the preview whatever the
    ''' dialog returned, because the preview is built from those settings.
    ''' </summary>
    Private Sub BtnSettingOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSettingOutput.Click

        Dim settingOutputForm As New SettingOutputForm()
        settingOutputForm.FormUnitNo = unitNo
        settingOutputForm.StartPosition = FormStartPosition.CenterParent
        settingOutputForm.ShowDialog(Me)
        settingOutputForm.Dispose()
        lstOutputDataList.CreatePreviewData()
    End Sub

    ''' <summary>
    ''' A resize changes how many lines fit in each text box. Both bars are re-ranged with
    ''' PreviewResized, which updates Maximum and LargeChange but leaves the position alone.
    ''' </summary>
    Private Sub pnlPreview_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlPreview.Resize
        SyncPreviewStringScrollBar(SyncPreviewScrollBarTriggers.PreviewResized)
        SyncPreviewBinaryScrollBar(SyncPreviewScrollBarTriggers.PreviewResized)
    End Sub

    ''' <summary>
    ''' Creates a blank entry for the target row and edits it in a modal dialog. Cancel leaves the
    ''' list unchanged, and the Using block disposes the dialog on either path. On OK, the trailing
    ''' blank row is removed, the edited entry is inserted at the target row, and a new blank row is
    ''' appended so one empty row stays at the end for further adds.
    ''' </summary>
    Private Sub lstOutputDataList_OutputDataAdd(ByVal sender As OutputDataSupport2.OutputDataListView, ByVal e As OutputDataSupport2.OutputDataListView.OutputDataChangeEventArgs) Handles lstOutputDataList.OutputDataAdd
        Dim newOutputStringData As OutputStringData

        newOutputStringData = OutputStringData.CreateBlankOutputData(e.TargetRowIndex)

        Using outputDataEditForm As New OutputDataEditForm()
            outputDataEditForm.OutputData = newOutputStringData
            outputDataEditForm.DataTypeMessageMap = sender.DataTypeMessageMap
            If outputDataEditForm.ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If

            sender.DeleteBlankData()

            sender.AddOutputData(e.TargetRowIndex, outputDataEditForm.OutputData)
            sender.AddBlankData(Nothing)
        End Using
    End Sub

    ''' <summary>
    ''' Edits the row's own entry in a modal dialog. UpdateOutputData is called only when the dialog
    ''' returns OK, so Cancel leaves the row as it was.
    ''' </summary>
    Private Sub lstOutputDataList_OutputDataEdit(ByVal sender As OutputDataSupport2.OutputDataListView, ByVal e As OutputDataSupport2.OutputDataListView.OutputDataChangeEventArgs) Handles lstOutputDataList.OutputDataEdit
        Using outputDataEditForm As New OutputDataEditForm()
            outputDataEditForm.OutputData = e.TargetOutputData
            outputDataEditForm.DataTypeMessageMap = sender.DataTypeMessageMap
            If outputDataEditForm.ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If
            sender.UpdateOutputData(e.TargetRowIndex, outputDataEditForm.OutputData)
        End Using
    End Sub

    ''' <summary>
    ''' The offset table is rebuilt before the two previews are filled. Later row selections then
    ''' index ranges that belong to the preview text now on screen.
    ''' </summary>
    Private Sub lstOutputDataList_PreviewDataUpdate(ByVal sender As OutputDataSupport2.OutputDataListView, ByVal e As OutputDataSupport2.OutputDataListView.PreviewDataUpdateEventArgs) Handles lstOutputDataList.PreviewDataUpdate
        CreateOutputDataOffsetInfo(e.OutputStringOffset, e.OutputDataOffset)
        ShowPreviewString(e.OutputString)
        ShowPreviewBinary(e.OutputData)
    End Sub

    ''' <summary>
    ''' Highlights the chosen row's range in both previews. Each Select* call returns early,
    ''' clearing the selection length, when the row is blank, null or has no offset data.
    ''' </summary>
    Private Sub lstOutputDataList_SelectedIndexChanged(ByVal sender As OutputDataSupport2.OutputDataListView, ByVal e As OutputDataSupport2.OutputDataListView.SelectedIndexChangedEventArgs) Handles lstOutputDataList.SelectedIndexChanged
        SelectPreviewString(e.TargetRowIndex, e.TargetOutputData)
        SelectPreviewBinary(e.TargetRowIndex, e.TargetOutputData)
    End Sub

    ''' <summary>
    ''' Sets up the file explorer to browse only the USB and RAM disk storage mode, with the local
    ''' PC, image and memory sources off. It uses the root folder from GetFolderPath and opens in
    ''' the RAMDisk subfolder. The file filter comes from the language file, so it follows the
    ''' current language.
    ''' </summary>
    Private Sub InitXMLFileExplorer(ByVal form As FZ_CustomControl.FileExplorer, ByVal modeOpen As Boolean)
        form.ModeOpen = modeOpen
        form.ExSupportFolder = New String() {"RAMDisk"}
        form.IsImage = False
        form.IsLocalPC = False
        form.IsMem = False
        form.IsUSBMemory = True 'Mode usb RAMDisk

        form.Filter = MessageManager.GetText("FileNameFilter")
        form.RootFolder = GetFolderPath(FolderNames.Root)
        form.SelectedFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FlashZilla) & "RAMDisk\"
        form.FilterIndex = 0

    End Sub

    ''' <summary>
    ''' Puts the chosen folder and file into lgFileName, joined with a backslash. The text box is
    ''' only updated when the dialog returns OK.
    ''' </summary>
    Private Sub btnLogFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogFile.Click
        Using form As New FZ_CustomControl.FileExplorer

        InitXMLFileExplorer(form, False)

        If form.ShowDialog = Windows.Forms.DialogResult.OK Then
            lgFileName.Text = form.SelectedFolder & "\" & form.SelectedFile
        End If
        End Using

    End Sub

#End Region

#Region "Private Procedures"

    ''' <summary>
    ''' The list view is created in code, not in the designer. Its display properties are set before
    ''' InitControl(unitNo) so that they are in place when it initializes. MessageData uses the same
    ''' "OutputString" key that LoadSetting passes to SetLanguage.
    ''' </summary>
    Private Sub InitControl()
        lstOutputDataList = New OutputDataSupport2.OutputDataListView

        'Add ListView to Screen
        pnlOutputDataList.Controls.Add(lstOutputDataList)

        'Setting default value for control
        lstOutputDataList.Anchor = AnchorStyles.Top + AnchorStyles.Bottom + AnchorStyles.Left + AnchorStyles.Right
        lstOutputDataList.Location = New System.Drawing.Point(10, 13)
        lstOutputDataList.Name = "lstOutputDataList"
        lstOutputDataList.Size = New System.Drawing.Size(910, 362)
        lstOutputDataList.TabIndex = 0
        lstOutputDataList.OutputDataType = OutputDataSupport2.OutputDataListView.OutputTypes.OutputString
        lstOutputDataList.MessageData = "OutputString"
        lstOutputDataList.InitControl(Me.unitNo)

        Me.txtPreviewString.Text = ""

        '20101005: string for current language
        SetMessage()
    End Sub

    ''' <summary>
    ''' Fills the list in three steps: the stored entries, then one trailing blank row with index
    ''' -1, then removal of the slot numbers found after the first empty slot. deleteOutputNos is
    ''' Nothing when there are none. Both preview bars are then reset to the top.
    ''' </summary>
    Private Sub SetControlData()

        Dim outputDataList As List(Of OutputDataSupport2.OutputData)
        Dim deleteOutputNos() As Integer = Nothing

        outputDataList = GetOutputDataList(deleteOutputNos)
        lstOutputDataList.DispOutputDataList(outputDataList)
        lstOutputDataList.AddBlankData(OutputStringData.CreateBlankOutputData(-1))
        lstOutputDataList.DeleteOutputData(deleteOutputNos)

        SyncPreviewStringScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)
        SyncPreviewBinaryScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)

    End Sub

    ''' <summary>
    ''' Reads slots 0 to 1023, fetching the output value and title for each. The returned list holds
    ''' only the slots before the first empty one. deleteOutputNos comes back as Nothing when there
    ''' are no slots to delete after the gap, not as an empty array.
    ''' </summary>
    Private Function GetOutputDataList(ByRef deleteOutputNos() As Integer) As List(Of OutputDataSupport2.OutputData)
        Dim outputDataList As New List(Of OutputDataSupport2.OutputData)
        Dim deleteOutputNoList As New List(Of Integer)
        deleteOutputNos = Nothing

        'Setting output data
        Dim outputDataExists As Boolean = False
        ' Slots are read in order up to the first one whose output value is empty. Every slot
        ' after that gap that holds data goes to deleteOutputNos, and the gap slot itself is in
        ' neither list.
        For outputNo As Integer = 0 To 1023
            Dim outputData As String = Nothing
            FZ_FormBase.FZ_FormBase.GetUnitData(Me.unitNo, "output" & outputNo, outputData)
            Dim outputTitle As String = Nothing
            FZ_FormBase.FZ_FormBase.GetUnitData(Me.unitNo, "title" & outputNo, outputTitle)
            If outputDataExists = False AndAlso String.IsNullOrEmpty(outputData) = True Then
                outputDataExists = True
            ElseIf outputDataExists = True Then
                If String.IsNullOrEmpty(outputData) = False Then
                    deleteOutputNoList.Add(outputNo)
                End If
            Else
                outputDataList.Add(New OutputStringData(outputNo, outputData, outputTitle))
            End If
        Next

        If deleteOutputNoList.Count > 0 Then
            deleteOutputNos = deleteOutputNoList.ToArray
        End If
        Return outputDataList
    End Function

    ''' <summary>
    ''' Takes the captions from the language set in LoadSetting. That is why this runs from
    ''' InitControl, after SetLanguage.
    ''' </summary>
    Private Sub SetMessage()
        Me.Btn_Ok.Text = MessageManager.GetText("OK")
        Me.Btn_Can.Text = MessageManager.GetText("Cancel")
        Me.BtnSettingOutput.Text = MessageManager.GetText("SettingOutput")
        Me.tabSettingOutputData.Text = MessageManager.GetText("SettingOutputData")
    End Sub

    ''' <summary>
    ''' Copies the text box's own scroll range onto vsbPreviewString. nMax is the last line index
    ''' and nPage is the number of visible lines. When every line fits, the bar is disabled and
    ''' reset to 0. For example, 10 lines with 10 visible gives nMax 9 and nPage 10.
    ''' </summary>
    Private Sub SyncPreviewStringScrollBar(ByVal trigger As SyncPreviewScrollBarTriggers, Optional ByVal moveLineCount As Integer = 0)
        Dim scrollInfo As FZ_CustomControl.SCROLLINFO

        scrollInfo = GetPreviewStringScrollBarInfo()
        If scrollInfo.nPage - 1 = scrollInfo.nMax Then
            vsbPreviewString.Enabled = False
            vsbPreviewString.Maximum = vsbPreviewString.Minimum
            vsbPreviewString.LargeChange = scrollInfo.nPage
            ' This is set without muting the handler. If the bar was above 0 and syncing is on,
            ' ValueChanged fires and scrolls the text box back up by the old position before the
            ' stored position is cleared.
            vsbPreviewString.Value = 0
            m_intPreviousPreviewStringScrollPos = 0
        Else
            If vsbPreviewString.Enabled = False Then
                vsbPreviewString.Enabled = True
            End If

            '2: ------------------------------------------------------------------
            'set scroll bar maximum value to equal with last line index
            vsbPreviewString.Maximum = scrollInfo.nMax

            '3: ------------------------------------------------------------------
            'set scroll bar large change to equal with number of lines which are visible on a text box control
            vsbPreviewString.LargeChange = scrollInfo.nPage

            '4: ------------------------------------------------------------------
            'set scroll bar value to equal with position of the scroll bar inside a text box control
            Select Case trigger
                ' New preview text starts at the top. Value and the stored position are both set
                ' to 0 with the handler muted, so nothing extra is scrolled.
                Case SyncPreviewScrollBarTriggers.OutputDataSeted
                    m_blnDoSyncScrollBar = False
                    vsbPreviewString.Value = 0
                    m_intPreviousPreviewStringScrollPos = vsbPreviewString.Value
                    m_blnDoSyncScrollBar = True

                ' After ScrollToCaret has already moved the text box, the bar takes its position
                ' from nPos with the handler muted. This keeps the text from being scrolled a
                ' second time.
                Case SyncPreviewScrollBarTriggers.OutputDataSelected
                    m_blnDoSyncScrollBar = False
                    vsbPreviewString.Value = scrollInfo.nPos
                    m_intPreviousPreviewStringScrollPos = vsbPreviewString.Value
                    m_blnDoSyncScrollBar = True

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same range logic as the string bar, but driven by txtPreviewData. The address box has no bar
    ''' of its own and is only ever scrolled in step with the data box.
    ''' </summary>
    Private Sub SyncPreviewBinaryScrollBar(ByVal trigger As SyncPreviewScrollBarTriggers, Optional ByVal moveLineCount As Integer = 0)
        Dim scrollInfo As FZ_CustomControl.SCROLLINFO

        scrollInfo = GetPreviewBinaryScrollBarInfo()
        'Disable scrollbar if not necessary (nPage of textbox >= txtContentEvent.Lines.Length)
        If scrollInfo.nPage - 1 = scrollInfo.nMax Then
            vsbPreviewBinary.Enabled = False
            vsbPreviewBinary.Maximum = vsbPreviewBinary.Minimum
            vsbPreviewBinary.LargeChange = scrollInfo.nPage
            vsbPreviewBinary.Value = 0
            m_intPreviousPreviewBinaryScrollPos = 0
        Else
            If vsbPreviewBinary.Enabled = False Then
                vsbPreviewBinary.Enabled = True
            End If

            '2: ------------------------------------------------------------------
            'set scroll bar maximum value to equal with last line index
            vsbPreviewBinary.Maximum = scrollInfo.nMax

            '3: ------------------------------------------------------------------
            'set scroll bar large change to equal with number of lines which are visible on a text box control
            vsbPreviewBinary.LargeChange = scrollInfo.nPage

            '4: ------------------------------------------------------------------
            'set scroll bar value to equal with position of the scroll bar inside a text box control
            Select Case trigger
                Case SyncPreviewScrollBarTriggers.OutputDataSeted
                    m_blnDoSyncScrollBar = False
                    vsbPreviewBinary.Value = 0
                    m_intPreviousPreviewBinaryScrollPos = vsbPreviewBinary.Value
                    m_blnDoSyncScrollBar = True

                Case SyncPreviewScrollBarTriggers.OutputDataSelected
                    m_blnDoSyncScrollBar = False
                    ' ScrollToCaret moved only txtPreviewData. The address box is scrolled by the
                    ' same line difference so that addresses stay lined up with their rows.
                    vsbPreviewBinary.Value = scrollInfo.nPos
                    m_intPreviousPreviewBinaryScrollPos = vsbPreviewBinary.Value
                    If moveLineCount <> 0 Then
                        SendMessage(Me.txtPreviewAddress.Handle, EM_LINESCROLL, 0, moveLineCount)
                    End If
                    m_blnDoSyncScrollBar = True

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Fills a SCROLLINFO for the string preview. cbSize is the sum of the field sizes as Len
    ''' reports them. Mask &amp;H7 asks Win32 for the range, page and position.
    ''' </summary>
    Private Function GetPreviewStringScrollBarInfo() As FZ_CustomControl.SCROLLINFO
        Dim scrollInfo As New FZ_CustomControl.SCROLLINFO

        scrollInfo.cbSize = Microsoft.VisualBasic.Len(scrollInfo.cbSize) + Microsoft.VisualBasic.Len(scrollInfo.fMask) _
                            + Microsoft.VisualBasic.Len(scrollInfo.nMin) + Microsoft.VisualBasic.Len(scrollInfo.nMax) _
                            + Microsoft.VisualBasic.Len(scrollInfo.nPage) + Microsoft.VisualBasic.Len(scrollInfo.nPos) _
                            + Microsoft.VisualBasic.Len(scrollInfo.nTrackPos)
        scrollInfo.fMask = &H7

        '1: ------------------------------------------------------------------
        'get scroll bar information of textbox control

        Me.txtPreviewString.GetScrollInfo(Me.txtPreviewString.Handle, 1, scrollInfo)

        Return scrollInfo
    End Function

    ''' <summary>
    ''' Same as the string version, but reads txtPreviewData. Its line count is also the address
    ''' box's line count.
    ''' </summary>
    Private Function GetPreviewBinaryScrollBarInfo() As FZ_CustomControl.SCROLLINFO
        Dim scrollInfo As New FZ_CustomControl.SCROLLINFO

        scrollInfo.cbSize = Microsoft.VisualBasic.Len(scrollInfo.cbSize) + Microsoft.VisualBasic.Len(scrollInfo.fMask) _
                            + Microsoft.VisualBasic.Len(scrollInfo.nMin) + Microsoft.VisualBasic.Len(scrollInfo.nMax) _
                            + Microsoft.VisualBasic.Len(scrollInfo.nPage) + Microsoft.VisualBasic.Len(scrollInfo.nPos) _
                            + Microsoft.VisualBasic.Len(scrollInfo.nTrackPos)
        scrollInfo.fMask = &H7

        '1: ------------------------------------------------------------------
        'get scroll bar information of textbox control

        Me.txtPreviewData.GetScrollInfo(Me.txtPreviewData.Handle, 1, scrollInfo)

        Return scrollInfo
    End Function

    ''' <summary>
    ''' Parses two comma-separated lists of offset,length pairs, one for string characters and one
    ''' for binary bytes. For example, "0,3,4,5" and "0,2,2,3" give the entries (0,3,0,2) and
    ''' (4,5,2,3). If either list is null or empty, the table stays empty.
    ''' </summary>
    Private Sub CreateOutputDataOffsetInfo(ByVal stringOffsetData As String, ByVal binaryOffsetData As String)
        If m_clsOutputDataOffsetInfoList Is Nothing Then
            m_clsOutputDataOffsetInfoList = New List(Of OutputDataOffsetInfo)()
        End If

        m_clsOutputDataOffsetInfoList.Clear()
        If String.IsNullOrEmpty(stringOffsetData) = True Then
            Exit Sub
        End If
        If String.IsNullOrEmpty(binaryOffsetData) = True Then
            Exit Sub
        End If

        Dim stringOffsetArray() As String = stringOffsetData.Split(","c)
        Dim binaryOffsetArray() As String = binaryOffsetData.Split(","c)
        ' The longer list sets the loop length, and positions missing from the shorter list are
        ' read as "0". An odd final item only sets an offset and is never stored.
        Dim count As Integer = Math.Max(stringOffsetArray.Length, binaryOffsetArray.Length)

        Dim stringOffsetStr As String = ""
        Dim stringLengthStr As String = ""
        Dim binaryOffsetStr As String = ""
        Dim binaryLengthStr As String = ""

        For index As Integer = 0 To count - 1
            If index Mod 2 = 0 Then
                stringOffsetStr = If(stringOffsetArray.Length > index, stringOffsetArray(index), "0")
                binaryOffsetStr = If(binaryOffsetArray.Length > index, binaryOffsetArray(index), "0")

                Continue For
            Else
                stringLengthStr = If(stringOffsetArray.Length > index, stringOffsetArray(index), "0")
                binaryLengthStr = If(binaryOffsetArray.Length > index, binaryOffsetArray(index), "0")

                ' A pair with any empty part is skipped, so each later pair moves one index down
                ' in the table. Integer.Parse throws FormatException on non-numeric text.
                If String.IsNullOrEmpty(stringOffsetStr) = True Then Continue For
                If String.IsNullOrEmpty(binaryOffsetStr) = True Then Continue For
                If String.IsNullOrEmpty(stringLengthStr) = True Then Continue For
                If String.IsNullOrEmpty(binaryLengthStr) = True Then Continue For

                m_clsOutputDataOffsetInfoList.Add(New OutputDataOffsetInfo(Integer.Parse(stringOffsetStr), _
                                                                            Integer.Parse(stringLengthStr), _
                                                                            Integer.Parse(binaryOffsetStr), _
                                                                            Integer.Parse(binaryLengthStr)))
            End If

        Next
    End Sub

    ''' <summary>
    ''' Both paths end by resetting the string bar to the top, because a new text length changes the
    ''' line count.
    ''' </summary>
    Private Sub ShowPreviewString(ByVal previewData As String)
        If String.IsNullOrEmpty(previewData) = True Then
            Me.txtPreviewString.Text = ""
            SyncPreviewStringScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)
            Exit Sub
        End If

        Me.txtPreviewString.Text = previewData
        SyncPreviewStringScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)
    End Sub

    ''' <summary>
    ''' Builds a hex dump from space-separated byte tokens. Each row holds 16 tokens joined by
    ''' single spaces, with two spaces after the eighth, which makes 48 characters. Rows are
    ''' separated by vbNewLine. Each row's address in the address box is its starting index in
    ''' eight-digit hex, for example 00000010 for the second row.
    ''' </summary>
    Private Sub ShowPreviewBinary(ByVal previewData As String)
        If String.IsNullOrEmpty(previewData) = True Then
            Me.txtPreviewAddress.Text = ""
            Me.txtPreviewData.Text = ""
            Me.lblTotalByte.Text = String.Format("{0} Byte", 0)
            SyncPreviewBinaryScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)
            Exit Sub
        End If

        Dim dataArray() As String = previewData.Split(" "c)
        Dim dataString As String

        dataString = ""

        Me.txtPreviewAddress.Text = ""
        Me.txtPreviewData.Text = ""
        For index As Integer = 0 To dataArray.Length - 1
            Dim data As String = dataArray(index)

            ' At the start of each row, the finished row is flushed into the data box. When the
            ' first token of the new row is not empty, a line break and the next address are
            ' added. A trailing space after exactly 16 tokens yields an empty token, so no empty
            ' extra row is started.
            If index Mod COUNT_COLUMN_ALL = 0 Then
                Me.txtPreviewData.Text = Me.txtPreviewData.Text & dataString.Trim()
                If String.IsNullOrEmpty(data) = False Then
                    If index = 0 Then
                        Me.txtPreviewAddress.Text = String.Format("{0,8:x8}", 0)
                    Else
                        Me.txtPreviewAddress.Text = Me.txtPreviewAddress.Text & String.Format("{0}{1,8:x8}", Microsoft.VisualBasic.Constants.vbNewLine, index)
                        Me.txtPreviewData.Text = Me.txtPreviewData.Text & Microsoft.VisualBasic.Constants.vbNewLine
                    End If
                End If
                dataString = data
                Continue For
            End If

            If index Mod COUNT_COLUMN_HALF = 0 Then
                dataString = dataString & "  " & data
            Else
                dataString = dataString & " " & data
            End If
        Next

        If String.IsNullOrEmpty(dataString.Trim) = False Then
            Me.txtPreviewData.Text = Me.txtPreviewData.Text & dataString.Trim
        End If

        ' A trailing space in the input makes Split produce a final empty token, which is not
        ' counted. For example, "41 42 43 " splits into four tokens and shows 3 Byte.
        Dim totalByteDiff As Integer
        totalByteDiff = dataArray.Length
        If totalByteDiff > 0 AndAlso String.IsNullOrEmpty(dataArray(dataArray.Length - 1)) Then
            totalByteDiff = totalByteDiff - 1
        End If
        Me.lblTotalByte.Text = String.Format("{0} Byte", totalByteDiff)

        SyncPreviewBinaryScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)

    End Sub

    ''' <summary>
    ''' Looks up the row's character range and selects it. It compares the first visible line before
    ''' and after ScrollToCaret. Only when the text box actually scrolled is the bar moved, by the
    ''' difference in lines.
    ''' </summary>
    Private Sub SelectPreviewString(ByVal rowIndex As Integer, ByVal outputData As OutputDataSupport2.OutputData)
        If outputData Is Nothing OrElse outputData.DataType = OutputDataSupport2.OutputData.DataTypes.Null _
                                 OrElse outputData.DataType = OutputDataSupport2.OutputData.DataTypes.Blank _
                                 OrElse m_clsOutputDataOffsetInfoList Is Nothing _
                                 OrElse m_clsOutputDataOffsetInfoList.Count = 0 Then
            Me.txtPreviewString.SelectionLength = 0
            Exit Sub
        End If

        ' Table entries line up with list rows by index. The blank row is filtered out above, so
        ' only data rows reach this lookup.
        Dim offsetInfo As OutputDataOffsetInfo = m_clsOutputDataOffsetInfoList.Item(rowIndex)

        Dim stringOffset As Integer = offsetInfo.StringOffset
        Dim stringLength As Integer = offsetInfo.StringLength

        Me.txtPreviewString.Select(stringOffset, stringLength)
        Dim firstLineIndex As Integer = Me.txtPreviewString.GetFirstVisibleLine()
        Dim firstLineIndex2 As Integer = firstLineIndex
        Me.txtPreviewString.ScrollToCaret()
        firstLineIndex2 = Me.txtPreviewString.GetFirstVisibleLine()

        If firstLineIndex <> firstLineIndex2 Then
            SyncPreviewStringScrollBar(SyncPreviewScrollBarTriggers.OutputDataSelected, firstLineIndex2 - firstLineIndex)
        End If
    End Sub

    ''' <summary>
    ''' Turns the row's byte range into a character range in the hex layout of ShowPreviewBinary. In
    ''' that layout each row is 50 characters (48 plus a 2-character newline), each byte takes 3
    ''' characters, and there is one extra space from the ninth byte on.
    ''' </summary>
    Private Sub SelectPreviewBinary(ByVal rowIndex As Integer, ByVal outputData As OutputDataSupport2.OutputData)
        If outputData Is Nothing OrElse outputData.DataType = OutputDataSupport2.OutputData.DataTypes.Null _
                                 OrElse outputData.DataType = OutputDataSupport2.OutputData.DataTypes.Blank _
                                 OrElse m_clsOutputDataOffsetInfoList Is Nothing _
                                 OrElse m_clsOutputDataOffsetInfoList.Count = 0 Then
            Me.txtPreviewData.SelectionLength = 0
            Exit Sub
        End If

        Dim offsetInfo As OutputDataOffsetInfo = m_clsOutputDataOffsetInfoList.Item(rowIndex)

        Dim binaryOffset As Integer = offsetInfo.BinaryOffset
        Dim binaryLength As Integer = offsetInfo.BinaryLength

        '1: --------------------------------------------------------------------
        'Get a position of the start new line which dont include the data
        '(exclude the first line)
        Dim startNewLine As Integer = Math.Floor(binaryOffset / COUNT_COLUMN_ALL)
        Dim endNewLine As Integer = Math.Floor((binaryOffset + binaryLength - 1) / COUNT_COLUMN_ALL)
        Dim tempTotalHeaderReturnCode As Integer = 0
        If binaryOffset > 0 Then
            tempTotalHeaderReturnCode = binaryOffset - startNewLine
            tempTotalHeaderReturnCode = tempTotalHeaderReturnCode + Math.Floor(binaryOffset / COUNT_COLUMN_HALF) - startNewLine

            If startNewLine > 0 Then
                tempTotalHeaderReturnCode = tempTotalHeaderReturnCode + startNewLine * Len(Microsoft.VisualBasic.Constants.vbNewLine)
            End If
        End If

        '2: --------------------------------------------------------------------
        'Get a length of the start new line which dont count in the data length
        Dim selectionLength As Integer = 0
        Dim tempDataExtraLine As Integer = 0

        Dim startNewLine2 As Integer = Math.Floor(binaryOffset / COUNT_COLUMN_HALF)
        Dim endNewLine2 As Integer = Math.Floor((binaryOffset + binaryLength - 1) / COUNT_COLUMN_HALF)

        Dim tempExtraLine2 As Integer = endNewLine2 - startNewLine2

        Dim tempExtraLine As Integer = endNewLine - startNewLine

        ' Each byte after the first adds one separator, and each eight-byte boundary crossed adds
        ' one more space. The newline terms cancel, because vbNewLine is two characters. For
        ' example, bytes 6 to 9 give a length of 8 + 3 + 1 = 12, which is "xx xx  xx xx". A zero
        ' length selects nothing.
        If binaryLength > 0 Then

            '//20100527 Don't count null space (special character) at first line
            selectionLength = binaryLength - 1

            selectionLength = selectionLength + tempExtraLine2

            'add the number of the start new line exclude the first line
            If tempExtraLine > 0 Then
                selectionLength = selectionLength + tempExtraLine * Len(Microsoft.VisualBasic.Constants.vbNewLine)

                '//20100527 included null character (white space) which exist in datatypes.Value, datatype.Key
                selectionLength = selectionLength - tempExtraLine * 2

            End If

        End If

        ' The start is measured from the top of the data box. This depends on every row before it
        ' being full, which ShowPreviewBinary ensures for all rows but the last.
        Me.txtPreviewData.Select(binaryOffset * 2 + tempTotalHeaderReturnCode, binaryLength * 2 + selectionLength)

        Dim firstLineIndex As Integer = Me.txtPreviewData.GetFirstVisibleLine()

        Dim firstLineIndex2 As Integer = firstLineIndex
        Me.txtPreviewData.ScrollToCaret()

        firstLineIndex2 = Me.txtPreviewData.GetFirstVisibleLine()

        If firstLineIndex <> firstLineIndex2 Then
            SyncPreviewBinaryScrollBar(SyncPreviewScrollBarTriggers.OutputDataSelected, firstLineIndex2 - firstLineIndex)
        End If
    End Sub

    ''' <summary>
    ''' Builds the path from the base folder returned by GetFzPath, adding the subfolder name
    ''' without inserting a separator. Any other value returns an empty string.
    ''' </summary>
    Private Function GetFolderPath(ByVal name As FolderNames) As String
        Dim flashZillaPath As String

        flashZillaPath = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FlashZilla)

        Select Case name
            Case FolderNames.Root
                Return flashZillaPath
            Case FolderNames.RAMDisk
                Return flashZillaPath & "RAMDisk\"
            Case FolderNames.USBDisk
                Return flashZillaPath & "USBDisk\"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Set param before procclose
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataSave()
        Dim param As String = Nothing

        'File name
        param = lgFileName.Text
        FZ_FormBase.FZ_FormBase.SetUnitData(Me.unitNo, "fileName", param)

        'File header, value 0 : No, -1 : YES
        Dim msgCheck As Double = CDbl(chkAddHeader.Checked)
        FZ_FormBase.FZ_FormBase.SetUnitData(Me.unitNo, "fileHeader", msgCheck)

    End Sub

    ''' <summary>
    ''' Rereads the stored slots and passes them to DispOutputDataList2. Unlike SetControlData, it
    ''' neither appends a blank row nor deletes the slots after the gap.
    ''' </summary>
    Private Sub PreviwUpdatedProc()

        '2010/02/15 Design change, Update preview data
        '   Preview data not changing if click Ok button without refresh preview Data

        '2010/02/11 Design change, Update preview data
        'If the message change is existence (Preview data), reload new data and display to preview box
        'Start------------------------------------------------
        Dim outputDataList As List(Of OutputDataSupport2.OutputData)
        Dim deleteOutputNos() As Integer = Nothing

        outputDataList = GetOutputDataList(deleteOutputNos)
        lstOutputDataList.DispOutputDataList2(outputDataList)

        'End------------------------------------------------
    End Sub
#End Region

#Region "Inner Classes"

    ''' <summary>
    ''' Holds one list row's range in both previews: a character offset and length in the string
    ''' preview, and a byte offset and length in the binary preview. The byte values are turned into
    ''' text positions only in SelectPreviewBinary.
    ''' </summary>
    Public Class OutputDataOffsetInfo

        Private m_intStringOffset As Integer
        Private m_intStringLength As Integer
        Private m_intBinaryOffset As Integer
        Private m_intBinaryLength As Integer

        Public Property StringOffset() As Integer
            Get
                Return m_intStringOffset
            End Get
            Set(ByVal value As Integer)
                m_intStringOffset = value
            End Set
        End Property

        Public Property StringLength() As Integer
            Get
                Return m_intStringLength
            End Get
            Set(ByVal value As Integer)
                m_intStringLength = value
            End Set
        End Property

        Public Property BinaryOffset() As Integer
            Get
                Return m_intBinaryOffset
            End Get
            Set(ByVal value As Integer)
                m_intBinaryOffset = value
            End Set
        End Property

        Public Property BinaryLength() As Integer
            Get
                Return m_intBinaryLength
            End Get
            Set(ByVal value As Integer)
                m_intBinaryLength = value
            End Set
        End Property

        Public Sub New(ByVal stringOffset As Integer, ByVal stringLength As Integer, ByVal binaryOffset As Integer, ByVal binaryLength As Integer)
            m_intStringOffset = stringOffset
            m_intStringLength = stringLength
            m_intBinaryOffset = binaryOffset
            m_intBinaryLength = binaryLength
        End Sub

    End Class

#End Region

#Region "Enumerations"

    Private Enum TabPages
        OutputSetting
        OutputDataSetting
    End Enum

    Private Enum FolderNames
        Root
        RAMDisk
        USBDisk
    End Enum

    ''' <summary>
    ''' Controls what the Sync* methods do with the bar position. OutputDataSeted resets it to 0,
    ''' OutputDataSelected copies the text box's position, and PreviewResized keeps it while
    ''' updating the range.
    ''' </summary>
    Private Enum SyncPreviewScrollBarTriggers
        OutputDataSeted
        PreviewResized
        OutputDataSelected
    End Enum

#End Region

End Class
