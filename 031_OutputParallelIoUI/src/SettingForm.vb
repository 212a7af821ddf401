' Edits the parallel output data of one unit. LoadSetting reads up to 1024 output slots from the
' unit's data store, shows them in an output data list, and shows the list's preview values bit by
' bit in a ListView. The list raises events for add, edit, preview update and selection; the
' handlers open edit dialogs, redraw the preview and select the matching preview row. The preview
' ListView's scroll range is copied into the separate vsbPreview scroll bar, and moves of that bar
' are sent back to the ListView as window messages. m_blnDoSyncScrollBar keeps code-driven bar
' changes from being sent back again.
#Region " Imports "

Imports System
Imports System.Collections.Generic

Imports FZ_FormBase
Imports ProcItemDialog
Imports OutputDataSupport2

Imports System.Windows.Forms

#End Region

Public Class SettingForm
    Inherits ProcItemSettingForm

#Region " Declarations "

    Public Declare Auto Function SendMessage_CE Lib "coredll.dll" Alias "SendMessage" (ByVal hWnd As IntPtr, _
                                                                              ByVal wMsg As Integer, _
                                                                              ByVal wParam As Integer, _
                                                                              ByVal lParam As Integer) As Integer

    Private Declare Auto Function SendMessage_XP Lib "user32.dll" Alias "SendMessage" (ByVal hWnd As IntPtr, _
                                                                              ByVal wMsg As Integer, _
                                                                              ByVal wParam As Integer, _
                                                                              ByVal lParam As Integer) As Integer

    ''' <summary>
    ''' Picks the native SendMessage entry point at run time: coredll.dll when the platform reports
    ''' WinCE, user32.dll otherwise. The caller's arguments and the return value pass through
    ''' unchanged.
    ''' </summary>
    Public Shared Function SendMessage(ByVal hWnd As IntPtr, _
                                       ByVal wMsg As Integer, _
                                       ByVal wParam As Integer, _
                                       ByVal lParam As Integer) As Integer
        Dim retValue As Integer

        If (System.Environment.OSVersion.Platform = PlatformID.WinCE) Then
            retValue = SendMessage_CE(hWnd, wMsg, wParam, lParam)
        Else
            retValue = SendMessage_XP(hWnd, wMsg, wParam, lParam)
        End If

        Return retValue
    End Function

    ''' <summary>
    ''' Unit whose data is read and written. LoadSetting sets it before any control is created,
    ''' because InitControl and GetOutputDataList both pass it on.
    ''' </summary>
    Private unitNo As Integer

    Private Enum TabPages

        '出力データ設定画面
        OutputDataSetting

    End Enum
    'WindowState
    Private Const FORM_WINDOWSTATE_MINIMIZED As Integer = &H1

    'フォームサイズ最小サイズ
    Private ReadOnly MinimumSizeForm As Size

    '-- 画面部品
    Private Enum SyncPreviewScrollBarTriggers

        OutputDataSeted
        PreviewResized
        OutputDataSelected

    End Enum

    ''' <summary>
    ''' Created in code by InitControl rather than placed on the form, so its events reach the
    ''' handlers below only after InitControl has run.
    ''' </summary>
    Private WithEvents lstOutputDataList As OutputDataSupport2.OutputDataListView

    ''' <summary>
    ''' Bar value at the last sync. The ValueChanged handler subtracts it from the new value to get
    ''' how many lines the preview must move.
    ''' </summary>
    Private m_intPreviousPreviewScrollPos As Integer
    ''' <summary>
    ''' While False, vsbPreview_ValueChanged ignores value changes. SyncPreviewScrollBar clears it
    ''' around its own assignments so that they do not scroll the ListView a second time.
    ''' </summary>
    Private m_blnDoSyncScrollBar As Boolean

    Private m_BitOn As String
    Private m_BitOff As String
    ''' <summary>
    ''' Format string for the first preview column. ShowPreview fills it with the 1-based row
    ''' number.
    ''' </summary>
    Private m_strValueOutputNo As String


#End Region

#Region " Methods "

    ''' <summary>
    ''' 設定画面用コントロールの初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub LoadSetting(ByVal unitNo As Integer)
        ' Stored first, because InitControl and SetControlData both read this field.
        Me.unitNo = unitNo

        ' The language is set before InitControl, because InitControl calls SetMessage, which
        ' reads every caption through MessageManager.
        MessageManager.SetLanguage("OutputParallelIo")

        '-- 各設定値とコントロールの関連付け/初期設定
        Me.InitControl()
        Dim FormWidth As Integer
        Dim FormHeight As Integer
        Dim ScreenWidth As Integer
        Dim ScreenHeight As Integer
        FormWidth = Me.Width
        FormHeight = Me.Height

        ScreenWidth = Screen.PrimaryScreen.WorkingArea.Width
        ScreenHeight = Screen.PrimaryScreen.WorkingArea.Height

        ' Each side is clamped to the primary screen's working area. Example: a 1000x700 form on a
        ' 1280x600 working area becomes 1000x600.
        Me.Size = New Size(Math.Min(FormWidth, ScreenWidth), Math.Min(FormHeight, ScreenHeight))
        '-- 設定値による各コントロールの設定
        Me.SetControlData()
    End Sub

    ''' <summary>
    ''' 動的更新要素が更新された場合に呼ばれる関数
    ''' </summary>
    ''' <remarks>
    ''' 出力データプレビューを更新する
    ''' </remarks>
    Public Overrides Sub ValueUpdatedProc()

        ' Re-reads the unit's slots and hands them to the list. A blank row is not re-added here,
        ' unlike in SetControlData.
        Me.PreviwUpdatedProc()

    End Sub

    ''' <summary>
    ''' OKボタン押下時
    ''' </summary>
    ''' <param name="sender">対象オブジェクト</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks>[処理概要/特記事項]</remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.EndEditOk()
    End Sub

    ''' <summary>
    ''' キャンセルボタン押下時
    ''' </summary>
    ''' <param name="sender">対象オブジェクト</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks>[処理概要/特記事項]</remarks>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.EndEditCancel()
    End Sub

    ''' <summary>
    ''' タブ管理コントロールのインデックス変更時
    ''' </summary>
    ''' <param name="sender">対象オブジェクト</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks>[処理概要/特記事項]</remarks>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        '-- すべてのタブに同じボタンを配置せず、それらしく操作できそうなタブ切り替えイベントを使って実装

        '-- タブが切り替わった際にボタンをコントロールしやすそうなタブと共有するようにコントロールの配置をかえます
        '   タブを切り替える際は共有するタブとのコントロール共有元を切り替える
        Dim selectedIndex As Integer

        ' The buttons are re-parented onto whichever tab is shown, so one OK/Cancel pair serves
        ' every tab. Adding a control to another Controls collection removes it from its old
        ' parent.
        selectedIndex = tcNormal.SelectedIndex
        If selectedIndex < 0 Then
            'なにも選択されていない
            Exit Sub
        End If

        '-- ボタンコントロールを選択されたタブコントロールにコントロールをコピー
        tcNormal.TabPages.Item(selectedIndex).Controls.Add(Me.btnOK)
        tcNormal.TabPages.Item(selectedIndex).Controls.Add(Me.btnCancel)

        '-- 表示順を入れ替え
        Me.btnOK.BringToFront()
        ' BringToFront keeps the buttons above the tab's own controls after the move.
        Me.btnCancel.BringToFront()

    End Sub

    Private Sub vsbPreview_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles vsbPreview.ValueChanged
        ' Code-driven changes made while the flag is False stop here. Otherwise they would send a
        ' second scroll to a ListView that is already in place.
        If Me.m_blnDoSyncScrollBar = False Then
            '-- ValueChangedイベントだけが発生し、Scrollイベントでなければ
            'Preview画面のValueChangedイベント内で変更通知なしにScrollBarのValueをかえた場合
            Exit Sub
        End If

        '-- 上か下にスクロールした
        Dim info As Win32.SCROLLINFO = Me.GetPreviewScrollBarInfo()
        Dim lineCount As Integer
        info.nPos = vsbPreview.Value
        ' The delta in lines is taken from the last stored position. Example: previous 3, new 5
        ' gives 2 lines, sent as 2 * 16 in lParam; moving up gives a negative count.
        lineCount = vsbPreview.Value - Me.m_intPreviousPreviewScrollPos
        SettingForm.SendMessage(lstParallelPreview.Handle, 4116, 0, lineCount * 16)
        ' The new position is stored so that the next change is measured from here.
        Me.m_intPreviousPreviewScrollPos = vsbPreview.Value
    End Sub

    ''' <summary>
    ''' After a resize only the bar's range and page size are refreshed. The PreviewResized case
    ''' leaves the bar's value as it is.
    ''' </summary>
    Private Sub pnlPreview_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlPreview.Resize
        '-- サイズが変更された
        Me.SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.PreviewResized)

    End Sub

    Private Sub lstOutputDataList_OutputDataAdd(ByVal sender As OutputDataSupport2.OutputDataListView, _
                                                ByVal e As OutputDataSupport2.OutputDataListView.OutputDataChangeEventArgs) Handles lstOutputDataList.OutputDataAdd
        ' The blank data is created for the clicked row index. If the dialog is not closed with
        ' OK, the list is left untouched.
        Dim outputData As OutputParallelData

        '新規作成の空データを作成し    
        outputData = OutputParallelData.CreateBlankOutputData(e.TargetRowIndex)
        Using newForm As New OutputDataSelectForm
            newForm.OutputData = outputData
            newForm.DataTypeMessageMap = sender.DataTypeMessageMap
            If newForm.ShowDialog <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If
            ' The trailing blank row is removed before the insert and appended again after it, so
            ' that exactly one blank row stays at the end of the list.
            sender.DeleteBlankData()
            sender.AddOutputData(e.TargetRowIndex, newForm.OutputData)
            'OKクリックの場合、リストの最後に空行を追加する
            sender.AddBlankData(Nothing)
        End Using

    End Sub

    ''' <summary>
    ''' The dialog is chosen by data type: OutputData and OutputJudge each have their own edit form,
    ''' and OutputTime reuses the selection form. Any other type opens nothing. The row is updated
    ''' only when the dialog returns OK.
    ''' </summary>
    Private Sub lstOutputDataList_OutputDataEdit(ByVal sender As OutputDataSupport2.OutputDataListView, _
                                                ByVal e As OutputDataSupport2.OutputDataListView.OutputDataChangeEventArgs) Handles lstOutputDataList.OutputDataEdit
        Select Case e.TargetOutputData.DataType
            Case OutputData.DataTypes.OutputData
                Using editForm As New OutputDataEditForm
                    editForm.OutputData = DirectCast(e.TargetOutputData, OutputParallelData)
                    editForm.DataTypeMessageMap = sender.DataTypeMessageMap
                    If editForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        sender.UpdateOutputData(e.TargetRowIndex, editForm.OutputData)
                    End If
                End Using

            Case OutputData.DataTypes.OutputJudge
                Using editForm As New OutputJudgeDataEditForm
                    editForm.OutputData = DirectCast(e.TargetOutputData, OutputParallelData)
                    editForm.DataTypeMessageMap = sender.DataTypeMessageMap
                    If editForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        sender.UpdateOutputData(e.TargetRowIndex, editForm.OutputData)
                    End If
                End Using

            Case OutputData.DataTypes.OutputTime
                Using editForm As New OutputDataSelectForm
                    editForm.OutputData = DirectCast(e.TargetOutputData, OutputParallelData)
                    editForm.DataTypeMessageMap = sender.DataTypeMessageMap
                    If editForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        sender.UpdateOutputData(e.TargetRowIndex, editForm.OutputData)
                    End If
                End Using

        End Select
    End Sub

    ''' <summary>
    ''' previewData is the comma-separated value string that ShowPreview parses.
    ''' </summary>
    Private Sub lstOutputDataList_PreviewDataUpdate(ByVal sender As OutputDataSupport2.OutputDataListView, _
                                                  ByVal e As OutputDataSupport2.OutputDataListView.PreviewDataUpdateEventArgs) Handles lstOutputDataList.PreviewDataUpdate
        '' プレビュー表示をアップデート
        Me.ShowPreview(e.OutputData)

    End Sub

    ''' <summary>
    ''' The list row index is also used as the preview row index, because ShowPreview adds one
    ''' preview row per value in list order.
    ''' </summary>
    Private Sub lstOutputDataList_SelectedIndexChanged(ByVal sender As OutputDataSupport2.OutputDataListView, _
                                                       ByVal e As OutputDataSupport2.OutputDataListView.SelectedIndexChangedEventArgs) Handles lstOutputDataList.SelectedIndexChanged
        Me.SelectPreviewData(e.TargetRowIndex, e.TargetOutputData)
    End Sub

    ''' <summary>
    ''' コントロールの初期化を行う
    ''' </summary>
    ''' <remarks>[処理概要/特記事項]</remarks>
    Private Sub InitControl()

        '出力データリスト
        Me.lstOutputDataList = New OutputDataSupport2.OutputDataListView
        ' The list is anchored on all four sides, so it grows with pnlOutputDataList. Its output
        ' type and message set are assigned before InitControl is called with the unit number.
        Me.pnlOutputDataList.Controls.Add(Me.lstOutputDataList)
        Me.lstOutputDataList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                                        Or System.Windows.Forms.AnchorStyles.Left) _
                                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstOutputDataList.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lstOutputDataList.Location = New System.Drawing.Point(10, 13)
        Me.lstOutputDataList.Name = "lstOutputDataList"
        Me.lstOutputDataList.Size = New System.Drawing.Size(908, 386)
        Me.lstOutputDataList.TabIndex = 0
        Me.lstOutputDataList.OutputDataType = OutputDataSupport2.OutputDataListView.OutputTypes.OutputDataParallel
        Me.lstOutputDataList.MessageData = "OutputParallelIo"
        Me.lstOutputDataList.InitControl(Me.unitNo)

        '-- プレビュー領域
        Me.lstParallelPreview.Items.Clear()
        ' The preview is styled as full-row, single-select and disabled. Rows are selected only
        ' from code, by SelectPreviewData.
        OutputDataSupport2.Common.SetListViewStyles(Me.lstParallelPreview, OutputDataSupport2.Common.ListViewStyles.FullRowSelect Or _
                                                     OutputDataSupport2.Common.ListViewStyles.SingleSelect Or _
                                                     OutputDataSupport2.Common.ListViewStyles.Disabled)

        'メッセージを設定
        SetMessage()

    End Sub

    ''' <summary>
    ''' 各コントロールに設定値をセットする
    ''' </summary>
    ''' <remarks>[処理概要/特記事項]</remarks>
    Private Sub SetControlData()
        Dim deleteOutputNos() As Integer = Nothing
        Dim outputDataList As List(Of OutputDataSupport2.OutputData)

        ' deleteOutputNos comes back Nothing when no filled slot follows the first empty one.
        outputDataList = Me.GetOutputDataList(deleteOutputNos)

        '-- 出力データリストにセット
        Me.lstOutputDataList.DispOutputDataList(outputDataList)
        ' One blank row is appended after the loaded data. Filled slots found after the first gap
        ' are then passed to DeleteOutputData.
        Me.lstOutputDataList.AddBlankData(OutputParallelData.CreateBlankOutputData(-1))
        Me.lstOutputDataList.DeleteOutputData(deleteOutputNos)

        '-- プレビュー領域にデータをあらかじめ追加しておく
        Me.lstParallelPreview.BeginUpdate()
        ' Columns 0, 17 and 18 hold the row label, the decimal value and the hex value. Columns 1
        ' to 16 hold one bit each.
        Me.lstParallelPreview.Columns(0).Width = -2   '実データに合わせた幅に設定
        Me.lstParallelPreview.Columns(17).Width = -2
        Me.lstParallelPreview.Columns(18).Width = -2
        '-- 列幅は最低でも90
        Me.lstParallelPreview.Columns(0).Width = Math.Max(Me.lstParallelPreview.Columns(0).Width, 90)
        Me.lstParallelPreview.Columns(17).Width = Math.Max(Me.lstParallelPreview.Columns(17).Width, 90)
        Me.lstParallelPreview.Columns(18).Width = Math.Max(Me.lstParallelPreview.Columns(18).Width, 90)

        '最後の隠し項目を削除
        Me.lstParallelPreview.Columns.RemoveAt(19)

        Me.lstParallelPreview.EndUpdate()
        ' Runs after EndUpdate so that the scroll information reflects the finished layout.
        Me.SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)

        ' The preview is filled afterwards, when the list raises PreviewDataUpdate and ShowPreview
        ' runs.
        Me.lstOutputDataList.CreatePreviewData()

    End Sub

    ''' <summary>
    ''' データリストを取得
    ''' </summary>
    ''' <param name="deleteOutputNos"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetOutputDataList(ByRef deleteOutputNos() As Integer) As List(Of OutputDataSupport2.OutputData)
        Dim deleteOutputNoList As List(Of Integer)
        Dim outputList As List(Of OutputDataSupport2.OutputData) = New List(Of OutputDataSupport2.OutputData)
        deleteOutputNoList = New List(Of Integer)
        ' Stays Nothing unless a filled slot follows the first empty one.
        deleteOutputNos = Nothing
        '出力データビットを生成
        FZ_FormBase.FZ_FormBase.SetUnitData(Me.unitNo, "createOutputBitString", 1.0)

        Dim blankFlag As Boolean
        '正誤判定データビットの取得
        Dim wrongDataString As String = Nothing
        ' A comma-separated string read once. Its entries are indexed by slot number in the loop
        ' below.
        FZ_FormBase.FZ_FormBase.GetUnitData(Me.unitNo, "wrongDataString", wrongDataString)

        '間に0でNG判定データがある場合あり
        Dim wrongDatas() As String = wrongDataString.Split(","c)

        '-- 出力データ数分実行
        blankFlag = False
        ' Reads at most 1024 slots, output0 to output1023. The first empty slot ends the data.
        ' Every later filled slot goes to the delete list. Example: 0 and 1 filled, 2 empty, 3
        ' filled gives data 0 and 1 and deletes 3.
        For intNo As Integer = 0 To 1023

            '-- Unitデータを取得
            '   ※出力データの取得
            Dim outputDataString As String = Nothing
            FZ_FormBase.FZ_FormBase.GetUnitData(Me.unitNo, "output" & CStr(intNo), outputDataString)

            Dim title As String = Nothing
            FZ_FormBase.FZ_FormBase.GetUnitData(Me.unitNo, "title" & CStr(intNo), title)

            If blankFlag = False AndAlso String.IsNullOrEmpty(outputDataString) = True Then
                '処理開始位置（空行は読み飛ばす）
                blankFlag = True
            ElseIf blankFlag = True Then
                If String.IsNullOrEmpty(outputDataString) = False Then
                    deleteOutputNoList.Add(intNo)
                End If
            Else
                ' A slot becomes data only while no empty slot has been seen. The slot number,
                ' output string, title and matching wrongDatas entry go into the new item.
                outputList.Add(New OutputParallelData(intNo, outputDataString, title, wrongDatas(intNo)))
            End If

        Next

        If deleteOutputNoList.Count > 0 Then
            ' The out array is produced only when there is something to delete. Callers treat
            ' Nothing as none.
            deleteOutputNos = deleteOutputNoList.ToArray()
        End If

        Return outputList

    End Function

    ''' <summary>
    ''' メッセージの設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetMessage()
        Me.btnOK.Text = MessageManager.GetText("OK")
        Me.btnCancel.Text = MessageManager.GetText("Cancel")
        Me.tabSettingOutputData.Text = MessageManager.GetText("SettingOutputData")
        ' Kept as a format string rather than displayed directly. ShowPreview applies it to each
        ' row number.
        Me.m_strValueOutputNo = MessageManager.GetText("ListValueOutputNo")
        Me.lstParallelPreview.Columns(0).Text = MessageManager.GetText("ListColumnOutputNo")
        ' These two texts replace the 0 and 1 digits of the binary string in ShowPreview.
        Me.m_BitOn = MessageManager.GetText("BitOn")
        Me.m_BitOff = MessageManager.GetText("BitOff")
        Me.lstParallelPreview.Columns(17).Text = MessageManager.GetText("DecValue")
        Me.lstParallelPreview.Columns(18).Text = MessageManager.GetText("HexValue")
    End Sub

    ''' <summary>
    ''' Copies the preview ListView's vertical scroll range into vsbPreview. moveLineCount is used
    ''' only by the OutputDataSelected case; the callers shown pass the default of zero.
    ''' </summary>
    Private Sub SyncPreviewScrollBar(ByVal trigger As SyncPreviewScrollBarTriggers, Optional ByVal moveLineCount As Integer = 0)
        '-- ListViewのスクロール領域の大きさとScrollBarの大きさを同期する
        '   ListViewは表示項目がすべて見えていればスクロールバーを持っていないが、
        '   一方のカラムだけ一行に表示しきれない場合でも、
        '   ListViewのオブジェクトを操作して他方のスクロールバーの大きさを制御できない模様
        Dim scrollInfo As Win32.SCROLLINFO

        scrollInfo = Me.GetPreviewScrollBarInfo
        ' nMax equals nPage - 1 when every row fits the view. Example: rows 0 to 9 (nMax 9) and 10
        ' visible rows (nPage 10). The bar is then disabled and its range collapsed.
        If scrollInfo.nPage - 1 = scrollInfo.nMax Then
            '-- 表示必要な行がない(スクロールバーの移動領域がない)場合
            Me.vsbPreview.Enabled = False
            Me.vsbPreview.Maximum = Me.vsbPreview.Minimum
            Me.vsbPreview.LargeChange = scrollInfo.nPage
            Me.vsbPreview.Value = 0
            ' Reset to 0 so that the next delta starts from the top.
            Me.m_intPreviousPreviewScrollPos = 0

        Else
            '-- スクロールバーで移動できる領域がある
            If Me.vsbPreview.Enabled = False Then
                Me.vsbPreview.Enabled = True
            End If

            '-- 表示領域(nPage)に応じて移動量を設定
            Me.vsbPreview.Maximum = scrollInfo.nMax
            ' The bar's range and page size follow the ListView's, so one bar step equals one
            ' preview line.
            Me.vsbPreview.LargeChange = scrollInfo.nPage

            Select Case trigger
                Case SyncPreviewScrollBarTriggers.OutputDataSeted
                    '-- プレビューデータを更新した場合
                    Me.m_blnDoSyncScrollBar = False
                    Me.vsbPreview.Value = 0
                    Me.m_intPreviousPreviewScrollPos = Me.vsbPreview.Value
                    Me.m_blnDoSyncScrollBar = True

                Case SyncPreviewScrollBarTriggers.OutputDataSelected

                    Me.m_blnDoSyncScrollBar = False
                    ' After EnsureVisible the ListView has already scrolled, so the bar takes the
                    ' ListView's current position instead of pushing its own.
                    Me.vsbPreview.Value = scrollInfo.nPos
                    Me.m_intPreviousPreviewScrollPos = Me.vsbPreview.Value
                    If moveLineCount <> 0 Then
                        ' A non-zero count scrolls the ListView further, in the same units as the
                        ' ValueChanged handler.
                        SettingForm.SendMessage(Me.lstParallelPreview.Handle, 4116, 0, moveLineCount * 16)
                    End If
                    Me.m_blnDoSyncScrollBar = True

                Case SyncPreviewScrollBarTriggers.PreviewResized
                    '-- 表示領域のサイズが変更された場合

            End Select

        End If

    End Sub

    Private Function GetPreviewScrollBarInfo() As Win32.SCROLLINFO
        Dim scrollInfo As Win32.SCROLLINFO
        ' cbSize is the total size of the seven fields. The native call uses it to know how much
        ' of the structure it may fill.
        scrollInfo.cbSize = Len(scrollInfo.cbSize) + Len(scrollInfo.fMask) + _
            Len(scrollInfo.nMin) + Len(scrollInfo.nMax) + Len(scrollInfo.nPage) + Len(scrollInfo.nPos) + Len(scrollInfo.nTrackPos)
        scrollInfo.fMask = 23
        Win32.Initialize()
        ' The mask and bar arguments are passed as they stand. The returned nMin, nMax, nPage and
        ' nPos are what SyncPreviewScrollBar reads.
        Win32.GetScrollInfo(CType(Me.lstParallelPreview.Handle, Long), 1, scrollInfo)
        Return scrollInfo
    End Function

    ''' <summary>
    ''' プレビュー表示
    ''' </summary>
    ''' <param name="previewData"></param>
    ''' <remarks></remarks>
    Private Sub ShowPreview(ByVal previewData As String)
        Dim outputData As String()
        Dim previewString As String
        Dim subItems As String()
        Dim convertData As String
        Dim intNo As Integer
        Dim outputValue As Integer
        Dim outputValue0to15 As Integer

        ' With no data, the rows are cleared and the bar is reset to its empty state.
        If String.IsNullOrEmpty(previewData) = True Then
            'プレビューデータがない
            Me.lstParallelPreview.Items.Clear()
            Me.SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)
            Exit Sub
        End If

        '出力データの数値が格納されている
        outputData = previewData.Split(","c)

        previewString = ""
        Me.lstParallelPreview.Items.Clear()
        intNo = 0

        For Each output As String In outputData
            ' Parsing stops at the first non-numeric entry, so any values after it are not shown.
            If Not IsNumeric(output) Then
                'バッファ数値が数値でない
                Exit For
            End If

            ' Only the low 16 bits are drawn. Example: "-1" gives 65535 and sixteen ones, while
            ' the hex column shows ffffffff.
            outputValue0to15 = Int32.Parse(output) And &HFFFF

            outputValue = Int32.Parse(output)
            '２進数にして上位ビットを０で補完
            convertData = Convert.ToString(outputValue0to15, 2)
            ' The string is padded to 16 digits, leftmost first. Example: "5" becomes "101", then
            ' "0000000000000101", so column 1 shows bit 15 and column 16 shows bit 0.
            convertData = convertData.PadLeft(16, "0"c)
            previewString = convertData.Replace("0", m_BitOff).Replace("1", m_BitOn)

            'データをひとつずつ追加
            subItems = New String(18) {String.Format(m_strValueOutputNo, intNo + 1), _
                                        previewString(0), _
                                        previewString(1), _
                                        previewString(2), _
                                        previewString(3), _
                                        previewString(4), _
                                        previewString(5), _
                                        previewString(6), _
                                        previewString(7), _
                                        previewString(8), _
                                        previewString(9), _
                                        previewString(10), _
                                        previewString(11), _
                                        previewString(12), _
                                        previewString(13), _
                                        previewString(14), _
                                        previewString(15), _
                                        output, _
                                        Convert.ToString(outputValue, 16)}

            Me.lstParallelPreview.Items.Add(New ListViewItem(subItems))

            intNo = intNo + 1

        Next

        ' Adding rows changes the scroll range, so the bar is resynced and returned to the top.
        Me.SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)

    End Sub

    ''' <summary>
    ''' データリストで選択された行データのプレビューを選択
    ''' </summary>
    ''' <param name="rowIndex"></param>
    ''' <param name="outputData"></param>
    ''' <remarks></remarks>
    Private Sub SelectPreviewData(ByVal rowIndex As Integer, ByVal outputData As OutputDataSupport2.OutputData)

        ' A cleared selection, a blank row or a time row has no matching preview row, so the
        ' preview selection is only cleared.
        If outputData Is Nothing OrElse outputData.DataType = OutputDataSupport2.OutputData.DataTypes.None _
            OrElse outputData.DataType = OutputDataSupport2.OutputData.DataTypes.OutputTime Then

            '-- 行選択が解除された
            Me.PreviewListSelectionClear()
            Exit Sub
        End If

        ' Rows beyond the preview are skipped, for example when parsing stopped early or the blank
        ' row is selected.
        If Me.lstParallelPreview.Items.Count > rowIndex Then
            'データ行が存在する
            '-- データ行を選択
            Me.lstParallelPreview.Items(rowIndex).Selected = True
            Me.lstParallelPreview.EnsureVisible(rowIndex)
            ' EnsureVisible may have scrolled the ListView, so the bar is synced to its new
            ' position.
            Me.SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.OutputDataSelected)

        End If

    End Sub

    Private Sub PreviewListSelectionClear()
        '-- プレビューの選択行表示をクリア
        Dim item As ListViewItem

        For Each item In Me.lstParallelPreview.Items
            item.Selected = False
        Next

    End Sub

    Private Sub PreviwUpdatedProc()
        Dim deleteNo As Integer() = Nothing
        Dim outputDataList As List(Of OutputDataSupport2.OutputData)
        ' The list of slots to delete is read but not passed on. DispOutputDataList2 receives only
        ' the loaded data.
        outputDataList = Me.GetOutputDataList(deleteNo)
        Me.lstOutputDataList.DispOutputDataList2(outputDataList)

    End Sub

#End Region

End Class
