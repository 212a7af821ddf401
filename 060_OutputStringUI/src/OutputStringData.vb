''' <summary>
''' One entry of the output string, stored on the unit as "&lt;kind&gt;,&lt;value&gt;": NUM a numeric
''' expression (its result is put out as text), STR a fixed text, CMT a comment that puts out
''' nothing. An empty slot is the blank row; any other text an invalid entry.
''' </summary>
Public Class OutputStringData
    Inherits OutputDataSupport2.OutputData

    Private Shared ReadOnly Kinds As New Dictionary(Of String, DataTypes) From {
        {"NUM", DataTypes.NumericData}, {"STR", DataTypes.String}, {"CMT", DataTypes.Comment}}

    Public Sub New(ByVal outputNo As Integer, ByVal data As String, ByVal title As String)
        data = If(data, "")
        m_strOriginalOutputData = data
        m_strTitle = If(title, "")
        Dim comma As Integer = data.IndexOf(","c)
        If data.Length = 0 Then
            m_enmDataType = DataTypes.Blank
        ElseIf comma > 0 AndAlso Kinds.ContainsKey(data.Substring(0, comma)) Then
            m_enmDataType = Kinds(data.Substring(0, comma))
            m_strDataValue = data.Substring(comma + 1)
            VariableManagerFunction.GetVariableValue(m_strDataValue, m_strDataValuePreview)
        Else
            m_enmDataType = DataTypes.Invalid
            m_strDataValue = data
        End If
    End Sub

    ''' <summary>A new entry for output outputNo (the blank row where it is below 0).</summary>
    Public Shared Function CreateBlankOutputData(ByVal outputNo As Integer) As OutputStringData
        Return New OutputStringData(outputNo, String.Empty, String.Empty)
    End Function

    Protected Overrides Sub SetChangedOutputData()
        For Each kind As KeyValuePair(Of String, DataTypes) In Kinds
            If kind.Value = m_enmDataType Then m_strChangedOutputData = kind.Key & "," & m_strDataValue
        Next
    End Sub

End Class
