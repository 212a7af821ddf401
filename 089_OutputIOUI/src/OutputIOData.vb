' Holds one output entry parsed from comma-separated text whose first field is INT, DBL or STR,
' followed by the offset and the value. For STR, a size and a code page come before the value. The
' parsing constructor runs SetData, which relies on SplitData to cut the text into a fixed number
' of fields. If parsing fails, the object copies the fields of an Invalid entry from
' CreateInvalidOutputData but keeps the raw text. At most one of the three configs is set,
' matching the type; the Set...Config methods replace it and rebuild the changed text through
' SetChangedOutputData, and CalculateSize reports the byte size for the current type.
Imports OutputDataSupport2

Public Class OutputIOData

	Inherits OutputDataSupport2.OutputData

#Region "Enums, Constants and Delegates"

	''' <summary>
	''' Field positions in the split text; Count equals the 3 slots SplitData allocates for INT and
	''' DBL.
	''' </summary>
	Private Enum IntegerOutputDataIndices
		DataType = 0
		Offset
		Data
		Count
	End Enum

	Private Enum DoubleOutputDataIndices
		DataType = 0
		Offset
		Data
		Count
	End Enum

	''' <summary>
	''' STR text carries two extra fields, size and code page, before the value, so Count is 5,
	''' matching SplitData.
	''' </summary>
	Private Enum StringOutputDataIndices
		DataType = 0
		Offset
		Size
		CodePage
		Data
		Count
	End Enum

#End Region

#Region "Properties"

    Private m_clsIntegerCfg As IntegerConfig
	' Integer Configuration Data.
	' Note: The integer data size is 4 bytes (Int32).
    Public ReadOnly Property IntegerCfg() As IntegerConfig
		Get
			Return m_clsIntegerCfg
		End Get
	End Property

    Private m_clsDoubleCfg As DoubleConfig
	' Double Configuration Data.
	' Note: The double data size is 8 bytes.
    Public ReadOnly Property DoubleCfg() As DoubleConfig
		Get
			Return m_clsDoubleCfg
		End Get
	End Property

    Private m_clsStringCfg As StringConfig
	' String Configuration Data.
    Public ReadOnly Property StringCfg() As StringConfig
		Get
			Return m_clsStringCfg
		End Get
	End Property

#End Region

#Region "Constructors"

	Public Sub New()

		' An offset of -1 marks an entry with no parsed offset.
		m_intOffset = -1

		m_strOriginalOutputData = String.Empty
		m_strChangedOutputData = String.Empty

		m_enmDataType = OutputData.DataTypes.None
		m_strDataValue = String.Empty
		m_strDataValuePreview = String.Empty

		m_clsIntegerCfg = Nothing
		m_clsDoubleCfg = Nothing
		m_clsStringCfg = Nothing

		m_strTitle = String.Empty
	End Sub

	Public Sub New(ByVal outputNo As Integer, ByVal data As String, ByVal title As String)

		' Data Setting
		If Not SetData(outputNo, data) Then
			' On parse failure the fields come from an Invalid entry: offset -1, empty value and
			' preview, and no configs. The raw data is still stored as the original text.
			Dim objOutputIOData As OutputIOData = _
				CreateInvalidOutputData(outputNo, data, title)

			' Data Setting
			m_intOffset = objOutputIOData.Offset
			m_strOriginalOutputData = data
			m_strChangedOutputData = String.Empty

			m_enmDataType = objOutputIOData.DataType
			m_strDataValue = objOutputIOData.DataValue
			m_strDataValuePreview = objOutputIOData.DataValuePreview

			m_clsIntegerCfg = objOutputIOData.IntegerCfg
			m_clsDoubleCfg = objOutputIOData.DoubleCfg
			m_clsStringCfg = objOutputIOData.StringCfg

			objOutputIOData = Nothing
		End If

		' Sub Data Setting
		m_strTitle = title
	End Sub

	Public Sub New(ByVal outputNo As Integer, _
					ByVal data As String, _
					ByVal dataType As OutputData.DataTypes, _
					ByVal dataValue As String, _
					ByVal dataValuePreview As String, _
					ByVal title As String, _
					ByVal integerCfg As IntegerConfig, _
					ByVal doubleCfg As DoubleConfig, _
					ByVal stringCfg As StringConfig)

        ' The offset is not read from data here; it stays -1 whatever the text holds, which is
        ' what invalid entries rely on.
        m_intOffset = -1

        m_strOriginalOutputData = data
        m_strChangedOutputData = String.Empty
		m_enmDataType = dataType
		m_strDataValue = dataValue
        m_strDataValuePreview = dataValuePreview
		m_strTitle = title
		m_clsIntegerCfg = integerCfg
		m_clsDoubleCfg = doubleCfg
		m_clsStringCfg = stringCfg
	End Sub

