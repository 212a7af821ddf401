''' <summary>
''' A settings page that edits the PROFINET communication parameters stored as system data under the
''' "Profinet" section. InitializeSetting registers defaults for six keys. LoadSetting fills the
''' combo item lists from localized text and then selects the values read back from system data.
''' SaveSetting writes the controls back before the base class save runs. Time values are stored as
''' ten times the displayed measurement, and the output data size is stored as a value from a fixed
''' table, chosen by combo index.
''' </summary>
Public Class Profinet
    Inherits FZ_SystemSetting.FZ_SysSetFormBase

    Private PROFINET_IDENT As String = "Profinet"
    ''' <summary>
    ''' Table values match cmbOutputDataCount items by position, so the "ProfinetOutputDataSize"
    ''' text must supply four entries in this order; for example, index 2 saves and reloads as 128.
    ''' </summary>
    Private Shared PaternOutCnt() As ULong = {32, 64, 128, 256}

#Region "コンストラクタ・デストラクタ"
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.mustRestart = False

        ' テキストデータをオープンする
        OpenTextData("FZ-SystemSetting")

        'フォームタイトル設定
        Me._pageName = GetText("ProfinetTitle")

    End Sub
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'テキストデータをクローズする
        CloseTextData()
    End Sub
#End Region

#Region "Method"
    ''' <summary>
    ''' Only these six keys get defaults; outputDataSize, userOutputDataSize and userInputDataSize
    ''' have none here, so loading relies on the default argument passed to the getters.
    ''' </summary>
    Protected Overrides Sub InitializeSetting()
        '親にあるメソッドなので破棄しない

        AddSystemData(PROFINET_IDENT, "handshake", "0")
        AddSystemData(PROFINET_IDENT, "cycleTime", "0")
        AddSystemData(PROFINET_IDENT, "outputTime", "0")
        AddSystemData(PROFINET_IDENT, "timeout", "0")
        AddSystemData(PROFINET_IDENT, "judgePolarity", "0")
        AddSystemData(PROFINET_IDENT, "errorPolarity", "0")
    End Sub

    Protected Overrides Sub LoadSetting()
        ' Item lists must exist before SetupProfinetData sets SelectedIndex, because setting an
        ' index beyond an empty list throws; any exception in either step is shown as a memory
        ' error rather than propagating.
        Try
            'メニュー名設定
            SetupMenuLabel()

            'Profinetデータの取得
            SetupProfinetData()

            Me.TabSwitchBtn.TabControl = Me.tabProfinet
        Catch ex As Exception
            'エラーメッセージ表示
            Dim title, msg As String
            title = GetText("ErrorTitle")
            msg = GetText("ErrorMemory1") & vbNewLine & GetText("ErrorMemory2")
            SharedClass.ShowMsg(title, msg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    Public Overrides Sub SaveSetting()
        'Profinetデータセーブ
        SaveProfinetData()

        ' The base save runs after the controls are pushed into system data, so it sees the new
        ' values.
        MyBase.SaveSetting()
    End Sub

    ''' <summary>
    ''' cmbControl is also handled by cmbControl_SelectedIndexChanged: this handler flags the
    ''' change, and the other enables or disables the inputs.
    ''' </summary>
    Private Sub cmb_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbControl.SelectedValueChanged, cmbJudgePolarity.SelectedValueChanged, cmbErrorPolarity.SelectedValueChanged
        Me.SetChangeSetting()
    End Sub

    Private Sub num_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numPeriod.ValueChanged, numOutputTime.ValueChanged, numTimeout.ValueChanged
        Me.SetChangeSetting()
    End Sub


    Private Sub cmbUserArea_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUserArea.SelectedIndexChanged
        Me.SetChangeSetting()
    End Sub

    Private Sub cmbOutputDataCount_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOutputDataCount.SelectedIndexChanged
        Me.SetChangeSetting()
    End Sub

    Private Sub cmbControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbControl.SelectedIndexChanged
        numPeriod.Enabled = True
        numOutputTime.Enabled = True
        numTimeout.Enabled = True

        ' Index 1 is the handshake item added in SetupMenuLabel, which disables period and output
        ' time while leaving timeout enabled; index 0 re-enables all three.
        If cmbControl.SelectedIndex = 1 Then
            numPeriod.Enabled = False
            numOutputTime.Enabled = False
        End If
    End Sub

    Friend Sub SetupMenuLabel()
        Dim rtn As String

        Me.Text = GetText("ProfinetTitle")
        Me.tabSetting.Text = GetText("ProfinetSetting")
        Me.lblJudgePolarity.Text = GetText("ProfinetJudgePolarity")
        Me.lblErrorPolarity.Text = GetText("ProfinetErrorPolarity")
        Me.lblControl.Text = GetText("ProfinetControl")
        Me.lblPeriod.Text = GetText("ProfinetPeriod")
        Me.lblOutputTime.Text = GetText("ProfinetOutputTime")
        Me.lblTimeout.Text = GetText("ProfinetTimeout")
        Me.lblDataArea.Text = GetText("ProfinetOutputDataSizeLbl")
        Me.lblUserDataArea.Text = GetText("ProfinetUserDataArea")
        ' Item order fixes the stored numbers: for cmbControl 0 means none and 1 handshake, and
        ' for the polarity combos the saved value is the item index.
        cmbControl.Items.Add(GetText("ProfinetControlNone"))
        cmbControl.Items.Add(GetText("ProfinetControlHandShake"))
        cmbJudgePolarity.Items.Add(GetText("ProfinetPolarityOnAtNG"))
        cmbJudgePolarity.Items.Add(GetText("ProfinetPolarityOnAtOK"))
        cmbErrorPolarity.Items.Add(GetText("ProfinetErrorPolarityOnAtError"))
        cmbErrorPolarity.Items.Add(GetText("ProfinetErrorPolarityOffAtError"))

        btnUpdate.Text = GetText("MenuUpdate")

        ' Selecting index 0 here runs the enable handler before stored data is applied, so all
        ' three time inputs start enabled.
        cmbControl.SelectedIndex = 0
        cmbOutputDataCount.Items.Clear()
        cmbUserArea.Items.Clear()

        Dim item As String

        rtn = GetText("ProfinetOutputDataSize")
        ' Each semicolon-separated entry becomes one item, in order.
        For Each item In rtn.Split(";"c)
            cmbOutputDataCount.Items.Add(item)
        Next

        rtn = GetText("ProfinetUserDataAreaSetting")
        For Each item In rtn.Split(";"c)
            cmbUserArea.Items.Add(item)
        Next

        ' Every ";" starts a new line, and each line is indented by a full-width space.
        Me.lblControlWarning.Text = "　" & GetText("ProfinetControlWarning").Replace(";", vbNewLine & "　")

    End Sub

    Friend Sub SetupProfinetData()
        cmbJudgePolarity.SelectedIndex = SharedClass.GetSystemDataInt(PROFINET_IDENT, "judgePolarity", 0)
        cmbErrorPolarity.SelectedIndex = SharedClass.GetSystemDataInt(PROFINET_IDENT, "errorPolarity", 0)
        cmbControl.SelectedIndex = SharedClass.GetSystemDataInt(PROFINET_IDENT, "handshake", 0)
        ' Stored values are ten times the displayed measurement, so a stored 25 shows as 2.5.
        numPeriod.Measurement = SharedClass.GetSystemDataDbl(PROFINET_IDENT, "cycleTime", 0) / 10
        numOutputTime.Measurement = SharedClass.GetSystemDataDbl(PROFINET_IDENT, "outputTime", 0) / 10
        numTimeout.Measurement = SharedClass.GetSystemDataDbl(PROFINET_IDENT, "timeout", 0) / 10
        setDataCountCombo(cmbOutputDataCount, CUInt(SharedClass.GetSystemDataInt(PROFINET_IDENT, "outputDataSize", 0)))
        ' Any nonzero user output size selects the second entry; only 0 selects the first.
        cmbUserArea.SelectedIndex = IIf(SharedClass.GetSystemDataInt(PROFINET_IDENT, "userOutputDataSize", 0) = 0, 0, 1)

    End Sub

    ''' <summary>
    ''' Falls back to the first entry when no table value matches; a stored 100 shows as index 0,
    ''' which saves back as 32.
    ''' </summary>
    Private Shared Sub setDataCountCombo(ByRef comb As ComboBox, ByVal datasize As ULong)
        Dim i As Integer
        comb.SelectedIndex = 0
        For i = 0 To Profinet.PaternOutCnt.Length - 1
            If datasize = Profinet.PaternOutCnt(i) Then
                comb.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    Friend Sub SaveProfinetData()
        SetSystemData(PROFINET_IDENT, "judgePolarity", cmbJudgePolarity.SelectedIndex.ToString)
        SetSystemData(PROFINET_IDENT, "errorPolarity", cmbErrorPolarity.SelectedIndex.ToString)
        SetSystemData(PROFINET_IDENT, "handshake", cmbControl.SelectedIndex.ToString)
        ' Reverses the load scaling: 2.5 is saved as "25".
        SetSystemData(PROFINET_IDENT, "cycleTime", (numPeriod.Measurement * 10).ToString)
        SetSystemData(PROFINET_IDENT, "outputTime", (numOutputTime.Measurement * 10).ToString)
        SetSystemData(PROFINET_IDENT, "timeout", (numTimeout.Measurement * 10).ToString)
        SetSystemData(PROFINET_IDENT, "outputDataSize", CStr(PaternOutCnt(cmbOutputDataCount.SelectedIndex)))
        ' User output and input sizes both come from the same combo, 0 for the first entry and 32
        ' otherwise, so they are always saved equal.
        SetSystemData(PROFINET_IDENT, "userOutputDataSize", CStr(IIf(cmbUserArea.SelectedIndex = 0, 0, 32)))
        SetSystemData(PROFINET_IDENT, "userInputDataSize", CStr(IIf(cmbUserArea.SelectedIndex = 0, 0, 32)))

    End Sub

#End Region

End Class
