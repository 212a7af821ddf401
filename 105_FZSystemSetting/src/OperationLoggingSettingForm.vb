' Settings page for operation logging that keeps two system-data values in the "OperationLog"
' section: a start-at-boot flag stored as "0" or "1" and a target directory. InitializeSetting
' registers the defaults. LoadSetting copies the stored values into the checkbox and the folder
' picker through SetLoggingData. SaveSetting writes them back through SaveLoggingData before the
' base save runs. Editing either control calls SetChangeSetting, and every text lookup relies on
' the text data opened in the constructor and closed when the form closes.
Imports FZ_CustomControl
Public Class OperationLoggingSettingForm
    '-------------------------------------------------------------
    ' コンストラクタ
    '-------------------------------------------------------------
    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mustRestart = False

        'テキストデータを開く
        Me.OpenTextData("LORLANIA-SystemSetting")

        ' The page name is looked up from text data, so OpenTextData has to run before this
        ' GetText call.
        Me._pageName = Me.GetText("OperationLoggingSettingTitle")
    End Sub

    Private Sub Form_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        'テキストデータを閉じる
        Me.CloseTextData()
    End Sub

    '-------------------------------------------------------------
    ' 設定情報初期化
    '-------------------------------------------------------------
    Protected Overrides Sub InitializeSetting()
        ' The default directory is empty, and the default flag is "0", which SetLoggingData reads
        ' as disabled.
        FZ_FormBase.FZ_FormBase.AddSystemData("OperationLog", "targetDirectory", "")
        FZ_FormBase.FZ_FormBase.AddSystemData("OperationLog", "autoEnabled", "0")
    End Sub

    '-------------------------------------------------------------
    ' 設定情報の読み込み
    '-------------------------------------------------------------
    Protected Overrides Sub LoadSetting()
        Try
            ' Any exception while reading is reported with the memory error message, including
            ' Integer.Parse failing on an empty or non-numeric flag value.
            SetLoggingData()
        Catch ex As System.Exception
            '例外の場合、メモリ不足の「エラーメッセージ」を表示
            SharedClass.ShowMsg(Me.GetText("ErrorTitle"), Me.GetText("ErrorMemory1") + vbCrLf + Me.GetText("ErrorMemory2"), ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    '-------------------------------------------------------------
    ' 設定情報の書きこみ
    '-------------------------------------------------------------
    Public Overrides Sub SaveSetting()
        '設定情報の書き込み
        SaveLoggingData()

        ' The base save runs only after both values have been placed in system data.
        MyBase.SaveSetting()
    End Sub

    '-------------------------------------------------------------
    ' Form読み込み時
    '-------------------------------------------------------------
    Private Sub OperationLoggingSettingForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'フォルダブラウザのルートを決める
        flbFolderName.RootFolder = SharedClass.GetFolderPath(SharedClass.FOLDERNAME.Root)
        'Labelの初期化
        SetupMenuLabel()
    End Sub

    ''' <summary>
    ''' Both control handlers only mark the page as changed; values are read from the controls when
    ''' saving.
    ''' </summary>
    Private Sub chkStartedBoot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStartedBoot.CheckedChanged
        '設定が変更されたことを記録する
        SetChangeSetting()
    End Sub

    Private Sub flbFolderName_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flbFolderName.ValueChanged
        '設定が変更されたことを記録する
        SetChangeSetting()
    End Sub

    '-------------------------------------------------------------
    ' ラベル初期化
    '-------------------------------------------------------------
    Friend Sub SetupMenuLabel()
        'タイトル
        Me.Text = Me.GetText("OperationLoggingSettingTitle")
        '更新ボタンのテキスト
        Me.btnUpdate.Text = Me.GetText("MenuUpdate")
    End Sub

    '-------------------------------------------------------------
    '操作ログデータをセットする
    '-------------------------------------------------------------
    Friend Sub SetLoggingData()
        'システムデータの値（ログ開始、フォルダ）
        Dim wkData As String = ""

        ' Any nonzero number checks the box. For example, "0" leaves it unchecked, while "1" or
        ' "5" checks it.
        FZ_FormBase.FZ_FormBase.GetSystemData("OperationLog", "autoEnabled", wkData)
        '0なら無効、それ以外なら有効
        If Integer.Parse(wkData) = 0 Then
            chkStartedBoot.Checked = False
        Else
            chkStartedBoot.Checked = True
        End If

        FZ_FormBase.FZ_FormBase.GetSystemData("OperationLog", "targetDirectory", wkData)
        'フォルダ名を設定
        flbFolderName.FolderName = wkData
    End Sub

    '-------------------------------------------------------------
    '操作ログデータを保存する
    '-------------------------------------------------------------
    Friend Sub SaveLoggingData()
        'システムデータにアクセスする準備
        Dim wkStart As String = "" 'ログ開始

        'チェック状態
        If chkStartedBoot.Checked = True Then
            ' Writing "1" or "0" keeps the stored flag parseable by the zero test in
            ' SetLoggingData.
            wkStart = CStr(1)
        Else
            wkStart = CStr(0)
        End If
        FZ_FormBase.FZ_FormBase.SetSystemData("OperationLog", "autoEnabled", wkStart)

        ' フォルダ
        If flbFolderName.FolderName <> "?" Then
            ' A folder name of "?" is skipped, so the directory already stored in system data
            ' stays unchanged.
            FZ_FormBase.FZ_FormBase.SetSystemData("OperationLog", "targetDirectory", flbFolderName.FolderName)
        End If
    End Sub

End Class