#End Region

	Public Sub SetIntegerConfig()
		' All three configs are cleared first so only the new one remains. SetChangedOutputData
		' switches on DataType, so if DataType is Double or String the matching config is now
		' Nothing and the changed text is left as it was.
		m_clsIntegerCfg = Nothing
		m_clsDoubleCfg = Nothing
		m_clsStringCfg = Nothing

		m_clsIntegerCfg = New IntegerConfig()
        SetChangedOutputData()
    End Sub

	Public Sub SetDoubleConfig()
		m_clsIntegerCfg = Nothing
		m_clsDoubleCfg = Nothing
		m_clsStringCfg = Nothing

		m_clsDoubleCfg = New DoubleConfig()
        SetChangedOutputData()
    End Sub

	Public Sub SetStringConfig(ByVal size As Integer, ByVal codePage As Integer)
		m_clsIntegerCfg = Nothing
		m_clsDoubleCfg = Nothing
		m_clsStringCfg = Nothing

		m_clsStringCfg = New StringConfig(size, codePage)
		SetChangedOutputData()

        ' Only the string size depends on the config, so it is recomputed here; CalculateSize
        ' returns a fixed 4 or 8 for the other types.
        m_intDataSize = CalculateSize()
    End Sub

	Public Shared Function CreateBlankOutputData(Optional ByVal outputNo As Integer = -1) As OutputIOData

		' A negative number gives a default object. Otherwise the empty text fails SplitData,
		' which finds no type field, so the result is an Invalid entry with empty data and title.
		If 0 > outputNo Then
			Return New OutputIOData()
		Else
			Return New OutputIOData(outputNo, String.Empty, String.Empty)
		End If
	End Function

	Public Shared Function CreateInvalidOutputData(ByVal outputNo As Integer, _
													ByVal data As String, _
													ByVal title As String) As OutputIOData

		Return New OutputIOData(outputNo, data, OutputData.DataTypes.Invalid, _
									String.Empty, String.Empty, _
									title, _
									Nothing, Nothing, Nothing)
    End Function

    Private Function SetData(ByVal outputNo As Integer, ByVal data As String) As Boolean

		Try
			' One slot only; SplitData re-dimensions it once the type token is read.
			Dim outDatas(0) As String

			If Not SplitData(data, outDatas) Then
				Return False
			End If

			' Comparison is ordinal and case-sensitive, so a lowercase type token fails here and
			' in SplitData.
			If StringComparer.Ordinal.Compare(outDatas(0), "INT") = 0 Then
				m_enmDataType = OutputData.DataTypes.Integer
				m_intOffset = CInt(outDatas(1))
				m_strDataValue = outDatas(2)
				VariableManagerFunction.GetVariableValue(m_strDataValue, m_strDataValuePreview)
                m_clsIntegerCfg = New IntegerConfig()
                m_clsDoubleCfg = Nothing
                m_clsStringCfg = Nothing

            ElseIf StringComparer.Ordinal.Compare(outDatas(0), "DBL") = 0 Then
				m_enmDataType = OutputData.DataTypes.Double
				m_intOffset = CInt(outDatas(1))
				m_strDataValue = outDatas(2)
				VariableManagerFunction.GetVariableValue(m_strDataValue, m_strDataValuePreview)
				m_clsIntegerCfg = Nothing
                m_clsDoubleCfg = New DoubleConfig()
                m_clsStringCfg = Nothing

			ElseIf StringComparer.Ordinal.Compare(outDatas(0), "STR") = 0 Then
				m_enmDataType = OutputData.DataTypes.String
				m_intOffset = CInt(outDatas(1))
				' For STR, slot 2 is the size, 3 the code page and 4 the value, e.g.
				' "STR,8,16,1,abc" gives offset 8, size 16 and value "abc".
				m_strDataValue = outDatas(4)
				VariableManagerFunction.GetVariableValue(m_strDataValue, m_strDataValuePreview)
				m_clsIntegerCfg = Nothing
                m_clsDoubleCfg = Nothing

                m_clsStringCfg = New StringConfig(Integer.Parse(outDatas(2)), _
                                                    CInt(outDatas(3)))
            Else
                Return False
            End If

            m_strOriginalOutputData = data
            m_strChangedOutputData = String.Empty
            m_intDataSize = CalculateSize()

        Catch ex As Exception
            ' A non-numeric offset, size or code page throws and makes the parse fail. The
            ' constructor then copies an Invalid entry's offset, type, value, preview and configs.
            Return False
        End Try

        Return True
    End Function

	Private Function SplitData(ByVal data As String, ByRef outDatas() As String) As Boolean

        'Return False when the data format is not correct.
        Dim subData As String = ""
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim count As Integer = 0
        Dim isTypeSet As Boolean = False
        Dim isOK As Boolean = False
        ' Characters are collected up to each comma; the first field decides how many fields the
        ' text must have.
        For i = 0 To data.Length - 1
            Dim ch As Char = data.Chars(i)

			If StringComparer.Ordinal.Compare(ch, ",") = 0 Then
				' INT and DBL need 3 fields and STR needs 5; an unknown first token leaves the
				' loop with isTypeSet False.
				If j = 0 Then
					If StringComparer.Ordinal.Compare(subData.Trim(), "INT") = 0 Then
						count = 3
					ElseIf StringComparer.Ordinal.Compare(subData.Trim(), "DBL") = 0 Then
                        count = 3
                    ElseIf StringComparer.Ordinal.Compare(subData.Trim(), "STR") = 0 Then
						count = 5
					Else
						'No such type.
						Exit For
					End If

					isTypeSet = True
					ReDim outDatas(count - 1)
				End If

				outDatas(j) = subData.Trim()
                subData = ""
				j = j + 1

				' Once only the last slot is left, everything after this comma goes in untrimmed,
				' so the value may itself contain commas: "INT, 4, a,b" gives "INT", "4" and "
				' a,b".
				If j >= outDatas.Length - 1 Then
					subData = data.Substring(i + 1)
					outDatas(j) = subData
					isOK = True
					Exit For
				End If

			Else
				subData = subData + ch
			End If
		Next

		If Not isTypeSet Then
			Return False
		End If

		' Too few commas leave the last slot unfilled, e.g. "INT,4" fails here.
		If Not isOK Then
			Return False
		End If

		Return True
    End Function

