Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  The images of My\Resources.resx (blank placeholders), as the resource designer gives them.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Class Resources

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("CalibrationP_UI.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Shared ReadOnly Property icon_right() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("icon_right"), System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace
