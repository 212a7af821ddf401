''' <summary>
''' Applies a fixed-width setting string to a text label: font size, text colour, background colour
''' and display text. SettingDataChange parses each field by position, converts escape markers,
''' passes the text through GetLanguageString, then calls the base handler.
''' </summary>
Public Class LabelWindow

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Protected Overrides Sub SettingDataChange()

        ' Layout: chars 0–3 size, 5–13 text RGB, 15–23 background RGB, from 25 text. The default
        ' gives size 10, black text, background (212,208,200).
        Dim FontSize As Integer = Integer.Parse(SettingData.Substring(0, 4))
        Dim R As Integer = Integer.Parse(SettingData.Substring(5, 3))
        Dim G As Integer = Integer.Parse(SettingData.Substring(8, 3))
        Dim B As Integer = Integer.Parse(SettingData.Substring(11, 3))
        Dim BR As Integer = Integer.Parse(SettingData.Substring(15, 3))
        Dim BG As Integer = Integer.Parse(SettingData.Substring(18, 3))
        Dim BB As Integer = Integer.Parse(SettingData.Substring(21, 3))
        Dim dispstr As String = ""
        ' Substring(25) throws on strings shorter than 25 characters. The catch keeps dispstr at
        ' its initial value.
        Try
            ' "[/n]" becomes a line break and "[//]" becomes a backslash.
            dispstr = SettingData.Substring(25).Replace("[/n]", vbCrLf).Replace("[//]", "\")
        Catch ex As Exception

        End Try

        Dim Fnt As New Font(Label1.Font.Name, FontSize, FontStyle.Regular)
        Label1.Font = Fnt

        Label1.Text = FZ_FormBase.FZ_FormBase.GetLanguageString(dispstr)
        Label1.ForeColor = Color.FromArgb(R, G, B)
        Label1.BackColor = Color.FromArgb(BR, BG, BB)
        ' The backing panel copies the label's background so both areas match.
        pnlBackcolor.BackColor = Label1.BackColor

        MyBase.SettingDataChange()
    End Sub

    Public Shared ReadOnly Property DefaultSetting() As String
        Get
            Return "0010,000000000,212208200,"
        End Get
    End Property

End Class
