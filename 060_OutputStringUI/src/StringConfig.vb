''' <summary>
''' Decodes one signed integer into a length limit and a side, and encodes them back. The
''' constructor fixes all fields once, and the read-only properties expose them, so the object can't
''' change. GetLength performs the reverse encoding.
''' </summary>
Public Class StringConfig
  Private m_intData As Integer
  Private m_blnIsAuto As Boolean
  Private m_intMaxLength As Integer
  Private m_enmLocation As LocationTypes

  Public Enum LocationTypes As Integer
    Auto
    Left
    Right
  End Enum

  Public Sub New(ByVal data As Integer)
    m_intData = data

    ' Zero means automatic placement with no length limit.
    If data = 0 Then
      m_blnIsAuto = True
      m_intMaxLength = 0
      m_enmLocation = LocationTypes.Auto
    Else
      m_blnIsAuto = False
      ' The magnitude is the limit and the sign picks the side: -15 gives MaxLength 15 with
      ' Location Right.
      m_intMaxLength = Math.Abs(data)

      If data > 0 Then
        m_enmLocation = LocationTypes.Left
      Else
        m_enmLocation = LocationTypes.Right
      End If
    End If
  End Sub

#Region "Properties"

  Public ReadOnly Property Data() As Integer
    Get
      Return m_intData
    End Get
  End Property

  Public ReadOnly Property IsAuto() As Boolean
    Get
      Return m_blnIsAuto
    End Get
  End Property

  Public ReadOnly Property MaxLength() As Integer
    Get
      Return m_intMaxLength
    End Get
  End Property

  Public ReadOnly Property Location() As LocationTypes
    Get
      Return m_enmLocation
    End Get
  End Property

#End Region

  ''' <summary>
  ''' GetLength(10, Right) returns -10, which New decodes back to MaxLength 10 and Right. Auto
  ''' ignores the length and returns 0.
  ''' </summary>
  Public Shared Function GetLength(ByVal length As Integer, ByVal location As LocationTypes) As Integer
    Select Case location
      Case LocationTypes.Left
        Return length
      Case LocationTypes.Right
        Return -length
      Case LocationTypes.Auto
        Return 0
    End Select
  End Function

End Class
