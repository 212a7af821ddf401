' Shows a toolbar of filter buttons over a set of image file grids, plus an image preview tool
' window. InitializeControl must run first. It stores the model and grids, picks the list type
' from the model's runtime type, hides the filter buttons that do not apply, sets tooltip texts
' and then builds the preview window. Filter state lives on the first grid. Each button click
' flips that state and calls OnUpdate, which redraws the button icons and refreshes the preview.
' ShowTool and the focus handlers decide whether the selected tool window is shown, and they
' record the window's location in the model.
Option Strict On

Imports ProcItemDialog

Public Class ImageFileListControl
    ''' <summary>
    ''' Set by InitializeControl from the model's runtime type. None, the default value 0, remains
    ''' when the model matches none of the three page model types.
    ''' </summary>
    Public Enum ListTypeValue
        None                    'なし
        ImageFileSettingPage    '画像ファイル設定画面
        LearningPage            '学習中画面
        OptimizePage            '最適化調整中画面
    End Enum

    <Flags()> _
    Public Enum UpdateType
        ToolMenu = &H1              'ツールメニュー
        ToolWindow = &H2            'ツールウィンドウ
        All = &HFFFFFFFF
    End Enum


    ''' <summary>
    ''' Assigned in InitializeControl. It supplies the unit number, the fixed comment phrases and
    ''' the stored preview window location.
    ''' </summary>
    Private m_model As Model
    ''' <summary>
    ''' Filters are read and written on element 0 only, and the edit-mode event is hooked there, so
    ''' InitializeControl needs at least one grid.
    ''' </summary>
    Private m_imageFileGridViews As New List(Of ImageFileGridView)
    Private m_listType As ListTypeValue
    ''' <summary>
    ''' Every tool window that ShowTool hides or shows. InitControl adds at most the single preview
    ''' window.
    ''' </summary>
    Private m_childToolWindowForms As New List(Of ToolWindowForm)
    ''' <summary>
    ''' Nothing means no tool window is selected. The focus, size and refresh handlers check it
    ''' before touching a window.
    ''' </summary>
    Private m_selectedToolWindowForm As ToolWindowForm
    Private m_viewImageWindow As ViewImageWindow
    ''' <summary>
    ''' Written each time the figure dialog closes and reused the next time it opens.
    ''' </summary>
    Private m_figureSetDialogSize As Size


    Public ReadOnly Property ListType() As ListTypeValue
        Get
            Return Me.m_listType
        End Get
    End Property

    ''' <summary>
    ''' Forwards to the preview window, which InitControl creates, so this property needs
    ''' InitializeControl to have run.
    ''' </summary>
    Public Property ImageFileNo() As Integer
        Get
            Return m_viewImageWindow.ImageFileNo
        End Get
        Set(ByVal value As Integer)
            m_viewImageWindow.ImageFileNo = value
        End Set
    End Property



    '画面の初期化
    Private Sub InitControl()
        'ツールウィンドウ作成
        Me.m_viewImageWindow = New ViewImageWindow(m_model, m_listType)

        ' The preview is wrapped in a ToolWindowForm and registered only when ViewImageWindow
        ' reports itself visible after construction. Otherwise no tool window exists and the
        ' preview button's Tag stays Nothing.
        If (Me.m_viewImageWindow IsNot Nothing) AndAlso (Me.m_viewImageWindow.Visible = True) Then
            Dim toolWindow As New ToolWindowForm(m_model.UnitNo, m_viewImageWindow)
            ' The window title is copied from the button tooltip, which is why InitializeControl
            ' calls SetMessageText before InitControl.
            toolWindow.Text = Me.tsbImagePreview.ToolTipText
            toolWindow.MaximizeBox = True
            toolWindow.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
            AddHandler toolWindow.CloseButtonClicked, AddressOf Me.ToolWindow_CloseButtonClicked
            m_viewImageWindow.Location = New Point(0, 0)
            ' The button and the form point at each other through Tag, so tsbImagePreview_Click
            ' can find the form from the clicked button.
            Me.tsbImagePreview.Tag = toolWindow
            toolWindow.Tag = Me.tsbImagePreview
            m_childToolWindowForms.Add(toolWindow)
        End If

        ' Starts with every tool window hidden and unselected, and triggers a full refresh.
        Me.ShowTool(Nothing)
    End Sub


    ''' <summary>
    ''' The preview tooltip depends on m_listType, so this must run after InitializeControl has set
    ''' the list type.
    ''' </summary>
    Private Sub SetMessageText()
        Me.tslFilter.Text = Common.GetText("Filter")

        If m_listType = ListTypeValue.LearningPage Then
            Me.tsbImagePreview.ToolTipText = Common.GetText("ToolTipLearningImagePreview")
        ElseIf m_listType = ListTypeValue.OptimizePage Then
            Me.tsbImagePreview.ToolTipText = Common.GetText("ToolTipMeasurementImagePreview")
        Else
            Me.tsbImagePreview.ToolTipText = Common.GetText("ToolTipImagePreview")
        End If
        Me.tsbFilterLinkError.ToolTipText = Common.GetText("ToolTipLinkError")
        Me.tsbFilterFileName.ToolTipText = Common.GetText("ToolTipFilterFileName")
        Me.tsbFilterImageTypeOK.ToolTipText = Common.GetText("ToolTipFilterImageTypeOk")
        Me.tsbFilterImageTypeNG.ToolTipText = Common.GetText("ToolTipFilterImageTypeNg")
        Me.tsbFilterImageTypePend.ToolTipText = Common.GetText("ToolTipFilterImageTypePend")
        Me.tsbFilterImageTypeUnknown.ToolTipText = Common.GetText("ToolTipFilterImageTypeUnknown")
        Me.tsbFilterComment.ToolTipText = Common.GetText("ToolTipFilterComment")
        Me.tsbFilterJudgeCorrect.ToolTipText = Common.GetText("ToolTipFilterJudgeCorrect")
        Me.tsbFilterJudgeError.ToolTipText = Common.GetText("ToolTipFilterJudgeError")
        Me.tsbFilterJudgeMiss.ToolTipText = Common.GetText("ToolTipFilterJudgeMiss")
        Me.tsbFilterJudgeOver.ToolTipText = Common.GetText("ToolTipFilterJudgeOver")
    End Sub


    ''' <summary>
    ''' Passing Nothing hides every registered window. Each window that is not selected is hidden,
    ''' marked unselected and told it lost focus. The selected one is marked, told it gained focus
    ''' and shown, owned by the top-level control, if it is not already visible. A full update
    ''' follows.
    ''' </summary>
    Public Sub ShowTool(window As ToolWindowForm)
        Me.m_selectedToolWindowForm = window

        For Each copyWin In m_childToolWindowForms
            If Me.m_selectedToolWindowForm IsNot copyWin Then
                copyWin.Hide()
                CType(copyWin.Content, ToolWindow).IsSelected = False
                CType(copyWin.Content, ToolWindow).LostFocusProc()
            End If
        Next

        If (Me.m_selectedToolWindowForm IsNot Nothing) Then
            CType(Me.m_selectedToolWindowForm.Content, ToolWindow).IsSelected = True
            CType(Me.m_selectedToolWindowForm.Content, ToolWindow).GotFocusProc()

            If (Me.m_selectedToolWindowForm.Visible = False) Then
                Me.m_selectedToolWindowForm.Show(Me.TopLevelControl)
            End If
        End If

        Me.OnUpdate(UpdateType.All)
    End Sub


    ''' <summary>
    ''' Shows the window that was selected before again, for example after LostFocusProc hid it. The
    ''' selection itself is not changed.
    ''' </summary>
    Public Sub GotFocusProc()
        If (Me.m_selectedToolWindowForm IsNot Nothing) Then
            If (Me.m_selectedToolWindowForm.Visible = False) Then
                Me.m_selectedToolWindowForm.Show(Me.TopLevelControl)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides the window but keeps it selected, so GotFocusProc can bring it back, and stores its
    ''' location in the model.
    ''' </summary>
    Public Sub LostFocusProc()
        If (Me.m_selectedToolWindowForm IsNot Nothing) Then
            Me.m_selectedToolWindowForm.Hide()
            Me.m_model.PreviousPreviewWindowLocation = Me.m_selectedToolWindowForm.Location
        End If
    End Sub


    ''' <summary>
    ''' The grids are appended to the control's own list, so calling this twice would leave element
    ''' 0 as the first grid of the first call. The edit-mode handler is attached to the first grid
    ''' only.
    ''' </summary>
    Public Sub InitializeControl(ByVal model As Model, ByVal imageFileGridView As List(Of ImageFileGridView), Optional ByVal isViewImage As Boolean = True)
        m_model = model
        m_imageFileGridViews.AddRange(imageFileGridView.ToArray())
        AddHandler m_imageFileGridViews(0).DefectMarkingEditModeChanged, AddressOf Me.dgvImageFileList_DefectMarkingEditModeChanged

        ' The model type decides which filter groups stay visible. The settings page hides the
        ' judge-result group, the learning page hides the image-type and judge groups, and the
        ' optimization page hides the image-type group. For any other model type every button
        ' stays visible.
        If TypeOf (model) Is ImageFileSettingPageModel Then
            m_listType = ListTypeValue.ImageFileSettingPage
            tsbFilterJudgeCorrect.Visible = False
            tsbFilterJudgeError.Visible = False
            tsbFilterJudgeOver.Visible = False
            tsbFilterJudgeMiss.Visible = False
            tssImageFileListTop3.Visible = False

        ElseIf TypeOf (model) Is LearningPageModel Then
            m_listType = ListTypeValue.LearningPage
            tsbFilterImageTypeOK.Visible = False
            tsbFilterImageTypeNG.Visible = False
            tsbFilterImageTypePend.Visible = False
            tsbFilterImageTypeUnknown.Visible = False
            tssImageFileListTop2.Visible = False
            tsbFilterJudgeCorrect.Visible = False
            tsbFilterJudgeError.Visible = False
            tsbFilterJudgeOver.Visible = False
            tsbFilterJudgeMiss.Visible = False
            tssImageFileListTop3.Visible = False

        ElseIf TypeOf (model) Is OptimizationPageModel Then
            m_listType = ListTypeValue.OptimizePage
            ' With isViewImage False on the optimization page, all four judge buttons stay
            ' visible. With True, Miss and Error are hidden and Correct and Over remain.
            If isViewImage = True Then
                tsbFilterJudgeMiss.Visible = False
                tsbFilterJudgeError.Visible = False
            End If
            tsbFilterImageTypeOK.Visible = False
            tsbFilterImageTypeNG.Visible = False
            tsbFilterImageTypePend.Visible = False
            tsbFilterImageTypeUnknown.Visible = False
            tssImageFileListTop2.Visible = False

        Else
            'NOP
        End If

        ' The preview button follows isViewImage, whatever the model type.
        tsbImagePreview.Visible = isViewImage

        ' This order matters, because InitControl copies the preview tooltip into the tool window
        ' title.
        Me.SetMessageText()
        Me.InitControl()
    End Sub


    Public Sub DoSizeChange()
        ' Lets callers run the minimize handling in OnSizeChanged without a real resize.
        Me.OnSizeChanged(New EventArgs)
    End Sub

    ''' <summary>
    ''' Example: ToolMenu is 1, and 1 And All gives 1, which is not zero, so the menu is redrawn.
    ''' Passing ToolMenu alone skips the preview refresh.
    ''' </summary>
    Public Sub OnUpdate(ByVal type As UpdateType)
        If (type And UpdateType.ToolMenu) <> 0 Then
            OnUpdate_ToolMenu()
        End If
        If (type And UpdateType.ToolWindow) <> 0 Then
            OnUpdate_ToolWindow()
        End If
    End Sub

    'ツールメニュー
    Private Sub OnUpdate_ToolMenu()
        Dim listImg As ImageFileGridView
        ' Filter state is read from the first grid only. Each item is removed and re-added at the
        ' end of the collection, so the final item order equals the order of the Add calls in this
        ' method, ending with the filter label. Hidden buttons are re-added as well and stay
        ' hidden.
        listImg = Me.m_imageFileGridViews(0)

