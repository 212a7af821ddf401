''' <summary>
''' Returns the disable unit number of a unit by making calls into the native library in a fixed
''' order on one shared handle. Ex0 fills the handle and unit counts for a scene, and Ex1 takes that
''' handle and a unit number. GetUnitTitleIdent reads the title, ident and disable value from it,
''' and Ex2 is called with the handle last.
''' </summary>
Public Module DisableUnit2

  Private Declare Unicode Function GetUnitTitleAndItemIdentEx0 Lib "FZ-VBSupport.dll" ( _
      sceneNo As Integer, ByRef totalUnitCount As Integer, _
      ByRef unitCount As Integer, ByRef data As IntPtr) As Integer

  Private Declare Unicode Function GetUnitTitleAndItemIdentEx1 Lib "FZ-VBSupport.dll" ( _
      sceneNo As Integer, unitNo As Integer, _
      ByRef unitCount As Integer, data As IntPtr) As Integer

  Private Declare Unicode Function GetUnitTitleAndItemIdentEx2 Lib "FZ-VBSupport.dll" ( _
      data As IntPtr) As Integer

  ''' <summary>
  ''' 指定されたユニット番号のディセーブルユニット番号を返します。
  ''' </summary>
  Public Function GetDisableUnit(unitNo As Integer) As Integer
    Return GetDisableUnit(-1, unitNo)
  End Function

  ''' <summary>
  ''' 指定されたユニット番号のディセーブルユニット番号を返します。
  ''' </summary>
  Public Function GetDisableUnit(sceneNo As Integer, unitNo As Integer) As Integer

    Dim totalUnitCount As Integer = 0
    Dim unitCount As Integer = 0
    Dim data As IntPtr = New IntPtr(0)
    Dim unitTitle As String = Nothing
    Dim unitIdent As String = Nothing
    Dim disable As Integer = 0

    If GetUnitTitleAndItemIdentEx0( _
        sceneNo, totalUnitCount, unitCount, data) <> 0 Then
      ' A nonzero result from Ex0 resets both counts to zero, yet the call sequence still
      ' continues with whatever handle Ex0 left.
      totalUnitCount = 0
      unitCount = 0
    End If

    GetUnitTitleAndItemIdentEx1(sceneNo, unitNo, unitCount, data)

    ' Wrapping data in parentheses passes a copy, so even a ByRef parameter cannot replace the
    ' local handle that is later given to Ex2.
    GetUnitTitleIdent((data), unitTitle, unitIdent, disable)

    GetUnitTitleAndItemIdentEx2(data)

    Return disable

  End Function

End Module
