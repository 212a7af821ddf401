' Stand-in for the controller's platform: the "XP" generation of its form base and controls
' (FZ_FormBaseXP, FZ_CustomControlXP, ProcItemFormXP) that 026 CalibrationP_UI's window is built
' from: a plain form, buttons and a panel.
Namespace FZ_FormBaseXP

    Partial Public Class FZ_BaseFormXP
        Inherits System.Windows.Forms.Form
    End Class

End Namespace

Namespace FZ_CustomControlXP

    Partial Public Class FZ_CustomXPButton
        Inherits Button

        ''' <summary>The form the button belongs to.</summary>
        Public Property FZ_MyParent As Form
    End Class

    ''' <summary>A button the user slides to start: here a plain button showing its text and image.</summary>
    Partial Public Class FZ_CustomSlidingButtonXP
        Inherits Button

        Public Property FZ_MyParent As Form

        Public Property FZ_SlidingText As String

        Public Property FZ_ButtonText As String
            Get
                Return Me.Text
            End Get
            Set(ByVal value As String)
                Me.Text = value
            End Set
        End Property

        Public Property FZ_SlidingImage As Image
            Get
                Return Me.Image
            End Get
            Set(ByVal value As Image)
                Me.Image = value
                Me.ImageAlign = ContentAlignment.MiddleLeft
            End Set
        End Property
    End Class

End Namespace

Namespace ProcItemFormXP

    Partial Public Class VersionPanel
        Inherits Panel
    End Class

End Namespace
