' Starts the line maintenance form only after it passes a series of gate checks: remote operation,
' operating mode, the GetCoreRANo value and an access check. Each failed check shows a localized
' error and returns, and every path returns 0.
Imports System.ComponentModel
Imports System.Threading

Partial Class FZ_LineMaintenanceForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "Windows Form Designer generated code "

#End Region 

    Public Shared Function Main(ByVal CmdArgs As String()) As Integer
        Dim result As Integer
        Dim mode As FZ_FormBase.FZ_FormBase.OperatingMode
        ' The text data is opened for each message and closed before returning, so no handle is
        ' held after Main exits.
        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then
            Dim remoteText As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("LORLANIA-LineMaintenance", 0)
            FZ_PanDASupport.FZ_SharedClass.ShowMsg(FZ_FormBase.FZ_FormBase.GetText(remoteText, "MsgboxTitleError"), FZ_FormBase.FZ_FormBase.GetText(remoteText, "ErrorRemote"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, False)
            FZ_FormBase.FZ_FormBase.CloseTextData(remoteText)
            Return 0
        End If
        mode = FZ_FormBase.FZ_FormBase.GetOperatingMode()
        ' Only Offline mode continues past this point.
        If mode <> FZ_FormBase.FZ_FormBase.OperatingMode.Offline Then
            Dim modeText As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("LORLANIA-LineMaintenance", 0)
            FZ_CustomControl.MessageDialog.Show(FZ_FormBase.FZ_FormBase.GetText(modeText, "MsgModeError"), FZ_FormBase.FZ_FormBase.GetText(modeText, "MsgboxTitleError"), MessageBoxButtons.OK)
            FZ_FormBase.FZ_FormBase.CloseTextData(modeText)
            Return 0
        End If
        ' Only Offline reaches this test, so the Online side always holds, and any nonzero
        ' GetCoreRANo result stops startup. And evaluates both calls.
        If Not (FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo() = 0) And Not (mode = FZ_FormBase.FZ_FormBase.OperatingMode.Online) Then
            Dim lineText As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("LORLANIA-LineMaintenance", 0)
            FZ_CustomControl.MessageDialog.Show(FZ_FormBase.FZ_FormBase.GetText(lineText, "ErrorLine"), FZ_FormBase.FZ_FormBase.GetText(lineText, "MsgboxTitleError"), MessageBoxButtons.OK)
            FZ_FormBase.FZ_FormBase.CloseTextData(lineText)
            Return 0
        End If
        ' A denied access check returns here without showing any message.
        If Not Security.CheckAccessFunction("\\FZ_LineMaintenance") Then
            Return 0
        End If
        ' Application.Run blocks until the form closes, and then Using disposes the form.
        Using mainForm As New FZ_LineMaintenanceForm()
            Application.Run(mainForm)
            result = 0
        End Using
        Return result
    End Function

End Class