'コメント
Me.tspImageFileListTop.Items.Remove(Me.tsbFilterComment)
' Text filters count as active when they are not empty. Boolean filters count as active when True.
' The ON or OFF image is chosen to match.
If (listImg.FilterComment <> "") Then
    Me.tsbFilterComment.Image = My.Resources.btnFilterComment_ON_32
Else
    Me.tsbFilterComment.Image = My.Resources.btnFilterComment_OFF_32
End If
Me.tspImageFileListTop.Items.Add(Me.tsbFilterComment)
Me.tspImageFileListTop.Items.Remove(Me.tssImageFileListTop2)
Me.tspImageFileListTop.Items.Add(Me.tssImageFileListTop2)

'判定種類(画像種類):不明
Me.tspImageFileListTop.Items.Remove(Me.tsbFilterImageTypeUnknown)
If (listImg.FilterImageTypeUnknown = True) Then
    Me.tsbFilterImageTypeUnknown.Image = My.Resources.btnFilterUnknown_ON_32
Else
    Me.tsbFilterImageTypeUnknown.Image = My.Resources.btnFilterUnknown_OFF_32
End If
Me.tspImageFileListTop.Items.Add(Me.tsbFilterImageTypeUnknown)

'判定種類(画像種類):保留
Me.tspImageFileListTop.Items.Remove(Me.tsbFilterImageTypePend)
If (listImg.FilterImageTypePend = True) Then
    Me.tsbFilterImageTypePend.Image = My.Resources.btnFilterPend_ON_32
