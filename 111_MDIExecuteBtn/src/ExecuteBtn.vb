''' <summary>
''' ExecuteBtn panel: a button with the caption of its setting that runs the subroutine of the
''' layout's macro program its setting names. SettingData: "subroutine,caption".
''' </summary>
Public Class ExecuteBtn
    Inherits FZ_PanDA.FZ_PanDA_MDIBase

    ''' <summary>
    ''' The button fills the panel; its text is the caption part of SettingData.
    ''' </summary>
    Friend WithEvents btnExecute As New Button

    Public Sub New()
        btnExecute.Name = "btnExecute"
        ' Docking to Fill makes the whole panel area clickable, whatever size the layout gives the
        ' panel.
        btnExecute.Dock = DockStyle.Fill
        Me.Controls.Add(btnExecute)
        ' Placing the button at the last child index puts it behind any controls the base class
        ' added.
        Me.Controls.SetChildIndex(btnExecute, Me.Controls.Count - 1)
    End Sub

    Public Shared ReadOnly Property DefaultSetting() As String
        Get
            ' An empty subroutine and an empty caption: the button is blank and a click does
            ' nothing until a subroutine is set.
            Return ","
        End Get
    End Property

    ''' <summary>The subroutine of a setting.</summary>
    Public Shared Function GetSubroutine(ByVal settingData As String) As String
        ' The subroutine is the text before the first comma; with no comma it is the whole
        ' setting, and an empty setting gives an empty name. For example "Init,Start" gives
        ' "Init".
        Return settingData.Split(","c)(0)
    End Function

    ''' <summary>The caption of a setting: all after the first ",".</summary>
    Public Shared Function GetCaption(ByVal settingData As String) As String
        ' IndexOf gives -1 when there is no comma, so the caption then starts at 0 and repeats the
        ' whole setting: "Init" gives "Init" as caption. Otherwise further commas stay in the
        ' caption, as "Init,Run, then stop" gives "Run, then stop".
        Return settingData.Substring(settingData.IndexOf(","c) + 1)
    End Function

    ''' <summary>
    ''' The caption is set only here, when the setting changes; no measurement or scene update in
    ''' this class rewrites it.
    ''' </summary>
    Protected Overrides Sub SettingDataChange()
        btnExecute.Text = GetCaption(SettingData)
        ' The base handling runs after the caption is in place.
        MyBase.SettingDataChange()
    End Sub

    ''' <summary>
    ''' Clicking runs the named subroutine through the parent form's Macro_Gosub and reports a
    ''' failure in a dialog.
    ''' </summary>
    Private Sub btnExecute_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExecute.Click
        ' Nothing runs for an empty subroutine name or when the panel has no parent form, so a
        ' button with the default setting does nothing.
        If GetSubroutine(SettingData) = "" OrElse ParentForm Is Nothing Then Return
        ' Any non-zero return of Macro_Gosub counts as a failure; zero means nothing is shown. The
        ' setting is split again here, so the name used is the one current at click time.
        If ParentForm.Macro_Gosub(GetSubroutine(SettingData)) <> 0 Then
            ' The message file is opened only on failure and closed by Using after the text is
            ' shown.
            Using msg As New MsgFile("MDI_ExecuteBtn")
                FZ_CustomControl.MessageDialog.Show(msg.GetText("ExecuteError"))
            End Using
        End If
    End Sub

End Class
''' <summary>The panels FZ_PanDA lists; each names its own DefaultSetting, which FZ_PanDA reads from the panel's class.</summary>
Public Class ExecuteBtn_1
    Inherits ExecuteBtn
    ''' <summary>
    ''' ExecuteBtn_1 to ExecuteBtn_40 add no behaviour; each shadows the shared DefaultSetting and
    ''' sets it from ExecuteBtn.DefaultSetting, so all forty start with the same empty setting.
    ''' </summary>
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_2
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_3
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_4
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_5
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_6
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_7
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_8
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_9
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_10
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_11
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_12
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_13
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_14
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_15
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_16
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_17
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_18
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_19
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_20
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_21
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_22
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_23
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_24
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_25
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_26
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_27
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_28
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_29
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_30
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_31
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_32
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_33
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_34
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_35
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_36
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_37
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_38
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
Public Class ExecuteBtn_39
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
''' <summary>
''' A further panel class follows the same two lines: inherit ExecuteBtn and shadow DefaultSetting
''' from it.
''' </summary>
Public Class ExecuteBtn_40
    Inherits ExecuteBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String = ExecuteBtn.DefaultSetting
End Class
