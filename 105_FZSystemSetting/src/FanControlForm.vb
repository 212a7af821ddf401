''' <summary>
''' Shows fan speed as a choice between two radio buttons and stores it as the
''' "Measure"/"fanControl" system value, where 0 means low and 1 means high. LoadSetting sets the
''' texts, reads the stored value into the buttons and then may lock them. SaveSetting writes the
''' buttons back before calling the base save. Either button changing marks the setting as changed.
''' </summary>
Public Class FanControlForm
    ''' <summary>
    ''' フォームの初期化
    ''' </summary>
    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mustRestart = False

        ' データオープン
        MyBase.OpenTextData("FZ-SystemSetting")

        ''ページタイトル
        _pageName = Me.GetText("FanControlText")
    End Sub
    ''' <summary>
    ''' 画面が閉じた
    ''' </summary>
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'データクローズ
        MyBase.CloseTextData()
    End Sub
    ''' <summary>
    ''' システムデータ初期化
    ''' </summary>
    Protected Overrides Sub InitializeSetting()

        ' The default 0 is what LoadFanSystemData shows as the low option.
        AddSystemData("Measure", "fanControl", 0)

    End Sub
    ''' <summary>
    ''' データ読みこみ
    ''' </summary>
    Protected Overrides Sub LoadSetting()
        ' If any step throws, the steps after it are skipped and only the memory error message is
        ' shown.
        Try
            'メニューとラベルを設定
            SetupMenuLabel()

            'メニュー設定読み込み
            LoadFanSystemData()

            'RA無し機能はON/OFF設定できない
            SetItemEnabledFromMultiLine()

        Catch ex As Exception

            Dim kind As String = MyBase.GetText("ErrorTitle")
            Dim msg As String = MyBase.GetText("ErrorMemory1") & vbCrLf & _
                                MyBase.GetText("ErrorMemory2")
            SharedClass.ShowMsg(kind, msg, ConfirmForm.BUTTON_TYPE.OK, False)

        End Try

    End Sub

    ''' <summary>
    ''' データの保存
    ''' </summary>
    Public Overrides Sub SaveSetting()
        ''Fanの制御設定を保存
        SaveFanSystemData()

        ' The fan value is written before the base save runs.
        MyBase.SaveSetting()
    End Sub

    ''' <summary>
    ''' A switch between the buttons raises CheckedChanged on both, so SetChangeSetting runs twice;
    ''' setting Checked during loading raises it too.
    ''' </summary>
    Private Sub rdoFanRotateLow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFanRotateLow.CheckedChanged
        ' データが変更
        SetChangeSetting()
    End Sub

    Private Sub rdoFanRotateHigh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFanRotateHigh.CheckedChanged
        ' データが変更
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' メニューとラベルを設定
    ''' </summary>
    Private Sub SetupMenuLabel()

        ' システム情報の取得
        Dim type As Integer = GetSystemInfo(SystemInfoKind.SystemType)

        Me.Text = GetText("FanControlText")
        ' System type 0 gets the FZ2 low text, and any other type gets the FZW text.
        If (type = 0) Then
            rdoFanRotateLow.Text = GetText("FanControlLowFZ2")
        Else
            rdoFanRotateLow.Text = GetText("FanControlLowFZW")
        End If
        rdoFanRotateHigh.Text = GetText("FanControlHigh")

        btnUpdate.Text = GetText("MenuUpdate")

    End Sub
    ''' <summary>
    ''' メニュー設定読み込み
    ''' </summary>
    Private Sub LoadFanSystemData()
        Dim data As String = ""
        GetSystemData("Measure", "fanControl", data)
        ' Integer.Parse throws on empty or non-numeric data, which LoadSetting's handler catches.
        Dim rot As Integer = Integer.Parse(data)

        ' Only 0 selects low, so a stored 2 shows high and is saved back as 1.
        If (rot = 0) Then
            rdoFanRotateLow.Checked = True
        Else
            rdoFanRotateHigh.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' 設定変更を保存
    ''' </summary>
    Private Sub SaveFanSystemData()
        Dim data As Integer = 0

        If rdoFanRotateLow.Checked Then
            data = 0
        Else
            data = 1
        End If

        SetSystemData("Measure", "fanControl", data)
    End Sub

    ''' <summary>
    ''' RA無しの場合はON/OFF設定できない
    ''' </summary>
    Private Sub SetItemEnabledFromMultiLine()
        Dim adr As Integer
        Dim opMode As OperatingMode

        opMode = GetOperatingMode()
        adr = GetCoreRANo() ''RA無し

        ' The buttons are locked only when both conditions hold, and they keep the value that was
        ' loaded.
        If (adr <> 0 AndAlso opMode = OperatingMode.MultiLine) Then
            ' Coreライン動作の場合はRAにあわせるため設定変更不可
            rdoFanRotateHigh.Enabled = False
            rdoFanRotateLow.Enabled = False
        End If

    End Sub
End Class
