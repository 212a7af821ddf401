' Settings page for how the on-screen keyboard is shown, stored as a number under
' "PanDA"/"ScreenKeyboard": 0 for automatic recognition, 1 for always shown and 2 for always
' hidden. LoadSetting maps the stored number to one of three radio buttons. SaveSetting maps the
' checked button back to its digit and writes it before the base save. Checking a button flags the
' page as changed.
Imports FZ_FormBase
Imports FZ_CustomControl

Public Class ScreenKeyboardSettingForm

    Private Const SEC_PANDA As String = "PanDA"
    Private Const KEY_SCREEN_KEYBOARD As String = "ScreenKeyboard"

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        Me.mustRestart = False

        ' 文字を追加
        OpenTextData("FZ-SystemSetting")
        _pageName = GetText("ScreenKeyboardSettingTitle")
    End Sub

    Private Sub Form_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

    Private Sub DeviceSettingForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetupMenuLabel()
    End Sub

    Protected Overrides Sub InitializeSetting()
        ' No default entry is added here; only the base initialisation runs.
        MyBase.InitializeSetting()
    End Sub

    '設定の読込み（システム時）
    Protected Overrides Sub LoadSetting()

        Try
            ' The default -1, or any value outside 0 to 2, matches no case, so this code checks no
            ' button.
            Select Case SharedClass.GetSystemDataInt(SEC_PANDA, KEY_SCREEN_KEYBOARD, -1)
                Case 0
                    Me.rdoKeyboardAutomaticRecognition.Checked = True
                Case 1
                    Me.rdoDisplayOnScreenKeyboardAlways.Checked = True
                Case 2
                    Me.rdoHideOnScreenKeyboardAlways.Checked = True
            End Select

        Catch ex As Exception
            Dim title As String = GetText("ErrorTitle")
            Dim message As String = GetText("ErrorMemory1") & vbCrLf & GetText("ErrorMemory2")
            SharedClass.ShowMsg(title, message, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
        ' The base load sits after the Try block, so it still runs when reading the entry fails.
        MyBase.LoadSetting()
    End Sub

    '前画面を閉じるとき
    Public Overrides Sub SaveSetting()
        Dim val As String = ""
        ' Select Case True takes the first checked button in the order listed; if none is checked,
        ' an empty string is stored.
        Select Case True
            Case Me.rdoKeyboardAutomaticRecognition.Checked
                val = "0"
            Case Me.rdoDisplayOnScreenKeyboardAlways.Checked
                val = "1"
            Case Me.rdoHideOnScreenKeyboardAlways.Checked
                val = "2"
        End Select
        SetSystemData(SEC_PANDA, KEY_SCREEN_KEYBOARD, val)
        MyBase.SaveSetting()
    End Sub

    ' ラジオボタンチェック
    Private Sub rdoOnScreenKeyboardDisplaySetting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoHideOnScreenKeyboardAlways.CheckedChanged, rdoDisplayOnScreenKeyboardAlways.CheckedChanged, rdoKeyboardAutomaticRecognition.CheckedChanged
        ' Switching buttons raises CheckedChanged on both the old and the new button; testing
        ' Checked limits this to one SetChangeSetting call.
        If CType(sender, System.Windows.Forms.RadioButton).Checked = True Then
            SetChangeSetting()
        End If
    End Sub

    Private Sub SetupMenuLabel()
        Me.grpOnScreenKeyboardDisplaySetting.TitleText = GetText("ScreenKeyboardDisplaySettingGroup")
        Me.rdoKeyboardAutomaticRecognition.Text = GetText("KeyboardAutomaticRecognition")
        Me.rdoDisplayOnScreenKeyboardAlways.Text = GetText("DisplayOnScreenKeyboardAlways")
        Me.rdoHideOnScreenKeyboardAlways.Text = GetText("HideOnScreenKeyboardAlways")
        Me.btnUpdate.Text = GetText("MenuUpdate")
    End Sub
End Class