Else
    Me.tsbFilterImageTypePend.Image = My.Resources.btnFilterPend_OFF_32
End If
Me.tspImageFileListTop.Items.Add(Me.tsbFilterImageTypePend)

'判定種類(画像種類):NG
Me.tspImageFileListTop.Items.Remove(Me.tsbFilterImageTypeNG)
If (listImg.FilterImageTypeNG = True) Then
    Me.tsbFilterImageTypeNG.Image = My.Resources.btnFilterNG_ON_32
Else
    Me.tsbFilterImageTypeNG.Image = My.Resources.btnFilterNG_OFF_32
End If
Me.tspImageFileListTop.Items.Add(Me.tsbFilterImageTypeNG)

'判定種類(画像種類):OK
Me.tspImageFileListTop.Items.Remove(Me.tsbFilterImageTypeOK)
If (listImg.FilterImageTypeOK = True) Then
    Me.tsbFilterImageTypeOK.Image = My.Resources.btnFilterOK_ON_32
Else
    Me.tsbFilterImageTypeOK.Image = My.Resources.btnFilterOK_OFF_32
End If
Me.tspImageFileListTop.Items.Add(Me.tsbFilterImageTypeOK)
' Separator 1 is placed after the image-type buttons and before the file name and link error
' buttons.
Me.tspImageFileListTop.Items.Remove(Me.tssImageFileListTop1)
Me.tspImageFileListTop.Items.Add(Me.tssImageFileListTop1)

