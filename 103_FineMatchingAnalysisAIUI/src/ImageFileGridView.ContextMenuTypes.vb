Partial Public Class ImageFileGridView

    ''' <summary>The context menu of the learning page's list (CustomContextMenuStrip).</summary>
    Public Enum CustomContextMenuType
        ' 1: learning and comment.
        GuidMark = 1
    End Enum

    ''' <summary>The context menus of the optimisation page's lists (CustomContextMenuStrip).</summary>
    Public Enum ContextMenuStripType
        ' No menu until the page sets one.
        None = -1
        ' 2: NG, PEND, comment and learning (the OK list).
        LearningEnable = 2
        ' 3: OK, PEND, comment and annotation (the NG list).
        AnnotationEnable = 3
    End Enum

End Class
