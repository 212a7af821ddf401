Imports System.Globalization
Imports System.IO
Imports System.Xml.Serialization

''' <summary>
''' NumBox panel: shows the number its setting names (unit data, scene variable, global data,
''' system data or system variable) with numDigits decimals, in red when it lies outside
''' MinValue..MaxValue (a number, or an ident of the same data). A number typed in is written back
''' and runs the layout's macro subroutine EditFunc; an option event numbered controlID reads the
''' data again.
''' </summary>
Public Class NumBox
    Inherits FZ_PanDA.FZ_PanDA_MDIBase

    ''' <summary>The setting of one NumBox (SettingData holds it as XML).</summary>
    Public Class DataDef
        ''' <summary>
        ''' DataType picks the source in ReadData and WriteData: 0 unit data, 1 scene variable, 2
        ''' global data, 3 system data, 4 system variable. Any other value reads an empty string and
        ''' writes nothing.
        ''' </summary>
        Public DataType As Integer = 0
        ''' <summary>
        ''' For type 0, UnitNo reads this as a unit number or a unit title. For type 3 it is passed
        ''' as the first argument. Other types ignore it.
        ''' </summary>
        Public DataIdent0 As String = "0"
        Public DataIdent As String = ""
        Public MaxValue As String = ""
        Public MinValue As String = ""
        Public numDigits As Integer = 3
        Public EditFunc As String = ""
        Public controlID As Integer = 0
        Public stateZOrder As String = ""
    End Class

    Friend WithEvents nbValue As New FZ_CustomControl.NumericBox
    Private Data As New DataDef
    Private ReadOnly sceneVariables As New VariableManager.SceneVariableAPI
    Private ReadOnly systemVariables As New VariableManager.SystemVariableAPI

    ''' <summary>
    ''' SetChildIndex with Count - 1 moves nbValue to the last index, which is the back of the
    ''' z-order among the panel's controls.
    ''' </summary>
    Public Sub New()
        nbValue.Name = "nbValue"
        nbValue.Dock = DockStyle.Fill
        ' These are the box's own input bounds. The setting's MinValue and MaxValue only colour
        ' the text and do not limit what can be typed.
        nbValue.MinValue = -1.0E+15
        nbValue.MaxValue = 1.0E+15
        nbValue.Font = New Font(Me.Font.Name, 14)
        Me.Controls.Add(nbValue)
        Me.Controls.SetChildIndex(nbValue, Me.Controls.Count - 1)
    End Sub

    Public Shared ReadOnly Property DefaultSetting() As String
        Get
            Return ObjToString(New DataDef)
        End Get
    End Property

    ''' <summary>
    ''' An empty namespace and no XML declaration make the result a bare DataDef element.
    ''' StringToObj reads it back, and DefaultSetting is this text for a DataDef with all default
    ''' fields.
    ''' </summary>
    Public Shared Function ObjToString(ByVal obj As DataDef) As String
        Using w As New StringWriter
            Dim ns As New XmlSerializerNamespaces
            ns.Add("", "")
            Dim settings As New Xml.XmlWriterSettings With {.OmitXmlDeclaration = True}
            Using x As Xml.XmlWriter = Xml.XmlWriter.Create(w, settings)
                Call New XmlSerializer(GetType(DataDef)).Serialize(x, obj, ns)
            End Using
            Return w.ToString()
        End Using
    End Function

    ''' <summary>
    ''' Fields missing from the text keep their DataDef defaults. Text that is not DataDef XML makes
    ''' Deserialize throw.
    ''' </summary>
    Public Shared Function StringToObj(ByVal text As String) As DataDef
        Using r As New StringReader(text)
            Return CType(New XmlSerializer(GetType(DataDef)).Deserialize(r), DataDef)
        End Using
    End Function

    Protected Overrides Sub SettingDataChange()
        ' Data is replaced before ShowValue, so the new ident, digit count and limits take effect
        ' at once.
        Data = StringToObj(SettingData)
        ShowValue()
        MyBase.SettingDataChange()
    End Sub

    Public Overrides Sub MeasureDispProc()
        ShowValue()
        MyBase.MeasureDispProc()
    End Sub

    Public Overrides Sub SceneChangeProc(ByVal initial As Boolean)
        ShowValue()
        MyBase.SceneChangeProc(initial)
    End Sub

    Public Overrides Sub OptionEventProc(ByVal eventNo As Integer, ByVal parameter As Integer)
        ' Only the event whose number equals controlID rereads. With the default of 0, that is
        ' event 0.
        If eventNo = Data.controlID Then ShowValue()
        MyBase.OptionEventProc(eventNo, parameter)
    End Sub

    ''' <summary>The unit named by DataIdent0: its number, or the unit of that title.</summary>
    Private Function UnitNo() As Integer
        Dim no As Integer
        ' A numeric DataIdent0 is used as the unit number as it stands, without a range check.
        ' Otherwise the first unit whose title matches wins, so a title shared by units 2 and 5
        ' gives 2. No match gives -1.
        If Integer.TryParse(Data.DataIdent0, no) Then Return no
        For no = 0 To FZ_FormBase.FZ_FormBase.GetUnitCount() - 1
            If FZ_FormBase.FZ_FormBase.GetUnitTitle(no) = Data.DataIdent0 Then Return no
        Next
        Return -1
    End Function

    Private Function ReadData(ByVal ident As String) As String
        Dim value As String = ""
        Select Case Data.DataType
            Case 0 : FZ_FormBase.FZ_FormBase.GetUnitData(UnitNo(), ident, value)
            Case 1 : value = sceneVariables.GetValue(ident)
            Case 2 : FZ_FormBase.FZ_FormBase.GetGlobalData(ident, value)
            Case 3 : FZ_FormBase.FZ_FormBase.GetSystemData(Data.DataIdent0, ident, value)
            Case 4 : value = systemVariables.GetValue(ident)
        End Select
        Return value
    End Function

    Private Sub WriteData(ByVal ident As String, ByVal value As String)
        Select Case Data.DataType
            Case 0 : FZ_FormBase.FZ_FormBase.SetUnitData(UnitNo(), ident, value)
            Case 1 : sceneVariables.SetValue(ident, value)
            Case 2 : FZ_FormBase.FZ_FormBase.SetGlobalData(ident, value)
            Case 3 : FZ_FormBase.FZ_FormBase.SetSystemData(Data.DataIdent0, ident, value)
            Case 4 : systemVariables.SetValue(ident, value)
        End Select
    End Sub

    Private Function ToNumber(ByVal text As String, ByRef value As Double) As Boolean
        ' The invariant culture parses "1.5" as 1.5 on every locale and rejects "1,5". This
        ' matches the format nbValue_ValueChanged writes.
        Return Double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, value)
    End Function

    ''' <summary>A judge limit: the number given, or the value of the data it names; False where none is set.</summary>
    Private Function Limit(ByVal text As String, ByRef value As Double) As Boolean
        ' Empty text means no limit. Other text is tried first as a number, then as an ident read
        ' through the same DataType.
        If String.IsNullOrEmpty(text) Then Return False
        Return ToNumber(text, value) OrElse ToNumber(ReadData(text), value)
    End Function

    Private Sub ShowValue()
        Dim value, max, min As Double
        ' A value that does not parse shows as 0, and because ok is False it is shown in red.
        Dim ok As Boolean = ToNumber(ReadData(Data.DataIdent), value)
        ' nbValue_ValueChanged writes the value back and calls ShowValue again, so ShowValue
        ' brackets its own assignment with StopChangeEvent.
        nbValue.StopChangeEvent = True
        nbValue.DecimalDigits = Data.numDigits
        nbValue.Value = value
        nbValue.StopChangeEvent = False
        ' Example: value 12 with MaxValue "10" and MinValue "" fails the max test and turns red. A
        ' value equal to a limit stays black.
        ok = ok AndAlso Not (Limit(Data.MaxValue, max) AndAlso value > max) AndAlso Not (Limit(Data.MinValue, min) AndAlso value < min)
        nbValue.ForeColor = If(ok, Color.Black, Color.Red)
    End Sub

    Private Sub nbValue_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nbValue.ValueChanged
        ' The write comes first, then the macro, then ShowValue, so the display shows the data as
        ' the macro left it. A leading "*" is trimmed from EditFunc before the call.
        WriteData(Data.DataIdent, nbValue.Value.ToString(CultureInfo.InvariantCulture))
        If Data.EditFunc <> "" AndAlso ParentForm IsNot Nothing Then ParentForm.Macro_Gosub(Data.EditFunc.TrimStart("*"c))
        ShowValue()
    End Sub

End Class
