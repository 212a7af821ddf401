Imports System.Drawing

''' <summary>An image window (SetupImageWindow) with buttons that zoom and move the image.</summary>
Public Class ZoomableSetupImageWIndow
    Inherits UserControl

    Private ReadOnly m_window As New FZ_CustomControl.SetupImageWindow With {.Dock = DockStyle.Fill, .Name = "SetupImageWindow"}
    Private ReadOnly m_buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 30}
    Private ReadOnly m_toolTip As New ToolTip

    Public Sub New()
        ' The window is added before the button bar, so the bar is docked first and the Fill
        ' window takes only the space above it.
        Me.Controls.Add(m_window)
        Me.Controls.Add(m_buttons)
        ' The lambdas read MoveLength and the centre at click time, so later changes still apply.
        AddButton("+", Sub() ZoomIn(Center()))
        AddButton("-", Sub() ZoomOut(Center()))
        AddButton("[ ]", Sub() m_window.SetZoomFit())
        AddButton("<", Sub() ImageMove(New Size(-MoveLength, 0)))
        AddButton(">", Sub() ImageMove(New Size(MoveLength, 0)))
        AddButton("^", Sub() ImageMove(New Size(0, -MoveLength)))
        AddButton("v", Sub() ImageMove(New Size(0, MoveLength)))
    End Sub

    Private Sub AddButton(ByVal text As String, ByVal action As Action)
        Dim button As New Button With {.Text = text, .Width = 32, .Height = 26}
        AddHandler button.Click, Sub(sender, e) action()
        m_buttons.Controls.Add(button)
    End Sub

    ''' <summary>
    ''' Integer division, so a width of 301 gives x 150.
    ''' </summary>
    Private Function Center() As Point
        Return New Point(m_window.Width \ 2, m_window.Height \ 2)
    End Function

    Public ReadOnly Property SetupImageWindow() As FZ_CustomControl.SetupImageWindow
        Get
            Return m_window
        End Get
    End Property

    ''' <summary>The step of one zoom: the magnification grows or shrinks by this part of itself.</summary>
    Public Property ZoomRatio() As Double = 0.5
    ''' <summary>
    ''' Zoom clamps to these limits. With ZoomRatio 0.5, zooming in from 1 gives 1.5, 2.25, 3.375
    ''' and so on, capped at 16.
    ''' </summary>
    Public Property ZoomMax() As Double = 16
    Public Property ZoomMin() As Double = 0.0625
    ''' <summary>The distance (window pixels) of one move.</summary>
    Public Property MoveLength() As Integer = 50
    Public Property ZoomInTooltip() As String
    Public Property ZoomOutToolTip() As String
    Public Property ZoomResetTooltip() As String
    Public Property MoveUpToolTip() As String
    Public Property MoveDownToolTip() As String
    Public Property MoveLeftToolTip() As String
    Public Property MoveRightToolTip() As String

    ''' <summary>Zooms in about the window point center.</summary>
    Public Sub ZoomIn(ByVal center As Point)
        ' Zooming out divides by the same factor, so one zoom in followed by one zoom out returns
        ' to the starting magnification unless a limit was hit.
        Zoom(center, m_window.magnification * (1 + ZoomRatio))
    End Sub

    ''' <summary>Zooms out about the window point center.</summary>
    Public Sub ZoomOut(ByVal center As Point)
        Zoom(center, m_window.magnification / (1 + ZoomRatio))
    End Sub

    Private Sub Zoom(ByVal center As Point, ByVal magnification As Double)
        ' Clamping comes first, so the origin is computed with the magnification actually set.
        magnification = Math.Max(ZoomMin, Math.Min(ZoomMax, magnification))
        ' The image point under center is taken before the magnification changes, so it uses the
        ' old scale.
        Dim imagePoint As Point = m_window.GetLawPoint(center.X, center.Y)
        ' Magnification and origin are set between BeginUpdate and EndUpdate as one change.
        m_window.BeginUpdate()
        m_window.magnification = magnification
        ' The origin is the image point minus center divided by the new magnification. For
        ' example, image point (400,300), center (200,150) and magnification 2 give origin
        ' (300,225).
        m_window.origin = New Point(CInt(imagePoint.X - center.X / magnification), CInt(imagePoint.Y - center.Y / magnification))
        m_window.EndUpdate()
    End Sub

    ''' <summary>Moves the image shown by distance (window pixels).</summary>
    Public Sub ImageMove(ByVal distance As Size)
        Dim m As Double = m_window.magnification
        ' Window pixels are turned into image pixels by dividing by the magnification, and CInt
        ' rounds. A move of 50 at magnification 2 shifts the origin by 25; at magnification 16 it
        ' shifts by 3.
        m_window.origin = New Point(m_window.origin.X + CInt(distance.Width / m), m_window.origin.Y + CInt(distance.Height / m))
    End Sub

End Class
