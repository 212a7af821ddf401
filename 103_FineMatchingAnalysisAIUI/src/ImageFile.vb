' Represents one entry of a unit's image file list: its stored path, image type, comment,
' defect-marking figure, learning and annotation flags, and a judge result and score. Comments and
' figures are read lazily from unit storage on first access and written back by the save methods.
' Load flags and change flags track what is held in memory. The storage slot is chosen by
' ImageFileNo, so the save overloads that take a new number move data from one slot to another.
' Setters raise ValueChanged with the kind of data changed, and the shared comparers order entries
' when a list is sorted.
Imports System.Linq
Imports FZ_FormBase.FZ_FormBase
Imports Microsoft.VisualBasic

Public Class ImageFile
    ' データ種別
    Enum DataTypeValue
        ''' <summary>
        ''' Values carried by ValueChangedEventArgs to say which setter fired; OTHER is never raised
        ''' by this class.
        ''' </summary>
        OTHER = -1
        IMAGE_TYPE
        COMMENT
        DEFECT_MARKING_FIGURE
        LEARNING_ENABLE
        ANNOTATION_ENABLE
    End Enum

    ' 画像種別
    Enum ImageTypeValue
        ''' <summary>
        ''' NULL is -1 and OK starts at 0, so subtracting types orders NULL, OK, NG, PEND, UNKNOWN;
        ''' UNKNOWN is 3, the number that LoadImageFileList checks stored type text against.
        ''' </summary>
        NULL = -1
        OK
        NG
        PEND
        UNKNOWN
    End Enum

    ' 判定結果
    Enum JudgeTypeValue
        ''' <summary>
        ''' Values run from -1 to 3, so CompareByJudgeAscend puts undetermined results first.
        ''' </summary>
        JUDGE_NC = -1   ' 未判定
        JUDGE_OK        ' OK判定（良品）
        JUDGE_NG_MISS   ' NG判定（見逃し不良）
        JUDGE_NG_OVER   ' NG判定（過検出良品）
        JUDGE_NG_ERROR  ' NG判定（指摘不良）
    End Enum

    ''' <summary>
    ''' Unit number passed to every storage call; -1 until the constructor sets it.
    ''' </summary>
    Private m_unitNo As Integer = -1
    ''' <summary>
    ''' Picks this entry's storage slot: it supplies the four-digit suffix of the comment key, and
    ''' the figure number is 10000 plus this value.
    ''' </summary>
    Private m_imageFileNo As Integer = -1
    Private m_fullFileName As String = ""
    Private m_imageType As ImageFile.ImageTypeValue = ImageFile.ImageTypeValue.UNKNOWN
    Private m_comment As String = ""
    ''' <summary>
    ''' True once m_comment holds the slot's stored comment or a value set through Comment;
    ''' LoadComment does not read again while it is set.
    ''' </summary>
    Private m_isLoadCommet As Boolean = False
    ''' <summary>
    ''' Marks m_comment as needing a write; SaveComment writes only when this is set, while the
    ''' Force variants ignore it.
    ''' </summary>
    Private m_isChangeCommet As Boolean = False
    ''' <summary>
    ''' Filled only by GetUnitFigure in LoadDefectMarkingFigure; no save method passes it back to
    ''' storage.
    ''' </summary>
    Private m_defectMarkingFigureType As Integer
    ''' <summary>
    ''' Nothing until loaded or set, and SaveDefectMarkingFigure writes nothing while it is Nothing.
    ''' </summary>
    Private m_defectMarkingFigureData As Integer() = Nothing
    Private m_isLoadDefectMarkingFigure As Boolean = False
    Private m_isChangeDefectMarkingFigure As Boolean = False
    Private m_learningEnable As Boolean = False
    Private m_annotationEnable As Boolean = False
    Private m_judge As ImageFile.JudgeTypeValue = ImageFile.JudgeTypeValue.JUDGE_NC
    ''' <summary>
    ''' -1 until a score is assigned.
    ''' </summary>
    Private m_score As Integer = -1

    Public Event ValueChanged(sender As Object, e As ValueChangedEventArgs)

    ' データ
    Public Property ImageFileNo As Integer
        Get
            Return m_imageFileNo
        End Get

        Set(value As Integer)
            ' Changing the number clears both load flags, so the next read of the comment or
            ' figure comes from the new slot; the change flags and held data are left as they are.
            m_imageFileNo = value

            m_isLoadCommet = False
            m_isLoadDefectMarkingFigure = False
        End Set
    End Property

    Public Property FullFileName As String
        Get
            Return m_fullFileName
        End Get

        Set(value As String)
            m_fullFileName = value
        End Set
    End Property

    Public ReadOnly Property FullFileNameAbsolute As String
        Get
            Return GetAbsolutePath(m_fullFileName)
        End Get
    End Property

    Public ReadOnly Property DirectoryName As String
        Get
            ' Splits the stored path on backslashes and rejoins every part except the last. For
            ' example, "imgs\ok\a.bmp" gives three parts and returns "imgs\ok", "ok\a.bmp" returns
            ' "ok", and a bare "a.bmp" returns an empty string. It works on the stored form, not
            ' the absolute one.
            Dim tmp = m_fullFileName.Split("\"c)

            If tmp.Length = 2 Then
                Return tmp(0)
            ElseIf tmp.Length > 2 Then
                Dim path As String = tmp(0)
                For i = 1 To tmp.Length - 2
                    path = path & "\"
                    path = path & tmp(i)
                Next
                Return path
            End If

            Return ""

        End Get
    End Property

    Public ReadOnly Property DirectoryNameAbsolute As String
        Get
            ' Resolves through GetAbsolutePath first, so the result can differ from DirectoryName
            ' when the stored path is relative.
            Return System.IO.Path.GetDirectoryName(FullFileNameAbsolute)
        End Get
    End Property

    Public Property ImageType As ImageFile.ImageTypeValue
        Get
            Return m_imageType
        End Get

        Set(value As ImageFile.ImageTypeValue)
            ' NG clears learning, OK clears annotation and any other type clears both. Those
            ' setters raise their own ValueChanged events before IMAGE_TYPE is raised, even when
            ' the flag was already False.
            m_imageType = value

            ' OK以外の場合、学習可否をFalseにする
            If m_imageType <> ImageFile.ImageTypeValue.OK Then
                LearningEnable = False
            End If

            ' NG以外の場合、アノテーション可否をFalseにする
            If m_imageType <> ImageFile.ImageTypeValue.NG Then
                AnnotationEnable = False
            End If

            RaiseEvent ValueChanged(Me, New ValueChangedEventArgs(ImageFile.DataTypeValue.IMAGE_TYPE))
        End Set
    End Property

    Public ReadOnly Property MultiLanguageComment As String
        Get
            ' Triggers the lazy load and then converts through GetLanguageString; the comment
            ' comparers read this, so sorting by comment loads every entry's comment.
            LoadComment()
            Return GetLanguageString(m_comment)
        End Get
    End Property

    Public Property Comment As String
        Get
            LoadComment()
            Return m_comment
        End Get

        Set(value As String)
            ' Marking the value as loaded stops a later LoadComment from replacing it with stored
            ' text, and marking it changed makes SaveComment write it.
            m_comment = value
            m_isLoadCommet = True
            m_isChangeCommet = True

            RaiseEvent ValueChanged(Me, New ValueChangedEventArgs(ImageFile.DataTypeValue.COMMENT))
        End Set
    End Property

    Public ReadOnly Property DefectMarkingFigureNo As Integer
        Get
            ' Figure slot number; for example, ImageFileNo 7 gives 10007, and an unassigned number
            ' of -1 gives 9999.
            Return m_imageFileNo + 10000
        End Get
    End Property

    Public ReadOnly Property DefectMarkingFigureType As Integer
        Get
            LoadDefectMarkingFigure()
            Return m_defectMarkingFigureType
        End Get
    End Property

    Public Property DefectMarkingFigureData As Integer()
        Get
            LoadDefectMarkingFigure()
            Return m_defectMarkingFigureData
        End Get

        Set(value As Integer())
            ' Marked as loaded so a later read does not replace it from storage, and marked as
            ' changed so it counts as a pending edit.
            m_defectMarkingFigureData = value
            m_isLoadDefectMarkingFigure = True
            m_isChangeDefectMarkingFigure = True

            RaiseEvent ValueChanged(Me, New ValueChangedEventArgs(ImageFile.DataTypeValue.DEFECT_MARKING_FIGURE))
        End Set
    End Property

    Public ReadOnly Property LinkError As Boolean
        Get
            ' True when neither IsExistFile nor IsExistDirectory reports the absolute path; it is
            ' worked out again on every read and nothing is cached.
            Return Not CBool(IsExistFile(FullFileNameAbsolute) Or IsExistDirectory(FullFileNameAbsolute))
        End Get
    End Property

    Public Property LearningEnable As Boolean
        Get
            Return m_learningEnable
        End Get

        Set(value As Boolean)
            ' Raises ValueChanged on every assignment, even when the value is unchanged.
            m_learningEnable = value
            RaiseEvent ValueChanged(Me, New ValueChangedEventArgs(ImageFile.DataTypeValue.LEARNING_ENABLE))
        End Set
    End Property

    Public Property AnnotationEnable As Boolean
        Get
            Return m_annotationEnable
        End Get

        Set(value As Boolean)
            m_annotationEnable = value
            RaiseEvent ValueChanged(Me, New ValueChangedEventArgs(ImageFile.DataTypeValue.ANNOTATION_ENABLE))
        End Set
    End Property

    Public Property Judge As ImageFile.JudgeTypeValue
        Get
            Return m_judge
        End Get

        Set(value As ImageFile.JudgeTypeValue)
            ' Judge and Score setters raise no ValueChanged event, unlike the other editable
            ' properties.
            m_judge = value
        End Set
    End Property

    Public Property Score As Integer
        Get
            Return m_score
        End Get

        Set(value As Integer)
            m_score = value
        End Set
    End Property


    ' 生成・破棄
    Public Sub New(unitNo As Integer, fullFileName As String, imageType As ImageFile.ImageTypeValue)
        ' Only stores the arguments: the ImageType setter does not run here, so no flags are reset
        ' and no event is raised. ImageFileNo stays -1 until it is assigned.
        m_unitNo = unitNo
        m_fullFileName = fullFileName
        m_imageType = imageType
    End Sub

    ' メソッド
    Public Sub LoadComment()
        ' Reads once per slot; the key is the fixed prefix plus a four-digit number, so number 7
        ' gives "settingOptimization.imageFileList.comment0007".
        If m_isLoadCommet Then
            Return
        End If

        GetUnitData(m_unitNo, "settingOptimization.imageFileList.comment" + m_imageFileNo.ToString("0000"), m_comment)
        m_isLoadCommet = True
    End Sub

    Public Sub SaveComment()
        ' Skips the write when nothing has set the comment, so untouched slots keep their stored
        ' text.
        If m_isChangeCommet Then
            SetUnitData(m_unitNo, "settingOptimization.imageFileList.comment" + m_imageFileNo.ToString("0000"), m_comment)
        End If
    End Sub

    Public Sub SaveComment(imagefileNo As Integer)
        ' When moving to another slot, the old slot's comment is loaded first so the current text
        ' is what gets written to the new slot. The flag is forced so the write happens even if
        ' the comment was never edited, and the old slot is left unchanged.
        If m_imageFileNo <> imagefileNo Then
            LoadComment()
            m_isChangeCommet = True
            m_imageFileNo = imagefileNo
        End If

        SaveComment()
    End Sub

    Public Sub SaveCommentForce()
        ' Writes m_comment without checking the change flag and without loading first; call
        ' LoadComment beforehand if the stored text must be kept.
        SetUnitData(m_unitNo, "settingOptimization.imageFileList.comment" + m_imageFileNo.ToString("0000"), m_comment)
    End Sub

    Public Sub SaveCommentForce(imagefileNo As Integer)
        ' Unlike SaveComment(Integer), the old slot's comment is not loaded before the move, so
        ' the text already held is what reaches the new slot.
        If m_imageFileNo <> imagefileNo Then
            m_isChangeCommet = True
            m_imageFileNo = imagefileNo
        End If

        SaveCommentForce()
    End Sub

    Public Sub ClearComment()
        ' Writes an empty string to the current slot without touching m_comment or the flags, so
        ' the held text can still be saved afterwards.
        SetUnitData(m_unitNo, "settingOptimization.imageFileList.comment" + m_imageFileNo.ToString("0000"), "")
    End Sub

    Public Sub LoadDefectMarkingFigure()
        ' GetUnitFigure is given slot 10000 + ImageFileNo together with both the type and data
        ' targets.
        If m_isLoadDefectMarkingFigure Then
            Return
        End If

        GetUnitFigure(m_unitNo, 10000 + m_imageFileNo, m_defectMarkingFigureType, m_defectMarkingFigureData)
        m_isLoadDefectMarkingFigure = True
    End Sub

    Public Sub SaveDefectMarkingFigure()
        ' Skipped while the data is Nothing, which covers a figure that was never loaded or set.
        If Not m_defectMarkingFigureData Is Nothing Then
            SetUnitFigure(m_unitNo, 10000 + m_imageFileNo, m_defectMarkingFigureData)
        End If
    End Sub

    Public Sub SaveDefectMarkingFigure(imagefileNo As Integer)
        ' Only a move to a lower number clears the old slot first. For example, moving from 5 to 3
        ' resets figure 10005 and then writes figure 10003, while moving from 3 to 5 leaves 10003
        ' as it was. Nothing is loaded beforehand, so only data already held is written.
        If m_imageFileNo > imagefileNo Then
            ClearDefectMarkingFigure()
        End If

        m_imageFileNo = imagefileNo
        SaveDefectMarkingFigure()
    End Sub

    Public Sub ClearDefectMarkingFigure()
        ' Writes a one-element array, and the defect-marking comparers count any array of one
        ' element or fewer as unmarked.
        Dim emptyFigure As Integer() = {4}
        SetUnitFigure(m_unitNo, 10000 + m_imageFileNo, emptyFigure)
    End Sub

    Public Sub SaveFigureAndComment(imagefileNo As Integer)
        ' Loads both items from the old slot before the number changes, and clears the old figure
        ' slot while ImageFileNo still points to it. It then switches and saves both to the new
        ' slot; reordering these steps would read or clear the wrong slot.
        If m_imageFileNo <> imagefileNo Then
            'm_isChangeDefectMarkingFigureとm_isChangeCommetは、ここで変更するとデータが損失する可能性があるので、真にしたい！
            LoadComment()
            LoadDefectMarkingFigure()
            m_isChangeDefectMarkingFigure = True
            ClearDefectMarkingFigure()
            m_isChangeCommet = True
            m_imageFileNo = imagefileNo
        End If

        SaveComment()
        SaveDefectMarkingFigure()
    End Sub

    Public Sub SaveAnnotationEnable()
        ' CDbl turns True into -1 and False into 0, and that number is what gets stored; the key
        ' has the same four-digit suffix as the comment key.
        SetUnitData(m_unitNo, "settingOptimization.imageFileList.annotationEnable" + m_imageFileNo.ToString("0000"), CDbl(m_annotationEnable))
    End Sub

    Public Sub Initialize()
        ' Resets both load flags and both change flags, so the next reads come from storage and
        ' nothing is treated as edited.
        m_isLoadCommet = False
        m_isLoadDefectMarkingFigure = False

        m_isChangeCommet = False
        m_isChangeDefectMarkingFigure = False
    End Sub

    Public Shared Function CompareByFullFileNameAscend(x As ImageFile, y As ImageFile) As Integer
        ' Case-insensitive order of the stored path strings.
        Return String.Compare(x.FullFileName, y.FullFileName, True)
    End Function

    Public Shared Function CompareByFullFileNameDescend(x As ImageFile, y As ImageFile) As Integer
        Return -CompareByFullFileNameAscend(x, y)
    End Function

    Public Shared Function CompareByImageTypeAscend(x As ImageFile, y As ImageFile) As Integer
        ' Subtracts enum values: NG (1) minus OK (0) gives 1, so OK sorts before NG, and NULL (-1)
        ' sorts before every other type.
        Return x.ImageType - y.ImageType
    End Function

    Public Shared Function CompareByImageTypeDescend(x As ImageFile, y As ImageFile) As Integer
        Return -CompareByImageTypeAscend(x, y)
    End Function

    Public Shared Function CompareByCommentAscend(x As ImageFile, y As ImageFile) As Integer
        ' UNKNOWN entries are compared by the localized "CanNotSet" text instead of their comment,
        ' though both comments are still loaded through MultiLanguageComment.
        Dim str_x As String = x.MultiLanguageComment
        Dim str_y As String = y.MultiLanguageComment
        If x.ImageType = ImageFile.ImageTypeValue.UNKNOWN Then
            str_x = Common.GetText("CanNotSet")
        End If
        If y.ImageType = ImageFile.ImageTypeValue.UNKNOWN Then
            str_y = Common.GetText("CanNotSet")
        End If
        Return String.Compare(str_x, str_y, True)
    End Function

    Public Shared Function CompareByCommentDescend(x As ImageFile, y As ImageFile) As Integer
        Return -CompareByCommentAscend(x, y)
    End Function

    Public Shared Function CompareByDefectMarkingAscend(x As ImageFile, y As ImageFile) As Integer
        ' Ranks each entry 0 for no marking, 1 for figure data longer than one element, and 2 for
        ' any OK or UNKNOWN entry whatever its data, then subtracts the ranks. For example, an NG
        ' entry with a five-element figure (1) sorts before an OK entry (2). Reading
        ' DefectMarkingFigureData loads each figure.
        Dim value_x = 0
        Dim value_y = 0
        If Not x.DefectMarkingFigureData Is Nothing AndAlso x.DefectMarkingFigureData.Count > 1 Then
            value_x = 1
        End If
        If x.ImageType = ImageFile.ImageTypeValue.OK Or x.ImageType = ImageFile.ImageTypeValue.UNKNOWN Then
            value_x = 2
        End If
        If Not y.DefectMarkingFigureData Is Nothing AndAlso y.DefectMarkingFigureData.Count > 1 Then
            value_y = 1
        End If
        If y.ImageType = ImageFile.ImageTypeValue.OK Or y.ImageType = ImageFile.ImageTypeValue.UNKNOWN Then
            value_y = 2
        End If
        Return value_x - value_y
    End Function

    Public Shared Function CompareByDefectMarkingDescend(x As ImageFile, y As ImageFile) As Integer
        Return -CompareByDefectMarkingAscend(x, y)
    End Function

    Public Shared Function CompareByJudgeAscend(x As ImageFile, y As ImageFile) As Integer
        Return x.Judge - y.Judge
    End Function

    Public Shared Function CompareByJudgeDescend(x As ImageFile, y As ImageFile) As Integer
        Return -CompareByJudgeAscend(x, y)
    End Function

    Public Shared Function CompareByScoreAscend(x As ImageFile, y As ImageFile) As Integer
        ' Unscored entries keep -1, so they sort before any score of 0 or more.
        Return x.Score - y.Score
    End Function

    Public Shared Function CompareByScoreDescend(x As ImageFile, y As ImageFile) As Integer
        Return -CompareByScoreAscend(x, y)
    End Function

    Public Shared Function CompareByLearningEnableAscend(x As ImageFile, y As ImageFile) As Integer
        ' Subtracting Booleans converts True to -1, so True minus False is -1 and enabled entries
        ' come first in ascending order.
        Return x.LearningEnable - y.LearningEnable
    End Function

    Public Shared Function CompareByLearningEnableDescend(x As ImageFile, y As ImageFile) As Integer
        Return -CompareByLearningEnableAscend(x, y)
    End Function

    Public Shared Function CompareByAnnotationEnableAscend(x As ImageFile, y As ImageFile) As Integer
        ' Same Boolean subtraction as the learning comparer: entries with annotation enabled come
        ' first.
        Return x.AnnotationEnable - y.AnnotationEnable
    End Function

    Public Shared Function CompareByAnnotationEnableDescend(x As ImageFile, y As ImageFile) As Integer
        Return -CompareByAnnotationEnableAscend(x, y)
    End Function

End Class
