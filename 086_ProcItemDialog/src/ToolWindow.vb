''' <summary>
''' A tool window of a processing item's setting dialog: a panel bound to one unit, which the
''' dialog loads with the node of the item's UI definition and tells of focus and value changes.
''' </summary>
Partial Public Class ToolWindow
    Inherits UserControl

    Private m_unitNo As Integer = -1

    ''' <summary>The unit the window edits.</summary>
    Public ReadOnly Property UnitNo() As Integer
        Get
            Return m_unitNo
        End Get
    End Property

    Public Overridable Sub LoadSetting(ByVal unitNo As Integer, ByVal info As VariableManager.XmlNodeInfo, ByVal paramDefine As VariableManager.ParamDefinitionCollection)
        m_unitNo = unitNo
    End Sub

    Public Overridable Sub GotFocusProc()
    End Sub

    Public Overridable Sub LostFocusProc()
    End Sub

    Public Overridable Sub ValueUpdatedProc()
    End Sub

    ''' <summary>The unit's value of name as a flag (non-zero: True); defaultValue where the unit lacks it.</summary>
    Protected Function GetUnitDataBool(ByVal name As String, ByVal defaultValue As Boolean) As Boolean
        Dim value As Double
        If FZ_FormBase.FZ_FormBase.GetUnitData(m_unitNo, name, value) <> FZ_FormBase.FZ_FormBase.NORMAL_END Then Return defaultValue
        Return value <> 0
    End Function

    ''' <summary>Redraws the dialog (and its image) after the unit's model changed.</summary>
    Protected Sub ImageUpdate()
        Dim dialog As Form = Me.FindForm()
        If dialog IsNot Nothing Then dialog.Refresh()
    End Sub

End Class
