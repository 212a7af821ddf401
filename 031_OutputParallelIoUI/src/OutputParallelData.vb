''' <summary>
''' One entry of the parallel output, stored on the unit as "DAT,&lt;expression&gt;" (a value put
''' out on the 16 bits) or "JDG,&lt;polarity&gt;,&lt;bits&gt;" (16 judgement bits: JudgeDataManager's
''' text). An empty slot is the blank row; any other text an invalid entry. The unit's
''' "wrongDataString" gives each entry its NG bits.
''' </summary>
Public Class OutputParallelData
    Inherits OutputDataSupport2.OutputData

    ''' <summary>The polarity of a judgement entry: 0 the bit is on at NG, 1 on at OK.</summary>
    Public Class JudgeConfig
        Private m_intPolarityReversal As Integer
        Public Sub New(ByVal polarityReversal As Integer)
            m_intPolarityReversal = polarityReversal
        End Sub
        Public ReadOnly Property PolarityReversal() As Integer
            Get
                Return m_intPolarityReversal
            End Get
        End Property
    End Class

    Private m_clsJudgeCfg As JudgeConfig
    Private m_strWrongData As String

    Public Sub New(ByVal outputNo As Integer, ByVal data As String, ByVal title As String, ByVal wrongData As String)
        data = If(data, "")
        m_strOriginalOutputData = data
        m_strTitle = If(title, "")
        m_strWrongData = If(wrongData, "")
        Dim fields() As String = data.Split(New Char() {","c}, 3)
        If data.Length = 0 Then
            m_enmDataType = DataTypes.Blank
        ElseIf fields(0) = "DAT" AndAlso fields.Length >= 2 Then
            m_enmDataType = DataTypes.OutputData
            m_strDataValue = data.Substring(4)
            OutputDataSupport2.VariableManagerFunction.GetVariableValue(m_strDataValue, m_strDataValuePreview)
        ElseIf fields(0) = "JDG" AndAlso fields.Length = 3 AndAlso (fields(1) = "0" OrElse fields(1) = "1") Then
            m_enmDataType = DataTypes.OutputJudge
            m_clsJudgeCfg = New JudgeConfig(CInt(fields(1)))
            m_strDataValue = fields(2)
            m_strDataValuePreview = New JudgeDataManager(m_strDataValue, m_strTitle).DataValuePreview
        Else
            m_enmDataType = DataTypes.Invalid
            m_strDataValue = data
        End If
    End Sub

    ''' <summary>A new entry for output outputNo (the blank row where it is below 0).</summary>
    Public Shared Function CreateBlankOutputData(ByVal outputNo As Integer) As OutputParallelData
        Return New OutputParallelData(outputNo, String.Empty, String.Empty, String.Empty)
    End Function

    ''' <summary>The polarity of a judgement entry (Nothing for other entries).</summary>
    Public ReadOnly Property JudgeCfg() As JudgeConfig
        Get
            Return m_clsJudgeCfg
        End Get
    End Property

    ''' <summary>The NG bits of the entry as the unit reported them ("wrongDataString").</summary>
    Public ReadOnly Property WrongData() As String
        Get
            Return m_strWrongData
        End Get
    End Property

    Public Sub SetJudgeConfig(ByVal polarityReversal As Integer)
        m_clsJudgeCfg = New JudgeConfig(polarityReversal)
        SetChangedOutputData()
    End Sub

    Protected Overrides Sub SetChangedOutputData()
        Select Case m_enmDataType
            Case DataTypes.OutputData
                m_strChangedOutputData = "DAT," & m_strDataValue
            Case DataTypes.OutputJudge
                If m_clsJudgeCfg IsNot Nothing Then m_strChangedOutputData = "JDG," & m_clsJudgeCfg.PolarityReversal.ToString() & "," & m_strDataValue
        End Select
    End Sub

End Class

''' <summary>
''' The 16 judgement bits of a judgement entry, shared by the rows of its edit dialog. Each bit has
''' an expression, a lower and an upper limit and a comment; DataValue keeps "expression,lower,upper"
''' of bits 0 to 15 in a row, Title the comments, one line a bit. A bit without an expression is
''' not used.
''' </summary>
Public Class JudgeDataManager

    Public Const BIT_COUNT As Integer = 16

    Private ReadOnly m_expression(BIT_COUNT - 1) As String
    Private ReadOnly m_lower(BIT_COUNT - 1) As String
    Private ReadOnly m_upper(BIT_COUNT - 1) As String
    Private ReadOnly m_comment(BIT_COUNT - 1) As String

    Public Sub New(ByVal dataValue As String, ByVal title As String)
        Dim fields() As String = If(dataValue, "").Split(","c)
        Dim comments() As String = OutputDataSupport2.Common.SplitAtNewLine(title)
        For bit As Integer = 0 To BIT_COUNT - 1
            m_expression(bit) = Field(fields, bit * 3)
            m_lower(bit) = Field(fields, bit * 3 + 1)
            m_upper(bit) = Field(fields, bit * 3 + 2)
            m_comment(bit) = Field(comments, bit)
        Next
    End Sub

    Private Shared Function Field(ByVal fields() As String, ByVal index As Integer) As String
        Return If(index < fields.Length, fields(index), "")
    End Function

    Public Property Expression(ByVal bit As Integer) As String
        Get
            Return m_expression(bit)
        End Get
        Set(ByVal value As String)
            m_expression(bit) = value
        End Set
    End Property

    Public Property LowerLimit(ByVal bit As Integer) As String
        Get
            Return m_lower(bit)
        End Get
        Set(ByVal value As String)
            m_lower(bit) = value
        End Set
    End Property

    Public Property UpperLimit(ByVal bit As Integer) As String
        Get
            Return m_upper(bit)
        End Get
        Set(ByVal value As String)
            m_upper(bit) = value
        End Set
    End Property

    Public Property Comment(ByVal bit As Integer) As String
        Get
            Return m_comment(bit)
        End Get
        Set(ByVal value As String)
            m_comment(bit) = value
        End Set
    End Property

    Public ReadOnly Property DataValue() As String
        Get
            Dim fields As New List(Of String)
            For bit As Integer = 0 To BIT_COUNT - 1
                fields.Add(m_expression(bit))
                fields.Add(m_lower(bit))
                fields.Add(m_upper(bit))
            Next
            Return String.Join(",", fields.ToArray())
        End Get
    End Property

    ''' <summary>The comments, the first line bit 0's.</summary>
    Public ReadOnly Property Title() As String
        Get
            Return String.Join(vbLf, m_comment)
        End Get
    End Property

    ''' <summary>The bits in use, as "b15 ... b0" with 1 for a bit that has an expression.</summary>
    Public ReadOnly Property DataValuePreview() As String
        Get
            Dim bits As New System.Text.StringBuilder
            For bit As Integer = BIT_COUNT - 1 To 0 Step -1
                bits.Append(If(m_expression(bit).Length > 0, "1", "0"))
            Next
            Return bits.ToString()
        End Get
    End Property

End Class
