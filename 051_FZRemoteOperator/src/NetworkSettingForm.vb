Imports System.Threading
Imports System.IO


Public Class NetworkSettingForm

    Private targetControllerInformation As String  'Controller information from which network setting changed.
    Private targetControllerIpAddress As String    'Controller IP address from which network setting changed.

    Private workerThread As Thread
    Private bCancel As Boolean = False

    Private proc As Process

    Public Sub New()
        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しのあとで初期化を追加します。
    End Sub

    Public Property ControllerInformation() As String
        Get
            Return targetControllerInformation
        End Get
        Set(ByVal value As String)
            Dim splitIndex As Integer

            targetControllerInformation = value
            splitIndex = value.IndexOf(" (Line")
            If splitIndex < 0 Then
                targetControllerIpAddress = value
            Else
                targetControllerIpAddress = value.Substring(0, splitIndex)
            End If

        End Set
    End Property


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim changedIpAddress As String
        Dim changedSubnetMask As String
        Dim changedDefaultGateway As String
        Dim bSucceeded As Boolean

        changedIpAddress = Me.txtIpAddress.IpAddress
        changedSubnetMask = Me.txtSubnetMask.IpAddress
        changedDefaultGateway = Me.txtDefaultGateway.IpAddress

        ' On failure the dialog stays open, so the user can edit the values and retry.
        bSucceeded = ExecSearchRemoteFZSetIP(targetControllerIpAddress, changedIpAddress, changedSubnetMask, changedDefaultGateway)

        If bSucceeded = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' The wait loop in ExecSearchRemoteFZSetIP reads this flag after the process ends and
        ' reports failure.
        bCancel = True

        'プロセスが終了していない場合は、強制終了する
        If (Not proc Is Nothing) AndAlso (proc.HasExited = False) Then
            proc.Kill()

            ' Waiting here makes sure the polling loop sees HasExited before this handler closes
            ' the form.
            proc.WaitForExit()
        End If

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    Private Function ExecSearchRemoteFZSetIP(ByVal targetIPAddress As String, ByVal changedIPAddress As String, ByVal changedSubnetMask As String, ByVal changedDefaultGateway As String) As Boolean

        Try

            ' Any empty value returns False before a process is started.
            If String.IsNullOrEmpty(targetIPAddress) Or String.IsNullOrEmpty(changedIPAddress) Or String.IsNullOrEmpty(changedSubnetMask) Or String.IsNullOrEmpty(changedDefaultGateway) Then
                Return False    '危険回避
            End If

            Dim procinfo As New System.Diagnostics.ProcessStartInfo()

            procinfo.FileName = My.Application.Info.DirectoryPath.ToString & "\SearchRemoteFZ.exe"

            ' プロセスの標準入力をリダイレクトしない
            procinfo.RedirectStandardInput = False

            ' シェル機能を使用しない
            procinfo.UseShellExecute = False

            'ウィンドウを表示しない
            procinfo.CreateNoWindow = True

            'SearchRemoteFz.exe example for setting ip address: SetIP 192.168.0.10 192.168.0.10 255.255.255.0 192.168.0.1
            procinfo.Arguments = String.Format("{0} {1} {2} {3} {4}", {ListForm.SearchRemoteFZCommand.SetIP, targetIPAddress, changedIPAddress, changedSubnetMask, changedDefaultGateway})

            'もし該当EXEが存在しないなら終了(存在しないと例外ではなくプロセス作成失敗で帰ってくる)
            If Not System.IO.File.Exists(procinfo.FileName) Then
                Return False
            End If

            ' Resetting here stops a cancel from an earlier run from failing this one.
            bCancel = False
            proc = Process.Start(procinfo)

            'プロセスが終了していない場合
            If (Not proc Is Nothing) AndAlso (proc.HasExited = False) Then
                ' 終了するまで待機する
                btnOK.Enabled = False
                ' DoEvents lets the Cancel click run during the wait, and the 50 ms sleep limits
                ' CPU use. OK is disabled so a second launch can't start meanwhile.
                Do While Not proc.HasExited
                    Windows.Forms.Application.DoEvents()
                    Thread.Sleep(50)
                Loop
                btnOK.Enabled = True
            End If

            If Not proc Is Nothing Then
                proc.Dispose()
                proc = Nothing
            End If

            ' The exit code is not read, so success only means the process ended without a cancel.
            If bCancel Then
                Return False
            End If

            Return True

        Catch ex As Exception

            ' Errors are only written to the console, and the function falls through to return
            ' False.
            Console.WriteLine(ex.Message)

        End Try

        Return False

    End Function

End Class
