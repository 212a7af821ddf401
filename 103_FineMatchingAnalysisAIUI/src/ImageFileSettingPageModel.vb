' Page model for the image file settings page: it loads the unit's stored image file list, keeps
' both the full list and a view narrowed by a directory filter, and saves the list back. The
' overridden ImageFileList and ImageFileCount expose the filtered view, while
' ImageFileListWithoutFilter returns the full list. The first load builds ImageFile entries from
' tab-separated stored lists. Later loads only refresh the type, annotation flag and comment of
' the existing filtered entries by position. Both paths then mark entries named in the learning
' data as learning enabled.
Imports System.Collections.Generic
Imports System.Drawing
Imports FZ_FormBase.FZ_FormBase

Public Class ImageFileSettingPageModel
    Inherits Model

    ' メンバー変数
    Private m_isFirstLoad As Boolean = True

    ' プロパティ
    Private m_imageFileListWithPathFilter As New List(Of ImageFile)
    ''' <summary>
    ''' Directory strings compared with each entry's DirectoryName to build the filtered view.
    ''' </summary>
    Private m_filterImageFilePathList As New List(Of String)


    Public Overrides ReadOnly Property ImageFileList As List(Of ImageFile)
        Get
            Return m_imageFileListWithPathFilter
        End Get
    End Property

    Public Overrides ReadOnly Property ImageFileCount As Integer
        Get
            Return m_imageFileListWithPathFilter.Count
        End Get
    End Property

    Public ReadOnly Property ImageFileListWithoutFilter As List(Of ImageFile)
        Get
            Return m_imageFileList
        End Get
    End Property

    Public Property FilterImageFilePathList As List(Of String)
        Get
            Return m_filterImageFilePathList
        End Get

        Set(value As List(Of String))
            ' The new paths are copied before Clear, so the list returned by the getter can be
            ' assigned back.
            Dim newPathList As New List(Of String)(value)
            m_filterImageFilePathList.Clear()
            m_filterImageFilePathList.AddRange(newPathList)

            ' The view is rebuilt only here. Entries with a missing path are always kept, and the
            ' others need an exact, case-sensitive match of their stored-form directory; for
            ' example, filter "imgs\ok" keeps "imgs\ok\a.bmp" but not "imgs\ok\sub\b.bmp".
            m_imageFileListWithPathFilter = m_imageFileList.FindAll(
                Function(i As ImageFile)
                    Return i.LinkError OrElse m_filterImageFilePathList.Contains(i.DirectoryName)
                End Function)
        End Set
    End Property

    Public WriteOnly Property DeleteImageFileList As ImageFile
        Set(value As ImageFile)
            ' Removes the same object from both lists; if the object is absent from a list, that
            ' list is left unchanged.
            m_imageFileListWithPathFilter.Remove(value)
            m_imageFileList.Remove(value)
        End Set
    End Property

    Private m_SelectImageWindowPreviousLocation As Point
    Public Property SelectImageWindowPreviousLocation As Point
        Get
            Return m_SelectImageWindowPreviousLocation
        End Get
        Set(value As Point)
            m_SelectImageWindowPreviousLocation = value
        End Set
    End Property

    Private m_FixReferenceErrorWindowPreviousLocation As Point
    Public Property FixReferenceErrorWindowPreviousLocation As Point
        Get
            Return m_FixReferenceErrorWindowPreviousLocation
        End Get
        Set(value As Point)
            m_FixReferenceErrorWindowPreviousLocation = value
        End Set
    End Property

    ' 生成・破棄
    Public Sub New(unitNo As Integer)
        MyBase.New(unitNo)
    End Sub

    ' メソッド
    Public Overrides Sub FinalizeImageFileList()
        SaveImageFileList()
        FinalizeComment()
        FinalizeDefectMarkingFigure()
    End Sub

    Public Overrides Sub SaveImageFileList()
        ' Writes every part of the list; SaveRemainingImageFileList differs only in writing
        ' figures and comments together through SaveDefectMarkingFigureAndComment.
        SaveFileName()
        SaveImageType()
        SaveDefectMarkingFigure()
        SaveComment()
        SaveLearningEnable()
        SaveAnnotationEnable()
    End Sub

    ' 読込済みデータのみ保存する
    Public Sub SaveRemainingImageFileList()
        SaveFileName()
        SaveImageType()
        SaveDefectMarkingFigureAndComment()
        SaveLearningEnable()
        SaveAnnotationEnable()
    End Sub

    Public Overrides Sub LoadImageFileList()
        ' m_isFirstLoad is cleared before any early return, so even an empty stored list sends
        ' every later call down the refresh path.
        If m_isFirstLoad Then
            m_isFirstLoad = False
            m_imageFileList.Clear()
            m_imageFileListWithPathFilter.Clear()

            ' 画像ファイルリストを追加する
            Dim fileNameList As String = ""
            Dim imageTypeList As String = ""
            Dim annotationEnableList As String = ""
            GetUnitData(UnitNo, "settingOptimization.imageFileList.fileNameList", fileNameList)
            GetUnitData(UnitNo, "settingOptimization.imageFileList.imageTypeList", imageTypeList)
            GetUnitData(UnitNo, "settingOptimization.imageFileList.annotationEnableList", annotationEnableList)

            ' Nothing is added if either the name list or the type list is empty; an empty
            ' annotation list does not stop the load here.
            If fileNameList = "" Then
                Return
            End If

            If imageTypeList = "" Then
                Return
            End If

            Dim file_list As String() = Split(fileNameList, vbTab)
            Dim type_list As String() = Split(imageTypeList, vbTab)
            Dim annotationenable_list As String() = Split(annotationEnableList, vbTab)

            For i = 0 To file_list.Length - 1
                Dim tmp_imageFile As New ImageFile(m_unitNo, file_list(i), ImageFile.ImageTypeValue.UNKNOWN)
                ' Entries start as UNKNOWN so the constructor sets no flags. A missing file whose
                ' stored type is UNKNOWN (3) is dropped, while missing files with any other type
                ' are kept.
                If tmp_imageFile.LinkError AndAlso CInt(type_list(i)) = ImageFile.ImageTypeValue.UNKNOWN Then
                    Continue For
                End If

                ' The setter clears the learning and annotation flags to match the type before the
                ' stored annotation flag is applied.
                tmp_imageFile.ImageType = CType(CInt(type_list(i)), ImageFile.ImageTypeValue)

                AddImageFile(tmp_imageFile, True)
                ' ImageFileNo is used as the index into m_imageFileList. The stored text is
                ' converted to Boolean implicitly, so each entry has to be "True", "False" or
                ' numeric text.
                m_imageFileList(tmp_imageFile.ImageFileNo).AnnotationEnable = annotationenable_list(i)
                m_imageFileList(tmp_imageFile.ImageFileNo).LearningEnable = False
                ' Learning is reset to False and the load flags are cleared so the comment is read
                ' fresh from the list number's slot; the learning-data pass at the end sets
                ' learning back to True where it applies.
                m_imageFileList(tmp_imageFile.ImageFileNo).Initialize()
                m_imageFileList(tmp_imageFile.ImageFileNo).LoadComment()
                ' After a dropped file the list place is not the stored place i, whose slots hold
                ' the comment and figure.
                If tmp_imageFile.ImageFileNo <> i Then
                    Dim listNo As Integer = tmp_imageFile.ImageFileNo
                    tmp_imageFile.ImageFileNo = i
                    Dim comment As String = tmp_imageFile.Comment
                    Dim figure() As Integer = tmp_imageFile.DefectMarkingFigureData
                    tmp_imageFile.ImageFileNo = listNo
                    tmp_imageFile.Comment = comment
                    tmp_imageFile.DefectMarkingFigureData = figure
                End If
            Next
        Else
            ' 画像ファイルリストを更新する
            Dim imageTypeList As String = ""
            Dim annotationEnableList As String = ""
            GetUnitData(UnitNo, "settingOptimization.imageFileList.imageTypeList", imageTypeList)
            GetUnitData(UnitNo, "settingOptimization.imageFileList.annotationEnableList", annotationEnableList)

            If imageTypeList = "" Then
                Return
            End If

            Dim type_list As String() = Split(imageTypeList, vbTab)
            Dim annotationenable_list As String() = Split(annotationEnableList, vbTab)

            For i = 0 To type_list.Length - 1
                ' Entries are matched by their position in the filtered view. ImageType is set
                ' only when it really changes, because its setter clears both flags and raises
                ' events.
                If m_imageFileListWithPathFilter(i).ImageType <> CInt(type_list(i)) Then
                    m_imageFileListWithPathFilter(i).ImageType = CType(CInt(type_list(i)), ImageFile.ImageTypeValue)
                End If


                m_imageFileListWithPathFilter(i).AnnotationEnable = annotationenable_list(i)
                m_imageFileListWithPathFilter(i).LearningEnable = False
                m_imageFileListWithPathFilter(i).Initialize()
                m_imageFileListWithPathFilter(i).LoadComment()
            Next
        End If

        ' 学習データの画像ファイルリストを参照する
        Dim count As Integer = Common.GetIntValue(UnitNo, "learningData.imageFileList.number")
        Dim index As Integer = 0
        Dim imageFile_current As ImageFile = Nothing
        Dim property_current As String = ""

        ' Keys use a three-digit index, so i = 5 reads "learningData.imageFileList.property005".
        ' The whole stored text is compared with FullFileName, and a match only ever turns
        ' learning on.
        For i = 0 To count - 1
            ' 画像ファイル名（フルパス）
            ' 学習可否
            ' アノテーション可否
            GetUnitData(UnitNo, "learningData.imageFileList.property" + i.ToString("000"), property_current)

            ' 現行の画像ファイルリストから、該当する画像ファイル（フルパス）を検索する
            imageFile_current = m_imageFileList.Find(Function(search As ImageFile) search.FullFileName = property_current)
            ' Entries with no match keep the False set earlier in this load.
            If Not imageFile_current Is Nothing Then
                ' 学習可否
                imageFile_current.LearningEnable = True
            End If
        Next

    End Sub

End Class
