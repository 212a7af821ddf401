' Stand-in for the controller's platform: a processing item's setting window binds its data
' controls to the unit it sets up. The designer leaves each control's UnitNo at -1; when the window
' loads, every control with a UnitNo of -1 gets the window's unitNo, so that the control shows and
' writes that unit's data named by its DataIdent. What the window's own Load handlers set in a
' bound control is not written into the unit; once they have run, each bound control shows the
' unit's value again, save where Load wrote that value itself.
Imports System.Reflection
Imports System.Windows.Forms

Namespace ProcItemForm

    Partial Public Class ProcItemForm

        ''' <summary>True while the window's data controls write nothing into the unit (its Load, the host's UpdateTargetData).</summary>
        Public Shared Property DataControlsHeld As Boolean

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            Dim bound As New List(Of Control)
            If unitNo >= 0 Then BindUnitNo(Me.Controls, bound)
            Dim written As New HashSet(Of String)
            FZPlatform.DataStore.WrittenNames = written
            DataControlsHeld = True
            MyBase.OnLoad(e)
            DataControlsHeld = False
            FZPlatform.DataStore.WrittenNames = Nothing
            For Each ctl As Control In bound
                If Not written.Contains(CStr(ctl.GetType().GetProperty("DataIdent", GetType(String))?.GetValue(ctl, Nothing))) Then ctl.GetType().GetProperty("UnitNo", GetType(Integer)).SetValue(ctl, unitNo, Nothing)
            Next
            If Not Me.Modal AndAlso Me.Owner Is Nothing Then RefreshTargetData()
        End Sub

        ''' <summary>Gives unitNo to each control of controls, and of the controls inside them, whose UnitNo is -1.</summary>
        Private Sub BindUnitNo(ByVal controls As Control.ControlCollection, ByVal bound As List(Of Control))
            For Each ctl As Control In controls
                Dim unitProperty As PropertyInfo = ctl.GetType().GetProperty("UnitNo", GetType(Integer))
                If unitProperty IsNot Nothing AndAlso unitProperty.CanWrite AndAlso CInt(unitProperty.GetValue(ctl, Nothing)) = -1 Then
                    unitProperty.SetValue(ctl, unitNo, Nothing)
                    bound.Add(ctl)
                End If
                BindUnitNo(ctl.Controls, bound)
            Next
        End Sub

    End Class

End Namespace
