''' <summary>
''' The setting form of a processing item (a panel): SettingDialog shows it for one unit and calls
''' LoadSetting(unitNo); the form ends the edit with EndEditOk or EndEditCancel.
''' </summary>
Public Class ProcItemSettingForm
    Inherits UserControl

    Public Overridable Sub LoadSetting(ByVal unitNo As Integer)
    End Sub

    ''' <summary>Called by the host when the unit's data changed outside the form.</summary>
    Public Overridable Sub ValueUpdatedProc()
    End Sub

    ''' <summary>Ends the edit: the dialog closes with OK and the unit keeps the edits.</summary>
    Public Sub EndEditOk()
        EndEdit(DialogResult.OK)
    End Sub

    ''' <summary>Ends the edit: the dialog closes with Cancel and the unit's edits are dropped.</summary>
    Public Sub EndEditCancel()
        EndEdit(DialogResult.Cancel)
    End Sub

    Private Sub EndEdit(ByVal result As DialogResult)
        Dim dialog As Form = Me.FindForm()
        If dialog Is Nothing Then Return
        dialog.DialogResult = result
        If Not dialog.Modal Then dialog.Close()
    End Sub

    Public Shared Function OpenTextData(ByVal ident As String, Optional ByVal lang As Integer = 0) As IntPtr
        Return FZ_FormBase.FZ_FormBase.OpenTextData(ident, lang)
    End Function

    Public Shared Function GetText(ByVal handle As IntPtr, ByVal key As String) As String
        Return FZ_FormBase.FZ_FormBase.GetText(handle, key)
    End Function

    Public Shared Function GetUnitData(ByVal unitNo As Integer, ByVal dataName As String, ByRef value As Double) As Integer
        Return FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, dataName, value)
    End Function

    Public Shared Function GetUnitData(ByVal unitNo As Integer, ByVal dataName As String, ByRef value As String) As Integer
        Return FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, dataName, value)
    End Function

    Public Shared Function SetUnitData(ByVal unitNo As Integer, ByVal dataName As String, ByVal value As Double) As Integer
        Return FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, dataName, value)
    End Function

    Public Shared Function SetUnitData(ByVal unitNo As Integer, ByVal dataName As String, ByVal value As String) As Integer
        Return FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, dataName, value)
    End Function

End Class
