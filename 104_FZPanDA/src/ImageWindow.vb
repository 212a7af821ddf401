' A user-control image pane that mirrors one numbered window record held by FZ_PanDAForm and lets
' the user resize, pan and zoom it. Every change follows the same round trip: GetImageWindow pulls
' the record into the public fields, a handler edits those fields or the control's bounds, and
' SetImageWindow pushes position, size and fields back. Sizing runs through the two size labels
' and moveFlag. Panning runs through mouse drag and drag_flg. Wheel zoom arrives through WndProc
' and only works while the cursor is over the control and WheelZoomEnabled is set. Middle-button
' double and triple clicks write negative magnification values, which SetImageWindow resolves.
Imports FZ_FormBase
Imports FZ_CustomControl
Imports System.Timers


Public Class ImageWindow
    ''' <summary>
    ''' Native switch that takes an all-ones mask when a pan drag starts and 0 on mouse up; nothing
    ''' else here calls it.
    ''' </summary>
    Private Declare Unicode Function SetThroughProcMask Lib "FZ-SharedData.dll" (ByVal enabled As UInt32) As Integer
    ''' <summary>
    ''' Key for every FZ_PanDAForm call; it is set only in the constructor.
    ''' </summary>
    Dim windowNo As Integer
    ''' <summary>
    ''' Hiding the two size labels also disables sizing, because moveFlag is only set by pressing
    ''' them.
    ''' </summary>
    Public Property MoveEnabled() As Boolean
        Get
            Return _moveenabled
        End Get
        Set(ByVal Value As Boolean)
            _moveenabled = Value
            LabelSizeChange.Visible = Value
            LabelSizeChange2.Visible = Value
            LabelWindowNo.Visible = Value
        End Set
    End Property
    Private _moveenabled As Boolean = False
    Public ReadOnly Property WindwoNo() As Integer
        Get
            Return windowNo
        End Get
    End Property
    ''' <summary>
    ''' The parent must be an ImageContainerWindow; the auto-scroll code calls StopAutoScrollTimer
    ''' through this property.
    ''' </summary>
    Public ReadOnly Property ParentImageContainerWindow() As ImageContainerWindow
        Get
            Return CType(MyBase.Parent, ImageContainerWindow)
        End Get
    End Property
    Public PaintBackGround As Boolean = False
    ''' <summary>
    ''' Gates wheel zoom, middle-click reset, middle-button panning and the focus grab on
    ''' WM_SETCURSOR.
    ''' </summary>
    Public Property WheelZoomEnabled() As Boolean
        Get
            Return _blnWheelZoomEnabled
        End Get
        Set(ByVal Value As Boolean)
            _blnWheelZoomEnabled = Value
        End Set
    End Property
    Private _blnWheelZoomEnabled As Boolean = False
    ''' <summary>
    ''' True once WM_SETCURSOR is seen and false after WM_MOUSELEAVE, so wheel and click zoom only
    ''' apply while the cursor is over the control.
    ''' </summary>
    Private _blnCanMouseWheelZoom As Boolean = False
    ''' <summary>
    ''' Set by a middle-button press that starts a drag and cleared by any other press or by mouse
    ''' up; AutoScrollProcess stops the container's timer whenever it is false.
    ''' </summary>
    Private _blnIsMouseMiddleButtonClicking As Boolean = False
    ''' <summary>
    ''' Origin step applied on each AutoScrollProcess call, filled by SetAutoScrollMoveValue and
    ''' reset to empty when the drag ends.
    ''' </summary>
    Private _autoScrollMovePos As Point = Point.Empty
    Private Const WM_MOUSEWHEEL As Integer = &H20A
    Private Const WM_SETCURSOR As Integer = &H20
    Private Const WM_MOUSELEAVE As Integer = &H2A3
    ''' <summary>
    ''' Wheel delta reported for one notch; WindowMouseWheelProc divides by it to count notches.
    ''' </summary>
    Private Const WHEEL_DELTA As Integer = 120
    Private Const WHEEL_RATIO_ONCE As Integer = 15
    ''' <summary>
    ''' Limits on the zoom ratio in percent, so magnification stays between 0.01 and 16.
    ''' </summary>
    Private Const WHEEL_RATIO_MIN As Integer = 1
    Private Const WHEEL_RATIO_MAX As Integer = 1600
    ''' <summary>
    ''' Width of the edge band for auto-scroll; it is also the top margin kept free when sizing from
    ''' the top-left handle.
    ''' </summary>
    Private Const CORNER_SIZE_AUTO_SCROLL As Integer = 20
    Public UnitNo As Integer = 0
    Public SubNo As Integer = 0
    ''' <summary>
    ''' Mirrors the record's magnification. Dragging only starts when it is positive, and negative
    ''' values are resolved in SetImageWindow.
    ''' </summary>
    Public Magnification As Double = -1.0
    ''' <summary>
    ''' Forced to 0 whenever the control is hidden at write time; DeleteWindow uses it to decide
    ''' whether measurement must be paused.
    ''' </summary>
    Public updateImage As Integer = 0
    Public visibleFlag As Integer = 0
    ''' <summary>
    ''' Image offset in pixels, changed by panning, zoom centring and auto-scroll.
    ''' </summary>
    Public originX As Integer = 0
    Public originY As Integer = 0
    Event ChangeOrder As EventHandler
    ''' <summary>
    ''' Nonzero while a size handle is held. It holds one of two codes that select the resize branch
    ''' and are passed to GetNearlyGrid.
    ''' </summary>
    Dim moveFlag As Integer = 0
    ''' <summary>
    ''' Press point in the handle's own coordinates; every move measures the cursor's offset from
    ''' this point, and it is not updated during sizing.
    ''' </summary>
    Dim oldPoint As Point
    Dim drag_flg As Boolean = False
    ''' <summary>
    ''' Last cursor position of a pan drag, refreshed after each move so every move applies only the
    ''' new offset.
    ''' </summary>
    Dim tmpPointX As Integer
    Dim tmpPointY As Integer
    ''' <summary>
    ''' Per-axis snap state for a left or right drag: 0 means not yet snapped, 1 means held at
    ''' origin 0, and 2 means the drag left the zone and no more snapping happens until the next
    ''' press. The snap zone is fitmargin pixels wide.
    ''' </summary>
    Dim fitflgX As Integer = 0
    Dim fitflgY As Integer = 0
    Dim fitmargin As Integer = 8
    ''' <summary>
    ''' Double- and triple-click tracking for the middle button; the timer handler and MouseClick
    ''' read and clear these flags.
    ''' </summary>
    Private DoubleClickPossible As Boolean = False
    Private TripleClickPossible As Boolean = False
    ''' <summary>
    ''' Visibility as 1 or 0 for the integer parameters of the record calls.
    ''' </summary>
    Public Function iVisible() As Integer
        If (Me.Visible = True) Then
            Return (1)
        End If
        Return (0)
    End Function
    ''' <summary>
    ''' Copies the record into the fields. The position and size it returns are discarded, and
    ''' Visible is left alone, unlike RefreshInformation.
    ''' </summary>
    Public Sub GetImageWindow()
        Dim x As Integer = 0
        Dim y As Integer = 0
        Dim w As Integer = 0
        Dim h As Integer = 0
        Dim unit As Integer = 0
        Dim subUnit As Integer = 0
        Dim mag As Double = 0
        Dim orgX As Integer = 0
        Dim orgY As Integer = 0
        Dim upd As Integer = 0
        Dim vis As Integer = 0
        FZ_PanDAForm.FZ_PanDAForm.GetImageWindow(windowNo, x, y, w, h, unit, subUnit, mag, orgX, orgY, upd, vis)
        UnitNo = unit
        SubNo = subUnit
        Magnification = mag
        originX = orgX
        updateImage = upd
        visibleFlag = vis
        originY = orgY
    End Sub
    ''' <summary>
    ''' The parameter written as magnification is the same Magnification field, since VB names
    ''' ignore case.
    ''' </summary>
    Public Sub SetImageWindow()
        If (iVisible() = 0) Then
            updateImage = 0
        End If
        FZ_PanDAForm.FZ_PanDAForm.SetImageWindow(windowNo, Left, Top, Width, Height, UnitNo, SubNo, magnification, originX, originY, updateImage, iVisible())
        ' After writing a negative magnification, the record is re-read. If it now reads -2, that
        ' value is replaced with the magnification queried from FZ_PanDAForm and the record is
        ' written again. A -1 that reads back is written unchanged.
        If 0 > Magnification Then
            GetImageWindow()
            If Magnification = -2 Then
                Magnification = GetMagnification()
            End If
            FZ_PanDAForm.FZ_PanDAForm.SetImageWindow(windowNo, Left, Top, Width, Height, UnitNo, SubNo, magnification, originX, originY, updateImage, iVisible())
        End If
    End Sub
    ''' <summary>
    ''' Same as GetImageWindow, but it also shows or hides the control from the record's visible
    ''' flag.
    ''' </summary>
    Public Sub RefreshInformation()
        Dim x As Integer = 0
        Dim y As Integer = 0
        Dim w As Integer = 0
        Dim h As Integer = 0
        Dim unit As Integer = 0
        Dim subUnit As Integer = 0
        Dim mag As Double = 0
        Dim orgX As Integer = 0
        Dim orgY As Integer = 0
        Dim upd As Integer = 0
        Dim vis As Integer = 0
        FZ_PanDAForm.FZ_PanDAForm.GetImageWindow(windowNo, x, y, w, h, unit, subUnit, mag, orgX, orgY, upd, vis)
        UnitNo = unit
        SubNo = subUnit
        Magnification = mag
        originX = orgX
        updateImage = upd
        Visible = (vis <> 0)
        visibleFlag = vis
        originY = orgY
    End Sub
    ''' <summary>
    ''' Acts only on a record that has origin Y 20, magnification -1 and a height of exactly 3/4 of
    ''' its width plus 20. It then moves the top down and takes the 20-pixel band off the height.
    ''' "/" yields a Double, so for example width 640 matches height 500, which becomes 480 with
    ''' Y+20. The write uses the record's own x, y, w and h, not the control's bounds.
    ''' </summary>
    Public Sub AdjustImageWindow()
        Dim x As Integer = 0
        Dim y As Integer = 0
        Dim w As Integer = 0
        Dim h As Integer = 0
        Dim unit As Integer = 0
        Dim subUnit As Integer = 0
        Dim mag As Double = 0
        Dim orgX As Integer = 0
        Dim orgY As Integer = 0
        Dim upd As Integer = 0
        Dim vis As Integer = 0
        FZ_PanDAForm.FZ_PanDAForm.GetImageWindow(windowNo, x, y, w, h, unit, subUnit, mag, orgX, orgY, upd, vis)
        If orgY = CORNER_SIZE_AUTO_SCROLL AndAlso mag = -1 AndAlso h = (w * 3 / 4 + CORNER_SIZE_AUTO_SCROLL) Then
            y += CORNER_SIZE_AUTO_SCROLL
            h -= CORNER_SIZE_AUTO_SCROLL
            orgY = 0
            FZ_PanDAForm.FZ_PanDAForm.SetImageWindow(windowNo, x, y, w, h, unit, subUnit, mag, orgX, orgY, upd, vis)
        End If
    End Sub
    ''' <summary>
    ''' The two MouseDown handlers are wired by hand here because LabelSizeChange_MouseDown has no
    ''' Handles clause.
    ''' </summary>
    Public Sub New(ByVal wndno As Integer)
        InitializeComponent()
        windowNo = wndno
        LabelWindowNo.Text = windowNo
        UnitNo = 0
        SubNo = 0
        AddHandler LabelSizeChange.MouseDown, AddressOf LabelSizeChange_MouseDown
        AddHandler LabelSizeChange2.MouseDown, AddressOf LabelSizeChange_MouseDown
    End Sub
    ''' <summary>
    ''' Writes the record with update and visible both 0. When the record had image updating on, the
    ''' write is wrapped in MeasureStop and MeasureStart.
    ''' </summary>
    Public Sub DeleteWindow()
        GetImageWindow()
        If updateImage Then
            FZ_PanDAForm.FZ_PanDAForm.MeasureStop()
            FZ_PanDAForm.FZ_PanDAForm.SetImageWindow(windowNo, Left, Top, Width, Height, UnitNo, SubNo, magnification, originX, originY, 0, 0)
            FZ_PanDAForm.FZ_PanDAForm.MeasureStart()
        Else
            FZ_PanDAForm.FZ_PanDAForm.SetImageWindow(windowNo, Left, Top, Width, Height, UnitNo, SubNo, magnification, originX, originY, 0, 0)
        End If
        Visible = False
        visibleFlag = 0
    End Sub
    ''' <summary>
    ''' While a handle is held, the offset from the press point resizes the control. When SnapToGrid
    ''' is on, the offset is first adjusted by GetNearlyGrid.
    ''' </summary>
    Private Sub LabelSizeChange_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles LabelSizeChange.MouseMove, LabelSizeChange2.MouseMove
        Try
            If (moveFlag) Then
                Dim w As Integer = e.X - oldPoint.X
                Dim h As Integer = e.Y - oldPoint.Y
                Dim window As ImageContainerWindow = CType(ParentForm, ImageContainerWindow)
                If window.SnapToGrid Then
                    Dim pt As New Point(w, h)
                    If FZ_SharedClass.GetNearlyGrid(moveFlag, window.GridSize, Bounds, pt) Then
                        w = pt.X
                        h = pt.Y
                    End If
                End If
                Dim X As Integer = Me.Left
                Dim Y As Integer = Me.Top
                Dim Width As Integer = Me.Width
                Dim Height As Integer = Me.Height
                Dim Xaspect As Integer = window.HorizontalAspectRatio
                Dim Yaspect As Integer = window.VerticalAspectRatio
                Select Case moveFlag
                    ' Code set by LabelSizeChange: the offset grows width and height, with a
                    ' minimum of 64 by 48. With FixedSize, height follows width by the aspect
                    ' ratio; for example, width 640 at 4:3 gives height 480.
                    Case &H11010
                        Width += w
                        Height += h
                        If window.FixedSize Then
                            Width = CInt(Math.Max(Width * Xaspect / Xaspect, 64))
                            Height = CInt(Math.Max(Width * Yaspect / Xaspect, 48))
                        Else
                            Width = Math.Max(Width, 64)
                            Height = Math.Max(Height, 48)
                        End If
                    ' Code set by the other handle: the offset shrinks the size while Right and
                    ' Bottom stay fixed. Width is capped at Right and height at Bottom minus 20,
                    ' so the left edge stays at or right of 0 and the top at or below 20.
                    Case &H10101
                        Width -= w
                        Height -= h
                        Width = Math.Max(Math.Min(Width, Me.Right), 64)
                        Height = Math.Max(Math.Min(Height, Me.Bottom - CORNER_SIZE_AUTO_SCROLL), 48)
                        If window.FixedSize Then
                            ' Keeps the left edge no further right than 36 pixels inside the
                            ' parent's width. Height then follows width, and the two checks below
                            ' re-clamp height to the top limit and bottom limit, each time
                            ' deriving width back from height.
                            Width = Math.Max(Width, Me.Right - Parent.Width + 36)
                            Height = CInt(Math.Max(Width * Yaspect / Xaspect, 48))
                            If Height > (Me.Bottom - CORNER_SIZE_AUTO_SCROLL) Then
                                Height = Me.Bottom - CORNER_SIZE_AUTO_SCROLL
                                Width = CInt(Math.Max(Height * Xaspect / Yaspect, 64))
                            End If
                            If Height < (Me.Bottom - Parent.Height + 16) Then
                                Height = Me.Bottom - Parent.Height + 16
                                Width = CInt(Math.Max(Height * Xaspect / Yaspect, 64))
                            End If
                        Else
                            ' Without FixedSize, the same parent-edge limits apply to each axis on
                            ' its own: 36 pixels for width and 16 for height.
                            Width = Math.Max(Width, Me.Right - Parent.Width + 36)
                            Height = Math.Max(Height, Me.Bottom - Parent.Height + 16)
                        End If
                        ' The origin is recomputed from the unchanged Right and Bottom. For
                        ' example, with Right 700 and Bottom 520, size 640 by 480 gives X 60 and Y
                        ' 40.
                        Y = Me.Bottom - Height
                        X = Me.Right - Width
                End Select
                Me.Bounds = New Rectangle(X, Y, Width, Height)
                window = Nothing
                Me.Invalidate()
                ' Re-reading before writing keeps the record's other fields while pushing the new
                ' bounds.
                GetImageWindow()
                SetImageWindow()
            End If
        Catch ex As OutOfMemoryException
            moveFlag = 0
            SharedClass.ExceptionOutOfMemory(ex)
        End Try
    End Sub
    ''' <summary>
    ''' A press on a size handle starts sizing: the bottom-right handle moves that corner, the
    ''' top-left handle the opposite one.
    ''' </summary>
    Private Sub LabelSizeChange_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Try
            If sender Is LabelSizeChange Then
                moveFlag = &H11010
            Else
                moveFlag = &H10101
            End If
            ' The press point is kept for the offset calculation in LabelSizeChange_MouseMove.
            oldPoint = e.Location
            BringToFront()
            ' Listeners learn that this window was raised above its siblings.
            RaiseEvent ChangeOrder(Me, EventArgs.Empty)
        Catch ex As OutOfMemoryException
            moveFlag = 0
            SharedClass.ExceptionOutOfMemory(ex)
        End Try
    End Sub
    Private Sub LabelSizeChange_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles LabelSizeChange.MouseUp, LabelSizeChange2.MouseUp
        Try
            ' Ends sizing with a repaint and a final sync of the settled bounds.
            If (moveFlag) Then
                Refresh()
                moveFlag = 0
                GetImageWindow()
                SetImageWindow()
            End If
        Catch ex As OutOfMemoryException
            moveFlag = 0
            SharedClass.ExceptionOutOfMemory(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The number label is only visible while MoveEnabled is true, so this raise only happens in
    ''' move mode.
    ''' </summary>
    Private Sub LabelWindowNo_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles LabelWindowNo.MouseDown
        Try
            BringToFront()
            RaiseEvent ChangeOrder(Me, EventArgs.Empty)
        Catch ex As OutOfMemoryException
            SharedClass.ExceptionOutOfMemory(ex)
        End Try
    End Sub
    Protected Overloads Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' Fills with black over the base painting, but only when PaintBackGround is set.
        If PaintBackGround Then
            e.Graphics.FillRectangle(Brushes.Black, 0, 0, Width - 1, Height - 1)
        End If
    End Sub
    Private Sub WindowMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseDown
        Try
            If MoveEnabled Then
                BringToFront()
                RaiseEvent ChangeOrder(Me, EventArgs.Empty)
            End If
            ' The record is read first so that the magnification check below sees the current
            ' value.
            RefreshInformation()
            ' Panning starts only at a positive magnification.
            If Magnification > 0 Then
                drag_flg = True
                SetThroughProcMask(UInt32.MaxValue)
                tmpPointX = e.X
                tmpPointY = e.Y
                fitflgX = 0
                fitflgY = 0
                ' A middle press marks the auto-scroll state; any other button stops the
                ' container's auto-scroll timer and clears the step.
                If e.Button = Windows.Forms.MouseButtons.Middle Then
                    _blnIsMouseMiddleButtonClicking = True
                Else
                    _blnIsMouseMiddleButtonClicking = False
                    ParentImageContainerWindow.StopAutoScrollTimer()
                    _autoScrollMovePos = Point.Empty
                End If
            End If
        Catch ex As OutOfMemoryException
            drag_flg = False
            SharedClass.ExceptionOutOfMemory(ex)
        End Try
    End Sub
    Private Sub WindowMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseMove
        Try
            If drag_flg Then
                ' Each move re-reads the record, then applies the incremental cursor offset to the
                ' origin.
                GetImageWindow()
                Dim mag As Double = Magnification
                If mag < 0 Then
                    mag = 1
                End If
                ' A middle drag pans without snapping, and only when WheelZoomEnabled is set; a
                ' middle drag without it changes nothing but still writes the record.
                If WheelZoomEnabled AndAlso e.Button = Windows.Forms.MouseButtons.Middle Then
                    originX -= (tmpPointX - e.X)
                    originY -= (tmpPointY - e.Y)
                ElseIf e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then
                    originX -= (tmpPointX - e.X)
                    originY -= (tmpPointY - e.Y)
                    ' Snap to 0 within fitmargin. For example, with originX 20, a move to 5 snaps
                    ' to 0 and sets state 1. A later move that takes it to 10 sets state 2 and
                    ' leaves it at 10 for the rest of the drag.
                    If (fitflgX < 2) Then
                        If (Math.Abs(originX) < fitmargin) Then
                            originX = 0
                            fitflgX = 1
                        ElseIf (fitflgX = 1) Then
                            fitflgX = 2
                        End If
                    End If
                    If (fitflgY < 2) Then
                        If (Math.Abs(originY) < fitmargin) Then
                            originY = 0
                            fitflgY = 1
                        ElseIf (fitflgY = 1) Then
                            fitflgY = 2
                        End If
                    End If
                End If
                SetImageWindow()
                tmpPointX = e.X
                tmpPointY = e.Y
            End If
        Catch ex As OutOfMemoryException
            drag_flg = False
            SharedClass.ExceptionOutOfMemory(ex)
        End Try
    End Sub
    Private Sub WindowMouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseUp
        Try
            ' Clears the native mask and every drag and auto-scroll state whatever button was
            ' released.
            SetThroughProcMask(0)
            drag_flg = False
            ParentImageContainerWindow.StopAutoScrollTimer()
            _autoScrollMovePos = Point.Empty
            _blnIsMouseMiddleButtonClicking = False
        Catch ex As OutOfMemoryException
            drag_flg = False
            SharedClass.ExceptionOutOfMemory(ex)
        End Try
    End Sub
    Private Sub WindowMouseMouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseDoubleClick
        Try
            ' Not is applied to each operand before Or, so this returns unless both conditions
            ' hold.
            If Not WheelZoomEnabled Or Not _blnCanMouseWheelZoom Then
                Return
            End If
            ' A middle double click opens a window of one double-click time for a third click.
            ' This timer is separate for each double click.
            If e.Button = Windows.Forms.MouseButtons.Middle Then
                DoubleClickPossible = True
                TripleClickPossible = True
                Dim timer As New System.Timers.Timer(SystemInformation.DoubleClickTime)
                timer.SynchronizingObject = Me
                AddHandler timer.Elapsed, AddressOf TripleClickTimerHandler
                timer.Start()
            End If
        Catch ex As OutOfMemoryException
            DoubleClickPossible = False
            TripleClickPossible = False
            SharedClass.ExceptionOutOfMemory(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The timer's SynchronizingObject is this control, so Elapsed is raised on the UI thread and
    ''' this handler does not run concurrently with UI events.
    ''' </summary>
    Private Sub TripleClickTimerHandler(ByVal sender As Object, ByVal e As ElapsedEventArgs)
        ' Stopping the timer makes it fire once.
        CType(sender, System.Timers.Timer).Stop()
        TripleClickPossible = False
        ' With no third click in time, the window is reset to magnification -1 and origin 0.
        If (DoubleClickPossible = True) Then
            Magnification = -1
            originX = 0
            originY = 0
            SetImageWindow()
        End If
    End Sub
    Private Sub ImageWindow_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseClick
        Try
            ' A middle click inside the window is taken as a third click. It cancels the pending
            ' reset and writes magnification -2, which SetImageWindow then resolves.
            If e.Button = Windows.Forms.MouseButtons.Middle AndAlso TripleClickPossible Then
                DoubleClickPossible = False
                Magnification = -2
                SetImageWindow()
            End If
        Catch ex As OutOfMemoryException
            DoubleClickPossible = False
            TripleClickPossible = False
            SharedClass.ExceptionOutOfMemory(ex)
        End Try
    End Sub
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Taking focus on cursor entry lets wheel messages reach this control without a click.
        If WM_SETCURSOR = m.Msg Then
            If WheelZoomEnabled AndAlso Not Focused Then
                Focus()
            End If
            _blnCanMouseWheelZoom = True
        ElseIf WM_MOUSELEAVE = m.Msg Then
            _blnCanMouseWheelZoom = False
        ElseIf WM_MOUSEWHEEL = m.Msg Then
            Dim wp As Long = 0
            Dim lp As Long = 0
            ' On 64-bit, values at or above 2^31 are folded negative, so the high word shifts out
            ' with its sign as on 32-bit. For example, 0xFF880000 yields delta -120.
            If IntPtr.Size = 8 Then
                wp = m.WParam.ToInt64
                If 2147483648L <= wp Then
                    wp -= 4294967296L
                End If
                lp = m.LParam.ToInt64
                If 2147483648L <= lp Then
                    lp -= 4294967296L
                End If
            Else
                wp = m.WParam.ToInt32
                lp = m.LParam.ToInt32
            End If
            Dim delta As Integer = CInt(wp >> 16)
            ' The two words of lParam are screen coordinates, sign-extended from 16 bits by hand.
            ' For example, a low word of 0xFFF6 becomes -10.
            Dim loc As Point = New Point(CInt(lp And &HFFFFL), CInt(lp >> 16))
            If loc.X >= &H8000L Then
                loc.X = CInt(loc.X - &H10000L)
            End If
            If loc.Y >= &H8000L Then
                loc.Y = CInt(loc.Y - &H10000L)
            End If
            Dim pt As Point = PointToClient(loc)
            ' A handled wheel returns without calling the base class, so the message is consumed
            ' there.
            If WindowMouseWheelProc(delta, pt) = True Then
                Return
            End If
        End If
        MyBase.WndProc(m)
    End Sub
    ''' <summary>
    ''' Asks FZ_PanDAForm for this window's current magnification.
    ''' </summary>
    Private Function GetMagnification() As Double
        Dim imageZoom As Double
        FZ_PanDAForm.FZ_PanDAForm.GetImageWindowMagnification(windowNo, imageZoom)
        Return imageZoom
    End Function
    ''' <summary>
    ''' Moves the origin so the image point under centerPos stays put. The new origin is c + (o - c)
    ''' * after / before. For example, origin 0, centre 100, and zoom from 1 to 2 give origin -100.
    ''' </summary>
    Private Sub ZoomCenterPosition(ByVal beforeMagnification As Double, ByVal afterMagnification As Double, ByVal centerPos As Point)
        Dim originPos As PointF = New PointF(originX, originY)
        Dim originPosNew As PointF = originPos
        Dim beforeMagnificationPos As PointF = New PointF(0, 0)
        ' A magnification below 0.01 leaves that term at zero; when the after value is that small,
        ' the origin is unchanged.
        If 0.01 <= beforeMagnification Then
            beforeMagnificationPos = New PointF((originPos.X - centerPos.X) / beforeMagnification, _
                                                (originPos.Y - centerPos.Y) / beforeMagnification)
        End If
        Dim afterMagnificationPos As PointF = New PointF(0, 0)
        Dim nowMagnificationPos As PointF = New PointF(0, 0)
        If 0.01 <= afterMagnification Then
            afterMagnificationPos = New PointF((originPos.X - centerPos.X) / afterMagnification, _
                                               (originPos.Y - centerPos.Y) / afterMagnification)
            nowMagnificationPos = New PointF((afterMagnificationPos.X - beforeMagnificationPos.X) * afterMagnification, _
                                             (afterMagnificationPos.Y - beforeMagnificationPos.Y) * afterMagnification)
        End If
        originPosNew.X = originPosNew.X - nowMagnificationPos.X
        originPosNew.Y = originPosNew.Y - nowMagnificationPos.Y
        Magnification = afterMagnification
        ' The Single values are rounded to integers here.
        originX = originPosNew.X
        originY = originPosNew.Y
        SetImageWindow()
    End Sub
    ''' <summary>
    ''' Flags each edge whose 20-pixel band contains pos, so a corner yields two flags.
    ''' </summary>
    Private Function GetAutoScrollStyle(ByVal pos As Point) As AnchorStyles
        Dim style As AnchorStyles = AnchorStyles.None
        If CORNER_SIZE_AUTO_SCROLL >= pos.Y Then
            style = style Or AnchorStyles.Top
        End If
        If pos.Y >= (Me.Height - CORNER_SIZE_AUTO_SCROLL) Then
            style = style Or AnchorStyles.Bottom
        End If
        If pos.X >= (Me.Width - CORNER_SIZE_AUTO_SCROLL) Then
            style = style Or AnchorStyles.Right
        End If
        If CORNER_SIZE_AUTO_SCROLL >= pos.X Then
            style = style Or AnchorStyles.Left
        End If
        Return (style)
    End Function
    ''' <summary>
    ''' The step is one tenth of the control's size per flagged edge. For example, Height 480 with
    ''' Top gives Y -48. Bottom is checked after Top and Left after Right, so they win when both are
    ''' set.
    ''' </summary>
    Private Sub SetAutoScrollMoveValue(ByVal style As AnchorStyles)
        Dim structXMoveComparedOriginal As Integer = 0
        Dim structYMoveComparedOriginal As Integer = 0
        If ((AnchorStyles.Top And style) = AnchorStyles.Top) Then
            structYMoveComparedOriginal = CInt(-(Me.Height / 10))
        End If
        If ((AnchorStyles.Bottom And style) = AnchorStyles.Bottom) Then
            structYMoveComparedOriginal = CInt(Me.Height / 10)
        End If
        If ((AnchorStyles.Right And style) = AnchorStyles.Right) Then
            structXMoveComparedOriginal = CInt(Me.Width / 10)
        End If
        If ((AnchorStyles.Left And style) = AnchorStyles.Left) Then
            structXMoveComparedOriginal = CInt(-(Me.Width / 10))
        End If
        _autoScrollMovePos.X = structXMoveComparedOriginal
        _autoScrollMovePos.Y = structYMoveComparedOriginal
    End Sub
    ''' <summary>
    ''' Stops the container's timer once the middle button is no longer held; otherwise it shifts
    ''' the origin by one step and writes.
    ''' </summary>
    Public Sub AutoScrollProcess()
        If Not _blnIsMouseMiddleButtonClicking Then
            ParentImageContainerWindow.StopAutoScrollTimer()
            Return
        End If
        originX += _autoScrollMovePos.X
        originY += _autoScrollMovePos.Y
        SetImageWindow()
    End Sub
    Private Function WindowMouseWheelProc(ByVal delta As Integer, ByVal location As Point) As Boolean
        If Not WheelZoomEnabled Or Not _blnCanMouseWheelZoom Then
            Return (False)
        End If
        Dim beforeMagnification As Double = GetMagnification()
        Dim imageRatio As Double = beforeMagnification * 100
        ' Int floors, so 120 is one notch and -60 is already -1. A delta of 60 gives 0, which
        ' keeps the zoom but still re-centres.
        Dim num As Integer = CInt(Int((delta / WHEEL_DELTA)))
        ' Each notch multiplies the ratio by 1.15. For example, 100% at one notch up becomes 115%,
        ' a magnification of 1.15.
        imageRatio = Math.Pow(1.15, num) * imageRatio
        If imageRatio <= WHEEL_RATIO_MIN Then
            imageRatio = WHEEL_RATIO_MIN
        ElseIf imageRatio >= WHEEL_RATIO_MAX Then
            imageRatio = WHEEL_RATIO_MAX
        End If
        Dim afterMagnification As Double = imageRatio / 100
        ZoomCenterPosition(beforeMagnification, afterMagnification, location)
        Return (True)
    End Function
    ''' <summary>
    ''' Repaints at once so the black fill and handles follow every size change.
    ''' </summary>
    Private Sub ImageWindow_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        Refresh()
    End Sub
End Class
