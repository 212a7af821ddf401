' Provides the Ethernet page of the system settings, which edits one I/O module's network keys and
' port number through one of two embedded Ethernet controls. InitializeSetting registers defaults
' under the module name read from IoModule/ioIdent2, and LoadSetting picks the control by bit
' value 64 of the I/O module use info. Every later load, save and lock step repeats that same bit
' test, so it always reaches the control that was initialised. Saving runs SaveEthernetData inside
' a progress dialog and then the base class save.
Imports System.Net
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm.FZ_PanDAForm

Public Class TcpNormal
    Inherits FZ_SysSetFormBase

    Private IoModuleName As String = ""
    Sub New()
        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        If IsRemoteOperation() = 1 Then
            mustRestart = True
        Else
            mustRestart = False
        End If

        OpenTextData("FZ-SystemSetting")
        _pageName = GetText("EthernetTitle")
    End Sub

    '-----------------------------------------------------------------------
    'フォーム イベント処理関数
    '-----------------------------------------------------------------------
    '<Summary>OnFormClosed</Summary>
    Private Sub Form_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub


    '-----------------------------------------------------------------------
    Protected Overrides Sub InitializeSetting()
        ' The module name is read first because every default below is keyed by it.
        GetSystemData("IoModule", "ioIdent2", IoModuleName)

        ' The defaults cover DHCP off, all-zero addresses and port 0, so each key has a value
        ' before the controls read it.
        AddSystemData(IoModuleName, "enableDhcp", "0")
        AddSystemData(IoModuleName, "ipAddress", "0.0.0.0")
        AddSystemData(IoModuleName, "subnetMask", "0.0.0.0")
        AddSystemData(IoModuleName, "defaultGateway", "0.0.0.0")
        AddSystemData(IoModuleName, "dns", "0.0.0.0")
        AddSystemData(IoModuleName, "portNo", "0")

    End Sub
    '-----------------------------------------------------------------------
    '   保存時の処理
    '-----------------------------------------------------------------------
    Public Overrides Sub SaveSetting()
        ' The progress dialog calls EthernetSaveProcess, and the base save runs only after the
        ' dialog closes and is disposed.
        Dim IOData As SaveProgressForm = New SaveProgressForm(AddressOf EthernetSaveProcess, Nothing, 1 * 1, 3 * 1)
        IOData.ShowDialog()
        IOData.Dispose()
        MyBase.SaveSetting()
    End Sub

    '-----------------------------------------------------------------------
    '   データの読み込み
    '-----------------------------------------------------------------------
    Protected Overrides Sub LoadSetting()

        Dim msg As String, Title As String

        Try
            SetupMenuLabel()
            ' IoModuleName is filled here and in InitializeSetting, so those must run before any read or write
            ' of the module keys.
            GetSystemData("IoModule", "ioIdent2", IoModuleName)
            ' When bit value 64 is set, EthernetSetting2 is used and the input panel moves to
            ' y=300; otherwise EthernetSetting1 is used. The unused control is hidden and
            ' disabled.
            If ((GetSystemInfo(SystemInfoKind.IoModuleUseInfo) And 64) <> 0) Then
                EthernetSetting2.Initial(Me, IoModuleName)
                EthernetSetting2.SetText()
                EthernetSetting1.Visible = False
                EthernetSetting1.Enabled = False
                pnlInput.Location = New Point(0, 300)
            Else
                EthernetSetting1.Initial(Me, IoModuleName)
                EthernetSetting1.SetText()
                EthernetSetting2.Visible = False
                EthernetSetting2.Enabled = False
            End If
            ' Data is loaded after the chosen control is initialised, and locking is applied last
            ' so that it acts on the loaded control.
            SetEthernetData()
            SetItemEnabled()
        Catch excp As Exception
            Title = GetText("ErrorTitle")
            ' Any failure while loading shows a single OK message built from two text entries.
            msg = GetText("ErrorMemory1") + vbCrLf + GetText("ErrorMemory2")
            SharedClass.ShowMsg(Title, msg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try

    End Sub

    Private Sub num_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numPortNumber.ValueChanged
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' Edits in either Ethernet control and in the port number all mark the page as changed.
    ''' </summary>
    Private Sub EthernetSetting_SettingChanged() Handles EthernetSetting1.SettingChanged, EthernetSetting2.SettingChanged
        SetChangeSetting()
    End Sub


    '-------------------------------------------------------------------
    '現在の言語に基づいてセットアップメニューに用いるラベルをセットする
    Friend Sub SetupMenuLabel()

        Me.Text = GetText("EthernetTitle")
        pnlInput.TitleText = GetText("EthernetInput")
        lblMode.Text = GetText("EthernetMode")
        lblModeNormal.Text = GetText("EthernetModeNormal")
        lblInputType.Text = GetText("EthernetInputType")
        lblTypeASCII.Text = GetText("EthernetInputTypeASCII")
        lblPortNumber.Text = GetText("EthernetPortNumberIO")
        btnUpdate.Text = GetText("MenuUpdate")

    End Sub

    '-------------------------------------------------------------------
    'データのセット
    Friend Sub SetEthernetData()
        Try
            ' Any exception here is caught and ignored, so the page still opens and the affected
            ' values keep what was already shown.
            numPortNumber.Measurement = SharedClass.GetSystemDataInt(IoModuleName, "portNo", 9600)

            If ((GetSystemInfo(SystemInfoKind.IoModuleUseInfo) And 64) <> 0) Then
                EthernetSetting2.LoadSetting()
            Else
                EthernetSetting1.LoadSetting()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The Count argument is ignored, and the method returns True whenever SaveEthernetData returns
    ''' without throwing.
    ''' </summary>
    Friend Function EthernetSaveProcess(ByVal Count As Integer) As Boolean
        SaveEthernetData()
        Return True
    End Function

    '-------------------------------------------------------------------
    ' データの保存
    Friend Sub SaveEthernetData()

        ' pendUpdate is "1" for the whole write. It is reset in Finally even when a save throws,
        ' but only when not in remote operation, so a remote save leaves it at "1".
        SetSystemData(IoModuleName, "pendUpdate", "1") ' change data save ongoing
        Try

            If ((GetSystemInfo(SystemInfoKind.IoModuleUseInfo) And 64) <> 0) Then
                EthernetSetting2.SaveSetting()
            Else
                EthernetSetting1.SaveSetting()
            End If

            ' The port number is written after the address settings of the active control.
            SetSystemData(IoModuleName, "portNo", numPortNumber.Measurement.ToString)

        Finally
            If IsRemoteOperation() = 0 Then
                SetSystemData(IoModuleName, "pendUpdate", "0") ' change data save is finished
            End If
        End Try

    End Sub

    Private Function makeIPstr(ByVal num1 As Integer, ByVal num2 As Integer, ByVal num3 As Integer, ByVal num4 As Integer) As String

        makeIPstr = num1.ToString + "." + num2.ToString + "." + num3.ToString + "." + num4.ToString

    End Function



    '--------------- PC's IP address calculation ---------------------------------------------
    Private Function GetLocalIPAddress() As String
        Dim strIPAddress As String = ""

        Dim strHostName As String = Dns.GetHostName()
        Dim ipEntry As IPHostEntry = Dns.GetHostEntry(strHostName)
        ' The first resolved address is taken, which may be IPv6. An empty address list raises an
        ' exception.
        strIPAddress = ipEntry.AddressList(0).ToString()

        Return strIPAddress
    End Function


    '-----------------------------------------------------------------------
    '   シーケンス測定中の制限項目の設定
    '-----------------------------------------------------------------------
    Private Sub SetItemEnabled()
        Dim bModeSV As Integer
        Dim opMode As OperatingMode


        opMode = GetOperatingMode
        bModeSV = GetCoreRANo
        ' The active Ethernet control is locked only when GetCoreRANo is non-zero and the
        ' operating mode is slave. The port number stays editable either way.
        If bModeSV <> 0 Then
            If opMode = OperatingMode.OPERATING_MODE_SLAVE Then
                If ((GetSystemInfo(SystemInfoKind.IoModuleUseInfo) And 64) <> 0) Then
                    EthernetSetting2.Enabled = False
                Else
                    EthernetSetting1.Enabled = False
                End If
            End If
        End If
    End Sub

End Class
