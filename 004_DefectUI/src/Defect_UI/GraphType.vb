' Enumerates kinds of values, with members named after data types.
Namespace Defect_UI
Public Enum GraphType
    Float
    int
    ''' <summary>
    ''' Brackets let the reserved words double and String serve as member names.
    ''' </summary>
    [double]
    DateTime
    [String]
End Enum
End Namespace
