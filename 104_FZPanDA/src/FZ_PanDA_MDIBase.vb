' Base class for the panels placed on the main window's layout area. Derived panels extend it
' through overridable hooks for setting data, message text and measurement events. In layout mode,
' set by MoveEnabled, an overlay shows a snapshot of the panel with a border and its name. A left
' press on the overlay records the edges and snap targets, each mouse move recomputes the bounds
' with edge snapping and grid rounding, and the release ends the drag and recalculates every
' panel's anchors. Outside layout mode, a transparent key colour can cut the panel's Region down
' to its opaque pixels on each paint. Out-of-memory errors in many handlers end in one routine
' that hides and disposes the panel.
Imports FZ_CustomControl
Imports FZ_PanDAForm
Imports System.Windows.Forms
Imports System.Drawing
Imports FZ_FormBase
Imports FZ_PanDA.MainWindow
Imports System.Runtime.InteropServices

''' <summary>
''' MDI子フォームベースクラス
''' </summary>
Partial Public Class FZ_PanDA_MDIBase

    ''' <summary>
    ''' Raw setting string. Derived classes can write it directly, which skips the change processing
    ''' that the SettingData setter runs.
    ''' </summary>
    Protected _settingdata As String = ""
    ''' <summary>
    ''' Stays False until the end of OnLoad, and is False again while SettingProc runs
    ''' MakeSettingData. While it is False, assigning SettingData only stores the string.
    ''' </summary>
    Private settingflg As Boolean = False

    Public Sub New()
        InitializeComponent()
        ' Only presses on the overlay panel start a drag. Moves and releases reach OnMouseMoved
        ' and OnMouseUped through their Handles clauses.
        AddHandler panel.MouseDown, AddressOf OnMouseDowned
    End Sub

    ''' <summary>設定データ（セットする度に変更後処理を実施する）</summary>
    Public Property SettingData() As String
        Get
            Return _settingdata
        End Get
        Set(ByVal value As String)
            _settingdata = value
            ' After load, each assignment re-applies the settings. It also drops any transparency
            ' Region so the whole rectangle shows, and retakes the layout snapshot; RefreshPanel
            ' does nothing outside layout mode.
            If settingflg Then
                SettingDataChange()
                Region = Nothing
                RefreshPanel()
            End If
        End Set
    End Property

    ''' <summary>計測初期化完了イベント</summary>
    Overridable Sub MeasureInitProc()
        ' These base event reactions only invalidate a transparent panel, so that OnPaint rebuilds
        ' its Region from the newly drawn content. An override that does not call MyBase loses
        ' that rebuild.
        If Me.Transparent Then
            Me.Invalidate()
        End If
    End Sub

    ''' <summary>シーン(計測データ収集単位)の切り替えイベント</summary>
    Overridable Sub SceneChangeProc(ByVal initial As Boolean)
        If Me.Transparent Then
            Me.Invalidate()
        End If
    End Sub

    ''' <summary>画面更新イベント</summary>
    Overridable Sub MeasureDispProc()
        If Me.Transparent Then
            Me.Invalidate()
        End If
    End Sub

    ''' <summary>レイアウト変更イベント</summary>
    Overridable Sub LayoutChangeProc()
        If Me.Transparent Then
            Me.Invalidate()
        End If
    End Sub

    ''' <summary>エラー発生イベント</summary>
    Overridable Sub ErrorProc(ByVal errorKind As FZ_PanDAForm.ErrorProc.ErrorKind)
        If Me.Transparent Then
            Me.Invalidate()
        End If
    End Sub

    ''' <summary>オプションイベント</summary>
    Overridable Sub OptionEventProc(ByVal eventNo As Integer, ByVal parameter As Integer)
        If Me.Transparent Then
            Me.Invalidate()
        End If
    End Sub

    ''' <summary>親フォーム(MainWindow)</summary>
    Protected Shadows ReadOnly Property ParentForm As MainWindow
        Get
            ' Resolved from TopLevelControl on every access rather than stored, so it follows
            ' wherever the panel is currently hosted. It shadows Form.ParentForm.
            Return CType(Me.TopLevelControl, MainWindow)
        End Get
    End Property

    ''' <summary>
    ''' Shadows Form.MdiParent with a plain stored reference. Setting it does not make the form a
    ''' real MDI child; it is only handed to the dialogs through their Tag.
    ''' </summary>
    Public Shadows Property MdiParent() As Object
        Get
            Return _mdiParent
        End Get
        Set(ByVal value As Object)
            ' The cast throws if the value is not a MainWindow.
            _mdiParent = CType(value, MainWindow)
        End Set
    End Property
    Private _mdiParent As MainWindow

    ''' <summary>
    ''' Chooses the coral (focused) or pink border in panelPaint. SetFocus sets it and Deactivate
    ''' clears it.
    ''' </summary>
    Public m_bFocus As Boolean = False

    ''' <summary>フォームロード</summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        Try
            ' Runs before MyBase.OnLoad so that text set by a derived class is ready before any
            ' Load event handler runs.
            SetMessageText()
            MyBase.OnLoad(e)
            ' The overlay sits above all child controls but stays hidden until MoveEnabled turns
            ' it on.
            panel.BringToFront()
            panel.Visible = False

            ' Applies the initial setting while settingflg is still False, so this call is the
            ' only change processing during load.
            SettingDataChange()

            ' 設定ボタン用イメージを指定
            btnSetting.BackgroundImage = Me.ImageList1.Images(0)

            If Not Me.DesignMode Then
                ' Each lookup of localized menu and message text sits between OpenTextData and
                ' CloseTextData. The designer skips it, because it has no text data or parent
                ' window.
                Dim _threadCtx As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("FZ-PanDA", 0)
                Me.tsmiDeleteWindow.Text = FZ_FormBase.FZ_FormBase.GetText(_threadCtx, "DeleteWindowMenu")
                Me.tsmiSendToBack.Text = FZ_FormBase.FZ_FormBase.GetText(_threadCtx, "SendToBack")
                Me.tsmiTransparent.Text = FZ_FormBase.FZ_FormBase.GetText(_threadCtx, "SetTransparentColor")
                Me.tsmiCopyMDIWindow.Text = FZ_FormBase.FZ_FormBase.GetText(_threadCtx, "CopyMDIWindow")
                Me.Message_MDIWINDOW_COPYFAILED01 = FZ_FormBase.FZ_FormBase.GetText(_threadCtx, "ErrorCopyMDIWindow1")
                Me.Message_MDIWINDOW_COPYFAILED02 = FZ_FormBase.FZ_FormBase.GetText(_threadCtx, "ErrorCopyMDIWindow2")
                FZ_FormBase.FZ_FormBase.CloseTextData(_threadCtx)
                ' Anchors can be worked out now that the main window is reachable.
                Me.RefreshAnchor()
            End If

            Me.ToolTipName.SetToolTip(Me.panel, Me.Name)

            Me.AllowDrop = True

            ' From this point, assigning SettingData triggers SettingDataChange, Region reset and
            ' a new snapshot.
            settingflg = True  ' 初期化終了

            ' These defaults are taken after a derived OnLoad could have changed them.
            ' VisibleChanged restores them each time the panel is hidden.
            _defCanTransparentSetting = CanTransparentSetting
            _defTransparent = Transparent
            _defTransparentColor = TransparentColor
        Catch ex As System.OutOfMemoryException
            ExceptionProcessOutOfMemory(ex)
        End Try
    End Sub

    ''' <summary>
    ''' In the child layout of the main window, and when there is no main window, panels keep a
    ''' fixed Top-Left anchor. Otherwise GetAnchor chooses the sides from the panel's position.
    ''' </summary>
    Public Sub RefreshAnchor()
        If ParentForm IsNot Nothing Then
            If ParentForm.IsChild Then
                Anchor = AnchorStyles.Top Or AnchorStyles.Left
            Else
                Anchor = GetAnchor()
            End If
        Else
            Anchor = AnchorStyles.Top Or AnchorStyles.Left
        End If
    End Sub

    ''' <summary>
    ''' Snapshot of the panel's own content, drawn under the overlay in layout mode. It is replaced
    ''' on every RefreshPanel and released on delete or out-of-memory.
    ''' </summary>
    Private bmp As Bitmap

    ''' <summary>
    ''' Hook for a derived class to write its current state into SettingData before the settings
    ''' dialog opens. SettingProc calls it with settingflg False, so those writes trigger nothing.
    ''' </summary>
    Protected Overridable Sub MakeSettingData()

    End Sub
    ''' <summary>
    ''' Hook that applies SettingData to the panel. It is called from OnLoad, the SettingData
    ''' setter, SettingProc and SetTransparentColor.
    ''' </summary>
    Protected Overridable Sub SettingDataChange()

    End Sub

    ''' <summary>
    ''' Hook for localized text, called first in OnLoad.
    ''' </summary>
    Protected Overridable Sub SetMessageText()

    End Sub

    Private _moveenabled As Boolean = False
    ''' <summary>
    ''' Hook called after every MoveEnabled assignment, even when the value does not change.
    ''' </summary>
    Protected Overridable Sub MoveEnabledChanged()

    End Sub

    ''' <summary>レイアウト変更モード</summary>
    Public Property MoveEnabled() As Boolean
        Get
            Return _moveenabled
        End Get
        Set(ByVal value As Boolean)
            Try
                ' The field is set before RefreshPanel runs because RefreshPanel returns early
                ' unless MoveEnabled is True. Region is then cleared so the whole rectangle can be
                ' grabbed while editing.
                If _moveenabled <> value Then
                    _moveenabled = value
                    If value Then
                        RefreshPanel()
                        Region = Nothing
                    End If
                End If
                ' Overlay visibility follows the value on every assignment. Any exception in this
                ' setter is swallowed.
                panel.Visible = value
                panel.BringToFront()
                MoveEnabledChanged()

            Catch
            End Try
        End Set
    End Property
    Private _Coexistence_local As Boolean = False
    Public Property Coexistence_local() As Boolean
        Get
            Return _Coexistence_local
        End Get
        Set(ByVal value As Boolean)
            _Coexistence_local = value
        End Set
    End Property
    Private _Coexistence_remote As Boolean = True
    Public Property Coexistence_remote() As Boolean
        Get
            Return _Coexistence_remote
        End Get
        Set(ByVal value As Boolean)
            _Coexistence_remote = value
        End Set
    End Property

    Protected DefaultAnchor As AnchorStyles = AnchorStyles.None

    ''' <summary>
    ''' Retakes the layout snapshot. It runs only in layout mode and only for a non-zero size, and
    ''' disposes the previous bitmap first.
    ''' </summary>
    Public Sub RefreshPanel()
        Try
            If Not MoveEnabled Then
                Return
            End If

            If Width = 0 Or Height = 0 Then
                Return
            End If

            If bmp IsNot Nothing Then
                bmp.Dispose()
                GC.Collect()
            End If
            bmp = New Bitmap(Width, Height)
            Dim bVisible As Boolean = panel.Visible
            ' The overlay is hidden for the capture so the snapshot shows the panel's own controls
            ' and not the overlay, and its earlier visibility is restored afterwards.
            Me.panel.Visible = False
            ' Refresh paints synchronously, so DrawToBitmap captures content that is up to date.
            Refresh()
            Me.DrawToBitmap(bmp, New Rectangle(0, 0, Width, Height))
            panel.Visible = bVisible
        Catch ex As System.OutOfMemoryException
            ExceptionProcessOutOfMemory(ex)
        End Try
    End Sub

    '半径
    Private Const HandleSize As Integer = 10
    '動かしているガイド
    Private moveFlag As Integer = 0
    'マウスがクリックされた時の座標
    Private oldPoint As Point
    ''' <summary>
    ''' Cursor chosen at mouse-down and kept for the whole drag, even when the pointer leaves the
    ''' handle zone.
    ''' </summary>
    Private cursor As System.Windows.Forms.Cursor
    '移動できるガイド
    Private Function getHandle(ByVal x As Integer, ByVal y As Integer) As Integer
        ' Adds one flag per edge within HandleSize pixels of the pointer to the base 0x10000,
        ' which means a plain move: 1 for left, 0x10 for right, 0x100 for top, 0x1000 for bottom.
        ' On a 200x100 panel, (3,4) gives 0x10101 (top-left) and (195,50) gives 0x10010 (right).
        Dim result As Integer = &H10000
        If x < HandleSize Then
            result += 1
        End If
        If x > Me.Width - HandleSize Then
            result += &H10
        End If
        If y < HandleSize Then
            result += &H100
        End If
        If y > Me.Height - HandleSize Then
            result += &H1000
        End If
        Return result
    End Function

    Private Function getCursor(ByVal x As Integer, ByVal y As Integer) As System.Windows.Forms.Cursor
        ' Maps the handle code to a resize arrow. A code not listed, such as left and right
        ' together on a panel narrower than 20 pixels, gets the default cursor.
        Dim d As Integer = getHandle(x, y)
        Select Case d
            Case &H10000
                Return System.Windows.Forms.Cursors.SizeAll
            Case &H10101
                Return System.Windows.Forms.Cursors.SizeNWSE
            Case &H10100
                Return System.Windows.Forms.Cursors.SizeNS
            Case &H10110
                Return System.Windows.Forms.Cursors.SizeNESW
            Case &H10001
                Return System.Windows.Forms.Cursors.SizeWE
            Case &H10010
                Return System.Windows.Forms.Cursors.SizeWE
            Case &H11001
                Return System.Windows.Forms.Cursors.SizeNESW
            Case &H11000
                Return System.Windows.Forms.Cursors.SizeNS
            Case &H11010
                Return System.Windows.Forms.Cursors.SizeNWSE
            Case Else
                Return System.Windows.Forms.Cursors.Default
        End Select
    End Function

    Private Sub FZ_PanDA_MDIBase_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Try
            ' Losing activation drops the focus border back to pink on the next paint.
            m_bFocus = False
            Me.Refresh()
        Catch ex As System.OutOfMemoryException
            ExceptionProcessOutOfMemory(ex)
        End Try
    End Sub

    ''' <summary>
    '''　フォームの位置や縮尺率チェック
    '''　フォームの位置に応じアンカー位置を設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Function GetAnchor() As AnchorStyles
        Dim WorkAnchor As AnchorStyles = AnchorStyles.None
        'ダミーフォーム矩形
        Dim pnlRect As Rectangle = New Rectangle()
        pnlRect = ParentForm.pnlLayout.ClientRectangle

        ' Each side is anchored if the panel reaches into that half of the layout area. With an
        ' 800x600 area and a panel at Left 100, Right 300, Top 50, Bottom 200, only Left and Top
        ' apply. A panel crossing the vertical centre gets both Left and Right, so it stretches.
        If Left < (pnlRect.Width) / 2 Then
            WorkAnchor = WorkAnchor Or AnchorStyles.Left
        End If
        If Top < (pnlRect.Height) / 2 Then
            WorkAnchor = WorkAnchor Or AnchorStyles.Top
        End If
        If Right > (pnlRect.Width) / 2 Then
            WorkAnchor = WorkAnchor Or AnchorStyles.Right
        End If
        If Bottom > (pnlRect.Height) / 2 Then
            WorkAnchor = WorkAnchor Or AnchorStyles.Bottom
        End If

        Return WorkAnchor
    End Function

    Protected Shadows Sub OnMouseMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panel.MouseMove
        Try
            Dim dx As Integer
            Dim dy As Integer
            ' With no drag in progress, the pointer only gets the cursor for the handle it is
            ' over.
            If moveFlag = 0 Then
                System.Windows.Forms.Cursor.Current = getCursor(e.X, e.Y)
                Exit Sub
            End If

            System.Windows.Forms.Cursor.Current = cursor
            'マウスが動いた距離を計算する
            dx = e.X - oldPoint.X
            dy = e.Y - oldPoint.Y

            'ドラッグ中のガイドのサイズを計算する
            Dim newleft As Integer = Me.Left
            Dim newtop As Integer = Me.Top
            Dim newwidth As Integer = Me.Width
            Dim newheight As Integer = Me.Height
            Dim newright As Integer = Me.Right
            Dim newbottom As Integer = Me.Bottom

            Select Case moveFlag
                Case &H10000
                    '移動
                    newleft = Math.Max(0, newleft + dx)
                    newtop = Math.Max(0, newtop + dy)
                    newright = newleft + newwidth
                    newbottom = newtop + newheight
                Case &H10101
                    '左上
                    newtop = Math.Max(0, newtop + dy)
                    newleft = Math.Max(0, newleft + dx)
                Case &H10100
                    '上
                    newtop = Math.Max(0, newtop + dy)
                Case &H10110
                    '右上
                    newright = startRight + dx
                    newtop = Math.Max(0, newtop + dy)
                Case &H10001
                    '左
                    newleft = Math.Max(0, newleft + dx)
                Case &H11001
                    '左下
                    newleft = Math.Max(0, newleft + dx)
                    newbottom = startBottom + dy
                Case &H10010
                    '右
                    newright = startRight + dx
                Case &H11000
                    '下
                    newbottom = startBottom + dy
                Case &H11010
                    '右下
                    newright = startRight + dx
                    newbottom = startBottom + dy
            End Select

            '近接しているパネルがあればその座標へ移動
            Dim bHitX As Boolean
            Dim bHitY As Boolean
            Dim ret As Integer
            ' snapWindow may change all four edges through ByRef.
            ret = snapWindow(newtop, newleft, newright, newbottom)
            ' Bit 2 set (held in bHitY) means a left or right edge snapped. Bit 1 (held in bHitX)
            ' means a top or bottom edge snapped.
            bHitY = IIf((ret And 2) <> 0, True, False)
            bHitX = IIf((ret And 1) <> 0, True, False)
            ' For a move, grid rounding applies only on an axis that did not snap, so a snap to a
            ' neighbour wins over the grid. The size is then restored from the current width and
            ' height.
            If moveFlag = &H10000 Then
                '「移動」の場合
                If Not bHitY Then
                    newleft = _GridPoint(newleft)
                End If
                If Not bHitX Then
                    newtop = _GridPoint(newtop)
                End If
                newright = newleft + Me.Width
                newbottom = newtop + Me.Height
            Else
                '「リサイズ」の場合
                If (Not bHitX And Not (newtop = Me.Top)) Then
                    newtop = _GridPoint(newtop)
                End If
                If (Not bHitX And Not (newbottom = Me.Bottom)) Then
                    newbottom = _GridPoint(newbottom)
                End If
                If (Not bHitY And Not (newleft = Me.Left)) Then
                    newleft = _GridPoint(newleft)
                End If
                If (Not bHitY And Not (newright = Me.Right)) Then
                    newright = _GridPoint(newright)
                End If
            End If
            ' Width and height are never below 32 pixels. If an edge crosses its opposite, the far
            ' edge is pushed out instead.
            newwidth = Math.Max(newright - newleft, 32)
            newheight = Math.Max(newbottom - newtop, 32)

            Me.Bounds = New Rectangle(newleft, newtop, newwidth, newheight)
            Me.Refresh()
        Catch ex As System.OutOfMemoryException
            ExceptionProcessOutOfMemory(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the panel at least at its MinimumSize while the layout area is shrunk under its
    ''' anchors (RefreshLayout); under Mono a panel sized to nothing there never settles.
    ''' </summary>
    Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As System.Windows.Forms.BoundsSpecified)
        MyBase.SetBoundsCore(x, y, Math.Max(width, MinimumSize.Width), Math.Max(height, MinimumSize.Height), specified)
    End Sub

    Public Sub SetFocus()
        ' Every panel is pinned to Top-Left and unfocused before this one takes the focus, so
        ' dragging is not disturbed by anchoring. OnMouseUped recomputes the real anchors.
        For Each fm As FZ_PanDA_MDIBase In Me.ParentForm.MdiChildren
            fm.Anchor = AnchorStyles.Top Or AnchorStyles.Left
            fm.m_bFocus = False
            fm.Refresh()
        Next
        Me.m_bFocus = True
        Me.BringToFront()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' A left press starts a drag: the grab position picks a move or the edges to size. The
    ''' start edges and the snap points of the other panels are taken here.
    ''' </summary>
    Protected Sub OnMouseDowned(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If e.Button <> MouseButtons.Left Then
                Exit Sub
            End If
            SetFocus()
            oldPoint = e.Location
            moveFlag = getHandle(e.X, e.Y)
            cursor = getCursor(e.X, e.Y)
            ' The edges are saved before any movement, as the base for right and bottom resizing
            ' in OnMouseMoved.
            startTop = Top
            startLeft = Left
            startRight = Right
            startBottom = Bottom
            SetNearlyRectangle(Me)
        Catch ex As System.OutOfMemoryException
            ExceptionProcessOutOfMemory(ex)
        End Try
    End Sub

    Protected Sub OnMouseUped(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panel.MouseUp
        Try
            If e.Button <> MouseButtons.Left Then
                Exit Sub
            End If
            ' Ends the drag. The main window first readjusts the layout for the new bounds.
            Me.ParentForm.LayoutSizeAdjustment()

            Me.BringToFront()
            Me.Refresh()
            ' A zero moveFlag makes later mouse moves only update the cursor.
            moveFlag = 0

            ' Anchors of all panels are recomputed, because SetFocus reset them to Top-Left.
            For Each fm As FZ_PanDA_MDIBase In ParentForm.MdiChildren
                fm.RefreshAnchor()
            Next

        Catch ex As System.OutOfMemoryException
            ExceptionProcessOutOfMemory(ex)
        End Try
    End Sub

    Protected Overridable Sub SettingProc()
        ' The dialog object is converted to FZ_PanDA_MDIBase_Setting. A Nothing result, from a
        ' failed reflection lookup, skips the dialog entirely.
        Using f As FZ_PanDA_MDIBase_Setting = GetSettingForm()
            If f IsNot Nothing Then
                ' 設定ダイアログを起動する
                settingflg = False
                MakeSettingData()
                settingflg = True
                f.Tag = Me.MdiParent
                f.SettingData = Me.SettingData
                f.OwnerForm = Me 'この設定画面を表示した親フォーム名を渡す
                ' On OK, the assignment goes through the setter and applies the new data.
                ' SettingDataChange below then runs again, on OK and on cancel alike.
                If FJ_ShowDialog(f) = Windows.Forms.DialogResult.OK Then
                    Me.SettingData = f.SettingData
                End If
                ' After an out-of-memory exception the panel has been disposed, so no further
                ' processing is done.
                If Not IsOccurredOutOfMemoryException Then
                    SettingDataChange()
                End If
            End If
        End Using
    End Sub

    Public Function GetSettingForm() As Object
        Dim frm As Form = Nothing
        ' Tag must hold at least "assembly,class". The dialog class name is the second part plus
        ' "_setting".
        Dim tagParts() As String = Me.Tag.ToString().Split(",")
        Dim app As String = tagParts(0)
        Dim nameclass As String = tagParts(1) + "_setting"
        Try
            ' When the assembly part is present, the assembly is loaded from the core path and the
            ' class is created by name, ignoring case. An empty part looks the type up among those
            ' already reachable.
            If app <> "" Then
                Dim as1 As System.Reflection.Assembly
                as1 = System.Reflection.Assembly.LoadFrom(System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), app))
                frm = CType(as1.CreateInstance(nameclass, True), Form)
            Else
                Dim formType As Type
                formType = Type.GetType(nameclass, True, True)
                frm = CType(Activator.CreateInstance(formType), Form)
            End If
        Catch
        End Try
        ' Any failure during loading or creation is swallowed and leaves Nothing.
        Return frm
    End Function

    Private startTop As Integer
    Private startBottom As Integer
    Private startRight As Integer
    Private startLeft As Integer

    ''' <summary>パネル描画</summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">Paramエリア</param>
    ''' <remarks>「Paintイベント」</remarks>
    Protected Sub panelPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles panel.Paint
        ' The snapshot is created on first paint; outside layout mode it stays Nothing.
        If bmp Is Nothing Then
            RefreshPanel()
        End If
        Try
            ' Everything is composed into a temporary bitmap and drawn to the screen in one call.
            Using dstmp As New Bitmap(Me.Width, Me.Height)
                Using dsg As Graphics = Graphics.FromImage(dstmp)
                    ' 背景を描画する
                    If _transparent Then
                        ' チェックパターンを描画する
                        Using ch As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.LargeCheckerBoard, Color.Gray, Color.LightGray)
                            ' The checkerboard shows through wherever the snapshot's key colour is
                            ' made transparent below, previewing the cut-out. MakeTransparent
                            ' alters the stored snapshot itself.
                            dsg.FillRectangle(ch, 0, 0, Width, Height)
                        End Using
                        ' 指定された背景色を透過色に変換する
                        bmp.MakeTransparent(_transparentColor)
                    Else
                        ' 単色で描画する(blend color of menu)
                        Using defaultColor As New SolidBrush(Color.FromArgb(64, 64, 64))
                            dsg.FillRectangle(defaultColor, 0, 0, Width, Height)
                        End Using
                    End If

                    ' The snapshot goes over the background, then the border and name go on top.
                    dsg.DrawImage(bmp, 0, 0)

                    Using rectform As Font = New Font(Font.Name, 10, System.Drawing.FontStyle.Regular)
                        ' The focused panel gets a coral frame and name tag, and the others a pink
                        ' one, both 5 pixels wide.
                        If m_bFocus Then
                            Using borderPen As New Pen(Color.Coral, 5)
                                dsg.DrawRectangle(borderPen, 0, 0, Width - 1, Height - 1)
                            End Using
                            TextRenderer.DrawText(dsg, Name, rectform, New Point(0, 0), Color.Black, Color.Coral)
                        Else
                            Using borderPen As New Pen(Color.Pink, 5)
                                dsg.DrawRectangle(borderPen, 0, 0, Width - 1, Height - 1)
                            End Using
                            TextRenderer.DrawText(dsg, Name, rectform, New Point(0, 0), Color.Black, Color.Pink)
                        End If
                    End Using

                    e.Graphics.DrawImage(dstmp, 0, 0)
                End Using
            End Using
        Catch ex As System.OutOfMemoryException
            ExceptionProcessOutOfMemory(ex)
        End Try

    End Sub

    Private Sub btnSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetting.Click
        Try
            SettingProc()
        Catch ex As System.OutOfMemoryException
            ExceptionProcessOutOfMemory(ex)
        End Try
    End Sub

    Protected Sub settingButtonBringToFront()
        btnSetting.BringToFront()
    End Sub

    ''' <summary>
    ''' Snap distance: an edge snaps when it is strictly less than 16 pixels from a target.
    ''' </summary>
    Private pc_MerginSize As Integer = 16 '吸着する大きさ（ピクセル）
    ''' <summary>
    ''' Snap target edges share an index across these four arrays, which have slots 0 to 200.
    ''' </summary>
    Private fitTop(200) As Integer '上
    Private fitleft(200) As Integer '左
    Private fitbottom(200) As Integer '下
    Private fitright(200) As Integer '右
    ''' <summary>
    ''' Number of valid entries in the target arrays.
    ''' </summary>
    Private fit_count As Integer '吸着ポイント数

    Private Function isNearlyEqual(ByVal a As Integer, ByVal b As Integer) As Boolean
        ' Same distance rule as snapWindow.
        If Math.Abs(a - b) < pc_MerginSize Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Function _GridPoint(ByVal x As Integer) As Integer
        ' Rounds to the nearest grid line when grid snapping is on. With GridSize 10, 23 gives 20
        ' and 25 gives 30.
        Return If(ParentForm.SnapToGrid, CInt((Math.Floor(x / ParentForm.GridSize + 0.5) * ParentForm.GridSize)), x)
    End Function

    Private Sub SetNearlyRectangle(ByVal _frm As FZ_PanDA_MDIBase)
        '吸着できるMDI子フォームの座標を配列に羅列
        Dim idx As Integer = 0
        ' Entry 0 is the layout area itself, so panel edges also snap to its borders.
        fitTop(0) = 0
        fitleft(0) = 0
        fitright(0) = ParentForm.pnlLayout.Width
        fitbottom(0) = ParentForm.pnlLayout.Height

        ' Only visible sibling panels other than the one being dragged become targets.
        For Each ctl As Control In _frm.Parent.Controls
            If Not TypeOf ctl Is FZ_PanDA_MDIBase Then Continue For

            ' 表示非表示
            If Not ctl.Visible Then
                Continue For
            End If

            '一部の物は対象にしない
            Dim RectCandidate As Rectangle = New Rectangle()
            If _frm.Equals(ctl) Then Continue For '自分自身の場合

            '座標をセット
            RectCandidate.Location = ctl.Location
            RectCandidate.Size = ctl.Size

            ' Each sibling adds two entries: its own edges, then its edges swapped. The swapped
            ' entry lets a dragged top edge snap to a sibling's bottom and a dragged left edge
            ' snap to its right, so panels can butt against each other.
            idx = idx + 1
            fitTop(idx) = RectCandidate.Top
            fitbottom(idx) = RectCandidate.Bottom
            fitleft(idx) = RectCandidate.Left
            fitright(idx) = RectCandidate.Right
            idx = idx + 1
            fitTop(idx) = RectCandidate.Bottom
            fitbottom(idx) = RectCandidate.Top
            fitleft(idx) = RectCandidate.Right
            fitright(idx) = RectCandidate.Left
        Next
        ' idx points at the last filled slot, so the count is one more.
        fit_count = idx + 1 '個数
    End Sub

    '2つの範囲が重なっているか
    Private Function isGridWindow(ByVal x1 As Integer, ByVal x2 As Integer, ByVal v1 As Integer, ByVal v2 As Integer) As Boolean
        ' The inclusive ranges overlap, in either order. [10,50] and [50,80] touch and count as
        ' overlapping.
        Dim xMin As Integer = Math.Min(x1, x2)
        Dim xMax As Integer = Math.Max(x1, x2)
        Dim vMin As Integer = Math.Min(v1, v2)
        Dim vMax As Integer = Math.Max(v1, v2)
        If xMin <= vMax And xMax >= vMin Then
            Return True
        End If
        Return False
    End Function

    '単一条件によるスナップ（マウス操作による移動＆サイズ変更）
    '重なっているように見えないと吸着しない（四角の大きさが一定より小さい場合に破たんする）
    '戻り値　bit0:縦方向吸着有り,bit1:横方向吸着有り
    Private Function snapWindow(ByRef _top As Integer, ByRef _left As Integer, ByRef _right As Integer, ByRef _bottom As Integer) As Integer
        Dim snapLR As Boolean = False 'X軸（左右）の吸着処理済検出フラグ
        Dim snapUD As Boolean = False 'Y軸（上下）の吸着処理済検出フラグ

        ' Snapping applies only during a drag.
        If moveFlag = 0 Then
            Return 0
        End If

        '左辺の吸着
        If (moveFlag And 1) = 1 Then
            ' Each edge flag of a resize tries the targets in order and takes the first one in
            ' range whose perpendicular span overlaps the panel's.
            For n As Integer = 0 To fit_count - 1
                If Math.Abs(_left - fitleft(n)) < pc_MerginSize Then
                    If isGridWindow(_bottom, _top, fitTop(n), fitbottom(n)) Then
                        _left = fitleft(n)
                        snapLR = True
                        Exit For
                    End If
                End If
            Next
        End If
        '右辺の吸着
        If (moveFlag And &H10) = &H10 Then
            For n As Integer = 0 To fit_count - 1
                If Math.Abs(_right - fitright(n)) < pc_MerginSize Then
                    If isGridWindow(_bottom, _top, fitTop(n), fitbottom(n)) Then
                        _right = fitright(n)
                        snapLR = True
                        Exit For
                    End If
                End If
            Next
        End If
        '上辺の吸着
        If (moveFlag And &H100) = &H100 Then
            For n As Integer = 0 To fit_count - 1
                If Math.Abs(_top - fitTop(n)) < pc_MerginSize Then
                    If isGridWindow(_left, _right, fitleft(n), fitright(n)) Then
                        _top = fitTop(n)
                        snapUD = True
                        Exit For
                    End If
                End If
            Next
        End If
        '底辺の吸着
        If (moveFlag And &H1000) = &H1000 Then
            For n As Integer = 0 To fit_count - 1
                If Math.Abs(_bottom - fitbottom(n)) < pc_MerginSize Then
                    If isGridWindow(_left, _right, fitleft(n), fitright(n)) Then
                        _bottom = fitbottom(n)
                        snapUD = True
                        Exit For
                    End If
                End If
            Next
        End If
        ' A move has no edge flags. It tries left then right against each target, and top then
        ' bottom, and shifts the opposite edge by the current size. With Left at 105 and a target
        ' left at 100 on an overlapping row, Left becomes 100 and Right becomes 100 + Width.
        If moveFlag = &H10000 Then
            For n As Integer = 0 To fit_count - 1
                If Math.Abs(_left - fitleft(n)) < pc_MerginSize Then
                    If isGridWindow(_bottom, _top, fitTop(n), fitbottom(n)) Then
                        _left = fitleft(n)
                        _right = _left + Width
                        snapLR = True
                        Exit For
                    End If
                End If
                If Math.Abs(_right - fitright(n)) < pc_MerginSize Then
                    If isGridWindow(_bottom, _top, fitTop(n), fitbottom(n)) Then
                        _right = fitright(n)
                        _left = _right - Width
                        snapLR = True
                        Exit For
                    End If
                End If
            Next
            For n As Integer = 0 To fit_count - 1
                If Math.Abs(_top - fitTop(n)) < pc_MerginSize Then
                    If isGridWindow(_left, _right, fitleft(n), fitright(n)) Then
                        _top = fitTop(n)
                        _bottom = _top + Height
                        snapUD = True
                        Exit For
                    End If
                End If
                If Math.Abs(_bottom - fitbottom(n)) < pc_MerginSize Then
                    If isGridWindow(_left, _right, fitleft(n), fitright(n)) Then
                        _bottom = fitbottom(n)
                        _top = _bottom - Height
                        snapUD = True
                        Exit For
                    End If
                End If
            Next
        End If

        ' Returns 2 when a left or right edge snapped and 1 when a top or bottom edge snapped, or
        ' both together.
        Return IIf(snapLR, 2, 0) Or IIf(snapUD, 1, 0)
    End Function

    Private Sub tsmiDeleteWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDeleteWindow.Click
        DeleteWindow()
    End Sub

    Public Sub DeleteWindow()
        ' The snapshot is released before the panel is hidden and disposed.
        If bmp IsNot Nothing Then
            bmp.Dispose()
            bmp = Nothing
            GC.Collect()
        End If
        Me.Hide()
        Me.Dispose()
    End Sub

    Private Sub tsmiSendToBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSendToBack.Click
        Me.SendToBack()
    End Sub

    Public Shared ReadOnly Property DefaultSetting() As String
        Get
            Return ""
        End Get
    End Property

    'ドラッグされた時
    Protected Overridable Sub DragEnterFile(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        'ファイルがドラッグされている場合のみ受付
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'カーソルを[]に
            e.Effect = DragDropEffects.Copy
        Else
            '[]ではない場合[No]
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Protected Overridable Sub DragDropFile(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        ' Dropped files are forwarded to the main window. DragEnter has already limited drops to
        ' file lists.
        ParentForm.DragDropFile(sender, e)
    End Sub

    Private Shadows Sub FZ_PanDA_MDIBase_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            ' Keeps the layout snapshot the same size as the panel; RefreshPanel skips this
            ' outside layout mode.
            RefreshPanel()
        Catch ex As System.OutOfMemoryException
            ExceptionProcessOutOfMemory(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Set once by ExceptionProcessOutOfMemory and never cleared. The dialog routines check it so
    ''' they do not touch a disposed panel.
    ''' </summary>
    Protected IsOccurredOutOfMemoryException As Boolean = False

    Protected Sub ExceptionProcessOutOfMemory(ByVal ex As OutOfMemoryException)
        IsOccurredOutOfMemoryException = True

        Dim _threadCtx As System.IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("FZ-PanDA", 0)
        Dim ErrorTitle As String = FZ_FormBase.FZ_FormBase.GetText(_threadCtx, "ErrorTitle")
        ' In the message text, semicolons become line breaks.
        Dim ErrorMessage As String = FZ_FormBase.FZ_FormBase.GetText(_threadCtx, "ErrorLayoutOutOfMemory").Replace(";", vbCrLf)
        FZ_FormBase.FZ_FormBase.CloseTextData(_threadCtx)
        MessageDialog.Show(ErrorMessage, ErrorTitle)
        ' The panel is shrunk to the 32-pixel minimum before the main window readjusts the layout,
        ' then its snapshot is freed and the panel is hidden and disposed.
        Me.Size = New System.Drawing.Size(32, 32)

        ParentForm.LayoutSizeAdjustment()

        If bmp IsNot Nothing Then
            bmp.Dispose()
            bmp = Nothing
            GC.Collect()
        End If
        Me.Hide()
        Me.Dispose()
    End Sub

    Private Sub tsmiEndLayoutSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ParentForm.LayoutSettingClose()
    End Sub

    Private Sub ContextMenuStripWindow_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStripWindow.Opening
        ' The transparency item is enabled only for panels that allow it. The main window's layout
        ' items are added to this menu each time it opens.
        Me.tsmiTransparent.Enabled = Me.CanTransparentSetting
        ParentForm.UpdateMenuLayoutToolStripCheckState()
        ParentForm.AddLayoutSettingMenu(Me.ContextMenuStripWindow.Items, True)
    End Sub

    Private _transparent As Boolean = False
    Private _transparentColor As Color = Color.Magenta
    Private _canTransparentSetting As Boolean = False

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        ' Builds the transparency Region only for a visible, transparent panel outside layout
        ' mode.
        If DesignMode Then Return

        ' 透過色設定が行われていない場合は描画しない
        If Not _transparent Then
            Return
        End If
        ' 非表示中の場合は描画しない
        If Not Me.Visible Then
            Return
        End If
        ' レイアウト変更中は描画しない
        If OnPainting OrElse MoveEnabled Then Return

        ' OnPainting guards against re-entry, because DrawToBitmap paints the panel again while
        ' the capture runs.
        Using img As New Bitmap(Width, Height)
            OnPainting = True
            Me.DrawToBitmap(img, New Rectangle(0, 0, Width, Height))
            OnPainting = False
            ' 指定色を透過色に設定
            img.MakeTransparent(_transparentColor)
            ' The panel's visible and clickable shape becomes its pixels that are not the key
            ' colour. A panel that is all key colour ends up with an empty Region.
            Region = CreateRegionFromImage(img)
        End Using
    End Sub
    ''' <summary>
    ''' Builds a Region from each row's runs of opaque pixels. For a row that is opaque, opaque,
    ''' transparent, opaque, it unions (0,y,2,1) when the transparent pixel ends the first run, and
    ''' (3,y,1,1) at the row end.
    ''' </summary>
    Private Shared Function CreateRegionFromImage(ByVal image As Bitmap) As Region
        Dim reg As Region = New Region
        reg.MakeEmpty()

        Dim bmpData As System.Drawing.Imaging.BitmapData = Nothing
        Try
            ' Locking as 32bpp ARGB puts each pixel's alpha at byte offset 3 within its 4 bytes,
            ' read through Stride for the row start.
            bmpData = image.LockBits(New Rectangle(0, 0, image.Width, image.Height), Imaging.ImageLockMode.ReadOnly, Imaging.PixelFormat.Format32bppArgb)
            For y As Integer = 0 To image.Height - 1
                Dim trect As New Rectangle(0, y, 0, 1)
                Dim pixelTrans As Boolean = False
                Dim currTrans As Boolean = False
                For x As Integer = 0 To image.Width - 1

                    ' Alpha below 64 counts as transparent, which covers the fully cleared key
                    ' colour.
                    currTrans = Marshal.ReadByte(bmpData.Scan0, y * bmpData.Stride + x * 4 + 3) < 64

                    If currTrans Then
                        If pixelTrans Then
                        ElseIf trect.Width > 0 Then
                            reg.Union(trect)
                        End If
                    Else
                        If pixelTrans Then
                            trect.X = x
                            trect.Width = 1
                        Else
                            trect.Width = x - trect.X + 1
                        End If
                    End If

                    pixelTrans = currTrans
                Next

                ' A run still open at the last column is closed here.
                If Not pixelTrans AndAlso Not currTrans Then
                    reg.Union(trect)
                End If
            Next
            Return reg
        Finally
            ' The bits are unlocked even if the scan throws, so the bitmap stays usable.
            If bmpData IsNot Nothing Then
                image.UnlockBits(bmpData)
            End If
        End Try
    End Function
    ''' <summary>
    ''' True only while OnPaint is capturing the panel.
    ''' </summary>
    Private OnPainting As Boolean

    Public Property Transparent() As Boolean
        Get
            Return _transparent
        End Get
        Set(ByVal value As Boolean)
            ' Turning transparency off restores the full rectangle at once. Turning it on
            ' invalidates, so OnPaint builds the cut-out. A hidden panel only stores the value.
            _transparent = value
            If Not Me.DesignMode AndAlso Me.Visible Then
                If Not _transparent Then
                    Region = Nothing
                Else
                    Invalidate()
                End If
            End If
        End Set
    End Property
    Public Property TransparentColor() As Color
        Get
            Return _transparentColor
        End Get
        Set(ByVal value As Color)
            ' Same Region handling as Transparent.
            _transparentColor = value
            If Not Me.DesignMode AndAlso Me.Visible Then
                If Not _transparent Then
                    Region = Nothing
                Else
                    Invalidate()
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Enables the transparency menu item when the context menu opens.
    ''' </summary>
    Public Property CanTransparentSetting() As Boolean
        Get
            Return _canTransparentSetting
        End Get
        Set(ByVal value As Boolean)
            _canTransparentSetting = value
        End Set
    End Property
    Private Sub tsmiTransparent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTransparent.Click
        SetTransparentColor()
    End Sub
    ''' <summary>
    ''' Opens the transparency dialog with the current values, then re-applies settings and retakes
    ''' the snapshot whether or not OK was chosen.
    ''' </summary>
    Public Sub SetTransparentColor()
        Using settingForm As TransparentSettingForm = New TransparentSettingForm
            settingForm.Transparent = _transparent
            settingForm.TransParentColor = _transparentColor
            settingForm.Tag = MdiParent
            settingForm.OwnerForm = Me
            If FJ_ShowDialog(settingForm) = Windows.Forms.DialogResult.OK Then
                ' On OK, the fields are assigned directly, which bypasses the Region reset and
                ' invalidation done by the Transparent and TransparentColor setters.
                Me._transparent = settingForm.Transparent
                Me._transparentColor = settingForm.TransParentColor
            End If
            ' A disposed panel after an out-of-memory exception gets no further processing.
            If Not IsOccurredOutOfMemoryException Then
                SettingDataChange()
                RefreshPanel()
            End If
        End Using
    End Sub
    Private Sub FZ_PanDA_MDIBase_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Hiding a panel clears its Region and restores the transparency values captured at the
        ' end of OnLoad. Because the panel is not visible, the setters only store them.
        If Not Me.Visible Then
            Region = Nothing
            Me.CanTransparentSetting = _defCanTransparentSetting
            Me.Transparent = _defTransparent
            Me.TransparentColor = _defTransparentColor
        End If
    End Sub
    ''' <summary>
    ''' Transparency values captured at the end of OnLoad.
    ''' </summary>
    Dim _defCanTransparentSetting As Boolean
    Dim _defTransparent As Boolean
    Dim _defTransparentColor As Color

    ''' <summary>
    ''' MDIウィンドウのコピーメニュー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tsmiCopyMDIWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCopyMDIWindow.Click
        CopyMDIWindow()
    End Sub
    Private Message_MDIWINDOW_COPYFAILED01 As String
    Private Message_MDIWINDOW_COPYFAILED02 As String
    Public Sub CopyMDIWindow()
        ' The main window does the copy. Success shows nothing, and each known error code shows
        ' its own localized message titled with the menu text.
        Select Case ParentForm.CopyMDIWindow(Me)
            Case MainWindow.Copy_MDIWINDOW.SUCCESS
            Case MainWindow.Copy_MDIWINDOW.ERROR_SENDMESSAGE
                MessageDialog.Show(Message_MDIWINDOW_COPYFAILED01, tsmiCopyMDIWindow.Text)
            Case MainWindow.Copy_MDIWINDOW.ERROR_devcontnership
                MessageDialog.Show(Message_MDIWINDOW_COPYFAILED02, tsmiCopyMDIWindow.Text)
        End Select
    End Sub

    ''' <summary>
    ''' マクロ定義画面用にプロシージャコール取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetMacro_UI() As FZ_FormBase.Macro_UI
        Get
            ' Taken from the main window on each access.
            Return ParentForm.MacroProgram
        End Get
    End Property

End Class
