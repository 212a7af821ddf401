''' <summary>
''' A settings page for three measurement options kept under the "Measure" section of system data: a
''' step-error on/off choice, a scene-group save check box and a scene wait time. InitializeSetting
''' registers default values for each key. LoadSetting copies the stored values into the controls.
''' Every control change handler calls SetChangeSetting, and SaveSetting writes the control states
''' back before the base save runs. Text resources are opened in the constructor and released when
''' the form closes.
''' </summary>
Public Class MeasureSettingForm
    Inherits FZ_SysSetFormBase

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mustRestart = False
        ' The text data must be open before GetText is used, both for the page name just below and
        ' later in SetupMenuLabel; it is closed in Form_FormClosed.
        OpenTextData("FZ-SystemSetting")
        _pageName = GetText("MeasureSettingTitle")
    End Sub
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub


#Region "オーバーライド"
    'オーバーライド
    Protected Overrides Sub InitializeSetting()
        AddSystemData("Measure", "stepError", 1)
        AddSystemData("Measure", "sceneGroupSave", 1)
        AddSystemData("Measure", "sceneWaitTime", 10)
    End Sub
    'オーバーライド
    Protected Overrides Sub LoadSetting()
        Try
            Call SetControls()          'コントロールの値ロード
        Catch ex As Exception
            ' Any exception while filling the controls becomes an error message instead of
            ' propagating, and controls set before the failure keep their new values.
            SharedClass.ShowMsg(GetText("ErrorTitle"), GetText("ErrorMemory1") & ControlChars.NewLine & GetText("ErrorMemory2"), ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub
    'オーバーライド
    Public Overrides Sub SaveSetting()
        'Measure

        Dim intStepError As Integer = 0
        ' ON is stored as 1 and anything else as 0, the same encoding that SetControls decodes.
        If rbtErrorON.Checked = True Then
            intStepError = 1
        Else
            intStepError = 0
        End If
        SetSystemData("Measure", "stepError", intStepError)

        Dim isceneGroupSave As Integer = 0
        If chkSceneGroupSave.Checked = True Then
            isceneGroupSave = 1
        Else
            isceneGroupSave = 0
        End If
        SetSystemData("Measure", "sceneGroupSave", isceneGroupSave)

        SetSystemData("Measure", "sceneWaitTime", VscAddTime.Value)

        ' The base save is called last, so the three values set above are already in place when it
        ' runs.
        MyBase.SaveSetting()

    End Sub
#End Region

#Region "フォームイベント"
    'フォームLoad
    Private Sub MeasureSettingForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'メニューラベルの設定
        SetupMenuLabel()
    End Sub
#End Region

#Region "チェック変更イベント"
    'ERROR ON
    Private Sub rbtErrorON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtErrorON.CheckedChanged
        SetChangeSetting()
    End Sub
    'ERROR OFF
    Private Sub rbtErrorOFF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtErrorOFF.CheckedChanged
        SetChangeSetting()
    End Sub
    'SECENEGROUPセーブ
    Private Sub chkSceneGroupSave_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSceneGroupSave.CheckedChanged
        SetChangeSetting()
    End Sub

#End Region

#Region "シーン変更時間イベント"
    Private Sub VscAddTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VscAddTime.ValueChanged
        SetChangeSetting()
    End Sub
#End Region

    Friend Sub SetupMenuLabel()
        Me.Text = GetText("MeasureSettingTitle")
        grpMeasure.TitleText = GetText("MeasureSettingMeasure")
        rbtErrorON.Text = GetText("MeasureSettingErrorON")
        rbtErrorOFF.Text = GetText("MeasureSettingErrorOFF")
        grpSceneGroupSave.TitleText = GetText("MeasureSettingSceneGroupSwitch")
        chkSceneGroupSave.Text = GetText("MeasureSettingSceneGroupSave")
        gplSceneChangeTime.TitleText = GetText("MeasureSettingSceneChangeTime")
        lblAddTime.Text = GetText("MeasureSettingAddTime")
        btnUpdate.Text = GetText("MenuUpdate")
    End Sub

    ''' <summary>
    ''' Setting Checked or Value here raises the change handlers whenever a value actually changes,
    ''' and those handlers call SetChangeSetting.
    ''' </summary>
    Private Sub SetControls()
        ' Measureからロード
        Dim intStepError As Integer = 0
        ' A missing key reads as 0, which selects OFF. A stored value other than 0 or 1 matches no
        ' case and leaves both radio buttons unchanged.
        intStepError = SharedClass.GetSystemDataInt("Measure", "stepError", 0)
        Select Case intStepError
            Case 1
                rbtErrorON.Checked = True
            Case 0
                rbtErrorOFF.Checked = True
        End Select

        Dim isceneGroupSave As Integer = 0
        ' As with stepError, any value other than 0 or 1 leaves the check box in its current
        ' state.
        isceneGroupSave = SharedClass.GetSystemDataInt("Measure", "sceneGroupSave", 0)
        Select Case isceneGroupSave
            Case 1
                chkSceneGroupSave.Checked = True
            Case 0
                chkSceneGroupSave.Checked = False
        End Select

        ' The wait time is read as a double, although SaveSetting stores it from VscAddTime.Value.
        ' A missing key gives 0, not the registered default of 10.
        VscAddTime.Value = SharedClass.GetSystemDataDbl("Measure", "sceneWaitTime", 0)
    End Sub

End Class
