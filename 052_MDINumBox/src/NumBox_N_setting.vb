''' <summary>The settings dialogs FZ_PanDA opens for NumBox_3 ... NumBox_7 (the panel's class name plus "_setting").</summary>
Public Class NumBox_3_setting
    Inherits NumBox_setting
End Class
Public Class NumBox_4_setting
    Inherits NumBox_setting
End Class
Public Class NumBox_5_setting
    Inherits NumBox_setting
End Class
Public Class NumBox_6_setting
    Inherits NumBox_setting
End Class
Public Class NumBox_7_setting
    Inherits NumBox_setting
End Class
