' Binds one unit's optimization settings to the unit data store and holds the optimization and
' batch-measurement results used to mark images. Most properties read and write unit data keys
' directly on every access, with no local copy. LoadImageFileList rebuilds the image list from
' tab-separated lists and flags images in the learning list. LoadOptimizationParameter and
' LoadBatchMeasurementParameter fill the result lists, and SetOptimizationParameter and
' SetBatchMeasurementParameter then copy a chosen result's per-image judges and scores onto the
' image list by position, so the image list must be in the order the results refer to.
Option Strict Off
Option Explicit On

Public Class OptimizationPageModel
    Inherits Model
    ''' <summary>
    ''' One entry per stored optimization result, in stored index order; a position in this list is
    ''' both the index given to SetOptimizationParameter and the key suffix used when saving.
    ''' </summary>
    Private m_optimizationParameterList As New List(Of OptimizationParameter)
    ''' <summary>
    ''' Holds at most one entry, filled by LoadBatchMeasurementParameter.
    ''' </summary>
    Private m_batchMeasurementParameterList As New List(Of OptimizationParameter)
    Public ReadOnly Property OptimizationParameterCount As Integer
        Get
            Return m_optimizationParameterList.Count
        End Get
    End Property

    Public ReadOnly Property OptimizationParameter As List(Of OptimizationParameter)
        Get
            ' Returns the live list, so changes made by callers are what SaveOptimizationParameter
            ' writes back.
            Return m_optimizationParameterList
        End Get
    End Property

    Public ReadOnly Property BatchMeasurementParameter As List(Of OptimizationParameter)
        Get
            Return m_batchMeasurementParameterList
        End Get
    End Property

    Public Property SensitivityModeEnabled As Integer
        Get
            ' Read from the unit data on every get; nothing is cached, so a value set elsewhere
            ' for the same unit shows up at once.
            Return Common.GetIntValue(m_unitNo, "filterParam.sensitivityModeEnabled")
        End Get
        Set(value As Integer)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "filterParam.sensitivityModeEnabled", value)
        End Set
    End Property
    Public Property Difference As Integer
        Get
            Return Common.GetIntValue(m_unitNo, "filterParam.difference")
        End Get
        Set(value As Integer)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "filterParam.difference", value)
        End Set
    End Property

    Public Property ExtractionAreaLower As Double
        Get
            Return Common.GetDoubleValue(m_unitNo, "measureParam.extractionArea.lower")
        End Get
        Set(value As Double)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "measureParam.extractionArea.lower", value)
        End Set
    End Property
    Public Property ExtractionAreaUpper As Double
        Get
            Return Common.GetDoubleValue(m_unitNo, "measureParam.extractionArea.upper")
        End Get
        Set(value As Double)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "measureParam.extractionArea.upper", value)
        End Set
    End Property
    Public Property JudgeCountLower As Double
        Get
            Return Common.GetIntValue(m_unitNo, "judgeParam.count.lower")
        End Get
        Set(value As Double)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "judgeParam.count.lower", value)
        End Set
    End Property
    Public Property JudgeCountUpper As Double
        Get
            Return Common.GetIntValue(m_unitNo, "judgeParam.count.upper")
        End Get
        Set(value As Double)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "judgeParam.count.upper", value)
        End Set
    End Property
    Public Property JudgeAreaLower As Double
        Get
            Return Common.GetDoubleValue(m_unitNo, "judgeParam.defectArea.lower")
        End Get
        Set(value As Double)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "judgeParam.defectArea.lower", value)
        End Set
    End Property
    Public Property JudgeAreaUpper As Double
        Get
            Return Common.GetDoubleValue(m_unitNo, "judgeParam.defectArea.upper")
        End Get
        Set(value As Double)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "judgeParam.defectArea.upper", value)
        End Set
    End Property
    Public Property JudgePositionXLower As Double
        Get
            Return Common.GetDoubleValue(m_unitNo, "judgeParam.defectX.lower")
        End Get
        Set(value As Double)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "judgeParam.defectX.lower", value)
        End Set
    End Property
    Public Property JudgePositionXUpper As Double
        Get
            Return Common.GetDoubleValue(m_unitNo, "judgeParam.defectX.upper")
        End Get
        Set(value As Double)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "judgeParam.defectX.upper", value)
        End Set
    End Property
    Public Property JudgePositionYLower As Double
        Get
            Return Common.GetDoubleValue(m_unitNo, "judgeParam.defectY.lower")
        End Get
        Set(value As Double)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "judgeParam.defectY.lower", value)
        End Set
    End Property
    Public Property JudgePositionYUpper As Double
        Get
            Return Common.GetDoubleValue(m_unitNo, "judgeParam.defectY.upper")
        End Get
        Set(value As Double)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "judgeParam.defectY.upper", value)
        End Set
    End Property
    Public Property FilterDefectBrightness As Integer
        Get
            Return Common.GetIntValue(m_unitNo, "filterParam.defectBrightness")
        End Get
        Set(value As Integer)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "filterParam.defectBrightness", value)
        End Set
    End Property
    Public Property FilterNormalizationEnabled As Integer
        Get
            Return Common.GetIntValue(m_unitNo, "filterParam.normalizationEnabled")
        End Get
        Set(value As Integer)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "filterParam.normalizationEnabled", value)
        End Set
    End Property
    Public Property FilterBoundaryInspectionEnabled As Integer
        Get
            Return Common.GetIntValue(m_unitNo, "filterParam.boundaryInspection.enabled")
        End Get
        Set(value As Integer)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "filterParam.boundaryInspection.enabled", value)
        End Set
    End Property
    Public Property FilterBoundaryInspectionLevel As Integer
        Get
            Return Common.GetIntValue(m_unitNo, "filterParam.boundaryInspection.level")
        End Get
        Set(value As Integer)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "filterParam.boundaryInspection.level", value)
        End Set
    End Property
    Public Property FillingUpHolesEnabled As Integer
        Get
            Return Common.GetIntValue(m_unitNo, "measureParam.fillingUpHolesEnabled")
        End Get
        Set(value As Integer)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "measureParam.fillingUpHolesEnabled", value)
        End Set
    End Property
    Public Property NeighborhoodMode As Integer
        Get
            Return Common.GetIntValue(m_unitNo, "measureParam.neighborhoodMode")
        End Get
        Set(value As Integer)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "measureParam.neighborhoodMode", value)
        End Set
    End Property

    Public Property ParamLabelNo As Integer
        Get
            Return Common.GetIntValue(m_unitNo, "parameterRegulation.labelNo")
        End Get
        Set(value As Integer)
            FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "parameterRegulation.labelNo", value)
        End Set
    End Property
    ''' <summary>
    ''' Kept only in memory for this model instance; it is not written to unit data.
    ''' </summary>
    Private m_ConfirmOptimizationResultWindowPreviousLocation As Point
    ' 最後にConfirmOptimizationResultをクローズした時のウィンドウ位置
    Public Property ConfirmOptimizationResultWindowPreviousLocation As Point
        Get
            Return m_ConfirmOptimizationResultWindowPreviousLocation
        End Get
        Set(value As Point)
            m_ConfirmOptimizationResultWindowPreviousLocation = value
        End Set
    End Property

    Private m_ParameterRegulationWindowPreviousLocation As Point
    ' 最後にParameterRegulationをクローズした時のウィンドウ位置
    Public Property ParameterRegulationWindowPreviousLocation As Point
        Get
            Return m_ParameterRegulationWindowPreviousLocation
        End Get
        Set(value As Point)
            m_ParameterRegulationWindowPreviousLocation = value
        End Set
    End Property

    Public Sub New(ByVal unitNo As Integer)
        MyBase.New(unitNo)
    End Sub
    Public Overrides Sub FinalizeImageFileList()

        SaveImageFileList()

        FinalizeComment()

        FinalizeDefectMarkingFigure()
    End Sub

    Public Overrides Sub SaveImageFileList()

        SaveImageType()
        SaveDefectMarkingFigure()
        SaveComment()
        SaveLearningEnable()
        SaveAnnotationEnable()

    End Sub

    Public Overrides Sub LoadImageFileList()

        Dim fileNameList As String = ""
        Dim imageTypeList As String = ""
        Dim annotationEnable As String = ""

        ' Clearing first means a stored empty file name list leaves the model with no images.
        Me.m_imageFileList.Clear()
        ' 画像パスの情報と種別のみ読み込む。(画像の情報はアクティブになってから取得)
        FZ_FormBase.FZ_FormBase.GetUnitData(Me.UnitNo, "settingOptimization.imageFileList.fileNameList", fileNameList)
        FZ_FormBase.FZ_FormBase.GetUnitData(Me.UnitNo, "settingOptimization.imageFileList.imageTypeList", imageTypeList)
        FZ_FormBase.FZ_FormBase.GetUnitData(Me.UnitNo, "settingOptimization.imageFileList.annotationEnableList", annotationEnable)
        ' Returning here also skips the learning-flag pass below.
        If (fileNameList = "") Then
            ' 0出ないとおかしい
            Return
        End If
        ' The three lists are parallel: entry i of each describes the same image, so the type and
        ' annotation lists need at least as many tab-separated entries as the file name list.
        Dim fileNames() As String = Split(fileNameList, vbTab)
        Dim imageTypes() As String = Split(imageTypeList, vbTab)
        Dim annotationEnables() As String = Split(annotationEnable, vbTab)

        ' 画像のSortは必要無し。学習リストの順番で表示されている。

        For i As Integer = 0 To fileNames.Length - 1

            ' The image type text is converted with CInt and then cast to ImageTypeValue; the
            ' annotation text goes through CBool, so it must be a Boolean or numeric string.
            Dim newImageFile As New ImageFile(Me.m_unitNo, fileNames(i), CType(CInt(imageTypes(i)), ImageFile.ImageTypeValue))
            newImageFile.AnnotationEnable = CBool(annotationEnables(i))
            ' データの間にDBの存在を知らせる為、画像リストへの追加はDB読み込み全て終了してから。
            ' 画像の情報はアクティブになってから取得。
            Me.AddImageFile(newImageFile, True)
            newImageFile.LoadComment()
        Next

        ' Second pass marks learning images: each stored learning entry holds a full file name,
        ' and only images already loaded above can be flagged.
        Dim LearningNumber As Integer = Common.GetIntValue(UnitNo, "learningData.imageFileList.number")
        Dim targetId As String = ""
        Dim targetImageFile As ImageFile = Nothing

        For i As Integer = 0 To LearningNumber - 1

            ' Keys are zero-padded to three digits, e.g. i = 7 reads
            ' "learningData.imageFileList.property007".
            FZ_FormBase.FZ_FormBase.GetUnitData(Me.UnitNo, "learningData.imageFileList.property" & i.ToString("000"), targetId)
            ' Find returns the first image whose FullFileName matches; ids with no loaded image
            ' are skipped without error.
            targetImageFile = Me.ImageFileList.Find(Function(e As ImageFile) e.FullFileName = targetId)
            If (targetImageFile IsNot Nothing) Then
                targetImageFile.LearningEnable = True
            End If
        Next

    End Sub

    Public Sub LoadOptimizationParameter()

        ' Rebuilds the list from scratch; entry i reads stored parameter i in mode 0.
        Me.m_optimizationParameterList.Clear()
        Dim num As Integer = Common.GetIntValue(UnitNo, "settingOptimization.optimizationParameterList.number")

        For i As Integer = 0 To num - 1
            ' The OptimizationParameter constructor throws if the stored text is not in the
            ' 6009-field format, so one bad entry stops the load partway and leaves the entries
            ' before it in the list.
            m_optimizationParameterList.Add(New OptimizationParameter(UnitNo, i, 0))
        Next
    End Sub
    Public Sub LoadBatchMeasurementParameter()
        Me.m_batchMeasurementParameterList.Clear()
        ' Uses the "SettingOptimization.BatchMeasureParameterList" key family, the same one the
        ' batch save path writes.
        Dim num As Integer = Common.GetIntValue(UnitNo, "SettingOptimization.BatchMeasureParameterList.number")

        ' Any nonzero count, e.g. 3, still yields a single entry read from the one batch key in
        ' mode 1.
        If num <> 0 Then
            m_batchMeasurementParameterList.Add(New OptimizationParameter(UnitNo, 0, 1))
        End If

    End Sub
    Public Sub SaveOptimizationParameter()
        Dim num As Integer = Common.GetIntValue(UnitNo, "settingOptimization.optimizationParameterList.number")
        ' Each entry is written under its current list position, so reloading yields the same
        ' order.
        For i As Integer = 0 To m_optimizationParameterList.Count - 1
            m_optimizationParameterList(i).SaveOptimizationParameter(i)
        Next
    End Sub
    Public Sub SaveBatchMeasurementParameter()
        Dim num As Integer = Common.GetIntValue(UnitNo, "settingOptimization.BatchMeasureParameterList.number")
        For i As Integer = 0 To m_batchMeasurementParameterList.Count - 1
            m_batchMeasurementParameterList(i).SaveBatchMeasurementParameter(i)
        Next
    End Sub
    Public Sub SetOptimizationParameter(indexNo As Integer)
        ' -1 clears results: only OK and NG images are reset, to JUDGE_NC with Score -1; images of
        ' other types keep their judge and score.
        If indexNo = -1 Then
            Dim DisplayImageFiles = m_imageFileList.FindAll(Function(i As ImageFile)
                                                                Return (i.ImageType = ImageFile.ImageTypeValue.OK) Or (i.ImageType = ImageFile.ImageTypeValue.NG)
                                                            End Function)
            For i = 0 To DisplayImageFiles.Count - 1
                DisplayImageFiles(i).Judge = ImageFile.JudgeTypeValue.JUDGE_NC
                DisplayImageFiles(i).Score = -1
            Next
        Else
            ' An index at or past the end of the list changes nothing.
            If m_optimizationParameterList.Count > indexNo Then
                ' Walks up to 2000 result slots and stops at the first slot whose image index is
                ' -1, which marks the end of the used slots.
                For i = 0 To 1999
                    If m_optimizationParameterList(indexNo).ImageFileIndex(i) = -1 Then
                        Exit For
                    End If
                    ' Flag mapping: "1" miss, "2" over, "3" error, anything else OK. Example: a
                    ' slot with image index 5, flag "2" and score "87" sets image 5 to
                    ' JUDGE_NG_OVER with Score 87.
                    If CInt(m_optimizationParameterList(indexNo).JudgeResultFlag(i)) = 1 Then
                        m_imageFileList(m_optimizationParameterList(indexNo).ImageFileIndex(i)).Judge = ImageFile.JudgeTypeValue.JUDGE_NG_MISS
                    ElseIf CInt(m_optimizationParameterList(indexNo).JudgeResultFlag(i)) = 2 Then
                        m_imageFileList(m_optimizationParameterList(indexNo).ImageFileIndex(i)).Judge = ImageFile.JudgeTypeValue.JUDGE_NG_OVER
                    ElseIf CInt(m_optimizationParameterList(indexNo).JudgeResultFlag(i)) = 3 Then
                        m_imageFileList(m_optimizationParameterList(indexNo).ImageFileIndex(i)).Judge = ImageFile.JudgeTypeValue.JUDGE_NG_ERROR
                    Else
                        m_imageFileList(m_optimizationParameterList(indexNo).ImageFileIndex(i)).Judge = ImageFile.JudgeTypeValue.JUDGE_OK
                    End If
                    ' The image index is a position in m_imageFileList, not an id, and the score
                    ' text is converted with CInt.
                    m_imageFileList(m_optimizationParameterList(indexNo).ImageFileIndex(i)).Score = CInt(m_optimizationParameterList(indexNo).Score(i))
                Next
            End If
        End If
    End Sub

    Public Sub SetBatchMeasurementParameter()
        ' Without a loaded batch result this does nothing; unlike SetOptimizationParameter(-1) it
        ' resets no images.
        If m_batchMeasurementParameterList.Count < 1 Then
            Return
        End If

        ' Same slot walk and flag mapping as SetOptimizationParameter, taken from the single batch
        ' entry; images not referenced by any slot keep their previous judge and score.
        For i = 0 To 1999
            If m_batchMeasurementParameterList(0).ImageFileIndex(i) = -1 Then
                Exit For
            End If
            If CInt(m_batchMeasurementParameterList(0).JudgeResultFlag(i)) = 1 Then
                m_imageFileList(m_batchMeasurementParameterList(0).ImageFileIndex(i)).Judge = ImageFile.JudgeTypeValue.JUDGE_NG_MISS
            ElseIf CInt(m_batchMeasurementParameterList(0).JudgeResultFlag(i)) = 2 Then
                m_imageFileList(m_batchMeasurementParameterList(0).ImageFileIndex(i)).Judge = ImageFile.JudgeTypeValue.JUDGE_NG_OVER
            ElseIf CInt(m_batchMeasurementParameterList(0).JudgeResultFlag(i)) = 3 Then
                m_imageFileList(m_batchMeasurementParameterList(0).ImageFileIndex(i)).Judge = ImageFile.JudgeTypeValue.JUDGE_NG_ERROR
            Else
                m_imageFileList(m_batchMeasurementParameterList(0).ImageFileIndex(i)).Judge = ImageFile.JudgeTypeValue.JUDGE_OK
            End If
            m_imageFileList(m_batchMeasurementParameterList(0).ImageFileIndex(i)).Score = CInt(m_batchMeasurementParameterList(0).Score(i))
        Next
    End Sub

End Class
