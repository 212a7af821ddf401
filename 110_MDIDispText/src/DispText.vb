''' <summary>
''' DispText panel: the text a unit holds under a data name, after the caption of its setting, in
''' the font size of its setting; read again on every display update.
''' SettingData: "fontSize,unitNo,dataIdent,caption".
''' </summary>
Public Class DispText
    Inherits FZ_PanDA.FZ_PanDA_MDIBase

    ''' <summary>
    ''' The label fills the panel and shows the whole result; ShowText replaces its Text and Font on
    ''' every call, so nothing set on it elsewhere survives an update.
    ''' </summary>
    Friend WithEvents lblText As New Label

    Public Sub New()
        lblText.Name = "lblText"
        lblText.Dock = DockStyle.Fill
        ' With mnemonics off, an "&" in the caption or in the unit's value is shown as typed
        ' instead of being taken as an access-key marker and hidden.
        lblText.UseMnemonic = False
        Me.Controls.Add(lblText)
        ' The last child index is the back of the z-order, so any controls the base class has
        ' added are drawn over the label rather than covered by it.
        Me.Controls.SetChildIndex(lblText, Me.Controls.Count - 1)
    End Sub

    Public Shared ReadOnly Property DefaultSetting() As String
        Get
            ' Font size 12, unit 0, data name UnitTitle and an empty caption, in the field order
            ' GetFields reads.
            Return "12,0,UnitTitle,"
        End Get
    End Property

    ''' <summary>The fields of a setting: {fontSize, unitNo, dataIdent, caption}.</summary>
    Public Shared Function GetFields(ByVal settingData As String) As String()
        ' Appending three commas makes sure the split yields four elements, and the limit of 4
        ' leaves any further commas inside the caption. For example "12,0,UnitTitle," becomes
        ' "12,0,UnitTitle,,,," and splits into "12", "0", "UnitTitle" and ",,,"; an empty setting
        ' gives four empty strings. Because the padding ends up in the caption, every reader of
        ' field 3 trims trailing commas.
        Return (settingData & ",,,").Split(New Char() {","c}, 4)
    End Function

    Protected Overrides Sub SettingDataChange()
        ' The text is rebuilt from the new setting before the base class handles the change.
        ShowText()
        MyBase.SettingDataChange()
    End Sub

    Public Overrides Sub MeasureDispProc()
        ' Reading the unit again on each display update keeps the shown value in step with the
        ' measurement.
        ShowText()
        MyBase.MeasureDispProc()
    End Sub

    Public Overrides Sub SceneChangeProc(ByVal initial As Boolean)
        ' The text is rebuilt after a scene change too, before the base class handles it.
        ShowText()
        MyBase.SceneChangeProc(initial)
    End Sub

    ''' <summary>
    ''' Builds the label from the four fields of SettingData: it asks for the unit's data under the
    ''' data name, sets the font size and writes caption plus value.
    ''' </summary>
    Private Sub ShowText()
        Dim fields() As String = GetFields(SettingData)
        ' If GetUnitData leaves value as it is, the label shows the caption alone.
        Dim value As String = ""
        ' Val reads only a leading number, so an empty or non-numeric unit field gives unit 0, and
        ' "3x" gives 3.
        FZ_FormBase.FZ_FormBase.GetUnitData(CInt(Val(fields(1))), fields(2), value)
        ' The size is at least 1 because Font rejects sizes of zero or less; an empty, zero or
        ' non-numeric size field becomes 1, while "12" stays 12. The font name is kept and a new
        ' Font is made on each call.
        lblText.Font = New Font(lblText.Font.Name, Math.Max(1, CInt(Val(fields(0)))))
        ' The trailing commas come from the padding in GetFields. The value follows the caption
        ' with no separator, so a caption "Temp: " and a value "25" show as "Temp: 25".
        lblText.Text = fields(3).TrimEnd(","c) & value
    End Sub

End Class
''' <summary>The panels FZ_PanDA lists; each names its own DefaultSetting, which FZ_PanDA reads from the panel's class.</summary>
Public Class DispText_1
    Inherits DispText
    ''' <summary>
    ''' DispText_1 to DispText_40 add no behaviour; each redeclares the shared DefaultSetting with
    ''' Shadows and sets it from DispText.DefaultSetting, so a change to the base value reaches all
    ''' forty.
    ''' </summary>
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_2
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_3
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_4
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_5
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_6
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_7
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_8
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_9
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_10
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_11
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_12
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_13
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_14
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_15
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_16
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_17
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_18
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_19
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_20
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_21
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_22
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_23
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_24
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_25
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_26
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_27
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_28
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_29
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_30
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_31
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_32
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_33
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_34
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_35
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_36
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_37
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_38
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
Public Class DispText_39
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
''' <summary>
''' A further panel class follows the same two lines: inherit DispText and shadow DefaultSetting
''' from it.
''' </summary>
Public Class DispText_40
    Inherits DispText
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispText.DefaultSetting
End Class
