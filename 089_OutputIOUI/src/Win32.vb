''' <summary>The scroll bar constants the preview passes to GetScrollInfo.</summary>
Module Win32

    ''' <summary>SIF_RANGE Or SIF_PAGE Or SIF_POS Or SIF_TRACKPOS.</summary>
    Public Const SIF_ALL As Integer = &H17
    Public Const SB_VERT As Integer = 1

End Module
