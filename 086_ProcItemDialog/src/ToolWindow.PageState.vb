Partial Public Class ToolWindow

    ''' <summary>True while the window is the one shown of its page.</summary>
    Public Property IsSelected() As Boolean

    ''' <summary>The judgement the window shows of its settings.</summary>
    Public Property State() As SettingState = SettingState.None

    ''' <summary>The image window the tool window draws on.</summary>
    Public Overridable Property ImageWindow() As FZ_CustomControl.SetupImageWindow

End Class