'ファイル名
Me.tspImageFileListTop.Items.Remove(Me.tsbFilterFileName)
If (listImg.FilterFileName <> "") Then
    Me.tsbFilterFileName.Image = My.Resources.btnFilterFileName_ON_32
Else
    Me.tsbFilterFileName.Image = My.Resources.btnFilterFileName_OFF_32
End If
Me.tspImageFileListTop.Items.Add(Me.tsbFilterFileName)

'リンク切れ
Me.tspImageFileListTop.Items.Remove(Me.tsbFilterLinkError)
If (listImg.FilterLinkError = True) Then
    Me.tsbFilterLinkError.Image = My.Resources.btnFilterLinkError_ON_32
Else
    Me.tsbFilterLinkError.Image = My.Resources.btnFilterLinkError_OFF_32
End If
Me.tspImageFileListTop.Items.Add(Me.tsbFilterLinkError)


'判定結果:過検知
Me.tspImageFileListTop.Items.Remove(Me.tssImageFileListTop3)
Me.tspImageFileListTop.Items.Add(Me.tssImageFileListTop3)

Me.tspImageFileListTop.Items.Remove(Me.tsbFilterJudgeError)
If (listImg.FilterJudgeError = True) Then
    Me.tsbFilterJudgeError.Image = My.Resources.btnFilterJudgeError_ON_32
