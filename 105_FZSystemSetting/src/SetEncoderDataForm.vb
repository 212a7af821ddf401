''' <summary>
''' Edits the encoder trigger settings held in the "Trigger" section of the system data, using the
''' encoder 0 slot of a two-slot table as working state. LoadSetting builds the combo lists, clears
''' the table, copies stored values into slot 0 and displays them. Each control handler writes its
''' value into the slot named by SelectedEncNo, then calls DispEncoderSetting to redraw every
''' control from the table and SetChangeSetting to mark the page as changed. SaveSetting validates
''' through DataCheck, then DataSave turns the trigger pattern back into the separate start and
''' count keys and stages every key before the base save runs. Because DispEncoderSetting assigns
''' control values that raise these same handlers, the table and the controls keep updating each
''' other.
''' </summary>
Public Class SetEncoderDataForm
    Inherits FZ_SysSetFormBase

    ''' <summary>
    ''' Six combinations of trigger signal, start timing and reset timing. Each value equals
    ''' encoderCount + 3 * encoderStart as stored in the system data, so count 1 with start 1 gives
    ''' Pattern4.
    ''' </summary>
    Private Enum TriggerPattern As Integer
        Pattern0 = 0
        Pattern1 = 1
        Pattern2 = 2
        Pattern3 = 3
        Pattern4 = 4
        Pattern5 = 5
    End Enum
    ''' <summary>
    ''' Item indexes of cmbE0ResetTiming while phase A is the trigger signal. Index 1 is worded as a
    ''' Z pulse or a STEP signal, depending on the start timing.
    ''' </summary>
    Private Enum ResetTimingA As Integer
        Trigger = 0
        ZPulse = 1
    End Enum
    ''' <summary>
    ''' Item indexes of cmbE0ResetTiming while phase Z is the trigger signal. Only index 0 is ever
    ''' filled in for this case.
    ''' </summary>
    Private Enum ResetTimingZ As Integer
        Trigger = 0
        STEP_SIG = 1
    End Enum
    ''' <summary>
    ''' Item indexes of cmbE0StartTiming. StepStart gives patterns 3 to 5, and EnableStart gives
    ''' patterns 0 to 2.
    ''' </summary>
    Private Enum StartTiming As Integer
        EnableStart = 0
        StepStart = 1
    End Enum
    ''' <summary>
    ''' Item indexes of cmbE0TriggerPattern. Patterns 2 and 5 map to PhazeZ, and all others map to
    ''' PhazeA.
    ''' </summary>
    Private Enum TriggerSignal As Integer
        PhazeA = 0
        PhazeZ = 1
    End Enum
    ''' <summary>エンコーダ数=2固定</summary>
    Private Const ENCODER_NUM As Integer = 2

    ''' <summary>
    ''' Index of the EncTriggerTable slot that the handlers and DispEncoderSetting work on.
    ''' LoadSetting resets it to 0, and DataSave and the IsUseZ handler address slot 0 directly.
    ''' </summary>
    Private SelectedEncNo As Integer = 0

    ''' <summary>エンコーダトリガデータ構造体</summary>
    Private Structure EncTriggerSetting
        Dim IsUseEncoderTrigger As Boolean
        ''' <summary>
        ''' Holds a TriggerPattern enum value as an Integer. It is the single field from which the
        ''' start timing, reset timing and trigger signal combos are all redrawn.
        ''' </summary>
        Dim TriggerPattern As Integer
        ''' <summary>
        ''' Pulses per full turn. It is the divisor for the degree labels and the upper limit that
        ''' DataCheck applies to the angle slots.
        ''' </summary>
        Dim Resolution As Integer
        Dim IsUseSignalB As Boolean
        Dim IsUseTriggerRev As Boolean
        ''' <summary>
        ''' Pulse positions used by patterns 1 and 4. Slot 0 is always active. Slots 1 to 5 count
        ''' only when their matching TriggerAngChk flag is set, and DataSave zeroes all six for the
        ''' other patterns.
        ''' </summary>
        Dim TriggerAngle0 As Integer
        Dim TriggerAngle1 As Integer
        Dim TriggerAngle2 As Integer
        Dim TriggerAngle3 As Integer
        Dim TriggerAngle4 As Integer
        Dim TriggerAngle5 As Integer
        ''' <summary>
        ''' These check flags are not stored in the system data. SystemDataLoad derives each one
        ''' from its angle being greater than 0, so a checked slot must keep a non-zero angle to
        ''' survive a save and reload.
        ''' </summary>
        Dim TriggerAngChk1 As Boolean
        Dim TriggerAngChk2 As Boolean
        Dim TriggerAngChk3 As Boolean
        Dim TriggerAngChk4 As Boolean
        Dim TriggerAngChk5 As Boolean
        ''' <summary>
        ''' Pulse interval for patterns 0 and 3, edited through the same nbE0TriggerA0 box that
        ''' shows TriggerAngle0 in the other patterns.
        ''' </summary>
        Dim TriggerPulseA As Integer
        ''' <summary>
        ''' Pulse setting for the phase Z patterns. For patterns 1 and 4, DataSave overwrites it
        ''' with 1 or 0, following IsUseZ.
        ''' </summary>
        Dim TriggerPulseZ As Integer
        ''' <summary>
        ''' Mirrors chkE0IsUseZ and is saved as the "encoderZ" key.
        ''' </summary>
        Dim IsUseZ As Boolean
    End Structure

    ''' <summary>
    ''' One slot per encoder, indexes 0 to ENCODER_NUM - 1. Only slot 0 is loaded from or saved to
    ''' the system data.
    ''' </summary>
    Private EncTriggerTable(ENCODER_NUM - 1) As EncTriggerSetting

    ''' <summary>コンストラクタ</summary>
    Public Sub New()
        MyBase.New()

        'この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' Inherited flag. It is cleared here so that opening this page does not by itself ask for
        ' a restart.
        mustRestart = False

        ' テキストデータを開きます
        OpenTextData("FZ-SystemSetting")

        ' GetText reads from the text data opened on the line above, so the open must come first.
        ' FormClosed closes the text data again.
        _pageName = GetText("EncoderTriggerSetting")
    End Sub

    ''' <summary>フォームが閉じた際に発生するイベントです</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub Form_FormClosed(ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                            Handles Me.FormClosed
        ' テキストデータを閉じます
        CloseTextData()
    End Sub

#Region "システムデータ読込・書込処理"
    ''' <summary>システムデータのデフォルト値設定を行います</summary>
    Protected Overrides Sub InitializeSetting()
        'エンコーダ
        AddSystemData("Trigger", "encoderStart", "0")
        ' Each key is registered with the default "0", including the resolution and the count and
        ' start keys that SystemDataLoad later combines into a TriggerPattern.
        AddSystemData("Trigger", "encoderCount", "0")
        AddSystemData("Trigger", "encoderZ", "0")
        AddSystemData("Trigger", "encoderEnabled", "0")
        AddSystemData("Trigger", "encoderResolutionA", "0")
        AddSystemData("Trigger", "encoderBacklash", "0")
        AddSystemData("Trigger", "encoderBacklashTrigger", "0")
        AddSystemData("Trigger", "encoderTriggerAngleA0", "0")
        AddSystemData("Trigger", "encoderTriggerAngleA1", "0")
        AddSystemData("Trigger", "encoderTriggerAngleA2", "0")
        AddSystemData("Trigger", "encoderTriggerAngleA3", "0")
        AddSystemData("Trigger", "encoderTriggerAngleA4", "0")
        AddSystemData("Trigger", "encoderTriggerAngleA5", "0")
        AddSystemData("Trigger", "encoderTriggerCountA", "0")
        AddSystemData("Trigger", "encoderTriggerCountZ", "0")
    End Sub

    ''' <summary>設定読込</summary>
    Protected Overrides Sub LoadSetting()
        ' Order matters here. The labels and the "#VALUE" templates must exist before anything is
        ' displayed, and the table must be cleared and then loaded before the controls are set
        ' from it.
        Try
            SetupMenuLabel()     ' メニューラベルの設定を行います
            DataClear() '構造体クリア
            SystemDataLoad() 'データコピー
            'テキストボックスにデータセット
            SelectedEncNo = 0
            ' Setting this check box raises its CheckStateChanged handler when the state changes,
            ' which writes the value back and redraws from slot 0.
            If EncTriggerTable(SelectedEncNo).IsUseEncoderTrigger = True Then
                chkE0IsUseEncoderTrigger.Checked = True
            Else
                chkE0IsUseEncoderTrigger.Checked = False
            End If
            ' Rebuilds the start timing and reset timing item lists for the loaded pattern before
            ' DispEncoderSetting selects indexes in them. Otherwise an index such as 1 could fall
            ' outside a list of a different length.
            DispPatternList() '選択項目の設定
            ChangeEnableAboutUseEncoderTrigger()
            DispEncoderSetting(SelectedEncNo)
            ' Runs last because the steps before it enable these same controls whenever the
            ' encoder trigger is on. Running it last lets the operating-level restriction win.
            SetItemEnabled()        ' 設定項目を操作レベルに応じて使用可能にする
        Catch ex As Exception
            ' Any exception while loading ends here with a generic message, and it is not
            ' rethrown. The controls are left in whatever partial state they reached.
            SharedClass.ShowMsg(GetText("ErrorTitle"), _
            GetText("ErrorMemory1") + vbNewLine + _
            GetText("ErrorMemory2"), _
            ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    ''' <summary>設定保存</summary>
    Public Overrides Sub SaveSetting()
        'データチェック
        If DataCheck() <> -1 Then
            ' DataCheck returns the index of the first invalid encoder, or -1 when all are valid.
            ' Any other value blocks the save, so nothing is staged and the base save does not
            ' run.
            SharedClass.ShowMsg(GetText("ErrorTitle"), _
            GetText("ErrorTrigger1"), _
            ConfirmForm.BUTTON_TYPE.OK, False)
            Exit Sub
        End If
        ' DataSave only stages values with SetSystemData and also trims the table. It has to run
        ' before the base SaveSetting so the staged values are present when the base class saves.
        DataSave()
        'データセット
        MyBase.SaveSetting()
    End Sub

