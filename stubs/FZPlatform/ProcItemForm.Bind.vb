' Stand-in for the controller's platform: a processing item's setting window binds its data
' controls to the unit it sets up. The designer leaves each control's UnitNo at -1; when the window
' loads, every control with a UnitNo of -1 gets the window's unitNo, so that the control shows and
' writes that unit's data named by its DataIdent. A bound list that the window's own Load
' handlers filled, and so shows no choice yet, then shows the unit's value.
Imports System.Reflection
Imports System.Windows.Forms

Namespace ProcItemForm

    Partial Public Class ProcItemForm

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            Dim bound As New List(Of Control)
            If unitNo >= 0 Then BindUnitNo(Me.Controls, bound)
            MyBase.OnLoad(e)
            For Each ctl As Control In bound
                If TypeOf ctl Is ComboBox AndAlso DirectCast(ctl, ComboBox).SelectedIndex = -1 Then ctl.GetType().GetProperty("UnitNo", GetType(Integer)).SetValue(ctl, unitNo, Nothing)
            Next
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
