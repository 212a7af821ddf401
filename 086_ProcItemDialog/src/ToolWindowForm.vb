''' <summary>
''' The small window that holds a tool window (Content) over the setting dialog. Closing it only hides
''' it and raises CloseButtonClicked.
''' </summary>
Public Class ToolWindowForm
    Inherits Form

    Private ReadOnly m_unitNo As Integer
    Private ReadOnly m_content As Control

    Public Event CloseButtonClicked As EventHandler

    Public Sub New(ByVal unitNo As Integer, ByVal content As Control)
        m_unitNo = unitNo
        m_content = content
        Me.FormBorderStyle = FormBorderStyle.SizableToolWindow
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.Manual
        Me.ClientSize = content.Size
        content.Dock = DockStyle.Fill
        Me.Controls.Add(content)
    End Sub

    Public ReadOnly Property UnitNo() As Integer
        Get
            Return m_unitNo
        End Get
    End Property

    Public ReadOnly Property Content() As Control
        Get
            Return m_content
        End Get
    End Property

    ''' <summary>Mono's modal loop disables the windows open when its dialog shows, even one that the dialog's Load shows (Windows leaves that one enabled): shown over a modal dialog, the window takes input again.</summary>
    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        If Me.Owner IsNot Nothing AndAlso Me.Owner.Modal Then
            Me.BeginInvoke(New MethodInvoker(Sub()
                                                 Me.Enabled = False
                                                 Me.Enabled = True
                                             End Sub))
        End If
        MyBase.OnShown(e)
    End Sub

    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
            RaiseEvent CloseButtonClicked(Me, EventArgs.Empty)
        End If
        MyBase.OnFormClosing(e)
    End Sub

End Class
