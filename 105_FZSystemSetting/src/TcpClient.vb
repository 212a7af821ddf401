''' <summary>
''' Edits the TCP client connection settings of the I/O module, which are a server IP address and
''' port, and hosts one of two embedded Ethernet setting controls that handle the rest. The
''' system-data section for every key is read from "ioIdent2" under "IoModule" into IoModuleName by
''' InitializeSetting or LoadSetting, so one of them must run before anything is read or saved. Bit
''' 64 of the model code picks which embedded control is loaded, saved and disabled. Saving runs
''' through a progress dialog that calls back into EthernetSaveProcess. Any edit in the numeric
''' fields or the embedded controls reports a change through SetChangeSetting.
''' </summary>
Public Class TcpClient
    Inherits FZ_SystemSetting.FZ_SysSetFormBase 'V1.20

    ''' <summary>
    ''' Section name for all keys this page reads and writes. It stays empty until InitializeSetting
    ''' or LoadSetting fills it.
    ''' </summary>
    Private IoModuleName As String = ""

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then
            mustRestart = True
        Else
            mustRestart = False
        End If
        ' The text data must be open before GetText on the next line. It is closed again when the
        ' form closes.
        Me.OpenTextData("FZ-SystemSetting") 'V1.20
        Me._pageName = Me.GetText("EthernetTitle") 'V1.19
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed 'V1.20
        Me.CloseTextData() 'V1.20
    End Sub 'V1.20

    '初期設定ファイル作成
    Protected Overrides Sub InitializeSetting()
        ' The section name is read first so that the defaults below are added under the module's
        ' own section.
        FZ_FormBase.FZ_FormBase.GetSystemData("IoModule", "ioIdent2", IoModuleName)
        FZ_FormBase.FZ_FormBase.AddSystemData(IoModuleName, "enableDhcp", "0")
        FZ_FormBase.FZ_FormBase.AddSystemData(IoModuleName, "ipAddress", "0.0.0.0")
        FZ_FormBase.FZ_FormBase.AddSystemData(IoModuleName, "subnetMask", "0.0.0.0")
        FZ_FormBase.FZ_FormBase.AddSystemData(IoModuleName, "defaultGateway", "0.0.0.0")
        FZ_FormBase.FZ_FormBase.AddSystemData(IoModuleName, "dns", "0.0.0.0")
        ' SetEthernetData passes 9600 as its own fallback when reading portNo, which is separate
        ' from this "0".
        FZ_FormBase.FZ_FormBase.AddSystemData(IoModuleName, "portNo", "0") 'V1.08
    End Sub

    Public Overrides Sub SaveSetting()
        ' The dialog runs EthernetSaveProcess modally. The base save runs only after the dialog
        ' has closed and been disposed.
        Dim frmSave As New SaveProgressForm(AddressOf EthernetSaveProcess, Nothing, 1, 3)
        frmSave.ShowDialog()
        frmSave.Dispose()
        MyBase.SaveSetting()
    End Sub

    Protected Overrides Sub LoadSetting()
        Try
            Call SetupMenuLabel()

            'V1.25 ここから
            FZ_FormBase.FZ_FormBase.GetSystemData("IoModule", "ioIdent2", IoModuleName)
            ' For example, a model code of 72 has bit 64 set and selects EthernetSetting2. This
            ' test is repeated in SetEthernetData, SaveEthernetData and SetItemEnabled and must
            ' stay the same so the same control is used throughout.
            If (FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.ModelCode) And 64) <> 0 Then
                Me.EthernetSetting2.Initial(Me, IoModuleName)
                Me.EthernetSetting2.SetText()
                Me.EthernetSetting1.Visible = False
                Me.EthernetSetting1.Enabled = False
                'V1.25
                Me.pnlInput.Location = New System.Drawing.Point(0, 300)
            Else
                Me.EthernetSetting1.Initial(Me, IoModuleName)
                Me.EthernetSetting1.SetText()
                Me.EthernetSetting2.Visible = False
                Me.EthernetSetting2.Enabled = False
            End If
            'V1.25 ここまで


            Call SetEthernetData()

            Call SetItemEnabled()

        Catch ex As Exception
            ' Any exception from the labels, control setup or data load ends in this one generic
            ' error dialog. The form stays open.
            Dim title As String = GetText("ErrorTitle")
            Dim msg As String = GetText("ErrorMemory1") & ControlChars.CrLf & GetText("ErrorMemory2")
            SharedClass.ShowMsg(title, msg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    ''' <summary>
    ''' Changes to any of the four octets or the port mark the page as changed.
    ''' </summary>
    Private Sub num_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numServerIP1.ValueChanged, numServerIP2.ValueChanged, numServerIP3.ValueChanged, numServerIP4.ValueChanged, numPortNumber.ValueChanged
        Call SetChangeSetting()
    End Sub

    Private Sub EthernetSetting_SettingChanged() Handles EthernetSetting1.SettingChanged, EthernetSetting2.SettingChanged
        Call SetChangeSetting()
    End Sub

    Friend Sub SetupMenuLabel()
        Me.Text = Me.GetText("EthernetTitle")
        'V1.21 ここから
        Me.pnlInput.TitleText = Me.GetText("EthernetInput")
        Me.lblMode.Text = Me.GetText("EthernetMode")
        Me.lblModeNormal.Text = Me.GetText("EthernetModeNormal")
        Me.lblInputType.Text = Me.GetText("EthernetInputType")
        Me.lblTypeASCII.Text = Me.GetText("EthernetInputTypeASCII")
        Me.lblPortNumber.Text = Me.GetText("EthernetPortNumberIO")
        Me.lblTCPServerIP.Text = Me.GetText("EthernetConnectTo")
        Me.btnUpdate.Text = Me.GetText("MenuUpdate")
        'V1.21 ここまで
    End Sub

    Friend Sub SetEthernetData()
        Try
            '	[TCPClient]
            'V1.08 ここから
            Me.numPortNumber.Measurement = CDbl(SharedClass.GetSystemDataInt(IoModuleName, "portNo", 9600))
            'V1.08 ここまで
            Dim strIP As String = ""
            'V1.25
            FZ_FormBase.FZ_FormBase.GetSystemData(IoModuleName, "serverIpAddress", strIP)
            ' An empty value or one with fewer than four dot-separated parts throws below.
            ' The inner Catch then skips the remaining octets, which keep their designer defaults,
            ' and the Ethernet panel is still loaded.
            Dim arrIP As String() = strIP.Split(CChar("."))

            Try
                Me.numServerIP1.Value = CDbl(arrIP(0))
                Me.numServerIP2.Value = CDbl(arrIP(1))
                Me.numServerIP3.Value = CDbl(arrIP(2))
                Me.numServerIP4.Value = CDbl(arrIP(3))
            Catch
            End Try
            ' This uses the same bit-64 test as LoadSetting, so the control that was initialised
            ' is the one that gets loaded.
            If (FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.ModelCode) And 64) <> 0 Then
                Me.EthernetSetting2.LoadSetting()
            Else
                Me.EthernetSetting1.LoadSetting()
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Count is not used. The result is always True, so a failure can only leave this method as an
    ''' exception from SaveEthernetData.
    ''' </summary>
    Friend Function EthernetSaveProcess(ByVal Count As Integer) As Boolean
        SaveEthernetData()
        Return True
    End Function

    ''' <summary>
    ''' pendUpdate is set to "1" before any value is written, and the Finally block clears it after
    ''' the writes.
    ''' </summary>
    Friend Sub SaveEthernetData()
        'V1.17 ここから
        FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "pendUpdate", "1")

        Try
            'V1.19 ここから
            If (FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.ModelCode) And 64) <> 0 Then
                ' The embedded control saves before the server address and port are written.
                Me.EthernetSetting2.SaveSetting()
            Else
                Me.EthernetSetting1.SaveSetting()
            End If
            'V1.19 ここまで

            '	[TCPClient]
            'V1.25
            FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "serverIpAddress", makeIPstr(CInt(numServerIP1.Value), CInt(numServerIP2.Value), CInt(numServerIP3.Value), CInt(numServerIP4.Value)))

            ' portNo=9600
            FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "portNo", numPortNumber.Measurement.ToString())

        Finally
            'V1.19 ここまで
            If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 0 Then
                ' This reset runs even when a write throws. Under remote operation the flag is
                ' left at "1".
                FZ_FormBase.FZ_FormBase.SetSystemData(IoModuleName, "pendUpdate", "0")
            End If
        End Try
        'V1.17 ここまで
    End Sub

    Private Function makeIPstr(ByVal num1 As Integer, ByVal num2 As Integer, ByVal num3 As Integer, ByVal num4 As Integer) As String
        Return num1.ToString() & "." & num2.ToString() & "." & num3.ToString() & "." & num4.ToString()
    End Function
    Private Sub SetItemEnabled()
        Dim Opmode As FZ_FormBase.FZ_FormBase.OperatingMode = FZ_FormBase.FZ_FormBase.GetOperatingMode()
        Dim RANo As Integer = FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo()
        ' The embedded control is disabled only when the core number is nonzero and the mode is
        ' Software. The server IP and port fields stay enabled.
        If RANo <> 0 AndAlso Opmode = FZ_FormBase.FZ_FormBase.OperatingMode.Software Then
            If (FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.ModelCode) And 64) <> 0 Then
                Me.EthernetSetting2.Enabled = False
            Else
                Me.EthernetSetting1.Enabled = False
            End If
        End If
    End Sub

End Class
