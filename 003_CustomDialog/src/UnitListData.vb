Imports System.Runtime.InteropServices

Friend Module UnitListData

  ''' <summary>
  ''' Reads the unit record that GetUnitTitleAndItemIdentEx1 of FZ-VBSupport.dll leaves in data:
  ''' the disable setting (Int32), then the unit title and the item ident (NUL-terminated UTF-16).
  ''' A zero handle (the unit list could not be opened) leaves the arguments as they are.
  ''' </summary>
  Public Sub GetUnitTitleIdent(data As IntPtr, ByRef unitTitle As String, _
      ByRef unitIdent As String, ByRef disable As Integer)

    If data = IntPtr.Zero Then Return

    disable = Marshal.ReadInt32(data)
    unitTitle = Marshal.PtrToStringUni(IntPtr.Add(data, 4))
    unitIdent = Marshal.PtrToStringUni(IntPtr.Add(data, 4 + (unitTitle.Length + 1) * 2))

  End Sub

End Module
