' Provides the settings dialog for one unit's output data. It loads up to 1024 output/title
' entries from the unit's data into a list view, lets the user add or edit entries through modal
' edit forms, and renders a hex-dump style preview of the output bytes. LoadSetting is the entry
' point and must run InitControl before SetControlData, because the list view only exists once
' InitControl creates it. List view events drive the preview: ShowPreview rebuilds the address and
' data text boxes, and SelectPreviewData highlights a row's bytes. A separate scroll bar is kept
' in step with both text boxes, using m_blnDoSyncScrollBar and m_intPreviousPreviewScrollPos as
' shared state.
Imports System.Collections.Generic
Imports System.Runtime.InteropServices

Imports FZ_CustomControl

Public Class SettingForm
    Private unitNo As Integer
    Private Const SIZEGRIP_SIZE As Integer = 16
    Private _sizeGripRanderer As Windows.Forms.VisualStyles.VisualStyleRenderer

    ''' <summary>
    ''' Bytes per preview line. COUNT_COLUMN_HALF marks the mid-line point where ShowPreview puts a
    ''' double space.
    ''' </summary>
    Private Const COUNT_COLUMN_ALL As Integer = 16
    Private Const COUNT_COLUMN_HALF As Integer = 8

    Private ReadOnly MinimumSizeForm As Size


#Region "Constants"
    Private Const FORM_WINDOWSTATE_MINIMIZED As Integer = 1
#End Region


    '*********************************************************************************
    '機能：LoadSetting処理
    '返り値：なし
    '引数：unitNo    ：ユニットNo
    '機能説明：設定画面起動時に呼ばれる処理
    '備考：
    '*********************************************************************************
    Public Overrides Sub LoadSetting(ByVal unitNo As System.Int32)
        Dim formWidth As Integer
        Dim formHeight As Integer

        Dim maxFormWidth As Integer
        Dim maxFormHeight As Integer

        ' Stored before InitControl because InitControl passes it on to the list view, and
        ' GetOutputDataList reads unit data with it.
        Me.unitNo = unitNo

        MessageManager.SetLanguage("OutputIO")
        InitControl()

        formWidth = Me.Width
        formHeight = Me.Height

        maxFormWidth = Screen.PrimaryScreen.WorkingArea.Width
        maxFormHeight = Screen.PrimaryScreen.WorkingArea.Height

        ' Each dimension is clamped on its own. For example, a 1000x900 form on a 1280x860 working
        ' area becomes 1000x860.
        Me.Size = New Size(Math.Min(formWidth, maxFormWidth), _
                           Math.Min(formHeight, maxFormHeight))

        SetControlData()

    End Sub

    '*********************************************************************************
    '機能：ValueUpdatedProc処理
    '返り値：なし
    '引数：なし
    '機能説明：拡張設定値が更新された場合にコールされる処理
    '備考：
    '*********************************************************************************
    Public Overrides Sub ValueUpdatedProc()
        ' Re-reads the unit data and hands it to DispOutputDataList2. Unlike SetControlData, it
        ' does not add a blank row, delete trailing numbers or reset the preview scroll bar.
        PreviwUpdatedProc()
    End Sub

    '*********************************************************************************
    '機能：btnOK_Click処理
    '返り値：なし
    '引数：sender    ：イベント発生元のオブジェクト
    '      e         ：イベントデータを格納しているオブジェクト
    '機能説明：OKボタンクリック時の処理
    '備考：
    '*********************************************************************************
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles btnOK.Click

        EndEditOk()
    End Sub

    '*********************************************************************************
    '機能：btnCancel_Click処理
    '返り値：なし
    '引数：sender    ：イベント発生元のオブジェクト
    '      e         ：イベントデータを格納しているオブジェクト
    '機能説明：キャンセルボタンクリック時の処理
    '備考：
    '*********************************************************************************
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles btnCancel.Click

        EndEditCancel()
    End Sub

    Private Sub BtnSettingOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSettingOutput.Click

        ' Shown modally, so the preview is regenerated only after the output settings form has
        ' closed and been disposed.
        Dim frmOutput As New SettingOutputForm
        frmOutput.FormUnitNo = Me.unitNo
        frmOutput.StartPosition = FormStartPosition.CenterParent
        frmOutput.ShowDialog(Me)
        frmOutput.Dispose()

        Me.lstOutputDataList.CreatePreviewData()

    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles tcNormal.SelectedIndexChanged

        Dim currentTabPageIndex As Integer

        currentTabPageIndex = Me.tcNormal.SelectedIndex

        If (currentTabPageIndex >= 0) Then
            ' A control has only one parent, so adding the buttons to the selected page removes
            ' them from the previous one. This keeps OK and Cancel visible on whichever tab is
            ' active.
            Me.tcNormal.TabPages(currentTabPageIndex).Controls.Add(Me.btnOK)
            Me.tcNormal.TabPages(currentTabPageIndex).Controls.Add(Me.btnCancel)

            Me.btnOK.BringToFront()
            Me.btnCancel.BringToFront()
        End If

        Select Case currentTabPageIndex
            ' Only the output data tab regenerates the preview. Changes made on other tabs show up
            ' when the user returns here.
            Case SettingForm.TabPages.OutputDataSetting
                Me.lstOutputDataList.CreatePreviewData()
            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' Scroll bar value at the last sync. The next ValueChanged uses it to compute how many lines
    ''' to scroll the text boxes.
    ''' </summary>
    Private m_intPreviousPreviewScrollPos As Integer
    ''' <summary>
    ''' While False, vsbPreview_ValueChanged ignores value changes. SyncPreviewScrollBar clears it
    ''' while setting Value itself, so the text boxes are not scrolled twice.
    ''' </summary>
    Private m_blnDoSyncScrollBar As Boolean

    Private Sub vsbPreview_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles vsbPreview.ValueChanged

        ' == Variables Block Begin ==
        Dim intAmountChanged As Integer

        If (m_blnDoSyncScrollBar = False) Then Exit Sub
        Dim previewScrollInfo As SCROLLINFO = GetPreviewScrollBarInfo()

        previewScrollInfo.nPos = vsbPreview.Value

        ' Relative amount, because EM_LINESCROLL scrolls by a line count, not to an absolute line.
        ' For example, moving from 3 to 7 scrolls both boxes down 4 lines.
        intAmountChanged = vsbPreview.Value - m_intPreviousPreviewScrollPos
        SendMessage(Me.txtPreviewData.Handle, EM_LINESCROLL, 0, intAmountChanged)
        SendMessage(Me.txtPreviewAddress.Handle, EM_LINESCROLL, 0, intAmountChanged)

        m_intPreviousPreviewScrollPos = vsbPreview.Value

    End Sub

    Private Sub pnlPreview_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlPreview.Resize


        ' PreviewResized matches no case in SyncPreviewScrollBar, so only the range, page size and
        ' enabled state are refreshed. The current position is kept.
        SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.PreviewResized)
    End Sub

