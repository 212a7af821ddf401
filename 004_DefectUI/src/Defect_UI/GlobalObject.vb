Imports System.IO

Namespace Defect_UI
''' <summary>
''' Module fields are program-wide: one shared reader slot, one shared writer slot.
''' </summary>
Public Module GlobalObject
    'Parse, read, write 같은 Io object 를 global variable로 선언
    Public StreamWriter As StreamWriter
    Public StreamReader As StreamReader
End Module
End Namespace
