' Shows and edits the EtherCAT section of the system data as a settings page. LoadSetting first
' picks one of two modes from the controller info. It then fills labels and combo items, copies
' stored values into the controls, and finally locks controls when online with a nonzero RA
' number; combo positions can only be set once their items exist, so this order matters.
' SaveSetting writes the controls back through SaveEtherCatData before the base save, and every
' control change calls SetChangeSetting. setDataCountCombo (load) and setOutputDataSize (save)
' share the two size tables and must map combo positions the same way.
Imports FZ_PanDAForm

Public Class EtherCAT


#Region "変数定義"
    Private ANDBIT As UInteger = 1
    ''' <summary>
    ''' 0 when the controller info is 1, otherwise 1. Mode 0 shows period and output time with one
    ''' decimal and scales stored values by 10. Mode 1 shows whole numbers stored as they are and
    ''' also shows the per-line data size panel.
    ''' </summary>
    Private EtherCATMode As Integer = 0
    ''' <summary>
    ''' Normal output sizes. Combo positions 0 to 11 map to these entries in order, so position 4
    ''' stores &amp;H200000 under outputDataSize for that line.
    ''' </summary>
    Private PaternOutCnt As UInt64() = New UInt64() {32, 64, 128, 256, &H200000, &H400000, &H800000, &H1000000, &H180008, &H300010, &H600020, &HC00040}
    ''' <summary>
    ''' Series output sizes. Their positions follow the normal table, so position 12 + i stores
    ''' entry i under outputDataSizeS; for example, position 13 stores 64.
    ''' </summary>
    Private PaternOutSCnt As UInt64() = New UInt64() {32, 64, 128, 256}


#End Region

#Region "初期化"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'タイトル表示
        mustRestart = False
        ' The text data opened here is closed in Form_FormClosed, and every GetText call in this
        ' form relies on it being open.
        OpenTextData("FZ-SystemSetting")
        _pageName = GetText("EtherCatTitle")

    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Pairs with OpenTextData in the constructor.
        CloseTextData()

    End Sub

    ''' <summary>
    ''' 設定の初期化
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitializeSetting()

        ' Registers the six shared keys with default "0". The per-line output size and user area
        ' keys are not registered here; they are read with a default of 0.
        AddSystemData("EtherCAT", "handshake", "0")
        AddSystemData("EtherCAT", "cycleTime", "0")
        AddSystemData("EtherCAT", "outputTime", "0")
        AddSystemData("EtherCAT", "timeout", "0")
        AddSystemData("EtherCAT", "judgePolarity", "0")
        AddSystemData("EtherCAT", "errorPolarity", "0")

    End Sub

    ''' <summary>
    ''' 設定の表示
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub LoadSetting()
        Dim ex As Exception

        ' Any exception in these steps shows the memory error message, and the remaining steps are
        ' skipped.
        Try

            ' Controller info 1 selects mode 0; any other value selects mode 1.
            If GetSystemInfo(SystemInfoKind.FZ_CTRL_INFO) = 1 Then
                EtherCATMode = 0
            Else
                EtherCATMode = 1
            End If

            'ラベル設定
            SetupMenuLabel()

            '出力データサイズコンボリストアップ
            SetupOutputDataCntCombo()

            'EtherCAT設定
            SetupEtherCatData()

            'アイテムの有効無効
            SetItemEnabled()

            'タブボタン
            TabSwitchBtn.TabControl = tabEtherCat

        Catch ex

            ShowMsg(GetText("ErrorTitle"), GetText("ErrorMemory1") & vbCrLf & GetText("ErrorMemory2"), ConfirmForm.BUTTON_TYPE.OK, False)

        End Try

    End Sub

    ''' <summary>
    ''' 設定の保存
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub SaveSetting()

        ' The EtherCAT keys are set before the base save runs.
        SaveEtherCatData()
        MyBase.SaveSetting()

    End Sub

#End Region

#Region "イベント処理"
    ''' <summary>
    ''' The three fixed combos only mark the page as changed; cmbControl also has its own handler
    ''' below.
    ''' </summary>
    Private Sub cmb_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbControl.SelectedValueChanged, cmbJudgePolarity.SelectedValueChanged, cmbErrorPolarity.SelectedValueChanged
        '情報変更
        SetChangeSetting()

    End Sub

    ''' <summary>
    ''' 数値変更のイベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub num_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPeriod.ValueChanged, numOutputTime.ValueChanged, numTimeout.ValueChanged
        '情報変更
        SetChangeSetting()

    End Sub

    ''' <summary>
    ''' All eight line size combos share this handler.
    ''' </summary>
    Private Sub cmbOutputDataCount_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOutputDataCount0.SelectedIndexChanged, cmbOutputDataCount1.SelectedIndexChanged, cmbOutputDataCount2.SelectedIndexChanged, cmbOutputDataCount3.SelectedIndexChanged, cmbOutputDataCount4.SelectedIndexChanged, cmbOutputDataCount5.SelectedIndexChanged, cmbOutputDataCount6.SelectedIndexChanged, cmbOutputDataCount7.SelectedIndexChanged
        '情報変更
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' All eight user area combos share this handler.
    ''' </summary>
    Private Sub cmbUserArea_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUserArea0.SelectedIndexChanged, cmbUserArea1.SelectedIndexChanged, cmbUserArea2.SelectedIndexChanged, cmbUserArea3.SelectedIndexChanged, cmbUserArea4.SelectedIndexChanged, cmbUserArea5.SelectedIndexChanged, cmbUserArea6.SelectedIndexChanged, cmbUserArea7.SelectedIndexChanged
        '情報変更
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' Every control is enabled first, so switching back to position 0 undoes the disabling, while
    ''' the timeout stays editable in both cases. This handler also fires when SetupEtherCatData
    ''' sets the position, which is why SetItemEnabled runs after it in LoadSetting.
    ''' </summary>
    Private Sub cmbControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbControl.SelectedIndexChanged
        numPeriod.Enabled = True
        numOutputTime.Enabled = True
        numTimeout.Enabled = True

        'ハンドシェイクの場合は更新レート指定を停止
        If cmbControl.SelectedIndex = 1 Then
            numPeriod.Enabled = False
            numOutputTime.Enabled = False
        End If

    End Sub

