''' <summary>
''' Settings page for the folder that captures go to, stored as the Measure section's
''' captureDirectory entry. LoadSetting fills the folder field from that entry, editing the field
''' flags a pending change, and SaveSetting writes the field back before the base class save runs.
''' </summary>
Public Class CaptureSettingForm
    Inherits FZ_SysSetFormBase
    Public Sub New()
        InitializeComponent()
        '再起動をリセット
        mustRestart = False
        ' The text data stays open for the form's whole life because labels and messages call
        ' GetText, and it is closed in Form_FormClosed.
        Call OpenTextData("FZ-SystemSetting")
        _pageName = GetText("CaptureSettingTitle")
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Call CloseTextData()
    End Sub

    Protected Overrides Sub InitializeSetting()
        Call AddSystemData("Measure", "captureDirectory", "?")
    End Sub

    Protected Overrides Sub LoadSetting()
        Try
            ' The browse root is set before the stored path is applied.
            fldCapturePath.RootFolder = SharedClass.GetFolderPath(SharedClass.FOLDERNAME.Root)
            Call SetupCaptureSettingData()
        Catch ex As Exception
            ' Any failure while loading shows an error dialog instead of propagating.
            Call ShowMsg(GetText("ErrorTitle"), GetText("ErrorMemory1") + vbNewLine + GetText("ErrorMemory2"), ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    Public Overrides Sub SaveSetting()
        Call SaveCaptureSettingData()
        MyBase.SaveSetting()
    End Sub
    Private Sub CaptureSettingForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetupMenuLabel()
    End Sub

    Private Sub fldCapturePath_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fldCapturePath.ValueChanged
        Call SetChangeSetting()
    End Sub

    Friend Sub SetupMenuLabel()
        Me.Text = GetText("CaptureSettingTitle")
        lblSaveFolder.Text = GetText("CaptureSettingSaveFolder")
        btnUpdate.Text = GetText("MenuUpdate")
    End Sub

    'キャプチャ設定データセットアップ
    Friend Sub SetupCaptureSettingData()
        Call GetSystemData("Measure", "captureDirectory", fldCapturePath.FolderName)
    End Sub

    'キャプチャ設定データセーブ
    Friend Sub SaveCaptureSettingData()
        ' An empty folder name is not written, so the previously stored directory stays.
        If fldCapturePath.FolderName <> "" Then
            Call SetSystemData("Measure", "captureDirectory", fldCapturePath.FolderName)
        End If
    End Sub

End Class
