''' <summary>
''' Settings form for a flow window. It stores the trackbar item size and the combo box mode index
''' as one comma-separated SettingData string, for example "48,1". LoadSettingData splits that
''' string and defaults to size 48 and mode 0. If the first field fails to parse, both defaults
''' stay; if only the second fails, the parsed size is kept. SetMessageText fills the labels and
''' three mode entries from text data opened in the constructor and closed on FormClosed.
''' </summary>
Public Class FlowWindow_setting
    Private Sub trackFlowItemSize_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trackFlowItemSize.Scroll
        lblItemSize.Text = trackFlowItemSize.Value.ToString()
    End Sub

    Protected Overrides Function SaveSettingData() As Boolean
        SettingData = trackFlowItemSize.Value.ToString() & "," & ComboBox1.SelectedIndex
        Return True
    End Function

    Protected Overrides Sub LoadSettingData()
        Dim itemsize As Integer = 48
        Dim flagUnitMode As Integer
        Dim settingString() As String = SettingData.Split(","c)

        flagUnitMode = 0

        Try
            itemsize = Integer.Parse(settingString(0))
            flagUnitMode = Integer.Parse(settingString(1))
        Catch ex As Exception
        End Try

        'フォームにセット
        trackFlowItemSize.Value = itemsize
        ComboBox1.SelectedIndex = flagUnitMode
        lblItemSize.Text = trackFlowItemSize.Value.ToString()
    End Sub

    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()
        Label1.Text = GetText("FlowItemSize")

        Label2.Text = GetText("UnitSettingMode")
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add(GetText("SettingNormal"))
        ComboBox1.Items.Add(GetText("SettingNonstop"))
        ComboBox1.Items.Add(GetText("SettingNothing"))
    End Sub

    Private Sub FlowWindow_setting_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        OpenTextData("FZ-PanDA")
    End Sub
End Class
