' Page model for the learning page: it exposes two learning settings that are read and written
' directly in unit storage, and it rebuilds the image file list from the stored settings lists on
' every load. Each entry is created with its stored type and has its comment loaded. Entries named
' in the learning data are then marked learning enabled. Saving writes only comments and learning
' flags.
Imports FZ_FormBase.FZ_FormBase

Public Class LearningPageModel
    Inherits Model

    ' プロパティ
    Public Property ImageReductionEnabled As Integer
        Get
            ' Read from storage on every access with no caching; the setter stores the value as a
            ' Double.
            Return Common.GetIntValue(m_unitNo, "learningData.imageReductionEnabled")
        End Get
        Set(value As Integer)
            SetUnitData(m_unitNo, "learningData.imageReductionEnabled", CDbl(value))
        End Set
    End Property

    Public Property AugmentationSize As Integer
        Get
            Return Common.GetIntValue(m_unitNo, "learningData.augmentationSize")
        End Get
        Set(value As Integer)
            SetUnitData(m_unitNo, "learningData.augmentationSize", CDbl(value))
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
    End Sub

    Public Overrides Sub SaveImageFileList()
        SaveComment()
        SaveLearningEnable()
    End Sub

    Public Overrides Sub LoadImageFileList()
        ' Always rebuilds the list. Unlike the settings page, entries with missing files are kept,
        ' and the type goes through the constructor, so no flags are reset and no events are
        ' raised.
        m_imageFileList.Clear()

        ' 画像ファイルリストを追加する
        Dim fileNameList As String = ""
        Dim imageTypeList As String = ""
        GetUnitData(UnitNo, "settingOptimization.imageFileList.fileNameList", fileNameList)
        GetUnitData(UnitNo, "settingOptimization.imageFileList.imageTypeList", imageTypeList)

        If fileNameList = "" Then
            Return
        End If

        Dim file_list As String() = Split(fileNameList, vbTab)
        Dim type_list As String() = Split(imageTypeList, vbTab)
        Dim tmp_imageFile As ImageFile

        For i = 0 To file_list.Length - 1
            ' Each file name needs a type entry at the same position, because that text is
            ' converted with CInt.
            tmp_imageFile = New ImageFile(m_unitNo, file_list(i), CType(CInt(type_list(i)), ImageFile.ImageTypeValue))
            AddImageFile(tmp_imageFile, True)
            tmp_imageFile.LoadComment()
        Next

        ' 学習データの画像ファイルリストを参照する
        Dim count As Integer = Common.GetIntValue(UnitNo, "learningData.imageFileList.number")
        Dim property_current As String = ""
        Dim imageFile_current As ImageFile = Nothing

        ' Reads keys made of "property" plus a three-digit index and compares the stored text with
        ' FullFileName; entries with no match keep the default False.
        For i = 0 To count - 1
            ' 画像ファイル名（フルパス）
            ' 学習可否
            ' アノテーション可否
            GetUnitData(UnitNo, "learningData.imageFileList.property" + i.ToString("000"), property_current)

            ' 現行の画像ファイルリストから、該当する画像ファイル（フルパス）を検索する
            imageFile_current = ImageFileList.Find(Function(search As ImageFile) search.FullFileName = property_current)
            If Not imageFile_current Is Nothing Then
                ' 学習可否
                imageFile_current.LearningEnable = True
            End If
        Next

    End Sub
End Class
