' Declares the enumerations for rotation angle, mouse interaction mode, toolbox layout, interface
' language and colour mode.
Imports System.Windows.Forms

Namespace Enumerators
#Region " Enumerator's Definition "

    Public Enum Angle
        a90
        An90
        a180
        An180
    End Enum

    Public Enum MouseMode
        Normal
        Pan
        Zoom
        ''' <summary>
        ''' The trailing underscore keeps the member name from clashing with the Select keyword.
        ''' </summary>
        Select_
    End Enum

    Public Enum ToolBoxMode
        ''' <summary>
        ''' The brackets escape the reserved word Default so it can be a member name.
        ''' </summary>
        [Default]
        CustomOne
    End Enum

    Public Enum LanguageStates
        SrpskiLat
        SrpskiCir
        English
    End Enum

    Public Enum ColorMode
        White_Black
        Grayscale
        Color
    End Enum

#End Region
End Namespace
