' Stand-in for the controller's platform: a processing item's setting window binds its data
' controls to the unit it sets up. The designer leaves each control's UnitNo at -1; when the window
' loads, every control with a UnitNo of -1 gets the window's unitNo, so that the control shows and
' writes that unit's data named by its DataIdent. A bound list that the window's own Load
' handlers filled, and so shows no choice yet, then shows the unit's value. What the Load
' handlers set in a bound control (a display default) is not kept: a value of the unit that
' has changed by the end of Load is put back, and its controls show it again.
Imports System.Reflection
Imports System.Windows.Forms

Namespace ProcItemForm

    Partial Public Class ProcItemForm

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            Dim bound As New List(Of Control)
            If unitNo >= 0 Then BindUnitNo(Me.Controls, bound)
            Dim idents As String() = bound.Select(Function(c) CStr(c.GetType().GetProperty("DataIdent", GetType(String))?.GetValue(c, Nothing))).ToArray()
            Dim stored As String() = idents.Select(AddressOf StoredValue).ToArray()
            MyBase.OnLoad(e)
            Dim changed As Boolean() = idents.Select(Function(ident, i) StoredValue(ident) <> stored(i)).ToArray()
            For i As Integer = 0 To bound.Count - 1
                If changed(i) Then FZPlatform.DataStore.SetUnitValue(unitNo, idents(i), stored(i))
            Next
            For i As Integer = 0 To bound.Count - 1
                Dim ctl As Control = bound(i)
                If changed(i) OrElse TypeOf ctl Is ComboBox AndAlso DirectCast(ctl, ComboBox).SelectedIndex = -1 Then ctl.GetType().GetProperty("UnitNo", GetType(Integer)).SetValue(ctl, unitNo, Nothing)
            Next
            If Not Me.Modal AndAlso Me.Owner Is Nothing Then RefreshTargetData()
        End Sub

        ''' <summary>The unit's value named ident as the data holds it (Nothing where it holds none).</summary>
        Private Function StoredValue(ByVal ident As String) As String
            Dim value As String = Nothing
            If String.IsNullOrEmpty(ident) OrElse Not FZPlatform.DataStore.TryGetUnitValue(unitNo, ident, value) Then Return Nothing
            Return value
        End Function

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