Else
    Me.tsbFilterJudgeError.Image = My.Resources.btnFilterJudgeError_OFF_32
End If
Me.tspImageFileListTop.Items.Add(Me.tsbFilterJudgeError)

'判定結果:取りこぼし
Me.tspImageFileListTop.Items.Remove(Me.tsbFilterJudgeOver)
If (listImg.FilterJudgeOver = True) Then
    Me.tsbFilterJudgeOver.Image = My.Resources.btnFilterJudgeOver_ON_32
Else
    Me.tsbFilterJudgeOver.Image = My.Resources.btnFilterJudgeOver_OFF_32
End If
Me.tspImageFileListTop.Items.Add(Me.tsbFilterJudgeOver)

'判定結果:見逃し
Me.tspImageFileListTop.Items.Remove(Me.tsbFilterJudgeMiss)
If (listImg.FilterJudgeMiss = True) Then
    Me.tsbFilterJudgeMiss.Image = My.Resources.btnFilterJudgeMiss_ON_32
Else
    Me.tsbFilterJudgeMiss.Image = My.Resources.btnFilterJudgeMiss_OFF_32
End If
Me.tspImageFileListTop.Items.Add(Me.tsbFilterJudgeMiss)

'判定種類：正検知
Me.tspImageFileListTop.Items.Remove(Me.tsbFilterJudgeCorrect)
If (listImg.FilterJudgeCorrect = True) Then
    Me.tsbFilterJudgeCorrect.Image = My.Resources.btnFilterJudgeCorrect_ON_32
Else
    Me.tsbFilterJudgeCorrect.Image = My.Resources.btnFilterJudgeCorrect_OFF_32
End If
Me.tspImageFileListTop.Items.Add(Me.tsbFilterJudgeCorrect)

