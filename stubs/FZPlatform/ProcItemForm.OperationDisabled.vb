' Stand-in for the controller's platform: the operations of the setup that a window locks (remote
' operation). The stand-in keeps the flags; no other program reads them here.
Namespace ProcItemForm

    Partial Public Class ProcItemForm

        ''' <summary>The operations locked by SetOperationDisabled (0: none).</summary>
        Public ReadOnly Property OperationDisabled As Integer
            Get
                Return m_operationDisabled
            End Get
        End Property
        Private m_operationDisabled As Integer

        Public Sub SetOperationDisabled(ByVal flags As Integer)
            m_operationDisabled = flags
        End Sub

    End Class

End Namespace
