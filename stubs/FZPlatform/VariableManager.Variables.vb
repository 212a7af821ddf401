' Stand-in for the controller's platform: VariableManager's scene and system variables and the
' control that names one. Scene variables live in the [Variables] section of the current scene
' file, system variables in the [Variables] section of system.ini (name=value).
Imports FZPlatform

Namespace VariableManager

    ''' <summary>The variables of the current scene.</summary>
    Partial Public Class SceneVariableAPI

        Protected Overridable Function Store() As IniFile
            Return DataStore.SceneIni(DataStore.CurrentSceneNo())
        End Function

        Public Function GetValue(ByVal name As String) As String
            Return Store().GetValue("Variables", name, "")
        End Function

        Public Sub SetValue(ByVal name As String, ByVal value As String)
            Store().SetValue("Variables", name, value)
        End Sub

    End Class

    ''' <summary>The variables of the system.</summary>
    Partial Public Class SystemVariableAPI
        Inherits SceneVariableAPI

        Protected Overrides Function Store() As IniFile
            Return DataStore.SystemIni()
        End Function

    End Class

End Namespace

Namespace VariableManager.Control

    ''' <summary>Names a variable of its Context (scene or system variables): the name is typed in.</summary>
    Partial Public Class VariableSet
        Inherits System.Windows.Forms.UserControl

        Friend WithEvents txtVariable As New System.Windows.Forms.TextBox

        Public Sub New()
            txtVariable.Name = "txtVariable"
            txtVariable.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Controls.Add(txtVariable)
        End Sub

        Public Property Context() As SceneVariableAPI

        Public Property ScopeFilter() As String = "*"

        Public Property Variable() As String
            Get
                Return txtVariable.Text.Trim()
            End Get
            Set(ByVal value As String)
                txtVariable.Text = value
            End Set
        End Property

    End Class

End Namespace
