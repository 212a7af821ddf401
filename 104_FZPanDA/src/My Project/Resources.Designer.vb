Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  The images of My Project\Resources.resx (blank placeholders), as the resource designer gives them.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("FZ_PanDA.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Login() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Login"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Logout() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Logout"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WheelZoomEnabled() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("WheelZoomEnabled"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WheelZoomDisabled() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("WheelZoomDisabled"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Expansion() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Expansion"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Shrink() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Shrink"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cancel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Cancel"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CopyHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CopyHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EditTableHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EditTableHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PasteHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PasteHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Refresh_16x_Reverse() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Refresh_16x_Reverse"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property action_add_16xLG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("action_add_16xLG"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property books_stack() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("books_stack"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btnEdit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btnEdit"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property openHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("openHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property recycle_bin() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("recycle_bin"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property saveHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("saveHS"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
