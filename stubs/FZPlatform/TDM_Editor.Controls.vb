' Stand-in for the controller's platform: TDM_Editor, the editor controls that the setting windows of
' the processing items share (grids, tool strips, a text input dialog, a message box).
Imports System.Drawing

Namespace TDM_Editor

    ''' <summary>A grid that ignores the errors of its painting and data (it stays usable).</summary>
    Public Class SafeDataGridView
        Inherits DataGridView

        Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
            MyBase.OnDataError(False, e)
        End Sub

        ''' <summary>A right click on a cell shows the menu that the grid's CellContextMenuStripNeeded gives (Mono's grid never asks).</summary>
        Protected Overrides Sub OnCellMouseUp(ByVal e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseUp(e)
            If e.Button <> MouseButtons.Right OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim args As New DataGridViewCellContextMenuStripNeededEventArgs(e.ColumnIndex, e.RowIndex)
            OnCellContextMenuStripNeeded(args)
            If args.ContextMenuStrip IsNot Nothing Then args.ContextMenuStrip.Show(Me, PointToClient(Cursor.Position))
        End Sub

    End Class

    ''' <summary>A column of buttons that show as disabled where the grid's cell is read-only.</summary>
    Public Class DataGridViewDisableButtonColumn
        Inherits DataGridViewButtonColumn
    End Class

    ''' <summary>Collects the controls to redraw and redraws each once.</summary>
    Public Class RefreshManager

        Private ReadOnly m_controls As New List(Of Control)

        Public Sub Invalidate(ByVal target As Control)
            If target Is Nothing OrElse m_controls.Contains(target) Then Return
            m_controls.Add(target)
            target.Invalidate()
        End Sub

    End Class

    ''' <summary>A tool strip that takes a click at once, also while its window is not the active one.</summary>
    Public Class ToolStripEx
        Inherits ToolStrip

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    ''' <summary>The old and the new value of a change; Cancel refuses it.</summary>
    Public Class ValueChangeEventArgs
        Inherits EventArgs

        Public Sub New(ByVal oldValue As String, ByVal newValue As String)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub

        Public ReadOnly Property OldValue As String
        Public ReadOnly Property NewValue As String
        Public Property Cancel As Boolean

    End Class

    ''' <summary>A dialog that takes one text: a message, a description and the text box.</summary>
    Public Class StringSetForm
        Inherits Form

        Private ReadOnly m_text As New TextBox With {.Name = "txtValue", .Dock = DockStyle.Top}
        Private ReadOnly m_ok As New Button With {.Name = "btnOk", .Text = "OK", .DialogResult = DialogResult.OK}
        Private ReadOnly m_cancel As New Button With {.Name = "btnCancel", .Text = "Cancel", .DialogResult = DialogResult.Cancel}

        Public Event TextValidating(ByVal sender As Object, ByVal e As ValueChangeEventArgs)

        Public Sub New(ByVal title As String, ByVal message As String, ByVal description As String, ByVal text As String)
            Me.Text = title
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterParent
            Me.ClientSize = New Size(400, 130)
            Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 36}
            buttons.Controls.Add(m_cancel)
            buttons.Controls.Add(m_ok)
            Controls.Add(m_text)
            Controls.Add(New Label With {.Text = description, .Dock = DockStyle.Top, .Height = 36})
            Controls.Add(New Label With {.Text = message, .Dock = DockStyle.Top, .Height = 20})
            Controls.Add(buttons)
            m_text.Text = text
            AcceptButton = m_ok
            CancelButton = m_cancel
            AddHandler m_ok.Click, AddressOf Ok_Click
        End Sub

        Public Property MaxLength As Integer
            Get
                Return m_text.MaxLength
            End Get
            Set(ByVal value As Integer)
                m_text.MaxLength = value
            End Set
        End Property

        Public Property TextString As String
            Get
                Return m_text.Text
            End Get
            Set(ByVal value As String)
                m_text.Text = value
            End Set
        End Property

        Private Sub Ok_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim args As New ValueChangeEventArgs("", m_text.Text)
            RaiseEvent TextValidating(Me, args)
            If args.Cancel Then Me.DialogResult = DialogResult.None
        End Sub

    End Class

    ''' <summary>TDM_Editor's message box.</summary>
    Public NotInheritable Class MessageDialog

        Public Shared Function ShowMessageDialog(ByVal owner As IWin32Window, ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return VariableManager.MessageDialog.ShowMessageDialog(owner, text, caption, buttons, icon)
        End Function

    End Class

    ''' <summary>The shared helpers of TDM_Editor.</summary>
    Public Module Common
    End Module

End Namespace
