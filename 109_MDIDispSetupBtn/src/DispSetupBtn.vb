''' <summary>
''' DispSetupBtn panel: a button with the caption of its setting that opens the setup window of
''' the unit its setting names, measurement stopped meanwhile. SettingData: "unitNo,caption".
''' </summary>
Public Class DispSetupBtn
    Inherits FZ_PanDA.FZ_PanDA_MDIBase

    ''' <summary>
    ''' The panel's only own control; WithEvents is what lets btnSetup_Click below attach to it
    ''' through its Handles clause.
    ''' </summary>
    Friend WithEvents btnSetup As New Button

    Public Sub New()
        btnSetup.Name = "btnSetup"
        btnSetup.Dock = DockStyle.Fill
        Me.Controls.Add(btnSetup)
        ' Index Count - 1 is the back of the z-order, so any control the base panel holds is drawn
        ' over the filling button rather than hidden by it.
        Me.Controls.SetChildIndex(btnSetup, Me.Controls.Count - 1)
    End Sub

    ''' <summary>
    ''' Unit 0 with an empty caption: GetUnitNo("0,") splits to {"0", ""} and gives 0, and
    ''' GetCaption finds the comma at index 1 and returns the empty rest from index 2.
    ''' </summary>
    Public Shared ReadOnly Property DefaultSetting() As String
        Get
            Return "0,"
        End Get
    End Property

    ''' <summary>The unit of a setting.</summary>
    Public Shared Function GetUnitNo(ByVal settingData As String) As Integer
        ' Only the text before the first comma counts, and Val reads its leading number and stops
        ' at the first other character, so "3,Go" gives 3, "12a,Go" gives 12, and a blank or
        ' non-numeric unit such as ",Go" gives 0; CInt then rounds a fraction, so "2.5" gives 2.
        Return CInt(Val(settingData.Split(","c)(0)))
    End Function

    ''' <summary>The caption of a setting: all after the first ",".</summary>
    Public Shared Function GetCaption(ByVal settingData As String) As String
        ' A missing comma makes IndexOf return -1, so the caption is then the whole setting ("5"
        ' gives caption "5" and unit 5); later commas stay in the caption, as "2,A,B" gives "A,B".
        Return settingData.Substring(settingData.IndexOf(","c) + 1)
    End Function

    ''' <summary>
    ''' Only the caption is refreshed here, since the unit is read from SettingData afresh on each
    ''' click.
    ''' </summary>
    Protected Overrides Sub SettingDataChange()
        btnSetup.Text = GetCaption(SettingData)
        MyBase.SettingDataChange()
    End Sub

    Private Sub btnSetup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSetup.Click
        ' A nonzero result means measurement was not stopped; the handler then leaves without
        ' opening the setup window and without calling MeasureStart.
        If FZ_PanDAForm.FZ_PanDAForm.MeasureStop(0) <> 0 Then Return
        ' The unit comes from the setting at click time; a nonzero result means the setup window
        ' did not open, which only shows an error.
        If FZ_FormBase.FZ_FormBase.SetupUnit(GetUnitNo(SettingData), 0) <> 0 Then
            FZ_CustomControl.SharedClass.ShowMsgScreenOpenErr()
        End If
        ' Reached after every successful stop, whether or not the setup window opened, so
        ' measurement is resumed in both cases; moving this call inside the If would leave
        ' measurement stopped after a failed open.
        FZ_PanDAForm.FZ_PanDAForm.MeasureStart()
    End Sub

End Class
''' <summary>The panels FZ_PanDA lists; each names its own DefaultSetting, which FZ_PanDA reads from the panel's class.</summary>
Public Class DispSetupBtn_1
    Inherits DispSetupBtn
    ''' <summary>
    ''' Shadows hides the base property, so a lookup on DispSetupBtn_1 finds this one; as a Shared
    ''' auto-property it is filled once, on first use of the class, from the base getter, so it
    ''' holds "0,".
    ''' </summary>
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
''' <summary>
''' DispSetupBtn_2 through DispSetupBtn_40 repeat DispSetupBtn_1 and differ only in name; a further
''' panel needs one more class of the same form.
''' </summary>
Public Class DispSetupBtn_2
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_3
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_4
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_5
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_6
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_7
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_8
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_9
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_10
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
''' <summary>
''' Click handling, caption and setting parsing are all inherited; the Handles clause in
''' DispSetupBtn attaches btnSetup_Click for instances of each of these classes too.
''' </summary>
Public Class DispSetupBtn_11
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_12
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_13
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_14
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_15
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_16
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_17
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_18
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_19
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_20
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
''' <summary>
''' None of these classes overrides a method, so a change to DispSetupBtn changes every numbered
''' panel at once.
''' </summary>
Public Class DispSetupBtn_21
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_22
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_23
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_24
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_25
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_26
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_27
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_28
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_29
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_30
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_31
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_32
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_33
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_34
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_35
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_36
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_37
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_38
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
Public Class DispSetupBtn_39
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
''' <summary>
''' The last of the forty; each numbered class keeps its own Shared copy of the default, so editing
''' the initializer here would affect only DispSetupBtn_40.
''' </summary>
Public Class DispSetupBtn_40
    Inherits DispSetupBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = DispSetupBtn.DefaultSetting
End Class
