''' <summary>
''' One output entry of a list: its type, value, preview and title, the text it is stored under on
''' the unit (OriginalOutputData) and the text of a change not yet written (ChangedOutputData), and
''' for the I/O output its offset and size in bytes. Each output keeps its own text form:
''' SetChangedOutputData and CalculateSize are those of the derived class.
''' </summary>
Public Class OutputData

    ''' <summary>None, Blank and Null are the blank row; the other names are the entries of the outputs.</summary>
    Public Enum DataTypes
        None = 0
        Blank = 0
        Null = 0
        [Integer] = 1
        [Double] = 2
        [String] = 3
        Invalid = 4
        InvalidData = 4
        [End] = 5
        CSV = 6
        FileName = 7
        NumericData = 8
        Comment = 9
        OutputData = 10
        Normal = 10
        OutputJudge = 11
        Judgement = 11
        Judge = 11
        JudgeData = 11
        OutputTime = 12
    End Enum

    Protected m_intOffset As Integer = -1
    Protected m_intDataSize As Integer = 0
    Protected m_strOriginalOutputData As String = String.Empty
    Protected m_strChangedOutputData As String = String.Empty
    Protected m_enmDataType As DataTypes = DataTypes.None
    Protected m_strDataValue As String = String.Empty
    Protected m_strDataValuePreview As String = String.Empty
    Protected m_strTitle As String = String.Empty

    Public ReadOnly Property DataType() As DataTypes
        Get
            Return m_enmDataType
        End Get
    End Property

    Public ReadOnly Property DataValue() As String
        Get
            Return m_strDataValue
        End Get
    End Property

    Public ReadOnly Property DataValuePreview() As String
        Get
            Return m_strDataValuePreview
        End Get
    End Property

    Public ReadOnly Property Title() As String
        Get
            Return m_strTitle
        End Get
    End Property

    Public ReadOnly Property Offset() As Integer
        Get
            Return m_intOffset
        End Get
    End Property

    Public ReadOnly Property DataSize() As Integer
        Get
            Return m_intDataSize
        End Get
    End Property

    Public ReadOnly Property OriginalOutputData() As String
        Get
            Return m_strOriginalOutputData
        End Get
    End Property

    Public ReadOnly Property ChangedOutputData() As String
        Get
            Return m_strChangedOutputData
        End Get
    End Property

    ''' <summary>True while a change is waiting to be written to the unit.</summary>
    Public ReadOnly Property IsChangedOutputData() As Boolean
        Get
            Return m_strChangedOutputData.Length > 0 AndAlso m_strChangedOutputData <> m_strOriginalOutputData
        End Get
    End Property

    ''' <summary>The unit holds the changed text now: it becomes the original.</summary>
    Public Sub CommitData()
        If m_strChangedOutputData.Length > 0 Then m_strOriginalOutputData = m_strChangedOutputData
        m_strChangedOutputData = String.Empty
    End Sub

    Public Sub UpdateOffset(ByVal offset As Integer)
        m_intOffset = offset
        SetChangedOutputData()
    End Sub

    ''' <summary>Takes an edited entry; the preview is the value of the variable it names, where it names one.</summary>
    Public Sub UpdateOutputData(ByVal dataType As DataTypes, ByVal dataValue As String, ByVal title As String)
        Dim preview As String = String.Empty
        VariableManagerFunction.GetVariableValue(dataValue, preview)
        UpdateOutputData(dataType, dataValue, title, preview)
    End Sub

    Public Sub UpdateOutputData(ByVal dataType As DataTypes, ByVal dataValue As String, ByVal title As String, ByVal dataValuePreview As String)
        m_enmDataType = dataType
        m_strDataValue = dataValue
        m_strTitle = title
        m_strDataValuePreview = dataValuePreview
        SetChangedOutputData()
        m_intDataSize = CalculateSize()
    End Sub

    ''' <summary>Builds ChangedOutputData from the entry (the text form of the derived output).</summary>
    Protected Overridable Sub SetChangedOutputData()
    End Sub

    ''' <summary>The size of the entry in bytes (I/O output).</summary>
    Protected Overridable Function CalculateSize() As Integer
        Return 0
    End Function

