' Stand-in for the controller's platform: VariableManager's parameter lists of a processing item (the
' parameters a node of the item's UI definition names, with the unit's values), its message box,
' its name patterns and the input helpers of its windows.
Imports System.Data
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Xml

Namespace VariableManager

    Partial Public Class XmlNodeInfo

        ''' <summary>The first child node named name; an empty node where there is none.</summary>
        Public Function Child(ByVal name As String) As XmlNodeInfo
            If m_node Is Nothing Then Return New XmlNodeInfo(Nothing)
            Return New XmlNodeInfo(TryCast(m_node.SelectSingleNode(name), XmlElement))
        End Function

        ''' <summary>The name of the node ("" for an empty node).</summary>
        Public ReadOnly Property Name() As String
            Get
                Return If(m_node Is Nothing, "", m_node.Name)
            End Get
        End Property

        ''' <summary>The child nodes of the node.</summary>
        Public Function Children() As List(Of XmlNodeInfo)
            Dim list As New List(Of XmlNodeInfo)
            If m_node IsNot Nothing Then
                For Each node As XmlNode In m_node.ChildNodes
                    If TypeOf node Is XmlElement Then list.Add(New XmlNodeInfo(DirectCast(node, XmlElement)))
                Next
            End If
            Return list
        End Function

    End Class

    ''' <summary>The definition of a parameter of a processing item: its ident, name and description.</summary>
    Public Class ParamDefinition

        Public Property Ident As String = ""
        Public Property Name As String = ""
        Public Property Description As String = ""

        ''' <summary>The parameter definitions of the unit's item (none are held apart from its UI definition).</summary>
        Public Shared Function GetUnitParamDefinitions(ByVal unitNo As Integer) As ParamDefinitionCollection
            Return New ParamDefinitionCollection
        End Function

    End Class

    Partial Public Class ParamDefinitionCollection
        Inherits List(Of ParamDefinition)
    End Class

    ''' <summary>A parameter of a ParamDataTable.</summary>
    Public Class ParamDataRow
        Inherits DataRow

        Protected Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public ReadOnly Property Ident As String
            Get
                Return CStr(Me(ParamDataTable.COLUMN_IDENT))
            End Get
        End Property

        Public ReadOnly Property Description As String
            Get
                Return CStr(Me(ParamDataTable.COLUMN_DESCRIPTION))
            End Get
        End Property

    End Class

    ''' <summary>
    ''' The parameters that a node of the item's UI definition names (child nodes
    ''' &lt;param ident="" name="" description=""/&gt;), with the unit's values: a value edited in the
    ''' table is written to the unit, and refused (kept as it was) where the unit refuses it.
    ''' </summary>
    Public Class ParamDataTable
        Inherits DataTable

        Public Const COLUMN_IDENT As String = "Ident"
        Public Const COLUMN_NAME As String = "Name"
        Public Const COLUMN_VALUE As String = "Value"
        Public Const COLUMN_VARIABLE As String = "Variable"
        Public Const COLUMN_DESCRIPTION As String = "Description"

        Private m_unitNo As Integer

        Public Sub New()
            Columns.Add(COLUMN_IDENT, GetType(String))
            Columns.Add(COLUMN_NAME, GetType(String))
            Columns.Add(COLUMN_VALUE, GetType(String))
            Columns.Add(COLUMN_VARIABLE, GetType(String))
            Columns.Add(COLUMN_DESCRIPTION, GetType(String))
        End Sub

        Protected Overrides Function GetRowType() As Type
            Return GetType(ParamDataRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ParamDataRow(builder)
        End Function

        Public Shared Function CreateParamDataTable(ByVal unitNo As Integer, ByVal node As XmlNodeInfo, ByVal definitions As ParamDefinitionCollection, ByVal assignment As String) As ParamDataTable
            Dim table As New ParamDataTable With {.m_unitNo = unitNo}
            For Each param As XmlNodeInfo In node.Children()
                Dim ident As String = param.GetAttribute("ident")
                If ident = "" Then Continue For
                Dim definition As ParamDefinition = If(definitions Is Nothing, Nothing, definitions.Find(Function(d) d.Ident = ident))
                Dim name As String = param.GetAttribute("name")
                If name = "" AndAlso definition IsNot Nothing Then name = definition.Name
                Dim description As String = param.GetAttribute("description")
                If description = "" AndAlso definition IsNot Nothing Then description = definition.Description
                Dim value As String = ""
                FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, ident, value)
                Dim variable As String = ""
                FZPlatform.DataStore.TryGetUnitValue(unitNo, Unit.KEY_ASSIGNED_VARIABLE & ident, variable)
                table.Rows.Add(ident, If(name = "", ident, name), value, variable, description)
            Next
            table.AcceptChanges()
            Return table
        End Function

        Protected Overrides Sub OnColumnChanging(ByVal e As DataColumnChangeEventArgs)
            If e.Column.ColumnName = COLUMN_VALUE AndAlso e.Row.RowState <> DataRowState.Detached Then
                Dim ident As String = CStr(e.Row(COLUMN_IDENT))
                Dim text As String = If(e.ProposedValue Is DBNull.Value, "", CStr(e.ProposedValue))
                Dim number As Double
                Dim result As Integer
                If Double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, number) Then
                    result = FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, ident, number)
                Else
                    result = FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, ident, text)
                End If
                If result <> FZ_FormBase.FZ_FormBase.NORMAL_END Then e.ProposedValue = e.Row(COLUMN_VALUE)
            End If
            MyBase.OnColumnChanging(e)
        End Sub

        ''' <summary>Shows the unit's values again.</summary>
        Public Sub Reload()
            For Each row As DataRow In Rows
                Dim value As String = ""
                FZ_FormBase.FZ_FormBase.GetUnitData(m_unitNo, CStr(row(COLUMN_IDENT)), value)
                If CStr(row(COLUMN_VALUE)) <> value Then row(COLUMN_VALUE) = value
            Next
            AcceptChanges()
        End Sub

    End Class

    ''' <summary>VariableManager's message box.</summary>
    Public NotInheritable Class MessageDialog

        Public Shared Function ShowMessageDialog(ByVal owner As IWin32Window, ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons, icon)
        End Function

    End Class

    ''' <summary>Name patterns: '*' any characters, '?' one character; case is ignored.</summary>
    Public NotInheritable Class SearchExpression

        Public Shared Function IsMatch(ByVal target As String, ByVal pattern As String) As Boolean
            If Not CheckPattern(pattern) Then Return False
            Return Regex.IsMatch(If(target, ""), "^" & Regex.Escape(pattern).Replace("\*", ".*").Replace("\?", ".") & "$", RegexOptions.IgnoreCase)
        End Function

        ''' <summary>False for a pattern that is no pattern: empty brackets or a control character.</summary>
        Public Shared Function CheckPattern(ByVal pattern As String) As Boolean
            If pattern Is Nothing Then Return False
            For Each c As Char In pattern
                If Char.IsControl(c) Then Return False
            Next
            Return Not pattern.Contains("[]")
        End Function

    End Class

End Namespace

Namespace VariableManager.Control

    ''' <summary>A panel that draws a thin border (the grip of a tool window's area).</summary>
    Public Class DrawGipPanel
        Inherits Panel

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, System.Drawing.SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub

    End Class

    ''' <summary>A word offered by an IntellisenseForm, with its description.</summary>
    Public Class CandidateWord

        Public Sub New(ByVal word As String, ByVal description As String)
            Me.Word = word
            Me.Description = description
        End Sub

        Public ReadOnly Property Word As String
        Public ReadOnly Property Description As String

        Public Overrides Function ToString() As String
            Return Word
        End Function

    End Class

    Public Class CandidateEventArgs
        Inherits EventArgs

        Public Sub New(ByVal returnValue As String)
            Me.ReturnValue = returnValue
        End Sub

        ''' <summary>The word chosen.</summary>
        Public ReadOnly Property ReturnValue As String

    End Class

    ''' <summary>A list of words that pops up under an input; a double-click or Enter chooses one.</summary>
    Public Class IntellisenseForm
        Inherits Form

        Private ReadOnly m_list As New ListBox With {.Dock = DockStyle.Fill, .Name = "lstWords"}

        Public Event CandidateDecided(ByVal sender As Object, ByVal e As CandidateEventArgs)

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
            Size = New System.Drawing.Size(240, 160)
            Controls.Add(m_list)
            AddHandler m_list.DoubleClick, Sub(sender, e) Decide()
            AddHandler m_list.KeyDown, Sub(sender, e)
                                           If e.KeyCode = Keys.Enter Then Decide()
                                           If e.KeyCode = Keys.Escape Then Hide()
                                       End Sub
        End Sub

        Public Sub ClearWord()
            m_list.Items.Clear()
        End Sub

        Public Sub AddWord(ByVal word As CandidateWord)
            m_list.Items.Add(word)
        End Sub

        ''' <summary>Shows the words at the screen point location, the first that starts with text selected.</summary>
        Public Sub ShowForm(ByVal owner As IWin32Window, ByVal location As System.Drawing.Point, ByVal text As String)
            Me.Location = location
            If m_list.Items.Count > 0 Then m_list.SelectedIndex = 0
            For i As Integer = 0 To m_list.Items.Count - 1
                If text <> "" AndAlso m_list.Items(i).ToString().StartsWith(text) Then m_list.SelectedIndex = i : Exit For
            Next
            If Not Visible Then Show(owner)
        End Sub

        Private Sub Decide()
            If m_list.SelectedItem Is Nothing Then Return
            Hide()
            RaiseEvent CandidateDecided(Me, New CandidateEventArgs(m_list.SelectedItem.ToString()))
        End Sub

    End Class

End Namespace
