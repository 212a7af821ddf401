' Lets the user split image files into OK and NG grids, mark them for learning or annotation, run
' an optimization process, and then review or adjust the resulting parameters in floating tool
' windows. LoadSettings builds the model and InitControl wraps the two tool windows in hosting
' forms and binds both grids to the model. GotFocusProc reloads the image list into the grids and
' LostFocusProc saves it back. ShowTool picks the visible tool window, and the menu handlers lock
' parameter editing while one is open. OnUpdate spreads each change by flag to the counters and
' grids or to the tool windows.
Imports ProcItemDialog

Public Class OptimizationPage
    Inherits ProcItemSettingPage

    ''' <summary>
    ''' Reports OK only while a tool window is selected, otherwise None. ShowTool calls
    ''' OnStateChanged after each change of selection so the host reads this again.
    ''' </summary>
    Public ReadOnly Overrides Property State As SettingState
        Get
            If m_selectedToolWindowForm IsNot Nothing Then
                Return SettingState.OK
            End If
            Return SettingState.None
        End Get
    End Property

    Public Overrides ReadOnly Property Title As String
        Get
            Return Common.GetText("PageOptimization")
        End Get
    End Property

    ''' <summary>
    ''' The page counts as empty unless Common.IsAllEditableParameter returns True for this unit.
    ''' </summary>
    Public Overrides ReadOnly Property IsEmpty As Boolean
        Get
            If Common.IsAllEditableParameter(UnitNo) Then
                Return False
            End If
            Return True
        End Get

    End Property

    ''' <summary>
    ''' Created in LoadSettings and used without null checks by the focus, update and event methods,
    ''' so LoadSettings has to run before any of them.
    ''' </summary>
    Private m_model As OptimizationPageModel = Nothing
    ''' <summary>
    ''' True between GotFocusProc and LostFocusProc. ClosingProc reads it to decide whether the
    ''' image list still needs finalizing.
    ''' </summary>
    Private m_isFocus As Boolean = False
    ''' <summary>
    ''' Cleared by the first GotFocusProc, so only the first activation moves keyboard focus to the
    ''' OK grid.
    ''' </summary>
    Private m_isFirstLoad As Boolean = True

    ''' <summary>
    ''' Hosting forms built in InitControl. Each form's Tag holds its menu item and that item's Tag
    ''' holds the form. ShowTool and the menu click handlers depend on this two-way link.
    ''' </summary>
    Private m_childToolWindowForms As New List(Of ToolWindowForm)

    ''' <summary>
    ''' Nothing means no tool window is shown. LostFocusProc hides the form but keeps this
    ''' reference, so GotFocusProc can show it again.
    ''' </summary>
    Private m_selectedToolWindowForm As ToolWindowForm = Nothing

    Private m_confirmOptimizationResultWindow As ConfirmOptimizationResultWindow = Nothing
    Private m_parameterRegulationWindow As ParameterRegulationWindow = Nothing

    ''' <summary>
    ''' The model must exist before InitControl, because the tool windows, grids and strips all
    ''' receive it. SetMessageText must also run first, because the hosting form captions are copied
    ''' from the menu item texts.
    ''' </summary>
    Public Overrides Sub LoadSettings(ByVal unitNo As Integer, ByVal pageInfo As VariableManager.XmlNodeInfo, ByVal paramDef As VariableManager.ParamDefinitionCollection)
        MyBase.LoadSettings(unitNo, pageInfo, paramDef)
        m_model = New OptimizationPageModel(unitNo)
        AddHandler m_model.LearningEnableValueChanged, AddressOf Model_LearningEnableValueChanged
        AddHandler m_model.AnnotationEnableValueChanged, AddressOf Model_AnnotationEnableValueChanged
        SetMessageText()
        InitControl()
    End Sub

    Private Sub SetMessageText()
        tsmExecuteOptimizationWindow.Text = Common.GetText("ExecuteOptimization")
        tsmConfirmOptimizationResultWindow.Text = Common.GetText("ConfirmOptimizationResult")
        tsmParameterRegulationWindow.Text = Common.GetText("ParameterRegulation")

        tslImageFileOK.Text = Common.GetText("ImageTypeOK")
        tslLearningEnable.Text = Common.GetText("LearningEnable")
        tslImageFileNG.Text = Common.GetText("ImageTypeNG")
        tslAnnotationEnable.Text = Common.GetText("AnnotationEnable")
    End Sub

    ''' <summary>
    ''' Passing Nothing hides every tool window. The first pass hides, deselects and unfocuses every
    ''' form except the chosen one. The chosen form is then marked selected and shown, owned by the
    ''' top-level control. The last pass sets the menu icons: image 0 for the selected window, image
    ''' 1 for an unselected window whose state is Ng, and no image otherwise.
    ''' </summary>
    Public Sub ShowTool(window As ToolWindowForm)
        m_selectedToolWindowForm = window

        For Each w In m_childToolWindowForms
            If m_selectedToolWindowForm IsNot w Then
                w.Hide()
                DirectCast(w.Content, ToolWindow).IsSelected = False
                DirectCast(w.Content, ToolWindow).LostFocusProc()
            End If
        Next

        If m_selectedToolWindowForm IsNot Nothing Then
            DirectCast(m_selectedToolWindowForm.Content, ToolWindow).IsSelected = True
            DirectCast(m_selectedToolWindowForm.Content, ToolWindow).GotFocusProc()
            If Not m_selectedToolWindowForm.Visible Then
                m_selectedToolWindowForm.Show(Me.TopLevelControl)
            End If
        End If

        For Each w In m_childToolWindowForms
            ' Relies on InitControl having stored the menu item in the form's Tag.
            Dim item = DirectCast(w.Tag, System.Windows.Forms.ToolStripMenuItem)
            If m_selectedToolWindowForm Is w Then
                item.Image = imgMeunIcons.Images(0)
            Else
                If DirectCast(w.Content, ToolWindow).State = SettingState.Ng Then
                    item.Image = imgMeunIcons.Images(1)
                Else
                    item.Image = Nothing
                End If
            End If
        Next

        OnUpdate(UpdateType.All)
        OnStateChanged()
    End Sub

    ''' <summary>
    ''' The members are bit flags. ImageFileList is &amp;H1, ToolWindow is &amp;H10, and All is
    ''' &amp;HFFFFFFFF, which sets every bit (-1 as an Integer). So All And ImageFileList = 1 and
    ''' All And ToolWindow = &amp;H10, and both are nonzero.
    ''' </summary>
    <Flags()>
    Public Enum UpdateType
        ImageFileList = &H1
        ToolWindow = &H10
        All = &HFFFFFFFF
    End Enum

    ''' <summary>
    ''' Each branch runs only when its bit is set. For example, ToolWindow: &amp;H10 And &amp;H1 = 0
    ''' skips the image list, and &amp;H10 And &amp;H10 = &amp;H10 refreshes the tool windows. A
    ''' fresh RefreshManager is made per call and only the image-list branch uses it.
    ''' </summary>
    Public Sub OnUpdate(type As UpdateType)
        Dim refreshMgr = New TDM_Editor.RefreshManager()
        If (type And UpdateType.ImageFileList) <> 0 Then
            OnUpdate_ImageFileList(refreshMgr)
        End If
        If (type And UpdateType.ToolWindow) <> 0 Then
            OnUpdate_ToolWindow()
        End If
    End Sub

    ''' <summary>
    ''' Repaints both grids and refreshes four counters from the model: OK count, learning-enabled
    ''' count, NG count and annotation-enabled count.
    ''' </summary>
    Private Sub OnUpdate_ImageFileList(refreshMgr As TDM_Editor.RefreshManager)
        refreshMgr.Invalidate(dgvImageFileListOK)
        refreshMgr.Invalidate(dgvImageFileListNG)
        Me.tslNumberOfImageFileOK.Text = CStr(m_model.ImageFileCount(ImageFile.ImageTypeValue.OK))
        Me.tslNumberOfLearningEnable.Text = CStr(m_model.LearningEnableCount)
        Me.tslNumberOfImageFileNG.Text = CStr(m_model.ImageFileCount(ImageFile.ImageTypeValue.NG))
        Me.tslNumberOfAnnotationEnable.Text = CStr(m_model.AnnotationEnableCount)
    End Sub

    ''' <summary>
    ''' Lets every hosted tool window refresh its values first. It then runs a test measurement on
    ''' the selected image, tried in the OK grid before the NG grid. Finally it updates the
    ''' parameter regulation window and the OK top strip.
    ''' </summary>
    Public Sub OnUpdate_ToolWindow()

        For Each w In m_childToolWindowForms
            DirectCast(w.Content, ToolWindow).ValueUpdatedProc()
        Next

        ' An empty Int32 array is passed as the item list, together with the count 1.
        Dim items = New System.Int32() {}
        If dgvImageFileListOK.SelectedRows.Count > 0 Then
            If dgvImageFileListOK.SelectedImageFile IsNot Nothing Then
                FZ_PanDAForm.FZ_PanDAForm.TestMeasure(dgvImageFileListOK.SelectedImageFile.FullFileNameAbsolute, 1, items)
            End If
        ElseIf dgvImageFileListNG.SelectedRows.Count > 0 Then
            If dgvImageFileListNG.SelectedImageFile IsNot Nothing Then
                FZ_PanDAForm.FZ_PanDAForm.TestMeasure(dgvImageFileListNG.SelectedImageFile.FullFileNameAbsolute, 1, items)
            End If
        End If

        m_parameterRegulationWindow.ValueUpdatedProc()
        tspImageFileListTopOK.OnUpdate(ImageFileListControl.UpdateType.ToolWindow)
    End Sub

    ''' <summary>
    ''' Runs only after the user confirms with OK. The image list is saved first, so the process
    ''' starts after the current marks have been written. The returned ProcessResult chooses the
    ''' message shown afterwards.
    ''' </summary>
    Private Sub tsmExecuteOptimizationWindow_Click(sender As Object, e As EventArgs) Handles tsmExecuteOptimizationWindow.Click
        Dim message = Common.GetText("DialogLabelOptimization")
        If VariableManager.MessageDialog.ShowMessageDialog(Me.ParentForm, message, tsmExecuteOptimizationWindow.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.None) = System.Windows.Forms.DialogResult.Cancel Then
            Return
        End If

        m_model.SaveImageFileList()
        Using progressBarDialog = New ProgressBarDialog()

            Me.ParentForm.Activate()

            progressBarDialog.Text = tsmExecuteOptimizationWindow.Text
            progressBarDialog.StartPosition = FormStartPosition.CenterParent

            ' The process is bound to this unit and to the Optimization program index, and it
            ' reports progress through the dialog passed to ExecuteProcess.
            Dim optimizationProcessManager1 = New OptimizationProcessManager(m_model.UnitNo, OptimizationProcessManager.PgmIndex.Optimization)

            Dim dialogTitle As String = ""
            Dim messageText As String = ""
            ' Kept as an Integer and cast back for the dialog. If the result is none of OK, Cancel
            ' or ERR, the title and text stay empty and the icon stays 0, which is
            ' MessageBoxIcon.None.
            Dim icon As Integer = 0
            Dim ret = optimizationProcessManager1.ExecuteProcess(progressBarDialog)
            If ret = AbstractProcessManager.ProcessResult.OK Then
                dialogTitle = Common.GetText("DialogTitleConfirm")
                messageText = Common.GetText("OptimizationSuccess001")
                icon = CInt(MessageBoxIcon.Information)		'64
            ElseIf ret = AbstractProcessManager.ProcessResult.Cancel Then
                dialogTitle = Common.GetText("DialogTitleConfirm")
                messageText = Common.GetText("OptimizationSuccess002")
                icon = CInt(MessageBoxIcon.Information)		'64
            ElseIf ret = AbstractProcessManager.ProcessResult.ERR Then
                dialogTitle = Common.GetText("DialogTitleError")
                ' The text key comes from the negated error code padded to three digits. For
                ' example, ErrorCode -5 gives -5 * -1 = 5 and the key "OptimizationError005".
                messageText = Common.GetText("OptimizationError" + (optimizationProcessManager1.ErrorCode * -1).ToString("000"))
                icon = CInt(MessageBoxIcon.Error)		'16
            End If

            VariableManager.MessageDialog.ShowMessageDialog(Me.ParentForm, messageText, dialogTitle, MessageBoxButtons.OK, CType(icon, MessageBoxIcon))

            ' On success this follows the same path as the confirm menu: the regulation menu is
            ' disabled, result parameter 0 is loaded, editing is locked and the result window is
            ' shown. Any other result saves the optimization parameter through the model instead.
            If ret = AbstractProcessManager.ProcessResult.OK Then
                Me.tsmParameterRegulationWindow.Enabled = False

                m_confirmOptimizationResultWindow.LoadOptimizationParameter(0)
                SetOperationDisabled(OperationDisabledFlag.AddParameterButton Or OperationDisabledFlag.DeleteParameterButton Or OperationDisabledFlag.AddGroupButton Or OperationDisabledFlag.DeleteGroupButton Or OperationDisabledFlag.ParameterGroupTextBoxReadOnly Or OperationDisabledFlag.ParameterOptionButton)
                ShowTool(DirectCast(tsmConfirmOptimizationResultWindow.Tag, ToolWindowForm))
            Else
                m_model.SaveOptimizationParameter()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Disables only the regulation menu while the result window is open, and locks the parameter
    ''' and group editing buttons. The form to show is taken from the clicked item's Tag.
    ''' </summary>
    Private Sub tsmConfirmOptimizationResultWindow_Click(sender As Object, e As EventArgs) Handles tsmConfirmOptimizationResultWindow.Click
        Me.tsmParameterRegulationWindow.Enabled = False

        m_confirmOptimizationResultWindow.LoadOptimizationParameter(0)
        SetOperationDisabled(OperationDisabledFlag.AddParameterButton Or OperationDisabledFlag.DeleteParameterButton Or OperationDisabledFlag.AddGroupButton Or OperationDisabledFlag.DeleteGroupButton Or OperationDisabledFlag.ParameterGroupTextBoxReadOnly Or OperationDisabledFlag.ParameterOptionButton)
        ShowTool(DirectCast(DirectCast(sender, System.Windows.Forms.ToolStripMenuItem).Tag, ToolWindowForm))
    End Sub

    ''' <summary>
    ''' The reverse of the confirm case: while the regulation window is open, the execute and
    ''' confirm menus are disabled.
    ''' </summary>
    Private Sub tsmParameterRegulationWindow_Click(sender As Object, e As EventArgs) Handles tsmParameterRegulationWindow.Click
        Me.tsmExecuteOptimizationWindow.Enabled = False
        Me.tsmConfirmOptimizationResultWindow.Enabled = False

        SetOperationDisabled(OperationDisabledFlag.AddParameterButton Or OperationDisabledFlag.DeleteParameterButton Or OperationDisabledFlag.AddGroupButton Or OperationDisabledFlag.DeleteGroupButton Or OperationDisabledFlag.ParameterGroupTextBoxReadOnly Or OperationDisabledFlag.ParameterOptionButton)
        ShowTool(DirectCast(DirectCast(sender, System.Windows.Forms.ToolStripMenuItem).Tag, ToolWindowForm))
    End Sub

    ''' <summary>
    ''' Wired to the close events of both the hosting forms and the windows. It re-enables all three
    ''' menus, clears every disabled flag and hides every tool window through ShowTool(Nothing).
    ''' </summary>
    Public Sub ToolWindow_CloseButtonClicked(sender As Object, e As EventArgs)
        Me.tsmExecuteOptimizationWindow.Enabled = True
        Me.tsmConfirmOptimizationResultWindow.Enabled = True
        Me.tsmParameterRegulationWindow.Enabled = True

        SetOperationDisabled(OperationDisabledFlag.None)

        ShowTool(Nothing)
    End Sub

    ''' <summary>
    ''' Refreshes the tool windows, which runs the measurement again on the selected image.
    ''' </summary>
    Public Sub ToolWindow_TestMeasureButtonClicked(sender As Object, e As EventArgs)
        OnUpdate(UpdateType.ToolWindow)
    End Sub

    ''' <summary>
    ''' After either grid filters its rows, the tool windows are refreshed and the selected image is
    ''' measured again.
    ''' </summary>
    Private Sub dgvImageFileList_AfterFiltering(sender As Object, e As EventArgs) Handles dgvImageFileListOK.AfterFiltering, dgvImageFileListNG.AfterFiltering
        OnUpdate(UpdateType.ToolWindow)
    End Sub

    ''' <summary>
    ''' Sorting changes row order, so the tool windows are refreshed the same way as after
    ''' filtering.
    ''' </summary>
    Private Sub dgvImageFileList_AfterSorting(sender As Object, e As EventArgs) Handles dgvImageFileListOK.AfterSorting, dgvImageFileListNG.AfterSorting
        OnUpdate(UpdateType.ToolWindow)
    End Sub

    ''' <summary>
    ''' Skips header cells and indices outside the grid, such as row -1 or a row at or past the
    ''' filtered row count. Selecting a row in one grid clears the other grid, so at most one grid
    ''' holds a selection; OnUpdate_ToolWindow relies on this when it picks an image. The grid is
    ''' identified by its Name.
    ''' </summary>
    Public Sub dgvImageFileList_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvImageFileListOK.CellEnter, dgvImageFileListNG.CellEnter

        Dim dgv As ImageFileGridView = DirectCast(sender, ImageFileGridView)
        If e.ColumnIndex < 0 Or dgv.Columns.Count <= e.ColumnIndex Then
            Return
        End If
        If e.RowIndex < 0 Or dgv.DataTableWithFilter.Count <= e.RowIndex Then
            Return
        End If

        If dgv.Name = "dgvImageFileListOK" Then
            dgvImageFileListNG.ClearSelection()
            dgv.Rows(e.RowIndex).Selected = True

            ' Points the top strip at the image's position in the model's full list, matched by
            ' FullFileName. FindIndex gives -1 if no entry matches.
            tspImageFileListTopOK.ImageFileNo = m_model.ImageFileList.FindIndex(Function(i) i.FullFileName = dgv.SelectedImageFile.FullFileName)
            m_parameterRegulationWindow.FullFileName = dgv.SelectedImageFile.FullFileName
        Else
            dgvImageFileListOK.ClearSelection()
            dgv.Rows(e.RowIndex).Selected = True

            tspImageFileListTopOK.ImageFileNo = m_model.ImageFileList.FindIndex(Function(i) i.FullFileName = dgv.SelectedImageFile.FullFileName)
            m_parameterRegulationWindow.FullFileName = dgv.SelectedImageFile.FullFileName
        End If

        OnUpdate(UpdateType.ToolWindow)
    End Sub

    ''' <summary>
    ''' Re-points the top strip at the selected image and then runs a full update. Unlike the OK
    ''' branch, the NG branch checks only for a selected image, not for a row count.
    ''' </summary>
    Public Sub ExecuteOptimizationWindow_OptimizationParameterIndexChanged(sender As Object, e As System.EventArgs)
        If dgvImageFileListOK.SelectedRows.Count > 0 Then
            If dgvImageFileListOK.SelectedImageFile IsNot Nothing Then
                tspImageFileListTopOK.ImageFileNo = m_model.ImageFileList.FindIndex(Function(i) i.FullFileName = dgvImageFileListOK.SelectedImageFile.FullFileName)
            End If
        ElseIf dgvImageFileListNG.SelectedImageFile IsNot Nothing Then
            tspImageFileListTopOK.ImageFileNo = m_model.ImageFileList.FindIndex(Function(i) i.FullFileName = dgvImageFileListNG.SelectedImageFile.FullFileName)
        End If

        OnUpdate(UpdateType.All)
    End Sub

    ''' <summary>
    ''' Refuses the type change when OK plus NG already exceeds 2000. Exactly 2000 passes, while
    ''' 1500 + 501 = 2001 shows the error and sets Cancel.
    ''' </summary>
    Public Sub dgvImageFileList_ImageTypeComfirming(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles dgvImageFileListOK.ImageTypeComfirming, dgvImageFileListNG.ImageTypeComfirming
        If m_model.ImageFileCount(ImageFile.ImageTypeValue.OK) + m_model.ImageFileCount(ImageFile.ImageTypeValue.NG) > 2000 Then
            Dim errorMessage = Common.GetText("ErrorMessageOverImageCount")
            Dim dialogTitle = Common.GetText("DialogTitleError")
            VariableManager.MessageDialog.ShowMessageDialog(Me.FindForm(), errorMessage, dialogTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    ''' <summary>
    ''' Handled for the OK grid only. The check uses the count before the change: at 99 the mark is
    ''' allowed and brings the count to 100, and at 100 or more it is refused.
    ''' </summary>
    Public Sub dgvImageFileList_LearningEnableComfirming(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles dgvImageFileListOK.LearningEnableComfirming
        If m_model.LearningEnableCount >= 100 Then
            Dim errorMessage = Common.GetText("ErrorMessageOverLearningImageCount")
            Dim dialogTitle = Common.GetText("DialogTitleError")
            VariableManager.MessageDialog.ShowMessageDialog(Me.FindForm(), errorMessage, dialogTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    ''' <summary>
    ''' An image moved between types, so both grids are rebound from the model and both strips
    ''' reload. The result window returns to parameter 0 and the model's parameter selection is
    ''' reset to -1. Only the counters and grids are refreshed.
    ''' </summary>
    Public Sub dgvImageFileList_ImageTypeChanged(sender As Object, e As EventArgs) Handles dgvImageFileListOK.ImageTypeChanged, dgvImageFileListNG.ImageTypeChanged
        dgvImageFileListOK.SetDataTable(m_model(ImageFile.ImageTypeValue.OK))
        dgvImageFileListNG.SetDataTable(m_model(ImageFile.ImageTypeValue.NG))
        tspImageFileListTopOK.GotFocusProc()
        tspImageFileListTopNG.GotFocusProc()

        m_confirmOptimizationResultWindow.LoadOptimizationParameter(0)
        m_model.SetOptimizationParameter(-1)

        OnUpdate(UpdateType.ImageFileList)
    End Sub

    ''' <summary>
    ''' Registered in LoadSettings. Changes to the learning flag in the model only refresh the
    ''' counters and grids.
    ''' </summary>
    Public Sub Model_LearningEnableValueChanged(sender As Object, e As EventArgs)
        OnUpdate(UpdateType.ImageFileList)
    End Sub

    ''' <summary>
    ''' Same as the learning handler: an annotation flag change refreshes the counters and grids.
    ''' </summary>
    Public Sub Model_AnnotationEnableValueChanged(sender As Object, e As EventArgs)
        OnUpdate(UpdateType.ImageFileList)
    End Sub

    ''' <summary>
    ''' After the base update, the OK top strip refreshes its tool-window related state.
    ''' </summary>
    Public Overrides Sub ValueUpdatedProc()
        MyBase.ValueUpdatedProc()
        tspImageFileListTopOK.OnUpdate(ImageFileListControl.UpdateType.ToolWindow)
    End Sub

    ''' <summary>
    ''' Reloads the image list from the model, rebinds both grids and their comment phrases, and
    ''' shows again the tool window that LostFocusProc hid. A full update follows.
    ''' </summary>
    Public Overrides Sub GotFocusProc()
        MyBase.GotFocusProc()
        m_isFocus = True

        m_model.LoadImageFileList()

        m_confirmOptimizationResultWindow.LoadOptimizationParameter(0)

        dgvImageFileListOK.SetDataTable(m_model(ImageFile.ImageTypeValue.OK))
        dgvImageFileListOK.SetCommentFixedPhrase(m_model.CommentFixedPhrase)
        dgvImageFileListNG.SetDataTable(m_model(ImageFile.ImageTypeValue.NG))
        dgvImageFileListNG.SetCommentFixedPhrase(m_model.CommentFixedPhrase)

        tspImageFileListTopOK.GotFocusProc()
        tspImageFileListTopNG.GotFocusProc()

        If m_selectedToolWindowForm IsNot Nothing AndAlso m_selectedToolWindowForm.Visible = False Then
            m_selectedToolWindowForm.Show(Me.TopLevelControl)
        End If

        If m_isFirstLoad Then
            m_isFirstLoad = False

            Me.ActiveControl = dgvImageFileListOK
        End If

        OnUpdate(UpdateType.All)
    End Sub

    ''' <summary>
    ''' Saves the image list and hides the open tool window but keeps it selected. Its position is
    ''' stored in the model under the property that matches its content type.
    ''' </summary>
    Public Overrides Sub LostFocusProc()
        MyBase.LostFocusProc()

        m_isFocus = False

        m_model.SaveImageFileList()

        tspImageFileListTopOK.LostFocusProc()
        tspImageFileListTopNG.LostFocusProc()

        If m_selectedToolWindowForm IsNot Nothing Then
            m_selectedToolWindowForm.Hide()
            If TypeOf m_selectedToolWindowForm.Content Is ConfirmOptimizationResultWindow Then
                m_model.ConfirmOptimizationResultWindowPreviousLocation = m_selectedToolWindowForm.Location
            ElseIf TypeOf m_selectedToolWindowForm.Content Is ParameterRegulationWindow Then
                m_model.ParameterRegulationWindowPreviousLocation = m_selectedToolWindowForm.Location
            End If
        End If

    End Sub

    ''' <summary>
    ''' Finalizes the list only while the page has focus. Otherwise LostFocusProc has already saved
    ''' it.
    ''' </summary>
    Public Overrides Sub ClosingProc(ByVal e As System.ComponentModel.CancelEventArgs)
        MyBase.ClosingProc(e)
        If m_isFocus Then
            m_model.FinalizeImageFileList()
        End If
    End Sub

    ''' <summary>
    ''' Each tool window gets a hosting form, a menu link and close handlers only if it is Visible
    ''' after construction. Otherwise no form is made and the menu item's Tag stays unset.
    ''' ShowTool(Nothing) then starts with everything hidden and no menu icons. The OK grid shows
    ''' score and learning columns, and the NG grid shows defect marking and annotation columns.
    ''' </summary>
    Private Sub InitControl()

        m_confirmOptimizationResultWindow = New ConfirmOptimizationResultWindow(m_model, 0)
        If m_confirmOptimizationResultWindow IsNot Nothing AndAlso m_confirmOptimizationResultWindow.Visible Then
            Dim newWindow = New ToolWindowForm(m_model.UnitNo, m_confirmOptimizationResultWindow)
            newWindow.Text = tsmConfirmOptimizationResultWindow.Text
            newWindow.ControlBox = False
            newWindow.FormBorderStyle = FormBorderStyle.Sizable
            AddHandler newWindow.CloseButtonClicked, AddressOf ToolWindow_CloseButtonClicked
            ' Places the window at the top-left corner of its hosting form.
            m_confirmOptimizationResultWindow.Location = New Point(0, 0)
            AddHandler m_confirmOptimizationResultWindow.OptimizationParameterIndexChanged, AddressOf ExecuteOptimizationWindow_OptimizationParameterIndexChanged
            AddHandler m_confirmOptimizationResultWindow.CloseButtonClicked, AddressOf ToolWindow_CloseButtonClicked
            tsmConfirmOptimizationResultWindow.Tag = newWindow
            newWindow.Tag = tsmConfirmOptimizationResultWindow
            m_childToolWindowForms.Add(newWindow)
        End If

        ' The regulation window also receives the page itself, and its test-measure button leads
        ' to a tool-window refresh.
        Me.m_parameterRegulationWindow = New ParameterRegulationWindow(Me.m_model, Me)
        If Me.m_parameterRegulationWindow IsNot Nothing AndAlso Me.m_parameterRegulationWindow.Visible Then
            Dim newWindow = New ToolWindowForm(Me.m_model.UnitNo, Me.m_parameterRegulationWindow)
            newWindow.Text = Me.tsmParameterRegulationWindow.Text
            newWindow.ControlBox = False
            newWindow.FormBorderStyle = FormBorderStyle.Sizable
            AddHandler newWindow.CloseButtonClicked, AddressOf ToolWindow_CloseButtonClicked
            Me.m_parameterRegulationWindow.Location = New Point(0, 0)
            AddHandler Me.m_parameterRegulationWindow.CloseButtonClicked, AddressOf ToolWindow_CloseButtonClicked
            AddHandler Me.m_parameterRegulationWindow.TestMeasureButtonClicked, AddressOf ToolWindow_TestMeasureButtonClicked
            Me.tsmParameterRegulationWindow.Tag = newWindow
            newWindow.Tag = Me.tsmParameterRegulationWindow

            Me.m_childToolWindowForms.Add(newWindow)
        End If

        ShowTool(Nothing)

        'dgv OK
        dgvImageFileListOK.SetDataTable(m_model(ImageFile.ImageTypeValue.OK))
        dgvImageFileListOK.UseFileName = True
        dgvImageFileListOK.UseImageType = False
        dgvImageFileListOK.UseComment = True
        dgvImageFileListOK.UseDefectMarking = False
        dgvImageFileListOK.UseLearningEnable = True
        dgvImageFileListOK.UseJudge = True
        dgvImageFileListOK.UseScore = True
        dgvImageFileListOK.UseAnnotationEnable = False
        dgvImageFileListOK.CustomContextMenuStrip = ImageFileGridView.ContextMenuStripType.LearningEnable
        ' Column order in the OK grid: judgement, file name, comment, comment button, score,
        ' learning flag.
        dgvImageFileListOK.Columns("colJudgement").DisplayIndex = 0
        dgvImageFileListOK.Columns("colFileName").DisplayIndex = 1
        dgvImageFileListOK.Columns("colComment").DisplayIndex = 2
        dgvImageFileListOK.Columns("colCommentInputButton").DisplayIndex = 3
        dgvImageFileListOK.Columns("colScore").DisplayIndex = 4
        dgvImageFileListOK.Columns("colLearningEnable").DisplayIndex = 5

        ' The OK top strip is given both grids, and the NG strip below is given only its own grid.
        ' Each strip is initialized with a different Boolean flag.
        Dim listForOK = New List(Of ImageFileGridView)
        listForOK.Add(dgvImageFileListOK)
        listForOK.Add(dgvImageFileListNG)
        tspImageFileListTopOK.InitializeControl(m_model, listForOK, True)

        'dgv NG
        dgvImageFileListNG.SetDataTable(m_model(ImageFile.ImageTypeValue.NG))
        dgvImageFileListNG.UseFileName = True
        dgvImageFileListNG.UseImageType = False
        dgvImageFileListNG.UseComment = True
        dgvImageFileListNG.UseDefectMarking = True
        dgvImageFileListNG.UseLearningEnable = False
        dgvImageFileListNG.UseJudge = True
        dgvImageFileListNG.UseScore = False
        dgvImageFileListNG.UseAnnotationEnable = True
        ' Column order in the NG grid: judgement, file name, comment, comment button, defect
        ' marking, its input button, annotation flag.
        dgvImageFileListNG.Columns("colJudgement").DisplayIndex = 0
        dgvImageFileListNG.Columns("colFileName").DisplayIndex = 1
        dgvImageFileListNG.Columns("colComment").DisplayIndex = 2
        dgvImageFileListNG.Columns("colCommentInputButton").DisplayIndex = 3
        dgvImageFileListNG.Columns("colDefectMarking").DisplayIndex = 4
        dgvImageFileListNG.Columns("colDefectMarkingInputButton").DisplayIndex = 5
        dgvImageFileListNG.Columns("colAnnotationEnable").DisplayIndex = 6
        dgvImageFileListNG.CustomContextMenuStrip = ImageFileGridView.ContextMenuStripType.AnnotationEnable

        Dim listForNG = New List(Of ImageFileGridView)
        listForNG.Add(dgvImageFileListNG)
        tspImageFileListTopNG.InitializeControl(m_model, listForNG, False)
    End Sub

#Region "OnSizeChanged"
    ''' <summary>
    ''' Does its work only when the parent form is minimized, and returns at once if there is no
    ''' form or it is not minimized. It then stores the open tool window's position in the model,
    ''' keyed by content type as in LostFocusProc, and lets both strips adjust to the size change.
    ''' </summary>
    Protected Overrides Sub OnSizeChanged(e As EventArgs)
        MyBase.OnSizeChanged(e)

        If Me.FindForm() Is Nothing OrElse Me.FindForm().WindowState <> FormWindowState.Minimized Then
            Return
        End If

        If m_selectedToolWindowForm IsNot Nothing Then
            If TypeOf m_selectedToolWindowForm.Content Is ConfirmOptimizationResultWindow Then
                m_model.ConfirmOptimizationResultWindowPreviousLocation = m_selectedToolWindowForm.Location
            ElseIf TypeOf m_selectedToolWindowForm.Content Is ParameterRegulationWindow Then
                m_model.ParameterRegulationWindowPreviousLocation = m_selectedToolWindowForm.Location
            End If
        End If

        tspImageFileListTopOK.DoSizeChange()
        tspImageFileListTopNG.DoSizeChange()
    End Sub
#End Region

End Class
