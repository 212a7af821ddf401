Imports System.Xml.Serialization

''' <summary>
''' Each of the forty classes adds no members. Its settings and behavior come entirely from
''' DispSetupBtn_setting, so a change there applies to every button alike.
''' </summary>
Public Class DispSetupBtn_1_setting
    Inherits DispSetupBtn_setting
End Class
''' <summary>
''' Each class is a distinct type rather than an alias, so an exact type check can tell it apart
''' from its siblings, while a variable or parameter typed as DispSetupBtn_setting accepts an
''' instance of any of them.
''' </summary>
Public Class DispSetupBtn_2_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_3_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_4_setting
    Inherits DispSetupBtn_setting
End Class
''' <summary>
''' With no constructor written, Visual Basic supplies a public parameterless one that only calls
''' the base parameterless constructor, so the base must keep an accessible one or these classes
''' stop compiling.
''' </summary>
Public Class DispSetupBtn_5_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_6_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_7_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_8_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_9_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_10_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_11_setting
    Inherits DispSetupBtn_setting
End Class
''' <summary>
''' None of these classes is marked NotInheritable, so each can itself serve as a base class.
''' </summary>
Public Class DispSetupBtn_12_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_13_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_14_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_15_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_16_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_17_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_18_setting
    Inherits DispSetupBtn_setting
End Class
''' <summary>
''' Since nothing is overridden, any Overridable member called on an instance here runs the base
''' implementation.
''' </summary>
Public Class DispSetupBtn_19_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_20_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_21_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_22_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_23_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_24_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_25_setting
    Inherits DispSetupBtn_setting
End Class
''' <summary>
''' Reflection reports each class under its own name; for example, the Name of
''' GetType(DispSetupBtn_26_setting) is "DispSetupBtn_26_setting", so renaming one changes what such
''' code sees.
''' </summary>
Public Class DispSetupBtn_26_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_27_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_28_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_29_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_30_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_31_setting
    Inherits DispSetupBtn_setting
End Class
''' <summary>
''' Giving one class its own Overrides or Shadows member would make that button's settings differ
''' from every other, ending the sameness the rest of the classes keep.
''' </summary>
Public Class DispSetupBtn_32_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_33_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_34_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_35_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_36_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_37_setting
    Inherits DispSetupBtn_setting
End Class
Public Class DispSetupBtn_38_setting
    Inherits DispSetupBtn_setting
End Class
''' <summary>
''' The numbering runs from 1 to 40 without gaps, each number used once.
''' </summary>
Public Class DispSetupBtn_39_setting
    Inherits DispSetupBtn_setting
End Class
''' <summary>
''' Like the classes before it, this one only inherits. A further button class written the same way
''' would get exactly the same settings.
''' </summary>
Public Class DispSetupBtn_40_setting
    Inherits DispSetupBtn_setting
End Class
