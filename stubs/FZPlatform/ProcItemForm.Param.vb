' Stand-in for the controller's platform: the parameter list of the host program, as a setting
' window of a processing item reaches it (the listed name of a parameter, the jump to it), and the
' refresh the host asks of the window after the unit's data changed: once the window has loaded,
' the host has it reload the unit's data (UpdateTargetData); what the window then sets in its data
' controls is not written into the unit.
Namespace ProcItemForm

    Partial Public Class ProcItemForm

        ''' <summary>The parameter of the last JumpToParameterList (the host's parameter list shows it).</summary>
        Public Shared Property JumpedParameter As String = ""

        ''' <summary>Reloads the window from the unit's data; 0 when done.</summary>
        Public Overridable Function UpdateTargetData() As Integer
            Return FZ_FormBase.FZ_FormBase.NORMAL_END
        End Function

        ''' <summary>The host has the window reload the unit's data.</summary>
        Private Sub RefreshTargetData()
            DataControlsHeld = True
            UpdateTargetData()
            DataControlsHeld = False
        End Sub

        ''' <summary>The name the parameter list gives the unit's parameter ident: "&lt;unit title&gt;.&lt;ident&gt;".</summary>
        Public Function GetListedParameterName(ByVal ident As String) As String
            Return GetUnitTitle(unitNo) & "." & ident
        End Function

        ''' <summary>Opens the parameter list at the unit's parameter ident.</summary>
        Public Sub JumpToParameterList(ByVal ident As String)
            JumpedParameter = ident
        End Sub

    End Class

End Namespace
