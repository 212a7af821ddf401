' Stand-in for the controller's platform: ProcItemForm, the base of the processing-item setting
' windows, and Initialize, the start and end of the setup of one unit. The edits of a setup
' reach the data files when its window closes with OK; Cancel drops them.
Imports FZPlatform

Namespace ProcItemForm

    ''' <summary>The result of Initialize.BeginSetupUnit: which window the setup opens.</summary>
    Public Enum PROGRAM_TYPE
        NORMAL = 0
        NONSTOP = 1
    End Enum

    Public Enum RunMode
        NORMAL_MODE = 0
        NON_STOP_MODE = 1
    End Enum

    ''' <summary>The start and end of the setup of one unit, as the unit's UI program runs it.</summary>
    Partial Public Class Initialize

        ''' <summary>The unit being set up (-1: none).</summary>
        Public Shared Property UnitNo As Integer = -1

        ''' <summary>True once the setup window closed with OK.</summary>
        Public Shared Property SetupOK As Boolean

        ''' <summary>Set by EndSetupUnit.</summary>
        Public Shared Property SetupEnded As Boolean

        ''' <summary>
        ''' Takes the unit number and the mode from the command line ("&lt;exe&gt; &lt;unitNo&gt; [mode]")
        ''' and returns the mode (0 normal, 1 nonstop); -1 where the scene holds no such unit.
        ''' </summary>
        Public Shared Function BeginSetupUnit() As Integer
            Return BeginSetupUnit(If(CommandLineArgs, Environment.GetCommandLineArgs()))
        End Function

        Public Shared Function BeginSetupUnit(ByVal args() As String) As Integer
            Dim unit As Integer
            Dim mode As Integer = PROGRAM_TYPE.NORMAL
            SetupOK = False
            SetupEnded = False
            UnitNo = -1
            DataStore.Reload()
            If args.Length < 2 OrElse Not Integer.TryParse(args(1), unit) OrElse Not DataStore.UnitExists(unit) Then Return -1
            If args.Length >= 3 AndAlso Not Integer.TryParse(args(2), mode) Then Return -1
            UnitNo = unit
            Return mode
        End Function

        ''' <summary>Ends the setup: the edits are saved after OK, dropped otherwise.</summary>
        Public Shared Sub EndSetupUnit()
            If SetupOK Then DataStore.Save() Else DataStore.Reload()
            SetupEnded = True
        End Sub

    End Class

    ''' <summary>Unit data by name of the unit being edited, as properties.</summary>
    Public Class ProcItemFormBase
        Inherits FZ_FormBase.FZ_FormBase

        Private m_unitNo As Integer = Initialize.UnitNo

        ''' <summary>The unit being edited.</summary>
        Public Property unitNo() As Integer
            Get
                Return m_unitNo
            End Get
            Set(ByVal value As Integer)
                m_unitNo = value
            End Set
        End Property

        Public Property UnitDataN(ByVal dataName As String) As Double
            Get
                Dim value As Double
                FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, dataName, value)
                Return value
            End Get
            Set(ByVal value As Double)
                FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, dataName, value)
            End Set
        End Property

        Public Property UnitDataS(ByVal dataName As String) As String
            Get
                Dim value As String = ""
                FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, dataName, value)
                Return value
            End Get
            Set(ByVal value As String)
                FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, dataName, value)
            End Set
        End Property

    End Class

    ''' <summary>The base of the setting windows of a processing item.</summary>
    Partial Public Class ProcItemForm
        Inherits ProcItemFormBase

        Private m_textHandle As IntPtr = IntPtr.Zero

        ''' <summary>The text of key in the table of the unit's processing item.</summary>
        Public Shadows Function GetText(ByVal key As String) As String
            If m_textHandle = IntPtr.Zero Then m_textHandle = TextTable.Open(GetUnitItemIdent(unitNo))
            Return TextTable.GetText(m_textHandle, key)
        End Function

        Public Function get_UnitDataN(ByVal dataName As String) As Double
            Return UnitDataN(dataName)
        End Function

        Public Sub set_UnitDataN(ByVal dataName As String, ByVal value As Double)
            UnitDataN(dataName) = value
        End Sub

        Public Function get_UnitDataS(ByVal dataName As String) As String
            Return UnitDataS(dataName)
        End Function

        Public Sub set_UnitDataS(ByVal dataName As String, ByVal value As String)
            UnitDataS(dataName) = value
        End Sub

        Public Overloads Function GetUnitData(ByVal dataName As String, ByRef value As Double) As Integer
            Return FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, dataName, value)
        End Function

        Public Overloads Function GetUnitData(ByVal dataName As String, ByRef value As String) As Integer
            Return FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, dataName, value)
        End Function

        Public Overloads Function SetUnitData(ByVal dataName As String, ByVal value As Double) As Integer
            Return FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, dataName, value)
        End Function

        Public Overloads Function SetUnitData(ByVal dataName As String, ByVal value As Integer) As Integer
            Return FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, dataName, value)
        End Function

        Public Overloads Function SetUnitData(ByVal dataName As String, ByVal value As String) As Integer
            Return FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, dataName, value)
        End Function

        ''' <summary>The window that the setup started (not a dialog of it) tells the setup how it closed.</summary>
        Protected Overrides Sub OnFormClosed(ByVal e As System.Windows.Forms.FormClosedEventArgs)
            If Not Me.Modal AndAlso Me.Owner Is Nothing Then Initialize.SetupOK = (Me.DialogResult = System.Windows.Forms.DialogResult.OK)
            MyBase.OnFormClosed(e)
        End Sub

    End Class

End Namespace