#End Region

#Region "内部処理"
    ''' <summary>
    ''' ラベル名設定
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SetupMenuLabel()
        Dim buf As String

        'フォームタイトル
        Me.Text = GetText("EtherCatTitle")

        'タブ
        tabSetting.Text = GetText("EtherCatSetting")

        'ラベル
        lblControl.Text = GetText("EtherCatControl")
        lblJudgePolarity.Text = GetText("EtherCatJudgePolarity")
        lblErrorPolarity.Text = GetText("EtherCatErrorPolarity")

        Select Case EtherCATMode
            Case 0
                ' Saving multiplies by 10, so a minimum of 2.0 corresponds to a stored value of
                ' 20.
                numOutputTime.MinValue = 2.0
                numPeriod.DecimalDigits = 1
                numOutputTime.DecimalDigits = 1

                lblPeriod.Text = GetText("EtherCatPeriod")
                lblOutputTime.Text = GetText("EtherCatOutputTime")

                ' In mode 0 the panel is hidden and no per-line size values are loaded or saved.
                panelDataSize.Visible = False

            Case 1
                ' In mode 1 the values are stored unscaled, so a minimum of 1 is stored as 1.
                numOutputTime.MinValue = 1.0

                numPeriod.DecimalDigits = 0
                numOutputTime.DecimalDigits = 0

                lblPeriod.Text = GetText("EtherCatPeriodCycle")
                lblOutputTime.Text = GetText("EtherCatOutputCycle")

                lblDataArea.Text = GetText("EtherCatOutputDataSizeLbl")

                lblOutputDataCount0.Text = GetText("Line") & "0"
                lblOutputDataCount1.Text = GetText("Line") & "1"
                lblOutputDataCount2.Text = GetText("Line") & "2"
                lblOutputDataCount3.Text = GetText("Line") & "3"
                lblOutputDataCount4.Text = GetText("Line") & "4"
                lblOutputDataCount5.Text = GetText("Line") & "5"
                lblOutputDataCount6.Text = GetText("Line") & "6"
                lblOutputDataCount7.Text = GetText("Line") & "7"

                lblUserDataArea.Text = GetText("EtherCatUserDataArea")

                panelDataSize.Visible = True

        End Select

        lblTimeout.Text = GetText("EtherCatTimeout")

        'ハンドシェイクコンボ
        buf = GetText("EtherCatControlNone")
        ' The item order defines the saved value: position 0 is saved as "0" and the handshake
        ' item as "1" under the handshake key.
        cmbControl.Items.Add(buf)
        buf = GetText("EtherCatControlHandShake")
        cmbControl.Items.Add(buf)

        'JudgeOutPolarity
        buf = GetText("EtherCatPolarityOnAtNG")
        cmbJudgePolarity.Items.Add(buf)
        buf = GetText("EtherCatPolarityOnAtOK")
        cmbJudgePolarity.Items.Add(buf)

        'ErrorPolarity
        buf = GetText("EtherCatErrorPolarityOnAtError")
        cmbErrorPolarity.Items.Add(buf)
        buf = GetText("EtherCatErrorPolarityOffAtError")
        cmbErrorPolarity.Items.Add(buf)

        '更新ボタン
        btnUpdate.Text = GetText("MenuUpdate")

        ' These defaults are replaced by stored values in SetupEtherCatData. The items above are
        ' appended without clearing, unlike in SetupOutputDataCntCombo.
        cmbControl.SelectedIndex = 0
        cmbJudgePolarity.SelectedIndex = 0
        cmbErrorPolarity.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' OutputDataSizeコンボリストアップ
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SetupOutputDataCntCombo()
        Dim buf, areaName As String

        ' Clearing first means a repeated call does not duplicate items.
        cmbOutputDataCount0.Items.Clear()
        cmbOutputDataCount1.Items.Clear()
        cmbOutputDataCount2.Items.Clear()
        cmbOutputDataCount3.Items.Clear()
        cmbOutputDataCount4.Items.Clear()
        cmbOutputDataCount5.Items.Clear()
        cmbOutputDataCount6.Items.Clear()
        cmbOutputDataCount7.Items.Clear()

        cmbUserArea0.Items.Clear()
        cmbUserArea1.Items.Clear()
        cmbUserArea2.Items.Clear()
        cmbUserArea3.Items.Clear()
        cmbUserArea4.Items.Clear()
        cmbUserArea5.Items.Clear()
        cmbUserArea6.Items.Clear()
        cmbUserArea7.Items.Clear()

        '=====================
        '　データサイズ一覧
        '=====================
        buf = GetText("EtherCatOutputDataSize")
        ' The text is split at ';' into items. Its order must list the PaternOutCnt sizes followed
        ' by the PaternOutSCnt sizes, because positions are mapped directly to those tables.
        For Each areaName In buf.Split(";"c)
            cmbOutputDataCount0.Items.Add(areaName)
            cmbOutputDataCount1.Items.Add(areaName)
            cmbOutputDataCount2.Items.Add(areaName)
            cmbOutputDataCount3.Items.Add(areaName)
            cmbOutputDataCount4.Items.Add(areaName)
            cmbOutputDataCount5.Items.Add(areaName)
            cmbOutputDataCount6.Items.Add(areaName)
            cmbOutputDataCount7.Items.Add(areaName)
        Next
        buf = GetText("EtherCatUserDataAreaSetting")
        ' Position 0 of this list means off; any other position means on.
        For Each areaName In buf.Split(";"c)
            cmbUserArea0.Items.Add(areaName)
            cmbUserArea1.Items.Add(areaName)
            cmbUserArea2.Items.Add(areaName)
            cmbUserArea3.Items.Add(areaName)
            cmbUserArea4.Items.Add(areaName)
            cmbUserArea5.Items.Add(areaName)
            cmbUserArea6.Items.Add(areaName)
            cmbUserArea7.Items.Add(areaName)
        Next

    End Sub

    ''' <summary>
    ''' EtherCat情報の設定
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SetupEtherCatData()

        'ハンドシェイク
        cmbControl.SelectedIndex = GetSystemDataInt("EtherCAT", "handshake", 0)

        ' Stored values are used directly as combo positions, matching how SaveEtherCatData writes
        ' them.
        cmbJudgePolarity.SelectedIndex = GetSystemDataInt("EtherCAT", "judgePolarity", 0)
        cmbErrorPolarity.SelectedIndex = GetSystemDataInt("EtherCAT", "errorPolarity", 0)

        If EtherCATMode = 1 Then
            ' In mode 1 the stored value is shown unchanged.
            numPeriod.Measurement = GetSystemDataDbl("EtherCAT", "cycleTime", 0)
            numOutputTime.Measurement = GetSystemDataDbl("EtherCAT", "outputTime", 0)

            '1Line目
            setDataCountCombo(cmbOutputDataCount0, 0)
            setDataCountCombo(cmbOutputDataCount1, 1)
            setDataCountCombo(cmbOutputDataCount2, 2)
            setDataCountCombo(cmbOutputDataCount3, 3)
            setDataCountCombo(cmbOutputDataCount4, 4)
            setDataCountCombo(cmbOutputDataCount5, 5)
            setDataCountCombo(cmbOutputDataCount6, 6)
            setDataCountCombo(cmbOutputDataCount7, 7)


            ' Any nonzero stored value selects position 1; for example, a stored &H100010 selects
            ' 1 and a stored 0 selects 0.
            cmbUserArea0.SelectedIndex = IIf(GetSystemDataInt("EtherCAT", "userOutputDataSize0", 0) = 0, 0, 1)
            cmbUserArea1.SelectedIndex = IIf(GetSystemDataInt("EtherCAT", "userOutputDataSize1", 0) = 0, 0, 1)
            cmbUserArea2.SelectedIndex = IIf(GetSystemDataInt("EtherCAT", "userOutputDataSize2", 0) = 0, 0, 1)
            cmbUserArea3.SelectedIndex = IIf(GetSystemDataInt("EtherCAT", "userOutputDataSize3", 0) = 0, 0, 1)
            cmbUserArea4.SelectedIndex = IIf(GetSystemDataInt("EtherCAT", "userOutputDataSize4", 0) = 0, 0, 1)
            cmbUserArea5.SelectedIndex = IIf(GetSystemDataInt("EtherCAT", "userOutputDataSize5", 0) = 0, 0, 1)
            cmbUserArea6.SelectedIndex = IIf(GetSystemDataInt("EtherCAT", "userOutputDataSize6", 0) = 0, 0, 1)
            cmbUserArea7.SelectedIndex = IIf(GetSystemDataInt("EtherCAT", "userOutputDataSize7", 0) = 0, 0, 1)
        Else
            'ウェイトは 100us単位
            numPeriod.Measurement = GetSystemDataDbl("EtherCAT", "cycleTime", 0) / 10
            ' A stored 15 is shown as 1.5.
            numOutputTime.Measurement = GetSystemDataDbl("EtherCAT", "outputTime", 0) / 10
        End If

        'ウェイトは 100us単位
        numTimeout.Measurement = GetSystemDataDbl("EtherCAT", "timeout", 0) / 10

    End Sub

    ''' <summary>
    ''' This reads the pattern tables from the calling form.
    ''' </summary>
    Private Sub setDataCountCombo(ByRef comb As System.Windows.Forms.ComboBox, ByVal line As Integer)

        ' Reads the normal and series keys for one line and selects the matching combo position.
        ' If neither value matches a table entry, position 0 is kept.
        Dim dataSize As UInt64
        Dim dataSizeS As UInt64
        Dim motionKey As String
        Dim i As Integer

        motionKey = "outputDataSize" & line.ToString
        ' The integer read is converted through UInt32 so it can be compared with the UInt64 table
        ' entries.
        dataSize = CType(GetSystemDataInt("EtherCAT", motionKey, 0), UInt32)
        motionKey = "outputDataSizeS" & line.ToString
        dataSizeS = CType(GetSystemDataInt("EtherCAT", motionKey, 0), UInt32)

        ' This is the fallback used when nothing below matches, including when both keys are 0.
        comb.SelectedIndex = 0

        ' A nonzero normal size takes precedence; the series size is only checked when the normal
        ' size is 0.
        If dataSize = 0 Then
            If dataSizeS <> 0 Then
                'Series
                For i = 0 To Me.PaternOutSCnt.Length - 1
                    If dataSizeS = Me.PaternOutSCnt(i) Then
                        ' For example, outputDataSizeS = 128 gives i = 2 and selects position 14.
                        comb.SelectedIndex = i + Me.PaternOutCnt.Length
                        Exit For
                    End If
                Next
            End If
        Else
            'Nomal
            For i = 0 To Me.PaternOutCnt.Length - 1
                ' For example, outputDataSize = &H180008 gives i = 8 and selects position 8.
                If dataSize = Me.PaternOutCnt(i) Then
                    comb.SelectedIndex = i
                    Exit For
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' ハンドシェイク情報の保存
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SaveEtherCatData()

        ' Combo positions are saved as strings; SetupEtherCatData reads them back as positions.
        SetSystemData("EtherCAT", "handshake", cmbControl.SelectedIndex.ToString)
        SetSystemData("EtherCAT", "judgePolarity", cmbJudgePolarity.SelectedIndex.ToString)
        SetSystemData("EtherCAT", "errorPolarity", cmbErrorPolarity.SelectedIndex.ToString)

        Dim userBit As Long

        If EtherCATMode = 1 Then
            SetSystemData("EtherCAT", "cycleTime", numPeriod.Measurement.ToString)
            SetSystemData("EtherCAT", "outputTime", numOutputTime.Measurement.ToString)
            ' The timeout is multiplied by 10 in both modes, matching the division by 10 on load.
            SetSystemData("EtherCAT", "timeout", (numTimeout.Measurement * 10).ToString)

            setOutputDataSize(0, cmbOutputDataCount0.SelectedIndex)
            setOutputDataSize(1, cmbOutputDataCount1.SelectedIndex)
            setOutputDataSize(2, cmbOutputDataCount2.SelectedIndex)
            setOutputDataSize(3, cmbOutputDataCount3.SelectedIndex)
            setOutputDataSize(4, cmbOutputDataCount4.SelectedIndex)
            setOutputDataSize(5, cmbOutputDataCount5.SelectedIndex)
            setOutputDataSize(6, cmbOutputDataCount6.SelectedIndex)
            setOutputDataSize(7, cmbOutputDataCount7.SelectedIndex)

            ' Every line whose user area is on gets this fixed value; a line that is off gets 0.
            userBit = &H100010

            SetSystemData("EtherCAT", "userOutputDataSize0", IIf(cmbUserArea0.SelectedIndex = 0, 0, userBit))
            SetSystemData("EtherCAT", "userOutputDataSize1", IIf(cmbUserArea1.SelectedIndex = 0, 0, userBit))
            SetSystemData("EtherCAT", "userOutputDataSize2", IIf(cmbUserArea2.SelectedIndex = 0, 0, userBit))
            SetSystemData("EtherCAT", "userOutputDataSize3", IIf(cmbUserArea3.SelectedIndex = 0, 0, userBit))
            SetSystemData("EtherCAT", "userOutputDataSize4", IIf(cmbUserArea4.SelectedIndex = 0, 0, userBit))
            SetSystemData("EtherCAT", "userOutputDataSize5", IIf(cmbUserArea5.SelectedIndex = 0, 0, userBit))
            SetSystemData("EtherCAT", "userOutputDataSize6", IIf(cmbUserArea6.SelectedIndex = 0, 0, userBit))
            SetSystemData("EtherCAT", "userOutputDataSize7", IIf(cmbUserArea7.SelectedIndex = 0, 0, userBit))

            ' The input keys are set to the same value as the output key of the same line.
            SetSystemData("EtherCAT", "userInputDataSize0", IIf(cmbUserArea0.SelectedIndex = 0, 0, userBit))
            SetSystemData("EtherCAT", "userInputDataSize1", IIf(cmbUserArea1.SelectedIndex = 0, 0, userBit))
            SetSystemData("EtherCAT", "userInputDataSize2", IIf(cmbUserArea2.SelectedIndex = 0, 0, userBit))
            SetSystemData("EtherCAT", "userInputDataSize3", IIf(cmbUserArea3.SelectedIndex = 0, 0, userBit))
            SetSystemData("EtherCAT", "userInputDataSize4", IIf(cmbUserArea4.SelectedIndex = 0, 0, userBit))
            SetSystemData("EtherCAT", "userInputDataSize5", IIf(cmbUserArea5.SelectedIndex = 0, 0, userBit))
            SetSystemData("EtherCAT", "userInputDataSize6", IIf(cmbUserArea6.SelectedIndex = 0, 0, userBit))
            SetSystemData("EtherCAT", "userInputDataSize7", IIf(cmbUserArea7.SelectedIndex = 0, 0, userBit))

        Else
            ' Mode 0 values are scaled to the stored unit; for example, 1.5 is saved as "15".
            SetSystemData("EtherCAT", "cycleTime", (numPeriod.Measurement * 10).ToString)
            SetSystemData("EtherCAT", "outputTime", (numOutputTime.Measurement * 10).ToString)
            SetSystemData("EtherCAT", "timeout", (numTimeout.Measurement * 10).ToString)

        End If

    End Sub

    ''' <summary>
    ''' Reverses setDataCountCombo for one line. Every table entry is nonzero, so exactly one key of
    ''' the saved pair is nonzero. For example, index 12 saves outputDataSize 0 and outputDataSizeS
    ''' 32, and index 4 saves outputDataSize &amp;H200000 and outputDataSizeS 0.
    ''' </summary>
    Private Sub setOutputDataSize(ByVal line As Integer, ByVal index As Integer)
        Dim dataSize As UInt64 = 0
        Dim dataSizeS As UInt64 = 0

        If index < Me.PaternOutCnt.Length Then
            'Nomal
            dataSize = Me.PaternOutCnt(index)
            dataSizeS = 0
        Else
            'Series
            dataSize = 0
            dataSizeS = Me.PaternOutSCnt(index - Me.PaternOutCnt.Length)
        End If

        SetSystemData("EtherCAT", "outputDataSize" & line.ToString, CStr(dataSize))
        SetSystemData("EtherCAT", "outputDataSizeS" & line.ToString, CStr(dataSizeS))

    End Sub

    ''' <summary>
    ''' アイテムの有効無効
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetItemEnabled()
        'RA実行中は有効無効を切り替え
        Dim RANo As Integer

        'RA実行中はハンドシェイクとウェイトを設定できない
        Dim opMode As OperatingMode = GetOperatingMode()
        ' The lock applies only in online mode with a nonzero RA number; otherwise the enabled
        ' state is left as set by the handlers.
        RANo = GetCoreRANo()

        If opMode = OperatingMode.ONLINE_MODE Then
            If RANo <> 0 Then
                cmbControl.Enabled = False
                numPeriod.Enabled = False
                numOutputTime.Enabled = False
                numTimeout.Enabled = False

                ' Disabling the panel also blocks every line size and user area combo inside it.
                panelDataSize.Enabled = False

            End If
        End If

    End Sub

#End Region

End Class
