' Stand-in for the controller's platform: FHV7AI_Common, the header, theme and plain controls of the
' AI setting windows (100), and MultiLang, the names and descriptions of the AI programs, read from
' the text table FHV7AI_Common.txt (keys ProgramName.<program>, ProgramDescription.<program>).
Imports System.ComponentModel
Imports FZPlatform

Namespace FZ_FormBase
    Partial Public Class FZ_FormBase
        ''' <summary>The language a text table is opened in (the tables here hold one language).</summary>
        Public Enum LanguageType
            Japanese = 0
            English = 1
        End Enum
    End Class
End Namespace

Namespace FHV7AI_Common

    ''' <summary>Colours and fonts of the AI windows.</summary>
    Partial Public Class ThemeDefault
        Public Overridable ReadOnly Property BodyFont As Font = SystemFonts.DefaultFont
        Public Overridable ReadOnly Property BackColor As Color = Color.FromArgb(48, 48, 48)
        Public Overridable ReadOnly Property PanelColor As Color = Color.FromArgb(72, 72, 72)
        Public Overridable ReadOnly Property TextColor As Color = Color.White
    End Class

    ''' <summary>Holds the theme of a window; ThemeChanged tells the window to apply a new one.</summary>
    Partial Public Class ThemeComponent
        Inherits Component
        Private m_theme As ThemeDefault = New ThemeDefault()
        Public Event ThemeChanged As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Theme As ThemeDefault
            Get
                Return m_theme
            End Get
            Set(ByVal value As ThemeDefault)
                m_theme = If(value, New ThemeDefault())
                RaiseEvent ThemeChanged(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ''' <summary>A label with the theme's text colour.</summary>
    Partial Public Class NLabel
        Inherits Label
        Public Enum FontSizeEnum
            Normal
            Large
        End Enum
        Public Property FontSize As FontSizeEnum
        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(ByVal value As Color)
                If Not value.IsEmpty Then ForeColor = value
            End Set
        End Property
        Public Property Theme As ThemeComponent
    End Class

    ''' <summary>A button with an image and a text.</summary>
    Partial Public Class NButton
        Inherits Button
        Public Enum FontSizeEnum
            Normal
            Large
        End Enum
        Public Property FontSize As FontSizeEnum
        Public Property NormalColor As Color
        Public Property NormalTextColor As Color
        Public Property State As Boolean
        Public Property Theme As ThemeComponent
    End Class

    Partial Public Class NToolTip
        Inherits ToolTip
        Public Property Font As Font
    End Class

    ''' <summary>The header of an AI window: mode, job (scene group), program and a guidance text.</summary>
    Partial Public Class CommonHeader
        Inherits UserControl
        Private ReadOnly lblMode As New Label With {.Name = "lblMode", .Location = New Point(8, 8), .AutoSize = True}
        Private ReadOnly lblJob As New Label With {.Name = "lblJob", .Location = New Point(160, 8), .AutoSize = True}
        Private ReadOnly lblProgram As New Label With {.Name = "lblProgram", .Location = New Point(480, 8), .AutoSize = True}
        Private ReadOnly lblGuide As New Label With {.Name = "lblGuide", .Location = New Point(8, 48), .Size = New Size(1200, 64)}
        Private m_theme As ThemeComponent

        Public Sub New()
            Controls.AddRange(New Control() {lblMode, lblJob, lblProgram, lblGuide})
        End Sub

        Public Property Mode As String
            Get
                Return lblMode.Text
            End Get
            Set(ByVal value As String)
                lblMode.Text = value
            End Set
        End Property

        Public Property Job As String
            Get
                Return lblJob.Text
            End Get
            Set(ByVal value As String)
                lblJob.Text = value
            End Set
        End Property

        Public Property Program As String
            Get
                Return lblProgram.Text
            End Get
            Set(ByVal value As String)
                lblProgram.Text = value
            End Set
        End Property

        Public Sub SetProgramLabel(ByVal text As String)
            Program = text
        End Sub

        Public Property GuideText As String
            Get
                Return lblGuide.Text
            End Get
            Set(ByVal value As String)
                lblGuide.Text = value
            End Set
        End Property

        Public Property GuideRtf As String
        Public Property JobSwitchEnabled As String
        Public Property SaveEnabled As String
        Public Property SystemConfigEnabled As String

        Public Property Theme As ThemeComponent
            Get
                Return m_theme
            End Get
            Set(ByVal value As ThemeComponent)
                m_theme = value
                If value IsNot Nothing Then
                    BackColor = value.Theme.PanelColor
                    ForeColor = value.Theme.TextColor
                End If
            End Set
        End Property
    End Class

    ''' <summary>The names and descriptions of the AI programs in the current language.</summary>
    Public Module MultiLang
        Public Function ProgramName(ByVal program As String) As String
            Return TextTable.GetText(TextTable.Open("FHV7AI_Common"), "ProgramName." & program)
        End Function

        Public Function ProgramDescription(ByVal program As String) As String
            Return TextTable.GetText(TextTable.Open("FHV7AI_Common"), "ProgramDescription." & program)
        End Function
    End Module

End Namespace

Namespace FHV7AI_Common.Json
    ''' <summary>(The JSON helpers of the AI windows: none is called here.)</summary>
    Friend Module JsonPlaceholder
    End Module
End Namespace
