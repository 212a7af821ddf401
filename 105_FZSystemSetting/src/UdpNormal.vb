' Edits the Ethernet settings of the I/O module whose name is stored under the
' "IoModule"/"ioIdent2" system data key: port numbers, a destination IP address, and one of two
' setting panels. Loading reads the module name, labels the form, fills the fields and the chosen
' panel, then locks that panel when required. Edits in any numeric field or in either panel call
' SetChangeSetting. Saving runs EthernetSaveProcess inside a modal progress dialog. Load, save and
' the run-mode lock each pick the panel with the same test of bit 64 of the system bit data, so
' these tests must stay in step.
Imports System.Net

Public Class UdpNormal

#Region "定数変数宣言"
    ''' <summary>
    ''' Section name for every system data read and write on this form; it stays empty until
    ''' InitializeSetting or LoadSetting fills it.
    ''' </summary>
    Private IoModuleName As String = ""
#End Region

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化情報を追加します。
        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then '編集可能
            mustRestart = True
        Else '編集不可能
            mustRestart = False
        End If

        OpenTextData("FZ-SystemSetting")
        _pageName = GetText("EthernetTitle")

    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

    Protected Overrides Sub InitializeSetting()
        ' The module name is read first so that the keys below are added under that module's
        ' section rather than an empty one.
        GetSystemData("IoModule", "ioIdent2", IoModuleName)
        AddSystemData(IoModuleName, "enableDhcp", "0")
        Me.AddSystemData(Me.IoModuleName, "ipAddress", "0.0.0.0")
        Me.AddSystemData(Me.IoModuleName, "subnetMask", "0.0.0.0")
        Me.AddSystemData(Me.IoModuleName, "defaultGateway", "0.0.0.0")
        Me.AddSystemData(Me.IoModuleName, "dns", "0.0.0.0")
        Me.AddSystemData(Me.IoModuleName, "portNo", "0")
        Me.AddSystemData(Me.IoModuleName, "portNo2", "-1")
        Me.AddSystemData(Me.IoModuleName, "destIpAddress", "0.0.0.0")
    End Sub

    Public Overrides Sub SaveSetting()
        '設定書き込み中グレー化
        Dim saveProgForm As New SaveProgressForm(AddressOf EthernetSaveProcess, Nothing, 1, 3)
        saveProgForm.ShowDialog()
        saveProgForm.Dispose()

        '設定書き込み終了後に背景色を元に戻す
        MyBase.SaveSetting()
    End Sub

    Protected Overrides Sub LoadSetting()
        Try
            ' ラベル設定
            SetupMenuLabel()

            ' The name is read again so that the panel calls and SetEthernetData use the current
            ' module section.
            GetSystemData("IoModule", "ioIdent2", Me.IoModuleName)

            ' The And result is nonzero only when bit 64 is set. For example, 65 And 64 = 64
            ' selects panel 2, and 63 And 64 = 0 selects panel 1. The unused panel is both hidden
            ' and disabled.
            If (FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.SystemBitData) And 64) Then
                Me.EthernetSetting2.Initial(Me, IoModuleName)
                Me.EthernetSetting2.SetText()
                Me.EthernetSetting1.Visible = False
                Me.EthernetSetting1.Enabled = False

                ' The input panel is moved to y = 300 only in the panel-2 layout.
                Me.pnlInput.Location = New System.Drawing.Point(0, 300)
            Else
                Me.EthernetSetting1.Initial(Me, IoModuleName)
                Me.EthernetSetting1.SetText()
                Me.EthernetSetting2.Visible = False
                Me.EthernetSetting2.Enabled = False
            End If

            ' This must come after Initial, because SetEthernetData calls LoadSetting on whichever
            ' panel was initialised.
            SetEthernetData()
            ' 設定項目活性判定
            SetItemEnabled()
        Catch ex As Exception
            ' Any failure while loading shows the memory error pair of messages instead of leaving
            ' the form partly set up with no notice.
            Dim Caption As String = GetText("ErrorTitle")
            Dim Msg As String = GetText("ErrorMemory1") + vbCrLf + GetText("ErrorMemory2")
            SharedClass.ShowMsg(Caption, Msg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    Private Sub num_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles numPortNumber.ValueChanged, _
                        numPortNumber2.ValueChanged, _
                        numDestination1.ValueChanged, _
                        numDestination2.ValueChanged, _
                        numDestination3.ValueChanged, _
                        numDestination4.ValueChanged

        ' 設定値変更
        SetChangeSetting()
    End Sub

    Private Sub EthernetSetting_SettingChanged() Handles EthernetSetting1.SettingChanged, EthernetSetting2.SettingChanged

        ' 設定値変更
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause. It saves the same way as SaveSetting, but it closes the
    ''' form instead of calling the base SaveSetting.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)        'Get/Set用
        Dim saveProgForm As New SaveProgressForm(AddressOf EthernetSaveProcess, Nothing, 1, 3)
        saveProgForm.ShowDialog()
        saveProgForm.Dispose()
        Me.Close()
    End Sub

    Friend Sub SetupMenuLabel()
        Me.Text = GetText("EthernetTitle")
        Me.pnlInput.TitleText = GetText("EthernetInput")

        Me.lblMode.Text = GetText("EthernetMode")
        Me.lblModeNormal.Text = GetText("EthernetModeNormal")
        Me.lblInputType.Text = GetText("EthernetInputType")
        Me.lblTypeASCII.Text = GetText("EthernetInputTypeASCII")
        Me.lblDestination.Text = GetText("EthernetDestination")
        Me.lblPortNumber.Text = GetText("EthernetPortNumber")
        Me.lblPortNumber2.Text = GetText("EthernetPortNumber2")
        Me.lblPortNumber2Guide.Text = GetText("EthernetPortNumber2Guide")

        Me.btnUpdate.Text = GetText("MenuUpdate")

    End Sub

    Friend Sub SetEthernetData()
        Try
            ' ポート番号の取得
            Me.numPortNumber.Measurement = CDbl(SharedClass.GetSystemDataInt(IoModuleName, "portNo", 9600))
            Me.numPortNumber2.Measurement = CDbl(SharedClass.GetSystemDataInt(IoModuleName, "portNo2", -1))

            ' 宛先IPアドレスの取得
            Dim DestinationAddress As String = ""
            GetSystemData(IoModuleName, "destIpAddress", DestinationAddress)

            Dim txt() As String
            ' An address with fewer than four parts, or a part that is not a number, throws here.
            ' The inner Catch then skips the remaining parts, and the panel is still loaded.
            txt = DestinationAddress.Split(CChar("."))
            Try
                ' Fields set before the failing part keep their new values. For example,
                ' "192.168.1" fills three fields, and the fourth keeps its previous value.
                Me.numDestination1.Value = CDbl(txt(0))
                Me.numDestination2.Value = CDbl(txt(1))
                Me.numDestination3.Value = CDbl(txt(2))
                Me.numDestination4.Value = CDbl(txt(3))
            Catch
            End Try

            ' Unlike LoadSetting, this outer Catch discards any error without a message.
            If (FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.SystemBitData) And 64) Then
                Me.EthernetSetting2.LoadSetting()
            Else
                Me.EthernetSetting1.LoadSetting()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Count is not used, and the result is always True.
    ''' </summary>
    Friend Function EthernetSaveProcess(ByVal Count As Integer) As Boolean
        ' 設定内容を保存
        SaveEthernetData()
        Return True
    End Function
    Friend Sub SaveEthernetData()
        ' pendUpdate stays "1" while the writes run. The Finally block clears it only when
        ' IsRemoteOperation returns 0, so under remote operation it is left at "1".
        SetSystemData(IoModuleName, "pendUpdate", "1")
        Try
            If (FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.SystemBitData) And 64) Then
                Me.EthernetSetting2.SaveSetting()
            Else
                Me.EthernetSetting1.SaveSetting()
            End If

            SetSystemData(IoModuleName, "portNo", Me.numPortNumber.Measurement.ToString())
            SetSystemData(IoModuleName, "portNo2", Me.numPortNumber2.Measurement.ToString())
            SetSystemData(IoModuleName, "destIpAddress", makeIPstr(CInt(Me.numDestination1.Value), CInt(Me.numDestination2.Value), CInt(Me.numDestination3.Value), CInt(Me.numDestination4.Value)))

        Finally

            If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 0 Then
                SetSystemData(IoModuleName, "pendUpdate", "0")
            End If

        End Try
    End Sub

    Private Function makeIPstr(ByVal num1 As Integer, ByVal num2 As Integer, ByVal num3 As Integer, ByVal num4 As Integer) As String
        Return num1.ToString + "." + num2.ToString + "." + num3.ToString + "." + num4.ToString
    End Function

    Private Function GetLocalIPAddress() As String
        Dim ipStr As String = ""
        Dim hostName As String = Dns.GetHostName()
        Dim hostInfo As IPHostEntry = Dns.GetHostEntry(hostName)
        ' Takes whatever address the host entry lists first, which may be IPv4 or IPv6. An empty
        ' list throws here.
        ipStr = hostInfo.AddressList(0).ToString()

        Return ipStr
    End Function


    ''' <summary>
    ''' Locks only the visible panel, and only when GetCoreRANo is nonzero and the mode is RunMode.
    ''' Nothing is re-enabled here, and the numeric fields are left as they are.
    ''' </summary>
    Private Sub SetItemEnabled()
        Dim runMode As FZ_FormBase.FZ_FormBase.OperatingMode = GetOperatingMode() '運転モード
        Dim systemKind As Integer = FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo()
        If systemKind <> 0 Then
            ' 設定表示（RUNモードの時）
            If runMode = FZ_FormBase.FZ_FormBase.OperatingMode.RunMode Then
                If (FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.SystemBitData) And 64) Then
                    Me.EthernetSetting2.Enabled = False
                Else
                    Me.EthernetSetting1.Enabled = False
                End If
            End If
        End If

    End Sub

End Class
