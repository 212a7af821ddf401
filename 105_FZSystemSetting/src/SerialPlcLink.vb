' Edits the settings for a serial link to a PLC. It loads stored serial-port and PLC link values
' into combo boxes, numeric controls and a checkbox, and writes them back on save. The base form
' drives the page through InitializeSetting, LoadSetting and SaveSetting. LoadSetting sets the
' captions, then adds the combo items, then runs DataLoad; SaveSetting runs DataSave before the
' base save. Values live in the "SerialPlcLink" section: six combo boxes store their selected
' index, three store their text, and three store an area code translated by MemAreaIndex2Code and
' MemAreaCode2Index. Texts come from the "FZ-SystemSetting" data, which is opened in the
' constructor and closed when the form closes.
Imports FZ_CustomControl

Public Class SerialPlcLink
    Inherits FZ_SysSetFormBase

    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' この呼び出しの後で、初期化処理を追加します。

        mustRestart = False		'再起動の必要性

        'テキスト管理クラス
        OpenTextData("FZ-SystemSetting")

        ' Runs after OpenTextData so that GetText can resolve the page title; the text data stays
        ' open until Form_FormClosed calls CloseTextData.
        _pageName = GetText("SerialTitleRS")


    End Sub

    ''' <summary>
    ''' フォームクロースイベント
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベント詳細情報</param>
    ''' <remarks></remarks>
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        'テキスト管理クラス
        CloseTextData()

    End Sub

#Region "設定処理"

    ''' <summary>
    ''' フォーム初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitializeSetting()
        ' Registers each serial-port key of the "SerialPlcLink" section with the base form,
        ' passing 0 for each; DataLoad later reads the same keys with its own fallback defaults.
        AddSystemData("SerialPlcLink", "rsMode", 0)
        AddSystemData("SerialPlcLink", "baudRate", 0)
        AddSystemData("SerialPlcLink", "byteSize", 0)
        AddSystemData("SerialPlcLink", "parity", 0)
        AddSystemData("SerialPlcLink", "stopBits", 0)
        AddSystemData("SerialPlcLink", "softFlow", 0)
        AddSystemData("SerialPlcLink", "timeout", 0)

        ' The area keys registered here hold memory-area codes, not combo positions.
        AddSystemData("SerialPlcLink", "commandArea", 0)
        AddSystemData("SerialPlcLink", "commandMemoryAddress", 0)
        AddSystemData("SerialPlcLink", "responseArea", 0)
        AddSystemData("SerialPlcLink", "responseMemoryAddress", 0)
        AddSystemData("SerialPlcLink", "outputArea", 0)
        AddSystemData("SerialPlcLink", "outputMemoryAddress", 0)
        AddSystemData("SerialPlcLink", "responseTimeout", 0)
        AddSystemData("SerialPlcLink", "handshake", 0)
        AddSystemData("SerialPlcLink", "judgePolarity", 0)
        AddSystemData("SerialPlcLink", "errorPolarity", 0)

    End Sub

    ''' <summary>
    ''' フォーム初期化
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub LoadSetting()
        ' The order matters: the combo items must exist before DataLoad assigns SelectedIndex.
        ' Setting an index at or beyond the item count, including 0 on an empty list, throws
        ' ArgumentOutOfRangeException.
        Try
            SetupMenuLabel()                        '保有画面全てのコントロールのテキストを設定する
            SetupCmbItems()
            DataLoad()

            ' Binds the tab switch button only after a successful load; an exception in any
            ' earlier step skips this line.
            TabSwitchBtn.TabControl = tabSerial
        Catch ex As Exception
            ' Any failure in the three steps lands here. For example, a stored "judgePolarity" of
            ' 5 fails because that combo has only two items. Controls set before the failure keep
            ' their values, and later controls stay unset.
            ShowMsg(GetText("ErrorTitle"), GetText("ErrorMemory1") + vbCrLf + GetText("ErrorMemory2"), ConfirmForm.BUTTON_TYPE.OK, False)
        End Try

    End Sub

    ''' <summary>
    ''' データセーブ処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub SaveSetting()
        ' DataSave copies the control values into the system data first, so the base SaveSetting
        ' sees the edited values rather than the loaded ones.
        DataSave()
        MyBase.SaveSetting()
    End Sub
#End Region

#Region "イベント"
    ''' <summary>
    ''' コンボボックス選択変更イベント
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベント詳細情報</param>
    ''' <remarks></remarks>
    Private Sub cmb_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBPS.SelectedValueChanged, cmbFlowControl.SelectedValueChanged, cmbLength.SelectedValueChanged, _
        cmbOutputControl.SelectedValueChanged, cmbParity.SelectedValueChanged, cmbStopbit.SelectedValueChanged, cmbType.SelectedValueChanged, cmbAreaDataOutType.SelectedValueChanged, cmbAreaOpeType.SelectedValueChanged, _
        cmbAreaResponseType.SelectedValueChanged, cmbJudgePolarity.SelectedValueChanged, cmbErrorPolarity.SelectedValueChanged

        ' Each listed combo box reports an edit through SetChangeSetting. DataLoad's own
        ' assignments also raise these events whenever they change a value.
        SetChangeSetting()

    End Sub

    ''' <summary>
    ''' 数値変更イベント
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベント詳細情報</param>
    ''' <remarks></remarks>
    Private Sub num_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numAreaDataOutAddress.ValueChanged, _
            numAreaOpeAddress.ValueChanged, numAreaResponseAddress.ValueChanged, valPLCLincTimeout.ValueChanged, numTimeout.ValueChanged
        ' Numeric controls follow the same rule as the combo boxes: any value change is reported
        ' through SetChangeSetting.
        SetChangeSetting()

    End Sub

    ''' <summary>
    ''' Handled apart from the combo and numeric handlers, but with the same single effect.
    ''' </summary>
    Private Sub chkBackGroundOutput_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBackGroundOutput.CheckedChanged
        SetChangeSetting()

    End Sub

    ''' <summary>
    ''' A change to the polling cycle is reported the same way as every other edit on this page.
    ''' </summary>
    Private Sub valPollingCycle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valPollingCycle.ValueChanged
        SetChangeSetting()

    End Sub

#End Region

#Region "データ処理"

    ''' <summary>
    ''' データロード処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataLoad()

        ' These combo boxes restore a stored index directly, so the stored number must be a valid
        ' position in the list built by SetupCmbItems.
        cmbJudgePolarity.SelectedIndex = GetSystemDataInt("SerialPlcLink", "judgePolarity", 0)
        cmbErrorPolarity.SelectedIndex = GetSystemDataInt("SerialPlcLink", "errorPolarity", 0)
        cmbType.SelectedIndex = GetSystemDataInt("SerialPlcLink", "rsMode", 0)
        ' Baud rate, data length and stop bits are restored through Text rather than an index. For
        ' example, a stored 115200 becomes the text "115200", which matches the seventh item added
        ' in SetupCmbItems.
        cmbBPS.Text = GetSystemDataInt("SerialPlcLink", "baudRate", 115200).ToString

        cmbLength.Text = CStr(GetSystemDataInt("SerialPlcLink", "byteSize", 8))
        cmbParity.SelectedIndex = GetSystemDataInt("SerialPlcLink", "parity", 0)
        cmbStopbit.Text = GetSystemDataInt("SerialPlcLink", "stopBits", 2).ToString
        cmbFlowControl.SelectedIndex = GetSystemDataInt("SerialPlcLink", "softFlow", 0)
        numTimeout.Value = GetSystemDataInt("SerialPlcLink", "timeout", 5)

        ' Area settings are stored as codes. MemAreaCode2Index turns a code into a combo position,
        ' so &HA0 gives 5 and any unknown code gives 0.
        cmbAreaOpeType.SelectedIndex = MemAreaCode2Index(GetSystemDataInt("SerialPlcLink", "commandArea", &HB0))
        numAreaOpeAddress.Value = GetSystemDataInt("SerialPlcLink", "commandMemoryAddress", 0)
        cmbAreaResponseType.SelectedIndex = MemAreaCode2Index(GetSystemDataInt("SerialPlcLink", "responseArea", &HB0))
        numAreaResponseAddress.Value = GetSystemDataInt("SerialPlcLink", "responseMemoryAddress", 100)
        cmbAreaDataOutType.SelectedIndex = MemAreaCode2Index(GetSystemDataInt("SerialPlcLink", "outputArea", &HB0))
        numAreaDataOutAddress.Value = GetSystemDataInt("SerialPlcLink", "outputMemoryAddress", 200)
        valPLCLincTimeout.Value = GetSystemDataInt("SerialPlcLink", "responseTimeout", 10000)

        cmbOutputControl.SelectedIndex = GetSystemDataInt("SerialPlcLink", "handshake", 1)
        ' Any nonzero stored value checks the box; only 0 leaves it clear.
        If GetSystemDataInt("SerialPlcLink", "outputBuffering", 0) = 0 Then
            chkBackGroundOutput.Checked = False
        Else
            chkBackGroundOutput.Checked = True
        End If
        valPollingCycle.Value = GetSystemDataInt("SerialPlcLink", "pollingMinCycle", 0)

    End Sub

    ''' <summary>
    ''' データセーブ処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataSave()

        ' Mirrors DataLoad key by key. Indices are written as decimal strings, so reordering items
        ' in SetupCmbItems changes the meaning of values already stored.
        SetSystemData("SerialPlcLink", "judgePolarity", cmbJudgePolarity.SelectedIndex.ToString)
        SetSystemData("SerialPlcLink", "errorPolarity", cmbErrorPolarity.SelectedIndex.ToString)
        SetSystemData("SerialPlcLink", "rsMode", cmbType.SelectedIndex.ToString)
        ' These three keys store the shown text, matching the Text-based restore in DataLoad.
        SetSystemData("SerialPlcLink", "baudRate", cmbBPS.Text)
        SetSystemData("SerialPlcLink", "byteSize", cmbLength.Text)
        SetSystemData("SerialPlcLink", "parity", cmbParity.SelectedIndex.ToString)
        SetSystemData("SerialPlcLink", "stopBits", cmbStopbit.Text)
        SetSystemData("SerialPlcLink", "softFlow", cmbFlowControl.SelectedIndex.ToString)
        SetSystemData("SerialPlcLink", "timeout", numTimeout.Value.ToString)

        ' With nothing selected, SelectedIndex is -1 and MemAreaIndex2Code returns 0. DataLoad
        ' then maps that 0 back to the first area through the Case Else in MemAreaCode2Index.
        SetSystemData("SerialPlcLink", "commandArea", MemAreaIndex2Code(cmbAreaOpeType.SelectedIndex).ToString)
        SetSystemData("SerialPlcLink", "commandMemoryAddress", numAreaOpeAddress.Value.ToString)
        SetSystemData("SerialPlcLink", "responseArea", MemAreaIndex2Code(cmbAreaResponseType.SelectedIndex).ToString)
        SetSystemData("SerialPlcLink", "responseMemoryAddress", numAreaResponseAddress.Value.ToString)
        SetSystemData("SerialPlcLink", "outputArea", MemAreaIndex2Code(cmbAreaDataOutType.SelectedIndex).ToString)
        SetSystemData("SerialPlcLink", "outputMemoryAddress", numAreaDataOutAddress.Value.ToString)
        SetSystemData("SerialPlcLink", "responseTimeout", valPLCLincTimeout.Value.ToString)
        SetSystemData("SerialPlcLink", "handshake", cmbOutputControl.SelectedIndex.ToString)
        ' IIf returns Object, so CStr turns the chosen 1 or 0 into "1" or "0"; DataLoad treats any
        ' nonzero value as checked.
        SetSystemData("SerialPlcLink", "outputBuffering", CStr(IIf(chkBackGroundOutput.Checked, 1, 0)))
        SetSystemData("SerialPlcLink", "pollingMinCycle", CStr(valPollingCycle.Value))

    End Sub


    ''' <summary>
    ''' Fills the captions from the open text data, so it must run after OpenTextData and before
    ''' CloseTextData.
    ''' </summary>
    Friend Sub SetupMenuLabel()
        '================================
        'FormのTextセット
        '= GetText("")
        '================================

        Me.Text = GetText("SerialTitleRS") & " - " & GetText("PLCLinkTitle")

        tabSetting.Text = GetText("SerialSetting")
        tabPLCLink.Text = GetText("PLCLinkTitle")

        lblType.Text = GetText("SerialType")
        lblBPS.Text = GetText("SerialBPS")
        lblLength.Text = GetText("SerialLength")
        lblParity.Text = GetText("SerialParity")
        lblStopbit.Text = GetText("SerialStopbit")
        lblFlowControl.Text = GetText("SerialFlowControl")
        lblTimeout.Text = GetText("SerialTimeout")

        '
        'Send Area
        '
        lblAreaOpe.Text = GetText("PLCLinkOperationArea")
        ' The type and address captions use the same text keys in all three area groups.
        lblAreaOpeType.Text = GetText("PLCLinkAreaType")
        lblAreaOpeAddress.Text = GetText("PLCLinkAreaAddress")

        '
        'Respons Area
        '
        lblAreaResponse.Text = GetText("PLCLinkResponseArea")
        lblAreaResponseType.Text = GetText("PLCLinkAreaType")
        lblAreaResponseAddress.Text = GetText("PLCLinkAreaAddress")

        '
        'DataOut Area
        '
        lblAreaDataOut.Text = GetText("PLCLinkDataOutArea")
        lblAreaDataOutType.Text = GetText("PLCLinkAreaType")
        lblAreaDataOutAddress.Text = GetText("PLCLinkAreaAddress")

        '
        'Output control
        '
        lblRetry.Text = GetText("PLCLinkRetry")

        btnUpdate.Text = GetText("MenuUpdate")
        ' Brings the first tab to the front each time the captions are set up.
        tabSerial.SelectedIndex = 0

        '
        'バッチ処理
        '
        lblPollingCycle.Text = GetText("PLCLinkPollingCycle")
        chkBackGroundOutput.Text = GetText("PLCLinkBackGroundOutput")

        '
        'Polarity
        '
        lblJudgePolarity.Text = GetText("PLCLinkJudgePolarity")
        lblErrorPolarity.Text = GetText("PLCLinkErrorPolarity")
    End Sub

    ''' <summary>
    ''' Item order defines what each stored index means, because DataLoad and DataSave exchange
    ''' SelectedIndex values for these lists.
    ''' </summary>
    Friend Sub SetupCmbItems()
        cmbType.Items.Add("RS-232C")
        cmbType.Items.Add("RS-422")

        ' The baud, length and stop-bit items are Integers; DataLoad selects among them by their
        ' text form.
        cmbBPS.Items.Add(2400)
        cmbBPS.Items.Add(4800)
        cmbBPS.Items.Add(9600)
        cmbBPS.Items.Add(19200)
        cmbBPS.Items.Add(38400)
        cmbBPS.Items.Add(57600)
        cmbBPS.Items.Add(115200)

        cmbLength.Items.Add(7)
        cmbLength.Items.Add(8)

        cmbParity.Items.Add(GetText("SerialParityNone"))
        cmbParity.Items.Add(GetText("SerialParityOdd"))
        cmbParity.Items.Add(GetText("SerialParityEven"))

        cmbStopbit.Items.Add(1)
        cmbStopbit.Items.Add(2)

        cmbFlowControl.Items.Add(GetText("SerialFlowControlNone"))
        cmbFlowControl.Items.Add(GetText("SerialFlowControlOnOff"))

        '
        'Operation Area
        '
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType0"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType1"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType2"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType3"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType4"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType5"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType6"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType7"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType8"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType9"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType10"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType11"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType12"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType13"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType14"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType15"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType16"))
        cmbAreaOpeType.Items.Add(GetText("PLCLinkAreaType17"))

        '
        'Response Area
        '
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType0"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType1"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType2"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType3"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType4"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType5"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType6"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType7"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType8"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType9"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType10"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType11"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType12"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType13"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType14"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType15"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType16"))
        cmbAreaResponseType.Items.Add(GetText("PLCLinkAreaType17"))

        '
        'DataOut Area
        '
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType0"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType1"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType2"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType3"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType4"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType5"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType6"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType7"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType8"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType9"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType10"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType11"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType12"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType13"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType14"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType15"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType16"))
        cmbAreaDataOutType.Items.Add(GetText("PLCLinkAreaType17"))

        '
        'Output control
        cmbOutputControl.Items.Add(GetText("PLCLinkOutputControlNone"))
        cmbOutputControl.Items.Add(GetText("PLCLinkOutputControlHandShake"))


        ' Positions 0 and 1 of the two polarity lists are the values that "judgePolarity" and
        ' "errorPolarity" store.
        cmbJudgePolarity.Items.Add(GetText("PLCLinkPolarityOnAtNG"))
        cmbJudgePolarity.Items.Add(GetText("PLCLinkPolarityOnAtOK"))

        cmbErrorPolarity.Items.Add(GetText("PLCLinkErrorPolarityOnAtError"))
        cmbErrorPolarity.Items.Add(GetText("PLCLinkErrorPolarityOffAtError"))

    End Sub

    ''' <summary>
    ''' Maps a combo position to its area code by table lookup, so 4 gives &amp;H82. An index
    ''' outside 0 to 17, including -1 when nothing is selected, raises IndexOutOfRangeException,
    ''' which the Catch turns into 0.
    ''' </summary>
    Public Function MemAreaIndex2Code(ByVal AreaIndex As Integer) As Integer

        Dim mAreaCodes() As Integer = New Integer() { _
            &HB0, _
            &HB1, _
            &HB2, _
            &HB3, _
            &H82, _
            &HA0, _
            &HA1, _
            &HA2, _
            &HA3, _
            &HA4, _
            &HA5, _
            &HA6, _
            &HA7, _
            &HA8, _
            &HA9, _
            &HAA, _
            &HAB, _
            &HAC _
        }
        Try
            Return mAreaCodes(AreaIndex)
        Catch
            Return 0
        End Try
    End Function


    ''' <summary>
    ''' Inverse of MemAreaIndex2Code for the 18 table codes, so &amp;HAC gives 17. A round trip
    ''' returns the original code only for codes in that table.
    ''' </summary>
    Public Function MemAreaCode2Index(ByVal AreaCode As Integer) As Integer

        Select Case AreaCode
            Case &HB0
                Return 0
            Case &HB1
                Return 1
            Case &HB2
                Return 2
            Case &HB3
                Return 3
            Case &H82
                Return 4
            Case &HA0
                Return 5
            Case &HA1
                Return 6
            Case &HA2
                Return 7
            Case &HA3
                Return 8
            Case &HA4
                Return 9
            Case &HA5
                Return 10
            Case &HA6
                Return 11
            Case &HA7
                Return 12
            Case &HA8
                Return 13
            Case &HA9
                Return 14
            Case &HAA
                Return 15
            Case &HAB
                Return 16
            Case &HAC
                Return 17
            ' Unknown codes, including the 0 that MemAreaIndex2Code returns for a bad index,
            ' select position 0, the same position as &HB0.
            Case Else
                Return 0
        End Select
    End Function

#End Region

End Class