#Region "Event"
    Private Sub lstOutputDataList_OutputDataAdd(ByVal sender As OutputDataSupport2.OutputDataListView, ByVal e As OutputDataSupport2.OutputDataListView.OutputDataChangeEventArgs) Handles lstOutputDataList.OutputDataAdd

        Dim blankOutputData As OutputIOData
        ' Its row index comes from the event, so the new entry lands at the row the user chose.
        blankOutputData = OutputIOData.CreateBlankOutputData(e.TargetRowIndex)

        Using outputDataEdit As New OutputDataEditForm
            outputDataEdit.OutputData = blankOutputData
            outputDataEdit.DataTypeMessageMap = sender.DataTypeMessageMap
            If (outputDataEdit.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                ' The blank row is removed before inserting and then re-added, so it stays the
                ' last row after the new entry.
                sender.DeleteBlankData()
                sender.AddOutputData(e.TargetRowIndex, outputDataEdit.OutputData)
                sender.AddBlankData(Nothing)
            End If
        End Using
    End Sub

    Private Sub lstOutputDataList_OutputDataEdit(ByVal sender As OutputDataSupport2.OutputDataListView, ByVal e As OutputDataSupport2.OutputDataListView.OutputDataChangeEventArgs) Handles lstOutputDataList.OutputDataEdit

        Using outputDataEdit As New OutputDataEditForm
            outputDataEdit.OutputData = CType(e.TargetOutputData, OutputIOData)
            outputDataEdit.DataTypeMessageMap = sender.DataTypeMessageMap
            If (outputDataEdit.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                ' Runs only on OK. On Cancel the list keeps its previous data for that row.
                sender.UpdateOutputData(e.TargetRowIndex, outputDataEdit.OutputData)
            End If
        End Using
    End Sub

    Private Sub lstOutputDataList_PreviewDataUpdate(ByVal sender As OutputDataSupport2.OutputDataListView, ByVal e As OutputDataSupport2.OutputDataListView.PreviewDataUpdateEventArgs) Handles lstOutputDataList.PreviewDataUpdate
        ShowPreview(e.OutputData)
    End Sub

    Private Sub lstOutputDataList_SelectedIndexChanged(ByVal sender As OutputDataSupport2.OutputDataListView, ByVal e As OutputDataSupport2.OutputDataListView.SelectedIndexChangedEventArgs) Handles lstOutputDataList.SelectedIndexChanged
        SelectPreviewData(e.TargetRowIndex, e.TargetOutputData)
    End Sub
#End Region

#Region "Methods"

#Region "Designer"

    ''' <summary>
    ''' Created in InitControl rather than by the designer. Assigning it to this WithEvents field is
    ''' what connects the Handles clauses below.
    ''' </summary>
    Private WithEvents lstOutputDataList As OutputDataSupport2.OutputDataListView


#End Region
#End Region

#Region "Constatnts"
    Private Const EM_SCROLL As UInt32 = 181
    ''' <summary>
    ''' Standard Win32 edit-control message that scrolls by lines. The line count goes in lParam.
    ''' </summary>
    Private Const EM_LINESCROLL As UInt32 = 182
    <DllImport("coredll.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto, SetLastError:=True)> _
     Public Shared Function SendMessage_CE(ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32

    End Function
    ''' <summary>
    ''' Standard Win32 scroll codes, as used with EM_SCROLL.
    ''' </summary>
    Private Enum ScrollParams As UInteger
        SB_LINEUP = 0
        SB_LINEDOWN = 1
        SB_PAGEUP = 2
        SB_PAGEDOWN = 3
    End Enum
    ''' <summary>
    ''' Values equal tcNormal.SelectedIndex for each page.
    ''' </summary>
    Private Enum TabPages As Integer
        OutputSetting = 0
        OutputDataSetting = 1
    End Enum

    ''' <summary>
    ''' Tells SyncPreviewScrollBar which position rule to apply after refreshing the range.
    ''' </summary>
    Private Enum SyncPreviewScrollBarTriggers As Integer
        OutputDataSeted = 0
        PreviewResized = 1
        OutputDataSelected = 2
    End Enum

#End Region


    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto, SetLastError:=True)> _
Private Shared Function SendMessage_XP(ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32
    End Function

    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32

        ' Windows CE has SendMessage in coredll.dll, and desktop Windows has it in user32.dll. The
        ' platform check picks the matching P/Invoke at run time.
        If Environment.OSVersion.Platform = PlatformID.WinCE Then
            Return SendMessage_CE(hWnd, wMsg, wParam, lParam)
        Else 'Windows
            Return SendMessage_XP(hWnd, wMsg, wParam, lParam)
        End If

    End Function


    '《========================================================================================
    '日付                :2008/11/11
    '処理概要            :OutputDataList変更処理、
    '対象ファイル名      ：SettingForm.vb　　　　　　
    '========================================================================================】
#Region "OutputDataList変更処理"
#Region "【OutputDataList変更処理】SetControlData"
    Private Sub SetControlData()
        Dim outputNos() As Integer = Nothing
        Dim outputDataList As List(Of OutputDataSupport2.OutputData)

        ' outputNos comes back ByRef as the numbers after the first empty slot. It stays Nothing
        ' when there are none.
        outputDataList = GetOutputDataList(outputNos)

        Me.lstOutputDataList.DispOutputDataList(outputDataList)

        ' -1 is passed as the row index of the blank entry that trails the list.
        Me.lstOutputDataList.AddBlankData(OutputIOData.CreateBlankOutputData(-1))

        ' Runs after the blank row is added, so numbers following the first gap are removed from
        ' the list view.
        Me.lstOutputDataList.DeleteOutputData(outputNos)

        ' A newly loaded list always starts the preview scroll bar at the top.
        Me.SyncPreviewScrollBar(SettingForm.SyncPreviewScrollBarTriggers.OutputDataSeted)
    End Sub
#End Region

#Region "【OutputDataList変更処理】PreviwUpdatedProc"
    Private Sub PreviwUpdatedProc()
        Dim tmpList As List(Of OutputDataSupport2.OutputData) = Nothing
        Dim outputNos() As Integer = Nothing

        tmpList = GetOutputDataList(outputNos)

        Me.lstOutputDataList.DispOutputDataList2(tmpList)
    End Sub
#End Region

#Region "【OutputDataList変更処理】InitControl"
    Private Sub InitControl()

        lstOutputDataList = New OutputDataSupport2.OutputDataListView
        Me.pnlOutputDataList.Controls.Add(lstOutputDataList)


        ' Anchoring all four sides makes the list view grow and shrink with pnlOutputDataList.
        Me.lstOutputDataList.Anchor = CType( _
                AnchorStyles.Top + AnchorStyles.Bottom + AnchorStyles.Left + AnchorStyles.Right, AnchorStyles)
        Me.lstOutputDataList.[Font] = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lstOutputDataList.Location = New System.Drawing.Point(10, 13)
        Me.lstOutputDataList.Name = "lstOutputDataList"
        Me.lstOutputDataList.Size = New System.Drawing.Size(904, 362)
        Me.lstOutputDataList.TabIndex = 0

        ' Set before InitControl(unitNo) along with MessageData, so the list view is configured
        ' when it initialises.
        Me.lstOutputDataList.OutputDataType = OutputDataSupport2.OutputDataListView.OutputTypes.ExOutput

        Me.lstOutputDataList.MessageData = "OutputIO"


        Me.lstOutputDataList.InitControl(unitNo)

        Me.txtPreviewAddress.Text = ""
        Me.txtPreviewData.Text = ""
        Me.SetMessage()

    End Sub
#End Region

#End Region


    '》========================================================================================
    ' 日      付          ：2008/06/13
    ' 処理概要            ： GetOutputDataList処理
    ' 対象ファイル        ： SettingForm.vb
    '========================================================================================

#Region "GetOutputDataList処理"
    Private Function GetOutputDataList(ByRef deleteOutputNos() As Integer) As List(Of OutputDataSupport2.OutputData)
        Dim outputDataList As New List(Of OutputDataSupport2.OutputData)
        Dim deleteOutputNoList As New List(Of Integer)

        deleteOutputNos = Nothing

        Dim emptyFlag As Boolean = False

        ' Slots 0 to 1023 are read as "outputN" and "titleN" from the unit data.
        For outputNo As Integer = 0 To 1023

            Dim dataIdent As String = Nothing
            FZ_FormBase.FZ_FormBase.GetUnitData(Me.unitNo, "output" & outputNo, dataIdent)

            Dim titleIdent As String = Nothing
            FZ_FormBase.FZ_FormBase.GetUnitData(Me.unitNo, "title" & outputNo, titleIdent)

            ' The first slot with an empty data ident ends the list. It is neither added nor
            ' marked for deletion. Every slot after it is marked for deletion whatever it holds.
            ' For example, if slots 0 and 1 are set and slot 2 is empty, the list holds 0 and 1,
            ' and 3 to 1023 are returned for deletion.
            If (emptyFlag = False AndAlso String.IsNullOrEmpty(dataIdent)) Then
                emptyFlag = True
            ElseIf (emptyFlag) Then
                deleteOutputNoList.Add(outputNo)
            Else
                outputDataList.Add(New OutputIOData(outputNo, dataIdent, titleIdent))
            End If
        Next

        If (deleteOutputNoList.Count > 0) Then
            deleteOutputNos = deleteOutputNoList.ToArray
        End If

        Return outputDataList
    End Function
#End Region

#Region "message表示"
    Private Sub SetMessage()
        btnOK.Text = MessageManager.GetText("OK")
        'CancelはWin32.winuser.hモジュールの定数の使用は危ない　WINUSER.CANCEL
        btnCancel.Text = MessageManager.GetText("Cancel")
        BtnSettingOutput.Text = MessageManager.GetText("SettingOutput")
        tabSettingOutputData.Text = MessageManager.GetText("SettingOutputData")
    End Sub
#End Region

    Private Sub SyncPreviewScrollBar(ByVal trigger As SyncPreviewScrollBarTriggers, Optional ByVal moveLineCount As Integer = 0)

        Dim previewScrollInfo As SCROLLINFO = GetPreviewScrollBarInfo()

        ' The page covering the whole range 0..nMax means all preview text fits. The bar is then
        ' disabled and reset to 0 instead of showing a range that cannot scroll.
        If previewScrollInfo.nPage - 1 = previewScrollInfo.nMax Then
            Me.vsbPreview.Enabled = False
            Me.vsbPreview.Maximum = Me.vsbPreview.Minimum
            Me.vsbPreview.LargeChange = CInt(previewScrollInfo.nPage)
            Me.vsbPreview.Value = 0
            Me.m_intPreviousPreviewScrollPos = 0
            Exit Sub
        Else
            If Me.vsbPreview.Enabled = False Then
                Me.vsbPreview.Enabled = True
            End If
        End If


        ' WinForms caps Value at Maximum - LargeChange + 1, the same limit Win32 sets with nMax
        ' and nPage. Copying both keeps the two bars' ranges equal.
        Me.vsbPreview.Maximum = previewScrollInfo.nMax
        Me.vsbPreview.LargeChange = CInt(previewScrollInfo.nPage)

        Select Case trigger
            Case SyncPreviewScrollBarTriggers.OutputDataSeted
                m_blnDoSyncScrollBar = False
                Me.vsbPreview.Value = 0
                Me.m_intPreviousPreviewScrollPos = Me.vsbPreview.Value
                Me.m_blnDoSyncScrollBar = True
            Case SyncPreviewScrollBarTriggers.OutputDataSelected
                m_blnDoSyncScrollBar = False
                ' The data text box has already scrolled itself, so its nPos is copied. The
                ' address box is then moved by the same number of lines so the two stay aligned.
                Me.vsbPreview.Value = previewScrollInfo.nPos
                Me.m_intPreviousPreviewScrollPos = Me.vsbPreview.Value
                If moveLineCount <> 0 Then
                    SendMessage(Me.txtPreviewAddress.Handle, EM_LINESCROLL, 0, moveLineCount)
                End If
                m_blnDoSyncScrollBar = True
        End Select

    End Sub
    Private Function GetPreviewScrollBarInfo() As SCROLLINFO
        Dim previewScrollInfo As SCROLLINFO
        ' Win32 requires cbSize to hold the structure size. It is built here as the sum of the
        ' seven field sizes.
        previewScrollInfo.cbSize = CType(Len(previewScrollInfo.cbSize) + Len(previewScrollInfo.fMask) + Len(previewScrollInfo.nMin) + _
                        Len(previewScrollInfo.nMax) + Len(previewScrollInfo.nPage) + Len(previewScrollInfo.nPos) + _
                        Len(previewScrollInfo.nTrackPos), UInteger)
        ' SIF_ALL asks for range, page, position and track position in one call.
        previewScrollInfo.fMask = SIF_ALL
        txtPreviewData.GetScrollInfo(txtPreviewData.Handle, SB_VERT, previewScrollInfo)
        Return previewScrollInfo
    End Function

    Private Sub ShowPreview(ByVal previewData As String)
        ' An empty or null preview clears both boxes and resets the scroll bar to the top.
        If String.IsNullOrEmpty(previewData) = True Then
            Me.txtPreviewAddress.Text = ""
            Me.txtPreviewData.Text = ""
            Me.SyncPreviewScrollBar(SettingForm.SyncPreviewScrollBarTriggers.OutputDataSeted, 0)
            Exit Sub
        End If

        Dim Length As Integer
        Dim block As String
        Dim displayData As String
        Dim dataArray() As String

        ' Each space-separated token is one value of the dump. Its index is its byte offset.
        dataArray = previewData.Split(New Char() {" "c})
        block = ""
        Me.txtPreviewAddress.Text = ""
        Me.txtPreviewData.Text = ""

        Dim index As Integer
        For index = 0 To dataArray.Length - 1
            Length = index
            displayData = dataArray(Length)
            ' Every 16th token starts a line. The previous line's block is flushed, and for a
            ' non-empty token an 8-digit hex address is added. Example: with 20 tokens the data
            ' box gets one 16-token line and one 4-token line, and the address box reads 00000000
            ' then 00000010.
            If (Length Mod COUNT_COLUMN_ALL) = 0 Then

                Me.txtPreviewData.Text = Me.txtPreviewData.Text & block.Trim

                ' An empty token at a line start adds no address or line break. A trailing space
                ' in the input therefore does not create an empty line.
                If String.IsNullOrEmpty(displayData) = False Then
                    If Length = 0 Then
                        Me.txtPreviewAddress.Text = (String.Format("{0,8:x8}", 0))
                    Else
                        Me.txtPreviewAddress.Text = (Me.txtPreviewAddress.Text & (String.Format("{0}{1,8:x8}", vbCrLf, Length)))
                        Me.txtPreviewData.Text = (Me.txtPreviewData.Text & vbCrLf)
                    End If
                End If
                block = displayData
            Else
                ' Tokens 8, 24, 40 and so on get two spaces instead of one, splitting each line
                ' into two groups of 8.
                If (Length Mod COUNT_COLUMN_HALF) = 0 Then
                    block = block & "  " & displayData
                Else
                    block = block & " " & displayData
                End If
            End If
        Next index
        ' Appends the last, possibly partial line, which the loop only flushes when a new line
        ' starts.
        If (String.IsNullOrEmpty(block.Trim) = False) Then
            Me.txtPreviewData.Text = Me.txtPreviewData.Text & block.Trim
        End If

        Me.SyncPreviewScrollBar(SettingForm.SyncPreviewScrollBarTriggers.OutputDataSeted, 0)

    End Sub

    Private Sub SelectPreviewData(ByVal rowIndex As Integer, ByVal outputData As OutputDataSupport2.OutputData)

        Dim currentLine As Integer
        Dim nowLine As Integer

        ' Null, End and Blank entries have no bytes in the preview, so only the selection is
        ' cleared.
        If (outputData Is Nothing) OrElse outputData.DataType = OutputDataSupport2.OutputData.DataTypes.[End] OrElse outputData.DataType = OutputDataSupport2.OutputData.DataTypes.Blank Then
            Me.txtPreviewData.SelectionLength = 0
            Exit Sub
        End If

        Dim startOffset As Integer = outputData.Offset
        Dim dispOffset As Integer
        Dim dispLength As Integer = outputData.DataSize
        Dim startSpace As Integer
        Dim startLine As Integer = CInt(Math.Floor(startOffset / COUNT_COLUMN_ALL))
        Dim endLine As Integer = CInt(Math.Floor((startOffset + dispLength - 1) / COUNT_COLUMN_ALL))
        Dim selSpace As Integer
        Dim selLine As Integer
        Dim selStarIndex As Integer
        Dim selEndIndex As Integer
        Dim selLength As Integer

        startSpace = 0
        If startOffset > 0 Then
            ' The character position assumes two characters per token, one space between tokens,
            ' one extra space at each 8-token group, and CRLF in place of the space at each line
            ' end. Example: offset 9 gives 9 + 1 = 10 separators, so the selection starts at 18 +
            ' 10 = 28. Offset 16 gives 15 + 1 + 2 = 18, so it starts at 50, the first character of
            ' line two.
            startSpace = startOffset - startLine
            startSpace = startSpace + (CInt(Math.Floor((CDbl(startOffset) / CDbl(COUNT_COLUMN_HALF)))) - startLine)
            If (startLine > 0) Then
                startSpace = startSpace + startLine * Len(vbCrLf)
            End If
        End If

        selSpace = 0
        selStarIndex = CInt(Math.Floor((CDbl(startOffset) / CDbl(COUNT_COLUMN_HALF))))
        ' Counts 8-byte group boundaries crossed inside the selection. Line boundaries are
        ' included, because 16 is a multiple of 8.
        selEndIndex = CInt(Math.Floor((CDbl((startOffset + dispLength) - 1) / CDbl(COUNT_COLUMN_HALF))))

        selLine = endLine - startLine
        selSpace = selEndIndex - selStarIndex

        If dispLength > 0 Then
            ' There is one separator per gap between selected tokens, plus one more per group
            ' boundary. At a line break these make the two characters of CRLF, so adding and
            ' subtracting selLine * 2 leaves the length unchanged. Example: offset 14, size 4
            ' selects 8 + 3 + 1 = 12 characters, starting at 43.
            selLength = dispLength - 1
            selLength = selLength + selSpace
            If selLine > 0 Then
                selLength = selLength + (selLine * Len(vbCrLf))
                selLength = selLength - (selLine * 2)
            End If
        End If

        With Me.txtPreviewData
            ' With DataSize 0, selLength stays 0 and the selection is empty at the start position.
            .Select(startOffset * 2 + startSpace, dispLength * 2 + selLength)
        End With

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Bug概要　　　　　　：出力データ行全体表示されのが見えないの問題
        '修正内容　　　　　　: add　ON
        currentLine = Me.txtPreviewData.GetFirstVisibleLine()
        nowLine = currentLine
        '''''''''''''''''''''''end''''''''''''''''''''''''''''''''''''''add　ON

        Me.txtPreviewData.ScrollToCaret()

        'Add Start 2009/03/04
        nowLine = Me.txtPreviewData.GetFirstVisibleLine()
        ' ScrollToCaret scrolls only the data box. The line difference is passed on so the address
        ' box and scroll bar follow by the same amount.
        If currentLine <> nowLine Then
            Me.SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.OutputDataSelected, nowLine - currentLine)
        End If
        'Add End
    End Sub
    '========================================================================================】
End Class
