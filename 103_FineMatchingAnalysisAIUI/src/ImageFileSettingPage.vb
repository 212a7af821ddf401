' Hosts the image-file list page of a processing-item dialog and keeps a grid of image files, a
' toolbar, per-type counters and two floating tool windows in step with one shared
' ImageFileSettingPageModel. LoadSettings builds the model and then the controls, so it must run
' before any focus call. GotFocusProc and LostFocusProc load and save the model's list and show or
' hide the selected tool window. ShowTool keeps at most one tool window selected and marks its
' menu item. OnUpdate routes refresh requests by flag to the list, counter and tool-window
' updaters.
Imports FZ_CustomControlXP
Imports System.ComponentModel
Imports TDM_Editor
Imports VariableManager
Imports ProcItemDialog
Imports FZ_FormBaseXP
Imports FZ_PanDAFormXP
Imports TDM_Editor.Common

Public Class ImageFileSettingPage
    Inherits ProcItemSettingPage
    ''' <summary>
    ''' Flags for OnUpdate. All is -1, so every bit is set, but OnUpdate skips the ImageFileListData
    ''' step when exactly All is passed.
    ''' </summary>
    <Flags()> Public Enum UpdateType
        ImageFileList = &H1
        ToolWindow = &H10
        ImageFileListData = &H100
        All = -1
    End Enum
    Public ReadOnly Overrides Property State() As SettingState
        Get
            Return Nothing
        End Get
    End Property
    Private m_model As ImageFileSettingPageModel = Nothing
    Public ReadOnly Overrides Property Title() As String
        Get
            Return Common.GetText("PageImageFileSetting")
        End Get
    End Property
    ''' <summary>
    ''' The page counts as empty unless Common.IsAllEditableParameter is true for this unit.
    ''' </summary>
    Public ReadOnly Overrides Property IsEmpty() As Boolean
        Get
            If Common.IsAllEditableParameter(Me.UnitNo) Then
                Return False
            Else
                Return True
            End If
        End Get
    End Property

    Private m_isFocus As Boolean = False
    ''' <summary>
    ''' Stays True until the first GotFocusProc finishes. Only that first call builds the folder
    ''' filter and gives the grid the input focus.
    ''' </summary>
    Private m_isFirstLoad As Boolean = True

    ''' <summary>
    ''' Holds only the tool windows whose content was Visible when InitControl ran. ShowTool and
    ''' OnUpdate_ToolWindow loop over this list.
    ''' </summary>
    Private m_childToolWindowForms As New List(Of ToolWindowForm)
    Private m_selectedToolWindowForm As ToolWindowForm = Nothing
    Private m_selectImageWindow As SelectImageWindow = Nothing
    Private m_fixReferenceErrorWindow As FixReferenceErrorWindow = Nothing

	Public Overrides Sub LoadSettings(ByVal unitNo As Integer, ByVal pageInfo As VariableManager.XmlNodeInfo, ByVal paramDef As VariableManager.ParamDefinitionCollection)
		MyBase.LoadSettings(unitNo, pageInfo, paramDef)
		m_model = New ImageFileSettingPageModel(unitNo)

		SetMessageText()
		InitControl()
	End Sub

	Public Overrides Sub GotFocusProc()
		MyBase.GotFocusProc()
		m_isFocus = True
		' Reloads the list from the model on every focus, so edits saved in LostFocusProc are read
		' back each time.
		m_model.LoadImageFileList()
		If m_isFirstLoad Then
			' On the first focus the checked folders become the model's path filter before the
			' grid is bound.
			m_selectImageWindow.MakeCheckedFolderPathList()
			'ファイルパスの絞込み
			m_model.FilterImageFilePathList = m_selectImageWindow.CheckedFolderPathList
		End If
		dgvImageFileList.SetDataTable(m_model.ImageFileList)

		dgvImageFileList.SetCommentFixedPhrase(m_model.CommentFixedPhrase)
		tspImageFileListTop.GotFocusProc()

		' Reshows a tool window that LostFocusProc hid, owned by the top-level form.
		If m_selectedToolWindowForm IsNot Nothing AndAlso
			Not m_selectedToolWindowForm.Visible Then
			m_selectedToolWindowForm.Show(Me.TopLevelControl)
		End If

		If m_isFirstLoad Then
			m_isFirstLoad = False
			Me.ActiveControl = dgvImageFileList
		End If

		OnUpdate(ImageFileSettingPage.UpdateType.All)
	End Sub
	Public Overrides Sub LostFocusProc()
		MyBase.LostFocusProc()
		m_isFocus = False
		' Saves before hiding the tool window. The window's position is then kept per content type
		' so it can be restored later.
		m_model.SaveImageFileList()
		tspImageFileListTop.LostFocusProc()

		If m_selectedToolWindowForm IsNot Nothing Then
			m_selectedToolWindowForm.Hide()

			If TypeOf m_selectedToolWindowForm.Content Is SelectImageWindow Then
				m_model.SelectImageWindowPreviousLocation = m_selectedToolWindowForm.Location
			ElseIf TypeOf m_selectedToolWindowForm.Content Is FixReferenceErrorWindow Then
				m_model.FixReferenceErrorWindowPreviousLocation = m_selectedToolWindowForm.Location
			End If
		End If
	End Sub
	Public Overrides Sub ClosingProc(ByVal e As CancelEventArgs)
		MyBase.ClosingProc(e)
		' Finalizes the list only while the page has focus. If the page lost focus first,
		' LostFocusProc has already saved it.
		If m_isFocus Then
			m_model.FinalizeImageFileList()
		End If
	End Sub
	Public Overrides Sub ValueUpdatedProc()
		MyBase.ValueUpdatedProc()
		tspImageFileListTop.OnUpdate(ImageFileListControl.UpdateType.ToolWindow)

	End Sub

	Private Sub InitControl()
		' Each tool window gets a ToolWindowForm wrapper only if it is Visible after construction.
		' The menu item's Tag holds the wrapper and the wrapper's Tag holds the menu item, and the
		' click handlers and icon loops depend on both links.
		m_selectImageWindow = New SelectImageWindow(m_model)
		If m_selectImageWindow IsNot Nothing AndAlso
			m_selectImageWindow.Visible Then
			Dim window = New ToolWindowForm(m_model.UnitNo, m_selectImageWindow)
			window.Text = tsmSelectImageWindow.Text
			window.FormBorderStyle = FormBorderStyle.Sizable
			AddHandler window.CloseButtonClicked, AddressOf ToolWindow_CloseButtonClicked
			m_selectImageWindow.Location = New Point(0, 0)
			AddHandler m_selectImageWindow.CheckStateChanged, AddressOf FolderExplorerWindow_CheckStateChanged
			tsmSelectImageWindow.Tag = window
			window.Tag = tsmSelectImageWindow
			m_childToolWindowForms.Add(window)
			m_selectImageWindow.ValueUpdatedProc()
		End If

		m_fixReferenceErrorWindow = New FixReferenceErrorWindow(m_model, Me)
		If m_fixReferenceErrorWindow IsNot Nothing AndAlso
			m_fixReferenceErrorWindow.Visible Then
			Dim window = New ToolWindowForm(m_model.UnitNo, m_fixReferenceErrorWindow)
			window.Text = tsmFixReferenceErrorWindow.Text
			' This wrapper has no control box. It closes through the content's own
			' CloseButtonClicked event, which goes to the same handler.
			window.ControlBox = False
			window.FormBorderStyle = FormBorderStyle.Sizable
			AddHandler window.CloseButtonClicked, AddressOf ToolWindow_CloseButtonClicked
			m_fixReferenceErrorWindow.Location = New Point(0, 0)
			AddHandler m_fixReferenceErrorWindow.CloseButtonClicked, AddressOf ToolWindow_CloseButtonClicked

			tsmFixReferenceErrorWindow.Tag = window
			window.Tag = tsmFixReferenceErrorWindow
			m_childToolWindowForms.Add(window)
			m_fixReferenceErrorWindow.ValueUpdatedProc()
		End If
		' Starts with no tool window selected, so every wrapper is hidden and its content is told
		' it lost focus.
		ShowTool(Nothing)

		dgvImageFileList.SetDataTable(m_model.ImageFileList)
		dgvImageFileList.UseFileName = True
		dgvImageFileList.UseImageType = True
		dgvImageFileList.UseComment = True
		dgvImageFileList.UseDefectMarking = True
        ' The grid shows file name, image type, comment and defect marking. The learning, judge,
        ' score and annotation columns and the custom context menu are turned off.
        dgvImageFileList.UseLearningEnable = False
        dgvImageFileList.UseJudge = False
		dgvImageFileList.UseScore = False
		dgvImageFileList.UseAnnotationEnable = False
		dgvImageFileList.CustomContextMenuStrip = Nothing

		Dim ctrls = New List(Of ImageFileGridView)
		ctrls.Add(dgvImageFileList)

		' The toolbar gets the model and the grid list, so it works on the same data as this page.
		tspImageFileListTop.InitializeControl(m_model, ctrls, True)
	End Sub
	Private Sub SetMessageText()
		'menu
		tsmSelectImageWindow.Text = Common.GetText("SelectImageFile")		'メニュー 画像選択
		tsmFixReferenceErrorWindow.Text = Common.GetText("FixReferenceError")		'メニュー 参照エラー修正

		'label
		tslImageFile.Text = Common.GetText("NumberOfImageFile")
		tslImageFileOK.Text = Common.GetText("ImageTypeOK")
		tslImageFileNG.Text = Common.GetText("ImageTypeNG")
		tslImageFilePend.Text = Common.GetText("ImageTypePend")
		tslImageFileUnknown.Text = Common.GetText("ImageTypeUnknown")
	End Sub
	''' <summary>
	''' Passing Nothing hides every tool window. Otherwise only the given wrapper stays shown: the
	''' others are hidden, deselected and sent LostFocusProc before the chosen one gets
	''' GotFocusProc.
	''' </summary>
	Public Sub ShowTool(ByVal window As ToolWindowForm)
		m_selectedToolWindowForm = window

		For Each w In m_childToolWindowForms
			If m_selectedToolWindowForm IsNot w Then

				w.Hide()
				CType(w.Content, ToolWindow).IsSelected = False
				CType(w.Content, ToolWindow).LostFocusProc()
			End If
		Next

		If m_selectedToolWindowForm IsNot Nothing Then
			CType(m_selectedToolWindowForm.Content, ToolWindow).IsSelected = True
			CType(m_selectedToolWindowForm.Content, ToolWindow).GotFocusProc()

			If Not m_selectedToolWindowForm.Visible Then
				m_selectedToolWindowForm.Show(Me.TopLevelControl)
			End If
		End If

        For Each w In m_childToolWindowForms
			Dim menu = DirectCast(w.Tag, ToolStripMenuItem)

			' Icon 0 marks the selected window and icon 1 marks a window whose state is Warning.
			' Any other item gets no icon.
			If m_selectedToolWindowForm Is w Then
				'選択中なら目玉アイコン
				menu.Image = imgMeunIcons.Images(0)
			ElseIf CType(w.Content, ToolWindow).State = SettingState.Warning Then
				'警告が出ていたら警告アイコン
				menu.Image = imgMeunIcons.Images(1)
			Else
				'何も表示しない
				menu.Image = Nothing
			End If
        Next

		' A full update and a state-change notice follow so the counters and the page state match
		' the new selection.
		OnUpdate(UpdateType.All)
		OnStateChanged()
	End Sub
	''' <summary>
	''' Each flag is tested with a bitwise And against zero. For example, &amp;H101 runs the data
	''' rebind and then the list update, while All (-1) runs only the list and tool-window updates.
	''' </summary>
	Public Sub OnUpdate(ByVal type As UpdateType)
		Dim refreshMgr As New RefreshManager

        If (type And UpdateType.ImageFileListData) <> Nothing And Not (type = UpdateType.All) Then
            OnUpdate_ImageFileListData()
        End If

		If (type And UpdateType.ImageFileList) <> Nothing Then
			OnUpdate_ImageFileList(refreshMgr)
		End If

		If (type And UpdateType.ToolWindow) <> Nothing Then
			OnUpdate_ToolWindow()
		End If

	End Sub

	''' <summary>
	''' Shows the total count and the OK, NG, PEND and UNKNOWN counts taken from the model's full
	''' list.
	''' </summary>
	Private Sub OnUpdate_ImageFileList(ByVal refreshMgr As RefreshManager)
		refreshMgr.Invalidate(dgvImageFileList)
		tslNumberOfImageFile.Text = m_model.ImageFileList.Count
		tslNumberOfImageFileOK.Text = m_model.ImageFileCount(ImageFile.ImageTypeValue.OK)
		tslNumberOfImageFileNG.Text = m_model.ImageFileCount(ImageFile.ImageTypeValue.NG)
		tslNumberOfImageFilePend.Text = m_model.ImageFileCount(ImageFile.ImageTypeValue.PEND)
		tslNumberOfImageFileUnknown.Text = m_model.ImageFileCount(ImageFile.ImageTypeValue.UNKNOWN)
	End Sub
	Public Sub OnUpdate_ToolWindow()
        For Each w In m_childToolWindowForms
            ' Every tool window refreshes before the menu icons are worked out, because the icons
            ' read each window's State.
            DirectCast(w.Content, ToolWindow).ValueUpdatedProc()
		Next

        For Each w In m_childToolWindowForms
			Dim menu = DirectCast(w.Tag, ToolStripMenuItem)

			If m_selectedToolWindowForm Is w Then
				'選択中なら目玉アイコン
				menu.Image = imgMeunIcons.Images(0)
			ElseIf CType(w.Content, ToolWindow).State = SettingState.Warning Then
				'警告が出ていたら警告アイコン
				menu.Image = imgMeunIcons.Images(1)
			Else
				'何も表示しない
				menu.Image = Nothing
			End If
		Next

		' An empty component array is passed to TestMeasure for the selected file, so each
		' tool-window update measures the current grid selection again.
		Dim component(-1) As Integer
		If dgvImageFileList.SelectedImageFile IsNot Nothing Then
			Call FZ_PanDAForm.FZ_PanDAForm.TestMeasure(dgvImageFileList.SelectedImageFile.FullFileNameAbsolute, 1, component)
		End If

		tspImageFileListTop.OnUpdate(ImageFileListControl.UpdateType.ToolWindow)
	End Sub
	''' <summary>
	''' Rebinds the grid and updates the reference-error menu. It then restores the folder checks
	''' from the model's current filter and writes the rebuilt checked list back as the filter.
	''' </summary>
	Private Sub OnUpdate_ImageFileListData()
		dgvImageFileList.SetDataTable(m_model.ImageFileList)

		'ツールバーボタンをアクティブにする処理
		FilePathSettingWindowEnabled()

		'選択されているパスを復元する
		m_selectImageWindow.UnCheckedFolderPathList = m_model.FilterImageFilePathList
		m_selectImageWindow.MakeCheckedFolderPathList()

		'ファイルパスの絞込み
		m_model.FilterImageFilePathList = m_selectImageWindow.CheckedFolderPathList
	End Sub
	Private Sub tsmSelectImageWindow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmSelectImageWindow.Click
		' While one tool window is open, the other menu item is disabled.
		' ToolWindow_CloseButtonClicked enables only the select-image item again.
		ShowTool(DirectCast(DirectCast(sender, ToolStripMenuItem).Tag, ToolWindowForm))
		tsmFixReferenceErrorWindow.Enabled = False
	End Sub

	Private Sub tsmFixReferenceErrorWindow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmFixReferenceErrorWindow.Click
		tsmSelectImageWindow.Enabled = False
		ShowTool(DirectCast(DirectCast(sender, ToolStripMenuItem).Tag, ToolWindowForm))
	End Sub

	''' <summary>
	''' A change in the folder checks sets a new path filter. It clears the optimization and
	''' batch-measurement results, which were based on the old file set, then rebinds the grid and
	''' measures the selected file again.
	''' </summary>
	Sub FolderExplorerWindow_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)

		'ファイルパスの絞込み
		m_model.FilterImageFilePathList = m_selectImageWindow.CheckedFolderPathList
		' 最適化結果をクリアする
		m_model.ClearOptimizationResult()
		' 一括計測結果をクリアする
		m_model.ClearBatchMeasurementResult()
		dgvImageFileList.SetDataTable(m_model.ImageFileList)
		If dgvImageFileList.SelectedImageFile IsNot Nothing Then
			Dim component(-1) As Integer
			Call FZ_PanDAForm.FZ_PanDAForm.TestMeasure(dgvImageFileList.SelectedImageFile.FullFileNameAbsolute, 1, component)
        End If

		OnUpdate(UpdateType.All)
	End Sub

	''' <summary>
	''' Closing either tool window clears the selection through ShowTool(Nothing).
	''' </summary>
	Sub ToolWindow_CloseButtonClicked(ByVal sender As Object, ByVal e As EventArgs)
		tsmSelectImageWindow.Enabled = True
		ShowTool(Nothing)
	End Sub

	Private Sub dgvImageFileList_AfterFiltering(sender As Object, e As EventArgs) Handles dgvImageFileList.AfterFiltering
		OnUpdate(UpdateType.ToolWindow)
	End Sub

	Private Sub dgvImageFileList_AfterSorting(sender As Object, e As EventArgs) Handles dgvImageFileList.AfterSorting
		OnUpdate(UpdateType.ToolWindow)
	End Sub
	Public Sub dgvImageFileList_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvImageFileList.CellEnter
		Dim dgv = DirectCast(sender, ImageFileGridView)
		' Header cells and cells outside the filtered rows are ignored.
		If e.ColumnIndex < 0 Or dgv.Columns.Count <= e.ColumnIndex Then
			Exit Sub
		End If
		If e.RowIndex < 0 Or dgv.DataTableWithFilter.Count <= e.RowIndex Then
			Exit Sub
		End If
		' Looks up the selected file's position in the model's full, unfiltered list by
		' FullFileName. FindIndex gives -1 if the file is not found.
		tspImageFileListTop.ImageFileNo = m_model.ImageFileList.FindIndex(Function(i) i.FullFileName = dgv.SelectedImageFile.FullFileName)

		OnUpdate(UpdateType.ToolWindow)
	End Sub
	Public Sub dgvImageFileList_ImageTypeComfirming(sender As Object, e As CancelEventArgs) Handles dgvImageFileList.ImageTypeComfirming
		' Blocks any type change while OK plus NG files already reach 2000. For example, 1500 OK
		' and 500 NG makes 2000, so the change is cancelled after the error dialog.
		If m_model.ImageFileCount(ImageFile.ImageTypeValue.OK) + m_model.ImageFileCount(ImageFile.ImageTypeValue.NG) >= 2000 Then
			'windowsフォーム
			Dim message As String = Common.GetText("ErrorMessageOverImageCount")		'エラーメッセージOK+NG画像数達成不可
			Dim title As String = Common.GetText("DialogTitleError")		'エラー
			VariableManager.MessageDialog.ShowMessageDialog(Me.FindForm(), message, title, MessageBoxButtons.OK, MessageBoxIcon.Error)
			e.Cancel = True
		Else
			e.Cancel = False
		End If
	End Sub

	Public Sub dgvImageFileList_ImageTypeChanged(sender As Object, e As EventArgs) Handles dgvImageFileList.ImageTypeChanged
		OnUpdate(UpdateType.ImageFileList)
	End Sub

	Private Sub tsmFixReferenceErrorWindowEnabledTimer_Tick(sender As Object, e As EventArgs) Handles tsmFixReferenceErrorWindowEnabledTimer.Tick
		' The timer is stopped while the check runs and started again afterwards, so ticks cannot
		' overlap.
		tsmFixReferenceErrorWindowEnabledTimer.Enabled = False
		FilePathSettingWindowEnabled()
		tsmFixReferenceErrorWindowEnabledTimer.Enabled = True

	End Sub
	Private Sub FilePathSettingWindowEnabled()
		' link is True as soon as any file in the model has LinkError.
		Dim link = False
		For Each file In m_model.ImageFileList
			If file.LinkError Then
				link = True
				Exit For
			End If
		Next
		' Acts only when the menu's Enabled state differs from link. An open select-image window
		' forces the item off, an open reference-error window keeps it on, and otherwise it
		' follows link.
		If tsmFixReferenceErrorWindow.Enabled <> link Then
			If m_selectImageWindow.Visible Then
				tsmFixReferenceErrorWindow.Enabled = False
			ElseIf m_fixReferenceErrorWindow.Visible Then
				tsmFixReferenceErrorWindow.Enabled = True
			Else
				tsmFixReferenceErrorWindow.Enabled = link
			End If
		End If
	End Sub

	Protected Overrides Sub OnSizeChanged(ByVal e As System.EventArgs)
		MyBase.OnSizeChanged(e)

		If Me.FindForm IsNot Nothing Then
			' On minimize, the selected tool window's position is stored per content type, as
			' LostFocusProc does.
			If Me.FindForm.WindowState = FormWindowState.Minimized Then
				' 最小化時の保存処理
				If m_selectedToolWindowForm IsNot Nothing Then
					If TypeOf m_selectedToolWindowForm.Content Is SelectImageWindow Then
						m_model.SelectImageWindowPreviousLocation = m_selectedToolWindowForm.Location
					ElseIf TypeOf m_selectedToolWindowForm.Content Is FixReferenceErrorWindow Then
						m_model.FixReferenceErrorWindowPreviousLocation = m_selectedToolWindowForm.Location
					End If
				End If
			End If
		End If
	End Sub
End Class
