''' <summary>
''' Abstract model holding one unit's list of image files and storing its settings as keyed unit
''' data through FZ_FormBase. Files enter through AddImageFile, which subscribes the model to each
''' file's ValueChanged event. A change of image type clears the stored optimization and batch
''' results. Learning and annotation flag changes are re-raised as model events. The Save methods
''' write tab-separated lists in the order of ImageFileList, so the Nth entry of each list belongs
''' to the same file. ImageFileList is overridable, so some methods also handle files kept in
''' m_imageFileList that the override leaves out.
''' </summary>
Public MustInherit Class Model

	'単位番号
	Protected m_unitNo As Integer = -1

	'画像ファイル一覧
	Protected m_imageFileList As New List(Of ImageFile)
	Protected m_imageFileCount As Integer = 0

	'コメント固定表示リスト
	Protected m_commentFixedPhraseList As New List(Of String)

	''' <summary>
	''' Held only in memory; unlike the other properties it is never written to unit data.
	''' </summary>
	Private m_PreviousPreviewWindowLocation As Point

	'抽象メソッド
	Public MustOverride Sub FinalizeImageFileList()

	'ファイル保存・読込
	Public MustOverride Sub SaveImageFileList()
	Public MustOverride Sub LoadImageFileList()

	'単位番号
	Public ReadOnly Property UnitNo() As Integer
		Get
			Return Me.m_unitNo
		End Get
	End Property

	'画像ファイル
	Public Overridable ReadOnly Property ImageFileList() As List(Of ImageFile)
		Get
			Return Me.m_imageFileList
		End Get
	End Property

	''' <summary>
	''' Each call builds a new list with FindAll, so adding to or removing from the result leaves
	''' the model's list unchanged. A type value outside the four handled ones returns Nothing
	''' rather than an empty list.
	''' </summary>
	Public Overridable ReadOnly Property ImageFileList(ByVal imageType As ImageFile.ImageTypeValue) As List(Of ImageFile)
		Get
			If imageType = ImageFile.ImageTypeValue.OK Then
				Return Me.ImageFileList.FindAll(Function(i) (i.ImageType = ImageFile.ImageTypeValue.OK))
			ElseIf imageType = ImageFile.ImageTypeValue.NG Then
				Return Me.ImageFileList.FindAll(Function(i) (i.ImageType = ImageFile.ImageTypeValue.NG))
			ElseIf imageType = ImageFile.ImageTypeValue.PEND Then
				Return Me.ImageFileList.FindAll(Function(i) (i.ImageType = ImageFile.ImageTypeValue.PEND))
			ElseIf imageType = ImageFile.ImageTypeValue.UNKNOWN Then
				Return Me.ImageFileList.FindAll(Function(i) (i.ImageType = ImageFile.ImageTypeValue.UNKNOWN))
			End If
			Return Nothing
		End Get
	End Property

	'画像ファイル (リスト内の位置で)
	Public Overridable ReadOnly Property ImageFileList(ByVal index As Integer) As ImageFile
		Get
			' List indexing throws ArgumentOutOfRangeException when index is negative or not below
			' ImageFileCount.
			Return Me.ImageFileList()(index)
		End Get
	End Property

	'画像ファイル (種類で)
	Default Public ReadOnly Property Item(ByVal imageType As ImageFile.ImageTypeValue) As List(Of ImageFile)
		Get
			Return Me.ImageFileList(imageType)
		End Get
	End Property

	'画像ファイル数
	Public Overridable ReadOnly Property ImageFileCount() As Integer
		Get
			Return Me.ImageFileList.Count
		End Get
	End Property

	''' <summary>
	''' Counts by scanning the whole list on every call; an unhandled type value gives 0.
	''' </summary>
	Public Overridable ReadOnly Property ImageFileCount(ByVal imageType As ImageFile.ImageTypeValue) As Integer
		Get
			If imageType = ImageFile.ImageTypeValue.OK Then
				Return Me.ImageFileList.FindAll(Function(i) (i.ImageType = ImageFile.ImageTypeValue.OK)).Count
			ElseIf imageType = ImageFile.ImageTypeValue.NG Then
				Return Me.ImageFileList.FindAll(Function(i) (i.ImageType = ImageFile.ImageTypeValue.NG)).Count
			ElseIf imageType = ImageFile.ImageTypeValue.PEND Then
				Return Me.ImageFileList.FindAll(Function(i) (i.ImageType = ImageFile.ImageTypeValue.PEND)).Count
			ElseIf imageType = ImageFile.ImageTypeValue.UNKNOWN Then
				Return Me.ImageFileList.FindAll(Function(i) (i.ImageType = ImageFile.ImageTypeValue.UNKNOWN)).Count
			End If
			Return 0
		End Get
	End Property

	''' <summary>
	''' Only OK images count here, so an NG image with LearningEnable set adds nothing; this matches
	''' what SaveLearningEnable writes.
	''' </summary>
	Public Overridable ReadOnly Property LearningEnableCount() As Integer
		Get
			Return Me.ImageFileList.FindAll(Function(i) (i.ImageType = ImageFile.ImageTypeValue.OK AndAlso i.LearningEnable)).Count
		End Get
	End Property

	Public Overridable ReadOnly Property AnnotationEnableCount() As Integer
		Get
			Return Me.ImageFileList.FindAll(Function(i) (i.ImageType = ImageFile.ImageTypeValue.NG AndAlso i.AnnotationEnable)).Count
		End Get
	End Property

	''' <summary>
	''' Reads and writes go straight to unit data on each access; nothing is cached. The save and
	''' load file names use separate keys, so setting one leaves the other unchanged.
	''' </summary>
	Public Property SaveFileNameLearningData() As String
		Get
			Dim stLearningDataFileName As String = ""
			FZ_FormBase.FZ_FormBase.GetUnitData(Me.m_unitNo, "learningData.saveFileName", stLearningDataFileName)
			Return stLearningDataFileName
		End Get
		Set(value As String)
			FZ_FormBase.FZ_FormBase.SetUnitData(Me.m_unitNo, "learningData.saveFileName", value)
		End Set
	End Property

	Public Property LoadFileNameLearningData() As String
		Get
			Dim stLearningDataFileName As String = ""
			FZ_FormBase.FZ_FormBase.GetUnitData(Me.m_unitNo, "filterParam.learningDataFileName", stLearningDataFileName)
			Return stLearningDataFileName
		End Get
		Set(value As String)
			FZ_FormBase.FZ_FormBase.SetUnitData(Me.m_unitNo, "filterParam.learningDataFileName", value)
		End Set
	End Property

	''' <summary>
	''' The stored value is a single CRLF-separated string. The getter drops empty lines, passes
	''' each line through GetLanguageString, and cuts the result to its first 1000 characters. For
	''' example, a 1200-character phrase comes back as 1000 characters. The setter joins the array
	''' with CRLF, and an empty array stores an empty string.
	''' </summary>
	Public Property CommentFixedPhrase() As String()
		Get
			Dim stFixedCommentList As String = ""
			FZ_FormBase.FZ_FormBase.GetUnitData(Me.m_unitNo, "fixedCommentList", stFixedCommentList)
			Me.m_commentFixedPhraseList.Clear()

			Dim stFixedCommentListArray As String() = Split(stFixedCommentList, vbCrLf)
			For Each stFixedComment As String In stFixedCommentListArray
				If stFixedComment <> "" Then
					If FZ_FormBase.FZ_FormBase.GetLanguageString(stFixedComment).Length <= 1000 Then
						Me.m_commentFixedPhraseList.Add(FZ_FormBase.FZ_FormBase.GetLanguageString(stFixedComment))
					Else
						Me.m_commentFixedPhraseList.Add(FZ_FormBase.FZ_FormBase.GetLanguageString(stFixedComment).Substring(0, 1000))
					End If

				End If
			Next
			Return Me.m_commentFixedPhraseList.ToArray()
		End Get
		Set(value As String())
			Dim stFixedCommentList As String = ""
			If value.Length > 0 Then
				stFixedCommentList = value(0)
				For i As Integer = 1 To value.Length - 1
					stFixedCommentList &= vbCrLf & value(i)
				Next
			End If
			FZ_FormBase.FZ_FormBase.SetUnitData(Me.m_unitNo, "fixedCommentList", stFixedCommentList)
		End Set
	End Property

	Public Property PreviousPreviewWindowLocation() As Point
		Get
			Return Me.m_PreviousPreviewWindowLocation
		End Get
		Set(value As Point)
			Me.m_PreviousPreviewWindowLocation = value
		End Set
	End Property

	Public Sub New(unitNo As Integer)
		Me.m_unitNo = unitNo
	End Sub