' The label is re-added last, so it always ends up as the final item.
Me.tspImageFileListTop.Items.Remove(Me.tslFilter)
Me.tspImageFileListTop.Items.Add(Me.tslFilter)

    End Sub

    'ツールウィンドウ
    Private Sub OnUpdate_ToolWindow()
        ' The preview is refreshed only while a tool window is selected. With nothing selected,
        ' the refresh is skipped.
        If (Me.m_viewImageWindow IsNot Nothing) And (Me.m_selectedToolWindowForm IsNot Nothing) Then
            Me.m_viewImageWindow.ValueUpdatedProc()
        End If
    End Sub


    'リンク切れのみフィルタ
    Private Sub tsbFilterLinkError_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFilterLinkError.Click
        ' Each toggle handler flips one flag on the first grid and calls a full update, so the
        ' icon shows the new state.
        Me.m_imageFileGridViews(0).FilterLinkError = Not (Me.m_imageFileGridViews(0).FilterLinkError)
        Me.OnUpdate(ImageFileListControl.UpdateType.All)
    End Sub

    'ファイル名フィルタ
    Private Sub tsbFilterFileName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFilterFileName.Click
        Dim title As String
        Dim message As String
        Dim description As String

        title = Common.GetText("FilterDialogTitleFileName")
        message = Common.GetText("FilterDialogMessageFileName")
        description = Common.GetText("FilterDialogDescription3")

        'DialogBoxを作成する
        Using inputString As New TDM_Editor.StringSetForm(title, message, description, Me.m_imageFileGridViews(0).FilterFileName)
            ' Input is limited to 1000 characters.
            inputString.MaxLength = 1000
            ' The file name filter changes only on OK, but the update runs even on Cancel, which
            ' just redraws the unchanged state.
            If inputString.ShowDialog(Me) = DialogResult.OK Then
                Me.m_imageFileGridViews(0).FilterFileName = inputString.TextString
            End If
            Me.OnUpdate(ImageFileListControl.UpdateType.All)
        End Using
    End Sub

    '画像種類(OK)フィルタ
    Private Sub tsbFilterImageTypeOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFilterImageTypeOK.Click
        Me.m_imageFileGridViews(0).FilterImageTypeOK = Not (Me.m_imageFileGridViews(0).FilterImageTypeOK)
        Me.OnUpdate(ImageFileListControl.UpdateType.All)
    End Sub

    '画像種類(NG)フィルタ
    Private Sub tsbFilterImageTypeNG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFilterImageTypeNG.Click
        Me.m_imageFileGridViews(0).FilterImageTypeNG = Not (Me.m_imageFileGridViews(0).FilterImageTypeNG)
        Me.OnUpdate(ImageFileListControl.UpdateType.All)
    End Sub

    '画像種類(保留)フィルタ
    Private Sub tsbFilterImageTypePend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFilterImageTypePend.Click
        Me.m_imageFileGridViews(0).FilterImageTypePend = Not (Me.m_imageFileGridViews(0).FilterImageTypePend)
        Me.OnUpdate(ImageFileListControl.UpdateType.All)
    End Sub

    '画像種類(不明)フィルタ
    Private Sub tsbFilterImageTypeUnknown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFilterImageTypeUnknown.Click
        Me.m_imageFileGridViews(0).FilterImageTypeUnknown = Not (Me.m_imageFileGridViews(0).FilterImageTypeUnknown)
        Me.OnUpdate(ImageFileListControl.UpdateType.All)
    End Sub

    'コメントフィルタ
    Private Sub tsbFilterComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFilterComment.Click
        Dim title As String
        Dim message As String
        Dim description As String

        title = Common.GetText("FilterDialogTitleComment")
        message = Common.GetText("FilterDialogMessageComment")
        description = Common.GetText("FilterDialogDescription1") & ControlChars.CrLf & _
                      Common.GetText("FilterDialogDescription2") & ControlChars.CrLf & _
                      Common.GetText("FilterDialogDescription3")

        'DialogBoxを作成する
        Using inputString As New CommentSetDialog(title, message, description, Me.m_imageFileGridViews(0).FilterComment)
            ' Same 1000-character limit as the file name filter.
            inputString.MaxLength = 1000
            ' Fixed phrases are offered only when the model provides them.
            If Me.m_model.CommentFixedPhrase IsNot Nothing Then
                inputString.SetFixedPhrase(Me.m_model.CommentFixedPhrase)
            End If

            ' The validator runs while the dialog is open. The handler is detached after
            ' ShowDialog returns, matching this AddHandler, and before the dialog is disposed.
            AddHandler inputString.TextValidating, AddressOf Me.Filter_TextValidating
            ' Unlike the file name filter, the update here runs only when OK is pressed.
            If inputString.ShowDialog(Me.FindForm()) = DialogResult.OK Then
                Me.m_imageFileGridViews(0).FilterComment = inputString.TextString
                Me.OnUpdate(UpdateType.All)
            End If
            RemoveHandler inputString.TextValidating, AddressOf Me.Filter_TextValidating
        End Using
    End Sub

    ''' <summary>
    ''' Raised by the first grid when defect-marking edit mode changes. It edits the marking figure
    ''' of that grid's selected image file.
    ''' </summary>
    Private Sub dgvImageFileList_DefectMarkingEditModeChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        Dim targetDataGridView As ImageFileGridView = CType(sender, ImageFileGridView)

        '欠点マーキング設定機能無効
        If targetDataGridView.UseDefectMarking = False Then
            ' Nothing happens while defect marking is switched off for the grid.
            Return
        End If

        ' The dialog opens on the figure number of the selected image file.
        Using figureDialog As New FigureSetDialog(Me.m_model, targetDataGridView.SelectedImageFile.DefectMarkingFigureNo)
            figureDialog.Text = Common.GetText("SetDefectMarkingFigure")
            figureDialog.StartPosition = FormStartPosition.CenterParent
            figureDialog.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            ' The size from the previous opening is reused. Before any dialog has closed, the
            ' field still holds an empty Size and the dialog keeps its own size.
            If Not Me.m_figureSetDialogSize.IsEmpty Then
                figureDialog.Size = Me.m_figureSetDialogSize
            End If

            figureDialog.FigureMax = 15
            figureDialog.OrNotEnabled = False
            ' The dialog result is not checked. The size and figure data below are written back
            ' after the dialog closes, whichever way it closed.
            figureDialog.ShowDialog()
            Me.m_figureSetDialogSize = figureDialog.Size
            targetDataGridView.SelectedImageFile.DefectMarkingFigureData = figureDialog.FigureData
            ' The same figure data is also stored as the unit's figure for that figure number.
            FZ_FormBase.FZ_FormBase.SetUnitFigure(Me.m_model.UnitNo, targetDataGridView.SelectedImageFile.DefectMarkingFigureNo, figureDialog.FigureData)
        End Using
        Me.OnUpdate(ImageFileListControl.UpdateType.All)
    End Sub

    Public Sub ToolWindow_CloseButtonClicked(ByVal sender As Object, ByVal e As EventArgs)
        ' Closing the tool window clears the selection and hides every window, as
        ' ShowTool(Nothing) does.
        Me.ShowTool(Nothing)
    End Sub

    Private Sub tsbImagePreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImagePreview.Click
        ' The Tag was set in InitControl. If no tool window was created, it is Nothing and the
        ' call hides every window.
        Me.ShowTool(CType(CType(sender, ToolStripButton).Tag, ToolWindowForm))
    End Sub

    ''' <summary>
    ''' Rejects a pattern that SearchExpression.CheckPattern does not accept. It shows an error
    ''' message and sets e.Cancel so the dialog keeps the old value.
    ''' </summary>
    Public Sub Filter_TextValidating(ByVal sender As Object, ByVal e As TDM_Editor.ValueChangeEventArgs)
        Dim boolResult As Boolean
        boolResult = VariableManager.SearchExpression.CheckPattern(e.NewValue)
        If boolResult = False Then
            VariableManager.MessageDialog.ShowMessageDialog(Me.FindForm(), Common.GetText("FilterError"), Common.GetText("DialogTitleError"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
        End If
    End Sub

    '判定結果:正検知のみフィルタ
    Private Sub tsbFilterJudgeCorrect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFilterJudgeCorrect.Click
        Me.m_imageFileGridViews(0).FilterJudgeCorrect = Not (Me.m_imageFileGridViews(0).FilterJudgeCorrect)
        Me.OnUpdate(ImageFileListControl.UpdateType.All)
    End Sub

    '判定結果:見逃しのみフィルタ
    Private Sub tsbFilterJudgeMiss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFilterJudgeMiss.Click
        Me.m_imageFileGridViews(0).FilterJudgeMiss = Not (Me.m_imageFileGridViews(0).FilterJudgeMiss)
        Me.OnUpdate(ImageFileListControl.UpdateType.All)
    End Sub

    '判定結果:取りこぼしのみフィルタ
    Private Sub tsbFilterJudgeOver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFilterJudgeOver.Click
        Me.m_imageFileGridViews(0).FilterJudgeOver = Not (Me.m_imageFileGridViews(0).FilterJudgeOver)
        Me.OnUpdate(ImageFileListControl.UpdateType.All)
    End Sub

    '判定結果:過検知のみフィルタ
    Private Sub tsbFilterJudgeError_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFilterJudgeError.Click
        Me.m_imageFileGridViews(0).FilterJudgeError = Not (Me.m_imageFileGridViews(0).FilterJudgeError)
        Me.OnUpdate(ImageFileListControl.UpdateType.All)
    End Sub


    ''' <summary>
    ''' When the host form is minimized while a tool window is selected, the window's location is
    ''' saved to the model.
    ''' </summary>
    Protected Overrides Sub OnSizeChanged(ByVal e As System.EventArgs)
        MyBase.OnSizeChanged(e)

        ' FindForm returns Nothing until the control is placed on a form, so the check runs only
        ' once the control is hosted.
        If Me.FindForm() IsNot Nothing Then
            If (Me.FindForm().WindowState = FormWindowState.Minimized) AndAlso _
               (Me.m_selectedToolWindowForm IsNot Nothing) Then

                Me.m_model.PreviousPreviewWindowLocation = Me.m_selectedToolWindowForm.Location

                Return
            End If
        End If
    End Sub

End Class
