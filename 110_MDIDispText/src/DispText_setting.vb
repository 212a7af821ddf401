''' <summary>
''' Declares forty numbered classes, DispText_1_setting through DispText_40_setting, each deriving
''' from DispText_setting and adding no members of its own. Every instance therefore behaves exactly
''' as the base class does, and only the type differs. Code can tell the forty apart by type while
''' they share one implementation. A change to DispText_setting reaches all forty at once.
''' </summary>
Public Class DispText_1_setting
    Inherits DispText_setting
End Class
''' <summary>
''' With no constructor declared, this class gets only the implicit parameterless one, which calls
''' the base's parameterless constructor; other base constructors are not inherited.
''' </summary>
Public Class DispText_2_setting
    Inherits DispText_setting
End Class
Public Class DispText_3_setting
    Inherits DispText_setting
End Class
Public Class DispText_4_setting
    Inherits DispText_setting
End Class
Public Class DispText_5_setting
    Inherits DispText_setting
End Class
Public Class DispText_6_setting
    Inherits DispText_setting
End Class
''' <summary>
''' Because these types add nothing, treating any of them as DispText_setting loses no state.
''' </summary>
Public Class DispText_7_setting
    Inherits DispText_setting
End Class
Public Class DispText_8_setting
    Inherits DispText_setting
End Class
Public Class DispText_9_setting
    Inherits DispText_setting
End Class
Public Class DispText_10_setting
    Inherits DispText_setting
End Class
Public Class DispText_11_setting
    Inherits DispText_setting
End Class
Public Class DispText_12_setting
    Inherits DispText_setting
End Class
Public Class DispText_13_setting
    Inherits DispText_setting
End Class
Public Class DispText_14_setting
    Inherits DispText_setting
End Class
Public Class DispText_15_setting
    Inherits DispText_setting
End Class
Public Class DispText_16_setting
    Inherits DispText_setting
End Class
Public Class DispText_17_setting
    Inherits DispText_setting
End Class
Public Class DispText_18_setting
    Inherits DispText_setting
End Class
Public Class DispText_19_setting
    Inherits DispText_setting
End Class
''' <summary>
''' A member added to one numbered class stays local to that class, so shared behaviour belongs in
''' DispText_setting.
''' </summary>
Public Class DispText_20_setting
    Inherits DispText_setting
End Class
Public Class DispText_21_setting
    Inherits DispText_setting
End Class
Public Class DispText_22_setting
    Inherits DispText_setting
End Class
Public Class DispText_23_setting
    Inherits DispText_setting
End Class
Public Class DispText_24_setting
    Inherits DispText_setting
End Class
Public Class DispText_25_setting
    Inherits DispText_setting
End Class
Public Class DispText_26_setting
    Inherits DispText_setting
End Class
Public Class DispText_27_setting
    Inherits DispText_setting
End Class
Public Class DispText_28_setting
    Inherits DispText_setting
End Class
Public Class DispText_29_setting
    Inherits DispText_setting
End Class
Public Class DispText_30_setting
    Inherits DispText_setting
End Class
Public Class DispText_31_setting
    Inherits DispText_setting
End Class
Public Class DispText_32_setting
    Inherits DispText_setting
End Class
Public Class DispText_33_setting
    Inherits DispText_setting
End Class
Public Class DispText_34_setting
    Inherits DispText_setting
End Class
Public Class DispText_35_setting
    Inherits DispText_setting
End Class
Public Class DispText_36_setting
    Inherits DispText_setting
End Class
Public Class DispText_37_setting
    Inherits DispText_setting
End Class
Public Class DispText_38_setting
    Inherits DispText_setting
End Class
Public Class DispText_39_setting
    Inherits DispText_setting
End Class
''' <summary>
''' The numbering stops at 40, so a forty-first variant needs its own declaration here.
''' </summary>
Public Class DispText_40_setting
    Inherits DispText_setting
End Class
