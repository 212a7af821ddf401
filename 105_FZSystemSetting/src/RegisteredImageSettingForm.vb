' Settings page for the folder where registered images are kept, stored under
' "PanDA"/"RegisteredImagePath". InitializeSetting registers a default path, LoadSetting fills the
' folder control from the stored entry, and SaveSetting writes the control's value back before the
' base save runs. Edits to the folder control flag the page as changed. Labels come from the
' "FZ-SystemSetting" text data, which the constructor opens and FormClosed closes.
Imports FZ_FormBase
Imports FZ_CustomControl

Public Class RegisteredImageSettingForm

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Changing this setting is marked as not needing a restart.
        Me.mustRestart = False

        ' 文字を追加
        OpenTextData("FZ-SystemSetting")
        ' OpenTextData runs first so that GetText can resolve the page name here and the labels in
        ' SetupMenuLabel.
        _pageName = GetText("RegisteredImageSettingTitle")
    End Sub

    Private Sub Form_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

    Protected Overrides Sub InitializeSetting()
        ' デフォルト データ設定
        Dim fzPath As String = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FzPathKind.System), "RegisteredImage")
        AddSystemData("PanDA", "RegisteredImagePath", fzPath)
    End Sub

    '設定の読込み（システム時）
    Protected Overrides Sub LoadSetting()

        Try
            ' 最上位のフォルダを設定
            fldRegisteredImageRootPath.RootFolder = SharedClass.GetFolderPath(SharedClass.FOLDERNAME.Root)

            '設定値の読み込み
            Call SetupRegisteredImageSettingData()

        Catch ex As Exception
            ' A failure while setting the root folder or reading the stored value ends in this one
            ' error message.
            Dim title As String = GetText("ErrorTitle")
            Dim message As String = GetText("ErrorMemory1") & vbCrLf & GetText("ErrorMemory2")
            SharedClass.ShowMsg(title, message, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try

    End Sub

    '前画面を閉じるとき
    Public Overrides Sub SaveSetting()
        '設定の書き込み
        Call SaveRegisteredImageSettingData()
        ' The entry is written before the base save runs.
        MyBase.SaveSetting()
    End Sub

    Private Sub RegisteredImageSettingForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetupMenuLabel()
    End Sub

    Private Sub fldRegisteredImageRootPath_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fldRegisteredImageRootPath.ValueChanged
        SetChangeSetting()
    End Sub
    Friend Sub SetupMenuLabel()
        Me.Text = GetText("RegisteredImageSettingTitle")
        lblSaveFolder.Text = GetText("RegisteredImageSettingSaveFolder")
        Me.btnUpdate.Text = GetText("MenuUpdate")
    End Sub

    Friend Sub SetupRegisteredImageSettingData()
        ' 登録画像の保存場所 
        GetSystemData("PanDA", "RegisteredImagePath", fldRegisteredImageRootPath.FolderName)
    End Sub
    Friend Sub SaveRegisteredImageSettingData()
        'XPシステムファイルの保存
        ' 登録画像の保存場所
        If fldRegisteredImageRootPath.FolderName <> "" Then
            SetSystemData("PanDA", "RegisteredImagePath", fldRegisteredImageRootPath.FolderName)
        End If

    End Sub

End Class
