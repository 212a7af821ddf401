Imports System.IO

''' <summary>
''' The main window of FZ-RemoteOperator: the controllers SearchRemoteFZ.exe finds, each as
''' "&lt;IP address&gt; (Line &lt;n&gt;)"; the network setting of the one chosen and the program's own setting.
''' </summary>
Public Class ListForm

    ''' <summary>The commands SearchRemoteFZ.exe takes (its first argument).</summary>
    Public Enum SearchRemoteFZCommand
        Search
        SetIP
    End Enum

    Private Sub ListForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SearchController()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        SearchController()
    End Sub

    Private Sub btnNetworkSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNetworkSetting.Click
        If lstController.SelectedItem Is Nothing Then Return
        Using dlg As New NetworkSettingForm
            dlg.ControllerInformation = lstController.SelectedItem.ToString()
            If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then SearchController()
        End Using
    End Sub

    Private Sub btnSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetting.Click
        Using dlg As New SettingForm
            dlg.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>Lists the controllers SearchRemoteFZ.exe writes, one a line; none where it is missing.</summary>
    Private Sub SearchController()
        lstController.Items.Clear()
        Dim procinfo As New ProcessStartInfo(Path.Combine(My.Application.Info.DirectoryPath, "SearchRemoteFZ.exe"), SearchRemoteFZCommand.Search.ToString())
        If Not File.Exists(procinfo.FileName) Then Return
        procinfo.UseShellExecute = False
        procinfo.CreateNoWindow = True
        procinfo.RedirectStandardOutput = True
        Using proc As Process = Process.Start(procinfo)
            For Each line As String In proc.StandardOutput.ReadToEnd().Split(New Char() {ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                lstController.Items.Add(line)
            Next
            proc.WaitForExit()
        End Using
        If lstController.Items.Count > 0 Then lstController.SelectedIndex = 0
    End Sub

End Class
