''' <summary>
''' Declares forty subclasses of ExecuteBtn_setting, numbered 1 to 40. None of them adds, overrides
''' or hides any member, so each one inherits all its state and behavior unchanged from the base
''' class. Because each is still a distinct type, code can tell them apart by runtime type even
''' though their bodies are identical.
''' </summary>
Public Class ExecuteBtn_1_setting
    Inherits ExecuteBtn_setting
End Class
''' <summary>
''' A class with no declared constructor gets only an implicit parameterless one, which calls the
''' base class's parameterless constructor. Any base constructor that takes arguments therefore
''' can't be reached through these types. An instance of one numbered class can't be cast to another
''' numbered class, only to ExecuteBtn_setting.
''' </summary>
Public Class ExecuteBtn_2_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_3_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_4_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_5_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_6_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_7_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_8_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_9_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_10_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_11_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_12_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_13_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_14_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_15_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_16_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_17_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_18_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_19_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_20_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_21_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_22_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_23_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_24_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_25_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_26_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_27_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_28_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_29_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_30_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_31_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_32_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_33_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_34_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_35_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_36_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_37_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_38_setting
    Inherits ExecuteBtn_setting
End Class
Public Class ExecuteBtn_39_setting
    Inherits ExecuteBtn_setting
End Class
''' <summary>
''' This is the last class in the numbered series. Another one would follow the same pattern: an
''' Inherits line with an empty body.
''' </summary>
Public Class ExecuteBtn_40_setting
    Inherits ExecuteBtn_setting
End Class
