''' <summary>
''' The settings dialog of a DataGrid panel: one row per datum (title, unit number, data name).
''' A row without a data name is dropped; a unit that is no number keeps the dialog open.
''' </summary>
Public Class DataGrid_setting
    Inherits FZ_PanDA.FZ_PanDA_MDIBase_Setting

    Friend WithEvents dgvSetting As New DataGridView
    Private InputUnitError As String = ""

    Public Sub New()
        Me.ClientSize = New Size(420, 300)
        dgvSetting.Name = "dgvSetting"
        dgvSetting.SetBounds(8, 8, 404, 240)
        dgvSetting.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        dgvSetting.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        dgvSetting.Columns.Add("colTitle", "")
        dgvSetting.Columns.Add("colUnit", "")
        dgvSetting.Columns.Add("colData", "")
        Me.Controls.Add(dgvSetting)
    End Sub

    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()
        Me.Text = Me.GetType.Name
        Using msg As New MsgFile("MDI_DataGrid")
            dgvSetting.Columns(0).HeaderText = msg.GetText("Title")
            dgvSetting.Columns(1).HeaderText = msg.GetText("UnitNo")
            dgvSetting.Columns(2).HeaderText = msg.GetText("DataIdent")
            InputUnitError = msg.GetText("InputUnitError")
        End Using
    End Sub

    Protected Overrides Sub LoadSettingData()
        dgvSetting.Rows.Clear()
        For Each cells() As String In DataGrid.GetRows(SettingData)
            dgvSetting.Rows.Add(cells)
        Next
    End Sub

    Protected Overrides Function SaveSettingData() As Boolean
        Dim rows As New List(Of String)
        Dim unitNo As Integer
        For Each row As DataGridViewRow In dgvSetting.Rows
            If row.IsNewRow OrElse String.IsNullOrEmpty(CStr(row.Cells(2).Value)) Then Continue For
            If Not Integer.TryParse(CStr(row.Cells(1).Value), unitNo) Then
                FZ_CustomControl.MessageDialog.Show(InputUnitError)
                Return False
            End If
            ' "," and ";" part the cells and rows of the setting, "\" the panels of the layout.
            rows.Add(String.Join(",", CStr(row.Cells(0).Value & "").Replace(",", " ").Replace(";", " ").Replace("\", " "), unitNo.ToString(), CStr(row.Cells(2).Value)))
        Next
        SettingData = String.Join(";", rows)
        Return True
    End Function

End Class