#Region "関数"
	'画像ファイルリストに追加
	Public Sub AddImageFile(ByVal file As ImageFile, Optional isMsData As Boolean = False)
		' With isMsData the number is the list position the file is about to take, so the first
		' file added gets 0, the second 1, and so on.
		If isMsData Then
			file.ImageFileNo = Me.m_imageFileList.Count
		End If

		' The handler is added here and is not removed anywhere in this class.
		AddHandler file.ValueChanged, New ImageFile.ValueChangedEventHandler(AddressOf Me.ImageFile_ValueChanged)
		Me.m_imageFileList.Add(file)
	End Sub

	Public Sub ImageFile_ValueChanged(sender As Object, e As ValueChangedEventArgs)
		' A change in an image's type empties the stored optimization parameters and the batch
		' measurement result. Flag changes are only forwarded to listeners of the model.
		If e.DataType = ImageFile.DataTypeValue.IMAGE_TYPE Then
			Call Me.ClearOptimizationResult()
			Call Me.ClearBatchMeasurementResult()
		ElseIf e.DataType = ImageFile.DataTypeValue.LEARNING_ENABLE Then
			RaiseEvent LearningEnableValueChanged(Me, New EventArgs)
		ElseIf e.DataType = ImageFile.DataTypeValue.ANNOTATION_ENABLE Then
			RaiseEvent AnnotationEnableValueChanged(Me, New EventArgs)
		End If
	End Sub

	Public Event LearningEnableValueChanged(ByVal sender As Object, ByVal e As EventArgs)
	Public Event AnnotationEnableValueChanged(ByVal sender As Object, ByVal e As EventArgs)

	'パラメータの設定
	'ファイル
	Public Sub SaveFileName()
		' Files are joined with tabs in list order, so three files give "a<TAB>b<TAB>c", and an
		' empty list stores an empty string.
		Dim stFileNames As String = ""

		For Each v In Me.ImageFileList.Select(Function(value, index) New With {.value = value, .index = index})
			Dim file As ImageFile = v.value

			If v.index = 0 Then
				stFileNames = file.FullFileName
			Else
				stFileNames &= vbTab & file.FullFileName
			End If
		Next

		FZ_FormBase.FZ_FormBase.SetUnitData(Me.UnitNo, "settingOptimization.imageFileList.fileNameList", stFileNames)
	End Sub

	'画像種別
	Public Sub SaveImageType()
		Dim stImageType As String = ""

		For Each v In Me.ImageFileList.Select(Function(value, index) New With {.value = value, .index = index})
			Dim file As ImageFile = v.value

			If v.index = 0 Then
				' The enum's integer value is stored, in the same position order as the file name
				' list.
				stImageType = CInt(file.ImageType).ToString()
			Else
				stImageType &= vbTab & CInt(file.ImageType).ToString()
			End If
		Next

		FZ_FormBase.FZ_FormBase.SetUnitData(Me.UnitNo, "settingOptimization.imageFileList.imageTypeList", stImageType)
	End Sub

	'コメント
	Public Sub SaveComment()
		' Files in ImageFileList save their comments under their position in that list.
		For Each v In Me.ImageFileList.Select(Function(value, index) New With {.value = value, .index = index})
			Dim file As ImageFile = v.value
			file.SaveCommentForce(v.index)
		Next

		' Files held in m_imageFileList but absent from ImageFileList are numbered after the
		' visible ones and saved too. For example, with 3 visible and 5 held files, the two extra
		' files get 3 and 4.
		Dim count As Integer = Me.ImageFileList.Count
		For i As Integer = 0 To m_imageFileList.Count - 1
			Dim index As Integer
			index = Me.ImageFileList.IndexOf(m_imageFileList(i))
			If index < 0 Then
				m_imageFileList(i).ImageFileNo = count
				m_imageFileList(i).SaveCommentForce()
				count += 1
			End If
		Next
	End Sub

	Public Sub SaveDefectMarkingFigure()
		For Each v In Me.ImageFileList.Select(Function(value, index) New With {.value = value, .index = index})
			Dim file As ImageFile = v.value
			file.SaveDefectMarkingFigure(v.index)
		Next

		' The same numbering is used as in SaveComment: hidden files continue after the count of
		' visible files.
		Dim count As Integer = Me.ImageFileList.Count
		For i As Integer = 0 To m_imageFileList.Count - 1
			Dim index As Integer
			index = Me.ImageFileList.IndexOf(m_imageFileList(i))
			If index < 0 Then
				m_imageFileList(i).ImageFileNo = count
				m_imageFileList(i).SaveDefectMarkingFigure()
				count += 1
			End If
		Next
	End Sub

	Public Sub SaveDefectMarkingFigureAndComment()
		For Each v In Me.ImageFileList.Select(Function(value, index) New With {.value = value, .index = index})
			Dim file As ImageFile = v.value
			file.SaveFigureAndComment(v.index)
		Next
	End Sub

	Public Sub SaveLearningEnable()
		Dim count As Integer
		Dim unitNo As Integer
		Dim property_count As Integer
		unitNo = Me.UnitNo
		' Every entry up to the previously stored count is blanked first. For example, if 5
		' entries were stored and 2 files now qualify, property000 to property004 are emptied,
		' property000 and property001 are rewritten, and number becomes 2.
		property_count = Common.GetIntValue(unitNo, "learningData.imageFileList.number")
		For i As Integer = 0 To property_count - 1
			FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, "learningData.imageFileList.property" & i.ToString("000"), "")
		Next
		count = 0
		For Each file In Me.ImageFileList(ImageFile.ImageTypeValue.OK)
			If file.LearningEnable Then
				' Keys use a three-digit index, so entries are named property000, property001, and
				' so on.
				FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, "learningData.imageFileList.property" & count.ToString("000"), file.FullFileName)
				count += 1
			End If
		Next
		FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, "learningData.imageFileList.number", count)
	End Sub

	Public Sub SaveAnnotationEnable()
		Dim stAnnotationEnableList As String = ""

		For Each v In Me.ImageFileList.Select(Function(value, index) New With {.value = value, .index = index})
			Dim file As ImageFile = v.value

			' Each file gets one entry so that positions line up with the file name list. Non-NG
			' files always write 0. For NG files, CInt gives -1 for True and 0 for False.
			If v.index = 0 Then
				If file.ImageType = ImageFile.ImageTypeValue.NG Then
					stAnnotationEnableList = CInt(file.AnnotationEnable).ToString()
				Else
					stAnnotationEnableList = 0.ToString()
				End If
			Else
				If file.ImageType = ImageFile.ImageTypeValue.NG Then
					stAnnotationEnableList &= vbTab & CInt(file.AnnotationEnable).ToString()
				Else
					stAnnotationEnableList &= vbTab & 0.ToString()
				End If
			End If
		Next

		FZ_FormBase.FZ_FormBase.SetUnitData(Me.UnitNo, "settingOptimization.imageFileList.annotationEnableList", stAnnotationEnableList)
	End Sub

	''' <summary>
	''' Comments are cleared for UNKNOWN images and for files held but not present in ImageFileList.
	''' </summary>
	Public Sub FinalizeComment()
		For Each file In m_imageFileList
			If file.ImageType = ImageFile.ImageTypeValue.UNKNOWN Then
				file.ClearComment()
			End If

			Dim index As Integer
			index = Me.ImageFileList.IndexOf(file)
			If index < 0 Then
				file.ClearComment()
			End If
		Next
	End Sub

	Public Sub FinalizeDefectMarkingFigure()
		For Each file In m_imageFileList
			' Marking figures are kept only for NG and PEND images that appear in ImageFileList;
			' all others are cleared.
			If file.ImageType = ImageFile.ImageTypeValue.OK Or file.ImageType = ImageFile.ImageTypeValue.UNKNOWN Then
				file.ClearDefectMarkingFigure()
			End If

			Dim index As Integer
			index = Me.ImageFileList.IndexOf(file)
			If index < 0 Then
				file.ClearDefectMarkingFigure()
			End If
		Next
	End Sub

	Public Sub ClearOptimizationResult()
		Dim unitNo As Integer
		Dim property_count As Integer
		unitNo = Me.UnitNo
		' Only the parameter entries are emptied and the stored count is left as it was. The keys
		' have no zero padding, so ten entries run from parameter0 to parameter9.
		property_count = Common.GetIntValue(unitNo, "settingOptimization.optimizationParameterList.number")
		For i As Integer = 0 To property_count - 1
			'最適化パラメータ設定（重み付けしている場合のアンレース結果）
			FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, "settingOptimization.optimizationParameterList.parameter" & i.ToString("0"), "")
		Next
	End Sub

	Public Sub ClearBatchMeasurementResult()
		FZ_FormBase.FZ_FormBase.SetUnitData(Me.UnitNo, "SettingOptimization.BatchMeasureParameterList.parameter", "")
	End Sub

#End Region

End Class
