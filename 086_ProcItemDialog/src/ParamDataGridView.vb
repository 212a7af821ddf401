Imports System.Drawing

''' <summary>
''' The list of a processing item's parameters (a VariableManager.ParamDataTable): name, value and
''' assigned variable; an edited value goes to the unit. CellEnter tells the row entered.
''' </summary>
Public Class ParamDataGridView
    Inherits UserControl

    ''' <summary>
    ''' Users cannot add or delete rows, and a click selects the whole row.
    ''' </summary>
    Private ReadOnly m_grid As New DataGridView With {.Dock = DockStyle.Fill, .Name = "grid", .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
    Private m_table As VariableManager.ParamDataTable

    ''' <summary>
    ''' Shadows hides the inherited CellEnter. This event hands over the table's row instead of cell
    ''' indexes.
    ''' </summary>
    Public Shadows Event CellEnter(ByVal sender As Object, ByVal row As VariableManager.ParamDataRow)

    Public Sub New()
        Me.Controls.Add(m_grid)
        AddHandler m_grid.CellEnter, AddressOf Grid_CellEnter
        ' Binding can create the columns after the setter's ShowColumns has run, so widths and
        ' visibility are applied again once binding completes.
        AddHandler m_grid.DataBindingComplete, Sub(sender, e) ShowColumns()
    End Sub

    Public Property DataTable() As VariableManager.ParamDataTable
        Get
            Return m_table
        End Get
        Set(ByVal value As VariableManager.ParamDataTable)
            m_table = value
            m_grid.DataSource = value
            ShowColumns()
        End Set
    End Property

    ''' <summary>
    ''' The widths apply at the next ShowColumns. Changing them later does not resize the columns
    ''' already shown.
    ''' </summary>
    Public Property NameColumnWidth() As Integer = 200
    Public Property ValueColumnWidth() As Integer = 150
    Public Property VariableColumnWidth() As Integer = 200
    Public Property CollapseVisible() As Boolean
    Public Property VariableAssignVisible() As Boolean
    Public Property GroupHeaderFont() As Font

    Private Sub ShowColumns()
        ' Without a table the columns are left as they are.
        If m_table Is Nothing Then Return
        For Each column As DataGridViewColumn In m_grid.Columns
            Select Case column.Name
                Case VariableManager.ParamDataTable.COLUMN_NAME
                    ' The name and variable columns are read-only, so only the value column can be
                    ' edited. Any column outside these three is hidden.
                    column.ReadOnly = True
                    column.Width = NameColumnWidth
                Case VariableManager.ParamDataTable.COLUMN_VALUE
                    column.Width = ValueColumnWidth
                Case VariableManager.ParamDataTable.COLUMN_VARIABLE
                    column.ReadOnly = True
                    column.Width = VariableColumnWidth
                    ' VariableAssignVisible is read only here, so changing it takes effect at the
                    ' next ShowColumns.
                    column.Visible = VariableAssignVisible
                Case Else
                    column.Visible = False
            End Select
        Next
    End Sub

    ''' <summary>Shows the unit's values again (after the unit changed them) and redraws.</summary>
    Public Overrides Sub Refresh()
        ' Reload comes before the base Refresh, so the redraw shows the unit's current values.
        If m_table IsNot Nothing Then m_table.Reload()
        MyBase.Refresh()
    End Sub

    Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
        ' Only becoming visible reloads, which picks up values changed while the list was hidden.
        If Visible AndAlso m_table IsNot Nothing Then m_table.Reload()
        MyBase.OnVisibleChanged(e)
    End Sub

    Private Sub Grid_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        ' A header index (-1) or an index past the table's rows is ignored. The grid's row index
        ' is used directly as the table's row index.
        If m_table Is Nothing OrElse e.RowIndex < 0 OrElse e.RowIndex >= m_table.Rows.Count Then Return
        RaiseEvent CellEnter(Me, DirectCast(m_table.Rows(e.RowIndex), VariableManager.ParamDataRow))
    End Sub

End Class
