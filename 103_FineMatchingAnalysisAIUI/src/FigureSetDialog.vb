''' <summary>
''' Hosts a figure-setting panel in a floating tool window next to an image view, for one model and
''' figure number. The constructor stores both values, and InitControl wraps the setting window in a
''' tool-window form and links it to a menu item through Tag. InitControl also routes the form's
''' close button and the figure control's end-of-edit event to closing this dialog. On Load,
''' ShowTool shows that form and hides and deselects any other tool window. FigureMax and
''' OrNotEnabled are cached and forwarded to the setting window, and FigureData is read back from
''' it.
''' </summary>
Public Class FigureSetDialog

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        <System.Security.Permissions.SecurityPermission( _
           System.Security.Permissions.SecurityAction.Demand, _
           Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
        Get
            ' When the handle is created, class-style bit 512 is added to the base parameters; the
            ' getter demands unmanaged-code permission.
            Dim ret As CreateParams = MyBase.CreateParams

            ret.ClassStyle = ret.ClassStyle Or 512

            Return ret
        End Get
    End Property

    Private m_model As Model = Nothing
    Private m_figureNo As Integer = 0


    Private m_figureMax As Integer = 1
    Public Property FigureMax() As Integer
        Get
            Return m_figureMax
        End Get
        Set(ByVal value As Integer)
            ' The value is cached and passed on right away once the setting window exists.
            m_figureMax = value
            If m_setFigureWindow IsNot Nothing Then
                m_setFigureWindow.FigureMax = value
            End If
        End Set
    End Property

    Private m_orNotEnabled As Boolean = True
    Public Property OrNotEnabled() As Boolean
        Get
            Return m_orNotEnabled
        End Get
        Set(ByVal value As Boolean)
            ' Cached here; InitControl also copies it into the setting window it creates.
            m_orNotEnabled = value
            If m_setFigureWindow IsNot Nothing Then
                m_setFigureWindow.OrNotEnabled = value
            End If
        End Set
    End Property


    #Region "Tool"

    ''' <summary>フローティングウィンドウのリスト</summary>
    Private m_childToolWindowForms As New List(Of ProcItemDialog.ToolWindowForm)()
    ''' <summary>選択されているフローティングウィンドウ</summary>
    Private m_selectedToolWindowForm As ProcItemDialog.ToolWindowForm = Nothing
    Private m_setFigureWindow As SetFigureWindow = Nothing

    Public Sub New(ByVal model As Model, ByVal figureNo As Integer)
        InitializeComponent()
        m_model = model
        m_figureNo = figureNo
        InitControl()
    End Sub

    Private Sub InitControl()
        m_setFigureWindow = New SetFigureWindow(m_model)
        If Not m_setFigureWindow Is Nothing Then
            ' The tool-window form is built only when the setting window reports Visible.
            If m_setFigureWindow.Visible = True Then
                Dim window As New ProcItemDialog.ToolWindowForm(m_model.UnitNo, m_setFigureWindow)
                window.Text = Common.GetText("FigureSetting")
                window.ControlBox = False
                window.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
                AddHandler window.CloseButtonClicked, AddressOf Me.SetFigureWindow_CloseButtonClicked

                m_setFigureWindow.OrNotEnabled = m_orNotEnabled
                m_setFigureWindow.ImageWindow = Me.imgFileImage.SetupImageWindow
                m_setFigureWindow.Location = New Point(0, 0)
                ' The close button and FigureEndEdit share one handler, so ending an edit closes
                ' the dialog.
                AddHandler CType(m_setFigureWindow.figMain, FZ_CustomControl.FigureSetControl2).FigureEndEdit, AddressOf SetFigureWindow_CloseButtonClicked

                ' The Tags link both ways; Load reads the menu item's Tag to find the form to
                ' show.
                Me.tsmSetFigureWindow.Tag = window
                window.Tag = Me.tsmSetFigureWindow
                Me.m_childToolWindowForms.Add(window)

                Dim figureData() As Integer = Nothing
                CType(m_setFigureWindow.figMain, FZ_CustomControl.FigureSetControl2).GetFigureData(figureData)
                m_setFigureWindow.FigureNo = m_figureNo
                Me.tsmSetFigureWindow.Visible = True
            End If
        End If
        ' The image view gets the model's unit number whether or not the tool window was created.
        Me.imgFileImage.SetupImageWindow.unitNo = m_model.UnitNo
        Me.imgFileImage.SetupImageWindow.subNo = 10000
    End Sub

    ''' <summary>フローティングウィンドウを表示する</summary>
    ''' <param name="window">表示するツールウィンドウフォーム</param>
    Public Sub ShowTool(ByVal window As ProcItemDialog.ToolWindowForm)
        ' Every other form is hidden, loses IsSelected and gets LostFocusProc; passing Nothing
        ' hides all of them.
        m_selectedToolWindowForm = window
        For Each f As ProcItemDialog.ToolWindowForm In m_childToolWindowForms
            If m_selectedToolWindowForm IsNot f Then
                f.Hide()
                CType(f.Content, ProcItemDialog.ToolWindow).IsSelected = False
                CType(f.Content, ProcItemDialog.ToolWindow).LostFocusProc()
            End If
        Next
        If m_selectedToolWindowForm IsNot Nothing Then
            CType(m_selectedToolWindowForm.Content, ProcItemDialog.ToolWindow).IsSelected = True
            CType(m_selectedToolWindowForm.Content, ProcItemDialog.ToolWindow).GotFocusProc()
            If m_selectedToolWindowForm.Visible = False Then
                ' The form is shown, owned by the top-level control, only if hidden, so repeat
                ' calls don't show it again.
                m_selectedToolWindowForm.Show(Me.TopLevelControl)
            End If

        End If
    End Sub
    #End Region

    Private Sub FigureSetDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' If InitControl made no form, Tag is Nothing and ShowTool only hides the other tool
        ' windows.
        ShowTool(CType(tsmSetFigureWindow.Tag, ProcItemDialog.ToolWindowForm))
    End Sub

    Public Sub SetFigureWindow_CloseButtonClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub imgFileImage_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgFileImage.SizeChanged
        ' Repaints the whole dialog whenever the image control resizes.
        Me.Refresh()
    End Sub
    Public ReadOnly Property FigureData() As Integer()
        Get
            ' Read after editing; it depends on the setting window created in InitControl.
            Return m_setFigureWindow.FigureData
        End Get
    End Property
End Class
