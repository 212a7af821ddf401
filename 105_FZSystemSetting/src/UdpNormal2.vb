' Edits the Ethernet settings of the IO module whose section name is stored under
' IoModule/ioIdent2: two port numbers, a destination IP address, and the address fields held by
' one of two EthernetSetting panels. Bit &H40 of the IO module info picks the panel,
' EthernetSetting2 or EthernetSetting1, and loading, saving and enabling all repeat that test so
' one panel does all the work. LoadSetting reads the section name, sets up the labels and the
' chosen panel, then fills the controls through SetEthernetData. Any edit calls SetChangeSetting.
' SaveSetting runs EthernetSaveProcess inside a progress dialog, which writes the values between
' setting and clearing the pendUpdate flag, and then calls the base save.
Imports FZ_FormBase
Imports FZ_CustomControl
Imports FZ_PanDAForm
Imports FZ_SystemSetting.SharedClass

Public Class UdpNormal2
    Inherits FZ_SysSetFormBase

    ''' <summary>
    ''' This is filled by InitializeSetting and LoadSetting from IoModule/ioIdent2 and is the section name for every
    ''' Ethernet key read or written here.
    ''' </summary>
    Dim IoModuleName As String = ""

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' The restart flag follows remote operation: a result of 1 sets it and any other value
        ' clears it.
        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then
            Me.mustRestart = True
        Else
            Me.mustRestart = False
        End If

        ' The text table must be open before GetText can supply the page name, and Form_FormClosed
        ' closes it again.
        OpenTextData("FZ-SystemSetting")

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _pageName = GetText("EthernetTitle")
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

    Protected Overrides Sub InitializeSetting()
        ' The section name is read first because every default below is registered under it.
        GetSystemData("IoModule", "ioIdent2", IoModuleName)

        AddSystemData(IoModuleName, "enableDhcp", "0")
        AddSystemData(IoModuleName, "ipAddress", "0.0.0.0")
        AddSystemData(IoModuleName, "subnetMask", "0.0.0.0")
        AddSystemData(IoModuleName, "defaultGateway", "0.0.0.0")
        AddSystemData(IoModuleName, "dns", "0.0.0.0")
        AddSystemData(IoModuleName, "portNo", "0")
        ' portNo2 alone defaults to -1, which is also the fallback SetEthernetData uses when
        ' reading it.
        AddSystemData(IoModuleName, "portNo2", "-1")  ' 2013.05.11追加
        AddSystemData(IoModuleName, "destIpAddress", "0.0.0.0")

    End Sub

    Public Overrides Sub SaveSetting()
        ' The dialog runs EthernetSaveProcess while shown modally, so all module keys are written
        ' before MyBase.SaveSetting runs.
        Dim frmProcess As SaveProgressForm = _
                    New SaveProgressForm(AddressOf EthernetSaveProcess, Nothing, 1, 3)     'ADD 2012-10-05 No.24
        frmProcess.ShowDialog()
        frmProcess.Dispose()

        MyBase.SaveSetting()
    End Sub

    Protected Overrides Sub LoadSetting()
        Dim strMessage As String
        Dim strTitle As String
        Try
            SetupMenuLabel()
            ' The section name is read again here because the panel's Initial call and
            ' SetEthernetData both depend on it.
            GetSystemData("IoModule", "ioIdent2", IoModuleName)
            ' When bit &H40 is set, the second panel is used, the first is hidden and disabled,
            ' and the input panel moves to y=300; otherwise the first panel is used and the
            ' designed layout is kept.
            If CBool(GetSystemInfo(SystemInfoKind.IO_MODULE_INFO) And &H40) Then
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
            ' Data is filled only after the chosen panel has been given Initial, because
            ' SetEthernetData calls that panel's LoadSetting.
            SetEthernetData()

            ' SetItemEnabled runs last, so it can disable a panel that the steps above have
            ' already made visible.
            SetItemEnabled()    'ADD 2012-11-19 No.54

        Catch ex As Exception
            ' Any failure during setup is reported as a memory error with an OK button instead of
            ' being thrown to the caller.
            strTitle = GetText("ErrorTitle")
            strMessage = GetText("ErrorMemory1") & vbCrLf & GetText("ErrorMemory2")
            ShowMsg(strTitle, strMessage, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    ''' <summary>
    ''' All the numeric inputs share this handler, so an edit to any of them marks the page as
    ''' changed.
    ''' </summary>
    Private Sub num_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPortNumber.ValueChanged, numDestination1.ValueChanged, numDestination2.ValueChanged, numDestination3.ValueChanged, numDestination4.ValueChanged, numPortNumber2.ValueChanged
        SetChangeSetting()
    End Sub

    Private Sub EthernetSetting_SettingChanged() Handles EthernetSetting1.SettingChanged, EthernetSetting2.SettingChanged
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' Saves the same way SaveSetting does, then closes the form without calling the base save.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmProcess As SaveProgressForm = _
            New SaveProgressForm(AddressOf EthernetSaveProcess, Nothing, 1, 3)
        frmProcess.ShowDialog()
        frmProcess.Dispose()

        Me.Close()
    End Sub

    Friend Sub SetupMenuLabel()

        Text = GetText("EthernetTitle")
        pnlInput.TitleText = GetText("EthernetInput")

        lblMode.Text = GetText("EthernetMode")
        lblModeNormal.Text = GetText("EthernetModeNormal")
        lblInputType.Text = GetText("EthernetInputType")
        lblTypeASCII.Text = GetText("EthernetInputTypeASCII")
        lblDestination.Text = GetText("EthernetDestination")
        lblPortNumber.Text = GetText("EthernetPortNumber")
        lblPortNumber2.Text = GetText("EthernetPortNumber2")
        lblPortNumber2Guide.Text = GetText("EthernetPortNumber2Guide")
        btnUpdate.Text = GetText("MenuUpdate")

    End Sub

    Friend Sub SetEthernetData()
        Dim ary() As String
        Dim ipstr As String

        Try

            ' データの設定
            numPortNumber.Measurement = SharedClass.GetSystemDataInt(IoModuleName, "portNo", 9600)
            numPortNumber2.Measurement = SharedClass.GetSystemDataInt(IoModuleName, "portNo2", -1)

            ipstr = ""
            GetSystemData(IoModuleName, "destIpAddress", ipstr)
            ' This expects four dotted parts. With fewer, the index throws, the inner catch
            ' swallows it, and the panel is still loaded.
            ary = ipstr.Split("."c)
            Try
                numDestination1.Value = ary(0)
                numDestination2.Value = ary(1)
                numDestination3.Value = ary(2)
                numDestination4.Value = ary(3)
            Catch
            End Try

            ' This uses the same &H40 test as LoadSetting, so the panel that was initialised is
            ' the one that gets loaded.
            If CBool(GetSystemInfo(SystemInfoKind.IO_MODULE_INFO) And &H40) Then
                EthernetSetting2.LoadSetting()
            Else
                EthernetSetting1.LoadSetting()
            End If

        Catch ex As Exception
        End Try

    End Sub

    Friend Function EthernetSaveProcess(ByVal Count As Integer) As Boolean

        SaveEthernetData()
        Return True

    End Function


    Friend Sub SaveEthernetData()
        Dim ipstr As String

        ' 通信応答待ち状態にする
        SetSystemData(IoModuleName, "pendUpdate", "1")

        Try
            ' データの設定
            If CBool(GetSystemInfo(SystemInfoKind.IO_MODULE_INFO) And &H40) Then
                EthernetSetting2.SaveSetting()
            Else
                EthernetSetting1.SaveSetting()
            End If
            SetSystemData(IoModuleName, "portNo", numPortNumber.Measurement.ToString())
            SetSystemData(IoModuleName, "portNo2", numPortNumber2.Measurement.ToString())
            ' The four controls are joined into the dotted form that SetEthernetData later splits
            ' back into parts.
            ipstr = makeIPstr(CInt(numDestination1.Value), _
                              CInt(numDestination2.Value), _
                              CInt(numDestination3.Value), _
                              CInt(numDestination4.Value))
            SetSystemData(IoModuleName, "destIpAddress", ipstr)

        Finally
            ' 通信応答待ち状態を解除する（スタンドアロンの時だけ）
            If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 0 Then
                SetSystemData(IoModuleName, "pendUpdate", "0")
            End If
        End Try

    End Sub

    Private Function makeIPstr(ByVal num1 As Integer, ByVal num2 As Integer, ByVal num3 As Integer, ByVal num4 As Integer) As String

        Return num1.ToString + "." _
            + num2.ToString + "." _
            + num3.ToString + "." _
            + num4.ToString
    End Function

    ''' <summary>
    ''' Resolves this machine's host name and returns the first entry of the address list as text.
    ''' </summary>
    Private Function GetLocalIPAddress() As String

        Dim strHos, strIP As String
        Dim ipE As System.Net.IPHostEntry

        strIP = ""

        strHos = System.Net.Dns.GetHostName()
        ipE = System.Net.Dns.GetHostEntry(strHos)
        strIP = ipE.AddressList(0).ToString()

        Return strIP

    End Function

    ''' <summary>
    ''' A panel is disabled only when the core board number is non-zero and the operating mode is
    ''' GAI; in every other case the panels keep the state LoadSetting gave them.
    ''' </summary>
    Private Sub SetItemEnabled()
        Dim opMode As FZ_FormBase.FZ_FormBase.OperatingMode
        Dim coreNo As Integer

        opMode = GetOperatingMode()
        coreNo = FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo()
        If coreNo <> 0 Then                          ' コアボード使用時
            If opMode = OperatingMode.GAI Then      ' 外部信号制御
                If CBool(GetSystemInfo(SystemInfoKind.IO_MODULE_INFO) And &H40) Then
                    EthernetSetting2.Enabled = False
                Else
                    EthernetSetting1.Enabled = False
                End If
            End If
        End If

    End Sub


End Class
