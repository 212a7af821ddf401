' Holds the system-setting module's shared constants and static helpers: I/O port numbers, a
' message routine that picks a dialog by button type, folder paths built on the FZ root path,
' typed reads of system data with fallback defaults, and two system-info queries. Port values
' repeat across groups (100, 101, 108, 109, 200), so a number alone does not tell which named
' signal is meant. Every helper is Shared, and none keeps state between calls.
Imports FZ_CustomControl

Public Class SharedClass
    ' MessageBox 무조건 해당 모듈 쓰도록 할것
    Public Const MSG_IDENT_FZ_SYSTEM_SETTING As String = "FZ-SystemSetting"

    Public Const ENCODER_COUNT As Integer = 2

    Public Const IDENT_PARALLELIO As String = "ParallelIo"
    Public Const IDENT_SERIALIO As String = "SerialNormal"

    Public Const PORT_DO0 As Integer = 0
    Public Const PORT_DO1 As Integer = 1
    Public Const PORT_DO2 As Integer = 2
    Public Const PORT_DO3 As Integer = 3
    Public Const PORT_DO4 As Integer = 4
    Public Const PORT_DO5 As Integer = 5
    Public Const PORT_DO6 As Integer = 6
    Public Const PORT_DO7 As Integer = 7
    Public Const PORT_DO8 As Integer = 8
    Public Const PORT_DO9 As Integer = 9
    Public Const PORT_DO10 As Integer = 10
    Public Const PORT_DO11 As Integer = 11
    Public Const PORT_DO12 As Integer = 12
    Public Const PORT_DO13 As Integer = 13
    Public Const PORT_DO14 As Integer = 14
    Public Const PORT_DO15 As Integer = 15

    Public Const PORT_GATE0 As Integer = 100
    Public Const PORT_BUSY As Integer = 101
    Public Const PORT_OR0 As Integer = 102
    Public Const PORT_ERROR As Integer = 103
    Public Const PORT_RUN As Integer = 104
    Public Const PORT_READY0 As Integer = 105

    Public Const PORT_GATE1 As Integer = 108
    Public Const PORT_BUSY1 As Integer = 109
    Public Const PORT_OR1 As Integer = 110
    Public Const PORT_ERROR1 As Integer = 111
    Public Const PORT_RUN1 As Integer = 112
    Public Const PORT_READY1 As Integer = 113

    ''' <summary>
    ''' From STEP1 on, each step port is 8 above the previous one (109, 117, … 157).
    ''' </summary>
    Public Const PORT_DSA0 As Integer = 100
    Public Const PORT_STEP0 As Integer = 101
    Public Const PORT_DSA1 As Integer = 108
    Public Const PORT_STEP1 As Integer = 109
    Public Const PORT_STEP2 As Integer = 117
    Public Const PORT_STEP3 As Integer = 125
    Public Const PORT_STEP4 As Integer = 133
    Public Const PORT_STEP5 As Integer = 141
    Public Const PORT_STEP6 As Integer = 149
    Public Const PORT_STEP7 As Integer = 157

    Public Const PORT_DILINE0 As Integer = 200
    Public Const PORT_DILINE1 As Integer = 201
    Public Const PORT_DILINE2 As Integer = 202

    Public Const PORT_ACK As Integer = 200

    Public Const PORT_SIGNAL_OFF As Integer = 0
    Public Const PORT_SIGNAL_ON As Integer = 1

    Public Const LAYOUT_NO_MAX As Integer = 127

    Public Enum LayoutState
        Undefined = -2
        Disabled = 0
        Enabled = 1
    End Enum

    ''' <summary>
    ''' Returns the DialogResult of whichever dialog is shown; eng_mode reaches only the ConfirmForm
    ''' path and is ignored otherwise.
    ''' </summary>
    Public Shared Function ShowMsg(ByVal title As String, ByVal msg As String, Optional ByVal type As ConfirmForm.BUTTON_TYPE = ConfirmForm.BUTTON_TYPE.OK, Optional ByVal eng_mode As Boolean = False) As DialogResult
        ' These four button types go to ConfirmForm; every other type is mapped onto a standard
        ' MessageDialog.
        If (type = ConfirmForm.BUTTON_TYPE.YES_NO_ALL) Or (type = ConfirmForm.BUTTON_TYPE.ALL_YES_NO_CANCEL) Or
           (type = ConfirmForm.BUTTON_TYPE.CLOSE) Or (type = ConfirmForm.BUTTON_TYPE.EXECUTE_CANCEL) Then
            Dim dlg As New ConfirmForm(title, type, eng_mode)
            dlg.Message = msg
            Dim ret As DialogResult = dlg.ShowDialog()
            ' The modal form is disposed right after it closes, and its result is captured before
            ' that.
            dlg.Dispose()
            Return ret
        Else
            Dim MsgBoxBtn As MessageBoxButtons = MessageBoxButtons.OK
            ' Any type not listed here keeps the OK default, so an unmapped type shows a plain OK
            ' dialog.
            Select Case type
                Case ConfirmForm.BUTTON_TYPE.OK
                    MsgBoxBtn = MessageBoxButtons.OK
                Case ConfirmForm.BUTTON_TYPE.OK_CANCEL
                    MsgBoxBtn = MessageBoxButtons.OKCancel
                Case ConfirmForm.BUTTON_TYPE.YES_NO
                    MsgBoxBtn = MessageBoxButtons.YesNo
            End Select
            Return MessageDialog.Show(msg, title, MsgBoxBtn)
        End If
    End Function

    Public Enum FOLDERNAME
        Root = 0
        RAMDisk = 1
        USBDisk = 2
    End Enum

    Public Shared Function GetFolderPath(ByVal name As FOLDERNAME) As String
        ' Subfolder names are appended with no separator added, so a root path ending in "\"
        ' yields root\RAMDisk\.
        Dim s As String = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Root)

        Select Case name
            Case FOLDERNAME.Root
                Return s
            Case FOLDERNAME.RAMDisk
                Return s & "RAMDisk\"
            Case FOLDERNAME.USBDisk
                Return s & "USBDisk\"
        End Select

        ' Reached only for a value outside the enum.
        Return ""
    End Function

    Public Shared Function GetSystemDataInt(ByVal str1 As String, ByVal str2 As String, ByVal def As Integer) As Integer
        Dim data As String = ""
        ' data starts empty, so if nothing is written to it, Parse throws and def is returned.
        FZ_FormBase.FZ_FormBase.GetSystemData(str1, str2, data)

        Dim ret As Integer
        Try
            ' Integer.Parse uses the current culture and rejects blanks, decimals and out-of-range
            ' text. For example, "12.5" returns def.
            ret = Integer.Parse(data)
        Catch
            Return def
        End Try

        Return ret
    End Function

    Public Shared Function GetSystemDataDbl(ByVal str1 As String, ByVal str2 As String, ByVal def As Double) As Double
        Dim data As String = ""
        FZ_FormBase.FZ_FormBase.GetSystemData(str1, str2, data)

        Dim ret As Double
        Try
            ' Double.Parse is culture-sensitive, so the decimal separator in the stored text must
            ' match the current culture, or def is returned.
            ret = Double.Parse(data)
        Catch
            Return def
        End Try

        Return ret
    End Function

    Public Shared Function GetSystemDataBool(ByVal str1 As String, ByVal str2 As String, ByVal def As Boolean) As Boolean
        Dim data As String = ""
        FZ_FormBase.FZ_FormBase.GetSystemData(str1, str2, data)

        Dim ret As Boolean
        Try
            ' Boolean.Parse accepts only "True" or "False" in any letter case, with surrounding
            ' whitespace allowed. "1" or "0" fall back to def.
            ret = Boolean.Parse(data)
        Catch
            Return def
        End Try

        Return ret
    End Function

    Public Shared Function isPC() As Boolean
        ' True only when this system-info value is exactly -1.
        Return (FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.UI_JiBo) = -1)
    End Function

    Public Shared Function GetGigECameraMaxCount() As Integer
        ' Passes the system-info value through unchecked.
        Return FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.CoaxiaLinkCamNum)
    End Function
End Class
