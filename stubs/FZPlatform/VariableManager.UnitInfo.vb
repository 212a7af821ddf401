' Stand-in for the controller's platform: VariableManager's unit information (the output parameters
' of a unit and the variables assigned to them) and its variable picker. A unit's output parameters
' are listed in its data as OutputParams=<ident>;<ident>..., the variable assigned to one as
' AssignedVariable_<ident>=<variable>. A unit whose data lists none has its item's: [OutputParams]
' <ItemIdent>=<ident>;... of the system data.
Imports System.Collections.Generic
Imports FZPlatform

Namespace VariableManager

    ''' <summary>One parameter of a unit, with the variable assigned to it.</summary>
    Partial Public Class UnitParam

        Private ReadOnly m_ident As String

        Public Sub New(ByVal ident As String, ByVal assignedVariable As String)
            m_ident = ident
            Me.AssignedVariable = assignedVariable
        End Sub

        Public ReadOnly Property Ident() As String
            Get
                Return m_ident
            End Get
        End Property

        Public Property AssignedVariable() As String

    End Class

    ''' <summary>The parameters of one unit; assignments reach the unit's data on FlushAssignInfo.</summary>
    Partial Public Class Unit

        Public Const KEY_OUTPUT_PARAMS As String = "OutputParams"
        Public Const KEY_ASSIGNED_VARIABLE As String = "AssignedVariable_"

        Private ReadOnly m_unitNo As Integer
        Private ReadOnly m_outputParams As New List(Of UnitParam)

        Private Sub New(ByVal unitNo As Integer)
            m_unitNo = unitNo
            Dim params As String = DataStore.GetUnitValue(unitNo, KEY_OUTPUT_PARAMS)
            If params = "" Then params = DataStore.SystemIni().GetValue(KEY_OUTPUT_PARAMS, DataStore.GetUnitValue(unitNo, DataStore.KEY_ITEM_IDENT))
            For Each ident As String In params.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
                ident = ident.Trim()
                m_outputParams.Add(New UnitParam(ident, DataStore.GetUnitValue(unitNo, KEY_ASSIGNED_VARIABLE & ident)))
            Next
        End Sub

        Public Shared Function GetUnitInfo(ByVal unitNo As Integer) As Unit
            Return New Unit(unitNo)
        End Function

        Public ReadOnly Property OutputParams() As List(Of UnitParam)
            Get
                Return m_outputParams
            End Get
        End Property

        Public Sub SetOutputAssignVariable(ByVal ident As String, ByVal variable As String)
            Dim param As UnitParam = m_outputParams.Find(Function(p) p.Ident = ident)
            If param IsNot Nothing Then param.AssignedVariable = variable
        End Sub

        ''' <summary>Writes the assignments to the unit's data.</summary>
        Public Sub FlushAssignInfo()
            For Each param As UnitParam In m_outputParams
                DataStore.SetUnitValue(m_unitNo, KEY_ASSIGNED_VARIABLE & param.Ident, If(param.AssignedVariable, ""))
            Next
        End Sub

    End Class

End Namespace

Namespace VariableManager.Control

    ''' <summary>Picks the variable assigned to a parameter: the name is typed in, OK or Cancel.</summary>
    Partial Public Class VariableAssignForm
        Inherits System.Windows.Forms.Form

        Friend WithEvents txtVariable As New System.Windows.Forms.TextBox
        Friend WithEvents btnOK As New System.Windows.Forms.Button
        Friend WithEvents btnCancel As New System.Windows.Forms.Button

        Public Sub New(ByVal assignedVariable As String, ByVal scopeFilter As String)
            Me.Text = "Variable"
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.ClientSize = New System.Drawing.Size(300, 80)
            txtVariable.Name = "txtVariable"
            txtVariable.SetBounds(8, 8, 284, 20)
            txtVariable.Text = assignedVariable
            btnOK.Name = "btnOK"
            btnOK.SetBounds(126, 40, 80, 32)
            btnOK.Text = "OK"
            btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
            btnCancel.Name = "btnCancel"
            btnCancel.SetBounds(212, 40, 80, 32)
            btnCancel.Text = "Cancel"
            btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Controls.AddRange(New System.Windows.Forms.Control() {txtVariable, btnOK, btnCancel})
            Me.AcceptButton = btnOK
            Me.CancelButton = btnCancel
        End Sub

        ''' <summary>The variable chosen.</summary>
        Public ReadOnly Property AssignedVariable() As String
            Get
                Return txtVariable.Text.Trim()
            End Get
        End Property

    End Class

End Namespace
