''' <summary>
''' Empty abstract base type that the integer and double configuration classes inherit from, adding
''' no members.
''' </summary>
Public MustInherit Class IOCommonConfig
End Class

Public Class IntegerConfig
    Inherits IOCommonConfig

End Class

Public Class DoubleConfig
    Inherits IOCommonConfig

End Class
