Imports System.ComponentModel

''' <summary>The judgement a page or tool window shows of its settings.</summary>
Public Enum SettingState
    None = 0
    Normal = 0
    OK = 1
    Warning = 2
    Ng = 3
    ErrorOpen = 4
End Enum

''' <summary>The operations of the host's parameter list that a page turns off (flags).</summary>
<Flags()> Public Enum OperationDisabledFlag
    None = 0
    AddParameterButton = &H1
    DeleteParameterButton = &H2
    AddGroupButton = &H4
    DeleteGroupButton = &H8
    ParameterGroupTextBoxReadOnly = &H10
    ParameterOptionButton = &H20
End Enum

''' <summary>
''' A page of a processing item's setting dialog: the host creates it, loads it with the unit and the
''' page's node of the item's UI definition (LoadSettings), and tells it when it gets and loses the
''' focus, when the unit's data changed and when the dialog closes.
''' </summary>
Public Class ProcItemSettingPage
    Inherits UserControl

    Private m_unitNo As Integer = -1
    Private m_disabled As OperationDisabledFlag = OperationDisabledFlag.None

    ''' <summary>Raised when the page's State changed.</summary>
    Public Event StateChanged As EventHandler

    Public ReadOnly Property UnitNo() As Integer
        Get
            Return m_unitNo
        End Get
    End Property

    Public Overridable ReadOnly Property Title() As String
        Get
            Return Me.Text
        End Get
    End Property

    Public Overridable ReadOnly Property State() As SettingState
        Get
            Return SettingState.None
        End Get
    End Property

    ''' <summary>True where the page has nothing to show.</summary>
    Public Overridable ReadOnly Property IsEmpty() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>The host's operations the page turned off.</summary>
    Public ReadOnly Property OperationDisabled() As OperationDisabledFlag
        Get
            Return m_disabled
        End Get
    End Property

    Public Overridable Sub LoadSettings(ByVal unitNo As Integer, ByVal pageInfo As VariableManager.XmlNodeInfo, ByVal paramDef As VariableManager.ParamDefinitionCollection)
        m_unitNo = unitNo
    End Sub

    Public Overridable Sub GotFocusProc()
    End Sub

    Public Overridable Sub LostFocusProc()
    End Sub

    Public Overridable Sub ValueUpdatedProc()
    End Sub

    ''' <summary>The dialog closes: e.Cancel keeps it open.</summary>
    Public Overridable Sub ClosingProc(ByVal e As CancelEventArgs)
    End Sub

    Protected Sub OnStateChanged()
        RaiseEvent StateChanged(Me, EventArgs.Empty)
    End Sub

    Protected Sub SetOperationDisabled(ByVal flags As OperationDisabledFlag)
        m_disabled = flags
    End Sub

End Class