#Region "Override Methods for OutputDataSupport Package"

	Protected Overrides Sub SetChangedOutputData()

		Dim strChangedOutputData As String = ""

		' Writes the fields in the order SplitData reads them, e.g. Integer with offset 12 and
		' value "v" gives "INT,12,v". A missing matching config exits without touching the stored
		' changed text.
		Select Case DataType
			Case OutputData.DataTypes.Integer
				If IntegerCfg Is Nothing Then
					Exit Sub
				End If

				strChangedOutputData = _
							String.Format("{0},{1},{2}", "INT", Offset, DataValue)

			Case OutputData.DataTypes.Double
				If DoubleCfg Is Nothing Then
					Exit Sub
				End If


				strChangedOutputData = _
							String.Format("{0},{1},{2}", "DBL", Offset, DataValue)

			Case OutputData.DataTypes.String
				If StringCfg Is Nothing Then
					Exit Sub
				End If

				strChangedOutputData = _
							String.Format("{0},{1},{2},{3},{4}", "STR", Offset, StringCfg.Size, StringCfg.CodePage, DataValue)

		End Select

		m_strChangedOutputData = strChangedOutputData
    End Sub

	Protected Overrides Function CalculateSize() As Integer

		Dim intSize As Integer = 0

		Select Case m_enmDataType
			Case OutputData.DataTypes.Integer
				intSize = 4

			Case OutputData.DataTypes.Double
				intSize = 8

				'Only get the size set in String Configure Dialog
			Case OutputData.DataTypes.String
				' With no string config the size is 0; None and Invalid types also give 0.
				If Not m_clsStringCfg Is Nothing Then
					intSize = m_clsStringCfg.Size
				End If
		End Select

		Return intSize
	End Function

#End Region

End Class
