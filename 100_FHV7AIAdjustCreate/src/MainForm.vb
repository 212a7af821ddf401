' A form where the user types a job name and picks one of three programs. Load fills the captions
' from a Japanese text resource and from the program names and descriptions, then applies the
' theme. The theme is applied again whenever the theme component reports a change. Clicking a
' program button stores an identifier and a program name, then closes the form. The caller reads
' JobName, ProgramName and ProgramIdent after the form closes.
Imports FHV7AI_Common.Json
Imports FZ_PanDAForm.FZ_Like.FormsXP
Imports FZ_PanDAForm.JobControl

Public Class MainForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ' ジョブ名
    Public ReadOnly Property JobName As String
        Get
            ' Backslashes and semicolons become underscores, so "a\b;c" yields "a_b_c"; every
            ' other character is kept as typed.
            Return tbJobName.Text.Replace("\", "_").Replace(";", "_")
        End Get
    End Property

    '選択されたプログラム（JOB名）
    Private _programName As String = ""
    ''' <summary>
    ''' Both fields stay empty until a program button is clicked, so an empty value after closing
    ''' means the form was closed without a choice.
    ''' </summary>
    Private _programIdent As String = ""
    Public ReadOnly Property ProgramName As String
        Get
            Return _programName
        End Get
    End Property
    Public ReadOnly Property ProgramIdent As String
        Get
            Return _programIdent
        End Get
    End Property


    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim f As String = Reflection.Assembly.GetExecutingAssembly.GetName.Name

        ' The returned handle must stay open for every GetText call below and is released by
        ' CloseTextData, so any new GetText call must come before that release.
        Dim d As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData(Reflection.Assembly.GetExecutingAssembly.GetName.Name, FZ_FormBase.FZ_FormBase.LanguageType.Japanese)

        Me.Text = FZ_FormBase.FZ_FormBase.GetText(d, "Title")

        CommonHeader1.Mode = FZ_FormBase.FZ_FormBase.GetText(d, "ModeAdjust")
        Dim n As Integer = FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo()
        ' The scene group number gets a trailing dot, so group 3 shows as "3.".
        CommonHeader1.Job = n.ToString & "."
        CommonHeader1.SetProgramLabel(FZ_FormBase.FZ_FormBase.GetText(d, "InitialProgram"))
        ' The resource marks line breaks with the "{crlf}" placeholder, which becomes a real CR/LF
        ' here.
        CommonHeader1.GuideText = FZ_FormBase.FZ_FormBase.GetText(d, "Guidance").Replace("{crlf}", vbCrLf)

        NLabel5.Text = FZ_FormBase.FZ_FormBase.GetText(d, "JobName")

        NLabel1.Text = FZ_FormBase.FZ_FormBase.GetText(d, "Programs")


        NToolTip1.SetToolTip(btnOSK, FZ_FormBase.FZ_FormBase.GetText(d, "OnScreenKeyboard"))

        FZ_FormBase.FZ_FormBase.CloseTextData(d)

        NLabel2.Text = FHV7AI_Common.MultiLang.ProgramName("Presense")
        NLabel3.Text = FHV7AI_Common.MultiLang.ProgramName("Classification")
        NLabel4.Text = FHV7AI_Common.MultiLang.ProgramName("SimpleInspection")

        NButton1.Text = FHV7AI_Common.MultiLang.ProgramDescription("Presense")
        NButton2.Text = FHV7AI_Common.MultiLang.ProgramDescription("Classification")
        NButton3.Text = FHV7AI_Common.MultiLang.ProgramDescription("SimpleInspection")
        'テーマ反映
        ApplyThemeSetting()
    End Sub

    Public Sub ApplyThemeSetting()
        Dim theme = ThemeComponent1.Theme
        Me.Font = theme.BodyFont
        Me.BackColor = theme.BackColor

        'CommonHeaderのテーマ設定を上書きしてしまうので
        'ヘッダに一度も触れていない場合は、ここでテーマを設定する
        CommonHeader1.Theme = ThemeComponent1
        pnlSettingName.BackColor = theme.PanelColor
        pnlProgram.BackColor = theme.PanelColor
        pnlProgram1.BackColor = theme.BackColor
        pnlProgram2.BackColor = theme.BackColor
        pnlProgram3.BackColor = theme.BackColor
    End Sub

    Private Sub ThemeComponent1_ThemeChanged(sender As Object, e As EventArgs) Handles ThemeComponent1.ThemeChanged
        ApplyThemeSetting()
    End Sub

    Private Sub btnOSK_Click(sender As Object, e As EventArgs) Handles btnOSK.Click
        Try
            ' キーボードのウインドウを表示する
            Process.Start("osk.exe")
        Catch ex As Exception
            ' A failed launch is only written to the console; the user sees no message and the
            ' form stays open.
            Console.WriteLine("Failed to start OSK.exe: " & ex.Message)
        End Try
    End Sub

    Private Sub NButton1_Click(sender As Object, e As EventArgs) Handles NButton1.Click
        ' Presense and Classification share the DnnClassify identifier, so only ProgramName tells
        ' them apart.
        _programIdent = "DnnClassify"
        _programName = "Presense"
        Me.Close()
    End Sub
    Private Sub NButton2_Click(sender As Object, e As EventArgs) Handles NButton2.Click
        _programIdent = "DnnClassify"
        _programName = "Classification"
        Me.Close()
    End Sub
    Private Sub NButton3_Click(sender As Object, e As EventArgs) Handles NButton3.Click
        _programIdent = "AiDnnInspectLite"
        _programName = "SimpleInspection"
        Me.Close()
    End Sub
End Class