#End Region

#Region "エンコーダトリガ設定関連"
    ''' <summary>エンコーダトリガ使用チェックボックス操作</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub chkIsUseEncoderTrigger_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkE0IsUseEncoderTrigger.CheckStateChanged
        ' Writes into the selected slot, then redraws. ChangeEnableAboutUseEncoderTrigger, called
        ' from DispEncoderSetting, enables or disables the dependent controls to match.
        EncTriggerTable(SelectedEncNo).IsUseEncoderTrigger = chkE0IsUseEncoderTrigger.Checked
        ' A resolution of 0 is raised to 1 when the trigger is switched on. This keeps the
        ' pulses-per-degree label and the degree conversion away from a zero divisor, which
        ' GetDegreeString otherwise reports as "0.0000".
        If chkE0IsUseEncoderTrigger.Checked = True And EncTriggerTable(SelectedEncNo).Resolution = 0 Then
            EncTriggerTable(SelectedEncNo).Resolution = 1
        End If
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub

    ''' <summary>パルス数チェックボックス操作</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub chkPulseNo1_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkE0TriggerA0.CheckStateChanged

        ' The A0 slot is always active. SetupMenuLabel and DispEncoderSetting keep this box
        ' checked and disabled, so this handler mainly matters when that state is first applied.
        nbE0TriggerA0.Enabled = chkE0TriggerA0.Checked
        ' Checking raises a zero angle to 1, and unchecking zeroes it. A zero angle would
        ' otherwise be read back as unchecked after a save and reload.
        If chkE0TriggerA0.Checked = True Then
            If EncTriggerTable(SelectedEncNo).TriggerAngle0 = 0 Then
                EncTriggerTable(SelectedEncNo).TriggerAngle0 = 1
            End If
        Else
            EncTriggerTable(SelectedEncNo).TriggerAngle0 = 0
        End If
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub
    ''' <summary>パルス数チェックボックス操作</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub chkPulseNo2_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkE0TriggerA1.CheckStateChanged

        nbE0TriggerA1.Enabled = chkE0TriggerA1.Checked
        ' Stores the check state in the table, because DispEncoderSetting restores the check boxes
        ' from the TriggerAngChk flags rather than from the angles.
        EncTriggerTable(SelectedEncNo).TriggerAngChk1 = chkE0TriggerA1.Checked
        If chkE0TriggerA1.Checked = True Then
            ' As with every slot, checking gives the angle at least 1 and unchecking zeroes it. On
            ' reload the flag is rebuilt from angle > 0, which keeps the flag and the angle
            ' consistent.
            If EncTriggerTable(SelectedEncNo).TriggerAngle1 = 0 Then
                EncTriggerTable(SelectedEncNo).TriggerAngle1 = 1
            End If
        Else
            EncTriggerTable(SelectedEncNo).TriggerAngle1 = 0
        End If
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub
    ''' <summary>パルス数チェックボックス操作</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub chkPulseNo3_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkE0TriggerA2.CheckStateChanged

        nbE0TriggerA2.Enabled = chkE0TriggerA2.Checked
        EncTriggerTable(SelectedEncNo).TriggerAngChk2 = chkE0TriggerA2.Checked
        If chkE0TriggerA2.Checked = True Then
            If EncTriggerTable(SelectedEncNo).TriggerAngle2 = 0 Then
                EncTriggerTable(SelectedEncNo).TriggerAngle2 = 1
            End If
        Else
            EncTriggerTable(SelectedEncNo).TriggerAngle2 = 0
        End If
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub
    ''' <summary>パルス数チェックボックス操作</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub chkPulseNo4_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkE0TriggerA3.CheckStateChanged

        nbE0TriggerA3.Enabled = chkE0TriggerA3.Checked
        EncTriggerTable(SelectedEncNo).TriggerAngChk3 = chkE0TriggerA3.Checked
        If chkE0TriggerA3.Checked = True Then
            If EncTriggerTable(SelectedEncNo).TriggerAngle3 = 0 Then
                EncTriggerTable(SelectedEncNo).TriggerAngle3 = 1
            End If
        Else
            EncTriggerTable(SelectedEncNo).TriggerAngle3 = 0
        End If
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub
    ''' <summary>パルス数チェックボックス操作</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub chkPulseNo5_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkE0TriggerA4.CheckStateChanged

        nbE0TriggerA4.Enabled = chkE0TriggerA4.Checked
        EncTriggerTable(SelectedEncNo).TriggerAngChk4 = chkE0TriggerA4.Checked
        If chkE0TriggerA4.Checked = True Then
            If EncTriggerTable(SelectedEncNo).TriggerAngle4 = 0 Then
                EncTriggerTable(SelectedEncNo).TriggerAngle4 = 1
            End If
        Else
            EncTriggerTable(SelectedEncNo).TriggerAngle4 = 0
        End If
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub
    ''' <summary>パルス数チェックボックス操作</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub chkPulseNo6_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkE0TriggerA5.CheckStateChanged

        nbE0TriggerA5.Enabled = chkE0TriggerA5.Checked
        EncTriggerTable(SelectedEncNo).TriggerAngChk5 = chkE0TriggerA5.Checked
        If chkE0TriggerA5.Checked = True Then
            If EncTriggerTable(SelectedEncNo).TriggerAngle5 = 0 Then
                EncTriggerTable(SelectedEncNo).TriggerAngle5 = 1
            End If
        Else
            EncTriggerTable(SelectedEncNo).TriggerAngle5 = 0
        End If
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub

    ''' <summary>角度（パルス）テキストボックス入力終了</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub nbE0TriggerA0_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nbE0TriggerA0.ValueChanged

        ' The same numeric box serves two fields. In patterns 0 and 3 it is the pulse interval
        ' TriggerPulseA, and in every other pattern it is the first angle TriggerAngle0.
        ' DispEncoderSetting applies the same rule when filling the box.
        If (EncTriggerTable(SelectedEncNo).TriggerPattern = TriggerPattern.Pattern0) Or _
            (EncTriggerTable(SelectedEncNo).TriggerPattern = TriggerPattern.Pattern3) Then

            EncTriggerTable(SelectedEncNo).TriggerPulseA = CInt(nbE0TriggerA0.Value)
        Else
            EncTriggerTable(SelectedEncNo).TriggerAngle0 = CInt(nbE0TriggerA0.Value)
        End If
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub
    ''' <summary>角度（パルス）テキストボックス入力終了</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub nbE0TriggerA1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nbE0TriggerA1.ValueChanged

        ' Angle slots 1 to 5 write straight into their fields. Their range against Resolution is
        ' checked only at save time by DataCheck, and only for patterns 1 and 4.
        EncTriggerTable(SelectedEncNo).TriggerAngle1 = CInt(nbE0TriggerA1.Value)
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub
    ''' <summary>角度（パルス）テキストボックス入力終了</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub nbE0TriggerA2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nbE0TriggerA2.ValueChanged

        EncTriggerTable(SelectedEncNo).TriggerAngle2 = CInt(nbE0TriggerA2.Value)
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub
    ''' <summary>角度（パルス）テキストボックス入力終了</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub nbE0TriggerA3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nbE0TriggerA3.ValueChanged

        EncTriggerTable(SelectedEncNo).TriggerAngle3 = CInt(nbE0TriggerA3.Value)
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub
    ''' <summary>角度（パルス）テキストボックス入力終了</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub nbE0TriggerA4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nbE0TriggerA4.ValueChanged

        EncTriggerTable(SelectedEncNo).TriggerAngle4 = CInt(nbE0TriggerA4.Value)
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub
    ''' <summary>角度（パルス）テキストボックス入力終了</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub nbE0TriggerA5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nbE0TriggerA5.ValueChanged

        EncTriggerTable(SelectedEncNo).TriggerAngle5 = CInt(nbE0TriggerA5.Value)
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub
    ''' <summary>角度（パルス）テキストボックス入力終了</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub nbE0TriggerZ_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nbE0TriggerZ.ValueChanged

        ' Stores the phase Z pulse value. DispEncoderSetting raises it to 1 when it is 0 while the
        ' trigger is enabled and phase Z is selected.
        EncTriggerTable(SelectedEncNo).TriggerPulseZ = CInt(nbE0TriggerZ.Value)
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub

    ''' <summary>分解能テキストボックス入力終了</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub nbResolution_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nbE0Resolution.ValueChanged

        ' While the trigger is enabled, a resolution of 0 is replaced by 1. Assigning Value here
        ' raises this handler once more with 1, and that pass stores 1.
        If EncTriggerTable(SelectedEncNo).IsUseEncoderTrigger = True And _
            nbE0Resolution.Value = 0 Then
            nbE0Resolution.Value = 1
        End If
        EncTriggerTable(SelectedEncNo).Resolution = CInt(nbE0Resolution.Value)
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub

    ''' <summary>エンコーダ入力切替処理</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub cmbEncoderInput_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEncoderInput.SelectedIndexChanged
        ' The input selection is not kept in the table. DataSave reads this combo's SelectedIndex
        ' directly when it saves "encoderInputPulse".
        SetChangeSetting()
    End Sub

    ''' <summary>トリガパターン選択イベント発生</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub cmbTriggerPattern_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbE0TriggerPattern.SelectedIndexChanged
        ' Choosing a signal resets the pattern to that signal's first combination. Phase A gives
        ' Pattern0 (start at once, reset each trigger), and phase Z gives Pattern2.
        If cmbE0TriggerPattern.SelectedIndex = TriggerSignal.PhazeA Then
            EncTriggerTable(SelectedEncNo).TriggerPattern = TriggerPattern.Pattern0
        Else
            EncTriggerTable(SelectedEncNo).TriggerPattern = TriggerPattern.Pattern2
        End If
        ' The item lists must be rebuilt for the new signal before DispEncoderSetting selects
        ' indexes in them. Phase Z has only one reset timing item.
        DispPatternList()
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub
    ''' <summary>逆回転検知チェックボックス操作</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub chkE0IsUseSignalB_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkE0IsUseSignalB.CheckStateChanged

        EncTriggerTable(SelectedEncNo).IsUseSignalB = chkE0IsUseSignalB.Checked
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub
    ''' <summary>リセットタイミング選択イベント発生</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub cmbE0ResetTiming_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbE0ResetTiming.SelectedIndexChanged
        ' Builds the pattern from the three combos. For example, phase A with StartTiming index 1
        ' and reset index 1 gives Pattern4, and phase Z with StartTiming index 1 gives Pattern5
        ' whatever the reset index.
        If cmbE0TriggerPattern.SelectedIndex = TriggerSignal.PhazeA Then
            'A相
            Select Case cmbE0StartTiming.SelectedIndex
                Case StartTiming.EnableStart
                    Select Case cmbE0ResetTiming.SelectedIndex
                        Case ResetTimingA.Trigger
                            EncTriggerTable(SelectedEncNo).TriggerPattern = TriggerPattern.Pattern0
                        Case Else
                            EncTriggerTable(SelectedEncNo).TriggerPattern = TriggerPattern.Pattern1
                    End Select
                Case Else
                    Select Case cmbE0ResetTiming.SelectedIndex
                        ' ResetTimingZ.Trigger has the same value, 0, as ResetTimingA.Trigger, so
                        ' reset index 0 maps to Pattern3 and any other index maps to Pattern4.
                        Case ResetTimingZ.Trigger
                            EncTriggerTable(SelectedEncNo).TriggerPattern = TriggerPattern.Pattern3
                        Case Else
                            EncTriggerTable(SelectedEncNo).TriggerPattern = TriggerPattern.Pattern4
                    End Select
            End Select
        Else
            'Z相
            Select Case cmbE0StartTiming.SelectedIndex
                Case StartTiming.EnableStart
                    EncTriggerTable(SelectedEncNo).TriggerPattern = TriggerPattern.Pattern2
                Case Else
                    EncTriggerTable(SelectedEncNo).TriggerPattern = TriggerPattern.Pattern5
            End Select
        End If
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub

    ''' <summary>逆回転検知チェックボックス操作</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub chkE0IsUseRevTrigger_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkE0IsUseRevTrigger.CheckStateChanged

        EncTriggerTable(SelectedEncNo).IsUseTriggerRev = chkE0IsUseRevTrigger.Checked
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub

    ''' <summary>タイミング選択項目イベント発生</summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub cmbE0StartTiming_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbE0StartTiming.SelectedIndexChanged
        ' The second reset timing item depends on the start timing. It is the Z pulse item when
        ' starting at once, and the STEP signal item after a step start. Phase Z offers only the
        ' per-trigger item.
        If cmbE0TriggerPattern.SelectedIndex = TriggerSignal.PhazeA Then
            'A相
            cmbE0ResetTiming.Items.Clear()
            If cmbE0StartTiming.SelectedIndex = StartTiming.EnableStart Then
                '常に有効
                cmbE0ResetTiming.Items.Add(GetText("ResetTiming0")) 'トリガ毎
                cmbE0ResetTiming.Items.Add(GetText("ResetTiming1")) '回転毎(Z相パルス)
            Else
                'STEP有効後に有効
                cmbE0ResetTiming.Items.Add(GetText("ResetTiming0")) 'トリガ毎
                cmbE0ResetTiming.Items.Add(GetText("ResetTiming2")) '回転毎(STEP信号)
            End If
            ' Clear leaves the combo with no selection, so choosing index 0 raises the reset
            ' timing handler. That recomputes the pattern with per-trigger reset, for example
            ' Pattern3 after a step start on phase A.
            cmbE0ResetTiming.SelectedIndex = 0
        Else
            'Z相
            cmbE0ResetTiming.Items.Clear()
            cmbE0ResetTiming.Items.Add(GetText("ResetTiming0")) 'トリガ毎
            cmbE0ResetTiming.SelectedIndex = 0
        End If
        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' This handler writes to slot 0 directly rather than to SelectedEncNo. DataSave also reads
    ''' IsUseZ from slot 0.
    ''' </summary>
    Private Sub chkE0IsUseZ_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkE0IsUseZ.CheckStateChanged

        If chkE0IsUseZ.Checked = False Then
            EncTriggerTable(0).IsUseZ = False
        Else
            EncTriggerTable(0).IsUseZ = True
        End If

        DispEncoderSetting(SelectedEncNo)
        SetChangeSetting()
    End Sub
#End Region

    ''' <summary>メニューラベルの設定を行います</summary>
    Friend Sub SetupMenuLabel()
        ' フォームのテキストを設定します
        Me.Text = GetText("EncoderTriggerSetting")
        chkE0IsUseEncoderTrigger.Text = GetText("IsUseEncoderTrigger")
        lblE0TriggerPattern.Text = GetText("TriggerSignal")
        cmbE0TriggerPattern.Items.Clear()
        ' Adds one item for each TriggerSignal value, 0 and 1, read from the text keys
        ' "TriggerSignal0" and "TriggerSignal1", so the item index equals the enum value.
        For i As Integer = 0 To TriggerSignal.PhazeZ
            cmbE0TriggerPattern.Items.Add(GetText("TriggerSignal" & i.ToString))
        Next i
        cmbE0TriggerPattern.SelectedIndex = 0
        'エンコーダ入力選択
        lblEncoderInput.Text = GetText("EncoderInput")
        cmbEncoderInput.Items.Clear()
        cmbEncoderInput.Items.Add(GetText("EncoderInput0"))
        cmbEncoderInput.Items.Add(GetText("EncoderInput1"))
        lblE0ResetTiming.Text = GetText("ResetTiming")
        cmbE0ResetTiming.Items.Clear()
        ' Starts with all three reset timing texts. DispPatternList later replaces this list with
        ' the two or one items that fit the loaded pattern.
        cmbE0ResetTiming.Items.Add(GetText("ResetTiming0"))
        cmbE0ResetTiming.Items.Add(GetText("ResetTiming1"))
        cmbE0ResetTiming.Items.Add(GetText("ResetTiming2"))
        cmbE0ResetTiming.SelectedIndex = 0
        pnlPhazeA.BringToFront()
        ' The first trigger slot is always active, so its box is checked and locked here and again
        ' on every redraw.
        chkE0TriggerA0.Checked = True
        chkE0TriggerA0.Enabled = False
        lblE0Resolution.Text = GetText("Resolution")

        chkE0IsUseSignalB.Text = GetText("IsUseRev")
        chkE0IsUseRevTrigger.Text = GetText("IsUseRevTrigger")

        pnlE0TriggerSetting.TitleText = GetText("TriggerSetting")

        lblE0TriggerA.Text = GetText("TriggerA")
        lblE0TriggerZ.Text = GetText("TriggerZ")
        ' Both strings are templates in which "#VALUE" is replaced by a number formatted as
        ' "0.0000". They stay empty until this method runs, so it must be called before any
        ' display.
        m_PulsePerDegree = GetText("PulsePerDegree")
        m_PulseToDegree = GetText("PulseToDegree")
        lblEncRatio.Text = ""
        lblE0RatioA0.Text = ""
        lblE0RatioA1.Text = ""
        lblE0RatioA2.Text = ""
        lblE0RatioA3.Text = ""
        lblE0RatioA4.Text = ""
        lblE0RatioA5.Text = ""

        chkE0IsUseZ.Text = GetText("IsUseZPulse")

        lblE0StartTiming.Text = GetText("StartTiming")
        cmbE0StartTiming.Items.Clear()
        cmbE0StartTiming.Items.Add(GetText("StartTiming0"))
        cmbE0StartTiming.Items.Add(GetText("StartTiming1"))

        btnUpdate.Text = GetText("MenuUpdate")
    End Sub

    ''' <summary>エンコーダトリガ使用有無に応じて設定項目の有効/無効を切り替えます</summary>
    Friend Sub ChangeEnableAboutUseEncoderTrigger()
        ' The enabled state of each of these controls follows only the enable check box.
        ' SetItemEnabled can switch them off afterwards, depending on the operating level.
        pnlE0TriggerSetting.Enabled = chkE0IsUseEncoderTrigger.Checked
        chkE0IsUseZ.Enabled = chkE0IsUseEncoderTrigger.Checked
        nbE0Resolution.Enabled = chkE0IsUseEncoderTrigger.Checked
        cmbEncoderInput.Enabled = chkE0IsUseEncoderTrigger.Checked
    End Sub

    ''' <summary>エンコーダトリガ設定表示</summary>
    Private Sub DispEncoderSetting(ByVal EncNo As Integer)
        ' Redraws every control from the table slot EncNo. Assigning combo indexes, check states
        ' and values can raise the handlers above, which write back into the table and call this
        ' method again.
        ChangeEnableAboutUseEncoderTrigger()

        nbE0Resolution.Value = EncTriggerTable(EncNo).Resolution
        ' Pulses per degree is Resolution / 360. For example, 1024 gives "2.8444" in place of
        ' "#VALUE".
        lblEncRatio.Text = m_PulsePerDegree.Replace("#VALUE", Format(EncTriggerTable(EncNo).Resolution / 360, "0.0000"))

        ' Selects the signal, reset timing and start timing combos for the stored pattern. Both
        ' reset timing enums use 0 for per-trigger, and ResetTimingA.ZPulse is 1.
        Select Case EncTriggerTable(EncNo).TriggerPattern
            Case TriggerPattern.Pattern0
                cmbE0TriggerPattern.SelectedIndex = TriggerSignal.PhazeA
                cmbE0ResetTiming.SelectedIndex = ResetTimingA.Trigger
                cmbE0StartTiming.SelectedIndex = StartTiming.EnableStart
            Case TriggerPattern.Pattern1
                cmbE0TriggerPattern.SelectedIndex = TriggerSignal.PhazeA
                cmbE0ResetTiming.SelectedIndex = ResetTimingA.ZPulse
                cmbE0StartTiming.SelectedIndex = StartTiming.EnableStart
            Case TriggerPattern.Pattern2
                cmbE0TriggerPattern.SelectedIndex = TriggerSignal.PhazeZ
                cmbE0ResetTiming.SelectedIndex = ResetTimingZ.Trigger
                cmbE0StartTiming.SelectedIndex = StartTiming.EnableStart
            Case TriggerPattern.Pattern3
                cmbE0TriggerPattern.SelectedIndex = TriggerSignal.PhazeA
                cmbE0ResetTiming.SelectedIndex = ResetTimingA.Trigger
                cmbE0StartTiming.SelectedIndex = StartTiming.StepStart
            Case TriggerPattern.Pattern4
                cmbE0TriggerPattern.SelectedIndex = TriggerSignal.PhazeA
                cmbE0ResetTiming.SelectedIndex = ResetTimingA.ZPulse
                cmbE0StartTiming.SelectedIndex = StartTiming.StepStart
            Case TriggerPattern.Pattern5
                cmbE0TriggerPattern.SelectedIndex = TriggerSignal.PhazeZ
                cmbE0ResetTiming.SelectedIndex = ResetTimingZ.Trigger
                cmbE0StartTiming.SelectedIndex = StartTiming.StepStart
            ' Any value outside 0 to 5 is displayed like Pattern0, but the stored TriggerPattern
            ' is not changed.
            Case Else
                cmbE0TriggerPattern.SelectedIndex = TriggerSignal.PhazeA
                cmbE0ResetTiming.SelectedIndex = ResetTimingA.Trigger
                cmbE0StartTiming.SelectedIndex = StartTiming.EnableStart
        End Select

        ' The first numeric box shows TriggerPulseA in patterns 0 and 3 and TriggerAngle0 in the
        ' rest, matching the rule nbE0TriggerA0_ValueChanged uses when writing it back.
        If (EncTriggerTable(EncNo).TriggerPattern = TriggerPattern.Pattern0) Or _
            (EncTriggerTable(EncNo).TriggerPattern = TriggerPattern.Pattern3) Then

            nbE0TriggerA0.Value = EncTriggerTable(EncNo).TriggerPulseA
        Else
            nbE0TriggerA0.Value = EncTriggerTable(EncNo).TriggerAngle0
        End If

        nbE0TriggerA1.Value = EncTriggerTable(EncNo).TriggerAngle1
        nbE0TriggerA2.Value = EncTriggerTable(EncNo).TriggerAngle2
        nbE0TriggerA3.Value = EncTriggerTable(EncNo).TriggerAngle3
        nbE0TriggerA4.Value = EncTriggerTable(EncNo).TriggerAngle4
        nbE0TriggerA5.Value = EncTriggerTable(EncNo).TriggerAngle5
        nbE0TriggerZ.Value = EncTriggerTable(EncNo).TriggerPulseZ

        If cmbE0TriggerPattern.SelectedIndex = TriggerSignal.PhazeA Then
            'A相時
            pnlPhazeA.BringToFront()

            'パルス設定
            If (EncTriggerTable(EncNo).TriggerPattern = TriggerPattern.Pattern0) Or _
                (EncTriggerTable(EncNo).TriggerPattern = TriggerPattern.Pattern3) Then
                ' In patterns 0 and 3, only the pulse interval box is used. Slots 1 to 5 are
                ' unchecked and disabled, and unchecking raises their handlers, which zero
                ' TriggerAngle1 to TriggerAngle5.
                chkE0TriggerA0.Checked = True       'ALｗａｙｓチェックあり
                chkE0TriggerA0.Enabled = False      'ALｗａｙｓチェックあり

                chkE0TriggerA1.Checked = False
                chkE0TriggerA1.Enabled = False
                chkE0TriggerA2.Checked = False
                chkE0TriggerA2.Enabled = False
                chkE0TriggerA3.Checked = False
                chkE0TriggerA3.Enabled = False
                chkE0TriggerA4.Checked = False
                chkE0TriggerA4.Enabled = False
                chkE0TriggerA5.Checked = False
                chkE0TriggerA5.Enabled = False
                ' An enabled trigger needs a pulse interval of at least 1, so 0 becomes 1. The box
                ' is then refilled on the next line, because it was already set from the old value
                ' above.
                If EncTriggerTable(EncNo).TriggerPulseA = 0 And EncTriggerTable(EncNo).IsUseEncoderTrigger = True Then
                    EncTriggerTable(EncNo).TriggerPulseA = 1
                End If

                nbE0TriggerA0.Value = EncTriggerTable(EncNo).TriggerPulseA
                nbE0TriggerA1.Enabled = False
                nbE0TriggerA2.Enabled = False
                nbE0TriggerA3.Enabled = False
                nbE0TriggerA4.Enabled = False
                nbE0TriggerA5.Enabled = False

                'Z相割出し
                lblE0RatioA0.Text = GetDegreeString(EncTriggerTable(EncNo).TriggerPulseA)
                lblE0RatioA1.Text = ""
                lblE0RatioA2.Text = ""
                lblE0RatioA3.Text = ""
                lblE0RatioA4.Text = ""
                lblE0RatioA5.Text = ""
            Else
                chkE0TriggerA0.Checked = True       'ALｗａｙｓチェックあり
                chkE0TriggerA0.Enabled = False      'ALｗａｙｓチェックあり

                ' In patterns 1, 2, 4 and 5 on phase A, slots 1 to 5 can be switched. Their check
                ' states come from the stored TriggerAngChk flags, and each numeric box is enabled
                ' only while its slot is checked.
                chkE0TriggerA1.Enabled = True
                chkE0TriggerA2.Enabled = True
                chkE0TriggerA3.Enabled = True
                chkE0TriggerA4.Enabled = True
                chkE0TriggerA5.Enabled = True
                chkE0TriggerA1.Checked = EncTriggerTable(SelectedEncNo).TriggerAngChk1
                chkE0TriggerA2.Checked = EncTriggerTable(SelectedEncNo).TriggerAngChk2
                chkE0TriggerA3.Checked = EncTriggerTable(SelectedEncNo).TriggerAngChk3
                chkE0TriggerA4.Checked = EncTriggerTable(SelectedEncNo).TriggerAngChk4
                chkE0TriggerA5.Checked = EncTriggerTable(SelectedEncNo).TriggerAngChk5
                nbE0TriggerA1.Enabled = chkE0TriggerA1.Checked
                nbE0TriggerA2.Enabled = chkE0TriggerA2.Checked
                nbE0TriggerA3.Enabled = chkE0TriggerA3.Checked
                nbE0TriggerA4.Enabled = chkE0TriggerA4.Checked
                nbE0TriggerA5.Enabled = chkE0TriggerA5.Checked

                ' Degree labels are shown only for the angle-based patterns 1 and 4. Other
                ' patterns reaching this branch get blank labels.
                If EncTriggerTable(EncNo).TriggerPattern = TriggerPattern.Pattern1 Or _
                    EncTriggerTable(EncNo).TriggerPattern = TriggerPattern.Pattern4 Then

                    lblE0RatioA0.Text = GetDegreeString(EncTriggerTable(EncNo).TriggerAngle0)
                    lblE0RatioA1.Text = GetDegreeString(EncTriggerTable(EncNo).TriggerAngle1)
                    lblE0RatioA2.Text = GetDegreeString(EncTriggerTable(EncNo).TriggerAngle2)
                    lblE0RatioA3.Text = GetDegreeString(EncTriggerTable(EncNo).TriggerAngle3)
                    lblE0RatioA4.Text = GetDegreeString(EncTriggerTable(EncNo).TriggerAngle4)
                    lblE0RatioA5.Text = GetDegreeString(EncTriggerTable(EncNo).TriggerAngle5)
                Else
                    lblE0RatioA0.Text = ""
                    lblE0RatioA1.Text = ""
                    lblE0RatioA2.Text = ""
                    lblE0RatioA3.Text = ""
                    lblE0RatioA4.Text = ""
                    lblE0RatioA5.Text = ""
                End If
            End If

            chkE0IsUseSignalB.Enabled = True
            ' Reverse-trigger detection can be switched only while signal B is used. The
            ' reverse-trigger box keeps its stored check state but is disabled whenever signal B
            ' is off.
            chkE0IsUseSignalB.Checked = EncTriggerTable(SelectedEncNo).IsUseSignalB
            chkE0IsUseRevTrigger.Checked = EncTriggerTable(SelectedEncNo).IsUseTriggerRev
            If chkE0IsUseSignalB.Checked = True Then
                chkE0IsUseRevTrigger.Enabled = True
            Else
                chkE0IsUseRevTrigger.Enabled = False
            End If
        Else
            pnlPhazeZ.BringToFront()
            ' With phase Z, a zero pulse value is raised to 1 while the trigger is enabled, in the
            ' same way as TriggerPulseA is on phase A.
            If EncTriggerTable(EncNo).TriggerPulseZ = 0 And EncTriggerTable(EncNo).IsUseEncoderTrigger = True Then
                EncTriggerTable(EncNo).TriggerPulseZ = 1
            End If
            ' Phase Z does not use signal B or reverse detection. Unchecking these boxes raises
            ' their handlers, which store False in IsUseSignalB and IsUseTriggerRev, so switching
            ' to phase Z discards both settings.
            chkE0IsUseSignalB.Checked = False
            chkE0IsUseSignalB.Enabled = False
            chkE0IsUseRevTrigger.Checked = False
            chkE0IsUseRevTrigger.Enabled = False
        End If

        ' Compares the Boolean to 0 and assigns 0 or 1. This relies on VB's implicit conversion,
        ' in which False equals 0 and 1 becomes True.
        If EncTriggerTable(EncNo).IsUseZ = 0 Then
            chkE0IsUseZ.Checked = 0
        Else
            chkE0IsUseZ.Checked = 1
        End If

    End Sub

    ''' <summary>Z相割出し文字列を返します</summary>
    ''' <param name="angle">エンコーダの角度</param>
    ''' <returns>表示する文字列</returns>
    Private Function GetDegreeString(ByVal angle As Integer) As String
        ' Converts a pulse count to degrees as 360 * angle / Resolution, with floating-point
        ' division, using the SelectedEncNo slot. A zero resolution returns "0.0000" instead of
        ' dividing.
        Dim resolution As Integer = EncTriggerTable(SelectedEncNo).Resolution

        If (resolution = 0) Then
            Return m_PulseToDegree.Replace("#VALUE", "0.0000")
        Else
            Return m_PulseToDegree.Replace("#VALUE", Format(360 * angle / EncTriggerTable(SelectedEncNo).Resolution, "0.0000"))
        End If
    End Function
    ''' <summary>選択項目リストの表示を行います</summary>
    Private Sub DispPatternList()
        'トリガスタートタイミング
        cmbE0StartTiming.Items.Clear()
        ' Rebuilds the start timing list and selects it from the pattern. Patterns 0 to 2 start at
        ' once, and patterns 3 to 5 start after a step.
        cmbE0StartTiming.Items.Add(GetText("StartTiming0")) '常に有効
        cmbE0StartTiming.Items.Add(GetText("StartTiming1")) 'STEP有効
        Select Case EncTriggerTable(SelectedEncNo).TriggerPattern
            Case TriggerPattern.Pattern0, _
                 TriggerPattern.Pattern1, _
                 TriggerPattern.Pattern2
                cmbE0StartTiming.SelectedIndex = StartTiming.EnableStart
            Case Else
                cmbE0StartTiming.SelectedIndex = StartTiming.StepStart
        End Select

        ' Patterns 2 and 5 use phase Z and get a single reset item. All other patterns use phase A
        ' and get a per-trigger item plus a second item, the Z pulse or the STEP signal.
        Select Case EncTriggerTable(SelectedEncNo).TriggerPattern
            Case TriggerPattern.Pattern2, _
                 TriggerPattern.Pattern5
                'リセットタイミングZ相
                pnlPhazeZ.BringToFront()
                cmbE0ResetTiming.Items.Clear()
                cmbE0ResetTiming.Items.Add(GetText("ResetTiming0")) 'トリガ毎
            Case Else
                'リセットタイミングA相
                pnlPhazeA.BringToFront()
                cmbE0ResetTiming.Items.Clear()
                cmbE0ResetTiming.Items.Add(GetText("ResetTiming0")) 'トリガ毎
                ' This test reads the start timing index chosen just above, so the start timing
                ' list must be filled and selected before this step.
                If cmbE0StartTiming.SelectedIndex = StartTiming.EnableStart Then
                    '常に有効
                    cmbE0ResetTiming.Items.Add(GetText("ResetTiming1")) '回転毎
                Else
                    'STEP有効後に有効
                    cmbE0ResetTiming.Items.Add(GetText("ResetTiming2")) 'STEP
                End If
        End Select
        'トリガA相リセットタイミング
        Select Case EncTriggerTable(SelectedEncNo).TriggerPattern
            ' Selects the reset index that matches the pattern, either 0 for per-trigger or 1 for
            ' the second phase A item. A value outside 0 to 5 leaves the freshly cleared list with
            ' no selection.
            Case TriggerPattern.Pattern0
                cmbE0ResetTiming.SelectedIndex = ResetTimingA.Trigger
            Case TriggerPattern.Pattern1
                cmbE0ResetTiming.SelectedIndex = ResetTimingA.ZPulse
            Case TriggerPattern.Pattern2
                'トリガZ相リセットタイミング
                cmbE0ResetTiming.SelectedIndex = ResetTimingZ.Trigger
            Case TriggerPattern.Pattern3
                'トリガA相リセットタイミング
                cmbE0ResetTiming.SelectedIndex = ResetTimingA.Trigger
            Case TriggerPattern.Pattern4
                cmbE0ResetTiming.SelectedIndex = ResetTimingA.ZPulse
            Case TriggerPattern.Pattern5
                'トリガZ相リセットタイミング
                cmbE0ResetTiming.SelectedIndex = ResetTimingZ.Trigger
        End Select
    End Sub
    ''' <summary>データクリア処理</summary>
    Private Sub DataClear()
        ' Resets both slots field by field to disabled, Pattern0 and zero values. The
        ' TriggerAngChk flags are not touched here, and SystemDataLoad recomputes them for slot 0.
        Dim encNo As Integer = 0
        'エンコーダデータクリア
        EncTriggerTable(encNo).IsUseEncoderTrigger = False
        EncTriggerTable(encNo).Resolution = 0
        EncTriggerTable(encNo).TriggerPattern = TriggerPattern.Pattern0
        EncTriggerTable(encNo).TriggerAngle0 = 0
        EncTriggerTable(encNo).TriggerAngle1 = 0
        EncTriggerTable(encNo).TriggerAngle2 = 0
        EncTriggerTable(encNo).TriggerAngle3 = 0
        EncTriggerTable(encNo).TriggerAngle4 = 0
        EncTriggerTable(encNo).TriggerAngle5 = 0
        EncTriggerTable(encNo).TriggerPulseA = 0
        EncTriggerTable(encNo).TriggerPulseZ = 0
        EncTriggerTable(encNo).IsUseSignalB = False
        EncTriggerTable(encNo).IsUseTriggerRev = False
        EncTriggerTable(encNo).IsUseZ = False

        encNo = 1
        'エンコーダデータクリア
        EncTriggerTable(encNo).IsUseEncoderTrigger = False
        EncTriggerTable(encNo).Resolution = 0
        EncTriggerTable(encNo).TriggerPattern = TriggerPattern.Pattern0
        EncTriggerTable(encNo).TriggerAngle0 = 0
        EncTriggerTable(encNo).TriggerAngle1 = 0
        EncTriggerTable(encNo).TriggerAngle2 = 0
        EncTriggerTable(encNo).TriggerAngle3 = 0
        EncTriggerTable(encNo).TriggerAngle4 = 0
        EncTriggerTable(encNo).TriggerAngle5 = 0
        EncTriggerTable(encNo).TriggerPulseA = 0
        EncTriggerTable(encNo).TriggerPulseZ = 0
        EncTriggerTable(encNo).IsUseSignalB = False
        EncTriggerTable(encNo).IsUseTriggerRev = False
        EncTriggerTable(encNo).IsUseZ = False
    End Sub

    ''' <summary>エンコーダトリガのシステムデータをコピーします</summary>
    Private Sub SystemDataLoad()
        Dim sEncCount As Integer            'トリガパルス接点１～６初期値を取得
        Dim backlash As Integer             'エンコーダ逆回転検知用トリガデータを取得
        Dim sEncStart As Integer            'トリガスタートタイミング
        Dim sEncZ As Integer                'Z相スタート有効
        Dim sEncInput As Integer            'エンコーダ入力選択

        ' The stored start and count keys are read first, because together they select the
        ' TriggerPattern below, following pattern = count + 3 * start.
        sEncZ = SharedClass.GetSystemDataInt("Trigger", "encoderZ", 0)
        sEncStart = SharedClass.GetSystemDataInt("Trigger", "encoderStart", 0)
        sEncCount = SharedClass.GetSystemDataInt("Trigger", "encoderCount", 0)
        sEncInput = SharedClass.GetSystemDataInt("Trigger", "encoderInputPulse", 0)

        Dim enableEncTrigger As Integer
        Dim resoEncTriggerA As Integer
        Dim triggerEncAngleA0 As Integer
        Dim triggerEncAngleA1 As Integer
        Dim triggerEncAngleA2 As Integer
        Dim triggerEncAngleA3 As Integer
        Dim triggerEncAngleA4 As Integer
        Dim triggerEncAngleA5 As Integer
        Dim triggerEncnumA As Integer
        Dim triggerEncnumZ As Integer
        Dim i As Integer

        'エンコーダ設定は０番目のみ使用
        i = 0

        ' The IsUseZ check box and the table are set directly. Setting the box can also raise its
        ' handler, which writes the same value to slot 0.
        If sEncZ = 0 Then
            chkE0IsUseZ.Checked = False
            EncTriggerTable(i).IsUseZ = False
        Else
            chkE0IsUseZ.Checked = True
            EncTriggerTable(i).IsUseZ = True
        End If

        'エンコーダ入力選択
        cmbEncoderInput.SelectedIndex = sEncInput

        'エンコーダトリガ設定
        Select Case sEncCount
            ' Count 0 is the phase A pulse interval, count 1 is phase A with restart, and count 2
            ' is phase Z. A start value of 0 picks the first pattern of each pair, and any other
            ' value picks the step variant, so count 2 with start 1 gives Pattern5.
            Case 0
                If sEncStart = 0 Then
                    'Ａ相Continuous
                    EncTriggerTable(i).TriggerPattern = TriggerPattern.Pattern0
                Else
                    'Ａ相Step
                    EncTriggerTable(i).TriggerPattern = TriggerPattern.Pattern3
                End If
            Case 1
                If sEncStart = 0 Then
                    'Ａ相Restart
                    EncTriggerTable(i).TriggerPattern = TriggerPattern.Pattern1
                Else
                    'Ａ相StepRestart
                    EncTriggerTable(i).TriggerPattern = TriggerPattern.Pattern4
                End If
            Case 2
                If sEncStart = 0 Then
                    'Ｚ相Continuous
                    EncTriggerTable(i).TriggerPattern = TriggerPattern.Pattern2
                Else
                    'Ｚ相Step
                    EncTriggerTable(i).TriggerPattern = TriggerPattern.Pattern5
                End If
            ' An unknown count stops loading here. The pattern stays at Pattern0, and the enable
            ' flag, resolution and angles keep the cleared values from DataClear.
            Case Else
                Exit Sub
        End Select

        'エンコーダ使用
        enableEncTrigger = SharedClass.GetSystemDataInt("Trigger", "encoderEnabled", 0)
        ' Only the value 1 enables the trigger, and any other stored value leaves it disabled. The
        ' two backlash keys below follow the same rule.
        If (enableEncTrigger = 1) Then EncTriggerTable(i).IsUseEncoderTrigger = True Else EncTriggerTable(i).IsUseEncoderTrigger = False
        '分解能
        resoEncTriggerA = SharedClass.GetSystemDataInt("Trigger", "encoderResolutionA", 1024)
        ' The resolution is read with 1024 as the fallback argument, unlike the 0 used for the
        ' other keys, and is stored without a range check.
        EncTriggerTable(i).Resolution = resoEncTriggerA
        '逆回転検知用
        backlash = SharedClass.GetSystemDataInt("Trigger", "encoderBacklash", 0)
        If (backlash = 1) Then EncTriggerTable(i).IsUseSignalB = True Else EncTriggerTable(i).IsUseSignalB = False
        '逆回転検知用
        backlash = SharedClass.GetSystemDataInt("Trigger", "encoderBacklashTrigger", 0)
        If (backlash = 1) Then EncTriggerTable(i).IsUseTriggerRev = True Else EncTriggerTable(i).IsUseTriggerRev = False
        '割出し設定角度
        triggerEncAngleA0 = SharedClass.GetSystemDataInt("Trigger", "encoderTriggerAngleA0", 0)
        EncTriggerTable(i).TriggerAngle0 = triggerEncAngleA0
        triggerEncAngleA1 = SharedClass.GetSystemDataInt("Trigger", "encoderTriggerAngleA1", 0)
        EncTriggerTable(i).TriggerAngle1 = triggerEncAngleA1
        triggerEncAngleA2 = SharedClass.GetSystemDataInt("Trigger", "encoderTriggerAngleA2", 0)
        EncTriggerTable(i).TriggerAngle2 = triggerEncAngleA2
        triggerEncAngleA3 = SharedClass.GetSystemDataInt("Trigger", "encoderTriggerAngleA3", 0)
        EncTriggerTable(i).TriggerAngle3 = triggerEncAngleA3
        triggerEncAngleA4 = SharedClass.GetSystemDataInt("Trigger", "encoderTriggerAngleA4", 0)
        EncTriggerTable(i).TriggerAngle4 = triggerEncAngleA4
        triggerEncAngleA5 = SharedClass.GetSystemDataInt("Trigger", "encoderTriggerAngleA5", 0)
        EncTriggerTable(i).TriggerAngle5 = triggerEncAngleA5

        ' The check states are not stored, so each slot counts as checked exactly when its stored
        ' angle is positive. This is why the check handlers never leave a checked slot at 0.
        If (triggerEncAngleA1 > 0) Then EncTriggerTable(i).TriggerAngChk1 = True Else EncTriggerTable(i).TriggerAngChk1 = False
        If (triggerEncAngleA2 > 0) Then EncTriggerTable(i).TriggerAngChk2 = True Else EncTriggerTable(i).TriggerAngChk2 = False
        If (triggerEncAngleA3 > 0) Then EncTriggerTable(i).TriggerAngChk3 = True Else EncTriggerTable(i).TriggerAngChk3 = False
        If (triggerEncAngleA4 > 0) Then EncTriggerTable(i).TriggerAngChk4 = True Else EncTriggerTable(i).TriggerAngChk4 = False
        If (triggerEncAngleA5 > 0) Then EncTriggerTable(i).TriggerAngChk5 = True Else EncTriggerTable(i).TriggerAngChk5 = False

        '割出しパルス設定
        triggerEncnumA = SharedClass.GetSystemDataInt("Trigger", "encoderTriggerCountA", 0)
        ' Both pulse values are loaded whatever the pattern. DataSave zeroes the ones the saved
        ' pattern does not use.
        EncTriggerTable(i).TriggerPulseA = triggerEncnumA
        triggerEncnumZ = SharedClass.GetSystemDataInt("Trigger", "encoderTriggerCountZ", 0)
        EncTriggerTable(i).TriggerPulseZ = triggerEncnumZ
    End Sub

    ''' <summary>データチェック</summary>
    Private Function DataCheck() As Integer
        Dim i As Integer

        ' Returns the index of the first enabled encoder with an angle greater than its
        ' resolution, or -1 when none is found. Only patterns 1 and 4 are checked. For example, a
        ' resolution of 1024 with slot 2 checked at 1500 returns 0.
        For i = 0 To ENCODER_NUM - 1
            If EncTriggerTable(i).IsUseEncoderTrigger = True Then
                Select Case EncTriggerTable(i).TriggerPattern
                    Case TriggerPattern.Pattern1
                        ' The first angle is compared with no check flag because slot 0 is always
                        ' active. An angle equal to the resolution passes.
                        If EncTriggerTable(i).Resolution < EncTriggerTable(i).TriggerAngle0 Then Return i
                        If EncTriggerTable(i).TriggerAngChk1 = True And EncTriggerTable(i).Resolution < EncTriggerTable(i).TriggerAngle1 Then Return i
                        If EncTriggerTable(i).TriggerAngChk2 = True And EncTriggerTable(i).Resolution < EncTriggerTable(i).TriggerAngle2 Then Return i
                        If EncTriggerTable(i).TriggerAngChk3 = True And EncTriggerTable(i).Resolution < EncTriggerTable(i).TriggerAngle3 Then Return i
                        If EncTriggerTable(i).TriggerAngChk4 = True And EncTriggerTable(i).Resolution < EncTriggerTable(i).TriggerAngle4 Then Return i
                        If EncTriggerTable(i).TriggerAngChk5 = True And EncTriggerTable(i).Resolution < EncTriggerTable(i).TriggerAngle5 Then Return i
                    Case TriggerPattern.Pattern4
                        If EncTriggerTable(i).Resolution < EncTriggerTable(i).TriggerAngle0 Then Return i
                        If EncTriggerTable(i).TriggerAngChk1 = True And EncTriggerTable(i).Resolution < EncTriggerTable(i).TriggerAngle1 Then Return i
                        If EncTriggerTable(i).TriggerAngChk2 = True And EncTriggerTable(i).Resolution < EncTriggerTable(i).TriggerAngle2 Then Return i
                        If EncTriggerTable(i).TriggerAngChk3 = True And EncTriggerTable(i).Resolution < EncTriggerTable(i).TriggerAngle3 Then Return i
                        If EncTriggerTable(i).TriggerAngChk4 = True And EncTriggerTable(i).Resolution < EncTriggerTable(i).TriggerAngle4 Then Return i
                        If EncTriggerTable(i).TriggerAngChk5 = True And EncTriggerTable(i).Resolution < EncTriggerTable(i).TriggerAngle5 Then Return i
                End Select
            End If
        Next
        Return -1
    End Function

    ''' <summary>データ保存</summary>
    Private Sub DataSave()
        Dim triggerEncStart As Integer  'トリガスタートタイミング
        Dim triggerEncCount As Integer 'トリガパルス接点１～６初期値
        Dim triggerEncResoA As String   'エンコーダA相分解能

        ' Turns the pattern back into the start and count keys, the inverse of SystemDataLoad. It
        ' also zeroes the table fields the pattern does not use, so the in-memory table changes as
        ' well as the stored values.
        Select Case EncTriggerTable(0).TriggerPattern
            Case TriggerPattern.Pattern0
                triggerEncStart = 0
                triggerEncCount = 0
                EncTriggerTable(0).TriggerAngle0 = 0
                EncTriggerTable(0).TriggerAngle1 = 0
                EncTriggerTable(0).TriggerAngle2 = 0
                EncTriggerTable(0).TriggerAngle3 = 0
                EncTriggerTable(0).TriggerAngle4 = 0
                EncTriggerTable(0).TriggerAngle5 = 0
                EncTriggerTable(0).TriggerPulseZ = 0
                EncTriggerTable(0).TriggerAngChk1 = False
                EncTriggerTable(0).TriggerAngChk2 = False
                EncTriggerTable(0).TriggerAngChk3 = False
                EncTriggerTable(0).TriggerAngChk4 = False
                EncTriggerTable(0).TriggerAngChk5 = False
            ' For patterns 1 and 4, the pulse interval is unused and TriggerPulseZ is forced to 1
            ' or 0 to follow IsUseZ. The user's phase Z pulse value is not kept for these
            ' patterns.
            Case TriggerPattern.Pattern1
                triggerEncStart = 0
                triggerEncCount = 1
                EncTriggerTable(0).TriggerPulseA = 0
                If EncTriggerTable(0).IsUseZ = False Then
                    EncTriggerTable(0).TriggerPulseZ = 0
                Else
                    EncTriggerTable(0).TriggerPulseZ = 1
                End If
            ' For the phase Z patterns 2 and 5, the pulse interval and all angles are zeroed but
            ' TriggerPulseZ is kept. The check flags are left as they are, and they are rebuilt
            ' from the zero angles on the next load.
            Case TriggerPattern.Pattern2
                triggerEncStart = 0
                triggerEncCount = 2
                EncTriggerTable(0).TriggerPulseA = 0
                EncTriggerTable(0).TriggerAngle0 = 0
                EncTriggerTable(0).TriggerAngle1 = 0
                EncTriggerTable(0).TriggerAngle2 = 0
                EncTriggerTable(0).TriggerAngle3 = 0
                EncTriggerTable(0).TriggerAngle4 = 0
                EncTriggerTable(0).TriggerAngle5 = 0
            Case TriggerPattern.Pattern3
                triggerEncStart = 1
                triggerEncCount = 0
                EncTriggerTable(0).TriggerAngle0 = 0
                EncTriggerTable(0).TriggerAngle1 = 0
                EncTriggerTable(0).TriggerAngle2 = 0
                EncTriggerTable(0).TriggerAngle3 = 0
                EncTriggerTable(0).TriggerAngle4 = 0
                EncTriggerTable(0).TriggerAngle5 = 0
                EncTriggerTable(0).TriggerPulseZ = 0
                EncTriggerTable(0).TriggerAngChk1 = False
                EncTriggerTable(0).TriggerAngChk2 = False
                EncTriggerTable(0).TriggerAngChk3 = False
                EncTriggerTable(0).TriggerAngChk4 = False
                EncTriggerTable(0).TriggerAngChk5 = False
            Case TriggerPattern.Pattern4
                triggerEncStart = 1
                triggerEncCount = 1
                EncTriggerTable(0).TriggerPulseA = 0
                If EncTriggerTable(0).IsUseZ = False Then
                    EncTriggerTable(0).TriggerPulseZ = 0
                Else
                    EncTriggerTable(0).TriggerPulseZ = 1
                End If
            Case TriggerPattern.Pattern5
                triggerEncStart = 1
                triggerEncCount = 2
                EncTriggerTable(0).TriggerPulseA = 0
                EncTriggerTable(0).TriggerAngle0 = 0
                EncTriggerTable(0).TriggerAngle1 = 0
                EncTriggerTable(0).TriggerAngle2 = 0
                EncTriggerTable(0).TriggerAngle3 = 0
                EncTriggerTable(0).TriggerAngle4 = 0
                EncTriggerTable(0).TriggerAngle5 = 0
        End Select


        ' Patterns outside 0 to 5 match no case above, so both keys are written as the Integer
        ' default 0, which loads back as Pattern0.
        SetSystemData("Trigger", "encoderStart", triggerEncStart.ToString)
        SetSystemData("Trigger", "encoderCount", triggerEncCount.ToString)
        If EncTriggerTable(0).IsUseZ = True Then
            SetSystemData("Trigger", "encoderZ", "1")
        Else
            SetSystemData("Trigger", "encoderZ", "0")
        End If
        'エンコーダ入力選択
        SetSystemData("Trigger", "encoderInputPulse", cmbEncoderInput.SelectedIndex.ToString)

        'エンコーダトリガ設定は常に０番目
        If EncTriggerTable(0).IsUseEncoderTrigger = True Then
            SetSystemData("Trigger", "encoderEnabled", "1")
        Else
            SetSystemData("Trigger", "encoderEnabled", "0")
        End If
        ' The resolution is saved from slot 0 without further checks. The handlers keep it at
        ' least 1 only while the trigger is enabled, so 0 can be stored when it is disabled.
        triggerEncResoA = EncTriggerTable(0).Resolution.ToString
        SetSystemData("Trigger", "encoderResolutionA", triggerEncResoA)

        If EncTriggerTable(0).IsUseSignalB = True Then
            SetSystemData("Trigger", "encoderBacklash", "1")

        Else
            SetSystemData("Trigger", "encoderBacklash", "0")
        End If

        If EncTriggerTable(0).IsUseTriggerRev = True Then
            SetSystemData("Trigger", "encoderBacklashTrigger", "1")
        Else
            SetSystemData("Trigger", "encoderBacklashTrigger", "0")
        End If

        ' All six angles and both pulse values are always written, including the zeros set above,
        ' so values left from another pattern do not survive in storage.
        SetSystemData("Trigger", "encoderTriggerAngleA0", EncTriggerTable(0).TriggerAngle0.ToString)
        SetSystemData("Trigger", "encoderTriggerAngleA1", EncTriggerTable(0).TriggerAngle1.ToString)
        SetSystemData("Trigger", "encoderTriggerAngleA2", EncTriggerTable(0).TriggerAngle2.ToString)
        SetSystemData("Trigger", "encoderTriggerAngleA3", EncTriggerTable(0).TriggerAngle3.ToString)
        SetSystemData("Trigger", "encoderTriggerAngleA4", EncTriggerTable(0).TriggerAngle4.ToString)
        SetSystemData("Trigger", "encoderTriggerAngleA5", EncTriggerTable(0).TriggerAngle5.ToString)
        SetSystemData("Trigger", "encoderTriggerCountA", EncTriggerTable(0).TriggerPulseA.ToString)
        SetSystemData("Trigger", "encoderTriggerCountZ", EncTriggerTable(0).TriggerPulseZ.ToString)
    End Sub

    ''' <summary>設定項目を操作レベルに応じて使用不可にする</summary>
    Private Sub SetItemEnabled()

        ' The settings are locked when the form runs in Normal operating mode and GetCoreRANo
        ' returns more than 1. In every other case the enabled states set earlier are left as they
        ' are.
        Dim opeMode As FZ_FormBase.FZ_FormBase.OperatingMode = GetOperatingMode()
        Dim raNum As Integer = FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo()

        If (opeMode = FZ_FormBase.FZ_FormBase.OperatingMode.Normal AndAlso raNum > 1) Then
            chkE0IsUseEncoderTrigger.Enabled = False
            nbE0Resolution.Enabled = False
            chkE0IsUseZ.Enabled = False
            pnlE0TriggerSetting.Enabled = False
        End If
    End Sub

#Region "変数"

    '------------------------------------------------------------------------------------
    '   割り当て機能文字列をテキストより取得する為の宣言
    '------------------------------------------------------------------------------------
    ''' <summary>単位(1パルスあたりの角度)= [パルス/度]</summary>
    Private m_PulsePerDegree As String = ""
    ''' <summary>単位(パルスを角度に変換)= [度]</summary>
    Private m_PulseToDegree As String = ""
#End Region

End Class
