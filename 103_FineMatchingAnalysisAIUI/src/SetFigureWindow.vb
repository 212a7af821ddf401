''' <summary>
''' A tool window that wraps the figure control figMain and forwards most of its properties straight
''' to that control. Setting FigureNo looks up that figure for the control's unit through
''' GetUnitFigure and loads its kind and data into the control. Each FigureChanging event stamps the
''' stored number onto the control. The image window is attached to the control on focus and
''' detached when focus is lost. The window's height follows the control's preferred size.
''' </summary>
Public Class SetFigureWindow
    Inherits ProcItemDialog.ToolWindow

#Region "変数"
    ''' <summary>
    ''' Stays -1 until FigureNo is set, so a FigureChanging event before then stamps -1 onto the
    ''' control.
    ''' </summary>
    Dim m_figureNo As Integer = -1
#End Region

#Region "プロパティ"
    Public Overrides Property ImageWindow() As FZ_CustomControl.SetupImageWindow
        Get
            Return MyBase.ImageWindow
        End Get
        Set(ByVal value As FZ_CustomControl.SetupImageWindow)
            MyBase.ImageWindow = value
            ' Also handed to the control here, so the control has the image window at once rather
            ' than only after GotFocusProc runs.
            figMain.ImageWindow = value
        End Set
    End Property


    ''' <summary>
    ''' Stored as an Integer, so a non-numeric string throws InvalidCastException; each set reloads
    ''' the figure data at once.
    ''' </summary>
    Public Property FigureNo() As String
        Get
            ' The Integer comes back as a string, e.g. 3 gives "3".
            Return m_figureNo
        End Get
        Set(ByVal value As String)
            m_figureNo = value
            LoadFigureData()
        End Set
    End Property


    Public Property FigureMax() As String
        Get
            Return figMain.FigureMax()
        End Get
        Set(ByVal value As String)
            figMain.FigureMax = value
        End Set
    End Property


    Public Property DeleteDisable() As Boolean
        Get
            Return figMain.DeleteDisable
        End Get
        Set(ByVal value As Boolean)
            figMain.DeleteDisable = value
        End Set
    End Property


    Public Property LineArrowMode() As Boolean
        Get
            Return figMain.LineArrowMode
        End Get
        Set(ByVal value As Boolean)
            figMain.LineArrowMode = value
        End Set
    End Property


    Public Property OrNotEnabled() As Boolean
        Get
            Return figMain.OrNotEnabled
        End Get
        Set(ByVal value As Boolean)
            figMain.OrNotEnabled = value
        End Set
    End Property


    Public ReadOnly Property FigureData() As Integer()
        Get
            Dim iTmpData_Figure As Integer() = Nothing
            ' Read from the control on every access, so each read gives a new array.
            figMain.GetFigureData(iTmpData_Figure)
            Return iTmpData_Figure
        End Get
    End Property
#End Region

#Region "コンストラクタ"
    Public Sub New(ByVal model As Model)
        InitializeComponent()
        ' This must come before any FigureNo assignment, because LoadFigureData passes
        ' figMain.UnitNo to GetUnitFigure.
        figMain.UnitNo = model.UnitNo
    End Sub
#End Region

#Region "メソッド"
    Public Overrides Sub GotFocusProc()
        figMain.ImageWindow = Me.ImageWindow
        ' Preferred height plus 4, e.g. 147 gives 151, the window's designed height.
        Me.Height = Me.figMain.PreferredSize.Height + 4
    End Sub

    Public Overrides Sub LostFocusProc()
        ' Detached while unfocused; GotFocusProc attaches it again.
        figMain.ImageWindow = Nothing
    End Sub

    Private Sub LoadFigureData()
        Dim iFigureKind As Integer
        ' This one-element array goes to GetUnitFigure and reaches the control only when the call
        ' returns 0.
        Dim iTmpData_Figure(0) As Integer
        Dim res As Integer

        '１−２．従来図形（相対）データを取得
        res = FZ_FormBase.FZ_FormBase.GetUnitFigure(figMain.UnitNo, FigureNo, iFigureKind, iTmpData_Figure)

        ' Any nonzero result resets the control to figure kind 0 with no data.
        If (res <> 0) Then
            '初期設定
            figMain.FigureKind = 0
            figMain.SetFigureData(Nothing)
        Else
            figMain.FigureKind = iFigureKind
            figMain.SetFigureData(iTmpData_Figure)
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handles FigureChanging and sets the identifier on every change.
    ''' </summary>
    Private Sub figMain_FigureChanged(ByVal sender As Object, ByVal e As FZ_CustomControl.FigureChangingEventArgs) Handles figMain.FigureChanging
        '-- 図形番号としてm_figureNoをセットする
        figMain.DataIdentNum_Figure = m_figureNo
        ' Left False, so the control's own handling of the change goes on.
        e.Handled = False
    End Sub

    Private Sub figMain_ExpandChaned(ByVal sender As Object, ByVal e As EventArgs) Handles figMain.ExpandChaned
        ' Uses the same sizing as GotFocusProc, so expanding or collapsing the control resizes the
        ' window to match.
        Me.Height = Me.figMain.PreferredSize.Height + 4
    End Sub
#End Region

End Class
