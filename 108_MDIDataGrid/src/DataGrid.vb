''' <summary>
''' DataGrid panel: a table of the data its setting lists, one row each with its title and the
''' current value of the unit's data, read again on every display update. SettingData holds the
''' rows as "title,unitNo,dataIdent" separated by ";".
''' </summary>
Public Class DataGrid
    Inherits FZ_PanDA.FZ_PanDA_MDIBase

    Friend WithEvents dgvData As New DataGridView

    Public Sub New()
        dgvData.Name = "dgvData"
        dgvData.Dock = DockStyle.Fill
        dgvData.ReadOnly = True
        dgvData.AllowUserToAddRows = False
        dgvData.RowHeadersVisible = False
        dgvData.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        dgvData.Columns.Add("colTitle", "")
        dgvData.Columns.Add("colValue", "")
        Me.Controls.Add(dgvData)
        Me.Controls.SetChildIndex(dgvData, Me.Controls.Count - 1)
    End Sub

    Public Shared ReadOnly Property DefaultSetting() As String
        Get
            Return ""
        End Get
    End Property

    ''' <summary>The rows of a setting, each {title, unitNo, dataIdent}.</summary>
    Public Shared Function GetRows(ByVal settingData As String) As List(Of String())
        Dim rows As New List(Of String())
        For Each row As String In settingData.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim cells() As String = row.Split(","c)
            If cells.Length = 3 Then rows.Add(cells)
        Next
        Return rows
    End Function

    Protected Overrides Sub SetMessageText()
        Using msg As New MsgFile("MDI_DataGrid")
            dgvData.Columns(0).HeaderText = msg.GetText("Title")
            dgvData.Columns(1).HeaderText = msg.GetText("Value")
        End Using
    End Sub

    Protected Overrides Sub SettingDataChange()
        ShowValues()
        MyBase.SettingDataChange()
    End Sub

    Public Overrides Sub MeasureDispProc()
        ShowValues()
        MyBase.MeasureDispProc()
    End Sub

    Public Overrides Sub SceneChangeProc(ByVal initial As Boolean)
        ShowValues()
        MyBase.SceneChangeProc(initial)
    End Sub

    Private Sub ShowValues()
        dgvData.Rows.Clear()
        For Each cells() As String In GetRows(SettingData)
            Dim value As String = ""
            FZ_FormBase.FZ_FormBase.GetUnitData(CInt(Val(cells(1))), cells(2), value)
            dgvData.Rows.Add(cells(0), value)
        Next
    End Sub

End Class

''' <summary>The panels FZ_PanDA lists; each names its own DefaultSetting, which FZ_PanDA reads from the panel's class.</summary>
Public Class DataGrid_1
    Inherits DataGrid
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DataGrid.DefaultSetting
End Class
Public Class DataGrid_2
    Inherits DataGrid
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DataGrid.DefaultSetting
End Class
Public Class DataGrid_3
    Inherits DataGrid
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DataGrid.DefaultSetting
End Class