End Class

''' <summary>An item of a data-bound combo box: Name is shown, Value is kept.</summary>
Public Class ComboBoxData

    Private m_strName As String
    Private m_objValue As Object

    Public Sub New(ByVal name As String, ByVal value As Object)
        m_strName = name
        m_objValue = value
    End Sub

    Public ReadOnly Property Name() As String
        Get
            Return m_strName
        End Get
    End Property

    Public ReadOnly Property Value() As Object
        Get
            Return m_objValue
        End Get
    End Property

    ''' <summary>
    ''' The index of the combo's item whose Value is value (an enum counts as its number), -1 for none;
    ''' with isSelect the item is selected (none where there is none).
    ''' </summary>
    Public Shared Function FindValueIndex(ByVal combo As ComboBox, ByVal value As Object, ByVal isSelect As Boolean) As Integer
        Dim index As Integer = -1
        If TypeOf value Is [Enum] Then value = Convert.ToInt32(value)
        For i As Integer = 0 To combo.Items.Count - 1
            Dim item As ComboBoxData = TryCast(combo.Items(i), ComboBoxData)
            If item IsNot Nothing AndAlso String.Equals(Convert.ToString(item.Value), Convert.ToString(value)) Then
                index = i
                Exit For
            End If
        Next
        If isSelect Then combo.SelectedIndex = index
        Return index
    End Function

End Class

''' <summary>Helpers of the output lists.</summary>
Public NotInheritable Class Common

    Private Sub New()
    End Sub

    ''' <summary>The lines of a text (CR LF, CR or LF); an empty text gives one empty line.</summary>
    Public Shared Function SplitAtNewLine(ByVal text As String) As String()
        Return If(text, "").Split(New String() {vbCrLf, vbCr, vbLf}, StringSplitOptions.None)
    End Function

    <Flags()> _
    Public Enum ListViewStyles
        FullRowSelect = 1
        SingleSelect = 2
        Disabled = 4
        GridLines = 8
    End Enum

    ''' <summary>Sets the styles of a ListView: whole rows selected, one at a time, or no selection by the user.</summary>
    Public Shared Sub SetListViewStyles(ByVal list As ListView, ByVal styles As ListViewStyles)
        list.FullRowSelect = (styles And ListViewStyles.FullRowSelect) <> 0
        list.MultiSelect = (styles And ListViewStyles.SingleSelect) = 0
        list.GridLines = (styles And ListViewStyles.GridLines) <> 0
        If (styles And ListViewStyles.Disabled) <> 0 Then list.Enabled = False
    End Sub

End Class

''' <summary>The variables of the controller, as the output entries name them.</summary>
Public NotInheritable Class VariableManagerFunction

    Private Sub New()
    End Sub

    ''' <summary>Lets the user pick a variable (the assignment window of the variable manager in path); name: the one picked.</summary>
    Public Shared Function ShowVariableAssignForm(ByVal path As String, ByVal current As String, ByVal scopeFilter As String, ByRef name As String) As DialogResult
        Using form As New VariableManager.Control.VariableAssignForm(current, scopeFilter)
            Dim result As DialogResult = form.ShowDialog()
            If result = DialogResult.OK Then name = form.AssignedVariable
            Return result
        End Using
    End Function

    ''' <summary>The value of the variable name ([Variables] of the system data); False where there is none.</summary>
    Public Shared Function GetVariableValue(ByVal name As String, ByRef value As String) As Boolean
        Dim text As String = String.Empty
        If String.IsNullOrEmpty(name) OrElse FZ_FormBase.FZ_FormBase.GetSystemData("Variables", name, text) <> FZ_FormBase.FZ_FormBase.NORMAL_END OrElse text.Length = 0 Then Return False
        value = text
        Return True
    End Function

End Class
