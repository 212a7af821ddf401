Imports System.ComponentModel
Imports System.Drawing

''' <summary>Draws a list of figures (FigureData) over an image window; the selected one in another colour.</summary>
Public Class FigureOverlay
    Inherits Component

    ''' <summary>
    ''' Set only through the SetupImageWindow property, so the Paint handler follows the window.
    ''' </summary>
    Private m_window As FZ_CustomControl.SetupImageWindow
    Private m_figures As FZ_CustomControl.FigureList

    ''' <summary>
    ''' Adding itself to the container lets the container dispose it with the form's other
    ''' components. A null container is allowed.
    ''' </summary>
    Public Sub New(ByVal container As IContainer)
        If container IsNot Nothing Then container.Add(Me)
    End Sub

    Public Property EditMode() As FZ_CustomControl.FigEditMode

    ''' <summary>
    ''' The default of -1 matches no loop index, so every figure is then drawn yellow.
    ''' </summary>
    Public Property SelectedFigureIndex() As Integer = -1

    Public Property FigureData() As FZ_CustomControl.FigureList
        Get
            Return m_figures
        End Get
        Set(ByVal value As FZ_CustomControl.FigureList)
            m_figures = value
            ' A new list shows at the next paint. Changing SelectedFigureIndex does not invalidate
            ' the window.
            If m_window IsNot Nothing Then m_window.Invalidate()
        End Set
    End Property

    Public Property SetupImageWindow() As FZ_CustomControl.SetupImageWindow
        Get
            Return m_window
        End Get
        Set(ByVal value As FZ_CustomControl.SetupImageWindow)
            ' Unhooking the old window before hooking the new one means a dropped window no longer
            ' draws the figures, and no window draws them twice.
            If m_window IsNot Nothing Then RemoveHandler m_window.Paint, AddressOf Window_Paint
            m_window = value
            If m_window IsNot Nothing Then AddHandler m_window.Paint, AddressOf Window_Paint
        End Set
    End Property

    Private Sub Window_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        If m_figures Is Nothing Then Return
        For i As Integer = 0 To m_figures.Count() - 1
            Dim f() As Integer = m_figures(i).FigureData
            ' A figure needs a kind and two corners, five words in all. Shorter data is skipped.
            If f.Length < 5 Then Continue For
            Dim p1 As Point = m_window.GetWindowPoint(f(1), f(2))
            Dim p2 As Point = m_window.GetWindowPoint(f(3), f(4))
            ' The rectangle starts at the smaller corner and takes absolute sizes, so the corners
            ' may come in either order. For example, p1 (50,40) and p2 (10,20) give (10,20,40,20).
            Dim rect As New Rectangle(Math.Min(p1.X, p2.X), Math.Min(p1.Y, p2.Y), Math.Abs(p2.X - p1.X), Math.Abs(p2.Y - p1.Y))
            Using pen As New Pen(If(i = SelectedFigureIndex, Color.Cyan, Color.Yellow))
                ' Kind 1 is drawn as the ellipse inside the rectangle. Every other kind is drawn
                ' as the rectangle.
                If f(0) = 1 Then e.Graphics.DrawEllipse(pen, rect) Else e.Graphics.DrawRectangle(pen, rect)
            End Using
        Next
    End Sub

End Class
