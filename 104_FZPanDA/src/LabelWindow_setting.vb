' Settings form for a label window. It unpacks a fixed-width setting string into a font size,
' foreground and background RGB values and label text, lets the user edit them, and packs them
' back into the same layout. LoadSettingData and SaveSettingData must stay mirror images, because
' fields are found by fixed character offsets. Text resources are opened in the constructor and
' closed when the form closes.
Imports FZ_CustomControl
Public Class LabelWindow_setting
    Inherits FZ_PanDA_MDIBase_Setting

    ''' <summary>
    ''' The six colour components hold the chosen colours between the dialog handlers and saving;
    ''' the preview panels only display them.
    ''' </summary>
    Dim f_R As Integer
    Dim f_G As Integer
    Dim f_B As Integer
    Dim b_R As Integer
    Dim b_G As Integer
    Dim b_B As Integer

    Protected Overrides Sub LoadSettingData()
        ' Layout is size(4), comma, fore RGB(3 each), comma, back RGB(3 each), comma, text, so
        ' "0012,255000000,000000255,Hi" gives size 12, fore (255,0,0), back (0,0,255) and text
        ' "Hi".
        valSize.Value = Integer.Parse(SettingData.Substring(0, 4))
        Me.f_R = Integer.Parse(SettingData.Substring(5, 3))
        Me.f_G = Integer.Parse(SettingData.Substring(8, 3))
        Me.f_B = Integer.Parse(SettingData.Substring(11, 3))
        Me.b_R = Integer.Parse(SettingData.Substring(15, 3))
        Me.b_G = Integer.Parse(SettingData.Substring(18, 3))
        Me.b_B = Integer.Parse(SettingData.Substring(21, 3))
        ' Line breaks and backslashes are stored as "[/n]" and "[//]" so the packed string stays
        ' on one line.
        skbLabelString.TextString = SettingData.Substring(25).Replace("[/n]", vbCrLf).Replace("[//]", "\")
        skbLabelString.Font = New Font(skbLabelString.Font.Name, CInt(valSize.Value), FontStyle.Regular)
        pnlForeColor.BackColor = Color.FromArgb(Me.f_R, Me.f_G, Me.f_B)
        pnlBackColor.BackColor = Color.FromArgb(Me.b_R, Me.b_G, Me.b_B)
        ' The base call runs last, after every control already holds the loaded values.
        MyBase.LoadSettingData()
    End Sub

    Protected Overrides Function SaveSettingData() As Boolean
        ' Zero padding keeps each field at the width LoadSettingData expects; a component above
        ' 999 or a size above 9999 would shift every later offset.
        Me.SettingData = valSize.Value.ToString("0000") & ","
        Me.SettingData &= Me.f_R.ToString("000")
        Me.SettingData &= Me.f_G.ToString("000")
        Me.SettingData &= Me.f_B.ToString("000") & ","
        Me.SettingData &= Me.b_R.ToString("000")
        Me.SettingData &= Me.b_G.ToString("000")
        Me.SettingData &= Me.b_B.ToString("000") & ","
        Me.SettingData &= skbLabelString.TextString.Replace(vbCrLf, "[/n]").Replace("\", "[//]")
        Return True
    End Function

    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()
        Me.lblSize.Text = GetText("LabelSize") & " :"
        Me.lblForeColor.Text = GetText("LabelColorFore") & " :"
        Me.lblBackColor.Text = GetText("LabelColorBack") & " :"
    End Sub

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        OpenTextData("FZ-PanDA")
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    Private Sub ImageContainerWindow_Setting_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

    Private Sub ValueSetControl1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valSize.ValueChanged
        ' Keeps the preview font in step with the size control, as LoadSettingData does after
        ' loading.
        skbLabelString.Font = New Font(skbLabelString.Font.Name, CInt(valSize.Value), FontStyle.Regular)
    End Sub

    Private Sub LabelWindow_setting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim ScreenSize As Rectangle
            Dim ScreenBottom As Integer
            Dim ScreenWidth As Integer
            If OwnerForm IsNot Nothing Then
                ScreenSize = Screen.GetBounds(OwnerForm)
                ScreenBottom = ScreenSize.Height
                ScreenWidth = ScreenSize.Width
                ' The text box follows the owner window but is capped by the screen, leaving 30
                ' pixels across and 190 down for the other controls; an 800x600 owner on a
                ' 1920x1080 screen gives an 820x600 box and an 850x790 form.
                skbLabelString.Size = New Size(Math.Min(ScreenWidth - 30, OwnerForm.Width + 20), Math.Min(ScreenBottom - 190, OwnerForm.Height))
                Me.Size = New Size(skbLabelString.Width + 30, skbLabelString.Height + 190)
            End If
        Catch ex As OutOfMemoryException
            Try
                SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch exx As Exception
            End Try
        End Try
    End Sub

    Private Sub btnForeColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColorFore.Click
        ' The dialog opens on the current colour, and the fields change only when the user presses
        ' OK.
        Me.ColorDialog1.Color = Color.FromArgb(f_R, f_G, f_B)
        If Me.ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            f_R = Me.ColorDialog1.Color.R
            f_G = Me.ColorDialog1.Color.G
            f_B = Me.ColorDialog1.Color.B
            Me.pnlForeColor.BackColor = Me.ColorDialog1.Color
        End If
    End Sub

    Private Sub btnBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColorBack.Click
        Me.ColorDialog1.Color = Color.FromArgb(b_R, b_G, b_B)
        If Me.ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            b_R = Me.ColorDialog1.Color.R
            b_G = Me.ColorDialog1.Color.G
            b_B = Me.ColorDialog1.Color.B
            Me.pnlBackColor.BackColor = Me.ColorDialog1.Color
        End If
    End Sub
End Class
