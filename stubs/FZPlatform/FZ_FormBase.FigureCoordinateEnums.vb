' Stand-in for the controller's platform: the settings the figure editor and the coordinate
' setting take, as the processing items' designers name them.
Namespace FZ_FormBase

    Public Enum CIRCLEMODE
        NORMAL = 0
        AIRY = 1
    End Enum

    Public Enum FigureItem
        Normal = 0
    End Enum

    Public Enum CalibrationMode
        CalibrationUndo = 0
        CalibrationDo = 1
    End Enum

    Public Enum Scroll
        ScrollUndo = 0
        ScrollDo = 1
    End Enum

    Public Enum OutPutCoordinate
        CoordinateCommon = 0
    End Enum

End Namespace
