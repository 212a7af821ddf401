''' <summary>The figure setting of a setting dialog's tool window.</summary>
Public Class FigureSetControl
    Inherits FZ_CustomControl.FigureSetControl2
End Class
