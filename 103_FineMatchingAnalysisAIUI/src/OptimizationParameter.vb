' Parses and rebuilds one stored optimization or batch-measurement result for a unit, held as a
' colon-separated string of 6009 fields. The constructor splits the string into eight header
' values, 2000 per-image triples and a trailing area-margin value, all kept as text. The save
' methods join the same fields in the same order, so a saved result passes the field-count check
' when it is read back. Mode 0 uses an indexed optimization key and any other mode uses the single
' batch key.
Option Strict Off
Option Explicit On
Public Class OptimizationParameter
    Private m_unitNo As Integer = -1

    Private m_missCount As String = ""
    Private m_errorCount As String = ""
    Private m_overCount As String = ""
    Private m_maxAreaExceptDefect As String
    Private m_totalDefectArea As String
    Private m_optZCompLevel As String = ""
    Private m_optDiffThresh As String = ""
    Private m_optMinArea As String = ""
    Private m_imageFileIndex As New List(Of String)
    Private m_judgeResultFlag As New List(Of String)
    Private m_score As New List(Of String)
    Private m_areaMrgn As String
    ''' <summary>
    ''' In mode 0, parameterIndexNo is checked against the stored count and IndexOutOfRangeException
    ''' is thrown when it is too large; any other mode ignores parameterIndexNo.
    ''' </summary>
    Public Sub New(ByVal unitNo As Integer, ByVal parameterIndexNo As Integer, ByVal mode As Integer)
        m_unitNo = unitNo
        Dim optimizationParameterList As String = ""

        If mode = 0 Then
            If (parameterIndexNo >= Common.GetIntValue(unitNo, "settingOptimization.optimizationParameterList.number")) Then
                Throw New IndexOutOfRangeException("imageFilePropertyNo is out of range")
            End If
            ' The index is formatted with "0", e.g. 3 gives the key
            ' "settingOptimization.optimizationParameterList.parameter3".
            FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "settingOptimization.optimizationParameterList.parameter" & parameterIndexNo.ToString("0"), optimizationParameterList)
        Else
            FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "SettingOptimization.BatchMeasureParameterList.parameter", optimizationParameterList)
        End If

        ' An empty stored string leaves all fields at their initial values and the three lists
        ' empty.
        If optimizationParameterList <> "" Then
            Dim parameters As String() = Split(optimizationParameterList, ":")

            ' 6009 = 8 header fields + 2000 × 3 per-image fields + 1 area margin; any other count
            ' throws InvalidOperationException.
            If parameters.Count = 6009 Then

                m_missCount = parameters(0)
                m_errorCount = parameters(1)
                m_overCount = parameters(2)
                m_maxAreaExceptDefect = parameters(3)
                m_totalDefectArea = parameters(4)
                m_optZCompLevel = parameters(5)
                m_optDiffThresh = parameters(6)
                m_optMinArea = parameters(7)
                For j = 0 To 1999
                    ' Triple j starts at 8 + 3j, e.g. j = 1 reads indexes 11, 12 and 13 as image
                    ' index, judge flag and score.
                    m_imageFileIndex.Add(parameters(8 + (j * 3)))
                    m_judgeResultFlag.Add(parameters(9 + (j * 3)))
                    m_score.Add(parameters(10 + (j * 3)))
                Next

                m_areaMrgn = parameters(6008)
            Else
                Throw New InvalidOperationException("imageFileProperty is data format error")
            End If
        End If
    End Sub

    Public ReadOnly Property MissCount As String
        Get
            Return m_missCount
        End Get
    End Property

    Public ReadOnly Property ErrorCount As String
        Get
            Return m_errorCount
        End Get
    End Property

    Public ReadOnly Property OverCount As String
        Get
            Return m_overCount
        End Get
    End Property

    Public ReadOnly Property OptZCompLevel As String
        Get
            Return m_optZCompLevel
        End Get
    End Property

    Public ReadOnly Property OptDiffThresh As String
        Get
            Return m_optDiffThresh
        End Get
    End Property

    Public ReadOnly Property OptMinArea As String
        Get
            Return m_optMinArea
        End Get
    End Property

    ''' <summary>
    ''' Default property, so param(i) returns slot i's image index converted with CInt; callers
    ''' treat -1 as the first unused slot.
    ''' </summary>
    Default Public ReadOnly Property ImageFileIndex(ByVal index As Integer) As Integer
        Get
            Return CInt(m_imageFileIndex(index))
        End Get
    End Property

    ''' <summary>
    ''' Returns the live list rather than a copy, so changes made through it are included in the
    ''' next save.
    ''' </summary>
    Public ReadOnly Property JudgeResultFlag As List(Of String)
        Get
            Return m_judgeResultFlag
        End Get
    End Property

    Public ReadOnly Property Score As List(Of String)
        Get
            Return m_score
        End Get
    End Property

    Public ReadOnly Property JudgeResultFlag(ByVal index As Integer) As String
        Get
            Return m_judgeResultFlag(index)
        End Get
    End Property

    Public ReadOnly Property Score(ByVal index As Integer) As String
        Get
            Return m_score(index)
        End Get
    End Property

    Public Sub SaveOptimizationParameter(ByVal parameterIndexNo As Integer)
        Dim strData As String
        strData = m_missCount & ":" _
        & m_errorCount & ":" _
        & m_overCount & ":" _
        & m_maxAreaExceptDefect & ":" _
        & m_totalDefectArea & ":" _
        & m_optZCompLevel & ":" _
        & m_optDiffThresh & ":" _
        & m_optMinArea
        ' Requires all three lists to hold 2000 entries, which only a constructor that parsed a
        ' non-empty string provides.
        For k = 0 To 1999
            strData = strData & ":" & m_imageFileIndex(k)
            strData = strData & ":" & m_judgeResultFlag(k)
            strData = strData & ":" & m_score(k)
        Next

        strData = strData & ":" & m_areaMrgn

        ' Written under the same indexed key the constructor reads in mode 0, so the list position
        ' passed in decides which stored entry is overwritten.
        FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "settingOptimization.optimizationParameterList.parameter" & parameterIndexNo.ToString("0"), strData)
    End Sub

    Public Sub SaveBatchMeasurementParameter(ByVal parameterIndexNo As Integer)
        Dim strData As String
        strData = m_missCount & ":" _
        & m_errorCount & ":" _
        & m_overCount & ":" _
        & m_maxAreaExceptDefect & ":" _
        & m_totalDefectArea & ":" _
        & m_optZCompLevel & ":" _
        & m_optDiffThresh & ":" _
        & m_optMinArea
        For k = 0 To 1999
            strData = strData & ":" & m_imageFileIndex(k)
            strData = strData & ":" & m_judgeResultFlag(k)
            strData = strData & ":" & m_score(k)
        Next

        strData = strData & ":" & m_areaMrgn

        ' Always writes the single batch key that the constructor reads outside mode 0, whatever
        ' parameterIndexNo is.
        FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "SettingOptimization.BatchMeasureParameterList.parameter", strData)
    End Sub
End Class
